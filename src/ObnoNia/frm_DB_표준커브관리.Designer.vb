Namespace ObnoNia
Partial Class frm_DB_표준커브관리
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DB_표준커브관리))
        Me.BT_SAVE_DATA = New System.Windows.Forms.Button()
        Me.CurveDataGrid = New System.Windows.Forms.DataGridView()
        Me.ContextGridView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT_GRAPH_DRAW = New System.Windows.Forms.Button()
        Me.CB_KWDISP = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CB_SELECT = New System.Windows.Forms.CheckBox()
        Me.TB_MODEL_NO = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BT_MODEL_ADD = New System.Windows.Forms.Button()
        Me.Label_MouseMove = New System.Windows.Forms.Label()
        Me.DataGrid_NON = New System.Windows.Forms.DataGridView()
        Me.ContextNonMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB커브선택 = New System.Windows.Forms.ComboBox()
        Me.CB_EFDISP1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.CB_GRDISP = New System.Windows.Forms.CheckBox()
        Me.CB_PTDISP = New System.Windows.Forms.CheckBox()
        Me.cboFan = New System.Windows.Forms.ComboBox()
        Me.cboFanDetail = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_NON = New System.Windows.Forms.CheckBox()
        Me.BT_NON_SAVE = New System.Windows.Forms.Button()
        Me.NON_END = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NON_START = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NON_NAME = New System.Windows.Forms.TextBox()
        Me.BT_TEST_DATA = New System.Windows.Forms.Button()
        Me.CB_SCALE = New System.Windows.Forms.ComboBox()
        Me.tbBOX15 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbBOX16 = New System.Windows.Forms.TextBox()
        Me.tbBOX14 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbUse = New System.Windows.Forms.CheckBox()
        Me.tbBOX04 = New System.Windows.Forms.TextBox()
        Me.SEARCHRPM = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbBOX08 = New System.Windows.Forms.TextBox()
        Me.NonName = New System.Windows.Forms.TextBox()
        Me.tbBOX11 = New System.Windows.Forms.TextBox()
        Me.tbBOX13 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbBOX07 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbBOX05 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbBOX12 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbBOX01 = New System.Windows.Forms.TextBox()
        Me.tbBOX10 = New System.Windows.Forms.TextBox()
        Me.tbBOX06 = New System.Windows.Forms.TextBox()
        Me.tbBOX03 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbBOX09 = New System.Windows.Forms.TextBox()
        Me.tbBOX02 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btPolygon = New System.Windows.Forms.ToolStripButton()
        Me.btSpline = New System.Windows.Forms.ToolStripButton()
        Me.btBezier = New System.Windows.Forms.ToolStripButton()
        Me.btBezierPathPoints = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lbPointer = New System.Windows.Forms.ToolStripLabel()
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextGridView.SuspendLayout()
        CType(Me.DataGrid_NON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextNonMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BT_SAVE_DATA
        '
        Me.BT_SAVE_DATA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_SAVE_DATA.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_SAVE_DATA.Location = New System.Drawing.Point(271, 101)
        Me.BT_SAVE_DATA.Name = "BT_SAVE_DATA"
        Me.BT_SAVE_DATA.Size = New System.Drawing.Size(185, 38)
        Me.BT_SAVE_DATA.TabIndex = 70
        Me.BT_SAVE_DATA.Text = "표준 데이타 저장"
        Me.BT_SAVE_DATA.UseVisualStyleBackColor = False
        '
        'CurveDataGrid
        '
        Me.CurveDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CurveDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CurveDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CurveDataGrid.ContextMenuStrip = Me.ContextGridView
        Me.CurveDataGrid.Location = New System.Drawing.Point(3, 29)
        Me.CurveDataGrid.Name = "CurveDataGrid"
        Me.CurveDataGrid.RowHeadersWidth = 30
        Me.CurveDataGrid.RowTemplate.Height = 23
        Me.CurveDataGrid.Size = New System.Drawing.Size(264, 294)
        Me.CurveDataGrid.TabIndex = 62
        '
        'ContextGridView
        '
        Me.ContextGridView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextGridView.Name = "ContextNonMenu"
        Me.ContextGridView.Size = New System.Drawing.Size(123, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem1.Text = "붙여넣기"
        '
        'BT_GRAPH_DRAW
        '
        Me.BT_GRAPH_DRAW.Location = New System.Drawing.Point(140, 330)
        Me.BT_GRAPH_DRAW.Name = "BT_GRAPH_DRAW"
        Me.BT_GRAPH_DRAW.Size = New System.Drawing.Size(94, 29)
        Me.BT_GRAPH_DRAW.TabIndex = 73
        Me.BT_GRAPH_DRAW.Text = "그래프확인"
        Me.BT_GRAPH_DRAW.UseVisualStyleBackColor = True
        '
        'CB_KWDISP
        '
        Me.CB_KWDISP.AutoSize = True
        Me.CB_KWDISP.Location = New System.Drawing.Point(12, 262)
        Me.CB_KWDISP.Name = "CB_KWDISP"
        Me.CB_KWDISP.Size = New System.Drawing.Size(112, 16)
        Me.CB_KWDISP.TabIndex = 58
        Me.CB_KWDISP.Text = "축동력좌표 표시"
        Me.CB_KWDISP.UseVisualStyleBackColor = True
        Me.CB_KWDISP.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'CB_SELECT
        '
        Me.CB_SELECT.AutoSize = True
        Me.CB_SELECT.BackColor = System.Drawing.Color.Red
        Me.CB_SELECT.Location = New System.Drawing.Point(140, 241)
        Me.CB_SELECT.Name = "CB_SELECT"
        Me.CB_SELECT.Size = New System.Drawing.Size(72, 16)
        Me.CB_SELECT.TabIndex = 154
        Me.CB_SELECT.Text = "정압추가"
        Me.ToolTip1.SetToolTip(Me.CB_SELECT, "정압추가를 체크하시고 우측 그래프상에서 휠버튼을 클릭하시면 전체좌표가 추가됩니다.")
        Me.CB_SELECT.UseVisualStyleBackColor = False
        Me.CB_SELECT.Visible = False
        '
        'TB_MODEL_NO
        '
        Me.TB_MODEL_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_MODEL_NO.Location = New System.Drawing.Point(361, 3)
        Me.TB_MODEL_NO.Name = "TB_MODEL_NO"
        Me.TB_MODEL_NO.Size = New System.Drawing.Size(67, 21)
        Me.TB_MODEL_NO.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.TB_MODEL_NO, "추가로 입력시 모델번호를 수정하세요")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(302, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "모델번호"
        Me.ToolTip1.SetToolTip(Me.Label12, "추가로 입력시 모델번호를 입력하세요")
        '
        'BT_MODEL_ADD
        '
        Me.BT_MODEL_ADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BT_MODEL_ADD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_MODEL_ADD.Location = New System.Drawing.Point(372, 29)
        Me.BT_MODEL_ADD.Name = "BT_MODEL_ADD"
        Me.BT_MODEL_ADD.Size = New System.Drawing.Size(84, 66)
        Me.BT_MODEL_ADD.TabIndex = 163
        Me.BT_MODEL_ADD.Text = "표준모델" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "추가등록"
        Me.ToolTip1.SetToolTip(Me.BT_MODEL_ADD, "입력하신 모델번호를 추가합니다.")
        Me.BT_MODEL_ADD.UseVisualStyleBackColor = False
        '
        'Label_MouseMove
        '
        Me.Label_MouseMove.AutoSize = True
        Me.Label_MouseMove.BackColor = System.Drawing.Color.White
        Me.Label_MouseMove.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_MouseMove.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label_MouseMove.ForeColor = System.Drawing.Color.Black
        Me.Label_MouseMove.Location = New System.Drawing.Point(0, 0)
        Me.Label_MouseMove.Name = "Label_MouseMove"
        Me.Label_MouseMove.Size = New System.Drawing.Size(274, 19)
        Me.Label_MouseMove.TabIndex = 83
        Me.Label_MouseMove.Text = "풍량:100, 정압:100, 축동력:100"
        Me.Label_MouseMove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_MouseMove, "마우스의 위치에 대한 풍량 정압을 나타냅니다.")
        '
        'DataGrid_NON
        '
        Me.DataGrid_NON.AllowUserToAddRows = False
        Me.DataGrid_NON.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid_NON.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGrid_NON.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid_NON.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid_NON.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGrid_NON.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_NON.ContextMenuStrip = Me.ContextNonMenu
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid_NON.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGrid_NON.Location = New System.Drawing.Point(3, 362)
        Me.DataGrid_NON.Name = "DataGrid_NON"
        Me.DataGrid_NON.ReadOnly = True
        Me.DataGrid_NON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGrid_NON.RowHeadersVisible = False
        Me.DataGrid_NON.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGrid_NON.RowTemplate.Height = 23
        Me.DataGrid_NON.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid_NON.Size = New System.Drawing.Size(262, 208)
        Me.DataGrid_NON.TabIndex = 167
        Me.ToolTip1.SetToolTip(Me.DataGrid_NON, "비표준자료입니다.")
        '
        'ContextNonMenu
        '
        Me.ContextNonMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.ContextNonMenu.Name = "ContextNonMenu"
        Me.ContextNonMenu.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(549, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(167, 19)
        Me.Label22.TabIndex = 166
        Me.Label22.Text = "커브조정내용 적용"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label22, "입력하신 모델번호를 추가합니다.")
        '
        'CB커브선택
        '
        Me.CB커브선택.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB커브선택.FormattingEnabled = True
        Me.CB커브선택.Items.AddRange(New Object() {"정압", "축동력"})
        Me.CB커브선택.Location = New System.Drawing.Point(6, 330)
        Me.CB커브선택.Name = "CB커브선택"
        Me.CB커브선택.Size = New System.Drawing.Size(96, 20)
        Me.CB커브선택.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.CB커브선택, "변경시 커브조정내용이 자동으로 적용됩니다.")
        '
        'CB_EFDISP1
        '
        Me.CB_EFDISP1.AutoSize = True
        Me.CB_EFDISP1.Location = New System.Drawing.Point(12, 284)
        Me.CB_EFDISP1.Name = "CB_EFDISP1"
        Me.CB_EFDISP1.Size = New System.Drawing.Size(124, 16)
        Me.CB_EFDISP1.TabIndex = 75
        Me.CB_EFDISP1.Text = "정압효율좌표 표시"
        Me.CB_EFDISP1.UseVisualStyleBackColor = True
        Me.CB_EFDISP1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label_MouseMove)
        Me.Panel2.Controls.Add(Me.pbGraph)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(716, 633)
        Me.Panel2.TabIndex = 59
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(716, 633)
        Me.pbGraph.TabIndex = 16
        Me.pbGraph.TabStop = False
        '
        'CB_GRDISP
        '
        Me.CB_GRDISP.AutoSize = True
        Me.CB_GRDISP.Checked = True
        Me.CB_GRDISP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_GRDISP.Location = New System.Drawing.Point(140, 263)
        Me.CB_GRDISP.Name = "CB_GRDISP"
        Me.CB_GRDISP.Size = New System.Drawing.Size(84, 16)
        Me.CB_GRDISP.TabIndex = 55
        Me.CB_GRDISP.Text = "자동그래프"
        Me.CB_GRDISP.UseVisualStyleBackColor = True
        Me.CB_GRDISP.Visible = False
        '
        'CB_PTDISP
        '
        Me.CB_PTDISP.AutoSize = True
        Me.CB_PTDISP.Location = New System.Drawing.Point(12, 240)
        Me.CB_PTDISP.Name = "CB_PTDISP"
        Me.CB_PTDISP.Size = New System.Drawing.Size(100, 16)
        Me.CB_PTDISP.TabIndex = 56
        Me.CB_PTDISP.Text = "정압좌표 표시"
        Me.CB_PTDISP.UseVisualStyleBackColor = True
        Me.CB_PTDISP.Visible = False
        '
        'cboFan
        '
        Me.cboFan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFan.FormattingEnabled = True
        Me.cboFan.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.cboFan.Location = New System.Drawing.Point(3, 3)
        Me.cboFan.Name = "cboFan"
        Me.cboFan.Size = New System.Drawing.Size(180, 20)
        Me.cboFan.TabIndex = 14
        Me.cboFan.Tag = "AIR FOIL"
        '
        'cboFanDetail
        '
        Me.cboFanDetail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFanDetail.FormattingEnabled = True
        Me.cboFanDetail.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.cboFanDetail.Location = New System.Drawing.Point(189, 3)
        Me.cboFanDetail.Name = "cboFanDetail"
        Me.cboFanDetail.Size = New System.Drawing.Size(112, 20)
        Me.cboFanDetail.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CB커브선택)
        Me.Panel1.Controls.Add(Me.CB_NON)
        Me.Panel1.Controls.Add(Me.BT_NON_SAVE)
        Me.Panel1.Controls.Add(Me.NON_END)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.NON_START)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.NON_NAME)
        Me.Panel1.Controls.Add(Me.DataGrid_NON)
        Me.Panel1.Controls.Add(Me.BT_TEST_DATA)
        Me.Panel1.Controls.Add(Me.CB_SCALE)
        Me.Panel1.Controls.Add(Me.BT_MODEL_ADD)
        Me.Panel1.Controls.Add(Me.tbBOX15)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.tbBOX16)
        Me.Panel1.Controls.Add(Me.tbBOX14)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.TB_MODEL_NO)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.CB_SELECT)
        Me.Panel1.Controls.Add(Me.cbUse)
        Me.Panel1.Controls.Add(Me.CB_EFDISP1)
        Me.Panel1.Controls.Add(Me.CB_GRDISP)
        Me.Panel1.Controls.Add(Me.CB_KWDISP)
        Me.Panel1.Controls.Add(Me.tbBOX04)
        Me.Panel1.Controls.Add(Me.BT_GRAPH_DRAW)
        Me.Panel1.Controls.Add(Me.CB_PTDISP)
        Me.Panel1.Controls.Add(Me.SEARCHRPM)
        Me.Panel1.Controls.Add(Me.BT_SAVE_DATA)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.CurveDataGrid)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboFan)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cboFanDetail)
        Me.Panel1.Controls.Add(Me.tbBOX08)
        Me.Panel1.Controls.Add(Me.NonName)
        Me.Panel1.Controls.Add(Me.tbBOX11)
        Me.Panel1.Controls.Add(Me.tbBOX13)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.tbBOX07)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.tbBOX05)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.tbBOX12)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.tbBOX01)
        Me.Panel1.Controls.Add(Me.tbBOX10)
        Me.Panel1.Controls.Add(Me.tbBOX06)
        Me.Panel1.Controls.Add(Me.tbBOX03)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.tbBOX09)
        Me.Panel1.Controls.Add(Me.tbBOX02)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 633)
        Me.Panel1.TabIndex = 58
        '
        'CB_NON
        '
        Me.CB_NON.AutoSize = True
        Me.CB_NON.ForeColor = System.Drawing.Color.Red
        Me.CB_NON.Location = New System.Drawing.Point(171, 586)
        Me.CB_NON.Name = "CB_NON"
        Me.CB_NON.Size = New System.Drawing.Size(84, 16)
        Me.CB_NON.TabIndex = 174
        Me.CB_NON.Text = "그래프표시"
        Me.CB_NON.UseVisualStyleBackColor = True
        '
        'BT_NON_SAVE
        '
        Me.BT_NON_SAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_NON_SAVE.Location = New System.Drawing.Point(71, 584)
        Me.BT_NON_SAVE.Name = "BT_NON_SAVE"
        Me.BT_NON_SAVE.Size = New System.Drawing.Size(94, 22)
        Me.BT_NON_SAVE.TabIndex = 173
        Me.BT_NON_SAVE.Text = "비표준저장"
        Me.BT_NON_SAVE.UseVisualStyleBackColor = False
        '
        'NON_END
        '
        Me.NON_END.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NON_END.Location = New System.Drawing.Point(361, 605)
        Me.NON_END.Name = "NON_END"
        Me.NON_END.Size = New System.Drawing.Size(67, 22)
        Me.NON_END.TabIndex = 172
        Me.NON_END.Tag = "14"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.Location = New System.Drawing.Point(226, 585)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(197, 17)
        Me.Label21.TabIndex = 171
        Me.Label21.Text = "시작풍량   ~   종료풍량"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NON_START
        '
        Me.NON_START.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.NON_START.Location = New System.Drawing.Point(273, 606)
        Me.NON_START.Name = "NON_START"
        Me.NON_START.Size = New System.Drawing.Size(58, 22)
        Me.NON_START.TabIndex = 170
        Me.NON_START.Tag = "14"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.Location = New System.Drawing.Point(12, 587)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 17)
        Me.Label20.TabIndex = 169
        Me.Label20.Text = "비표준명"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NON_NAME
        '
        Me.NON_NAME.Location = New System.Drawing.Point(12, 607)
        Me.NON_NAME.Name = "NON_NAME"
        Me.NON_NAME.Size = New System.Drawing.Size(222, 21)
        Me.NON_NAME.TabIndex = 168
        '
        'BT_TEST_DATA
        '
        Me.BT_TEST_DATA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_TEST_DATA.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_TEST_DATA.Location = New System.Drawing.Point(273, 30)
        Me.BT_TEST_DATA.Name = "BT_TEST_DATA"
        Me.BT_TEST_DATA.Size = New System.Drawing.Size(86, 65)
        Me.BT_TEST_DATA.TabIndex = 165
        Me.BT_TEST_DATA.Text = "TEST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자료선택"
        Me.BT_TEST_DATA.UseVisualStyleBackColor = False
        '
        'CB_SCALE
        '
        Me.CB_SCALE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SCALE.FormattingEnabled = True
        Me.CB_SCALE.Items.AddRange(New Object() {" 100 %", " 125 %", " 150 %", " 200 %", " 300 %"})
        Me.CB_SCALE.Location = New System.Drawing.Point(125, 204)
        Me.CB_SCALE.Name = "CB_SCALE"
        Me.CB_SCALE.Size = New System.Drawing.Size(109, 20)
        Me.CB_SCALE.TabIndex = 164
        Me.CB_SCALE.Visible = False
        '
        'tbBOX15
        '
        Me.tbBOX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX15.Location = New System.Drawing.Point(372, 508)
        Me.tbBOX15.Name = "tbBOX15"
        Me.tbBOX15.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX15.TabIndex = 14
        Me.tbBOX15.Tag = "15"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(272, 488)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "검색시작풍량"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX16
        '
        Me.tbBOX16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX16.Location = New System.Drawing.Point(372, 531)
        Me.tbBOX16.Name = "tbBOX16"
        Me.tbBOX16.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX16.TabIndex = 15
        Me.tbBOX16.Tag = "16"
        '
        'tbBOX14
        '
        Me.tbBOX14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX14.Location = New System.Drawing.Point(372, 484)
        Me.tbBOX14.Name = "tbBOX14"
        Me.tbBOX14.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX14.TabIndex = 13
        Me.tbBOX14.Tag = "14"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.Location = New System.Drawing.Point(272, 535)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 17)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "날개각도"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.Location = New System.Drawing.Point(272, 512)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 17)
        Me.Label19.TabIndex = 162
        Me.Label19.Text = "검색종료풍량"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbUse
        '
        Me.cbUse.AutoSize = True
        Me.cbUse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbUse.Location = New System.Drawing.Point(372, 559)
        Me.cbUse.Name = "cbUse"
        Me.cbUse.Size = New System.Drawing.Size(84, 16)
        Me.cbUse.TabIndex = 16
        Me.cbUse.Text = "사용시체크"
        Me.cbUse.UseVisualStyleBackColor = False
        '
        'tbBOX04
        '
        Me.tbBOX04.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX04.Location = New System.Drawing.Point(372, 251)
        Me.tbBOX04.Name = "tbBOX04"
        Me.tbBOX04.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX04.TabIndex = 3
        Me.tbBOX04.Tag = "4"
        '
        'SEARCHRPM
        '
        Me.SEARCHRPM.Location = New System.Drawing.Point(140, 282)
        Me.SEARCHRPM.Name = "SEARCHRPM"
        Me.SEARCHRPM.Size = New System.Drawing.Size(63, 21)
        Me.SEARCHRPM.TabIndex = 73
        Me.SEARCHRPM.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(271, 559)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 17)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "사용유무"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(272, 255)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "방진갯수"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(272, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "팬중량"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX08
        '
        Me.tbBOX08.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX08.Location = New System.Drawing.Point(372, 344)
        Me.tbBOX08.Name = "tbBOX08"
        Me.tbBOX08.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX08.TabIndex = 7
        Me.tbBOX08.Tag = "8"
        '
        'NonName
        '
        Me.NonName.Location = New System.Drawing.Point(271, 157)
        Me.NonName.Name = "NonName"
        Me.NonName.Size = New System.Drawing.Size(185, 21)
        Me.NonName.TabIndex = 68
        '
        'tbBOX11
        '
        Me.tbBOX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX11.Location = New System.Drawing.Point(372, 415)
        Me.tbBOX11.Name = "tbBOX11"
        Me.tbBOX11.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX11.TabIndex = 10
        Me.tbBOX11.Tag = "11"
        '
        'tbBOX13
        '
        Me.tbBOX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX13.Location = New System.Drawing.Point(372, 460)
        Me.tbBOX13.Name = "tbBOX13"
        Me.tbBOX13.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX13.TabIndex = 12
        Me.tbBOX13.Tag = "13"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "날개중량"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(272, 395)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Y"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(272, 348)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 17)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "DIA"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX07
        '
        Me.tbBOX07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX07.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX07.Location = New System.Drawing.Point(372, 320)
        Me.tbBOX07.Name = "tbBOX07"
        Me.tbBOX07.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX07.TabIndex = 6
        Me.tbBOX07.Tag = "7"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(272, 371)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "X"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX05
        '
        Me.tbBOX05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX05.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX05.Location = New System.Drawing.Point(372, 274)
        Me.tbBOX05.Name = "tbBOX05"
        Me.tbBOX05.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX05.TabIndex = 4
        Me.tbBOX05.Tag = "5"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(272, 278)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "SEARCHRPM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(272, 185)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "날개깃수"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX12
        '
        Me.tbBOX12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX12.Location = New System.Drawing.Point(372, 438)
        Me.tbBOX12.Name = "tbBOX12"
        Me.tbBOX12.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX12.TabIndex = 11
        Me.tbBOX12.Tag = "12"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(272, 324)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "날개경"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX01
        '
        Me.tbBOX01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX01.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX01.Location = New System.Drawing.Point(372, 182)
        Me.tbBOX01.Name = "tbBOX01"
        Me.tbBOX01.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX01.TabIndex = 0
        Me.tbBOX01.Tag = "1"
        '
        'tbBOX10
        '
        Me.tbBOX10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX10.Location = New System.Drawing.Point(372, 391)
        Me.tbBOX10.Name = "tbBOX10"
        Me.tbBOX10.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX10.TabIndex = 9
        Me.tbBOX10.Tag = "10"
        '
        'tbBOX06
        '
        Me.tbBOX06.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX06.Location = New System.Drawing.Point(372, 297)
        Me.tbBOX06.Name = "tbBOX06"
        Me.tbBOX06.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX06.TabIndex = 5
        Me.tbBOX06.Tag = "6"
        '
        'tbBOX03
        '
        Me.tbBOX03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX03.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX03.Location = New System.Drawing.Point(372, 228)
        Me.tbBOX03.Name = "tbBOX03"
        Me.tbBOX03.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX03.TabIndex = 2
        Me.tbBOX03.Tag = "3"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(272, 464)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 17)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "GD2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(272, 442)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 17)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "출구유속"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(272, 301)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 17)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "TEST_TUBE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(272, 419)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 17)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "안전율"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX09
        '
        Me.tbBOX09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX09.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX09.Location = New System.Drawing.Point(372, 367)
        Me.tbBOX09.Name = "tbBOX09"
        Me.tbBOX09.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX09.TabIndex = 8
        Me.tbBOX09.Tag = "9"
        '
        'tbBOX02
        '
        Me.tbBOX02.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX02.Location = New System.Drawing.Point(372, 204)
        Me.tbBOX02.Name = "tbBOX02"
        Me.tbBOX02.Size = New System.Drawing.Size(84, 22)
        Me.tbBOX02.TabIndex = 1
        Me.tbBOX02.Tag = "2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(271, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 12)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "표준특성데이타 저장이력내용"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(3, 581)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(453, 54)
        Me.Panel3.TabIndex = 175
        '
        'SplitContainer1
        '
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1192, 633)
        Me.SplitContainer1.SplitterDistance = 472
        Me.SplitContainer1.TabIndex = 60
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1192, 105)
        Me.DataGridView.TabIndex = 80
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1192, 742)
        Me.SplitContainer3.SplitterDistance = 105
        Me.SplitContainer3.TabIndex = 61
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btPolygon, Me.btSpline, Me.btBezier, Me.btBezierPathPoints, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.lbPointer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(1192, 25)
        Me.ToolStrip1.TabIndex = 62
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'btPolygon
        '
        Me.btPolygon.CheckOnClick = True
        Me.btPolygon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btPolygon.Image = CType(resources.GetObject("btPolygon.Image"), System.Drawing.Image)
        Me.btPolygon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btPolygon.Name = "btPolygon"
        Me.btPolygon.Size = New System.Drawing.Size(55, 22)
        Me.btPolygon.Text = "Polygon"
        '
        'btSpline
        '
        Me.btSpline.CheckOnClick = True
        Me.btSpline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btSpline.Image = CType(resources.GetObject("btSpline.Image"), System.Drawing.Image)
        Me.btSpline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSpline.Name = "btSpline"
        Me.btSpline.Size = New System.Drawing.Size(75, 22)
        Me.btSpline.Text = "CubicSpline"
        '
        'btBezier
        '
        Me.btBezier.CheckOnClick = True
        Me.btBezier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezier.Image = CType(resources.GetObject("btBezier.Image"), System.Drawing.Image)
        Me.btBezier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezier.Name = "btBezier"
        Me.btBezier.Size = New System.Drawing.Size(76, 22)
        Me.btBezier.Text = "BezierSpline"
        '
        'btBezierPathPoints
        '
        Me.btBezierPathPoints.CheckOnClick = True
        Me.btBezierPathPoints.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezierPathPoints.Enabled = False
        Me.btBezierPathPoints.Image = CType(resources.GetObject("btBezierPathPoints.Image"), System.Drawing.Image)
        Me.btBezierPathPoints.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezierPathPoints.Name = "btBezierPathPoints"
        Me.btBezierPathPoints.Size = New System.Drawing.Size(100, 22)
        Me.btBezierPathPoints.Text = "BezierPathPoints"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel1.Text = "Curve-Pointer:"
        '
        'lbPointer
        '
        Me.lbPointer.BackColor = System.Drawing.Color.White
        Me.lbPointer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbPointer.Name = "lbPointer"
        Me.lbPointer.Size = New System.Drawing.Size(55, 22)
        Me.lbPointer.Text = "lbPointer"
        '
        'frm_DB_표준커브관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 742)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Name = "frm_DB_표준커브관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "표준특성커브"
        CType(Me.CurveDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextGridView.ResumeLayout(False)
        CType(Me.DataGrid_NON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextNonMenu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
