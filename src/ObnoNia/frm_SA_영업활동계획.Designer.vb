Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_영업활동계획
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TB일정종료일 = New System.Windows.Forms.TextBox
        Me.TB일정시작일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Label6 = New System.Windows.Forms.Label
        Me.홍보방법 = New System.Windows.Forms.TextBox
        Me.구분 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.기대성과 = New System.Windows.Forms.TextBox
        Me.거래처 = New System.Windows.Forms.ComboBox
        Me.활동장소 = New System.Windows.Forms.TextBox
        Me.TB영업직급 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.종료일 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.DOC_NO = New System.Windows.Forms.Label
        Me.담당자 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.시작일 = New System.Windows.Forms.TextBox
        Me.목표 = New System.Windows.Forms.TextBox
        Me.BTN_DELETE = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.복사생성 = New System.Windows.Forms.Button
        Me.활동대상 = New System.Windows.Forms.TextBox
        Me.DB등록 = New System.Windows.Forms.Button
        Me.BT신규등록 = New System.Windows.Forms.Button
        Me.화면정리 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.활동일시 = New System.Windows.Forms.TextBox
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.지적사항 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGridViewList = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.bt_엑셀출력 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer1.Size = New System.Drawing.Size(1087, 691)
        Me.SplitContainer1.SplitterDistance = 242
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
        Me.SplitContainer2.Size = New System.Drawing.Size(1087, 242)
        Me.SplitContainer2.SplitterDistance = 48
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TB일정종료일)
        Me.GroupBox1.Controls.Add(Me.TB일정시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Cb담당자검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1087, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "일정검색"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(699, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 12)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = " 예 : 20071101"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB일정종료일
        '
        Me.TB일정종료일.Location = New System.Drawing.Point(618, 14)
        Me.TB일정종료일.Name = "TB일정종료일"
        Me.TB일정종료일.Size = New System.Drawing.Size(75, 21)
        Me.TB일정종료일.TabIndex = 7
        '
        'TB일정시작일
        '
        Me.TB일정시작일.Location = New System.Drawing.Point(533, 14)
        Me.TB일정시작일.Name = "TB일정시작일"
        Me.TB일정시작일.Size = New System.Drawing.Size(66, 21)
        Me.TB일정시작일.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(475, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "날짜"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(71, 17)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(882, 15)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(7, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "담당자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(239, 14)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(218, 20)
        Me.Cb거래처_검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(183, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(594, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(803, 17)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1087, 190)
        Me.DataGridView.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer3.Panel1.Controls.Add(Me.홍보방법)
        Me.SplitContainer3.Panel1.Controls.Add(Me.구분)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.기대성과)
        Me.SplitContainer3.Panel1.Controls.Add(Me.거래처)
        Me.SplitContainer3.Panel1.Controls.Add(Me.활동장소)
        Me.SplitContainer3.Panel1.Controls.Add(Me.TB영업직급)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer3.Panel1.Controls.Add(Me.종료일)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer3.Panel1.Controls.Add(Me.DOC_NO)
        Me.SplitContainer3.Panel1.Controls.Add(Me.담당자)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer3.Panel1.Controls.Add(Me.시작일)
        Me.SplitContainer3.Panel1.Controls.Add(Me.목표)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer3.Panel1.Controls.Add(Me.활동대상)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label23)
        Me.SplitContainer3.Panel1.Controls.Add(Me.활동일시)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(1087, 402)
        Me.SplitContainer3.SplitterDistance = 502
        Me.SplitContainer3.TabIndex = 137
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 238)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "홍보방법"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '홍보방법
        '
        Me.홍보방법.Location = New System.Drawing.Point(80, 235)
        Me.홍보방법.Multiline = True
        Me.홍보방법.Name = "홍보방법"
        Me.홍보방법.Size = New System.Drawing.Size(415, 66)
        Me.홍보방법.TabIndex = 142
        '
        '구분
        '
        Me.구분.FormattingEnabled = True
        Me.구분.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.구분.Location = New System.Drawing.Point(280, 26)
        Me.구분.Name = "구분"
        Me.구분.Size = New System.Drawing.Size(102, 20)
        Me.구분.TabIndex = 141
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 311)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 138
        Me.Label2.Text = "기대/성과"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '기대성과
        '
        Me.기대성과.Location = New System.Drawing.Point(80, 308)
        Me.기대성과.Multiline = True
        Me.기대성과.Name = "기대성과"
        Me.기대성과.Size = New System.Drawing.Size(415, 66)
        Me.기대성과.TabIndex = 137
        '
        '거래처
        '
        Me.거래처.FormattingEnabled = True
        Me.거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.거래처.Location = New System.Drawing.Point(80, 3)
        Me.거래처.Name = "거래처"
        Me.거래처.Size = New System.Drawing.Size(302, 20)
        Me.거래처.TabIndex = 0
        '
        '활동장소
        '
        Me.활동장소.Location = New System.Drawing.Point(80, 136)
        Me.활동장소.Name = "활동장소"
        Me.활동장소.Size = New System.Drawing.Size(302, 21)
        Me.활동장소.TabIndex = 135
        '
        'TB영업직급
        '
        Me.TB영업직급.AutoSize = True
        Me.TB영업직급.Location = New System.Drawing.Point(166, 34)
        Me.TB영업직급.Name = "TB영업직급"
        Me.TB영업직급.Size = New System.Drawing.Size(29, 12)
        Me.TB영업직급.TabIndex = 106
        Me.TB영업직급.Text = "직급"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "활동장소"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '종료일
        '
        Me.종료일.Location = New System.Drawing.Point(185, 55)
        Me.종료일.Name = "종료일"
        Me.종료일.Size = New System.Drawing.Size(81, 21)
        Me.종료일.TabIndex = 134
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(165, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 12)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "~"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(45, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "기간"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DOC_NO
        '
        Me.DOC_NO.AutoSize = True
        Me.DOC_NO.Location = New System.Drawing.Point(201, 32)
        Me.DOC_NO.Name = "DOC_NO"
        Me.DOC_NO.Size = New System.Drawing.Size(55, 12)
        Me.DOC_NO.TabIndex = 132
        Me.DOC_NO.Text = "DOC_NO"
        Me.DOC_NO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DOC_NO.Visible = False
        '
        '담당자
        '
        Me.담당자.FormattingEnabled = True
        Me.담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.담당자.Location = New System.Drawing.Point(80, 29)
        Me.담당자.Name = "담당자"
        Me.담당자.Size = New System.Drawing.Size(81, 20)
        Me.담당자.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(301, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 12)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = " 예 : 20100301"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "목적/목표"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '시작일
        '
        Me.시작일.Location = New System.Drawing.Point(80, 55)
        Me.시작일.Name = "시작일"
        Me.시작일.Size = New System.Drawing.Size(81, 21)
        Me.시작일.TabIndex = 113
        '
        '목표
        '
        Me.목표.Location = New System.Drawing.Point(80, 163)
        Me.목표.Multiline = True
        Me.목표.Name = "목표"
        Me.목표.Size = New System.Drawing.Size(415, 66)
        Me.목표.TabIndex = 17
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.ForeColor = System.Drawing.Color.Blue
        Me.BTN_DELETE.Location = New System.Drawing.Point(463, 3)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(107, 33)
        Me.BTN_DELETE.TabIndex = 61
        Me.BTN_DELETE.Text = "활동삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = True
        Me.BTN_DELETE.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "활동대상"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '복사생성
        '
        Me.복사생성.ForeColor = System.Drawing.Color.Blue
        Me.복사생성.Location = New System.Drawing.Point(350, 3)
        Me.복사생성.Name = "복사생성"
        Me.복사생성.Size = New System.Drawing.Size(107, 33)
        Me.복사생성.TabIndex = 60
        Me.복사생성.TabStop = False
        Me.복사생성.Text = "복사생성"
        Me.복사생성.UseVisualStyleBackColor = True
        '
        '활동대상
        '
        Me.활동대상.Location = New System.Drawing.Point(80, 109)
        Me.활동대상.Name = "활동대상"
        Me.활동대상.Size = New System.Drawing.Size(302, 21)
        Me.활동대상.TabIndex = 11
        '
        'DB등록
        '
        Me.DB등록.ForeColor = System.Drawing.Color.Blue
        Me.DB등록.Location = New System.Drawing.Point(239, 3)
        Me.DB등록.Name = "DB등록"
        Me.DB등록.Size = New System.Drawing.Size(107, 33)
        Me.DB등록.TabIndex = 59
        Me.DB등록.TabStop = False
        Me.DB등록.Text = "수정등록"
        Me.DB등록.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(122, 3)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(107, 33)
        Me.BT신규등록.TabIndex = 16
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(9, 3)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(107, 33)
        Me.화면정리.TabIndex = 56
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 87)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "활동일시"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '활동일시
        '
        Me.활동일시.Location = New System.Drawing.Point(80, 82)
        Me.활동일시.Name = "활동일시"
        Me.활동일시.Size = New System.Drawing.Size(302, 21)
        Me.활동일시.TabIndex = 12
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
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer4.Panel1.Controls.Add(Me.지적사항)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.DataGridViewList)
        Me.SplitContainer4.Size = New System.Drawing.Size(581, 402)
        Me.SplitContainer4.SplitterDistance = 109
        Me.SplitContainer4.TabIndex = 2
        '
        '지적사항
        '
        Me.지적사항.Location = New System.Drawing.Point(67, 9)
        Me.지적사항.Multiline = True
        Me.지적사항.Name = "지적사항"
        Me.지적사항.Size = New System.Drawing.Size(415, 66)
        Me.지적사항.TabIndex = 139
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "지적사항"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.DataGridViewList.Size = New System.Drawing.Size(581, 289)
        Me.DataGridViewList.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.DataGridViewList, "제품칸에서 더블클릭하시면 제품코드입력창이 나옵니다.")
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer5.Panel1.Controls.Add(Me.bt_엑셀출력)
        Me.SplitContainer5.Panel1.Controls.Add(Me.화면정리)
        Me.SplitContainer5.Panel1.Controls.Add(Me.BT신규등록)
        Me.SplitContainer5.Panel1.Controls.Add(Me.DB등록)
        Me.SplitContainer5.Panel1.Controls.Add(Me.복사생성)
        Me.SplitContainer5.Panel1.Controls.Add(Me.BTN_DELETE)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer5.Size = New System.Drawing.Size(1087, 445)
        Me.SplitContainer5.SplitterDistance = 39
        Me.SplitContainer5.TabIndex = 138
        '
        'bt_엑셀출력
        '
        Me.bt_엑셀출력.ForeColor = System.Drawing.Color.Blue
        Me.bt_엑셀출력.Location = New System.Drawing.Point(576, 4)
        Me.bt_엑셀출력.Name = "bt_엑셀출력"
        Me.bt_엑셀출력.Size = New System.Drawing.Size(107, 33)
        Me.bt_엑셀출력.TabIndex = 62
        Me.bt_엑셀출력.TabStop = False
        Me.bt_엑셀출력.Text = "엑셀출력"
        Me.bt_엑셀출력.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(12, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(185, 12)
        Me.Label12.TabIndex = 141
        Me.Label12.Text = " 예 : 날짜 20100301      시간 1030"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_SA_영업활동계획
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 691)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_영업활동계획"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "담당자별 영업활동계획"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents 담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 활동대상 As System.Windows.Forms.TextBox
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TB일정종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB일정시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents 복사생성 As System.Windows.Forms.Button
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB영업직급 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents 시작일 As System.Windows.Forms.TextBox
    Friend WithEvents 활동일시 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents 목표 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DOC_NO As System.Windows.Forms.Label
    Friend WithEvents 종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents 활동장소 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 지적사항 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 기대성과 As System.Windows.Forms.TextBox
    Friend WithEvents 구분 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 홍보방법 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt_엑셀출력 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
End Namespace
