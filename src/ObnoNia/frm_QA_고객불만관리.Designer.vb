Namespace ObnoNia
Partial Class frm_QA_고객불만관리
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TB베아링조치후소음 = New System.Windows.Forms.TextBox()
        Me.TB베아링조치후축방향 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TB베아링조치후수평 = New System.Windows.Forms.TextBox()
        Me.TB베아링조치후수직 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TB베아링조치전소음 = New System.Windows.Forms.TextBox()
        Me.TB베아링조치전축방향 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TB베아링조치전수평 = New System.Windows.Forms.TextBox()
        Me.TB베아링조치전수직 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RB무상처리 = New System.Windows.Forms.RadioButton()
        Me.TB유상처리주문번호 = New System.Windows.Forms.TextBox()
        Me.총금액 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TB모터처리내용 = New System.Windows.Forms.TextBox()
        Me.TB예방조치 = New System.Windows.Forms.TextBox()
        Me.TB작업내역 = New System.Windows.Forms.TextBox()
        Me.TB문제점발생요인 = New System.Windows.Forms.TextBox()
        Me.TB기타처리내용 = New System.Windows.Forms.TextBox()
        Me.TB고객불만내용 = New System.Windows.Forms.TextBox()
        Me.TB송풍기처리내용 = New System.Windows.Forms.TextBox()
        Me.TB고객의소리 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TB제품명검색 = New System.Windows.Forms.TextBox()
        Me.TB현장명검색 = New System.Windows.Forms.TextBox()
        Me.TB접수번호검색 = New System.Windows.Forms.TextBox()
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.TB메일 = New System.Windows.Forms.Label()
        Me.TBHP = New System.Windows.Forms.Label()
        Me.TBFAX = New System.Windows.Forms.Label()
        Me.TBTEL = New System.Windows.Forms.Label()
        Me.TB고객부서 = New System.Windows.Forms.Label()
        Me.TB직급 = New System.Windows.Forms.Label()
        Me.장비번호 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.TB접수종료일 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB접수시작일 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BT엑셀로 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LB메일 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BT수정등록 = New System.Windows.Forms.Button()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB거래처 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB접수번호 = New System.Windows.Forms.TextBox()
        Me.TB현장명 = New System.Windows.Forms.TextBox()
        Me.TB거래처담당자 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB현장담당자 = New System.Windows.Forms.TextBox()
        Me.TB제품명 = New System.Windows.Forms.TextBox()
        Me.TB주문번호 = New System.Windows.Forms.TextBox()
        Me.TB영업담당 = New System.Windows.Forms.ComboBox()
        Me.TB주문서선택 = New System.Windows.Forms.Button()
        Me.TB작성일 = New System.Windows.Forms.DateTimePicker()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RB유상처리 = New System.Windows.Forms.RadioButton()
        Me.TB모터기타 = New System.Windows.Forms.TextBox()
        Me.TB모터소음 = New System.Windows.Forms.TextBox()
        Me.TB모터진동 = New System.Windows.Forms.TextBox()
        Me.TB모터벨트교체 = New System.Windows.Forms.TextBox()
        Me.TB모터풀리교체 = New System.Windows.Forms.TextBox()
        Me.TB모터베아링교체 = New System.Windows.Forms.TextBox()
        Me.TB모터전체교체 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TB작업자 = New System.Windows.Forms.TextBox()
        Me.BT문서열기 = New System.Windows.Forms.Button()
        Me.화면정리btn = New System.Windows.Forms.Button()
        Me.TB수량 = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.TB_DB_SAVE = New System.Windows.Forms.Button()
        Me.삭제_btn = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.베아링2 = New System.Windows.Forms.ComboBox()
        Me.베아링1 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TB현장위치 = New System.Windows.Forms.TextBox()
        Me.TB송풍기기타 = New System.Windows.Forms.TextBox()
        Me.TB출하일자 = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TB주문서선택1 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TB송풍기소음 = New System.Windows.Forms.TextBox()
        Me.TB작업시작일 = New System.Windows.Forms.DateTimePicker()
        Me.TB송풍기진동 = New System.Windows.Forms.TextBox()
        Me.TB작업종료일 = New System.Windows.Forms.DateTimePicker()
        Me.TB송풍기벨트교체 = New System.Windows.Forms.TextBox()
        Me.TB송풍기풀리교체 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB송풍기베어링교체 = New System.Windows.Forms.TextBox()
        Me.TB송풍기축교체 = New System.Windows.Forms.TextBox()
        Me.TB송풍기날개교체 = New System.Windows.Forms.TextBox()
        Me.TB송풍기전체교체 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB현장담당전화 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.주문서_합계 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TB처리완료일 = New System.Windows.Forms.DateTimePicker()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TB처리완료시작일 = New System.Windows.Forms.DateTimePicker()
        Me.TB처리완료 = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TB외주비 = New System.Windows.Forms.TextBox()
        Me.TB인건비 = New System.Windows.Forms.TextBox()
        Me.TB식대 = New System.Windows.Forms.TextBox()
        Me.TB숙박비 = New System.Windows.Forms.TextBox()
        Me.TB통행료 = New System.Windows.Forms.TextBox()
        Me.TB유류대 = New System.Windows.Forms.TextBox()
        Me.TB운행거리 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TB자재비 = New System.Windows.Forms.TextBox()
        Me.TB유류비용 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(866, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(185, 16)
        Me.Label70.TabIndex = 193
        Me.Label70.Text = "운행거리는 km를 입력하세요."
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.ForeColor = System.Drawing.Color.Red
        Me.Label71.Location = New System.Drawing.Point(866, 38)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 16)
        Me.Label71.TabIndex = 194
        Me.Label71.Text = "Km당 가격"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB베아링조치후소음
        '
        Me.TB베아링조치후소음.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB베아링조치후소음.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치후소음.Location = New System.Drawing.Point(616, 274)
        Me.TB베아링조치후소음.Name = "TB베아링조치후소음"
        Me.TB베아링조치후소음.Size = New System.Drawing.Size(190, 21)
        Me.TB베아링조치후소음.TabIndex = 47
        Me.TB베아링조치후소음.Text = "소음조치후"
        '
        'TB베아링조치후축방향
        '
        Me.TB베아링조치후축방향.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB베아링조치후축방향.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치후축방향.Location = New System.Drawing.Point(616, 249)
        Me.TB베아링조치후축방향.Name = "TB베아링조치후축방향"
        Me.TB베아링조치후축방향.Size = New System.Drawing.Size(190, 21)
        Me.TB베아링조치후축방향.TabIndex = 46
        Me.TB베아링조치후축방향.Text = "축방향조치후"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label58.Location = New System.Drawing.Point(572, 272)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(237, 27)
        Me.Label58.TabIndex = 191
        Me.Label58.Text = "소음"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label59.Location = New System.Drawing.Point(572, 246)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(237, 27)
        Me.Label59.TabIndex = 190
        Me.Label59.Text = "축방향"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB베아링조치후수평
        '
        Me.TB베아링조치후수평.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB베아링조치후수평.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치후수평.Location = New System.Drawing.Point(616, 222)
        Me.TB베아링조치후수평.Name = "TB베아링조치후수평"
        Me.TB베아링조치후수평.Size = New System.Drawing.Size(190, 21)
        Me.TB베아링조치후수평.TabIndex = 45
        Me.TB베아링조치후수평.Text = "수평조치후"
        '
        'TB베아링조치후수직
        '
        Me.TB베아링조치후수직.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB베아링조치후수직.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치후수직.Location = New System.Drawing.Point(616, 197)
        Me.TB베아링조치후수직.Name = "TB베아링조치후수직"
        Me.TB베아링조치후수직.Size = New System.Drawing.Size(190, 21)
        Me.TB베아링조치후수직.TabIndex = 44
        Me.TB베아링조치후수직.Text = "수직조치후"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label60.Location = New System.Drawing.Point(572, 220)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(237, 27)
        Me.Label60.TabIndex = 187
        Me.Label60.Text = "수평"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label61.Location = New System.Drawing.Point(572, 194)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(237, 27)
        Me.Label61.TabIndex = 186
        Me.Label61.Text = "수직"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label62.Location = New System.Drawing.Point(572, 174)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(237, 21)
        Me.Label62.TabIndex = 185
        Me.Label62.Text = "조 치 후"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB베아링조치전소음
        '
        Me.TB베아링조치전소음.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB베아링조치전소음.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치전소음.Location = New System.Drawing.Point(616, 146)
        Me.TB베아링조치전소음.Name = "TB베아링조치전소음"
        Me.TB베아링조치전소음.Size = New System.Drawing.Size(187, 21)
        Me.TB베아링조치전소음.TabIndex = 43
        Me.TB베아링조치전소음.Text = "소음조치전"
        '
        'TB베아링조치전축방향
        '
        Me.TB베아링조치전축방향.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB베아링조치전축방향.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치전축방향.Location = New System.Drawing.Point(616, 120)
        Me.TB베아링조치전축방향.Name = "TB베아링조치전축방향"
        Me.TB베아링조치전축방향.Size = New System.Drawing.Size(187, 21)
        Me.TB베아링조치전축방향.TabIndex = 42
        Me.TB베아링조치전축방향.Text = "축방향조치전"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label55.Location = New System.Drawing.Point(572, 143)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(237, 27)
        Me.Label55.TabIndex = 182
        Me.Label55.Text = "소음"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label56.Location = New System.Drawing.Point(572, 117)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(237, 27)
        Me.Label56.TabIndex = 181
        Me.Label56.Text = "축방향"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB베아링조치전수평
        '
        Me.TB베아링조치전수평.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB베아링조치전수평.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치전수평.Location = New System.Drawing.Point(616, 94)
        Me.TB베아링조치전수평.Name = "TB베아링조치전수평"
        Me.TB베아링조치전수평.Size = New System.Drawing.Size(187, 21)
        Me.TB베아링조치전수평.TabIndex = 41
        Me.TB베아링조치전수평.Text = "수평조치전"
        '
        'TB베아링조치전수직
        '
        Me.TB베아링조치전수직.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB베아링조치전수직.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB베아링조치전수직.Location = New System.Drawing.Point(616, 68)
        Me.TB베아링조치전수직.Name = "TB베아링조치전수직"
        Me.TB베아링조치전수직.Size = New System.Drawing.Size(187, 21)
        Me.TB베아링조치전수직.TabIndex = 40
        Me.TB베아링조치전수직.Text = "수직조치전"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.Location = New System.Drawing.Point(572, 91)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(237, 27)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "수평"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label34.Location = New System.Drawing.Point(572, 65)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(237, 27)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "수직"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.Location = New System.Drawing.Point(572, 45)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(237, 22)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "조 치 전"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(572, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(237, 20)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "베어링 진동 및 소음 관련"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RB무상처리
        '
        Me.RB무상처리.AutoSize = True
        Me.RB무상처리.Checked = True
        Me.RB무상처리.Location = New System.Drawing.Point(164, 11)
        Me.RB무상처리.Name = "RB무상처리"
        Me.RB무상처리.Size = New System.Drawing.Size(47, 16)
        Me.RB무상처리.TabIndex = 14
        Me.RB무상처리.TabStop = True
        Me.RB무상처리.Text = "무상"
        Me.RB무상처리.UseVisualStyleBackColor = True
        Me.RB무상처리.Visible = False
        '
        'TB유상처리주문번호
        '
        Me.TB유상처리주문번호.Location = New System.Drawing.Point(61, 36)
        Me.TB유상처리주문번호.Name = "TB유상처리주문번호"
        Me.TB유상처리주문번호.Size = New System.Drawing.Size(97, 21)
        Me.TB유상처리주문번호.TabIndex = 15
        Me.TB유상처리주문번호.Text = "유상시주문번호"
        '
        '총금액
        '
        Me.총금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.총금액.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.총금액.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.총금액.ForeColor = System.Drawing.Color.Blue
        Me.총금액.Location = New System.Drawing.Point(877, 260)
        Me.총금액.Name = "총금액"
        Me.총금액.Size = New System.Drawing.Size(163, 25)
        Me.총금액.TabIndex = 201
        Me.총금액.Text = "금액"
        Me.총금액.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(6, 122)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(56, 119)
        Me.Label63.TabIndex = 183
        Me.Label63.Text = "고 객" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "불 만" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사 항"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(21, 409)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 88)
        Me.Label30.TabIndex = 180
        Me.Label30.Text = "문제점" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "발 생" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "요 인"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(21, 303)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 100)
        Me.Label37.TabIndex = 127
        Me.Label37.Text = "기 타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처 리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "내 용"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(6, 247)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 126)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "송풍기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처 리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "내 용"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(660, 247)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 126)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "모 터" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처 리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "내 용"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(572, 409)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(56, 88)
        Me.Label65.TabIndex = 186
        Me.Label65.Text = "예방조치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "재발방지" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "대  책"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(572, 303)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 100)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "고 객" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "소 리"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(21, 39)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(56, 260)
        Me.Label64.TabIndex = 185
        Me.Label64.Text = "작 업" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "내 역"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB모터처리내용
        '
        Me.TB모터처리내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터처리내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB모터처리내용.Location = New System.Drawing.Point(715, 247)
        Me.TB모터처리내용.Multiline = True
        Me.TB모터처리내용.Name = "TB모터처리내용"
        Me.TB모터처리내용.Size = New System.Drawing.Size(517, 126)
        Me.TB모터처리내용.TabIndex = 27
        Me.TB모터처리내용.Text = "모터처리내용"
        '
        'TB예방조치
        '
        Me.TB예방조치.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB예방조치.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB예방조치.Location = New System.Drawing.Point(627, 409)
        Me.TB예방조치.Multiline = True
        Me.TB예방조치.Name = "TB예방조치"
        Me.TB예방조치.Size = New System.Drawing.Size(430, 88)
        Me.TB예방조치.TabIndex = 39
        Me.TB예방조치.Text = "예방조치(재발방지대책)"
        '
        'TB작업내역
        '
        Me.TB작업내역.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB작업내역.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB작업내역.Location = New System.Drawing.Point(76, 39)
        Me.TB작업내역.Multiline = True
        Me.TB작업내역.Name = "TB작업내역"
        Me.TB작업내역.Size = New System.Drawing.Size(490, 260)
        Me.TB작업내역.TabIndex = 35
        Me.TB작업내역.Text = "작업내역"
        '
        'TB문제점발생요인
        '
        Me.TB문제점발생요인.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB문제점발생요인.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB문제점발생요인.Location = New System.Drawing.Point(76, 409)
        Me.TB문제점발생요인.Multiline = True
        Me.TB문제점발생요인.Name = "TB문제점발생요인"
        Me.TB문제점발생요인.Size = New System.Drawing.Size(490, 88)
        Me.TB문제점발생요인.TabIndex = 37
        Me.TB문제점발생요인.Text = "문제점발생요인"
        '
        'TB기타처리내용
        '
        Me.TB기타처리내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB기타처리내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB기타처리내용.Location = New System.Drawing.Point(76, 303)
        Me.TB기타처리내용.Multiline = True
        Me.TB기타처리내용.Name = "TB기타처리내용"
        Me.TB기타처리내용.Size = New System.Drawing.Size(490, 100)
        Me.TB기타처리내용.TabIndex = 36
        Me.TB기타처리내용.Text = "기타처리내용"
        '
        'TB고객불만내용
        '
        Me.TB고객불만내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB고객불만내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB고객불만내용.Location = New System.Drawing.Point(61, 122)
        Me.TB고객불만내용.Multiline = True
        Me.TB고객불만내용.Name = "TB고객불만내용"
        Me.TB고객불만내용.Size = New System.Drawing.Size(589, 119)
        Me.TB고객불만내용.TabIndex = 17
        Me.TB고객불만내용.Text = "고객불만사항"
        '
        'TB송풍기처리내용
        '
        Me.TB송풍기처리내용.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기처리내용.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB송풍기처리내용.Location = New System.Drawing.Point(61, 247)
        Me.TB송풍기처리내용.Multiline = True
        Me.TB송풍기처리내용.Name = "TB송풍기처리내용"
        Me.TB송풍기처리내용.Size = New System.Drawing.Size(589, 126)
        Me.TB송풍기처리내용.TabIndex = 17
        Me.TB송풍기처리내용.Text = "송풍기처리내용"
        '
        'TB고객의소리
        '
        Me.TB고객의소리.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB고객의소리.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB고객의소리.Location = New System.Drawing.Point(627, 303)
        Me.TB고객의소리.Multiline = True
        Me.TB고객의소리.Name = "TB고객의소리"
        Me.TB고객의소리.Size = New System.Drawing.Size(430, 100)
        Me.TB고객의소리.TabIndex = 38
        Me.TB고객의소리.Text = "고객의 소리"
        '
        'TB제품명검색
        '
        Me.TB제품명검색.Location = New System.Drawing.Point(411, 37)
        Me.TB제품명검색.Name = "TB제품명검색"
        Me.TB제품명검색.Size = New System.Drawing.Size(107, 21)
        Me.TB제품명검색.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TB제품명검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB현장명검색
        '
        Me.TB현장명검색.Location = New System.Drawing.Point(509, 7)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(116, 21)
        Me.TB현장명검색.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TB현장명검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB접수번호검색
        '
        Me.TB접수번호검색.Location = New System.Drawing.Point(366, 7)
        Me.TB접수번호검색.Name = "TB접수번호검색"
        Me.TB접수번호검색.Size = New System.Drawing.Size(76, 21)
        Me.TB접수번호검색.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TB접수번호검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(52, 7)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(244, 20)
        Me.Cb거래처_검색.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Cb거래처_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB메일
        '
        Me.TB메일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB메일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB메일.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB메일.ForeColor = System.Drawing.Color.Blue
        Me.TB메일.Location = New System.Drawing.Point(478, 82)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(172, 20)
        Me.TB메일.TabIndex = 134
        Me.TB메일.Text = "메일"
        Me.TB메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB메일, "더블클릭하시면 메일을 보내실수 있습니다.")
        '
        'TBHP
        '
        Me.TBHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBHP.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBHP.ForeColor = System.Drawing.Color.Blue
        Me.TBHP.Location = New System.Drawing.Point(342, 82)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(125, 20)
        Me.TBHP.TabIndex = 133
        Me.TBHP.Text = "HP"
        Me.TBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TBHP, "거개처담당 핸드폰 NO")
        '
        'TBFAX
        '
        Me.TBFAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBFAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBFAX.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBFAX.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX.Location = New System.Drawing.Point(342, 57)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(125, 20)
        Me.TBFAX.TabIndex = 132
        Me.TBFAX.Text = "FAX"
        Me.TBFAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TBFAX, "거개처담당 FAX NO")
        '
        'TBTEL
        '
        Me.TBTEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBTEL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBTEL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBTEL.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL.Location = New System.Drawing.Point(478, 59)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(172, 20)
        Me.TBTEL.TabIndex = 131
        Me.TBTEL.Text = "TEL"
        Me.TBTEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TBTEL, "거개처담당 TEL")
        '
        'TB고객부서
        '
        Me.TB고객부서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB고객부서.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB고객부서.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB고객부서.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서.Location = New System.Drawing.Point(539, 34)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(111, 20)
        Me.TB고객부서.TabIndex = 130
        Me.TB고객부서.Text = "고객부서"
        Me.TB고객부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB고객부서, "거개처담당 고객부서")
        '
        'TB직급
        '
        Me.TB직급.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB직급.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB직급.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB직급.ForeColor = System.Drawing.Color.Blue
        Me.TB직급.Location = New System.Drawing.Point(478, 35)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(56, 20)
        Me.TB직급.TabIndex = 129
        Me.TB직급.Text = "직급"
        Me.TB직급.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB직급, "거개처담당 직급")
        '
        '장비번호
        '
        Me.장비번호.Location = New System.Drawing.Point(729, 114)
        Me.장비번호.Name = "장비번호"
        Me.장비번호.Size = New System.Drawing.Size(503, 50)
        Me.장비번호.TabIndex = 236
        Me.장비번호.Text = "장비번호"
        Me.ToolTip1.SetToolTip(Me.장비번호, "클릭하시면 복사됩니다.")
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(958, 9)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 127
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'TB접수종료일
        '
        Me.TB접수종료일.Location = New System.Drawing.Point(754, 7)
        Me.TB접수종료일.Name = "TB접수종료일"
        Me.TB접수종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB접수종료일.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(733, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB메일)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer2.Size = New System.Drawing.Size(1253, 81)
        Me.SplitContainer2.SplitterDistance = 30
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TB현장명검색)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.TB제품명검색)
        Me.GroupBox1.Controls.Add(Me.TB접수종료일)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB접수시작일)
        Me.GroupBox1.Controls.Add(Me.TB접수번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1253, 30)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TB접수시작일
        '
        Me.TB접수시작일.Location = New System.Drawing.Point(676, 7)
        Me.TB접수시작일.Name = "TB접수시작일"
        Me.TB접수시작일.Size = New System.Drawing.Size(52, 21)
        Me.TB접수시작일.TabIndex = 4
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(1037, 6)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(364, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "제품명"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(1141, 6)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(95, 23)
        Me.BT엑셀로.TabIndex = 41
        Me.BT엑셀로.Text = "고객불만대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(615, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "작성일"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(290, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "접수번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(-24, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(448, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(827, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 12)
        Me.Label11.TabIndex = 128
        Me.Label11.Text = "작성일  예 : 20071101"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1253, 47)
        Me.DataGridView.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(259, 195)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 16)
        Me.Label25.TabIndex = 106
        Me.Label25.Text = "부서"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(512, 167)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 16)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "처리방안"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB메일
        '
        Me.LB메일.Location = New System.Drawing.Point(88, 200)
        Me.LB메일.Name = "LB메일"
        Me.LB메일.Size = New System.Drawing.Size(55, 16)
        Me.LB메일.TabIndex = 92
        Me.LB메일.Text = "메일주소"
        Me.LB메일.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(492, 207)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "불만내용"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(262, 239)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "FAX"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(278, 260)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 16)
        Me.Label29.TabIndex = 84
        Me.Label29.Text = "HP"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(264, 216)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 16)
        Me.Label28.TabIndex = 82
        Me.Label28.Text = "TEL"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(596, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 14)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "불량유형"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(175, 5)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(119, 34)
        Me.BT수정등록.TabIndex = 0
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "수정등록"
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(13, 5)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(119, 34)
        Me.BT신규등록.TabIndex = 0
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "접수번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(295, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처
        '
        Me.TB거래처.FormattingEnabled = True
        Me.TB거래처.Location = New System.Drawing.Point(342, 9)
        Me.TB거래처.Name = "TB거래처"
        Me.TB거래처.Size = New System.Drawing.Size(308, 20)
        Me.TB거래처.TabIndex = 2
        Me.TB거래처.Text = "거래처"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(660, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(295, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB접수번호
        '
        Me.TB접수번호.Enabled = False
        Me.TB접수번호.Location = New System.Drawing.Point(61, 10)
        Me.TB접수번호.Name = "TB접수번호"
        Me.TB접수번호.Size = New System.Drawing.Size(97, 21)
        Me.TB접수번호.TabIndex = 0
        '
        'TB현장명
        '
        Me.TB현장명.Location = New System.Drawing.Point(731, 12)
        Me.TB현장명.Name = "TB현장명"
        Me.TB현장명.Size = New System.Drawing.Size(501, 21)
        Me.TB현장명.TabIndex = 4
        Me.TB현장명.Text = "현장명"
        '
        'TB거래처담당자
        '
        Me.TB거래처담당자.FormattingEnabled = True
        Me.TB거래처담당자.Location = New System.Drawing.Point(342, 35)
        Me.TB거래처담당자.Name = "TB거래처담당자"
        Me.TB거래처담당자.Size = New System.Drawing.Size(129, 20)
        Me.TB거래처담당자.TabIndex = 3
        Me.TB거래처담당자.Text = "거래처담당자"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(660, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "현장담당자"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장담당자
        '
        Me.TB현장담당자.Location = New System.Drawing.Point(731, 64)
        Me.TB현장담당자.Name = "TB현장담당자"
        Me.TB현장담당자.Size = New System.Drawing.Size(129, 21)
        Me.TB현장담당자.TabIndex = 5
        Me.TB현장담당자.Text = "현장담당자"
        '
        'TB제품명
        '
        Me.TB제품명.Location = New System.Drawing.Point(731, 164)
        Me.TB제품명.Name = "TB제품명"
        Me.TB제품명.Size = New System.Drawing.Size(501, 21)
        Me.TB제품명.TabIndex = 8
        Me.TB제품명.Text = "제품명"
        '
        'TB주문번호
        '
        Me.TB주문번호.Location = New System.Drawing.Point(731, 87)
        Me.TB주문번호.Name = "TB주문번호"
        Me.TB주문번호.Size = New System.Drawing.Size(129, 21)
        Me.TB주문번호.TabIndex = 10
        Me.TB주문번호.Text = "1111"
        '
        'TB영업담당
        '
        Me.TB영업담당.FormattingEnabled = True
        Me.TB영업담당.Location = New System.Drawing.Point(63, 86)
        Me.TB영업담당.Name = "TB영업담당"
        Me.TB영업담당.Size = New System.Drawing.Size(95, 20)
        Me.TB영업담당.TabIndex = 0
        Me.TB영업담당.Text = "홍길동"
        '
        'TB주문서선택
        '
        Me.TB주문서선택.ForeColor = System.Drawing.Color.Blue
        Me.TB주문서선택.Location = New System.Drawing.Point(865, 86)
        Me.TB주문서선택.Name = "TB주문서선택"
        Me.TB주문서선택.Size = New System.Drawing.Size(27, 20)
        Me.TB주문서선택.TabIndex = 13
        Me.TB주문서선택.TabStop = False
        Me.TB주문서선택.Text = "..."
        Me.TB주문서선택.UseVisualStyleBackColor = True
        '
        'TB작성일
        '
        Me.TB작성일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB작성일.Location = New System.Drawing.Point(61, 63)
        Me.TB작성일.Name = "TB작성일"
        Me.TB작성일.Size = New System.Drawing.Size(97, 21)
        Me.TB작성일.TabIndex = 1
        Me.TB작성일.Tag = "[Date]"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 63)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 128
        Me.Label38.Text = "작성일"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(863, 215)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 16)
        Me.Label24.TabIndex = 113
        Me.Label24.Text = "~"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(372, 448)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 147
        Me.Label48.Text = "기타"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(300, 448)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 146
        Me.Label47.Text = "소음"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(300, 424)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 145
        Me.Label46.Text = "진동"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(196, 448)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 12)
        Me.Label45.TabIndex = 144
        Me.Label45.Text = "벨트교체"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(196, 424)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 12)
        Me.Label44.TabIndex = 143
        Me.Label44.Text = "풀리교체"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(93, 448)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 142
        Me.Label43.Text = "베아링교체"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(93, 424)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 12)
        Me.Label42.TabIndex = 141
        Me.Label42.Text = "축교체"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(7, 448)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 140
        Me.Label41.Text = "날개교체"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(7, 424)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 139
        Me.Label40.Text = "전체교체"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.White
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(6, 386)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(644, 23)
        Me.Label66.TabIndex = 187
        Me.Label66.Text = "송풍기  처리수량을 입력하세요."
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.White
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(660, 386)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(572, 22)
        Me.Label67.TabIndex = 188
        Me.Label67.Text = "모터  처리수량을 입력하세요."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(660, 407)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(572, 72)
        Me.Label68.TabIndex = 189
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Location = New System.Drawing.Point(6, 408)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(644, 71)
        Me.Label69.TabIndex = 190
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(666, 193)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 179
        Me.Label16.Text = "수량"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(660, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 138
        Me.Label39.Text = "현장주소"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(660, 168)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "제품명"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(660, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "작업일정"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(906, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "출하일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(660, 91)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 108
        Me.Label27.Text = "제조번호"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RB유상처리
        '
        Me.RB유상처리.AutoSize = True
        Me.RB유상처리.Location = New System.Drawing.Point(217, 12)
        Me.RB유상처리.Name = "RB유상처리"
        Me.RB유상처리.Size = New System.Drawing.Size(47, 16)
        Me.RB유상처리.TabIndex = 14
        Me.RB유상처리.Text = "유상"
        Me.RB유상처리.UseVisualStyleBackColor = True
        Me.RB유상처리.Visible = False
        '
        'TB모터기타
        '
        Me.TB모터기타.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터기타.Location = New System.Drawing.Point(1078, 445)
        Me.TB모터기타.Name = "TB모터기타"
        Me.TB모터기타.Size = New System.Drawing.Size(26, 21)
        Me.TB모터기타.TabIndex = 31
        Me.TB모터기타.Text = "0"
        Me.TB모터기타.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터소음
        '
        Me.TB모터소음.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터소음.Location = New System.Drawing.Point(945, 444)
        Me.TB모터소음.Name = "TB모터소음"
        Me.TB모터소음.Size = New System.Drawing.Size(26, 21)
        Me.TB모터소음.TabIndex = 34
        Me.TB모터소음.Text = "0"
        Me.TB모터소음.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터진동
        '
        Me.TB모터진동.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터진동.Location = New System.Drawing.Point(945, 420)
        Me.TB모터진동.Name = "TB모터진동"
        Me.TB모터진동.Size = New System.Drawing.Size(26, 21)
        Me.TB모터진동.TabIndex = 30
        Me.TB모터진동.Text = "0"
        Me.TB모터진동.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터벨트교체
        '
        Me.TB모터벨트교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터벨트교체.Location = New System.Drawing.Point(846, 444)
        Me.TB모터벨트교체.Name = "TB모터벨트교체"
        Me.TB모터벨트교체.Size = New System.Drawing.Size(26, 21)
        Me.TB모터벨트교체.TabIndex = 33
        Me.TB모터벨트교체.Text = "0"
        Me.TB모터벨트교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터풀리교체
        '
        Me.TB모터풀리교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터풀리교체.Location = New System.Drawing.Point(846, 420)
        Me.TB모터풀리교체.Name = "TB모터풀리교체"
        Me.TB모터풀리교체.Size = New System.Drawing.Size(26, 21)
        Me.TB모터풀리교체.TabIndex = 29
        Me.TB모터풀리교체.Text = "0"
        Me.TB모터풀리교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터베아링교체
        '
        Me.TB모터베아링교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터베아링교체.Location = New System.Drawing.Point(737, 444)
        Me.TB모터베아링교체.Name = "TB모터베아링교체"
        Me.TB모터베아링교체.Size = New System.Drawing.Size(26, 21)
        Me.TB모터베아링교체.TabIndex = 32
        Me.TB모터베아링교체.Text = "0"
        Me.TB모터베아링교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB모터전체교체
        '
        Me.TB모터전체교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB모터전체교체.Location = New System.Drawing.Point(737, 420)
        Me.TB모터전체교체.Name = "TB모터전체교체"
        Me.TB모터전체교체.Size = New System.Drawing.Size(26, 21)
        Me.TB모터전체교체.TabIndex = 28
        Me.TB모터전체교체.Text = "0"
        Me.TB모터전체교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(1033, 449)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 165
        Me.Label49.Text = "기타"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(913, 448)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 164
        Me.Label50.Text = "소음"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(913, 424)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 163
        Me.Label51.Text = "진동"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(789, 448)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 12)
        Me.Label52.TabIndex = 162
        Me.Label52.Text = "벨트교체"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB작업자
        '
        Me.TB작업자.Location = New System.Drawing.Point(900, 189)
        Me.TB작업자.Name = "TB작업자"
        Me.TB작업자.Size = New System.Drawing.Size(114, 21)
        Me.TB작업자.TabIndex = 9
        Me.TB작업자.Text = "작업자"
        '
        'BT문서열기
        '
        Me.BT문서열기.ForeColor = System.Drawing.Color.Blue
        Me.BT문서열기.Location = New System.Drawing.Point(471, 5)
        Me.BT문서열기.Name = "BT문서열기"
        Me.BT문서열기.Size = New System.Drawing.Size(119, 34)
        Me.BT문서열기.TabIndex = 0
        Me.BT문서열기.TabStop = False
        Me.BT문서열기.Text = "문서열기"
        Me.BT문서열기.UseVisualStyleBackColor = True
        '
        '화면정리btn
        '
        Me.화면정리btn.ForeColor = System.Drawing.Color.Blue
        Me.화면정리btn.Location = New System.Drawing.Point(633, 5)
        Me.화면정리btn.Name = "화면정리btn"
        Me.화면정리btn.Size = New System.Drawing.Size(119, 34)
        Me.화면정리btn.TabIndex = 0
        Me.화면정리btn.TabStop = False
        Me.화면정리btn.Text = "화면정리"
        Me.화면정리btn.UseVisualStyleBackColor = True
        '
        'TB수량
        '
        Me.TB수량.Location = New System.Drawing.Point(731, 191)
        Me.TB수량.Name = "TB수량"
        Me.TB수량.Size = New System.Drawing.Size(39, 21)
        Me.TB수량.TabIndex = 9
        Me.TB수량.Text = "1"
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1253, 656)
        Me.SplitContainer1.SplitterDistance = 81
        Me.SplitContainer1.TabIndex = 2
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TB_DB_SAVE)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT신규등록)
        Me.SplitContainer3.Panel1.Controls.Add(Me.삭제_btn)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT문서열기)
        Me.SplitContainer3.Panel1.Controls.Add(Me.화면정리btn)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT수정등록)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1253, 571)
        Me.SplitContainer3.SplitterDistance = 42
        Me.SplitContainer3.TabIndex = 235
        '
        'TB_DB_SAVE
        '
        Me.TB_DB_SAVE.ForeColor = System.Drawing.Color.Blue
        Me.TB_DB_SAVE.Location = New System.Drawing.Point(323, 5)
        Me.TB_DB_SAVE.Name = "TB_DB_SAVE"
        Me.TB_DB_SAVE.Size = New System.Drawing.Size(119, 34)
        Me.TB_DB_SAVE.TabIndex = 210
        Me.TB_DB_SAVE.TabStop = False
        Me.TB_DB_SAVE.Text = "DB등록"
        Me.TB_DB_SAVE.UseVisualStyleBackColor = True
        '
        '삭제_btn
        '
        Me.삭제_btn.ForeColor = System.Drawing.Color.Red
        Me.삭제_btn.Location = New System.Drawing.Point(905, 5)
        Me.삭제_btn.Name = "삭제_btn"
        Me.삭제_btn.Size = New System.Drawing.Size(126, 34)
        Me.삭제_btn.TabIndex = 209
        Me.삭제_btn.TabStop = False
        Me.삭제_btn.Text = "자료삭제"
        Me.삭제_btn.UseVisualStyleBackColor = True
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
        Me.TabControl1.Size = New System.Drawing.Size(1253, 525)
        Me.TabControl1.TabIndex = 234
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.장비번호)
        Me.TabPage1.Controls.Add(Me.Label84)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.RB유상처리)
        Me.TabPage1.Controls.Add(Me.베아링2)
        Me.TabPage1.Controls.Add(Me.베아링1)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.TB현장위치)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.TB주문서선택)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.TB주문번호)
        Me.TabPage1.Controls.Add(Me.TB송풍기기타)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.TB출하일자)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.TB주문서선택1)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.TB유상처리주문번호)
        Me.TabPage1.Controls.Add(Me.TB송풍기소음)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.TB작업시작일)
        Me.TabPage1.Controls.Add(Me.TB송풍기진동)
        Me.TabPage1.Controls.Add(Me.RB무상처리)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.TB제품명)
        Me.TabPage1.Controls.Add(Me.TB작업종료일)
        Me.TabPage1.Controls.Add(Me.TB송풍기벨트교체)
        Me.TabPage1.Controls.Add(Me.TB작업자)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.TB수량)
        Me.TabPage1.Controls.Add(Me.TB송풍기풀리교체)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.TB송풍기베어링교체)
        Me.TabPage1.Controls.Add(Me.TB모터전체교체)
        Me.TabPage1.Controls.Add(Me.TB송풍기축교체)
        Me.TabPage1.Controls.Add(Me.TB모터베아링교체)
        Me.TabPage1.Controls.Add(Me.TB송풍기날개교체)
        Me.TabPage1.Controls.Add(Me.TB모터풀리교체)
        Me.TabPage1.Controls.Add(Me.TB송풍기전체교체)
        Me.TabPage1.Controls.Add(Me.TB모터벨트교체)
        Me.TabPage1.Controls.Add(Me.TB모터진동)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.TB모터소음)
        Me.TabPage1.Controls.Add(Me.TB현장담당전화)
        Me.TabPage1.Controls.Add(Me.TB모터기타)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.TB메일)
        Me.TabPage1.Controls.Add(Me.TBHP)
        Me.TabPage1.Controls.Add(Me.Label67)
        Me.TabPage1.Controls.Add(Me.TBFAX)
        Me.TabPage1.Controls.Add(Me.TBTEL)
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.TB고객부서)
        Me.TabPage1.Controls.Add(Me.TB직급)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.TB거래처)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.TB접수번호)
        Me.TabPage1.Controls.Add(Me.TB현장명)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.TB거래처담당자)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.TB현장담당자)
        Me.TabPage1.Controls.Add(Me.TB영업담당)
        Me.TabPage1.Controls.Add(Me.TB작성일)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.TB송풍기처리내용)
        Me.TabPage1.Controls.Add(Me.TB고객불만내용)
        Me.TabPage1.Controls.Add(Me.TB모터처리내용)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label68)
        Me.TabPage1.Controls.Add(Me.주문서_합계)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1245, 499)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "접수내용"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(660, 114)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(53, 12)
        Me.Label84.TabIndex = 235
        Me.Label84.Text = "장비상세"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(6, 86)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(41, 12)
        Me.Label83.TabIndex = 234
        Me.Label83.Text = "작성자"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '베아링2
        '
        Me.베아링2.BackColor = System.Drawing.SystemColors.Window
        Me.베아링2.Cursor = System.Windows.Forms.Cursors.Default
        Me.베아링2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.베아링2.Location = New System.Drawing.Point(531, 444)
        Me.베아링2.Name = "베아링2"
        Me.베아링2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.베아링2.Size = New System.Drawing.Size(90, 20)
        Me.베아링2.TabIndex = 232
        '
        '베아링1
        '
        Me.베아링1.BackColor = System.Drawing.SystemColors.Window
        Me.베아링1.Cursor = System.Windows.Forms.Cursors.Default
        Me.베아링1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.베아링1.Location = New System.Drawing.Point(531, 420)
        Me.베아링1.Name = "베아링1"
        Me.베아링1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.베아링1.Size = New System.Drawing.Size(90, 20)
        Me.베아링1.TabIndex = 231
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(458, 424)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(65, 12)
        Me.Label82.TabIndex = 233
        Me.Label82.Text = "베아리종류"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB현장위치
        '
        Me.TB현장위치.Location = New System.Drawing.Point(731, 37)
        Me.TB현장위치.Name = "TB현장위치"
        Me.TB현장위치.Size = New System.Drawing.Size(501, 21)
        Me.TB현장위치.TabIndex = 7
        Me.TB현장위치.Text = "현장주소"
        '
        'TB송풍기기타
        '
        Me.TB송풍기기타.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기기타.Location = New System.Drawing.Point(407, 443)
        Me.TB송풍기기타.Name = "TB송풍기기타"
        Me.TB송풍기기타.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기기타.TabIndex = 22
        Me.TB송풍기기타.Text = "0"
        Me.TB송풍기기타.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB출하일자
        '
        Me.TB출하일자.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB출하일자.Location = New System.Drawing.Point(972, 87)
        Me.TB출하일자.Name = "TB출하일자"
        Me.TB출하일자.Size = New System.Drawing.Size(106, 21)
        Me.TB출하일자.TabIndex = 11
        Me.TB출하일자.Tag = "[Date]"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(670, 424)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(53, 12)
        Me.Label57.TabIndex = 157
        Me.Label57.Text = "전체교체"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB주문서선택1
        '
        Me.TB주문서선택1.ForeColor = System.Drawing.Color.Blue
        Me.TB주문서선택1.Location = New System.Drawing.Point(32, 36)
        Me.TB주문서선택1.Name = "TB주문서선택1"
        Me.TB주문서선택1.Size = New System.Drawing.Size(27, 20)
        Me.TB주문서선택1.TabIndex = 225
        Me.TB주문서선택1.TabStop = False
        Me.TB주문서선택1.Text = "..."
        Me.TB주문서선택1.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(670, 448)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 160
        Me.Label54.Text = "베아링교체"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB송풍기소음
        '
        Me.TB송풍기소음.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기소음.Location = New System.Drawing.Point(332, 444)
        Me.TB송풍기소음.Name = "TB송풍기소음"
        Me.TB송풍기소음.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기소음.TabIndex = 26
        Me.TB송풍기소음.Text = "0"
        Me.TB송풍기소음.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB작업시작일
        '
        Me.TB작업시작일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB작업시작일.Location = New System.Drawing.Point(731, 213)
        Me.TB작업시작일.Name = "TB작업시작일"
        Me.TB작업시작일.Size = New System.Drawing.Size(106, 21)
        Me.TB작업시작일.TabIndex = 12
        Me.TB작업시작일.Tag = "[Date]"
        '
        'TB송풍기진동
        '
        Me.TB송풍기진동.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기진동.Location = New System.Drawing.Point(332, 420)
        Me.TB송풍기진동.Name = "TB송풍기진동"
        Me.TB송풍기진동.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기진동.TabIndex = 21
        Me.TB송풍기진동.Text = "0"
        Me.TB송풍기진동.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB작업종료일
        '
        Me.TB작업종료일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB작업종료일.Location = New System.Drawing.Point(900, 213)
        Me.TB작업종료일.Name = "TB작업종료일"
        Me.TB작업종료일.Size = New System.Drawing.Size(106, 21)
        Me.TB작업종료일.TabIndex = 13
        Me.TB작업종료일.Tag = "[Date]"
        '
        'TB송풍기벨트교체
        '
        Me.TB송풍기벨트교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기벨트교체.Location = New System.Drawing.Point(253, 444)
        Me.TB송풍기벨트교체.Name = "TB송풍기벨트교체"
        Me.TB송풍기벨트교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기벨트교체.TabIndex = 25
        Me.TB송풍기벨트교체.Text = "0"
        Me.TB송풍기벨트교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB송풍기풀리교체
        '
        Me.TB송풍기풀리교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기풀리교체.Location = New System.Drawing.Point(253, 420)
        Me.TB송풍기풀리교체.Name = "TB송풍기풀리교체"
        Me.TB송풍기풀리교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기풀리교체.TabIndex = 20
        Me.TB송풍기풀리교체.Text = "0"
        Me.TB송풍기풀리교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(829, 191)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 177
        Me.Label13.Text = "작업자"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB송풍기베어링교체
        '
        Me.TB송풍기베어링교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기베어링교체.Location = New System.Drawing.Point(159, 444)
        Me.TB송풍기베어링교체.Name = "TB송풍기베어링교체"
        Me.TB송풍기베어링교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기베어링교체.TabIndex = 24
        Me.TB송풍기베어링교체.Text = "0"
        Me.TB송풍기베어링교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB송풍기축교체
        '
        Me.TB송풍기축교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기축교체.Location = New System.Drawing.Point(159, 420)
        Me.TB송풍기축교체.Name = "TB송풍기축교체"
        Me.TB송풍기축교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기축교체.TabIndex = 19
        Me.TB송풍기축교체.Text = "0"
        Me.TB송풍기축교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB송풍기날개교체
        '
        Me.TB송풍기날개교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기날개교체.Location = New System.Drawing.Point(61, 444)
        Me.TB송풍기날개교체.Name = "TB송풍기날개교체"
        Me.TB송풍기날개교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기날개교체.TabIndex = 23
        Me.TB송풍기날개교체.Text = "0"
        Me.TB송풍기날개교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB송풍기전체교체
        '
        Me.TB송풍기전체교체.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB송풍기전체교체.Location = New System.Drawing.Point(61, 420)
        Me.TB송풍기전체교체.Name = "TB송풍기전체교체"
        Me.TB송풍기전체교체.Size = New System.Drawing.Size(26, 21)
        Me.TB송풍기전체교체.TabIndex = 18
        Me.TB송풍기전체교체.Text = "0"
        Me.TB송풍기전체교체.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(906, 65)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 136
        Me.Label36.Text = "전화번호"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장담당전화
        '
        Me.TB현장담당전화.Location = New System.Drawing.Point(971, 65)
        Me.TB현장담당전화.Name = "TB현장담당전화"
        Me.TB현장담당전화.Size = New System.Drawing.Size(261, 21)
        Me.TB현장담당전화.TabIndex = 6
        Me.TB현장담당전화.Text = "전화번호"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(789, 424)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 161
        Me.Label53.Text = "풀리교체"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '주문서_합계
        '
        Me.주문서_합계.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.주문서_합계.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.주문서_합계.ForeColor = System.Drawing.Color.Blue
        Me.주문서_합계.Location = New System.Drawing.Point(159, 35)
        Me.주문서_합계.Name = "주문서_합계"
        Me.주문서_합계.Size = New System.Drawing.Size(130, 20)
        Me.주문서_합계.TabIndex = 226
        Me.주문서_합계.Text = "합계금액"
        Me.주문서_합계.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.TB처리완료일)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.TB처리완료시작일)
        Me.TabPage2.Controls.Add(Me.TB처리완료)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.TB외주비)
        Me.TabPage2.Controls.Add(Me.TB인건비)
        Me.TabPage2.Controls.Add(Me.TB식대)
        Me.TabPage2.Controls.Add(Me.TB숙박비)
        Me.TabPage2.Controls.Add(Me.TB통행료)
        Me.TabPage2.Controls.Add(Me.TB유류대)
        Me.TabPage2.Controls.Add(Me.TB운행거리)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.TB기타처리내용)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.TB베아링조치전수직)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.TB자재비)
        Me.TabPage2.Controls.Add(Me.TB고객의소리)
        Me.TabPage2.Controls.Add(Me.TB유류비용)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.TB베아링조치전수평)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.TB문제점발생요인)
        Me.TabPage2.Controls.Add(Me.총금액)
        Me.TabPage2.Controls.Add(Me.TB베아링조치후소음)
        Me.TabPage2.Controls.Add(Me.TB작업내역)
        Me.TabPage2.Controls.Add(Me.TB베아링조치후축방향)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.TB예방조치)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.TB베아링조치전축방향)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.TB베아링조치전소음)
        Me.TabPage2.Controls.Add(Me.TB베아링조치후수평)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.TB베아링조치후수직)
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1245, 499)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "처리결과"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(208, 11)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 16)
        Me.Label81.TabIndex = 230
        Me.Label81.Text = "~"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB처리완료일
        '
        Me.TB처리완료일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB처리완료일.Location = New System.Drawing.Point(244, 9)
        Me.TB처리완료일.Name = "TB처리완료일"
        Me.TB처리완료일.Size = New System.Drawing.Size(99, 21)
        Me.TB처리완료일.TabIndex = 229
        Me.TB처리완료일.Tag = "[Date]"
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label76.Location = New System.Drawing.Point(1008, 106)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(32, 16)
        Me.Label76.TabIndex = 222
        Me.Label76.Text = "km"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB처리완료시작일
        '
        Me.TB처리완료시작일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB처리완료시작일.Location = New System.Drawing.Point(99, 9)
        Me.TB처리완료시작일.Name = "TB처리완료시작일"
        Me.TB처리완료시작일.Size = New System.Drawing.Size(99, 21)
        Me.TB처리완료시작일.TabIndex = 227
        Me.TB처리완료시작일.Tag = "[Date]"
        '
        'TB처리완료
        '
        Me.TB처리완료.AutoSize = True
        Me.TB처리완료.Location = New System.Drawing.Point(21, 9)
        Me.TB처리완료.Name = "TB처리완료"
        Me.TB처리완료.Size = New System.Drawing.Size(72, 16)
        Me.TB처리완료.TabIndex = 228
        Me.TB처리완료.Text = "처리완료"
        Me.TB처리완료.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label80.Location = New System.Drawing.Point(871, 126)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(79, 16)
        Me.Label80.TabIndex = 224
        Me.Label80.Text = "유류대"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB외주비
        '
        Me.TB외주비.Location = New System.Drawing.Point(959, 235)
        Me.TB외주비.Name = "TB외주비"
        Me.TB외주비.Size = New System.Drawing.Size(56, 21)
        Me.TB외주비.TabIndex = 56
        Me.TB외주비.Text = "100"
        Me.TB외주비.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB인건비
        '
        Me.TB인건비.Location = New System.Drawing.Point(959, 213)
        Me.TB인건비.Name = "TB인건비"
        Me.TB인건비.Size = New System.Drawing.Size(56, 21)
        Me.TB인건비.TabIndex = 55
        Me.TB인건비.Text = "100"
        Me.TB인건비.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB식대
        '
        Me.TB식대.Location = New System.Drawing.Point(959, 191)
        Me.TB식대.Name = "TB식대"
        Me.TB식대.Size = New System.Drawing.Size(56, 21)
        Me.TB식대.TabIndex = 54
        Me.TB식대.Text = "100"
        Me.TB식대.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB숙박비
        '
        Me.TB숙박비.Location = New System.Drawing.Point(959, 169)
        Me.TB숙박비.Name = "TB숙박비"
        Me.TB숙박비.Size = New System.Drawing.Size(56, 21)
        Me.TB숙박비.TabIndex = 53
        Me.TB숙박비.Text = "100"
        Me.TB숙박비.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB통행료
        '
        Me.TB통행료.Location = New System.Drawing.Point(959, 147)
        Me.TB통행료.Name = "TB통행료"
        Me.TB통행료.Size = New System.Drawing.Size(56, 21)
        Me.TB통행료.TabIndex = 52
        Me.TB통행료.Text = "100"
        Me.TB통행료.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB유류대
        '
        Me.TB유류대.Location = New System.Drawing.Point(959, 126)
        Me.TB유류대.Name = "TB유류대"
        Me.TB유류대.Size = New System.Drawing.Size(56, 21)
        Me.TB유류대.TabIndex = 51
        Me.TB유류대.Text = "100"
        Me.TB유류대.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB운행거리
        '
        Me.TB운행거리.Location = New System.Drawing.Point(959, 104)
        Me.TB운행거리.Name = "TB운행거리"
        Me.TB운행거리.Size = New System.Drawing.Size(56, 21)
        Me.TB운행거리.TabIndex = 50
        Me.TB운행거리.Text = "100"
        Me.TB운행거리.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label79.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label79.Location = New System.Drawing.Point(874, 196)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(79, 16)
        Me.Label79.TabIndex = 215
        Me.Label79.Text = "식대"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label78.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label78.Location = New System.Drawing.Point(874, 218)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(79, 16)
        Me.Label78.TabIndex = 214
        Me.Label78.Text = "인건비"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label77.Location = New System.Drawing.Point(874, 240)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(79, 16)
        Me.Label77.TabIndex = 213
        Me.Label77.Text = "외주비"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label75.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label75.Location = New System.Drawing.Point(874, 174)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(79, 16)
        Me.Label75.TabIndex = 212
        Me.Label75.Text = "숙박비"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label74.Location = New System.Drawing.Point(874, 152)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(79, 16)
        Me.Label74.TabIndex = 211
        Me.Label74.Text = "통행료"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label73.Location = New System.Drawing.Point(874, 105)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(79, 16)
        Me.Label73.TabIndex = 210
        Me.Label73.Text = "운행거리"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label72.Location = New System.Drawing.Point(874, 83)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(79, 16)
        Me.Label72.TabIndex = 209
        Me.Label72.Text = "자재비"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB자재비
        '
        Me.TB자재비.Location = New System.Drawing.Point(959, 82)
        Me.TB자재비.Name = "TB자재비"
        Me.TB자재비.Size = New System.Drawing.Size(56, 21)
        Me.TB자재비.TabIndex = 49
        Me.TB자재비.Text = "100"
        Me.TB자재비.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB유류비용
        '
        Me.TB유류비용.Location = New System.Drawing.Point(992, 37)
        Me.TB유류비용.Name = "TB유류비용"
        Me.TB유류비용.Size = New System.Drawing.Size(59, 21)
        Me.TB유류비용.TabIndex = 48
        Me.TB유류비용.Text = "100"
        Me.TB유류비용.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.Location = New System.Drawing.Point(868, 61)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(189, 234)
        Me.Label31.TabIndex = 208
        Me.Label31.Text = "비용 처리"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.UploadPannel)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1245, 499)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "첨부화일"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(3, 0)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(557, 389)
        Me.UploadPannel.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(768, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(119, 34)
        Me.Button1.TabIndex = 211
        Me.Button1.TabStop = False
        Me.Button1.Text = "화면정리(결과)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_QA_고객불만관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1253, 656)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_고객불만관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "고객불만처리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
