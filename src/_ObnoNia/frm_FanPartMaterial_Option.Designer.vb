Namespace _ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FanPartMaterial_Option
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_FanPartMaterial_Option))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BT_DELETE = New System.Windows.Forms.Button()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.BT_ADD = New System.Windows.Forms.Button()
        Me.cbo_Model = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OPTION_NAME = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OPTION_NO = New System.Windows.Forms.TextBox()
        Me.Material_IsolDelta2 = New System.Windows.Forms.ComboBox()
        Me._Label5_1 = New System.Windows.Forms.Label()
        Me.Material_IsolDelta1 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Material_IsolMaker = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Packing = New System.Windows.Forms.ComboBox()
        Me.Material_IsolPart = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Material_isolator = New System.Windows.Forms.ComboBox()
        Me.Filter = New System.Windows.Forms.ComboBox()
        Me._Label5_0 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me._Label5_5 = New System.Windows.Forms.Label()
        Me.Silencer = New System.Windows.Forms.ComboBox()
        Me._Label5_4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me._Label5_3 = New System.Windows.Forms.Label()
        Me.Joint_Position = New System.Windows.Forms.ComboBox()
        Me.Material_IsolatorBase = New System.Windows.Forms.TextBox()
        Me.Material_BR_Housing = New System.Windows.Forms.TextBox()
        Me._Label5_2 = New System.Windows.Forms.Label()
        Me.Joint = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Material_BR_Base = New System.Windows.Forms.TextBox()
        Me.Damper_Out = New System.Windows.Forms.ComboBox()
        Me.Material_Flexible = New System.Windows.Forms.TextBox()
        Me.Material_Boss = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Damper_In = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CasingSplit = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Material_Shaft = New System.Windows.Forms.TextBox()
        Me.Material_Casing = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Material_Wheel = New System.Windows.Forms.TextBox()
        Me.DataGridViewFanInfo = New System.Windows.Forms.DataGridView()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.HIGH_PictureBox = New System.Windows.Forms.PictureBox()
        Me.MARK_PictureBox = New System.Windows.Forms.PictureBox()
        Me.MARKTEXT_PictureBox = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Faninfo_No = New System.Windows.Forms.TextBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridViewFanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.HIGH_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MARK_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MARKTEXT_PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox7)
        Me.SplitContainer1.Size = New System.Drawing.Size(1073, 805)
        Me.SplitContainer1.SplitterDistance = 175
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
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
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1073, 175)
        Me.DataGridView.TabIndex = 81
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Faninfo_No)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_DELETE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_ADD)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbo_Model)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.OPTION_NAME)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.OPTION_NO)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_IsolDelta2)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_IsolDelta1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label22)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label21)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_IsolMaker)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Packing)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_IsolPart)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_isolator)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Filter)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_0)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Silencer)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Joint_Position)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_IsolatorBase)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_BR_Housing)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label5_2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Joint)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_BR_Base)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Damper_Out)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_Flexible)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_Boss)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label25)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Damper_In)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label23)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CasingSplit)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_Shaft)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_Casing)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label27)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Material_Wheel)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridViewFanInfo)
        Me.SplitContainer2.Size = New System.Drawing.Size(1073, 626)
        Me.SplitContainer2.SplitterDistance = 371
        Me.SplitContainer2.TabIndex = 47
        '
        'BT_DELETE
        '
        Me.BT_DELETE.Location = New System.Drawing.Point(268, 118)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(75, 23)
        Me.BT_DELETE.TabIndex = 142
        Me.BT_DELETE.Text = "삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = True
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.Location = New System.Drawing.Point(268, 67)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(75, 23)
        Me.BT_UPDATE.TabIndex = 141
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = True
        '
        'BT_ADD
        '
        Me.BT_ADD.Location = New System.Drawing.Point(267, 18)
        Me.BT_ADD.Name = "BT_ADD"
        Me.BT_ADD.Size = New System.Drawing.Size(75, 23)
        Me.BT_ADD.TabIndex = 140
        Me.BT_ADD.Text = "신규등록"
        Me.BT_ADD.UseVisualStyleBackColor = True
        '
        'cbo_Model
        '
        Me.cbo_Model.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Model.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Model.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Model.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Model.Items.AddRange(New Object() {"선택해 주세요", "방진고무", "스프링마운트", "스프링행거"})
        Me.cbo_Model.Location = New System.Drawing.Point(279, 420)
        Me.cbo_Model.Name = "cbo_Model"
        Me.cbo_Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Model.Size = New System.Drawing.Size(56, 20)
        Me.cbo_Model.TabIndex = 139
        Me.cbo_Model.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Option 명칭"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OPTION_NAME
        '
        Me.OPTION_NAME.AcceptsReturn = True
        Me.OPTION_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.OPTION_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OPTION_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OPTION_NAME.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.OPTION_NAME.Location = New System.Drawing.Point(100, 47)
        Me.OPTION_NAME.MaxLength = 20
        Me.OPTION_NAME.Multiline = True
        Me.OPTION_NAME.Name = "OPTION_NAME"
        Me.OPTION_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPTION_NAME.Size = New System.Drawing.Size(152, 20)
        Me.OPTION_NAME.TabIndex = 137
        Me.OPTION_NAME.Text = "SS400"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Option No"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OPTION_NO
        '
        Me.OPTION_NO.AcceptsReturn = True
        Me.OPTION_NO.BackColor = System.Drawing.SystemColors.Window
        Me.OPTION_NO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OPTION_NO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OPTION_NO.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.OPTION_NO.Location = New System.Drawing.Point(100, 21)
        Me.OPTION_NO.MaxLength = 20
        Me.OPTION_NO.Multiline = True
        Me.OPTION_NO.Name = "OPTION_NO"
        Me.OPTION_NO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPTION_NO.Size = New System.Drawing.Size(152, 20)
        Me.OPTION_NO.TabIndex = 135
        Me.OPTION_NO.Text = "SS400"
        '
        'Material_IsolDelta2
        '
        Me.Material_IsolDelta2.BackColor = System.Drawing.SystemColors.Window
        Me.Material_IsolDelta2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Material_IsolDelta2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Material_IsolDelta2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_IsolDelta2.Items.AddRange(New Object() {"선택해 주세요"})
        Me.Material_IsolDelta2.Location = New System.Drawing.Point(22, 508)
        Me.Material_IsolDelta2.Name = "Material_IsolDelta2"
        Me.Material_IsolDelta2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_IsolDelta2.Size = New System.Drawing.Size(230, 20)
        Me.Material_IsolDelta2.TabIndex = 98
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.Color.Transparent
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(18, 78)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(80, 16)
        Me._Label5_1.TabIndex = 57
        Me._Label5_1.Text = "Damper(In)"
        Me._Label5_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_IsolDelta1
        '
        Me.Material_IsolDelta1.BackColor = System.Drawing.SystemColors.Window
        Me.Material_IsolDelta1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Material_IsolDelta1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Material_IsolDelta1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_IsolDelta1.Items.AddRange(New Object() {"선택해 주세요", "25", "50"})
        Me.Material_IsolDelta1.Location = New System.Drawing.Point(22, 487)
        Me.Material_IsolDelta1.Name = "Material_IsolDelta1"
        Me.Material_IsolDelta1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_IsolDelta1.Size = New System.Drawing.Size(230, 20)
        Me.Material_IsolDelta1.TabIndex = 97
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(13, 355)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 83
        Me.Label22.Text = "B/R Housing"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(27, 334)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(73, 16)
        Me.Label21.TabIndex = 84
        Me.Label21.Text = "B/R Base"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_IsolMaker
        '
        Me.Material_IsolMaker.BackColor = System.Drawing.SystemColors.Window
        Me.Material_IsolMaker.Cursor = System.Windows.Forms.Cursors.Default
        Me.Material_IsolMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Material_IsolMaker.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_IsolMaker.Items.AddRange(New Object() {"선택해 주세요", "유니슨산업", "유일산업", "한국방진방음", "NSV", "명신산업"})
        Me.Material_IsolMaker.Location = New System.Drawing.Point(22, 464)
        Me.Material_IsolMaker.Name = "Material_IsolMaker"
        Me.Material_IsolMaker.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_IsolMaker.Size = New System.Drawing.Size(230, 20)
        Me.Material_IsolMaker.TabIndex = 95
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(52, 313)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 85
        Me.Label17.Text = "Shaft"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Packing
        '
        Me.Packing.FormattingEnabled = True
        Me.Packing.Items.AddRange(New Object() {"None", "Gland", "Labyrinth", "Mechanical seal"})
        Me.Packing.Location = New System.Drawing.Point(101, 202)
        Me.Packing.Name = "Packing"
        Me.Packing.Size = New System.Drawing.Size(152, 20)
        Me.Packing.TabIndex = 124
        '
        'Material_IsolPart
        '
        Me.Material_IsolPart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Material_IsolPart.FormattingEnabled = True
        Me.Material_IsolPart.Items.AddRange(New Object() {"None", "Rubber", "Spring", "Hanger"})
        Me.Material_IsolPart.Location = New System.Drawing.Point(22, 443)
        Me.Material_IsolPart.Name = "Material_IsolPart"
        Me.Material_IsolPart.Size = New System.Drawing.Size(230, 20)
        Me.Material_IsolPart.TabIndex = 117
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(50, 292)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(50, 16)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Boss"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_isolator
        '
        Me.Material_isolator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Material_isolator.FormattingEnabled = True
        Me.Material_isolator.Items.AddRange(New Object() {"Sole", "Common"})
        Me.Material_isolator.Location = New System.Drawing.Point(100, 419)
        Me.Material_isolator.Name = "Material_isolator"
        Me.Material_isolator.Size = New System.Drawing.Size(152, 20)
        Me.Material_isolator.TabIndex = 116
        '
        'Filter
        '
        Me.Filter.FormattingEnabled = True
        Me.Filter.Items.AddRange(New Object() {"None", "Inlet"})
        Me.Filter.Location = New System.Drawing.Point(101, 181)
        Me.Filter.Name = "Filter"
        Me.Filter.Size = New System.Drawing.Size(152, 20)
        Me.Filter.TabIndex = 123
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.Color.Transparent
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(17, 421)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(80, 16)
        Me._Label5_0.TabIndex = 58
        Me._Label5_0.Text = "Isolator"
        Me._Label5_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(50, 271)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.TabIndex = 87
        Me.Label15.Text = "Wheel"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_5
        '
        Me._Label5_5.BackColor = System.Drawing.Color.Transparent
        Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_5.Location = New System.Drawing.Point(18, 162)
        Me._Label5_5.Name = "_Label5_5"
        Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_5.Size = New System.Drawing.Size(80, 16)
        Me._Label5_5.TabIndex = 53
        Me._Label5_5.Text = "Silencer"
        Me._Label5_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Silencer
        '
        Me.Silencer.FormattingEnabled = True
        Me.Silencer.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.Silencer.Location = New System.Drawing.Point(101, 160)
        Me.Silencer.Name = "Silencer"
        Me.Silencer.Size = New System.Drawing.Size(152, 20)
        Me.Silencer.TabIndex = 122
        '
        '_Label5_4
        '
        Me._Label5_4.BackColor = System.Drawing.Color.Transparent
        Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_4.Location = New System.Drawing.Point(18, 141)
        Me._Label5_4.Name = "_Label5_4"
        Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_4.Size = New System.Drawing.Size(80, 16)
        Me._Label5_4.TabIndex = 54
        Me._Label5_4.Text = "Joint Position"
        Me._Label5_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(50, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(50, 16)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "Casing"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_3
        '
        Me._Label5_3.BackColor = System.Drawing.Color.Transparent
        Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_3.Location = New System.Drawing.Point(18, 120)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_3.Size = New System.Drawing.Size(80, 16)
        Me._Label5_3.TabIndex = 55
        Me._Label5_3.Text = "Joint"
        Me._Label5_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Joint_Position
        '
        Me.Joint_Position.FormattingEnabled = True
        Me.Joint_Position.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.Joint_Position.Location = New System.Drawing.Point(101, 139)
        Me.Joint_Position.Name = "Joint_Position"
        Me.Joint_Position.Size = New System.Drawing.Size(152, 20)
        Me.Joint_Position.TabIndex = 121
        '
        'Material_IsolatorBase
        '
        Me.Material_IsolatorBase.AcceptsReturn = True
        Me.Material_IsolatorBase.BackColor = System.Drawing.SystemColors.Window
        Me.Material_IsolatorBase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_IsolatorBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_IsolatorBase.Location = New System.Drawing.Point(101, 395)
        Me.Material_IsolatorBase.MaxLength = 20
        Me.Material_IsolatorBase.Multiline = True
        Me.Material_IsolatorBase.Name = "Material_IsolatorBase"
        Me.Material_IsolatorBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_IsolatorBase.Size = New System.Drawing.Size(152, 20)
        Me.Material_IsolatorBase.TabIndex = 133
        Me.Material_IsolatorBase.Text = "None"
        '
        'Material_BR_Housing
        '
        Me.Material_BR_Housing.AcceptsReturn = True
        Me.Material_BR_Housing.BackColor = System.Drawing.SystemColors.Window
        Me.Material_BR_Housing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_BR_Housing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_BR_Housing.Location = New System.Drawing.Point(101, 353)
        Me.Material_BR_Housing.MaxLength = 20
        Me.Material_BR_Housing.Multiline = True
        Me.Material_BR_Housing.Name = "Material_BR_Housing"
        Me.Material_BR_Housing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_BR_Housing.Size = New System.Drawing.Size(152, 20)
        Me.Material_BR_Housing.TabIndex = 131
        Me.Material_BR_Housing.Text = "GC200"
        '
        '_Label5_2
        '
        Me._Label5_2.BackColor = System.Drawing.Color.Transparent
        Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_2.Location = New System.Drawing.Point(18, 99)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_2.Size = New System.Drawing.Size(80, 16)
        Me._Label5_2.TabIndex = 56
        Me._Label5_2.Text = "Damper(Out)"
        Me._Label5_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Joint
        '
        Me.Joint.FormattingEnabled = True
        Me.Joint.Items.AddRange(New Object() {"None", "Canvas", "Expansion Joint", "Rubber Joint", "Flexible Joint"})
        Me.Joint.Location = New System.Drawing.Point(101, 118)
        Me.Joint.Name = "Joint"
        Me.Joint.Size = New System.Drawing.Size(152, 20)
        Me.Joint.TabIndex = 120
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(13, 397)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(87, 16)
        Me.Label24.TabIndex = 92
        Me.Label24.Text = "Isolator Base"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_BR_Base
        '
        Me.Material_BR_Base.AcceptsReturn = True
        Me.Material_BR_Base.BackColor = System.Drawing.SystemColors.Window
        Me.Material_BR_Base.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_BR_Base.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_BR_Base.Location = New System.Drawing.Point(101, 332)
        Me.Material_BR_Base.MaxLength = 20
        Me.Material_BR_Base.Multiline = True
        Me.Material_BR_Base.Name = "Material_BR_Base"
        Me.Material_BR_Base.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_BR_Base.Size = New System.Drawing.Size(152, 20)
        Me.Material_BR_Base.TabIndex = 130
        Me.Material_BR_Base.Text = "SS400"
        '
        'Damper_Out
        '
        Me.Damper_Out.FormattingEnabled = True
        Me.Damper_Out.Items.AddRange(New Object() {"None", "Louver", "Butterfly", "Check Damper"})
        Me.Damper_Out.Location = New System.Drawing.Point(101, 97)
        Me.Damper_Out.Name = "Damper_Out"
        Me.Damper_Out.Size = New System.Drawing.Size(152, 20)
        Me.Damper_Out.TabIndex = 119
        '
        'Material_Flexible
        '
        Me.Material_Flexible.AcceptsReturn = True
        Me.Material_Flexible.BackColor = System.Drawing.SystemColors.Window
        Me.Material_Flexible.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_Flexible.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_Flexible.Location = New System.Drawing.Point(101, 374)
        Me.Material_Flexible.MaxLength = 20
        Me.Material_Flexible.Multiline = True
        Me.Material_Flexible.Name = "Material_Flexible"
        Me.Material_Flexible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_Flexible.Size = New System.Drawing.Size(152, 20)
        Me.Material_Flexible.TabIndex = 132
        Me.Material_Flexible.Text = "None"
        '
        'Material_Boss
        '
        Me.Material_Boss.AcceptsReturn = True
        Me.Material_Boss.BackColor = System.Drawing.SystemColors.Window
        Me.Material_Boss.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_Boss.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_Boss.Location = New System.Drawing.Point(101, 290)
        Me.Material_Boss.MaxLength = 20
        Me.Material_Boss.Multiline = True
        Me.Material_Boss.Name = "Material_Boss"
        Me.Material_Boss.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_Boss.Size = New System.Drawing.Size(152, 20)
        Me.Material_Boss.TabIndex = 128
        Me.Material_Boss.Text = "GC200"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(18, 183)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "Filter"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Damper_In
        '
        Me.Damper_In.FormattingEnabled = True
        Me.Damper_In.Items.AddRange(New Object() {"None", "Louver", "Butterfly", "Vane", "Check Damper"})
        Me.Damper_In.Location = New System.Drawing.Point(101, 76)
        Me.Damper_In.Name = "Damper_In"
        Me.Damper_In.Size = New System.Drawing.Size(152, 20)
        Me.Damper_In.TabIndex = 118
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(13, 376)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(87, 16)
        Me.Label23.TabIndex = 90
        Me.Label23.Text = "Flexible Joint"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CasingSplit
        '
        Me.CasingSplit.FormattingEnabled = True
        Me.CasingSplit.Items.AddRange(New Object() {"None", "Hor.", "Ver."})
        Me.CasingSplit.Location = New System.Drawing.Point(101, 223)
        Me.CasingSplit.Name = "CasingSplit"
        Me.CasingSplit.Size = New System.Drawing.Size(152, 20)
        Me.CasingSplit.TabIndex = 125
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(18, 204)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(80, 16)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Packing"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_Shaft
        '
        Me.Material_Shaft.AcceptsReturn = True
        Me.Material_Shaft.BackColor = System.Drawing.SystemColors.Window
        Me.Material_Shaft.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_Shaft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_Shaft.Location = New System.Drawing.Point(101, 311)
        Me.Material_Shaft.MaxLength = 20
        Me.Material_Shaft.Multiline = True
        Me.Material_Shaft.Name = "Material_Shaft"
        Me.Material_Shaft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_Shaft.Size = New System.Drawing.Size(152, 20)
        Me.Material_Shaft.TabIndex = 129
        Me.Material_Shaft.Text = "SM45C"
        '
        'Material_Casing
        '
        Me.Material_Casing.AcceptsReturn = True
        Me.Material_Casing.BackColor = System.Drawing.SystemColors.Window
        Me.Material_Casing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_Casing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_Casing.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.Material_Casing.Location = New System.Drawing.Point(101, 248)
        Me.Material_Casing.MaxLength = 20
        Me.Material_Casing.Multiline = True
        Me.Material_Casing.Name = "Material_Casing"
        Me.Material_Casing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_Casing.Size = New System.Drawing.Size(152, 20)
        Me.Material_Casing.TabIndex = 126
        Me.Material_Casing.Text = "SS400"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(25, 225)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(73, 16)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Casing Split"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Material_Wheel
        '
        Me.Material_Wheel.AcceptsReturn = True
        Me.Material_Wheel.BackColor = System.Drawing.SystemColors.Window
        Me.Material_Wheel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Material_Wheel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Material_Wheel.Location = New System.Drawing.Point(101, 269)
        Me.Material_Wheel.MaxLength = 20
        Me.Material_Wheel.Multiline = True
        Me.Material_Wheel.Name = "Material_Wheel"
        Me.Material_Wheel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Material_Wheel.Size = New System.Drawing.Size(152, 20)
        Me.Material_Wheel.TabIndex = 127
        Me.Material_Wheel.Text = "SS400"
        '
        'DataGridViewFanInfo
        '
        Me.DataGridViewFanInfo.AllowUserToAddRows = False
        Me.DataGridViewFanInfo.AllowUserToDeleteRows = False
        Me.DataGridViewFanInfo.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFanInfo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewFanInfo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewFanInfo.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFanInfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewFanInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFanInfo.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewFanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewFanInfo.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewFanInfo.Name = "DataGridViewFanInfo"
        Me.DataGridViewFanInfo.ReadOnly = True
        Me.DataGridViewFanInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFanInfo.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewFanInfo.RowHeadersVisible = False
        Me.DataGridViewFanInfo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewFanInfo.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewFanInfo.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewFanInfo.RowTemplate.Height = 23
        Me.DataGridViewFanInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewFanInfo.Size = New System.Drawing.Size(698, 626)
        Me.DataGridViewFanInfo.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.HIGH_PictureBox)
        Me.GroupBox7.Controls.Add(Me.MARK_PictureBox)
        Me.GroupBox7.Controls.Add(Me.MARKTEXT_PictureBox)
        Me.GroupBox7.Location = New System.Drawing.Point(137, 47)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(175, 500)
        Me.GroupBox7.TabIndex = 46
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "상세 부품 및 재질"
        '
        'HIGH_PictureBox
        '
        Me.HIGH_PictureBox.Image = CType(resources.GetObject("HIGH_PictureBox.Image"), System.Drawing.Image)
        Me.HIGH_PictureBox.InitialImage = CType(resources.GetObject("HIGH_PictureBox.InitialImage"), System.Drawing.Image)
        Me.HIGH_PictureBox.Location = New System.Drawing.Point(363, 212)
        Me.HIGH_PictureBox.Name = "HIGH_PictureBox"
        Me.HIGH_PictureBox.Size = New System.Drawing.Size(113, 136)
        Me.HIGH_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HIGH_PictureBox.TabIndex = 138
        Me.HIGH_PictureBox.TabStop = False
        Me.HIGH_PictureBox.Visible = False
        '
        'MARK_PictureBox
        '
        Me.MARK_PictureBox.Image = My.Resources.Resources.GS
        Me.MARK_PictureBox.InitialImage = My.Resources.Resources.GS
        Me.MARK_PictureBox.Location = New System.Drawing.Point(388, 212)
        Me.MARK_PictureBox.Name = "MARK_PictureBox"
        Me.MARK_PictureBox.Size = New System.Drawing.Size(119, 118)
        Me.MARK_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MARK_PictureBox.TabIndex = 136
        Me.MARK_PictureBox.TabStop = False
        Me.MARK_PictureBox.Visible = False
        '
        'MARKTEXT_PictureBox
        '
        Me.MARKTEXT_PictureBox.Image = My.Resources.Resources.GSMARK_OUT
        Me.MARKTEXT_PictureBox.InitialImage = My.Resources.Resources.GSMARK_OUT
        Me.MARKTEXT_PictureBox.Location = New System.Drawing.Point(318, 207)
        Me.MARKTEXT_PictureBox.Name = "MARKTEXT_PictureBox"
        Me.MARKTEXT_PictureBox.Size = New System.Drawing.Size(1391, 1390)
        Me.MARKTEXT_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MARKTEXT_PictureBox.TabIndex = 137
        Me.MARKTEXT_PictureBox.TabStop = False
        Me.MARKTEXT_PictureBox.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(20, 535)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(177, 24)
        Me.Label3.TabIndex = 143
        Me.Label3.Text = "옵션에 해당하는 송풍기 타입을 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우측에서 다중선택하세요."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Faninfo_No
        '
        Me.Faninfo_No.AcceptsReturn = True
        Me.Faninfo_No.BackColor = System.Drawing.SystemColors.Window
        Me.Faninfo_No.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Faninfo_No.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Faninfo_No.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.Faninfo_No.Location = New System.Drawing.Point(17, 562)
        Me.Faninfo_No.MaxLength = 20
        Me.Faninfo_No.Multiline = True
        Me.Faninfo_No.Name = "Faninfo_No"
        Me.Faninfo_No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Faninfo_No.Size = New System.Drawing.Size(235, 52)
        Me.Faninfo_No.TabIndex = 144
        Me.Faninfo_No.Text = "SS400"
        '
        'frm_FanPartMaterial_Option
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1073, 805)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_FanPartMaterial_Option"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "송풍기별 상세부품 및 재질 기본값정의"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridViewFanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.HIGH_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MARK_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MARKTEXT_PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents OPTION_NAME As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents OPTION_NO As System.Windows.Forms.TextBox
    Public WithEvents Material_IsolDelta2 As System.Windows.Forms.ComboBox
    Public WithEvents _Label5_1 As System.Windows.Forms.Label
    Public WithEvents Material_IsolDelta1 As System.Windows.Forms.ComboBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Material_IsolMaker As System.Windows.Forms.ComboBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Packing As System.Windows.Forms.ComboBox
    Friend WithEvents Material_IsolPart As System.Windows.Forms.ComboBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Material_isolator As System.Windows.Forms.ComboBox
    Friend WithEvents Filter As System.Windows.Forms.ComboBox
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents _Label5_5 As System.Windows.Forms.Label
    Friend WithEvents Silencer As System.Windows.Forms.ComboBox
    Public WithEvents _Label5_4 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents _Label5_3 As System.Windows.Forms.Label
    Friend WithEvents Joint_Position As System.Windows.Forms.ComboBox
    Public WithEvents Material_IsolatorBase As System.Windows.Forms.TextBox
    Public WithEvents Material_BR_Housing As System.Windows.Forms.TextBox
    Public WithEvents _Label5_2 As System.Windows.Forms.Label
    Friend WithEvents Joint As System.Windows.Forms.ComboBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Material_BR_Base As System.Windows.Forms.TextBox
    Friend WithEvents Damper_Out As System.Windows.Forms.ComboBox
    Public WithEvents Material_Flexible As System.Windows.Forms.TextBox
    Public WithEvents Material_Boss As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Damper_In As System.Windows.Forms.ComboBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CasingSplit As System.Windows.Forms.ComboBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Material_Shaft As System.Windows.Forms.TextBox
    Public WithEvents Material_Casing As System.Windows.Forms.TextBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Material_Wheel As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents HIGH_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MARK_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MARKTEXT_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewFanInfo As System.Windows.Forms.DataGridView
    Public WithEvents cbo_Model As System.Windows.Forms.ComboBox
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents BT_ADD As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Faninfo_No As System.Windows.Forms.TextBox
End Class
End Namespace
