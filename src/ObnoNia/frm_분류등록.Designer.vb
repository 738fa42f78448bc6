Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_분류등록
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_분류등록))
		Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\")
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		Me.TreeView = New System.Windows.Forms.TreeView
		Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.LEBEL = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.lbP_CODE = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.COMBI_NAME = New System.Windows.Forms.Label
		Me.GroupProp = New System.Windows.Forms.GroupBox
		Me.tbBOX20 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.tbBOX19 = New System.Windows.Forms.TextBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.tbBOX17 = New System.Windows.Forms.TextBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.tbBOX18 = New System.Windows.Forms.TextBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.tbBOX16 = New System.Windows.Forms.TextBox
		Me.tbBOX04 = New System.Windows.Forms.TextBox
		Me.tbBOX14 = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.tbBOX08 = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.tbBOX13 = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.tbBOX05 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.tbBOX03 = New System.Windows.Forms.TextBox
		Me.Label16 = New System.Windows.Forms.Label
		Me.tbBOX15 = New System.Windows.Forms.TextBox
		Me.tbBOX09 = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.tbBOX01 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.tbBOX07 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.tbBOX11 = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.tbBOX12 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.tbBOX06 = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.tbBOX02 = New System.Windows.Forms.TextBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.tbBOX10 = New System.Windows.Forms.TextBox
		Me.btSAVE = New System.Windows.Forms.Button
		Me.TableGrid = New System.Windows.Forms.DataGridView
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SplitContainer2.Panel1.SuspendLayout()
		Me.SplitContainer2.Panel2.SuspendLayout()
		Me.SplitContainer2.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupProp.SuspendLayout()
		CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.SplitContainer1)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(998, 629)
		Me.Panel1.TabIndex = 0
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
		Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
		Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
		Me.SplitContainer1.Size = New System.Drawing.Size(998, 629)
		Me.SplitContainer1.SplitterDistance = 286
		Me.SplitContainer1.TabIndex = 0
		'
		'TreeView
		'
		Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TreeView.ImageIndex = 1
		Me.TreeView.ImageList = Me.imageList1
		Me.TreeView.Location = New System.Drawing.Point(0, 0)
		Me.TreeView.Name = "TreeView"
		TreeNode2.Name = "ROOR"
		TreeNode2.Tag = "ROOT"
		TreeNode2.Text = "\"
		Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode2})
		Me.TreeView.SelectedImageIndex = 0
		Me.TreeView.ShowNodeToolTips = True
		Me.TreeView.Size = New System.Drawing.Size(286, 629)
		Me.TreeView.StateImageList = Me.imageList1
		Me.TreeView.TabIndex = 0
		'
		'imageList1
		'
		Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
		Me.imageList1.Images.SetKeyName(0, "MU1.bmp")
		Me.imageList1.Images.SetKeyName(1, "MU.bmp")
		'
		'Panel2
		'
		Me.Panel2.AutoSize = True
		Me.Panel2.Controls.Add(Me.SplitContainer2)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(708, 629)
		Me.Panel2.TabIndex = 72
		'
		'SplitContainer2
		'
		Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer2.Name = "SplitContainer2"
		'
		'SplitContainer2.Panel1
		'
		Me.SplitContainer2.Panel1.Controls.Add(Me.Panel4)
		Me.SplitContainer2.Panel1.Controls.Add(Me.btSAVE)
		'
		'SplitContainer2.Panel2
		'
		Me.SplitContainer2.Panel2.Controls.Add(Me.TableGrid)
		Me.SplitContainer2.Size = New System.Drawing.Size(708, 629)
		Me.SplitContainer2.SplitterDistance = 225
		Me.SplitContainer2.TabIndex = 68
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.GroupBox2)
		Me.Panel4.Controls.Add(Me.GroupProp)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(0, 0)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(225, 594)
		Me.Panel4.TabIndex = 77
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.LEBEL)
		Me.GroupBox2.Controls.Add(Me.Button1)
		Me.GroupBox2.Controls.Add(Me.lbP_CODE)
		Me.GroupBox2.Controls.Add(Me.Label17)
		Me.GroupBox2.Controls.Add(Me.COMBI_NAME)
		Me.GroupBox2.Location = New System.Drawing.Point(3, 487)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(220, 104)
		Me.GroupBox2.TabIndex = 78
		Me.GroupBox2.TabStop = False
		'
		'LEBEL
		'
		Me.LEBEL.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.LEBEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LEBEL.Location = New System.Drawing.Point(72, 31)
		Me.LEBEL.Name = "LEBEL"
		Me.LEBEL.Size = New System.Drawing.Size(51, 16)
		Me.LEBEL.TabIndex = 73
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(123, 9)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(94, 26)
		Me.Button1.TabIndex = 76
		Me.Button1.Text = "상위속성복사"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'lbP_CODE
		'
		Me.lbP_CODE.AutoSize = True
		Me.lbP_CODE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.lbP_CODE.ForeColor = System.Drawing.Color.Blue
		Me.lbP_CODE.Location = New System.Drawing.Point(6, 12)
		Me.lbP_CODE.Name = "lbP_CODE"
		Me.lbP_CODE.Size = New System.Drawing.Size(70, 16)
		Me.lbP_CODE.TabIndex = 72
		Me.lbP_CODE.Text = "Label17"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(7, 31)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(69, 16)
		Me.Label17.TabIndex = 75
		Me.Label17.Text = "Level : "
		'
		'COMBI_NAME
		'
		Me.COMBI_NAME.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.COMBI_NAME.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.COMBI_NAME.ForeColor = System.Drawing.SystemColors.ControlText
		Me.COMBI_NAME.Location = New System.Drawing.Point(3, 55)
		Me.COMBI_NAME.Name = "COMBI_NAME"
		Me.COMBI_NAME.Size = New System.Drawing.Size(214, 46)
		Me.COMBI_NAME.TabIndex = 74
		'
		'GroupProp
		'
		Me.GroupProp.Controls.Add(Me.tbBOX20)
		Me.GroupProp.Controls.Add(Me.Label1)
		Me.GroupProp.Controls.Add(Me.tbBOX19)
		Me.GroupProp.Controls.Add(Me.Label18)
		Me.GroupProp.Controls.Add(Me.Label19)
		Me.GroupProp.Controls.Add(Me.tbBOX17)
		Me.GroupProp.Controls.Add(Me.Label20)
		Me.GroupProp.Controls.Add(Me.tbBOX18)
		Me.GroupProp.Controls.Add(Me.Label21)
		Me.GroupProp.Controls.Add(Me.tbBOX16)
		Me.GroupProp.Controls.Add(Me.tbBOX04)
		Me.GroupProp.Controls.Add(Me.tbBOX14)
		Me.GroupProp.Controls.Add(Me.Label13)
		Me.GroupProp.Controls.Add(Me.Label5)
		Me.GroupProp.Controls.Add(Me.Label4)
		Me.GroupProp.Controls.Add(Me.tbBOX08)
		Me.GroupProp.Controls.Add(Me.Label12)
		Me.GroupProp.Controls.Add(Me.tbBOX13)
		Me.GroupProp.Controls.Add(Me.Label9)
		Me.GroupProp.Controls.Add(Me.tbBOX05)
		Me.GroupProp.Controls.Add(Me.Label8)
		Me.GroupProp.Controls.Add(Me.tbBOX03)
		Me.GroupProp.Controls.Add(Me.Label16)
		Me.GroupProp.Controls.Add(Me.tbBOX15)
		Me.GroupProp.Controls.Add(Me.tbBOX09)
		Me.GroupProp.Controls.Add(Me.Label14)
		Me.GroupProp.Controls.Add(Me.tbBOX01)
		Me.GroupProp.Controls.Add(Me.Label6)
		Me.GroupProp.Controls.Add(Me.tbBOX07)
		Me.GroupProp.Controls.Add(Me.Label3)
		Me.GroupProp.Controls.Add(Me.tbBOX11)
		Me.GroupProp.Controls.Add(Me.Label11)
		Me.GroupProp.Controls.Add(Me.Label10)
		Me.GroupProp.Controls.Add(Me.tbBOX12)
		Me.GroupProp.Controls.Add(Me.Label2)
		Me.GroupProp.Controls.Add(Me.tbBOX06)
		Me.GroupProp.Controls.Add(Me.Label7)
		Me.GroupProp.Controls.Add(Me.tbBOX02)
		Me.GroupProp.Controls.Add(Me.Label15)
		Me.GroupProp.Controls.Add(Me.tbBOX10)
		Me.GroupProp.Dock = System.Windows.Forms.DockStyle.Top
		Me.GroupProp.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.GroupProp.Location = New System.Drawing.Point(0, 0)
		Me.GroupProp.Name = "GroupProp"
		Me.GroupProp.Size = New System.Drawing.Size(225, 485)
		Me.GroupProp.TabIndex = 77
		Me.GroupProp.TabStop = False
		Me.GroupProp.Text = "분류 속성명칭 정의"
		'
		'tbBOX20
		'
		Me.tbBOX20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX20.Location = New System.Drawing.Point(42, 459)
		Me.tbBOX20.Name = "tbBOX20"
		Me.tbBOX20.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX20.TabIndex = 35
		Me.tbBOX20.Tag = "20"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label1.Location = New System.Drawing.Point(13, 462)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(21, 13)
		Me.Label1.TabIndex = 37
		Me.Label1.Text = "20"
		'
		'tbBOX19
		'
		Me.tbBOX19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX19.Location = New System.Drawing.Point(42, 436)
		Me.tbBOX19.Name = "tbBOX19"
		Me.tbBOX19.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX19.TabIndex = 34
		Me.tbBOX19.Tag = "19"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label18.Location = New System.Drawing.Point(13, 394)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(21, 13)
		Me.Label18.TabIndex = 40
		Me.Label18.Text = "17"
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label19.Location = New System.Drawing.Point(13, 439)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(21, 13)
		Me.Label19.TabIndex = 38
		Me.Label19.Text = "19"
		'
		'tbBOX17
		'
		Me.tbBOX17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX17.Location = New System.Drawing.Point(42, 391)
		Me.tbBOX17.Name = "tbBOX17"
		Me.tbBOX17.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX17.TabIndex = 32
		Me.tbBOX17.Tag = "17"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label20.Location = New System.Drawing.Point(13, 370)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(21, 13)
		Me.Label20.TabIndex = 36
		Me.Label20.Text = "16"
		'
		'tbBOX18
		'
		Me.tbBOX18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX18.Location = New System.Drawing.Point(42, 414)
		Me.tbBOX18.Name = "tbBOX18"
		Me.tbBOX18.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX18.TabIndex = 33
		Me.tbBOX18.Tag = "18"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label21.Location = New System.Drawing.Point(13, 417)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(21, 13)
		Me.Label21.TabIndex = 39
		Me.Label21.Text = "18"
		'
		'tbBOX16
		'
		Me.tbBOX16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX16.Location = New System.Drawing.Point(42, 367)
		Me.tbBOX16.Name = "tbBOX16"
		Me.tbBOX16.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX16.TabIndex = 31
		Me.tbBOX16.Tag = "16"
		'
		'tbBOX04
		'
		Me.tbBOX04.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX04.Location = New System.Drawing.Point(42, 87)
		Me.tbBOX04.Name = "tbBOX04"
		Me.tbBOX04.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX04.TabIndex = 3
		Me.tbBOX04.Tag = "4"
		'
		'tbBOX14
		'
		Me.tbBOX14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX14.Location = New System.Drawing.Point(42, 319)
		Me.tbBOX14.Name = "tbBOX14"
		Me.tbBOX14.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX14.TabIndex = 13
		Me.tbBOX14.Tag = "14"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label13.Location = New System.Drawing.Point(13, 322)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(21, 13)
		Me.Label13.TabIndex = 24
		Me.Label13.Text = "14"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label5.Location = New System.Drawing.Point(13, 90)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(21, 13)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "04"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label4.Location = New System.Drawing.Point(13, 67)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(21, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "03"
		'
		'tbBOX08
		'
		Me.tbBOX08.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX08.Location = New System.Drawing.Point(42, 180)
		Me.tbBOX08.Name = "tbBOX08"
		Me.tbBOX08.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX08.TabIndex = 7
		Me.tbBOX08.Tag = "8"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label12.Location = New System.Drawing.Point(13, 346)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(21, 13)
		Me.Label12.TabIndex = 22
		Me.Label12.Text = "15"
		'
		'tbBOX13
		'
		Me.tbBOX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX13.Location = New System.Drawing.Point(42, 296)
		Me.tbBOX13.Name = "tbBOX13"
		Me.tbBOX13.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX13.TabIndex = 12
		Me.tbBOX13.Tag = "13"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label9.Location = New System.Drawing.Point(13, 183)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(21, 13)
		Me.Label9.TabIndex = 16
		Me.Label9.Text = "08"
		'
		'tbBOX05
		'
		Me.tbBOX05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX05.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX05.Location = New System.Drawing.Point(42, 110)
		Me.tbBOX05.Name = "tbBOX05"
		Me.tbBOX05.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX05.TabIndex = 4
		Me.tbBOX05.Tag = "5"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label8.Location = New System.Drawing.Point(13, 159)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(21, 13)
		Me.Label8.TabIndex = 14
		Me.Label8.Text = "07"
		'
		'tbBOX03
		'
		Me.tbBOX03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX03.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX03.Location = New System.Drawing.Point(42, 64)
		Me.tbBOX03.Name = "tbBOX03"
		Me.tbBOX03.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX03.TabIndex = 2
		Me.tbBOX03.Tag = "3"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label16.Location = New System.Drawing.Point(13, 254)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(21, 13)
		Me.Label16.TabIndex = 30
		Me.Label16.Text = "11"
		'
		'tbBOX15
		'
		Me.tbBOX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX15.Location = New System.Drawing.Point(42, 343)
		Me.tbBOX15.Name = "tbBOX15"
		Me.tbBOX15.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX15.TabIndex = 14
		Me.tbBOX15.Tag = "15"
		'
		'tbBOX09
		'
		Me.tbBOX09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX09.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX09.Location = New System.Drawing.Point(42, 203)
		Me.tbBOX09.Name = "tbBOX09"
		Me.tbBOX09.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX09.TabIndex = 8
		Me.tbBOX09.Tag = "9"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label14.Location = New System.Drawing.Point(13, 299)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(21, 13)
		Me.Label14.TabIndex = 26
		Me.Label14.Text = "13"
		'
		'tbBOX01
		'
		Me.tbBOX01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX01.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX01.Location = New System.Drawing.Point(42, 18)
		Me.tbBOX01.Name = "tbBOX01"
		Me.tbBOX01.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX01.TabIndex = 0
		Me.tbBOX01.Tag = "1"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label6.Location = New System.Drawing.Point(13, 113)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(21, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "05"
		'
		'tbBOX07
		'
		Me.tbBOX07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX07.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX07.Location = New System.Drawing.Point(42, 156)
		Me.tbBOX07.Name = "tbBOX07"
		Me.tbBOX07.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX07.TabIndex = 6
		Me.tbBOX07.Tag = "7"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label3.Location = New System.Drawing.Point(13, 43)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(21, 13)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "02"
		'
		'tbBOX11
		'
		Me.tbBOX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbBOX11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX11.Location = New System.Drawing.Point(42, 251)
		Me.tbBOX11.Name = "tbBOX11"
		Me.tbBOX11.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX11.TabIndex = 10
		Me.tbBOX11.Tag = "11"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label11.Location = New System.Drawing.Point(13, 230)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(21, 13)
		Me.Label11.TabIndex = 20
		Me.Label11.Text = "10"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label10.Location = New System.Drawing.Point(13, 206)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(21, 13)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "09"
		'
		'tbBOX12
		'
		Me.tbBOX12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX12.Location = New System.Drawing.Point(42, 274)
		Me.tbBOX12.Name = "tbBOX12"
		Me.tbBOX12.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX12.TabIndex = 11
		Me.tbBOX12.Tag = "12"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label2.Location = New System.Drawing.Point(13, 21)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(21, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "01"
		'
		'tbBOX06
		'
		Me.tbBOX06.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX06.Location = New System.Drawing.Point(42, 133)
		Me.tbBOX06.Name = "tbBOX06"
		Me.tbBOX06.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX06.TabIndex = 5
		Me.tbBOX06.Tag = "6"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label7.Location = New System.Drawing.Point(13, 136)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(21, 13)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "06"
		'
		'tbBOX02
		'
		Me.tbBOX02.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX02.Location = New System.Drawing.Point(42, 40)
		Me.tbBOX02.Name = "tbBOX02"
		Me.tbBOX02.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX02.TabIndex = 1
		Me.tbBOX02.Tag = "2"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.Label15.Location = New System.Drawing.Point(13, 277)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(21, 13)
		Me.Label15.TabIndex = 28
		Me.Label15.Text = "12"
		'
		'tbBOX10
		'
		Me.tbBOX10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
		Me.tbBOX10.Location = New System.Drawing.Point(42, 227)
		Me.tbBOX10.Name = "tbBOX10"
		Me.tbBOX10.Size = New System.Drawing.Size(171, 22)
		Me.tbBOX10.TabIndex = 9
		Me.tbBOX10.Tag = "10"
		'
		'btSAVE
		'
		Me.btSAVE.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.btSAVE.Location = New System.Drawing.Point(0, 600)
		Me.btSAVE.Name = "btSAVE"
		Me.btSAVE.Size = New System.Drawing.Size(225, 29)
		Me.btSAVE.TabIndex = 71
		Me.btSAVE.Text = "저장"
		Me.btSAVE.UseVisualStyleBackColor = True
		'
		'TableGrid
		'
		Me.TableGrid.AllowUserToOrderColumns = True
		Me.TableGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.TableGrid.ColumnHeadersHeight = 30
		Me.TableGrid.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableGrid.Location = New System.Drawing.Point(0, 0)
		Me.TableGrid.Name = "TableGrid"
		Me.TableGrid.RowHeadersWidth = 30
		Me.TableGrid.RowTemplate.Height = 23
		Me.TableGrid.Size = New System.Drawing.Size(479, 629)
		Me.TableGrid.TabIndex = 0
		'
		'Panel3
		'
		Me.Panel3.AutoSize = True
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(0, 0)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(708, 0)
		Me.Panel3.TabIndex = 71
		'
		'frm_분류등록
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(998, 629)
		Me.Controls.Add(Me.Panel1)
		Me.Name = "frm_분류등록"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "분류등록"
		Me.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.Panel2.PerformLayout()
		Me.SplitContainer1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.SplitContainer2.Panel1.ResumeLayout(False)
		Me.SplitContainer2.Panel2.ResumeLayout(False)
		Me.SplitContainer2.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupProp.ResumeLayout(False)
		Me.GroupProp.PerformLayout()
		CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Friend WithEvents TableGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btSAVE As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbBOX01 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbBOX11 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbBOX12 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbBOX13 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbBOX14 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbBOX15 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbBOX10 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBOX09 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbBOX08 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbBOX07 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbBOX06 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbBOX05 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbBOX04 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbBOX03 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbBOX02 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbP_CODE As System.Windows.Forms.Label
    Friend WithEvents LEBEL As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents COMBI_NAME As System.Windows.Forms.Label
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupProp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbBOX20 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbBOX19 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbBOX17 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbBOX18 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbBOX16 As System.Windows.Forms.TextBox
End Class
End Namespace
