Namespace _ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QA_인증서관리대장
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.QA_LICENCE_T = New System.Windows.Forms.DataGridView()
        Me.BT_인증서열기 = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.TB_MMAQ = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BT_UPLOAD = New System.Windows.Forms.Button()
        Me.TB_LICENCE_RANGE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_UPLOAD = New System.Windows.Forms.CheckBox()
        Me.CB_PLAN_EXE = New System.Windows.Forms.CheckBox()
        Me.TB_COST = New System.Windows.Forms.TextBox()
        Me.TB_LICENCE_PLAN = New System.Windows.Forms.TextBox()
        Me.TB_LICENCE_END_DATE = New System.Windows.Forms.TextBox()
        Me.TB_LICENCE_DATE = New System.Windows.Forms.TextBox()
        Me.TB_LICENCE_NO = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_EFF = New System.Windows.Forms.TextBox()
        Me.TB_KW = New System.Windows.Forms.TextBox()
        Me.TB_CMM = New System.Windows.Forms.TextBox()
        Me.TB_SPEC = New System.Windows.Forms.TextBox()
        Me.CB_FANSIZE = New System.Windows.Forms.ComboBox()
        Me.CB_FanDName = New System.Windows.Forms.ComboBox()
        Me.CB_FANNAME = New System.Windows.Forms.ComboBox()
        Me.CB_LICENCE_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB_LICENCE_END_LABEL = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.QA_LICENCE_T, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.QA_LICENCE_T)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_인증서열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_MMAQ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPLOAD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_RANGE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_UPLOAD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_PLAN_EXE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_COST)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_PLAN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_END_DATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_DATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_EFF)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_KW)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_CMM)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_SPEC)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_FANSIZE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_FanDName)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_FANNAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_LICENCE_TYPE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_END_LABEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(996, 532)
        Me.SplitContainer1.SplitterDistance = 251
        Me.SplitContainer1.TabIndex = 0
        '
        'QA_LICENCE_T
        '
        Me.QA_LICENCE_T.AllowUserToAddRows = False
        Me.QA_LICENCE_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.QA_LICENCE_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.QA_LICENCE_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.QA_LICENCE_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.QA_LICENCE_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.QA_LICENCE_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.QA_LICENCE_T.DefaultCellStyle = DataGridViewCellStyle3
        Me.QA_LICENCE_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QA_LICENCE_T.Location = New System.Drawing.Point(0, 0)
        Me.QA_LICENCE_T.Name = "QA_LICENCE_T"
        Me.QA_LICENCE_T.ReadOnly = True
        Me.QA_LICENCE_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QA_LICENCE_T.RowHeadersVisible = False
        Me.QA_LICENCE_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.QA_LICENCE_T.RowTemplate.Height = 23
        Me.QA_LICENCE_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.QA_LICENCE_T.Size = New System.Drawing.Size(996, 251)
        Me.QA_LICENCE_T.TabIndex = 82
        '
        'BT_인증서열기
        '
        Me.BT_인증서열기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_인증서열기.Location = New System.Drawing.Point(782, 157)
        Me.BT_인증서열기.Name = "BT_인증서열기"
        Me.BT_인증서열기.Size = New System.Drawing.Size(140, 34)
        Me.BT_인증서열기.TabIndex = 159
        Me.BT_인증서열기.Text = "인증서열기"
        Me.BT_인증서열기.UseVisualStyleBackColor = False
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(668, 106)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 149
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'TB_MMAQ
        '
        Me.TB_MMAQ.Location = New System.Drawing.Point(112, 154)
        Me.TB_MMAQ.Name = "TB_MMAQ"
        Me.TB_MMAQ.Size = New System.Drawing.Size(202, 21)
        Me.TB_MMAQ.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 12)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "mmAq"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPLOAD
        '
        Me.BT_UPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPLOAD.Location = New System.Drawing.Point(626, 157)
        Me.BT_UPLOAD.Name = "BT_UPLOAD"
        Me.BT_UPLOAD.Size = New System.Drawing.Size(140, 34)
        Me.BT_UPLOAD.TabIndex = 146
        Me.BT_UPLOAD.Text = "인증서UPLOAD"
        Me.BT_UPLOAD.UseVisualStyleBackColor = False
        '
        'TB_LICENCE_RANGE
        '
        Me.TB_LICENCE_RANGE.Location = New System.Drawing.Point(112, 181)
        Me.TB_LICENCE_RANGE.Name = "TB_LICENCE_RANGE"
        Me.TB_LICENCE_RANGE.Size = New System.Drawing.Size(202, 21)
        Me.TB_LICENCE_RANGE.TabIndex = 145
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 12)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "LICENCE 범위"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB_UPLOAD
        '
        Me.CB_UPLOAD.AutoSize = True
        Me.CB_UPLOAD.Enabled = False
        Me.CB_UPLOAD.Location = New System.Drawing.Point(451, 157)
        Me.CB_UPLOAD.Name = "CB_UPLOAD"
        Me.CB_UPLOAD.Size = New System.Drawing.Size(140, 16)
        Me.CB_UPLOAD.TabIndex = 143
        Me.CB_UPLOAD.Text = "UPLOAD 완료시 체크"
        Me.CB_UPLOAD.UseVisualStyleBackColor = True
        '
        'CB_PLAN_EXE
        '
        Me.CB_PLAN_EXE.AutoSize = True
        Me.CB_PLAN_EXE.Location = New System.Drawing.Point(451, 108)
        Me.CB_PLAN_EXE.Name = "CB_PLAN_EXE"
        Me.CB_PLAN_EXE.Size = New System.Drawing.Size(116, 16)
        Me.CB_PLAN_EXE.TabIndex = 142
        Me.CB_PLAN_EXE.Text = "신청 완료시 체크"
        Me.CB_PLAN_EXE.UseVisualStyleBackColor = True
        '
        'TB_COST
        '
        Me.TB_COST.Location = New System.Drawing.Point(451, 130)
        Me.TB_COST.Name = "TB_COST"
        Me.TB_COST.Size = New System.Drawing.Size(202, 21)
        Me.TB_COST.TabIndex = 141
        '
        'TB_LICENCE_PLAN
        '
        Me.TB_LICENCE_PLAN.Location = New System.Drawing.Point(451, 82)
        Me.TB_LICENCE_PLAN.Name = "TB_LICENCE_PLAN"
        Me.TB_LICENCE_PLAN.Size = New System.Drawing.Size(202, 21)
        Me.TB_LICENCE_PLAN.TabIndex = 139
        '
        'TB_LICENCE_END_DATE
        '
        Me.TB_LICENCE_END_DATE.Location = New System.Drawing.Point(451, 57)
        Me.TB_LICENCE_END_DATE.Name = "TB_LICENCE_END_DATE"
        Me.TB_LICENCE_END_DATE.Size = New System.Drawing.Size(202, 21)
        Me.TB_LICENCE_END_DATE.TabIndex = 138
        '
        'TB_LICENCE_DATE
        '
        Me.TB_LICENCE_DATE.Location = New System.Drawing.Point(451, 33)
        Me.TB_LICENCE_DATE.Name = "TB_LICENCE_DATE"
        Me.TB_LICENCE_DATE.Size = New System.Drawing.Size(202, 21)
        Me.TB_LICENCE_DATE.TabIndex = 137
        '
        'TB_LICENCE_NO
        '
        Me.TB_LICENCE_NO.Location = New System.Drawing.Point(451, 9)
        Me.TB_LICENCE_NO.Name = "TB_LICENCE_NO"
        Me.TB_LICENCE_NO.Size = New System.Drawing.Size(202, 21)
        Me.TB_LICENCE_NO.TabIndex = 136
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(352, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 12)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "인증서 UPLOAD"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_EFF
        '
        Me.TB_EFF.Location = New System.Drawing.Point(112, 233)
        Me.TB_EFF.Name = "TB_EFF"
        Me.TB_EFF.Size = New System.Drawing.Size(202, 21)
        Me.TB_EFF.TabIndex = 134
        '
        'TB_KW
        '
        Me.TB_KW.Location = New System.Drawing.Point(112, 208)
        Me.TB_KW.Name = "TB_KW"
        Me.TB_KW.Size = New System.Drawing.Size(202, 21)
        Me.TB_KW.TabIndex = 133
        '
        'TB_CMM
        '
        Me.TB_CMM.Location = New System.Drawing.Point(112, 130)
        Me.TB_CMM.Name = "TB_CMM"
        Me.TB_CMM.Size = New System.Drawing.Size(202, 21)
        Me.TB_CMM.TabIndex = 132
        '
        'TB_SPEC
        '
        Me.TB_SPEC.Location = New System.Drawing.Point(112, 106)
        Me.TB_SPEC.Name = "TB_SPEC"
        Me.TB_SPEC.Size = New System.Drawing.Size(202, 21)
        Me.TB_SPEC.TabIndex = 131
        '
        'CB_FANSIZE
        '
        Me.CB_FANSIZE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_FANSIZE.FormattingEnabled = True
        Me.CB_FANSIZE.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.CB_FANSIZE.Location = New System.Drawing.Point(112, 82)
        Me.CB_FANSIZE.Name = "CB_FANSIZE"
        Me.CB_FANSIZE.Size = New System.Drawing.Size(202, 20)
        Me.CB_FANSIZE.TabIndex = 130
        '
        'CB_FanDName
        '
        Me.CB_FanDName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_FanDName.FormattingEnabled = True
        Me.CB_FanDName.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.CB_FanDName.Location = New System.Drawing.Point(112, 58)
        Me.CB_FanDName.Name = "CB_FanDName"
        Me.CB_FanDName.Size = New System.Drawing.Size(202, 20)
        Me.CB_FanDName.TabIndex = 129
        '
        'CB_FANNAME
        '
        Me.CB_FANNAME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_FANNAME.FormattingEnabled = True
        Me.CB_FANNAME.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.CB_FANNAME.Location = New System.Drawing.Point(112, 34)
        Me.CB_FANNAME.Name = "CB_FANNAME"
        Me.CB_FANNAME.Size = New System.Drawing.Size(202, 20)
        Me.CB_FANNAME.TabIndex = 128
        '
        'CB_LICENCE_TYPE
        '
        Me.CB_LICENCE_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_LICENCE_TYPE.FormattingEnabled = True
        Me.CB_LICENCE_TYPE.Items.AddRange(New Object() {"고효율", "KARSE"})
        Me.CB_LICENCE_TYPE.Location = New System.Drawing.Point(112, 10)
        Me.CB_LICENCE_TYPE.Name = "CB_LICENCE_TYPE"
        Me.CB_LICENCE_TYPE.Size = New System.Drawing.Size(202, 20)
        Me.CB_LICENCE_TYPE.TabIndex = 127
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(335, 110)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 12)
        Me.Label18.TabIndex = 125
        Me.Label18.Text = "LICENCE 신청완료"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_LICENCE_END_LABEL
        '
        Me.TB_LICENCE_END_LABEL.AutoSize = True
        Me.TB_LICENCE_END_LABEL.Location = New System.Drawing.Point(347, 62)
        Me.TB_LICENCE_END_LABEL.Name = "TB_LICENCE_END_LABEL"
        Me.TB_LICENCE_END_LABEL.Size = New System.Drawing.Size(98, 12)
        Me.TB_LICENCE_END_LABEL.TabIndex = 124
        Me.TB_LICENCE_END_LABEL.Text = "LICENCE 만료일"
        Me.TB_LICENCE_END_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(416, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "비용"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(335, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 12)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "LICENCE 재신청일"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(14, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 12)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "EFF"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(14, 212)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 12)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "KW"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 12)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "CMM"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(351, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 12)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "LICENCE DATE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(365, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 12)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "LICENCE NO"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 12)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "SPEC"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "FAN SIZE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "흡입종류"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 12)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "FAN NAME"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "LICENCE TYPE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(668, 58)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 35
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(668, 8)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 34
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_QA_인증서관리대장
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 532)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_인증서관리대장"
        Me.Text = "인증서 관리대장"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.QA_LICENCE_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents QA_LICENCE_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_LICENCE_END_LABEL As System.Windows.Forms.Label
    Friend WithEvents CB_FanDName As System.Windows.Forms.ComboBox
    Friend WithEvents CB_FANNAME As System.Windows.Forms.ComboBox
    Friend WithEvents CB_LICENCE_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_EFF As System.Windows.Forms.TextBox
    Friend WithEvents TB_KW As System.Windows.Forms.TextBox
    Friend WithEvents TB_CMM As System.Windows.Forms.TextBox
    Friend WithEvents TB_SPEC As System.Windows.Forms.TextBox
    Friend WithEvents CB_FANSIZE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_COST As System.Windows.Forms.TextBox
    Friend WithEvents TB_LICENCE_PLAN As System.Windows.Forms.TextBox
    Friend WithEvents TB_LICENCE_END_DATE As System.Windows.Forms.TextBox
    Friend WithEvents TB_LICENCE_DATE As System.Windows.Forms.TextBox
    Friend WithEvents TB_LICENCE_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_PLAN_EXE As System.Windows.Forms.CheckBox
    Friend WithEvents CB_UPLOAD As System.Windows.Forms.CheckBox
    Friend WithEvents TB_LICENCE_RANGE As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BT_UPLOAD As System.Windows.Forms.Button
    Friend WithEvents TB_MMAQ As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_인증서열기 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
End Namespace
