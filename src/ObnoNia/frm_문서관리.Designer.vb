Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_문서관리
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_문서관리))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.GroupProp = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbBOX19 = New System.Windows.Forms.TextBox()
        Me.tbBOX16 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbBOX17 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbBOX20 = New System.Windows.Forms.TextBox()
        Me.tbBOX18 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tbBOX14 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbBOX02 = New System.Windows.Forms.TextBox()
        Me.tbBOX13 = New System.Windows.Forms.TextBox()
        Me.tbBOX04 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbBOX15 = New System.Windows.Forms.TextBox()
        Me.tbFILE_NAME = New System.Windows.Forms.TextBox()
        Me.tbBOX09 = New System.Windows.Forms.TextBox()
        Me.tbBOX06 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbBOX11 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbBOX07 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbBOX12 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbBOX10 = New System.Windows.Forms.TextBox()
        Me.tbBOX01 = New System.Windows.Forms.TextBox()
        Me.tbBOX08 = New System.Windows.Forms.TextBox()
        Me.tbBOX03 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbBOX05 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.COMBI_NAME = New System.Windows.Forms.Label()
        Me.lbP_CODE = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LEBEL = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupProp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(863, 635)
        Me.SplitContainer1.SplitterDistance = 223
        Me.SplitContainer1.TabIndex = 2
        '
        'TreeView
        '
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.ImageIndex = 1
        Me.TreeView.ImageList = Me.imageList1
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Name = "TreeView"
        TreeNode1.Name = "ROOR"
        TreeNode1.Tag = "ROOT"
        TreeNode1.Text = "\"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1})
        Me.TreeView.SelectedImageIndex = 0
        Me.TreeView.ShowNodeToolTips = True
        Me.TreeView.Size = New System.Drawing.Size(223, 635)
        Me.TreeView.StateImageList = Me.imageList1
        Me.TreeView.TabIndex = 1
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "MU1.bmp")
        Me.imageList1.Images.SetKeyName(1, "MU.bmp")
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupProp)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(636, 635)
        Me.SplitContainer2.SplitterDistance = 252
        Me.SplitContainer2.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToResizeColumns = False
        Me.DataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView.BackgroundColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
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
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(636, 252)
        Me.DataGridView.TabIndex = 0
        '
        'GroupProp
        '
        Me.GroupProp.Controls.Add(Me.Button4)
        Me.GroupProp.Controls.Add(Me.Label18)
        Me.GroupProp.Controls.Add(Me.tbBOX19)
        Me.GroupProp.Controls.Add(Me.tbBOX16)
        Me.GroupProp.Controls.Add(Me.Label19)
        Me.GroupProp.Controls.Add(Me.tbBOX17)
        Me.GroupProp.Controls.Add(Me.Label20)
        Me.GroupProp.Controls.Add(Me.tbBOX20)
        Me.GroupProp.Controls.Add(Me.tbBOX18)
        Me.GroupProp.Controls.Add(Me.Label21)
        Me.GroupProp.Controls.Add(Me.Label22)
        Me.GroupProp.Controls.Add(Me.Button3)
        Me.GroupProp.Controls.Add(Me.Button2)
        Me.GroupProp.Controls.Add(Me.tbBOX14)
        Me.GroupProp.Controls.Add(Me.Label1)
        Me.GroupProp.Controls.Add(Me.Label13)
        Me.GroupProp.Controls.Add(Me.Button1)
        Me.GroupProp.Controls.Add(Me.Label12)
        Me.GroupProp.Controls.Add(Me.tbBOX02)
        Me.GroupProp.Controls.Add(Me.tbBOX13)
        Me.GroupProp.Controls.Add(Me.tbBOX04)
        Me.GroupProp.Controls.Add(Me.Label16)
        Me.GroupProp.Controls.Add(Me.Label7)
        Me.GroupProp.Controls.Add(Me.tbBOX15)
        Me.GroupProp.Controls.Add(Me.tbFILE_NAME)
        Me.GroupProp.Controls.Add(Me.tbBOX09)
        Me.GroupProp.Controls.Add(Me.tbBOX06)
        Me.GroupProp.Controls.Add(Me.Label14)
        Me.GroupProp.Controls.Add(Me.Label2)
        Me.GroupProp.Controls.Add(Me.tbBOX11)
        Me.GroupProp.Controls.Add(Me.Label3)
        Me.GroupProp.Controls.Add(Me.Label11)
        Me.GroupProp.Controls.Add(Me.tbBOX07)
        Me.GroupProp.Controls.Add(Me.Label10)
        Me.GroupProp.Controls.Add(Me.Label5)
        Me.GroupProp.Controls.Add(Me.tbBOX12)
        Me.GroupProp.Controls.Add(Me.Label6)
        Me.GroupProp.Controls.Add(Me.Label15)
        Me.GroupProp.Controls.Add(Me.Label4)
        Me.GroupProp.Controls.Add(Me.tbBOX10)
        Me.GroupProp.Controls.Add(Me.tbBOX01)
        Me.GroupProp.Controls.Add(Me.tbBOX08)
        Me.GroupProp.Controls.Add(Me.tbBOX03)
        Me.GroupProp.Controls.Add(Me.Label8)
        Me.GroupProp.Controls.Add(Me.tbBOX05)
        Me.GroupProp.Controls.Add(Me.Label9)
        Me.GroupProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupProp.Location = New System.Drawing.Point(0, 43)
        Me.GroupProp.Name = "GroupProp"
        Me.GroupProp.Size = New System.Drawing.Size(636, 336)
        Me.GroupProp.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button4.Location = New System.Drawing.Point(553, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 33)
        Me.Button4.TabIndex = 44
        Me.Button4.Text = "문서열기"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.Location = New System.Drawing.Point(322, 207)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 22)
        Me.Label18.TabIndex = 39
        Me.Label18.Tag = "16"
        Me.Label18.Text = "16"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX19
        '
        Me.tbBOX19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX19.Location = New System.Drawing.Point(424, 279)
        Me.tbBOX19.Multiline = True
        Me.tbBOX19.Name = "tbBOX19"
        Me.tbBOX19.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX19.TabIndex = 20
        Me.tbBOX19.Tag = "19"
        '
        'tbBOX16
        '
        Me.tbBOX16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX16.Location = New System.Drawing.Point(424, 207)
        Me.tbBOX16.Multiline = True
        Me.tbBOX16.Name = "tbBOX16"
        Me.tbBOX16.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX16.TabIndex = 17
        Me.tbBOX16.Tag = "16"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.Location = New System.Drawing.Point(323, 302)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 22)
        Me.Label19.TabIndex = 43
        Me.Label19.Tag = "20"
        Me.Label19.Text = "20"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX17
        '
        Me.tbBOX17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX17.Location = New System.Drawing.Point(424, 232)
        Me.tbBOX17.Multiline = True
        Me.tbBOX17.Name = "tbBOX17"
        Me.tbBOX17.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX17.TabIndex = 18
        Me.tbBOX17.Tag = "17"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.Location = New System.Drawing.Point(323, 279)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 22)
        Me.Label20.TabIndex = 42
        Me.Label20.Tag = "19"
        Me.Label20.Text = "19"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX20
        '
        Me.tbBOX20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX20.Location = New System.Drawing.Point(424, 302)
        Me.tbBOX20.Multiline = True
        Me.tbBOX20.Name = "tbBOX20"
        Me.tbBOX20.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX20.TabIndex = 21
        Me.tbBOX20.Tag = "20"
        '
        'tbBOX18
        '
        Me.tbBOX18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX18.Location = New System.Drawing.Point(424, 257)
        Me.tbBOX18.Multiline = True
        Me.tbBOX18.Name = "tbBOX18"
        Me.tbBOX18.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX18.TabIndex = 19
        Me.tbBOX18.Tag = "18"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label21.Location = New System.Drawing.Point(322, 230)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 22)
        Me.Label21.TabIndex = 40
        Me.Label21.Tag = "17"
        Me.Label21.Text = "17"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label22.Location = New System.Drawing.Point(322, 257)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 22)
        Me.Label22.TabIndex = 41
        Me.Label22.Tag = "18"
        Me.Label22.Text = "18"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button3.Location = New System.Drawing.Point(380, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 33)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "추가등록"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button2.Location = New System.Drawing.Point(463, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 33)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "수정등록"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tbBOX14
        '
        Me.tbBOX14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX14.Location = New System.Drawing.Point(424, 161)
        Me.tbBOX14.Multiline = True
        Me.tbBOX14.Name = "tbBOX14"
        Me.tbBOX14.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX14.TabIndex = 15
        Me.tbBOX14.Tag = "14"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "화일명"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(323, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 22)
        Me.Label13.TabIndex = 24
        Me.Label13.Tag = "14"
        Me.Label13.Text = "14"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(346, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "…"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(323, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 22)
        Me.Label12.TabIndex = 22
        Me.Label12.Tag = "15"
        Me.Label12.Text = "15"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX02
        '
        Me.tbBOX02.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX02.Location = New System.Drawing.Point(107, 114)
        Me.tbBOX02.Multiline = True
        Me.tbBOX02.Name = "tbBOX02"
        Me.tbBOX02.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX02.TabIndex = 3
        Me.tbBOX02.Tag = "2"
        '
        'tbBOX13
        '
        Me.tbBOX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX13.Location = New System.Drawing.Point(424, 138)
        Me.tbBOX13.Multiline = True
        Me.tbBOX13.Name = "tbBOX13"
        Me.tbBOX13.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX13.TabIndex = 14
        Me.tbBOX13.Tag = "13"
        '
        'tbBOX04
        '
        Me.tbBOX04.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX04.Location = New System.Drawing.Point(107, 162)
        Me.tbBOX04.Multiline = True
        Me.tbBOX04.Name = "tbBOX04"
        Me.tbBOX04.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX04.TabIndex = 5
        Me.tbBOX04.Tag = "4"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(325, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 22)
        Me.Label16.TabIndex = 30
        Me.Label16.Tag = "11"
        Me.Label16.Text = "11"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 22)
        Me.Label7.TabIndex = 12
        Me.Label7.Tag = "6"
        Me.Label7.Text = "06"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX15
        '
        Me.tbBOX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX15.Location = New System.Drawing.Point(424, 184)
        Me.tbBOX15.Multiline = True
        Me.tbBOX15.Name = "tbBOX15"
        Me.tbBOX15.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX15.TabIndex = 16
        Me.tbBOX15.Tag = "15"
        '
        'tbFILE_NAME
        '
        Me.tbFILE_NAME.Enabled = False
        Me.tbFILE_NAME.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbFILE_NAME.Location = New System.Drawing.Point(74, 15)
        Me.tbFILE_NAME.Name = "tbFILE_NAME"
        Me.tbFILE_NAME.Size = New System.Drawing.Size(266, 26)
        Me.tbFILE_NAME.TabIndex = 0
        '
        'tbBOX09
        '
        Me.tbBOX09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX09.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX09.Location = New System.Drawing.Point(107, 281)
        Me.tbBOX09.Multiline = True
        Me.tbBOX09.Name = "tbBOX09"
        Me.tbBOX09.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX09.TabIndex = 10
        Me.tbBOX09.Tag = "9"
        '
        'tbBOX06
        '
        Me.tbBOX06.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX06.Location = New System.Drawing.Point(107, 209)
        Me.tbBOX06.Multiline = True
        Me.tbBOX06.Name = "tbBOX06"
        Me.tbBOX06.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX06.TabIndex = 7
        Me.tbBOX06.Tag = "6"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(323, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 22)
        Me.Label14.TabIndex = 26
        Me.Label14.Tag = "13"
        Me.Label14.Text = "13"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = "1"
        Me.Label2.Text = "01"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX11
        '
        Me.tbBOX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX11.Location = New System.Drawing.Point(426, 91)
        Me.tbBOX11.Multiline = True
        Me.tbBOX11.Name = "tbBOX11"
        Me.tbBOX11.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX11.TabIndex = 12
        Me.tbBOX11.Tag = "11"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 22)
        Me.Label3.TabIndex = 4
        Me.Label3.Tag = "2"
        Me.Label3.Text = "02"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 304)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 22)
        Me.Label11.TabIndex = 20
        Me.Label11.Tag = "10"
        Me.Label11.Text = "10"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX07
        '
        Me.tbBOX07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX07.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX07.Location = New System.Drawing.Point(107, 234)
        Me.tbBOX07.Multiline = True
        Me.tbBOX07.Name = "tbBOX07"
        Me.tbBOX07.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX07.TabIndex = 8
        Me.tbBOX07.Tag = "7"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 281)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 22)
        Me.Label10.TabIndex = 18
        Me.Label10.Tag = "9"
        Me.Label10.Text = "09"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Tag = "4"
        Me.Label5.Text = "04"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX12
        '
        Me.tbBOX12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX12.Location = New System.Drawing.Point(424, 114)
        Me.tbBOX12.Multiline = True
        Me.tbBOX12.Name = "tbBOX12"
        Me.tbBOX12.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX12.TabIndex = 13
        Me.tbBOX12.Tag = "12"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Tag = "5"
        Me.Label6.Text = "05"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(323, 119)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 22)
        Me.Label15.TabIndex = 28
        Me.Label15.Tag = "12"
        Me.Label15.Text = "12"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 22)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = "3"
        Me.Label4.Text = "03"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX10
        '
        Me.tbBOX10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX10.Location = New System.Drawing.Point(107, 304)
        Me.tbBOX10.Multiline = True
        Me.tbBOX10.Name = "tbBOX10"
        Me.tbBOX10.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX10.TabIndex = 11
        Me.tbBOX10.Tag = "10"
        '
        'tbBOX01
        '
        Me.tbBOX01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX01.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX01.Location = New System.Drawing.Point(107, 91)
        Me.tbBOX01.Multiline = True
        Me.tbBOX01.Name = "tbBOX01"
        Me.tbBOX01.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX01.TabIndex = 2
        Me.tbBOX01.Tag = "1"
        '
        'tbBOX08
        '
        Me.tbBOX08.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX08.Location = New System.Drawing.Point(107, 259)
        Me.tbBOX08.Multiline = True
        Me.tbBOX08.Name = "tbBOX08"
        Me.tbBOX08.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX08.TabIndex = 9
        Me.tbBOX08.Tag = "8"
        '
        'tbBOX03
        '
        Me.tbBOX03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX03.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX03.Location = New System.Drawing.Point(107, 138)
        Me.tbBOX03.Multiline = True
        Me.tbBOX03.Name = "tbBOX03"
        Me.tbBOX03.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX03.TabIndex = 4
        Me.tbBOX03.Tag = "3"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 22)
        Me.Label8.TabIndex = 14
        Me.Label8.Tag = "7"
        Me.Label8.Text = "07"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbBOX05
        '
        Me.tbBOX05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbBOX05.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbBOX05.Location = New System.Drawing.Point(107, 186)
        Me.tbBOX05.Multiline = True
        Me.tbBOX05.Name = "tbBOX05"
        Me.tbBOX05.Size = New System.Drawing.Size(210, 22)
        Me.tbBOX05.TabIndex = 6
        Me.tbBOX05.Tag = "5"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 259)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 22)
        Me.Label9.TabIndex = 16
        Me.Label9.Tag = "8"
        Me.Label9.Text = "08"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(636, 43)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.COMBI_NAME)
        Me.GroupBox1.Controls.Add(Me.lbP_CODE)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.LEBEL)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(636, 43)
        Me.GroupBox1.TabIndex = 80
        Me.GroupBox1.TabStop = False
        '
        'COMBI_NAME
        '
        Me.COMBI_NAME.Dock = System.Windows.Forms.DockStyle.Right
        Me.COMBI_NAME.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.COMBI_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMBI_NAME.Location = New System.Drawing.Point(225, 17)
        Me.COMBI_NAME.Name = "COMBI_NAME"
        Me.COMBI_NAME.Size = New System.Drawing.Size(408, 23)
        Me.COMBI_NAME.TabIndex = 78
        Me.COMBI_NAME.Text = "2222"
        Me.COMBI_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbP_CODE
        '
        Me.lbP_CODE.AutoSize = True
        Me.lbP_CODE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbP_CODE.ForeColor = System.Drawing.Color.Blue
        Me.lbP_CODE.Location = New System.Drawing.Point(6, 20)
        Me.lbP_CODE.Name = "lbP_CODE"
        Me.lbP_CODE.Size = New System.Drawing.Size(70, 16)
        Me.lbP_CODE.TabIndex = 76
        Me.lbP_CODE.Text = "Label17"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(119, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 16)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = "Level : "
        '
        'LEBEL
        '
        Me.LEBEL.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LEBEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LEBEL.Location = New System.Drawing.Point(180, 20)
        Me.LEBEL.Name = "LEBEL"
        Me.LEBEL.Size = New System.Drawing.Size(27, 16)
        Me.LEBEL.TabIndex = 77
        Me.LEBEL.Text = "1111"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_문서관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 635)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_문서관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "문서관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupProp.ResumeLayout(False)
        Me.GroupProp.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tbFILE_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbP_CODE As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LEBEL As System.Windows.Forms.Label
    Friend WithEvents COMBI_NAME As System.Windows.Forms.Label
    Friend WithEvents tbBOX04 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX14 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbBOX08 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbBOX13 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbBOX05 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbBOX03 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbBOX15 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX09 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbBOX01 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbBOX07 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbBOX11 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBOX12 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbBOX06 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbBOX02 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbBOX10 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupProp As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbBOX19 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX16 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbBOX17 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbBOX20 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX18 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
End Namespace
