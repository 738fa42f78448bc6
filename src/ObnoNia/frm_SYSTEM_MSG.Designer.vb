Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SYSTEM_MSG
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
        Me.MSG_CONTENTS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MSG_TITLE_SEARCH = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DATE_END_SEARCH = New System.Windows.Forms.TextBox()
        Me.DATE_START_SEARCH = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.MSG_FILE_SERVER = New System.Windows.Forms.TextBox()
        Me.첨부화일찾기 = New System.Windows.Forms.Button()
        Me.MSG_FILE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BT_GSOUT = New System.Windows.Forms.CheckBox()
        Me.BT_GSIN = New System.Windows.Forms.CheckBox()
        Me.이미지화일찾기 = New System.Windows.Forms.Button()
        Me.MSG_IMAGE = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MSG_IMAGE_SERVER = New System.Windows.Forms.TextBox()
        Me.BT_TEST = New System.Windows.Forms.Button()
        Me.IMAGE_FILE_PIC = New System.Windows.Forms.PictureBox()
        Me.BT_DELETE = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MSG_TITLE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DATE_END = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DATE_START = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MSG_NO = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DB_UPDATE = New System.Windows.Forms.Button()
        Me.화면정리 = New System.Windows.Forms.Button()
        Me.BT_ADD = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label10 = New System.Windows.Forms.Label()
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
        CType(Me.IMAGE_FILE_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MSG_CONTENTS
        '
        Me.MSG_CONTENTS.Location = New System.Drawing.Point(76, 168)
        Me.MSG_CONTENTS.Multiline = True
        Me.MSG_CONTENTS.Name = "MSG_CONTENTS"
        Me.MSG_CONTENTS.Size = New System.Drawing.Size(423, 123)
        Me.MSG_CONTENTS.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "메세지"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_FILE_SERVER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.첨부화일찾기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_FILE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_GSOUT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_GSIN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.이미지화일찾기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_IMAGE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_IMAGE_SERVER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_TEST)
        Me.SplitContainer1.Panel2.Controls.Add(Me.IMAGE_FILE_PIC)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_TITLE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DATE_END)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DATE_START)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_CONTENTS)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MSG_NO)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화면정리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_ADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(932, 613)
        Me.SplitContainer1.SplitterDistance = 241
        Me.SplitContainer1.TabIndex = 1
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
        Me.SplitContainer2.Size = New System.Drawing.Size(932, 241)
        Me.SplitContainer2.SplitterDistance = 46
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MSG_TITLE_SEARCH)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.DATE_END_SEARCH)
        Me.GroupBox1.Controls.Add(Me.DATE_START_SEARCH)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(932, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "검색"
        '
        'MSG_TITLE_SEARCH
        '
        Me.MSG_TITLE_SEARCH.Location = New System.Drawing.Point(120, 16)
        Me.MSG_TITLE_SEARCH.Name = "MSG_TITLE_SEARCH"
        Me.MSG_TITLE_SEARCH.Size = New System.Drawing.Size(297, 21)
        Me.MSG_TITLE_SEARCH.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 12)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "제목 또는 메세지"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(625, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 12)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = " 예 : 20191101"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DATE_END_SEARCH
        '
        Me.DATE_END_SEARCH.Location = New System.Drawing.Point(544, 14)
        Me.DATE_END_SEARCH.Name = "DATE_END_SEARCH"
        Me.DATE_END_SEARCH.Size = New System.Drawing.Size(75, 21)
        Me.DATE_END_SEARCH.TabIndex = 2
        '
        'DATE_START_SEARCH
        '
        Me.DATE_START_SEARCH.Location = New System.Drawing.Point(459, 14)
        Me.DATE_START_SEARCH.Name = "DATE_START_SEARCH"
        Me.DATE_START_SEARCH.Size = New System.Drawing.Size(66, 21)
        Me.DATE_START_SEARCH.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(425, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "날짜"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(725, 14)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(520, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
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
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(932, 191)
        Me.DataGridView.TabIndex = 0
        '
        'MSG_FILE_SERVER
        '
        Me.MSG_FILE_SERVER.Location = New System.Drawing.Point(76, 344)
        Me.MSG_FILE_SERVER.Name = "MSG_FILE_SERVER"
        Me.MSG_FILE_SERVER.ReadOnly = True
        Me.MSG_FILE_SERVER.Size = New System.Drawing.Size(297, 21)
        Me.MSG_FILE_SERVER.TabIndex = 1474
        Me.MSG_FILE_SERVER.Visible = False
        '
        '첨부화일찾기
        '
        Me.첨부화일찾기.Location = New System.Drawing.Point(415, 299)
        Me.첨부화일찾기.Name = "첨부화일찾기"
        Me.첨부화일찾기.Size = New System.Drawing.Size(84, 21)
        Me.첨부화일찾기.TabIndex = 1473
        Me.첨부화일찾기.Text = "화일찾기"
        Me.ToolTip1.SetToolTip(Me.첨부화일찾기, "이미지찾기")
        Me.첨부화일찾기.UseVisualStyleBackColor = True
        '
        'MSG_FILE
        '
        Me.MSG_FILE.AllowDrop = True
        Me.MSG_FILE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MSG_FILE.Location = New System.Drawing.Point(76, 297)
        Me.MSG_FILE.Multiline = True
        Me.MSG_FILE.Name = "MSG_FILE"
        Me.MSG_FILE.ReadOnly = True
        Me.MSG_FILE.Size = New System.Drawing.Size(333, 48)
        Me.MSG_FILE.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.MSG_FILE, "화일을 추가하시려면 드레그&드롭하세요.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 303)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 1471
        Me.Label9.Text = "첨부화일"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_GSOUT
        '
        Me.BT_GSOUT.AutoSize = True
        Me.BT_GSOUT.Location = New System.Drawing.Point(803, 346)
        Me.BT_GSOUT.Name = "BT_GSOUT"
        Me.BT_GSOUT.Size = New System.Drawing.Size(84, 16)
        Me.BT_GSOUT.TabIndex = 1470
        Me.BT_GSOUT.Text = "외부사용자"
        Me.BT_GSOUT.UseVisualStyleBackColor = True
        Me.BT_GSOUT.Visible = False
        '
        'BT_GSIN
        '
        Me.BT_GSIN.AutoSize = True
        Me.BT_GSIN.Location = New System.Drawing.Point(803, 329)
        Me.BT_GSIN.Name = "BT_GSIN"
        Me.BT_GSIN.Size = New System.Drawing.Size(132, 16)
        Me.BT_GSIN.TabIndex = 1469
        Me.BT_GSIN.Text = "금성풍력내부사용자"
        Me.BT_GSIN.UseVisualStyleBackColor = True
        Me.BT_GSIN.Visible = False
        '
        '이미지화일찾기
        '
        Me.이미지화일찾기.Location = New System.Drawing.Point(415, 116)
        Me.이미지화일찾기.Name = "이미지화일찾기"
        Me.이미지화일찾기.Size = New System.Drawing.Size(84, 21)
        Me.이미지화일찾기.TabIndex = 1468
        Me.이미지화일찾기.Text = "화일찾기"
        Me.ToolTip1.SetToolTip(Me.이미지화일찾기, "이미지찾기")
        Me.이미지화일찾기.UseVisualStyleBackColor = True
        '
        'MSG_IMAGE
        '
        Me.MSG_IMAGE.AllowDrop = True
        Me.MSG_IMAGE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MSG_IMAGE.Location = New System.Drawing.Point(76, 114)
        Me.MSG_IMAGE.Multiline = True
        Me.MSG_IMAGE.Name = "MSG_IMAGE"
        Me.MSG_IMAGE.ReadOnly = True
        Me.MSG_IMAGE.Size = New System.Drawing.Size(333, 48)
        Me.MSG_IMAGE.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.MSG_IMAGE, "화일을 추가하시려면 드레그&드롭하세요.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(379, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 12)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = " 예 : 20191101"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(379, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 12)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = " 예 : 20191101"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MSG_IMAGE_SERVER
        '
        Me.MSG_IMAGE_SERVER.Location = New System.Drawing.Point(516, 302)
        Me.MSG_IMAGE_SERVER.Name = "MSG_IMAGE_SERVER"
        Me.MSG_IMAGE_SERVER.ReadOnly = True
        Me.MSG_IMAGE_SERVER.Size = New System.Drawing.Size(297, 21)
        Me.MSG_IMAGE_SERVER.TabIndex = 174
        Me.MSG_IMAGE_SERVER.Visible = False
        '
        'BT_TEST
        '
        Me.BT_TEST.ForeColor = System.Drawing.Color.Blue
        Me.BT_TEST.Location = New System.Drawing.Point(516, 329)
        Me.BT_TEST.Name = "BT_TEST"
        Me.BT_TEST.Size = New System.Drawing.Size(78, 28)
        Me.BT_TEST.TabIndex = 173
        Me.BT_TEST.TabStop = False
        Me.BT_TEST.Text = "화면 테스트"
        Me.BT_TEST.UseVisualStyleBackColor = True
        '
        'IMAGE_FILE_PIC
        '
        Me.IMAGE_FILE_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.IMAGE_FILE_PIC.Location = New System.Drawing.Point(516, 43)
        Me.IMAGE_FILE_PIC.Name = "IMAGE_FILE_PIC"
        Me.IMAGE_FILE_PIC.Size = New System.Drawing.Size(394, 248)
        Me.IMAGE_FILE_PIC.TabIndex = 172
        Me.IMAGE_FILE_PIC.TabStop = False
        '
        'BT_DELETE
        '
        Me.BT_DELETE.ForeColor = System.Drawing.Color.Blue
        Me.BT_DELETE.Location = New System.Drawing.Point(803, 10)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(107, 23)
        Me.BT_DELETE.TabIndex = 171
        Me.BT_DELETE.TabStop = False
        Me.BT_DELETE.Text = "삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 170
        Me.Label7.Text = "이미지"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSG_TITLE
        '
        Me.MSG_TITLE.Location = New System.Drawing.Point(76, 91)
        Me.MSG_TITLE.Name = "MSG_TITLE"
        Me.MSG_TITLE.Size = New System.Drawing.Size(297, 21)
        Me.MSG_TITLE.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "제목"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DATE_END
        '
        Me.DATE_END.Location = New System.Drawing.Point(76, 65)
        Me.DATE_END.Name = "DATE_END"
        Me.DATE_END.Size = New System.Drawing.Size(297, 21)
        Me.DATE_END.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "종료일"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DATE_START
        '
        Me.DATE_START.Location = New System.Drawing.Point(76, 39)
        Me.DATE_START.Name = "DATE_START"
        Me.DATE_START.Size = New System.Drawing.Size(297, 21)
        Me.DATE_START.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "시작일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSG_NO
        '
        Me.MSG_NO.Enabled = False
        Me.MSG_NO.Location = New System.Drawing.Point(76, 13)
        Me.MSG_NO.Name = "MSG_NO"
        Me.MSG_NO.Size = New System.Drawing.Size(297, 21)
        Me.MSG_NO.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 12)
        Me.Label13.TabIndex = 138
        Me.Label13.Text = "MSG NO"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DB_UPDATE
        '
        Me.DB_UPDATE.ForeColor = System.Drawing.Color.Blue
        Me.DB_UPDATE.Location = New System.Drawing.Point(682, 10)
        Me.DB_UPDATE.Name = "DB_UPDATE"
        Me.DB_UPDATE.Size = New System.Drawing.Size(107, 23)
        Me.DB_UPDATE.TabIndex = 59
        Me.DB_UPDATE.TabStop = False
        Me.DB_UPDATE.Text = "수정등록"
        Me.DB_UPDATE.UseVisualStyleBackColor = True
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(447, 10)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(107, 23)
        Me.화면정리.TabIndex = 56
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        'BT_ADD
        '
        Me.BT_ADD.ForeColor = System.Drawing.Color.Blue
        Me.BT_ADD.Location = New System.Drawing.Point(569, 10)
        Me.BT_ADD.Name = "BT_ADD"
        Me.BT_ADD.Size = New System.Drawing.Size(107, 23)
        Me.BT_ADD.TabIndex = 16
        Me.BT_ADD.TabStop = False
        Me.BT_ADD.Text = "신규등록"
        Me.BT_ADD.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(600, 337)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 12)
        Me.Label10.TabIndex = 1475
        Me.Label10.Text = "저장후 화면테스트가 가능합니다."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_SYSTEM_MSG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 613)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SYSTEM_MSG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_SYSTEM_MSG"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IMAGE_FILE_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MSG_CONTENTS As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DATE_END_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents DATE_START_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT_TEST As System.Windows.Forms.Button
    Friend WithEvents IMAGE_FILE_PIC As System.Windows.Forms.PictureBox
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MSG_TITLE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DATE_END As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DATE_START As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MSG_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DB_UPDATE As System.Windows.Forms.Button
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents BT_ADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MSG_TITLE_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MSG_IMAGE_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 이미지화일찾기 As System.Windows.Forms.Button
    Friend WithEvents MSG_IMAGE As System.Windows.Forms.TextBox
    Friend WithEvents BT_GSOUT As System.Windows.Forms.CheckBox
    Friend WithEvents BT_GSIN As System.Windows.Forms.CheckBox
    Friend WithEvents MSG_FILE_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents 첨부화일찾기 As System.Windows.Forms.Button
    Friend WithEvents MSG_FILE As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
End Namespace
