' Declares a form's controls: a tab control with three pages, a data grid, a list box with two
' open buttons, and labels, combo, check and text boxes. It also holds fields that keep the form's
' state between event handlers. The constructor builds the controls through InitializeComponent,
' and the Dispose override releases the component container before the base form is disposed.
Imports SkyCombo.NewListManager
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' container throws.
        Try
            ' The container is released only on explicit disposal; when disposing is False, as
            ' during finalization, it is left alone, and the Nothing check skips a container that
            ' was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets handler methods attach to their events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents 작업진행 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CB_WORK As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents 완료일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents 명판각인 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_DATE As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents 도면검토 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents 도면출력 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView발주 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListDwg As System.Windows.Forms.ListBox
    Friend WithEvents BT_DWG_OPEN_ALL As System.Windows.Forms.Button
    Friend WithEvents BT_DWG_OPEN As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields are Public, so code outside the form can read or set them.
    ''' </summary>
    Public PRE_작업지시서번호 As String = "", PRE_작업일 As String = ""
    Public FIRST_DISP As Boolean = True
    Public UPDATE_DATA As Boolean = False
    Dim LIST_table As New DataTable
    ''' <summary>
    ''' Starts at -1, which lies outside the zero-based range of valid row indexes.
    ''' </summary>
    Dim OLD_ROW As Integer = -1

    ''' <summary>
    ''' These are typed as Object, so any members used on them are resolved at run time rather than
    ''' at compile time.
    ''' </summary>
    Dim ExcelApp, xlBook, mysheet As Object
    ''' <summary>
    ''' The array stays Nothing until it is sized with ReDim or assigned an array.
    ''' </summary>
    Dim DWG_FILE_NAMES(,) As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
