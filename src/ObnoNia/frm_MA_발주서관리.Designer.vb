Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_발주서관리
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
        Me.TB_납기일자_검색 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BT_등록 = New System.Windows.Forms.Button()
        Me.CB_거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_발주품목_검색 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.TB_주문서번호_검색 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView발주마스터 = New System.Windows.Forms.DataGridView()
        Me.TB주문변경사항 = New System.Windows.Forms.TextBox()
        Me.TB특이사항 = New System.Windows.Forms.TextBox()
        Me.DataGridView발주리스트 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.줄삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입후붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.이후를현재줄적용ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.엑셀로보내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.엑셀자료등록하기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CB_REVISION_검색 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_발주종료일 = New System.Windows.Forms.TextBox()
        Me.TB_발주시작일 = New System.Windows.Forms.TextBox()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.BT_발주서취소 = New System.Windows.Forms.Button()
        Me.TB_REVISION = New System.Windows.Forms.TextBox()
        Me.BT_REVISION_등록 = New System.Windows.Forms.Button()
        Me.TB_납기일수 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_특기사항 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_담당자 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_발주서번호 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_발주품목 = New System.Windows.Forms.ComboBox()
        Me.CB_거래처 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB_납기일자 = New System.Windows.Forms.TextBox()
        Me.BT_OPEN = New System.Windows.Forms.Button()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView발주리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_납기일자_검색
        '
        Me.TB_납기일자_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_납기일자_검색.Location = New System.Drawing.Point(257, 29)
        Me.TB_납기일자_검색.Name = "TB_납기일자_검색"
        Me.TB_납기일자_검색.Size = New System.Drawing.Size(68, 21)
        Me.TB_납기일자_검색.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(255, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "납기일자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_등록
        '
        Me.BT_등록.ForeColor = System.Drawing.Color.Blue
        Me.BT_등록.Location = New System.Drawing.Point(892, 42)
        Me.BT_등록.Name = "BT_등록"
        Me.BT_등록.Size = New System.Drawing.Size(102, 26)
        Me.BT_등록.TabIndex = 47
        Me.BT_등록.TabStop = False
        Me.BT_등록.Text = "수정등록"
        Me.BT_등록.UseVisualStyleBackColor = True
        '
        'CB_거래처_검색
        '
        Me.CB_거래처_검색.FormattingEnabled = True
        Me.CB_거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_거래처_검색.Location = New System.Drawing.Point(462, 29)
        Me.CB_거래처_검색.Name = "CB_거래처_검색"
        Me.CB_거래처_검색.Size = New System.Drawing.Size(134, 20)
        Me.CB_거래처_검색.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(460, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_발주품목_검색
        '
        Me.CB_발주품목_검색.FormattingEnabled = True
        Me.CB_발주품목_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_발주품목_검색.Location = New System.Drawing.Point(331, 29)
        Me.CB_발주품목_검색.Name = "CB_발주품목_검색"
        Me.CB_발주품목_검색.Size = New System.Drawing.Size(125, 20)
        Me.CB_발주품목_검색.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(329, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "발주품목"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(763, 29)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(117, 23)
        Me.bt검색.TabIndex = 8
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'TB_주문서번호_검색
        '
        Me.TB_주문서번호_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_주문서번호_검색.Location = New System.Drawing.Point(12, 29)
        Me.TB_주문서번호_검색.Name = "TB_주문서번호_검색"
        Me.TB_주문서번호_검색.Size = New System.Drawing.Size(63, 21)
        Me.TB_주문서번호_검색.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "주문서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView발주마스터
        '
        Me.DataGridView발주마스터.AllowUserToAddRows = False
        Me.DataGridView발주마스터.AllowUserToDeleteRows = False
        Me.DataGridView발주마스터.AllowUserToResizeColumns = False
        Me.DataGridView발주마스터.AllowUserToResizeRows = False
        Me.DataGridView발주마스터.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView발주마스터.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView발주마스터.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView발주마스터.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView발주마스터.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView발주마스터.Name = "DataGridView발주마스터"
        Me.DataGridView발주마스터.ReadOnly = True
        Me.DataGridView발주마스터.RowHeadersWidth = 30
        Me.DataGridView발주마스터.RowTemplate.Height = 23
        Me.DataGridView발주마스터.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView발주마스터.Size = New System.Drawing.Size(1099, 136)
        Me.DataGridView발주마스터.TabIndex = 19
        '
        'TB주문변경사항
        '
        Me.TB주문변경사항.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB주문변경사항.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB주문변경사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문변경사항.Location = New System.Drawing.Point(0, 0)
        Me.TB주문변경사항.Multiline = True
        Me.TB주문변경사항.Name = "TB주문변경사항"
        Me.TB주문변경사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB주문변경사항.Size = New System.Drawing.Size(295, 186)
        Me.TB주문변경사항.TabIndex = 104
        '
        'TB특이사항
        '
        Me.TB특이사항.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB특이사항.Font = New System.Drawing.Font("굴림", 14.25!)
        Me.TB특이사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB특이사항.Location = New System.Drawing.Point(0, 0)
        Me.TB특이사항.Multiline = True
        Me.TB특이사항.Name = "TB특이사항"
        Me.TB특이사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB특이사항.Size = New System.Drawing.Size(295, 198)
        Me.TB특이사항.TabIndex = 105
        '
        'DataGridView발주리스트
        '
        Me.DataGridView발주리스트.AllowUserToResizeColumns = False
        Me.DataGridView발주리스트.AllowUserToResizeRows = False
        Me.DataGridView발주리스트.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView발주리스트.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView발주리스트.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView발주리스트.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView발주리스트.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView발주리스트.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView발주리스트.Name = "DataGridView발주리스트"
        Me.DataGridView발주리스트.RowHeadersWidth = 30
        Me.DataGridView발주리스트.RowTemplate.Height = 23
        Me.DataGridView발주리스트.Size = New System.Drawing.Size(803, 388)
        Me.DataGridView발주리스트.TabIndex = 20
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.줄삭제ToolStripMenuItem, Me.줄삽입ToolStripMenuItem, Me.복사ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem, Me.줄삽입후붙여넣기ToolStripMenuItem, Me.이후를현재줄적용ToolStripMenuItem, Me.엑셀로보내기ToolStripMenuItem, Me.엑셀자료등록하기ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(182, 202)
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
        '엑셀로보내기ToolStripMenuItem
        '
        Me.엑셀로보내기ToolStripMenuItem.Name = "엑셀로보내기ToolStripMenuItem"
        Me.엑셀로보내기ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.엑셀로보내기ToolStripMenuItem.Text = "엑셀로보내기"
        '
        '엑셀자료등록하기ToolStripMenuItem
        '
        Me.엑셀자료등록하기ToolStripMenuItem.Name = "엑셀자료등록하기ToolStripMenuItem"
        Me.엑셀자료등록하기ToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.엑셀자료등록하기ToolStripMenuItem.Text = "엑셀자료등록하기"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_REVISION_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주종료일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주시작일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_주문서번호_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_발주품목_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_거래처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_납기일자_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1099, 667)
        Me.SplitContainer1.SplitterDistance = 61
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 106
        '
        'CB_REVISION_검색
        '
        Me.CB_REVISION_검색.AutoSize = True
        Me.CB_REVISION_검색.Location = New System.Drawing.Point(649, 34)
        Me.CB_REVISION_검색.Name = "CB_REVISION_검색"
        Me.CB_REVISION_검색.Size = New System.Drawing.Size(108, 16)
        Me.CB_REVISION_검색.TabIndex = 128
        Me.CB_REVISION_검색.Tag = "1"
        Me.CB_REVISION_검색.Text = "REVISION 검색"
        Me.CB_REVISION_검색.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(171, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "~"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_발주종료일
        '
        Me.TB_발주종료일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주종료일.Location = New System.Drawing.Point(190, 29)
        Me.TB_발주종료일.Name = "TB_발주종료일"
        Me.TB_발주종료일.Size = New System.Drawing.Size(61, 21)
        Me.TB_발주종료일.TabIndex = 56
        '
        'TB_발주시작일
        '
        Me.TB_발주시작일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주시작일.Location = New System.Drawing.Point(104, 29)
        Me.TB_발주시작일.Name = "TB_발주시작일"
        Me.TB_발주시작일.Size = New System.Drawing.Size(61, 21)
        Me.TB_발주시작일.TabIndex = 54
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(649, 8)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 127
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(102, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "발주번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(1099, 605)
        Me.SplitContainer3.SplitterDistance = 216
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.DataGridView발주마스터)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.BT_발주서취소)
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_REVISION)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BT_REVISION_등록)
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_납기일수)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_특기사항)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer4.Panel2.Controls.Add(Me.CB_담당자)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_발주서번호)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer4.Panel2.Controls.Add(Me.CB_발주품목)
        Me.SplitContainer4.Panel2.Controls.Add(Me.CB_거래처)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_납기일자)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BT_OPEN)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BT_등록)
        Me.SplitContainer4.Size = New System.Drawing.Size(1099, 216)
        Me.SplitContainer4.SplitterDistance = 136
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 106
        '
        'BT_발주서취소
        '
        Me.BT_발주서취소.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_발주서취소.ForeColor = System.Drawing.Color.Blue
        Me.BT_발주서취소.Location = New System.Drawing.Point(892, 10)
        Me.BT_발주서취소.Name = "BT_발주서취소"
        Me.BT_발주서취소.Size = New System.Drawing.Size(96, 26)
        Me.BT_발주서취소.TabIndex = 72
        Me.BT_발주서취소.TabStop = False
        Me.BT_발주서취소.Text = "발주서취소"
        Me.BT_발주서취소.UseVisualStyleBackColor = False
        '
        'TB_REVISION
        '
        Me.TB_REVISION.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_REVISION.Location = New System.Drawing.Point(155, 8)
        Me.TB_REVISION.Name = "TB_REVISION"
        Me.TB_REVISION.ReadOnly = True
        Me.TB_REVISION.Size = New System.Drawing.Size(30, 21)
        Me.TB_REVISION.TabIndex = 71
        '
        'BT_REVISION_등록
        '
        Me.BT_REVISION_등록.ForeColor = System.Drawing.Color.Blue
        Me.BT_REVISION_등록.Location = New System.Drawing.Point(1000, 41)
        Me.BT_REVISION_등록.Name = "BT_REVISION_등록"
        Me.BT_REVISION_등록.Size = New System.Drawing.Size(96, 26)
        Me.BT_REVISION_등록.TabIndex = 70
        Me.BT_REVISION_등록.TabStop = False
        Me.BT_REVISION_등록.Text = "리비젼등록"
        Me.BT_REVISION_등록.UseVisualStyleBackColor = True
        '
        'TB_납기일수
        '
        Me.TB_납기일수.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_납기일수.Location = New System.Drawing.Point(69, 53)
        Me.TB_납기일수.Name = "TB_납기일수"
        Me.TB_납기일수.Size = New System.Drawing.Size(80, 21)
        Me.TB_납기일수.TabIndex = 69
        Me.TB_납기일수.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "납기일수"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_특기사항
        '
        Me.TB_특기사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_특기사항.Location = New System.Drawing.Point(405, 31)
        Me.TB_특기사항.Multiline = True
        Me.TB_특기사항.Name = "TB_특기사항"
        Me.TB_특기사항.Size = New System.Drawing.Size(328, 42)
        Me.TB_특기사항.TabIndex = 66
        Me.TB_특기사항.Text = "납품일자준수"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(403, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "특기사항"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_담당자
        '
        Me.CB_담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_담당자.FormattingEnabled = True
        Me.CB_담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_담당자.Location = New System.Drawing.Point(247, 53)
        Me.CB_담당자.Name = "CB_담당자"
        Me.CB_담당자.Size = New System.Drawing.Size(142, 20)
        Me.CB_담당자.TabIndex = 64
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(188, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "담당자"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_발주서번호
        '
        Me.TB_발주서번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주서번호.Location = New System.Drawing.Point(69, 7)
        Me.TB_발주서번호.Name = "TB_발주서번호"
        Me.TB_발주서번호.ReadOnly = True
        Me.TB_발주서번호.Size = New System.Drawing.Size(80, 21)
        Me.TB_발주서번호.TabIndex = 62
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "발주번호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(188, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "발주품목"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_발주품목
        '
        Me.CB_발주품목.Enabled = False
        Me.CB_발주품목.FormattingEnabled = True
        Me.CB_발주품목.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_발주품목.Location = New System.Drawing.Point(247, 7)
        Me.CB_발주품목.Name = "CB_발주품목"
        Me.CB_발주품목.Size = New System.Drawing.Size(142, 20)
        Me.CB_발주품목.TabIndex = 56
        '
        'CB_거래처
        '
        Me.CB_거래처.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_거래처.FormattingEnabled = True
        Me.CB_거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_거래처.Location = New System.Drawing.Point(247, 30)
        Me.CB_거래처.Name = "CB_거래처"
        Me.CB_거래처.Size = New System.Drawing.Size(142, 20)
        Me.CB_거래처.TabIndex = 58
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "납기일자"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(188, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "거래처"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_납기일자
        '
        Me.TB_납기일자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_납기일자.Location = New System.Drawing.Point(69, 30)
        Me.TB_납기일자.Name = "TB_납기일자"
        Me.TB_납기일자.Size = New System.Drawing.Size(80, 21)
        Me.TB_납기일자.TabIndex = 60
        '
        'BT_OPEN
        '
        Me.BT_OPEN.ForeColor = System.Drawing.Color.Blue
        Me.BT_OPEN.Location = New System.Drawing.Point(1000, 8)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Size = New System.Drawing.Size(96, 26)
        Me.BT_OPEN.TabIndex = 48
        Me.BT_OPEN.TabStop = False
        Me.BT_OPEN.Text = "발주서열기"
        Me.BT_OPEN.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.DataGridView발주리스트)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1099, 388)
        Me.SplitContainer5.SplitterDistance = 803
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 107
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.TB주문변경사항)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.TB특이사항)
        Me.SplitContainer6.Size = New System.Drawing.Size(295, 388)
        Me.SplitContainer6.SplitterDistance = 186
        Me.SplitContainer6.TabIndex = 0
        '
        'frm_MA_발주서관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 667)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MA_발주서관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "발주서관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView발주리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_주문서번호_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents CB_거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_발주품목_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BT_등록 As System.Windows.Forms.Button
    Friend WithEvents DataGridView발주마스터 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TB_납기일자_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView발주리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents TB주문변경사항 As System.Windows.Forms.TextBox
    Friend WithEvents TB특이사항 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 줄삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입후붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 이후를현재줄적용ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_발주종료일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발주시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_OPEN As System.Windows.Forms.Button
    Friend WithEvents CB_담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_발주서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB_발주품목 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_납기일자 As System.Windows.Forms.TextBox
    Friend WithEvents TB_특기사항 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_납기일수 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BT_REVISION_등록 As System.Windows.Forms.Button
    Friend WithEvents TB_REVISION As System.Windows.Forms.TextBox
    Friend WithEvents CB_REVISION_검색 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_발주서취소 As System.Windows.Forms.Button
    Friend WithEvents 엑셀로보내기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 엑셀자료등록하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
