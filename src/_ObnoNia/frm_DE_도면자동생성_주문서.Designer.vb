Namespace _ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DE_도면자동생성_주문서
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DE_도면자동생성_주문서))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewList = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.적용된도면으로표준도면만들기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.현재선택한_도면열기MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.폴더로_모으기MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.현재도면만_재생성하기MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.전체도면_재생성하기MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.CB_시트생성 = New System.Windows.Forms.CheckBox
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.LA_주문서번호 = New System.Windows.Forms.Label
        Me.TB_자동생성 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB_설계담당자 = New System.Windows.Forms.ComboBox
        Me.PAINT1 = New System.Windows.Forms.ComboBox
        Me.PAINT2 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DataGridViewOrgList = New System.Windows.Forms.DataGridView
        Me.CB고객관리번호 = New System.Windows.Forms.TextBox
        Me.TB요청종료일 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.BT_TRANSE = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.TB요청시작일 = New System.Windows.Forms.TextBox
        Me.Cb고객담당자검색 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB작성종료일 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TB작성시작일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB현장명검색 = New System.Windows.Forms.TextBox
        Me.TB주문서번호검색 = New System.Windows.Forms.TextBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.BT_DWGNO_CREATE = New System.Windows.Forms.Button
        Me.TB주문서번호검색_1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Cb담당자검색_1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbAND검색_자동생성 = New System.Windows.Forms.CheckBox
        Me.TB현장명검색_1 = New System.Windows.Forms.TextBox
        Me.BT_자동생성검색 = New System.Windows.Forms.Button
        Me.Cb발주처_검색_1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.DataGridView_자동생성 = New System.Windows.Forms.DataGridView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabList = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.DataGridViewOrgList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView_자동생성, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabList.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToAddRows = False
        Me.DataGridViewList.AllowUserToResizeColumns = False
        Me.DataGridViewList.AllowUserToResizeRows = False
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(940, 536)
        Me.DataGridViewList.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.DataGridViewList, "제품칸에서 더블클릭하시면 제품코드입력창이 나옵니다.")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.적용된도면으로표준도면만들기ToolStripMenuItem, Me.현재선택한_도면열기MenuItem, Me.폴더로_모으기MenuItem, Me.현재도면만_재생성하기MenuItem, Me.전체도면_재생성하기MenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(279, 136)
        '
        '적용된도면으로표준도면만들기ToolStripMenuItem
        '
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Name = "적용된도면으로표준도면만들기ToolStripMenuItem"
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.적용된도면으로표준도면만들기ToolStripMenuItem.Text = "현재 적용된도면으로 표준도면 만들기"
        '
        '현재선택한_도면열기MenuItem
        '
        Me.현재선택한_도면열기MenuItem.Name = "현재선택한_도면열기MenuItem"
        Me.현재선택한_도면열기MenuItem.Size = New System.Drawing.Size(278, 22)
        Me.현재선택한_도면열기MenuItem.Text = "현재선택한 도면열기"
        '
        '폴더로_모으기MenuItem
        '
        Me.폴더로_모으기MenuItem.Name = "폴더로_모으기MenuItem"
        Me.폴더로_모으기MenuItem.Size = New System.Drawing.Size(278, 22)
        Me.폴더로_모으기MenuItem.Text = "전체도면,승인서류 폴더로 모으기"
        '
        '현재도면만_재생성하기MenuItem
        '
        Me.현재도면만_재생성하기MenuItem.Name = "현재도면만_재생성하기MenuItem"
        Me.현재도면만_재생성하기MenuItem.Size = New System.Drawing.Size(278, 22)
        Me.현재도면만_재생성하기MenuItem.Text = "현재도면만 재생성하기"
        '
        '전체도면_재생성하기MenuItem
        '
        Me.전체도면_재생성하기MenuItem.Name = "전체도면_재생성하기MenuItem"
        Me.전체도면_재생성하기MenuItem.Size = New System.Drawing.Size(278, 22)
        Me.전체도면_재생성하기MenuItem.Text = "전체도면 재생성하기"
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
        Me.SplitContainer4.Panel1.Controls.Add(Me.CB_시트생성)
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_SAVE)
        Me.SplitContainer4.Panel1.Controls.Add(Me.LA_주문서번호)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_자동생성)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_설계담당자)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PAINT1)
        Me.SplitContainer4.Panel1.Controls.Add(Me.PAINT2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label44)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label10)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackgroundImage = CType(resources.GetObject("SplitContainer4.Panel2.BackgroundImage"), System.Drawing.Image)
        Me.SplitContainer4.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolTip1.SetToolTip(Me.SplitContainer4.Panel2, "방향,모터위치수정후")
        Me.SplitContainer4.Size = New System.Drawing.Size(222, 536)
        Me.SplitContainer4.SplitterDistance = 169
        Me.SplitContainer4.TabIndex = 154
        '
        'CB_시트생성
        '
        Me.CB_시트생성.AutoSize = True
        Me.CB_시트생성.Location = New System.Drawing.Point(49, 138)
        Me.CB_시트생성.Name = "CB_시트생성"
        Me.CB_시트생성.Size = New System.Drawing.Size(72, 16)
        Me.CB_시트생성.TabIndex = 19
        Me.CB_시트생성.Text = "시트생성"
        Me.CB_시트생성.UseVisualStyleBackColor = True
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(127, 129)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(92, 33)
        Me.BT_SAVE.TabIndex = 143
        Me.BT_SAVE.Text = "등록"
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'LA_주문서번호
        '
        Me.LA_주문서번호.AutoSize = True
        Me.LA_주문서번호.ForeColor = System.Drawing.Color.Blue
        Me.LA_주문서번호.Location = New System.Drawing.Point(78, 7)
        Me.LA_주문서번호.Name = "LA_주문서번호"
        Me.LA_주문서번호.Size = New System.Drawing.Size(65, 12)
        Me.LA_주문서번호.TabIndex = 150
        Me.LA_주문서번호.Text = "주문서번호"
        Me.LA_주문서번호.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_자동생성
        '
        Me.TB_자동생성.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_자동생성.FormattingEnabled = True
        Me.TB_자동생성.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_자동생성.Items.AddRange(New Object() {"자동생성작성", "자동생성요청", "자동생성완료", "취소"})
        Me.TB_자동생성.Location = New System.Drawing.Point(63, 53)
        Me.TB_자동생성.Name = "TB_자동생성"
        Me.TB_자동생성.Size = New System.Drawing.Size(156, 20)
        Me.TB_자동생성.TabIndex = 148
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 149
        Me.Label8.Text = "자동생성"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 147
        Me.Label7.Text = "설계담당"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_설계담당자
        '
        Me.TB_설계담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_설계담당자.FormattingEnabled = True
        Me.TB_설계담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_설계담당자.Location = New System.Drawing.Point(63, 27)
        Me.TB_설계담당자.Name = "TB_설계담당자"
        Me.TB_설계담당자.Size = New System.Drawing.Size(156, 20)
        Me.TB_설계담당자.TabIndex = 146
        '
        'PAINT1
        '
        Me.PAINT1.BackColor = System.Drawing.SystemColors.Window
        Me.PAINT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PAINT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PAINT1.Items.AddRange(New Object() {"분체소부도장"})
        Me.PAINT1.Location = New System.Drawing.Point(58, 79)
        Me.PAINT1.Name = "PAINT1"
        Me.PAINT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PAINT1.Size = New System.Drawing.Size(161, 20)
        Me.PAINT1.TabIndex = 142
        Me.PAINT1.Text = "분체소부도장"
        Me.ToolTip1.SetToolTip(Me.PAINT1, "페인팅방식")
        '
        'PAINT2
        '
        Me.PAINT2.BackColor = System.Drawing.SystemColors.Window
        Me.PAINT2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PAINT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PAINT2.Items.AddRange(New Object() {"7.5BG 6/1.5 / C-80680"})
        Me.PAINT2.Location = New System.Drawing.Point(4, 103)
        Me.PAINT2.Name = "PAINT2"
        Me.PAINT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PAINT2.Size = New System.Drawing.Size(215, 20)
        Me.PAINT2.TabIndex = 141
        Me.PAINT2.Text = "7.5BG 6/1.5 / C-80680"
        Me.ToolTip1.SetToolTip(Me.PAINT2, "문셀번호/색표번호")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(2, 82)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(50, 12)
        Me.Label44.TabIndex = 140
        Me.Label44.Text = "Painting"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "주문서번호"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewOrgList
        '
        Me.DataGridViewOrgList.AllowUserToAddRows = False
        Me.DataGridViewOrgList.AllowUserToResizeColumns = False
        Me.DataGridViewOrgList.AllowUserToResizeRows = False
        Me.DataGridViewOrgList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewOrgList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewOrgList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewOrgList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewOrgList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewOrgList.Name = "DataGridViewOrgList"
        Me.DataGridViewOrgList.RowHeadersWidth = 30
        Me.DataGridViewOrgList.RowTemplate.Height = 23
        Me.DataGridViewOrgList.Size = New System.Drawing.Size(1166, 300)
        Me.DataGridViewOrgList.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.DataGridViewOrgList, "제품칸에서 더블클릭하시면 제품코드입력창이 나옵니다.")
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
        'TB요청종료일
        '
        Me.TB요청종료일.Location = New System.Drawing.Point(933, 13)
        Me.TB요청종료일.Name = "TB요청종료일"
        Me.TB요청종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB요청종료일.TabIndex = 130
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.BT_TRANSE)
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
        Me.GroupBox1.Size = New System.Drawing.Size(1166, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "주문서대장검색"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1004, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 12)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "리스트에서 더블클릭"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_TRANSE
        '
        Me.BT_TRANSE.Location = New System.Drawing.Point(1006, 14)
        Me.BT_TRANSE.Name = "BT_TRANSE"
        Me.BT_TRANSE.Size = New System.Drawing.Size(145, 23)
        Me.BT_TRANSE.TabIndex = 132
        Me.BT_TRANSE.Text = "자동생성으로 보내기"
        Me.BT_TRANSE.UseVisualStyleBackColor = True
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView_자동생성)
        Me.SplitContainer2.Size = New System.Drawing.Size(1180, 170)
        Me.SplitContainer2.SplitterDistance = 60
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.BT_DWGNO_CREATE)
        Me.GroupBox2.Controls.Add(Me.TB주문서번호검색_1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Cb담당자검색_1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cbAND검색_자동생성)
        Me.GroupBox2.Controls.Add(Me.TB현장명검색_1)
        Me.GroupBox2.Controls.Add(Me.BT_자동생성검색)
        Me.GroupBox2.Controls.Add(Me.Cb발주처_검색_1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1180, 60)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "주문서자동생성검색"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(822, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(345, 12)
        Me.Label16.TabIndex = 131
        Me.Label16.Text = "도면번호생성은 신규로 번호를 생성합니다. 한번만 실행하세요."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_DWGNO_CREATE
        '
        Me.BT_DWGNO_CREATE.Location = New System.Drawing.Point(1004, 15)
        Me.BT_DWGNO_CREATE.Name = "BT_DWGNO_CREATE"
        Me.BT_DWGNO_CREATE.Size = New System.Drawing.Size(95, 31)
        Me.BT_DWGNO_CREATE.TabIndex = 148
        Me.BT_DWGNO_CREATE.Text = "도면번호생성"
        Me.BT_DWGNO_CREATE.UseVisualStyleBackColor = True
        '
        'TB주문서번호검색_1
        '
        Me.TB주문서번호검색_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문서번호검색_1.Location = New System.Drawing.Point(335, 15)
        Me.TB주문서번호검색_1.Name = "TB주문서번호검색_1"
        Me.TB주문서번호검색_1.Size = New System.Drawing.Size(67, 21)
        Me.TB주문서번호검색_1.TabIndex = 146
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(259, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "주문서번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(433, 12)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "자동생성 0(자동생성등록) 1(자동생성 요청)  2(자동생성 완료) 3(자동생성취소)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb담당자검색_1
        '
        Me.Cb담당자검색_1.FormattingEnabled = True
        Me.Cb담당자검색_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색_1.Location = New System.Drawing.Point(681, 16)
        Me.Cb담당자검색_1.Name = "Cb담당자검색_1"
        Me.Cb담당자검색_1.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색_1.TabIndex = 128
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(605, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "영업담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색_자동생성
        '
        Me.cbAND검색_자동생성.AutoSize = True
        Me.cbAND검색_자동생성.Location = New System.Drawing.Point(824, 18)
        Me.cbAND검색_자동생성.Name = "cbAND검색_자동생성"
        Me.cbAND검색_자동생성.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색_자동생성.TabIndex = 127
        Me.cbAND검색_자동생성.Tag = "1"
        Me.cbAND검색_자동생성.Text = "and 검색"
        Me.cbAND검색_자동생성.UseVisualStyleBackColor = True
        '
        'TB현장명검색_1
        '
        Me.TB현장명검색_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB현장명검색_1.Location = New System.Drawing.Point(455, 16)
        Me.TB현장명검색_1.Name = "TB현장명검색_1"
        Me.TB현장명검색_1.Size = New System.Drawing.Size(139, 21)
        Me.TB현장명검색_1.TabIndex = 2
        '
        'BT_자동생성검색
        '
        Me.BT_자동생성검색.Location = New System.Drawing.Point(903, 15)
        Me.BT_자동생성검색.Name = "BT_자동생성검색"
        Me.BT_자동생성검색.Size = New System.Drawing.Size(95, 31)
        Me.BT_자동생성검색.TabIndex = 7
        Me.BT_자동생성검색.Text = "검색"
        Me.BT_자동생성검색.UseVisualStyleBackColor = True
        '
        'Cb발주처_검색_1
        '
        Me.Cb발주처_검색_1.FormattingEnabled = True
        Me.Cb발주처_검색_1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색_1.Location = New System.Drawing.Point(66, 16)
        Me.Cb발주처_검색_1.Name = "Cb발주처_검색_1"
        Me.Cb발주처_검색_1.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색_1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "거래처"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(408, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "현장명"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView_자동생성
        '
        Me.DataGridView_자동생성.AllowUserToAddRows = False
        Me.DataGridView_자동생성.AllowUserToDeleteRows = False
        Me.DataGridView_자동생성.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_자동생성.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView_자동생성.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_자동생성.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_자동생성.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_자동생성.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_자동생성.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_자동생성.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_자동생성.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_자동생성.MultiSelect = False
        Me.DataGridView_자동생성.Name = "DataGridView_자동생성"
        Me.DataGridView_자동생성.ReadOnly = True
        Me.DataGridView_자동생성.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_자동생성.RowHeadersVisible = False
        Me.DataGridView_자동생성.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView_자동생성.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_자동생성.RowTemplate.Height = 23
        Me.DataGridView_자동생성.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_자동생성.Size = New System.Drawing.Size(1180, 106)
        Me.DataGridView_자동생성.TabIndex = 81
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabList)
        Me.SplitContainer1.Size = New System.Drawing.Size(1180, 742)
        Me.SplitContainer1.SplitterDistance = 170
        Me.SplitContainer1.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(394, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(356, 12)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "구동방식은 원하시는 형태(모터직결,V-BELT등 문구로 변경가능)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabList
        '
        Me.TabList.Controls.Add(Me.TabPage1)
        Me.TabList.Controls.Add(Me.TabPage2)
        Me.TabList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabList.Location = New System.Drawing.Point(0, 0)
        Me.TabList.Name = "TabList"
        Me.TabList.SelectedIndex = 0
        Me.TabList.Size = New System.Drawing.Size(1180, 568)
        Me.TabList.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1172, 542)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "주문서 자동생성"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewList)
        Me.SplitContainer3.Size = New System.Drawing.Size(1166, 536)
        Me.SplitContainer3.SplitterDistance = 222
        Me.SplitContainer3.TabIndex = 19
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1172, 542)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "주문서선택"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Margin = New System.Windows.Forms.Padding(10)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1166, 536)
        Me.SplitContainer5.SplitterDistance = 64
        Me.SplitContainer5.TabIndex = 1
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.DataGridViewOrgList)
        Me.SplitContainer6.Size = New System.Drawing.Size(1166, 468)
        Me.SplitContainer6.SplitterDistance = 164
        Me.SplitContainer6.TabIndex = 83
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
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
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1166, 164)
        Me.DataGridView.TabIndex = 81
        '
        'frm_DE_도면자동생성_주문서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 742)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DE_도면자동생성_주문서"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면자동관리 ( 주문서 )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.DataGridViewOrgList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView_자동생성, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabList.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents CB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB요청종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB요청시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView_자동생성 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Public WithEvents PAINT1 As System.Windows.Forms.ComboBox
    Public WithEvents PAINT2 As System.Windows.Forms.ComboBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TabList As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TB현장명검색_1 As System.Windows.Forms.TextBox
    Friend WithEvents BT_자동생성검색 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처_검색_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cbAND검색_자동생성 As System.Windows.Forms.CheckBox
    Friend WithEvents Cb담당자검색_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BT_TRANSE As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewOrgList As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB_설계담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents LA_주문서번호 As System.Windows.Forms.Label
    Friend WithEvents TB_자동생성 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB_시트생성 As System.Windows.Forms.CheckBox
    Friend WithEvents TB주문서번호검색_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BT_DWGNO_CREATE As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 적용된도면으로표준도면만들기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 현재선택한_도면열기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 폴더로_모으기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 현재도면만_재생성하기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 전체도면_재생성하기MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
End Class
End Namespace
