' Declares, as one partial piece of a Windows Forms main window, the controls the designer places
' on it and a set of fields holding the window's state between events. The DesignerGenerated
' attribute marks the class as designer-managed. Controls are Friend WithEvents, so any method of
' the class can bind to their events with a Handles clause, and other code in the assembly can
' reach them directly. The state fields that are not controls are plain fields; several are Public
' so other forms can read or set them.
Imports ObnoNia.DatabaseModule
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new control to it moves every Handles-bound
    ''' handler to that control, and assigning Nothing detaches them. Replacing a control at run
    ''' time therefore keeps its handlers as long as the assignment goes through this field.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dateRegist As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbApproved As System.Windows.Forms.TextBox
    Friend WithEvents tbChecked As System.Windows.Forms.TextBox
    Friend WithEvents tbCharge As System.Windows.Forms.TextBox
    Friend WithEvents tbEquipName As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_15 As System.Windows.Forms.Label
    Friend WithEvents _Label1_14 As System.Windows.Forms.Label
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.Panel
    Friend WithEvents rbTempMax As System.Windows.Forms.RadioButton
    Friend WithEvents rbLocationIn As System.Windows.Forms.RadioButton
    Friend WithEvents rbLocationOut As System.Windows.Forms.RadioButton
    Friend WithEvents tbPressSuct As System.Windows.Forms.TextBox
    Friend WithEvents tbPressDish As System.Windows.Forms.TextBox
    Friend WithEvents tbCapacityM As System.Windows.Forms.TextBox
    Friend WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1 As System.Windows.Forms.Label
    Friend WithEvents cbommAq As System.Windows.Forms.ComboBox
    Friend WithEvents cboCMH As System.Windows.Forms.ComboBox
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hangul identifiers are legal Visual Basic names. Renaming any WithEvents field, this one
    ''' included, must also update every Handles clause that names it, or those handlers stop
    ''' compiling.
    ''' </summary>
    Friend WithEvents 모터라벨 As System.Windows.Forms.Label
    Friend WithEvents cboMotorCycle As System.Windows.Forms.ComboBox
    Friend WithEvents tbMotorV As System.Windows.Forms.TextBox
    Friend WithEvents cboMotorType1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMotorIns As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label5_0 As System.Windows.Forms.Label
    Friend WithEvents _Label5_1 As System.Windows.Forms.Label
    Friend WithEvents _Label5_2 As System.Windows.Forms.Label
    Friend WithEvents _Label5_3 As System.Windows.Forms.Label
    Friend WithEvents _Label5_4 As System.Windows.Forms.Label
    Friend WithEvents _Label5_5 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboPartISO1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartCase As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartPack As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartFilter As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartSil As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartExp As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartCanv As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartDO As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartDI As System.Windows.Forms.ComboBox
    Friend WithEvents cboPartISO As System.Windows.Forms.ComboBox
    Friend WithEvents cboMotorE As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboMotorTemp As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmdCurve As System.Windows.Forms.Button
    Friend WithEvents tbLocation As System.Windows.Forms.TextBox
    Friend WithEvents cboMotorType3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboLubType As System.Windows.Forms.ComboBox
    Friend WithEvents cboLubCooling As System.Windows.Forms.ComboBox
    Friend WithEvents _Label4_4 As System.Windows.Forms.Label
    Friend WithEvents _Label4_8 As System.Windows.Forms.Label
    Friend WithEvents cboOption As System.Windows.Forms.ComboBox
    Friend WithEvents cboFan As System.Windows.Forms.ComboBox
    Friend WithEvents cboFanDetail As System.Windows.Forms.ComboBox
    Friend WithEvents btnDish As System.Windows.Forms.Button
    Friend WithEvents lblExDirect As System.Windows.Forms.Label
    Friend WithEvents cbVane As System.Windows.Forms.CheckBox
    Friend WithEvents pbxMotor As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Version As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    ''' <summary>
    ''' An ImageList only holds images; a control shows them only once it points at this list and
    ''' picks an index or key.
    ''' </summary>
    Friend WithEvents ImageMotorOnOff As System.Windows.Forms.ImageList
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tbWheelOutDia As System.Windows.Forms.TextBox
    Friend WithEvents tbDWGNAME As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DWG_BTN As System.Windows.Forms.Button
    Friend WithEvents VOLT고정 As System.Windows.Forms.CheckBox
    Friend WithEvents TREE_RESEARCH As System.Windows.Forms.Button
    Friend WithEvents MARK_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MARKTEXT_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents tbModelName As System.Windows.Forms.TextBox
    Friend WithEvents tbCapacityCMM As System.Windows.Forms.TextBox
    Friend WithEvents cbUnitPrint As System.Windows.Forms.CheckBox
    Friend WithEvents tbCapacitymmAq As System.Windows.Forms.TextBox
    Friend WithEvents tb공기압력 As System.Windows.Forms.TextBox
    Friend WithEvents cbo공기 As System.Windows.Forms.ComboBox
    Friend WithEvents CB유속 As System.Windows.Forms.CheckBox
    Friend WithEvents AMCA_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HIGH_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SKIN As System.Windows.Forms.PictureBox
    Friend WithEvents CLOSE_PIC As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread and only while the message loop
    ''' runs, so its handlers can touch controls without Invoke, but a long handler stalls the
    ''' window.
    ''' </summary>
    Friend WithEvents MESSAGE_Timer As System.Windows.Forms.Timer
    Friend WithEvents BTN_BATCH_INSERT As System.Windows.Forms.Button
    ''' <summary>
    ''' OpenFileDialog.ShowDialog returns OK only when the user confirms a file; callers should
    ''' check that result before they read FileName.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BTN_BATCH_PRINT As System.Windows.Forms.Button
    Friend WithEvents CB_MARK As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CB_Cycle As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A ColumnHeader shows only after it is added to a ListView's Columns collection. Its position
    ''' there, not its field name, sets which subitem it heads.
    ''' </summary>
    Friend WithEvents colAngle As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbFan_DType As System.Windows.Forms.TextBox
    Friend WithEvents Debug_AppPath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageListSeperate As System.Windows.Forms.ImageList
    Friend WithEvents FanPannel As System.Windows.Forms.Panel
    Friend WithEvents Radio3 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio0 As System.Windows.Forms.RadioButton
    Friend WithEvents ImageFan As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents ImageTochul As System.Windows.Forms.ImageList
    Friend WithEvents pbxExtDir As System.Windows.Forms.Button
    Friend WithEvents MotorDirectMessage As System.Windows.Forms.Label
    Friend WithEvents ImageRealFan As System.Windows.Forms.ImageList
    Friend WithEvents Fan_Image As System.Windows.Forms.Button
    Friend WithEvents BT_OPEN As System.Windows.Forms.Button
    Friend WithEvents tbPaint As System.Windows.Forms.ComboBox
    Friend WithEvents tbPaint_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' A second designer timer, independent of MESSAGE_Timer; each has its own Interval and Enabled
    ''' state.
    ''' </summary>
    Friend WithEvents TimerAutoDWG As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_ALL_검색 As System.Windows.Forms.Button
    Friend WithEvents BT_현장명만검색 As System.Windows.Forms.Button
    Friend WithEvents BT_발주처만검색 As System.Windows.Forms.Button
    Friend WithEvents cbCustomer As System.Windows.Forms.TextBox
    Friend WithEvents cbPrjName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ContextMenuStrip opens only for controls whose ContextMenuStrip property points at it, or
    ''' when Show is called on it directly.
    ''' </summary>
    Friend WithEvents 프로젝트_메뉴 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 현장명변경ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 발주처명변경ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준문서_toolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 문서구조관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 오류대장관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 사용자관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 발주관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 발주등록__toolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 발주관리검색ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 입고처리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 입고이력조회ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 발주거래처관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 자재관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 제품해체등록ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 소요비용ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 작지BOM비교ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 통계구매자재ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 통계생산ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도움말ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도면자동생성실행개발주문서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프로젝트관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents 아이디관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 고객용프로그램업그레이드ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HiddenPanel As System.Windows.Forms.Panel
    Friend WithEvents 대리점도면관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT_DISP_INIT As System.Windows.Forms.Button
    Friend WithEvents 상세부품및재질관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_PLENUM_QTY As System.Windows.Forms.ComboBox
    Friend WithEvents CB_PLENUM_LBL As System.Windows.Forms.Label
    Friend WithEvents 작업지시서통계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox is hosted inside a tool strip or menu rather than on the form, so it has
    ''' no Handles binding to form-level layout.
    ''' </summary>
    Friend WithEvents CB_COLOR As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents colAMKA As System.Windows.Forms.ColumnHeader
    Friend WithEvents high_mark As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKase As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip재로그인 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboMotorkw As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component serves many controls; each control's text is set through SetToolTip on
    ''' this instance.
    ''' </summary>
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents 사용자메세지관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 사용자메세지관리내부용ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelWall As System.Windows.Forms.Panel
    Friend WithEvents 상품Spec관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_WALL As System.Windows.Forms.PictureBox
    Friend WithEvents GoodsDetail As System.Windows.Forms.Label
    Friend WithEvents GoodsDetailSpec As System.Windows.Forms.Label
    Friend WithEvents GoodsDetailTitle As System.Windows.Forms.Label
    Friend WithEvents PanelWall_1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' A plain field, not WithEvents, so storing a radio button here attaches no handlers. It stays
    ''' Nothing until assigned, so readers must check for Nothing first.
    ''' </summary>
    Private RADIO_NOW As RadioButton

    ' 선정 데이타를 불러왔는가
    ' 선정 데이타를 불러온 후 CODE중 불일치 체크
    Public BATCH_JOB As MsgBoxResult
    ' 20200825 일괄도면 작성중 불일치 컨트롤 체크

    ' 모델 및 기종 SEARCH 중인가... LOCATION CHANGE 중지용
    Private HelpWin As frmSearchHelp

    '   기종검색 관련 작업

    Private SearchRPM As Double

    ''' <summary>
    ''' Graphics is IDisposable, so whatever code creates the instance held here owns its disposal.
    ''' Drawing through it affects only the surface it was created for.
    ''' </summary>
    Private graphic                 As System.Drawing.Graphics

    ''' <summary>
    ''' A Double field starts at 0 until assigned.
    ''' </summary>
    Private 모터HP_MIN As Double

    ''' <summary>
    ''' Public Boolean flags start False and can be changed by any code holding a reference to the
    ''' form, so their value at any moment depends on every writer, not only on this class.
    ''' </summary>
    Public RetriveSTS As Boolean
    Public Loading_STS As Boolean
    ''' <summary>
    ''' Declared As Object, so every member call through these three fields is late-bound and
    ''' compiles only with Option Strict Off. They hold Nothing until assigned, and a call on
    ''' Nothing fails at run time, not at compile time.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    ''' <summary>
    ''' An Integer that starts at 0.
    ''' </summary>
    Private UPGRADE_CHK As Integer
    ''' <summary>
    ''' A Public flag that starts False until some code sets it.
    ''' </summary>
    Public MODEL_SEARCH_OK As Boolean

    ''' <summary>
    ''' These Public fields start at 0 or Nothing and are open to writes from outside the class.
    ''' </summary>
    Public rb_Tag As Integer
    Public motorType As String
    Public FanTypeImage As String
    Public Image_No As Integer

    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. String comparisons with = treat
    ''' the two alike, but member calls such as Length throw on Nothing.
    ''' </summary>
    Dim MenuStr As String
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until ReDim gives it a size, so indexing it
    ''' first throws. ReDim Preserve keeps existing elements when it is resized. Nothing in these
    ''' declarations ties DOWN_COUNT to the array's length; the two are separate values.
    ''' </summary>
    Dim _DOWNLOAD_REC() As _DOWNLOAD_FILE
    Dim DOWN_COUNT As Integer

    ''' <summary>
    ''' A Boolean that starts False. Dim at class level makes it, like the other Dim fields here,
    ''' Private to the class.
    ''' </summary>
    Dim PRINT_PRECIEW As Boolean   '  PREVIEW DISPLAY 여부

End Class
End Namespace
