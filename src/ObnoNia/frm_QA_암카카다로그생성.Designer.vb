Namespace ObnoNia
Partial Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1_ As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2_ As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3_ As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TB_G_LIST_RPM = New System.Windows.Forms.TextBox
        Me.TB_소음자료 = New System.Windows.Forms.Label
        Me.TB_성능자료 = New System.Windows.Forms.Label
        Me.TB_FANTYPE = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_AMCA_DBA = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_AMCA_CURVE = New System.Windows.Forms.ComboBox
        Me.TB_VERSION = New System.Windows.Forms.TextBox
        Me.BT_SAVE_UPDATE = New System.Windows.Forms.Button
        Me.BT_SAVE_INSERT = New System.Windows.Forms.Button
        Me.pbGraph_PRINT = New System.Windows.Forms.PictureBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.BT_SEARCH = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.SEARCH_TB_VERSION = New System.Windows.Forms.TextBox
        Me.SEARCH_CAT_NO_TO = New System.Windows.Forms.TextBox
        Me.SEARCH_CAT_NO_FROM = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.SEARCH_TB_FANTYPE = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.pbGraph_CAL = New System.Windows.Forms.PictureBox
        Me.CATGRID_T = New System.Windows.Forms.DataGridView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CB_PRINT_OPTION = New System.Windows.Forms.ComboBox
        Me.CB_MAKE_GRID_CMM_MMAQ = New System.Windows.Forms.CheckBox
        Me.BT_성능전체작성 = New System.Windows.Forms.Button
        Me.CB_AMCA_PRINT = New System.Windows.Forms.CheckBox
        Me.CB_10_COLUMN_PRINT = New System.Windows.Forms.CheckBox
        Me.CB_AUTO_GRAPH = New System.Windows.Forms.CheckBox
        Me.LBL_MESSAGE = New System.Windows.Forms.Label
        Me.CB_PRINT_SELECT_ALL = New System.Windows.Forms.ComboBox
        Me.BT_PRINT = New System.Windows.Forms.Button
        Me.BT_GRAPH_PERFORM = New System.Windows.Forms.Button
        Me.BT_PERFORM = New System.Windows.Forms.Button
        Me.CB_PRINT_DWG = New System.Windows.Forms.CheckBox
        Me.BT_GRAPH = New System.Windows.Forms.Button
        Me.BT_SAVE_DELETE = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TB_풍량시작_PT = New System.Windows.Forms.TextBox
        Me.TB_풍량종료_PT = New System.Windows.Forms.TextBox
        Me.TB_G_LIST_EFF_PT = New System.Windows.Forms.TextBox
        Me.TB_풍량시작_CMS = New System.Windows.Forms.TextBox
        Me.TB_풍량종료_CMS = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TB_G_KW_Q = New System.Windows.Forms.TextBox
        Me.TB_G_KW_E = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.TB_G_KW_S = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TB_G_MMAQ_Q = New System.Windows.Forms.TextBox
        Me.TB_G_MMAQ_E = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TB_G_MMAQ_S = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TB_G_CMM_Q = New System.Windows.Forms.TextBox
        Me.TB_G_CMM_E = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TB_G_CMM_S = New System.Windows.Forms.TextBox
        Me.BT_MAX = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.TB_MAX_ETAT = New System.Windows.Forms.Label
        Me.TB_MIN_ETAT = New System.Windows.Forms.Label
        Me.LABEL_COLOR_USE_RANGE = New System.Windows.Forms.Label
        Me.TB_COLOR_EFF = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB_COLOR_USE_RANGE = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TB_G_LIST_EFF = New System.Windows.Forms.TextBox
        Me.TB_COLOR_DBA = New System.Windows.Forms.ComboBox
        Me.TB_COLOR_KW = New System.Windows.Forms.ComboBox
        Me.TB_COLOR_MMAQ = New System.Windows.Forms.ComboBox
        Me.TB_MAX_KW = New System.Windows.Forms.Label
        Me.TB_MIN_KW = New System.Windows.Forms.Label
        Me.TB_MAX_MMAQ = New System.Windows.Forms.Label
        Me.TB_MIN_MMAQ = New System.Windows.Forms.Label
        Me.TB_MAX_CMM = New System.Windows.Forms.Label
        Me.TB_MIN_CMM = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.TB_G_CMM_USE_START = New System.Windows.Forms.TextBox
        Me.TB_MAX_DBA = New System.Windows.Forms.Label
        Me.TB_MIN_DBA = New System.Windows.Forms.Label
        Me.TB_G_DBA_STEP = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB_G_DBA_END = New System.Windows.Forms.TextBox
        Me.TB_G_CMM_USE_END = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TB_G_DBA_START = New System.Windows.Forms.TextBox
        Me.TB_G_CMM_START = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_RPM_STEP = New System.Windows.Forms.TextBox
        Me.TB_LIST_MMAQ = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_MMAQ_DIFF = New System.Windows.Forms.TextBox
        Me.TB_LIST_CMM = New System.Windows.Forms.TextBox
        Me.TB_CAT_NO = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TB_CLASS2_CONST = New System.Windows.Forms.TextBox
        Me.TB_CLASS1_CONST = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TB_CLASS2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TB_CLASS1 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TB_DIM_OUT_AREA = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TB_DIM_OUT_Y = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB_DIM_OUT_X = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TB_TIP_SPEED = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_WHEEL_DIA = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GRAPH_PT_DISP = New System.Windows.Forms.Label
        Me.TB_FANSIZE = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.TB_SOUND_DIST = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB_FANSERIES = New System.Windows.Forms.TextBox
        Me.TB_FEG = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TB_FANMODEL = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.CurveDataGrid = New System.Windows.Forms.DataGridView
        Me.SearchDataGrid = New System.Windows.Forms.DataGridView
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.AMCA_성능_T = New System.Windows.Forms.DataGridView
        Me.DataGrid소음 = New System.Windows.Forms.DataGridView
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pbGraph_VIEW = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer
        Me.LBL_CNT = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.DataGrid_SHEET_T = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.MARGINE_LRRIGHT = New System.Windows.Forms.TextBox
        Me.MARGINE_LRLEFT = New System.Windows.Forms.TextBox
        Me.MARGINE_LR1 = New System.Windows.Forms.TextBox
        Me.MARGINE_UP = New System.Windows.Forms.TextBox
        Me.MARGINE_DOWN = New System.Windows.Forms.TextBox
        Me.MARGINE_LR = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.pbGraph_Total_SHP = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label60 = New System.Windows.Forms.Label
        Me.TB_DBA_ADD = New System.Windows.Forms.TextBox
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.pbGraph_CAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CATGRID_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.AMCA_성능_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid소음, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.pbGraph_VIEW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.DataGrid_SHEET_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.pbGraph_Total_SHP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TB_G_LIST_RPM
        '
        Me.TB_G_LIST_RPM.BackColor = System.Drawing.SystemColors.Window
        Me.TB_G_LIST_RPM.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.TB_G_LIST_RPM.Location = New System.Drawing.Point(100, 70)
        Me.TB_G_LIST_RPM.Name = "TB_G_LIST_RPM"
        Me.TB_G_LIST_RPM.Size = New System.Drawing.Size(435, 21)
        Me.TB_G_LIST_RPM.TabIndex = 145
        Me.TB_G_LIST_RPM.Tag = "5"
        Me.TB_G_LIST_RPM.Text = "1350,1500,1650,1800,1950,2100,2300,2500"
        Me.ToolTip1.SetToolTip(Me.TB_G_LIST_RPM, "그래프에 또는 계산에 사용할 RPM LIST를 "","" 구분으로 입력하세요.")
        '
        'TB_소음자료
        '
        Me.TB_소음자료.AutoSize = True
        Me.TB_소음자료.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_소음자료.ForeColor = System.Drawing.Color.Red
        Me.TB_소음자료.Location = New System.Drawing.Point(380, 75)
        Me.TB_소음자료.Name = "TB_소음자료"
        Me.TB_소음자료.Size = New System.Drawing.Size(69, 13)
        Me.TB_소음자료.TabIndex = 150
        Me.TB_소음자료.Text = "AMCA성능"
        '
        'TB_성능자료
        '
        Me.TB_성능자료.AutoSize = True
        Me.TB_성능자료.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_성능자료.ForeColor = System.Drawing.Color.Red
        Me.TB_성능자료.Location = New System.Drawing.Point(164, 75)
        Me.TB_성능자료.Name = "TB_성능자료"
        Me.TB_성능자료.Size = New System.Drawing.Size(69, 13)
        Me.TB_성능자료.TabIndex = 149
        Me.TB_성능자료.Text = "AMCA성능"
        '
        'TB_FANTYPE
        '
        Me.TB_FANTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_FANTYPE.FormattingEnabled = True
        Me.TB_FANTYPE.Items.AddRange(New Object() {"AIR FOIL FAN", "SIROCCO", "PLENUM", "DUCT IN LINE"})
        Me.TB_FANTYPE.Location = New System.Drawing.Point(74, 22)
        Me.TB_FANTYPE.Name = "TB_FANTYPE"
        Me.TB_FANTYPE.Size = New System.Drawing.Size(133, 20)
        Me.TB_FANTYPE.TabIndex = 0
        Me.TB_FANTYPE.Tag = ""
        Me.ToolTip1.SetToolTip(Me.TB_FANTYPE, "Fan Type 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하여도 자동 선택됩니다.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(250, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 146
        Me.Label3.Text = "소음"
        '
        'TB_AMCA_DBA
        '
        Me.TB_AMCA_DBA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_AMCA_DBA.FormattingEnabled = True
        Me.TB_AMCA_DBA.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB_AMCA_DBA.Location = New System.Drawing.Point(284, 71)
        Me.TB_AMCA_DBA.Name = "TB_AMCA_DBA"
        Me.TB_AMCA_DBA.Size = New System.Drawing.Size(174, 20)
        Me.TB_AMCA_DBA.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.TB_AMCA_DBA, "카다로그에 사용할 AMCA 소음커브를 설정합니다.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label2.Location = New System.Drawing.Point(3, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = "AMCA성능"
        '
        'TB_AMCA_CURVE
        '
        Me.TB_AMCA_CURVE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_AMCA_CURVE.FormattingEnabled = True
        Me.TB_AMCA_CURVE.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB_AMCA_CURVE.Location = New System.Drawing.Point(74, 71)
        Me.TB_AMCA_CURVE.Name = "TB_AMCA_CURVE"
        Me.TB_AMCA_CURVE.Size = New System.Drawing.Size(174, 20)
        Me.TB_AMCA_CURVE.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.TB_AMCA_CURVE, "카다로그에 사용할 AMCA 성능커브를 설정합니다.")
        '
        'TB_VERSION
        '
        Me.TB_VERSION.Location = New System.Drawing.Point(511, 45)
        Me.TB_VERSION.Name = "TB_VERSION"
        Me.TB_VERSION.Size = New System.Drawing.Size(98, 21)
        Me.TB_VERSION.TabIndex = 142
        Me.TB_VERSION.Text = "2015.Jan-R10.0"
        Me.ToolTip1.SetToolTip(Me.TB_VERSION, "카다로그에 표시할 Version 을 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'BT_SAVE_UPDATE
        '
        Me.BT_SAVE_UPDATE.Location = New System.Drawing.Point(85, 3)
        Me.BT_SAVE_UPDATE.Name = "BT_SAVE_UPDATE"
        Me.BT_SAVE_UPDATE.Size = New System.Drawing.Size(69, 29)
        Me.BT_SAVE_UPDATE.TabIndex = 106
        Me.BT_SAVE_UPDATE.Text = "수정등록"
        Me.BT_SAVE_UPDATE.UseVisualStyleBackColor = True
        '
        'BT_SAVE_INSERT
        '
        Me.BT_SAVE_INSERT.Location = New System.Drawing.Point(3, 3)
        Me.BT_SAVE_INSERT.Name = "BT_SAVE_INSERT"
        Me.BT_SAVE_INSERT.Size = New System.Drawing.Size(79, 29)
        Me.BT_SAVE_INSERT.TabIndex = 105
        Me.BT_SAVE_INSERT.Text = "신규저장"
        Me.BT_SAVE_INSERT.UseVisualStyleBackColor = True
        '
        'pbGraph_PRINT
        '
        Me.pbGraph_PRINT.AccessibleName = "Picture"
        Me.pbGraph_PRINT.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_PRINT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_PRINT.Location = New System.Drawing.Point(773, 24)
        Me.pbGraph_PRINT.Name = "pbGraph_PRINT"
        Me.pbGraph_PRINT.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_PRINT.TabIndex = 64
        Me.pbGraph_PRINT.TabStop = False
        Me.pbGraph_PRINT.Visible = False
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1272, 750)
        Me.SplitContainer3.SplitterDistance = 85
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 63
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label51)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SEARCH_TB_VERSION)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SEARCH_CAT_NO_TO)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SEARCH_CAT_NO_FROM)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label50)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label48)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SEARCH_TB_FANTYPE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label49)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.pbGraph_CAL)
        Me.SplitContainer2.Panel2.Controls.Add(Me.pbGraph_PRINT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CATGRID_T)
        Me.SplitContainer2.Size = New System.Drawing.Size(1272, 85)
        Me.SplitContainer2.SplitterDistance = 263
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 82
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(183, 61)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 167
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(221, 3)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(35, 50)
        Me.BT_SEARCH.TabIndex = 166
        Me.BT_SEARCH.Text = "검" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 62)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 12)
        Me.Label51.TabIndex = 165
        Me.Label51.Text = "버젼 "
        '
        'SEARCH_TB_VERSION
        '
        Me.SEARCH_TB_VERSION.Location = New System.Drawing.Point(45, 59)
        Me.SEARCH_TB_VERSION.Name = "SEARCH_TB_VERSION"
        Me.SEARCH_TB_VERSION.Size = New System.Drawing.Size(128, 21)
        Me.SEARCH_TB_VERSION.TabIndex = 164
        '
        'SEARCH_CAT_NO_TO
        '
        Me.SEARCH_CAT_NO_TO.Location = New System.Drawing.Point(142, 32)
        Me.SEARCH_CAT_NO_TO.Name = "SEARCH_CAT_NO_TO"
        Me.SEARCH_CAT_NO_TO.Size = New System.Drawing.Size(70, 21)
        Me.SEARCH_CAT_NO_TO.TabIndex = 163
        '
        'SEARCH_CAT_NO_FROM
        '
        Me.SEARCH_CAT_NO_FROM.Location = New System.Drawing.Point(66, 32)
        Me.SEARCH_CAT_NO_FROM.Name = "SEARCH_CAT_NO_FROM"
        Me.SEARCH_CAT_NO_FROM.Size = New System.Drawing.Size(70, 21)
        Me.SEARCH_CAT_NO_FROM.TabIndex = 162
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 12)
        Me.Label50.TabIndex = 158
        Me.Label50.Text = "CAT NO."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label48.Location = New System.Drawing.Point(6, 7)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 13)
        Me.Label48.TabIndex = 153
        Me.Label48.Text = "FAN TYPE"
        '
        'SEARCH_TB_FANTYPE
        '
        Me.SEARCH_TB_FANTYPE.FormattingEnabled = True
        Me.SEARCH_TB_FANTYPE.Items.AddRange(New Object() {"전체", "AIR FOIL", "SIROCCO", "DUCT IN LINE"})
        Me.SEARCH_TB_FANTYPE.Location = New System.Drawing.Point(82, 3)
        Me.SEARCH_TB_FANTYPE.Name = "SEARCH_TB_FANTYPE"
        Me.SEARCH_TB_FANTYPE.Size = New System.Drawing.Size(133, 20)
        Me.SEARCH_TB_FANTYPE.TabIndex = 152
        Me.SEARCH_TB_FANTYPE.Tag = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(130, 37)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(14, 12)
        Me.Label49.TabIndex = 160
        Me.Label49.Text = "~"
        '
        'pbGraph_CAL
        '
        Me.pbGraph_CAL.AccessibleName = "Picture"
        Me.pbGraph_CAL.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_CAL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_CAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_CAL.Location = New System.Drawing.Point(477, 21)
        Me.pbGraph_CAL.Name = "pbGraph_CAL"
        Me.pbGraph_CAL.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_CAL.TabIndex = 82
        Me.pbGraph_CAL.TabStop = False
        Me.pbGraph_CAL.Visible = False
        '
        'CATGRID_T
        '
        Me.CATGRID_T.AllowUserToAddRows = False
        Me.CATGRID_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CATGRID_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CATGRID_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CATGRID_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CATGRID_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.CATGRID_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CATGRID_T.DefaultCellStyle = DataGridViewCellStyle3
        Me.CATGRID_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CATGRID_T.Location = New System.Drawing.Point(0, 0)
        Me.CATGRID_T.Name = "CATGRID_T"
        Me.CATGRID_T.ReadOnly = True
        Me.CATGRID_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CATGRID_T.RowHeadersVisible = False
        Me.CATGRID_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.CATGRID_T.RowTemplate.Height = 23
        Me.CATGRID_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CATGRID_T.Size = New System.Drawing.Size(1008, 85)
        Me.CATGRID_T.TabIndex = 81
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label60)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_DBA_ADD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_PRINT_OPTION)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_MAKE_GRID_CMM_MMAQ)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_성능전체작성)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_AMCA_PRINT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_10_COLUMN_PRINT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_AUTO_GRAPH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LBL_MESSAGE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_PRINT_SELECT_ALL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_PRINT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_GRAPH_PERFORM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SAVE_INSERT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_PERFORM)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_PRINT_DWG)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_GRAPH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SAVE_DELETE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SAVE_UPDATE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_CAT_NO)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1272, 664)
        Me.SplitContainer1.SplitterDistance = 629
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 60
        '
        'CB_PRINT_OPTION
        '
        Me.CB_PRINT_OPTION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_PRINT_OPTION.FormattingEnabled = True
        Me.CB_PRINT_OPTION.Items.AddRange(New Object() {"전체출력(도표,그래프)", "도표만 출력", "DXF만 출력"})
        Me.CB_PRINT_OPTION.Location = New System.Drawing.Point(419, 579)
        Me.CB_PRINT_OPTION.Name = "CB_PRINT_OPTION"
        Me.CB_PRINT_OPTION.Size = New System.Drawing.Size(103, 20)
        Me.CB_PRINT_OPTION.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.CB_PRINT_OPTION, "출력시 검색된 카다로그 리스트에서 몇개를 출력할지 결정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "현재만출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택전체출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검색전체출력")
        '
        'CB_MAKE_GRID_CMM_MMAQ
        '
        Me.CB_MAKE_GRID_CMM_MMAQ.AutoSize = True
        Me.CB_MAKE_GRID_CMM_MMAQ.Location = New System.Drawing.Point(531, 562)
        Me.CB_MAKE_GRID_CMM_MMAQ.Name = "CB_MAKE_GRID_CMM_MMAQ"
        Me.CB_MAKE_GRID_CMM_MMAQ.Size = New System.Drawing.Size(96, 16)
        Me.CB_MAKE_GRID_CMM_MMAQ.TabIndex = 194
        Me.CB_MAKE_GRID_CMM_MMAQ.Text = "성능도표작성"
        Me.ToolTip1.SetToolTip(Me.CB_MAKE_GRID_CMM_MMAQ, "성능도표작성")
        Me.CB_MAKE_GRID_CMM_MMAQ.UseVisualStyleBackColor = True
        '
        'BT_성능전체작성
        '
        Me.BT_성능전체작성.ForeColor = System.Drawing.Color.Blue
        Me.BT_성능전체작성.Location = New System.Drawing.Point(358, 8)
        Me.BT_성능전체작성.Name = "BT_성능전체작성"
        Me.BT_성능전체작성.Size = New System.Drawing.Size(113, 29)
        Me.BT_성능전체작성.TabIndex = 192
        Me.BT_성능전체작성.Text = "성능도표전체작성"
        Me.ToolTip1.SetToolTip(Me.BT_성능전체작성, "상부에 검색된 카다로그에 대하여 성능을 모두 작성합니다.")
        Me.BT_성능전체작성.UseVisualStyleBackColor = True
        '
        'CB_AMCA_PRINT
        '
        Me.CB_AMCA_PRINT.AutoSize = True
        Me.CB_AMCA_PRINT.Location = New System.Drawing.Point(419, 557)
        Me.CB_AMCA_PRINT.Name = "CB_AMCA_PRINT"
        Me.CB_AMCA_PRINT.Size = New System.Drawing.Size(96, 16)
        Me.CB_AMCA_PRINT.TabIndex = 191
        Me.CB_AMCA_PRINT.Text = "AMCA제출용"
        Me.ToolTip1.SetToolTip(Me.CB_AMCA_PRINT, "AMCA 제출용 선택시 PWL출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "아닌경우 SPL 출력")
        Me.CB_AMCA_PRINT.UseVisualStyleBackColor = True
        '
        'CB_10_COLUMN_PRINT
        '
        Me.CB_10_COLUMN_PRINT.AutoSize = True
        Me.CB_10_COLUMN_PRINT.Location = New System.Drawing.Point(420, 535)
        Me.CB_10_COLUMN_PRINT.Name = "CB_10_COLUMN_PRINT"
        Me.CB_10_COLUMN_PRINT.Size = New System.Drawing.Size(72, 16)
        Me.CB_10_COLUMN_PRINT.TabIndex = 190
        Me.CB_10_COLUMN_PRINT.Text = "10칸출력"
        Me.ToolTip1.SetToolTip(Me.CB_10_COLUMN_PRINT, "풍량 12, 정압 10개 출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "풍량 10, 정압 8개 출력 ( 8칸 )")
        Me.CB_10_COLUMN_PRINT.UseVisualStyleBackColor = True
        '
        'CB_AUTO_GRAPH
        '
        Me.CB_AUTO_GRAPH.AutoSize = True
        Me.CB_AUTO_GRAPH.Location = New System.Drawing.Point(507, 13)
        Me.CB_AUTO_GRAPH.Name = "CB_AUTO_GRAPH"
        Me.CB_AUTO_GRAPH.Size = New System.Drawing.Size(112, 16)
        Me.CB_AUTO_GRAPH.TabIndex = 168
        Me.CB_AUTO_GRAPH.Tag = "1"
        Me.CB_AUTO_GRAPH.Text = "그래프 자동표시"
        Me.ToolTip1.SetToolTip(Me.CB_AUTO_GRAPH, "카다로그 검색시 또는 AMCA성능 선택시 자동으로 그래프를 그립니다.")
        Me.CB_AUTO_GRAPH.UseVisualStyleBackColor = True
        '
        'LBL_MESSAGE
        '
        Me.LBL_MESSAGE.AutoSize = True
        Me.LBL_MESSAGE.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.LBL_MESSAGE.Location = New System.Drawing.Point(7, 560)
        Me.LBL_MESSAGE.Name = "LBL_MESSAGE"
        Me.LBL_MESSAGE.Size = New System.Drawing.Size(46, 13)
        Me.LBL_MESSAGE.TabIndex = 189
        Me.LBL_MESSAGE.Text = "메세지"
        '
        'CB_PRINT_SELECT_ALL
        '
        Me.CB_PRINT_SELECT_ALL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_PRINT_SELECT_ALL.FormattingEnabled = True
        Me.CB_PRINT_SELECT_ALL.Items.AddRange(New Object() {"현재만출력", "선택전체출력", "검색전체출력"})
        Me.CB_PRINT_SELECT_ALL.Location = New System.Drawing.Point(310, 560)
        Me.CB_PRINT_SELECT_ALL.Name = "CB_PRINT_SELECT_ALL"
        Me.CB_PRINT_SELECT_ALL.Size = New System.Drawing.Size(103, 20)
        Me.CB_PRINT_SELECT_ALL.TabIndex = 188
        Me.ToolTip1.SetToolTip(Me.CB_PRINT_SELECT_ALL, "출력시 검색된 카다로그 리스트에서 몇개를 출력할지 결정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "현재만출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택전체" & _
                "출력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검색전체출력")
        '
        'BT_PRINT
        '
        Me.BT_PRINT.Location = New System.Drawing.Point(550, 528)
        Me.BT_PRINT.Name = "BT_PRINT"
        Me.BT_PRINT.Size = New System.Drawing.Size(77, 29)
        Me.BT_PRINT.TabIndex = 185
        Me.BT_PRINT.Text = "출력"
        Me.ToolTip1.SetToolTip(Me.BT_PRINT, "출력작업을 합니다.")
        Me.BT_PRINT.UseVisualStyleBackColor = True
        '
        'BT_GRAPH_PERFORM
        '
        Me.BT_GRAPH_PERFORM.Location = New System.Drawing.Point(207, 528)
        Me.BT_GRAPH_PERFORM.Name = "BT_GRAPH_PERFORM"
        Me.BT_GRAPH_PERFORM.Size = New System.Drawing.Size(135, 29)
        Me.BT_GRAPH_PERFORM.TabIndex = 184
        Me.BT_GRAPH_PERFORM.Text = "그래프,성능표확인"
        Me.ToolTip1.SetToolTip(Me.BT_GRAPH_PERFORM, "그래프확인, 성능도표작성을 동시에 작업합니다.")
        Me.BT_GRAPH_PERFORM.UseVisualStyleBackColor = True
        '
        'BT_PERFORM
        '
        Me.BT_PERFORM.Location = New System.Drawing.Point(96, 528)
        Me.BT_PERFORM.Name = "BT_PERFORM"
        Me.BT_PERFORM.Size = New System.Drawing.Size(105, 29)
        Me.BT_PERFORM.TabIndex = 183
        Me.BT_PERFORM.Text = "성능도표작성"
        Me.ToolTip1.SetToolTip(Me.BT_PERFORM, "성능도표를 생성합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "도표를 생성하기전에 입력된 자료를 신규등록 또는 수정등록후에 작업을 해야 적용됩" & _
                "니다.")
        Me.BT_PERFORM.UseVisualStyleBackColor = True
        '
        'CB_PRINT_DWG
        '
        Me.CB_PRINT_DWG.AutoSize = True
        Me.CB_PRINT_DWG.Location = New System.Drawing.Point(348, 535)
        Me.CB_PRINT_DWG.Name = "CB_PRINT_DWG"
        Me.CB_PRINT_DWG.Size = New System.Drawing.Size(72, 16)
        Me.CB_PRINT_DWG.TabIndex = 187
        Me.CB_PRINT_DWG.Text = "도면출력"
        Me.ToolTip1.SetToolTip(Me.CB_PRINT_DWG, "출력시 도면을 출력할지 결정합니다.")
        Me.CB_PRINT_DWG.UseVisualStyleBackColor = True
        '
        'BT_GRAPH
        '
        Me.BT_GRAPH.Location = New System.Drawing.Point(7, 528)
        Me.BT_GRAPH.Name = "BT_GRAPH"
        Me.BT_GRAPH.Size = New System.Drawing.Size(83, 29)
        Me.BT_GRAPH.TabIndex = 182
        Me.BT_GRAPH.Tag = "그래프를 확인합니다."
        Me.BT_GRAPH.Text = "그래프확인"
        Me.BT_GRAPH.UseVisualStyleBackColor = True
        '
        'BT_SAVE_DELETE
        '
        Me.BT_SAVE_DELETE.Location = New System.Drawing.Point(157, 3)
        Me.BT_SAVE_DELETE.Name = "BT_SAVE_DELETE"
        Me.BT_SAVE_DELETE.Size = New System.Drawing.Size(61, 29)
        Me.BT_SAVE_DELETE.TabIndex = 181
        Me.BT_SAVE_DELETE.Text = "삭제"
        Me.BT_SAVE_DELETE.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(224, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 12)
        Me.Label12.TabIndex = 156
        Me.Label12.Text = "CAT NO."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TB_풍량시작_PT)
        Me.GroupBox2.Controls.Add(Me.TB_풍량종료_PT)
        Me.GroupBox2.Controls.Add(Me.TB_G_LIST_EFF_PT)
        Me.GroupBox2.Controls.Add(Me.TB_풍량시작_CMS)
        Me.GroupBox2.Controls.Add(Me.TB_풍량종료_CMS)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.TB_G_KW_Q)
        Me.GroupBox2.Controls.Add(Me.TB_G_KW_E)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.TB_G_KW_S)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TB_G_MMAQ_Q)
        Me.GroupBox2.Controls.Add(Me.TB_G_MMAQ_E)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.TB_G_MMAQ_S)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_Q)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_E)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_S)
        Me.GroupBox2.Controls.Add(Me.BT_MAX)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TB_MAX_ETAT)
        Me.GroupBox2.Controls.Add(Me.TB_MIN_ETAT)
        Me.GroupBox2.Controls.Add(Me.LABEL_COLOR_USE_RANGE)
        Me.GroupBox2.Controls.Add(Me.TB_COLOR_EFF)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TB_COLOR_USE_RANGE)
        Me.GroupBox2.Controls.Add(Me.TB_G_LIST_RPM)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.TB_G_LIST_EFF)
        Me.GroupBox2.Controls.Add(Me.TB_COLOR_DBA)
        Me.GroupBox2.Controls.Add(Me.TB_COLOR_KW)
        Me.GroupBox2.Controls.Add(Me.TB_COLOR_MMAQ)
        Me.GroupBox2.Controls.Add(Me.TB_MAX_KW)
        Me.GroupBox2.Controls.Add(Me.TB_MIN_KW)
        Me.GroupBox2.Controls.Add(Me.TB_MAX_MMAQ)
        Me.GroupBox2.Controls.Add(Me.TB_MIN_MMAQ)
        Me.GroupBox2.Controls.Add(Me.TB_MAX_CMM)
        Me.GroupBox2.Controls.Add(Me.TB_MIN_CMM)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_USE_START)
        Me.GroupBox2.Controls.Add(Me.TB_MAX_DBA)
        Me.GroupBox2.Controls.Add(Me.TB_MIN_DBA)
        Me.GroupBox2.Controls.Add(Me.TB_G_DBA_STEP)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TB_G_DBA_END)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_USE_END)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.TB_G_DBA_START)
        Me.GroupBox2.Controls.Add(Me.TB_G_CMM_START)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 290)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(614, 232)
        Me.GroupBox2.TabIndex = 180
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "그래프 표시설정 ==> List는 쉼표 (,)로 구분"
        '
        'TB_풍량시작_PT
        '
        Me.TB_풍량시작_PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_풍량시작_PT.Enabled = False
        Me.TB_풍량시작_PT.Location = New System.Drawing.Point(412, 45)
        Me.TB_풍량시작_PT.Name = "TB_풍량시작_PT"
        Me.TB_풍량시작_PT.ReadOnly = True
        Me.TB_풍량시작_PT.Size = New System.Drawing.Size(36, 21)
        Me.TB_풍량시작_PT.TabIndex = 237
        Me.TB_풍량시작_PT.Text = "50"
        Me.TB_풍량시작_PT.Visible = False
        '
        'TB_풍량종료_PT
        '
        Me.TB_풍량종료_PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_풍량종료_PT.Enabled = False
        Me.TB_풍량종료_PT.Location = New System.Drawing.Point(454, 45)
        Me.TB_풍량종료_PT.Name = "TB_풍량종료_PT"
        Me.TB_풍량종료_PT.ReadOnly = True
        Me.TB_풍량종료_PT.Size = New System.Drawing.Size(44, 21)
        Me.TB_풍량종료_PT.TabIndex = 236
        Me.TB_풍량종료_PT.Text = "70"
        Me.TB_풍량종료_PT.Visible = False
        '
        'TB_G_LIST_EFF_PT
        '
        Me.TB_G_LIST_EFF_PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_G_LIST_EFF_PT.Enabled = False
        Me.TB_G_LIST_EFF_PT.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.TB_G_LIST_EFF_PT.Location = New System.Drawing.Point(454, 120)
        Me.TB_G_LIST_EFF_PT.Name = "TB_G_LIST_EFF_PT"
        Me.TB_G_LIST_EFF_PT.ReadOnly = True
        Me.TB_G_LIST_EFF_PT.Size = New System.Drawing.Size(70, 21)
        Me.TB_G_LIST_EFF_PT.TabIndex = 235
        Me.TB_G_LIST_EFF_PT.Tag = "5"
        Me.TB_G_LIST_EFF_PT.Text = "76,74,70"
        Me.ToolTip1.SetToolTip(Me.TB_G_LIST_EFF_PT, "AMCA 성능 기초자료에 입력한 표시할 효율 입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하시면 자동 표시됩니다.")
        Me.TB_G_LIST_EFF_PT.Visible = False
        '
        'TB_풍량시작_CMS
        '
        Me.TB_풍량시작_CMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_풍량시작_CMS.Enabled = False
        Me.TB_풍량시작_CMS.Location = New System.Drawing.Point(312, 45)
        Me.TB_풍량시작_CMS.Name = "TB_풍량시작_CMS"
        Me.TB_풍량시작_CMS.ReadOnly = True
        Me.TB_풍량시작_CMS.Size = New System.Drawing.Size(36, 21)
        Me.TB_풍량시작_CMS.TabIndex = 234
        Me.TB_풍량시작_CMS.Text = "50"
        Me.TB_풍량시작_CMS.Visible = False
        '
        'TB_풍량종료_CMS
        '
        Me.TB_풍량종료_CMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_풍량종료_CMS.Enabled = False
        Me.TB_풍량종료_CMS.Location = New System.Drawing.Point(354, 45)
        Me.TB_풍량종료_CMS.Name = "TB_풍량종료_CMS"
        Me.TB_풍량종료_CMS.ReadOnly = True
        Me.TB_풍량종료_CMS.Size = New System.Drawing.Size(44, 21)
        Me.TB_풍량종료_CMS.TabIndex = 233
        Me.TB_풍량종료_CMS.Text = "70"
        Me.TB_풍량종료_CMS.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label42.Location = New System.Drawing.Point(214, 122)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(33, 13)
        Me.Label42.TabIndex = 231
        Me.Label42.Text = "갯수"
        '
        'TB_G_KW_Q
        '
        Me.TB_G_KW_Q.Location = New System.Drawing.Point(256, 118)
        Me.TB_G_KW_Q.Name = "TB_G_KW_Q"
        Me.TB_G_KW_Q.Size = New System.Drawing.Size(33, 21)
        Me.TB_G_KW_Q.TabIndex = 230
        Me.TB_G_KW_Q.Text = "4"
        Me.ToolTip1.SetToolTip(Me.TB_G_KW_Q, "그래프의 X축(kW)의 시작, 종료, 갯수를 입력하세요.")
        '
        'TB_G_KW_E
        '
        Me.TB_G_KW_E.Location = New System.Drawing.Point(172, 118)
        Me.TB_G_KW_E.Name = "TB_G_KW_E"
        Me.TB_G_KW_E.Size = New System.Drawing.Size(37, 21)
        Me.TB_G_KW_E.TabIndex = 229
        Me.TB_G_KW_E.Text = "40"
        Me.ToolTip1.SetToolTip(Me.TB_G_KW_E, "그래프의 X축(kW)의 시작, 종료, 갯수를 입력하세요.")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label43.Location = New System.Drawing.Point(150, 122)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 13)
        Me.Label43.TabIndex = 228
        Me.Label43.Text = "~"
        '
        'TB_G_KW_S
        '
        Me.TB_G_KW_S.Location = New System.Drawing.Point(102, 118)
        Me.TB_G_KW_S.Name = "TB_G_KW_S"
        Me.TB_G_KW_S.Size = New System.Drawing.Size(47, 21)
        Me.TB_G_KW_S.TabIndex = 227
        Me.TB_G_KW_S.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TB_G_KW_S, "그래프의 X축(kW)의 시작, 종료, 갯수를 입력하세요.")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label27.Location = New System.Drawing.Point(490, 100)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 13)
        Me.Label27.TabIndex = 226
        Me.Label27.Text = "갯수"
        '
        'TB_G_MMAQ_Q
        '
        Me.TB_G_MMAQ_Q.Location = New System.Drawing.Point(532, 96)
        Me.TB_G_MMAQ_Q.Name = "TB_G_MMAQ_Q"
        Me.TB_G_MMAQ_Q.Size = New System.Drawing.Size(33, 21)
        Me.TB_G_MMAQ_Q.TabIndex = 225
        Me.TB_G_MMAQ_Q.Text = "8"
        Me.ToolTip1.SetToolTip(Me.TB_G_MMAQ_Q, "그래프의 Y축(mmAq)의 시작, 종료, 갯수를 입력하세요.")
        '
        'TB_G_MMAQ_E
        '
        Me.TB_G_MMAQ_E.Location = New System.Drawing.Point(448, 96)
        Me.TB_G_MMAQ_E.Name = "TB_G_MMAQ_E"
        Me.TB_G_MMAQ_E.Size = New System.Drawing.Size(37, 21)
        Me.TB_G_MMAQ_E.TabIndex = 224
        Me.TB_G_MMAQ_E.Text = "400"
        Me.ToolTip1.SetToolTip(Me.TB_G_MMAQ_E, "그래프의 Y축(mmAq)의 시작, 종료, 갯수를 입력하세요.")
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label41.Location = New System.Drawing.Point(426, 100)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 13)
        Me.Label41.TabIndex = 223
        Me.Label41.Text = "~"
        '
        'TB_G_MMAQ_S
        '
        Me.TB_G_MMAQ_S.Location = New System.Drawing.Point(378, 96)
        Me.TB_G_MMAQ_S.Name = "TB_G_MMAQ_S"
        Me.TB_G_MMAQ_S.Size = New System.Drawing.Size(47, 21)
        Me.TB_G_MMAQ_S.TabIndex = 222
        Me.TB_G_MMAQ_S.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TB_G_MMAQ_S, "그래프의 Y축(mmAq)의 시작, 종료, 갯수를 입력하세요.")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label26.Location = New System.Drawing.Point(214, 98)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 221
        Me.Label26.Text = "갯수"
        '
        'TB_G_CMM_Q
        '
        Me.TB_G_CMM_Q.Location = New System.Drawing.Point(256, 94)
        Me.TB_G_CMM_Q.Name = "TB_G_CMM_Q"
        Me.TB_G_CMM_Q.Size = New System.Drawing.Size(33, 21)
        Me.TB_G_CMM_Q.TabIndex = 220
        Me.TB_G_CMM_Q.Text = "8"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_Q, "그래프의 X축(CMM)의 시작, 종료, 갯수를 입력하세요.")
        '
        'TB_G_CMM_E
        '
        Me.TB_G_CMM_E.Location = New System.Drawing.Point(172, 94)
        Me.TB_G_CMM_E.Name = "TB_G_CMM_E"
        Me.TB_G_CMM_E.Size = New System.Drawing.Size(37, 21)
        Me.TB_G_CMM_E.TabIndex = 219
        Me.TB_G_CMM_E.Text = "800"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_E, "그래프의 X축(CMM)의 시작, 종료, 갯수를 입력하세요.")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label25.Location = New System.Drawing.Point(150, 98)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 13)
        Me.Label25.TabIndex = 218
        Me.Label25.Text = "~"
        '
        'TB_G_CMM_S
        '
        Me.TB_G_CMM_S.Location = New System.Drawing.Point(102, 94)
        Me.TB_G_CMM_S.Name = "TB_G_CMM_S"
        Me.TB_G_CMM_S.Size = New System.Drawing.Size(47, 21)
        Me.TB_G_CMM_S.TabIndex = 217
        Me.TB_G_CMM_S.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_S, "그래프의 X축(CMM)의 시작, 종료, 갯수를 입력하세요.")
        '
        'BT_MAX
        '
        Me.BT_MAX.Location = New System.Drawing.Point(542, 170)
        Me.BT_MAX.Name = "BT_MAX"
        Me.BT_MAX.Size = New System.Drawing.Size(70, 29)
        Me.BT_MAX.TabIndex = 216
        Me.BT_MAX.Text = "MAX확인"
        Me.BT_MAX.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label23.Location = New System.Drawing.Point(485, 146)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 13)
        Me.Label23.TabIndex = 215
        Me.Label23.Text = "Etas(정압효율)"
        '
        'TB_MAX_ETAT
        '
        Me.TB_MAX_ETAT.AutoSize = True
        Me.TB_MAX_ETAT.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MAX_ETAT.ForeColor = System.Drawing.Color.Blue
        Me.TB_MAX_ETAT.Location = New System.Drawing.Point(485, 186)
        Me.TB_MAX_ETAT.Name = "TB_MAX_ETAT"
        Me.TB_MAX_ETAT.Size = New System.Drawing.Size(34, 13)
        Me.TB_MAX_ETAT.TabIndex = 214
        Me.TB_MAX_ETAT.Text = "MAX"
        '
        'TB_MIN_ETAT
        '
        Me.TB_MIN_ETAT.AutoSize = True
        Me.TB_MIN_ETAT.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MIN_ETAT.Location = New System.Drawing.Point(485, 165)
        Me.TB_MIN_ETAT.Name = "TB_MIN_ETAT"
        Me.TB_MIN_ETAT.Size = New System.Drawing.Size(30, 13)
        Me.TB_MIN_ETAT.TabIndex = 213
        Me.TB_MIN_ETAT.Text = "MIN"
        '
        'LABEL_COLOR_USE_RANGE
        '
        Me.LABEL_COLOR_USE_RANGE.AutoSize = True
        Me.LABEL_COLOR_USE_RANGE.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.LABEL_COLOR_USE_RANGE.ForeColor = System.Drawing.Color.Blue
        Me.LABEL_COLOR_USE_RANGE.Location = New System.Drawing.Point(363, 24)
        Me.LABEL_COLOR_USE_RANGE.Name = "LABEL_COLOR_USE_RANGE"
        Me.LABEL_COLOR_USE_RANGE.Size = New System.Drawing.Size(119, 13)
        Me.LABEL_COLOR_USE_RANGE.TabIndex = 212
        Me.LABEL_COLOR_USE_RANGE.Text = "사용구간 커브 색상"
        '
        'TB_COLOR_EFF
        '
        Me.TB_COLOR_EFF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR_EFF.FormattingEnabled = True
        Me.TB_COLOR_EFF.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR_EFF.Location = New System.Drawing.Point(488, 203)
        Me.TB_COLOR_EFF.Name = "TB_COLOR_EFF"
        Me.TB_COLOR_EFF.Size = New System.Drawing.Size(124, 20)
        Me.TB_COLOR_EFF.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.TB_COLOR_EFF, "효율커브 색상을 선택하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label7.Location = New System.Drawing.Point(32, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 156
        Me.Label7.Text = "RPM List"
        '
        'TB_COLOR_USE_RANGE
        '
        Me.TB_COLOR_USE_RANGE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR_USE_RANGE.FormattingEnabled = True
        Me.TB_COLOR_USE_RANGE.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR_USE_RANGE.Location = New System.Drawing.Point(484, 20)
        Me.TB_COLOR_USE_RANGE.Name = "TB_COLOR_USE_RANGE"
        Me.TB_COLOR_USE_RANGE.Size = New System.Drawing.Size(120, 20)
        Me.TB_COLOR_USE_RANGE.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.TB_COLOR_USE_RANGE, "사용구간 커브 색상을 선택하세요.")
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label36.Location = New System.Drawing.Point(314, 122)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(50, 13)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "Eff. List"
        '
        'TB_G_LIST_EFF
        '
        Me.TB_G_LIST_EFF.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_G_LIST_EFF.Enabled = False
        Me.TB_G_LIST_EFF.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.TB_G_LIST_EFF.Location = New System.Drawing.Point(378, 120)
        Me.TB_G_LIST_EFF.Name = "TB_G_LIST_EFF"
        Me.TB_G_LIST_EFF.ReadOnly = True
        Me.TB_G_LIST_EFF.Size = New System.Drawing.Size(70, 21)
        Me.TB_G_LIST_EFF.TabIndex = 161
        Me.TB_G_LIST_EFF.Tag = "5"
        Me.TB_G_LIST_EFF.Text = "76,74,70"
        Me.ToolTip1.SetToolTip(Me.TB_G_LIST_EFF, "AMCA 성능 기초자료에 입력한 표시할 효율 입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하시면 자동 표시됩니다.")
        '
        'TB_COLOR_DBA
        '
        Me.TB_COLOR_DBA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR_DBA.FormattingEnabled = True
        Me.TB_COLOR_DBA.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR_DBA.Location = New System.Drawing.Point(358, 203)
        Me.TB_COLOR_DBA.Name = "TB_COLOR_DBA"
        Me.TB_COLOR_DBA.Size = New System.Drawing.Size(124, 20)
        Me.TB_COLOR_DBA.TabIndex = 205
        Me.ToolTip1.SetToolTip(Me.TB_COLOR_DBA, "소음커브 색상을 선택하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "List 의 None을 선택하시면 소읍커브를 그리지 않습니다.")
        '
        'TB_COLOR_KW
        '
        Me.TB_COLOR_KW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR_KW.FormattingEnabled = True
        Me.TB_COLOR_KW.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR_KW.Location = New System.Drawing.Point(230, 203)
        Me.TB_COLOR_KW.Name = "TB_COLOR_KW"
        Me.TB_COLOR_KW.Size = New System.Drawing.Size(124, 20)
        Me.TB_COLOR_KW.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.TB_COLOR_KW, "kW커브 색상을 선택하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TB_COLOR_MMAQ
        '
        Me.TB_COLOR_MMAQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR_MMAQ.FormattingEnabled = True
        Me.TB_COLOR_MMAQ.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR_MMAQ.Location = New System.Drawing.Point(102, 203)
        Me.TB_COLOR_MMAQ.Name = "TB_COLOR_MMAQ"
        Me.TB_COLOR_MMAQ.Size = New System.Drawing.Size(124, 20)
        Me.TB_COLOR_MMAQ.TabIndex = 203
        Me.ToolTip1.SetToolTip(Me.TB_COLOR_MMAQ, "정압커브 색상을 선택하세요.")
        '
        'TB_MAX_KW
        '
        Me.TB_MAX_KW.AutoSize = True
        Me.TB_MAX_KW.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MAX_KW.ForeColor = System.Drawing.Color.Blue
        Me.TB_MAX_KW.Location = New System.Drawing.Point(230, 186)
        Me.TB_MAX_KW.Name = "TB_MAX_KW"
        Me.TB_MAX_KW.Size = New System.Drawing.Size(34, 13)
        Me.TB_MAX_KW.TabIndex = 200
        Me.TB_MAX_KW.Text = "MAX"
        '
        'TB_MIN_KW
        '
        Me.TB_MIN_KW.AutoSize = True
        Me.TB_MIN_KW.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MIN_KW.Location = New System.Drawing.Point(230, 165)
        Me.TB_MIN_KW.Name = "TB_MIN_KW"
        Me.TB_MIN_KW.Size = New System.Drawing.Size(30, 13)
        Me.TB_MIN_KW.TabIndex = 199
        Me.TB_MIN_KW.Text = "MIN"
        '
        'TB_MAX_MMAQ
        '
        Me.TB_MAX_MMAQ.AutoSize = True
        Me.TB_MAX_MMAQ.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MAX_MMAQ.ForeColor = System.Drawing.Color.Blue
        Me.TB_MAX_MMAQ.Location = New System.Drawing.Point(102, 186)
        Me.TB_MAX_MMAQ.Name = "TB_MAX_MMAQ"
        Me.TB_MAX_MMAQ.Size = New System.Drawing.Size(34, 13)
        Me.TB_MAX_MMAQ.TabIndex = 198
        Me.TB_MAX_MMAQ.Text = "MAX"
        '
        'TB_MIN_MMAQ
        '
        Me.TB_MIN_MMAQ.AutoSize = True
        Me.TB_MIN_MMAQ.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MIN_MMAQ.Location = New System.Drawing.Point(102, 165)
        Me.TB_MIN_MMAQ.Name = "TB_MIN_MMAQ"
        Me.TB_MIN_MMAQ.Size = New System.Drawing.Size(30, 13)
        Me.TB_MIN_MMAQ.TabIndex = 197
        Me.TB_MIN_MMAQ.Text = "MIN"
        '
        'TB_MAX_CMM
        '
        Me.TB_MAX_CMM.AutoSize = True
        Me.TB_MAX_CMM.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MAX_CMM.ForeColor = System.Drawing.Color.Blue
        Me.TB_MAX_CMM.Location = New System.Drawing.Point(45, 189)
        Me.TB_MAX_CMM.Name = "TB_MAX_CMM"
        Me.TB_MAX_CMM.Size = New System.Drawing.Size(34, 13)
        Me.TB_MAX_CMM.TabIndex = 196
        Me.TB_MAX_CMM.Text = "MAX"
        '
        'TB_MIN_CMM
        '
        Me.TB_MIN_CMM.AutoSize = True
        Me.TB_MIN_CMM.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MIN_CMM.Location = New System.Drawing.Point(45, 168)
        Me.TB_MIN_CMM.Name = "TB_MIN_CMM"
        Me.TB_MIN_CMM.Size = New System.Drawing.Size(30, 13)
        Me.TB_MIN_CMM.TabIndex = 195
        Me.TB_MIN_CMM.Text = "MIN"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label40.Location = New System.Drawing.Point(358, 146)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 13)
        Me.Label40.TabIndex = 194
        Me.Label40.Text = "dBa"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label39.Location = New System.Drawing.Point(230, 146)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(25, 13)
        Me.Label39.TabIndex = 193
        Me.Label39.Text = "kW"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label38.Location = New System.Drawing.Point(102, 146)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 192
        Me.Label38.Text = "mmAq"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label31.Location = New System.Drawing.Point(45, 149)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 191
        Me.Label31.Text = "CMM"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(6, 189)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 13)
        Me.Label37.TabIndex = 190
        Me.Label37.Text = "MAX"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label32.Location = New System.Drawing.Point(6, 168)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 13)
        Me.Label32.TabIndex = 189
        Me.Label32.Text = "MIN"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label30.Location = New System.Drawing.Point(26, 98)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 13)
        Me.Label30.TabIndex = 187
        Me.Label30.Text = "CMM X 축"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label29.Location = New System.Drawing.Point(39, 122)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 185
        Me.Label29.Text = "kW Y 축"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label28.Location = New System.Drawing.Point(295, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(74, 13)
        Me.Label28.TabIndex = 183
        Me.Label28.Text = "mmAq Y 축"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label35.Location = New System.Drawing.Point(159, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(85, 13)
        Me.Label35.TabIndex = 181
        Me.Label35.Text = "풍량사용구간"
        '
        'TB_G_CMM_USE_START
        '
        Me.TB_G_CMM_USE_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_G_CMM_USE_START.Enabled = False
        Me.TB_G_CMM_USE_START.Location = New System.Drawing.Point(250, 20)
        Me.TB_G_CMM_USE_START.Name = "TB_G_CMM_USE_START"
        Me.TB_G_CMM_USE_START.ReadOnly = True
        Me.TB_G_CMM_USE_START.Size = New System.Drawing.Size(36, 21)
        Me.TB_G_CMM_USE_START.TabIndex = 180
        Me.TB_G_CMM_USE_START.Text = "50"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_USE_START, "AMCA 성능 기초자료에 입력한 커브 시작 풍량, 풍량사용구간입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하시면 " & _
                "자동 표시됩니다.")
        '
        'TB_MAX_DBA
        '
        Me.TB_MAX_DBA.AutoSize = True
        Me.TB_MAX_DBA.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MAX_DBA.ForeColor = System.Drawing.Color.Blue
        Me.TB_MAX_DBA.Location = New System.Drawing.Point(358, 186)
        Me.TB_MAX_DBA.Name = "TB_MAX_DBA"
        Me.TB_MAX_DBA.Size = New System.Drawing.Size(34, 13)
        Me.TB_MAX_DBA.TabIndex = 179
        Me.TB_MAX_DBA.Text = "MAX"
        '
        'TB_MIN_DBA
        '
        Me.TB_MIN_DBA.AutoSize = True
        Me.TB_MIN_DBA.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.TB_MIN_DBA.Location = New System.Drawing.Point(358, 165)
        Me.TB_MIN_DBA.Name = "TB_MIN_DBA"
        Me.TB_MIN_DBA.Size = New System.Drawing.Size(30, 13)
        Me.TB_MIN_DBA.TabIndex = 176
        Me.TB_MIN_DBA.Text = "MIN"
        '
        'TB_G_DBA_STEP
        '
        Me.TB_G_DBA_STEP.Location = New System.Drawing.Point(253, 43)
        Me.TB_G_DBA_STEP.Name = "TB_G_DBA_STEP"
        Me.TB_G_DBA_STEP.Size = New System.Drawing.Size(33, 21)
        Me.TB_G_DBA_STEP.TabIndex = 175
        Me.TB_G_DBA_STEP.Text = "3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label18.Location = New System.Drawing.Point(214, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 13)
        Me.Label18.TabIndex = 174
        Me.Label18.Text = "간격"
        '
        'TB_G_DBA_END
        '
        Me.TB_G_DBA_END.Location = New System.Drawing.Point(169, 43)
        Me.TB_G_DBA_END.Name = "TB_G_DBA_END"
        Me.TB_G_DBA_END.Size = New System.Drawing.Size(37, 21)
        Me.TB_G_DBA_END.TabIndex = 173
        Me.TB_G_DBA_END.Text = "70"
        '
        'TB_G_CMM_USE_END
        '
        Me.TB_G_CMM_USE_END.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_G_CMM_USE_END.Enabled = False
        Me.TB_G_CMM_USE_END.Location = New System.Drawing.Point(313, 20)
        Me.TB_G_CMM_USE_END.Name = "TB_G_CMM_USE_END"
        Me.TB_G_CMM_USE_END.ReadOnly = True
        Me.TB_G_CMM_USE_END.Size = New System.Drawing.Size(44, 21)
        Me.TB_G_CMM_USE_END.TabIndex = 173
        Me.TB_G_CMM_USE_END.Text = "70"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_USE_END, "AMCA 성능 기초자료에 입력한 커브 시작 풍량, 풍량사용구간입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하시면 " & _
                "자동 표시됩니다.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label10.Location = New System.Drawing.Point(147, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 172
        Me.Label10.Text = "~"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label33.Location = New System.Drawing.Point(289, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 13)
        Me.Label33.TabIndex = 172
        Me.Label33.Text = "~"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label11.Location = New System.Drawing.Point(34, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 171
        Me.Label11.Text = "소음표시"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label34.Location = New System.Drawing.Point(8, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 13)
        Me.Label34.TabIndex = 171
        Me.Label34.Text = "커브시작풍량"
        '
        'TB_G_DBA_START
        '
        Me.TB_G_DBA_START.Location = New System.Drawing.Point(99, 43)
        Me.TB_G_DBA_START.Name = "TB_G_DBA_START"
        Me.TB_G_DBA_START.Size = New System.Drawing.Size(47, 21)
        Me.TB_G_DBA_START.TabIndex = 170
        Me.TB_G_DBA_START.Text = "50"
        '
        'TB_G_CMM_START
        '
        Me.TB_G_CMM_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TB_G_CMM_START.Enabled = False
        Me.TB_G_CMM_START.Location = New System.Drawing.Point(99, 20)
        Me.TB_G_CMM_START.Name = "TB_G_CMM_START"
        Me.TB_G_CMM_START.ReadOnly = True
        Me.TB_G_CMM_START.Size = New System.Drawing.Size(51, 21)
        Me.TB_G_CMM_START.TabIndex = 170
        Me.TB_G_CMM_START.Text = "50"
        Me.ToolTip1.SetToolTip(Me.TB_G_CMM_START, "AMCA 성능 기초자료에 입력한 커브 시작 풍량, 풍량사용구간입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "AMCA 성능을 선택하시면 " & _
                "자동 표시됩니다.")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TB_RPM_STEP)
        Me.GroupBox4.Controls.Add(Me.TB_LIST_MMAQ)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.TB_MMAQ_DIFF)
        Me.GroupBox4.Controls.Add(Me.TB_LIST_CMM)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 218)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(614, 68)
        Me.GroupBox4.TabIndex = 173
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "성능 표 작성내용 ==> List는 쉼표 (,)로 구분"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label57.Location = New System.Drawing.Point(495, 45)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(74, 13)
        Me.Label57.TabIndex = 175
        Me.Label57.Text = "RPM STEP"
        Me.ToolTip1.SetToolTip(Me.Label57, "성능도표검색시 정밀하게 검색할지 결정합니다.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(6, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 160
        Me.Label5.Text = "mmAq List(8개)"
        '
        'TB_RPM_STEP
        '
        Me.TB_RPM_STEP.Location = New System.Drawing.Point(572, 41)
        Me.TB_RPM_STEP.Name = "TB_RPM_STEP"
        Me.TB_RPM_STEP.Size = New System.Drawing.Size(34, 21)
        Me.TB_RPM_STEP.TabIndex = 174
        Me.TB_RPM_STEP.Text = "0.1"
        Me.ToolTip1.SetToolTip(Me.TB_RPM_STEP, "성능도표검색시 정밀하게 검색할지 결정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RPM을 증가율을 입력")
        '
        'TB_LIST_MMAQ
        '
        Me.TB_LIST_MMAQ.BackColor = System.Drawing.SystemColors.Window
        Me.TB_LIST_MMAQ.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.TB_LIST_MMAQ.Location = New System.Drawing.Point(112, 44)
        Me.TB_LIST_MMAQ.Name = "TB_LIST_MMAQ"
        Me.TB_LIST_MMAQ.Size = New System.Drawing.Size(352, 21)
        Me.TB_LIST_MMAQ.TabIndex = 159
        Me.TB_LIST_MMAQ.Tag = ""
        Me.TB_LIST_MMAQ.Text = "100,150,175,200,225,250,275"
        Me.ToolTip1.SetToolTip(Me.TB_LIST_MMAQ, "카다로그 작성시 도표를 생성할 정압을 "",""로 구분하여 입력합니다.")
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label56.Location = New System.Drawing.Point(481, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(85, 13)
        Me.Label56.TabIndex = 173
        Me.Label56.Text = "정압유효차이"
        Me.ToolTip1.SetToolTip(Me.Label56, "성능도표검색시 정밀하게 검색할지 결정합니다.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label4.Location = New System.Drawing.Point(6, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "CMM List(13개)"
        '
        'TB_MMAQ_DIFF
        '
        Me.TB_MMAQ_DIFF.Location = New System.Drawing.Point(572, 20)
        Me.TB_MMAQ_DIFF.Name = "TB_MMAQ_DIFF"
        Me.TB_MMAQ_DIFF.Size = New System.Drawing.Size(34, 21)
        Me.TB_MMAQ_DIFF.TabIndex = 172
        Me.TB_MMAQ_DIFF.Text = "0.5"
        Me.ToolTip1.SetToolTip(Me.TB_MMAQ_DIFF, "성능도표검색시 정밀하게 검색할지 결정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "정압검색 유효구간을 설정.")
        '
        'TB_LIST_CMM
        '
        Me.TB_LIST_CMM.BackColor = System.Drawing.SystemColors.Window
        Me.TB_LIST_CMM.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.TB_LIST_CMM.Location = New System.Drawing.Point(112, 20)
        Me.TB_LIST_CMM.Name = "TB_LIST_CMM"
        Me.TB_LIST_CMM.Size = New System.Drawing.Size(352, 21)
        Me.TB_LIST_CMM.TabIndex = 157
        Me.TB_LIST_CMM.Tag = "5"
        Me.TB_LIST_CMM.Text = "200,250,275,300,325,350,375,400,425,450,475,500"
        Me.ToolTip1.SetToolTip(Me.TB_LIST_CMM, "카다로그 작성시 도표를 생성할 풍량을 "",""로 구분하여 입력합니다.")
        '
        'TB_CAT_NO
        '
        Me.TB_CAT_NO.AutoSize = True
        Me.TB_CAT_NO.Location = New System.Drawing.Point(286, 13)
        Me.TB_CAT_NO.Name = "TB_CAT_NO"
        Me.TB_CAT_NO.Size = New System.Drawing.Size(56, 12)
        Me.TB_CAT_NO.TabIndex = 157
        Me.TB_CAT_NO.Text = "CAT NO."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TB_CLASS2_CONST)
        Me.GroupBox1.Controls.Add(Me.TB_CLASS1_CONST)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.TB_CLASS2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.TB_CLASS1)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.TB_DIM_OUT_AREA)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TB_DIM_OUT_Y)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TB_DIM_OUT_X)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TB_TIP_SPEED)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TB_WHEEL_DIA)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 66)
        Me.GroupBox1.TabIndex = 159
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "송풍기 기초자료"
        '
        'TB_CLASS2_CONST
        '
        Me.TB_CLASS2_CONST.Location = New System.Drawing.Point(542, 11)
        Me.TB_CLASS2_CONST.Name = "TB_CLASS2_CONST"
        Me.TB_CLASS2_CONST.Size = New System.Drawing.Size(40, 21)
        Me.TB_CLASS2_CONST.TabIndex = 175
        Me.TB_CLASS2_CONST.Text = "80"
        '
        'TB_CLASS1_CONST
        '
        Me.TB_CLASS1_CONST.Location = New System.Drawing.Point(495, 11)
        Me.TB_CLASS1_CONST.Name = "TB_CLASS1_CONST"
        Me.TB_CLASS1_CONST.Size = New System.Drawing.Size(41, 21)
        Me.TB_CLASS1_CONST.TabIndex = 174
        Me.TB_CLASS1_CONST.Text = "60"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label59.Location = New System.Drawing.Point(392, 19)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 13)
        Me.Label59.TabIndex = 173
        Me.Label59.Text = "rpm"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label24.Location = New System.Drawing.Point(582, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 172
        Me.Label24.Text = "rpm"
        '
        'TB_CLASS2
        '
        Me.TB_CLASS2.Location = New System.Drawing.Point(540, 38)
        Me.TB_CLASS2.Name = "TB_CLASS2"
        Me.TB_CLASS2.Size = New System.Drawing.Size(40, 21)
        Me.TB_CLASS2.TabIndex = 170
        Me.TB_CLASS2.Text = "2663"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label22.Location = New System.Drawing.Point(422, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 13)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "Class 1,2"
        '
        'TB_CLASS1
        '
        Me.TB_CLASS1.Location = New System.Drawing.Point(493, 38)
        Me.TB_CLASS1.Name = "TB_CLASS1"
        Me.TB_CLASS1.Size = New System.Drawing.Size(41, 21)
        Me.TB_CLASS1.TabIndex = 167
        Me.TB_CLASS1.Text = "1881"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label21.Location = New System.Drawing.Point(392, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 166
        Me.Label21.Text = "㎡"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label20.Location = New System.Drawing.Point(235, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 165
        Me.Label20.Text = "Outlet Area"
        '
        'TB_DIM_OUT_AREA
        '
        Me.TB_DIM_OUT_AREA.Location = New System.Drawing.Point(312, 38)
        Me.TB_DIM_OUT_AREA.Name = "TB_DIM_OUT_AREA"
        Me.TB_DIM_OUT_AREA.Size = New System.Drawing.Size(73, 21)
        Me.TB_DIM_OUT_AREA.TabIndex = 164
        Me.TB_DIM_OUT_AREA.Text = "0.4880"
        Me.ToolTip1.SetToolTip(Me.TB_DIM_OUT_AREA, "작업하시는 송풍기의 Outlet Area를 설정합니다.")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label19.Location = New System.Drawing.Point(199, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 163
        Me.Label19.Text = "mm"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label17.Location = New System.Drawing.Point(135, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 162
        Me.Label17.Text = "X"
        '
        'TB_DIM_OUT_Y
        '
        Me.TB_DIM_OUT_Y.Location = New System.Drawing.Point(155, 38)
        Me.TB_DIM_OUT_Y.Name = "TB_DIM_OUT_Y"
        Me.TB_DIM_OUT_Y.Size = New System.Drawing.Size(41, 21)
        Me.TB_DIM_OUT_Y.TabIndex = 161
        Me.TB_DIM_OUT_Y.Text = "800"
        Me.ToolTip1.SetToolTip(Me.TB_DIM_OUT_Y, "작업하시는 송풍기의 Outlet Dimension을 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Outlet Dimens" & _
                "ion를 변경시 Outlet Area을 자동계산합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Outlet Area = X / 1000 * Y / " & _
                "1000 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dimesion을 앞에만 입력시 = ((0.785 * (DIA) / 1000) ^ 2)))")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label14.Location = New System.Drawing.Point(-1, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 160
        Me.Label14.Text = "Outlet Dim'"
        '
        'TB_DIM_OUT_X
        '
        Me.TB_DIM_OUT_X.Location = New System.Drawing.Point(78, 38)
        Me.TB_DIM_OUT_X.Name = "TB_DIM_OUT_X"
        Me.TB_DIM_OUT_X.Size = New System.Drawing.Size(51, 21)
        Me.TB_DIM_OUT_X.TabIndex = 159
        Me.TB_DIM_OUT_X.Text = "610"
        Me.ToolTip1.SetToolTip(Me.TB_DIM_OUT_X, "작업하시는 송풍기의 Outlet Dimension을 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Outlet Dimens" & _
                "ion를 변경시 Outlet Area을 자동계산합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Outlet Area = X / 1000 * Y / " & _
                "1000 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dimesion을 앞에만 입력시 = ((0.785 * (DIA) / 1000) ^ 2)))")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label16.Location = New System.Drawing.Point(237, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 158
        Me.Label16.Text = "Tip Speed"
        '
        'TB_TIP_SPEED
        '
        Me.TB_TIP_SPEED.Location = New System.Drawing.Point(312, 15)
        Me.TB_TIP_SPEED.Name = "TB_TIP_SPEED"
        Me.TB_TIP_SPEED.Size = New System.Drawing.Size(72, 21)
        Me.TB_TIP_SPEED.TabIndex = 157
        Me.TB_TIP_SPEED.Text = "0.03189"
        Me.ToolTip1.SetToolTip(Me.TB_TIP_SPEED, "작업하시는 송풍기의 Tip Speed를 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tip Speed를 변경시 " & _
                "Class1,2의 RPM을 자동계산합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label13.Location = New System.Drawing.Point(135, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 156
        Me.Label13.Text = "mm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 155
        Me.Label1.Text = "Wheel dia"
        '
        'TB_WHEEL_DIA
        '
        Me.TB_WHEEL_DIA.Location = New System.Drawing.Point(78, 15)
        Me.TB_WHEEL_DIA.Name = "TB_WHEEL_DIA"
        Me.TB_WHEEL_DIA.Size = New System.Drawing.Size(51, 21)
        Me.TB_WHEEL_DIA.TabIndex = 154
        Me.TB_WHEEL_DIA.Text = "609"
        Me.ToolTip1.SetToolTip(Me.TB_WHEEL_DIA, "작업하시는 송풍기의 Wheel Dia를 설정합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "변경시 Tip Speed를 자동계산합니" & _
                "다.")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GRAPH_PT_DISP)
        Me.GroupBox3.Controls.Add(Me.TB_VERSION)
        Me.GroupBox3.Controls.Add(Me.TB_AMCA_CURVE)
        Me.GroupBox3.Controls.Add(Me.TB_AMCA_DBA)
        Me.GroupBox3.Controls.Add(Me.TB_FANSIZE)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.TB_SOUND_DIST)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TB_소음자료)
        Me.GroupBox3.Controls.Add(Me.TB_성능자료)
        Me.GroupBox3.Controls.Add(Me.TB_FANSERIES)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TB_FEG)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TB_FANMODEL)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TB_FANTYPE)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 38)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(611, 100)
        Me.GroupBox3.TabIndex = 152
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "카다로그기초자료"
        '
        'GRAPH_PT_DISP
        '
        Me.GRAPH_PT_DISP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GRAPH_PT_DISP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GRAPH_PT_DISP.Location = New System.Drawing.Point(391, 17)
        Me.GRAPH_PT_DISP.Name = "GRAPH_PT_DISP"
        Me.GRAPH_PT_DISP.Size = New System.Drawing.Size(218, 22)
        Me.GRAPH_PT_DISP.TabIndex = 136
        Me.GRAPH_PT_DISP.Text = "그래프 확인"
        Me.GRAPH_PT_DISP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_FANSIZE
        '
        Me.TB_FANSIZE.Location = New System.Drawing.Point(214, 45)
        Me.TB_FANSIZE.Name = "TB_FANSIZE"
        Me.TB_FANSIZE.Size = New System.Drawing.Size(34, 21)
        Me.TB_FANSIZE.TabIndex = 164
        Me.TB_FANSIZE.Text = "4"
        Me.ToolTip1.SetToolTip(Me.TB_FANSIZE, "모델 사이즈를 설절합니다.")
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label47.Location = New System.Drawing.Point(172, 49)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(36, 13)
        Me.Label47.TabIndex = 163
        Me.Label47.Text = "SIZE"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(462, 75)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(110, 12)
        Me.Label46.TabIndex = 162
        Me.Label46.Text = "Sound Source Dist"
        '
        'TB_SOUND_DIST
        '
        Me.TB_SOUND_DIST.Location = New System.Drawing.Point(581, 71)
        Me.TB_SOUND_DIST.Name = "TB_SOUND_DIST"
        Me.TB_SOUND_DIST.Size = New System.Drawing.Size(26, 21)
        Me.TB_SOUND_DIST.TabIndex = 161
        Me.TB_SOUND_DIST.Text = "1.5"
        Me.ToolTip1.SetToolTip(Me.TB_SOUND_DIST, "카다로그에 표시할 Sound Source Dist 을 설정합니다.")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label45.Location = New System.Drawing.Point(250, 49)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 13)
        Me.Label45.TabIndex = 160
        Me.Label45.Text = "Series Name"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label44.Location = New System.Drawing.Point(250, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(32, 13)
        Me.Label44.TabIndex = 159
        Me.Label44.Text = "FEG"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(462, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 12)
        Me.Label15.TabIndex = 158
        Me.Label15.Text = "Version"
        '
        'TB_FANSERIES
        '
        Me.TB_FANSERIES.Location = New System.Drawing.Point(338, 45)
        Me.TB_FANSERIES.Name = "TB_FANSERIES"
        Me.TB_FANSERIES.Size = New System.Drawing.Size(115, 21)
        Me.TB_FANSERIES.TabIndex = 155
        Me.TB_FANSERIES.Text = "GAF-DS SERIES"
        Me.ToolTip1.SetToolTip(Me.TB_FANSERIES, "카다로그에 표시할 Series Name을 설정합니다.")
        '
        'TB_FEG
        '
        Me.TB_FEG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_FEG.FormattingEnabled = True
        Me.TB_FEG.Items.AddRange(New Object() {"FEG-80"})
        Me.TB_FEG.Location = New System.Drawing.Point(292, 20)
        Me.TB_FEG.Name = "TB_FEG"
        Me.TB_FEG.Size = New System.Drawing.Size(91, 20)
        Me.TB_FEG.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.TB_FEG, "AMCA FEG를 설정합니다.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label9.Location = New System.Drawing.Point(9, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "Model"
        '
        'TB_FANMODEL
        '
        Me.TB_FANMODEL.Location = New System.Drawing.Point(74, 45)
        Me.TB_FANMODEL.Name = "TB_FANMODEL"
        Me.TB_FANMODEL.Size = New System.Drawing.Size(89, 21)
        Me.TB_FANMODEL.TabIndex = 152
        Me.TB_FANMODEL.Text = "GAF-4DS"
        Me.ToolTip1.SetToolTip(Me.TB_FANMODEL, "카다로그에 표시할 Model 설정합니다.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label8.Location = New System.Drawing.Point(5, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 151
        Me.Label8.Text = "Fan Type"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(638, 660)
        Me.TabControl1.TabIndex = 61
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(630, 634)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "테스트 성능소음자료"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(630, 634)
        Me.SplitContainer5.SplitterDistance = 476
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 150
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.CurveDataGrid)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SearchDataGrid)
        Me.SplitContainer4.Size = New System.Drawing.Size(630, 476)
        Me.SplitContainer4.SplitterDistance = 230
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 151
        '
        'CurveDataGrid
        '
        Me.CurveDataGrid.AllowUserToAddRows = False
        Me.CurveDataGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CurveDataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.CurveDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CurveDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CurveDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.CurveDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CurveDataGrid.DefaultCellStyle = DataGridViewCellStyle24
        Me.CurveDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CurveDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.CurveDataGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.CurveDataGrid.Name = "CurveDataGrid"
        Me.CurveDataGrid.ReadOnly = True
        Me.CurveDataGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CurveDataGrid.RowHeadersVisible = False
        Me.CurveDataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.CurveDataGrid.RowTemplate.Height = 23
        Me.CurveDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CurveDataGrid.Size = New System.Drawing.Size(630, 230)
        Me.CurveDataGrid.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.CurveDataGrid, "암카 원보자료입니다.")
        '
        'SearchDataGrid
        '
        Me.SearchDataGrid.AllowUserToAddRows = False
        Me.SearchDataGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SearchDataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.SearchDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SearchDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SearchDataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.SearchDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SearchDataGrid.DefaultCellStyle = DataGridViewCellStyle12
        Me.SearchDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchDataGrid.Location = New System.Drawing.Point(0, 0)
        Me.SearchDataGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchDataGrid.Name = "SearchDataGrid"
        Me.SearchDataGrid.ReadOnly = True
        Me.SearchDataGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SearchDataGrid.RowHeadersVisible = False
        Me.SearchDataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.SearchDataGrid.RowTemplate.Height = 23
        Me.SearchDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SearchDataGrid.Size = New System.Drawing.Size(630, 245)
        Me.SearchDataGrid.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.SearchDataGrid, "그래프적용자료입니다.")
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.AMCA_성능_T)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.DataGrid소음)
        Me.SplitContainer6.Size = New System.Drawing.Size(630, 157)
        Me.SplitContainer6.SplitterDistance = 53
        Me.SplitContainer6.SplitterWidth = 1
        Me.SplitContainer6.TabIndex = 85
        '
        'AMCA_성능_T
        '
        Me.AMCA_성능_T.AllowUserToAddRows = False
        Me.AMCA_성능_T.AllowUserToDeleteRows = False
        Me.AMCA_성능_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.AMCA_성능_T.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AMCA_성능_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AMCA_성능_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AMCA_성능_T.Location = New System.Drawing.Point(0, 0)
        Me.AMCA_성능_T.Margin = New System.Windows.Forms.Padding(0)
        Me.AMCA_성능_T.Name = "AMCA_성능_T"
        Me.AMCA_성능_T.RowHeadersWidth = 30
        Me.AMCA_성능_T.RowTemplate.Height = 23
        Me.AMCA_성능_T.Size = New System.Drawing.Size(630, 53)
        Me.AMCA_성능_T.TabIndex = 85
        '
        'DataGrid소음
        '
        Me.DataGrid소음.AllowUserToAddRows = False
        Me.DataGrid소음.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid소음.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGrid소음.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid소음.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid소음.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGrid소음.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid소음.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGrid소음.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid소음.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid소음.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGrid소음.Name = "DataGrid소음"
        Me.DataGrid소음.ReadOnly = True
        Me.DataGrid소음.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGrid소음.RowHeadersVisible = False
        Me.DataGrid소음.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGrid소음.RowTemplate.Height = 23
        Me.DataGrid소음.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid소음.Size = New System.Drawing.Size(630, 103)
        Me.DataGrid소음.TabIndex = 84
        Me.ToolTip1.SetToolTip(Me.DataGrid소음, "소음자료입니다.")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pbGraph_VIEW)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(630, 634)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "그래프"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pbGraph_VIEW
        '
        Me.pbGraph_VIEW.AccessibleName = "Picture"
        Me.pbGraph_VIEW.BackColor = System.Drawing.Color.White
        Me.pbGraph_VIEW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_VIEW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_VIEW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph_VIEW.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph_VIEW.Margin = New System.Windows.Forms.Padding(0)
        Me.pbGraph_VIEW.Name = "pbGraph_VIEW"
        Me.pbGraph_VIEW.Size = New System.Drawing.Size(630, 634)
        Me.pbGraph_VIEW.TabIndex = 135
        Me.pbGraph_VIEW.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(630, 634)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "성능시트"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.LBL_CNT)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label58)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.DataGrid_SHEET_T)
        Me.SplitContainer7.Size = New System.Drawing.Size(624, 628)
        Me.SplitContainer7.SplitterDistance = 66
        Me.SplitContainer7.SplitterWidth = 1
        Me.SplitContainer7.TabIndex = 83
        '
        'LBL_CNT
        '
        Me.LBL_CNT.AutoSize = True
        Me.LBL_CNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBL_CNT.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.LBL_CNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBL_CNT.Location = New System.Drawing.Point(0, 0)
        Me.LBL_CNT.Name = "LBL_CNT"
        Me.LBL_CNT.Size = New System.Drawing.Size(73, 12)
        Me.LBL_CNT.TabIndex = 175
        Me.LBL_CNT.Text = "                 "
        Me.LBL_CNT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LBL_CNT, "도표내용분석")
        '
        'Label58
        '
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label58.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Label58.Location = New System.Drawing.Point(356, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(268, 66)
        Me.Label58.TabIndex = 174
        Me.Label58.Text = "정압은 해당정압에 검색된 정압임"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGrid_SHEET_T
        '
        Me.DataGrid_SHEET_T.AllowUserToAddRows = False
        Me.DataGrid_SHEET_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle1_.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid_SHEET_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1_
        Me.DataGrid_SHEET_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid_SHEET_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2_.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2_.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2_.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2_.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2_.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2_.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2_.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_SHEET_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2_
        Me.DataGrid_SHEET_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3_.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3_.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3_.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3_.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3_.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3_.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3_.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_SHEET_T.DefaultCellStyle = DataGridViewCellStyle3_
        Me.DataGrid_SHEET_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid_SHEET_T.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid_SHEET_T.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGrid_SHEET_T.Name = "DataGrid_SHEET_T"
        Me.DataGrid_SHEET_T.ReadOnly = True
        Me.DataGrid_SHEET_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGrid_SHEET_T.RowHeadersVisible = False
        Me.DataGrid_SHEET_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGrid_SHEET_T.RowTemplate.Height = 23
        Me.DataGrid_SHEET_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid_SHEET_T.Size = New System.Drawing.Size(624, 561)
        Me.DataGrid_SHEET_T.TabIndex = 82
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.MARGINE_LRRIGHT)
        Me.TabPage4.Controls.Add(Me.MARGINE_LRLEFT)
        Me.TabPage4.Controls.Add(Me.MARGINE_LR1)
        Me.TabPage4.Controls.Add(Me.MARGINE_UP)
        Me.TabPage4.Controls.Add(Me.MARGINE_DOWN)
        Me.TabPage4.Controls.Add(Me.MARGINE_LR)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(630, 634)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "그래프마진"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.LightGray
        Me.Label55.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label55.Location = New System.Drawing.Point(398, 70)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(45, 236)
        Me.Label55.TabIndex = 179
        Me.Label55.Text = "X" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "축" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "측" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "영" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "역"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.LightGray
        Me.Label54.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label54.Location = New System.Drawing.Point(182, 70)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 236)
        Me.Label54.TabIndex = 178
        Me.Label54.Text = "X" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "축" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "좌" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "측" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "영" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "역"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Silver
        Me.Label53.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label53.Location = New System.Drawing.Point(223, 69)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(178, 239)
        Me.Label53.TabIndex = 177
        Me.Label53.Text = "그래프영역"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MARGINE_LRRIGHT
        '
        Me.MARGINE_LRRIGHT.Location = New System.Drawing.Point(399, 368)
        Me.MARGINE_LRRIGHT.Name = "MARGINE_LRRIGHT"
        Me.MARGINE_LRRIGHT.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_LRRIGHT.TabIndex = 176
        Me.MARGINE_LRRIGHT.Text = "50"
        '
        'MARGINE_LRLEFT
        '
        Me.MARGINE_LRLEFT.Location = New System.Drawing.Point(185, 364)
        Me.MARGINE_LRLEFT.Name = "MARGINE_LRLEFT"
        Me.MARGINE_LRLEFT.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_LRLEFT.TabIndex = 175
        Me.MARGINE_LRLEFT.Text = "50"
        '
        'MARGINE_LR1
        '
        Me.MARGINE_LR1.Enabled = False
        Me.MARGINE_LR1.Location = New System.Drawing.Point(440, 338)
        Me.MARGINE_LR1.Name = "MARGINE_LR1"
        Me.MARGINE_LR1.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_LR1.TabIndex = 174
        Me.MARGINE_LR1.Text = "50"
        '
        'MARGINE_UP
        '
        Me.MARGINE_UP.Location = New System.Drawing.Point(86, 56)
        Me.MARGINE_UP.Name = "MARGINE_UP"
        Me.MARGINE_UP.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_UP.TabIndex = 173
        Me.MARGINE_UP.Text = "50"
        '
        'MARGINE_DOWN
        '
        Me.MARGINE_DOWN.Location = New System.Drawing.Point(86, 307)
        Me.MARGINE_DOWN.Name = "MARGINE_DOWN"
        Me.MARGINE_DOWN.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_DOWN.TabIndex = 172
        Me.MARGINE_DOWN.Text = "50"
        '
        'MARGINE_LR
        '
        Me.MARGINE_LR.Location = New System.Drawing.Point(134, 340)
        Me.MARGINE_LR.Name = "MARGINE_LR"
        Me.MARGINE_LR.Size = New System.Drawing.Size(42, 21)
        Me.MARGINE_LR.TabIndex = 171
        Me.MARGINE_LR.Text = "50"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label6.Location = New System.Drawing.Point(182, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 236)
        Me.Label6.TabIndex = 156
        Me.Label6.Text = "전체그래프영역"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label52.Location = New System.Drawing.Point(134, 42)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(348, 290)
        Me.Label52.TabIndex = 157
        Me.Label52.Text = "이미지크기"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pbGraph_Total_SHP
        '
        Me.pbGraph_Total_SHP.AccessibleName = "Picture"
        Me.pbGraph_Total_SHP.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_Total_SHP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_Total_SHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_Total_SHP.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph_Total_SHP.Name = "pbGraph_Total_SHP"
        Me.pbGraph_Total_SHP.Size = New System.Drawing.Size(0, 0)
        Me.pbGraph_Total_SHP.TabIndex = 65
        Me.pbGraph_Total_SHP.TabStop = False
        Me.pbGraph_Total_SHP.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label60.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label60.Location = New System.Drawing.Point(520, 535)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 13)
        Me.Label60.TabIndex = 228
        Me.Label60.Text = "dB"
        Me.ToolTip1.SetToolTip(Me.Label60, "도표작성시 더할 db를 지정합니다.")
        '
        'TB_DBA_ADD
        '
        Me.TB_DBA_ADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TB_DBA_ADD.Location = New System.Drawing.Point(491, 533)
        Me.TB_DBA_ADD.Name = "TB_DBA_ADD"
        Me.TB_DBA_ADD.Size = New System.Drawing.Size(26, 21)
        Me.TB_DBA_ADD.TabIndex = 227
        Me.TB_DBA_ADD.Text = "2"
        Me.ToolTip1.SetToolTip(Me.TB_DBA_ADD, "도표작성시 더할 db를 지정합니다.")
        '
        'frm_QA_암카카다로그생성
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1272, 750)
        Me.Controls.Add(Me.pbGraph_Total_SHP)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Name = "frm_QA_암카카다로그생성"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "암카카다로그생성"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.pbGraph_CAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CATGRID_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.AMCA_성능_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid소음, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.pbGraph_VIEW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.DataGrid_SHEET_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.pbGraph_Total_SHP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
