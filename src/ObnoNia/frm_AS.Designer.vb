Namespace ObnoNia
Partial Class frm_AS
    Inherits System.Windows.Forms.Form

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BT수정등록 = New System.Windows.Forms.Button
        Me.BT신규등록 = New System.Windows.Forms.Button
        Me.TB제품명 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TB무상수리 = New System.Windows.Forms.CheckBox
        Me.TB처리방안 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB현장담당자 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB주문번호 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TB거래처담당자 = New System.Windows.Forms.ComboBox
        Me.BT엑셀로 = New System.Windows.Forms.Button
        Me.TB현장명 = New System.Windows.Forms.TextBox
        Me.TB접수번호 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TB거래처 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TB접수시작일 = New System.Windows.Forms.TextBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.TB제품명검색 = New System.Windows.Forms.TextBox
        Me.TB접수종료일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB현장명검색 = New System.Windows.Forms.TextBox
        Me.TB접수번호검색 = New System.Windows.Forms.TextBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.TB불만수량 = New System.Windows.Forms.TextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TB직급 = New System.Windows.Forms.TextBox
        Me.TB고객부서 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.화면정리btn = New System.Windows.Forms.Button
        Me.TB사내담당자 = New System.Windows.Forms.ComboBox
        Me.처리완료 = New System.Windows.Forms.CheckBox
        Me.TB메일 = New System.Windows.Forms.TextBox
        Me.LB메일 = New System.Windows.Forms.Label
        Me.TB현장담당전화 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TBFAX = New System.Windows.Forms.TextBox
        Me.TBHP = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TBTEL = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TB주문서선택 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.TB접수일_C = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.TB고객불만내용 = New System.Windows.Forms.TextBox
        Me.TB불량유형 = New System.Windows.Forms.ComboBox
        Me.TB전체교환 = New System.Windows.Forms.CheckBox
        Me.TB부품교환 = New System.Windows.Forms.CheckBox
        Me.TB유상수리 = New System.Windows.Forms.CheckBox
        Me.TB재발방지대책 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TB문제점발생요인 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TB처리내용 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CB처리일_C = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.CB처리예정일자_C = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.CB출하일자_C = New System.Windows.Forms.DateTimePicker
        Me.BT견적서열기 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(883, 98)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(92, 23)
        Me.BT수정등록.TabIndex = 0
        Me.BT수정등록.TabStop = False
        Me.BT수정등록.Text = "수정등록"
        Me.BT수정등록.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(883, 56)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(92, 23)
        Me.BT신규등록.TabIndex = 0
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        'TB제품명
        '
        Me.TB제품명.Location = New System.Drawing.Point(314, 78)
        Me.TB제품명.Name = "TB제품명"
        Me.TB제품명.Size = New System.Drawing.Size(124, 21)
        Me.TB제품명.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(226, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "제품명"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(229, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 16)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "처리예정일자"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB무상수리
        '
        Me.TB무상수리.AutoSize = True
        Me.TB무상수리.Location = New System.Drawing.Point(296, 193)
        Me.TB무상수리.Name = "TB무상수리"
        Me.TB무상수리.Size = New System.Drawing.Size(72, 16)
        Me.TB무상수리.TabIndex = 18
        Me.TB무상수리.Text = "무상수리"
        Me.TB무상수리.UseVisualStyleBackColor = True
        '
        'TB처리방안
        '
        Me.TB처리방안.Location = New System.Drawing.Point(496, 56)
        Me.TB처리방안.Multiline = True
        Me.TB처리방안.Name = "TB처리방안"
        Me.TB처리방안.Size = New System.Drawing.Size(381, 48)
        Me.TB처리방안.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(438, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "불만내용"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장담당자
        '
        Me.TB현장담당자.Location = New System.Drawing.Point(97, 236)
        Me.TB현장담당자.Name = "TB현장담당자"
        Me.TB현장담당자.Size = New System.Drawing.Size(147, 21)
        Me.TB현장담당자.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(9, 239)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "현장담당자"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB주문번호
        '
        Me.TB주문번호.Location = New System.Drawing.Point(314, 55)
        Me.TB주문번호.Name = "TB주문번호"
        Me.TB주문번호.Size = New System.Drawing.Size(91, 21)
        Me.TB주문번호.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(312, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 16)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "주문번호"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB거래처담당자
        '
        Me.TB거래처담당자.FormattingEnabled = True
        Me.TB거래처담당자.Location = New System.Drawing.Point(97, 79)
        Me.TB거래처담당자.Name = "TB거래처담당자"
        Me.TB거래처담당자.Size = New System.Drawing.Size(91, 20)
        Me.TB거래처담당자.TabIndex = 3
        '
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(847, 13)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(95, 23)
        Me.BT엑셀로.TabIndex = 41
        Me.BT엑셀로.Text = "고객불만대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'TB현장명
        '
        Me.TB현장명.Location = New System.Drawing.Point(97, 214)
        Me.TB현장명.Name = "TB현장명"
        Me.TB현장명.Size = New System.Drawing.Size(147, 21)
        Me.TB현장명.TabIndex = 9
        '
        'TB접수번호
        '
        Me.TB접수번호.Enabled = False
        Me.TB접수번호.Location = New System.Drawing.Point(97, 10)
        Me.TB접수번호.Name = "TB접수번호"
        Me.TB접수번호.Size = New System.Drawing.Size(124, 21)
        Me.TB접수번호.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "거래처담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(36, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "현장명"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(21, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "접수번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처
        '
        Me.TB거래처.FormattingEnabled = True
        Me.TB거래처.Location = New System.Drawing.Point(97, 57)
        Me.TB거래처.Name = "TB거래처"
        Me.TB거래처.Size = New System.Drawing.Size(187, 20)
        Me.TB거래처.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(21, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(581, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB접수시작일
        '
        Me.TB접수시작일.Location = New System.Drawing.Point(602, 9)
        Me.TB접수시작일.Name = "TB접수시작일"
        Me.TB접수시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB접수시작일.TabIndex = 14
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.SplitContainer2.Size = New System.Drawing.Size(978, 302)
        Me.SplitContainer2.SplitterDistance = 64
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.TB제품명검색)
        Me.GroupBox1.Controls.Add(Me.TB접수종료일)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB접수시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TB현장명검색)
        Me.GroupBox1.Controls.Add(Me.TB접수번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "고객불만대장검색"
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(768, 14)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 127
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'TB제품명검색
        '
        Me.TB제품명검색.Location = New System.Drawing.Point(411, 37)
        Me.TB제품명검색.Name = "TB제품명검색"
        Me.TB제품명검색.Size = New System.Drawing.Size(107, 21)
        Me.TB제품명검색.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.TB제품명검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB접수종료일
        '
        Me.TB접수종료일.Location = New System.Drawing.Point(602, 37)
        Me.TB접수종료일.Name = "TB접수종료일"
        Me.TB접수종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB접수종료일.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(540, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "접수일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장명검색
        '
        Me.TB현장명검색.Location = New System.Drawing.Point(240, 36)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(116, 21)
        Me.TB현장명검색.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TB현장명검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'TB접수번호검색
        '
        Me.TB접수번호검색.Location = New System.Drawing.Point(88, 35)
        Me.TB접수번호검색.Name = "TB접수번호검색"
        Me.TB접수번호검색.Size = New System.Drawing.Size(100, 21)
        Me.TB접수번호검색.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TB접수번호검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(847, 40)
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
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "접수번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(88, 12)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(268, 20)
        Me.Cb거래처_검색.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Cb거래처_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(675, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 12)
        Me.Label11.TabIndex = 128
        Me.Label11.Text = "접수일자  예 : 20071101"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.DataGridView.Size = New System.Drawing.Size(978, 234)
        Me.DataGridView.TabIndex = 0
        '
        'TB불만수량
        '
        Me.TB불만수량.Location = New System.Drawing.Point(314, 145)
        Me.TB불만수량.Name = "TB불만수량"
        Me.TB불만수량.Size = New System.Drawing.Size(124, 21)
        Me.TB불만수량.TabIndex = 16
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB직급)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB고객부서)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화면정리btn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB사내담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.처리완료)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB메일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LB메일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB현장담당전화)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBFAX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBTEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB접수일_C)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB고객불만내용)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB불량유형)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB전체교환)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB부품교환)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB유상수리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB재발방지대책)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB문제점발생요인)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB처리내용)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB처리일_C)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB처리예정일자_C)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB출하일자_C)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB불만수량)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT견적서열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT수정등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT신규등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB제품명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB무상수리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB처리방안)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB현장담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB거래처담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB현장명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB접수번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Size = New System.Drawing.Size(978, 601)
        Me.SplitContainer1.SplitterDistance = 302
        Me.SplitContainer1.TabIndex = 1
        '
        'TB직급
        '
        Me.TB직급.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB직급.Location = New System.Drawing.Point(190, 79)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(31, 21)
        Me.TB직급.TabIndex = 130
        Me.TB직급.Text = "직급"
        '
        'TB고객부서
        '
        Me.TB고객부서.Location = New System.Drawing.Point(96, 101)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(124, 21)
        Me.TB고객부서.TabIndex = 4
        Me.TB고객부서.Text = "고객부서"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(53, 106)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 16)
        Me.Label25.TabIndex = 106
        Me.Label25.Text = "부서"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '화면정리btn
        '
        Me.화면정리btn.ForeColor = System.Drawing.Color.Blue
        Me.화면정리btn.Location = New System.Drawing.Point(252, 10)
        Me.화면정리btn.Name = "화면정리btn"
        Me.화면정리btn.Size = New System.Drawing.Size(92, 23)
        Me.화면정리btn.TabIndex = 0
        Me.화면정리btn.TabStop = False
        Me.화면정리btn.Text = "화면정리"
        Me.화면정리btn.UseVisualStyleBackColor = True
        '
        'TB사내담당자
        '
        Me.TB사내담당자.FormattingEnabled = True
        Me.TB사내담당자.Location = New System.Drawing.Point(97, 35)
        Me.TB사내담당자.Name = "TB사내담당자"
        Me.TB사내담당자.Size = New System.Drawing.Size(95, 20)
        Me.TB사내담당자.TabIndex = 0
        '
        '처리완료
        '
        Me.처리완료.AutoSize = True
        Me.처리완료.Location = New System.Drawing.Point(883, 160)
        Me.처리완료.Name = "처리완료"
        Me.처리완료.Size = New System.Drawing.Size(72, 16)
        Me.처리완료.TabIndex = 27
        Me.처리완료.Text = "처리완료"
        Me.처리완료.UseVisualStyleBackColor = True
        '
        'TB메일
        '
        Me.TB메일.Location = New System.Drawing.Point(97, 192)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(147, 21)
        Me.TB메일.TabIndex = 8
        '
        'LB메일
        '
        Me.LB메일.Location = New System.Drawing.Point(36, 197)
        Me.LB메일.Name = "LB메일"
        Me.LB메일.Size = New System.Drawing.Size(55, 16)
        Me.LB메일.TabIndex = 92
        Me.LB메일.Text = "메일주소"
        Me.LB메일.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장담당전화
        '
        Me.TB현장담당전화.Location = New System.Drawing.Point(97, 259)
        Me.TB현장담당전화.Name = "TB현장담당전화"
        Me.TB현장담당전화.Size = New System.Drawing.Size(147, 21)
        Me.TB현장담당전화.TabIndex = 11
        Me.TB현장담당전화.Text = "현장담당전화"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(56, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 86
        Me.Label26.Text = "FAX"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBFAX
        '
        Me.TBFAX.Location = New System.Drawing.Point(97, 147)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(124, 21)
        Me.TBFAX.TabIndex = 6
        Me.TBFAX.Text = "고객전화번호"
        '
        'TBHP
        '
        Me.TBHP.Location = New System.Drawing.Point(97, 168)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(124, 21)
        Me.TBHP.TabIndex = 7
        Me.TBHP.Text = "고객전화번호"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(58, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 16)
        Me.Label28.TabIndex = 82
        Me.Label28.Text = "TEL"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBTEL
        '
        Me.TBTEL.Location = New System.Drawing.Point(97, 124)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(124, 21)
        Me.TBTEL.TabIndex = 5
        Me.TBTEL.Text = "고객전화번호"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(72, 171)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(21, 16)
        Me.Label29.TabIndex = 84
        Me.Label29.Text = "HP"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(20, 260)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "연락처"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB주문서선택
        '
        Me.TB주문서선택.ForeColor = System.Drawing.Color.Blue
        Me.TB주문서선택.Location = New System.Drawing.Point(411, 55)
        Me.TB주문서선택.Name = "TB주문서선택"
        Me.TB주문서선택.Size = New System.Drawing.Size(27, 20)
        Me.TB주문서선택.TabIndex = 13
        Me.TB주문서선택.TabStop = False
        Me.TB주문서선택.Text = "..."
        Me.TB주문서선택.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(25, 38)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 16)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = "접수자"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB접수일_C
        '
        Me.TB접수일_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TB접수일_C.Location = New System.Drawing.Point(198, 36)
        Me.TB접수일_C.Name = "TB접수일_C"
        Me.TB접수일_C.Size = New System.Drawing.Size(108, 21)
        Me.TB접수일_C.TabIndex = 1
        Me.TB접수일_C.Tag = "[Date]"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(438, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 16)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "처리방안"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB고객불만내용
        '
        Me.TB고객불만내용.Location = New System.Drawing.Point(496, 7)
        Me.TB고객불만내용.Multiline = True
        Me.TB고객불만내용.Name = "TB고객불만내용"
        Me.TB고객불만내용.Size = New System.Drawing.Size(381, 48)
        Me.TB고객불만내용.TabIndex = 22
        '
        'TB불량유형
        '
        Me.TB불량유형.FormattingEnabled = True
        Me.TB불량유형.Location = New System.Drawing.Point(314, 168)
        Me.TB불량유형.Name = "TB불량유형"
        Me.TB불량유형.Size = New System.Drawing.Size(124, 20)
        Me.TB불량유형.TabIndex = 17
        Me.TB불량유형.Text = "불량유형"
        '
        'TB전체교환
        '
        Me.TB전체교환.AutoSize = True
        Me.TB전체교환.Location = New System.Drawing.Point(366, 215)
        Me.TB전체교환.Name = "TB전체교환"
        Me.TB전체교환.Size = New System.Drawing.Size(72, 16)
        Me.TB전체교환.TabIndex = 21
        Me.TB전체교환.Text = "전체교환"
        Me.TB전체교환.UseVisualStyleBackColor = True
        '
        'TB부품교환
        '
        Me.TB부품교환.AutoSize = True
        Me.TB부품교환.Location = New System.Drawing.Point(296, 215)
        Me.TB부품교환.Name = "TB부품교환"
        Me.TB부품교환.Size = New System.Drawing.Size(72, 16)
        Me.TB부품교환.TabIndex = 20
        Me.TB부품교환.Text = "부품교환"
        Me.TB부품교환.UseVisualStyleBackColor = True
        '
        'TB유상수리
        '
        Me.TB유상수리.AutoSize = True
        Me.TB유상수리.Location = New System.Drawing.Point(366, 193)
        Me.TB유상수리.Name = "TB유상수리"
        Me.TB유상수리.Size = New System.Drawing.Size(72, 16)
        Me.TB유상수리.TabIndex = 19
        Me.TB유상수리.Text = "유상수리"
        Me.TB유상수리.UseVisualStyleBackColor = True
        '
        'TB재발방지대책
        '
        Me.TB재발방지대책.Location = New System.Drawing.Point(496, 207)
        Me.TB재발방지대책.Multiline = True
        Me.TB재발방지대책.Name = "TB재발방지대책"
        Me.TB재발방지대책.Size = New System.Drawing.Size(381, 48)
        Me.TB재발방지대책.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(438, 203)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 38)
        Me.Label23.TabIndex = 67
        Me.Label23.Text = "재발방지대책"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB문제점발생요인
        '
        Me.TB문제점발생요인.Location = New System.Drawing.Point(496, 155)
        Me.TB문제점발생요인.Multiline = True
        Me.TB문제점발생요인.Name = "TB문제점발생요인"
        Me.TB문제점발생요인.Size = New System.Drawing.Size(381, 48)
        Me.TB문제점발생요인.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(438, 159)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 38)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "문제점발생요인"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB처리내용
        '
        Me.TB처리내용.Location = New System.Drawing.Point(496, 106)
        Me.TB처리내용.Multiline = True
        Me.TB처리내용.Name = "TB처리내용"
        Me.TB처리내용.Size = New System.Drawing.Size(381, 48)
        Me.TB처리내용.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(438, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 16)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "처리내용"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB처리일_C
        '
        Me.CB처리일_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CB처리일_C.Location = New System.Drawing.Point(883, 182)
        Me.CB처리일_C.Name = "CB처리일_C"
        Me.CB처리일_C.Size = New System.Drawing.Size(92, 21)
        Me.CB처리일_C.TabIndex = 28
        Me.CB처리일_C.Tag = "[Date]"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(226, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 16)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "불만수량"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB처리예정일자_C
        '
        Me.CB처리예정일자_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CB처리예정일자_C.Location = New System.Drawing.Point(314, 123)
        Me.CB처리예정일자_C.Name = "CB처리예정일자_C"
        Me.CB처리예정일자_C.Size = New System.Drawing.Size(124, 21)
        Me.CB처리예정일자_C.TabIndex = 15
        Me.CB처리예정일자_C.Tag = "[Date]"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(226, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "출하일자"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB출하일자_C
        '
        Me.CB출하일자_C.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CB출하일자_C.Location = New System.Drawing.Point(314, 101)
        Me.CB출하일자_C.Name = "CB출하일자_C"
        Me.CB출하일자_C.Size = New System.Drawing.Size(124, 21)
        Me.CB출하일자_C.TabIndex = 14
        Me.CB출하일자_C.Tag = "[Date]"
        '
        'BT견적서열기
        '
        Me.BT견적서열기.ForeColor = System.Drawing.Color.Blue
        Me.BT견적서열기.Location = New System.Drawing.Point(883, 15)
        Me.BT견적서열기.Name = "BT견적서열기"
        Me.BT견적서열기.Size = New System.Drawing.Size(95, 23)
        Me.BT견적서열기.TabIndex = 0
        Me.BT견적서열기.TabStop = False
        Me.BT견적서열기.Text = "문서열기"
        Me.BT견적서열기.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(250, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 14)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "불량유형"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_AS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 601)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_AS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "고객불만처리"
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
