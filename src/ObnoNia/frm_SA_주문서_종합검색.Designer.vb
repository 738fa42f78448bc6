Namespace ObnoNia
Partial Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SA_주문서_종합검색))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TB특이사항 = New System.Windows.Forms.TextBox()
        Me.TB납품장소 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB요청납기_C = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB접수일_C = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.BT견적서열기 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.CB고객관리번호 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB요청종료일 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB요청시작일 = New System.Windows.Forms.TextBox()
        Me.Cb고객담당자검색 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB작성종료일 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB작성시작일 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB현장명검색 = New System.Windows.Forms.TextBox()
        Me.TB주문서번호검색 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.기술의뢰서_LBL = New System.Windows.Forms.Label()
        Me.기술의뢰서작성_BTN = New System.Windows.Forms.Button()
        Me.TAB_ORDER = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.MAIN_Group = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TB결재조건1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TB증권 = New System.Windows.Forms.TextBox()
        Me.TB결재조건 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB운송 = New System.Windows.Forms.ComboBox()
        Me.예상금액 = New System.Windows.Forms.TextBox()
        Me.TB주문취소 = New System.Windows.Forms.CheckBox()
        Me.TB주문서번호 = New System.Windows.Forms.TextBox()
        Me.CB포장방법 = New System.Windows.Forms.ComboBox()
        Me.TB부가세 = New System.Windows.Forms.ComboBox()
        Me.주문서_합계 = New System.Windows.Forms.Label()
        Me.TB발주처 = New System.Windows.Forms.ComboBox()
        Me.CB작성자 = New System.Windows.Forms.ComboBox()
        Me.TB출하일 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB고객관리번호 = New System.Windows.Forms.TextBox()
        Me.TB현장명 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.모터사급 = New System.Windows.Forms.CheckBox()
        Me.TB모터대리점TEL = New System.Windows.Forms.TextBox()
        Me.TB모터대리점 = New System.Windows.Forms.TextBox()
        Me.CB방진업체 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CB커버색상 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TB용도 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB팬색상 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TB모터구매 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB사급모터 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BT_REVISON = New System.Windows.Forms.Button()
        Me.TB메일_1 = New System.Windows.Forms.Label()
        Me.TBTEL_1 = New System.Windows.Forms.Label()
        Me.TB메일 = New System.Windows.Forms.Label()
        Me.TBHP = New System.Windows.Forms.Label()
        Me.TBFAX = New System.Windows.Forms.Label()
        Me.TBTEL = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TB직급 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB고객담당자 = New System.Windows.Forms.ComboBox()
        Me.TB고객부서 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TB계산서담당자 = New System.Windows.Forms.ComboBox()
        Me.TB인수자 = New System.Windows.Forms.ComboBox()
        Me.TBTEL1 = New System.Windows.Forms.TextBox()
        Me.TBHP_1 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TB직급_1 = New System.Windows.Forms.Label()
        Me.TB고객부서_1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TBFAX_1 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DataGridViewList = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.CB상도 = New System.Windows.Forms.TextBox()
        Me.CB중도 = New System.Windows.Forms.TextBox()
        Me.CB하도 = New System.Windows.Forms.TextBox()
        Me.CB_AutoDisp = New System.Windows.Forms.CheckBox()
        Me.BT_ERP = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB주문변경사항 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ERP_영업TAB = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GRID_출고 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GRID_매출 = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GRID_수금 = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GRID_수금_ALL = New System.Windows.Forms.DataGridView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.UploadPannel2 = New System.Windows.Forms.Panel()
        Me.UploadPannel1 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.검수결과 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.고객요청사항 = New System.Windows.Forms.TextBox()
        Me.TB_성적서발송 = New System.Windows.Forms.CheckBox()
        Me.검사완료 = New System.Windows.Forms.CheckBox()
        Me.사진발송 = New System.Windows.Forms.CheckBox()
        Me.공정사진저장 = New System.Windows.Forms.CheckBox()
        Me.완성사진저장 = New System.Windows.Forms.CheckBox()
        Me.완성사진요청 = New System.Windows.Forms.CheckBox()
        Me.TB검사일 = New System.Windows.Forms.TextBox()
        Me.공정사진요청 = New System.Windows.Forms.CheckBox()
        Me.TB검사이메일 = New System.Windows.Forms.TextBox()
        Me.TB검사연락처 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TB검사업체 = New System.Windows.Forms.TextBox()
        Me.TB검사담당자 = New System.Windows.Forms.TextBox()
        Me.CB입회검사유무 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CBITP = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.기성서류관리 = New System.Windows.Forms.Button()
        Me.REVISION = New System.Windows.Forms.TabPage()
        Me.REVISION_ = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me._첨부화일_OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.LABEL_REVISION = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TB사내담당자 = New System.Windows.Forms.Label()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TAB_ORDER.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.MAIN_Group.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.ERP_영업TAB.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.GRID_출고, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.GRID_매출, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.GRID_수금, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.GRID_수금_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.REVISION.SuspendLayout()
        Me.REVISION_.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB특이사항
        '
        Me.TB특이사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB특이사항.Location = New System.Drawing.Point(11, 24)
        Me.TB특이사항.Multiline = True
        Me.TB특이사항.Name = "TB특이사항"
        Me.TB특이사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB특이사항.Size = New System.Drawing.Size(357, 185)
        Me.TB특이사항.TabIndex = 20
        '
        'TB납품장소
        '
        Me.TB납품장소.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB납품장소.Location = New System.Drawing.Point(299, 60)
        Me.TB납품장소.Name = "TB납품장소"
        Me.TB납품장소.Size = New System.Drawing.Size(253, 21)
        Me.TB납품장소.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(244, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "납품장소"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB요청납기_C
        '
        Me.CB요청납기_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CB요청납기_C.Location = New System.Drawing.Point(299, 128)
        Me.CB요청납기_C.Name = "CB요청납기_C"
        Me.CB요청납기_C.Size = New System.Drawing.Size(121, 21)
        Me.CB요청납기_C.TabIndex = 7
        Me.CB요청납기_C.Tag = "[Date]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "발주일"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB접수일_C
        '
        Me.CB접수일_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CB접수일_C.Location = New System.Drawing.Point(58, 128)
        Me.CB접수일_C.Name = "CB접수일_C"
        Me.CB접수일_C.Size = New System.Drawing.Size(182, 21)
        Me.CB접수일_C.TabIndex = 6
        Me.CB접수일_C.Tag = "[Date]"
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1263, 175)
        Me.DataGridView.TabIndex = 81
        '
        'BT견적서열기
        '
        Me.BT견적서열기.ForeColor = System.Drawing.Color.Blue
        Me.BT견적서열기.Location = New System.Drawing.Point(1107, 14)
        Me.BT견적서열기.Name = "BT견적서열기"
        Me.BT견적서열기.Size = New System.Drawing.Size(92, 41)
        Me.BT견적서열기.TabIndex = 0
        Me.BT견적서열기.TabStop = False
        Me.BT견적서열기.Text = "문서열기"
        Me.BT견적서열기.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.LABEL_REVISION)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TAB_ORDER)
        Me.SplitContainer1.Size = New System.Drawing.Size(1263, 701)
        Me.SplitContainer1.SplitterDistance = 240
        Me.SplitContainer1.TabIndex = 2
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
        Me.SplitContainer2.Size = New System.Drawing.Size(1263, 240)
        Me.SplitContainer2.SplitterDistance = 61
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.BT견적서열기)
        Me.GroupBox1.Controls.Add(Me.CB고객관리번호)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TB요청종료일)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.TB요청시작일)
        Me.GroupBox1.Controls.Add(Me.Cb고객담당자검색)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Cb담당자검색)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TB작성종료일)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB작성시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TB현장명검색)
        Me.GroupBox1.Controls.Add(Me.TB주문서번호검색)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb발주처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1263, 61)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(1037, 13)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(64, 41)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'CB고객관리번호
        '
        Me.CB고객관리번호.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB고객관리번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB고객관리번호.Location = New System.Drawing.Point(414, 34)
        Me.CB고객관리번호.Name = "CB고객관리번호"
        Me.CB고객관리번호.Size = New System.Drawing.Size(77, 21)
        Me.CB고객관리번호.TabIndex = 133
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(412, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 16)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "고객발주번호"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB요청종료일
        '
        Me.TB요청종료일.Location = New System.Drawing.Point(964, 34)
        Me.TB요청종료일.Name = "TB요청종료일"
        Me.TB요청종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB요청종료일.TabIndex = 130
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(943, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 12)
        Me.Label24.TabIndex = 132
        Me.Label24.Text = "~"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB요청시작일
        '
        Me.TB요청시작일.Location = New System.Drawing.Point(964, 10)
        Me.TB요청시작일.Name = "TB요청시작일"
        Me.TB요청시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB요청시작일.TabIndex = 129
        '
        'Cb고객담당자검색
        '
        Me.Cb고객담당자검색.FormattingEnabled = True
        Me.Cb고객담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb고객담당자검색.Location = New System.Drawing.Point(576, 34)
        Me.Cb고객담당자검색.Name = "Cb고객담당자검색"
        Me.Cb고객담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb고객담당자검색.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(497, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 16)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "고객담당자"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(576, 10)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(500, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "영업담당자"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(751, 34)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성종료일.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(730, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(751, 10)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성시작일.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(689, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "작성일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장명검색
        '
        Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색.Location = New System.Drawing.Point(71, 34)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(337, 21)
        Me.TB현장명검색.TabIndex = 2
        '
        'TB주문서번호검색
        '
        Me.TB주문서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문서번호검색.Location = New System.Drawing.Point(332, 10)
        Me.TB주문서번호검색.Name = "TB주문서번호검색"
        Me.TB주문서번호검색.Size = New System.Drawing.Size(61, 21)
        Me.TB주문서번호검색.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(264, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "주문번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(71, 10)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색.TabIndex = 0
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(864, 36)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(902, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 16)
        Me.Label25.TabIndex = 131
        Me.Label25.Text = "요청납기"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(820, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 12)
        Me.Label23.TabIndex = 127
        Me.Label23.Text = " 예 : 20071101"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '기술의뢰서_LBL
        '
        Me.기술의뢰서_LBL.AutoSize = True
        Me.기술의뢰서_LBL.BackColor = System.Drawing.Color.Transparent
        Me.기술의뢰서_LBL.ForeColor = System.Drawing.Color.Blue
        Me.기술의뢰서_LBL.Location = New System.Drawing.Point(345, 60)
        Me.기술의뢰서_LBL.Name = "기술의뢰서_LBL"
        Me.기술의뢰서_LBL.Size = New System.Drawing.Size(13, 12)
        Me.기술의뢰서_LBL.TabIndex = 155
        Me.기술의뢰서_LBL.Text = ".."
        Me.기술의뢰서_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '기술의뢰서작성_BTN
        '
        Me.기술의뢰서작성_BTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.기술의뢰서작성_BTN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.기술의뢰서작성_BTN.Location = New System.Drawing.Point(196, 53)
        Me.기술의뢰서작성_BTN.Name = "기술의뢰서작성_BTN"
        Me.기술의뢰서작성_BTN.Size = New System.Drawing.Size(143, 26)
        Me.기술의뢰서작성_BTN.TabIndex = 154
        Me.기술의뢰서작성_BTN.TabStop = False
        Me.기술의뢰서작성_BTN.Text = "기술의뢰서"
        Me.기술의뢰서작성_BTN.UseVisualStyleBackColor = False
        '
        'TAB_ORDER
        '
        Me.TAB_ORDER.Controls.Add(Me.TabPage5)
        Me.TAB_ORDER.Controls.Add(Me.TabPage6)
        Me.TAB_ORDER.Controls.Add(Me.TabPage7)
        Me.TAB_ORDER.Controls.Add(Me.TabPage8)
        Me.TAB_ORDER.Controls.Add(Me.TabPage9)
        Me.TAB_ORDER.Controls.Add(Me.REVISION)
        Me.TAB_ORDER.Controls.Add(Me.TabPage11)
        Me.TAB_ORDER.Controls.Add(Me.TabPage12)
        Me.TAB_ORDER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAB_ORDER.Location = New System.Drawing.Point(0, 0)
        Me.TAB_ORDER.Name = "TAB_ORDER"
        Me.TAB_ORDER.SelectedIndex = 0
        Me.TAB_ORDER.Size = New System.Drawing.Size(1263, 457)
        Me.TAB_ORDER.TabIndex = 19
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.SplitContainer3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "주문서기본자료"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.MAIN_Group)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewList)
        Me.SplitContainer3.Size = New System.Drawing.Size(1249, 426)
        Me.SplitContainer3.SplitterDistance = 222
        Me.SplitContainer3.TabIndex = 187
        '
        'MAIN_Group
        '
        Me.MAIN_Group.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MAIN_Group.Controls.Add(Me.TB사내담당자)
        Me.MAIN_Group.Controls.Add(Me.Label26)
        Me.MAIN_Group.Controls.Add(Me.TB결재조건1)
        Me.MAIN_Group.Controls.Add(Me.PictureBox1)
        Me.MAIN_Group.Controls.Add(Me.Label51)
        Me.MAIN_Group.Controls.Add(Me.Label52)
        Me.MAIN_Group.Controls.Add(Me.TB증권)
        Me.MAIN_Group.Controls.Add(Me.TB결재조건)
        Me.MAIN_Group.Controls.Add(Me.Label17)
        Me.MAIN_Group.Controls.Add(Me.TB납품장소)
        Me.MAIN_Group.Controls.Add(Me.Label7)
        Me.MAIN_Group.Controls.Add(Me.CB운송)
        Me.MAIN_Group.Controls.Add(Me.예상금액)
        Me.MAIN_Group.Controls.Add(Me.TB주문취소)
        Me.MAIN_Group.Controls.Add(Me.TB주문서번호)
        Me.MAIN_Group.Controls.Add(Me.CB포장방법)
        Me.MAIN_Group.Controls.Add(Me.TB부가세)
        Me.MAIN_Group.Controls.Add(Me.주문서_합계)
        Me.MAIN_Group.Controls.Add(Me.TB발주처)
        Me.MAIN_Group.Controls.Add(Me.CB작성자)
        Me.MAIN_Group.Controls.Add(Me.CB접수일_C)
        Me.MAIN_Group.Controls.Add(Me.TB출하일)
        Me.MAIN_Group.Controls.Add(Me.Label22)
        Me.MAIN_Group.Controls.Add(Me.CB요청납기_C)
        Me.MAIN_Group.Controls.Add(Me.Label16)
        Me.MAIN_Group.Controls.Add(Me.TB고객관리번호)
        Me.MAIN_Group.Controls.Add(Me.TB현장명)
        Me.MAIN_Group.Controls.Add(Me.Label9)
        Me.MAIN_Group.Controls.Add(Me.Label10)
        Me.MAIN_Group.Controls.Add(Me.Label5)
        Me.MAIN_Group.Controls.Add(Me.Label6)
        Me.MAIN_Group.Controls.Add(Me.Label14)
        Me.MAIN_Group.Controls.Add(Me.Label8)
        Me.MAIN_Group.Controls.Add(Me.Label29)
        Me.MAIN_Group.Controls.Add(Me.GroupBox6)
        Me.MAIN_Group.Controls.Add(Me.GroupBox3)
        Me.MAIN_Group.Controls.Add(Me.Label41)
        Me.MAIN_Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MAIN_Group.Enabled = False
        Me.MAIN_Group.Location = New System.Drawing.Point(0, 0)
        Me.MAIN_Group.Name = "MAIN_Group"
        Me.MAIN_Group.Size = New System.Drawing.Size(1249, 222)
        Me.MAIN_Group.TabIndex = 182
        Me.MAIN_Group.TabStop = False
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(856, 197)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(219, 19)
        Me.Label26.TabIndex = 102
        Me.Label26.Text = "첫줄 더블클릭=>계산서일자 전체적용"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB결재조건1
        '
        Me.TB결재조건1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB결재조건1.Location = New System.Drawing.Point(491, 38)
        Me.TB결재조건1.Name = "TB결재조건1"
        Me.TB결재조건1.Size = New System.Drawing.Size(209, 21)
        Me.TB결재조건1.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.TB결재조건1, "해당항목입력후 나머지 삭제")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(706, 149)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(537, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(244, 85)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 12)
        Me.Label51.TabIndex = 174
        Me.Label51.Text = "출하방법"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(244, 113)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 12)
        Me.Label52.TabIndex = 186
        Me.Label52.Text = "포장방법"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB증권
        '
        Me.TB증권.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB증권.Location = New System.Drawing.Point(558, 79)
        Me.TB증권.Multiline = True
        Me.TB증권.Name = "TB증권"
        Me.TB증권.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB증권.Size = New System.Drawing.Size(142, 64)
        Me.TB증권.TabIndex = 167
        Me.TB증권.Text = "계약(%)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선급(%)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하자(%)납품후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하자(%)시운전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지정일자 0 개월"
        Me.ToolTip1.SetToolTip(Me.TB증권, "해당항목입력후 나머지 삭제")
        '
        'TB결재조건
        '
        Me.TB결재조건.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB결재조건.Location = New System.Drawing.Point(299, 38)
        Me.TB결재조건.Name = "TB결재조건"
        Me.TB결재조건.Size = New System.Drawing.Size(186, 21)
        Me.TB결재조건.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(244, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "결재조건"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB운송
        '
        Me.CB운송.FormattingEnabled = True
        Me.CB운송.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB운송.Items.AddRange(New Object() {"상차(현불)", "상차(착불)", "지정장소", "설치", "택배(현불)", "택배(착불)"})
        Me.CB운송.Location = New System.Drawing.Point(299, 85)
        Me.CB운송.Name = "CB운송"
        Me.CB운송.Size = New System.Drawing.Size(121, 20)
        Me.CB운송.TabIndex = 173
        '
        '예상금액
        '
        Me.예상금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.예상금액.Location = New System.Drawing.Point(429, 103)
        Me.예상금액.Name = "예상금액"
        Me.예상금액.Size = New System.Drawing.Size(123, 21)
        Me.예상금액.TabIndex = 115
        Me.예상금액.TabStop = False
        Me.ToolTip1.SetToolTip(Me.예상금액, "소숫점은 없습니다.")
        '
        'TB주문취소
        '
        Me.TB주문취소.AutoSize = True
        Me.TB주문취소.Location = New System.Drawing.Point(148, 16)
        Me.TB주문취소.Name = "TB주문취소"
        Me.TB주문취소.Size = New System.Drawing.Size(72, 16)
        Me.TB주문취소.TabIndex = 0
        Me.TB주문취소.Text = "주문취소"
        Me.TB주문취소.UseVisualStyleBackColor = True
        '
        'TB주문서번호
        '
        Me.TB주문서번호.Enabled = False
        Me.TB주문서번호.Location = New System.Drawing.Point(58, 14)
        Me.TB주문서번호.Name = "TB주문서번호"
        Me.TB주문서번호.Size = New System.Drawing.Size(84, 21)
        Me.TB주문서번호.TabIndex = 2
        '
        'CB포장방법
        '
        Me.CB포장방법.BackColor = System.Drawing.Color.White
        Me.CB포장방법.FormattingEnabled = True
        Me.CB포장방법.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB포장방법.Items.AddRange(New Object() {"표준(랩)", "SKID", "수출(반폐)", "수출(밀폐)"})
        Me.CB포장방법.Location = New System.Drawing.Point(299, 106)
        Me.CB포장방법.Name = "CB포장방법"
        Me.CB포장방법.Size = New System.Drawing.Size(121, 20)
        Me.CB포장방법.TabIndex = 174
        '
        'TB부가세
        '
        Me.TB부가세.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB부가세.FormattingEnabled = True
        Me.TB부가세.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB부가세.Items.AddRange(New Object() {"VAT별도", "VAT포함", "영세율", "직수출"})
        Me.TB부가세.Location = New System.Drawing.Point(246, 12)
        Me.TB부가세.Name = "TB부가세"
        Me.TB부가세.Size = New System.Drawing.Size(108, 20)
        Me.TB부가세.TabIndex = 155
        '
        '주문서_합계
        '
        Me.주문서_합계.AutoSize = True
        Me.주문서_합계.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.주문서_합계.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.주문서_합계.ForeColor = System.Drawing.Color.Blue
        Me.주문서_합계.Location = New System.Drawing.Point(360, 14)
        Me.주문서_합계.Name = "주문서_합계"
        Me.주문서_합계.Size = New System.Drawing.Size(76, 16)
        Me.주문서_합계.TabIndex = 98
        Me.주문서_합계.Text = "합계금액"
        Me.주문서_합계.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB발주처
        '
        Me.TB발주처.FormattingEnabled = True
        Me.TB발주처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB발주처.Location = New System.Drawing.Point(58, 38)
        Me.TB발주처.Name = "TB발주처"
        Me.TB발주처.Size = New System.Drawing.Size(182, 20)
        Me.TB발주처.TabIndex = 0
        '
        'CB작성자
        '
        Me.CB작성자.FormattingEnabled = True
        Me.CB작성자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB작성자.Location = New System.Drawing.Point(58, 107)
        Me.CB작성자.Name = "CB작성자"
        Me.CB작성자.Size = New System.Drawing.Size(182, 20)
        Me.CB작성자.TabIndex = 5
        '
        'TB출하일
        '
        Me.TB출하일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB출하일.Enabled = False
        Me.TB출하일.Location = New System.Drawing.Point(474, 126)
        Me.TB출하일.Name = "TB출하일"
        Me.TB출하일.Size = New System.Drawing.Size(78, 21)
        Me.TB출하일.TabIndex = 19
        Me.TB출하일.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(427, 132)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 101
        Me.Label22.Text = "출하일"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(244, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "요청납기"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB고객관리번호
        '
        Me.TB고객관리번호.Location = New System.Drawing.Point(58, 85)
        Me.TB고객관리번호.Name = "TB고객관리번호"
        Me.TB고객관리번호.Size = New System.Drawing.Size(182, 21)
        Me.TB고객관리번호.TabIndex = 16
        '
        'TB현장명
        '
        Me.TB현장명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명.Location = New System.Drawing.Point(58, 60)
        Me.TB현장명.Name = "TB현장명"
        Me.TB현장명.Size = New System.Drawing.Size(182, 21)
        Me.TB현장명.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "주문번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "발주처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "작성자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "발주번호"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(429, 85)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(123, 39)
        Me.Label29.TabIndex = 116
        Me.Label29.Text = "예상금액"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.모터사급)
        Me.GroupBox6.Controls.Add(Me.TB모터대리점TEL)
        Me.GroupBox6.Controls.Add(Me.TB모터대리점)
        Me.GroupBox6.Controls.Add(Me.CB방진업체)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.CB커버색상)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.TB용도)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.CB팬색상)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.TB모터구매)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.TB사급모터)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 151)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(699, 65)
        Me.GroupBox6.TabIndex = 186
        Me.GroupBox6.TabStop = False
        '
        '모터사급
        '
        Me.모터사급.AutoSize = True
        Me.모터사급.Location = New System.Drawing.Point(139, 34)
        Me.모터사급.Name = "모터사급"
        Me.모터사급.Size = New System.Drawing.Size(48, 16)
        Me.모터사급.TabIndex = 199
        Me.모터사급.Text = "사급"
        Me.ToolTip1.SetToolTip(Me.모터사급, "체크시 화일을 업로드하며 반드시 압축화일(*.ZIP)입니다.")
        Me.모터사급.UseVisualStyleBackColor = True
        '
        'TB모터대리점TEL
        '
        Me.TB모터대리점TEL.Location = New System.Drawing.Point(467, 34)
        Me.TB모터대리점TEL.Name = "TB모터대리점TEL"
        Me.TB모터대리점TEL.Size = New System.Drawing.Size(133, 21)
        Me.TB모터대리점TEL.TabIndex = 184
        '
        'TB모터대리점
        '
        Me.TB모터대리점.Location = New System.Drawing.Point(323, 34)
        Me.TB모터대리점.Name = "TB모터대리점"
        Me.TB모터대리점.Size = New System.Drawing.Size(98, 21)
        Me.TB모터대리점.TabIndex = 182
        '
        'CB방진업체
        '
        Me.CB방진업체.BackColor = System.Drawing.Color.White
        Me.CB방진업체.FormattingEnabled = True
        Me.CB방진업체.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB방진업체.Items.AddRange(New Object() {"표준", "지정:", "없음"})
        Me.CB방진업체.Location = New System.Drawing.Point(606, 35)
        Me.CB방진업체.Name = "CB방진업체"
        Me.CB방진업체.Size = New System.Drawing.Size(87, 20)
        Me.CB방진업체.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.CB방진업체, "인수담당이 없는경우는 입력하지마세요")
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(276, 38)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 12)
        Me.Label49.TabIndex = 183
        Me.Label49.Text = "대리점"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(604, 14)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 179
        Me.Label43.Text = "방진업체"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB커버색상
        '
        Me.CB커버색상.BackColor = System.Drawing.Color.White
        Me.CB커버색상.FormattingEnabled = True
        Me.CB커버색상.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB커버색상.Items.AddRange(New Object() {"표준"})
        Me.CB커버색상.Location = New System.Drawing.Point(467, 11)
        Me.CB커버색상.Name = "CB커버색상"
        Me.CB커버색상.Size = New System.Drawing.Size(99, 20)
        Me.CB커버색상.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.CB커버색상, "인수담당이 없는경우는 입력하지마세요")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(425, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 12)
        Me.Label42.TabIndex = 177
        Me.Label42.Text = "커버색"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB용도
        '
        Me.TB용도.BackColor = System.Drawing.Color.White
        Me.TB용도.FormattingEnabled = True
        Me.TB용도.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB용도.Items.AddRange(New Object() {"공조", "건설", "산업"})
        Me.TB용도.Location = New System.Drawing.Point(54, 10)
        Me.TB용도.Name = "TB용도"
        Me.TB용도.Size = New System.Drawing.Size(134, 20)
        Me.TB용도.TabIndex = 181
        Me.ToolTip1.SetToolTip(Me.TB용도, "인수담당이 없는경우는 입력하지마세요")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "용도"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB팬색상
        '
        Me.CB팬색상.BackColor = System.Drawing.Color.White
        Me.CB팬색상.FormattingEnabled = True
        Me.CB팬색상.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB팬색상.Items.AddRange(New Object() {"표준"})
        Me.CB팬색상.Location = New System.Drawing.Point(323, 10)
        Me.CB팬색상.Name = "CB팬색상"
        Me.CB팬색상.Size = New System.Drawing.Size(98, 20)
        Me.CB팬색상.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.CB팬색상, "인수담당이 없는경우는 입력하지마세요")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(276, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 175
        Me.Label40.Text = "팬색상"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB모터구매
        '
        Me.TB모터구매.Location = New System.Drawing.Point(54, 32)
        Me.TB모터구매.Name = "TB모터구매"
        Me.TB모터구매.Size = New System.Drawing.Size(83, 21)
        Me.TB모터구매.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "모터"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB사급모터
        '
        Me.TB사급모터.Location = New System.Drawing.Point(196, 32)
        Me.TB사급모터.Name = "TB사급모터"
        Me.TB사급모터.Size = New System.Drawing.Size(73, 21)
        Me.TB사급모터.TabIndex = 18
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(433, 38)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(28, 12)
        Me.Label50.TabIndex = 185
        Me.Label50.Text = "TEL"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(194, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "입고일"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.BT_REVISON)
        Me.GroupBox3.Controls.Add(Me.TB메일_1)
        Me.GroupBox3.Controls.Add(Me.TBTEL_1)
        Me.GroupBox3.Controls.Add(Me.TB메일)
        Me.GroupBox3.Controls.Add(Me.TBHP)
        Me.GroupBox3.Controls.Add(Me.TBFAX)
        Me.GroupBox3.Controls.Add(Me.TBTEL)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.TB직급)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TB고객담당자)
        Me.GroupBox3.Controls.Add(Me.TB고객부서)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.TB계산서담당자)
        Me.GroupBox3.Controls.Add(Me.TB인수자)
        Me.GroupBox3.Controls.Add(Me.TBTEL1)
        Me.GroupBox3.Controls.Add(Me.TBHP_1)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TB직급_1)
        Me.GroupBox3.Controls.Add(Me.TB고객부서_1)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.TBFAX_1)
        Me.GroupBox3.Location = New System.Drawing.Point(706, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(535, 140)
        Me.GroupBox3.TabIndex = 183
        Me.GroupBox3.TabStop = False
        '
        'BT_REVISON
        '
        Me.BT_REVISON.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_REVISON.ForeColor = System.Drawing.Color.Blue
        Me.BT_REVISON.Location = New System.Drawing.Point(381, 118)
        Me.BT_REVISON.Name = "BT_REVISON"
        Me.BT_REVISON.Size = New System.Drawing.Size(154, 23)
        Me.BT_REVISON.TabIndex = 136
        Me.BT_REVISON.TabStop = False
        Me.BT_REVISON.Text = "REVISON_BACKUP"
        Me.BT_REVISON.UseVisualStyleBackColor = False
        '
        'TB메일_1
        '
        Me.TB메일_1.AutoSize = True
        Me.TB메일_1.BackColor = System.Drawing.Color.Transparent
        Me.TB메일_1.ForeColor = System.Drawing.Color.Blue
        Me.TB메일_1.Location = New System.Drawing.Point(200, 99)
        Me.TB메일_1.Name = "TB메일_1"
        Me.TB메일_1.Size = New System.Drawing.Size(29, 12)
        Me.TB메일_1.TabIndex = 164
        Me.TB메일_1.Text = "메일"
        Me.TB메일_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBTEL_1
        '
        Me.TBTEL_1.AutoSize = True
        Me.TBTEL_1.BackColor = System.Drawing.Color.Transparent
        Me.TBTEL_1.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL_1.Location = New System.Drawing.Point(200, 57)
        Me.TBTEL_1.Name = "TBTEL_1"
        Me.TBTEL_1.Size = New System.Drawing.Size(77, 12)
        Me.TBTEL_1.TabIndex = 162
        Me.TBTEL_1.Text = "고객전화번호"
        Me.TBTEL_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB메일
        '
        Me.TB메일.AutoSize = True
        Me.TB메일.BackColor = System.Drawing.Color.Transparent
        Me.TB메일.ForeColor = System.Drawing.Color.Blue
        Me.TB메일.Location = New System.Drawing.Point(25, 123)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(29, 12)
        Me.TB메일.TabIndex = 114
        Me.TB메일.Text = "메일"
        Me.TB메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBHP
        '
        Me.TBHP.AutoSize = True
        Me.TBHP.BackColor = System.Drawing.Color.Transparent
        Me.TBHP.ForeColor = System.Drawing.Color.Blue
        Me.TBHP.Location = New System.Drawing.Point(25, 100)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(21, 12)
        Me.TBHP.TabIndex = 113
        Me.TBHP.Text = "HP"
        Me.TBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBFAX
        '
        Me.TBFAX.BackColor = System.Drawing.Color.Transparent
        Me.TBFAX.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX.Location = New System.Drawing.Point(25, 78)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(163, 14)
        Me.TBFAX.TabIndex = 111
        Me.TBFAX.Text = "FAX번호"
        Me.TBFAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBTEL
        '
        Me.TBTEL.AutoSize = True
        Me.TBTEL.BackColor = System.Drawing.Color.Transparent
        Me.TBTEL.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL.Location = New System.Drawing.Point(25, 60)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(77, 12)
        Me.TBTEL.TabIndex = 112
        Me.TBTEL.Text = "고객전화번호"
        Me.TBTEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(4, 79)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 12)
        Me.Label31.TabIndex = 166
        Me.Label31.Text = "F:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB직급
        '
        Me.TB직급.AutoSize = True
        Me.TB직급.BackColor = System.Drawing.Color.Transparent
        Me.TB직급.ForeColor = System.Drawing.Color.Blue
        Me.TB직급.Location = New System.Drawing.Point(132, 14)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(29, 12)
        Me.TB직급.TabIndex = 109
        Me.TB직급.Text = "직급"
        Me.TB직급.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "발주"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB고객담당자
        '
        Me.TB고객담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB고객담당자.FormattingEnabled = True
        Me.TB고객담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB고객담당자.Location = New System.Drawing.Point(53, 10)
        Me.TB고객담당자.Name = "TB고객담당자"
        Me.TB고객담당자.Size = New System.Drawing.Size(73, 20)
        Me.TB고객담당자.TabIndex = 8
        '
        'TB고객부서
        '
        Me.TB고객부서.AutoSize = True
        Me.TB고객부서.BackColor = System.Drawing.Color.Transparent
        Me.TB고객부서.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서.Location = New System.Drawing.Point(17, 37)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(53, 12)
        Me.TB고객부서.TabIndex = 110
        Me.TB고객부서.Text = "고객부서"
        Me.TB고객부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label27.Location = New System.Drawing.Point(404, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 12)
        Me.Label27.TabIndex = 104
        Me.Label27.Text = "인수"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB계산서담당자
        '
        Me.TB계산서담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB계산서담당자.FormattingEnabled = True
        Me.TB계산서담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB계산서담당자.Location = New System.Drawing.Point(248, 10)
        Me.TB계산서담당자.Name = "TB계산서담당자"
        Me.TB계산서담당자.Size = New System.Drawing.Size(73, 20)
        Me.TB계산서담당자.TabIndex = 156
        '
        'TB인수자
        '
        Me.TB인수자.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB인수자.FormattingEnabled = True
        Me.TB인수자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB인수자.Location = New System.Drawing.Point(441, 10)
        Me.TB인수자.Name = "TB인수자"
        Me.TB인수자.Size = New System.Drawing.Size(88, 20)
        Me.TB인수자.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.TB인수자, "인수담당이 없는경우는 입력하지마세요")
        '
        'TBTEL1
        '
        Me.TBTEL1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TBTEL1.Location = New System.Drawing.Point(406, 33)
        Me.TBTEL1.Name = "TBTEL1"
        Me.TBTEL1.Size = New System.Drawing.Size(123, 21)
        Me.TBTEL1.TabIndex = 107
        Me.TBTEL1.Text = "인수담당전화번호"
        '
        'TBHP_1
        '
        Me.TBHP_1.AutoSize = True
        Me.TBHP_1.BackColor = System.Drawing.Color.Transparent
        Me.TBHP_1.ForeColor = System.Drawing.Color.Blue
        Me.TBHP_1.Location = New System.Drawing.Point(327, 79)
        Me.TBHP_1.Name = "TBHP_1"
        Me.TBHP_1.Size = New System.Drawing.Size(21, 12)
        Me.TBHP_1.TabIndex = 163
        Me.TBHP_1.Text = "HP"
        Me.TBHP_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label32.Location = New System.Drawing.Point(200, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 12)
        Me.Label32.TabIndex = 157
        Me.Label32.Text = "계산서"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB직급_1
        '
        Me.TB직급_1.AutoSize = True
        Me.TB직급_1.BackColor = System.Drawing.Color.Transparent
        Me.TB직급_1.ForeColor = System.Drawing.Color.Blue
        Me.TB직급_1.Location = New System.Drawing.Point(327, 14)
        Me.TB직급_1.Name = "TB직급_1"
        Me.TB직급_1.Size = New System.Drawing.Size(29, 12)
        Me.TB직급_1.TabIndex = 159
        Me.TB직급_1.Text = "직급"
        Me.TB직급_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB고객부서_1
        '
        Me.TB고객부서_1.AutoSize = True
        Me.TB고객부서_1.BackColor = System.Drawing.Color.Transparent
        Me.TB고객부서_1.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서_1.Location = New System.Drawing.Point(200, 37)
        Me.TB고객부서_1.Name = "TB고객부서_1"
        Me.TB고객부서_1.Size = New System.Drawing.Size(53, 12)
        Me.TB고객부서_1.TabIndex = 160
        Me.TB고객부서_1.Text = "고객부서"
        Me.TB고객부서_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(4, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 165
        Me.Label28.Text = "T:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBFAX_1
        '
        Me.TBFAX_1.AutoSize = True
        Me.TBFAX_1.BackColor = System.Drawing.Color.Transparent
        Me.TBFAX_1.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX_1.Location = New System.Drawing.Point(200, 79)
        Me.TBFAX_1.Name = "TBFAX_1"
        Me.TBFAX_1.Size = New System.Drawing.Size(52, 12)
        Me.TBFAX_1.TabIndex = 161
        Me.TBFAX_1.Text = "FAX번호"
        Me.TBFAX_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(556, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 168
        Me.Label41.Text = "매출증권"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToResizeColumns = False
        Me.DataGridViewList.AllowUserToResizeRows = False
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(1249, 200)
        Me.DataGridViewList.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.DataGridViewList, "제품칸에서 더블클릭하시면 제품코드입력창이 나옵니다.")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.SplitContainer5)
        Me.TabPage6.ForeColor = System.Drawing.Color.Blue
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "특이사항, 주문변경사항, ERP 자료"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.CB상도)
        Me.SplitContainer5.Panel1.Controls.Add(Me.CB중도)
        Me.SplitContainer5.Panel1.Controls.Add(Me.CB하도)
        Me.SplitContainer5.Panel1.Controls.Add(Me.CB_AutoDisp)
        Me.SplitContainer5.Panel1.Controls.Add(Me.BT_ERP)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label35)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label33)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label34)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1249, 426)
        Me.SplitContainer5.SplitterDistance = 40
        Me.SplitContainer5.TabIndex = 20
        '
        'CB상도
        '
        Me.CB상도.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB상도.Location = New System.Drawing.Point(555, 6)
        Me.CB상도.Multiline = True
        Me.CB상도.Name = "CB상도"
        Me.CB상도.Size = New System.Drawing.Size(182, 31)
        Me.CB상도.TabIndex = 195
        '
        'CB중도
        '
        Me.CB중도.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB중도.Location = New System.Drawing.Point(316, 6)
        Me.CB중도.Multiline = True
        Me.CB중도.Name = "CB중도"
        Me.CB중도.Size = New System.Drawing.Size(182, 31)
        Me.CB중도.TabIndex = 194
        '
        'CB하도
        '
        Me.CB하도.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB하도.Location = New System.Drawing.Point(57, 6)
        Me.CB하도.Multiline = True
        Me.CB하도.Name = "CB하도"
        Me.CB하도.Size = New System.Drawing.Size(182, 31)
        Me.CB하도.TabIndex = 193
        '
        'CB_AutoDisp
        '
        Me.CB_AutoDisp.AutoSize = True
        Me.CB_AutoDisp.Location = New System.Drawing.Point(1008, 14)
        Me.CB_AutoDisp.Name = "CB_AutoDisp"
        Me.CB_AutoDisp.Size = New System.Drawing.Size(204, 16)
        Me.CB_AutoDisp.TabIndex = 127
        Me.CB_AutoDisp.Tag = "1"
        Me.CB_AutoDisp.Text = "주문서검색시 ERP 자료 자동검섹"
        Me.CB_AutoDisp.UseVisualStyleBackColor = True
        '
        'BT_ERP
        '
        Me.BT_ERP.ForeColor = System.Drawing.Color.Blue
        Me.BT_ERP.Location = New System.Drawing.Point(912, 6)
        Me.BT_ERP.Name = "BT_ERP"
        Me.BT_ERP.Size = New System.Drawing.Size(90, 30)
        Me.BT_ERP.TabIndex = 126
        Me.BT_ERP.TabStop = False
        Me.BT_ERP.Text = "ERP 자료검색"
        Me.BT_ERP.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(511, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(29, 12)
        Me.Label35.TabIndex = 191
        Me.Label35.Text = "상도"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(22, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 12)
        Me.Label33.TabIndex = 187
        Me.Label33.Text = "하도"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(278, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 189
        Me.Label34.Text = "중도"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label36)
        Me.SplitContainer6.Panel1.Controls.Add(Me.TB특이사항)
        Me.SplitContainer6.Panel1.Controls.Add(Me.TB주문변경사항)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label37)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label38)
        Me.SplitContainer6.Panel2.Controls.Add(Me.ERP_영업TAB)
        Me.SplitContainer6.Size = New System.Drawing.Size(1249, 382)
        Me.SplitContainer6.SplitterDistance = 371
        Me.SplitContainer6.TabIndex = 125
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(9, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 104
        Me.Label36.Text = "특이사항"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB주문변경사항
        '
        Me.TB주문변경사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문변경사항.Location = New System.Drawing.Point(7, 234)
        Me.TB주문변경사항.Multiline = True
        Me.TB주문변경사항.Name = "TB주문변경사항"
        Me.TB주문변경사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB주문변경사항.Size = New System.Drawing.Size(361, 116)
        Me.TB주문변경사항.TabIndex = 103
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(9, 219)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 105
        Me.Label37.Text = "계약변경"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label38.Location = New System.Drawing.Point(0, 370)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(874, 12)
        Me.Label38.TabIndex = 125
        Me.Label38.Text = "출하현황 및 계산서 내용이 있을때는 우측버튼을 누루시고 출고 및 매출 확인을 선택 하시면 자동으로 입력 합니다."
        '
        'ERP_영업TAB
        '
        Me.ERP_영업TAB.Controls.Add(Me.TabPage1)
        Me.ERP_영업TAB.Controls.Add(Me.TabPage2)
        Me.ERP_영업TAB.Controls.Add(Me.TabPage3)
        Me.ERP_영업TAB.Controls.Add(Me.TabPage4)
        Me.ERP_영업TAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ERP_영업TAB.Location = New System.Drawing.Point(0, 0)
        Me.ERP_영업TAB.Name = "ERP_영업TAB"
        Me.ERP_영업TAB.SelectedIndex = 0
        Me.ERP_영업TAB.Size = New System.Drawing.Size(874, 382)
        Me.ERP_영업TAB.TabIndex = 124
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GRID_출고)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(866, 344)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "출하현황"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GRID_출고
        '
        Me.GRID_출고.AllowUserToAddRows = False
        Me.GRID_출고.AllowUserToDeleteRows = False
        Me.GRID_출고.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_출고.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GRID_출고.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRID_출고.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GRID_출고.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GRID_출고.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GRID_출고.DefaultCellStyle = DataGridViewCellStyle6
        Me.GRID_출고.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_출고.Location = New System.Drawing.Point(3, 3)
        Me.GRID_출고.MultiSelect = False
        Me.GRID_출고.Name = "GRID_출고"
        Me.GRID_출고.ReadOnly = True
        Me.GRID_출고.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GRID_출고.RowHeadersVisible = False
        Me.GRID_출고.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GRID_출고.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_출고.RowTemplate.Height = 23
        Me.GRID_출고.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_출고.Size = New System.Drawing.Size(860, 338)
        Me.GRID_출고.TabIndex = 82
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GRID_매출)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(866, 344)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "계산서"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GRID_매출
        '
        Me.GRID_매출.AllowUserToAddRows = False
        Me.GRID_매출.AllowUserToDeleteRows = False
        Me.GRID_매출.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_매출.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.GRID_매출.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRID_매출.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GRID_매출.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GRID_매출.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GRID_매출.DefaultCellStyle = DataGridViewCellStyle9
        Me.GRID_매출.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_매출.Location = New System.Drawing.Point(3, 3)
        Me.GRID_매출.MultiSelect = False
        Me.GRID_매출.Name = "GRID_매출"
        Me.GRID_매출.ReadOnly = True
        Me.GRID_매출.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GRID_매출.RowHeadersVisible = False
        Me.GRID_매출.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GRID_매출.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_매출.RowTemplate.Height = 23
        Me.GRID_매출.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_매출.Size = New System.Drawing.Size(860, 338)
        Me.GRID_매출.TabIndex = 83
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GRID_수금)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(866, 344)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "주문서 수금"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GRID_수금
        '
        Me.GRID_수금.AllowUserToAddRows = False
        Me.GRID_수금.AllowUserToDeleteRows = False
        Me.GRID_수금.AllowUserToOrderColumns = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_수금.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.GRID_수금.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRID_수금.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GRID_수금.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GRID_수금.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GRID_수금.DefaultCellStyle = DataGridViewCellStyle12
        Me.GRID_수금.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_수금.Location = New System.Drawing.Point(0, 0)
        Me.GRID_수금.MultiSelect = False
        Me.GRID_수금.Name = "GRID_수금"
        Me.GRID_수금.ReadOnly = True
        Me.GRID_수금.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GRID_수금.RowHeadersVisible = False
        Me.GRID_수금.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GRID_수금.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_수금.RowTemplate.Height = 23
        Me.GRID_수금.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_수금.Size = New System.Drawing.Size(866, 344)
        Me.GRID_수금.TabIndex = 84
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GRID_수금_ALL)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(866, 357)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "전체수금내용"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GRID_수금_ALL
        '
        Me.GRID_수금_ALL.AllowUserToAddRows = False
        Me.GRID_수금_ALL.AllowUserToDeleteRows = False
        Me.GRID_수금_ALL.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_수금_ALL.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.GRID_수금_ALL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRID_수금_ALL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GRID_수금_ALL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GRID_수금_ALL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GRID_수금_ALL.DefaultCellStyle = DataGridViewCellStyle15
        Me.GRID_수금_ALL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_수금_ALL.Location = New System.Drawing.Point(0, 0)
        Me.GRID_수금_ALL.MultiSelect = False
        Me.GRID_수금_ALL.Name = "GRID_수금_ALL"
        Me.GRID_수금_ALL.ReadOnly = True
        Me.GRID_수금_ALL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GRID_수금_ALL.RowHeadersVisible = False
        Me.GRID_수금_ALL.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.GRID_수금_ALL.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.GRID_수금_ALL.RowTemplate.Height = 23
        Me.GRID_수금_ALL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_수금_ALL.Size = New System.Drawing.Size(866, 357)
        Me.GRID_수금_ALL.TabIndex = 85
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "품질보증관리"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.UploadPannel2)
        Me.GroupBox4.Controls.Add(Me.UploadPannel1)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.검수결과)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.고객요청사항)
        Me.GroupBox4.Controls.Add(Me.TB_성적서발송)
        Me.GroupBox4.Controls.Add(Me.검사완료)
        Me.GroupBox4.Controls.Add(Me.사진발송)
        Me.GroupBox4.Controls.Add(Me.공정사진저장)
        Me.GroupBox4.Controls.Add(Me.완성사진저장)
        Me.GroupBox4.Controls.Add(Me.완성사진요청)
        Me.GroupBox4.Controls.Add(Me.TB검사일)
        Me.GroupBox4.Controls.Add(Me.공정사진요청)
        Me.GroupBox4.Controls.Add(Me.TB검사이메일)
        Me.GroupBox4.Controls.Add(Me.TB검사연락처)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.TB검사업체)
        Me.GroupBox4.Controls.Add(Me.TB검사담당자)
        Me.GroupBox4.Controls.Add(Me.CB입회검사유무)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.CBITP)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1255, 432)
        Me.GroupBox4.TabIndex = 184
        Me.GroupBox4.TabStop = False
        '
        'UploadPannel2
        '
        Me.UploadPannel2.Location = New System.Drawing.Point(579, 63)
        Me.UploadPannel2.Name = "UploadPannel2"
        Me.UploadPannel2.Size = New System.Drawing.Size(498, 178)
        Me.UploadPannel2.TabIndex = 272
        '
        'UploadPannel1
        '
        Me.UploadPannel1.Location = New System.Drawing.Point(6, 63)
        Me.UploadPannel1.Name = "UploadPannel1"
        Me.UploadPannel1.Size = New System.Drawing.Size(498, 178)
        Me.UploadPannel1.TabIndex = 271
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(577, 244)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 12)
        Me.Label54.TabIndex = 269
        Me.Label54.Text = "검수결과"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '검수결과
        '
        Me.검수결과.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.검수결과.Location = New System.Drawing.Point(579, 265)
        Me.검수결과.Multiline = True
        Me.검수결과.Name = "검수결과"
        Me.검수결과.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.검수결과.Size = New System.Drawing.Size(439, 138)
        Me.검수결과.TabIndex = 268
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 247)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 12)
        Me.Label39.TabIndex = 202
        Me.Label39.Text = "고객요청사항"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '고객요청사항
        '
        Me.고객요청사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.고객요청사항.Location = New System.Drawing.Point(10, 268)
        Me.고객요청사항.Multiline = True
        Me.고객요청사항.Name = "고객요청사항"
        Me.고객요청사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.고객요청사항.Size = New System.Drawing.Size(439, 138)
        Me.고객요청사항.TabIndex = 201
        '
        'TB_성적서발송
        '
        Me.TB_성적서발송.AutoSize = True
        Me.TB_성적서발송.ForeColor = System.Drawing.Color.Red
        Me.TB_성적서발송.Location = New System.Drawing.Point(966, 38)
        Me.TB_성적서발송.Name = "TB_성적서발송"
        Me.TB_성적서발송.Size = New System.Drawing.Size(84, 16)
        Me.TB_성적서발송.TabIndex = 200
        Me.TB_성적서발송.Text = "성적서발송"
        Me.ToolTip1.SetToolTip(Me.TB_성적서발송, "성적서발송여부를 완료시 체크하세요.")
        Me.TB_성적서발송.UseVisualStyleBackColor = True
        '
        '검사완료
        '
        Me.검사완료.AutoSize = True
        Me.검사완료.Location = New System.Drawing.Point(860, 38)
        Me.검사완료.Name = "검사완료"
        Me.검사완료.Size = New System.Drawing.Size(72, 16)
        Me.검사완료.TabIndex = 199
        Me.검사완료.Text = "검사완료"
        Me.ToolTip1.SetToolTip(Me.검사완료, "검사를 완료시 체크하세요.")
        Me.검사완료.UseVisualStyleBackColor = True
        '
        '사진발송
        '
        Me.사진발송.AutoSize = True
        Me.사진발송.Location = New System.Drawing.Point(764, 39)
        Me.사진발송.Name = "사진발송"
        Me.사진발송.Size = New System.Drawing.Size(72, 16)
        Me.사진발송.TabIndex = 198
        Me.사진발송.Text = "사진발송"
        Me.ToolTip1.SetToolTip(Me.사진발송, "체크시 화일을 업로드하며 반드시 압축화일(*.ZIP)입니다.")
        Me.사진발송.UseVisualStyleBackColor = True
        '
        '공정사진저장
        '
        Me.공정사진저장.AutoSize = True
        Me.공정사진저장.Location = New System.Drawing.Point(579, 38)
        Me.공정사진저장.Name = "공정사진저장"
        Me.공정사진저장.Size = New System.Drawing.Size(154, 16)
        Me.공정사진저장.TabIndex = 195
        Me.공정사진저장.Text = "공정사진저장(압축화일)"
        Me.ToolTip1.SetToolTip(Me.공정사진저장, "체크시 화일을 업로드하며 반드시 압축화일(*.ZIP)입니다.")
        Me.공정사진저장.UseVisualStyleBackColor = True
        '
        '완성사진저장
        '
        Me.완성사진저장.AutoSize = True
        Me.완성사진저장.Location = New System.Drawing.Point(579, 13)
        Me.완성사진저장.Name = "완성사진저장"
        Me.완성사진저장.Size = New System.Drawing.Size(154, 16)
        Me.완성사진저장.TabIndex = 196
        Me.완성사진저장.Text = "완성사진저장(압축화일)"
        Me.ToolTip1.SetToolTip(Me.완성사진저장, "체크시 화일을 업로드하며 반드시 압축화일(*.ZIP)입니다.")
        Me.완성사진저장.UseVisualStyleBackColor = True
        '
        '완성사진요청
        '
        Me.완성사진요청.AutoSize = True
        Me.완성사진요청.Location = New System.Drawing.Point(456, 17)
        Me.완성사진요청.Name = "완성사진요청"
        Me.완성사진요청.Size = New System.Drawing.Size(96, 16)
        Me.완성사진요청.TabIndex = 194
        Me.완성사진요청.Text = "완성사진요청"
        Me.완성사진요청.UseVisualStyleBackColor = True
        '
        'TB검사일
        '
        Me.TB검사일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사일.Location = New System.Drawing.Point(867, 11)
        Me.TB검사일.Name = "TB검사일"
        Me.TB검사일.Size = New System.Drawing.Size(94, 21)
        Me.TB검사일.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.TB검사일, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        '공정사진요청
        '
        Me.공정사진요청.AutoSize = True
        Me.공정사진요청.Location = New System.Drawing.Point(456, 41)
        Me.공정사진요청.Name = "공정사진요청"
        Me.공정사진요청.Size = New System.Drawing.Size(96, 16)
        Me.공정사진요청.TabIndex = 193
        Me.공정사진요청.Text = "공정사진요청"
        Me.공정사진요청.UseVisualStyleBackColor = True
        '
        'TB검사이메일
        '
        Me.TB검사이메일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사이메일.Location = New System.Drawing.Point(160, 36)
        Me.TB검사이메일.Name = "TB검사이메일"
        Me.TB검사이메일.Size = New System.Drawing.Size(116, 21)
        Me.TB검사이메일.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.TB검사이메일, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'TB검사연락처
        '
        Me.TB검사연락처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사연락처.Location = New System.Drawing.Point(332, 36)
        Me.TB검사연락처.Name = "TB검사연락처"
        Me.TB검사연락처.Size = New System.Drawing.Size(117, 21)
        Me.TB검사연락처.TabIndex = 177
        Me.ToolTip1.SetToolTip(Me.TB검사연락처, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(282, 17)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 176
        Me.Label46.Text = "담당자"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(110, 17)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 174
        Me.Label45.Text = "업체명"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB검사업체
        '
        Me.TB검사업체.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사업체.Location = New System.Drawing.Point(160, 13)
        Me.TB검사업체.Name = "TB검사업체"
        Me.TB검사업체.Size = New System.Drawing.Size(116, 21)
        Me.TB검사업체.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.TB검사업체, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'TB검사담당자
        '
        Me.TB검사담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사담당자.Location = New System.Drawing.Point(332, 13)
        Me.TB검사담당자.Name = "TB검사담당자"
        Me.TB검사담당자.Size = New System.Drawing.Size(117, 21)
        Me.TB검사담당자.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.TB검사담당자, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'CB입회검사유무
        '
        Me.CB입회검사유무.AutoSize = True
        Me.CB입회검사유무.Location = New System.Drawing.Point(7, 15)
        Me.CB입회검사유무.Name = "CB입회검사유무"
        Me.CB입회검사유무.Size = New System.Drawing.Size(96, 16)
        Me.CB입회검사유무.TabIndex = 171
        Me.CB입회검사유무.Text = "입회검사유무"
        Me.CB입회검사유무.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(110, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 180
        Me.Label48.Text = "이메일"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(282, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 12)
        Me.Label47.TabIndex = 178
        Me.Label47.Text = "연락처"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBITP
        '
        Me.CBITP.AutoSize = True
        Me.CBITP.Location = New System.Drawing.Point(7, 38)
        Me.CBITP.Name = "CBITP"
        Me.CBITP.Size = New System.Drawing.Size(101, 16)
        Me.CBITP.TabIndex = 172
        Me.CBITP.Text = "ITP(고객제공)"
        Me.CBITP.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(762, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(99, 12)
        Me.Label44.TabIndex = 172
        Me.Label44.Text = "검사일(20120901)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.UploadPannel)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "첨부서류"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(3, 3)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(557, 389)
        Me.UploadPannel.TabIndex = 254
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.기성서류관리)
        Me.TabPage9.Location = New System.Drawing.Point(4, 21)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "기성서류관리"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        '기성서류관리
        '
        Me.기성서류관리.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.기성서류관리.ForeColor = System.Drawing.Color.Blue
        Me.기성서류관리.Location = New System.Drawing.Point(3, 3)
        Me.기성서류관리.Name = "기성서류관리"
        Me.기성서류관리.Size = New System.Drawing.Size(104, 26)
        Me.기성서류관리.TabIndex = 135
        Me.기성서류관리.TabStop = False
        Me.기성서류관리.Text = "기성서류관리"
        Me.기성서류관리.UseVisualStyleBackColor = False
        '
        'REVISION
        '
        Me.REVISION.Controls.Add(Me.REVISION_)
        Me.REVISION.Location = New System.Drawing.Point(4, 21)
        Me.REVISION.Name = "REVISION"
        Me.REVISION.Size = New System.Drawing.Size(1255, 432)
        Me.REVISION.TabIndex = 5
        Me.REVISION.Text = "REVISION"
        Me.REVISION.UseVisualStyleBackColor = True
        '
        'REVISION_
        '
        Me.REVISION_.Controls.Add(Me.TabPage10)
        Me.REVISION_.Dock = System.Windows.Forms.DockStyle.Fill
        Me.REVISION_.Location = New System.Drawing.Point(0, 0)
        Me.REVISION_.Name = "REVISION_"
        Me.REVISION_.SelectedIndex = 0
        Me.REVISION_.Size = New System.Drawing.Size(1255, 432)
        Me.REVISION_.TabIndex = 0
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 21)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(1247, 407)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "REVISION0"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        '_첨부화일_OpenFileDialog
        '
        Me._첨부화일_OpenFileDialog.FileName = "_첨부화일"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.기술의뢰서_LBL)
        Me.TabPage11.Controls.Add(Me.기술의뢰서작성_BTN)
        Me.TabPage11.Location = New System.Drawing.Point(4, 21)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage11.TabIndex = 6
        Me.TabPage11.Text = "기술의뢰서"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'LABEL_REVISION
        '
        Me.LABEL_REVISION.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LABEL_REVISION.AutoSize = True
        Me.LABEL_REVISION.Location = New System.Drawing.Point(984, 3)
        Me.LABEL_REVISION.Name = "LABEL_REVISION"
        Me.LABEL_REVISION.Size = New System.Drawing.Size(61, 12)
        Me.LABEL_REVISION.TabIndex = 137
        Me.LABEL_REVISION.Text = "REVISION"
        Me.LABEL_REVISION.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage12
        '
        Me.TabPage12.Location = New System.Drawing.Point(4, 21)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(1255, 432)
        Me.TabPage12.TabIndex = 7
        Me.TabPage12.Text = "AS"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TB사내담당자
        '
        Me.TB사내담당자.Location = New System.Drawing.Point(563, 16)
        Me.TB사내담당자.Name = "TB사내담당자"
        Me.TB사내담당자.Size = New System.Drawing.Size(137, 14)
        Me.TB사내담당자.TabIndex = 187
        Me.TB사내담당자.Text = ".."
        Me.TB사내담당자.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_SA_주문서_종합검색
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1263, 701)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_주문서_종합검색"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "주문서_종합검색"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TAB_ORDER.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.MAIN_Group.ResumeLayout(False)
        Me.MAIN_Group.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.ERP_영업TAB.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.GRID_출고, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.GRID_매출, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.GRID_수금, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.GRID_수금_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.REVISION.ResumeLayout(False)
        Me.REVISION_.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
