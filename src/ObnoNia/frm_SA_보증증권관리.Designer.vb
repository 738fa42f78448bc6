Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_보증증권관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._보증증권_T = New System.Windows.Forms.DataGridView
        Me.BT_보증서열기 = New System.Windows.Forms.Button
        Me.BT_UPLOAD = New System.Windows.Forms.Button
        Me.TB_거래처 = New System.Windows.Forms.TextBox
        Me.TB_현장명 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TOEXCELL = New System.Windows.Forms.Button
        Me.TB_보증종류 = New System.Windows.Forms.TextBox
        Me.TB_증권번호 = New System.Windows.Forms.TextBox
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox
        Me.TB_보증번호 = New System.Windows.Forms.TextBox
        Me.BTN_DELETE = New System.Windows.Forms.Button
        Me.TB_요율 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TB_보험료 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TB_비고 = New System.Windows.Forms.TextBox
        Me.TB_종료일 = New System.Windows.Forms.TextBox
        Me.TB_시작일 = New System.Windows.Forms.TextBox
        Me.TB_계약금액 = New System.Windows.Forms.TextBox
        Me.TB_발행일 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BT_UPDATE = New System.Windows.Forms.Button
        Me.btADD = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB현장명검색 = New System.Windows.Forms.TextBox
        Me.TB주문서번호검색 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me._보증증권_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me._보증증권_T)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_보증서열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPLOAD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_현장명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TOEXCELL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_보증종류)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_증권번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_주문서번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_보증번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_요율)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_보험료)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_비고)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_종료일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_시작일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_계약금액)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_발행일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(996, 487)
        Me.SplitContainer1.SplitterDistance = 201
        Me.SplitContainer1.TabIndex = 0
        '
        '_보증증권_T
        '
        Me._보증증권_T.AllowUserToAddRows = False
        Me._보증증권_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me._보증증권_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me._보증증권_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me._보증증권_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me._보증증권_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me._보증증권_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._보증증권_T.DefaultCellStyle = DataGridViewCellStyle23
        Me._보증증권_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me._보증증권_T.Location = New System.Drawing.Point(0, 0)
        Me._보증증권_T.Name = "_보증증권_T"
        Me._보증증권_T.ReadOnly = True
        Me._보증증권_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._보증증권_T.RowHeadersVisible = False
        Me._보증증권_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me._보증증권_T.RowTemplate.Height = 23
        Me._보증증권_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me._보증증권_T.Size = New System.Drawing.Size(996, 201)
        Me._보증증권_T.TabIndex = 82
        '
        'BT_보증서열기
        '
        Me.BT_보증서열기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_보증서열기.Location = New System.Drawing.Point(814, 209)
        Me.BT_보증서열기.Name = "BT_보증서열기"
        Me.BT_보증서열기.Size = New System.Drawing.Size(140, 34)
        Me.BT_보증서열기.TabIndex = 158
        Me.BT_보증서열기.Text = "보증서열기"
        Me.BT_보증서열기.UseVisualStyleBackColor = False
        '
        'BT_UPLOAD
        '
        Me.BT_UPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPLOAD.Location = New System.Drawing.Point(668, 209)
        Me.BT_UPLOAD.Name = "BT_UPLOAD"
        Me.BT_UPLOAD.Size = New System.Drawing.Size(140, 34)
        Me.BT_UPLOAD.TabIndex = 157
        Me.BT_UPLOAD.Text = "보증서UPLOAD"
        Me.BT_UPLOAD.UseVisualStyleBackColor = False
        '
        'TB_거래처
        '
        Me.TB_거래처.Location = New System.Drawing.Point(112, 53)
        Me.TB_거래처.Name = "TB_거래처"
        Me.TB_거래처.Size = New System.Drawing.Size(202, 21)
        Me.TB_거래처.TabIndex = 2
        '
        'TB_현장명
        '
        Me.TB_현장명.Location = New System.Drawing.Point(112, 80)
        Me.TB_현장명.Name = "TB_현장명"
        Me.TB_현장명.Size = New System.Drawing.Size(202, 21)
        Me.TB_현장명.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 155
        Me.Label5.Text = "거래처"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOEXCELL
        '
        Me.TOEXCELL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOEXCELL.Location = New System.Drawing.Point(668, 158)
        Me.TOEXCELL.Name = "TOEXCELL"
        Me.TOEXCELL.Size = New System.Drawing.Size(98, 34)
        Me.TOEXCELL.TabIndex = 16
        Me.TOEXCELL.Text = "엑셀로보내기"
        Me.TOEXCELL.UseVisualStyleBackColor = False
        '
        'TB_보증종류
        '
        Me.TB_보증종류.Location = New System.Drawing.Point(112, 104)
        Me.TB_보증종류.Name = "TB_보증종류"
        Me.TB_보증종류.Size = New System.Drawing.Size(202, 21)
        Me.TB_보증종류.TabIndex = 4
        '
        'TB_증권번호
        '
        Me.TB_증권번호.Location = New System.Drawing.Point(112, 131)
        Me.TB_증권번호.Name = "TB_증권번호"
        Me.TB_증권번호.Size = New System.Drawing.Size(202, 21)
        Me.TB_증권번호.TabIndex = 5
        '
        'TB_주문서번호
        '
        Me.TB_주문서번호.Location = New System.Drawing.Point(112, 29)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.TB_주문서번호.Size = New System.Drawing.Size(202, 21)
        Me.TB_주문서번호.TabIndex = 1
        '
        'TB_보증번호
        '
        Me.TB_보증번호.Location = New System.Drawing.Point(112, 5)
        Me.TB_보증번호.Name = "TB_보증번호"
        Me.TB_보증번호.Size = New System.Drawing.Size(202, 21)
        Me.TB_보증번호.TabIndex = 0
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(668, 106)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 15
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'TB_요율
        '
        Me.TB_요율.Location = New System.Drawing.Point(418, 53)
        Me.TB_요율.Name = "TB_요율"
        Me.TB_요율.Size = New System.Drawing.Size(202, 21)
        Me.TB_요율.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(320, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "요율"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_보험료
        '
        Me.TB_보험료.Location = New System.Drawing.Point(418, 77)
        Me.TB_보험료.Name = "TB_보험료"
        Me.TB_보험료.Size = New System.Drawing.Size(202, 21)
        Me.TB_보험료.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(320, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "보험료"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_비고
        '
        Me.TB_비고.Location = New System.Drawing.Point(112, 158)
        Me.TB_비고.Multiline = True
        Me.TB_비고.Name = "TB_비고"
        Me.TB_비고.Size = New System.Drawing.Size(508, 102)
        Me.TB_비고.TabIndex = 12
        '
        'TB_종료일
        '
        Me.TB_종료일.Location = New System.Drawing.Point(418, 131)
        Me.TB_종료일.Name = "TB_종료일"
        Me.TB_종료일.Size = New System.Drawing.Size(202, 21)
        Me.TB_종료일.TabIndex = 11
        '
        'TB_시작일
        '
        Me.TB_시작일.Location = New System.Drawing.Point(418, 104)
        Me.TB_시작일.Name = "TB_시작일"
        Me.TB_시작일.Size = New System.Drawing.Size(202, 21)
        Me.TB_시작일.TabIndex = 10
        '
        'TB_계약금액
        '
        Me.TB_계약금액.Location = New System.Drawing.Point(418, 29)
        Me.TB_계약금액.Name = "TB_계약금액"
        Me.TB_계약금액.Size = New System.Drawing.Size(202, 21)
        Me.TB_계약금액.TabIndex = 7
        '
        'TB_발행일
        '
        Me.TB_발행일.Location = New System.Drawing.Point(418, 5)
        Me.TB_발행일.Name = "TB_발행일"
        Me.TB_발행일.Size = New System.Drawing.Size(202, 21)
        Me.TB_발행일.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(320, 135)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "종료일"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(320, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "시작일"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(320, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "계약금액"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "비고"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(318, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "발행일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "증권번호"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "보증종류"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "주문서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "보증번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(668, 58)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 14
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(668, 8)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 13
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB현장명검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB주문서번호검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cb발주처_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(996, 532)
        Me.SplitContainer2.SplitterDistance = 41
        Me.SplitContainer2.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(697, 10)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 13
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(70, 11)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "거래처"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장명검색
        '
        Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색.Location = New System.Drawing.Point(473, 10)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(74, 21)
        Me.TB현장명검색.TabIndex = 129
        '
        'TB주문서번호검색
        '
        Me.TB주문서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문서번호검색.Location = New System.Drawing.Point(353, 11)
        Me.TB주문서번호검색.Name = "TB주문서번호검색"
        Me.TB주문서번호검색.Size = New System.Drawing.Size(61, 21)
        Me.TB주문서번호검색.TabIndex = 127
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(277, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "주문서번호"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(421, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 130
        Me.Label13.Text = "현장명"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(585, 13)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 131
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'frm_SA_보증증권관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 532)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_SA_보증증권관리"
        Me.Text = "보증증권관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me._보증증권_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents _보증증권_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_종료일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_시작일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_계약금액 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발행일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_비고 As System.Windows.Forms.TextBox
    Friend WithEvents TB_보험료 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_요율 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents TB_보증종류 As System.Windows.Forms.TextBox
    Friend WithEvents TB_증권번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB_보증번호 As System.Windows.Forms.TextBox
    Friend WithEvents TOEXCELL As System.Windows.Forms.Button
    Friend WithEvents TB_거래처 As System.Windows.Forms.TextBox
    Friend WithEvents TB_현장명 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BT_보증서열기 As System.Windows.Forms.Button
    Friend WithEvents BT_UPLOAD As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox

End Class
End Namespace
