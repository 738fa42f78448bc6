' Holds the designer-generated half of a Windows Forms form. It declares the control fields with
' WithEvents, plus form-level strings, a DataTable, a Boolean flag and public fields that code
' outside the form can read and set. The constructor builds the controls through
' InitializeComponent. Dispose releases the components container before the base form.
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.Path

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_AS
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach through Handles clauses, and
    ''' assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents TB부품교환 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB고객불만내용 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB접수일_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.TextBox
    Friend WithEvents TBHP As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TB주문서선택 As System.Windows.Forms.Button
    Friend WithEvents TB현장담당전화 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB메일 As System.Windows.Forms.TextBox
    Friend WithEvents LB메일 As System.Windows.Forms.Label
    Friend WithEvents 처리완료 As System.Windows.Forms.CheckBox
    Friend WithEvents TB사내담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents 화면정리btn As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label11 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents TB고객부서 As TextBox
    Friend WithEvents TB직급 As TextBox

    Dim TB접수일자 As String
    Dim TB출하일자 As String
    Dim TB처리예정일자 As String
    Dim TB처리일 As String

    Dim TB_AS화일 As String
    Dim TB_AS폴더 As String
    Dim OPEN_AS화일 As String
    ''' <summary>
    ''' The table is created along with the form instance, so it is never Nothing, but it starts
    ''' with no columns or rows.
    ''' </summary>
    Dim 정보목록_table As New System.Data.DataTable
    Dim DATA_DISP As Boolean
    ''' <summary>
    ''' These public fields start as 0 and empty strings, so reading them before any assignment
    ''' returns those values rather than Nothing.
    ''' </summary>
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""

    Public CONNECT_번호검색 As String = ""

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls, since every control field
    ''' above is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, where disposing is True, and only
        ' when it exists; the finalizer path passes False and skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, after the container, so the form and its child
        ' controls are released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
