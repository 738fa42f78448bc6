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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.TB작성종료일 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TB작성시작일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB현장명검색 = New System.Windows.Forms.TextBox
        Me.TB작업지시서번호검색 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cb납품처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.BT_EXCELL = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip
        Me.BT_DWG_CHECK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.CB_WORK = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip
        Me.주문서확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BT_UPDATE_SELECT = New System.Windows.Forms.Button
        Me.BT_UPDATE_ALL = New System.Windows.Forms.Button
        Me.VALUE_EDIT = New System.Windows.Forms.TextBox
        Me.CB_VARIANT = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.OUTPUT_EXCELL = New SKYENcomponents.Controls.SKYENList
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.작업지시서번호 = New System.Windows.Forms.Label
        Me.비표준 = New System.Windows.Forms.TextBox
        Me.BT_UPDATE = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.도면 = New System.Windows.Forms.TextBox
        Me.출고대장번호 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.주문서번호 = New System.Windows.Forms.TextBox
        Me.도면검토 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.벨트 = New System.Windows.Forms.TextBox
        Me.NO = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.형강 = New System.Windows.Forms.TextBox
        Me.현장명 = New System.Windows.Forms.TextBox
        Me.철판 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.납품처 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.장비번호 = New System.Windows.Forms.TextBox
        Me.장단축 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.장비번호_LIST = New System.Windows.Forms.TextBox
        Me.제품코드 = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.명판각인 = New System.Windows.Forms.CheckBox
        Me.품명 = New System.Windows.Forms.TextBox
        Me.완료일자 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.수량 = New System.Windows.Forms.TextBox
        Me.방향_LIST = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.방향 = New System.Windows.Forms.TextBox
        Me.출고대장번호_LIST = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.풍량 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.작업진행 = New System.Windows.Forms.ComboBox
        Me.정압 = New System.Windows.Forms.TextBox
        Me.도면번호 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.온도 = New System.Windows.Forms.TextBox
        Me.작성일 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.MOTOR = New System.Windows.Forms.TextBox
        Me.비고 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.SER번호 = New System.Windows.Forms.TextBox
        Me.출하일자 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.케이싱 = New System.Windows.Forms.TextBox
        Me.납품예정 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.임펠라 = New System.Windows.Forms.TextBox
        Me.발주일 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.축 = New System.Windows.Forms.TextBox
        Me.RPM = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.베어링 = New System.Windows.Forms.TextBox
        Me.모터풀리 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.펜풀리 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGridView발주 = New System.Windows.Forms.DataGridView
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.BT_DWG_OPEN_ALL = New System.Windows.Forms.Button
        Me.BT_DWG_OPEN = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.ListDwg = New System.Windows.Forms.ListBox
        Me.도면출력 = New System.Windows.Forms.Button
        Me.Label52 = New System.Windows.Forms.Label
        Me.SORTING = New System.Windows.Forms.ComboBox
        Me.BT_DELETE = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.DataGridViewAS = New System.Windows.Forms.DataGridView
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.작업지시일번호 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Text = "검색"
        Me.bt검색.Location = New System.Drawing.Point(8, 8)
        Me.bt검색.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.bt검색)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "작성종료일"
        Me.Label19.Location = New System.Drawing.Point(118, 8)
        Me.Label19.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label19)
        Me.TB작성종료일.Location = New System.Drawing.Point(208, 8)
        Me.TB작성종료일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB작성종료일)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "작성시작일"
        Me.Label18.Location = New System.Drawing.Point(358, 8)
        Me.Label18.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label18)
        Me.TB작성시작일.Location = New System.Drawing.Point(448, 8)
        Me.TB작성시작일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB작성시작일)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "현장명검색"
        Me.Label2.Location = New System.Drawing.Point(598, 8)
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label2)
        Me.TB현장명검색.Location = New System.Drawing.Point(688, 8)
        Me.TB현장명검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB현장명검색)
        Me.TB작업지시서번호검색.Name = "TB작업지시서번호검색"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "작업지시서번호검색"
        Me.Label1.Location = New System.Drawing.Point(838, 8)
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label1)
        Me.TB작업지시서번호검색.Location = New System.Drawing.Point(928, 8)
        Me.TB작업지시서번호검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB작업지시서번호검색)
        Me.Cb납품처_검색.Name = "Cb납품처_검색"
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "납품처 검색"
        Me.Label4.Location = New System.Drawing.Point(8, 36)
        Me.Label4.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label4)
        Me.Cb납품처_검색.Location = New System.Drawing.Point(98, 36)
        Me.Cb납품처_검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb납품처_검색)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Text = "cbAND검색"
        Me.cbAND검색.Location = New System.Drawing.Point(248, 36)
        Me.cbAND검색.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.cbAND검색)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Text = "EXCELL"
        Me.BT_EXCELL.Location = New System.Drawing.Point(358, 36)
        Me.BT_EXCELL.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_EXCELL)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Text = "SAVE"
        Me.BT_SAVE.Location = New System.Drawing.Point(468, 36)
        Me.BT_SAVE.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_SAVE)
        Me.BT_DWG_CHECK.Name = "BT_DWG_CHECK"
        Me.BT_DWG_CHECK.Text = "DWG CHECK"
        Me.BT_DWG_CHECK.Location = New System.Drawing.Point(578, 36)
        Me.BT_DWG_CHECK.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_DWG_CHECK)
        Me.CB_WORK.Name = "CB_WORK"
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "WORK"
        Me.Label23.Location = New System.Drawing.Point(688, 36)
        Me.Label23.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label23)
        Me.CB_WORK.Location = New System.Drawing.Point(778, 36)
        Me.CB_WORK.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.CB_WORK)
        Me.BT_UPDATE_SELECT.Name = "BT_UPDATE_SELECT"
        Me.BT_UPDATE_SELECT.Text = "UPDATE SELECT"
        Me.BT_UPDATE_SELECT.Location = New System.Drawing.Point(928, 36)
        Me.BT_UPDATE_SELECT.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_UPDATE_SELECT)
        Me.BT_UPDATE_ALL.Name = "BT_UPDATE_ALL"
        Me.BT_UPDATE_ALL.Text = "UPDATE ALL"
        Me.BT_UPDATE_ALL.Location = New System.Drawing.Point(1038, 36)
        Me.BT_UPDATE_ALL.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_UPDATE_ALL)
        Me.VALUE_EDIT.Name = "VALUE_EDIT"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "VALUE EDIT"
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label3)
        Me.VALUE_EDIT.Location = New System.Drawing.Point(98, 64)
        Me.VALUE_EDIT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.VALUE_EDIT)
        Me.CB_VARIANT.Name = "CB_VARIANT"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "VARIANT"
        Me.Label5.Location = New System.Drawing.Point(248, 64)
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label5)
        Me.CB_VARIANT.Location = New System.Drawing.Point(338, 64)
        Me.CB_VARIANT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.CB_VARIANT)
        Me.작업지시서번호.Name = "작업지시서번호"
        Me.작업지시서번호.Text = "작업지시서번호"
        Me.작업지시서번호.Location = New System.Drawing.Point(488, 64)
        Me.작업지시서번호.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.작업지시서번호)
        Me.비표준.Name = "비표준"
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "비표준"
        Me.Label6.Location = New System.Drawing.Point(598, 64)
        Me.Label6.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label6)
        Me.비표준.Location = New System.Drawing.Point(688, 64)
        Me.비표준.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.비표준)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Text = "UPDATE"
        Me.BT_UPDATE.Location = New System.Drawing.Point(838, 64)
        Me.BT_UPDATE.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_UPDATE)
        Me.도면.Name = "도면"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "도면"
        Me.Label7.Location = New System.Drawing.Point(8, 92)
        Me.Label7.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label7)
        Me.도면.Location = New System.Drawing.Point(98, 92)
        Me.도면.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.도면)
        Me.출고대장번호.Name = "출고대장번호"
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "출고대장번호"
        Me.Label50.Location = New System.Drawing.Point(248, 92)
        Me.Label50.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label50)
        Me.출고대장번호.Location = New System.Drawing.Point(338, 92)
        Me.출고대장번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.출고대장번호)
        Me.주문서번호.Name = "주문서번호"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "주문서번호"
        Me.Label8.Location = New System.Drawing.Point(488, 92)
        Me.Label8.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label8)
        Me.주문서번호.Location = New System.Drawing.Point(578, 92)
        Me.주문서번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.주문서번호)
        Me.도면검토.Name = "도면검토"
        Me.도면검토.Text = "도면검토"
        Me.도면검토.Location = New System.Drawing.Point(728, 92)
        Me.도면검토.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.도면검토)
        Me.벨트.Name = "벨트"
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "벨트"
        Me.Label49.Location = New System.Drawing.Point(838, 92)
        Me.Label49.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label49)
        Me.벨트.Location = New System.Drawing.Point(928, 92)
        Me.벨트.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.벨트)
        Me.NO.Name = "NO"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "NO"
        Me.Label9.Location = New System.Drawing.Point(8, 120)
        Me.Label9.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label9)
        Me.NO.Location = New System.Drawing.Point(98, 120)
        Me.NO.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.NO)
        Me.형강.Name = "형강"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "형강"
        Me.Label10.Location = New System.Drawing.Point(248, 120)
        Me.Label10.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label10)
        Me.형강.Location = New System.Drawing.Point(338, 120)
        Me.형강.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.형강)
        Me.현장명.Name = "현장명"
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "현장명"
        Me.Label48.Location = New System.Drawing.Point(488, 120)
        Me.Label48.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label48)
        Me.현장명.Location = New System.Drawing.Point(578, 120)
        Me.현장명.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.현장명)
        Me.철판.Name = "철판"
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "철판"
        Me.Label11.Location = New System.Drawing.Point(728, 120)
        Me.Label11.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label11)
        Me.철판.Location = New System.Drawing.Point(818, 120)
        Me.철판.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.철판)
        Me.납품처.Name = "납품처"
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "납품처"
        Me.Label12.Location = New System.Drawing.Point(8, 148)
        Me.Label12.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label12)
        Me.납품처.Location = New System.Drawing.Point(98, 148)
        Me.납품처.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.납품처)
        Me.장비번호.Name = "장비번호"
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "장비번호"
        Me.Label47.Location = New System.Drawing.Point(248, 148)
        Me.Label47.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label47)
        Me.장비번호.Location = New System.Drawing.Point(338, 148)
        Me.장비번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.장비번호)
        Me.장단축.Name = "장단축"
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "장단축"
        Me.Label46.Location = New System.Drawing.Point(488, 148)
        Me.Label46.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label46)
        Me.장단축.Location = New System.Drawing.Point(578, 148)
        Me.장단축.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.장단축)
        Me.장비번호_LIST.Name = "장비번호_LIST"
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "장비번호 LIST"
        Me.Label13.Location = New System.Drawing.Point(728, 148)
        Me.Label13.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label13)
        Me.장비번호_LIST.Location = New System.Drawing.Point(818, 148)
        Me.장비번호_LIST.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.장비번호_LIST)
        Me.제품코드.Name = "제품코드"
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "제품코드"
        Me.Label45.Location = New System.Drawing.Point(8, 176)
        Me.Label45.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label45)
        Me.제품코드.Location = New System.Drawing.Point(98, 176)
        Me.제품코드.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.제품코드)
        Me.명판각인.Name = "명판각인"
        Me.명판각인.Text = "명판각인"
        Me.명판각인.Location = New System.Drawing.Point(248, 176)
        Me.명판각인.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.명판각인)
        Me.품명.Name = "품명"
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "품명"
        Me.Label14.Location = New System.Drawing.Point(358, 176)
        Me.Label14.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label14)
        Me.품명.Location = New System.Drawing.Point(448, 176)
        Me.품명.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.품명)
        Me.완료일자.Name = "완료일자"
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "완료일자"
        Me.Label44.Location = New System.Drawing.Point(598, 176)
        Me.Label44.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label44)
        Me.완료일자.Location = New System.Drawing.Point(688, 176)
        Me.완료일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.완료일자)
        Me.수량.Name = "수량"
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "수량"
        Me.Label15.Location = New System.Drawing.Point(838, 176)
        Me.Label15.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label15)
        Me.수량.Location = New System.Drawing.Point(928, 176)
        Me.수량.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.수량)
        Me.방향_LIST.Name = "방향_LIST"
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "방향 LIST"
        Me.Label16.Location = New System.Drawing.Point(8, 204)
        Me.Label16.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label16)
        Me.방향_LIST.Location = New System.Drawing.Point(98, 204)
        Me.방향_LIST.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.방향_LIST)
        Me.방향.Name = "방향"
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "방향"
        Me.Label41.Location = New System.Drawing.Point(248, 204)
        Me.Label41.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label41)
        Me.방향.Location = New System.Drawing.Point(338, 204)
        Me.방향.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.방향)
        Me.출고대장번호_LIST.Name = "출고대장번호_LIST"
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "출고대장번호 LIST"
        Me.Label26.Location = New System.Drawing.Point(488, 204)
        Me.Label26.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label26)
        Me.출고대장번호_LIST.Location = New System.Drawing.Point(578, 204)
        Me.출고대장번호_LIST.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.출고대장번호_LIST)
        Me.풍량.Name = "풍량"
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "풍량"
        Me.Label39.Location = New System.Drawing.Point(728, 204)
        Me.Label39.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label39)
        Me.풍량.Location = New System.Drawing.Point(818, 204)
        Me.풍량.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.풍량)
        Me.작업진행.Name = "작업진행"
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "작업진행"
        Me.Label25.Location = New System.Drawing.Point(8, 232)
        Me.Label25.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label25)
        Me.작업진행.Location = New System.Drawing.Point(98, 232)
        Me.작업진행.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.작업진행)
        Me.정압.Name = "정압"
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "정압"
        Me.Label40.Location = New System.Drawing.Point(248, 232)
        Me.Label40.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label40)
        Me.정압.Location = New System.Drawing.Point(338, 232)
        Me.정압.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.정압)
        Me.도면번호.Name = "도면번호"
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "도면번호"
        Me.Label37.Location = New System.Drawing.Point(488, 232)
        Me.Label37.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label37)
        Me.도면번호.Location = New System.Drawing.Point(578, 232)
        Me.도면번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.도면번호)
        Me.온도.Name = "온도"
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "온도"
        Me.Label24.Location = New System.Drawing.Point(728, 232)
        Me.Label24.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label24)
        Me.온도.Location = New System.Drawing.Point(818, 232)
        Me.온도.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.온도)
        Me.작성일.Name = "작성일"
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "작성일"
        Me.Label22.Location = New System.Drawing.Point(8, 260)
        Me.Label22.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label22)
        Me.작성일.Location = New System.Drawing.Point(98, 260)
        Me.작성일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.작성일)
        Me.MOTOR.Name = "MOTOR"
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "MOTOR"
        Me.Label36.Location = New System.Drawing.Point(248, 260)
        Me.Label36.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label36)
        Me.MOTOR.Location = New System.Drawing.Point(338, 260)
        Me.MOTOR.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.MOTOR)
        Me.비고.Name = "비고"
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "비고"
        Me.Label21.Location = New System.Drawing.Point(488, 260)
        Me.Label21.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label21)
        Me.비고.Location = New System.Drawing.Point(578, 260)
        Me.비고.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.비고)
        Me.SER번호.Name = "SER번호"
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "SER번호"
        Me.Label27.Location = New System.Drawing.Point(728, 260)
        Me.Label27.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label27)
        Me.SER번호.Location = New System.Drawing.Point(818, 260)
        Me.SER번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.SER번호)
        Me.출하일자.Name = "출하일자"
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "출하일자"
        Me.Label20.Location = New System.Drawing.Point(8, 288)
        Me.Label20.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label20)
        Me.출하일자.Location = New System.Drawing.Point(98, 288)
        Me.출하일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.출하일자)
        Me.케이싱.Name = "케이싱"
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "케이싱"
        Me.Label28.Location = New System.Drawing.Point(248, 288)
        Me.Label28.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label28)
        Me.케이싱.Location = New System.Drawing.Point(338, 288)
        Me.케이싱.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.케이싱)
        Me.납품예정.Name = "납품예정"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "납품예정"
        Me.Label17.Location = New System.Drawing.Point(488, 288)
        Me.Label17.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label17)
        Me.납품예정.Location = New System.Drawing.Point(578, 288)
        Me.납품예정.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.납품예정)
        Me.임펠라.Name = "임펠라"
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "임펠라"
        Me.Label29.Location = New System.Drawing.Point(728, 288)
        Me.Label29.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label29)
        Me.임펠라.Location = New System.Drawing.Point(818, 288)
        Me.임펠라.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.임펠라)
        Me.발주일.Name = "발주일"
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "발주일"
        Me.Label30.Location = New System.Drawing.Point(8, 316)
        Me.Label30.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label30)
        Me.발주일.Location = New System.Drawing.Point(98, 316)
        Me.발주일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.발주일)
        Me.축.Name = "축"
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "축"
        Me.Label31.Location = New System.Drawing.Point(248, 316)
        Me.Label31.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label31)
        Me.축.Location = New System.Drawing.Point(338, 316)
        Me.축.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.축)
        Me.RPM.Name = "RPM"
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "RPM"
        Me.Label32.Location = New System.Drawing.Point(488, 316)
        Me.Label32.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label32)
        Me.RPM.Location = New System.Drawing.Point(578, 316)
        Me.RPM.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.RPM)
        Me.베어링.Name = "베어링"
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "베어링"
        Me.Label33.Location = New System.Drawing.Point(728, 316)
        Me.Label33.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label33)
        Me.베어링.Location = New System.Drawing.Point(818, 316)
        Me.베어링.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.베어링)
        Me.모터풀리.Name = "모터풀리"
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "모터풀리"
        Me.Label35.Location = New System.Drawing.Point(8, 344)
        Me.Label35.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label35)
        Me.모터풀리.Location = New System.Drawing.Point(98, 344)
        Me.모터풀리.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.모터풀리)
        Me.펜풀리.Name = "펜풀리"
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "펜풀리"
        Me.Label34.Location = New System.Drawing.Point(248, 344)
        Me.Label34.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label34)
        Me.펜풀리.Location = New System.Drawing.Point(338, 344)
        Me.펜풀리.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.펜풀리)
        Me.BT_DWG_OPEN_ALL.Name = "BT_DWG_OPEN_ALL"
        Me.BT_DWG_OPEN_ALL.Text = "DWG OPEN ALL"
        Me.BT_DWG_OPEN_ALL.Location = New System.Drawing.Point(488, 344)
        Me.BT_DWG_OPEN_ALL.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_DWG_OPEN_ALL)
        Me.BT_DWG_OPEN.Name = "BT_DWG_OPEN"
        Me.BT_DWG_OPEN.Text = "DWG OPEN"
        Me.BT_DWG_OPEN.Location = New System.Drawing.Point(598, 344)
        Me.BT_DWG_OPEN.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_DWG_OPEN)
        Me.도면출력.Name = "도면출력"
        Me.도면출력.Text = "도면출력"
        Me.도면출력.Location = New System.Drawing.Point(708, 344)
        Me.도면출력.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.도면출력)
        Me.SORTING.Name = "SORTING"
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "SORTING"
        Me.Label38.Location = New System.Drawing.Point(818, 344)
        Me.Label38.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label38)
        Me.SORTING.Items.AddRange(New Object() {"출고대장번호", "작업지시서번호", "납품예정"})
        Me.SORTING.Location = New System.Drawing.Point(908, 344)
        Me.SORTING.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.SORTING)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Text = "DELETE"
        Me.BT_DELETE.Location = New System.Drawing.Point(1058, 344)
        Me.BT_DELETE.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_DELETE)
        Me.작업지시일번호.Name = "작업지시일번호"
        Me.작업지시일번호.Text = "작업지시일번호"
        Me.작업지시일번호.Location = New System.Drawing.Point(8, 372)
        Me.작업지시일번호.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.작업지시일번호)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.Location = New System.Drawing.Point(8, 408)
        Me.DataGridView.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.DataGridView)
        Me.OUTPUT_EXCELL.Name = "OUTPUT_EXCELL"
        Me.OUTPUT_EXCELL.Location = New System.Drawing.Point(598, 408)
        Me.OUTPUT_EXCELL.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.OUTPUT_EXCELL)
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Location = New System.Drawing.Point(8, 678)
        Me.TabControl1.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.TabControl1)
        Me.DataGridView발주.Name = "DataGridView발주"
        Me.DataGridView발주.AllowUserToAddRows = False
        Me.DataGridView발주.ReadOnly = True
        Me.DataGridView발주.Location = New System.Drawing.Point(598, 678)
        Me.DataGridView발주.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.DataGridView발주)
        Me.ListDwg.Name = "ListDwg"
        Me.ListDwg.Location = New System.Drawing.Point(8, 948)
        Me.ListDwg.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.ListDwg)
        Me.DataGridViewAS.Name = "DataGridViewAS"
        Me.DataGridViewAS.AllowUserToAddRows = False
        Me.DataGridViewAS.ReadOnly = True
        Me.DataGridViewAS.Location = New System.Drawing.Point(598, 948)
        Me.DataGridViewAS.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.DataGridViewAS)
        Me.주문서확인ToolStripMenuItem.Text = "주문서확인"
        Me.ContextMenuStrip1.Items.Add(Me.주문서확인ToolStripMenuItem)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Name = "frm_출고대장관리"
        Me.Text = "출고대장관리"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
