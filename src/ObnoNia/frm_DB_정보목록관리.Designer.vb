Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DB_정보목록관리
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboFan = New System.Windows.Forms.ComboBox()
        Me.cboFanDetail = New System.Windows.Forms.ComboBox()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BT_DELETET = New System.Windows.Forms.Button()
        Me.BT_ADD = New System.Windows.Forms.Button()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.TB_POLE_HZ_KW_RPM = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB_MODEL_NAME = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB_AMCA_NO_소음 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB_AMCA_NO_성능 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TB_날개각도 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB_검색종료풍량 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_검색시작풍량 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB_사용유무 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_GD2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_출구유속 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_안전율 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB_Y = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_X = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB_DIA = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_날개경 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_TEST_TUBE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB_SEARCHRPM = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB_방진갯수 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB_팬중량 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_날개중량 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_날개깃수 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_FanName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_MODEL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_NO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'cboFan
        '
        Me.cboFan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFan.FormattingEnabled = True
        Me.cboFan.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.cboFan.Location = New System.Drawing.Point(12, 12)
        Me.cboFan.Name = "cboFan"
        Me.cboFan.Size = New System.Drawing.Size(180, 20)
        Me.cboFan.TabIndex = 14
        Me.cboFan.Tag = "AIR FOIL"
        '
        'cboFanDetail
        '
        Me.cboFanDetail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFanDetail.FormattingEnabled = True
        Me.cboFanDetail.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.cboFanDetail.Location = New System.Drawing.Point(198, 12)
        Me.cboFanDetail.Name = "cboFanDetail"
        Me.cboFanDetail.Size = New System.Drawing.Size(112, 20)
        Me.cboFanDetail.TabIndex = 15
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
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1192, 453)
        Me.DataGridView.TabIndex = 80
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboFan)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboFanDetail)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1192, 742)
        Me.SplitContainer1.SplitterDistance = 39
        Me.SplitContainer1.TabIndex = 157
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_DELETET)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_ADD)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_POLE_HZ_KW_RPM)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_MODEL_NAME)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_AMCA_NO_소음)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_AMCA_NO_성능)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_날개각도)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_검색종료풍량)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_검색시작풍량)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_사용유무)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_GD2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_출구유속)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_안전율)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_Y)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_X)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_DIA)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_날개경)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_TEST_TUBE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_SEARCHRPM)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_방진갯수)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_팬중량)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_날개중량)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_날개깃수)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_FanName)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_MODEL)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_NO)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1192, 699)
        Me.SplitContainer2.SplitterDistance = 453
        Me.SplitContainer2.TabIndex = 0
        '
        'BT_DELETET
        '
        Me.BT_DELETET.Location = New System.Drawing.Point(625, 8)
        Me.BT_DELETET.Name = "BT_DELETET"
        Me.BT_DELETET.Size = New System.Drawing.Size(75, 23)
        Me.BT_DELETET.TabIndex = 50
        Me.BT_DELETET.Text = "삭제"
        Me.BT_DELETET.UseVisualStyleBackColor = True
        '
        'BT_ADD
        '
        Me.BT_ADD.Location = New System.Drawing.Point(426, 8)
        Me.BT_ADD.Name = "BT_ADD"
        Me.BT_ADD.Size = New System.Drawing.Size(75, 23)
        Me.BT_ADD.TabIndex = 49
        Me.BT_ADD.Text = "추가등록"
        Me.BT_ADD.UseVisualStyleBackColor = True
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.Location = New System.Drawing.Point(218, 10)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(75, 23)
        Me.BT_UPDATE.TabIndex = 48
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = True
        '
        'TB_POLE_HZ_KW_RPM
        '
        Me.TB_POLE_HZ_KW_RPM.Location = New System.Drawing.Point(728, 148)
        Me.TB_POLE_HZ_KW_RPM.Multiline = True
        Me.TB_POLE_HZ_KW_RPM.Name = "TB_POLE_HZ_KW_RPM"
        Me.TB_POLE_HZ_KW_RPM.Size = New System.Drawing.Size(310, 45)
        Me.TB_POLE_HZ_KW_RPM.TabIndex = 47
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(623, 148)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 12)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "POLE_HZ_KW_RPM"
        '
        'TB_MODEL_NAME
        '
        Me.TB_MODEL_NAME.Location = New System.Drawing.Point(728, 121)
        Me.TB_MODEL_NAME.Name = "TB_MODEL_NAME"
        Me.TB_MODEL_NAME.Size = New System.Drawing.Size(100, 21)
        Me.TB_MODEL_NAME.TabIndex = 45
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(623, 121)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 12)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "MODEL_NAME"
        '
        'TB_AMCA_NO_소음
        '
        Me.TB_AMCA_NO_소음.Location = New System.Drawing.Point(728, 94)
        Me.TB_AMCA_NO_소음.Name = "TB_AMCA_NO_소음"
        Me.TB_AMCA_NO_소음.Size = New System.Drawing.Size(100, 21)
        Me.TB_AMCA_NO_소음.TabIndex = 43
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(623, 94)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 12)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "AMCA_NO_소음"
        '
        'TB_AMCA_NO_성능
        '
        Me.TB_AMCA_NO_성능.Location = New System.Drawing.Point(728, 67)
        Me.TB_AMCA_NO_성능.Name = "TB_AMCA_NO_성능"
        Me.TB_AMCA_NO_성능.Size = New System.Drawing.Size(100, 21)
        Me.TB_AMCA_NO_성능.TabIndex = 41
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(623, 67)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 12)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "AMCA_NO_성능"
        '
        'TB_날개각도
        '
        Me.TB_날개각도.Location = New System.Drawing.Point(728, 40)
        Me.TB_날개각도.Name = "TB_날개각도"
        Me.TB_날개각도.Size = New System.Drawing.Size(100, 21)
        Me.TB_날개각도.TabIndex = 39
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(623, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "날개각도"
        '
        'TB_검색종료풍량
        '
        Me.TB_검색종료풍량.Location = New System.Drawing.Point(507, 172)
        Me.TB_검색종료풍량.Name = "TB_검색종료풍량"
        Me.TB_검색종료풍량.Size = New System.Drawing.Size(100, 21)
        Me.TB_검색종료풍량.TabIndex = 37
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(424, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "검색종료풍량"
        '
        'TB_검색시작풍량
        '
        Me.TB_검색시작풍량.Location = New System.Drawing.Point(507, 145)
        Me.TB_검색시작풍량.Name = "TB_검색시작풍량"
        Me.TB_검색시작풍량.Size = New System.Drawing.Size(100, 21)
        Me.TB_검색시작풍량.TabIndex = 35
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(424, 148)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "검색시작풍량"
        '
        'TB_사용유무
        '
        Me.TB_사용유무.Location = New System.Drawing.Point(507, 118)
        Me.TB_사용유무.Name = "TB_사용유무"
        Me.TB_사용유무.Size = New System.Drawing.Size(100, 21)
        Me.TB_사용유무.TabIndex = 33
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(424, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "사용유무"
        '
        'TB_GD2
        '
        Me.TB_GD2.Location = New System.Drawing.Point(507, 91)
        Me.TB_GD2.Name = "TB_GD2"
        Me.TB_GD2.Size = New System.Drawing.Size(100, 21)
        Me.TB_GD2.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(424, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 12)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "GD2"
        '
        'TB_출구유속
        '
        Me.TB_출구유속.Location = New System.Drawing.Point(507, 64)
        Me.TB_출구유속.Name = "TB_출구유속"
        Me.TB_출구유속.Size = New System.Drawing.Size(100, 21)
        Me.TB_출구유속.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(424, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "출구유속"
        '
        'TB_안전율
        '
        Me.TB_안전율.Location = New System.Drawing.Point(507, 37)
        Me.TB_안전율.Name = "TB_안전율"
        Me.TB_안전율.Size = New System.Drawing.Size(100, 21)
        Me.TB_안전율.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(424, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "안전율"
        '
        'TB_Y
        '
        Me.TB_Y.Location = New System.Drawing.Point(294, 172)
        Me.TB_Y.Name = "TB_Y"
        Me.TB_Y.Size = New System.Drawing.Size(100, 21)
        Me.TB_Y.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(212, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Y"
        '
        'TB_X
        '
        Me.TB_X.Location = New System.Drawing.Point(294, 145)
        Me.TB_X.Name = "TB_X"
        Me.TB_X.Size = New System.Drawing.Size(100, 21)
        Me.TB_X.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(212, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "X"
        '
        'TB_DIA
        '
        Me.TB_DIA.Location = New System.Drawing.Point(294, 118)
        Me.TB_DIA.Name = "TB_DIA"
        Me.TB_DIA.Size = New System.Drawing.Size(100, 21)
        Me.TB_DIA.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(212, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "DIA"
        '
        'TB_날개경
        '
        Me.TB_날개경.Location = New System.Drawing.Point(294, 91)
        Me.TB_날개경.Name = "TB_날개경"
        Me.TB_날개경.Size = New System.Drawing.Size(100, 21)
        Me.TB_날개경.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(212, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "날개경"
        '
        'TB_TEST_TUBE
        '
        Me.TB_TEST_TUBE.Location = New System.Drawing.Point(294, 64)
        Me.TB_TEST_TUBE.Name = "TB_TEST_TUBE"
        Me.TB_TEST_TUBE.Size = New System.Drawing.Size(100, 21)
        Me.TB_TEST_TUBE.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(212, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "TEST_TUBE"
        '
        'TB_SEARCHRPM
        '
        Me.TB_SEARCHRPM.Location = New System.Drawing.Point(294, 37)
        Me.TB_SEARCHRPM.Name = "TB_SEARCHRPM"
        Me.TB_SEARCHRPM.Size = New System.Drawing.Size(100, 21)
        Me.TB_SEARCHRPM.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(212, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "SEARCHRPM"
        '
        'TB_방진갯수
        '
        Me.TB_방진갯수.Location = New System.Drawing.Point(92, 172)
        Me.TB_방진갯수.Name = "TB_방진갯수"
        Me.TB_방진갯수.Size = New System.Drawing.Size(100, 21)
        Me.TB_방진갯수.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "방진갯수"
        '
        'TB_팬중량
        '
        Me.TB_팬중량.Location = New System.Drawing.Point(92, 145)
        Me.TB_팬중량.Name = "TB_팬중량"
        Me.TB_팬중량.Size = New System.Drawing.Size(100, 21)
        Me.TB_팬중량.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "팬중량"
        '
        'TB_날개중량
        '
        Me.TB_날개중량.Location = New System.Drawing.Point(92, 118)
        Me.TB_날개중량.Name = "TB_날개중량"
        Me.TB_날개중량.Size = New System.Drawing.Size(100, 21)
        Me.TB_날개중량.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "날개중량"
        '
        'TB_날개깃수
        '
        Me.TB_날개깃수.Location = New System.Drawing.Point(92, 91)
        Me.TB_날개깃수.Name = "TB_날개깃수"
        Me.TB_날개깃수.Size = New System.Drawing.Size(100, 21)
        Me.TB_날개깃수.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "날개깃수"
        '
        'TB_FanName
        '
        Me.TB_FanName.Enabled = False
        Me.TB_FanName.Location = New System.Drawing.Point(92, 64)
        Me.TB_FanName.Name = "TB_FanName"
        Me.TB_FanName.Size = New System.Drawing.Size(100, 21)
        Me.TB_FanName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "FanName"
        '
        'TB_MODEL
        '
        Me.TB_MODEL.Location = New System.Drawing.Point(92, 37)
        Me.TB_MODEL.Name = "TB_MODEL"
        Me.TB_MODEL.Size = New System.Drawing.Size(100, 21)
        Me.TB_MODEL.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Model(Size)"
        '
        'TB_NO
        '
        Me.TB_NO.Location = New System.Drawing.Point(92, 10)
        Me.TB_NO.Name = "TB_NO"
        Me.TB_NO.Size = New System.Drawing.Size(100, 21)
        Me.TB_NO.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NO"
        '
        'frm_DB_정보목록관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 742)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DB_정보목록관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "정보목록관리"
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cboFan As System.Windows.Forms.ComboBox
    Friend WithEvents cboFanDetail As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_DELETET As System.Windows.Forms.Button
    Friend WithEvents BT_ADD As System.Windows.Forms.Button
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents TB_POLE_HZ_KW_RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_MODEL_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_NO_소음 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_NO_성능 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB_날개각도 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_검색종료풍량 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_검색시작풍량 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_사용유무 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB_GD2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_출구유속 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_안전율 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_Y As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_X As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_DIA As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_날개경 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_TEST_TUBE As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_SEARCHRPM As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB_방진갯수 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB_팬중량 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_날개중량 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_날개깃수 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_FanName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
