Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DE_주간업무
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.SEARCH_DATE = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me.GIJUN_DATE = New System.Windows.Forms.DateTimePicker()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView_DWG = New System.Windows.Forms.DataGridView()
        Me.DataGridView_DWG_SUM = New System.Windows.Forms.DataGridView()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.DELVELOPE_LIST = New System.Windows.Forms.DataGridView()
        Me.DELVELOPE_LIST_SUM = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.DataGridView_DWG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_DWG_SUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.DELVELOPE_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DELVELOPE_LIST_SUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(203, 21)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(112, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer1.Size = New System.Drawing.Size(1274, 665)
        Me.SplitContainer1.SplitterDistance = 385
        Me.SplitContainer1.TabIndex = 1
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1274, 385)
        Me.SplitContainer2.SplitterDistance = 53
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BT_EXCELL)
        Me.GroupBox1.Controls.Add(Me.SEARCH_DATE)
        Me.GroupBox1.Controls.Add(Me._Label1_10)
        Me.GroupBox1.Controls.Add(Me.GIJUN_DATE)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1274, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "주건업무검색"
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(1150, 16)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(112, 23)
        Me.BT_EXCELL.TabIndex = 132
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'SEARCH_DATE
        '
        Me.SEARCH_DATE.AutoSize = True
        Me.SEARCH_DATE.BackColor = System.Drawing.Color.Transparent
        Me.SEARCH_DATE.Cursor = System.Windows.Forms.Cursors.Default
        Me.SEARCH_DATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SEARCH_DATE.Location = New System.Drawing.Point(336, 27)
        Me.SEARCH_DATE.Name = "SEARCH_DATE"
        Me.SEARCH_DATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SEARCH_DATE.Size = New System.Drawing.Size(65, 12)
        Me.SEARCH_DATE.TabIndex = 131
        Me.SEARCH_DATE.Text = "전주시작일"
        Me.SEARCH_DATE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(16, 27)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(65, 12)
        Me._Label1_10.TabIndex = 127
        Me._Label1_10.Text = "전주시작일"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GIJUN_DATE
        '
        Me.GIJUN_DATE.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.GIJUN_DATE.Location = New System.Drawing.Point(99, 23)
        Me.GIJUN_DATE.Name = "GIJUN_DATE"
        Me.GIJUN_DATE.Size = New System.Drawing.Size(86, 21)
        Me.GIJUN_DATE.TabIndex = 126
        Me.GIJUN_DATE.Tag = "[Date]"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.DataGridView_DWG)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.DataGridView_DWG_SUM)
        Me.SplitContainer4.Size = New System.Drawing.Size(1274, 328)
        Me.SplitContainer4.SplitterDistance = 1007
        Me.SplitContainer4.TabIndex = 83
        '
        'DataGridView_DWG
        '
        Me.DataGridView_DWG.AllowUserToAddRows = False
        Me.DataGridView_DWG.AllowUserToDeleteRows = False
        Me.DataGridView_DWG.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_DWG.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_DWG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_DWG.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_DWG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_DWG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_DWG.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_DWG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_DWG.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_DWG.Name = "DataGridView_DWG"
        Me.DataGridView_DWG.ReadOnly = True
        Me.DataGridView_DWG.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_DWG.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView_DWG.RowHeadersVisible = False
        Me.DataGridView_DWG.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_DWG.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView_DWG.RowTemplate.Height = 23
        Me.DataGridView_DWG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_DWG.Size = New System.Drawing.Size(1007, 328)
        Me.DataGridView_DWG.TabIndex = 81
        '
        'DataGridView_DWG_SUM
        '
        Me.DataGridView_DWG_SUM.AllowUserToAddRows = False
        Me.DataGridView_DWG_SUM.AllowUserToDeleteRows = False
        Me.DataGridView_DWG_SUM.AllowUserToOrderColumns = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_DWG_SUM.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView_DWG_SUM.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_DWG_SUM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_DWG_SUM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView_DWG_SUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_DWG_SUM.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView_DWG_SUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_DWG_SUM.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_DWG_SUM.Name = "DataGridView_DWG_SUM"
        Me.DataGridView_DWG_SUM.ReadOnly = True
        Me.DataGridView_DWG_SUM.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_DWG_SUM.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView_DWG_SUM.RowHeadersVisible = False
        Me.DataGridView_DWG_SUM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_DWG_SUM.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_DWG_SUM.RowTemplate.Height = 23
        Me.DataGridView_DWG_SUM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_DWG_SUM.Size = New System.Drawing.Size(263, 328)
        Me.DataGridView_DWG_SUM.TabIndex = 82
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.DELVELOPE_LIST)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.DELVELOPE_LIST_SUM)
        Me.SplitContainer5.Size = New System.Drawing.Size(1274, 276)
        Me.SplitContainer5.SplitterDistance = 1007
        Me.SplitContainer5.TabIndex = 84
        '
        'DELVELOPE_LIST
        '
        Me.DELVELOPE_LIST.AllowUserToAddRows = False
        Me.DELVELOPE_LIST.AllowUserToDeleteRows = False
        Me.DELVELOPE_LIST.AllowUserToOrderColumns = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DELVELOPE_LIST.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DELVELOPE_LIST.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DELVELOPE_LIST.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DELVELOPE_LIST.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DELVELOPE_LIST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DELVELOPE_LIST.DefaultCellStyle = DataGridViewCellStyle17
        Me.DELVELOPE_LIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DELVELOPE_LIST.Location = New System.Drawing.Point(0, 0)
        Me.DELVELOPE_LIST.Name = "DELVELOPE_LIST"
        Me.DELVELOPE_LIST.ReadOnly = True
        Me.DELVELOPE_LIST.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DELVELOPE_LIST.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DELVELOPE_LIST.RowHeadersVisible = False
        Me.DELVELOPE_LIST.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DELVELOPE_LIST.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DELVELOPE_LIST.RowTemplate.Height = 23
        Me.DELVELOPE_LIST.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DELVELOPE_LIST.Size = New System.Drawing.Size(1007, 276)
        Me.DELVELOPE_LIST.TabIndex = 81
        '
        'DELVELOPE_LIST_SUM
        '
        Me.DELVELOPE_LIST_SUM.AllowUserToAddRows = False
        Me.DELVELOPE_LIST_SUM.AllowUserToDeleteRows = False
        Me.DELVELOPE_LIST_SUM.AllowUserToOrderColumns = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DELVELOPE_LIST_SUM.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DELVELOPE_LIST_SUM.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DELVELOPE_LIST_SUM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DELVELOPE_LIST_SUM.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DELVELOPE_LIST_SUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DELVELOPE_LIST_SUM.DefaultCellStyle = DataGridViewCellStyle18
        Me.DELVELOPE_LIST_SUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DELVELOPE_LIST_SUM.Location = New System.Drawing.Point(0, 0)
        Me.DELVELOPE_LIST_SUM.Name = "DELVELOPE_LIST_SUM"
        Me.DELVELOPE_LIST_SUM.ReadOnly = True
        Me.DELVELOPE_LIST_SUM.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DELVELOPE_LIST_SUM.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DELVELOPE_LIST_SUM.RowHeadersVisible = False
        Me.DELVELOPE_LIST_SUM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DELVELOPE_LIST_SUM.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DELVELOPE_LIST_SUM.RowTemplate.Height = 23
        Me.DELVELOPE_LIST_SUM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DELVELOPE_LIST_SUM.Size = New System.Drawing.Size(263, 276)
        Me.DELVELOPE_LIST_SUM.TabIndex = 82
        '
        'frm_DE_주간업무
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1274, 665)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_DE_주간업무"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "기술부 주간업무"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.DataGridView_DWG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_DWG_SUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.DELVELOPE_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DELVELOPE_LIST_SUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView_DWG As System.Windows.Forms.DataGridView
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents GIJUN_DATE As System.Windows.Forms.DateTimePicker
    Public WithEvents SEARCH_DATE As System.Windows.Forms.Label
    Friend WithEvents DataGridView_DWG_SUM As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents DELVELOPE_LIST As System.Windows.Forms.DataGridView
    Friend WithEvents DELVELOPE_LIST_SUM As System.Windows.Forms.DataGridView
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
End Class
End Namespace
