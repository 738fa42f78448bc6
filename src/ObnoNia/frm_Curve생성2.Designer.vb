Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Curve생성2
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_Y1POS_END_VALUE = New System.Windows.Forms.TextBox()
        Me.TB_Y1POS_START_VALUE = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB_Y1POS_END = New System.Windows.Forms.TextBox()
        Me.TB_Y1POS_START = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_YPOS_END_VALUE = New System.Windows.Forms.TextBox()
        Me.TB_YPOS_START_VALUE = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB_YPOS_END = New System.Windows.Forms.TextBox()
        Me.TB_YPOS_START = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_XPOS_END_VALUE = New System.Windows.Forms.TextBox()
        Me.TB_XPOS_START_VALUE = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB_XPOS_END = New System.Windows.Forms.TextBox()
        Me.TB_XPOS_START = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BT_정압붙여넣기 = New System.Windows.Forms.Button()
        Me.CB_TOP = New System.Windows.Forms.CheckBox()
        Me.CB커브선택 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BT_미세조정 = New System.Windows.Forms.Button()
        Me.Label_MouseMove = New System.Windows.Forms.Label()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btPolygon = New System.Windows.Forms.ToolStripButton()
        Me.btSpline = New System.Windows.Forms.ToolStripButton()
        Me.btBezier = New System.Windows.Forms.ToolStripButton()
        Me.btBezierPathPoints = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lbPointer = New System.Windows.Forms.ToolStripLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_RPM = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BT_SAVE = New System.Windows.Forms.Button()
        Me.CB_CURVE_NAME = New System.Windows.Forms.ComboBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.GrayText
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label_MouseMove)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbGraph)
        Me.SplitContainer1.Size = New System.Drawing.Size(1098, 734)
        Me.SplitContainer1.SplitterDistance = 215
        Me.SplitContainer1.TabIndex = 60
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGrid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB_CURVE_NAME)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_SAVE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_RPM)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_Y1POS_END_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_Y1POS_START_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_Y1POS_END)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_Y1POS_START)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_YPOS_END_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_YPOS_START_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_YPOS_END)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_YPOS_START)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_XPOS_END_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_XPOS_START_VALUE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_XPOS_END)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TB_XPOS_START)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_정압붙여넣기)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB_TOP)
        Me.SplitContainer2.Panel2.Controls.Add(Me.CB커브선택)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ComboBox1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_미세조정)
        Me.SplitContainer2.Size = New System.Drawing.Size(215, 734)
        Me.SplitContainer2.SplitterDistance = 205
        Me.SplitContainer2.TabIndex = 74
        '
        'DataGrid
        '
        Me.DataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.RowHeadersWidth = 30
        Me.DataGrid.RowTemplate.Height = 23
        Me.DataGrid.Size = New System.Drawing.Size(215, 205)
        Me.DataGrid.TabIndex = 62
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.붙여넣기ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(123, 26)
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 340)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 169)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "그래프박스설정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. X축시자 위치를 선택후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   => 마우스 중간버튼(휠)로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & _
    "       위치를 지정" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  순서는 현재 빨간바탕이" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  원하는 포지션임." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. 그래프 값을 입력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. 그리드에 값입력" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. 그래프확인 버튼클릭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5. 미세조정을 한후에" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   미세조정적용 버튼 클릭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6. 그래프선택전에 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    미세조정적용필요."
        '
        'TB_Y1POS_END_VALUE
        '
        Me.TB_Y1POS_END_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Y1POS_END_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_Y1POS_END_VALUE.Location = New System.Drawing.Point(145, 314)
        Me.TB_Y1POS_END_VALUE.Name = "TB_Y1POS_END_VALUE"
        Me.TB_Y1POS_END_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_Y1POS_END_VALUE.TabIndex = 132
        Me.TB_Y1POS_END_VALUE.Tag = "1"
        Me.TB_Y1POS_END_VALUE.Text = "10"
        '
        'TB_Y1POS_START_VALUE
        '
        Me.TB_Y1POS_START_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Y1POS_START_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_Y1POS_START_VALUE.Location = New System.Drawing.Point(145, 290)
        Me.TB_Y1POS_START_VALUE.Name = "TB_Y1POS_START_VALUE"
        Me.TB_Y1POS_START_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_Y1POS_START_VALUE.TabIndex = 131
        Me.TB_Y1POS_START_VALUE.Tag = "1"
        Me.TB_Y1POS_START_VALUE.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 319)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 130
        Me.Label16.Text = "Y1_축종료"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Y1POS_END
        '
        Me.TB_Y1POS_END.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Y1POS_END.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_Y1POS_END.Location = New System.Drawing.Point(92, 314)
        Me.TB_Y1POS_END.Name = "TB_Y1POS_END"
        Me.TB_Y1POS_END.Size = New System.Drawing.Size(42, 22)
        Me.TB_Y1POS_END.TabIndex = 129
        Me.TB_Y1POS_END.Tag = "1"
        Me.TB_Y1POS_END.Text = "340"
        '
        'TB_Y1POS_START
        '
        Me.TB_Y1POS_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Y1POS_START.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_Y1POS_START.Location = New System.Drawing.Point(92, 290)
        Me.TB_Y1POS_START.Name = "TB_Y1POS_START"
        Me.TB_Y1POS_START.Size = New System.Drawing.Size(42, 22)
        Me.TB_Y1POS_START.TabIndex = 127
        Me.TB_Y1POS_START.Tag = "1"
        Me.TB_Y1POS_START.Text = "660"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 295)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 128
        Me.Label17.Text = "Y1_축시작"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_YPOS_END_VALUE
        '
        Me.TB_YPOS_END_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_YPOS_END_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_YPOS_END_VALUE.Location = New System.Drawing.Point(145, 262)
        Me.TB_YPOS_END_VALUE.Name = "TB_YPOS_END_VALUE"
        Me.TB_YPOS_END_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_YPOS_END_VALUE.TabIndex = 126
        Me.TB_YPOS_END_VALUE.Tag = "1"
        Me.TB_YPOS_END_VALUE.Text = "100"
        '
        'TB_YPOS_START_VALUE
        '
        Me.TB_YPOS_START_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_YPOS_START_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_YPOS_START_VALUE.Location = New System.Drawing.Point(145, 238)
        Me.TB_YPOS_START_VALUE.Name = "TB_YPOS_START_VALUE"
        Me.TB_YPOS_START_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_YPOS_START_VALUE.TabIndex = 125
        Me.TB_YPOS_START_VALUE.Tag = "1"
        Me.TB_YPOS_START_VALUE.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "Y_축종료"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_YPOS_END
        '
        Me.TB_YPOS_END.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_YPOS_END.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_YPOS_END.Location = New System.Drawing.Point(92, 262)
        Me.TB_YPOS_END.Name = "TB_YPOS_END"
        Me.TB_YPOS_END.Size = New System.Drawing.Size(42, 22)
        Me.TB_YPOS_END.TabIndex = 123
        Me.TB_YPOS_END.Tag = "1"
        Me.TB_YPOS_END.Text = "20"
        '
        'TB_YPOS_START
        '
        Me.TB_YPOS_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB_YPOS_START.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_YPOS_START.Location = New System.Drawing.Point(92, 238)
        Me.TB_YPOS_START.Name = "TB_YPOS_START"
        Me.TB_YPOS_START.Size = New System.Drawing.Size(42, 22)
        Me.TB_YPOS_START.TabIndex = 119
        Me.TB_YPOS_START.Tag = "1"
        Me.TB_YPOS_START.Text = "320"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 243)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 120
        Me.Label15.Text = "Y_축시작"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_XPOS_END_VALUE
        '
        Me.TB_XPOS_END_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_XPOS_END_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_XPOS_END_VALUE.Location = New System.Drawing.Point(145, 204)
        Me.TB_XPOS_END_VALUE.Name = "TB_XPOS_END_VALUE"
        Me.TB_XPOS_END_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_XPOS_END_VALUE.TabIndex = 118
        Me.TB_XPOS_END_VALUE.Tag = "1"
        Me.TB_XPOS_END_VALUE.Text = "100"
        '
        'TB_XPOS_START_VALUE
        '
        Me.TB_XPOS_START_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_XPOS_START_VALUE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_XPOS_START_VALUE.Location = New System.Drawing.Point(145, 181)
        Me.TB_XPOS_START_VALUE.Name = "TB_XPOS_START_VALUE"
        Me.TB_XPOS_START_VALUE.Size = New System.Drawing.Size(42, 22)
        Me.TB_XPOS_START_VALUE.TabIndex = 117
        Me.TB_XPOS_START_VALUE.Tag = "1"
        Me.TB_XPOS_START_VALUE.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 209)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "X_축종료"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_XPOS_END
        '
        Me.TB_XPOS_END.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_XPOS_END.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_XPOS_END.Location = New System.Drawing.Point(92, 204)
        Me.TB_XPOS_END.Name = "TB_XPOS_END"
        Me.TB_XPOS_END.Size = New System.Drawing.Size(42, 22)
        Me.TB_XPOS_END.TabIndex = 115
        Me.TB_XPOS_END.Tag = "1"
        Me.TB_XPOS_END.Text = "800"
        '
        'TB_XPOS_START
        '
        Me.TB_XPOS_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_XPOS_START.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_XPOS_START.Location = New System.Drawing.Point(92, 181)
        Me.TB_XPOS_START.Name = "TB_XPOS_START"
        Me.TB_XPOS_START.Size = New System.Drawing.Size(42, 22)
        Me.TB_XPOS_START.TabIndex = 111
        Me.TB_XPOS_START.Tag = "1"
        Me.TB_XPOS_START.Text = "80"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(19, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "X_축시작"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(140, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 114
        Me.Label11.Text = "그래프값"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(89, 165)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "위치"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_정압붙여넣기
        '
        Me.BT_정압붙여넣기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_정압붙여넣기.Location = New System.Drawing.Point(3, 3)
        Me.BT_정압붙여넣기.Name = "BT_정압붙여넣기"
        Me.BT_정압붙여넣기.Size = New System.Drawing.Size(101, 34)
        Me.BT_정압붙여넣기.TabIndex = 87
        Me.BT_정압붙여넣기.Text = "좌표붙여넣기"
        Me.ToolTip1.SetToolTip(Me.BT_정압붙여넣기, "엑셀에서 cOPY하신후에 붙여넣을수 있습니다.")
        Me.BT_정압붙여넣기.UseVisualStyleBackColor = False
        '
        'CB_TOP
        '
        Me.CB_TOP.AutoSize = True
        Me.CB_TOP.Location = New System.Drawing.Point(4, 142)
        Me.CB_TOP.Name = "CB_TOP"
        Me.CB_TOP.Size = New System.Drawing.Size(73, 16)
        Me.CB_TOP.TabIndex = 104
        Me.CB_TOP.Text = "화면TOP"
        Me.CB_TOP.UseVisualStyleBackColor = True
        '
        'CB커브선택
        '
        Me.CB커브선택.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB커브선택.FormattingEnabled = True
        Me.CB커브선택.Items.AddRange(New Object() {"Y 축", "Y 1 축"})
        Me.CB커브선택.Location = New System.Drawing.Point(113, 11)
        Me.CB커브선택.Name = "CB커브선택"
        Me.CB커브선택.Size = New System.Drawing.Size(96, 20)
        Me.CB커브선택.TabIndex = 90
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(74, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "화면투명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox1.Location = New System.Drawing.Point(154, 137)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(55, 20)
        Me.ComboBox1.TabIndex = 88
        Me.ComboBox1.Text = "100"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 29)
        Me.Button1.TabIndex = 73
        Me.Button1.Text = "그래프확인"
        Me.ToolTip1.SetToolTip(Me.Button1, "그리드에 입력한 커브를 화면에 표시합니다.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BT_미세조정
        '
        Me.BT_미세조정.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_미세조정.Location = New System.Drawing.Point(117, 100)
        Me.BT_미세조정.Name = "BT_미세조정"
        Me.BT_미세조정.Size = New System.Drawing.Size(96, 34)
        Me.BT_미세조정.TabIndex = 102
        Me.BT_미세조정.Text = "미세조정적용"
        Me.ToolTip1.SetToolTip(Me.BT_미세조정, "우측 그래프를 조정한 자료를 적용합니다.")
        Me.BT_미세조정.UseVisualStyleBackColor = False
        '
        'Label_MouseMove
        '
        Me.Label_MouseMove.AutoSize = True
        Me.Label_MouseMove.BackColor = System.Drawing.Color.Transparent
        Me.Label_MouseMove.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label_MouseMove.ForeColor = System.Drawing.Color.Yellow
        Me.Label_MouseMove.Location = New System.Drawing.Point(333, 21)
        Me.Label_MouseMove.Name = "Label_MouseMove"
        Me.Label_MouseMove.Size = New System.Drawing.Size(189, 13)
        Me.Label_MouseMove.TabIndex = 77
        Me.Label_MouseMove.Text = "풍량:100, 정압:100, 축동력:100"
        Me.Label_MouseMove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label_MouseMove, "마우스의 위치에 대한 풍량 정압을 나타냅니다.")
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(879, 734)
        Me.pbGraph.TabIndex = 16
        Me.pbGraph.TabStop = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(123, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripMenuItem1.Text = "붙여넣기"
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
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btPolygon, Me.btSpline, Me.btBezier, Me.btBezierPathPoints, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.lbPointer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(1098, 25)
        Me.ToolStrip1.TabIndex = 61
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'btPolygon
        '
        Me.btPolygon.CheckOnClick = True
        Me.btPolygon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btPolygon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btPolygon.Name = "btPolygon"
        Me.btPolygon.Size = New System.Drawing.Size(55, 22)
        Me.btPolygon.Text = "Polygon"
        '
        'btSpline
        '
        Me.btSpline.CheckOnClick = True
        Me.btSpline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btSpline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btSpline.Name = "btSpline"
        Me.btSpline.Size = New System.Drawing.Size(75, 22)
        Me.btSpline.Text = "CubicSpline"
        '
        'btBezier
        '
        Me.btBezier.CheckOnClick = True
        Me.btBezier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezier.Name = "btBezier"
        Me.btBezier.Size = New System.Drawing.Size(76, 22)
        Me.btBezier.Text = "BezierSpline"
        '
        'btBezierPathPoints
        '
        Me.btBezierPathPoints.CheckOnClick = True
        Me.btBezierPathPoints.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btBezierPathPoints.Enabled = False
        Me.btBezierPathPoints.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btBezierPathPoints.Name = "btBezierPathPoints"
        Me.btBezierPathPoints.Size = New System.Drawing.Size(100, 22)
        Me.btBezierPathPoints.Text = "BezierPathPoints"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(84, 22)
        Me.ToolStripLabel1.Text = "Curve-Pointer:"
        '
        'lbPointer
        '
        Me.lbPointer.BackColor = System.Drawing.Color.White
        Me.lbPointer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lbPointer.Name = "lbPointer"
        Me.lbPointer.Size = New System.Drawing.Size(55, 22)
        Me.lbPointer.Text = "lbPointer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "커브명칭"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_RPM
        '
        Me.TB_RPM.BackColor = System.Drawing.Color.White
        Me.TB_RPM.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_RPM.Location = New System.Drawing.Point(64, 69)
        Me.TB_RPM.Name = "TB_RPM"
        Me.TB_RPM.Size = New System.Drawing.Size(65, 22)
        Me.TB_RPM.TabIndex = 136
        Me.TB_RPM.Tag = "1"
        Me.TB_RPM.Text = "80"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "RPM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(133, 65)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(76, 29)
        Me.BT_SAVE.TabIndex = 138
        Me.BT_SAVE.Text = "자료저장"
        Me.ToolTip1.SetToolTip(Me.BT_SAVE, "그리드에 입력된 자료와 커브명칭, RPM을  저장합니다.")
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'CB_CURVE_NAME
        '
        Me.CB_CURVE_NAME.FormattingEnabled = True
        Me.CB_CURVE_NAME.Items.AddRange(New Object() {"Y 축", "Y 1 축"})
        Me.CB_CURVE_NAME.Location = New System.Drawing.Point(64, 40)
        Me.CB_CURVE_NAME.Name = "CB_CURVE_NAME"
        Me.CB_CURVE_NAME.Size = New System.Drawing.Size(143, 20)
        Me.CB_CURVE_NAME.TabIndex = 139
        '
        'frm_Curve생성2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 734)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Curve생성2"
        Me.Text = "Curve생성"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CB커브선택 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_MouseMove As System.Windows.Forms.Label
    Friend WithEvents BT_미세조정 As System.Windows.Forms.Button
    Friend WithEvents CB_TOP As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btPolygon As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSpline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezier As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezierPathPoints As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbPointer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT_정압붙여넣기 As System.Windows.Forms.Button
    Friend WithEvents TB_Y1POS_END_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents TB_Y1POS_START_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_Y1POS_END As System.Windows.Forms.TextBox
    Friend WithEvents TB_Y1POS_START As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_YPOS_END_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents TB_YPOS_START_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_YPOS_END As System.Windows.Forms.TextBox
    Friend WithEvents TB_YPOS_START As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_XPOS_END_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents TB_XPOS_START_VALUE As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_XPOS_END As System.Windows.Forms.TextBox
    Friend WithEvents TB_XPOS_START As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_CURVE_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents TB_RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
