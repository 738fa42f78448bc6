Namespace ObnoNia
Partial Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BT거래처담당저장 = New System.Windows.Forms.Button()
        Me.BT_거래처 = New System.Windows.Forms.Button()
        Me.CB_관리등급 = New System.Windows.Forms.ComboBox()
        Me.CB_제품그룹 = New System.Windows.Forms.ComboBox()
        Me.CB거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.CB_영업담당 = New System.Windows.Forms.ComboBox()
        Me.TB_FIELD = New System.Windows.Forms.TextBox()
        Me.CB_FIELD = New System.Windows.Forms.ComboBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.담당자Grid = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip견적서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip주문서작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip고객불만작성 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip납품일정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입후붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.담당자복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT화면REFRESH = New System.Windows.Forms.Button()
        Me.BT거래처명칭변경 = New System.Windows.Forms.Button()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.거래처정보 = New System.Windows.Forms.TabPage()
        Me.Tab거래처 = New System.Windows.Forms.TabControl()
        Me.거래처정보상세 = New System.Windows.Forms.TabPage()
        Me.BT_ZIP_CODE = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.견적적용 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.결재마감 = New System.Windows.Forms.TextBox()
        Me.하자이행율 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.하자이행 = New System.Windows.Forms.ComboBox()
        Me.계약이행 = New System.Windows.Forms.ComboBox()
        Me.선급이행 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.시운전유보금 = New System.Windows.Forms.ComboBox()
        Me.결재방법 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.결재조건 = New System.Windows.Forms.ComboBox()
        Me.시운전포함 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.납품방법 = New System.Windows.Forms.ComboBox()
        Me.TB모터구입 = New System.Windows.Forms.ComboBox()
        Me.TB비고 = New System.Windows.Forms.TextBox()
        Me.TBERP_NO = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TB관리등급 = New System.Windows.Forms.ComboBox()
        Me.TB계산서 = New System.Windows.Forms.ComboBox()
        Me.TB영업담당 = New System.Windows.Forms.ComboBox()
        Me.TB제품그룹 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB회사설립일 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB대표자 = New System.Windows.Forms.TextBox()
        Me.TB종업원수 = New System.Windows.Forms.TextBox()
        Me.TB주소 = New System.Windows.Forms.TextBox()
        Me.TB우편번호 = New System.Windows.Forms.TextBox()
        Me.TB매출액 = New System.Windows.Forms.TextBox()
        Me.TB사업자등록번호 = New System.Windows.Forms.TextBox()
        Me.TB정기결재일 = New System.Windows.Forms.TextBox()
        Me.TB거래처명 = New System.Windows.Forms.TextBox()
        Me.TB종목 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB업태 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB결재월 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB모기업 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB홈페이지 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BT거래처저장 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB팩스 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB전화 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TB은행 = New System.Windows.Forms.ComboBox()
        Me.TB결재계좌 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.견적내역 = New System.Windows.Forms.TabPage()
        Me.견적Grid = New System.Windows.Forms.DataGridView()
        Me.주문내역 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.주문서Grid = New System.Windows.Forms.DataGridView()
        Me.주문서리스트Grid = New System.Windows.Forms.DataGridView()
        Me.고객불만내용 = New System.Windows.Forms.TabPage()
        Me.고객불만Grid = New System.Windows.Forms.DataGridView()
        Me.상담일지 = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.TB_차후일정 = New System.Windows.Forms.DateTimePicker()
        Me.BT상담일지_수정등록 = New System.Windows.Forms.Button()
        Me.BT상담일지_신규등록 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TB_업무일지 = New System.Windows.Forms.CheckBox()
        Me.TB_일정체크 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TB_상담결과 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TB_상담내용 = New System.Windows.Forms.TextBox()
        Me.TB_전화번호 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB_상담장소 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB_진행상태 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.거래처담당 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB_영업담당 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_상담일 = New System.Windows.Forms.DateTimePicker()
        Me.상담일지Grid = New System.Windows.Forms.DataGridView()
        Me.GRIDMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.상담일지삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.최근상담일지 = New System.Windows.Forms.TabPage()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.CB전체보기 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB업무일지 = New System.Windows.Forms.CheckBox()
        Me.CB일정체크 = New System.Windows.Forms.CheckBox()
        Me.CB_영업담당_최근상담일지 = New System.Windows.Forms.ComboBox()
        Me.최근상담일지Grid = New System.Windows.Forms.DataGridView()
        Me.일정체크 = New System.Windows.Forms.TabPage()
        Me.SkyCalendar = New System.Windows.Forms.SplitContainer()
        Me.CB업무일지_일정체크 = New System.Windows.Forms.CheckBox()
        Me.CB일정체크_일정체크 = New System.Windows.Forms.CheckBox()
        Me.CB_영업담당_일정체크 = New System.Windows.Forms.ComboBox()
        Me.BT일정체크 = New System.Windows.Forms.Button()
        Me.일정체크Grid = New System.Windows.Forms.DataGridView()
        Me.영업일지 = New System.Windows.Forms.TabPage()
        Me.SplitContainer_업무일지 = New System.Windows.Forms.SplitContainer()
        Me.BT_업무일지_금주 = New System.Windows.Forms.Button()
        Me.Label주간_날짜 = New System.Windows.Forms.Label()
        Me.BT업무일지_출력 = New System.Windows.Forms.Button()
        Me.CB_영업담당_업무일지 = New System.Windows.Forms.ComboBox()
        Me.CB_업무일지_구분 = New System.Windows.Forms.ComboBox()
        Me.CB_업무일지_YEAR = New System.Windows.Forms.ComboBox()
        Me.BT업무일지_생성 = New System.Windows.Forms.Button()
        Me.CB_업무일지_WEEK = New System.Windows.Forms.ComboBox()
        Me.CB_업무일지_MONTH = New System.Windows.Forms.ComboBox()
        Me.업무일지Grid = New System.Windows.Forms.DataGridView()
        Me.Tab고객불만 = New System.Windows.Forms.TabPage()
        Me.SplitContainer고객불만 = New System.Windows.Forms.SplitContainer()
        Me.B고객불만T일정체크 = New System.Windows.Forms.Button()
        Me.고객불만일지Grid = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.담당자Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.거래처정보.SuspendLayout()
        Me.Tab거래처.SuspendLayout()
        Me.거래처정보상세.SuspendLayout()
        Me.견적내역.SuspendLayout()
        CType(Me.견적Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.주문내역.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.주문서Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.주문서리스트Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.고객불만내용.SuspendLayout()
        CType(Me.고객불만Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.상담일지.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.상담일지Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRIDMenuStrip1.SuspendLayout()
        Me.최근상담일지.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.최근상담일지Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.일정체크.SuspendLayout()
        CType(Me.SkyCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SkyCalendar.Panel1.SuspendLayout()
        Me.SkyCalendar.Panel2.SuspendLayout()
        Me.SkyCalendar.SuspendLayout()
        CType(Me.일정체크Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.영업일지.SuspendLayout()
        CType(Me.SplitContainer_업무일지, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_업무일지.Panel1.SuspendLayout()
        Me.SplitContainer_업무일지.Panel2.SuspendLayout()
        Me.SplitContainer_업무일지.SuspendLayout()
        CType(Me.업무일지Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab고객불만.SuspendLayout()
        CType(Me.SplitContainer고객불만, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer고객불만.Panel1.SuspendLayout()
        Me.SplitContainer고객불만.Panel2.SuspendLayout()
        Me.SplitContainer고객불만.SuspendLayout()
        CType(Me.고객불만일지Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT거래처담당저장)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_거래처)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_관리등급)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_제품그룹)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB거래처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_영업담당)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_FIELD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_FIELD)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1272, 742)
        Me.SplitContainer1.SplitterDistance = 26
        Me.SplitContainer1.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(349, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 21)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "거래처"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT거래처담당저장
        '
        Me.BT거래처담당저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BT거래처담당저장.Location = New System.Drawing.Point(1148, 1)
        Me.BT거래처담당저장.Name = "BT거래처담당저장"
        Me.BT거래처담당저장.Size = New System.Drawing.Size(123, 23)
        Me.BT거래처담당저장.TabIndex = 1
        Me.BT거래처담당저장.TabStop = False
        Me.BT거래처담당저장.Text = "거래처담당자저장"
        Me.BT거래처담당저장.UseVisualStyleBackColor = False
        '
        'BT_거래처
        '
        Me.BT_거래처.Location = New System.Drawing.Point(639, 1)
        Me.BT_거래처.Name = "BT_거래처"
        Me.BT_거래처.Size = New System.Drawing.Size(54, 23)
        Me.BT_거래처.TabIndex = 6
        Me.BT_거래처.Text = "RESET"
        Me.ToolTip1.SetToolTip(Me.BT_거래처, "거래처를 리셋합니다.")
        Me.BT_거래처.UseVisualStyleBackColor = True
        '
        'CB_관리등급
        '
        Me.CB_관리등급.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_관리등급.FormattingEnabled = True
        Me.CB_관리등급.Location = New System.Drawing.Point(953, 4)
        Me.CB_관리등급.Name = "CB_관리등급"
        Me.CB_관리등급.Size = New System.Drawing.Size(111, 20)
        Me.CB_관리등급.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.CB_관리등급, "관리등급을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'CB_제품그룹
        '
        Me.CB_제품그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_제품그룹.FormattingEnabled = True
        Me.CB_제품그룹.Location = New System.Drawing.Point(826, 4)
        Me.CB_제품그룹.Name = "CB_제품그룹"
        Me.CB_제품그룹.Size = New System.Drawing.Size(121, 20)
        Me.CB_제품그룹.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CB_제품그룹, "제품그룹을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'CB거래처_검색
        '
        Me.CB거래처_검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB거래처_검색.DropDownHeight = 300
        Me.CB거래처_검색.FormattingEnabled = True
        Me.CB거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB거래처_검색.IntegralHeight = False
        Me.CB거래처_검색.ItemHeight = 12
        Me.CB거래처_검색.Location = New System.Drawing.Point(399, 4)
        Me.CB거래처_검색.Name = "CB거래처_검색"
        Me.CB거래처_검색.Size = New System.Drawing.Size(234, 20)
        Me.CB거래처_검색.TabIndex = 0
        Me.CB거래처_검색.Text = "신규거래처는 입력후 ENTER"
        Me.ToolTip1.SetToolTip(Me.CB거래처_검색, "검색할 거래처를 리스트에서 선택 하거나" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "신규 거래처를 입력하실때는 거래처명을 입력후 엔터를 누루세요.")
        '
        'CB_영업담당
        '
        Me.CB_영업담당.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_영업담당.FormattingEnabled = True
        Me.CB_영업담당.Location = New System.Drawing.Point(699, 4)
        Me.CB_영업담당.Name = "CB_영업담당"
        Me.CB_영업담당.Size = New System.Drawing.Size(121, 20)
        Me.CB_영업담당.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.CB_영업담당, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'TB_FIELD
        '
        Me.TB_FIELD.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_FIELD.Location = New System.Drawing.Point(233, 2)
        Me.TB_FIELD.Name = "TB_FIELD"
        Me.TB_FIELD.Size = New System.Drawing.Size(110, 21)
        Me.TB_FIELD.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TB_FIELD, "상세검색하고자 하시는 내용을 선택하시고 입력하신후 엔터를 누루시면 거래처가 리스트됩니다.")
        '
        'CB_FIELD
        '
        Me.CB_FIELD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_FIELD.Font = New System.Drawing.Font("바탕체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB_FIELD.FormattingEnabled = True
        Me.CB_FIELD.Location = New System.Drawing.Point(4, 3)
        Me.CB_FIELD.Name = "CB_FIELD"
        Me.CB_FIELD.Size = New System.Drawing.Size(223, 20)
        Me.CB_FIELD.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.CB_FIELD, "상세검색하고자 하시는 내용을 선택하시고 우측에 입력하신후 엔터를 누루시면 거래처가 리스트됩니다.")
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.담당자Grid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT화면REFRESH)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT거래처명칭변경)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabMain)
        Me.SplitContainer2.Size = New System.Drawing.Size(1272, 712)
        Me.SplitContainer2.SplitterDistance = 65
        Me.SplitContainer2.TabIndex = 0
        '
        '담당자Grid
        '
        Me.담당자Grid.AllowUserToResizeColumns = False
        Me.담당자Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.담당자Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.담당자Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.담당자Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.담당자Grid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.담당자Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.담당자Grid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.담당자Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.담당자Grid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.담당자Grid.Location = New System.Drawing.Point(0, 0)
        Me.담당자Grid.Name = "담당자Grid"
        Me.담당자Grid.RowHeadersWidth = 30
        Me.담당자Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.담당자Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.담당자Grid.RowTemplate.Height = 23
        Me.담당자Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.담당자Grid.Size = New System.Drawing.Size(1270, 63)
        Me.담당자Grid.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip견적서작성, Me.ToolStrip주문서작성, Me.ToolStrip고객불만작성, Me.ToolStrip납품일정, Me.줄삽입후붙여넣기ToolStripMenuItem, Me.담당자복사ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "GRIDMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 136)
        '
        'ToolStrip견적서작성
        '
        Me.ToolStrip견적서작성.Name = "ToolStrip견적서작성"
        Me.ToolStrip견적서작성.Size = New System.Drawing.Size(190, 22)
        Me.ToolStrip견적서작성.Text = "견적서작성"
        '
        'ToolStrip주문서작성
        '
        Me.ToolStrip주문서작성.Name = "ToolStrip주문서작성"
        Me.ToolStrip주문서작성.Size = New System.Drawing.Size(190, 22)
        Me.ToolStrip주문서작성.Text = "주문서작성"
        '
        'ToolStrip고객불만작성
        '
        Me.ToolStrip고객불만작성.Name = "ToolStrip고객불만작성"
        Me.ToolStrip고객불만작성.Size = New System.Drawing.Size(190, 22)
        Me.ToolStrip고객불만작성.Text = "고객불만작성"
        '
        'ToolStrip납품일정
        '
        Me.ToolStrip납품일정.Name = "ToolStrip납품일정"
        Me.ToolStrip납품일정.Size = New System.Drawing.Size(190, 22)
        Me.ToolStrip납품일정.Text = "월별납품일정"
        '
        '줄삽입후붙여넣기ToolStripMenuItem
        '
        Me.줄삽입후붙여넣기ToolStripMenuItem.Name = "줄삽입후붙여넣기ToolStripMenuItem"
        Me.줄삽입후붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.줄삽입후붙여넣기ToolStripMenuItem.Text = "1줄삽입후 붙여넣기"
        '
        '담당자복사ToolStripMenuItem
        '
        Me.담당자복사ToolStripMenuItem.Name = "담당자복사ToolStripMenuItem"
        Me.담당자복사ToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.담당자복사ToolStripMenuItem.Text = "담당자복사(이직처리)"
        Me.담당자복사ToolStripMenuItem.ToolTipText = "거래처담당자가 이직시 이직한회사로 이직처리시"
        '
        'BT화면REFRESH
        '
        Me.BT화면REFRESH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT화면REFRESH.Location = New System.Drawing.Point(1165, 0)
        Me.BT화면REFRESH.Name = "BT화면REFRESH"
        Me.BT화면REFRESH.Size = New System.Drawing.Size(102, 39)
        Me.BT화면REFRESH.TabIndex = 37
        Me.BT화면REFRESH.Text = "화면REFRESH"
        Me.BT화면REFRESH.UseVisualStyleBackColor = False
        '
        'BT거래처명칭변경
        '
        Me.BT거래처명칭변경.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT거래처명칭변경.Location = New System.Drawing.Point(1057, 0)
        Me.BT거래처명칭변경.Name = "BT거래처명칭변경"
        Me.BT거래처명칭변경.Size = New System.Drawing.Size(102, 39)
        Me.BT거래처명칭변경.TabIndex = 36
        Me.BT거래처명칭변경.Text = "거래처명칭변경"
        Me.BT거래처명칭변경.UseVisualStyleBackColor = False
        '
        'TabMain
        '
        Me.TabMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabMain.Controls.Add(Me.거래처정보)
        Me.TabMain.Controls.Add(Me.상담일지)
        Me.TabMain.Controls.Add(Me.최근상담일지)
        Me.TabMain.Controls.Add(Me.일정체크)
        Me.TabMain.Controls.Add(Me.영업일지)
        Me.TabMain.Controls.Add(Me.Tab고객불만)
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TabMain.Location = New System.Drawing.Point(0, 0)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.ShowToolTips = True
        Me.TabMain.Size = New System.Drawing.Size(1270, 641)
        Me.TabMain.TabIndex = 0
        '
        '거래처정보
        '
        Me.거래처정보.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.거래처정보.Controls.Add(Me.Tab거래처)
        Me.거래처정보.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.거래처정보.Location = New System.Drawing.Point(4, 25)
        Me.거래처정보.Name = "거래처정보"
        Me.거래처정보.Padding = New System.Windows.Forms.Padding(3)
        Me.거래처정보.Size = New System.Drawing.Size(1262, 612)
        Me.거래처정보.TabIndex = 0
        Me.거래처정보.Text = "거래처정보"
        Me.거래처정보.UseVisualStyleBackColor = True
        '
        'Tab거래처
        '
        Me.Tab거래처.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab거래처.Controls.Add(Me.거래처정보상세)
        Me.Tab거래처.Controls.Add(Me.견적내역)
        Me.Tab거래처.Controls.Add(Me.주문내역)
        Me.Tab거래처.Controls.Add(Me.고객불만내용)
        Me.Tab거래처.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab거래처.Location = New System.Drawing.Point(3, 3)
        Me.Tab거래처.Name = "Tab거래처"
        Me.Tab거래처.SelectedIndex = 0
        Me.Tab거래처.Size = New System.Drawing.Size(1254, 604)
        Me.Tab거래처.TabIndex = 0
        '
        '거래처정보상세
        '
        Me.거래처정보상세.Controls.Add(Me.BT_ZIP_CODE)
        Me.거래처정보상세.Controls.Add(Me.Button2)
        Me.거래처정보상세.Controls.Add(Me.UploadPannel)
        Me.거래처정보상세.Controls.Add(Me.Label34)
        Me.거래처정보상세.Controls.Add(Me.견적적용)
        Me.거래처정보상세.Controls.Add(Me.Label13)
        Me.거래처정보상세.Controls.Add(Me.결재마감)
        Me.거래처정보상세.Controls.Add(Me.하자이행율)
        Me.거래처정보상세.Controls.Add(Me.Label36)
        Me.거래처정보상세.Controls.Add(Me.Label37)
        Me.거래처정보상세.Controls.Add(Me.하자이행)
        Me.거래처정보상세.Controls.Add(Me.계약이행)
        Me.거래처정보상세.Controls.Add(Me.선급이행)
        Me.거래처정보상세.Controls.Add(Me.Label38)
        Me.거래처정보상세.Controls.Add(Me.시운전유보금)
        Me.거래처정보상세.Controls.Add(Me.결재방법)
        Me.거래처정보상세.Controls.Add(Me.Label39)
        Me.거래처정보상세.Controls.Add(Me.결재조건)
        Me.거래처정보상세.Controls.Add(Me.시운전포함)
        Me.거래처정보상세.Controls.Add(Me.Label40)
        Me.거래처정보상세.Controls.Add(Me.Label41)
        Me.거래처정보상세.Controls.Add(Me.납품방법)
        Me.거래처정보상세.Controls.Add(Me.TB모터구입)
        Me.거래처정보상세.Controls.Add(Me.TB비고)
        Me.거래처정보상세.Controls.Add(Me.TBERP_NO)
        Me.거래처정보상세.Controls.Add(Me.Label32)
        Me.거래처정보상세.Controls.Add(Me.TB관리등급)
        Me.거래처정보상세.Controls.Add(Me.TB계산서)
        Me.거래처정보상세.Controls.Add(Me.TB영업담당)
        Me.거래처정보상세.Controls.Add(Me.TB제품그룹)
        Me.거래처정보상세.Controls.Add(Me.Label21)
        Me.거래처정보상세.Controls.Add(Me.TB회사설립일)
        Me.거래처정보상세.Controls.Add(Me.Label20)
        Me.거래처정보상세.Controls.Add(Me.TB대표자)
        Me.거래처정보상세.Controls.Add(Me.TB종업원수)
        Me.거래처정보상세.Controls.Add(Me.TB주소)
        Me.거래처정보상세.Controls.Add(Me.TB우편번호)
        Me.거래처정보상세.Controls.Add(Me.TB매출액)
        Me.거래처정보상세.Controls.Add(Me.TB사업자등록번호)
        Me.거래처정보상세.Controls.Add(Me.TB정기결재일)
        Me.거래처정보상세.Controls.Add(Me.TB거래처명)
        Me.거래처정보상세.Controls.Add(Me.TB종목)
        Me.거래처정보상세.Controls.Add(Me.Label10)
        Me.거래처정보상세.Controls.Add(Me.Label11)
        Me.거래처정보상세.Controls.Add(Me.TB업태)
        Me.거래처정보상세.Controls.Add(Me.Label12)
        Me.거래처정보상세.Controls.Add(Me.TB결재월)
        Me.거래처정보상세.Controls.Add(Me.Label6)
        Me.거래처정보상세.Controls.Add(Me.TB모기업)
        Me.거래처정보상세.Controls.Add(Me.Label1)
        Me.거래처정보상세.Controls.Add(Me.Label5)
        Me.거래처정보상세.Controls.Add(Me.TB홈페이지)
        Me.거래처정보상세.Controls.Add(Me.Label4)
        Me.거래처정보상세.Controls.Add(Me.BT거래처저장)
        Me.거래처정보상세.Controls.Add(Me.Label3)
        Me.거래처정보상세.Controls.Add(Me.TB팩스)
        Me.거래처정보상세.Controls.Add(Me.Label2)
        Me.거래처정보상세.Controls.Add(Me.Label30)
        Me.거래처정보상세.Controls.Add(Me.TB전화)
        Me.거래처정보상세.Controls.Add(Me.Label33)
        Me.거래처정보상세.Controls.Add(Me.Label29)
        Me.거래처정보상세.Controls.Add(Me.TB은행)
        Me.거래처정보상세.Controls.Add(Me.TB결재계좌)
        Me.거래처정보상세.Controls.Add(Me.Label9)
        Me.거래처정보상세.Controls.Add(Me.Label8)
        Me.거래처정보상세.Controls.Add(Me.Label14)
        Me.거래처정보상세.Controls.Add(Me.Label7)
        Me.거래처정보상세.Controls.Add(Me.Label15)
        Me.거래처정보상세.Controls.Add(Me.Label18)
        Me.거래처정보상세.Controls.Add(Me.Label16)
        Me.거래처정보상세.Controls.Add(Me.Label17)
        Me.거래처정보상세.Location = New System.Drawing.Point(4, 26)
        Me.거래처정보상세.Name = "거래처정보상세"
        Me.거래처정보상세.Size = New System.Drawing.Size(1246, 574)
        Me.거래처정보상세.TabIndex = 11
        Me.거래처정보상세.Text = "거래처정보상세"
        Me.거래처정보상세.UseVisualStyleBackColor = True
        '
        'BT_ZIP_CODE
        '
        Me.BT_ZIP_CODE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BT_ZIP_CODE.Location = New System.Drawing.Point(260, 132)
        Me.BT_ZIP_CODE.Name = "BT_ZIP_CODE"
        Me.BT_ZIP_CODE.Size = New System.Drawing.Size(118, 22)
        Me.BT_ZIP_CODE.TabIndex = 257
        Me.BT_ZIP_CODE.TabStop = False
        Me.BT_ZIP_CODE.Text = "우편번호등록"
        Me.BT_ZIP_CODE.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(281, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 23)
        Me.Button2.TabIndex = 256
        Me.Button2.Text = "ERP CODE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(726, 7)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(501, 216)
        Me.UploadPannel.TabIndex = 255
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(384, 402)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 21)
        Me.Label34.TabIndex = 211
        Me.Label34.Text = "견적적용"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '견적적용
        '
        Me.견적적용.FormattingEnabled = True
        Me.견적적용.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.견적적용.Items.AddRange(New Object() {"없음", "납품후 (   ) 개월", "시운전후 (   ) 개월"})
        Me.견적적용.Location = New System.Drawing.Point(493, 403)
        Me.견적적용.Name = "견적적용"
        Me.견적적용.Size = New System.Drawing.Size(218, 21)
        Me.견적적용.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.견적적용, "하자이행 기간을 입력하세요.")
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(384, 375)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 21)
        Me.Label13.TabIndex = 209
        Me.Label13.Text = "이행율"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '결재마감
        '
        Me.결재마감.Location = New System.Drawing.Point(492, 287)
        Me.결재마감.Name = "결재마감"
        Me.결재마감.Size = New System.Drawing.Size(219, 22)
        Me.결재마감.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.결재마감, "계산서 마감후 결재조건")
        '
        '하자이행율
        '
        Me.하자이행율.FormattingEnabled = True
        Me.하자이행율.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.하자이행율.Items.AddRange(New Object() {"없음", "납품후 (   ) 개월", "시운전후 (   ) 개월"})
        Me.하자이행율.Location = New System.Drawing.Point(493, 376)
        Me.하자이행율.Name = "하자이행율"
        Me.하자이행율.Size = New System.Drawing.Size(128, 21)
        Me.하자이행율.TabIndex = 207
        Me.ToolTip1.SetToolTip(Me.하자이행율, "하자이행 기간을 입력하세요.")
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(383, 354)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(105, 21)
        Me.Label36.TabIndex = 206
        Me.Label36.Text = "하자이행증권"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(383, 332)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(105, 21)
        Me.Label37.TabIndex = 205
        Me.Label37.Text = "선급이행증권"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '하자이행
        '
        Me.하자이행.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.하자이행.FormattingEnabled = True
        Me.하자이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.하자이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.하자이행.Location = New System.Drawing.Point(493, 354)
        Me.하자이행.Name = "하자이행"
        Me.하자이행.Size = New System.Drawing.Size(128, 21)
        Me.하자이행.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.하자이행, "하자이행증권 발행율을 확인하세요.")
        '
        '계약이행
        '
        Me.계약이행.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.계약이행.FormattingEnabled = True
        Me.계약이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.계약이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.계약이행.Location = New System.Drawing.Point(493, 310)
        Me.계약이행.Name = "계약이행"
        Me.계약이행.Size = New System.Drawing.Size(128, 21)
        Me.계약이행.TabIndex = 203
        Me.ToolTip1.SetToolTip(Me.계약이행, "계약이행증권 발행율을 확인하세요.")
        '
        '선급이행
        '
        Me.선급이행.FormattingEnabled = True
        Me.선급이행.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.선급이행.Items.AddRange(New Object() {"없음", "5%", "10%", "15%"})
        Me.선급이행.Location = New System.Drawing.Point(493, 332)
        Me.선급이행.Name = "선급이행"
        Me.선급이행.Size = New System.Drawing.Size(128, 21)
        Me.선급이행.TabIndex = 202
        Me.ToolTip1.SetToolTip(Me.선급이행, "선급이행증권 발행율을 확인하세요.")
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(383, 310)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(105, 21)
        Me.Label38.TabIndex = 201
        Me.Label38.Text = "계약이행증권"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '시운전유보금
        '
        Me.시운전유보금.FormattingEnabled = True
        Me.시운전유보금.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.시운전유보금.Items.AddRange(New Object() {"시운전유보금 없음", "시운전유보금 10%", "시운전유보금 30%"})
        Me.시운전유보금.Location = New System.Drawing.Point(492, 244)
        Me.시운전유보금.Name = "시운전유보금"
        Me.시운전유보금.Size = New System.Drawing.Size(154, 21)
        Me.시운전유보금.TabIndex = 200
        Me.ToolTip1.SetToolTip(Me.시운전유보금, "시운전유보금 없음" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 10%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시운전유보금 30%")
        '
        '결재방법
        '
        Me.결재방법.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.결재방법.FormattingEnabled = True
        Me.결재방법.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.결재방법.Items.AddRange(New Object() {"현금", "어음", "기타"})
        Me.결재방법.Location = New System.Drawing.Point(594, 266)
        Me.결재방법.Name = "결재방법"
        Me.결재방법.Size = New System.Drawing.Size(117, 21)
        Me.결재방법.TabIndex = 199
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(383, 244)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(105, 21)
        Me.Label39.TabIndex = 198
        Me.Label39.Text = "결재조건"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '결재조건
        '
        Me.결재조건.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.결재조건.FormattingEnabled = True
        Me.결재조건.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.결재조건.Items.AddRange(New Object() {"납품시", "귀사정기"})
        Me.결재조건.Location = New System.Drawing.Point(492, 266)
        Me.결재조건.Name = "결재조건"
        Me.결재조건.Size = New System.Drawing.Size(96, 21)
        Me.결재조건.TabIndex = 197
        '
        '시운전포함
        '
        Me.시운전포함.AutoSize = True
        Me.시운전포함.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.시운전포함.Location = New System.Drawing.Point(595, 224)
        Me.시운전포함.Name = "시운전포함"
        Me.시운전포함.Size = New System.Drawing.Size(95, 17)
        Me.시운전포함.TabIndex = 196
        Me.시운전포함.Text = "시운전 포함"
        Me.시운전포함.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(383, 222)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(105, 21)
        Me.Label40.TabIndex = 195
        Me.Label40.Text = "납품방법"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(383, 200)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(105, 21)
        Me.Label41.TabIndex = 194
        Me.Label41.Text = "모터구매"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '납품방법
        '
        Me.납품방법.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.납품방법.FormattingEnabled = True
        Me.납품방법.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.납품방법.Items.AddRange(New Object() {"상차(현불)", "상차(착불)", "지정장소", "설치", "택배(현불)", "택배(착불)"})
        Me.납품방법.Location = New System.Drawing.Point(493, 222)
        Me.납품방법.Name = "납품방법"
        Me.납품방법.Size = New System.Drawing.Size(96, 21)
        Me.납품방법.TabIndex = 193
        Me.ToolTip1.SetToolTip(Me.납품방법, "상차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지정장소하차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "설치도")
        '
        'TB모터구입
        '
        Me.TB모터구입.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB모터구입.FormattingEnabled = True
        Me.TB모터구입.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB모터구입.Items.AddRange(New Object() {"구매", "사급"})
        Me.TB모터구입.Location = New System.Drawing.Point(492, 200)
        Me.TB모터구입.Name = "TB모터구입"
        Me.TB모터구입.Size = New System.Drawing.Size(96, 21)
        Me.TB모터구입.TabIndex = 191
        Me.ToolTip1.SetToolTip(Me.TB모터구입, "모터구입방법")
        '
        'TB비고
        '
        Me.TB비고.Location = New System.Drawing.Point(384, 5)
        Me.TB비고.Multiline = True
        Me.TB비고.Name = "TB비고"
        Me.TB비고.Size = New System.Drawing.Size(327, 171)
        Me.TB비고.TabIndex = 20
        Me.TB비고.Text = "비고"
        '
        'TBERP_NO
        '
        Me.TBERP_NO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TBERP_NO.Location = New System.Drawing.Point(111, 3)
        Me.TBERP_NO.Name = "TBERP_NO"
        Me.TBERP_NO.Size = New System.Drawing.Size(164, 22)
        Me.TBERP_NO.TabIndex = 54
        Me.TBERP_NO.Text = "ERP_NO"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(3, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(105, 21)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "ERP코드번호"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB관리등급
        '
        Me.TB관리등급.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB관리등급.FormattingEnabled = True
        Me.TB관리등급.Location = New System.Drawing.Point(111, 89)
        Me.TB관리등급.Name = "TB관리등급"
        Me.TB관리등급.Size = New System.Drawing.Size(267, 21)
        Me.TB관리등급.TabIndex = 3
        '
        'TB계산서
        '
        Me.TB계산서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB계산서.FormattingEnabled = True
        Me.TB계산서.Items.AddRange(New Object() {"납품전", "25일마감", "월말마감", "납품건별마감"})
        Me.TB계산서.Location = New System.Drawing.Point(843, 247)
        Me.TB계산서.Name = "TB계산서"
        Me.TB계산서.Size = New System.Drawing.Size(151, 21)
        Me.TB계산서.TabIndex = 56
        '
        'TB영업담당
        '
        Me.TB영업담당.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB영업담당.FormattingEnabled = True
        Me.TB영업담당.Location = New System.Drawing.Point(111, 68)
        Me.TB영업담당.Name = "TB영업담당"
        Me.TB영업담당.Size = New System.Drawing.Size(267, 21)
        Me.TB영업담당.TabIndex = 2
        '
        'TB제품그룹
        '
        Me.TB제품그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB제품그룹.FormattingEnabled = True
        Me.TB제품그룹.Location = New System.Drawing.Point(111, 47)
        Me.TB제품그룹.Name = "TB제품그룹"
        Me.TB제품그룹.Size = New System.Drawing.Size(267, 21)
        Me.TB제품그룹.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Location = New System.Drawing.Point(735, 269)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 21)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "결재일/월"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB회사설립일
        '
        Me.TB회사설립일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB회사설립일.Location = New System.Drawing.Point(111, 223)
        Me.TB회사설립일.Name = "TB회사설립일"
        Me.TB회사설립일.Size = New System.Drawing.Size(267, 22)
        Me.TB회사설립일.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(735, 291)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 21)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "정기결재일"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB대표자
        '
        Me.TB대표자.Location = New System.Drawing.Point(111, 201)
        Me.TB대표자.Name = "TB대표자"
        Me.TB대표자.Size = New System.Drawing.Size(267, 22)
        Me.TB대표자.TabIndex = 7
        '
        'TB종업원수
        '
        Me.TB종업원수.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB종업원수.Location = New System.Drawing.Point(111, 399)
        Me.TB종업원수.Name = "TB종업원수"
        Me.TB종업원수.Size = New System.Drawing.Size(267, 22)
        Me.TB종업원수.TabIndex = 16
        '
        'TB주소
        '
        Me.TB주소.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB주소.Location = New System.Drawing.Point(111, 154)
        Me.TB주소.Multiline = True
        Me.TB주소.Name = "TB주소"
        Me.TB주소.Size = New System.Drawing.Size(267, 41)
        Me.TB주소.TabIndex = 6
        '
        'TB우편번호
        '
        Me.TB우편번호.Location = New System.Drawing.Point(111, 132)
        Me.TB우편번호.Name = "TB우편번호"
        Me.TB우편번호.Size = New System.Drawing.Size(104, 22)
        Me.TB우편번호.TabIndex = 5
        '
        'TB매출액
        '
        Me.TB매출액.Location = New System.Drawing.Point(111, 377)
        Me.TB매출액.Name = "TB매출액"
        Me.TB매출액.Size = New System.Drawing.Size(267, 22)
        Me.TB매출액.TabIndex = 15
        '
        'TB사업자등록번호
        '
        Me.TB사업자등록번호.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB사업자등록번호.Location = New System.Drawing.Point(111, 110)
        Me.TB사업자등록번호.Name = "TB사업자등록번호"
        Me.TB사업자등록번호.Size = New System.Drawing.Size(267, 22)
        Me.TB사업자등록번호.TabIndex = 4
        '
        'TB정기결재일
        '
        Me.TB정기결재일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB정기결재일.Location = New System.Drawing.Point(843, 290)
        Me.TB정기결재일.Name = "TB정기결재일"
        Me.TB정기결재일.Size = New System.Drawing.Size(81, 22)
        Me.TB정기결재일.TabIndex = 19
        '
        'TB거래처명
        '
        Me.TB거래처명.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB거래처명.Location = New System.Drawing.Point(111, 25)
        Me.TB거래처명.Name = "TB거래처명"
        Me.TB거래처명.Size = New System.Drawing.Size(267, 22)
        Me.TB거래처명.TabIndex = 0
        Me.TB거래처명.Text = "거래처명"
        '
        'TB종목
        '
        Me.TB종목.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB종목.Location = New System.Drawing.Point(111, 355)
        Me.TB종목.Name = "TB종목"
        Me.TB종목.Size = New System.Drawing.Size(267, 22)
        Me.TB종목.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(3, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 21)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "회사설립일"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 21)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "대표자"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB업태
        '
        Me.TB업태.Location = New System.Drawing.Point(111, 333)
        Me.TB업태.Name = "TB업태"
        Me.TB업태.Size = New System.Drawing.Size(267, 22)
        Me.TB업태.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(3, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 21)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "주소"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB결재월
        '
        Me.TB결재월.BackColor = System.Drawing.Color.White
        Me.TB결재월.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB결재월.FormattingEnabled = True
        Me.TB결재월.Location = New System.Drawing.Point(843, 269)
        Me.TB결재월.Name = "TB결재월"
        Me.TB결재월.Size = New System.Drawing.Size(81, 21)
        Me.TB결재월.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 21)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "우편번호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB모기업
        '
        Me.TB모기업.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB모기업.Location = New System.Drawing.Point(111, 311)
        Me.TB모기업.Name = "TB모기업"
        Me.TB모기업.Size = New System.Drawing.Size(267, 22)
        Me.TB모기업.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "사업자등록번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 21)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "관리등급"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB홈페이지
        '
        Me.TB홈페이지.Location = New System.Drawing.Point(111, 289)
        Me.TB홈페이지.Name = "TB홈페이지"
        Me.TB홈페이지.Size = New System.Drawing.Size(267, 22)
        Me.TB홈페이지.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 21)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "영업담당"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT거래처저장
        '
        Me.BT거래처저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BT거래처저장.Location = New System.Drawing.Point(737, 384)
        Me.BT거래처저장.Name = "BT거래처저장"
        Me.BT거래처저장.Size = New System.Drawing.Size(118, 39)
        Me.BT거래처저장.TabIndex = 47
        Me.BT거래처저장.TabStop = False
        Me.BT거래처저장.Text = "거래처저장"
        Me.BT거래처저장.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 21)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "업종구분"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB팩스
        '
        Me.TB팩스.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB팩스.Location = New System.Drawing.Point(111, 267)
        Me.TB팩스.Name = "TB팩스"
        Me.TB팩스.Size = New System.Drawing.Size(267, 22)
        Me.TB팩스.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 21)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "거래처명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Location = New System.Drawing.Point(735, 313)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(105, 21)
        Me.Label30.TabIndex = 48
        Me.Label30.Text = "결재은행"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB전화
        '
        Me.TB전화.Location = New System.Drawing.Point(111, 245)
        Me.TB전화.Name = "TB전화"
        Me.TB전화.Size = New System.Drawing.Size(267, 22)
        Me.TB전화.TabIndex = 9
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(735, 247)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(105, 21)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "계산서마감일"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(735, 335)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(105, 21)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "결재계좌"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB은행
        '
        Me.TB은행.BackColor = System.Drawing.Color.White
        Me.TB은행.FormattingEnabled = True
        Me.TB은행.Location = New System.Drawing.Point(843, 313)
        Me.TB은행.Name = "TB은행"
        Me.TB은행.Size = New System.Drawing.Size(149, 21)
        Me.TB은행.TabIndex = 49
        '
        'TB결재계좌
        '
        Me.TB결재계좌.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB결재계좌.FormattingEnabled = True
        Me.TB결재계좌.Location = New System.Drawing.Point(843, 335)
        Me.TB결재계좌.Name = "TB결재계좌"
        Me.TB결재계좌.Size = New System.Drawing.Size(151, 21)
        Me.TB결재계좌.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(3, 246)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 21)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "전화"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 21)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "팩스"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(3, 400)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 21)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "종업원수"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 21)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "홈페이지"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 378)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 21)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "매출액"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(3, 312)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 21)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "모기업"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(3, 356)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 21)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "종목"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 334)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 21)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "업태"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '견적내역
        '
        Me.견적내역.Controls.Add(Me.견적Grid)
        Me.견적내역.Location = New System.Drawing.Point(4, 26)
        Me.견적내역.Name = "견적내역"
        Me.견적내역.Padding = New System.Windows.Forms.Padding(3)
        Me.견적내역.Size = New System.Drawing.Size(1246, 574)
        Me.견적내역.TabIndex = 0
        Me.견적내역.Text = "견적내역"
        Me.견적내역.UseVisualStyleBackColor = True
        '
        '견적Grid
        '
        Me.견적Grid.AllowUserToAddRows = False
        Me.견적Grid.AllowUserToDeleteRows = False
        Me.견적Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.견적Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.견적Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.견적Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.견적Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.견적Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.견적Grid.DefaultCellStyle = DataGridViewCellStyle4
        Me.견적Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.견적Grid.Location = New System.Drawing.Point(3, 3)
        Me.견적Grid.MultiSelect = False
        Me.견적Grid.Name = "견적Grid"
        Me.견적Grid.ReadOnly = True
        Me.견적Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.견적Grid.RowHeadersVisible = False
        Me.견적Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.견적Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.견적Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.견적Grid.RowTemplate.Height = 23
        Me.견적Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.견적Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.견적Grid.Size = New System.Drawing.Size(1240, 568)
        Me.견적Grid.TabIndex = 1
        '
        '주문내역
        '
        Me.주문내역.Controls.Add(Me.SplitContainer4)
        Me.주문내역.Location = New System.Drawing.Point(4, 26)
        Me.주문내역.Name = "주문내역"
        Me.주문내역.Padding = New System.Windows.Forms.Padding(3)
        Me.주문내역.Size = New System.Drawing.Size(1246, 574)
        Me.주문내역.TabIndex = 1
        Me.주문내역.Text = "주문내역"
        Me.주문내역.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.주문서Grid)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.주문서리스트Grid)
        Me.SplitContainer4.Size = New System.Drawing.Size(1240, 568)
        Me.SplitContainer4.SplitterDistance = 166
        Me.SplitContainer4.TabIndex = 4
        '
        '주문서Grid
        '
        Me.주문서Grid.AllowUserToAddRows = False
        Me.주문서Grid.AllowUserToDeleteRows = False
        Me.주문서Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.주문서Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.주문서Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.주문서Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.주문서Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.주문서Grid.DefaultCellStyle = DataGridViewCellStyle8
        Me.주문서Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.주문서Grid.Location = New System.Drawing.Point(0, 0)
        Me.주문서Grid.MultiSelect = False
        Me.주문서Grid.Name = "주문서Grid"
        Me.주문서Grid.ReadOnly = True
        Me.주문서Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.주문서Grid.RowHeadersVisible = False
        Me.주문서Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.주문서Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.주문서Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서Grid.RowTemplate.Height = 23
        Me.주문서Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.주문서Grid.Size = New System.Drawing.Size(1240, 166)
        Me.주문서Grid.TabIndex = 2
        '
        '주문서리스트Grid
        '
        Me.주문서리스트Grid.AllowUserToAddRows = False
        Me.주문서리스트Grid.AllowUserToDeleteRows = False
        Me.주문서리스트Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.주문서리스트Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.주문서리스트Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.주문서리스트Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서리스트Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.주문서리스트Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.주문서리스트Grid.DefaultCellStyle = DataGridViewCellStyle12
        Me.주문서리스트Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.주문서리스트Grid.Location = New System.Drawing.Point(0, 0)
        Me.주문서리스트Grid.MultiSelect = False
        Me.주문서리스트Grid.Name = "주문서리스트Grid"
        Me.주문서리스트Grid.ReadOnly = True
        Me.주문서리스트Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.주문서리스트Grid.RowHeadersVisible = False
        Me.주문서리스트Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.주문서리스트Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.주문서리스트Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서리스트Grid.RowTemplate.Height = 23
        Me.주문서리스트Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.주문서리스트Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.주문서리스트Grid.Size = New System.Drawing.Size(1240, 398)
        Me.주문서리스트Grid.TabIndex = 3
        '
        '고객불만내용
        '
        Me.고객불만내용.Controls.Add(Me.고객불만Grid)
        Me.고객불만내용.Location = New System.Drawing.Point(4, 26)
        Me.고객불만내용.Name = "고객불만내용"
        Me.고객불만내용.Size = New System.Drawing.Size(1246, 574)
        Me.고객불만내용.TabIndex = 4
        Me.고객불만내용.Text = "고객불만내용"
        Me.고객불만내용.UseVisualStyleBackColor = True
        '
        '고객불만Grid
        '
        Me.고객불만Grid.AllowUserToAddRows = False
        Me.고객불만Grid.AllowUserToDeleteRows = False
        Me.고객불만Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.고객불만Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.고객불만Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.고객불만Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.고객불만Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.고객불만Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.고객불만Grid.DefaultCellStyle = DataGridViewCellStyle16
        Me.고객불만Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.고객불만Grid.Location = New System.Drawing.Point(0, 0)
        Me.고객불만Grid.MultiSelect = False
        Me.고객불만Grid.Name = "고객불만Grid"
        Me.고객불만Grid.ReadOnly = True
        Me.고객불만Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.고객불만Grid.RowHeadersVisible = False
        Me.고객불만Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.고객불만Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.고객불만Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.고객불만Grid.RowTemplate.Height = 23
        Me.고객불만Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.고객불만Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.고객불만Grid.Size = New System.Drawing.Size(1246, 574)
        Me.고객불만Grid.TabIndex = 2
        '
        '상담일지
        '
        Me.상담일지.Controls.Add(Me.SplitContainer5)
        Me.상담일지.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.상담일지.Location = New System.Drawing.Point(4, 25)
        Me.상담일지.Name = "상담일지"
        Me.상담일지.Padding = New System.Windows.Forms.Padding(3)
        Me.상담일지.Size = New System.Drawing.Size(1262, 612)
        Me.상담일지.TabIndex = 1
        Me.상담일지.Text = "상담일지"
        Me.상담일지.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_차후일정)
        Me.SplitContainer5.Panel1.Controls.Add(Me.BT상담일지_수정등록)
        Me.SplitContainer5.Panel1.Controls.Add(Me.BT상담일지_신규등록)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label28)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_업무일지)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_일정체크)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label27)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_상담결과)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_상담내용)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_전화번호)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label25)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_상담장소)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_진행상태)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label23)
        Me.SplitContainer5.Panel1.Controls.Add(Me.거래처담당)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label22)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_영업담당)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TB_상담일)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.상담일지Grid)
        Me.SplitContainer5.Size = New System.Drawing.Size(1256, 606)
        Me.SplitContainer5.SplitterDistance = 256
        Me.SplitContainer5.TabIndex = 0
        '
        'TB_차후일정
        '
        Me.TB_차후일정.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB_차후일정.Location = New System.Drawing.Point(84, 185)
        Me.TB_차후일정.Name = "TB_차후일정"
        Me.TB_차후일정.Size = New System.Drawing.Size(161, 22)
        Me.TB_차후일정.TabIndex = 30
        Me.TB_차후일정.Tag = "[Date]"
        Me.TB_차후일정.Visible = False
        '
        'BT상담일지_수정등록
        '
        Me.BT상담일지_수정등록.Location = New System.Drawing.Point(156, 373)
        Me.BT상담일지_수정등록.Name = "BT상담일지_수정등록"
        Me.BT상담일지_수정등록.Size = New System.Drawing.Size(89, 25)
        Me.BT상담일지_수정등록.TabIndex = 29
        Me.BT상담일지_수정등록.Text = "수정등록"
        Me.BT상담일지_수정등록.UseVisualStyleBackColor = True
        '
        'BT상담일지_신규등록
        '
        Me.BT상담일지_신규등록.Location = New System.Drawing.Point(157, 227)
        Me.BT상담일지_신규등록.Name = "BT상담일지_신규등록"
        Me.BT상담일지_신규등록.Size = New System.Drawing.Size(89, 27)
        Me.BT상담일지_신규등록.TabIndex = 28
        Me.BT상담일지_신규등록.Text = "신규등록"
        Me.BT상담일지_신규등록.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 21)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "상담일"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_업무일지
        '
        Me.TB_업무일지.AutoSize = True
        Me.TB_업무일지.Location = New System.Drawing.Point(7, 213)
        Me.TB_업무일지.Name = "TB_업무일지"
        Me.TB_업무일지.Size = New System.Drawing.Size(195, 17)
        Me.TB_업무일지.TabIndex = 26
        Me.TB_업무일지.Text = "업무일지 ( 업무일지에 추가 )"
        Me.TB_업무일지.UseVisualStyleBackColor = True
        '
        'TB_일정체크
        '
        Me.TB_일정체크.AutoSize = True
        Me.TB_일정체크.Location = New System.Drawing.Point(7, 168)
        Me.TB_일정체크.Name = "TB_일정체크"
        Me.TB_일정체크.Size = New System.Drawing.Size(208, 17)
        Me.TB_일정체크.TabIndex = 25
        Me.TB_일정체크.Text = "일정체크 ( 일정체크에서 확인 )"
        Me.ToolTip1.SetToolTip(Me.TB_일정체크, "추후일정으로 등록됩니다.")
        Me.TB_일정체크.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(3, 376)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 21)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "상담결과"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_상담결과
        '
        Me.TB_상담결과.Location = New System.Drawing.Point(3, 400)
        Me.TB_상담결과.Multiline = True
        Me.TB_상담결과.Name = "TB_상담결과"
        Me.TB_상담결과.Size = New System.Drawing.Size(242, 110)
        Me.TB_상담결과.TabIndex = 23
        Me.TB_상담결과.Text = "상담결과"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(4, 233)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 21)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "상담내용"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_상담내용
        '
        Me.TB_상담내용.Location = New System.Drawing.Point(6, 257)
        Me.TB_상담내용.Multiline = True
        Me.TB_상담내용.Name = "TB_상담내용"
        Me.TB_상담내용.Size = New System.Drawing.Size(240, 110)
        Me.TB_상담내용.TabIndex = 21
        Me.TB_상담내용.Text = "상담내용"
        '
        'TB_전화번호
        '
        Me.TB_전화번호.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_전화번호.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_전화번호.FormattingEnabled = True
        Me.TB_전화번호.Location = New System.Drawing.Point(89, 141)
        Me.TB_전화번호.Name = "TB_전화번호"
        Me.TB_전화번호.Size = New System.Drawing.Size(161, 21)
        Me.TB_전화번호.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(8, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 21)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "전화번호"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_상담장소
        '
        Me.TB_상담장소.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_상담장소.FormattingEnabled = True
        Me.TB_상담장소.Location = New System.Drawing.Point(89, 116)
        Me.TB_상담장소.Name = "TB_상담장소"
        Me.TB_상담장소.Size = New System.Drawing.Size(161, 21)
        Me.TB_상담장소.TabIndex = 18
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 116)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 21)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "상담장소"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_진행상태
        '
        Me.TB_진행상태.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_진행상태.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_진행상태.FormattingEnabled = True
        Me.TB_진행상태.Location = New System.Drawing.Point(89, 91)
        Me.TB_진행상태.Name = "TB_진행상태"
        Me.TB_진행상태.Size = New System.Drawing.Size(161, 21)
        Me.TB_진행상태.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(8, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 21)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "진행상태"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '거래처담당
        '
        Me.거래처담당.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.거래처담당.FormattingEnabled = True
        Me.거래처담당.Location = New System.Drawing.Point(89, 66)
        Me.거래처담당.Name = "거래처담당"
        Me.거래처담당.Size = New System.Drawing.Size(161, 21)
        Me.거래처담당.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 21)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "거래처담당"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_영업담당
        '
        Me.TB_영업담당.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_영업담당.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_영업담당.FormattingEnabled = True
        Me.TB_영업담당.Location = New System.Drawing.Point(89, 41)
        Me.TB_영업담당.Name = "TB_영업담당"
        Me.TB_영업담당.Size = New System.Drawing.Size(161, 21)
        Me.TB_영업담당.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(8, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 21)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "영업담당"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_상담일
        '
        Me.TB_상담일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB_상담일.Location = New System.Drawing.Point(89, 15)
        Me.TB_상담일.Name = "TB_상담일"
        Me.TB_상담일.Size = New System.Drawing.Size(161, 22)
        Me.TB_상담일.TabIndex = 10
        Me.TB_상담일.Tag = "[Date]"
        '
        '상담일지Grid
        '
        Me.상담일지Grid.AllowUserToAddRows = False
        Me.상담일지Grid.AllowUserToDeleteRows = False
        Me.상담일지Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.상담일지Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.상담일지Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.상담일지Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.상담일지Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.상담일지Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.상담일지Grid.ContextMenuStrip = Me.GRIDMenuStrip1
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.상담일지Grid.DefaultCellStyle = DataGridViewCellStyle20
        Me.상담일지Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.상담일지Grid.Location = New System.Drawing.Point(0, 0)
        Me.상담일지Grid.MultiSelect = False
        Me.상담일지Grid.Name = "상담일지Grid"
        Me.상담일지Grid.ReadOnly = True
        Me.상담일지Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.상담일지Grid.RowHeadersVisible = False
        Me.상담일지Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.상담일지Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.상담일지Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.상담일지Grid.RowTemplate.Height = 23
        Me.상담일지Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.상담일지Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.상담일지Grid.Size = New System.Drawing.Size(996, 606)
        Me.상담일지Grid.TabIndex = 2
        '
        'GRIDMenuStrip1
        '
        Me.GRIDMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.상담일지삭제})
        Me.GRIDMenuStrip1.Name = "GRIDMenuStrip1"
        Me.GRIDMenuStrip1.Size = New System.Drawing.Size(147, 26)
        '
        '상담일지삭제
        '
        Me.상담일지삭제.Name = "상담일지삭제"
        Me.상담일지삭제.Size = New System.Drawing.Size(146, 22)
        Me.상담일지삭제.Text = "상담일지삭제"
        '
        '최근상담일지
        '
        Me.최근상담일지.Controls.Add(Me.SplitContainer6)
        Me.최근상담일지.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.최근상담일지.Location = New System.Drawing.Point(4, 25)
        Me.최근상담일지.Name = "최근상담일지"
        Me.최근상담일지.Size = New System.Drawing.Size(1262, 612)
        Me.최근상담일지.TabIndex = 2
        Me.최근상담일지.Text = "최근상담일지"
        Me.최근상담일지.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.CB전체보기)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer6.Panel1.Controls.Add(Me.CB업무일지)
        Me.SplitContainer6.Panel1.Controls.Add(Me.CB일정체크)
        Me.SplitContainer6.Panel1.Controls.Add(Me.CB_영업담당_최근상담일지)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.최근상담일지Grid)
        Me.SplitContainer6.Size = New System.Drawing.Size(1262, 612)
        Me.SplitContainer6.SplitterDistance = 34
        Me.SplitContainer6.TabIndex = 0
        '
        'CB전체보기
        '
        Me.CB전체보기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB전체보기.FormattingEnabled = True
        Me.CB전체보기.Items.AddRange(New Object() {"당월 ~ ", "1개월 이전 ~", "2개월 이전 ~", "3개월 이전 ~", "6개월 이전 ~", "금년 ~", "전년 ~"})
        Me.CB전체보기.Location = New System.Drawing.Point(16, 8)
        Me.CB전체보기.Name = "CB전체보기"
        Me.CB전체보기.Size = New System.Drawing.Size(121, 21)
        Me.CB전체보기.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.CB전체보기, "기간을 선택하세요.")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(579, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 27)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "상담일지조회"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CB업무일지
        '
        Me.CB업무일지.AutoSize = True
        Me.CB업무일지.Location = New System.Drawing.Point(426, 10)
        Me.CB업무일지.Name = "CB업무일지"
        Me.CB업무일지.Size = New System.Drawing.Size(147, 17)
        Me.CB업무일지.TabIndex = 28
        Me.CB업무일지.Text = "업무일지내용만 보기"
        Me.CB업무일지.UseVisualStyleBackColor = True
        '
        'CB일정체크
        '
        Me.CB일정체크.AutoSize = True
        Me.CB일정체크.Location = New System.Drawing.Point(277, 10)
        Me.CB일정체크.Name = "CB일정체크"
        Me.CB일정체크.Size = New System.Drawing.Size(143, 17)
        Me.CB일정체크.TabIndex = 26
        Me.CB일정체크.Text = "일정체크내용만보기"
        Me.CB일정체크.UseVisualStyleBackColor = True
        '
        'CB_영업담당_최근상담일지
        '
        Me.CB_영업담당_최근상담일지.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_영업담당_최근상담일지.FormattingEnabled = True
        Me.CB_영업담당_최근상담일지.Location = New System.Drawing.Point(143, 9)
        Me.CB_영업담당_최근상담일지.Name = "CB_영업담당_최근상담일지"
        Me.CB_영업담당_최근상담일지.Size = New System.Drawing.Size(121, 21)
        Me.CB_영업담당_최근상담일지.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CB_영업담당_최근상담일지, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        '최근상담일지Grid
        '
        Me.최근상담일지Grid.AllowUserToAddRows = False
        Me.최근상담일지Grid.AllowUserToDeleteRows = False
        Me.최근상담일지Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.최근상담일지Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.최근상담일지Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.최근상담일지Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.최근상담일지Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.최근상담일지Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.최근상담일지Grid.DefaultCellStyle = DataGridViewCellStyle24
        Me.최근상담일지Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.최근상담일지Grid.Location = New System.Drawing.Point(0, 0)
        Me.최근상담일지Grid.MultiSelect = False
        Me.최근상담일지Grid.Name = "최근상담일지Grid"
        Me.최근상담일지Grid.ReadOnly = True
        Me.최근상담일지Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.최근상담일지Grid.RowHeadersVisible = False
        Me.최근상담일지Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.최근상담일지Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.최근상담일지Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.최근상담일지Grid.RowTemplate.Height = 23
        Me.최근상담일지Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.최근상담일지Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.최근상담일지Grid.Size = New System.Drawing.Size(1262, 574)
        Me.최근상담일지Grid.TabIndex = 2
        '
        '일정체크
        '
        Me.일정체크.Controls.Add(Me.SkyCalendar)
        Me.일정체크.Location = New System.Drawing.Point(4, 25)
        Me.일정체크.Name = "일정체크"
        Me.일정체크.Size = New System.Drawing.Size(1262, 612)
        Me.일정체크.TabIndex = 7
        Me.일정체크.Text = "일정체크"
        Me.일정체크.UseVisualStyleBackColor = True
        '
        'SkyCalendar
        '
        Me.SkyCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SkyCalendar.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SkyCalendar.Location = New System.Drawing.Point(0, 0)
        Me.SkyCalendar.Name = "SkyCalendar"
        '
        'SkyCalendar.Panel1
        '
        Me.SkyCalendar.Panel1.Controls.Add(Me.CB업무일지_일정체크)
        Me.SkyCalendar.Panel1.Controls.Add(Me.CB일정체크_일정체크)
        Me.SkyCalendar.Panel1.Controls.Add(Me.CB_영업담당_일정체크)
        Me.SkyCalendar.Panel1.Controls.Add(Me.BT일정체크)
        '
        'SkyCalendar.Panel2
        '
        Me.SkyCalendar.Panel2.Controls.Add(Me.일정체크Grid)
        Me.SkyCalendar.Size = New System.Drawing.Size(1262, 612)
        Me.SkyCalendar.SplitterDistance = 806
        Me.SkyCalendar.TabIndex = 1
        '
        'CB업무일지_일정체크
        '
        Me.CB업무일지_일정체크.AutoSize = True
        Me.CB업무일지_일정체크.Location = New System.Drawing.Point(286, 4)
        Me.CB업무일지_일정체크.Name = "CB업무일지_일정체크"
        Me.CB업무일지_일정체크.Size = New System.Drawing.Size(136, 16)
        Me.CB업무일지_일정체크.TabIndex = 38
        Me.CB업무일지_일정체크.Text = "업무일지내용만 보기"
        Me.CB업무일지_일정체크.UseVisualStyleBackColor = True
        '
        'CB일정체크_일정체크
        '
        Me.CB일정체크_일정체크.AutoSize = True
        Me.CB일정체크_일정체크.Location = New System.Drawing.Point(137, 4)
        Me.CB일정체크_일정체크.Name = "CB일정체크_일정체크"
        Me.CB일정체크_일정체크.Size = New System.Drawing.Size(132, 16)
        Me.CB일정체크_일정체크.TabIndex = 37
        Me.CB일정체크_일정체크.Text = "일정체크내용만보기"
        Me.CB일정체크_일정체크.UseVisualStyleBackColor = True
        '
        'CB_영업담당_일정체크
        '
        Me.CB_영업담당_일정체크.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_영업담당_일정체크.FormattingEnabled = True
        Me.CB_영업담당_일정체크.Location = New System.Drawing.Point(3, 3)
        Me.CB_영업담당_일정체크.Name = "CB_영업담당_일정체크"
        Me.CB_영업담당_일정체크.Size = New System.Drawing.Size(121, 20)
        Me.CB_영업담당_일정체크.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.CB_영업담당_일정체크, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'BT일정체크
        '
        Me.BT일정체크.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT일정체크.Location = New System.Drawing.Point(428, -2)
        Me.BT일정체크.Name = "BT일정체크"
        Me.BT일정체크.Size = New System.Drawing.Size(102, 27)
        Me.BT일정체크.TabIndex = 35
        Me.BT일정체크.Text = "화면재생성"
        Me.BT일정체크.UseVisualStyleBackColor = False
        '
        '일정체크Grid
        '
        Me.일정체크Grid.AllowUserToAddRows = False
        Me.일정체크Grid.AllowUserToDeleteRows = False
        Me.일정체크Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.일정체크Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.일정체크Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.일정체크Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.일정체크Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.일정체크Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.일정체크Grid.DefaultCellStyle = DataGridViewCellStyle28
        Me.일정체크Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.일정체크Grid.Location = New System.Drawing.Point(0, 0)
        Me.일정체크Grid.MultiSelect = False
        Me.일정체크Grid.Name = "일정체크Grid"
        Me.일정체크Grid.ReadOnly = True
        Me.일정체크Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.일정체크Grid.RowHeadersVisible = False
        Me.일정체크Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.일정체크Grid.RowTemplate.Height = 23
        Me.일정체크Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.일정체크Grid.Size = New System.Drawing.Size(452, 612)
        Me.일정체크Grid.TabIndex = 3
        '
        '영업일지
        '
        Me.영업일지.Controls.Add(Me.SplitContainer_업무일지)
        Me.영업일지.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.영업일지.Location = New System.Drawing.Point(4, 25)
        Me.영업일지.Name = "영업일지"
        Me.영업일지.Size = New System.Drawing.Size(1262, 612)
        Me.영업일지.TabIndex = 6
        Me.영업일지.Text = "업무일지"
        Me.영업일지.UseVisualStyleBackColor = True
        '
        'SplitContainer_업무일지
        '
        Me.SplitContainer_업무일지.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_업무일지.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer_업무일지.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_업무일지.Name = "SplitContainer_업무일지"
        Me.SplitContainer_업무일지.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_업무일지.Panel1
        '
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.BT_업무일지_금주)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.Label주간_날짜)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.BT업무일지_출력)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.CB_영업담당_업무일지)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.CB_업무일지_구분)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.CB_업무일지_YEAR)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.BT업무일지_생성)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.CB_업무일지_WEEK)
        Me.SplitContainer_업무일지.Panel1.Controls.Add(Me.CB_업무일지_MONTH)
        '
        'SplitContainer_업무일지.Panel2
        '
        Me.SplitContainer_업무일지.Panel2.Controls.Add(Me.업무일지Grid)
        Me.SplitContainer_업무일지.Size = New System.Drawing.Size(1262, 612)
        Me.SplitContainer_업무일지.SplitterDistance = 32
        Me.SplitContainer_업무일지.TabIndex = 2
        '
        'BT_업무일지_금주
        '
        Me.BT_업무일지_금주.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_업무일지_금주.Location = New System.Drawing.Point(497, 2)
        Me.BT_업무일지_금주.Name = "BT_업무일지_금주"
        Me.BT_업무일지_금주.Size = New System.Drawing.Size(45, 27)
        Me.BT_업무일지_금주.TabIndex = 43
        Me.BT_업무일지_금주.Text = "금주"
        Me.BT_업무일지_금주.UseVisualStyleBackColor = False
        '
        'Label주간_날짜
        '
        Me.Label주간_날짜.AutoSize = True
        Me.Label주간_날짜.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label주간_날짜.ForeColor = System.Drawing.Color.Blue
        Me.Label주간_날짜.Location = New System.Drawing.Point(548, 10)
        Me.Label주간_날짜.Name = "Label주간_날짜"
        Me.Label주간_날짜.Size = New System.Drawing.Size(62, 13)
        Me.Label주간_날짜.TabIndex = 42
        Me.Label주간_날짜.Text = "Label29"
        '
        'BT업무일지_출력
        '
        Me.BT업무일지_출력.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT업무일지_출력.Location = New System.Drawing.Point(993, 5)
        Me.BT업무일지_출력.Name = "BT업무일지_출력"
        Me.BT업무일지_출력.Size = New System.Drawing.Size(118, 27)
        Me.BT업무일지_출력.TabIndex = 41
        Me.BT업무일지_출력.Text = "주간보고서출력"
        Me.BT업무일지_출력.UseVisualStyleBackColor = False
        '
        'CB_영업담당_업무일지
        '
        Me.CB_영업담당_업무일지.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_영업담당_업무일지.FormattingEnabled = True
        Me.CB_영업담당_업무일지.Location = New System.Drawing.Point(3, 3)
        Me.CB_영업담당_업무일지.Name = "CB_영업담당_업무일지"
        Me.CB_영업담당_업무일지.Size = New System.Drawing.Size(121, 21)
        Me.CB_영업담당_업무일지.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.CB_영업담당_업무일지, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'CB_업무일지_구분
        '
        Me.CB_업무일지_구분.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_업무일지_구분.FormattingEnabled = True
        Me.CB_업무일지_구분.Items.AddRange(New Object() {"전체 생성", "견적,주문내용", "견적내용", "주문내용", "불만내용", "상담내용", "견적,상담내용"})
        Me.CB_업무일지_구분.Location = New System.Drawing.Point(130, 3)
        Me.CB_업무일지_구분.Name = "CB_업무일지_구분"
        Me.CB_업무일지_구분.Size = New System.Drawing.Size(121, 21)
        Me.CB_업무일지_구분.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.CB_업무일지_구분, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'CB_업무일지_YEAR
        '
        Me.CB_업무일지_YEAR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_업무일지_YEAR.FormattingEnabled = True
        Me.CB_업무일지_YEAR.Location = New System.Drawing.Point(257, 3)
        Me.CB_업무일지_YEAR.Name = "CB_업무일지_YEAR"
        Me.CB_업무일지_YEAR.Size = New System.Drawing.Size(90, 21)
        Me.CB_업무일지_YEAR.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.CB_업무일지_YEAR, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'BT업무일지_생성
        '
        Me.BT업무일지_생성.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT업무일지_생성.Location = New System.Drawing.Point(885, 4)
        Me.BT업무일지_생성.Name = "BT업무일지_생성"
        Me.BT업무일지_생성.Size = New System.Drawing.Size(102, 27)
        Me.BT업무일지_생성.TabIndex = 35
        Me.BT업무일지_생성.Text = "업무일지생성"
        Me.BT업무일지_생성.UseVisualStyleBackColor = False
        '
        'CB_업무일지_WEEK
        '
        Me.CB_업무일지_WEEK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_업무일지_WEEK.FormattingEnabled = True
        Me.CB_업무일지_WEEK.Items.AddRange(New Object() {"1 주차", "2 주차", "3 주차", "4 주차", "5 주차", "6 주차"})
        Me.CB_업무일지_WEEK.Location = New System.Drawing.Point(425, 3)
        Me.CB_업무일지_WEEK.Name = "CB_업무일지_WEEK"
        Me.CB_업무일지_WEEK.Size = New System.Drawing.Size(66, 21)
        Me.CB_업무일지_WEEK.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.CB_업무일지_WEEK, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        'CB_업무일지_MONTH
        '
        Me.CB_업무일지_MONTH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_업무일지_MONTH.FormattingEnabled = True
        Me.CB_업무일지_MONTH.Items.AddRange(New Object() {"01 월", "02 월", "03 월", "04 월", "05 월", "06 월", "07 월", "08 월", "09 월", "10 월", "11 월", "12 월"})
        Me.CB_업무일지_MONTH.Location = New System.Drawing.Point(353, 3)
        Me.CB_업무일지_MONTH.Name = "CB_업무일지_MONTH"
        Me.CB_업무일지_MONTH.Size = New System.Drawing.Size(66, 21)
        Me.CB_업무일지_MONTH.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.CB_업무일지_MONTH, "영업담당을 선택하시면 해당되는 거래처만 리스트됩니다.")
        '
        '업무일지Grid
        '
        Me.업무일지Grid.AllowUserToAddRows = False
        Me.업무일지Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.업무일지Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.업무일지Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.업무일지Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.업무일지Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.업무일지Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.업무일지Grid.DefaultCellStyle = DataGridViewCellStyle31
        Me.업무일지Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.업무일지Grid.Location = New System.Drawing.Point(0, 0)
        Me.업무일지Grid.MultiSelect = False
        Me.업무일지Grid.Name = "업무일지Grid"
        Me.업무일지Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.업무일지Grid.RowHeadersVisible = False
        Me.업무일지Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.업무일지Grid.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.업무일지Grid.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.업무일지Grid.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.업무일지Grid.RowTemplate.Height = 23
        Me.업무일지Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.업무일지Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.업무일지Grid.Size = New System.Drawing.Size(1262, 576)
        Me.업무일지Grid.TabIndex = 3
        '
        'Tab고객불만
        '
        Me.Tab고객불만.Controls.Add(Me.SplitContainer고객불만)
        Me.Tab고객불만.Location = New System.Drawing.Point(4, 25)
        Me.Tab고객불만.Name = "Tab고객불만"
        Me.Tab고객불만.Size = New System.Drawing.Size(1262, 612)
        Me.Tab고객불만.TabIndex = 8
        Me.Tab고객불만.Text = "고객불만일정"
        Me.Tab고객불만.UseVisualStyleBackColor = True
        '
        'SplitContainer고객불만
        '
        Me.SplitContainer고객불만.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer고객불만.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer고객불만.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer고객불만.Name = "SplitContainer고객불만"
        '
        'SplitContainer고객불만.Panel1
        '
        Me.SplitContainer고객불만.Panel1.Controls.Add(Me.B고객불만T일정체크)
        '
        'SplitContainer고객불만.Panel2
        '
        Me.SplitContainer고객불만.Panel2.Controls.Add(Me.고객불만일지Grid)
        Me.SplitContainer고객불만.Size = New System.Drawing.Size(1262, 612)
        Me.SplitContainer고객불만.SplitterDistance = 806
        Me.SplitContainer고객불만.TabIndex = 2
        '
        'B고객불만T일정체크
        '
        Me.B고객불만T일정체크.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.B고객불만T일정체크.Location = New System.Drawing.Point(701, 0)
        Me.B고객불만T일정체크.Name = "B고객불만T일정체크"
        Me.B고객불만T일정체크.Size = New System.Drawing.Size(102, 27)
        Me.B고객불만T일정체크.TabIndex = 35
        Me.B고객불만T일정체크.Text = "화면재생성"
        Me.B고객불만T일정체크.UseVisualStyleBackColor = False
        '
        '고객불만일지Grid
        '
        Me.고객불만일지Grid.AllowUserToAddRows = False
        Me.고객불만일지Grid.AllowUserToDeleteRows = False
        Me.고객불만일지Grid.AllowUserToOrderColumns = True
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.고객불만일지Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
        Me.고객불만일지Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.고객불만일지Grid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.고객불만일지Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.고객불만일지Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle36.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.고객불만일지Grid.DefaultCellStyle = DataGridViewCellStyle36
        Me.고객불만일지Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.고객불만일지Grid.Location = New System.Drawing.Point(0, 0)
        Me.고객불만일지Grid.MultiSelect = False
        Me.고객불만일지Grid.Name = "고객불만일지Grid"
        Me.고객불만일지Grid.ReadOnly = True
        Me.고객불만일지Grid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.고객불만일지Grid.RowHeadersVisible = False
        Me.고객불만일지Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.고객불만일지Grid.RowTemplate.Height = 23
        Me.고객불만일지Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.고객불만일지Grid.Size = New System.Drawing.Size(452, 612)
        Me.고객불만일지Grid.TabIndex = 3
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'frm_SA_고객관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 742)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_고객관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "고객관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.담당자Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.거래처정보.ResumeLayout(False)
        Me.Tab거래처.ResumeLayout(False)
        Me.거래처정보상세.ResumeLayout(False)
        Me.거래처정보상세.PerformLayout()
        Me.견적내역.ResumeLayout(False)
        CType(Me.견적Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.주문내역.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.주문서Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.주문서리스트Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.고객불만내용.ResumeLayout(False)
        CType(Me.고객불만Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.상담일지.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.상담일지Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRIDMenuStrip1.ResumeLayout(False)
        Me.최근상담일지.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.최근상담일지Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.일정체크.ResumeLayout(False)
        Me.SkyCalendar.Panel1.ResumeLayout(False)
        Me.SkyCalendar.Panel1.PerformLayout()
        Me.SkyCalendar.Panel2.ResumeLayout(False)
        CType(Me.SkyCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SkyCalendar.ResumeLayout(False)
        CType(Me.일정체크Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.영업일지.ResumeLayout(False)
        Me.SplitContainer_업무일지.Panel1.ResumeLayout(False)
        Me.SplitContainer_업무일지.Panel1.PerformLayout()
        Me.SplitContainer_업무일지.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer_업무일지, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_업무일지.ResumeLayout(False)
        CType(Me.업무일지Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab고객불만.ResumeLayout(False)
        Me.SplitContainer고객불만.Panel1.ResumeLayout(False)
        Me.SplitContainer고객불만.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer고객불만, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer고객불만.ResumeLayout(False)
        CType(Me.고객불만일지Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
