Namespace ObnoNia
Partial Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows  Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label67.Location = New System.Drawing.Point(3, 8)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 178
        Me.Label67.Text = "부서명"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox31
        '
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox31.Location = New System.Drawing.Point(50, 107)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox31.TabIndex = 187
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(3, 58)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(41, 12)
        Me.Label68.TabIndex = 181
        Me.Label68.Text = "작성자"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(3, 108)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 12)
        Me.Label69.TabIndex = 186
        Me.Label69.Text = "승인자"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox32
        '
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox32.Location = New System.Drawing.Point(50, 55)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox32.TabIndex = 183
        '
        'ComboBox33
        '
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox33.Location = New System.Drawing.Point(50, 81)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox33.TabIndex = 185
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(3, 84)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(41, 12)
        Me.Label70.TabIndex = 184
        Me.Label70.Text = "검토자"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox27)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.ComboBox34)
        Me.GroupBox1.Controls.Add(Me.Label72)
        Me.GroupBox1.Controls.Add(Me.TextBox28)
        Me.GroupBox1.Controls.Add(Me.Label73)
        Me.GroupBox1.Controls.Add(Me.TextBox29)
        Me.GroupBox1.Controls.Add(Me.Label74)
        Me.GroupBox1.Controls.Add(Me.Label75)
        Me.GroupBox1.Controls.Add(Me.TextBox30)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.TextBox31)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.TextBox32)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(901, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "부적합보고서"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(823, 44)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(51, 21)
        Me.TextBox27.TabIndex = 154
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(769, 51)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 153
        Me.Label71.Text = "불량수"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox34
        '
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox34.Location = New System.Drawing.Point(554, 44)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(214, 20)
        Me.ComboBox34.TabIndex = 152
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(552, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(41, 12)
        Me.Label72.TabIndex = 151
        Me.Label72.Text = "고객명"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(823, 17)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(51, 21)
        Me.TextBox28.TabIndex = 150
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(769, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 149
        Me.Label73.Text = "수량"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(323, 43)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(214, 21)
        Me.TextBox29.TabIndex = 148
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(240, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(77, 12)
        Me.Label74.TabIndex = 147
        Me.Label74.Text = "제작지시번호"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(166, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(65, 12)
        Me.Label75.TabIndex = 146
        Me.Label75.Text = "예 : 130101"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(323, 16)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(214, 21)
        Me.TextBox30.TabIndex = 145
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(240, 19)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 12)
        Me.Label76.TabIndex = 144
        Me.Label76.Text = "품명"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox31
        '
        Me.TextBox31.Enabled = False
        Me.TextBox31.Location = New System.Drawing.Point(93, 16)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(67, 21)
        Me.TextBox31.TabIndex = 140
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(10, 19)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 12)
        Me.Label77.TabIndex = 139
        Me.Label77.Text = "부적합번호"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(93, 43)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(67, 21)
        Me.TextBox32.TabIndex = 138
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(10, 46)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(41, 12)
        Me.Label78.TabIndex = 137
        Me.Label78.Text = "발생일"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox33)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label79)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox34)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label80)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox35)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label81)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox36)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label82)
        Me.SplitContainer5.Panel1.Controls.Add(Me.ComboBox35)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label83)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox37)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label84)
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox38)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label85)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Button2)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(934, 685)
        Me.SplitContainer5.SplitterDistance = 54
        Me.SplitContainer5.TabIndex = 1
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(86, 8)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(67, 21)
        Me.TextBox33.TabIndex = 149
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(15, 11)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(65, 12)
        Me.Label79.TabIndex = 148
        Me.Label79.Text = "부적합번호"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(603, 30)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(202, 21)
        Me.TextBox34.TabIndex = 147
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(532, 36)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(65, 12)
        Me.Label80.TabIndex = 146
        Me.Label80.Text = "부적합내용"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(318, 31)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(202, 21)
        Me.TextBox35.TabIndex = 145
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(244, 36)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(53, 12)
        Me.Label81.TabIndex = 144
        Me.Label81.Text = "발생공정"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(86, 31)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(142, 21)
        Me.TextBox36.TabIndex = 143
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(15, 34)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(29, 12)
        Me.Label82.TabIndex = 142
        Me.Label82.Text = "품명"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox35
        '
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox35.Location = New System.Drawing.Point(603, 8)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(202, 20)
        Me.ComboBox35.TabIndex = 141
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(532, 10)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(41, 12)
        Me.Label83.TabIndex = 140
        Me.Label83.Text = "고객명"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(411, 7)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(67, 21)
        Me.TextBox37.TabIndex = 138
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(391, 11)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(14, 12)
        Me.Label84.TabIndex = 137
        Me.Label84.Text = "~"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(318, 7)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(67, 21)
        Me.TextBox38.TabIndex = 136
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(244, 11)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(63, 12)
        Me.Label85.TabIndex = 135
        Me.Label85.Text = "년월(1209)"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(823, 21)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 30)
        Me.Button2.TabIndex = 134
        Me.Button2.Text = "검색"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.DataGridView2)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.TabControl4)
        Me.SplitContainer6.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer6.Size = New System.Drawing.Size(934, 627)
        Me.SplitContainer6.SplitterDistance = 269
        Me.SplitContainer6.TabIndex = 85
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView2.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(934, 269)
        Me.DataGridView2.TabIndex = 84
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Controls.Add(Me.TabPage14)
        Me.TabControl4.Controls.Add(Me.TabPage15)
        Me.TabControl4.Location = New System.Drawing.Point(19, 92)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(899, 185)
        Me.TabControl4.TabIndex = 169
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label86)
        Me.TabPage12.Controls.Add(Me.TextBox39)
        Me.TabPage12.Controls.Add(Me.TextBox40)
        Me.TabPage12.Controls.Add(Me.ComboBox36)
        Me.TabPage12.Controls.Add(Me.Label87)
        Me.TabPage12.Controls.Add(Me.Label88)
        Me.TabPage12.Controls.Add(Me.ComboBox37)
        Me.TabPage12.Controls.Add(Me.Label89)
        Me.TabPage12.Controls.Add(Me.Label90)
        Me.TabPage12.Controls.Add(Me.ComboBox38)
        Me.TabPage12.Controls.Add(Me.ComboBox39)
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.Location = New System.Drawing.Point(4, 21)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(891, 160)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "부적합내용"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(129, 36)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(65, 12)
        Me.Label86.TabIndex = 162
        Me.Label86.Text = "예 : 130101"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox39
        '
        Me.TextBox39.Enabled = False
        Me.TextBox39.Location = New System.Drawing.Point(200, 6)
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(668, 122)
        Me.TextBox39.TabIndex = 140
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(59, 30)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(64, 21)
        Me.TextBox40.TabIndex = 161
        '
        'ComboBox36
        '
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox36.Location = New System.Drawing.Point(59, 6)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox36.TabIndex = 153
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(12, 36)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(41, 12)
        Me.Label87.TabIndex = 160
        Me.Label87.Text = "작성일"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(12, 9)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(41, 12)
        Me.Label88.TabIndex = 141
        Me.Label88.Text = "부서명"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox37
        '
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox37.Location = New System.Drawing.Point(59, 108)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox37.TabIndex = 159
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(12, 59)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(41, 12)
        Me.Label89.TabIndex = 154
        Me.Label89.Text = "작성자"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(12, 109)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(41, 12)
        Me.Label90.TabIndex = 158
        Me.Label90.Text = "승인자"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox38
        '
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox38.Location = New System.Drawing.Point(59, 56)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox38.TabIndex = 155
        '
        'ComboBox39
        '
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox39.Location = New System.Drawing.Point(59, 82)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox39.TabIndex = 157
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(12, 85)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(41, 12)
        Me.Label91.TabIndex = 156
        Me.Label91.Text = "검토자"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.RadioButton21)
        Me.TabPage13.Controls.Add(Me.RadioButton22)
        Me.TabPage13.Controls.Add(Me.RadioButton23)
        Me.TabPage13.Controls.Add(Me.RadioButton24)
        Me.TabPage13.Controls.Add(Me.Label92)
        Me.TabPage13.Controls.Add(Me.TextBox41)
        Me.TabPage13.Controls.Add(Me.TextBox42)
        Me.TabPage13.Controls.Add(Me.ComboBox40)
        Me.TabPage13.Controls.Add(Me.Label93)
        Me.TabPage13.Controls.Add(Me.Label94)
        Me.TabPage13.Controls.Add(Me.ComboBox41)
        Me.TabPage13.Controls.Add(Me.Label95)
        Me.TabPage13.Controls.Add(Me.Label96)
        Me.TabPage13.Controls.Add(Me.ComboBox42)
        Me.TabPage13.Controls.Add(Me.ComboBox43)
        Me.TabPage13.Controls.Add(Me.Label97)
        Me.TabPage13.Location = New System.Drawing.Point(4, 21)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(891, 160)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "⊙ 부적합 발생원인 및 조치 방안"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(229, 143)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 178
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "폐기"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(172, 143)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(51, 16)
        Me.RadioButton22.TabIndex = 177
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Text = " 특채"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(119, 143)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 176
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "수리"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(54, 143)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton24.TabIndex = 175
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "재작업"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(124, 36)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(65, 12)
        Me.Label92.TabIndex = 174
        Me.Label92.Text = "예 : 130101"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox41
        '
        Me.TextBox41.Enabled = False
        Me.TextBox41.Location = New System.Drawing.Point(195, 6)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(673, 122)
        Me.TextBox41.TabIndex = 163
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(54, 30)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(64, 21)
        Me.TextBox42.TabIndex = 173
        '
        'ComboBox40
        '
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox40.Location = New System.Drawing.Point(54, 6)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox40.TabIndex = 165
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(7, 36)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(41, 12)
        Me.Label93.TabIndex = 172
        Me.Label93.Text = "작성일"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(7, 9)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(41, 12)
        Me.Label94.TabIndex = 164
        Me.Label94.Text = "부서명"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox41
        '
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox41.Location = New System.Drawing.Point(54, 108)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox41.TabIndex = 171
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(7, 59)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(41, 12)
        Me.Label95.TabIndex = 166
        Me.Label95.Text = "작성자"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(7, 109)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 12)
        Me.Label96.TabIndex = 170
        Me.Label96.Text = "승인자"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox42
        '
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox42.Location = New System.Drawing.Point(54, 56)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox42.TabIndex = 167
        '
        'ComboBox43
        '
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox43.Location = New System.Drawing.Point(54, 82)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox43.TabIndex = 169
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(7, 85)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(41, 12)
        Me.Label97.TabIndex = 168
        Me.Label97.Text = "검토자"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.RadioButton25)
        Me.TabPage14.Controls.Add(Me.RadioButton26)
        Me.TabPage14.Controls.Add(Me.RadioButton27)
        Me.TabPage14.Controls.Add(Me.RadioButton28)
        Me.TabPage14.Controls.Add(Me.Label98)
        Me.TabPage14.Controls.Add(Me.TextBox43)
        Me.TabPage14.Controls.Add(Me.TextBox44)
        Me.TabPage14.Controls.Add(Me.ComboBox44)
        Me.TabPage14.Controls.Add(Me.Label99)
        Me.TabPage14.Controls.Add(Me.Label100)
        Me.TabPage14.Controls.Add(Me.ComboBox45)
        Me.TabPage14.Controls.Add(Me.Label101)
        Me.TabPage14.Controls.Add(Me.Label102)
        Me.TabPage14.Controls.Add(Me.ComboBox46)
        Me.TabPage14.Controls.Add(Me.ComboBox47)
        Me.TabPage14.Controls.Add(Me.Label103)
        Me.TabPage14.Location = New System.Drawing.Point(4, 21)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(891, 160)
        Me.TabPage14.TabIndex = 2
        Me.TabPage14.Text = "⊙ 부적합 조치 내용"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(229, 143)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 194
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "폐기"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(172, 143)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(51, 16)
        Me.RadioButton26.TabIndex = 193
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = " 특채"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(119, 143)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton27.TabIndex = 192
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "수리"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(54, 143)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton28.TabIndex = 191
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "재작업"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(124, 45)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 12)
        Me.Label98.TabIndex = 190
        Me.Label98.Text = "예 : 130101"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox43
        '
        Me.TextBox43.Enabled = False
        Me.TextBox43.Location = New System.Drawing.Point(195, 15)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(673, 122)
        Me.TextBox43.TabIndex = 176
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(54, 39)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(64, 21)
        Me.TextBox44.TabIndex = 189
        '
        'ComboBox44
        '
        Me.ComboBox44.FormattingEnabled = True
        Me.ComboBox44.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox44.Location = New System.Drawing.Point(54, 15)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox44.TabIndex = 180
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(7, 45)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 12)
        Me.Label99.TabIndex = 188
        Me.Label99.Text = "작성일"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(7, 18)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(41, 12)
        Me.Label100.TabIndex = 178
        Me.Label100.Text = "부서명"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox45
        '
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox45.Location = New System.Drawing.Point(54, 117)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox45.TabIndex = 187
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(7, 68)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(41, 12)
        Me.Label101.TabIndex = 181
        Me.Label101.Text = "작성자"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(7, 118)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(41, 12)
        Me.Label102.TabIndex = 186
        Me.Label102.Text = "승인자"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox46
        '
        Me.ComboBox46.FormattingEnabled = True
        Me.ComboBox46.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox46.Location = New System.Drawing.Point(54, 65)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox46.TabIndex = 183
        '
        'ComboBox47
        '
        Me.ComboBox47.FormattingEnabled = True
        Me.ComboBox47.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox47.Location = New System.Drawing.Point(54, 91)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox47.TabIndex = 185
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(7, 94)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(41, 12)
        Me.Label103.TabIndex = 184
        Me.Label103.Text = "검토자"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.RadioButton29)
        Me.TabPage15.Controls.Add(Me.RadioButton30)
        Me.TabPage15.Controls.Add(Me.Label104)
        Me.TabPage15.Controls.Add(Me.TextBox45)
        Me.TabPage15.Controls.Add(Me.TextBox46)
        Me.TabPage15.Controls.Add(Me.ComboBox48)
        Me.TabPage15.Controls.Add(Me.Label105)
        Me.TabPage15.Controls.Add(Me.Label106)
        Me.TabPage15.Controls.Add(Me.ComboBox49)
        Me.TabPage15.Controls.Add(Me.Label107)
        Me.TabPage15.Controls.Add(Me.Label108)
        Me.TabPage15.Controls.Add(Me.ComboBox50)
        Me.TabPage15.Controls.Add(Me.ComboBox51)
        Me.TabPage15.Controls.Add(Me.Label109)
        Me.TabPage15.Location = New System.Drawing.Point(4, 21)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(891, 160)
        Me.TabPage15.TabIndex = 3
        Me.TabPage15.Text = "⊙ 재검사"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(152, 133)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton29.TabIndex = 192
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "불합격"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(87, 133)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton30.TabIndex = 191
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "합격"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(120, 35)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(65, 12)
        Me.Label104.TabIndex = 190
        Me.Label104.Text = "예 : 130101"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox45
        '
        Me.TextBox45.Enabled = False
        Me.TextBox45.Location = New System.Drawing.Point(191, 5)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(677, 122)
        Me.TextBox45.TabIndex = 176
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(50, 29)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(64, 21)
        Me.TextBox46.TabIndex = 189
        '
        'ComboBox48
        '
        Me.ComboBox48.FormattingEnabled = True
        Me.ComboBox48.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox48.Location = New System.Drawing.Point(50, 5)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox48.TabIndex = 180
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(3, 35)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(41, 12)
        Me.Label105.TabIndex = 188
        Me.Label105.Text = "작성일"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(3, 8)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(41, 12)
        Me.Label106.TabIndex = 178
        Me.Label106.Text = "부서명"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox49
        '
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox49.Location = New System.Drawing.Point(50, 107)
    End Sub
End Class
End Namespace
