Namespace ObnoNia

Partial Class frm_MainProject
    Inherits System.Windows.Forms.Form

    '참고: Windows Form 디자이너가 필요로 합니다.
    '이 프로시저는 Windows Form 디자이너를 사용하여 수정될 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CB_MONTH = New System.Windows.Forms.CheckBox
        Me.SEARCH_Customer = New SkyComboBox_.SkyComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SEARCH_1_TEXT = New System.Windows.Forms.TextBox
        Me.SEARCH_1 = New System.Windows.Forms.ComboBox
        Me.SEARCH_0_TEXT = New System.Windows.Forms.TextBox
        Me.SEARCH_0 = New System.Windows.Forms.ComboBox
        Me.BT_SEARCH = New System.Windows.Forms.Button
        Me.CB_AND = New System.Windows.Forms.CheckBox
        Me.SEARCH_PrjName = New System.Windows.Forms.TextBox
        Me._Label1_5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewEQUIP = New System.Windows.Forms.DataGridView
        Me.Customer = New SkyComboBox_.SkyComboBox
        Me.BT_EQUIPMENT = New System.Windows.Forms.Button
        Me.BT_CUSTOMER_CHANGE = New System.Windows.Forms.Button
        Me.BT_CLEAR = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel_DWG = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.BTN_DATA_LODING = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.BT_DWG_DOWN = New System.Windows.Forms.Button
        Me.MSG_LABEL = New System.Windows.Forms.Label
        Me.BT_ALL_DWG = New System.Windows.Forms.Button
        Me.BT_SELECT_DWG = New System.Windows.Forms.Button
        Me.Reference = New System.Windows.Forms.TextBox
        Me.Remark = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.FAN_TYPE = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Customer_DISP = New System.Windows.Forms.TextBox
        Me.PrjNo = New System.Windows.Forms.TextBox
        Me.Label_PrjNo = New System.Windows.Forms.Label
        Me.USER_NAME = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Qty_StandBy = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.PrjName = New System.Windows.Forms.TextBox
        Me.SiteName = New System.Windows.Forms.TextBox
        Me.Checked = New System.Windows.Forms.TextBox
        Me.UserName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me.Location_ = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me._Label1_15 = New System.Windows.Forms.Label
        Me.Approved = New System.Windows.Forms.TextBox
        Me.Prepared = New System.Windows.Forms.TextBox
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Qty = New System.Windows.Forms.TextBox
        Me.EquipNo = New System.Windows.Forms.TextBox
        Me.EquipName = New System.Windows.Forms.TextBox
        Me._Label1_11 = New System.Windows.Forms.Label
        Me.C_DATE = New System.Windows.Forms.DateTimePicker
        Me.BT_PRJ_UPDATE = New System.Windows.Forms.Button
        Me.BT_PRJ_DELETE = New System.Windows.Forms.Button
        Me.BT_PRJ_OPEN = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DWG_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewEQUIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DWG.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_MONTH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_Customer)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_1_TEXT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_0_TEXT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_0)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_AND)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SEARCH_PrjName)
        Me.SplitContainer1.Panel1.Controls.Add(Me._Label1_5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1281, 720)
        Me.SplitContainer1.SplitterDistance = 78
        Me.SplitContainer1.TabIndex = 0
        '
        'CB_MONTH
        '
        Me.CB_MONTH.AutoSize = True
        Me.CB_MONTH.Checked = True
        Me.CB_MONTH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_MONTH.ForeColor = System.Drawing.Color.Red
        Me.CB_MONTH.Location = New System.Drawing.Point(636, 19)
        Me.CB_MONTH.Name = "CB_MONTH"
        Me.CB_MONTH.Size = New System.Drawing.Size(356, 28)
        Me.CB_MONTH.TabIndex = 251
        Me.CB_MONTH.Text = "갬색조건이 없으며 체크시 등록일기준으로 당월분만 검색되며" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "오늘이 10일이전 일경우는 전" & _
            "월부터 검색합니다."
        Me.CB_MONTH.UseVisualStyleBackColor = True
        '
        'SEARCH_Customer
        '
        Me.SEARCH_Customer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SEARCH_Customer.BackColor = System.Drawing.SystemColors.Window
        Me.SEARCH_Customer.FormattingEnabled = True
        Me.SEARCH_Customer.Location = New System.Drawing.Point(64, 28)
        Me.SEARCH_Customer.Name = "SEARCH_Customer"
        Me.SEARCH_Customer.Size = New System.Drawing.Size(271, 20)
        Me.SEARCH_Customer.TabIndex = 250
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(483, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(97, 12)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "검색할 내용 입력"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(359, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 12)
        Me.Label7.TabIndex = 247
        Me.Label7.Text = "검색항목 선택"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SEARCH_1_TEXT
        '
        Me.SEARCH_1_TEXT.AcceptsReturn = True
        Me.SEARCH_1_TEXT.BackColor = System.Drawing.SystemColors.Window
        Me.SEARCH_1_TEXT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SEARCH_1_TEXT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SEARCH_1_TEXT.Location = New System.Drawing.Point(478, 52)
        Me.SEARCH_1_TEXT.MaxLength = 0
        Me.SEARCH_1_TEXT.Name = "SEARCH_1_TEXT"
        Me.SEARCH_1_TEXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_1_TEXT.Size = New System.Drawing.Size(143, 21)
        Me.SEARCH_1_TEXT.TabIndex = 5
        Me.SEARCH_1_TEXT.Tag = ""
        '
        'SEARCH_1
        '
        Me.SEARCH_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SEARCH_1.FormattingEnabled = True
        Me.SEARCH_1.Items.AddRange(New Object() {"발주처출력", "장비번호", "장비용도", "장비위치", "설치장소", "작성자", "발주처담당", "비고", "참조"})
        Me.SEARCH_1.Location = New System.Drawing.Point(351, 52)
        Me.SEARCH_1.Name = "SEARCH_1"
        Me.SEARCH_1.Size = New System.Drawing.Size(121, 20)
        Me.SEARCH_1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.SEARCH_1, "검색할 항목을 선택합니다.")
        '
        'SEARCH_0_TEXT
        '
        Me.SEARCH_0_TEXT.AcceptsReturn = True
        Me.SEARCH_0_TEXT.BackColor = System.Drawing.SystemColors.Window
        Me.SEARCH_0_TEXT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SEARCH_0_TEXT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SEARCH_0_TEXT.Location = New System.Drawing.Point(478, 29)
        Me.SEARCH_0_TEXT.MaxLength = 0
        Me.SEARCH_0_TEXT.Name = "SEARCH_0_TEXT"
        Me.SEARCH_0_TEXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_0_TEXT.Size = New System.Drawing.Size(143, 21)
        Me.SEARCH_0_TEXT.TabIndex = 4
        Me.SEARCH_0_TEXT.Tag = ""
        '
        'SEARCH_0
        '
        Me.SEARCH_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SEARCH_0.FormattingEnabled = True
        Me.SEARCH_0.Items.AddRange(New Object() {"프로젝트번호", "발주처출력", "장비번호", "장비용도", "장비위치", "설치장소", "작성자", "발주처담당", "비고", "참조"})
        Me.SEARCH_0.Location = New System.Drawing.Point(351, 29)
        Me.SEARCH_0.Name = "SEARCH_0"
        Me.SEARCH_0.Size = New System.Drawing.Size(121, 20)
        Me.SEARCH_0.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.SEARCH_0, "검색할 항목을 선택합니다.")
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(732, 53)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(142, 23)
        Me.BT_SEARCH.TabIndex = 7
        Me.BT_SEARCH.Text = "검색"
        Me.ToolTip1.SetToolTip(Me.BT_SEARCH, "입력된 항목으로 검색하여 그리드에 표시합니다.")
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'CB_AND
        '
        Me.CB_AND.AutoSize = True
        Me.CB_AND.Checked = True
        Me.CB_AND.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_AND.Location = New System.Drawing.Point(636, 55)
        Me.CB_AND.Name = "CB_AND"
        Me.CB_AND.Size = New System.Drawing.Size(74, 16)
        Me.CB_AND.TabIndex = 6
        Me.CB_AND.Text = "And 검색"
        Me.ToolTip1.SetToolTip(Me.CB_AND, "입력된 항목을 AND로 검색합니다.")
        Me.CB_AND.UseVisualStyleBackColor = True
        '
        'SEARCH_PrjName
        '
        Me.SEARCH_PrjName.AcceptsReturn = True
        Me.SEARCH_PrjName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SEARCH_PrjName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SEARCH_PrjName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SEARCH_PrjName.Location = New System.Drawing.Point(64, 51)
        Me.SEARCH_PrjName.MaxLength = 40
        Me.SEARCH_PrjName.Name = "SEARCH_PrjName"
        Me.SEARCH_PrjName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_PrjName.Size = New System.Drawing.Size(271, 21)
        Me.SEARCH_PrjName.TabIndex = 1
        Me.SEARCH_PrjName.Tag = ""
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(15, 55)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(41, 12)
        Me._Label1_5.TabIndex = 179
        Me._Label1_5.Text = "현장명"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(15, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "발주처"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Customer)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_EQUIPMENT)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_CUSTOMER_CHANGE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_CLEAR)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_DWG)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Reference)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Remark)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel2.Controls.Add(Me.FAN_TYPE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Customer_DISP)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PrjNo)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label_PrjNo)
        Me.SplitContainer2.Panel2.Controls.Add(Me.USER_NAME)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Qty_StandBy)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PrjName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SiteName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Checked)
        Me.SplitContainer2.Panel2.Controls.Add(Me.UserName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Location_)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_15)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Approved)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Prepared)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_13)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_14)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Qty)
        Me.SplitContainer2.Panel2.Controls.Add(Me.EquipNo)
        Me.SplitContainer2.Panel2.Controls.Add(Me.EquipName)
        Me.SplitContainer2.Panel2.Controls.Add(Me._Label1_11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.C_DATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_UPDATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_DELETE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_PRJ_OPEN)
        Me.SplitContainer2.Size = New System.Drawing.Size(1281, 638)
        Me.SplitContainer2.SplitterDistance = 240
        Me.SplitContainer2.TabIndex = 0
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewEQUIP)
        Me.SplitContainer3.Size = New System.Drawing.Size(1281, 240)
        Me.SplitContainer3.SplitterDistance = 507
        Me.SplitContainer3.TabIndex = 1
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(507, 240)
        Me.DataGridView.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.DataGridView, "더블클릭하시면 선택하신 프로젝트를 오픈합니다.")
        '
        'DataGridViewEQUIP
        '
        Me.DataGridViewEQUIP.AllowUserToAddRows = False
        Me.DataGridViewEQUIP.AllowUserToDeleteRows = False
        Me.DataGridViewEQUIP.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEQUIP.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewEQUIP.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewEQUIP.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEQUIP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewEQUIP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEQUIP.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewEQUIP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewEQUIP.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewEQUIP.Name = "DataGridViewEQUIP"
        Me.DataGridViewEQUIP.ReadOnly = True
        Me.DataGridViewEQUIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEQUIP.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewEQUIP.RowHeadersVisible = False
        Me.DataGridViewEQUIP.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewEQUIP.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewEQUIP.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewEQUIP.RowTemplate.Height = 23
        Me.DataGridViewEQUIP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewEQUIP.Size = New System.Drawing.Size(770, 240)
        Me.DataGridViewEQUIP.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.DataGridViewEQUIP, "더블클릭하시면 선택하신 프로젝트를 오픈합니다.")
        '
        'Customer
        '
        Me.Customer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Customer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Customer.FormattingEnabled = True
        Me.Customer.Location = New System.Drawing.Point(91, 41)
        Me.Customer.Name = "Customer"
        Me.Customer.Size = New System.Drawing.Size(306, 20)
        Me.Customer.TabIndex = 259
        '
        'BT_EQUIPMENT
        '
        Me.BT_EQUIPMENT.Location = New System.Drawing.Point(939, 13)
        Me.BT_EQUIPMENT.Name = "BT_EQUIPMENT"
        Me.BT_EQUIPMENT.Size = New System.Drawing.Size(142, 23)
        Me.BT_EQUIPMENT.TabIndex = 258
        Me.BT_EQUIPMENT.Text = "장비일람표출력"
        Me.ToolTip1.SetToolTip(Me.BT_EQUIPMENT, "현재선택한 프로젝트를 오픈하여 메인화면으로 이동합니다.")
        Me.BT_EQUIPMENT.UseVisualStyleBackColor = True
        '
        'BT_CUSTOMER_CHANGE
        '
        Me.BT_CUSTOMER_CHANGE.Location = New System.Drawing.Point(255, 11)
        Me.BT_CUSTOMER_CHANGE.Name = "BT_CUSTOMER_CHANGE"
        Me.BT_CUSTOMER_CHANGE.Size = New System.Drawing.Size(142, 23)
        Me.BT_CUSTOMER_CHANGE.TabIndex = 257
        Me.BT_CUSTOMER_CHANGE.Text = "발주처명 변경"
        Me.ToolTip1.SetToolTip(Me.BT_CUSTOMER_CHANGE, "발주처를 수정하는 화면으로 이동합니다.")
        Me.BT_CUSTOMER_CHANGE.UseVisualStyleBackColor = True
        '
        'BT_CLEAR
        '
        Me.BT_CLEAR.Location = New System.Drawing.Point(11, 359)
        Me.BT_CLEAR.Name = "BT_CLEAR"
        Me.BT_CLEAR.Size = New System.Drawing.Size(142, 23)
        Me.BT_CLEAR.TabIndex = 256
        Me.BT_CLEAR.Text = "화면정리"
        Me.ToolTip1.SetToolTip(Me.BT_CLEAR, "화면에 입력된 내용을 빈상태로 만듭니다.")
        Me.BT_CLEAR.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(141, 285)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(21, 12)
        Me.Label17.TabIndex = 255
        Me.Label17.Text = "EA"
        '
        'Panel_DWG
        '
        Me.Panel_DWG.Controls.Add(Me.Label21)
        Me.Panel_DWG.Controls.Add(Me.BTN_DATA_LODING)
        Me.Panel_DWG.Controls.Add(Me.Label20)
        Me.Panel_DWG.Controls.Add(Me.Label18)
        Me.Panel_DWG.Controls.Add(Me.Label16)
        Me.Panel_DWG.Controls.Add(Me.BT_DWG_DOWN)
        Me.Panel_DWG.Controls.Add(Me.MSG_LABEL)
        Me.Panel_DWG.Controls.Add(Me.BT_ALL_DWG)
        Me.Panel_DWG.Controls.Add(Me.BT_SELECT_DWG)
        Me.Panel_DWG.Location = New System.Drawing.Point(755, 121)
        Me.Panel_DWG.Name = "Panel_DWG"
        Me.Panel_DWG.Size = New System.Drawing.Size(401, 262)
        Me.Panel_DWG.TabIndex = 254
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(212, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(185, 36)
        Me.Label21.TabIndex = 260
        Me.Label21.Text = "이전버전의 프로그램에 저장된" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "프로젝트를 가져와서 저장합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장후에 재검색이 필요합니다."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label21, "이전버전의 프로그램에 저장된" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "프로젝트를 가져와서 저장합니다.")
        '
        'BTN_DATA_LODING
        '
        Me.BTN_DATA_LODING.Location = New System.Drawing.Point(214, 24)
        Me.BTN_DATA_LODING.Name = "BTN_DATA_LODING"
        Me.BTN_DATA_LODING.Size = New System.Drawing.Size(142, 23)
        Me.BTN_DATA_LODING.TabIndex = 259
        Me.BTN_DATA_LODING.Text = "기존프로젝트 등록" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.BTN_DATA_LODING, "이전버전의 프로그램에 저장된" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "프로젝트를 가져와서 저장합니다.")
        Me.BTN_DATA_LODING.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(20, 193)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(205, 24)
        Me.Label20.TabIndex = 257
        Me.Label20.Text = "등록된 전체의 도면 작성 기능입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성후 자동으로 다운로드 됩니다."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(17, 125)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(329, 24)
        Me.Label18.TabIndex = 256
        Me.Label18.Text = "마우스로 클릭하여 필요한 장비만 도면 작성 할 수 있습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성후 자동으로 다운로드 됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(17, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(189, 24)
        Me.Label16.TabIndex = 255
        Me.Label16.Text = "작성 보관된 도면 다운받기입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전체 또는 부분 선택 가능합니다."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_DWG_DOWN
        '
        Me.BT_DWG_DOWN.Location = New System.Drawing.Point(19, 24)
        Me.BT_DWG_DOWN.Name = "BT_DWG_DOWN"
        Me.BT_DWG_DOWN.Size = New System.Drawing.Size(142, 23)
        Me.BT_DWG_DOWN.TabIndex = 254
        Me.BT_DWG_DOWN.Text = "도면다운받기"
        Me.ToolTip1.SetToolTip(Me.BT_DWG_DOWN, "작성 보관된 도면 다운받기입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "전체 또는 부분 선택 가능합니다.")
        Me.BT_DWG_DOWN.UseVisualStyleBackColor = True
        '
        'MSG_LABEL
        '
        Me.MSG_LABEL.AutoSize = True
        Me.MSG_LABEL.BackColor = System.Drawing.Color.Transparent
        Me.MSG_LABEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.MSG_LABEL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MSG_LABEL.ForeColor = System.Drawing.Color.Blue
        Me.MSG_LABEL.Location = New System.Drawing.Point(17, 225)
        Me.MSG_LABEL.Name = "MSG_LABEL"
        Me.MSG_LABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MSG_LABEL.Size = New System.Drawing.Size(77, 12)
        Me.MSG_LABEL.TabIndex = 253
        Me.MSG_LABEL.Text = "도면작성상태"
        Me.MSG_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_ALL_DWG
        '
        Me.BT_ALL_DWG.Location = New System.Drawing.Point(19, 163)
        Me.BT_ALL_DWG.Name = "BT_ALL_DWG"
        Me.BT_ALL_DWG.Size = New System.Drawing.Size(194, 23)
        Me.BT_ALL_DWG.TabIndex = 252
        Me.BT_ALL_DWG.Text = "전체도면작성요청"
        Me.ToolTip1.SetToolTip(Me.BT_ALL_DWG, "등록된 전체의 도면 작성 기능입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성후 자동으로 다운로드 됩니다.")
        Me.BT_ALL_DWG.UseVisualStyleBackColor = True
        '
        'BT_SELECT_DWG
        '
        Me.BT_SELECT_DWG.Location = New System.Drawing.Point(19, 97)
        Me.BT_SELECT_DWG.Name = "BT_SELECT_DWG"
        Me.BT_SELECT_DWG.Size = New System.Drawing.Size(194, 23)
        Me.BT_SELECT_DWG.TabIndex = 251
        Me.BT_SELECT_DWG.Text = "도면작성요청(선택한 프로젝트)"
        Me.ToolTip1.SetToolTip(Me.BT_SELECT_DWG, "마우스로 클릭하여 필요한 장비만 도면 작성 할 수 있습니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "작성후 자동으로 다운로드 됩니다.")
        Me.BT_SELECT_DWG.UseVisualStyleBackColor = True
        '
        'Reference
        '
        Me.Reference.AcceptsReturn = True
        Me.Reference.BackColor = System.Drawing.SystemColors.Window
        Me.Reference.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reference.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reference.Location = New System.Drawing.Point(411, 220)
        Me.Reference.MaxLength = 0
        Me.Reference.Multiline = True
        Me.Reference.Name = "Reference"
        Me.Reference.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reference.Size = New System.Drawing.Size(336, 153)
        Me.Reference.TabIndex = 253
        Me.Reference.Tag = ""
        Me.Reference.Text = "참조"
        Me.ToolTip1.SetToolTip(Me.Reference, "본 란은 프로젝트에 관한 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "영업 및 설계용 문서에 표시되지 않는 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "현장및 아이템에대한" & _
                " 특이사항으로 입력하는 란으로 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력문서와는 무관하며 출력되지 않습니다.")
        '
        'Remark
        '
        Me.Remark.AcceptsReturn = True
        Me.Remark.BackColor = System.Drawing.SystemColors.Window
        Me.Remark.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Remark.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Remark.Location = New System.Drawing.Point(413, 33)
        Me.Remark.MaxLength = 0
        Me.Remark.Multiline = True
        Me.Remark.Name = "Remark"
        Me.Remark.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Remark.Size = New System.Drawing.Size(336, 151)
        Me.Remark.TabIndex = 252
        Me.Remark.Tag = ""
        Me.Remark.Text = "특기사항"
        Me.ToolTip1.SetToolTip(Me.Remark, "본 특기사항은 제작에 관한 특기사항을 입력하세요.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(9, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 251
        Me.Label14.Text = "장비용도"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FAN_TYPE
        '
        Me.FAN_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE.FormattingEnabled = True
        Me.FAN_TYPE.Items.AddRange(New Object() {"Supply", "Return", "Exhaust"})
        Me.FAN_TYPE.Location = New System.Drawing.Point(91, 256)
        Me.FAN_TYPE.Name = "FAN_TYPE"
        Me.FAN_TYPE.Size = New System.Drawing.Size(121, 20)
        Me.FAN_TYPE.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(411, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 249
        Me.Label11.Text = "참조"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(411, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 248
        Me.Label12.Text = "특기사항"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(141, 308)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(21, 12)
        Me.Label8.TabIndex = 245
        Me.Label8.Text = "EA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 244
        Me.Label2.Text = "원청사"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Customer_DISP
        '
        Me.Customer_DISP.AcceptsReturn = True
        Me.Customer_DISP.BackColor = System.Drawing.SystemColors.Window
        Me.Customer_DISP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Customer_DISP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Customer_DISP.Location = New System.Drawing.Point(91, 67)
        Me.Customer_DISP.MaxLength = 0
        Me.Customer_DISP.Name = "Customer_DISP"
        Me.Customer_DISP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Customer_DISP.Size = New System.Drawing.Size(306, 21)
        Me.Customer_DISP.TabIndex = 2
        Me.Customer_DISP.Tag = ""
        '
        'PrjNo
        '
        Me.PrjNo.AcceptsReturn = True
        Me.PrjNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrjNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrjNo.Enabled = False
        Me.PrjNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrjNo.Location = New System.Drawing.Point(91, 13)
        Me.PrjNo.MaxLength = 0
        Me.PrjNo.Name = "PrjNo"
        Me.PrjNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrjNo.Size = New System.Drawing.Size(143, 21)
        Me.PrjNo.TabIndex = 0
        Me.PrjNo.Tag = ""
        '
        'Label_PrjNo
        '
        Me.Label_PrjNo.AutoSize = True
        Me.Label_PrjNo.BackColor = System.Drawing.Color.Transparent
        Me.Label_PrjNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_PrjNo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label_PrjNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_PrjNo.Location = New System.Drawing.Point(9, 17)
        Me.Label_PrjNo.Name = "Label_PrjNo"
        Me.Label_PrjNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_PrjNo.Size = New System.Drawing.Size(77, 12)
        Me.Label_PrjNo.TabIndex = 242
        Me.Label_PrjNo.Text = "프로젝트번호"
        Me.Label_PrjNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'USER_NAME
        '
        Me.USER_NAME.AcceptsReturn = True
        Me.USER_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.USER_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.USER_NAME.Enabled = False
        Me.USER_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.USER_NAME.Location = New System.Drawing.Point(275, 364)
        Me.USER_NAME.MaxLength = 0
        Me.USER_NAME.Name = "USER_NAME"
        Me.USER_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.USER_NAME.Size = New System.Drawing.Size(122, 21)
        Me.USER_NAME.TabIndex = 15
        Me.USER_NAME.Tag = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(224, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 240
        Me.Label10.Text = "등록자"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 308)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 10
        Me.Label9.Tag = ""
        Me.Label9.Text = "예비수량"
        '
        'Qty_StandBy
        '
        Me.Qty_StandBy.AcceptsReturn = True
        Me.Qty_StandBy.BackColor = System.Drawing.SystemColors.Window
        Me.Qty_StandBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Qty_StandBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Qty_StandBy.Location = New System.Drawing.Point(91, 301)
        Me.Qty_StandBy.MaxLength = 0
        Me.Qty_StandBy.Name = "Qty_StandBy"
        Me.Qty_StandBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Qty_StandBy.Size = New System.Drawing.Size(32, 21)
        Me.Qty_StandBy.TabIndex = 11
        Me.Qty_StandBy.Tag = ""
        Me.Qty_StandBy.Text = "1"
        Me.Qty_StandBy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(9, 44)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 235
        Me.Label30.Text = "발주처"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrjName
        '
        Me.PrjName.AcceptsReturn = True
        Me.PrjName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrjName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrjName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrjName.Location = New System.Drawing.Point(91, 94)
        Me.PrjName.MaxLength = 0
        Me.PrjName.Multiline = True
        Me.PrjName.Name = "PrjName"
        Me.PrjName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrjName.Size = New System.Drawing.Size(306, 47)
        Me.PrjName.TabIndex = 3
        Me.PrjName.Tag = ""
        '
        'SiteName
        '
        Me.SiteName.AcceptsReturn = True
        Me.SiteName.BackColor = System.Drawing.SystemColors.Window
        Me.SiteName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SiteName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SiteName.Location = New System.Drawing.Point(91, 229)
        Me.SiteName.MaxLength = 0
        Me.SiteName.Name = "SiteName"
        Me.SiteName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SiteName.Size = New System.Drawing.Size(306, 21)
        Me.SiteName.TabIndex = 7
        Me.SiteName.Tag = ""
        Me.ToolTip1.SetToolTip(Me.SiteName, "국가,도시를 기입하세요.")
        '
        'Checked
        '
        Me.Checked.AcceptsReturn = True
        Me.Checked.BackColor = System.Drawing.SystemColors.Window
        Me.Checked.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Checked.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Checked.Location = New System.Drawing.Point(275, 283)
        Me.Checked.MaxLength = 0
        Me.Checked.Name = "Checked"
        Me.Checked.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Checked.Size = New System.Drawing.Size(122, 21)
        Me.Checked.TabIndex = 12
        Me.Checked.Tag = ""
        '
        'UserName
        '
        Me.UserName.AcceptsReturn = True
        Me.UserName.BackColor = System.Drawing.SystemColors.Window
        Me.UserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserName.Location = New System.Drawing.Point(275, 337)
        Me.UserName.MaxLength = 0
        Me.UserName.Name = "UserName"
        Me.UserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName.Size = New System.Drawing.Size(122, 21)
        Me.UserName.TabIndex = 14
        Me.UserName.Tag = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 206)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 226
        Me.Label1.Text = "장비위치"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(9, 333)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(41, 12)
        Me._Label1_10.TabIndex = 228
        Me._Label1_10.Text = "등록일"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Location_
        '
        Me.Location_.AcceptsReturn = True
        Me.Location_.BackColor = System.Drawing.SystemColors.Window
        Me.Location_.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Location_.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Location_.Location = New System.Drawing.Point(91, 202)
        Me.Location_.MaxLength = 0
        Me.Location_.Name = "Location_"
        Me.Location_.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Location_.Size = New System.Drawing.Size(306, 21)
        Me.Location_.TabIndex = 6
        Me.Location_.Tag = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 227
        Me.Label4.Text = "현장위치"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(9, 152)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 234
        Me.Label19.Text = "장비번호"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(200, 341)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(65, 12)
        Me._Label1_7.TabIndex = 225
        Me._Label1_7.Text = "발주처담당"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 233
        Me.Label5.Text = "장비용도"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_15
        '
        Me._Label1_15.AutoSize = True
        Me._Label1_15.BackColor = System.Drawing.Color.Transparent
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(224, 314)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(41, 12)
        Me._Label1_15.TabIndex = 232
        Me._Label1_15.Text = "승인자"
        Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Approved
        '
        Me.Approved.AcceptsReturn = True
        Me.Approved.BackColor = System.Drawing.SystemColors.Window
        Me.Approved.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Approved.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Approved.Location = New System.Drawing.Point(275, 310)
        Me.Approved.MaxLength = 0
        Me.Approved.Name = "Approved"
        Me.Approved.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Approved.Size = New System.Drawing.Size(122, 21)
        Me.Approved.TabIndex = 13
        Me.Approved.Tag = ""
        '
        'Prepared
        '
        Me.Prepared.AcceptsReturn = True
        Me.Prepared.BackColor = System.Drawing.SystemColors.Window
        Me.Prepared.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Prepared.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Prepared.Location = New System.Drawing.Point(275, 256)
        Me.Prepared.MaxLength = 0
        Me.Prepared.Name = "Prepared"
        Me.Prepared.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Prepared.Size = New System.Drawing.Size(122, 21)
        Me.Prepared.TabIndex = 11
        Me.Prepared.Tag = ""
        '
        '_Label1_13
        '
        Me._Label1_13.AutoSize = True
        Me._Label1_13.BackColor = System.Drawing.Color.Transparent
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(224, 260)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(41, 12)
        Me._Label1_13.TabIndex = 230
        Me._Label1_13.Text = "작성자"
        Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_14
        '
        Me._Label1_14.AutoSize = True
        Me._Label1_14.BackColor = System.Drawing.Color.Transparent
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(224, 287)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(41, 12)
        Me._Label1_14.TabIndex = 231
        Me._Label1_14.Text = "검토자"
        Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 223
        Me.Label6.Text = "현장명"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty
        '
        Me.Qty.AcceptsReturn = True
        Me.Qty.BackColor = System.Drawing.SystemColors.Window
        Me.Qty.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Qty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Qty.Location = New System.Drawing.Point(91, 279)
        Me.Qty.MaxLength = 3
        Me.Qty.Name = "Qty"
        Me.Qty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Qty.Size = New System.Drawing.Size(32, 21)
        Me.Qty.TabIndex = 9
        Me.Qty.Tag = ""
        Me.Qty.Text = "1"
        Me.Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EquipNo
        '
        Me.EquipNo.AcceptsReturn = True
        Me.EquipNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EquipNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EquipNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EquipNo.Location = New System.Drawing.Point(91, 148)
        Me.EquipNo.MaxLength = 0
        Me.EquipNo.Name = "EquipNo"
        Me.EquipNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EquipNo.Size = New System.Drawing.Size(306, 21)
        Me.EquipNo.TabIndex = 4
        Me.EquipNo.Tag = ""
        '
        'EquipName
        '
        Me.EquipName.AcceptsReturn = True
        Me.EquipName.BackColor = System.Drawing.Color.White
        Me.EquipName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EquipName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EquipName.Location = New System.Drawing.Point(91, 175)
        Me.EquipName.MaxLength = 0
        Me.EquipName.Name = "EquipName"
        Me.EquipName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EquipName.Size = New System.Drawing.Size(306, 21)
        Me.EquipName.TabIndex = 5
        Me.EquipName.Tag = ""
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(9, 286)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(53, 12)
        Me._Label1_11.TabIndex = 229
        Me._Label1_11.Text = "운전수량"
        Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'C_DATE
        '
        Me.C_DATE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.C_DATE.Location = New System.Drawing.Point(91, 328)
        Me.C_DATE.Name = "C_DATE"
        Me.C_DATE.Size = New System.Drawing.Size(86, 21)
        Me.C_DATE.TabIndex = 10
        Me.C_DATE.Tag = ""
        '
        'BT_PRJ_UPDATE
        '
        Me.BT_PRJ_UPDATE.Location = New System.Drawing.Point(760, 51)
        Me.BT_PRJ_UPDATE.Name = "BT_PRJ_UPDATE"
        Me.BT_PRJ_UPDATE.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_UPDATE.TabIndex = 209
        Me.BT_PRJ_UPDATE.Text = "프로젝트수정"
        Me.ToolTip1.SetToolTip(Me.BT_PRJ_UPDATE, "현재선택한 프로젝트를 수정합니다.")
        Me.BT_PRJ_UPDATE.UseVisualStyleBackColor = True
        '
        'BT_PRJ_DELETE
        '
        Me.BT_PRJ_DELETE.Location = New System.Drawing.Point(760, 89)
        Me.BT_PRJ_DELETE.Name = "BT_PRJ_DELETE"
        Me.BT_PRJ_DELETE.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_DELETE.TabIndex = 208
        Me.BT_PRJ_DELETE.Text = "프로젝트삭제"
        Me.ToolTip1.SetToolTip(Me.BT_PRJ_DELETE, "현재선택한 프로젝트를 삭제합니다.")
        Me.BT_PRJ_DELETE.UseVisualStyleBackColor = True
        '
        'BT_PRJ_OPEN
        '
        Me.BT_PRJ_OPEN.Location = New System.Drawing.Point(760, 13)
        Me.BT_PRJ_OPEN.Name = "BT_PRJ_OPEN"
        Me.BT_PRJ_OPEN.Size = New System.Drawing.Size(142, 23)
        Me.BT_PRJ_OPEN.TabIndex = 207
        Me.BT_PRJ_OPEN.Text = "프로젝트열기"
        Me.ToolTip1.SetToolTip(Me.BT_PRJ_OPEN, "현재선택한 프로젝트를 오픈하여 메인화면으로 이동합니다.")
        Me.BT_PRJ_OPEN.UseVisualStyleBackColor = True
        '
        'DWG_Timer
        '
        Me.DWG_Timer.Interval = 1000
        '
        'frm_MainProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1281, 720)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MainProject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "송풍기 설계 프로젝트관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewEQUIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_DWG.ResumeLayout(False)
        Me.Panel_DWG.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
