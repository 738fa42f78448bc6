Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

	'참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
	'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
	'코드 편집기를 사용하여 수정하지 마십시오.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frm_Main_GS))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbl_Version = New System.Windows.Forms.ToolStripStatusLabel
        Me.tbDWGNAME = New System.Windows.Forms.ToolStripStatusLabel
        Me.Debug_AppPath = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlCommands = New System.Windows.Forms.Panel
        Me.BT_일괄출력 = New System.Windows.Forms.Button
        Me.BT_도면작성 = New System.Windows.Forms.Button
        Me.cmdCurveGS = New System.Windows.Forms.Button
        Me.BT_시스템분석 = New System.Windows.Forms.Button
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.cmdDust = New System.Windows.Forms.Button
        Me.cmdShaft = New System.Windows.Forms.Button
        Me.cmdNoise = New System.Windows.Forms.Button
        Me.cmdDataSheet = New System.Windows.Forms.Button
        Me.cmdCurve = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.tabPrj = New System.Windows.Forms.TabControl
        Me.tabpageOpen = New System.Windows.Forms.TabPage
        Me.tabPageResult = New System.Windows.Forms.TabPage
        Me.TB_EDIT_PRJ = New System.Windows.Forms.TextBox
        Me.cbWheelType_Label = New System.Windows.Forms.Label
        Me.BTN_BATCH_PRINT = New System.Windows.Forms.Button
        Me.TREE_RESEARCH = New System.Windows.Forms.Button
        Me.TreeView = New System.Windows.Forms.TreeView
        Me.ImageMotorOnOff = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageFanDWG = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.BT_장비일람표 = New System.Windows.Forms.Button
        Me.DWG_BTN = New System.Windows.Forms.Button
        Me.BT_장비삭제 = New System.Windows.Forms.Button
        Me.btnOpenPrj = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cbPrjName = New System.Windows.Forms.TextBox
        Me.cbCustomer = New System.Windows.Forms.TextBox
        Me.BT_현장명만검색 = New System.Windows.Forms.Button
        Me.BT_발주처만검색 = New System.Windows.Forms.Button
        Me.BT_ALL_검색 = New System.Windows.Forms.Button
        Me.BT_OPEN = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbo_Model = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.tbQty_Stanby = New System.Windows.Forms.TextBox
        Me.TBCustomer_DISP = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.tbPrjName = New System.Windows.Forms.TextBox
        Me.tbLocation = New System.Windows.Forms.TextBox
        Me.tbChecked = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.tbCharge = New System.Windows.Forms.TextBox
        Me._Label1_8 = New System.Windows.Forms.Label
        Me.BTN_BATCH_INSERT = New System.Windows.Forms.Button
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me.tbEquipName = New System.Windows.Forms.TextBox
        Me.cbFAN_TYPE1 = New System.Windows.Forms.RadioButton
        Me._Label1_9 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label1_15 = New System.Windows.Forms.Label
        Me.tbApproved = New System.Windows.Forms.TextBox
        Me.tbPrepared = New System.Windows.Forms.TextBox
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me._Label_TOT_QTY = New System.Windows.Forms.Label
        Me.cbFAN_TYPE3 = New System.Windows.Forms.RadioButton
        Me._Label1_5 = New System.Windows.Forms.Label
        Me.tbQty = New System.Windows.Forms.TextBox
        Me.cbFAN_TYPE2 = New System.Windows.Forms.RadioButton
        Me.tbReference = New System.Windows.Forms.TextBox
        Me.tbLocal = New System.Windows.Forms.TextBox
        Me.tbRemark = New System.Windows.Forms.TextBox
        Me.tbEquipNo = New System.Windows.Forms.TextBox
        Me._Label1_11 = New System.Windows.Forms.Label
        Me.dateRegist = New System.Windows.Forms.DateTimePicker
        Me._Frame_4 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.tbDinamicWeight = New System.Windows.Forms.TextBox
        Me.tbTotalWeight = New System.Windows.Forms.TextBox
        Me.tbDrvWeight = New System.Windows.Forms.TextBox
        Me.tbFanWeight = New System.Windows.Forms.TextBox
        Me._Frame_0 = New System.Windows.Forms.GroupBox
        Me.tbFan_DType = New System.Windows.Forms.TextBox
        Me.tbModelName = New System.Windows.Forms.TextBox
        Me.tbRPMLimit = New System.Windows.Forms.TextBox
        Me.tbSpeedArea = New System.Windows.Forms.TextBox
        Me.tbAreaDish = New System.Windows.Forms.TextBox
        Me.tbDimDish = New System.Windows.Forms.TextBox
        Me.tbSpeedSuct = New System.Windows.Forms.TextBox
        Me.tbAreaSuct = New System.Windows.Forms.TextBox
        Me.tbGD = New System.Windows.Forms.TextBox
        Me.tbDIASuct = New System.Windows.Forms.TextBox
        Me.tbRPM = New System.Windows.Forms.TextBox
        Me.tbWheelOutDia = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.베어링번호라벨 = New System.Windows.Forms.Label
        Me.사용한계회전수라벨 = New System.Windows.Forms.Label
        Me.출구속도라벨 = New System.Windows.Forms.Label
        Me.출구단면적라벨 = New System.Windows.Forms.Label
        Me.출구치수라벨 = New System.Windows.Forms.Label
        Me.흡입구속도라벨 = New System.Windows.Forms.Label
        Me.흡입구단면적라벨 = New System.Windows.Forms.Label
        Me.흡입구경라벨 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.팬회전수라벨 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbModel = New System.Windows.Forms.TextBox
        Me.cboBearing3 = New System.Windows.Forms.ComboBox
        Me.cboBearing2 = New System.Windows.Forms.ComboBox
        Me.cboBearing1 = New System.Windows.Forms.ComboBox
        Me.cboBearing4 = New System.Windows.Forms.ComboBox
        Me.PanelWall = New System.Windows.Forms.Panel
        Me.GoodsDetailSpec = New System.Windows.Forms.Label
        Me.GoodsDetailTitle = New System.Windows.Forms.Label
        Me.GoodsDetail = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cboLubType = New System.Windows.Forms.ComboBox
        Me._Label4_4 = New System.Windows.Forms.Label
        Me._Label4_8 = New System.Windows.Forms.Label
        Me.cboLubCooling = New System.Windows.Forms.ComboBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cbo_delta2 = New System.Windows.Forms.ComboBox
        Me.cbo_Delta1 = New System.Windows.Forms.ComboBox
        Me.HIGH_PictureBox = New System.Windows.Forms.PictureBox
        Me.cbo_Maker = New System.Windows.Forms.ComboBox
        Me.MARK_PictureBox = New System.Windows.Forms.PictureBox
        Me.cboPartISO1 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboPartISO = New System.Windows.Forms.ComboBox
        Me._Label5_0 = New System.Windows.Forms.Label
        Me.cboTrans = New System.Windows.Forms.ComboBox
        Me._Label5_5 = New System.Windows.Forms.Label
        Me._Label5_4 = New System.Windows.Forms.Label
        Me._Label5_3 = New System.Windows.Forms.Label
        Me.tbMatlISO = New System.Windows.Forms.TextBox
        Me._Label5_2 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me.tbMatlExp = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbMatlCase = New System.Windows.Forms.TextBox
        Me.tbMatlWheel = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.tbMatlShaft = New System.Windows.Forms.TextBox
        Me.cboPartCase = New System.Windows.Forms.ComboBox
        Me.cboPartDI = New System.Windows.Forms.ComboBox
        Me.tbMatlBoss = New System.Windows.Forms.TextBox
        Me.cboPartDO = New System.Windows.Forms.ComboBox
        Me.tbMatlBRBase = New System.Windows.Forms.TextBox
        Me.cboPartCanv = New System.Windows.Forms.ComboBox
        Me.tbMatlBRHouse = New System.Windows.Forms.TextBox
        Me.cboPartExp = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboPartSil = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cboPartFilter = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboPartPack = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.MARKTEXT_PictureBox = New System.Windows.Forms.PictureBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cboMotorkw = New System.Windows.Forms.ComboBox
        Me.CB_LOCATION = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.MotorDirectMessage = New System.Windows.Forms.Label
        Me.CB_Cycle = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.tbDirect = New System.Windows.Forms.ComboBox
        Me.tbMotorV2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboMotorProd = New System.Windows.Forms.ComboBox
        Me.tbMotorV = New System.Windows.Forms.TextBox
        Me.cboMotorType3 = New System.Windows.Forms.ComboBox
        Me.모터라벨 = New System.Windows.Forms.Label
        Me.cboMotorE = New System.Windows.Forms.ComboBox
        Me._Label2_5 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboMotorTemp = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboMotorIns = New System.Windows.Forms.ComboBox
        Me.cboMotorType1 = New System.Windows.Forms.ComboBox
        Me.cboMotorP = New System.Windows.Forms.ComboBox
        Me.cboMotorType2 = New System.Windows.Forms.ComboBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.cboMotorPhase = New System.Windows.Forms.ComboBox
        Me.cboMotorCycle = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.VOLT고정 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.Fan_Image = New System.Windows.Forms.Button
        Me.ImageRealFan = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.FanPannel = New System.Windows.Forms.Panel
        Me.Radio3 = New System.Windows.Forms.RadioButton
        Me.ImageFan = New System.Windows.Forms.ImageList(Me.components)
        Me.Radio2 = New System.Windows.Forms.RadioButton
        Me.Radio1 = New System.Windows.Forms.RadioButton
        Me.Radio0 = New System.Windows.Forms.RadioButton
        Me.Label_WALL = New System.Windows.Forms.PictureBox
        Me.btnVelt = New System.Windows.Forms.Button
        Me.btnMotorY = New System.Windows.Forms.Button
        Me.imgMotorPos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMotorZ = New System.Windows.Forms.Button
        Me.btnMotorX = New System.Windows.Forms.Button
        Me.btnMotorW = New System.Windows.Forms.Button
        Me.pbxMotor = New System.Windows.Forms.PictureBox
        Me.cbDirect_Label = New System.Windows.Forms.Label
        Me.lblIG = New System.Windows.Forms.Label
        Me.cboIG = New System.Windows.Forms.ComboBox
        Me.cbWheelType = New System.Windows.Forms.ComboBox
        Me.cbDirect = New System.Windows.Forms.ComboBox
        Me.btnHelpIG = New System.Windows.Forms.Button
        Me.SKIN = New System.Windows.Forms.PictureBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.CB_PLENUM_LBL = New System.Windows.Forms.Label
        Me.CB_PLENUM_QTY = New System.Windows.Forms.ComboBox
        Me.AllCurve = New System.Windows.Forms.CheckBox
        Me.tbPaint = New System.Windows.Forms.ComboBox
        Me.tbPaint_1 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.pbxExtDir = New System.Windows.Forms.Button
        Me.ImageTochul = New System.Windows.Forms.ImageList(Me.components)
        Me.cboFan = New System.Windows.Forms.ComboBox
        Me.cboFanDetail = New System.Windows.Forms.ComboBox
        Me.btnDish = New System.Windows.Forms.Button
        Me.cboOption = New System.Windows.Forms.ComboBox
        Me.lblExDirect = New System.Windows.Forms.Label
        Me.LIMIT_DISPLAY = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CB_HIAIR = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SPL_DIST = New System.Windows.Forms.ComboBox
        Me.TB_COMPANY = New System.Windows.Forms.TextBox
        Me.CB_COMPANY = New System.Windows.Forms.CheckBox
        Me.CB_DATE = New System.Windows.Forms.CheckBox
        Me.CB_MARK = New System.Windows.Forms.CheckBox
        Me.CB유속 = New System.Windows.Forms.CheckBox
        Me.tb공기압력 = New System.Windows.Forms.TextBox
        Me.tbCapacitymmAq = New System.Windows.Forms.TextBox
        Me.tbCapacityCMM = New System.Windows.Forms.TextBox
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.lblUnitCMM = New System.Windows.Forms.Label
        Me.tbCapacityH = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblUnit = New System.Windows.Forms.Label
        Me.tbPressDish = New System.Windows.Forms.TextBox
        Me.tbTemp = New System.Windows.Forms.TextBox
        Me.cbommAq = New System.Windows.Forms.ComboBox
        Me.tbCapacityM = New System.Windows.Forms.TextBox
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.cboCMH = New System.Windows.Forms.ComboBox
        Me.tbPressSuct = New System.Windows.Forms.TextBox
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label2_8 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me._Label2_4 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.Panel
        Me.rbTempMax = New System.Windows.Forms.RadioButton
        Me.rbTempAt = New System.Windows.Forms.RadioButton
        Me.cbVane = New System.Windows.Forms.CheckBox
        Me.rbLocationIn = New System.Windows.Forms.RadioButton
        Me.rbLocationOut = New System.Windows.Forms.RadioButton
        Me.cbUnitPrint = New System.Windows.Forms.CheckBox
        Me.cboETC_SPEC = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cbo공기 = New System.Windows.Forms.ComboBox
        Me.cb_NONE_AMCA = New System.Windows.Forms.CheckBox
        Me.PanelWall_1 = New System.Windows.Forms.Panel
        Me.lvModel = New System.Windows.Forms.ListView
        Me.ColOK = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colModel = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colAMKA = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colKase = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.high_mark = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCMM = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colPress = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colEff = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colShaft = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColkW = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colRPM = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colFlow = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colNoise = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colAngle = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BT_DISP_INIT = New System.Windows.Forms.Button
        Me.ImageListSeperate = New System.Windows.Forms.ImageList(Me.components)
        Me.MESSAGE_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.tbCustomer = New SkyComboBox_.SkyComboBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.HiddenPanel = New System.Windows.Forms.Panel
        Me.AMCA_PictureBox = New System.Windows.Forms.PictureBox
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.TimerAutoDWG = New System.Windows.Forms.Timer(Me.components)
        Me.프로젝트_메뉴 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.발주처명변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.현장명변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.장비명변경ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.프로젝트관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.단위환산Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.자료실다운받기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면다운받기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.프린터설정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.기초정보ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.DB관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.사용자관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기준데이타관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.정보목록관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCODE_T = New System.Windows.Forms.ToolStripMenuItem
        Me.상세부품및재질관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준특성커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준특석커브일괄생성ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.비표준특성커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.성능커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.특성커브만들기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.상품Spec관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.온라인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.홈페이지자료실등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.견적요청확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AS요청확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.사용자메세지관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.사용자메세지관리내부용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.개발자관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.프로그램업그레이드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.고객용프로그램업그레이드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.고객DB업그레이드ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면홈페이지ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면자동생성실행개발ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면자동생성실행개발주문서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.커브생성유틸ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.특성커브만들기2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.영업ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.견적서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.주문사양서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.고객관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.수주관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.영업자료관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.납품실적서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.매출증권관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.내용증명관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.출하및계산서확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.입찰및현성일정관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.입찰및현설일정등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.단가관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.일정관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.일정등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.월별일정확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.영업활동계획ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.통계2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.계약매출현황ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.업체별미납현황ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.월별미납현황ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.년매출종합보고서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.영업부월간실적ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.영업부출고지역AS통계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ASToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AS접수관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.유상및공사접수관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AS처리일정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AS팀업무일정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.연구소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AMCA관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AMCABASEDATAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.암카카다로그생성_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AMCAFEG관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.암카카다로그생성_OLDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.연구소문서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.인증서관리대장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.연구소과제관리toolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.품관부ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.검사관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.검수일정관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.검수일정등록 = New System.Windows.Forms.ToolStripMenuItem
        Me.테스트성적서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TEST_특성비교하기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.연구소관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.부적합보고서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.내부감사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.서류및통계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.고객불만통계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.정5S평가관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.성적서출하대장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.대리점도면관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술부ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면관리ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.도면관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면관리ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면자동관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면자동생성ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도면자동생성주문서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술의뢰서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술의뢰서일정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술의뢰서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.nS커브관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NS커브생성및확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NS커브설계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.승인서류관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LOADLISTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술부통계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.기술부주간업무ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.구매자재ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.발주관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.발주등록__toolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.발주관리검색ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.입고처리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.입고이력조회ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.발주거래처관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.자재관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.제품해체등록ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.소요비용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.작지BOM비교ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.통계구매자재ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.생산ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.작업지시서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.출고대장관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.작업지시서작성ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.작업지시서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.통계생산ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.작업지시서통계ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.문서관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.부서별공용문서ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준문서_toolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.문서구조관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.오류대장관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.아이디관리ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.도움말ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CB_COLOR = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStrip재로그인 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CLOSE_PIC = New System.Windows.Forms.PictureBox
        Me.StatusStrip1.SuspendLayout()
        Me.pnlCommands.SuspendLayout()
        Me.tabPrj.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me._Frame_4.SuspendLayout()
        Me._Frame_0.SuspendLayout()
        Me.PanelWall.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.HIGH_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MARK_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MARKTEXT_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.FanPannel.SuspendLayout()
        CType(Me.Label_WALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.HiddenPanel.SuspendLayout()
        CType(Me.AMCA_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.프로젝트_메뉴.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.CLOSE_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.lbl_Version, Me.tbDWGNAME, Me.Debug_AppPath})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1013, 25)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(120, 20)
        Me.ToolStripStatusLabel1.Text = "검색모델"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(373, 20)
        Me.ToolStripStatusLabel2.Text = "  한빛기계는 고객을위하여 끊임없는 연구개발에 투자하고 있습니다."
        '
        'lbl_Version
        '
        Me.lbl_Version.ForeColor = System.Drawing.Color.Black
        Me.lbl_Version.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(51, 20)
        Me.lbl_Version.Text = "Version "
        Me.lbl_Version.ToolTipText = "신규버젼 배포시 누루시면 업그레이드 해드립니다."
        '
        'tbDWGNAME
        '
        Me.tbDWGNAME.Name = "tbDWGNAME"
        Me.tbDWGNAME.Size = New System.Drawing.Size(39, 20)
        Me.tbDWGNAME.Text = "        "
        Me.tbDWGNAME.ToolTipText = "표준도면 화일명을 보여드립니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "있으면 청색, 없으면 적생으로 표시됩니다."
        '
        'Debug_AppPath
        '
        Me.Debug_AppPath.Name = "Debug_AppPath"
        Me.Debug_AppPath.Size = New System.Drawing.Size(94, 20)
        Me.Debug_AppPath.Text = "Debug_AppPath"
        Me.Debug_AppPath.Visible = False
        '
        'pnlCommands
        '
        Me.pnlCommands.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnlCommands.Controls.Add(Me.BT_일괄출력)
        Me.pnlCommands.Controls.Add(Me.BT_도면작성)
        Me.pnlCommands.Controls.Add(Me.cmdCurveGS)
        Me.pnlCommands.Controls.Add(Me.BT_시스템분석)
        Me.pnlCommands.Controls.Add(Me.BT_SAVE)
        Me.pnlCommands.Controls.Add(Me.cmdDust)
        Me.pnlCommands.Controls.Add(Me.cmdShaft)
        Me.pnlCommands.Controls.Add(Me.cmdNoise)
        Me.pnlCommands.Controls.Add(Me.cmdDataSheet)
        Me.pnlCommands.Controls.Add(Me.cmdCurve)
        Me.pnlCommands.Controls.Add(Me.cmdClose)
        Me.pnlCommands.Controls.Add(Me.cmdSearch)
        Me.pnlCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCommands.Location = New System.Drawing.Point(0, 521)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(1013, 31)
        Me.pnlCommands.TabIndex = 41
        '
        'BT_일괄출력
        '
        Me.BT_일괄출력.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_일괄출력.Enabled = False
        Me.BT_일괄출력.Location = New System.Drawing.Point(709, 5)
        Me.BT_일괄출력.Name = "BT_일괄출력"
        Me.BT_일괄출력.Size = New System.Drawing.Size(71, 23)
        Me.BT_일괄출력.TabIndex = 10
        Me.BT_일괄출력.Tag = "PRINT"
        Me.BT_일괄출력.Text = "일괄출력"
        Me.ToolTip1.SetToolTip(Me.BT_일괄출력, "선택하신 검색한 FAN모델에 대한 일괄출력(성능곡선,DATA SHEET,방진계산서등)")
        Me.BT_일괄출력.UseVisualStyleBackColor = True
        '
        'BT_도면작성
        '
        Me.BT_도면작성.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_도면작성.Enabled = False
        Me.BT_도면작성.Location = New System.Drawing.Point(635, 5)
        Me.BT_도면작성.Name = "BT_도면작성"
        Me.BT_도면작성.Size = New System.Drawing.Size(70, 23)
        Me.BT_도면작성.TabIndex = 9
        Me.BT_도면작성.Tag = "CMD"
        Me.BT_도면작성.Text = "도면작성"
        Me.ToolTip1.SetToolTip(Me.BT_도면작성, "선택하신 검색한 FAN모델에 대한 도면을 작성합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "버튼아래에 표시된 도면이 표준도면입니다.")
        Me.BT_도면작성.UseVisualStyleBackColor = True
        '
        'cmdCurveGS
        '
        Me.cmdCurveGS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCurveGS.Location = New System.Drawing.Point(78, 6)
        Me.cmdCurveGS.Name = "cmdCurveGS"
        Me.cmdCurveGS.Size = New System.Drawing.Size(67, 23)
        Me.cmdCurveGS.TabIndex = 7
        Me.cmdCurveGS.Tag = "CMD"
        Me.cmdCurveGS.Text = "시험성적서"
        Me.ToolTip1.SetToolTip(Me.cmdCurveGS, "시험성적서 출력")
        Me.cmdCurveGS.UseVisualStyleBackColor = True
        Me.cmdCurveGS.Visible = False
        '
        'BT_시스템분석
        '
        Me.BT_시스템분석.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_시스템분석.Location = New System.Drawing.Point(149, 6)
        Me.BT_시스템분석.Name = "BT_시스템분석"
        Me.BT_시스템분석.Size = New System.Drawing.Size(75, 23)
        Me.BT_시스템분석.TabIndex = 6
        Me.BT_시스템분석.Tag = "CMD"
        Me.BT_시스템분석.Text = "시스템분석"
        Me.ToolTip1.SetToolTip(Me.BT_시스템분석, "시스템을 검증합니다.")
        Me.BT_시스템분석.UseVisualStyleBackColor = True
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_SAVE.Enabled = False
        Me.BT_SAVE.Location = New System.Drawing.Point(858, 5)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(91, 24)
        Me.BT_SAVE.TabIndex = 11
        Me.BT_SAVE.Tag = "CMD"
        Me.BT_SAVE.Text = "프로젝트 저장"
        Me.ToolTip1.SetToolTip(Me.BT_SAVE, "선택하신 검색한 FAN모델에 대한 자료를 저장합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "프로젝트 관리 도면작성기능은 아이디를등록하세" & _
                "요.")
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'cmdDust
        '
        Me.cmdDust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDust.Enabled = False
        Me.cmdDust.Location = New System.Drawing.Point(378, 6)
        Me.cmdDust.Name = "cmdDust"
        Me.cmdDust.Size = New System.Drawing.Size(75, 23)
        Me.cmdDust.TabIndex = 5
        Me.cmdDust.Tag = "CMD"
        Me.cmdDust.Text = "방진계산서"
        Me.ToolTip1.SetToolTip(Me.cmdDust, "선택하신 검색한 FAN모델에 대한 방진계산서를 확인 합니다.")
        Me.cmdDust.UseVisualStyleBackColor = True
        '
        'cmdShaft
        '
        Me.cmdShaft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdShaft.Enabled = False
        Me.cmdShaft.Location = New System.Drawing.Point(457, 6)
        Me.cmdShaft.Name = "cmdShaft"
        Me.cmdShaft.Size = New System.Drawing.Size(75, 23)
        Me.cmdShaft.TabIndex = 4
        Me.cmdShaft.Tag = "CMD"
        Me.cmdShaft.Text = "축강도계산서"
        Me.ToolTip1.SetToolTip(Me.cmdShaft, "선택하신 검색한 FAN모델에 대한 축강도계산을 확인 합니다.")
        Me.cmdShaft.UseVisualStyleBackColor = True
        '
        'cmdNoise
        '
        Me.cmdNoise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdNoise.Enabled = False
        Me.cmdNoise.Location = New System.Drawing.Point(536, 5)
        Me.cmdNoise.Name = "cmdNoise"
        Me.cmdNoise.Size = New System.Drawing.Size(95, 23)
        Me.cmdNoise.TabIndex = 3
        Me.cmdNoise.Tag = "CMD"
        Me.cmdNoise.Text = "AHU외부소음"
        Me.ToolTip1.SetToolTip(Me.cmdNoise, "선택하신 검색한 FAN모델에 대한 소음계산서를 확인 합니다.")
        Me.cmdNoise.UseVisualStyleBackColor = True
        '
        'cmdDataSheet
        '
        Me.cmdDataSheet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdDataSheet.Enabled = False
        Me.cmdDataSheet.Location = New System.Drawing.Point(299, 6)
        Me.cmdDataSheet.Name = "cmdDataSheet"
        Me.cmdDataSheet.Size = New System.Drawing.Size(75, 23)
        Me.cmdDataSheet.TabIndex = 2
        Me.cmdDataSheet.Tag = "CMD"
        Me.cmdDataSheet.Text = "데이타시트"
        Me.ToolTip1.SetToolTip(Me.cmdDataSheet, "선택하신 검색한 FAN모델에 대한 DATA SHEET를 확인 합니다.")
        Me.cmdDataSheet.UseVisualStyleBackColor = True
        '
        'cmdCurve
        '
        Me.cmdCurve.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdCurve.Enabled = False
        Me.cmdCurve.Location = New System.Drawing.Point(228, 6)
        Me.cmdCurve.Name = "cmdCurve"
        Me.cmdCurve.Size = New System.Drawing.Size(67, 23)
        Me.cmdCurve.TabIndex = 1
        Me.cmdCurve.Tag = "CMD"
        Me.cmdCurve.Text = "성능곡선"
        Me.ToolTip1.SetToolTip(Me.cmdCurve, "선택하신 검색한 FAN모델에 대한 성능곡선을 확인 합니다.")
        Me.cmdCurve.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdClose.Location = New System.Drawing.Point(785, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(67, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "종료"
        Me.ToolTip1.SetToolTip(Me.cmdClose, "프로그램 종료")
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSearch.Location = New System.Drawing.Point(10, 6)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(64, 23)
        Me.cmdSearch.TabIndex = 0
        Me.cmdSearch.Text = "모델검색"
        Me.ToolTip1.SetToolTip(Me.cmdSearch, "주어진 풍량, 정압및 조건에 맞는 FAN모델을 검색합니다.")
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'tabPrj
        '
        Me.tabPrj.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabPrj.Controls.Add(Me.tabpageOpen)
        Me.tabPrj.Controls.Add(Me.tabPageResult)
        Me.tabPrj.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabPrj.ItemSize = New System.Drawing.Size(82, 25)
        Me.tabPrj.Location = New System.Drawing.Point(71, 62)
        Me.tabPrj.Margin = New System.Windows.Forms.Padding(10)
        Me.tabPrj.Name = "tabPrj"
        Me.tabPrj.Padding = New System.Drawing.Point(6, 6)
        Me.tabPrj.SelectedIndex = 0
        Me.tabPrj.Size = New System.Drawing.Size(264, 731)
        Me.tabPrj.TabIndex = 0
        Me.tabPrj.TabStop = False
        '
        'tabpageOpen
        '
        Me.tabpageOpen.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabpageOpen.Location = New System.Drawing.Point(4, 4)
        Me.tabpageOpen.Name = "tabpageOpen"
        Me.tabpageOpen.Padding = New System.Windows.Forms.Padding(5)
        Me.tabpageOpen.Size = New System.Drawing.Size(256, 698)
        Me.tabpageOpen.TabIndex = 2
        Me.tabpageOpen.Text = "프로젝트검색"
        Me.tabpageOpen.UseVisualStyleBackColor = True
        '
        'tabPageResult
        '
        Me.tabPageResult.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabPageResult.Location = New System.Drawing.Point(4, 4)
        Me.tabPageResult.Name = "tabPageResult"
        Me.tabPageResult.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageResult.Size = New System.Drawing.Size(256, 698)
        Me.tabPageResult.TabIndex = 1
        Me.tabPageResult.Text = "프로젝트등록"
        Me.tabPageResult.UseVisualStyleBackColor = True
        '
        'TB_EDIT_PRJ
        '
        Me.TB_EDIT_PRJ.BackColor = System.Drawing.Color.Yellow
        Me.TB_EDIT_PRJ.Location = New System.Drawing.Point(65, 566)
        Me.TB_EDIT_PRJ.Name = "TB_EDIT_PRJ"
        Me.TB_EDIT_PRJ.Size = New System.Drawing.Size(190, 21)
        Me.TB_EDIT_PRJ.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.TB_EDIT_PRJ, "프로젝트 트리에서 우측버튼클릭후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "발주처변경,현장명변경,장비명변경시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "사용합니다.")
        '
        'cbWheelType_Label
        '
        Me.cbWheelType_Label.BackColor = System.Drawing.Color.White
        Me.cbWheelType_Label.ForeColor = System.Drawing.Color.White
        Me.cbWheelType_Label.Location = New System.Drawing.Point(39, 301)
        Me.cbWheelType_Label.Name = "cbWheelType_Label"
        Me.cbWheelType_Label.Size = New System.Drawing.Size(182, 15)
        Me.cbWheelType_Label.TabIndex = 108
        Me.cbWheelType_Label.Text = "날개형식(Wheel Type)"
        Me.cbWheelType_Label.Visible = False
        '
        'BTN_BATCH_PRINT
        '
        Me.BTN_BATCH_PRINT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_BATCH_PRINT.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN_BATCH_PRINT.ForeColor = System.Drawing.Color.Black
        Me.BTN_BATCH_PRINT.Location = New System.Drawing.Point(146, 222)
        Me.BTN_BATCH_PRINT.Name = "BTN_BATCH_PRINT"
        Me.BTN_BATCH_PRINT.Size = New System.Drawing.Size(90, 24)
        Me.BTN_BATCH_PRINT.TabIndex = 8
        Me.BTN_BATCH_PRINT.Text = "일괄 인쇄"
        Me.ToolTip1.SetToolTip(Me.BTN_BATCH_PRINT, "프로젝트 또는 장비를 선택하신후에 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일괄 인쇄( Data Sheet, 성능곡선 )")
        Me.BTN_BATCH_PRINT.UseVisualStyleBackColor = False
        '
        'TREE_RESEARCH
        '
        Me.TREE_RESEARCH.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TREE_RESEARCH.ForeColor = System.Drawing.Color.Black
        Me.TREE_RESEARCH.Location = New System.Drawing.Point(146, 247)
        Me.TREE_RESEARCH.Name = "TREE_RESEARCH"
        Me.TREE_RESEARCH.Size = New System.Drawing.Size(90, 23)
        Me.TREE_RESEARCH.TabIndex = 9
        Me.TREE_RESEARCH.Text = "TREE생성"
        Me.ToolTip1.SetToolTip(Me.TREE_RESEARCH, "시간이 오래동안 걸릴수 있습니다.")
        Me.TREE_RESEARCH.UseVisualStyleBackColor = True
        Me.TREE_RESEARCH.Visible = False
        '
        'TreeView
        '
        Me.TreeView.AllowDrop = True
        Me.TreeView.ImageIndex = 1
        Me.TreeView.ImageList = Me.ImageMotorOnOff
        Me.TreeView.Location = New System.Drawing.Point(1, 222)
        Me.TreeView.Name = "TreeView"
        TreeNode1.Name = "ROOR"
        TreeNode1.Tag = "ROOT"
        TreeNode1.Text = "\"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.ShowNodeToolTips = True
        Me.TreeView.Size = New System.Drawing.Size(254, 338)
        Me.TreeView.StateImageList = Me.ImageFanDWG
        Me.TreeView.TabIndex = 8
        '
        'ImageMotorOnOff
        '
        Me.ImageMotorOnOff.ImageStream = CType(resources.GetObject("ImageMotorOnOff.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageMotorOnOff.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageMotorOnOff.Images.SetKeyName(0, "MU1.bmp")
        Me.ImageMotorOnOff.Images.SetKeyName(1, "MU.bmp")
        '
        'ImageFanDWG
        '
        Me.ImageFanDWG.ImageStream = CType(resources.GetObject("ImageFanDWG.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageFanDWG.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageFanDWG.Images.SetKeyName(0, "MotorLayer1.jpg")
        Me.ImageFanDWG.Images.SetKeyName(1, "MotorLayer2.jpg")
        Me.ImageFanDWG.Images.SetKeyName(2, "MotorLayer3.jpg")
        Me.ImageFanDWG.Images.SetKeyName(3, "")
        Me.ImageFanDWG.Images.SetKeyName(4, "")
        Me.ImageFanDWG.Images.SetKeyName(5, "")
        Me.ImageFanDWG.Images.SetKeyName(6, "MotorLayer1_1.jpg")
        Me.ImageFanDWG.Images.SetKeyName(7, "MotorLayer2_1.jpg")
        Me.ImageFanDWG.Images.SetKeyName(8, "MotorLayer3_1.jpg")
        Me.ImageFanDWG.Images.SetKeyName(9, "크기변환_MIXED날개.jpg")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BT_장비일람표)
        Me.Panel7.Controls.Add(Me.DWG_BTN)
        Me.Panel7.Controls.Add(Me.BT_장비삭제)
        Me.Panel7.Controls.Add(Me.btnOpenPrj)
        Me.Panel7.Location = New System.Drawing.Point(6, 593)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(252, 35)
        Me.Panel7.TabIndex = 7
        '
        'BT_장비일람표
        '
        Me.BT_장비일람표.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_장비일람표.ForeColor = System.Drawing.Color.Black
        Me.BT_장비일람표.Location = New System.Drawing.Point(104, 9)
        Me.BT_장비일람표.Name = "BT_장비일람표"
        Me.BT_장비일람표.Size = New System.Drawing.Size(80, 23)
        Me.BT_장비일람표.TabIndex = 6
        Me.BT_장비일람표.Text = "장비일람표"
        Me.BT_장비일람표.UseVisualStyleBackColor = True
        '
        'DWG_BTN
        '
        Me.DWG_BTN.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DWG_BTN.ForeColor = System.Drawing.Color.Black
        Me.DWG_BTN.Location = New System.Drawing.Point(189, 9)
        Me.DWG_BTN.Margin = New System.Windows.Forms.Padding(0)
        Me.DWG_BTN.Name = "DWG_BTN"
        Me.DWG_BTN.Size = New System.Drawing.Size(53, 23)
        Me.DWG_BTN.TabIndex = 7
        Me.DWG_BTN.Text = "도면"
        Me.DWG_BTN.UseVisualStyleBackColor = True
        Me.DWG_BTN.Visible = False
        '
        'BT_장비삭제
        '
        Me.BT_장비삭제.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_장비삭제.ForeColor = System.Drawing.Color.Black
        Me.BT_장비삭제.Location = New System.Drawing.Point(51, 9)
        Me.BT_장비삭제.Name = "BT_장비삭제"
        Me.BT_장비삭제.Size = New System.Drawing.Size(47, 23)
        Me.BT_장비삭제.TabIndex = 5
        Me.BT_장비삭제.Text = "삭제"
        Me.BT_장비삭제.UseVisualStyleBackColor = True
        '
        'btnOpenPrj
        '
        Me.btnOpenPrj.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnOpenPrj.ForeColor = System.Drawing.Color.Black
        Me.btnOpenPrj.Location = New System.Drawing.Point(3, 9)
        Me.btnOpenPrj.Name = "btnOpenPrj"
        Me.btnOpenPrj.Size = New System.Drawing.Size(42, 23)
        Me.btnOpenPrj.TabIndex = 4
        Me.btnOpenPrj.Text = "열기"
        Me.btnOpenPrj.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cbPrjName)
        Me.Panel4.Controls.Add(Me.tabPrj)
        Me.Panel4.Controls.Add(Me.cbCustomer)
        Me.Panel4.Controls.Add(Me.BT_현장명만검색)
        Me.Panel4.Controls.Add(Me.BT_발주처만검색)
        Me.Panel4.Controls.Add(Me.BT_ALL_검색)
        Me.Panel4.Controls.Add(Me.BT_OPEN)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(3, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(252, 207)
        Me.Panel4.TabIndex = 4
        '
        'cbPrjName
        '
        Me.cbPrjName.Location = New System.Drawing.Point(43, 29)
        Me.cbPrjName.Name = "cbPrjName"
        Me.cbPrjName.Size = New System.Drawing.Size(155, 21)
        Me.cbPrjName.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.cbPrjName, "입력후 엔터 또는 검색버튼을 누루시면 검색합니다.")
        '
        'cbCustomer
        '
        Me.cbCustomer.Location = New System.Drawing.Point(43, 5)
        Me.cbCustomer.Name = "cbCustomer"
        Me.cbCustomer.Size = New System.Drawing.Size(155, 21)
        Me.cbCustomer.TabIndex = 140
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
End Namespace
