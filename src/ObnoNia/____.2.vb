Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_출고대장관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then, so the components are released only on an explicit
            ' Dispose.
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
    ''' WithEvents lets handlers elsewhere in this class bind with Handles clauses. Assigning a
    ''' different control to one of these fields moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB작업지시서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb납품처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BT_DWG_CHECK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_WORK As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 주문서확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT_UPDATE_SELECT As System.Windows.Forms.Button
    Friend WithEvents BT_UPDATE_ALL As System.Windows.Forms.Button
    Friend WithEvents VALUE_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents CB_VARIANT As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OUTPUT_EXCELL As SKYENcomponents.Controls.SKYENList
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 작업지시서번호 As System.Windows.Forms.Label
    Friend WithEvents 비표준 As System.Windows.Forms.TextBox
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 도면 As System.Windows.Forms.TextBox
    Friend WithEvents 출고대장번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents 도면검토 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 벨트 As System.Windows.Forms.TextBox
    Friend WithEvents NO As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 형강 As System.Windows.Forms.TextBox
    Friend WithEvents 현장명 As System.Windows.Forms.TextBox
    Friend WithEvents 철판 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents 납품처 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 장비번호 As System.Windows.Forms.TextBox
    Friend WithEvents 장단축 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents 장비번호_LIST As System.Windows.Forms.TextBox
    Friend WithEvents 제품코드 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents 명판각인 As System.Windows.Forms.CheckBox
    Friend WithEvents 품명 As System.Windows.Forms.TextBox
    Friend WithEvents 완료일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents 수량 As System.Windows.Forms.TextBox
    Friend WithEvents 방향_LIST As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents 방향 As System.Windows.Forms.TextBox
    Friend WithEvents 출고대장번호_LIST As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents 풍량 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents 작업진행 As System.Windows.Forms.ComboBox
    Friend WithEvents 정압 As System.Windows.Forms.TextBox
    Friend WithEvents 도면번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents 온도 As System.Windows.Forms.TextBox
    Friend WithEvents 작성일 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MOTOR As System.Windows.Forms.TextBox
    Friend WithEvents 비고 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents SER번호 As System.Windows.Forms.TextBox
    Friend WithEvents 출하일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents 케이싱 As System.Windows.Forms.TextBox
    Friend WithEvents 납품예정 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents 임펠라 As System.Windows.Forms.TextBox
    Friend WithEvents 발주일 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 축 As System.Windows.Forms.TextBox
    Friend WithEvents RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents 베어링 As System.Windows.Forms.TextBox
    Friend WithEvents 모터풀리 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents 펜풀리 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView발주 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BT_DWG_OPEN_ALL As System.Windows.Forms.Button
    Friend WithEvents BT_DWG_OPEN As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ListDwg As System.Windows.Forms.ListBox
    Friend WithEvents 도면출력 As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents SORTING As System.Windows.Forms.ComboBox
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewAS As System.Windows.Forms.DataGridView
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents 작업지시일번호 As System.Windows.Forms.Label

    ''' <summary>
    ''' These start as a real string rather than Nothing, so they can be compared or concatenated
    ''' before their first assignment.
    ''' </summary>
    Public PRE_작업지시서번호 As String = ""
    Public PRE_작업일 As String = ""

    Public FIRST_DISP As Boolean = True
    Public UPDATE_DATA As Boolean = False
    ''' <summary>
    ''' -1 is below the smallest valid row index, which is 0, so it cannot be mistaken for a stored
    ''' row.
    ''' </summary>
    Private OLD_ROW As Integer = -1


    ''' <summary>
    ''' This array is Nothing until it is sized with ReDim, and indexing it before then throws.
    ''' ReDim without Preserve discards the records already held.
    ''' </summary>
    Private WORKING_REC_() As ModListView.WORKING_ORDER_RECORD

    ''' <summary>
    ''' These are declared As Object, so calls on them are late-bound and resolved only at runtime.
    ''' That needs Option Strict Off and no compile-time reference to Excel types, and a misspelled
    ''' member fails only when it runs.
    ''' </summary>
    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object

    ''' <summary>
    ''' This two-dimensional array is Nothing until it is sized with ReDim. ReDim Preserve can
    ''' resize only the last dimension, so changing the first dimension loses the contents.
    ''' </summary>
    Private DWG_FILE_NAMES(,) As String

    ''' <summary>
    ''' InitializeComponent has to run before anything else in the constructor, because every
    ''' control field above stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
