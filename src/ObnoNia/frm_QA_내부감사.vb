' Declares the fields of an internal audit form: the controls it handles events for, the names of
' the database tables it works with, and shared state such as a command builder, a date string, a
' department array and an upload control. The constructor runs InitializeComponent first, and
' Dispose releases the components container before calling the base form's Dispose.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events; each field stays Nothing
    ''' until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents 감사종합_임시감사 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BT_추가등록_감사종합 As System.Windows.Forms.Button
    Friend WithEvents BT_수정등록_감사종합 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents BT_감사계획출력 As System.Windows.Forms.Button
    Friend WithEvents BT_감사체크리스트출력 As System.Windows.Forms.Button
    Friend WithEvents BT_OPEN_0 As System.Windows.Forms.Button
    Friend WithEvents BT_OPEN_1 As System.Windows.Forms.Button
    Friend WithEvents BT_OPEN_2 As System.Windows.Forms.Button
    Friend WithEvents BT_감사결과출력 As System.Windows.Forms.Button
    Friend WithEvents 감사소견 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BT_출력_감사종합 As System.Windows.Forms.Button
    Friend WithEvents 부적합_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents 부적합_전체열기 As System.Windows.Forms.Button
    Friend WithEvents 부적합_첨부화일추가 As System.Windows.Forms.Button
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents 부적합_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents 부적합_첨부화일삭제 As System.Windows.Forms.Button
    Friend WithEvents 부적합_첨부화일 As System.Windows.Forms.ListBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents BT_OPEN_3 As System.Windows.Forms.Button
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel

    ''' <summary>
    ''' The master, checklist, result and summary table names are instance fields rather than
    ''' constants, so each form instance holds its own copy and code can reassign them.
    ''' </summary>
    Dim TABLE_NAME As String = "_QA_내부감사_MASTER_T"
    Dim TABLE_NAME_체크리스트_MASTER As String = "_QA_내부감사_체크리스트_MASTER_T"
    Dim TABLE_NAME_체크리스트_LIST As String = "_QA_내부감사_체크리스트_LIST_T"

    Dim TABLE_NAME_결과_MASTER As String = "_QA_내부감사_결과_MASTER_T"
    Dim TABLE_NAME_결과_LIST As String = "_QA_내부감사_결과LIST_T"
    Dim TABLE_NAME_감사종합 As String = "_QA_내부감사_종합_T"

    ''' <summary>
    ''' It is declared but not created here, so it stays Nothing until something assigns it.
    ''' </summary>
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim 작성일자 As String
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is dimensioned or assigned.
    ''' </summary>
    Dim 부서명() As String

    ''' <summary>
    ''' Public so other code can reach the upload control; it is Nothing until assigned.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' InitializeComponent runs before anything else so the control fields above exist before other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only on an explicit Dispose and only if the container
        ' exists; the base call runs either way, so the form's own resources are always freed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
