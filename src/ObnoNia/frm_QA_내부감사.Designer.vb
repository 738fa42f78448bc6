Namespace ObnoNia
Partial Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_OPEN_0 = New System.Windows.Forms.Button()
        Me.BT_감사계획출력 = New System.Windows.Forms.Button()
        Me.감사계획_SAVE = New System.Windows.Forms.Button()
        Me.감사계획서_년도 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridView감사년도 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.BT_OPEN_1 = New System.Windows.Forms.Button()
        Me.감사체크리스트_년도 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView감사체크리스트_MASTER = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView감사체크리스트_LIST = New System.Windows.Forms.DataGridView()
        Me.GroupMAIN = New System.Windows.Forms.GroupBox()
        Me.BT_감사체크리스트출력 = New System.Windows.Forms.Button()
        Me.BT_추가등록_체크리스트 = New System.Windows.Forms.Button()
        Me.체크리스트_감사원 = New System.Windows.Forms.TextBox()
        Me.BT_등록_체크리스트 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.체크리스트_감사일자 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.체크리스트_대상부서 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.체크리스트_작성부서 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.페이지 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.체크리스트_작성일자 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.BT_OPEN_2 = New System.Windows.Forms.Button()
        Me.감사결과_년도 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView감사결과_MASTER = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView감사결과_LIST = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.감사소견 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BT_감사결과출력 = New System.Windows.Forms.Button()
        Me.임시감사 = New System.Windows.Forms.RadioButton()
        Me.정기감사 = New System.Windows.Forms.RadioButton()
        Me.피감사팀 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.감사범위 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BT_추가등록_감사결과 = New System.Windows.Forms.Button()
        Me.결과_감사원 = New System.Windows.Forms.TextBox()
        Me.BT_수정등록_감사결과 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.감사목적 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.감사결과번호 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.감사결과_감사일자 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.BT_OPEN_3 = New System.Windows.Forms.Button()
        Me.감사종합_년도 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView감사종합 = New System.Windows.Forms.DataGridView()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.부적합_첨부폴더 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일 = New System.Windows.Forms.ListBox()
        Me.부적합_첨부화일저장 = New System.Windows.Forms.Button()
        Me.부적합_전체열기 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일추가 = New System.Windows.Forms.Button()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.BT_출력_감사종합 = New System.Windows.Forms.Button()
        Me.감사종합_승인일 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.감사종합_검토일 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.감사종합_작성일 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.감사종합_승인자 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.감사종합_검토자 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.감사종합_작성자 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.감사종합_배포처 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.감사종합_개선필요 = New System.Windows.Forms.RadioButton()
        Me.감사종합_유효 = New System.Windows.Forms.RadioButton()
        Me.감사종합_감사유효성 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.감사종합_감사결과 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.감사번호 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.감사종합_임시감사 = New System.Windows.Forms.RadioButton()
        Me.감사종합_정기검사 = New System.Windows.Forms.RadioButton()
        Me.감사종합_감사범위 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.감사종합_감사대상팀 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BT_추가등록_감사종합 = New System.Windows.Forms.Button()
        Me.BT_수정등록_감사종합 = New System.Windows.Forms.Button()
        Me.감사종합_감사팀 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.감사종합_감사일자 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView감사년도, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView감사체크리스트_MASTER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView감사체크리스트_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupMAIN.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.DataGridView감사결과_MASTER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView감사결과_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.DataGridView감사종합, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(932, 524)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(924, 499)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "감사계획서"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_OPEN_0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_감사계획출력)
        Me.SplitContainer1.Panel1.Controls.Add(Me.감사계획_SAVE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.감사계획서_년도)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label16)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView감사년도)
        Me.SplitContainer1.Size = New System.Drawing.Size(918, 493)
        Me.SplitContainer1.SplitterDistance = 32
        Me.SplitContainer1.TabIndex = 0
        '
        'BT_OPEN_0
        '
        Me.BT_OPEN_0.Location = New System.Drawing.Point(719, 3)
        Me.BT_OPEN_0.Name = "BT_OPEN_0"
        Me.BT_OPEN_0.Size = New System.Drawing.Size(95, 30)
        Me.BT_OPEN_0.TabIndex = 175
        Me.BT_OPEN_0.Text = "문서열기"
        Me.BT_OPEN_0.UseVisualStyleBackColor = True
        '
        'BT_감사계획출력
        '
        Me.BT_감사계획출력.Location = New System.Drawing.Point(820, 3)
        Me.BT_감사계획출력.Name = "BT_감사계획출력"
        Me.BT_감사계획출력.Size = New System.Drawing.Size(95, 30)
        Me.BT_감사계획출력.TabIndex = 171
        Me.BT_감사계획출력.Text = "출력"
        Me.BT_감사계획출력.UseVisualStyleBackColor = True
        '
        '감사계획_SAVE
        '
        Me.감사계획_SAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.감사계획_SAVE.Location = New System.Drawing.Point(206, 5)
        Me.감사계획_SAVE.Name = "감사계획_SAVE"
        Me.감사계획_SAVE.Size = New System.Drawing.Size(106, 26)
        Me.감사계획_SAVE.TabIndex = 156
        Me.감사계획_SAVE.Text = "등록"
        Me.감사계획_SAVE.UseVisualStyleBackColor = False
        '
        '감사계획서_년도
        '
        Me.감사계획서_년도.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.감사계획서_년도.FormattingEnabled = True
        Me.감사계획서_년도.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.감사계획서_년도.Location = New System.Drawing.Point(65, 9)
        Me.감사계획서_년도.Name = "감사계획서_년도"
        Me.감사계획서_년도.Size = New System.Drawing.Size(135, 20)
        Me.감사계획서_년도.TabIndex = 155
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "년도선택"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView감사년도
        '
        Me.DataGridView감사년도.AllowUserToResizeColumns = False
        Me.DataGridView감사년도.AllowUserToResizeRows = False
        ' DataGridView감사년도 keeps AutoSizeColumnsMode None: Mono's grid cannot bind a table into an editable grid that sizes its columns.
        Me.DataGridView감사년도.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView감사년도.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView감사년도.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사년도.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView감사년도.Name = "DataGridView감사년도"
        Me.DataGridView감사년도.RowHeadersWidth = 30
        Me.DataGridView감사년도.RowTemplate.Height = 23
        Me.DataGridView감사년도.Size = New System.Drawing.Size(918, 457)
        Me.DataGridView감사년도.TabIndex = 20
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(924, 499)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "감사체크리스트"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_OPEN_1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.감사체크리스트_년도)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer3.Size = New System.Drawing.Size(918, 493)
        Me.SplitContainer3.SplitterDistance = 32
        Me.SplitContainer3.TabIndex = 2
        '
        'BT_OPEN_1
        '
        Me.BT_OPEN_1.Location = New System.Drawing.Point(818, -1)
        Me.BT_OPEN_1.Name = "BT_OPEN_1"
        Me.BT_OPEN_1.Size = New System.Drawing.Size(95, 30)
        Me.BT_OPEN_1.TabIndex = 175
        Me.BT_OPEN_1.Text = "문서열기"
        Me.BT_OPEN_1.UseVisualStyleBackColor = True
        '
        '감사체크리스트_년도
        '
        Me.감사체크리스트_년도.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.감사체크리스트_년도.FormattingEnabled = True
        Me.감사체크리스트_년도.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.감사체크리스트_년도.Location = New System.Drawing.Point(63, 6)
        Me.감사체크리스트_년도.Name = "감사체크리스트_년도"
        Me.감사체크리스트_년도.Size = New System.Drawing.Size(135, 20)
        Me.감사체크리스트_년도.TabIndex = 157
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "년도선택"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView감사체크리스트_MASTER)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupMAIN)
        Me.SplitContainer2.Size = New System.Drawing.Size(918, 457)
        Me.SplitContainer2.SplitterDistance = 99
        Me.SplitContainer2.TabIndex = 85
        '
        'DataGridView감사체크리스트_MASTER
        '
        Me.DataGridView감사체크리스트_MASTER.AllowUserToAddRows = False
        Me.DataGridView감사체크리스트_MASTER.AllowUserToDeleteRows = False
        Me.DataGridView감사체크리스트_MASTER.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사체크리스트_MASTER.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView감사체크리스트_MASTER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView감사체크리스트_MASTER.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView감사체크리스트_MASTER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView감사체크리스트_MASTER.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView감사체크리스트_MASTER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView감사체크리스트_MASTER.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView감사체크리스트_MASTER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사체크리스트_MASTER.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView감사체크리스트_MASTER.MultiSelect = False
        Me.DataGridView감사체크리스트_MASTER.Name = "DataGridView감사체크리스트_MASTER"
        Me.DataGridView감사체크리스트_MASTER.ReadOnly = True
        Me.DataGridView감사체크리스트_MASTER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView감사체크리스트_MASTER.RowHeadersVisible = False
        Me.DataGridView감사체크리스트_MASTER.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView감사체크리스트_MASTER.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사체크리스트_MASTER.RowTemplate.Height = 23
        Me.DataGridView감사체크리스트_MASTER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView감사체크리스트_MASTER.Size = New System.Drawing.Size(918, 99)
        Me.DataGridView감사체크리스트_MASTER.TabIndex = 84
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView감사체크리스트_LIST)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(901, 241)
        Me.GroupBox1.TabIndex = 171
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "감사체크내용"
        '
        'DataGridView감사체크리스트_LIST
        '
        Me.DataGridView감사체크리스트_LIST.AllowUserToResizeColumns = False
        Me.DataGridView감사체크리스트_LIST.AllowUserToResizeRows = False
        ' DataGridView감사체크리스트_LIST keeps AutoSizeColumnsMode None: Mono's grid cannot bind a table into an editable grid that sizes its columns.
        Me.DataGridView감사체크리스트_LIST.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView감사체크리스트_LIST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView감사체크리스트_LIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사체크리스트_LIST.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView감사체크리스트_LIST.Name = "DataGridView감사체크리스트_LIST"
        Me.DataGridView감사체크리스트_LIST.RowHeadersWidth = 30
        Me.DataGridView감사체크리스트_LIST.RowTemplate.Height = 23
        Me.DataGridView감사체크리스트_LIST.Size = New System.Drawing.Size(895, 221)
        Me.DataGridView감사체크리스트_LIST.TabIndex = 20
        '
        'GroupMAIN
        '
        Me.GroupMAIN.Controls.Add(Me.BT_감사체크리스트출력)
        Me.GroupMAIN.Controls.Add(Me.BT_추가등록_체크리스트)
        Me.GroupMAIN.Controls.Add(Me.체크리스트_감사원)
        Me.GroupMAIN.Controls.Add(Me.BT_등록_체크리스트)
        Me.GroupMAIN.Controls.Add(Me.Label7)
        Me.GroupMAIN.Controls.Add(Me.Label4)
        Me.GroupMAIN.Controls.Add(Me.체크리스트_감사일자)
        Me.GroupMAIN.Controls.Add(Me.Label5)
        Me.GroupMAIN.Controls.Add(Me.체크리스트_대상부서)
        Me.GroupMAIN.Controls.Add(Me.Label3)
        Me.GroupMAIN.Controls.Add(Me.체크리스트_작성부서)
        Me.GroupMAIN.Controls.Add(Me.Label2)
        Me.GroupMAIN.Controls.Add(Me.Label11)
        Me.GroupMAIN.Controls.Add(Me.페이지)
        Me.GroupMAIN.Controls.Add(Me.Label8)
        Me.GroupMAIN.Controls.Add(Me.체크리스트_작성일자)
        Me.GroupMAIN.Controls.Add(Me.Label34)
        Me.GroupMAIN.Location = New System.Drawing.Point(5, 3)
        Me.GroupMAIN.Name = "GroupMAIN"
        Me.GroupMAIN.Size = New System.Drawing.Size(901, 90)
        Me.GroupMAIN.TabIndex = 0
        Me.GroupMAIN.TabStop = False
        Me.GroupMAIN.Text = "감사 체크리스트"
        '
        'BT_감사체크리스트출력
        '
        Me.BT_감사체크리스트출력.Location = New System.Drawing.Point(800, 46)
        Me.BT_감사체크리스트출력.Name = "BT_감사체크리스트출력"
        Me.BT_감사체크리스트출력.Size = New System.Drawing.Size(95, 30)
        Me.BT_감사체크리스트출력.TabIndex = 172
        Me.BT_감사체크리스트출력.Text = "출력"
        Me.BT_감사체크리스트출력.UseVisualStyleBackColor = True
        '
        'BT_추가등록_체크리스트
        '
        Me.BT_추가등록_체크리스트.Location = New System.Drawing.Point(682, 15)
        Me.BT_추가등록_체크리스트.Name = "BT_추가등록_체크리스트"
        Me.BT_추가등록_체크리스트.Size = New System.Drawing.Size(95, 30)
        Me.BT_추가등록_체크리스트.TabIndex = 171
        Me.BT_추가등록_체크리스트.Text = "추가등록"
        Me.BT_추가등록_체크리스트.UseVisualStyleBackColor = True
        '
        '체크리스트_감사원
        '
        Me.체크리스트_감사원.Location = New System.Drawing.Point(528, 42)
        Me.체크리스트_감사원.Name = "체크리스트_감사원"
        Me.체크리스트_감사원.Size = New System.Drawing.Size(67, 21)
        Me.체크리스트_감사원.TabIndex = 162
        '
        'BT_등록_체크리스트
        '
        Me.BT_등록_체크리스트.Location = New System.Drawing.Point(682, 46)
        Me.BT_등록_체크리스트.Name = "BT_등록_체크리스트"
        Me.BT_등록_체크리스트.Size = New System.Drawing.Size(95, 30)
        Me.BT_등록_체크리스트.TabIndex = 170
        Me.BT_등록_체크리스트.Text = "수정등록"
        Me.BT_등록_체크리스트.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(469, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 161
        Me.Label7.Text = "감사원"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(601, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 160
        Me.Label4.Text = "예 : 130101"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '체크리스트_감사일자
        '
        Me.체크리스트_감사일자.Location = New System.Drawing.Point(528, 15)
        Me.체크리스트_감사일자.Name = "체크리스트_감사일자"
        Me.체크리스트_감사일자.Size = New System.Drawing.Size(67, 21)
        Me.체크리스트_감사일자.TabIndex = 159
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(469, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "감사일자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '체크리스트_대상부서
        '
        Me.체크리스트_대상부서.FormattingEnabled = True
        Me.체크리스트_대상부서.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.체크리스트_대상부서.Location = New System.Drawing.Point(321, 42)
        Me.체크리스트_대상부서.Name = "체크리스트_대상부서"
        Me.체크리스트_대상부서.Size = New System.Drawing.Size(135, 20)
        Me.체크리스트_대상부서.TabIndex = 157
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "대상부서"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '체크리스트_작성부서
        '
        Me.체크리스트_작성부서.FormattingEnabled = True
        Me.체크리스트_작성부서.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.체크리스트_작성부서.Location = New System.Drawing.Point(321, 15)
        Me.체크리스트_작성부서.Name = "체크리스트_작성부서"
        Me.체크리스트_작성부서.Size = New System.Drawing.Size(135, 20)
        Me.체크리스트_작성부서.TabIndex = 155
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(262, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "작성부서"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(178, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "예 : 130101"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '페이지
        '
        Me.페이지.Enabled = False
        Me.페이지.Location = New System.Drawing.Point(105, 15)
        Me.페이지.Name = "페이지"
        Me.페이지.Size = New System.Drawing.Size(67, 21)
        Me.페이지.TabIndex = 140
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "페이지"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '체크리스트_작성일자
        '
        Me.체크리스트_작성일자.Location = New System.Drawing.Point(105, 42)
        Me.체크리스트_작성일자.Name = "체크리스트_작성일자"
        Me.체크리스트_작성일자.Size = New System.Drawing.Size(67, 21)
        Me.체크리스트_작성일자.TabIndex = 138
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 137
        Me.Label34.Text = "작성일자"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(924, 499)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "감사결과보고서"
        Me.TabPage3.UseVisualStyleBackColor = True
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
        Me.SplitContainer4.Panel1.Controls.Add(Me.BT_OPEN_2)
        Me.SplitContainer4.Panel1.Controls.Add(Me.감사결과_년도)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label6)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Size = New System.Drawing.Size(924, 499)
        Me.SplitContainer4.SplitterDistance = 32
        Me.SplitContainer4.TabIndex = 3
        '
        'BT_OPEN_2
        '
        Me.BT_OPEN_2.Location = New System.Drawing.Point(805, 3)
        Me.BT_OPEN_2.Name = "BT_OPEN_2"
        Me.BT_OPEN_2.Size = New System.Drawing.Size(95, 30)
        Me.BT_OPEN_2.TabIndex = 175
        Me.BT_OPEN_2.Text = "문서열기"
        Me.BT_OPEN_2.UseVisualStyleBackColor = True
        '
        '감사결과_년도
        '
        Me.감사결과_년도.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.감사결과_년도.FormattingEnabled = True
        Me.감사결과_년도.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.감사결과_년도.Location = New System.Drawing.Point(63, 6)
        Me.감사결과_년도.Name = "감사결과_년도"
        Me.감사결과_년도.Size = New System.Drawing.Size(135, 20)
        Me.감사결과_년도.TabIndex = 157
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 156
        Me.Label6.Text = "년도선택"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.DataGridView감사결과_MASTER)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer5.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer5.Size = New System.Drawing.Size(924, 463)
        Me.SplitContainer5.SplitterDistance = 105
        Me.SplitContainer5.TabIndex = 85
        '
        'DataGridView감사결과_MASTER
        '
        Me.DataGridView감사결과_MASTER.AllowUserToAddRows = False
        Me.DataGridView감사결과_MASTER.AllowUserToDeleteRows = False
        Me.DataGridView감사결과_MASTER.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사결과_MASTER.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView감사결과_MASTER.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView감사결과_MASTER.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView감사결과_MASTER.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView감사결과_MASTER.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView감사결과_MASTER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView감사결과_MASTER.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView감사결과_MASTER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사결과_MASTER.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView감사결과_MASTER.MultiSelect = False
        Me.DataGridView감사결과_MASTER.Name = "DataGridView감사결과_MASTER"
        Me.DataGridView감사결과_MASTER.ReadOnly = True
        Me.DataGridView감사결과_MASTER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView감사결과_MASTER.RowHeadersVisible = False
        Me.DataGridView감사결과_MASTER.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView감사결과_MASTER.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사결과_MASTER.RowTemplate.Height = 23
        Me.DataGridView감사결과_MASTER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView감사결과_MASTER.Size = New System.Drawing.Size(924, 105)
        Me.DataGridView감사결과_MASTER.TabIndex = 84
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGridView감사결과_LIST)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(911, 201)
        Me.GroupBox2.TabIndex = 171
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "감사결과내용"
        '
        'DataGridView감사결과_LIST
        '
        Me.DataGridView감사결과_LIST.AllowUserToResizeColumns = False
        Me.DataGridView감사결과_LIST.AllowUserToResizeRows = False
        ' DataGridView감사결과_LIST keeps AutoSizeColumnsMode None: Mono's grid cannot bind a table into an editable grid that sizes its columns.
        Me.DataGridView감사결과_LIST.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView감사결과_LIST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView감사결과_LIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사결과_LIST.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView감사결과_LIST.Name = "DataGridView감사결과_LIST"
        Me.DataGridView감사결과_LIST.RowHeadersWidth = 30
        Me.DataGridView감사결과_LIST.RowTemplate.Height = 23
        Me.DataGridView감사결과_LIST.Size = New System.Drawing.Size(905, 181)
        Me.DataGridView감사결과_LIST.TabIndex = 20
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.감사소견)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.BT_감사결과출력)
        Me.GroupBox3.Controls.Add(Me.임시감사)
        Me.GroupBox3.Controls.Add(Me.정기감사)
        Me.GroupBox3.Controls.Add(Me.피감사팀)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.감사범위)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.BT_추가등록_감사결과)
        Me.GroupBox3.Controls.Add(Me.결과_감사원)
        Me.GroupBox3.Controls.Add(Me.BT_수정등록_감사결과)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.감사목적)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.감사결과번호)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.감사결과_감사일자)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(919, 130)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "감사 결과"
        '
        '감사소견
        '
        Me.감사소견.Location = New System.Drawing.Point(105, 69)
        Me.감사소견.Multiline = True
        Me.감사소견.Name = "감사소견"
        Me.감사소견.Size = New System.Drawing.Size(583, 55)
        Me.감사소견.TabIndex = 181
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 69)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 180
        Me.Label36.Text = "감사소견"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_감사결과출력
        '
        Me.BT_감사결과출력.Location = New System.Drawing.Point(821, 15)
        Me.BT_감사결과출력.Name = "BT_감사결과출력"
        Me.BT_감사결과출력.Size = New System.Drawing.Size(95, 30)
        Me.BT_감사결과출력.TabIndex = 179
        Me.BT_감사결과출력.Text = "출력"
        Me.BT_감사결과출력.UseVisualStyleBackColor = True
        '
        '임시감사
        '
        Me.임시감사.AutoSize = True
        Me.임시감사.Location = New System.Drawing.Point(643, 44)
        Me.임시감사.Name = "임시감사"
        Me.임시감사.Size = New System.Drawing.Size(71, 16)
        Me.임시감사.TabIndex = 178
        Me.임시감사.TabStop = True
        Me.임시감사.Text = "임시감사"
        Me.임시감사.UseVisualStyleBackColor = True
        '
        '정기감사
        '
        Me.정기감사.AutoSize = True
        Me.정기감사.Location = New System.Drawing.Point(578, 44)
        Me.정기감사.Name = "정기감사"
        Me.정기감사.Size = New System.Drawing.Size(71, 16)
        Me.정기감사.TabIndex = 177
        Me.정기감사.TabStop = True
        Me.정기감사.Text = "정기감사"
        Me.정기감사.UseVisualStyleBackColor = True
        '
        '피감사팀
        '
        Me.피감사팀.Location = New System.Drawing.Point(310, 42)
        Me.피감사팀.Name = "피감사팀"
        Me.피감사팀.Size = New System.Drawing.Size(124, 21)
        Me.피감사팀.TabIndex = 175
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(251, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 174
        Me.Label14.Text = "피감사팀"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사범위
        '
        Me.감사범위.Location = New System.Drawing.Point(310, 16)
        Me.감사범위.Name = "감사범위"
        Me.감사범위.Size = New System.Drawing.Size(124, 21)
        Me.감사범위.TabIndex = 173
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(251, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 172
        Me.Label13.Text = "감사범위"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_추가등록_감사결과
        '
        Me.BT_추가등록_감사결과.Location = New System.Drawing.Point(720, 15)
        Me.BT_추가등록_감사결과.Name = "BT_추가등록_감사결과"
        Me.BT_추가등록_감사결과.Size = New System.Drawing.Size(95, 30)
        Me.BT_추가등록_감사결과.TabIndex = 171
        Me.BT_추가등록_감사결과.Text = "추가등록"
        Me.BT_추가등록_감사결과.UseVisualStyleBackColor = True
        '
        '결과_감사원
        '
        Me.결과_감사원.Location = New System.Drawing.Point(502, 42)
        Me.결과_감사원.Name = "결과_감사원"
        Me.결과_감사원.Size = New System.Drawing.Size(67, 21)
        Me.결과_감사원.TabIndex = 162
        '
        'BT_수정등록_감사결과
        '
        Me.BT_수정등록_감사결과.Location = New System.Drawing.Point(720, 54)
        Me.BT_수정등록_감사결과.Name = "BT_수정등록_감사결과"
        Me.BT_수정등록_감사결과.Size = New System.Drawing.Size(95, 30)
        Me.BT_수정등록_감사결과.TabIndex = 170
        Me.BT_수정등록_감사결과.Text = "수정등록"
        Me.BT_수정등록_감사결과.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(443, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "감사원"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사목적
        '
        Me.감사목적.Location = New System.Drawing.Point(502, 15)
        Me.감사목적.Name = "감사목적"
        Me.감사목적.Size = New System.Drawing.Size(174, 21)
        Me.감사목적.TabIndex = 159
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(443, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 158
        Me.Label12.Text = "감사목적"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(178, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 146
        Me.Label15.Text = "예 : 130101"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사결과번호
        '
        Me.감사결과번호.Enabled = False
        Me.감사결과번호.Location = New System.Drawing.Point(105, 15)
        Me.감사결과번호.Name = "감사결과번호"
        Me.감사결과번호.Size = New System.Drawing.Size(67, 21)
        Me.감사결과번호.TabIndex = 140
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 139
        Me.Label17.Text = "감사결과번호"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사결과_감사일자
        '
        Me.감사결과_감사일자.Location = New System.Drawing.Point(105, 42)
        Me.감사결과_감사일자.Name = "감사결과_감사일자"
        Me.감사결과_감사일자.Size = New System.Drawing.Size(67, 21)
        Me.감사결과_감사일자.TabIndex = 138
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 137
        Me.Label18.Text = "감사일자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(924, 499)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "감사종합보고서"
        Me.TabPage4.UseVisualStyleBackColor = True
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.BT_OPEN_3)
        Me.SplitContainer6.Panel1.Controls.Add(Me.감사종합_년도)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label10)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.SplitContainer7)
        Me.SplitContainer6.Size = New System.Drawing.Size(924, 499)
        Me.SplitContainer6.SplitterDistance = 32
        Me.SplitContainer6.TabIndex = 4
        '
        'BT_OPEN_3
        '
        Me.BT_OPEN_3.Location = New System.Drawing.Point(821, 0)
        Me.BT_OPEN_3.Name = "BT_OPEN_3"
        Me.BT_OPEN_3.Size = New System.Drawing.Size(95, 30)
        Me.BT_OPEN_3.TabIndex = 176
        Me.BT_OPEN_3.Text = "문서열기"
        Me.BT_OPEN_3.UseVisualStyleBackColor = True
        '
        '감사종합_년도
        '
        Me.감사종합_년도.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.감사종합_년도.FormattingEnabled = True
        Me.감사종합_년도.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.감사종합_년도.Location = New System.Drawing.Point(63, 6)
        Me.감사종합_년도.Name = "감사종합_년도"
        Me.감사종합_년도.Size = New System.Drawing.Size(135, 20)
        Me.감사종합_년도.TabIndex = 157
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 156
        Me.Label10.Text = "년도선택"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.DataGridView감사종합)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.UploadPannel)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_첨부폴더)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_첨부화일삭제)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_첨부화일)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_첨부화일저장)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_전체열기)
        Me.SplitContainer7.Panel2.Controls.Add(Me.부적합_첨부화일추가)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label131)
        Me.SplitContainer7.Panel2.Controls.Add(Me.BT_출력_감사종합)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_승인일)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label32)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_검토일)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label33)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_작성일)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label35)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_승인자)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_검토자)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_작성자)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_배포처)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_개선필요)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_유효)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_감사유효성)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer7.Panel2.Controls.Add(Me.감사종합_감사결과)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer7.Panel2.Controls.Add(Me.GroupBox5)
        Me.SplitContainer7.Size = New System.Drawing.Size(924, 463)
        Me.SplitContainer7.SplitterDistance = 105
        Me.SplitContainer7.TabIndex = 85
        '
        'DataGridView감사종합
        '
        Me.DataGridView감사종합.AllowUserToAddRows = False
        Me.DataGridView감사종합.AllowUserToDeleteRows = False
        Me.DataGridView감사종합.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사종합.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView감사종합.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView감사종합.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView감사종합.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView감사종합.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView감사종합.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView감사종합.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView감사종합.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView감사종합.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView감사종합.MultiSelect = False
        Me.DataGridView감사종합.Name = "DataGridView감사종합"
        Me.DataGridView감사종합.ReadOnly = True
        Me.DataGridView감사종합.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView감사종합.RowHeadersVisible = False
        Me.DataGridView감사종합.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView감사종합.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView감사종합.RowTemplate.Height = 23
        Me.DataGridView감사종합.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView감사종합.Size = New System.Drawing.Size(924, 105)
        Me.DataGridView감사종합.TabIndex = 84
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(358, 266)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 12)
        Me.Label27.TabIndex = 240
        Me.Label27.Text = "예 : 130101"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합_첨부폴더
        '
        Me.부적합_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.부적합_첨부폴더.Location = New System.Drawing.Point(785, 218)
        Me.부적합_첨부폴더.Name = "부적합_첨부폴더"
        Me.부적합_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부폴더.TabIndex = 239
        Me.부적합_첨부폴더.TabStop = False
        Me.부적합_첨부폴더.Text = "첨부화일폴더열기"
        Me.부적합_첨부폴더.UseVisualStyleBackColor = True
        '
        '부적합_첨부화일삭제
        '
        Me.부적합_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.부적합_첨부화일삭제.Location = New System.Drawing.Point(785, 299)
        Me.부적합_첨부화일삭제.Name = "부적합_첨부화일삭제"
        Me.부적합_첨부화일삭제.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부화일삭제.TabIndex = 238
        Me.부적합_첨부화일삭제.TabStop = False
        Me.부적합_첨부화일삭제.Text = "첨부화일삭제"
        Me.부적합_첨부화일삭제.UseVisualStyleBackColor = True
        '
        '부적합_첨부화일
        '
        Me.부적합_첨부화일.FormattingEnabled = True
        Me.부적합_첨부화일.ItemHeight = 12
        Me.부적합_첨부화일.Location = New System.Drawing.Point(531, 187)
        Me.부적합_첨부화일.Name = "부적합_첨부화일"
        Me.부적합_첨부화일.Size = New System.Drawing.Size(248, 148)
        Me.부적합_첨부화일.TabIndex = 237
        '
        '부적합_첨부화일저장
        '
        Me.부적합_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.부적합_첨부화일저장.Location = New System.Drawing.Point(781, 138)
        Me.부적합_첨부화일저장.Name = "부적합_첨부화일저장"
        Me.부적합_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부화일저장.TabIndex = 236
        Me.부적합_첨부화일저장.TabStop = False
        Me.부적합_첨부화일저장.Text = "첨부화일등록"
        Me.부적합_첨부화일저장.UseVisualStyleBackColor = True
        '
        '부적합_전체열기
        '
        Me.부적합_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.부적합_전체열기.Location = New System.Drawing.Point(657, 138)
        Me.부적합_전체열기.Name = "부적합_전체열기"
        Me.부적합_전체열기.Size = New System.Drawing.Size(119, 33)
        Me.부적합_전체열기.TabIndex = 235
        Me.부적합_전체열기.TabStop = False
        Me.부적합_전체열기.Text = "첨부화일전체열기"
        Me.부적합_전체열기.UseVisualStyleBackColor = True
        '
        '부적합_첨부화일추가
        '
        Me.부적합_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.부적합_첨부화일추가.Location = New System.Drawing.Point(531, 138)
        Me.부적합_첨부화일추가.Name = "부적합_첨부화일추가"
        Me.부적합_첨부화일추가.Size = New System.Drawing.Size(120, 33)
        Me.부적합_첨부화일추가.TabIndex = 234
        Me.부적합_첨부화일추가.TabStop = False
        Me.부적합_첨부화일추가.Text = "첨부화일추가"
        Me.부적합_첨부화일추가.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Blue
        Me.Label131.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label131.Location = New System.Drawing.Point(530, 103)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(173, 24)
        Me.Label131.TabIndex = 233
        Me.Label131.Text = "첨부화일추가로 화일을 추가후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "첨부화일 등록으로 저장하세요."
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_출력_감사종합
        '
        Me.BT_출력_감사종합.Location = New System.Drawing.Point(430, 308)
        Me.BT_출력_감사종합.Name = "BT_출력_감사종합"
        Me.BT_출력_감사종합.Size = New System.Drawing.Size(95, 30)
        Me.BT_출력_감사종합.TabIndex = 232
        Me.BT_출력_감사종합.Text = "출력"
        Me.BT_출력_감사종합.UseVisualStyleBackColor = True
        '
        '감사종합_승인일
        '
        Me.감사종합_승인일.Location = New System.Drawing.Point(270, 317)
        Me.감사종합_승인일.Name = "감사종합_승인일"
        Me.감사종합_승인일.Size = New System.Drawing.Size(82, 21)
        Me.감사종합_승인일.TabIndex = 230
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(203, 320)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 229
        Me.Label32.Text = "승인일자"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_검토일
        '
        Me.감사종합_검토일.Location = New System.Drawing.Point(270, 290)
        Me.감사종합_검토일.Name = "감사종합_검토일"
        Me.감사종합_검토일.Size = New System.Drawing.Size(82, 21)
        Me.감사종합_검토일.TabIndex = 228
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(203, 293)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 227
        Me.Label33.Text = "검토일자"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_작성일
        '
        Me.감사종합_작성일.Location = New System.Drawing.Point(270, 263)
        Me.감사종합_작성일.Name = "감사종합_작성일"
        Me.감사종합_작성일.Size = New System.Drawing.Size(82, 21)
        Me.감사종합_작성일.TabIndex = 226
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(203, 266)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 225
        Me.Label35.Text = "작성일자"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_승인자
        '
        Me.감사종합_승인자.Location = New System.Drawing.Point(55, 317)
        Me.감사종합_승인자.Name = "감사종합_승인자"
        Me.감사종합_승인자.Size = New System.Drawing.Size(137, 21)
        Me.감사종합_승인자.TabIndex = 224
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 320)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 223
        Me.Label31.Text = "승인자"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_검토자
        '
        Me.감사종합_검토자.Location = New System.Drawing.Point(55, 290)
        Me.감사종합_검토자.Name = "감사종합_검토자"
        Me.감사종합_검토자.Size = New System.Drawing.Size(137, 21)
        Me.감사종합_검토자.TabIndex = 222
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 293)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 221
        Me.Label30.Text = "검토자"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_작성자
        '
        Me.감사종합_작성자.Location = New System.Drawing.Point(55, 263)
        Me.감사종합_작성자.Name = "감사종합_작성자"
        Me.감사종합_작성자.Size = New System.Drawing.Size(137, 21)
        Me.감사종합_작성자.TabIndex = 220
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 266)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 219
        Me.Label29.Text = "작성자"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_배포처
        '
        Me.감사종합_배포처.Location = New System.Drawing.Point(55, 236)
        Me.감사종합_배포처.Name = "감사종합_배포처"
        Me.감사종합_배포처.Size = New System.Drawing.Size(470, 21)
        Me.감사종합_배포처.TabIndex = 218
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 239)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 12)
        Me.Label28.TabIndex = 217
        Me.Label28.Text = "배포처"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_개선필요
        '
        Me.감사종합_개선필요.AutoSize = True
        Me.감사종합_개선필요.Location = New System.Drawing.Point(454, 101)
        Me.감사종합_개선필요.Name = "감사종합_개선필요"
        Me.감사종합_개선필요.Size = New System.Drawing.Size(71, 16)
        Me.감사종합_개선필요.TabIndex = 181
        Me.감사종합_개선필요.TabStop = True
        Me.감사종합_개선필요.Text = "개선필요"
        Me.감사종합_개선필요.UseVisualStyleBackColor = True
        '
        '감사종합_유효
        '
        Me.감사종합_유효.AutoSize = True
        Me.감사종합_유효.Location = New System.Drawing.Point(401, 101)
        Me.감사종합_유효.Name = "감사종합_유효"
        Me.감사종합_유효.Size = New System.Drawing.Size(47, 16)
        Me.감사종합_유효.TabIndex = 180
        Me.감사종합_유효.TabStop = True
        Me.감사종합_유효.Text = "유효"
        Me.감사종합_유효.UseVisualStyleBackColor = True
        '
        '감사종합_감사유효성
        '
        Me.감사종합_감사유효성.Location = New System.Drawing.Point(270, 118)
        Me.감사종합_감사유효성.Multiline = True
        Me.감사종합_감사유효성.Name = "감사종합_감사유효성"
        Me.감사종합_감사유효성.Size = New System.Drawing.Size(255, 107)
        Me.감사종합_감사유효성.TabIndex = 179
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(268, 103)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 12)
        Me.Label26.TabIndex = 178
        Me.Label26.Text = "품질시스템유효성"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_감사결과
        '
        Me.감사종합_감사결과.Location = New System.Drawing.Point(9, 118)
        Me.감사종합_감사결과.Multiline = True
        Me.감사종합_감사결과.Name = "감사종합_감사결과"
        Me.감사종합_감사결과.Size = New System.Drawing.Size(255, 107)
        Me.감사종합_감사결과.TabIndex = 177
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 12)
        Me.Label21.TabIndex = 176
        Me.Label21.Text = "감사결과및 지적사항"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.감사번호)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.감사종합_임시감사)
        Me.GroupBox5.Controls.Add(Me.감사종합_정기검사)
        Me.GroupBox5.Controls.Add(Me.감사종합_감사범위)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.감사종합_감사대상팀)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.BT_추가등록_감사종합)
        Me.GroupBox5.Controls.Add(Me.BT_수정등록_감사종합)
        Me.GroupBox5.Controls.Add(Me.감사종합_감사팀)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.감사종합_감사일자)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(901, 90)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "감사 결과"
        '
        '감사번호
        '
        Me.감사번호.Location = New System.Drawing.Point(705, 63)
        Me.감사번호.Name = "감사번호"
        Me.감사번호.Size = New System.Drawing.Size(51, 21)
        Me.감사번호.TabIndex = 180
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(646, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 179
        Me.Label24.Text = "감사번호"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_임시감사
        '
        Me.감사종합_임시감사.AutoSize = True
        Me.감사종합_임시감사.Location = New System.Drawing.Point(550, 65)
        Me.감사종합_임시감사.Name = "감사종합_임시감사"
        Me.감사종합_임시감사.Size = New System.Drawing.Size(71, 16)
        Me.감사종합_임시감사.TabIndex = 178
        Me.감사종합_임시감사.TabStop = True
        Me.감사종합_임시감사.Text = "임시감사"
        Me.감사종합_임시감사.UseVisualStyleBackColor = True
        '
        '감사종합_정기검사
        '
        Me.감사종합_정기검사.AutoSize = True
        Me.감사종합_정기검사.Location = New System.Drawing.Point(473, 65)
        Me.감사종합_정기검사.Name = "감사종합_정기검사"
        Me.감사종합_정기검사.Size = New System.Drawing.Size(71, 16)
        Me.감사종합_정기검사.TabIndex = 177
        Me.감사종합_정기검사.TabStop = True
        Me.감사종합_정기검사.Text = "정기감사"
        Me.감사종합_정기검사.UseVisualStyleBackColor = True
        '
        '감사종합_감사범위
        '
        Me.감사종합_감사범위.Location = New System.Drawing.Point(473, 15)
        Me.감사종합_감사범위.Multiline = True
        Me.감사종합_감사범위.Name = "감사종합_감사범위"
        Me.감사종합_감사범위.Size = New System.Drawing.Size(294, 45)
        Me.감사종합_감사범위.TabIndex = 175
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(410, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 174
        Me.Label19.Text = "감사범위"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_감사대상팀
        '
        Me.감사종합_감사대상팀.Location = New System.Drawing.Point(81, 15)
        Me.감사종합_감사대상팀.Name = "감사종합_감사대상팀"
        Me.감사종합_감사대상팀.Size = New System.Drawing.Size(323, 21)
        Me.감사종합_감사대상팀.TabIndex = 173
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 172
        Me.Label20.Text = "감사대상팀"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_추가등록_감사종합
        '
        Me.BT_추가등록_감사종합.Location = New System.Drawing.Point(800, 9)
        Me.BT_추가등록_감사종합.Name = "BT_추가등록_감사종합"
        Me.BT_추가등록_감사종합.Size = New System.Drawing.Size(95, 30)
        Me.BT_추가등록_감사종합.TabIndex = 171
        Me.BT_추가등록_감사종합.Text = "추가등록"
        Me.BT_추가등록_감사종합.UseVisualStyleBackColor = True
        '
        'BT_수정등록_감사종합
        '
        Me.BT_수정등록_감사종합.Location = New System.Drawing.Point(800, 42)
        Me.BT_수정등록_감사종합.Name = "BT_수정등록_감사종합"
        Me.BT_수정등록_감사종합.Size = New System.Drawing.Size(95, 30)
        Me.BT_수정등록_감사종합.TabIndex = 170
        Me.BT_수정등록_감사종합.Text = "수정등록"
        Me.BT_수정등록_감사종합.UseVisualStyleBackColor = True
        '
        '감사종합_감사팀
        '
        Me.감사종합_감사팀.Location = New System.Drawing.Point(81, 63)
        Me.감사종합_감사팀.Name = "감사종합_감사팀"
        Me.감사종합_감사팀.Size = New System.Drawing.Size(378, 21)
        Me.감사종합_감사팀.TabIndex = 159
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(34, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 158
        Me.Label22.Text = "감사팀"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(154, 46)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 146
        Me.Label23.Text = "예 : 130101"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '감사종합_감사일자
        '
        Me.감사종합_감사일자.Location = New System.Drawing.Point(81, 39)
        Me.감사종합_감사일자.Name = "감사종합_감사일자"
        Me.감사종합_감사일자.Size = New System.Drawing.Size(67, 21)
        Me.감사종합_감사일자.TabIndex = 138
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 137
        Me.Label25.Text = "감사일자"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(532, 99)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(378, 242)
        Me.UploadPannel.TabIndex = 257
        Me.UploadPannel.Visible = False
        '
        'frm_QA_내부감사
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 524)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_QA_내부감사"
        Me.Text = "내부감사"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView감사년도, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView감사체크리스트_MASTER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView감사체크리스트_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupMAIN.ResumeLayout(False)
        Me.GroupMAIN.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.DataGridView감사결과_MASTER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView감사결과_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.Panel2.PerformLayout()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.DataGridView감사종합, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
