Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QA_검수일정등록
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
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
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.검수결과 = New System.Windows.Forms.TextBox()
        Me._제출서류_첨부폴더 = New System.Windows.Forms.Button()
        Me._제출서류_삭제 = New System.Windows.Forms.Button()
        Me._제출서류_LIST = New System.Windows.Forms.ListBox()
        Me._제출서류_첨부화일저장 = New System.Windows.Forms.Button()
        Me._제출서류_전체열기 = New System.Windows.Forms.Button()
        Me._제출서류_추가 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me._고객제공_첨부폴더 = New System.Windows.Forms.Button()
        Me._고객제공_삭제 = New System.Windows.Forms.Button()
        Me._고객제공_LIST = New System.Windows.Forms.ListBox()
        Me._고객제공_첨부화일저장 = New System.Windows.Forms.Button()
        Me._고객제공_전체열기 = New System.Windows.Forms.Button()
        Me._고객제공_추가 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.고객요청사항 = New System.Windows.Forms.TextBox()
        Me.TB_성적서발송 = New System.Windows.Forms.CheckBox()
        Me.검사완료 = New System.Windows.Forms.CheckBox()
        Me.사진발송 = New System.Windows.Forms.CheckBox()
        Me.공정사진저장 = New System.Windows.Forms.CheckBox()
        Me.DB등록 = New System.Windows.Forms.Button()
        Me.완성사진저장 = New System.Windows.Forms.CheckBox()
        Me.완성사진요청 = New System.Windows.Forms.CheckBox()
        Me.TB검사일 = New System.Windows.Forms.TextBox()
        Me.공정사진요청 = New System.Windows.Forms.CheckBox()
        Me.TB주문취소 = New System.Windows.Forms.CheckBox()
        Me.TB주문서번호 = New System.Windows.Forms.TextBox()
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.줄삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입후붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.이후를현재줄적용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuERP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.출고확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.매출확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.출고매출확인ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuERP.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label4.Location = New System.Drawing.Point(149, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "현장명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.DataGridView.Size = New System.Drawing.Size(1119, 208)
        Me.DataGridView.TabIndex = 81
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer1.Size = New System.Drawing.Size(1119, 742)
        Me.SplitContainer1.SplitterDistance = 276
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
        Me.SplitContainer2.Size = New System.Drawing.Size(1119, 276)
        Me.SplitContainer2.SplitterDistance = 64
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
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
        Me.GroupBox1.Controls.Add(Me.bt검색)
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
        Me.GroupBox1.Size = New System.Drawing.Size(1119, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "주문서대장검색"
        '
        'CB고객관리번호
        '
        Me.CB고객관리번호.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB고객관리번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB고객관리번호.Location = New System.Drawing.Point(281, 34)
        Me.CB고객관리번호.Name = "CB고객관리번호"
        Me.CB고객관리번호.Size = New System.Drawing.Size(92, 21)
        Me.CB고객관리번호.TabIndex = 133
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(281, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 16)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "고객발주번호"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB요청종료일
        '
        Me.TB요청종료일.Location = New System.Drawing.Point(933, 13)
        Me.TB요청종료일.Name = "TB요청종료일"
        Me.TB요청종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB요청종료일.TabIndex = 130
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(912, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 12)
        Me.Label24.TabIndex = 132
        Me.Label24.Text = "~"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB요청시작일
        '
        Me.TB요청시작일.Location = New System.Drawing.Point(842, 12)
        Me.TB요청시작일.Name = "TB요청시작일"
        Me.TB요청시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB요청시작일.TabIndex = 129
        '
        'Cb고객담당자검색
        '
        Me.Cb고객담당자검색.FormattingEnabled = True
        Me.Cb고객담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb고객담당자검색.Location = New System.Drawing.Point(448, 38)
        Me.Cb고객담당자검색.Name = "Cb고객담당자검색"
        Me.Cb고객담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb고객담당자검색.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(369, 42)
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
        Me.Cb담당자검색.Location = New System.Drawing.Point(448, 13)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(372, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "영업담당자"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(714, 13)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성종료일.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(693, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(623, 12)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성시작일.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(561, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "작성일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB현장명검색
        '
        Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색.Location = New System.Drawing.Point(201, 35)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.TB현장명검색.Size = New System.Drawing.Size(74, 21)
        Me.TB현장명검색.TabIndex = 2
        '
        'TB주문서번호검색
        '
        Me.TB주문서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문서번호검색.Location = New System.Drawing.Point(88, 35)
        Me.TB주문서번호검색.Name = "TB주문서번호검색"
        Me.TB주문서번호검색.Size = New System.Drawing.Size(61, 21)
        Me.TB주문서번호검색.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(788, 39)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "주문서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(88, 12)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색.TabIndex = 0
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(714, 42)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(780, 17)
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
        Me.Label23.Location = New System.Drawing.Point(565, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 12)
        Me.Label23.TabIndex = 127
        Me.Label23.Text = "작성일자  예 : 20071101"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.검수결과)
        Me.GroupBox4.Controls.Add(Me._제출서류_첨부폴더)
        Me.GroupBox4.Controls.Add(Me._제출서류_삭제)
        Me.GroupBox4.Controls.Add(Me._제출서류_LIST)
        Me.GroupBox4.Controls.Add(Me._제출서류_첨부화일저장)
        Me.GroupBox4.Controls.Add(Me._제출서류_전체열기)
        Me.GroupBox4.Controls.Add(Me._제출서류_추가)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me._고객제공_첨부폴더)
        Me.GroupBox4.Controls.Add(Me._고객제공_삭제)
        Me.GroupBox4.Controls.Add(Me._고객제공_LIST)
        Me.GroupBox4.Controls.Add(Me._고객제공_첨부화일저장)
        Me.GroupBox4.Controls.Add(Me._고객제공_전체열기)
        Me.GroupBox4.Controls.Add(Me._고객제공_추가)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.고객요청사항)
        Me.GroupBox4.Controls.Add(Me.TB_성적서발송)
        Me.GroupBox4.Controls.Add(Me.검사완료)
        Me.GroupBox4.Controls.Add(Me.사진발송)
        Me.GroupBox4.Controls.Add(Me.공정사진저장)
        Me.GroupBox4.Controls.Add(Me.DB등록)
        Me.GroupBox4.Controls.Add(Me.완성사진저장)
        Me.GroupBox4.Controls.Add(Me.완성사진요청)
        Me.GroupBox4.Controls.Add(Me.TB검사일)
        Me.GroupBox4.Controls.Add(Me.공정사진요청)
        Me.GroupBox4.Controls.Add(Me.TB주문취소)
        Me.GroupBox4.Controls.Add(Me.TB주문서번호)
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
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1119, 462)
        Me.GroupBox4.TabIndex = 184
        Me.GroupBox4.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(578, 286)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 12)
        Me.Label54.TabIndex = 287
        Me.Label54.Text = "검수결과"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '검수결과
        '
        Me.검수결과.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.검수결과.Location = New System.Drawing.Point(580, 301)
        Me.검수결과.Multiline = True
        Me.검수결과.Name = "검수결과"
        Me.검수결과.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.검수결과.Size = New System.Drawing.Size(439, 138)
        Me.검수결과.TabIndex = 286
        '
        '_제출서류_첨부폴더
        '
        Me._제출서류_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me._제출서류_첨부폴더.Location = New System.Drawing.Point(904, 223)
        Me._제출서류_첨부폴더.Name = "_제출서류_첨부폴더"
        Me._제출서류_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me._제출서류_첨부폴더.TabIndex = 285
        Me._제출서류_첨부폴더.TabStop = False
        Me._제출서류_첨부폴더.Text = "첨부화일폴더열기"
        Me._제출서류_첨부폴더.UseVisualStyleBackColor = True
        '
        '_제출서류_삭제
        '
        Me._제출서류_삭제.ForeColor = System.Drawing.Color.Red
        Me._제출서류_삭제.Location = New System.Drawing.Point(904, 262)
        Me._제출서류_삭제.Name = "_제출서류_삭제"
        Me._제출서류_삭제.Size = New System.Drawing.Size(119, 33)
        Me._제출서류_삭제.TabIndex = 284
        Me._제출서류_삭제.TabStop = False
        Me._제출서류_삭제.Text = "첨부화일삭제"
        Me._제출서류_삭제.UseVisualStyleBackColor = True
        '
        '_제출서류_LIST
        '
        Me._제출서류_LIST.AllowDrop = True
        Me._제출서류_LIST.FormattingEnabled = True
        Me._제출서류_LIST.ItemHeight = 12
        Me._제출서류_LIST.Location = New System.Drawing.Point(581, 150)
        Me._제출서류_LIST.Name = "_제출서류_LIST"
        Me._제출서류_LIST.Size = New System.Drawing.Size(317, 124)
        Me._제출서류_LIST.TabIndex = 283
        '
        '_제출서류_첨부화일저장
        '
        Me._제출서류_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me._제출서류_첨부화일저장.Location = New System.Drawing.Point(778, 111)
        Me._제출서류_첨부화일저장.Name = "_제출서류_첨부화일저장"
        Me._제출서류_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me._제출서류_첨부화일저장.TabIndex = 282
        Me._제출서류_첨부화일저장.TabStop = False
        Me._제출서류_첨부화일저장.Text = "첨부화일등록"
        Me._제출서류_첨부화일저장.UseVisualStyleBackColor = True
        '
        '_제출서류_전체열기
        '
        Me._제출서류_전체열기.ForeColor = System.Drawing.Color.Blue
        Me._제출서류_전체열기.Location = New System.Drawing.Point(904, 184)
        Me._제출서류_전체열기.Name = "_제출서류_전체열기"
        Me._제출서류_전체열기.Size = New System.Drawing.Size(119, 33)
        Me._제출서류_전체열기.TabIndex = 281
        Me._제출서류_전체열기.TabStop = False
        Me._제출서류_전체열기.Text = "첨부화일전체열기"
        Me._제출서류_전체열기.UseVisualStyleBackColor = True
        '
        '_제출서류_추가
        '
        Me._제출서류_추가.ForeColor = System.Drawing.Color.Blue
        Me._제출서류_추가.Location = New System.Drawing.Point(904, 145)
        Me._제출서류_추가.Name = "_제출서류_추가"
        Me._제출서류_추가.Size = New System.Drawing.Size(119, 33)
        Me._제출서류_추가.TabIndex = 280
        Me._제출서류_추가.TabStop = False
        Me._제출서류_추가.Text = "첨부화일추가"
        Me._제출서류_추가.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label53.Location = New System.Drawing.Point(579, 132)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 279
        Me.Label53.Text = "제출서류"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_고객제공_첨부폴더
        '
        Me._고객제공_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me._고객제공_첨부폴더.Location = New System.Drawing.Point(334, 219)
        Me._고객제공_첨부폴더.Name = "_고객제공_첨부폴더"
        Me._고객제공_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me._고객제공_첨부폴더.TabIndex = 278
        Me._고객제공_첨부폴더.TabStop = False
        Me._고객제공_첨부폴더.Text = "첨부화일폴더열기"
        Me._고객제공_첨부폴더.UseVisualStyleBackColor = True
        '
        '_고객제공_삭제
        '
        Me._고객제공_삭제.ForeColor = System.Drawing.Color.Red
        Me._고객제공_삭제.Location = New System.Drawing.Point(334, 258)
        Me._고객제공_삭제.Name = "_고객제공_삭제"
        Me._고객제공_삭제.Size = New System.Drawing.Size(119, 33)
        Me._고객제공_삭제.TabIndex = 277
        Me._고객제공_삭제.TabStop = False
        Me._고객제공_삭제.Text = "첨부화일삭제"
        Me._고객제공_삭제.UseVisualStyleBackColor = True
        '
        '_고객제공_LIST
        '
        Me._고객제공_LIST.AllowDrop = True
        Me._고객제공_LIST.FormattingEnabled = True
        Me._고객제공_LIST.ItemHeight = 12
        Me._고객제공_LIST.Location = New System.Drawing.Point(11, 146)
        Me._고객제공_LIST.Name = "_고객제공_LIST"
        Me._고객제공_LIST.Size = New System.Drawing.Size(317, 124)
        Me._고객제공_LIST.TabIndex = 276
        '
        '_고객제공_첨부화일저장
        '
        Me._고객제공_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me._고객제공_첨부화일저장.Location = New System.Drawing.Point(208, 107)
        Me._고객제공_첨부화일저장.Name = "_고객제공_첨부화일저장"
        Me._고객제공_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me._고객제공_첨부화일저장.TabIndex = 275
        Me._고객제공_첨부화일저장.TabStop = False
        Me._고객제공_첨부화일저장.Text = "첨부화일등록"
        Me._고객제공_첨부화일저장.UseVisualStyleBackColor = True
        '
        '_고객제공_전체열기
        '
        Me._고객제공_전체열기.ForeColor = System.Drawing.Color.Blue
        Me._고객제공_전체열기.Location = New System.Drawing.Point(334, 180)
        Me._고객제공_전체열기.Name = "_고객제공_전체열기"
        Me._고객제공_전체열기.Size = New System.Drawing.Size(119, 33)
        Me._고객제공_전체열기.TabIndex = 274
        Me._고객제공_전체열기.TabStop = False
        Me._고객제공_전체열기.Text = "첨부화일전체열기"
        Me._고객제공_전체열기.UseVisualStyleBackColor = True
        '
        '_고객제공_추가
        '
        Me._고객제공_추가.ForeColor = System.Drawing.Color.Blue
        Me._고객제공_추가.Location = New System.Drawing.Point(334, 141)
        Me._고객제공_추가.Name = "_고객제공_추가"
        Me._고객제공_추가.Size = New System.Drawing.Size(119, 33)
        Me._고객제공_추가.TabIndex = 273
        Me._고객제공_추가.TabStop = False
        Me._고객제공_추가.Text = "첨부화일추가"
        Me._고객제공_추가.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(9, 128)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 12)
        Me.Label30.TabIndex = 272
        Me.Label30.Text = "고객제공자료"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(9, 289)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(77, 12)
        Me.Label39.TabIndex = 271
        Me.Label39.Text = "고객요청사항"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '고객요청사항
        '
        Me.고객요청사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.고객요청사항.Location = New System.Drawing.Point(11, 304)
        Me.고객요청사항.Multiline = True
        Me.고객요청사항.Name = "고객요청사항"
        Me.고객요청사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.고객요청사항.Size = New System.Drawing.Size(439, 138)
        Me.고객요청사항.TabIndex = 270
        '
        'TB_성적서발송
        '
        Me.TB_성적서발송.AutoSize = True
        Me.TB_성적서발송.ForeColor = System.Drawing.Color.Red
        Me.TB_성적서발송.Location = New System.Drawing.Point(1015, 74)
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
        Me.검사완료.Location = New System.Drawing.Point(927, 75)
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
        Me.사진발송.Location = New System.Drawing.Point(849, 75)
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
        Me.공정사진저장.Location = New System.Drawing.Point(580, 58)
        Me.공정사진저장.Name = "공정사진저장"
        Me.공정사진저장.Size = New System.Drawing.Size(154, 16)
        Me.공정사진저장.TabIndex = 195
        Me.공정사진저장.Text = "공정사진저장(압축화일)"
        Me.ToolTip1.SetToolTip(Me.공정사진저장, "체크시 화일을 업로드하며 반드시 압축화일(*.ZIP)입니다.")
        Me.공정사진저장.UseVisualStyleBackColor = True
        '
        'DB등록
        '
        Me.DB등록.ForeColor = System.Drawing.Color.Blue
        Me.DB등록.Location = New System.Drawing.Point(254, 12)
        Me.DB등록.Name = "DB등록"
        Me.DB등록.Size = New System.Drawing.Size(81, 26)
        Me.DB등록.TabIndex = 0
        Me.DB등록.TabStop = False
        Me.DB등록.Text = "등록"
        Me.DB등록.UseVisualStyleBackColor = True
        '
        '완성사진저장
        '
        Me.완성사진저장.AutoSize = True
        Me.완성사진저장.Location = New System.Drawing.Point(580, 77)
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
        Me.완성사진요청.Location = New System.Drawing.Point(459, 75)
        Me.완성사진요청.Name = "완성사진요청"
        Me.완성사진요청.Size = New System.Drawing.Size(96, 16)
        Me.완성사진요청.TabIndex = 194
        Me.완성사진요청.Text = "완성사진요청"
        Me.완성사진요청.UseVisualStyleBackColor = True
        '
        'TB검사일
        '
        Me.TB검사일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사일.Location = New System.Drawing.Point(749, 70)
        Me.TB검사일.Name = "TB검사일"
        Me.TB검사일.Size = New System.Drawing.Size(94, 21)
        Me.TB검사일.TabIndex = 169
        Me.ToolTip1.SetToolTip(Me.TB검사일, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        '공정사진요청
        '
        Me.공정사진요청.AutoSize = True
        Me.공정사진요청.Location = New System.Drawing.Point(459, 58)
        Me.공정사진요청.Name = "공정사진요청"
        Me.공정사진요청.Size = New System.Drawing.Size(96, 16)
        Me.공정사진요청.TabIndex = 193
        Me.공정사진요청.Text = "공정사진요청"
        Me.공정사진요청.UseVisualStyleBackColor = True
        '
        'TB주문취소
        '
        Me.TB주문취소.AutoSize = True
        Me.TB주문취소.Enabled = False
        Me.TB주문취소.Location = New System.Drawing.Point(155, 19)
        Me.TB주문취소.Name = "TB주문취소"
        Me.TB주문취소.Size = New System.Drawing.Size(72, 16)
        Me.TB주문취소.TabIndex = 0
        Me.TB주문취소.Text = "주문취소"
        Me.TB주문취소.UseVisualStyleBackColor = True
        '
        'TB주문서번호
        '
        Me.TB주문서번호.Enabled = False
        Me.TB주문서번호.Location = New System.Drawing.Point(65, 17)
        Me.TB주문서번호.Name = "TB주문서번호"
        Me.TB주문서번호.Size = New System.Drawing.Size(84, 21)
        Me.TB주문서번호.TabIndex = 2
        '
        'TB검사이메일
        '
        Me.TB검사이메일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사이메일.Location = New System.Drawing.Point(165, 74)
        Me.TB검사이메일.Name = "TB검사이메일"
        Me.TB검사이메일.Size = New System.Drawing.Size(116, 21)
        Me.TB검사이메일.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.TB검사이메일, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'TB검사연락처
        '
        Me.TB검사연락처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사연락처.Location = New System.Drawing.Point(337, 76)
        Me.TB검사연락처.Name = "TB검사연락처"
        Me.TB검사연락처.Size = New System.Drawing.Size(116, 21)
        Me.TB검사연락처.TabIndex = 177
        Me.ToolTip1.SetToolTip(Me.TB검사연락처, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(287, 57)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 176
        Me.Label46.Text = "담당자"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(115, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 174
        Me.Label45.Text = "업체명"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB검사업체
        '
        Me.TB검사업체.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사업체.Location = New System.Drawing.Point(165, 51)
        Me.TB검사업체.Name = "TB검사업체"
        Me.TB검사업체.Size = New System.Drawing.Size(116, 21)
        Me.TB검사업체.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.TB검사업체, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'TB검사담당자
        '
        Me.TB검사담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB검사담당자.Location = New System.Drawing.Point(337, 53)
        Me.TB검사담당자.Name = "TB검사담당자"
        Me.TB검사담당자.Size = New System.Drawing.Size(116, 21)
        Me.TB검사담당자.TabIndex = 175
        Me.ToolTip1.SetToolTip(Me.TB검사담당자, "검사일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예)20120101")
        '
        'CB입회검사유무
        '
        Me.CB입회검사유무.AutoSize = True
        Me.CB입회검사유무.Location = New System.Drawing.Point(12, 53)
        Me.CB입회검사유무.Name = "CB입회검사유무"
        Me.CB입회검사유무.Size = New System.Drawing.Size(96, 16)
        Me.CB입회검사유무.TabIndex = 171
        Me.CB입회검사유무.Text = "입회검사유무"
        Me.CB입회검사유무.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(115, 78)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 180
        Me.Label48.Text = "이메일"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(287, 80)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 12)
        Me.Label47.TabIndex = 178
        Me.Label47.Text = "연락처"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBITP
        '
        Me.CBITP.AutoSize = True
        Me.CBITP.Location = New System.Drawing.Point(12, 80)
        Me.CBITP.Name = "CBITP"
        Me.CBITP.Size = New System.Drawing.Size(101, 16)
        Me.CBITP.TabIndex = 172
        Me.CBITP.Text = "ITP(고객제공)"
        Me.CBITP.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(747, 55)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(99, 12)
        Me.Label44.TabIndex = 172
        Me.Label44.Text = "검사일(20120901)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "주문번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.줄삭제ToolStripMenuItem, Me.줄삽입ToolStripMenuItem, Me.복사ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem, Me.줄삽입후붙여넣기ToolStripMenuItem, Me.이후를현재줄적용ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(182, 158)
        '
        '줄삭제ToolStripMenuItem
        '
        Me.줄삭제ToolStripMenuItem.Name = "줄삭제ToolStripMenuItem"
        Me.줄삭제ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.줄삭제ToolStripMenuItem.Text = "1줄 삭제"
        '
        '줄삽입ToolStripMenuItem
        '
        Me.줄삽입ToolStripMenuItem.Name = "줄삽입ToolStripMenuItem"
        Me.줄삽입ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.줄삽입ToolStripMenuItem.Text = "1줄 삽입"
        '
        '복사ToolStripMenuItem
        '
        Me.복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        Me.복사ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.복사ToolStripMenuItem.Text = "복사"
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기"
        '
        '줄삽입후붙여넣기ToolStripMenuItem
        '
        Me.줄삽입후붙여넣기ToolStripMenuItem.Name = "줄삽입후붙여넣기ToolStripMenuItem"
        Me.줄삽입후붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.줄삽입후붙여넣기ToolStripMenuItem.Text = "1줄삽입후 붙여넣기"
        '
        '이후를현재줄적용ToolStripMenuItem
        '
        Me.이후를현재줄적용ToolStripMenuItem.Name = "이후를현재줄적용ToolStripMenuItem"
        Me.이후를현재줄적용ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.이후를현재줄적용ToolStripMenuItem.Text = "이후를 현재줄적용"
        '
        'ContextMenuERP
        '
        Me.ContextMenuERP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.출고확인ToolStripMenuItem, Me.매출확인ToolStripMenuItem, Me.출고매출확인ToolStripMenuItem})
        Me.ContextMenuERP.Name = "ContextMenuStrip"
        Me.ContextMenuERP.Size = New System.Drawing.Size(155, 70)
        '
        '출고확인ToolStripMenuItem
        '
        Me.출고확인ToolStripMenuItem.Name = "출고확인ToolStripMenuItem"
        Me.출고확인ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.출고확인ToolStripMenuItem.Text = "출고확인"
        '
        '매출확인ToolStripMenuItem
        '
        Me.매출확인ToolStripMenuItem.Name = "매출확인ToolStripMenuItem"
        Me.매출확인ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.매출확인ToolStripMenuItem.Text = "매출확인"
        '
        '출고매출확인ToolStripMenuItem
        '
        Me.출고매출확인ToolStripMenuItem.Name = "출고매출확인ToolStripMenuItem"
        Me.출고매출확인ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.출고매출확인ToolStripMenuItem.Text = "출고 & 매출확인"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_QA_검수일정등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1119, 742)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_검수일정등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검수일정등록"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuERP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB주문취소 As System.Windows.Forms.CheckBox
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB요청종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB요청시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 줄삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입후붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents 이후를현재줄적용ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuERP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 출고확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 매출확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB입회검사유무 As System.Windows.Forms.CheckBox
    Friend WithEvents TB검사일 As System.Windows.Forms.TextBox
    Friend WithEvents CBITP As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TB검사이메일 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TB검사연락처 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB검사담당자 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TB검사업체 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 완성사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 완성사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 사진발송 As System.Windows.Forms.CheckBox
    Friend WithEvents 검사완료 As System.Windows.Forms.CheckBox
    Friend WithEvents 출고매출확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB_성적서발송 As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents 검수결과 As System.Windows.Forms.TextBox
    Friend WithEvents _제출서류_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents _제출서류_삭제 As System.Windows.Forms.Button
    Friend WithEvents _제출서류_LIST As System.Windows.Forms.ListBox
    Friend WithEvents _제출서류_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents _제출서류_전체열기 As System.Windows.Forms.Button
    Friend WithEvents _제출서류_추가 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents _고객제공_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents _고객제공_삭제 As System.Windows.Forms.Button
    Friend WithEvents _고객제공_LIST As System.Windows.Forms.ListBox
    Friend WithEvents _고객제공_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents _고객제공_전체열기 As System.Windows.Forms.Button
    Friend WithEvents _고객제공_추가 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents 고객요청사항 As System.Windows.Forms.TextBox
End Class
End Namespace
