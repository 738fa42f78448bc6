Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DE_도면내용복사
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TB마력검색 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB정압검색 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB도면번호검색 = New System.Windows.Forms.TextBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bt검색_dest = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TB비고_검색 = New System.Windows.Forms.TextBox()
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TB작성종료일 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TB작성시작일 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TB모델검색 = New System.Windows.Forms.ComboBox()
        Me.TBPROJECT검색 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB규격검색 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB풍량검색 = New System.Windows.Forms.TextBox()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridViewOrg = New System.Windows.Forms.DataGridView()
        Me.DataGridViewDest = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cb_multi = New System.Windows.Forms.CheckBox()
        Me.BT_COPY_DWG = New System.Windows.Forms.Button()
        Me.CB_PROJECT = New System.Windows.Forms.CheckBox()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridViewOrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TB마력검색
        '
        Me.TB마력검색.Location = New System.Drawing.Point(728, 43)
        Me.TB마력검색.Name = "TB마력검색"
        Me.TB마력검색.Size = New System.Drawing.Size(89, 21)
        Me.TB마력검색.TabIndex = 16
        Me.TB마력검색.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(700, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "마력"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압검색
        '
        Me.TB정압검색.Location = New System.Drawing.Point(728, 11)
        Me.TB정압검색.Name = "TB정압검색"
        Me.TB정압검색.Size = New System.Drawing.Size(89, 21)
        Me.TB정압검색.TabIndex = 14
        Me.TB정압검색.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(687, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "정압"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면번호검색
        '
        Me.TB도면번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB도면번호검색.Location = New System.Drawing.Point(64, 43)
        Me.TB도면번호검색.Name = "TB도면번호검색"
        Me.TB도면번호검색.Size = New System.Drawing.Size(77, 21)
        Me.TB도면번호검색.TabIndex = 8
        Me.TB도면번호검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB도면번호검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(1120, 20)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(85, 42)
        Me.bt검색.TabIndex = 7
        Me.bt검색.TabStop = False
        Me.bt검색.Text = "좌측검색" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(원본)"
        Me.ToolTip1.SetToolTip(Me.bt검색, "아래 그리드의 좌측에 복사할 원본 그리드에 검색합니다.")
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "도면번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처_검색
        '
        Me.TB거래처_검색.FormattingEnabled = True
        Me.TB거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처_검색.Location = New System.Drawing.Point(64, 12)
        Me.TB거래처_검색.Name = "TB거래처_검색"
        Me.TB거래처_검색.Size = New System.Drawing.Size(183, 20)
        Me.TB거래처_검색.TabIndex = 1
        Me.TB거래처_검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB거래처_검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1604, 742)
        Me.SplitContainer2.SplitterDistance = 72
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_PROJECT)
        Me.GroupBox1.Controls.Add(Me.BT_COPY_DWG)
        Me.GroupBox1.Controls.Add(Me.cb_multi)
        Me.GroupBox1.Controls.Add(Me.bt검색_dest)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.TB비고_검색)
        Me.GroupBox1.Controls.Add(Me.TB_주문서번호)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.TB작성종료일)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.TB작성시작일)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.TB모델검색)
        Me.GroupBox1.Controls.Add(Me.TBPROJECT검색)
        Me.GroupBox1.Controls.Add(Me.TB도면번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TB거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TB규격검색)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TB풍량검색)
        Me.GroupBox1.Controls.Add(Me.TB마력검색)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB정압검색)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1604, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "도면검색"
        '
        'bt검색_dest
        '
        Me.bt검색_dest.Location = New System.Drawing.Point(1230, 20)
        Me.bt검색_dest.Name = "bt검색_dest"
        Me.bt검색_dest.Size = New System.Drawing.Size(85, 42)
        Me.bt검색_dest.TabIndex = 138
        Me.bt검색_dest.TabStop = False
        Me.bt검색_dest.Text = "우측검색" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(복사대상)"
        Me.ToolTip1.SetToolTip(Me.bt검색_dest, "아래 그리드의 우측에 복사대상 그리드에 검색합니다.")
        Me.bt검색_dest.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(493, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 19)
        Me.Label52.TabIndex = 137
        Me.Label52.Text = "특기사항"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB비고_검색
        '
        Me.TB비고_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고_검색.Location = New System.Drawing.Point(554, 11)
        Me.TB비고_검색.Name = "TB비고_검색"
        Me.TB비고_검색.Size = New System.Drawing.Size(131, 21)
        Me.TB비고_검색.TabIndex = 136
        '
        'TB_주문서번호
        '
        Me.TB_주문서번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_주문서번호.Location = New System.Drawing.Point(337, 43)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.TB_주문서번호.Size = New System.Drawing.Size(66, 21)
        Me.TB_주문서번호.TabIndex = 135
        Me.TB_주문서번호.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TB_주문서번호, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(274, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 134
        Me.Label43.Text = "주문서번호"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(1000, 13)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성종료일.TabIndex = 130
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(979, 17)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 12)
        Me.Label36.TabIndex = 132
        Me.Label36.Text = "~"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(909, 12)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(67, 21)
        Me.TB작성시작일.TabIndex = 129
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(847, 17)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 16)
        Me.Label37.TabIndex = 131
        Me.Label37.Text = "작성일자"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(908, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(195, 12)
        Me.Label38.TabIndex = 133
        Me.Label38.Text = "작성일자  예 : 100101 (두자리연도)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB모델검색
        '
        Me.TB모델검색.FormattingEnabled = True
        Me.TB모델검색.Location = New System.Drawing.Point(183, 43)
        Me.TB모델검색.Name = "TB모델검색"
        Me.TB모델검색.Size = New System.Drawing.Size(85, 20)
        Me.TB모델검색.TabIndex = 128
        '
        'TBPROJECT검색
        '
        Me.TBPROJECT검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TBPROJECT검색.Location = New System.Drawing.Point(343, 11)
        Me.TBPROJECT검색.Name = "TBPROJECT검색"
        Me.TBPROJECT검색.Size = New System.Drawing.Size(144, 21)
        Me.TBPROJECT검색.TabIndex = 126
        Me.TBPROJECT검색.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBPROJECT검색, "원하는 내용을 입력하시고 엔터를 치시면 검색됩니다.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "업체명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(148, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "모델"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB규격검색
        '
        Me.TB규격검색.Location = New System.Drawing.Point(445, 43)
        Me.TB규격검색.Name = "TB규격검색"
        Me.TB규격검색.Size = New System.Drawing.Size(79, 21)
        Me.TB규격검색.TabIndex = 122
        Me.TB규격검색.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(410, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "규격"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(559, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "풍량"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB풍량검색
        '
        Me.TB풍량검색.Location = New System.Drawing.Point(596, 43)
        Me.TB풍량검색.Name = "TB풍량검색"
        Me.TB풍량검색.Size = New System.Drawing.Size(79, 21)
        Me.TB풍량검색.TabIndex = 124
        Me.TB풍량검색.TabStop = False
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbAND검색.ForeColor = System.Drawing.Color.Red
        Me.cbAND검색.Location = New System.Drawing.Point(823, 45)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(79, 16)
        Me.cbAND검색.TabIndex = 125
        Me.cbAND검색.TabStop = False
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(261, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 19)
        Me.Label33.TabIndex = 127
        Me.Label33.Text = "프로젝트명"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridViewOrg)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridViewDest)
        Me.SplitContainer1.Size = New System.Drawing.Size(1604, 666)
        Me.SplitContainer1.SplitterDistance = 735
        Me.SplitContainer1.TabIndex = 1
        '
        'DataGridViewOrg
        '
        Me.DataGridViewOrg.AllowUserToAddRows = False
        Me.DataGridViewOrg.AllowUserToDeleteRows = False
        Me.DataGridViewOrg.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewOrg.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewOrg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewOrg.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOrg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewOrg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOrg.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewOrg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewOrg.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewOrg.MultiSelect = False
        Me.DataGridViewOrg.Name = "DataGridViewOrg"
        Me.DataGridViewOrg.ReadOnly = True
        Me.DataGridViewOrg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridViewOrg.RowHeadersVisible = False
        Me.DataGridViewOrg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewOrg.RowTemplate.Height = 23
        Me.DataGridViewOrg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewOrg.Size = New System.Drawing.Size(735, 666)
        Me.DataGridViewOrg.TabIndex = 0
        '
        'DataGridViewDest
        '
        Me.DataGridViewDest.AllowUserToAddRows = False
        Me.DataGridViewDest.AllowUserToDeleteRows = False
        Me.DataGridViewDest.AllowUserToOrderColumns = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewDest.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewDest.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewDest.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewDest.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewDest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDest.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewDest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewDest.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewDest.Name = "DataGridViewDest"
        Me.DataGridViewDest.ReadOnly = True
        Me.DataGridViewDest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridViewDest.RowHeadersVisible = False
        Me.DataGridViewDest.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewDest.RowTemplate.Height = 23
        Me.DataGridViewDest.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewDest.Size = New System.Drawing.Size(865, 666)
        Me.DataGridViewDest.TabIndex = 1
        '
        'cb_multi
        '
        Me.cb_multi.AutoSize = True
        Me.cb_multi.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cb_multi.ForeColor = System.Drawing.Color.Red
        Me.cb_multi.Location = New System.Drawing.Point(1331, 48)
        Me.cb_multi.Name = "cb_multi"
        Me.cb_multi.Size = New System.Drawing.Size(76, 16)
        Me.cb_multi.TabIndex = 139
        Me.cb_multi.TabStop = False
        Me.cb_multi.Tag = "1"
        Me.cb_multi.Text = "다중복사"
        Me.ToolTip1.SetToolTip(Me.cb_multi, "선택시 원본(좌측)의 다중복사가 가능합니다.")
        Me.cb_multi.UseVisualStyleBackColor = True
        '
        'BT_COPY_DWG
        '
        Me.BT_COPY_DWG.ForeColor = System.Drawing.Color.Red
        Me.BT_COPY_DWG.Location = New System.Drawing.Point(1465, 24)
        Me.BT_COPY_DWG.Name = "BT_COPY_DWG"
        Me.BT_COPY_DWG.Size = New System.Drawing.Size(85, 42)
        Me.BT_COPY_DWG.TabIndex = 140
        Me.BT_COPY_DWG.TabStop = False
        Me.BT_COPY_DWG.Text = "도면내용" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "복사실행"
        Me.ToolTip1.SetToolTip(Me.BT_COPY_DWG, "아래 그리드의 좌측에 복사할 원본 그리드에 검색합니다.")
        Me.BT_COPY_DWG.UseVisualStyleBackColor = True
        '
        'CB_PROJECT
        '
        Me.CB_PROJECT.AutoSize = True
        Me.CB_PROJECT.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB_PROJECT.ForeColor = System.Drawing.Color.Red
        Me.CB_PROJECT.Location = New System.Drawing.Point(1331, 26)
        Me.CB_PROJECT.Name = "CB_PROJECT"
        Me.CB_PROJECT.Size = New System.Drawing.Size(128, 16)
        Me.CB_PROJECT.TabIndex = 141
        Me.CB_PROJECT.TabStop = False
        Me.CB_PROJECT.Tag = "1"
        Me.CB_PROJECT.Text = "프로젝트정보포함"
        Me.ToolTip1.SetToolTip(Me.CB_PROJECT, "선택시 프로젝트정보를 포함합니다.")
        Me.CB_PROJECT.UseVisualStyleBackColor = True
        '
        'frm_DE_도면내용복사
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1604, 742)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_DE_도면내용복사"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면내용복사"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridViewOrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB마력검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB정압검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB도면번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewOrg As System.Windows.Forms.DataGridView
    Friend WithEvents TB규격검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB풍량검색 As System.Windows.Forms.TextBox
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TBPROJECT검색 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TB모델검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TB비고_검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색_dest As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewDest As System.Windows.Forms.DataGridView
    Friend WithEvents cb_multi As System.Windows.Forms.CheckBox
    Friend WithEvents BT_COPY_DWG As System.Windows.Forms.Button
    Friend WithEvents CB_PROJECT As System.Windows.Forms.CheckBox

End Class
End Namespace
