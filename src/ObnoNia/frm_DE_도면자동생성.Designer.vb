Namespace ObnoNia
Partial Class frm_DE_도면자동생성
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DE_도면자동생성))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB_현장명검색 = New System.Windows.Forms.TextBox()
        Me.BT_견적서열기 = New System.Windows.Forms.Button()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_업체명검색 = New System.Windows.Forms.ComboBox()
        Me.TB_견적서번호검색 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.발주처출력변경 = New System.Windows.Forms.Button()
        Me.TB_Customer_DISP = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.SHEET_CHECK = New System.Windows.Forms.CheckBox()
        Me.DWG_CHECK = New System.Windows.Forms.CheckBox()
        Me.BT_DETAIL = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_승인서류작성 = New System.Windows.Forms.Button()
        Me.TB_현장명 = New System.Windows.Forms.TextBox()
        Me.TB_업체명 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB_도면수량 = New System.Windows.Forms.TextBox()
        Me.CB_도면자동등록 = New System.Windows.Forms.CheckBox()
        Me.BT_자동생성요청 = New System.Windows.Forms.Button()
        Me.BT_설계담당변경 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB_확인일 = New System.Windows.Forms.TextBox()
        Me.TB_영업담당자 = New System.Windows.Forms.ComboBox()
        Me.TB_완료일 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_설계담당자 = New System.Windows.Forms.ComboBox()
        Me.TB견적서번호 = New System.Windows.Forms.TextBox()
        Me.TB_자동생성 = New System.Windows.Forms.ComboBox()
        Me.TBRevision = New System.Windows.Forms.TextBox()
        Me.TB_등록일 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.모터기본자동 = New System.Windows.Forms.CheckBox()
        Me.DataGridViewList = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.적용된도면으로표준도면만들기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.현재선택한_도면열기MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.폴더로_모으기MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.프로젝트열기MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.현재도면만_재생성하기MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체도면_재생성하기MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.자동생성체크한내용만도면재생성하기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BATCH_BTN = New System.Windows.Forms.Button()
        Me.BATCH_SAVE_BTN = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1285, 741)
        Me.SplitContainer1.SplitterDistance = 207
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(10)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1285, 207)
        Me.SplitContainer2.SplitterDistance = 46
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TB_현장명검색)
        Me.GroupBox1.Controls.Add(Me.BT_견적서열기)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TB_업체명검색)
        Me.GroupBox1.Controls.Add(Me.TB_견적서번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1285, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "견적서검색"
        '
        'TB_현장명검색
        '
        Me.TB_현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_현장명검색.Location = New System.Drawing.Point(533, 17)
        Me.TB_현장명검색.Name = "TB_현장명검색"
        Me.TB_현장명검색.Size = New System.Drawing.Size(206, 21)
        Me.TB_현장명검색.TabIndex = 155
        '
        'BT_견적서열기
        '
        Me.BT_견적서열기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_견적서열기.ForeColor = System.Drawing.Color.Red
        Me.BT_견적서열기.Location = New System.Drawing.Point(973, 12)
        Me.BT_견적서열기.Name = "BT_견적서열기"
        Me.BT_견적서열기.Size = New System.Drawing.Size(92, 30)
        Me.BT_견적서열기.TabIndex = 154
        Me.BT_견적서열기.TabStop = False
        Me.BT_견적서열기.Text = "견적서열기"
        Me.ToolTip1.SetToolTip(Me.BT_견적서열기, "설계담당자을  지정 등록합니다.")
        Me.BT_견적서열기.UseVisualStyleBackColor = False
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(894, 22)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 135
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(486, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "현장명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_업체명검색
        '
        Me.TB_업체명검색.FormattingEnabled = True
        Me.TB_업체명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_업체명검색.Location = New System.Drawing.Point(231, 18)
        Me.TB_업체명검색.Name = "TB_업체명검색"
        Me.TB_업체명검색.Size = New System.Drawing.Size(249, 20)
        Me.TB_업체명검색.TabIndex = 3
        '
        'TB_견적서번호검색
        '
        Me.TB_견적서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_견적서번호검색.Location = New System.Drawing.Point(77, 17)
        Me.TB_견적서번호검색.Name = "TB_견적서번호검색"
        Me.TB_견적서번호검색.Size = New System.Drawing.Size(100, 21)
        Me.TB_견적서번호검색.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(783, 18)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(184, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "업체명"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "견적서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1285, 157)
        Me.DataGridView.TabIndex = 1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackgroundImage = CType(resources.GetObject("SplitContainer3.Panel2.BackgroundImage"), System.Drawing.Image)
        Me.SplitContainer3.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BATCH_BTN)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BATCH_SAVE_BTN)
        Me.ToolTip1.SetToolTip(Me.SplitContainer3.Panel2, "방향,모터위치수정후")
        Me.SplitContainer3.Size = New System.Drawing.Size(1285, 530)
        Me.SplitContainer3.SplitterDistance = 1040
        Me.SplitContainer3.TabIndex = 153
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer4.Panel1.Controls.Add(Me.발주처출력변경)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_Customer_DISP)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label30)
        Me.SplitContainer4.Panel1.Controls.Add(Me.SHEET_CHECK)
        Me.SplitContainer4.Panel1.Controls.Add(Me.DWG_CHECK)
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_DETAIL)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_승인서류작성)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_현장명)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_업체명)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_도면수량)
        Me.SplitContainer4.Panel1.Controls.Add(Me.CB_도면자동등록)
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_자동생성요청)
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_설계담당변경)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_확인일)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_영업담당자)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_완료일)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_설계담당자)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB견적서번호)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_자동생성)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TBRevision)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_등록일)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer4.Panel1.Controls.Add(Me.모터기본자동)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer4.Panel2.Controls.Add(Me.DataGridViewList)
        Me.SplitContainer4.Size = New System.Drawing.Size(1040, 530)
        Me.SplitContainer4.SplitterDistance = 103
        Me.SplitContainer4.TabIndex = 119
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(829, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(265, 24)
        Me.Label14.TabIndex = 173
        Me.Label14.Text = "등록버튼: 개별 수정한내용과 개별 자동생성가능" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자동생성요청 : 전체 리스트 자동생성" & _
    "함"
        '
        '발주처출력변경
        '
        Me.발주처출력변경.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.발주처출력변경.ForeColor = System.Drawing.Color.Black
        Me.발주처출력변경.Location = New System.Drawing.Point(958, 0)
        Me.발주처출력변경.Name = "발주처출력변경"
        Me.발주처출력변경.Size = New System.Drawing.Size(42, 23)
        Me.발주처출력변경.TabIndex = 172
        Me.발주처출력변경.Text = "변경"
        Me.발주처출력변경.UseVisualStyleBackColor = True
        '
        'TB_Customer_DISP
        '
        Me.TB_Customer_DISP.AcceptsReturn = True
        Me.TB_Customer_DISP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Customer_DISP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TB_Customer_DISP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TB_Customer_DISP.Location = New System.Drawing.Point(859, 23)
        Me.TB_Customer_DISP.MaxLength = 40
        Me.TB_Customer_DISP.Name = "TB_Customer_DISP"
        Me.TB_Customer_DISP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TB_Customer_DISP.Size = New System.Drawing.Size(141, 21)
        Me.TB_Customer_DISP.TabIndex = 170
        Me.TB_Customer_DISP.Tag = "EquipNo"
        Me.ToolTip1.SetToolTip(Me.TB_Customer_DISP, "발주처출력이 변경될경우 입력합니다.")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(857, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(70, 12)
        Me.Label30.TabIndex = 171
        Me.Label30.Text = "발주처출력"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHEET_CHECK
        '
        Me.SHEET_CHECK.AutoSize = True
        Me.SHEET_CHECK.ForeColor = System.Drawing.Color.Fuchsia
        Me.SHEET_CHECK.Location = New System.Drawing.Point(545, 20)
        Me.SHEET_CHECK.Name = "SHEET_CHECK"
        Me.SHEET_CHECK.Size = New System.Drawing.Size(100, 16)
        Me.SHEET_CHECK.TabIndex = 169
        Me.SHEET_CHECK.Text = "SHEET만생성"
        Me.SHEET_CHECK.UseVisualStyleBackColor = True
        '
        'DWG_CHECK
        '
        Me.DWG_CHECK.AutoSize = True
        Me.DWG_CHECK.ForeColor = System.Drawing.Color.Fuchsia
        Me.DWG_CHECK.Location = New System.Drawing.Point(545, 4)
        Me.DWG_CHECK.Name = "DWG_CHECK"
        Me.DWG_CHECK.Size = New System.Drawing.Size(84, 16)
        Me.DWG_CHECK.TabIndex = 168
        Me.DWG_CHECK.Text = "도면만생성"
        Me.DWG_CHECK.UseVisualStyleBackColor = True
        '
        'BT_DETAIL
        '
        Me.BT_DETAIL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_DETAIL.ForeColor = System.Drawing.Color.Red
        Me.BT_DETAIL.Location = New System.Drawing.Point(661, 35)
        Me.BT_DETAIL.Name = "BT_DETAIL"
        Me.BT_DETAIL.Size = New System.Drawing.Size(78, 30)
        Me.BT_DETAIL.TabIndex = 167
        Me.BT_DETAIL.TabStop = False
        Me.BT_DETAIL.Text = "등록"
        Me.ToolTip1.SetToolTip(Me.BT_DETAIL, "아래내용만 저장합니다. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "개별 자동생성 요청이 가능합니다.")
        Me.BT_DETAIL.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(647, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(353, 24)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "모터 또는 출구방향만 수정등록가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "적용도면이 있는경우 더블클릭하면 표준도면 수정이 가능합니다."
        '
        'BT_승인서류작성
        '
        Me.BT_승인서류작성.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_승인서류작성.ForeColor = System.Drawing.Color.Red
        Me.BT_승인서류작성.Location = New System.Drawing.Point(745, 35)
        Me.BT_승인서류작성.Name = "BT_승인서류작성"
        Me.BT_승인서류작성.Size = New System.Drawing.Size(78, 30)
        Me.BT_승인서류작성.TabIndex = 163
        Me.BT_승인서류작성.TabStop = False
        Me.BT_승인서류작성.Text = "승인서류"
        Me.ToolTip1.SetToolTip(Me.BT_승인서류작성, "표지,간지,장비일람표를 작성합니다.")
        Me.BT_승인서류작성.UseVisualStyleBackColor = False
        '
        'TB_현장명
        '
        Me.TB_현장명.Enabled = False
        Me.TB_현장명.Location = New System.Drawing.Point(75, 28)
        Me.TB_현장명.Name = "TB_현장명"
        Me.TB_현장명.Size = New System.Drawing.Size(326, 21)
        Me.TB_현장명.TabIndex = 162
        '
        'TB_업체명
        '
        Me.TB_업체명.Enabled = False
        Me.TB_업체명.Location = New System.Drawing.Point(75, 4)
        Me.TB_업체명.Name = "TB_업체명"
        Me.TB_업체명.Size = New System.Drawing.Size(326, 21)
        Me.TB_업체명.TabIndex = 161
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 158
        Me.Label13.Text = "현장명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 157
        Me.Label12.Text = "업체명"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_도면수량
        '
        Me.TB_도면수량.Enabled = False
        Me.TB_도면수량.Location = New System.Drawing.Point(505, 4)
        Me.TB_도면수량.Name = "TB_도면수량"
        Me.TB_도면수량.Size = New System.Drawing.Size(37, 21)
        Me.TB_도면수량.TabIndex = 156
        '
        'CB_도면자동등록
        '
        Me.CB_도면자동등록.AutoSize = True
        Me.CB_도면자동등록.Enabled = False
        Me.CB_도면자동등록.Location = New System.Drawing.Point(407, 6)
        Me.CB_도면자동등록.Name = "CB_도면자동등록"
        Me.CB_도면자동등록.Size = New System.Drawing.Size(96, 16)
        Me.CB_도면자동등록.TabIndex = 155
        Me.CB_도면자동등록.Text = "도면자동등록"
        Me.CB_도면자동등록.UseVisualStyleBackColor = True
        '
        'BT_자동생성요청
        '
        Me.BT_자동생성요청.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_자동생성요청.ForeColor = System.Drawing.Color.Red
        Me.BT_자동생성요청.Location = New System.Drawing.Point(549, 66)
        Me.BT_자동생성요청.Name = "BT_자동생성요청"
        Me.BT_자동생성요청.Size = New System.Drawing.Size(92, 30)
        Me.BT_자동생성요청.TabIndex = 154
        Me.BT_자동생성요청.TabStop = False
        Me.BT_자동생성요청.Text = "자동생성요청"
        Me.ToolTip1.SetToolTip(Me.BT_자동생성요청, "WORK STATION에서 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자동생성작업을 진행하도록 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "등록합니다.")
        Me.BT_자동생성요청.UseVisualStyleBackColor = False
        '
        'BT_설계담당변경
        '
        Me.BT_설계담당변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_설계담당변경.ForeColor = System.Drawing.Color.Red
        Me.BT_설계담당변경.Location = New System.Drawing.Point(549, 35)
        Me.BT_설계담당변경.Name = "BT_설계담당변경"
        Me.BT_설계담당변경.Size = New System.Drawing.Size(92, 30)
        Me.BT_설계담당변경.TabIndex = 153
        Me.BT_설계담당변경.TabStop = False
        Me.BT_설계담당변경.Text = "설계담당변경"
        Me.ToolTip1.SetToolTip(Me.BT_설계담당변경, "설계담당자을  지정 등록합니다.")
        Me.BT_설계담당변경.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 12)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "견적서No"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 16)
        Me.Label7.TabIndex = 138
        Me.Label7.Text = "영업담당"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_확인일
        '
        Me.TB_확인일.Enabled = False
        Me.TB_확인일.Location = New System.Drawing.Point(458, 52)
        Me.TB_확인일.Name = "TB_확인일"
        Me.TB_확인일.Size = New System.Drawing.Size(84, 21)
        Me.TB_확인일.TabIndex = 150
        '
        'TB_영업담당자
        '
        Me.TB_영업담당자.Enabled = False
        Me.TB_영업담당자.FormattingEnabled = True
        Me.TB_영업담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_영업담당자.Location = New System.Drawing.Point(75, 75)
        Me.TB_영업담당자.Name = "TB_영업담당자"
        Me.TB_영업담당자.Size = New System.Drawing.Size(102, 20)
        Me.TB_영업담당자.TabIndex = 137
        '
        'TB_완료일
        '
        Me.TB_완료일.Enabled = False
        Me.TB_완료일.Location = New System.Drawing.Point(458, 75)
        Me.TB_완료일.Name = "TB_완료일"
        Me.TB_완료일.Size = New System.Drawing.Size(84, 21)
        Me.TB_완료일.TabIndex = 152
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(229, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 16)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "설계담당"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_설계담당자
        '
        Me.TB_설계담당자.FormattingEnabled = True
        Me.TB_설계담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_설계담당자.Location = New System.Drawing.Point(290, 52)
        Me.TB_설계담당자.Name = "TB_설계담당자"
        Me.TB_설계담당자.Size = New System.Drawing.Size(111, 20)
        Me.TB_설계담당자.TabIndex = 139
        '
        'TB견적서번호
        '
        Me.TB견적서번호.Enabled = False
        Me.TB견적서번호.Location = New System.Drawing.Point(75, 52)
        Me.TB견적서번호.Name = "TB견적서번호"
        Me.TB견적서번호.Size = New System.Drawing.Size(102, 21)
        Me.TB견적서번호.TabIndex = 145
        '
        'TB_자동생성
        '
        Me.TB_자동생성.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_자동생성.Enabled = False
        Me.TB_자동생성.FormattingEnabled = True
        Me.TB_자동생성.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_자동생성.Items.AddRange(New Object() {"영업요청중", "자동생성요청", "자동생성중", "자동생성완료", "취소"})
        Me.TB_자동생성.Location = New System.Drawing.Point(290, 75)
        Me.TB_자동생성.Name = "TB_자동생성"
        Me.TB_자동생성.Size = New System.Drawing.Size(111, 20)
        Me.TB_자동생성.TabIndex = 141
        '
        'TBRevision
        '
        Me.TBRevision.Enabled = False
        Me.TBRevision.Location = New System.Drawing.Point(183, 52)
        Me.TBRevision.Name = "TBRevision"
        Me.TBRevision.Size = New System.Drawing.Size(32, 21)
        Me.TBRevision.TabIndex = 143
        '
        'TB_등록일
        '
        Me.TB_등록일.Enabled = False
        Me.TB_등록일.Location = New System.Drawing.Point(458, 28)
        Me.TB_등록일.Name = "TB_등록일"
        Me.TB_등록일.Size = New System.Drawing.Size(84, 21)
        Me.TB_등록일.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(397, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 149
        Me.Label10.Text = "확인일"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(397, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 151
        Me.Label11.Text = "완료일"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(227, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "상태"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(397, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "등록일"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '모터기본자동
        '
        Me.모터기본자동.AutoSize = True
        Me.모터기본자동.ForeColor = System.Drawing.Color.Blue
        Me.모터기본자동.Location = New System.Drawing.Point(661, 8)
        Me.모터기본자동.Name = "모터기본자동"
        Me.모터기본자동.Size = New System.Drawing.Size(192, 28)
        Me.모터기본자동.TabIndex = 165
        Me.모터기본자동.Text = "토출(출구)변경시 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "모터 방향을 기본으로 자동변경"
        Me.모터기본자동.UseVisualStyleBackColor = True
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToAddRows = False
        Me.DataGridViewList.AllowUserToDeleteRows = False
        Me.DataGridViewList.AllowUserToResizeColumns = False
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.MultiSelect = False
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(1040, 423)
        Me.DataGridViewList.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.DataGridViewList, "모터 또는 출구방향만 수정등록가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "적용도면이 있는경우 더블클릭하면 표준도면 수정이 가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.적용된도면으로표준도면만들기ToolStripMenuItem, Me.현재선택한_도면열기MenuItem, Me.폴더로_모으기MenuItem, Me.프로젝트열기MenuItem, Me.현재도면만_재생성하기MenuItem, Me.전체도면_재생성하기MenuItem, Me.자동생성체크한내용만도면재생성하기ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(311, 158)
        '
        '적용된도면으로표준도면만들기ToolStripMenuItem
        '
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Name = "적용된도면으로표준도면만들기ToolStripMenuItem"
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Text = "현재 적용된도면으로 표준도면 만들기"
        '
        '현재선택한_도면열기MenuItem
        '
        Me.현재선택한_도면열기MenuItem.Name = "현재선택한_도면열기MenuItem"
        Me.현재선택한_도면열기MenuItem.Size = New System.Drawing.Size(310, 22)
        Me.현재선택한_도면열기MenuItem.Text = "현재선택한 도면열기"
        '
        '폴더로_모으기MenuItem
        '
        Me.폴더로_모으기MenuItem.Name = "폴더로_모으기MenuItem"
        Me.폴더로_모으기MenuItem.Size = New System.Drawing.Size(310, 22)
        Me.폴더로_모으기MenuItem.Text = "전체도면,승인서류 폴더로 모으기"
        '
        '프로젝트열기MenuItem
        '
        Me.프로젝트열기MenuItem.Name = "프로젝트열기MenuItem"
        Me.프로젝트열기MenuItem.Size = New System.Drawing.Size(310, 22)
        Me.프로젝트열기MenuItem.Text = "현재 프로젝트열기 ( 저장시 도면도 적용됨 )"
        '
        '현재도면만_재생성하기MenuItem
        '
        Me.현재도면만_재생성하기MenuItem.Name = "현재도면만_재생성하기MenuItem"
        Me.현재도면만_재생성하기MenuItem.Size = New System.Drawing.Size(310, 22)
        Me.현재도면만_재생성하기MenuItem.Text = "현재도면만 재생성하기"
        '
        '전체도면_재생성하기MenuItem
        '
        Me.전체도면_재생성하기MenuItem.Name = "전체도면_재생성하기MenuItem"
        Me.전체도면_재생성하기MenuItem.Size = New System.Drawing.Size(310, 22)
        Me.전체도면_재생성하기MenuItem.Text = "전체도면 재생성하기"
        '
        '자동생성체크한내용만도면재생성하기ToolStripMenuItem
        '
        Me.자동생성체크한내용만도면재생성하기ToolStripMenuItem.Name = "자동생성체크한내용만도면재생성하기ToolStripMenuItem"
        Me.자동생성체크한내용만도면재생성하기ToolStripMenuItem.Size = New System.Drawing.Size(310, 22)
        Me.자동생성체크한내용만도면재생성하기ToolStripMenuItem.Text = "자동생성체크한내용만 도면재생성하기"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(668, 83)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 42)
        Me.Button1.TabIndex = 118
        Me.Button1.TabStop = False
        Me.Button1.Text = "견적일괄-관리"
        Me.ToolTip1.SetToolTip(Me.Button1, "도면을 생성할지관리합니다.")
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'BATCH_BTN
        '
        Me.BATCH_BTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BATCH_BTN.ForeColor = System.Drawing.Color.Red
        Me.BATCH_BTN.Location = New System.Drawing.Point(357, 83)
        Me.BATCH_BTN.Name = "BATCH_BTN"
        Me.BATCH_BTN.Size = New System.Drawing.Size(132, 42)
        Me.BATCH_BTN.TabIndex = 116
        Me.BATCH_BTN.TabStop = False
        Me.BATCH_BTN.Text = "견적일괄-입력"
        Me.ToolTip1.SetToolTip(Me.BATCH_BTN, "견적 일괄등록 엑셀폼을 열어서 일괄 입력합니다")
        Me.BATCH_BTN.UseVisualStyleBackColor = False
        Me.BATCH_BTN.Visible = False
        '
        'BATCH_SAVE_BTN
        '
        Me.BATCH_SAVE_BTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BATCH_SAVE_BTN.ForeColor = System.Drawing.Color.Red
        Me.BATCH_SAVE_BTN.Location = New System.Drawing.Point(517, 83)
        Me.BATCH_SAVE_BTN.Name = "BATCH_SAVE_BTN"
        Me.BATCH_SAVE_BTN.Size = New System.Drawing.Size(132, 42)
        Me.BATCH_SAVE_BTN.TabIndex = 117
        Me.BATCH_SAVE_BTN.TabStop = False
        Me.BATCH_SAVE_BTN.Text = "견적일괄-등록"
        Me.ToolTip1.SetToolTip(Me.BATCH_SAVE_BTN, "엑셀에서 입력한 값을 저장합니다")
        Me.BATCH_SAVE_BTN.UseVisualStyleBackColor = False
        Me.BATCH_SAVE_BTN.Visible = False
        '
        'frm_DE_도면자동생성
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1285, 741)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DE_도면자동생성"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면자동요청관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
