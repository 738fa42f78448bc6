Namespace ObnoNia
Partial Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.TB작성자_검색 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.TB현장명검색 = New System.Windows.Forms.TextBox
		Me.TB견적서번호검색 = New System.Windows.Forms.TextBox
		Me.bt검색 = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.cbAND검색 = New System.Windows.Forms.CheckBox
		Me.DataGridView = New System.Windows.Forms.DataGridView
		Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
		Me.FILE_NAME = New System.Windows.Forms.TextBox
		Me.BT_OPEN = New System.Windows.Forms.Button
		Me.BT_UPDATE = New System.Windows.Forms.Button
		Me.BT신규등록 = New System.Windows.Forms.Button
		Me.BT출력 = New System.Windows.Forms.Button
		Me.화면정리 = New System.Windows.Forms.Button
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.Label9 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me.승인자 = New System.Windows.Forms.TextBox
		Me.수량 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.검토자 = New System.Windows.Forms.TextBox
		Me._Label1_14 = New System.Windows.Forms.Label
		Me.거래처 = New System.Windows.Forms.ComboBox
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.설치장소 = New System.Windows.Forms.TextBox
		Me.현장명 = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.비고 = New System.Windows.Forms.TextBox
		Me.용도 = New System.Windows.Forms.TextBox
		Me.설계서번호 = New System.Windows.Forms.TextBox
		Me.작성일자 = New System.Windows.Forms.TextBox
		Me.장비번호 = New System.Windows.Forms.TextBox
		Me.작성자 = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me._Label1_15 = New System.Windows.Forms.Label
		Me._Label2_11 = New System.Windows.Forms.Label
		Me._Label1_13 = New System.Windows.Forms.Label
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.모터_VOLT = New System.Windows.Forms.TextBox
		Me.모터_HZ = New System.Windows.Forms.ComboBox
		Me.Label24 = New System.Windows.Forms.Label
		Me.모터_POLE = New System.Windows.Forms.ComboBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.안전율 = New System.Windows.Forms.TextBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.회전수 = New System.Windows.Forms.TextBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.토출구_세로 = New System.Windows.Forms.TextBox
		Me.토출구_가로 = New System.Windows.Forms.TextBox
		Me.흡입구 = New System.Windows.Forms.TextBox
		Me.온도 = New System.Windows.Forms.TextBox
		Me.정압 = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.FAN_TYPE = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.풍량 = New System.Windows.Forms.TextBox
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.Label_Fan_Type = New System.Windows.Forms.Label
		Me.NS_CURVE_TYPE = New System.Windows.Forms.ComboBox
		Me.Label60 = New System.Windows.Forms.Label
		Me.Label61 = New System.Windows.Forms.Label
		Me.Label59 = New System.Windows.Forms.Label
		Me.Label_축동력 = New System.Windows.Forms.Label
		Me.Label58 = New System.Windows.Forms.Label
		Me.Label_이론동력 = New System.Windows.Forms.Label
		Me.Label57 = New System.Windows.Forms.Label
		Me.Label_외경 = New System.Windows.Forms.Label
		Me.Label55 = New System.Windows.Forms.Label
		Me.Label50 = New System.Windows.Forms.Label
		Me.Label_주속도 = New System.Windows.Forms.Label
		Me.Label52 = New System.Windows.Forms.Label
		Me.Label_비속도1 = New System.Windows.Forms.Label
		Me.Label_비속도 = New System.Windows.Forms.Label
		Me.Label49 = New System.Windows.Forms.Label
		Me.Label_수두1 = New System.Windows.Forms.Label
		Me.Label_수두 = New System.Windows.Forms.Label
		Me.Label45 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.Label_전압 = New System.Windows.Forms.Label
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label_동압 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label_출구유속 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label_단면적 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer2.Panel1.SuspendLayout()
		Me.SplitContainer2.Panel2.SuspendLayout()
		Me.SplitContainer2.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer3.Panel1.SuspendLayout()
		Me.SplitContainer3.Panel2.SuspendLayout()
		Me.SplitContainer3.SuspendLayout()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.TabPage2.SuspendLayout()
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
		Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
		Me.SplitContainer1.Size = New System.Drawing.Size(1352, 742)
		Me.SplitContainer1.SplitterDistance = 374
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
		Me.SplitContainer2.Size = New System.Drawing.Size(1352, 374)
		Me.SplitContainer2.SplitterDistance = 61
		Me.SplitContainer2.TabIndex = 0
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.TB작성자_검색)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.TB현장명검색)
		Me.GroupBox1.Controls.Add(Me.TB견적서번호검색)
		Me.GroupBox1.Controls.Add(Me.bt검색)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.cbAND검색)
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
		Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(1352, 61)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "설계서 검색"
		'
		'TB작성자_검색
		'
		Me.TB작성자_검색.AcceptsReturn = True
		Me.TB작성자_검색.BackColor = System.Drawing.SystemColors.Window
		Me.TB작성자_검색.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TB작성자_검색.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TB작성자_검색.Location = New System.Drawing.Point(466, 38)
		Me.TB작성자_검색.MaxLength = 20
		Me.TB작성자_검색.Name = "TB작성자_검색"
		Me.TB작성자_검색.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TB작성자_검색.Size = New System.Drawing.Size(87, 21)
		Me.TB작성자_검색.TabIndex = 174
		Me.TB작성자_검색.Tag = "UserName"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(419, 42)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(41, 12)
		Me.Label3.TabIndex = 128
		Me.Label3.Text = "작성자"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TB현장명검색
		'
		Me.TB현장명검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.TB현장명검색.Location = New System.Drawing.Point(255, 36)
		Me.TB현장명검색.Name = "TB현장명검색"
		Me.TB현장명검색.Size = New System.Drawing.Size(139, 21)
		Me.TB현장명검색.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.TB현장명검색, "현장명입력시 빈칸이나 또는 콤마를 사용하시면 동시에 검색 가능합니다.")
		'
		'TB견적서번호검색
		'
		Me.TB견적서번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.TB견적서번호검색.Location = New System.Drawing.Point(103, 35)
		Me.TB견적서번호검색.Name = "TB견적서번호검색"
		Me.TB견적서번호검색.Size = New System.Drawing.Size(100, 21)
		Me.TB견적서번호검색.TabIndex = 1
		'
		'bt검색
		'
		Me.bt검색.Location = New System.Drawing.Point(617, 33)
		Me.bt검색.Name = "bt검색"
		Me.bt검색.Size = New System.Drawing.Size(95, 23)
		Me.bt검색.TabIndex = 9
		Me.bt검색.Text = "검색"
		Me.bt검색.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(12, 39)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(85, 16)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "설계서번호"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Cb거래처_검색
		'
		Me.Cb거래처_검색.FormattingEnabled = True
		Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.Cb거래처_검색.Location = New System.Drawing.Point(103, 12)
		Me.Cb거래처_검색.Name = "Cb거래처_검색"
		Me.Cb거래처_검색.Size = New System.Drawing.Size(291, 20)
		Me.Cb거래처_검색.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(12, 17)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(85, 16)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "거래처"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(194, 41)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(55, 16)
		Me.Label4.TabIndex = 4
		Me.Label4.Text = "현장명"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cbAND검색
		'
		Me.cbAND검색.AutoSize = True
		Me.cbAND검색.Location = New System.Drawing.Point(419, 18)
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
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
		Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
		Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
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
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
		Me.DataGridView.RowHeadersVisible = False
		Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
		Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridView.RowTemplate.Height = 23
		Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.DataGridView.Size = New System.Drawing.Size(1352, 309)
		Me.DataGridView.TabIndex = 0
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
		Me.SplitContainer3.Panel1.Controls.Add(Me.FILE_NAME)
		Me.SplitContainer3.Panel1.Controls.Add(Me.BT_OPEN)
		Me.SplitContainer3.Panel1.Controls.Add(Me.BT_UPDATE)
		Me.SplitContainer3.Panel1.Controls.Add(Me.BT신규등록)
		Me.SplitContainer3.Panel1.Controls.Add(Me.BT출력)
		Me.SplitContainer3.Panel1.Controls.Add(Me.화면정리)
		'
		'SplitContainer3.Panel2
		'
		Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl1)
		Me.SplitContainer3.Size = New System.Drawing.Size(1352, 364)
		Me.SplitContainer3.SplitterDistance = 46
		Me.SplitContainer3.TabIndex = 181
		'
		'FILE_NAME
		'
		Me.FILE_NAME.Enabled = False
		Me.FILE_NAME.Location = New System.Drawing.Point(533, 13)
		Me.FILE_NAME.Name = "FILE_NAME"
		Me.FILE_NAME.Size = New System.Drawing.Size(705, 21)
		Me.FILE_NAME.TabIndex = 167
		'
		'BT_OPEN
		'
		Me.BT_OPEN.ForeColor = System.Drawing.Color.Blue
		Me.BT_OPEN.Location = New System.Drawing.Point(213, 6)
		Me.BT_OPEN.Name = "BT_OPEN"
		Me.BT_OPEN.Size = New System.Drawing.Size(95, 33)
		Me.BT_OPEN.TabIndex = 166
		Me.BT_OPEN.TabStop = False
		Me.BT_OPEN.Text = "계산서출력"
		Me.BT_OPEN.UseVisualStyleBackColor = True
		'
		'BT_UPDATE
		'
		Me.BT_UPDATE.ForeColor = System.Drawing.Color.Blue
		Me.BT_UPDATE.Location = New System.Drawing.Point(110, 6)
		Me.BT_UPDATE.Name = "BT_UPDATE"
		Me.BT_UPDATE.Size = New System.Drawing.Size(95, 33)
		Me.BT_UPDATE.TabIndex = 57
		Me.BT_UPDATE.TabStop = False
		Me.BT_UPDATE.Text = "수정 등록"
		Me.BT_UPDATE.UseVisualStyleBackColor = True
		'
		'BT신규등록
		'
		Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
		Me.BT신규등록.Location = New System.Drawing.Point(9, 6)
		Me.BT신규등록.Name = "BT신규등록"
		Me.BT신규등록.Size = New System.Drawing.Size(95, 33)
		Me.BT신규등록.TabIndex = 16
		Me.BT신규등록.TabStop = False
		Me.BT신규등록.Text = "신규등록"
		Me.BT신규등록.UseVisualStyleBackColor = True
		'
		'BT출력
		'
		Me.BT출력.ForeColor = System.Drawing.Color.Blue
		Me.BT출력.Location = New System.Drawing.Point(314, 6)
		Me.BT출력.Name = "BT출력"
		Me.BT출력.Size = New System.Drawing.Size(107, 33)
		Me.BT출력.TabIndex = 15
		Me.BT출력.TabStop = False
		Me.BT출력.Text = "설계 계산"
		Me.BT출력.UseVisualStyleBackColor = True
		'
		'화면정리
		'
		Me.화면정리.ForeColor = System.Drawing.Color.Blue
		Me.화면정리.Location = New System.Drawing.Point(427, 6)
		Me.화면정리.Name = "화면정리"
		Me.화면정리.Size = New System.Drawing.Size(95, 33)
		Me.화면정리.TabIndex = 56
		Me.화면정리.TabStop = False
		Me.화면정리.Text = "화면정리"
		Me.화면정리.UseVisualStyleBackColor = True
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabControl1.Location = New System.Drawing.Point(0, 0)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(1352, 314)
		Me.TabControl1.TabIndex = 181
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.GroupBox3)
		Me.TabPage1.Controls.Add(Me.GroupBox2)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(1344, 288)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "설계사양"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.Label9)
		Me.GroupBox3.Controls.Add(Me._Label1_11)
		Me.GroupBox3.Controls.Add(Me.승인자)
		Me.GroupBox3.Controls.Add(Me.수량)
		Me.GroupBox3.Controls.Add(Me.Label5)
		Me.GroupBox3.Controls.Add(Me.검토자)
		Me.GroupBox3.Controls.Add(Me._Label1_14)
		Me.GroupBox3.Controls.Add(Me.거래처)
		Me.GroupBox3.Controls.Add(Me.Label35)
		Me.GroupBox3.Controls.Add(Me.Label8)
		Me.GroupBox3.Controls.Add(Me.설치장소)
		Me.GroupBox3.Controls.Add(Me.현장명)
		Me.GroupBox3.Controls.Add(Me.Label11)
		Me.GroupBox3.Controls.Add(Me.Label6)
		Me.GroupBox3.Controls.Add(Me.비고)
		Me.GroupBox3.Controls.Add(Me.용도)
		Me.GroupBox3.Controls.Add(Me.설계서번호)
		Me.GroupBox3.Controls.Add(Me.작성일자)
		Me.GroupBox3.Controls.Add(Me.장비번호)
		Me.GroupBox3.Controls.Add(Me.작성자)
		Me.GroupBox3.Controls.Add(Me.Label10)
		Me.GroupBox3.Controls.Add(Me._Label1_15)
		Me.GroupBox3.Controls.Add(Me._Label2_11)
		Me.GroupBox3.Controls.Add(Me._Label1_13)
		Me.GroupBox3.Location = New System.Drawing.Point(10, 6)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(607, 259)
		Me.GroupBox3.TabIndex = 186
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "일반사항"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(6, 17)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(65, 12)
		Me.Label9.TabIndex = 14
		Me.Label9.Text = "설계서번호"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.Color.Transparent
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(189, 94)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(30, 17)
		Me._Label1_11.TabIndex = 177
		Me._Label1_11.Text = "수량"
		Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'승인자
		'
		Me.승인자.AcceptsReturn = True
		Me.승인자.BackColor = System.Drawing.SystemColors.Window
		Me.승인자.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.승인자.ForeColor = System.Drawing.SystemColors.WindowText
		Me.승인자.Location = New System.Drawing.Point(220, 63)
		Me.승인자.MaxLength = 20
		Me.승인자.Name = "승인자"
		Me.승인자.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.승인자.Size = New System.Drawing.Size(68, 21)
		Me.승인자.TabIndex = 175
		Me.승인자.Tag = "Approved"
		'
		'수량
		'
		Me.수량.AcceptsReturn = True
		Me.수량.BackColor = System.Drawing.SystemColors.Window
		Me.수량.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.수량.ForeColor = System.Drawing.SystemColors.WindowText
		Me.수량.Location = New System.Drawing.Point(220, 90)
		Me.수량.MaxLength = 3
		Me.수량.Name = "수량"
		Me.수량.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.수량.Size = New System.Drawing.Size(68, 21)
		Me.수량.TabIndex = 171
		Me.수량.Tag = "Qty"
		Me.수량.Text = "1"
		Me.수량.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(18, 175)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(53, 12)
		Me.Label5.TabIndex = 165
		Me.Label5.Text = "장비번호"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'검토자
		'
		Me.검토자.AcceptsReturn = True
		Me.검토자.BackColor = System.Drawing.SystemColors.Window
		Me.검토자.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.검토자.ForeColor = System.Drawing.SystemColors.WindowText
		Me.검토자.Location = New System.Drawing.Point(76, 63)
		Me.검토자.MaxLength = 20
		Me.검토자.Name = "검토자"
		Me.검토자.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.검토자.Size = New System.Drawing.Size(88, 21)
		Me.검토자.TabIndex = 174
		Me.검토자.Tag = "Checked"
		'
		'_Label1_14
		'
		Me._Label1_14.BackColor = System.Drawing.Color.Transparent
		Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_14.Location = New System.Drawing.Point(28, 67)
		Me._Label1_14.Name = "_Label1_14"
		Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_14.Size = New System.Drawing.Size(43, 17)
		Me._Label1_14.TabIndex = 179
		Me._Label1_14.Text = "검토자"
		Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'거래처
		'
		Me.거래처.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.거래처.FormattingEnabled = True
		Me.거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.거래처.Location = New System.Drawing.Point(76, 116)
		Me.거래처.Name = "거래처"
		Me.거래처.Size = New System.Drawing.Size(264, 20)
		Me.거래처.TabIndex = 161
		'
		'Label35
		'
		Me.Label35.AutoSize = True
		Me.Label35.Location = New System.Drawing.Point(30, 120)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(41, 12)
		Me.Label35.TabIndex = 162
		Me.Label35.Text = "거래처"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(30, 148)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(41, 12)
		Me.Label8.TabIndex = 15
		Me.Label8.Text = "현장명"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'설치장소
		'
		Me.설치장소.Location = New System.Drawing.Point(76, 198)
		Me.설치장소.Name = "설치장소"
		Me.설치장소.Size = New System.Drawing.Size(264, 21)
		Me.설치장소.TabIndex = 168
		'
		'현장명
		'
		Me.현장명.Location = New System.Drawing.Point(76, 144)
		Me.현장명.Name = "현장명"
		Me.현장명.Size = New System.Drawing.Size(264, 21)
		Me.현장명.TabIndex = 164
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(18, 93)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(53, 12)
		Me.Label11.TabIndex = 116
		Me.Label11.Text = "작성일자"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(18, 202)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(53, 12)
		Me.Label6.TabIndex = 167
		Me.Label6.Text = "설치장소"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'비고
		'
		Me.비고.AcceptsReturn = True
		Me.비고.BackColor = System.Drawing.SystemColors.Window
		Me.비고.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.비고.ForeColor = System.Drawing.SystemColors.WindowText
		Me.비고.Location = New System.Drawing.Point(346, 17)
		Me.비고.MaxLength = 0
		Me.비고.Multiline = True
		Me.비고.Name = "비고"
		Me.비고.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.비고.Size = New System.Drawing.Size(253, 224)
		Me.비고.TabIndex = 176
		Me.비고.Tag = "Remark"
		Me.비고.Text = "비고"
		'
		'용도
		'
		Me.용도.Location = New System.Drawing.Point(76, 220)
		Me.용도.Name = "용도"
		Me.용도.Size = New System.Drawing.Size(264, 21)
		Me.용도.TabIndex = 170
		'
		'설계서번호
		'
		Me.설계서번호.Enabled = False
		Me.설계서번호.Location = New System.Drawing.Point(76, 13)
		Me.설계서번호.Name = "설계서번호"
		Me.설계서번호.Size = New System.Drawing.Size(88, 21)
		Me.설계서번호.TabIndex = 0
		'
		'작성일자
		'
		Me.작성일자.Enabled = False
		Me.작성일자.Location = New System.Drawing.Point(76, 89)
		Me.작성일자.Name = "작성일자"
		Me.작성일자.Size = New System.Drawing.Size(88, 21)
		Me.작성일자.TabIndex = 2
		'
		'장비번호
		'
		Me.장비번호.Location = New System.Drawing.Point(76, 171)
		Me.장비번호.Name = "장비번호"
		Me.장비번호.Size = New System.Drawing.Size(264, 21)
		Me.장비번호.TabIndex = 166
		'
		'작성자
		'
		Me.작성자.AcceptsReturn = True
		Me.작성자.BackColor = System.Drawing.SystemColors.Window
		Me.작성자.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.작성자.ForeColor = System.Drawing.SystemColors.WindowText
		Me.작성자.Location = New System.Drawing.Point(76, 39)
		Me.작성자.MaxLength = 20
		Me.작성자.Name = "작성자"
		Me.작성자.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.작성자.Size = New System.Drawing.Size(87, 21)
		Me.작성자.TabIndex = 173
		Me.작성자.Tag = "UserName"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(42, 224)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(29, 12)
		Me.Label10.TabIndex = 169
		Me.Label10.Text = "용도"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label1_15
		'
		Me._Label1_15.BackColor = System.Drawing.Color.Transparent
		Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_15.Location = New System.Drawing.Point(176, 67)
		Me._Label1_15.Name = "_Label1_15"
		Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_15.Size = New System.Drawing.Size(43, 17)
		Me._Label1_15.TabIndex = 180
		Me._Label1_15.Text = "승인자"
		Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Label2_11
		'
		Me._Label2_11.BackColor = System.Drawing.Color.Transparent
		Me._Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_11.Location = New System.Drawing.Point(294, 93)
		Me._Label2_11.Name = "_Label2_11"
		Me._Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_11.Size = New System.Drawing.Size(36, 17)
		Me._Label2_11.TabIndex = 172
		Me._Label2_11.Text = "[EA]"
		'
		'_Label1_13
		'
		Me._Label1_13.BackColor = System.Drawing.Color.Transparent
		Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_13.Location = New System.Drawing.Point(28, 43)
		Me._Label1_13.Name = "_Label1_13"
		Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_13.Size = New System.Drawing.Size(43, 17)
		Me._Label1_13.TabIndex = 178
		Me._Label1_13.Text = "작성자"
		Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Label30)
		Me.GroupBox2.Controls.Add(Me.Label29)
		Me.GroupBox2.Controls.Add(Me.Label27)
		Me.GroupBox2.Controls.Add(Me.Label26)
		Me.GroupBox2.Controls.Add(Me.Label25)
		Me.GroupBox2.Controls.Add(Me.모터_VOLT)
		Me.GroupBox2.Controls.Add(Me.모터_HZ)
		Me.GroupBox2.Controls.Add(Me.Label24)
		Me.GroupBox2.Controls.Add(Me.모터_POLE)
		Me.GroupBox2.Controls.Add(Me.Label23)
		Me.GroupBox2.Controls.Add(Me.Label22)
		Me.GroupBox2.Controls.Add(Me.안전율)
		Me.GroupBox2.Controls.Add(Me.Label21)
		Me.GroupBox2.Controls.Add(Me.회전수)
		Me.GroupBox2.Controls.Add(Me.Label20)
		Me.GroupBox2.Controls.Add(Me.Label19)
		Me.GroupBox2.Controls.Add(Me.Label18)
		Me.GroupBox2.Controls.Add(Me.토출구_세로)
		Me.GroupBox2.Controls.Add(Me.토출구_가로)
		Me.GroupBox2.Controls.Add(Me.흡입구)
		Me.GroupBox2.Controls.Add(Me.온도)
		Me.GroupBox2.Controls.Add(Me.정압)
		Me.GroupBox2.Controls.Add(Me.Label17)
		Me.GroupBox2.Controls.Add(Me.Label16)
		Me.GroupBox2.Controls.Add(Me.Label15)
		Me.GroupBox2.Controls.Add(Me.Label13)
		Me.GroupBox2.Controls.Add(Me.FAN_TYPE)
		Me.GroupBox2.Controls.Add(Me.Label7)
		Me.GroupBox2.Controls.Add(Me.Label12)
		Me.GroupBox2.Controls.Add(Me.풍량)
		Me.GroupBox2.Location = New System.Drawing.Point(623, 19)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(511, 246)
		Me.GroupBox2.TabIndex = 185
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "송풍기제작사양"
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.Color.Transparent
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(186, 142)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(27, 12)
		Me.Label30.TabIndex = 214
		Me.Label30.Text = "mm"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(186, 111)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(17, 12)
		Me.Label29.TabIndex = 213
		Me.Label29.Text = "℃"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(186, 81)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(42, 12)
		Me.Label27.TabIndex = 211
		Me.Label27.Text = "mmAq"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(186, 52)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(49, 12)
		Me.Label26.TabIndex = 210
		Me.Label26.Text = "m3/min"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(355, 159)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(26, 12)
		Me.Label25.TabIndex = 209
		Me.Label25.Text = "Volt"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'모터_VOLT
		'
		Me.모터_VOLT.AcceptsReturn = True
		Me.모터_VOLT.BackColor = System.Drawing.SystemColors.Window
		Me.모터_VOLT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.모터_VOLT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.모터_VOLT.Location = New System.Drawing.Point(303, 154)
		Me.모터_VOLT.MaxLength = 20
		Me.모터_VOLT.Name = "모터_VOLT"
		Me.모터_VOLT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.모터_VOLT.Size = New System.Drawing.Size(46, 21)
		Me.모터_VOLT.TabIndex = 208
		Me.모터_VOLT.Tag = "UserName"
		Me.모터_VOLT.Text = "380"
		'
		'모터_HZ
		'
		Me.모터_HZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.모터_HZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.모터_HZ.FormattingEnabled = True
		Me.모터_HZ.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.모터_HZ.Items.AddRange(New Object() {"50", "60"})
		Me.모터_HZ.Location = New System.Drawing.Point(303, 128)
		Me.모터_HZ.Name = "모터_HZ"
		Me.모터_HZ.Size = New System.Drawing.Size(46, 20)
		Me.모터_HZ.TabIndex = 207
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(355, 133)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(20, 12)
		Me.Label24.TabIndex = 206
		Me.Label24.Text = "Hz"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'모터_POLE
		'
		Me.모터_POLE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.모터_POLE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.모터_POLE.FormattingEnabled = True
		Me.모터_POLE.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.모터_POLE.Items.AddRange(New Object() {"2", "4", "6", "8"})
		Me.모터_POLE.Location = New System.Drawing.Point(303, 100)
		Me.모터_POLE.Name = "모터_POLE"
		Me.모터_POLE.Size = New System.Drawing.Size(46, 20)
		Me.모터_POLE.TabIndex = 205
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(355, 105)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(30, 12)
		Me.Label23.TabIndex = 204
		Me.Label23.Text = "Pole"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(264, 104)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(33, 12)
		Me.Label22.TabIndex = 202
		Me.Label22.Text = "모 터"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'안전율
		'
		Me.안전율.AcceptsReturn = True
		Me.안전율.BackColor = System.Drawing.SystemColors.Window
		Me.안전율.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.안전율.ForeColor = System.Drawing.SystemColors.WindowText
		Me.안전율.Location = New System.Drawing.Point(303, 72)
		Me.안전율.MaxLength = 20
		Me.안전율.Name = "안전율"
		Me.안전율.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.안전율.Size = New System.Drawing.Size(87, 21)
		Me.안전율.TabIndex = 201
		Me.안전율.Tag = "UserName"
		Me.안전율.Text = "1.1"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(256, 75)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(41, 12)
		Me.Label21.TabIndex = 200
		Me.Label21.Text = "안전율"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'회전수
		'
		Me.회전수.AcceptsReturn = True
		Me.회전수.BackColor = System.Drawing.SystemColors.Window
		Me.회전수.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.회전수.ForeColor = System.Drawing.SystemColors.WindowText
		Me.회전수.Location = New System.Drawing.Point(303, 44)
		Me.회전수.MaxLength = 20
		Me.회전수.Name = "회전수"
		Me.회전수.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.회전수.Size = New System.Drawing.Size(87, 21)
		Me.회전수.TabIndex = 199
		Me.회전수.Tag = "UserName"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(256, 47)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(41, 12)
		Me.Label20.TabIndex = 198
		Me.Label20.Text = "회전수"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(89, 211)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(240, 12)
		Me.Label19.TabIndex = 197
		Me.Label19.Text = "mm 가로 x 세로 ( 원형일경우 앞에만 입력)"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.Color.Transparent
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(147, 168)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(13, 12)
		Me.Label18.TabIndex = 196
		Me.Label18.Text = "X"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'토출구_세로
		'
		Me.토출구_세로.AcceptsReturn = True
		Me.토출구_세로.BackColor = System.Drawing.SystemColors.Window
		Me.토출구_세로.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.토출구_세로.ForeColor = System.Drawing.SystemColors.WindowText
		Me.토출구_세로.Location = New System.Drawing.Point(166, 164)
		Me.토출구_세로.MaxLength = 20
		Me.토출구_세로.Name = "토출구_세로"
		Me.토출구_세로.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.토출구_세로.Size = New System.Drawing.Size(50, 21)
		Me.토출구_세로.TabIndex = 195
		Me.토출구_세로.Tag = "UserName"
		'
		'토출구_가로
		'
		Me.토출구_가로.AcceptsReturn = True
		Me.토출구_가로.BackColor = System.Drawing.SystemColors.Window
		Me.토출구_가로.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.토출구_가로.ForeColor = System.Drawing.SystemColors.WindowText
		Me.토출구_가로.Location = New System.Drawing.Point(91, 164)
		Me.토출구_가로.MaxLength = 20
		Me.토출구_가로.Name = "토출구_가로"
		Me.토출구_가로.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.토출구_가로.Size = New System.Drawing.Size(50, 21)
		Me.토출구_가로.TabIndex = 194
		Me.토출구_가로.Tag = "UserName"
		'
		'흡입구
		'
		Me.흡입구.AcceptsReturn = True
		Me.흡입구.BackColor = System.Drawing.SystemColors.Window
		Me.흡입구.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.흡입구.ForeColor = System.Drawing.SystemColors.WindowText
		Me.흡입구.Location = New System.Drawing.Point(91, 135)
		Me.흡입구.MaxLength = 20
		Me.흡입구.Name = "흡입구"
		Me.흡입구.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.흡입구.Size = New System.Drawing.Size(87, 21)
		Me.흡입구.TabIndex = 193
		Me.흡입구.Tag = "UserName"
		'
		'온도
		'
		Me.온도.AcceptsReturn = True
		Me.온도.BackColor = System.Drawing.SystemColors.Window
		Me.온도.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.온도.ForeColor = System.Drawing.SystemColors.WindowText
		Me.온도.Location = New System.Drawing.Point(91, 107)
		Me.온도.MaxLength = 20
		Me.온도.Name = "온도"
		Me.온도.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.온도.Size = New System.Drawing.Size(87, 21)
		Me.온도.TabIndex = 192
		Me.온도.Tag = "UserName"
		'
		'정압
		'
		Me.정압.AcceptsReturn = True
		Me.정압.BackColor = System.Drawing.SystemColors.Window
		Me.정압.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.정압.ForeColor = System.Drawing.SystemColors.WindowText
		Me.정압.Location = New System.Drawing.Point(91, 77)
		Me.정압.MaxLength = 20
		Me.정압.Name = "정압"
		Me.정압.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.정압.Size = New System.Drawing.Size(87, 21)
		Me.정압.TabIndex = 190
		Me.정압.Tag = "UserName"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(16, 168)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(69, 12)
		Me.Label17.TabIndex = 189
		Me.Label17.Text = "FAN 토출구"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(16, 139)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(69, 12)
		Me.Label16.TabIndex = 188
		Me.Label16.Text = "FAN 흡입구"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(32, 111)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(29, 12)
		Me.Label15.TabIndex = 187
		Me.Label15.Text = "온도"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(32, 81)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(29, 12)
		Me.Label13.TabIndex = 185
		Me.Label13.Text = "정압"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'FAN_TYPE
		'
		Me.FAN_TYPE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.FAN_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.FAN_TYPE.FormattingEnabled = True
		Me.FAN_TYPE.ImeMode = System.Windows.Forms.ImeMode.Hangul
		Me.FAN_TYPE.Items.AddRange(New Object() {"일반 Type", "Nakazima Type"})
		Me.FAN_TYPE.Location = New System.Drawing.Point(91, 20)
		Me.FAN_TYPE.Name = "FAN_TYPE"
		Me.FAN_TYPE.Size = New System.Drawing.Size(264, 20)
		Me.FAN_TYPE.TabIndex = 183
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(32, 52)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(29, 12)
		Me.Label7.TabIndex = 182
		Me.Label7.Text = "풍량"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(26, 24)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(59, 12)
		Me.Label12.TabIndex = 184
		Me.Label12.Text = "Fan Type"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'풍량
		'
		Me.풍량.AcceptsReturn = True
		Me.풍량.BackColor = System.Drawing.SystemColors.Window
		Me.풍량.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.풍량.ForeColor = System.Drawing.SystemColors.WindowText
		Me.풍량.Location = New System.Drawing.Point(91, 48)
		Me.풍량.MaxLength = 20
		Me.풍량.Name = "풍량"
		Me.풍량.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.풍량.Size = New System.Drawing.Size(87, 21)
		Me.풍량.TabIndex = 181
		Me.풍량.Tag = "UserName"
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.Label_Fan_Type)
		Me.TabPage2.Controls.Add(Me.NS_CURVE_TYPE)
		Me.TabPage2.Controls.Add(Me.Label60)
		Me.TabPage2.Controls.Add(Me.Label61)
		Me.TabPage2.Controls.Add(Me.Label59)
		Me.TabPage2.Controls.Add(Me.Label_축동력)
		Me.TabPage2.Controls.Add(Me.Label58)
		Me.TabPage2.Controls.Add(Me.Label_이론동력)
		Me.TabPage2.Controls.Add(Me.Label57)
		Me.TabPage2.Controls.Add(Me.Label_외경)
		Me.TabPage2.Controls.Add(Me.Label55)
		Me.TabPage2.Controls.Add(Me.Label50)
		Me.TabPage2.Controls.Add(Me.Label_주속도)
		Me.TabPage2.Controls.Add(Me.Label52)
		Me.TabPage2.Controls.Add(Me.Label_비속도1)
		Me.TabPage2.Controls.Add(Me.Label_비속도)
		Me.TabPage2.Controls.Add(Me.Label49)
		Me.TabPage2.Controls.Add(Me.Label_수두1)
		Me.TabPage2.Controls.Add(Me.Label_수두)
		Me.TabPage2.Controls.Add(Me.Label45)
		Me.TabPage2.Controls.Add(Me.Label41)
		Me.TabPage2.Controls.Add(Me.Label_전압)
		Me.TabPage2.Controls.Add(Me.Label43)
		Me.TabPage2.Controls.Add(Me.Label38)
		Me.TabPage2.Controls.Add(Me.Label_동압)
		Me.TabPage2.Controls.Add(Me.Label40)
		Me.TabPage2.Controls.Add(Me.Label37)
		Me.TabPage2.Controls.Add(Me.Label_출구유속)
		Me.TabPage2.Controls.Add(Me.Label36)
		Me.TabPage2.Controls.Add(Me.Label_단면적)
		Me.TabPage2.Controls.Add(Me.Label32)
		Me.TabPage2.Controls.Add(Me.Label31)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(1344, 288)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "설계계산서"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'Label_Fan_Type
		'
		Me.Label_Fan_Type.AutoSize = True
		Me.Label_Fan_Type.ForeColor = System.Drawing.Color.Red
		Me.Label_Fan_Type.Location = New System.Drawing.Point(98, 14)
		Me.Label_Fan_Type.Name = "Label_Fan_Type"
		Me.Label_Fan_Type.Size = New System.Drawing.Size(59, 12)
		Me.Label_Fan_Type.TabIndex = 215
		Me.Label_Fan_Type.Text = "Fan Type"
		Me.Label_Fan_Type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'NS_CURVE_TYPE
		'
		Me.NS_CURVE_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.NS_CURVE_TYPE.FormattingEnabled = True
		Me.NS_CURVE_TYPE.Items.AddRange(New Object() {"일반", "나까지마"})
		Me.NS_CURVE_TYPE.Location = New System.Drawing.Point(588, 74)
		Me.NS_CURVE_TYPE.Name = "NS_CURVE_TYPE"
		Me.NS_CURVE_TYPE.Size = New System.Drawing.Size(154, 20)
		Me.NS_CURVE_TYPE.TabIndex = 214
		'
		'Label60
		'
		Me.Label60.AutoSize = True
		Me.Label60.BackColor = System.Drawing.Color.Transparent
		Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label60.Location = New System.Drawing.Point(490, 268)
		Me.Label60.Name = "Label60"
		Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label60.Size = New System.Drawing.Size(114, 12)
		Me.Label60.TabIndex = 212
		Me.Label60.Text = "  Kw x  p x  Hz x V"
		Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label61
		'
		Me.Label61.AutoSize = True
		Me.Label61.BackColor = System.Drawing.Color.Transparent
		Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label61.Location = New System.Drawing.Point(462, 252)
		Me.Label61.Name = "Label61"
		Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label61.Size = New System.Drawing.Size(90, 12)
		Me.Label61.TabIndex = 211
		Me.Label61.Text = "11) 전동기 출력"
		Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label59
		'
		Me.Label59.AutoSize = True
		Me.Label59.BackColor = System.Drawing.Color.Transparent
		Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label59.Location = New System.Drawing.Point(490, 234)
		Me.Label59.Name = "Label59"
		Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label59.Size = New System.Drawing.Size(152, 12)
		Me.Label59.TabIndex = 210
		Me.Label59.Text = "η = 송풍기 효율 s = 안전율"
		Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_축동력
		'
		Me.Label_축동력.AutoSize = True
		Me.Label_축동력.BackColor = System.Drawing.Color.Transparent
		Me.Label_축동력.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_축동력.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_축동력.Location = New System.Drawing.Point(490, 218)
		Me.Label_축동력.Name = "Label_축동력"
		Me.Label_축동력.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_축동력.Size = New System.Drawing.Size(116, 12)
		Me.Label_축동력.TabIndex = 209
		Me.Label_축동력.Text = "Ls = (Lkw/η) x s  ="
		Me.Label_축동력.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label58
		'
		Me.Label58.AutoSize = True
		Me.Label58.BackColor = System.Drawing.Color.Transparent
		Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label58.Location = New System.Drawing.Point(462, 202)
		Me.Label58.Name = "Label58"
		Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label58.Size = New System.Drawing.Size(114, 12)
		Me.Label58.TabIndex = 208
		Me.Label58.Text = "10) 송풍기의 축동력"
		Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_이론동력
		'
		Me.Label_이론동력.AutoSize = True
		Me.Label_이론동력.BackColor = System.Drawing.Color.Transparent
		Me.Label_이론동력.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_이론동력.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_이론동력.Location = New System.Drawing.Point(490, 184)
		Me.Label_이론동력.Name = "Label_이론동력"
		Me.Label_이론동력.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_이론동력.Size = New System.Drawing.Size(143, 12)
		Me.Label_이론동력.TabIndex = 207
		Me.Label_이론동력.Text = "Lkw = (Q x Ps) / 6120  ="
		Me.Label_이론동력.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label57
		'
		Me.Label57.AutoSize = True
		Me.Label57.BackColor = System.Drawing.Color.Transparent
		Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label57.Location = New System.Drawing.Point(462, 168)
		Me.Label57.Name = "Label57"
		Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label57.Size = New System.Drawing.Size(170, 12)
		Me.Label57.TabIndex = 206
		Me.Label57.Text = "9) 송풍기 이론 공기동력(공기)"
		Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_외경
		'
		Me.Label_외경.AutoSize = True
		Me.Label_외경.BackColor = System.Drawing.Color.Transparent
		Me.Label_외경.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_외경.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_외경.Location = New System.Drawing.Point(490, 148)
		Me.Label_외경.Name = "Label_외경"
		Me.Label_외경.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_외경.Size = New System.Drawing.Size(142, 12)
		Me.Label_외경.TabIndex = 205
		Me.Label_외경.Text = "D2 = (U2 x 60)/(π x N) ="
		Me.Label_외경.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label55
		'
		Me.Label55.AutoSize = True
		Me.Label55.BackColor = System.Drawing.Color.Transparent
		Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label55.Location = New System.Drawing.Point(462, 132)
		Me.Label55.Name = "Label55"
		Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label55.Size = New System.Drawing.Size(93, 12)
		Me.Label55.TabIndex = 204
		Me.Label55.Text = "8) impeller 외경"
		Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label50
		'
		Me.Label50.AutoSize = True
		Me.Label50.BackColor = System.Drawing.Color.Transparent
		Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label50.ForeColor = System.Drawing.Color.Blue
		Me.Label50.Location = New System.Drawing.Point(502, 114)
		Me.Label50.Name = "Label50"
		Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label50.Size = New System.Drawing.Size(210, 12)
		Me.Label50.TabIndex = 203
		Me.Label50.Text = "Ku2 = 상수값  ( Ns 커브에서 읽어옴 )"
		Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_주속도
		'
		Me.Label_주속도.AutoSize = True
		Me.Label_주속도.BackColor = System.Drawing.Color.Transparent
		Me.Label_주속도.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_주속도.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_주속도.Location = New System.Drawing.Point(490, 98)
		Me.Label_주속도.Name = "Label_주속도"
		Me.Label_주속도.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_주속도.Size = New System.Drawing.Size(142, 12)
		Me.Label_주속도.TabIndex = 202
		Me.Label_주속도.Text = "U2 = Ku2 x √(2g x Ht)   ="
		Me.Label_주속도.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label52
		'
		Me.Label52.AutoSize = True
		Me.Label52.BackColor = System.Drawing.Color.Transparent
		Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Location = New System.Drawing.Point(462, 78)
		Me.Label52.Name = "Label52"
		Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label52.Size = New System.Drawing.Size(120, 12)
		Me.Label52.TabIndex = 201
		Me.Label52.Text = "7) IMPELLER 주속도"
		Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_비속도1
		'
		Me.Label_비속도1.AutoSize = True
		Me.Label_비속도1.BackColor = System.Drawing.Color.Transparent
		Me.Label_비속도1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_비속도1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_비속도1.Location = New System.Drawing.Point(500, 59)
		Me.Label_비속도1.Name = "Label_비속도1"
		Me.Label_비속도1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_비속도1.Size = New System.Drawing.Size(301, 12)
		Me.Label_비속도1.TabIndex = 200
		Me.Label_비속도1.Text = "N= 송풍기의 회전수 Q=풍량(m3/min) Ht=수두(mmAq)"
		Me.Label_비속도1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_비속도
		'
		Me.Label_비속도.AutoSize = True
		Me.Label_비속도.BackColor = System.Drawing.Color.Transparent
		Me.Label_비속도.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_비속도.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_비속도.Location = New System.Drawing.Point(488, 43)
		Me.Label_비속도.Name = "Label_비속도"
		Me.Label_비속도.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_비속도.Size = New System.Drawing.Size(137, 12)
		Me.Label_비속도.TabIndex = 199
		Me.Label_비속도.Text = "Ns = N x √(Q)/Ht ^ 0.75"
		Me.Label_비속도.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label49
		'
		Me.Label49.AutoSize = True
		Me.Label49.BackColor = System.Drawing.Color.Transparent
		Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label49.Location = New System.Drawing.Point(460, 27)
		Me.Label49.Name = "Label49"
		Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label49.Size = New System.Drawing.Size(56, 12)
		Me.Label49.TabIndex = 198
		Me.Label49.Text = "6) 비속도"
		Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_수두1
		'
		Me.Label_수두1.AutoSize = True
		Me.Label_수두1.BackColor = System.Drawing.Color.Transparent
		Me.Label_수두1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_수두1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_수두1.Location = New System.Drawing.Point(83, 248)
		Me.Label_수두1.Name = "Label_수두1"
		Me.Label_수두1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_수두1.Size = New System.Drawing.Size(298, 12)
		Me.Label_수두1.TabIndex = 197
		Me.Label_수두1.Text = "30130 x {(10330 + Pt / 10330)0.286 -1} = 343.7 mmAq" & Global.Microsoft.VisualBasic.ChrW(9)
		Me.Label_수두1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_수두
		'
		Me.Label_수두.AutoSize = True
		Me.Label_수두.BackColor = System.Drawing.Color.Transparent
		Me.Label_수두.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_수두.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_수두.Location = New System.Drawing.Point(71, 232)
		Me.Label_수두.Name = "Label_수두"
		Me.Label_수두.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_수두.Size = New System.Drawing.Size(303, 12)
		Me.Label_수두.TabIndex = 196
		Me.Label_수두.Text = "Ht = (K/K-1) x (P1/ｒ) x [{(Pt + P1)/P1}(K-1)/K - 1]"
		Me.Label_수두.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.BackColor = System.Drawing.Color.Transparent
		Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Location = New System.Drawing.Point(43, 216)
		Me.Label45.Name = "Label45"
		Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label45.Size = New System.Drawing.Size(44, 12)
		Me.Label45.TabIndex = 195
		Me.Label45.Text = "5) 수두"
		Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label41
		'
		Me.Label41.AutoSize = True
		Me.Label41.BackColor = System.Drawing.Color.Transparent
		Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Location = New System.Drawing.Point(71, 198)
		Me.Label41.Name = "Label41"
		Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label41.Size = New System.Drawing.Size(205, 12)
		Me.Label41.TabIndex = 194
		Me.Label41.Text = "Ps=정압 (mmAq)  Pd=동압 (mmAq)"
		Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_전압
		'
		Me.Label_전압.AutoSize = True
		Me.Label_전압.BackColor = System.Drawing.Color.Transparent
		Me.Label_전압.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_전압.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_전압.Location = New System.Drawing.Point(71, 182)
		Me.Label_전압.Name = "Label_전압"
		Me.Label_전압.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_전압.Size = New System.Drawing.Size(88, 12)
		Me.Label_전압.TabIndex = 193
		Me.Label_전압.Text = "Pt = Ps + Pd=  "
		Me.Label_전압.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label43
		'
		Me.Label43.AutoSize = True
		Me.Label43.BackColor = System.Drawing.Color.Transparent
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(43, 166)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(44, 12)
		Me.Label43.TabIndex = 192
		Me.Label43.Text = "4) 전압"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.BackColor = System.Drawing.Color.Transparent
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(71, 148)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(362, 12)
		Me.Label38.TabIndex = 191
		Me.Label38.Text = "V=유속 g=중력가속도 (9.8m/sec)  r= 20℃공기의 비중(1.2Kg/m3)"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_동압
		'
		Me.Label_동압.AutoSize = True
		Me.Label_동압.BackColor = System.Drawing.Color.Transparent
		Me.Label_동압.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_동압.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_동압.Location = New System.Drawing.Point(71, 132)
		Me.Label_동압.Name = "Label_동압"
		Me.Label_동압.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_동압.Size = New System.Drawing.Size(143, 12)
		Me.Label_동압.TabIndex = 190
		Me.Label_동압.Text = "Pd = {V² /(2 x g)} x ｒ ="
		Me.Label_동압.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.BackColor = System.Drawing.Color.Transparent
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(43, 116)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(44, 12)
		Me.Label40.TabIndex = 189
		Me.Label40.Text = "3) 동압"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.BackColor = System.Drawing.Color.Transparent
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label37.Location = New System.Drawing.Point(71, 98)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(275, 12)
		Me.Label37.TabIndex = 188
		Me.Label37.Text = "Q = 흡입 풍량 (m3/min)  A = 토출구 단면적 (m2)"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_출구유속
		'
		Me.Label_출구유속.AutoSize = True
		Me.Label_출구유속.BackColor = System.Drawing.Color.Transparent
		Me.Label_출구유속.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_출구유속.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_출구유속.Location = New System.Drawing.Point(71, 82)
		Me.Label_출구유속.Name = "Label_출구유속"
		Me.Label_출구유속.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_출구유속.Size = New System.Drawing.Size(109, 12)
		Me.Label_출구유속.TabIndex = 187
		Me.Label_출구유속.Text = "V = Q / (60 x A) = "
		Me.Label_출구유속.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label36
		'
		Me.Label36.AutoSize = True
		Me.Label36.BackColor = System.Drawing.Color.Transparent
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(43, 66)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(68, 12)
		Me.Label36.TabIndex = 186
		Me.Label36.Text = "2) 출구속도"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label_단면적
		'
		Me.Label_단면적.AutoSize = True
		Me.Label_단면적.BackColor = System.Drawing.Color.Transparent
		Me.Label_단면적.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_단면적.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_단면적.Location = New System.Drawing.Point(71, 48)
		Me.Label_단면적.Name = "Label_단면적"
		Me.Label_단면적.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_단면적.Size = New System.Drawing.Size(73, 12)
		Me.Label_단면적.TabIndex = 185
		Me.Label_단면적.Text = "A = L x W = "
		Me.Label_단면적.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label32
		'
		Me.Label32.AutoSize = True
		Me.Label32.BackColor = System.Drawing.Color.Transparent
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(43, 32)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(112, 12)
		Me.Label32.TabIndex = 184
		Me.Label32.Text = "1) FAN 출구 단면적"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(17, 14)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(69, 12)
		Me.Label31.TabIndex = 183
		Me.Label31.Text = "임펠라 설계"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'frm_DE_NS_DESIGN
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1352, 742)
		Me.Controls.Add(Me.SplitContainer1)
		Me.Name = "frm_DE_NS_DESIGN"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Ns Currve Design"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer1.ResumeLayout(False)
		Me.SplitContainer2.Panel1.ResumeLayout(False)
		Me.SplitContainer2.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer2.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer3.Panel1.ResumeLayout(False)
		Me.SplitContainer3.Panel1.PerformLayout()
		Me.SplitContainer3.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer3.ResumeLayout(False)
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
End Class
End Namespace
