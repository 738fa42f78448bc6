Namespace ObnoNia
Partial Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Column79 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column80 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column81 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column83 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column86 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column87 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column88 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column89 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column90 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column71 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column72 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column73 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column75 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column76 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column78 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column91 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column92 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim Column93 As SKYENcomponents.Controls.GLColumn = New SKYENcomponents.Controls.GLColumn()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB_DATE = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TB_작업지시서번호_검색 = New System.Windows.Forms.TextBox()
        Me.CB_WORK = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.TB작성종료일 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB작성시작일 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB현장명검색 = New System.Windows.Forms.TextBox()
        Me.TB주문서번호번호검색 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb납품처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.BT_작업완료 = New System.Windows.Forms.Button()
        Me.BT_출고 = New System.Windows.Forms.Button()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.OUTPUT_EXCELL = New SKYENcomponents.Controls.SKYENList()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.주문서확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BT_DELETE = New System.Windows.Forms.Button()
        Me.비고 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.작업지시서번호 = New System.Windows.Forms.Label()
        Me.비표준 = New System.Windows.Forms.TextBox()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.도면 = New System.Windows.Forms.TextBox()
        Me.출고대장번호 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.주문서번호 = New System.Windows.Forms.TextBox()
        Me.도면검토 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.벨트 = New System.Windows.Forms.TextBox()
        Me.NO = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.형강 = New System.Windows.Forms.TextBox()
        Me.현장명 = New System.Windows.Forms.TextBox()
        Me.철판 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.납품처 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.장비번호 = New System.Windows.Forms.TextBox()
        Me.장단축 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.장비번호_LIST = New System.Windows.Forms.TextBox()
        Me.제품코드 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.명판각인 = New System.Windows.Forms.CheckBox()
        Me.품명 = New System.Windows.Forms.TextBox()
        Me.완료일자 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.수량 = New System.Windows.Forms.TextBox()
        Me.방향_LIST = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.방향 = New System.Windows.Forms.TextBox()
        Me.출고대장번호_LIST = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.풍량 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.작업진행 = New System.Windows.Forms.ComboBox()
        Me.정압 = New System.Windows.Forms.TextBox()
        Me.도면번호 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.온도 = New System.Windows.Forms.TextBox()
        Me.작성일 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MOTOR = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.SER번호 = New System.Windows.Forms.TextBox()
        Me.출하일자 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.케이싱 = New System.Windows.Forms.TextBox()
        Me.납품예정 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.임펠라 = New System.Windows.Forms.TextBox()
        Me.발주일 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.축 = New System.Windows.Forms.TextBox()
        Me.RPM = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.베어링 = New System.Windows.Forms.TextBox()
        Me.모터풀리 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.펜풀리 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView발주 = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BT_DWG_OPEN_ALL = New System.Windows.Forms.Button()
        Me.BT_DWG_OPEN = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ListDwg = New System.Windows.Forms.ListBox()
        Me.도면출력 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView발주, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1565, 961)
        Me.SplitContainer2.SplitterDistance = 91
        Me.SplitContainer2.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TB_DATE)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.TB_작업지시서번호_검색)
        Me.GroupBox1.Controls.Add(Me.CB_WORK)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.BT_EXCELL)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.TB작성종료일)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB작성시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TB현장명검색)
        Me.GroupBox1.Controls.Add(Me.TB주문서번호번호검색)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb납품처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.BT_작업완료)
        Me.GroupBox1.Controls.Add(Me.BT_출고)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1565, 91)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TB_DATE
        '
        Me.TB_DATE.Location = New System.Drawing.Point(827, 61)
        Me.TB_DATE.Name = "TB_DATE"
        Me.TB_DATE.Size = New System.Drawing.Size(121, 21)
        Me.TB_DATE.TabIndex = 212
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(825, 40)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(139, 12)
        Me.Label43.TabIndex = 211
        Me.Label43.Text = "등록일 : ( 예 : 20071101)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(495, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 12)
        Me.Label38.TabIndex = 209
        Me.Label38.Text = "작성진행"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_작업지시서번호_검색
        '
        Me.TB_작업지시서번호_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_작업지시서번호_검색.Location = New System.Drawing.Point(103, 12)
        Me.TB_작업지시서번호_검색.Name = "TB_작업지시서번호_검색"
        Me.TB_작업지시서번호_검색.Size = New System.Drawing.Size(163, 21)
        Me.TB_작업지시서번호_검색.TabIndex = 139
        '
        'CB_WORK
        '
        Me.CB_WORK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_WORK.FormattingEnabled = True
        Me.CB_WORK.Location = New System.Drawing.Point(557, 12)
        Me.CB_WORK.Name = "CB_WORK"
        Me.CB_WORK.Size = New System.Drawing.Size(121, 20)
        Me.CB_WORK.TabIndex = 208
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 140
        Me.Label5.Text = "작업지시서번호"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(506, 68)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 12)
        Me.Label23.TabIndex = 138
        Me.Label23.Text = " 예 : 20071101"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(679, 40)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(140, 41)
        Me.BT_EXCELL.TabIndex = 137
        Me.BT_EXCELL.Text = "작업지시서엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(600, 39)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(64, 41)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(360, 66)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(121, 21)
        Me.TB작성종료일.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(339, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(360, 39)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(121, 21)
        Me.TB작성시작일.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(298, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "납기일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장명검색
        '
        Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색.Location = New System.Drawing.Point(103, 64)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(163, 21)
        Me.TB현장명검색.TabIndex = 2
        '
        'TB주문서번호번호검색
        '
        Me.TB주문서번호번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문서번호번호검색.Location = New System.Drawing.Point(360, 12)
        Me.TB주문서번호번호검색.Name = "TB주문서번호번호검색"
        Me.TB주문서번호번호검색.Size = New System.Drawing.Size(121, 21)
        Me.TB주문서번호번호검색.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(289, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "주문서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb납품처_검색
        '
        Me.Cb납품처_검색.FormattingEnabled = True
        Me.Cb납품처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb납품처_검색.Location = New System.Drawing.Point(103, 39)
        Me.Cb납품처_검색.Name = "Cb납품처_검색"
        Me.Cb납품처_검색.Size = New System.Drawing.Size(163, 20)
        Me.Cb납품처_검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(57, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(508, 43)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'BT_작업완료
        '
        Me.BT_작업완료.Location = New System.Drawing.Point(970, 45)
        Me.BT_작업완료.Name = "BT_작업완료"
        Me.BT_작업완료.Size = New System.Drawing.Size(106, 35)
        Me.BT_작업완료.TabIndex = 147
        Me.BT_작업완료.Text = "작업완료등록"
        Me.ToolTip1.SetToolTip(Me.BT_작업완료, "다중선택한 작업지시서의 작업완료를 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입력된 완료일자로 작업완료를 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "완료날짜가 입력이 없으면 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "금일날짜로 완료일자를 등록합니다.")
        Me.BT_작업완료.UseVisualStyleBackColor = True
        '
        'BT_출고
        '
        Me.BT_출고.Location = New System.Drawing.Point(1085, 45)
        Me.BT_출고.Name = "BT_출고"
        Me.BT_출고.Size = New System.Drawing.Size(106, 35)
        Me.BT_출고.TabIndex = 148
        Me.BT_출고.Text = "출고등록"
        Me.ToolTip1.SetToolTip(Me.BT_출고, "다중선택한 작업지시서의 출고를 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입력된 출고일자로 출고를 등록합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출고날짜가 입력이 없으면 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "금일날짜로 출고를 등록합니다.")
        Me.BT_출고.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.OUTPUT_EXCELL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1565, 866)
        Me.SplitContainer3.SplitterDistance = 549
        Me.SplitContainer3.TabIndex = 20
        '
        'OUTPUT_EXCELL
        '
        Me.OUTPUT_EXCELL.AllowColumnResize = False
        Me.OUTPUT_EXCELL.AllowMultiselect = False
        Me.OUTPUT_EXCELL.AlternateBackground = System.Drawing.Color.Chartreuse
        Me.OUTPUT_EXCELL.AlternatingColors = False
        Me.OUTPUT_EXCELL.AutoHeight = False
        Me.OUTPUT_EXCELL.BackColor = System.Drawing.Color.White
        Me.OUTPUT_EXCELL.BackgroundStretchToFit = True
        Column79.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column79.CheckBoxes = False
        Column79.ImageIndex = -1
        Column79.Name = "Column1"
        Column79.NumericSort = False
        Column79.RANGETYPE = False
        Column79.Text = "작업지시서"
        Column79.Text_1 = "번호"
        Column79.Text_2 = ""
        Column79.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Column79.Width = 150
        Column80.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column80.CheckBoxes = False
        Column80.ImageIndex = -1
        Column80.Name = "Column2"
        Column80.NumericSort = False
        Column80.RANGETYPE = False
        Column80.Text = "거 래 처"
        Column80.Text_1 = ""
        Column80.Text_2 = ""
        Column80.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Column80.Width = 180
        Column81.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column81.CheckBoxes = False
        Column81.ImageIndex = -1
        Column81.Name = "Column3"
        Column81.NumericSort = False
        Column81.RANGETYPE = False
        Column81.Text = "도면"
        Column81.Text_1 = ""
        Column81.Text_2 = ""
        Column81.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column81.Width = 80
        Column83.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column83.CheckBoxes = False
        Column83.ImageIndex = -1
        Column83.Name = "Column4"
        Column83.NumericSort = False
        Column83.RANGETYPE = False
        Column83.Text = "표준"
        Column83.Text_1 = "비표준"
        Column83.Text_2 = ""
        Column83.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column83.Width = 50
        Column86.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column86.CheckBoxes = False
        Column86.ImageIndex = -1
        Column86.Name = "Column5"
        Column86.NumericSort = False
        Column86.RANGETYPE = False
        Column86.Text = "품 명"
        Column86.Text_1 = ""
        Column86.Text_2 = ""
        Column86.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column86.Width = 70
        Column87.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column87.CheckBoxes = False
        Column87.ImageIndex = -1
        Column87.Name = "Column6"
        Column87.NumericSort = False
        Column87.RANGETYPE = False
        Column87.Text = "수량"
        Column87.Text_1 = ""
        Column87.Text_2 = ""
        Column87.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column87.Width = 40
        Column88.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column88.CheckBoxes = False
        Column88.ImageIndex = -1
        Column88.Name = "Column7"
        Column88.NumericSort = False
        Column88.RANGETYPE = False
        Column88.Text = "방향"
        Column88.Text_1 = ""
        Column88.Text_2 = ""
        Column88.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column88.Width = 80
        Column89.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column89.CheckBoxes = False
        Column89.ImageIndex = -1
        Column89.Name = "Column8"
        Column89.NumericSort = False
        Column89.RANGETYPE = False
        Column89.Text = "풍량"
        Column89.Text_1 = "정압"
        Column89.Text_2 = ""
        Column89.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column89.Width = 50
        Column90.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column90.CheckBoxes = False
        Column90.ImageIndex = -1
        Column90.Name = "Column9"
        Column90.NumericSort = False
        Column90.RANGETYPE = False
        Column90.Text = "온도"
        Column90.Text_1 = ""
        Column90.Text_2 = ""
        Column90.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column90.Width = 50
        Column71.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column71.CheckBoxes = False
        Column71.ImageIndex = -1
        Column71.Name = "Column10"
        Column71.NumericSort = False
        Column71.RANGETYPE = False
        Column71.Text = "철판"
        Column71.Text_1 = ""
        Column71.Text_2 = ""
        Column71.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column71.Width = 70
        Column72.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column72.CheckBoxes = False
        Column72.ImageIndex = -1
        Column72.Name = "Column11"
        Column72.NumericSort = False
        Column72.RANGETYPE = False
        Column72.Text = "형강"
        Column72.Text_1 = "ㄴ,ㄷ"
        Column72.Text_2 = ""
        Column72.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column72.Width = 70
        Column73.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column73.CheckBoxes = False
        Column73.ImageIndex = -1
        Column73.Name = "Column12"
        Column73.NumericSort = False
        Column73.RANGETYPE = False
        Column73.Text = "모터"
        Column73.Text_1 = "HPxPxV"
        Column73.Text_2 = ""
        Column73.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column73.Width = 110
        Column75.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column75.CheckBoxes = False
        Column75.ImageIndex = -1
        Column75.Name = "Column13"
        Column75.NumericSort = False
        Column75.RANGETYPE = False
        Column75.Text = "베어링"
        Column75.Text_1 = ""
        Column75.Text_2 = ""
        Column75.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column75.Width = 70
        Column76.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column76.CheckBoxes = False
        Column76.ImageIndex = -1
        Column76.Name = "Column14"
        Column76.NumericSort = False
        Column76.RANGETYPE = False
        Column76.Text = "풀리"
        Column76.Text_1 = "펜"
        Column76.Text_2 = ""
        Column76.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column76.Width = 80
        Column78.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column78.CheckBoxes = False
        Column78.ImageIndex = -1
        Column78.Name = "Column15"
        Column78.NumericSort = False
        Column78.RANGETYPE = False
        Column78.Text = "풀리"
        Column78.Text_1 = "모터"
        Column78.Text_2 = ""
        Column78.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column78.Width = 80
        Column91.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column91.CheckBoxes = False
        Column91.ImageIndex = -1
        Column91.Name = "Column16"
        Column91.NumericSort = False
        Column91.RANGETYPE = False
        Column91.Text = "벨트"
        Column91.Text_1 = ""
        Column91.Text_2 = ""
        Column91.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column91.Width = 60
        Column92.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column92.CheckBoxes = False
        Column92.ImageIndex = -1
        Column92.Name = "Column17"
        Column92.NumericSort = False
        Column92.RANGETYPE = False
        Column92.Text = "납기"
        Column92.Text_1 = ""
        Column92.Text_2 = ""
        Column92.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column92.Width = 60
        Column93.ActivatedEmbeddedType = SKYENcomponents.Controls.GLActivatedEmbeddedTypes.Button
        Column93.CheckBoxes = False
        Column93.ImageIndex = -1
        Column93.Name = "Column18"
        Column93.NumericSort = False
        Column93.RANGETYPE = False
        Column93.Text = "비고"
        Column93.Text_1 = ""
        Column93.Text_2 = ""
        Column93.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Column93.Width = 200
        Me.OUTPUT_EXCELL.Columns.AddRange(New SKYENcomponents.Controls.GLColumn() {Column79, Column80, Column81, Column83, Column86, Column87, Column88, Column89, Column90, Column71, Column72, Column73, Column75, Column76, Column78, Column91, Column92, Column93})
        Me.OUTPUT_EXCELL.ControlStyle = SKYENcomponents.Controls.GLControlStyles.SuperFlat
        Me.OUTPUT_EXCELL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OUTPUT_EXCELL.FullRowSelect = True
        Me.OUTPUT_EXCELL.GridColor = System.Drawing.Color.LightGray
        Me.OUTPUT_EXCELL.GridLines = SKYENcomponents.Controls.GLGridLines.vertical_horizontal
        Me.OUTPUT_EXCELL.GridLineStyle = SKYENcomponents.Controls.GLGridLineStyles.__Solid
        Me.OUTPUT_EXCELL.GridTypes = SKYENcomponents.Controls.GLGridTypes.always
        Me.OUTPUT_EXCELL.HeaderAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.OUTPUT_EXCELL.HeaderBackground = System.Drawing.SystemColors.Control
        Me.OUTPUT_EXCELL.HeaderBackground_ = True
        Me.OUTPUT_EXCELL.HeaderHeight = 40
        Me.OUTPUT_EXCELL.HeaderLine = 1
        Me.OUTPUT_EXCELL.HeaderVisible = True
        Me.OUTPUT_EXCELL.HeaderWordWrap = True
        Me.OUTPUT_EXCELL.HighLitingBackground = System.Drawing.Color.DarkGreen
        Me.OUTPUT_EXCELL.HighLitingForeground = System.Drawing.Color.Red
        Me.OUTPUT_EXCELL.HotColumnTracking = False
        Me.OUTPUT_EXCELL.HotItemTracking = False
        Me.OUTPUT_EXCELL.HotTrackingColor = System.Drawing.Color.LightGray
        Me.OUTPUT_EXCELL.HoverEvents = False
        Me.OUTPUT_EXCELL.HoverTime = 1
        Me.OUTPUT_EXCELL.ImageList = Nothing
        Me.OUTPUT_EXCELL.ItemHeight = 100
        Me.OUTPUT_EXCELL.ItemWordWrap = False
        Me.OUTPUT_EXCELL.Location = New System.Drawing.Point(0, 0)
        Me.OUTPUT_EXCELL.Name = "OUTPUT_EXCELL"
        Me.OUTPUT_EXCELL.Selectable = True
        Me.OUTPUT_EXCELL.SelectedTextColor = System.Drawing.Color.White
        Me.OUTPUT_EXCELL.SelectionColor = System.Drawing.Color.DarkBlue
        Me.OUTPUT_EXCELL.ShowBorder = True
        Me.OUTPUT_EXCELL.ShowFocusRect = True
        Me.OUTPUT_EXCELL.Size = New System.Drawing.Size(1565, 549)
        Me.OUTPUT_EXCELL.SortType = SKYENcomponents.Controls.SortTypes.SortText
        Me.OUTPUT_EXCELL.SuperFlatHeaderColor = System.Drawing.Color.White
        Me.OUTPUT_EXCELL.TabIndex = 155
        Me.OUTPUT_EXCELL.Text = "SkyList"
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
        Me.DataGridView.ContextMenuStrip = Me.ContextMenuStrip1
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
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1565, 549)
        Me.DataGridView.TabIndex = 82
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.주문서확인ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 26)
        '
        '주문서확인ToolStripMenuItem
        '
        Me.주문서확인ToolStripMenuItem.Name = "주문서확인ToolStripMenuItem"
        Me.주문서확인ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.주문서확인ToolStripMenuItem.Text = "주문서확인"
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
        Me.TabControl1.Size = New System.Drawing.Size(1565, 313)
        Me.TabControl1.TabIndex = 232
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BT_DELETE)
        Me.TabPage1.Controls.Add(Me.비고)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.작업지시서번호)
        Me.TabPage1.Controls.Add(Me.비표준)
        Me.TabPage1.Controls.Add(Me.BT_UPDATE)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.도면)
        Me.TabPage1.Controls.Add(Me.출고대장번호)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.주문서번호)
        Me.TabPage1.Controls.Add(Me.도면검토)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.벨트)
        Me.TabPage1.Controls.Add(Me.NO)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.형강)
        Me.TabPage1.Controls.Add(Me.현장명)
        Me.TabPage1.Controls.Add(Me.철판)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.납품처)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.장비번호)
        Me.TabPage1.Controls.Add(Me.장단축)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.장비번호_LIST)
        Me.TabPage1.Controls.Add(Me.제품코드)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.명판각인)
        Me.TabPage1.Controls.Add(Me.품명)
        Me.TabPage1.Controls.Add(Me.완료일자)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.수량)
        Me.TabPage1.Controls.Add(Me.방향_LIST)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.방향)
        Me.TabPage1.Controls.Add(Me.출고대장번호_LIST)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.풍량)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.작업진행)
        Me.TabPage1.Controls.Add(Me.정압)
        Me.TabPage1.Controls.Add(Me.도면번호)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.온도)
        Me.TabPage1.Controls.Add(Me.작성일)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.MOTOR)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.SER번호)
        Me.TabPage1.Controls.Add(Me.출하일자)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.케이싱)
        Me.TabPage1.Controls.Add(Me.납품예정)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.임펠라)
        Me.TabPage1.Controls.Add(Me.발주일)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.축)
        Me.TabPage1.Controls.Add(Me.RPM)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.베어링)
        Me.TabPage1.Controls.Add(Me.모터풀리)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.펜풀리)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1557, 287)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "작업지시서"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BT_DELETE
        '
        Me.BT_DELETE.Location = New System.Drawing.Point(1415, 0)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(139, 35)
        Me.BT_DELETE.TabIndex = 226
        Me.BT_DELETE.Text = "작업지시서 삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = True
        '
        '비고
        '
        Me.비고.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.비고.Location = New System.Drawing.Point(1058, 31)
        Me.비고.Multiline = True
        Me.비고.Name = "비고"
        Me.비고.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.비고.Size = New System.Drawing.Size(397, 223)
        Me.비고.TabIndex = 201
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "작업지시일번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '작업지시서번호
        '
        Me.작업지시서번호.AutoSize = True
        Me.작업지시서번호.ForeColor = System.Drawing.Color.Blue
        Me.작업지시서번호.Location = New System.Drawing.Point(107, 13)
        Me.작업지시서번호.Name = "작업지시서번호"
        Me.작업지시서번호.Size = New System.Drawing.Size(89, 12)
        Me.작업지시서번호.TabIndex = 146
        Me.작업지시서번호.Text = "작업지시서번호"
        Me.작업지시서번호.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '비표준
        '
        Me.비표준.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.비표준.Location = New System.Drawing.Point(618, 27)
        Me.비표준.Name = "비표준"
        Me.비표준.Size = New System.Drawing.Size(81, 21)
        Me.비표준.TabIndex = 230
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.Location = New System.Drawing.Point(231, 2)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(134, 35)
        Me.BT_UPDATE.TabIndex = 149
        Me.BT_UPDATE.Text = "작업지시서 수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(557, 31)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 229
        Me.Label50.Text = "비표준"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "출고대장번호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '도면
        '
        Me.도면.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.도면.Location = New System.Drawing.Point(618, 4)
        Me.도면.Name = "도면"
        Me.도면.Size = New System.Drawing.Size(81, 21)
        Me.도면.TabIndex = 228
        '
        '출고대장번호
        '
        Me.출고대장번호.Enabled = False
        Me.출고대장번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.출고대장번호.Location = New System.Drawing.Point(97, 49)
        Me.출고대장번호.Name = "출고대장번호"
        Me.출고대장번호.Size = New System.Drawing.Size(176, 21)
        Me.출고대장번호.TabIndex = 151
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(557, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 227
        Me.Label49.Text = "도면"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "주문서번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '주문서번호
        '
        Me.주문서번호.Enabled = False
        Me.주문서번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.주문서번호.Location = New System.Drawing.Point(97, 74)
        Me.주문서번호.Name = "주문서번호"
        Me.주문서번호.Size = New System.Drawing.Size(176, 21)
        Me.주문서번호.TabIndex = 153
        '
        '도면검토
        '
        Me.도면검토.AutoSize = True
        Me.도면검토.Location = New System.Drawing.Point(980, 128)
        Me.도면검토.Name = "도면검토"
        Me.도면검토.Size = New System.Drawing.Size(72, 16)
        Me.도면검토.TabIndex = 225
        Me.도면검토.Tag = "1"
        Me.도면검토.Text = "도면검토"
        Me.도면검토.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "NO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '벨트
        '
        Me.벨트.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.벨트.Location = New System.Drawing.Point(749, 192)
        Me.벨트.Name = "벨트"
        Me.벨트.Size = New System.Drawing.Size(81, 21)
        Me.벨트.TabIndex = 224
        '
        'NO
        '
        Me.NO.Enabled = False
        Me.NO.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.NO.Location = New System.Drawing.Point(97, 100)
        Me.NO.Name = "NO"
        Me.NO.Size = New System.Drawing.Size(176, 21)
        Me.NO.TabIndex = 155
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(711, 196)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 223
        Me.Label48.Text = "벨트"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "현장명"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '형강
        '
        Me.형강.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.형강.Location = New System.Drawing.Point(471, 215)
        Me.형강.Name = "형강"
        Me.형강.Size = New System.Drawing.Size(69, 21)
        Me.형강.TabIndex = 222
        '
        '현장명
        '
        Me.현장명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.현장명.Location = New System.Drawing.Point(97, 126)
        Me.현장명.Multiline = True
        Me.현장명.Name = "현장명"
        Me.현장명.Size = New System.Drawing.Size(176, 51)
        Me.현장명.TabIndex = 157
        '
        '철판
        '
        Me.철판.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.철판.Location = New System.Drawing.Point(344, 216)
        Me.철판.Name = "철판"
        Me.철판.Size = New System.Drawing.Size(69, 21)
        Me.철판.TabIndex = 221
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 158
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(429, 221)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 220
        Me.Label47.Text = "형강"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '납품처
        '
        Me.납품처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.납품처.Location = New System.Drawing.Point(97, 186)
        Me.납품처.Multiline = True
        Me.납품처.Name = "납품처"
        Me.납품처.Size = New System.Drawing.Size(176, 42)
        Me.납품처.TabIndex = 159
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(283, 222)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 219
        Me.Label46.Text = "철판"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 242)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = "장단축"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '장비번호
        '
        Me.장비번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.장비번호.Location = New System.Drawing.Point(618, 239)
        Me.장비번호.Name = "장비번호"
        Me.장비번호.Size = New System.Drawing.Size(212, 21)
        Me.장비번호.TabIndex = 218
        '
        '장단축
        '
        Me.장단축.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.장단축.Location = New System.Drawing.Point(97, 238)
        Me.장단축.Name = "장단축"
        Me.장단축.Size = New System.Drawing.Size(176, 21)
        Me.장단축.TabIndex = 161
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(557, 243)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 12)
        Me.Label45.TabIndex = 217
        Me.Label45.Text = "장비번호"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(283, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 162
        Me.Label12.Text = "제품코드"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '장비번호_LIST
        '
        Me.장비번호_LIST.Enabled = False
        Me.장비번호_LIST.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.장비번호_LIST.Location = New System.Drawing.Point(1093, 187)
        Me.장비번호_LIST.Name = "장비번호_LIST"
        Me.장비번호_LIST.Size = New System.Drawing.Size(287, 21)
        Me.장비번호_LIST.TabIndex = 216
        Me.장비번호_LIST.Visible = False
        '
        '제품코드
        '
        Me.제품코드.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.제품코드.Location = New System.Drawing.Point(344, 49)
        Me.제품코드.Name = "제품코드"
        Me.제품코드.Size = New System.Drawing.Size(196, 21)
        Me.제품코드.TabIndex = 163
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(1032, 191)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 12)
        Me.Label44.TabIndex = 215
        Me.Label44.Text = "장비_LIST"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label44.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(283, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 164
        Me.Label13.Text = "품명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '명판각인
        '
        Me.명판각인.AutoSize = True
        Me.명판각인.Location = New System.Drawing.Point(902, 128)
        Me.명판각인.Name = "명판각인"
        Me.명판각인.Size = New System.Drawing.Size(72, 16)
        Me.명판각인.TabIndex = 214
        Me.명판각인.Tag = "1"
        Me.명판각인.Text = "명판각인"
        Me.명판각인.UseVisualStyleBackColor = True
        '
        '품명
        '
        Me.품명.Enabled = False
        Me.품명.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.품명.Location = New System.Drawing.Point(344, 74)
        Me.품명.Name = "품명"
        Me.품명.Size = New System.Drawing.Size(196, 21)
        Me.품명.TabIndex = 165
        '
        '완료일자
        '
        Me.완료일자.Enabled = False
        Me.완료일자.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.완료일자.Location = New System.Drawing.Point(902, 75)
        Me.완료일자.Name = "완료일자"
        Me.완료일자.Size = New System.Drawing.Size(88, 21)
        Me.완료일자.TabIndex = 213
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(283, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 166
        Me.Label14.Text = "수량"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(841, 79)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 212
        Me.Label41.Text = "완료일자"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '수량
        '
        Me.수량.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.수량.Location = New System.Drawing.Point(344, 100)
        Me.수량.Name = "수량"
        Me.수량.Size = New System.Drawing.Size(196, 21)
        Me.수량.TabIndex = 167
        '
        '방향_LIST
        '
        Me.방향_LIST.Enabled = False
        Me.방향_LIST.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.방향_LIST.Location = New System.Drawing.Point(1093, 233)
        Me.방향_LIST.Name = "방향_LIST"
        Me.방향_LIST.Size = New System.Drawing.Size(287, 21)
        Me.방향_LIST.TabIndex = 211
        Me.방향_LIST.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(283, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 168
        Me.Label26.Text = "방향"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(1032, 233)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 12)
        Me.Label39.TabIndex = 210
        Me.Label39.Text = "방향_LIST"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label39.Visible = False
        '
        '방향
        '
        Me.방향.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.방향.Location = New System.Drawing.Point(344, 123)
        Me.방향.Multiline = True
        Me.방향.Name = "방향"
        Me.방향.Size = New System.Drawing.Size(196, 20)
        Me.방향.TabIndex = 169
        '
        '출고대장번호_LIST
        '
        Me.출고대장번호_LIST.Enabled = False
        Me.출고대장번호_LIST.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.출고대장번호_LIST.Location = New System.Drawing.Point(1093, 210)
        Me.출고대장번호_LIST.Name = "출고대장번호_LIST"
        Me.출고대장번호_LIST.Size = New System.Drawing.Size(287, 21)
        Me.출고대장번호_LIST.TabIndex = 209
        Me.출고대장번호_LIST.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(283, 149)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 170
        Me.Label25.Text = "풍량"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(1032, 214)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 12)
        Me.Label40.TabIndex = 208
        Me.Label40.Text = "번호_LIST"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Visible = False
        '
        '풍량
        '
        Me.풍량.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.풍량.Location = New System.Drawing.Point(344, 145)
        Me.풍량.Name = "풍량"
        Me.풍량.Size = New System.Drawing.Size(196, 21)
        Me.풍량.TabIndex = 171
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(843, 211)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 207
        Me.Label37.Text = "작업진행"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(283, 173)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 172
        Me.Label24.Text = "정압"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '작업진행
        '
        Me.작업진행.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.작업진행.FormattingEnabled = True
        Me.작업진행.Location = New System.Drawing.Point(902, 207)
        Me.작업진행.Name = "작업진행"
        Me.작업진행.Size = New System.Drawing.Size(121, 20)
        Me.작업진행.TabIndex = 206
        '
        '정압
        '
        Me.정압.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.정압.Location = New System.Drawing.Point(344, 169)
        Me.정압.Name = "정압"
        Me.정압.Size = New System.Drawing.Size(196, 21)
        Me.정압.TabIndex = 173
        '
        '도면번호
        '
        Me.도면번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.도면번호.Location = New System.Drawing.Point(902, 181)
        Me.도면번호.Name = "도면번호"
        Me.도면번호.Size = New System.Drawing.Size(121, 21)
        Me.도면번호.TabIndex = 205
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(283, 196)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 174
        Me.Label22.Text = "온도"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(841, 185)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 204
        Me.Label36.Text = "도면번호"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '온도
        '
        Me.온도.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.온도.Location = New System.Drawing.Point(344, 192)
        Me.온도.Name = "온도"
        Me.온도.Size = New System.Drawing.Size(69, 21)
        Me.온도.TabIndex = 175
        '
        '작성일
        '
        Me.작성일.Enabled = False
        Me.작성일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.작성일.Location = New System.Drawing.Point(902, 156)
        Me.작성일.Name = "작성일"
        Me.작성일.Size = New System.Drawing.Size(121, 21)
        Me.작성일.TabIndex = 203
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(283, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 12)
        Me.Label21.TabIndex = 176
        Me.Label21.Text = "MOTOR"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(841, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 202
        Me.Label27.Text = "작성일"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MOTOR
        '
        Me.MOTOR.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.MOTOR.Location = New System.Drawing.Point(344, 238)
        Me.MOTOR.Name = "MOTOR"
        Me.MOTOR.Size = New System.Drawing.Size(196, 21)
        Me.MOTOR.TabIndex = 177
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(557, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 178
        Me.Label20.Text = "SER번호"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1056, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 200
        Me.Label28.Text = "비고"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SER번호
        '
        Me.SER번호.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SER번호.Location = New System.Drawing.Point(618, 49)
        Me.SER번호.Name = "SER번호"
        Me.SER번호.Size = New System.Drawing.Size(212, 21)
        Me.SER번호.TabIndex = 179
        '
        '출하일자
        '
        Me.출하일자.Enabled = False
        Me.출하일자.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.출하일자.Location = New System.Drawing.Point(902, 100)
        Me.출하일자.Name = "출하일자"
        Me.출하일자.Size = New System.Drawing.Size(88, 21)
        Me.출하일자.TabIndex = 199
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(557, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 180
        Me.Label17.Text = "케이싱"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(841, 104)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 198
        Me.Label29.Text = "출고일자"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '케이싱
        '
        Me.케이싱.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.케이싱.Location = New System.Drawing.Point(618, 74)
        Me.케이싱.Name = "케이싱"
        Me.케이싱.Size = New System.Drawing.Size(212, 21)
        Me.케이싱.TabIndex = 181
        '
        '납품예정
        '
        Me.납품예정.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.납품예정.Location = New System.Drawing.Point(902, 50)
        Me.납품예정.Name = "납품예정"
        Me.납품예정.Size = New System.Drawing.Size(88, 21)
        Me.납품예정.TabIndex = 197
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(557, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 182
        Me.Label16.Text = "임펠라"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(841, 54)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 196
        Me.Label30.Text = "납품예정"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '임펠라
        '
        Me.임펠라.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.임펠라.Location = New System.Drawing.Point(618, 100)
        Me.임펠라.Name = "임펠라"
        Me.임펠라.Size = New System.Drawing.Size(212, 21)
        Me.임펠라.TabIndex = 183
        '
        '발주일
        '
        Me.발주일.Enabled = False
        Me.발주일.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.발주일.Location = New System.Drawing.Point(902, 23)
        Me.발주일.Name = "발주일"
        Me.발주일.Size = New System.Drawing.Size(88, 21)
        Me.발주일.TabIndex = 195
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(557, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 184
        Me.Label15.Text = "축"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(841, 27)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 194
        Me.Label31.Text = "발주일"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '축
        '
        Me.축.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.축.Location = New System.Drawing.Point(618, 123)
        Me.축.Name = "축"
        Me.축.Size = New System.Drawing.Size(212, 21)
        Me.축.TabIndex = 185
        '
        'RPM
        '
        Me.RPM.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.RPM.Location = New System.Drawing.Point(618, 216)
        Me.RPM.Name = "RPM"
        Me.RPM.Size = New System.Drawing.Size(212, 21)
        Me.RPM.TabIndex = 193
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(557, 149)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 186
        Me.Label35.Text = "베어링"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(557, 220)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 12)
        Me.Label32.TabIndex = 192
        Me.Label32.Text = "RPM"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '베어링
        '
        Me.베어링.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.베어링.Location = New System.Drawing.Point(618, 145)
        Me.베어링.Name = "베어링"
        Me.베어링.Size = New System.Drawing.Size(212, 21)
        Me.베어링.TabIndex = 187
        '
        '모터풀리
        '
        Me.모터풀리.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.모터풀리.Location = New System.Drawing.Point(618, 193)
        Me.모터풀리.Name = "모터풀리"
        Me.모터풀리.Size = New System.Drawing.Size(81, 21)
        Me.모터풀리.TabIndex = 191
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(557, 173)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 188
        Me.Label34.Text = "펜풀리"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(557, 197)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 190
        Me.Label33.Text = "모터풀리"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '펜풀리
        '
        Me.펜풀리.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.펜풀리.Location = New System.Drawing.Point(618, 169)
        Me.펜풀리.Name = "펜풀리"
        Me.펜풀리.Size = New System.Drawing.Size(212, 21)
        Me.펜풀리.TabIndex = 189
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView발주)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1557, 287)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "발주내역"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView발주
        '
        Me.DataGridView발주.AllowUserToAddRows = False
        Me.DataGridView발주.AllowUserToDeleteRows = False
        Me.DataGridView발주.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView발주.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView발주.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView발주.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView발주.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView발주.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView발주.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView발주.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView발주.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView발주.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView발주.Name = "DataGridView발주"
        Me.DataGridView발주.ReadOnly = True
        Me.DataGridView발주.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView발주.RowHeadersVisible = False
        Me.DataGridView발주.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView발주.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView발주.RowTemplate.Height = 23
        Me.DataGridView발주.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView발주.Size = New System.Drawing.Size(1551, 281)
        Me.DataGridView발주.TabIndex = 83
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BT_DWG_OPEN_ALL)
        Me.TabPage3.Controls.Add(Me.BT_DWG_OPEN)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.ListDwg)
        Me.TabPage3.Controls.Add(Me.도면출력)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1557, 287)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "도면출력"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BT_DWG_OPEN_ALL
        '
        Me.BT_DWG_OPEN_ALL.Location = New System.Drawing.Point(542, 237)
        Me.BT_DWG_OPEN_ALL.Name = "BT_DWG_OPEN_ALL"
        Me.BT_DWG_OPEN_ALL.Size = New System.Drawing.Size(98, 35)
        Me.BT_DWG_OPEN_ALL.TabIndex = 235
        Me.BT_DWG_OPEN_ALL.Text = "도면 전체 열기"
        Me.BT_DWG_OPEN_ALL.UseVisualStyleBackColor = True
        '
        'BT_DWG_OPEN
        '
        Me.BT_DWG_OPEN.Location = New System.Drawing.Point(423, 237)
        Me.BT_DWG_OPEN.Name = "BT_DWG_OPEN"
        Me.BT_DWG_OPEN.Size = New System.Drawing.Size(98, 35)
        Me.BT_DWG_OPEN.TabIndex = 234
        Me.BT_DWG_OPEN.Text = "도면열기"
        Me.BT_DWG_OPEN.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(421, 68)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(265, 84)
        Me.Label51.TabIndex = 233
        Me.Label51.Text = "도면을 출력하시려면 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. 도면을 확인할 작업지시서를 복수로 선택." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. 도면 리스트 작성 버튼을 클릭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. 도면 리스트" & _
            "의 항목을 선택" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. 도면열기 버튼을 클릭하면 도면이 열림." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "도면 리스트를 더블클릭하여도 도면을 열수 있음" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListDwg
        '
        Me.ListDwg.FormattingEnabled = True
        Me.ListDwg.ItemHeight = 12
        Me.ListDwg.Location = New System.Drawing.Point(8, 16)
        Me.ListDwg.Name = "ListDwg"
        Me.ListDwg.Size = New System.Drawing.Size(407, 256)
        Me.ListDwg.TabIndex = 232
        '
        '도면출력
        '
        Me.도면출력.Location = New System.Drawing.Point(423, 19)
        Me.도면출력.Name = "도면출력"
        Me.도면출력.Size = New System.Drawing.Size(98, 35)
        Me.도면출력.TabIndex = 231
        Me.도면출력.Text = "도면리스트작성"
        Me.도면출력.UseVisualStyleBackColor = True
        '
        'frm_작업지시서관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1565, 961)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_작업지시서관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "작업지시서관리"
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView발주, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
