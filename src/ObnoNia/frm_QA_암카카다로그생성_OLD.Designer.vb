Namespace ObnoNia
Partial Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_QA_암카카다로그생성_OLD))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BTN_DWG_MAKE = New System.Windows.Forms.Button()
        Me.CurveDataGrid = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BT풍량정압확인 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB풍량구간 = New System.Windows.Forms.Label()
        Me.최대RPM = New System.Windows.Forms.Label()
        Me.TBRPM = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB정압갯수 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB날개경 = New System.Windows.Forms.TextBox()
        Me.TB최대정압 = New System.Windows.Forms.TextBox()
        Me.TB토출X = New System.Windows.Forms.TextBox()
        Me.TB풍량갯수 = New System.Windows.Forms.TextBox()
        Me.TB토출Y = New System.Windows.Forms.TextBox()
        Me.TB시작정압 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB정압구간 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB커브포함 = New System.Windows.Forms.CheckBox()
        Me.DWG_MAKE = New System.Windows.Forms.CheckBox()
        Me.LB소음자료 = New System.Windows.Forms.Label()
        Me.LB성능자료 = New System.Windows.Forms.Label()
        Me.BT검증자료생성 = New System.Windows.Forms.Button()
        Me.TB모델번호 = New System.Windows.Forms.TextBox()
        Me.TB송풍기종류 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB소음자료 = New System.Windows.Forms.ComboBox()
        Me.TB흡입방법 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBCAT_NAME = New System.Windows.Forms.TextBox()
        Me.TB성능자료 = New System.Windows.Forms.ComboBox()
        Me.TB호수 = New System.Windows.Forms.ComboBox()
        Me.TBCAT_NO = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbNowStart = New System.Windows.Forms.CheckBox()
        Me.btCatalogChartMake = New System.Windows.Forms.Button()
        Me.btCatalogUpdate = New System.Windows.Forms.Button()
        Me.btCatalogNewSave = New System.Windows.Forms.Button()
        Me.SearchDataGrid = New System.Windows.Forms.DataGridView()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.btCreateCancel = New System.Windows.Forms.Button()
        Me.btCreatenNEXTCancel = New System.Windows.Forms.Button()
        Me.DataGrid소음 = New System.Windows.Forms.DataGridView()
        Me.CB소음_추가 = New System.Windows.Forms.CheckBox()
        Me.커브영역표시 = New System.Windows.Forms.CheckBox()
        Me.CB소음도표 = New System.Windows.Forms.CheckBox()
        Me.btTOExcell = New System.Windows.Forms.Button()
        Me.cbZoom = New System.Windows.Forms.CheckBox()
        Me.btTO_Graph = New System.Windows.Forms.Button()
        Me.pbGraph_Total = New System.Windows.Forms.PictureBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.pbGraph_Total_SOUND = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CATGRID_T = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip6 = New System.Windows.Forms.StatusStrip()
        Me.TOTAL_CATALOG_MAKE_LABEL = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.StatusSelectProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.StatusConfigProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip5 = New System.Windows.Forms.StatusStrip()
        Me.NOW_SELECT_CAT_NO_TEXT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip()
        Me.MakeTimeStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbGraph_Small = New System.Windows.Forms.PictureBox()
        Me.DataGridCatalog_SHEET_T = New System.Windows.Forms.DataGridView()
        Me.pbGraph_Total_SHP = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pbGraph,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer2.Panel1.SuspendLayout
        Me.SplitContainer2.Panel2.SuspendLayout
        Me.SplitContainer2.SuspendLayout
        CType(Me.CurveDataGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox2.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox1.SuspendLayout
        CType(Me.SearchDataGrid,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SplitContainer4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer4.Panel1.SuspendLayout
        Me.SplitContainer4.Panel2.SuspendLayout
        Me.SplitContainer4.SuspendLayout
        CType(Me.DataGrid소음,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.pbGraph_Total,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SplitContainer3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer3.Panel1.SuspendLayout
        Me.SplitContainer3.Panel2.SuspendLayout
        Me.SplitContainer3.SuspendLayout
        CType(Me.pbGraph_Total_SOUND,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CATGRID_T,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SplitContainer1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer1.Panel1.SuspendLayout
        Me.SplitContainer1.Panel2.SuspendLayout
        Me.SplitContainer1.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.StatusStrip6.SuspendLayout
        Me.StatusStrip2.SuspendLayout
        Me.StatusStrip3.SuspendLayout
        Me.StatusStrip5.SuspendLayout
        Me.StatusStrip1.SuspendLayout
        Me.StatusStrip4.SuspendLayout
        CType(Me.pbGraph_Small,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGridCatalog_SHEET_T,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.pbGraph_Total_SHP,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Location = New System.Drawing.Point(205, 111)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(202, 140)
        Me.pbGraph.TabIndex = 16
        Me.pbGraph.TabStop = false
        Me.pbGraph.Visible = false
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "날개경"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(7, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "카다로그명"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label25.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 13)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "풍량갯수"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.AutoSize = true
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label39.Location = New System.Drawing.Point(105, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(59, 13)
        Me.Label39.TabIndex = 141
        Me.Label39.Text = "최대정압"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label18.Location = New System.Drawing.Point(103, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "시작정압"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "토출 Y"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "토출 X"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTN_DWG_MAKE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CurveDataGrid)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbNowStart)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btCatalogChartMake)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btCatalogUpdate)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btCatalogNewSave)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SearchDataGrid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.pbGraph)
        Me.SplitContainer2.Size = New System.Drawing.Size(516, 646)
        Me.SplitContainer2.SplitterDistance = 520
        Me.SplitContainer2.TabIndex = 77
        '
        'BTN_DWG_MAKE
        '
        Me.BTN_DWG_MAKE.Location = New System.Drawing.Point(404, 58)
        Me.BTN_DWG_MAKE.Name = "BTN_DWG_MAKE"
        Me.BTN_DWG_MAKE.Size = New System.Drawing.Size(112, 29)
        Me.BTN_DWG_MAKE.TabIndex = 149
        Me.BTN_DWG_MAKE.Text = "도면작성"
        Me.ToolTip1.SetToolTip(Me.BTN_DWG_MAKE, "우측의 도표를 새로 작성합니다.")
        Me.BTN_DWG_MAKE.UseVisualStyleBackColor = true
        '
        'CurveDataGrid
        '
        Me.CurveDataGrid.AllowUserToAddRows = false
        Me.CurveDataGrid.AllowUserToDeleteRows = false
        Me.CurveDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CurveDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CurveDataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.CurveDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CurveDataGrid.Location = New System.Drawing.Point(2, 279)
        Me.CurveDataGrid.Name = "CurveDataGrid"
        Me.CurveDataGrid.ReadOnly = true
        Me.CurveDataGrid.RowHeadersWidth = 30
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.CurveDataGrid.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.CurveDataGrid.RowTemplate.Height = 23
        Me.CurveDataGrid.Size = New System.Drawing.Size(464, 238)
        Me.CurveDataGrid.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CurveDataGrid, "라인다위로 선택하여 우측버튼을 눌러 Search로 보내세요.")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.GroupBox2.Controls.Add(Me.BT풍량정압확인)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TB풍량구간)
        Me.GroupBox2.Controls.Add(Me.최대RPM)
        Me.GroupBox2.Controls.Add(Me.TBRPM)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TB정압갯수)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TB날개경)
        Me.GroupBox2.Controls.Add(Me.TB최대정압)
        Me.GroupBox2.Controls.Add(Me.TB토출X)
        Me.GroupBox2.Controls.Add(Me.TB풍량갯수)
        Me.GroupBox2.Controls.Add(Me.TB토출Y)
        Me.GroupBox2.Controls.Add(Me.TB시작정압)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TB정압구간)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(508, 162)
        Me.GroupBox2.TabIndex = 148
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "카다로그작성자료"
        '
        'BT풍량정압확인
        '
        Me.BT풍량정압확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.BT풍량정압확인.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT풍량정압확인.ForeColor = System.Drawing.Color.Red
        Me.BT풍량정압확인.Location = New System.Drawing.Point(261, 115)
        Me.BT풍량정압확인.Name = "BT풍량정압확인"
        Me.BT풍량정압확인.Size = New System.Drawing.Size(89, 24)
        Me.BT풍량정압확인.TabIndex = 149
        Me.BT풍량정압확인.Text = "풍량정압확인"
        Me.ToolTip1.SetToolTip(Me.BT풍량정압확인, "유화기계검증자료를 출력합니다.")
        Me.BT풍량정압확인.UseVisualStyleBackColor = false
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label8.Location = New System.Drawing.Point(200, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 22)
        Me.Label8.TabIndex = 151
        Me.Label8.Text = "풍량구간"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB풍량구간
        '
        Me.TB풍량구간.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.TB풍량구간.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB풍량구간.Location = New System.Drawing.Point(201, 140)
        Me.TB풍량구간.Name = "TB풍량구간"
        Me.TB풍량구간.Size = New System.Drawing.Size(148, 19)
        Me.TB풍량구간.TabIndex = 157
        Me.TB풍량구간.Text = "10"
        Me.TB풍량구간.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '최대RPM
        '
        Me.최대RPM.AutoSize = true
        Me.최대RPM.BackColor = System.Drawing.Color.White
        Me.최대RPM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.최대RPM.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.최대RPM.Location = New System.Drawing.Point(203, 17)
        Me.최대RPM.Name = "최대RPM"
        Me.최대RPM.Size = New System.Drawing.Size(64, 15)
        Me.최대RPM.TabIndex = 156
        Me.최대RPM.Text = "최대RPM"
        Me.최대RPM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBRPM
        '
        Me.TBRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TBRPM.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TBRPM.Location = New System.Drawing.Point(350, 44)
        Me.TBRPM.Multiline = true
        Me.TBRPM.Name = "TBRPM"
        Me.TBRPM.Size = New System.Drawing.Size(155, 115)
        Me.TBRPM.TabIndex = 145
        Me.TBRPM.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.TBRPM, "표준자료의 RPM입니다.")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(201, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(148, 101)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 153
        Me.PictureBox1.TabStop = false
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label7.Location = New System.Drawing.Point(352, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 31)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "표시할 RPM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "쉼표 (,)로 구분"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB정압갯수
        '
        Me.TB정압갯수.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB정압갯수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB정압갯수.Location = New System.Drawing.Point(162, 57)
        Me.TB정압갯수.Name = "TB정압갯수"
        Me.TB정압갯수.Size = New System.Drawing.Size(37, 22)
        Me.TB정압갯수.TabIndex = 143
        Me.TB정압갯수.Tag = "정압간격"
        Me.TB정압갯수.Text = "12"
        Me.TB정압갯수.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB정압갯수, "카다로그의 생성시 최대정압을 입력하세요."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"""정압13개만"" 체크를 없을때 적용됩니다.")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label4.Location = New System.Drawing.Point(125, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "정압구간"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB날개경
        '
        Me.TB날개경.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB날개경.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB날개경.Location = New System.Drawing.Point(64, 15)
        Me.TB날개경.Name = "TB날개경"
        Me.TB날개경.Size = New System.Drawing.Size(55, 22)
        Me.TB날개경.TabIndex = 8
        Me.TB날개경.Tag = "5"
        Me.TB날개경.Text = "1000"
        Me.TB날개경.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB날개경, "표준자료의 RPM입니다.")
        '
        'TB최대정압
        '
        Me.TB최대정압.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB최대정압.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB최대정압.Location = New System.Drawing.Point(162, 36)
        Me.TB최대정압.Name = "TB최대정압"
        Me.TB최대정압.Size = New System.Drawing.Size(37, 22)
        Me.TB최대정압.TabIndex = 140
        Me.TB최대정압.Tag = "정압간격"
        Me.TB최대정압.Text = "300"
        Me.TB최대정압.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB최대정압, "카다로그의 생성시 최대정압을 입력하세요."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"""정압13개만"" 체크를 없을때 적용됩니다.")
        '
        'TB토출X
        '
        Me.TB토출X.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB토출X.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB토출X.Location = New System.Drawing.Point(64, 37)
        Me.TB토출X.Name = "TB토출X"
        Me.TB토출X.Size = New System.Drawing.Size(39, 22)
        Me.TB토출X.TabIndex = 13
        Me.TB토출X.Tag = "DIA"
        Me.TB토출X.Text = "500"
        Me.TB토출X.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB토출X, "적용할 자료의 토출 X길이입니다.")
        '
        'TB풍량갯수
        '
        Me.TB풍량갯수.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB풍량갯수.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB풍량갯수.Location = New System.Drawing.Point(64, 81)
        Me.TB풍량갯수.Name = "TB풍량갯수"
        Me.TB풍량갯수.Size = New System.Drawing.Size(38, 22)
        Me.TB풍량갯수.TabIndex = 126
        Me.TB풍량갯수.Tag = "시작정압"
        Me.TB풍량갯수.Text = "20"
        Me.TB풍량갯수.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB풍량갯수, "카다로그의 생성시 작성할 풍량갯수를 입력합니다.")
        '
        'TB토출Y
        '
        Me.TB토출Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB토출Y.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB토출Y.Location = New System.Drawing.Point(64, 58)
        Me.TB토출Y.Name = "TB토출Y"
        Me.TB토출Y.Size = New System.Drawing.Size(39, 22)
        Me.TB토출Y.TabIndex = 14
        Me.TB토출Y.Tag = "DIA"
        Me.TB토출Y.Text = "500"
        Me.TB토출Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB토출Y, "적용할 자료의 토출 Y길이입니다.")
        '
        'TB시작정압
        '
        Me.TB시작정압.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB시작정압.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB시작정압.Location = New System.Drawing.Point(162, 79)
        Me.TB시작정압.Name = "TB시작정압"
        Me.TB시작정압.Size = New System.Drawing.Size(37, 22)
        Me.TB시작정압.TabIndex = 4
        Me.TB시작정압.Tag = "시작정압"
        Me.TB시작정압.Text = "10"
        Me.TB시작정압.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TB시작정압, "카다로그의 생성시 시작정압을 입력하세요")
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.Label5.Location = New System.Drawing.Point(105, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "정압갯수"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB정압구간
        '
        Me.TB정압구간.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.TB정압구간.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.TB정압구간.Location = New System.Drawing.Point(4, 104)
        Me.TB정압구간.Name = "TB정압구간"
        Me.TB정압구간.Size = New System.Drawing.Size(195, 55)
        Me.TB정압구간.TabIndex = 158
        Me.TB정압구간.Text = "정압구간"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GroupBox1.Controls.Add(Me.CB커브포함)
        Me.GroupBox1.Controls.Add(Me.DWG_MAKE)
        Me.GroupBox1.Controls.Add(Me.LB소음자료)
        Me.GroupBox1.Controls.Add(Me.LB성능자료)
        Me.GroupBox1.Controls.Add(Me.BT검증자료생성)
        Me.GroupBox1.Controls.Add(Me.TB모델번호)
        Me.GroupBox1.Controls.Add(Me.TB송풍기종류)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TB소음자료)
        Me.GroupBox1.Controls.Add(Me.TB흡입방법)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TBCAT_NAME)
        Me.GroupBox1.Controls.Add(Me.TB성능자료)
        Me.GroupBox1.Controls.Add(Me.TB호수)
        Me.GroupBox1.Controls.Add(Me.TBCAT_NO)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 109)
        Me.GroupBox1.TabIndex = 147
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "카다로그기초자료"
        '
        'CB커브포함
        '
        Me.CB커브포함.AutoSize = true
        Me.CB커브포함.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.CB커브포함.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.CB커브포함.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB커브포함.Location = New System.Drawing.Point(240, 70)
        Me.CB커브포함.Name = "CB커브포함"
        Me.CB커브포함.Size = New System.Drawing.Size(78, 17)
        Me.CB커브포함.TabIndex = 152
        Me.CB커브포함.Text = "커브포함"
        Me.ToolTip1.SetToolTip(Me.CB커브포함, "현재선택한 카다로그번호부터 아래로 끝까지 생성합니다.")
        Me.CB커브포함.UseVisualStyleBackColor = false
        '
        'DWG_MAKE
        '
        Me.DWG_MAKE.AutoSize = true
        Me.DWG_MAKE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.DWG_MAKE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.DWG_MAKE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DWG_MAKE.Location = New System.Drawing.Point(240, 88)
        Me.DWG_MAKE.Name = "DWG_MAKE"
        Me.DWG_MAKE.Size = New System.Drawing.Size(83, 17)
        Me.DWG_MAKE.TabIndex = 153
        Me.DWG_MAKE.Text = "DWG생성"
        Me.ToolTip1.SetToolTip(Me.DWG_MAKE, "현재선택한 카다로그번호부터 아래로 끝까지 생성합니다.")
        Me.DWG_MAKE.UseVisualStyleBackColor = false
        '
        'LB소음자료
        '
        Me.LB소음자료.AutoSize = true
        Me.LB소음자료.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.LB소음자료.ForeColor = System.Drawing.Color.Red
        Me.LB소음자료.Location = New System.Drawing.Point(170, 91)
        Me.LB소음자료.Name = "LB소음자료"
        Me.LB소음자료.Size = New System.Drawing.Size(69, 13)
        Me.LB소음자료.TabIndex = 150
        Me.LB소음자료.Text = "AMCA성능"
        '
        'LB성능자료
        '
        Me.LB성능자료.AutoSize = true
        Me.LB성능자료.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.LB성능자료.ForeColor = System.Drawing.Color.Red
        Me.LB성능자료.Location = New System.Drawing.Point(170, 68)
        Me.LB성능자료.Name = "LB성능자료"
        Me.LB성능자료.Size = New System.Drawing.Size(69, 13)
        Me.LB성능자료.TabIndex = 149
        Me.LB성능자료.Text = "AMCA성능"
        '
        'BT검증자료생성
        '
        Me.BT검증자료생성.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.BT검증자료생성.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BT검증자료생성.ForeColor = System.Drawing.Color.Red
        Me.BT검증자료생성.Location = New System.Drawing.Point(325, 64)
        Me.BT검증자료생성.Name = "BT검증자료생성"
        Me.BT검증자료생성.Size = New System.Drawing.Size(70, 41)
        Me.BT검증자료생성.TabIndex = 148
        Me.BT검증자료생성.Text = "검증자료출력"
        Me.ToolTip1.SetToolTip(Me.BT검증자료생성, "유화기계검증자료를 출력합니다."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"커브를 포함시킬때 아래의 커브영역 체크를 풀으세요."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10))
        Me.BT검증자료생성.UseVisualStyleBackColor = false
        '
        'TB모델번호
        '
        Me.TB모델번호.Enabled = false
        Me.TB모델번호.Location = New System.Drawing.Point(313, 17)
        Me.TB모델번호.Name = "TB모델번호"
        Me.TB모델번호.Size = New System.Drawing.Size(82, 21)
        Me.TB모델번호.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.TB모델번호, "카다로그 작성시 명칭을 입력하세요.")
        '
        'TB송풍기종류
        '
        Me.TB송풍기종류.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB송풍기종류.FormattingEnabled = true
        Me.TB송풍기종류.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.TB송풍기종류.Location = New System.Drawing.Point(6, 18)
        Me.TB송풍기종류.Name = "TB송풍기종류"
        Me.TB송풍기종류.Size = New System.Drawing.Size(133, 20)
        Me.TB송풍기종류.TabIndex = 0
        Me.TB송풍기종류.Tag = "AIR FOIL"
        Me.ToolTip1.SetToolTip(Me.TB송풍기종류, "송풍기 종류를 선택하세요.")
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label3.Location = New System.Drawing.Point(5, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 146
        Me.Label3.Text = "AMCA소음"
        '
        'TB소음자료
        '
        Me.TB소음자료.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB소음자료.FormattingEnabled = true
        Me.TB소음자료.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB소음자료.Location = New System.Drawing.Point(80, 87)
        Me.TB소음자료.Name = "TB소음자료"
        Me.TB소음자료.Size = New System.Drawing.Size(89, 20)
        Me.TB소음자료.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.TB소음자료, "송풍기 모델입니다. 모델추가를 할경우 직접 입력하시면 표준 모델도 함께 저장됩니다.")
        '
        'TB흡입방법
        '
        Me.TB흡입방법.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB흡입방법.FormattingEnabled = true
        Me.TB흡입방법.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB흡입방법.Location = New System.Drawing.Point(145, 18)
        Me.TB흡입방법.Name = "TB흡입방법"
        Me.TB흡입방법.Size = New System.Drawing.Size(96, 20)
        Me.TB흡입방법.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TB흡입방법, "송풍기 종류를 선택하세요.")
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.Label2.Location = New System.Drawing.Point(5, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = "AMCA성능"
        '
        'TBCAT_NAME
        '
        Me.TBCAT_NAME.Location = New System.Drawing.Point(80, 40)
        Me.TBCAT_NAME.Name = "TBCAT_NAME"
        Me.TBCAT_NAME.Size = New System.Drawing.Size(224, 21)
        Me.TBCAT_NAME.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TBCAT_NAME, "카다로그 작성시 명칭을 입력하세요.")
        '
        'TB성능자료
        '
        Me.TB성능자료.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB성능자료.FormattingEnabled = true
        Me.TB성능자료.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB성능자료.Location = New System.Drawing.Point(80, 64)
        Me.TB성능자료.Name = "TB성능자료"
        Me.TB성능자료.Size = New System.Drawing.Size(89, 20)
        Me.TB성능자료.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.TB성능자료, "송풍기 모델입니다. 모델추가를 할경우 직접 입력하시면 표준 모델도 함께 저장됩니다.")
        '
        'TB호수
        '
        Me.TB호수.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB호수.FormattingEnabled = true
        Me.TB호수.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.TB호수.Location = New System.Drawing.Point(247, 18)
        Me.TB호수.Name = "TB호수"
        Me.TB호수.Size = New System.Drawing.Size(64, 20)
        Me.TB호수.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TB호수, "송풍기 모델입니다. 모델추가를 할경우 직접 입력하시면 표준 모델도 함께 저장됩니다.")
        '
        'TBCAT_NO
        '
        Me.TBCAT_NO.Enabled = false
        Me.TBCAT_NO.Location = New System.Drawing.Point(313, 38)
        Me.TBCAT_NO.Name = "TBCAT_NO"
        Me.TBCAT_NO.Size = New System.Drawing.Size(82, 21)
        Me.TBCAT_NO.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.TBCAT_NO, "카다로그 작성시 명칭을 입력하세요.")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(263, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 41)
        Me.Button1.TabIndex = 151
        Me.Button1.Text = "최소최대확인"
        Me.ToolTip1.SetToolTip(Me.Button1, "유화기계검증자료를 출력합니다.")
        Me.Button1.UseVisualStyleBackColor = false
        Me.Button1.Visible = false
        '
        'cbNowStart
        '
        Me.cbNowStart.AutoSize = true
        Me.cbNowStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cbNowStart.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.cbNowStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbNowStart.Location = New System.Drawing.Point(406, 93)
        Me.cbNowStart.Name = "cbNowStart"
        Me.cbNowStart.Size = New System.Drawing.Size(104, 17)
        Me.cbNowStart.TabIndex = 139
        Me.cbNowStart.Text = "현재부터생성"
        Me.ToolTip1.SetToolTip(Me.cbNowStart, "현재선택한 카다로그번호부터 아래로 끝까지 생성합니다.")
        Me.cbNowStart.UseVisualStyleBackColor = false
        '
        'btCatalogChartMake
        '
        Me.btCatalogChartMake.Location = New System.Drawing.Point(429, 55)
        Me.btCatalogChartMake.Name = "btCatalogChartMake"
        Me.btCatalogChartMake.Size = New System.Drawing.Size(112, 29)
        Me.btCatalogChartMake.TabIndex = 107
        Me.btCatalogChartMake.Text = "도표생성"
        Me.ToolTip1.SetToolTip(Me.btCatalogChartMake, "우측의 도표를 새로 작성합니다.")
        Me.btCatalogChartMake.UseVisualStyleBackColor = true
        '
        'btCatalogUpdate
        '
        Me.btCatalogUpdate.Location = New System.Drawing.Point(404, 29)
        Me.btCatalogUpdate.Name = "btCatalogUpdate"
        Me.btCatalogUpdate.Size = New System.Drawing.Size(112, 29)
        Me.btCatalogUpdate.TabIndex = 106
        Me.btCatalogUpdate.Text = "Cat.. 수정등록"
        Me.ToolTip1.SetToolTip(Me.btCatalogUpdate, "현재 선택한 카다로그를 생성자료를 수정등록 합니다.")
        Me.btCatalogUpdate.UseVisualStyleBackColor = true
        '
        'btCatalogNewSave
        '
        Me.btCatalogNewSave.Location = New System.Drawing.Point(404, 0)
        Me.btCatalogNewSave.Name = "btCatalogNewSave"
        Me.btCatalogNewSave.Size = New System.Drawing.Size(112, 29)
        Me.btCatalogNewSave.TabIndex = 105
        Me.btCatalogNewSave.Text = "Cat.. 신규저장"
        Me.ToolTip1.SetToolTip(Me.btCatalogNewSave, "위 도표의 카다로그를 신규로 생성합니다.")
        Me.btCatalogNewSave.UseVisualStyleBackColor = true
        '
        'SearchDataGrid
        '
        Me.SearchDataGrid.AllowUserToAddRows = false
        Me.SearchDataGrid.AllowUserToDeleteRows = false
        Me.SearchDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SearchDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.SearchDataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.SearchDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SearchDataGrid.Location = New System.Drawing.Point(53, 279)
        Me.SearchDataGrid.Name = "SearchDataGrid"
        Me.SearchDataGrid.ReadOnly = true
        Me.SearchDataGrid.RowHeadersWidth = 30
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.SearchDataGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.SearchDataGrid.RowTemplate.Height = 23
        Me.SearchDataGrid.Size = New System.Drawing.Size(453, 225)
        Me.SearchDataGrid.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.SearchDataGrid, "Search data(성능검색 자료입니다.)")
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.btCreateCancel)
        Me.SplitContainer4.Panel1.Controls.Add(Me.btCreatenNEXTCancel)
        Me.SplitContainer4.Panel1.Controls.Add(Me.DataGrid소음)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.CB소음_추가)
        Me.SplitContainer4.Panel2.Controls.Add(Me.커브영역표시)
        Me.SplitContainer4.Panel2.Controls.Add(Me.CB소음도표)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btTOExcell)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cbZoom)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btTO_Graph)
        Me.SplitContainer4.Size = New System.Drawing.Size(516, 122)
        Me.SplitContainer4.SplitterDistance = 362
        Me.SplitContainer4.TabIndex = 150
        '
        'btCreateCancel
        '
        Me.btCreateCancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.btCreateCancel.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.btCreateCancel.ForeColor = System.Drawing.Color.Red
        Me.btCreateCancel.Location = New System.Drawing.Point(0, 40)
        Me.btCreateCancel.Name = "btCreateCancel"
        Me.btCreateCancel.Size = New System.Drawing.Size(362, 40)
        Me.btCreateCancel.TabIndex = 109
        Me.btCreateCancel.Text = "도표생성 중단"
        Me.ToolTip1.SetToolTip(Me.btCreateCancel, "도표생성을 중단합니다.")
        Me.btCreateCancel.UseVisualStyleBackColor = true
        Me.btCreateCancel.Visible = false
        '
        'btCreatenNEXTCancel
        '
        Me.btCreatenNEXTCancel.Dock = System.Windows.Forms.DockStyle.Top
        Me.btCreatenNEXTCancel.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.btCreatenNEXTCancel.ForeColor = System.Drawing.Color.Red
        Me.btCreatenNEXTCancel.Location = New System.Drawing.Point(0, 0)
        Me.btCreatenNEXTCancel.Name = "btCreatenNEXTCancel"
        Me.btCreatenNEXTCancel.Size = New System.Drawing.Size(362, 40)
        Me.btCreatenNEXTCancel.TabIndex = 110
        Me.btCreatenNEXTCancel.Text = "다음도표생성시 중단"
        Me.ToolTip1.SetToolTip(Me.btCreatenNEXTCancel, "도표생성을 중단합니다.")
        Me.btCreatenNEXTCancel.UseVisualStyleBackColor = true
        Me.btCreatenNEXTCancel.Visible = false
        '
        'DataGrid소음
        '
        Me.DataGrid소음.AllowUserToAddRows = false
        Me.DataGrid소음.AllowUserToDeleteRows = false
        Me.DataGrid소음.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid소음.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGrid소음.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.DataGrid소음.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid소음.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid소음.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid소음.Name = "DataGrid소음"
        Me.DataGrid소음.ReadOnly = true
        Me.DataGrid소음.RowHeadersWidth = 30
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.DataGrid소음.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGrid소음.RowTemplate.Height = 23
        Me.DataGrid소음.Size = New System.Drawing.Size(362, 122)
        Me.DataGrid소음.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.DataGrid소음, "Search data(성능검색 자료입니다.)")
        '
        'CB소음_추가
        '
        Me.CB소음_추가.AutoSize = true
        Me.CB소음_추가.Location = New System.Drawing.Point(3, 110)
        Me.CB소음_추가.Name = "CB소음_추가"
        Me.CB소음_추가.Size = New System.Drawing.Size(88, 16)
        Me.CB소음_추가.TabIndex = 151
        Me.CB소음_추가.Text = "소음 + 1,2,3"
        Me.ToolTip1.SetToolTip(Me.CB소음_추가, "소음 + 1,2,3")
        Me.CB소음_추가.UseVisualStyleBackColor = true
        '
        '커브영역표시
        '
        Me.커브영역표시.AutoSize = true
        Me.커브영역표시.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.커브영역표시.Checked = true
        Me.커브영역표시.CheckState = System.Windows.Forms.CheckState.Checked
        Me.커브영역표시.Location = New System.Drawing.Point(52, 91)
        Me.커브영역표시.Name = "커브영역표시"
        Me.커브영역표시.Size = New System.Drawing.Size(96, 16)
        Me.커브영역표시.TabIndex = 150
        Me.커브영역표시.Text = "커브영역표시"
        Me.ToolTip1.SetToolTip(Me.커브영역표시, "축동력을 영역으로 표시합니다.")
        Me.커브영역표시.UseVisualStyleBackColor = false
        '
        'CB소음도표
        '
        Me.CB소음도표.AutoSize = true
        Me.CB소음도표.Checked = true
        Me.CB소음도표.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB소음도표.Location = New System.Drawing.Point(3, 69)
        Me.CB소음도표.Name = "CB소음도표"
        Me.CB소음도표.Size = New System.Drawing.Size(112, 16)
        Me.CB소음도표.TabIndex = 149
        Me.CB소음도표.Text = "소음도표에 포함"
        Me.CB소음도표.UseVisualStyleBackColor = true
        '
        'btTOExcell
        '
        Me.btTOExcell.Location = New System.Drawing.Point(2, 2)
        Me.btTOExcell.Name = "btTOExcell"
        Me.btTOExcell.Size = New System.Drawing.Size(118, 29)
        Me.btTOExcell.TabIndex = 126
        Me.btTOExcell.Text = "카다로그엑셀작성"
        Me.ToolTip1.SetToolTip(Me.btTOExcell, "위의 도표를 엑셀로 작성합니다.")
        Me.btTOExcell.UseVisualStyleBackColor = true
        '
        'cbZoom
        '
        Me.cbZoom.AutoSize = true
        Me.cbZoom.Location = New System.Drawing.Point(3, 91)
        Me.cbZoom.Name = "cbZoom"
        Me.cbZoom.Size = New System.Drawing.Size(48, 16)
        Me.cbZoom.TabIndex = 148
        Me.cbZoom.Text = "확대"
        Me.ToolTip1.SetToolTip(Me.cbZoom, "그래프를 확대화면으로 확인합니다.")
        Me.cbZoom.UseVisualStyleBackColor = true
        '
        'btTO_Graph
        '
        Me.btTO_Graph.Location = New System.Drawing.Point(2, 34)
        Me.btTO_Graph.Name = "btTO_Graph"
        Me.btTO_Graph.Size = New System.Drawing.Size(118, 29)
        Me.btTO_Graph.TabIndex = 133
        Me.btTO_Graph.Text = "성능 그래프 생성"
        Me.ToolTip1.SetToolTip(Me.btTO_Graph, "아래 지정된 항목으로 성능표를 그래프로 표현합니다.")
        Me.btTO_Graph.UseVisualStyleBackColor = true
        '
        'pbGraph_Total
        '
        Me.pbGraph_Total.AccessibleName = "Picture"
        Me.pbGraph_Total.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_Total.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_Total.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph_Total.Name = "pbGraph_Total"
        Me.pbGraph_Total.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_Total.TabIndex = 64
        Me.pbGraph_Total.TabStop = false
        Me.pbGraph_Total.Visible = false
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.pbGraph_Total_SOUND)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Button4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.CATGRID_T)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1272, 746)
        Me.SplitContainer3.SplitterDistance = 92
        Me.SplitContainer3.TabIndex = 63
        '
        'pbGraph_Total_SOUND
        '
        Me.pbGraph_Total_SOUND.AccessibleName = "Picture"
        Me.pbGraph_Total_SOUND.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_Total_SOUND.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_Total_SOUND.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_Total_SOUND.Location = New System.Drawing.Point(178, 3)
        Me.pbGraph_Total_SOUND.Name = "pbGraph_Total_SOUND"
        Me.pbGraph_Total_SOUND.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_Total_SOUND.TabIndex = 66
        Me.pbGraph_Total_SOUND.TabStop = false
        Me.pbGraph_Total_SOUND.Visible = false
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(2, 60)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(112, 29)
        Me.Button4.TabIndex = 70
        Me.Button4.Text = "표준 데이타 저장"
        Me.Button4.UseVisualStyleBackColor = true
        Me.Button4.Visible = false
        '
        'CATGRID_T
        '
        Me.CATGRID_T.AllowUserToAddRows = false
        Me.CATGRID_T.AllowUserToDeleteRows = false
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CATGRID_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.CATGRID_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CATGRID_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CATGRID_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.CATGRID_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CATGRID_T.DefaultCellStyle = DataGridViewCellStyle5
        Me.CATGRID_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CATGRID_T.Location = New System.Drawing.Point(0, 0)
        Me.CATGRID_T.Name = "CATGRID_T"
        Me.CATGRID_T.ReadOnly = true
        Me.CATGRID_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CATGRID_T.RowHeadersVisible = false
        Me.CATGRID_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.CATGRID_T.RowTemplate.Height = 23
        Me.CATGRID_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CATGRID_T.Size = New System.Drawing.Size(1272, 92)
        Me.CATGRID_T.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.CATGRID_T, "카다로그 생성자료")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbGraph_Small)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridCatalog_SHEET_T)
        Me.SplitContainer1.Size = New System.Drawing.Size(1272, 650)
        Me.SplitContainer1.SplitterDistance = 520
        Me.SplitContainer1.TabIndex = 60
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(516, 646)
        Me.Panel1.TabIndex = 58
        '
        'StatusStrip6
        '
        Me.StatusStrip6.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip6.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TOTAL_CATALOG_MAKE_LABEL})
        Me.StatusStrip6.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip6.Name = "StatusStrip6"
        Me.StatusStrip6.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip6.TabIndex = 128
        Me.StatusStrip6.Text = "StatusStrip6"
        Me.StatusStrip6.Visible = false
        '
        'TOTAL_CATALOG_MAKE_LABEL
        '
        Me.TOTAL_CATALOG_MAKE_LABEL.BackColor = System.Drawing.Color.Black
        Me.TOTAL_CATALOG_MAKE_LABEL.ForeColor = System.Drawing.Color.White
        Me.TOTAL_CATALOG_MAKE_LABEL.Name = "TOTAL_CATALOG_MAKE_LABEL"
        Me.TOTAL_CATALOG_MAKE_LABEL.Size = New System.Drawing.Size(729, 17)
        Me.TOTAL_CATALOG_MAKE_LABEL.Spring = true
        Me.TOTAL_CATALOG_MAKE_LABEL.Text = "전체작성시간"
        Me.TOTAL_CATALOG_MAKE_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip2.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusSelectProgress})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip2.TabIndex = 86
        Me.StatusStrip2.Text = "StatusStrip2"
        Me.StatusStrip2.Visible = false
        '
        'StatusSelectProgress
        '
        Me.StatusSelectProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.StatusSelectProgress.ForeColor = System.Drawing.Color.Blue
        Me.StatusSelectProgress.Name = "StatusSelectProgress"
        Me.StatusSelectProgress.Size = New System.Drawing.Size(729, 17)
        Me.StatusSelectProgress.Spring = true
        Me.StatusSelectProgress.Text = "선정된 PT"
        Me.StatusSelectProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip3.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusConfigProgress})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip3.TabIndex = 85
        Me.StatusStrip3.Text = "StatusStrip3"
        Me.StatusStrip3.Visible = false
        '
        'StatusConfigProgress
        '
        Me.StatusConfigProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.StatusConfigProgress.ForeColor = System.Drawing.Color.Maroon
        Me.StatusConfigProgress.Name = "StatusConfigProgress"
        Me.StatusConfigProgress.Size = New System.Drawing.Size(729, 17)
        Me.StatusConfigProgress.Spring = true
        Me.StatusConfigProgress.Text = "선정된 PT"
        Me.StatusConfigProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip5
        '
        Me.StatusStrip5.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip5.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NOW_SELECT_CAT_NO_TEXT})
        Me.StatusStrip5.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip5.Name = "StatusStrip5"
        Me.StatusStrip5.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip5.TabIndex = 127
        Me.StatusStrip5.Text = "StatusStrip5"
        Me.StatusStrip5.Visible = false
        '
        'NOW_SELECT_CAT_NO_TEXT
        '
        Me.NOW_SELECT_CAT_NO_TEXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.NOW_SELECT_CAT_NO_TEXT.ForeColor = System.Drawing.Color.Maroon
        Me.NOW_SELECT_CAT_NO_TEXT.Name = "NOW_SELECT_CAT_NO_TEXT"
        Me.NOW_SELECT_CAT_NO_TEXT.Size = New System.Drawing.Size(729, 17)
        Me.NOW_SELECT_CAT_NO_TEXT.Spring = true
        Me.NOW_SELECT_CAT_NO_TEXT.Text = "선정된 PT"
        Me.NOW_SELECT_CAT_NO_TEXT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip1.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip1.TabIndex = 63
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = false
        '
        'StatusLabelProgress
        '
        Me.StatusLabelProgress.Name = "StatusLabelProgress"
        Me.StatusLabelProgress.Size = New System.Drawing.Size(729, 17)
        Me.StatusLabelProgress.Spring = true
        Me.StatusLabelProgress.Text = "검색중"
        Me.StatusLabelProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusStrip4
        '
        Me.StatusStrip4.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip4.Font = New System.Drawing.Font("굴림", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MakeTimeStatus})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip4.TabIndex = 87
        Me.StatusStrip4.Text = "StatusStrip4"
        Me.StatusStrip4.Visible = false
        '
        'MakeTimeStatus
        '
        Me.MakeTimeStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.MakeTimeStatus.ForeColor = System.Drawing.Color.Maroon
        Me.MakeTimeStatus.Name = "MakeTimeStatus"
        Me.MakeTimeStatus.Size = New System.Drawing.Size(729, 17)
        Me.MakeTimeStatus.Spring = true
        Me.MakeTimeStatus.Text = "선정된 PT"
        Me.MakeTimeStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbGraph_Small
        '
        Me.pbGraph_Small.AccessibleName = "Picture"
        Me.pbGraph_Small.BackColor = System.Drawing.Color.Gray
        Me.pbGraph_Small.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_Small.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph_Small.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph_Small.Name = "pbGraph_Small"
        Me.pbGraph_Small.Size = New System.Drawing.Size(744, 646)
        Me.pbGraph_Small.TabIndex = 135
        Me.pbGraph_Small.TabStop = false
        '
        'DataGridCatalog_SHEET_T
        '
        Me.DataGridCatalog_SHEET_T.AllowUserToAddRows = false
        Me.DataGridCatalog_SHEET_T.AllowUserToDeleteRows = false
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.DataGridCatalog_SHEET_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridCatalog_SHEET_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridCatalog_SHEET_T.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCatalog_SHEET_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridCatalog_SHEET_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridCatalog_SHEET_T.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridCatalog_SHEET_T.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridCatalog_SHEET_T.Location = New System.Drawing.Point(146, 20)
        Me.DataGridCatalog_SHEET_T.Name = "DataGridCatalog_SHEET_T"
        Me.DataGridCatalog_SHEET_T.ReadOnly = true
        Me.DataGridCatalog_SHEET_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridCatalog_SHEET_T.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCatalog_SHEET_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridCatalog_SHEET_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        DataGridViewCellStyle15.Format = "#,###.##"
        Me.DataGridCatalog_SHEET_T.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridCatalog_SHEET_T.RowTemplate.Height = 23
        Me.DataGridCatalog_SHEET_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridCatalog_SHEET_T.Size = New System.Drawing.Size(136, 74)
        Me.DataGridCatalog_SHEET_T.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.DataGridCatalog_SHEET_T, "카다로그 도표생성자료")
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
        Me.pbGraph_Total_SHP.TabStop = false
        Me.pbGraph_Total_SHP.Visible = false
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = true
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = false
        Me.ToolTip1.UseFading = false
        '
        'frm_QA_암카카다로그생성_OLD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 746)
        Me.Controls.Add(Me.pbGraph_Total_SHP)
        Me.Controls.Add(Me.pbGraph_Total)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Name = "frm_QA_암카카다로그생성_OLD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "암카카다로그생성"
        CType(Me.pbGraph,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer2.Panel1.ResumeLayout(false)
        Me.SplitContainer2.Panel1.PerformLayout
        Me.SplitContainer2.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer2.ResumeLayout(false)
        CType(Me.CurveDataGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        CType(Me.SearchDataGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer4.Panel1.ResumeLayout(false)
        Me.SplitContainer4.Panel2.ResumeLayout(false)
        Me.SplitContainer4.Panel2.PerformLayout
        CType(Me.SplitContainer4,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer4.ResumeLayout(false)
        CType(Me.DataGrid소음,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.pbGraph_Total,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer3.Panel1.ResumeLayout(false)
        Me.SplitContainer3.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer3,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer3.ResumeLayout(false)
        CType(Me.pbGraph_Total_SOUND,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CATGRID_T,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer1.Panel1.ResumeLayout(false)
        Me.SplitContainer1.Panel2.ResumeLayout(false)
        Me.SplitContainer1.Panel2.PerformLayout
        CType(Me.SplitContainer1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer1.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.StatusStrip6.ResumeLayout(false)
        Me.StatusStrip6.PerformLayout
        Me.StatusStrip2.ResumeLayout(false)
        Me.StatusStrip2.PerformLayout
        Me.StatusStrip3.ResumeLayout(false)
        Me.StatusStrip3.PerformLayout
        Me.StatusStrip5.ResumeLayout(false)
        Me.StatusStrip5.PerformLayout
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.StatusStrip4.ResumeLayout(false)
        Me.StatusStrip4.PerformLayout
        CType(Me.pbGraph_Small,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataGridCatalog_SHEET_T,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.pbGraph_Total_SHP,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
End Namespace
