Namespace ObnoNia
Partial Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Tab_Graph_Org = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer9 = New System.Windows.Forms.SplitContainer()
        Me.DataGridViewAmca = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB_AMCA_RPM_EDIT = New System.Windows.Forms.TextBox()
        Me.TB_AMCA_DENSITY = New System.Windows.Forms.TextBox()
        Me.TB_AMCA_IMPELLER_EDIT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_AMCA_MODEL = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BT_AMCA_ADD = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TB_AMCA_RPM = New System.Windows.Forms.TextBox()
        Me.TB_AMCA_IMPELLER = New System.Windows.Forms.TextBox()
        Me.TB_AMCA_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer10 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.cboFan = New System.Windows.Forms.ComboBox()
        Me.cboFanDetail = New System.Windows.Forms.ComboBox()
        Me.DataGridViewStd = New System.Windows.Forms.DataGridView()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB_STD_RPM_EDIT = New System.Windows.Forms.TextBox()
        Me.TB_STD_DENSITY = New System.Windows.Forms.TextBox()
        Me.TB_STD_IMPELLER_EDIT = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB_STD_MODEL = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BT_STD_ADD = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TB_STD_RPM = New System.Windows.Forms.TextBox()
        Me.TB_STD_IMPELLER = New System.Windows.Forms.TextBox()
        Me.TB_STD_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.TB_Project2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB_Project1 = New System.Windows.Forms.TextBox()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.TB_Project_No = New System.Windows.Forms.TextBox()
        Me.TB_Project0 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DataGridViewTest = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB_TEST_RPM_EDIT = New System.Windows.Forms.TextBox()
        Me.TB_TEST_DENSITY = New System.Windows.Forms.TextBox()
        Me.TB_TEST_IMPELLER_EDIT = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TB_TEST_MODEL = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BT_TEST_ADD = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TB_TEST_RPM = New System.Windows.Forms.TextBox()
        Me.TB_TEST_IMPELLER = New System.Windows.Forms.TextBox()
        Me.TB_TEST_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.CB_Tolerance = New System.Windows.Forms.CheckBox()
        Me.BT_CURVE_DISP = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ES = New System.Windows.Forms.CheckBox()
        Me.CB_ET = New System.Windows.Forms.CheckBox()
        Me.CB_H = New System.Windows.Forms.CheckBox()
        Me.CB_PT = New System.Windows.Forms.CheckBox()
        Me.CB_PS = New System.Windows.Forms.CheckBox()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.LV_CURVE = New System.Windows.Forms.ListView()
        Me.ColGubun = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colModel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_RPM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_RPM_EDIT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_IMPELLER = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_IMPELLER_EDIT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_DENSITY = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_Color = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BT_DOWN = New System.Windows.Forms.Button()
        Me.BT_UP = New System.Windows.Forms.Button()
        Me.BT_DELETE_CURVE = New System.Windows.Forms.Button()
        Me.TB_RPM_EDIT = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TB_DENSITY = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB_IMPELLER_EDIT = New System.Windows.Forms.TextBox()
        Me.BT_EDIT_CURVE = New System.Windows.Forms.Button()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.pbGraph_PRINT = New System.Windows.Forms.PictureBox()
        Me.DataCurve = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NOW_POINT = New System.Windows.Forms.TextBox()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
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
        Me.Tab_Graph_Org.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer9.Panel1.SuspendLayout()
        Me.SplitContainer9.Panel2.SuspendLayout()
        Me.SplitContainer9.SuspendLayout()
        CType(Me.DataGridViewAmca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer10.Panel1.SuspendLayout()
        Me.SplitContainer10.Panel2.SuspendLayout()
        Me.SplitContainer10.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.DataGridViewStd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.DataGridViewTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer1.Size = New System.Drawing.Size(1360, 741)
        Me.SplitContainer1.SplitterDistance = 292
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer2.Size = New System.Drawing.Size(1360, 292)
        Me.SplitContainer2.SplitterDistance = 667
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Tab_Graph_Org)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_Tolerance)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_CURVE_DISP)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_ES)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_ET)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_H)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_PT)
        Me.SplitContainer3.Panel2.Controls.Add(Me.CB_PS)
        Me.SplitContainer3.Size = New System.Drawing.Size(667, 292)
        Me.SplitContainer3.SplitterDistance = 261
        Me.SplitContainer3.TabIndex = 1
        '
        'Tab_Graph_Org
        '
        Me.Tab_Graph_Org.Controls.Add(Me.TabPage1)
        Me.Tab_Graph_Org.Controls.Add(Me.TabPage2)
        Me.Tab_Graph_Org.Controls.Add(Me.TabPage3)
        Me.Tab_Graph_Org.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Graph_Org.Location = New System.Drawing.Point(0, 0)
        Me.Tab_Graph_Org.Name = "Tab_Graph_Org"
        Me.Tab_Graph_Org.SelectedIndex = 0
        Me.Tab_Graph_Org.Size = New System.Drawing.Size(667, 261)
        Me.Tab_Graph_Org.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(659, 235)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Amca Curve"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer9
        '
        Me.SplitContainer9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer9.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer9.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer9.Name = "SplitContainer9"
        '
        'SplitContainer9.Panel1
        '
        Me.SplitContainer9.Panel1.Controls.Add(Me.DataGridViewAmca)
        '
        'SplitContainer9.Panel2
        '
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_RPM_EDIT)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_DENSITY)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_IMPELLER_EDIT)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_MODEL)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer9.Panel2.Controls.Add(Me.BT_AMCA_ADD)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_RPM)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_IMPELLER)
        Me.SplitContainer9.Panel2.Controls.Add(Me.TB_AMCA_COLOR)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer9.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer9.Size = New System.Drawing.Size(653, 229)
        Me.SplitContainer9.SplitterDistance = 455
        Me.SplitContainer9.TabIndex = 205
        '
        'DataGridViewAmca
        '
        Me.DataGridViewAmca.AllowUserToAddRows = False
        Me.DataGridViewAmca.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewAmca.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewAmca.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewAmca.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewAmca.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewAmca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewAmca.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewAmca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewAmca.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewAmca.Name = "DataGridViewAmca"
        Me.DataGridViewAmca.ReadOnly = True
        Me.DataGridViewAmca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridViewAmca.RowHeadersVisible = False
        Me.DataGridViewAmca.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridViewAmca.RowTemplate.Height = 23
        Me.DataGridViewAmca.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewAmca.Size = New System.Drawing.Size(455, 229)
        Me.DataGridViewAmca.TabIndex = 82
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "모델"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "환산임펠러경"
        '
        'TB_AMCA_RPM_EDIT
        '
        Me.TB_AMCA_RPM_EDIT.Location = New System.Drawing.Point(81, 51)
        Me.TB_AMCA_RPM_EDIT.Name = "TB_AMCA_RPM_EDIT"
        Me.TB_AMCA_RPM_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_AMCA_RPM_EDIT.TabIndex = 15
        '
        'TB_AMCA_DENSITY
        '
        Me.TB_AMCA_DENSITY.Location = New System.Drawing.Point(81, 117)
        Me.TB_AMCA_DENSITY.Name = "TB_AMCA_DENSITY"
        Me.TB_AMCA_DENSITY.Size = New System.Drawing.Size(66, 21)
        Me.TB_AMCA_DENSITY.TabIndex = 19
        Me.TB_AMCA_DENSITY.Text = "1.2"
        '
        'TB_AMCA_IMPELLER_EDIT
        '
        Me.TB_AMCA_IMPELLER_EDIT.Location = New System.Drawing.Point(81, 95)
        Me.TB_AMCA_IMPELLER_EDIT.Name = "TB_AMCA_IMPELLER_EDIT"
        Me.TB_AMCA_IMPELLER_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_AMCA_IMPELLER_EDIT.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "환산회전수"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "환산밀도"
        '
        'TB_AMCA_MODEL
        '
        Me.TB_AMCA_MODEL.Enabled = False
        Me.TB_AMCA_MODEL.Location = New System.Drawing.Point(38, 7)
        Me.TB_AMCA_MODEL.Name = "TB_AMCA_MODEL"
        Me.TB_AMCA_MODEL.Size = New System.Drawing.Size(152, 21)
        Me.TB_AMCA_MODEL.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "임펠러경"
        '
        'BT_AMCA_ADD
        '
        Me.BT_AMCA_ADD.Location = New System.Drawing.Point(5, 202)
        Me.BT_AMCA_ADD.Name = "BT_AMCA_ADD"
        Me.BT_AMCA_ADD.Size = New System.Drawing.Size(94, 23)
        Me.BT_AMCA_ADD.TabIndex = 18
        Me.BT_AMCA_ADD.Text = "Add Curve"
        Me.BT_AMCA_ADD.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(151, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 12)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "mm"
        '
        'TB_AMCA_RPM
        '
        Me.TB_AMCA_RPM.Enabled = False
        Me.TB_AMCA_RPM.Location = New System.Drawing.Point(81, 29)
        Me.TB_AMCA_RPM.Name = "TB_AMCA_RPM"
        Me.TB_AMCA_RPM.Size = New System.Drawing.Size(66, 21)
        Me.TB_AMCA_RPM.TabIndex = 9
        '
        'TB_AMCA_IMPELLER
        '
        Me.TB_AMCA_IMPELLER.Enabled = False
        Me.TB_AMCA_IMPELLER.Location = New System.Drawing.Point(81, 73)
        Me.TB_AMCA_IMPELLER.Name = "TB_AMCA_IMPELLER"
        Me.TB_AMCA_IMPELLER.Size = New System.Drawing.Size(66, 21)
        Me.TB_AMCA_IMPELLER.TabIndex = 11
        '
        'TB_AMCA_COLOR
        '
        Me.TB_AMCA_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_AMCA_COLOR.FormattingEnabled = True
        Me.TB_AMCA_COLOR.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_AMCA_COLOR.Location = New System.Drawing.Point(5, 140)
        Me.TB_AMCA_COLOR.Name = "TB_AMCA_COLOR"
        Me.TB_AMCA_COLOR.Size = New System.Drawing.Size(185, 20)
        Me.TB_AMCA_COLOR.TabIndex = 204
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(151, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 12)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "mm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "회전수"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer10)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(659, 235)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Std Curve"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer10
        '
        Me.SplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer10.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer10.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer10.Name = "SplitContainer10"
        '
        'SplitContainer10.Panel1
        '
        Me.SplitContainer10.Panel1.Controls.Add(Me.SplitContainer5)
        '
        'SplitContainer10.Panel2
        '
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_RPM_EDIT)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_DENSITY)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_IMPELLER_EDIT)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_MODEL)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer10.Panel2.Controls.Add(Me.BT_STD_ADD)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_RPM)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_IMPELLER)
        Me.SplitContainer10.Panel2.Controls.Add(Me.TB_STD_COLOR)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer10.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer10.Size = New System.Drawing.Size(653, 229)
        Me.SplitContainer10.SplitterDistance = 455
        Me.SplitContainer10.TabIndex = 206
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.cboFan)
        Me.SplitContainer5.Panel1.Controls.Add(Me.cboFanDetail)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.DataGridViewStd)
        Me.SplitContainer5.Size = New System.Drawing.Size(455, 229)
        Me.SplitContainer5.SplitterDistance = 27
        Me.SplitContainer5.TabIndex = 159
        '
        'cboFan
        '
        Me.cboFan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFan.FormattingEnabled = True
        Me.cboFan.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.cboFan.Location = New System.Drawing.Point(3, 3)
        Me.cboFan.Name = "cboFan"
        Me.cboFan.Size = New System.Drawing.Size(180, 20)
        Me.cboFan.TabIndex = 16
        Me.cboFan.Tag = "AIR FOIL"
        '
        'cboFanDetail
        '
        Me.cboFanDetail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFanDetail.FormattingEnabled = True
        Me.cboFanDetail.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.cboFanDetail.Location = New System.Drawing.Point(189, 3)
        Me.cboFanDetail.Name = "cboFanDetail"
        Me.cboFanDetail.Size = New System.Drawing.Size(112, 20)
        Me.cboFanDetail.TabIndex = 17
        '
        'DataGridViewStd
        '
        Me.DataGridViewStd.AllowUserToAddRows = False
        Me.DataGridViewStd.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewStd.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewStd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewStd.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewStd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewStd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewStd.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewStd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewStd.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewStd.Name = "DataGridViewStd"
        Me.DataGridViewStd.ReadOnly = True
        Me.DataGridViewStd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridViewStd.RowHeadersVisible = False
        Me.DataGridViewStd.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridViewStd.RowTemplate.Height = 23
        Me.DataGridViewStd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewStd.Size = New System.Drawing.Size(455, 198)
        Me.DataGridViewStd.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "모델"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 99)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "환산임펠러경"
        '
        'TB_STD_RPM_EDIT
        '
        Me.TB_STD_RPM_EDIT.Location = New System.Drawing.Point(81, 51)
        Me.TB_STD_RPM_EDIT.Name = "TB_STD_RPM_EDIT"
        Me.TB_STD_RPM_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_STD_RPM_EDIT.TabIndex = 15
        '
        'TB_STD_DENSITY
        '
        Me.TB_STD_DENSITY.Location = New System.Drawing.Point(81, 117)
        Me.TB_STD_DENSITY.Name = "TB_STD_DENSITY"
        Me.TB_STD_DENSITY.Size = New System.Drawing.Size(66, 21)
        Me.TB_STD_DENSITY.TabIndex = 19
        Me.TB_STD_DENSITY.Text = "1.2"
        '
        'TB_STD_IMPELLER_EDIT
        '
        Me.TB_STD_IMPELLER_EDIT.Location = New System.Drawing.Point(81, 95)
        Me.TB_STD_IMPELLER_EDIT.Name = "TB_STD_IMPELLER_EDIT"
        Me.TB_STD_IMPELLER_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_STD_IMPELLER_EDIT.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 55)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "환산회전수"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "환산밀도"
        '
        'TB_STD_MODEL
        '
        Me.TB_STD_MODEL.Enabled = False
        Me.TB_STD_MODEL.Location = New System.Drawing.Point(38, 7)
        Me.TB_STD_MODEL.Name = "TB_STD_MODEL"
        Me.TB_STD_MODEL.Size = New System.Drawing.Size(152, 21)
        Me.TB_STD_MODEL.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 77)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "임펠러경"
        '
        'BT_STD_ADD
        '
        Me.BT_STD_ADD.Location = New System.Drawing.Point(5, 166)
        Me.BT_STD_ADD.Name = "BT_STD_ADD"
        Me.BT_STD_ADD.Size = New System.Drawing.Size(94, 23)
        Me.BT_STD_ADD.TabIndex = 18
        Me.BT_STD_ADD.Text = "Add Curve"
        Me.BT_STD_ADD.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(151, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 12)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "mm"
        '
        'TB_STD_RPM
        '
        Me.TB_STD_RPM.Enabled = False
        Me.TB_STD_RPM.Location = New System.Drawing.Point(81, 29)
        Me.TB_STD_RPM.Name = "TB_STD_RPM"
        Me.TB_STD_RPM.Size = New System.Drawing.Size(66, 21)
        Me.TB_STD_RPM.TabIndex = 9
        '
        'TB_STD_IMPELLER
        '
        Me.TB_STD_IMPELLER.Enabled = False
        Me.TB_STD_IMPELLER.Location = New System.Drawing.Point(81, 73)
        Me.TB_STD_IMPELLER.Name = "TB_STD_IMPELLER"
        Me.TB_STD_IMPELLER.Size = New System.Drawing.Size(66, 21)
        Me.TB_STD_IMPELLER.TabIndex = 11
        '
        'TB_STD_COLOR
        '
        Me.TB_STD_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_STD_COLOR.FormattingEnabled = True
        Me.TB_STD_COLOR.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_STD_COLOR.Location = New System.Drawing.Point(5, 140)
        Me.TB_STD_COLOR.Name = "TB_STD_COLOR"
        Me.TB_STD_COLOR.Size = New System.Drawing.Size(185, 20)
        Me.TB_STD_COLOR.TabIndex = 204
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(151, 99)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 12)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "mm"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 33)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 12)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "회전수"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(659, 235)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Test Curve"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer11.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer11.Name = "SplitContainer11"
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.SplitContainer7)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_RPM_EDIT)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_DENSITY)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_IMPELLER_EDIT)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label32)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_MODEL)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label33)
        Me.SplitContainer11.Panel2.Controls.Add(Me.BT_TEST_ADD)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label34)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_RPM)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_IMPELLER)
        Me.SplitContainer11.Panel2.Controls.Add(Me.TB_TEST_COLOR)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label35)
        Me.SplitContainer11.Panel2.Controls.Add(Me.Label36)
        Me.SplitContainer11.Size = New System.Drawing.Size(659, 235)
        Me.SplitContainer11.SplitterDistance = 455
        Me.SplitContainer11.TabIndex = 206
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.TB_Project2)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer7.Panel1.Controls.Add(Me.TB_Project1)
        Me.SplitContainer7.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer7.Panel1.Controls.Add(Me.TB_Project_No)
        Me.SplitContainer7.Panel1.Controls.Add(Me.TB_Project0)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label17)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.DataGridViewTest)
        Me.SplitContainer7.Size = New System.Drawing.Size(455, 235)
        Me.SplitContainer7.SplitterDistance = 58
        Me.SplitContainer7.TabIndex = 0
        '
        'TB_Project2
        '
        Me.TB_Project2.Location = New System.Drawing.Point(244, 29)
        Me.TB_Project2.Name = "TB_Project2"
        Me.TB_Project2.Size = New System.Drawing.Size(83, 21)
        Me.TB_Project2.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 12)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Test No"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 12)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Customer"
        '
        'TB_Project1
        '
        Me.TB_Project1.Location = New System.Drawing.Point(244, 4)
        Me.TB_Project1.Name = "TB_Project1"
        Me.TB_Project1.Size = New System.Drawing.Size(83, 21)
        Me.TB_Project1.TabIndex = 17
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(333, 30)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(67, 23)
        Me.BT_SEARCH.TabIndex = 14
        Me.BT_SEARCH.Text = "검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'TB_Project_No
        '
        Me.TB_Project_No.Location = New System.Drawing.Point(76, 7)
        Me.TB_Project_No.Name = "TB_Project_No"
        Me.TB_Project_No.Size = New System.Drawing.Size(100, 21)
        Me.TB_Project_No.TabIndex = 15
        '
        'TB_Project0
        '
        Me.TB_Project0.Location = New System.Drawing.Point(76, 32)
        Me.TB_Project0.Name = "TB_Project0"
        Me.TB_Project0.Size = New System.Drawing.Size(100, 21)
        Me.TB_Project0.TabIndex = 16
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(182, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 12)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Project"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(182, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Location"
        '
        'DataGridViewTest
        '
        Me.DataGridViewTest.AllowUserToAddRows = False
        Me.DataGridViewTest.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTest.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTest.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewTest.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTest.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTest.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewTest.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewTest.Name = "DataGridViewTest"
        Me.DataGridViewTest.ReadOnly = True
        Me.DataGridViewTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridViewTest.RowHeadersVisible = False
        Me.DataGridViewTest.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTest.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTest.RowTemplate.Height = 23
        Me.DataGridViewTest.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewTest.Size = New System.Drawing.Size(455, 173)
        Me.DataGridViewTest.TabIndex = 82
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "모델"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 102)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 12)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "환산임펠러경"
        '
        'TB_TEST_RPM_EDIT
        '
        Me.TB_TEST_RPM_EDIT.Location = New System.Drawing.Point(84, 54)
        Me.TB_TEST_RPM_EDIT.Name = "TB_TEST_RPM_EDIT"
        Me.TB_TEST_RPM_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_TEST_RPM_EDIT.TabIndex = 15
        '
        'TB_TEST_DENSITY
        '
        Me.TB_TEST_DENSITY.Location = New System.Drawing.Point(84, 120)
        Me.TB_TEST_DENSITY.Name = "TB_TEST_DENSITY"
        Me.TB_TEST_DENSITY.Size = New System.Drawing.Size(66, 21)
        Me.TB_TEST_DENSITY.TabIndex = 19
        Me.TB_TEST_DENSITY.Text = "1.2"
        '
        'TB_TEST_IMPELLER_EDIT
        '
        Me.TB_TEST_IMPELLER_EDIT.Location = New System.Drawing.Point(84, 98)
        Me.TB_TEST_IMPELLER_EDIT.Name = "TB_TEST_IMPELLER_EDIT"
        Me.TB_TEST_IMPELLER_EDIT.Size = New System.Drawing.Size(66, 21)
        Me.TB_TEST_IMPELLER_EDIT.TabIndex = 17
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "환산회전수"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 124)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = "환산밀도"
        '
        'TB_TEST_MODEL
        '
        Me.TB_TEST_MODEL.Enabled = False
        Me.TB_TEST_MODEL.Location = New System.Drawing.Point(41, 10)
        Me.TB_TEST_MODEL.Name = "TB_TEST_MODEL"
        Me.TB_TEST_MODEL.Size = New System.Drawing.Size(140, 21)
        Me.TB_TEST_MODEL.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 80)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "임펠러경"
        '
        'BT_TEST_ADD
        '
        Me.BT_TEST_ADD.Location = New System.Drawing.Point(8, 169)
        Me.BT_TEST_ADD.Name = "BT_TEST_ADD"
        Me.BT_TEST_ADD.Size = New System.Drawing.Size(94, 23)
        Me.BT_TEST_ADD.TabIndex = 18
        Me.BT_TEST_ADD.Text = "Add Curve"
        Me.BT_TEST_ADD.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(154, 80)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 12)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = "mm"
        '
        'TB_TEST_RPM
        '
        Me.TB_TEST_RPM.Location = New System.Drawing.Point(84, 32)
        Me.TB_TEST_RPM.Name = "TB_TEST_RPM"
        Me.TB_TEST_RPM.Size = New System.Drawing.Size(66, 21)
        Me.TB_TEST_RPM.TabIndex = 9
        '
        'TB_TEST_IMPELLER
        '
        Me.TB_TEST_IMPELLER.Location = New System.Drawing.Point(84, 76)
        Me.TB_TEST_IMPELLER.Name = "TB_TEST_IMPELLER"
        Me.TB_TEST_IMPELLER.Size = New System.Drawing.Size(66, 21)
        Me.TB_TEST_IMPELLER.TabIndex = 11
        '
        'TB_TEST_COLOR
        '
        Me.TB_TEST_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_TEST_COLOR.FormattingEnabled = True
        Me.TB_TEST_COLOR.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_TEST_COLOR.Location = New System.Drawing.Point(8, 143)
        Me.TB_TEST_COLOR.Name = "TB_TEST_COLOR"
        Me.TB_TEST_COLOR.Size = New System.Drawing.Size(185, 20)
        Me.TB_TEST_COLOR.TabIndex = 204
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(154, 102)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 12)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "mm"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "회전수"
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(574, 2)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(91, 23)
        Me.BT_EXCELL.TabIndex = 21
        Me.BT_EXCELL.Text = "Excell 출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'CB_Tolerance
        '
        Me.CB_Tolerance.AutoSize = True
        Me.CB_Tolerance.ForeColor = System.Drawing.Color.Blue
        Me.CB_Tolerance.Location = New System.Drawing.Point(352, 6)
        Me.CB_Tolerance.Name = "CB_Tolerance"
        Me.CB_Tolerance.Size = New System.Drawing.Size(81, 16)
        Me.CB_Tolerance.TabIndex = 20
        Me.CB_Tolerance.Text = "Tolerance"
        Me.CB_Tolerance.UseVisualStyleBackColor = True
        '
        'BT_CURVE_DISP
        '
        Me.BT_CURVE_DISP.Location = New System.Drawing.Point(439, 2)
        Me.BT_CURVE_DISP.Name = "BT_CURVE_DISP"
        Me.BT_CURVE_DISP.Size = New System.Drawing.Size(113, 23)
        Me.BT_CURVE_DISP.TabIndex = 19
        Me.BT_CURVE_DISP.Text = "Curve Drawing"
        Me.BT_CURVE_DISP.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(5, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "표시항목"
        '
        'CB_ES
        '
        Me.CB_ES.AutoSize = True
        Me.CB_ES.ForeColor = System.Drawing.Color.Blue
        Me.CB_ES.Location = New System.Drawing.Point(230, 6)
        Me.CB_ES.Name = "CB_ES"
        Me.CB_ES.Size = New System.Drawing.Size(55, 16)
        Me.CB_ES.TabIndex = 4
        Me.CB_ES.Text = "Q-ηS"
        Me.CB_ES.UseVisualStyleBackColor = True
        '
        'CB_ET
        '
        Me.CB_ET.AutoSize = True
        Me.CB_ET.Checked = True
        Me.CB_ET.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ET.ForeColor = System.Drawing.Color.Blue
        Me.CB_ET.Location = New System.Drawing.Point(291, 5)
        Me.CB_ET.Name = "CB_ET"
        Me.CB_ET.Size = New System.Drawing.Size(55, 16)
        Me.CB_ET.TabIndex = 3
        Me.CB_ET.Text = "Q-ηT"
        Me.CB_ET.UseVisualStyleBackColor = True
        '
        'CB_H
        '
        Me.CB_H.AutoSize = True
        Me.CB_H.Checked = True
        Me.CB_H.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_H.ForeColor = System.Drawing.Color.Blue
        Me.CB_H.Location = New System.Drawing.Point(177, 5)
        Me.CB_H.Name = "CB_H"
        Me.CB_H.Size = New System.Drawing.Size(47, 16)
        Me.CB_H.TabIndex = 2
        Me.CB_H.Text = "Q-H"
        Me.CB_H.UseVisualStyleBackColor = True
        '
        'CB_PT
        '
        Me.CB_PT.AutoSize = True
        Me.CB_PT.Checked = True
        Me.CB_PT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_PT.ForeColor = System.Drawing.Color.Blue
        Me.CB_PT.Location = New System.Drawing.Point(116, 5)
        Me.CB_PT.Name = "CB_PT"
        Me.CB_PT.Size = New System.Drawing.Size(55, 16)
        Me.CB_PT.TabIndex = 1
        Me.CB_PT.Text = "Q-PT"
        Me.CB_PT.UseVisualStyleBackColor = True
        '
        'CB_PS
        '
        Me.CB_PS.AutoSize = True
        Me.CB_PS.ForeColor = System.Drawing.Color.Blue
        Me.CB_PS.Location = New System.Drawing.Point(64, 5)
        Me.CB_PS.Name = "CB_PS"
        Me.CB_PS.Size = New System.Drawing.Size(55, 16)
        Me.CB_PS.TabIndex = 0
        Me.CB_PS.Text = "Q-PS"
        Me.CB_PS.UseVisualStyleBackColor = True
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.LV_CURVE)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.BT_DOWN)
        Me.SplitContainer8.Panel2.Controls.Add(Me.BT_UP)
        Me.SplitContainer8.Panel2.Controls.Add(Me.BT_DELETE_CURVE)
        Me.SplitContainer8.Panel2.Controls.Add(Me.TB_RPM_EDIT)
        Me.SplitContainer8.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer8.Panel2.Controls.Add(Me.TB_COLOR)
        Me.SplitContainer8.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer8.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer8.Panel2.Controls.Add(Me.TB_DENSITY)
        Me.SplitContainer8.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer8.Panel2.Controls.Add(Me.TB_IMPELLER_EDIT)
        Me.SplitContainer8.Panel2.Controls.Add(Me.BT_EDIT_CURVE)
        Me.SplitContainer8.Size = New System.Drawing.Size(689, 292)
        Me.SplitContainer8.SplitterDistance = 227
        Me.SplitContainer8.TabIndex = 50
        '
        'LV_CURVE
        '
        Me.LV_CURVE.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LV_CURVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LV_CURVE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LV_CURVE.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColGubun, Me.colModel, Me.col_RPM, Me.col_RPM_EDIT, Me.col_IMPELLER, Me.col_IMPELLER_EDIT, Me.Col_DENSITY, Me.Col_Color})
        Me.LV_CURVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LV_CURVE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV_CURVE.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LV_CURVE.ForeColor = System.Drawing.Color.Black
        Me.LV_CURVE.FullRowSelect = True
        Me.LV_CURVE.HideSelection = False
        Me.LV_CURVE.Location = New System.Drawing.Point(0, 0)
        Me.LV_CURVE.Margin = New System.Windows.Forms.Padding(0)
        Me.LV_CURVE.MultiSelect = False
        Me.LV_CURVE.Name = "LV_CURVE"
        Me.LV_CURVE.Size = New System.Drawing.Size(689, 227)
        Me.LV_CURVE.TabIndex = 49
        Me.LV_CURVE.UseCompatibleStateImageBehavior = False
        Me.LV_CURVE.View = System.Windows.Forms.View.Details
        '
        'ColGubun
        '
        Me.ColGubun.Text = "구분"
        Me.ColGubun.Width = 55
        '
        'colModel
        '
        Me.colModel.Text = "모델"
        Me.colModel.Width = 80
        '
        'col_RPM
        '
        Me.col_RPM.Text = "회전수"
        Me.col_RPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.col_RPM.Width = 64
        '
        'col_RPM_EDIT
        '
        Me.col_RPM_EDIT.Text = "환산회전수"
        Me.col_RPM_EDIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col_RPM_EDIT.Width = 79
        '
        'col_IMPELLER
        '
        Me.col_IMPELLER.Text = "임펠러경"
        Me.col_IMPELLER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.col_IMPELLER.Width = 64
        '
        'col_IMPELLER_EDIT
        '
        Me.col_IMPELLER_EDIT.Text = "환산임펠러"
        Me.col_IMPELLER_EDIT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.col_IMPELLER_EDIT.Width = 84
        '
        'Col_DENSITY
        '
        Me.Col_DENSITY.Text = "환산밀도"
        Me.Col_DENSITY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_DENSITY.Width = 66
        '
        'Col_Color
        '
        Me.Col_Color.Text = "Color"
        Me.Col_Color.Width = 168
        '
        'BT_DOWN
        '
        Me.BT_DOWN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BT_DOWN.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_DOWN.Location = New System.Drawing.Point(484, 5)
        Me.BT_DOWN.Name = "BT_DOWN"
        Me.BT_DOWN.Size = New System.Drawing.Size(58, 26)
        Me.BT_DOWN.TabIndex = 216
        Me.BT_DOWN.Text = "▼"
        Me.BT_DOWN.UseVisualStyleBackColor = False
        '
        'BT_UP
        '
        Me.BT_UP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BT_UP.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_UP.Location = New System.Drawing.Point(420, 5)
        Me.BT_UP.Name = "BT_UP"
        Me.BT_UP.Size = New System.Drawing.Size(58, 26)
        Me.BT_UP.TabIndex = 215
        Me.BT_UP.Text = "▲"
        Me.BT_UP.UseVisualStyleBackColor = False
        '
        'BT_DELETE_CURVE
        '
        Me.BT_DELETE_CURVE.Location = New System.Drawing.Point(308, 30)
        Me.BT_DELETE_CURVE.Name = "BT_DELETE_CURVE"
        Me.BT_DELETE_CURVE.Size = New System.Drawing.Size(89, 23)
        Me.BT_DELETE_CURVE.TabIndex = 214
        Me.BT_DELETE_CURVE.Text = "Delete Curve"
        Me.BT_DELETE_CURVE.UseVisualStyleBackColor = True
        '
        'TB_RPM_EDIT
        '
        Me.TB_RPM_EDIT.Location = New System.Drawing.Point(78, 3)
        Me.TB_RPM_EDIT.Name = "TB_RPM_EDIT"
        Me.TB_RPM_EDIT.Size = New System.Drawing.Size(52, 21)
        Me.TB_RPM_EDIT.TabIndex = 212
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(0, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 213
        Me.Label20.Text = "환산회전수"
        '
        'TB_COLOR
        '
        Me.TB_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_COLOR.FormattingEnabled = True
        Me.TB_COLOR.Items.AddRange(New Object() {"red", "blue"})
        Me.TB_COLOR.Location = New System.Drawing.Point(3, 30)
        Me.TB_COLOR.Name = "TB_COLOR"
        Me.TB_COLOR.Size = New System.Drawing.Size(185, 20)
        Me.TB_COLOR.TabIndex = 211
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(273, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 12)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "mm"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(306, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 209
        Me.Label18.Text = "환산밀도"
        '
        'TB_DENSITY
        '
        Me.TB_DENSITY.Location = New System.Drawing.Point(365, 5)
        Me.TB_DENSITY.Name = "TB_DENSITY"
        Me.TB_DENSITY.Size = New System.Drawing.Size(32, 21)
        Me.TB_DENSITY.TabIndex = 208
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(136, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 207
        Me.Label19.Text = "환산임펠러경"
        '
        'TB_IMPELLER_EDIT
        '
        Me.TB_IMPELLER_EDIT.Location = New System.Drawing.Point(214, 4)
        Me.TB_IMPELLER_EDIT.Name = "TB_IMPELLER_EDIT"
        Me.TB_IMPELLER_EDIT.Size = New System.Drawing.Size(53, 21)
        Me.TB_IMPELLER_EDIT.TabIndex = 206
        '
        'BT_EDIT_CURVE
        '
        Me.BT_EDIT_CURVE.Location = New System.Drawing.Point(203, 28)
        Me.BT_EDIT_CURVE.Name = "BT_EDIT_CURVE"
        Me.BT_EDIT_CURVE.Size = New System.Drawing.Size(74, 23)
        Me.BT_EDIT_CURVE.TabIndex = 205
        Me.BT_EDIT_CURVE.Text = "Edit Curve"
        Me.BT_EDIT_CURVE.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.pbGraph)
        Me.SplitContainer4.Panel1.Controls.Add(Me.pbGraph_PRINT)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer4.Size = New System.Drawing.Size(1360, 445)
        Me.SplitContainer4.SplitterDistance = 997
        Me.SplitContainer4.TabIndex = 0
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Margin = New System.Windows.Forms.Padding(0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(997, 445)
        Me.pbGraph.TabIndex = 17
        Me.pbGraph.TabStop = False
        '
        'pbGraph_PRINT
        '
        Me.pbGraph_PRINT.AccessibleName = "Picture"
        Me.pbGraph_PRINT.BackColor = System.Drawing.Color.Transparent
        Me.pbGraph_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph_PRINT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph_PRINT.Location = New System.Drawing.Point(825, 159)
        Me.pbGraph_PRINT.Name = "pbGraph_PRINT"
        Me.pbGraph_PRINT.Size = New System.Drawing.Size(50, 50)
        Me.pbGraph_PRINT.TabIndex = 65
        Me.pbGraph_PRINT.TabStop = False
        Me.pbGraph_PRINT.Visible = False
        '
        'DataCurve
        '
        Me.DataCurve.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.DataCurve.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataCurve.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataCurve.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.DataCurve.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataCurve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataCurve.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DataCurve.ForeColor = System.Drawing.Color.Black
        Me.DataCurve.FullRowSelect = True
        Me.DataCurve.HideSelection = False
        Me.DataCurve.Location = New System.Drawing.Point(0, 0)
        Me.DataCurve.Margin = New System.Windows.Forms.Padding(0)
        Me.DataCurve.MultiSelect = False
        Me.DataCurve.Name = "DataCurve"
        Me.DataCurve.Size = New System.Drawing.Size(359, 286)
        Me.DataCurve.TabIndex = 50
        Me.DataCurve.UseCompatibleStateImageBehavior = False
        Me.DataCurve.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Pt"
        Me.ColumnHeader1.Width = 55
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Pv"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 55
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Ps"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Q"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 54
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "H"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 47
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Nt"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 54
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Ns"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 45
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "성능커브관리(커브비교)"
        '
        'NOW_POINT
        '
        Me.NOW_POINT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NOW_POINT.Location = New System.Drawing.Point(0, 0)
        Me.NOW_POINT.Multiline = True
        Me.NOW_POINT.Name = "NOW_POINT"
        Me.NOW_POINT.Size = New System.Drawing.Size(359, 155)
        Me.NOW_POINT.TabIndex = 51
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.DataCurve)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.NOW_POINT)
        Me.SplitContainer6.Size = New System.Drawing.Size(359, 445)
        Me.SplitContainer6.SplitterDistance = 286
        Me.SplitContainer6.TabIndex = 52
        '
        'frm_CurveManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 741)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_CurveManager"
        Me.Text = "성능커브관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Tab_Graph_Org.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer9.Panel1.ResumeLayout(False)
        Me.SplitContainer9.Panel2.ResumeLayout(False)
        Me.SplitContainer9.Panel2.PerformLayout()
        CType(Me.SplitContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer9.ResumeLayout(False)
        CType(Me.DataGridViewAmca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer10.Panel1.ResumeLayout(False)
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        Me.SplitContainer10.Panel2.PerformLayout()
        CType(Me.SplitContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer10.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.DataGridViewStd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        Me.SplitContainer11.Panel2.PerformLayout()
        CType(Me.SplitContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer11.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.DataGridViewTest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.Panel2.PerformLayout()
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer8.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGraph_PRINT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
