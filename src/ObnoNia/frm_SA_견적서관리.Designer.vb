Namespace ObnoNia
Partial Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BT_FOLDER = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB견적종료일 = New System.Windows.Forms.TextBox()
        Me.TB견적시작일 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Cb고객담당자검색 = New System.Windows.Forms.ComboBox()
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox()
        Me.TB현장명검색 = New System.Windows.Forms.TextBox()
        Me.TB견적서번호검색 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BT엑셀로 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.CB중요견적검색 = New System.Windows.Forms.CheckBox()
        Me.TB발주예정일_C = New System.Windows.Forms.MonthCalendar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BT_FTP_SAVE = New System.Windows.Forms.Button()
        Me.기술의뢰서작성_BTN = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.BTN_자동생성_견적서 = New System.Windows.Forms.Button()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.화면정리 = New System.Windows.Forms.Button()
        Me.견적금액가져오기 = New System.Windows.Forms.Button()
        Me.DB등록 = New System.Windows.Forms.Button()
        Me.BT견적서열기 = New System.Windows.Forms.Button()
        Me.BT수정등록 = New System.Windows.Forms.Button()
        Me.복사생성 = New System.Windows.Forms.Button()
        Me.모터사양 = New System.Windows.Forms.Label()
        Me.견적상담_ = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB대표제품 = New System.Windows.Forms.TextBox()
        Me.TB견적서번호 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Labe자동검색 = New System.Windows.Forms.Label()
        Me.시운전유보금 = New System.Windows.Forms.ComboBox()
        Me.Labe기술의뢰서 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.COST_GROUP = New System.Windows.Forms.ComboBox()
        Me.하자이행 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.하자이행율 = New System.Windows.Forms.ComboBox()
        Me.TB수주예상 = New System.Windows.Forms.ComboBox()
        Me.계약이행 = New System.Windows.Forms.ComboBox()
        Me.결재마감 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.선급이행 = New System.Windows.Forms.ComboBox()
        Me.TB작성자 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.견적비율 = New System.Windows.Forms.TextBox()
        Me.결재방법 = New System.Windows.Forms.ComboBox()
        Me.거래처종류 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TB영업직급 = New System.Windows.Forms.Label()
        Me.결재조건 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.납품방법 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.시운전포함 = New System.Windows.Forms.CheckBox()
        Me.견적적용 = New System.Windows.Forms.ComboBox()
        Me.CBRevision = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TBRevision = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Check발송 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Check완료 = New System.Windows.Forms.CheckBox()
        Me.Cb거래처 = New System.Windows.Forms.ComboBox()
        Me.Check설계 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Check작성 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB중요견적 = New System.Windows.Forms.CheckBox()
        Me.TB현장명 = New System.Windows.Forms.TextBox()
        Me.TBHP = New System.Windows.Forms.Label()
        Me.TB견적일_C = New System.Windows.Forms.MonthCalendar()
        Me.TBFAX = New System.Windows.Forms.Label()
        Me.TBTEL = New System.Windows.Forms.Label()
        Me.CB담당자 = New System.Windows.Forms.ComboBox()
        Me.TB고객부서 = New System.Windows.Forms.Label()
        Me.CB고객담당자 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TB견적금액 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB부가세 = New System.Windows.Forms.CheckBox()
        Me.TB네고금액 = New System.Windows.Forms.TextBox()
        Me.CB수주여부 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB품명 = New System.Windows.Forms.TextBox()
        Me.TB수량 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TB견적화일 = New System.Windows.Forms.Label()
        Me.TB작성일 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB직급 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB메일 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.보호방식3 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.모터메이커3 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.SPECIAL_MOTOR = New System.Windows.Forms.CheckBox()
        Me.보호방식1 = New System.Windows.Forms.ComboBox()
        Me.볼트3 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.모터메이커1 = New System.Windows.Forms.ComboBox()
        Me.볼트1 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.모터구입 = New System.Windows.Forms.ComboBox()
        Me.모터HZ = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TB비고 = New System.Windows.Forms.TextBox()
        Me.TB비고1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CB_MAIN_MOTOR = New System.Windows.Forms.CheckBox()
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
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1303, 627)
        Me.SplitContainer1.SplitterDistance = 227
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB발주예정일_C)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1303, 227)
        Me.SplitContainer2.SplitterDistance = 61
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BT_FOLDER)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TB견적종료일)
        Me.GroupBox1.Controls.Add(Me.TB견적시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Cb고객담당자검색)
        Me.GroupBox1.Controls.Add(Me.Cb담당자검색)
        Me.GroupBox1.Controls.Add(Me.TB현장명검색)
        Me.GroupBox1.Controls.Add(Me.TB견적서번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.CB중요견적검색)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1303, 61)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "견적서검색"
        '
        'BT_FOLDER
        '
        Me.BT_FOLDER.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_FOLDER.Location = New System.Drawing.Point(1106, 16)
        Me.BT_FOLDER.Name = "BT_FOLDER"
        Me.BT_FOLDER.Size = New System.Drawing.Size(100, 41)
        Me.BT_FOLDER.TabIndex = 130
        Me.BT_FOLDER.Text = "견적서폴더열기"
        Me.BT_FOLDER.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(603, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 12)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "견적일자  예 : 20071101"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB견적종료일
        '
        Me.TB견적종료일.Location = New System.Drawing.Point(690, 14)
        Me.TB견적종료일.Name = "TB견적종료일"
        Me.TB견적종료일.Size = New System.Drawing.Size(75, 21)
        Me.TB견적종료일.TabIndex = 7
        '
        'TB견적시작일
        '
        Me.TB견적시작일.Location = New System.Drawing.Point(605, 14)
        Me.TB견적시작일.Name = "TB견적시작일"
        Me.TB견적시작일.Size = New System.Drawing.Size(66, 21)
        Me.TB견적시작일.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(547, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "견적일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb고객담당자검색
        '
        Me.Cb고객담당자검색.FormattingEnabled = True
        Me.Cb고객담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb고객담당자검색.Location = New System.Drawing.Point(454, 39)
        Me.Cb고객담당자검색.Name = "Cb고객담당자검색"
        Me.Cb고객담당자검색.Size = New System.Drawing.Size(93, 20)
        Me.Cb고객담당자검색.TabIndex = 4
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(454, 15)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(93, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'TB현장명검색
        '
        Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색.Location = New System.Drawing.Point(240, 36)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(139, 21)
        Me.TB현장명검색.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TB현장명검색, "현장명입력시 빈칸이나 또는 콤마를 사용하시면 동시에 검색 가능합니다.")
        '
        'TB견적서번호검색
        '
        Me.TB견적서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB견적서번호검색.Location = New System.Drawing.Point(88, 35)
        Me.TB견적서번호검색.Name = "TB견적서번호검색"
        Me.TB견적서번호검색.Size = New System.Drawing.Size(100, 21)
        Me.TB견적서번호검색.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt검색.Location = New System.Drawing.Point(1016, 16)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(88, 41)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(375, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "고객담당자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(378, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "영업담당자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT엑셀로
        '
        Me.BT엑셀로.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(1208, 16)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(95, 41)
        Me.BT엑셀로.TabIndex = 8
        Me.BT엑셀로.Text = "견적서대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "견적서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(88, 12)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(291, 20)
        Me.Cb거래처_검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(179, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(666, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(771, 15)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'CB중요견적검색
        '
        Me.CB중요견적검색.AutoSize = True
        Me.CB중요견적검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB중요견적검색.Location = New System.Drawing.Point(850, 14)
        Me.CB중요견적검색.Name = "CB중요견적검색"
        Me.CB중요견적검색.Size = New System.Drawing.Size(72, 16)
        Me.CB중요견적검색.TabIndex = 129
        Me.CB중요견적검색.Text = "중요견적"
        Me.CB중요견적검색.UseVisualStyleBackColor = False
        '
        'TB발주예정일_C
        '
        Me.TB발주예정일_C.Location = New System.Drawing.Point(1076, 67)
        Me.TB발주예정일_C.Name = "TB발주예정일_C"
        Me.TB발주예정일_C.TabIndex = 2
        Me.TB발주예정일_C.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(1075, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 16)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "발주예정일"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Visible = False
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1303, 162)
        Me.DataGridView.TabIndex = 0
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
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_FTP_SAVE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.기술의뢰서작성_BTN)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BTN_자동생성_견적서)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT신규등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.화면정리)
        Me.SplitContainer3.Panel1.Controls.Add(Me.견적금액가져오기)
        Me.SplitContainer3.Panel1.Controls.Add(Me.DB등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT견적서열기)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT수정등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.복사생성)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.모터사양)
        Me.SplitContainer3.Panel2.Controls.Add(Me.견적상담_)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1303, 396)
        Me.SplitContainer3.SplitterDistance = 49
        Me.SplitContainer3.TabIndex = 166
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(975, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(253, 12)
        Me.Label15.TabIndex = 156
        Me.Label15.Text = "마우스 우측버튼 클릭시 툴팀 클립보드로 복사"
        '
        'BT_FTP_SAVE
        '
        Me.BT_FTP_SAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BT_FTP_SAVE.ForeColor = System.Drawing.Color.Blue
        Me.BT_FTP_SAVE.Location = New System.Drawing.Point(1110, 5)
        Me.BT_FTP_SAVE.Name = "BT_FTP_SAVE"
        Me.BT_FTP_SAVE.Size = New System.Drawing.Size(97, 30)
        Me.BT_FTP_SAVE.TabIndex = 155
        Me.BT_FTP_SAVE.TabStop = False
        Me.BT_FTP_SAVE.Text = "견적서업로드"
        Me.BT_FTP_SAVE.UseVisualStyleBackColor = False
        '
        '기술의뢰서작성_BTN
        '
        Me.기술의뢰서작성_BTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.기술의뢰서작성_BTN.ForeColor = System.Drawing.Color.Red
        Me.기술의뢰서작성_BTN.Location = New System.Drawing.Point(972, 5)
        Me.기술의뢰서작성_BTN.Name = "기술의뢰서작성_BTN"
        Me.기술의뢰서작성_BTN.Size = New System.Drawing.Size(132, 30)
        Me.기술의뢰서작성_BTN.TabIndex = 153
        Me.기술의뢰서작성_BTN.TabStop = False
        Me.기술의뢰서작성_BTN.Text = "기술의뢰서작성"
        Me.기술의뢰서작성_BTN.UseVisualStyleBackColor = False
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.ForeColor = System.Drawing.Color.Red
        Me.BTN_DELETE.Location = New System.Drawing.Point(731, 5)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(97, 30)
        Me.BTN_DELETE.TabIndex = 61
        Me.BTN_DELETE.Text = "견적삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'BTN_자동생성_견적서
        '
        Me.BTN_자동생성_견적서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_자동생성_견적서.ForeColor = System.Drawing.Color.Red
        Me.BTN_자동생성_견적서.Location = New System.Drawing.Point(834, 5)
        Me.BTN_자동생성_견적서.Name = "BTN_자동생성_견적서"
        Me.BTN_자동생성_견적서.Size = New System.Drawing.Size(132, 30)
        Me.BTN_자동생성_견적서.TabIndex = 120
        Me.BTN_자동생성_견적서.TabStop = False
        Me.BTN_자동생성_견적서.Text = "자동검색"
        Me.ToolTip1.SetToolTip(Me.BTN_자동생성_견적서, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.BTN_자동생성_견적서.UseVisualStyleBackColor = False
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(10, 5)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(97, 30)
        Me.BT신규등록.TabIndex = 16
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(628, 5)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(97, 30)
        Me.화면정리.TabIndex = 56
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        '견적금액가져오기
        '
        Me.견적금액가져오기.ForeColor = System.Drawing.Color.Blue
        Me.견적금액가져오기.Location = New System.Drawing.Point(422, 5)
        Me.견적금액가져오기.Name = "견적금액가져오기"
        Me.견적금액가져오기.Size = New System.Drawing.Size(97, 30)
        Me.견적금액가져오기.TabIndex = 63
        Me.견적금액가져오기.TabStop = False
        Me.견적금액가져오기.Text = "금액가져오기"
        Me.ToolTip1.SetToolTip(Me.견적금액가져오기, "수량및 금액을 엑셀에서 자동으로 가져옵니다.")
        Me.견적금액가져오기.UseVisualStyleBackColor = True
        '
        'DB등록
        '
        Me.DB등록.ForeColor = System.Drawing.Color.Blue
        Me.DB등록.Location = New System.Drawing.Point(525, 5)
        Me.DB등록.Name = "DB등록"
        Me.DB등록.Size = New System.Drawing.Size(97, 30)
        Me.DB등록.TabIndex = 59
        Me.DB등록.TabStop = False
        Me.DB등록.Text = "DB등록"
        Me.DB등록.UseVisualStyleBackColor = True
        '
        'BT견적서열기
        '
        Me.BT견적서열기.ForeColor = System.Drawing.Color.Blue
        Me.BT견적서열기.Location = New System.Drawing.Point(319, 5)
        Me.BT견적서열기.Name = "BT견적서열기"
        Me.BT견적서열기.Size = New System.Drawing.Size(97, 30)
        Me.BT견적서열기.TabIndex = 15
        Me.BT견적서열기.TabStop = False
        Me.BT견적서열기.Text = "견적서열기"
        Me.BT견적서열기.UseVisualStyleBackColor = True
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(113, 5)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(97, 30)
        Me.BT수정등록.TabIndex = 17
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "REVISION등록"
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        '복사생성
        '
        Me.복사생성.ForeColor = System.Drawing.Color.Blue
        Me.복사생성.Location = New System.Drawing.Point(216, 5)
        Me.복사생성.Name = "복사생성"
        Me.복사생성.Size = New System.Drawing.Size(97, 30)
        Me.복사생성.TabIndex = 60
        Me.복사생성.TabStop = False
        Me.복사생성.Text = "복사생성"
        Me.복사생성.UseVisualStyleBackColor = True
        '
        '모터사양
        '
        Me.모터사양.AutoSize = True
        Me.모터사양.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.모터사양.Location = New System.Drawing.Point(96, 3)
        Me.모터사양.Name = "모터사양"
        Me.모터사양.Size = New System.Drawing.Size(143, 13)
        Me.모터사양.TabIndex = 167
        Me.모터사양.Text = "모터사양/자료첨부화일"
        Me.모터사양.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '견적상담_
        '
        Me.견적상담_.AutoSize = True
        Me.견적상담_.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.견적상담_.Location = New System.Drawing.Point(323, 4)
        Me.견적상담_.Name = "견적상담_"
        Me.견적상담_.Size = New System.Drawing.Size(63, 13)
        Me.견적상담_.TabIndex = 166
        Me.견적상담_.Text = "견적 상담"
        Me.견적상담_.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1303, 343)
        Me.TabControl1.TabIndex = 165
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CB_MAIN_MOTOR)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.TB대표제품)
        Me.TabPage1.Controls.Add(Me.TB견적서번호)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Labe자동검색)
        Me.TabPage1.Controls.Add(Me.시운전유보금)
        Me.TabPage1.Controls.Add(Me.Labe기술의뢰서)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.COST_GROUP)
        Me.TabPage1.Controls.Add(Me.하자이행)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.하자이행율)
        Me.TabPage1.Controls.Add(Me.TB수주예상)
        Me.TabPage1.Controls.Add(Me.계약이행)
        Me.TabPage1.Controls.Add(Me.결재마감)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.선급이행)
        Me.TabPage1.Controls.Add(Me.TB작성자)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.견적비율)
        Me.TabPage1.Controls.Add(Me.결재방법)
        Me.TabPage1.Controls.Add(Me.거래처종류)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.TB영업직급)
        Me.TabPage1.Controls.Add(Me.결재조건)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.납품방법)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.시운전포함)
        Me.TabPage1.Controls.Add(Me.견적적용)
        Me.TabPage1.Controls.Add(Me.CBRevision)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.TBRevision)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Check발송)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Check완료)
        Me.TabPage1.Controls.Add(Me.Cb거래처)
        Me.TabPage1.Controls.Add(Me.Check설계)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Check작성)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.CB중요견적)
        Me.TabPage1.Controls.Add(Me.TB현장명)
        Me.TabPage1.Controls.Add(Me.TBHP)
        Me.TabPage1.Controls.Add(Me.TB견적일_C)
        Me.TabPage1.Controls.Add(Me.TBFAX)
        Me.TabPage1.Controls.Add(Me.TBTEL)
        Me.TabPage1.Controls.Add(Me.CB담당자)
        Me.TabPage1.Controls.Add(Me.TB고객부서)
        Me.TabPage1.Controls.Add(Me.CB고객담당자)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.TB견적금액)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.CB부가세)
        Me.TabPage1.Controls.Add(Me.TB네고금액)
        Me.TabPage1.Controls.Add(Me.CB수주여부)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.TB품명)
        Me.TabPage1.Controls.Add(Me.TB수량)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.TB견적화일)
        Me.TabPage1.Controls.Add(Me.TB작성일)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.TB직급)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TB메일)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "견적기본사항"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(265, 293)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(569, 12)
        Me.Label38.TabIndex = 162
        Me.Label38.Text = "벨트검색후 => 모터직결로 변경시   검색결과,검증 ==>  ""벨트검색"" 추가 => 적용시 1, 아니면 " & _
            "빈칸 또는 0"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(835, 228)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(385, 72)
        Me.Label36.TabIndex = 161
        Me.Label36.Text = "자동검색인자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "옵션표시:도장,색상,용도,설치위치,효율소음" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "중량,액세서리" & _
            ", 비고,옵션,팬방향,모터위치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검색결과,검증" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회전수,효율,소음,중량,축" & _
            "동력,출구유속,모터안전율,흡입구경,출구치수" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "HP,POLE,CYCLE을 엑셀에서 지정하면 선정후에 지정이 가능합니다." & _
            ""
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB대표제품
        '
        Me.TB대표제품.Location = New System.Drawing.Point(267, 101)
        Me.TB대표제품.Name = "TB대표제품"
        Me.TB대표제품.Size = New System.Drawing.Size(100, 21)
        Me.TB대표제품.TabIndex = 160
        Me.TB대표제품.Text = "대표제품"
        '
        'TB견적서번호
        '
        Me.TB견적서번호.Enabled = False
        Me.TB견적서번호.Location = New System.Drawing.Point(81, 27)
        Me.TB견적서번호.Name = "TB견적서번호"
        Me.TB견적서번호.Size = New System.Drawing.Size(88, 21)
        Me.TB견적서번호.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(994, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 132
        Me.Label28.Text = "납품방법"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(994, 168)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 12)
        Me.Label33.TabIndex = 148
        Me.Label33.Text = "선급이행증권"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labe자동검색
        '
        Me.Labe자동검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Labe자동검색.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Labe자동검색.ForeColor = System.Drawing.Color.Blue
        Me.Labe자동검색.Location = New System.Drawing.Point(373, 266)
        Me.Labe자동검색.Name = "Labe자동검색"
        Me.Labe자동검색.Size = New System.Drawing.Size(221, 17)
        Me.Labe자동검색.TabIndex = 159
        Me.Labe자동검색.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Labe자동검색, "더블클릭하시면 메일주소가 복사됩니다.")
        '
        '시운전유보금
        '
        Me.시운전유보금.FormattingEnabled = True
        Me.시운전유보금.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.시운전유보금.Items.AddRange(New Object() {"시운전유보금 없음", "시운전유보금 10%", "시운전유보금 30%"})
        Me.시운전유보금.Location = New System.Drawing.Point(1061, 69)
        Me.시운전유보금.Name = "시운전유보금"
        Me.시운전유보금.Size = New System.Drawing.Size(154, 20)
        Me.시운전유보금.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.시운전유보금, "시운전유보금 없음" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 10%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 30%")
        '
        'Labe기술의뢰서
        '
        Me.Labe기술의뢰서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Labe기술의뢰서.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Labe기술의뢰서.ForeColor = System.Drawing.Color.Blue
        Me.Labe기술의뢰서.Location = New System.Drawing.Point(608, 266)
        Me.Labe기술의뢰서.Name = "Labe기술의뢰서"
        Me.Labe기술의뢰서.Size = New System.Drawing.Size(221, 17)
        Me.Labe기술의뢰서.TabIndex = 158
        Me.Labe기술의뢰서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Labe기술의뢰서, "더블클릭하시면 메일주소가 복사됩니다.")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(994, 189)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 12)
        Me.Label34.TabIndex = 149
        Me.Label34.Text = "하자이행증권"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COST_GROUP
        '
        Me.COST_GROUP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COST_GROUP.FormattingEnabled = True
        Me.COST_GROUP.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.COST_GROUP.Items.AddRange(New Object() {"산업", "공조", "건설", "급배기", "기타"})
        Me.COST_GROUP.Location = New System.Drawing.Point(267, 77)
        Me.COST_GROUP.Name = "COST_GROUP"
        Me.COST_GROUP.Size = New System.Drawing.Size(73, 20)
        Me.COST_GROUP.TabIndex = 157
        '
        '하자이행
        '
        Me.하자이행.FormattingEnabled = True
        Me.하자이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.하자이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.하자이행.Location = New System.Drawing.Point(1087, 184)
        Me.하자이행.Name = "하자이행"
        Me.하자이행.Size = New System.Drawing.Size(128, 20)
        Me.하자이행.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.하자이행, "하자이행증권 발행율을 확인하세요.")
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "견적서번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '하자이행율
        '
        Me.하자이행율.FormattingEnabled = True
        Me.하자이행율.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.하자이행율.Items.AddRange(New Object() {"없음", "납품후 (   ) 개월", "시운전후 (   ) 개월"})
        Me.하자이행율.Location = New System.Drawing.Point(1087, 206)
        Me.하자이행율.Name = "하자이행율"
        Me.하자이행율.Size = New System.Drawing.Size(128, 20)
        Me.하자이행율.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.하자이행율, "하자이행 기간을 입력하세요.")
        '
        'TB수주예상
        '
        Me.TB수주예상.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB수주예상.FormattingEnabled = True
        Me.TB수주예상.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB수주예상.Items.AddRange(New Object() {"개월내예상", "수주가능", "수주미정", "수주확정"})
        Me.TB수주예상.Location = New System.Drawing.Point(404, 29)
        Me.TB수주예상.Name = "TB수주예상"
        Me.TB수주예상.Size = New System.Drawing.Size(110, 20)
        Me.TB수주예상.TabIndex = 156
        Me.TB수주예상.Text = "수주미정"
        '
        '계약이행
        '
        Me.계약이행.FormattingEnabled = True
        Me.계약이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.계약이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.계약이행.Location = New System.Drawing.Point(1087, 140)
        Me.계약이행.Name = "계약이행"
        Me.계약이행.Size = New System.Drawing.Size(128, 20)
        Me.계약이행.TabIndex = 146
        Me.ToolTip1.SetToolTip(Me.계약이행, "계약이행증권 발행율을 확인하세요.")
        '
        '결재마감
        '
        Me.결재마감.Location = New System.Drawing.Point(996, 116)
        Me.결재마감.Name = "결재마감"
        Me.결재마감.Size = New System.Drawing.Size(219, 21)
        Me.결재마감.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.결재마감, "계산서 마감후 결재조건")
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(249, 248)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(51, 12)
        Me.Label35.TabIndex = 155
        Me.Label35.Text = "X (비율)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '선급이행
        '
        Me.선급이행.FormattingEnabled = True
        Me.선급이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.선급이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.선급이행.Location = New System.Drawing.Point(1087, 162)
        Me.선급이행.Name = "선급이행"
        Me.선급이행.Size = New System.Drawing.Size(128, 20)
        Me.선급이행.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.선급이행, "선급이행증권 발행율을 확인하세요.")
        '
        'TB작성자
        '
        Me.TB작성자.AutoSize = True
        Me.TB작성자.ForeColor = System.Drawing.Color.Blue
        Me.TB작성자.Location = New System.Drawing.Point(10, 5)
        Me.TB작성자.Name = "TB작성자"
        Me.TB작성자.Size = New System.Drawing.Size(13, 12)
        Me.TB작성자.TabIndex = 51
        Me.TB작성자.Text = ".."
        Me.TB작성자.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(994, 143)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 144
        Me.Label32.Text = "계약이행증권"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '견적비율
        '
        Me.견적비율.Location = New System.Drawing.Point(306, 244)
        Me.견적비율.Name = "견적비율"
        Me.견적비율.Size = New System.Drawing.Size(34, 21)
        Me.견적비율.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.견적비율, "금액가져오기시 자동으로 작성됩니다.")
        '
        '결재방법
        '
        Me.결재방법.FormattingEnabled = True
        Me.결재방법.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.결재방법.Items.AddRange(New Object() {"현금", "어음", "기타"})
        Me.결재방법.Location = New System.Drawing.Point(1098, 92)
        Me.결재방법.Name = "결재방법"
        Me.결재방법.Size = New System.Drawing.Size(117, 20)
        Me.결재방법.TabIndex = 136
        '
        '거래처종류
        '
        Me.거래처종류.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.거래처종류.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.거래처종류.ForeColor = System.Drawing.Color.Blue
        Me.거래처종류.Location = New System.Drawing.Point(404, 52)
        Me.거래처종류.Name = "거래처종류"
        Me.거래처종류.Size = New System.Drawing.Size(347, 19)
        Me.거래처종류.TabIndex = 115
        Me.거래처종류.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(994, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 16)
        Me.Label29.TabIndex = 135
        Me.Label29.Text = "결재조건"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB영업직급
        '
        Me.TB영업직급.AutoSize = True
        Me.TB영업직급.BackColor = System.Drawing.Color.Transparent
        Me.TB영업직급.ForeColor = System.Drawing.Color.Blue
        Me.TB영업직급.Location = New System.Drawing.Point(268, 130)
        Me.TB영업직급.Name = "TB영업직급"
        Me.TB영업직급.Size = New System.Drawing.Size(29, 12)
        Me.TB영업직급.TabIndex = 106
        Me.TB영업직급.Text = "직급"
        '
        '결재조건
        '
        Me.결재조건.FormattingEnabled = True
        Me.결재조건.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.결재조건.Items.AddRange(New Object() {"납품시", "귀사정기"})
        Me.결재조건.Location = New System.Drawing.Point(996, 92)
        Me.결재조건.Name = "결재조건"
        Me.결재조건.Size = New System.Drawing.Size(96, 20)
        Me.결재조건.TabIndex = 134
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(282, 269)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(58, 21)
        Me.TextBox1.TabIndex = 143
        '
        '납품방법
        '
        Me.납품방법.FormattingEnabled = True
        Me.납품방법.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.납품방법.Items.AddRange(New Object() {"상차(현불)", "상차(착불)", "지정장소", "설치", "택배(현불)", "택배(착불)"})
        Me.납품방법.Location = New System.Drawing.Point(996, 43)
        Me.납품방법.Name = "납품방법"
        Me.납품방법.Size = New System.Drawing.Size(219, 20)
        Me.납품방법.TabIndex = 128
        Me.ToolTip1.SetToolTip(Me.납품방법, "상차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지정장소하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설치도")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(164, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 16)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "REV"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '시운전포함
        '
        Me.시운전포함.AutoSize = True
        Me.시운전포함.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.시운전포함.Location = New System.Drawing.Point(1053, 20)
        Me.시운전포함.Name = "시운전포함"
        Me.시운전포함.Size = New System.Drawing.Size(88, 16)
        Me.시운전포함.TabIndex = 133
        Me.시운전포함.Text = "시운전 포함"
        Me.시운전포함.UseVisualStyleBackColor = False
        '
        '견적적용
        '
        Me.견적적용.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.견적적용.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.견적적용.FormattingEnabled = True
        Me.견적적용.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.견적적용.Items.AddRange(New Object() {"공조표준", "건설표준", "플랜트표준", "sollerix", "torvevio", "welrelio", "selredex"})
        Me.견적적용.Location = New System.Drawing.Point(81, 244)
        Me.견적적용.Name = "견적적용"
        Me.견적적용.Size = New System.Drawing.Size(162, 20)
        Me.견적적용.TabIndex = 142
        '
        'CBRevision
        '
        Me.CBRevision.AutoSize = True
        Me.CBRevision.Location = New System.Drawing.Point(249, 33)
        Me.CBRevision.Name = "CBRevision"
        Me.CBRevision.Size = New System.Drawing.Size(72, 16)
        Me.CBRevision.TabIndex = 27
        Me.CBRevision.Text = "Revision"
        Me.CBRevision.UseVisualStyleBackColor = True
        Me.CBRevision.Visible = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(2, 246)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 16)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "견적적용"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBRevision
        '
        Me.TBRevision.Enabled = False
        Me.TBRevision.Location = New System.Drawing.Point(211, 28)
        Me.TBRevision.Name = "TBRevision"
        Me.TBRevision.Size = New System.Drawing.Size(32, 21)
        Me.TBRevision.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(215, 271)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 16)
        Me.Label30.TabIndex = 139
        Me.Label30.Text = "네고율(%)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(373, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 12)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "HP"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check발송
        '
        Me.Check발송.AutoSize = True
        Me.Check발송.Location = New System.Drawing.Point(532, 221)
        Me.Check발송.Name = "Check발송"
        Me.Check발송.Size = New System.Drawing.Size(48, 16)
        Me.Check발송.TabIndex = 124
        Me.Check발송.Text = "발송"
        Me.Check발송.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check완료
        '
        Me.Check완료.AutoSize = True
        Me.Check완료.Enabled = False
        Me.Check완료.Location = New System.Drawing.Point(478, 223)
        Me.Check완료.Name = "Check완료"
        Me.Check완료.Size = New System.Drawing.Size(48, 16)
        Me.Check완료.TabIndex = 123
        Me.Check완료.Text = "완료"
        Me.Check완료.UseVisualStyleBackColor = True
        '
        'Cb거래처
        '
        Me.Cb거래처.FormattingEnabled = True
        Me.Cb거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처.Location = New System.Drawing.Point(81, 51)
        Me.Cb거래처.Name = "Cb거래처"
        Me.Cb거래처.Size = New System.Drawing.Size(259, 20)
        Me.Cb거래처.TabIndex = 0
        '
        'Check설계
        '
        Me.Check설계.AutoSize = True
        Me.Check설계.Enabled = False
        Me.Check설계.Location = New System.Drawing.Point(427, 223)
        Me.Check설계.Name = "Check설계"
        Me.Check설계.Size = New System.Drawing.Size(48, 16)
        Me.Check설계.TabIndex = 122
        Me.Check설계.Text = "설계"
        Me.Check설계.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(21, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check작성
        '
        Me.Check작성.AutoSize = True
        Me.Check작성.Enabled = False
        Me.Check작성.Location = New System.Drawing.Point(373, 223)
        Me.Check작성.Name = "Check작성"
        Me.Check작성.Size = New System.Drawing.Size(48, 16)
        Me.Check작성.TabIndex = 121
        Me.Check작성.Text = "작성"
        Me.Check작성.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "영업담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "고객담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB중요견적
        '
        Me.CB중요견적.AutoSize = True
        Me.CB중요견적.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB중요견적.Location = New System.Drawing.Point(327, 30)
        Me.CB중요견적.Name = "CB중요견적"
        Me.CB중요견적.Size = New System.Drawing.Size(72, 16)
        Me.CB중요견적.TabIndex = 113
        Me.CB중요견적.Text = "중요견적"
        Me.CB중요견적.UseVisualStyleBackColor = False
        '
        'TB현장명
        '
        Me.TB현장명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명.Location = New System.Drawing.Point(81, 75)
        Me.TB현장명.Multiline = True
        Me.TB현장명.Name = "TB현장명"
        Me.TB현장명.Size = New System.Drawing.Size(180, 40)
        Me.TB현장명.TabIndex = 3
        '
        'TBHP
        '
        Me.TBHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBHP.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBHP.ForeColor = System.Drawing.Color.Blue
        Me.TBHP.Location = New System.Drawing.Point(404, 150)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(347, 17)
        Me.TBHP.TabIndex = 111
        Me.TBHP.Text = "HP"
        Me.TBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB견적일_C
        '
        Me.TB견적일_C.Location = New System.Drawing.Point(763, 39)
        Me.TB견적일_C.Name = "TB견적일_C"
        Me.TB견적일_C.TabIndex = 1
        '
        'TBFAX
        '
        Me.TBFAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBFAX.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBFAX.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX.Location = New System.Drawing.Point(404, 126)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(347, 17)
        Me.TBFAX.TabIndex = 110
        Me.TBFAX.Text = "FAX"
        Me.TBFAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBTEL
        '
        Me.TBTEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBTEL.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBTEL.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL.Location = New System.Drawing.Point(404, 101)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(347, 17)
        Me.TBTEL.TabIndex = 109
        Me.TBTEL.Text = "TEL"
        Me.TBTEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB담당자
        '
        Me.CB담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB담당자.FormattingEnabled = True
        Me.CB담당자.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB담당자.Location = New System.Drawing.Point(81, 124)
        Me.CB담당자.Name = "CB담당자"
        Me.CB담당자.Size = New System.Drawing.Size(180, 20)
        Me.CB담당자.TabIndex = 4
        '
        'TB고객부서
        '
        Me.TB고객부서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB고객부서.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB고객부서.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서.Location = New System.Drawing.Point(404, 78)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(347, 17)
        Me.TB고객부서.TabIndex = 108
        Me.TB고객부서.Text = "고객부서"
        Me.TB고객부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB고객담당자
        '
        Me.CB고객담당자.FormattingEnabled = True
        Me.CB고객담당자.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CB고객담당자.Location = New System.Drawing.Point(81, 146)
        Me.CB고객담당자.Name = "CB고객담당자"
        Me.CB고객담당자.Size = New System.Drawing.Size(180, 20)
        Me.CB고객담당자.TabIndex = 5
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(373, 83)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 104
        Me.Label26.Text = "부서"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB견적금액
        '
        Me.TB견적금액.Location = New System.Drawing.Point(184, 195)
        Me.TB견적금액.Name = "TB견적금액"
        Me.TB견적금액.Size = New System.Drawing.Size(155, 21)
        Me.TB견적금액.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.TB견적금액, "금액가져오기시 자동으로 작성됩니다.")
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(-8, 269)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "네고금액"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB부가세
        '
        Me.CB부가세.AutoSize = True
        Me.CB부가세.Location = New System.Drawing.Point(256, 222)
        Me.CB부가세.Name = "CB부가세"
        Me.CB부가세.Size = New System.Drawing.Size(84, 16)
        Me.CB부가세.TabIndex = 16
        Me.CB부가세.Text = "부가세포함"
        Me.CB부가세.UseVisualStyleBackColor = True
        '
        'TB네고금액
        '
        Me.TB네고금액.Location = New System.Drawing.Point(81, 266)
        Me.TB네고금액.Name = "TB네고금액"
        Me.TB네고금액.Size = New System.Drawing.Size(128, 21)
        Me.TB네고금액.TabIndex = 14
        '
        'CB수주여부
        '
        Me.CB수주여부.AutoSize = True
        Me.CB수주여부.Location = New System.Drawing.Point(520, 32)
        Me.CB수주여부.Name = "CB수주여부"
        Me.CB수주여부.Size = New System.Drawing.Size(72, 16)
        Me.CB수주여부.TabIndex = 15
        Me.CB수주여부.Text = "수주여부"
        Me.CB수주여부.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(373, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "메일"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(-7, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "품명및규격"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB품명
        '
        Me.TB품명.Location = New System.Drawing.Point(81, 170)
        Me.TB품명.Name = "TB품명"
        Me.TB품명.Size = New System.Drawing.Size(258, 21)
        Me.TB품명.TabIndex = 11
        '
        'TB수량
        '
        Me.TB수량.Location = New System.Drawing.Point(81, 195)
        Me.TB수량.Name = "TB수량"
        Me.TB수량.Size = New System.Drawing.Size(33, 21)
        Me.TB수량.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.TB수량, "금액가져오기시 자동으로 작성됩니다.")
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(-7, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 16)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "수량"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB견적화일
        '
        Me.TB견적화일.AutoSize = True
        Me.TB견적화일.ForeColor = System.Drawing.Color.Blue
        Me.TB견적화일.Location = New System.Drawing.Point(167, 5)
        Me.TB견적화일.Name = "TB견적화일"
        Me.TB견적화일.Size = New System.Drawing.Size(13, 12)
        Me.TB견적화일.TabIndex = 53
        Me.TB견적화일.Text = ".."
        Me.TB견적화일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB작성일
        '
        Me.TB작성일.AutoSize = True
        Me.TB작성일.Location = New System.Drawing.Point(822, 24)
        Me.TB작성일.Name = "TB작성일"
        Me.TB작성일.Size = New System.Drawing.Size(13, 12)
        Me.TB작성일.TabIndex = 52
        Me.TB작성일.Text = ".."
        Me.TB작성일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(373, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 12)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "TEL"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(373, 129)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 12)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "FAX"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB직급
        '
        Me.TB직급.AutoSize = True
        Me.TB직급.BackColor = System.Drawing.Color.Transparent
        Me.TB직급.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB직급.ForeColor = System.Drawing.Color.Blue
        Me.TB직급.Location = New System.Drawing.Point(267, 148)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(33, 13)
        Me.TB직급.TabIndex = 107
        Me.TB직급.Text = "직급"
        Me.TB직급.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(125, 202)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "견적금액"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB메일
        '
        Me.TB메일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB메일.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB메일.ForeColor = System.Drawing.Color.Blue
        Me.TB메일.Location = New System.Drawing.Point(408, 175)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(347, 31)
        Me.TB메일.TabIndex = 112
        Me.TB메일.Text = "메일"
        Me.TB메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB메일, "더블클릭하시면 메일주소가 복사됩니다.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(761, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "견적서일"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UploadPannel)
        Me.TabPage2.Controls.Add(Me.보호방식3)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.모터메이커3)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.SPECIAL_MOTOR)
        Me.TabPage2.Controls.Add(Me.보호방식1)
        Me.TabPage2.Controls.Add(Me.볼트3)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.모터메이커1)
        Me.TabPage2.Controls.Add(Me.볼트1)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.모터구입)
        Me.TabPage2.Controls.Add(Me.모터HZ)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "                                                    "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(371, 3)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(630, 307)
        Me.UploadPannel.TabIndex = 255
        '
        '보호방식3
        '
        Me.보호방식3.BackColor = System.Drawing.SystemColors.Window
        Me.보호방식3.Cursor = System.Windows.Forms.Cursors.Default
        Me.보호방식3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.보호방식3.Items.AddRange(New Object() {"IP44", "IP54", "IP55", "IP56"})
        Me.보호방식3.Location = New System.Drawing.Point(256, 74)
        Me.보호방식3.Name = "보호방식3"
        Me.보호방식3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.보호방식3.Size = New System.Drawing.Size(81, 20)
        Me.보호방식3.TabIndex = 184
        Me.보호방식3.Text = "IP54"
        Me.ToolTip1.SetToolTip(Me.보호방식3, "IP44, IP54, IP55")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(224, 78)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(26, 12)
        Me.Label45.TabIndex = 183
        Me.Label45.Text = "Volt"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '모터메이커3
        '
        Me.모터메이커3.BackColor = System.Drawing.SystemColors.Window
        Me.모터메이커3.Cursor = System.Windows.Forms.Cursors.Default
        Me.모터메이커3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.모터메이커3.Items.AddRange(New Object() {"HYOSUNG", "HYUNDAI", "SIEMENS"})
        Me.모터메이커3.Location = New System.Drawing.Point(73, 75)
        Me.모터메이커3.Name = "모터메이커3"
        Me.모터메이커3.Size = New System.Drawing.Size(96, 20)
        Me.모터메이커3.TabIndex = 182
        Me.모터메이커3.Text = "HYOSUNG"
        Me.ToolTip1.SetToolTip(Me.모터메이커3, "현대,하이젠,효성,지멘스중 선택하거나 입력하세요")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(6, 78)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(47, 12)
        Me.Label44.TabIndex = 181
        Me.Label44.Text = "3상모터"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(287, 149)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(63, 12)
        Me.Label40.TabIndex = 180
        Me.Label40.Text = "% 단가 UP"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Location = New System.Drawing.Point(245, 144)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(30, 21)
        Me.TextBox2.TabIndex = 179
        Me.TextBox2.Text = "10"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SPECIAL_MOTOR
        '
        Me.SPECIAL_MOTOR.AutoSize = True
        Me.SPECIAL_MOTOR.Location = New System.Drawing.Point(73, 146)
        Me.SPECIAL_MOTOR.Name = "SPECIAL_MOTOR"
        Me.SPECIAL_MOTOR.Size = New System.Drawing.Size(166, 16)
        Me.SPECIAL_MOTOR.TabIndex = 178
        Me.SPECIAL_MOTOR.Text = "모터특수사양(한전계열등)"
        Me.SPECIAL_MOTOR.UseVisualStyleBackColor = True
        '
        '보호방식1
        '
        Me.보호방식1.BackColor = System.Drawing.SystemColors.Window
        Me.보호방식1.Cursor = System.Windows.Forms.Cursors.Default
        Me.보호방식1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.보호방식1.Items.AddRange(New Object() {"IP22", "IP44", "IP54"})
        Me.보호방식1.Location = New System.Drawing.Point(256, 50)
        Me.보호방식1.Name = "보호방식1"
        Me.보호방식1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.보호방식1.Size = New System.Drawing.Size(81, 20)
        Me.보호방식1.TabIndex = 176
        Me.보호방식1.Text = "IP54"
        Me.ToolTip1.SetToolTip(Me.보호방식1, "IP44, IP54, IP55")
        '
        '볼트3
        '
        Me.볼트3.AcceptsReturn = True
        Me.볼트3.BackColor = System.Drawing.SystemColors.Window
        Me.볼트3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.볼트3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.볼트3.Location = New System.Drawing.Point(188, 74)
        Me.볼트3.MaxLength = 0
        Me.볼트3.Name = "볼트3"
        Me.볼트3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.볼트3.Size = New System.Drawing.Size(30, 21)
        Me.볼트3.TabIndex = 175
        Me.볼트3.Text = "380"
        Me.볼트3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 110)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(20, 12)
        Me.Label41.TabIndex = 173
        Me.Label41.Text = "Hz"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(224, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(26, 12)
        Me.Label37.TabIndex = 172
        Me.Label37.Text = "Volt"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '모터메이커1
        '
        Me.모터메이커1.BackColor = System.Drawing.SystemColors.Window
        Me.모터메이커1.Cursor = System.Windows.Forms.Cursors.Default
        Me.모터메이커1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.모터메이커1.Items.AddRange(New Object() {"HIGEN", "삼화엠테크", "정우전기"})
        Me.모터메이커1.Location = New System.Drawing.Point(73, 47)
        Me.모터메이커1.Name = "모터메이커1"
        Me.모터메이커1.Size = New System.Drawing.Size(96, 20)
        Me.모터메이커1.TabIndex = 170
        Me.모터메이커1.Text = "정우전기"
        Me.ToolTip1.SetToolTip(Me.모터메이커1, "현대,하이젠,효성,지멘스중 선택하거나 입력하세요")
        '
        '볼트1
        '
        Me.볼트1.AcceptsReturn = True
        Me.볼트1.BackColor = System.Drawing.SystemColors.Window
        Me.볼트1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.볼트1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.볼트1.Location = New System.Drawing.Point(188, 47)
        Me.볼트1.MaxLength = 0
        Me.볼트1.Name = "볼트1"
        Me.볼트1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.볼트1.Size = New System.Drawing.Size(30, 21)
        Me.볼트1.TabIndex = 167
        Me.볼트1.Text = "220"
        Me.볼트1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(6, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 168
        Me.Label39.Text = "단상모터"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 131
        Me.Label27.Text = "모터"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '모터구입
        '
        Me.모터구입.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.모터구입.FormattingEnabled = True
        Me.모터구입.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.모터구입.Items.AddRange(New Object() {"구매", "사급"})
        Me.모터구입.Location = New System.Drawing.Point(73, 15)
        Me.모터구입.Name = "모터구입"
        Me.모터구입.Size = New System.Drawing.Size(96, 20)
        Me.모터구입.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.모터구입, "모터구입방법")
        '
        '모터HZ
        '
        Me.모터HZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.모터HZ.FormattingEnabled = True
        Me.모터HZ.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.모터HZ.Items.AddRange(New Object() {"60 Hz", "50 Hz", "커플링직결"})
        Me.모터HZ.Location = New System.Drawing.Point(73, 106)
        Me.모터HZ.Name = "모터HZ"
        Me.모터HZ.Size = New System.Drawing.Size(96, 20)
        Me.모터HZ.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.모터HZ, "Hz")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1295, 317)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "                             "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB비고)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB비고1)
        Me.SplitContainer4.Size = New System.Drawing.Size(1295, 317)
        Me.SplitContainer4.SplitterDistance = 601
        Me.SplitContainer4.TabIndex = 18
        '
        'TB비고
        '
        Me.TB비고.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB비고.Location = New System.Drawing.Point(0, 0)
        Me.TB비고.Multiline = True
        Me.TB비고.Name = "TB비고"
        Me.TB비고.Size = New System.Drawing.Size(601, 317)
        Me.TB비고.TabIndex = 17
        '
        'TB비고1
        '
        Me.TB비고1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB비고1.Location = New System.Drawing.Point(0, 0)
        Me.TB비고1.Multiline = True
        Me.TB비고1.Name = "TB비고1"
        Me.TB비고1.Size = New System.Drawing.Size(690, 317)
        Me.TB비고1.TabIndex = 18
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'CB_MAIN_MOTOR
        '
        Me.CB_MAIN_MOTOR.AutoSize = True
        Me.CB_MAIN_MOTOR.ForeColor = System.Drawing.Color.Red
        Me.CB_MAIN_MOTOR.Location = New System.Drawing.Point(611, 221)
        Me.CB_MAIN_MOTOR.Name = "CB_MAIN_MOTOR"
        Me.CB_MAIN_MOTOR.Size = New System.Drawing.Size(190, 40)
        Me.CB_MAIN_MOTOR.TabIndex = 163
        Me.CB_MAIN_MOTOR.Text = "메인화면의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "모터사양(상새부품포함)입력시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자동생성시 적" & _
            "용." & ""
        Me.ToolTip1.SetToolTip(Me.CB_MAIN_MOTOR, "체크박스를 선택시 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메인화면의 모터 사양(HP제외), 상세부품 및 재질을" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메인화면에서 지정후" & _
            " 검색가능함." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CB_MAIN_MOTOR.UseVisualStyleBackColor = True
        '
        'frm_SA_견적서관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1303, 627)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_견적서관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "견적서관리"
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
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
