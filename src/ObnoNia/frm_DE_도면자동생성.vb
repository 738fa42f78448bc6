' Holds the designer half of a Windows Forms form: its child controls, its disposal and its
' constructor, plus private state shared with the rest of the partial class. The constructor calls
' InitializeComponent, which builds the controls the WithEvents fields point to, so any Handles
' clause on those fields is wired once that call returns. Besides controls, the class keeps
' late-bound Excel objects, two DataTables, a data adapter, a display flag and its own
' frm_외장_DWG_SIZE instance.
Imports System.Data.Common

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_도면자동생성
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then; components stays Nothing when the designer added no
        ' component, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own handle and child controls are
        ' released even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields; assigning a new control to a field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_견적서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents TB_업체명검색 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BATCH_BTN As System.Windows.Forms.Button
    Friend WithEvents BATCH_SAVE_BTN As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_자동생성 As System.Windows.Forms.ComboBox
    Friend WithEvents TB_설계담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_영업담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB견적서번호 As System.Windows.Forms.TextBox
    Friend WithEvents TBRevision As System.Windows.Forms.TextBox
    Friend WithEvents TB_확인일 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_등록일 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB_완료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_설계담당변경 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BT_자동생성요청 As System.Windows.Forms.Button
    Friend WithEvents BT_견적서열기 As System.Windows.Forms.Button
    Friend WithEvents CB_도면자동등록 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_도면수량 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB_업체명 As System.Windows.Forms.TextBox
    Friend WithEvents TB_현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents BT_승인서류작성 As System.Windows.Forms.Button
    Friend WithEvents 모터기본자동 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BT_DETAIL As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 현재선택한_도면열기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 폴더로_모으기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프로젝트열기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 현재도면만_재생성하기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 전체도면_재생성하기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 자동생성체크한내용만도면재생성하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 적용된도면으로표준도면만들기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SHEET_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents DWG_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents 발주처출력변경 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both names are Strings because the single As clause applies to the whole list; they start as
    ''' Nothing.
    ''' </summary>
    Private TB견적일, TB발주예정일 As String

    Private OPEN견적서화일 As String
    ''' <summary>
    ''' Typed As Object, so member calls on the workbook objects are resolved by late binding at run
    ''' time and need Option Strict Off; no compile-time Excel reference is involved.
    ''' </summary>
    Private ExcelApp As Object, xlBook As Object
    Private mysheet As Object

    ''' <summary>
    ''' Created with the form, so it is never Nothing, even before any data is loaded.
    ''' </summary>
    Private MASTER_TABLE As New DataTable

    Private IDX As Integer
    Private 자동생성_NO As String

    ''' <summary>
    ''' Unlike the DataTables, the adapter is not created here and stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private d_Adapter As DbDataAdapter
    Private LIST_table As New DataTable

    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Private DATA_DISP_ As Boolean = False

    ''' <summary>
    ''' A class-level Dim is Private, and this creates one size form per instance of this form, when
    ''' this form is constructed.
    ''' </summary>
    Dim frm_외장_SIZE As New frm_외장_DWG_SIZE

    ''' <summary>
    ''' One As clause covers all five names, so each is a String that starts as Nothing.
    ''' </summary>
    Dim OUT_W, OUT_E, OUT_D, OUT_H_CNT, OUT_축간거리 As String

    Dim _견적서_자동검색_REC As _J_DATA_DEFINE._견적서_자동검색

    ''' <summary>
    ''' InitializeComponent must run before any code touches the control fields, which are Nothing
    ''' until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
