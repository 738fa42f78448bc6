Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_도움말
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_도움말))
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("\")
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView = New System.Windows.Forms.TreeView()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.PicturePannel = New System.Windows.Forms.Panel()
        Me.POS_Panel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.REMARK = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SUBJECT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelDownLoad = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.PicturePannel.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 690)
        Me.SplitContainer1.SplitterDistance = 214
        Me.SplitContainer1.TabIndex = 0
        '
        'TreeView
        '
        Me.TreeView.BackColor = System.Drawing.SystemColors.Window
        Me.TreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView.ImageIndex = 2
        Me.TreeView.ImageList = Me.ImageList2
        Me.TreeView.Indent = 14
        Me.TreeView.Location = New System.Drawing.Point(0, 0)
        Me.TreeView.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeView.Name = "TreeView"
        TreeNode10.Name = "ROOR"
        TreeNode10.Tag = "ROOT"
        TreeNode10.Text = "\"
        Me.TreeView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10})
        Me.TreeView.SelectedImageKey = "TREE_SELECT.bmp"
        Me.TreeView.ShowNodeToolTips = True
        Me.TreeView.Size = New System.Drawing.Size(214, 690)
        Me.TreeView.TabIndex = 9
        Me.TreeView.TabStop = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "TREE_SELECT.bmp")
        Me.ImageList2.Images.SetKeyName(1, "MU1.bmp")
        Me.ImageList2.Images.SetKeyName(2, "MU.bmp")
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SplitContainer2.Panel1.Controls.Add(Me.PicturePannel)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.REMARK)
        Me.SplitContainer2.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer2.Size = New System.Drawing.Size(800, 690)
        Me.SplitContainer2.SplitterDistance = 600
        Me.SplitContainer2.TabIndex = 0
        '
        'PicturePannel
        '
        Me.PicturePannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicturePannel.Controls.Add(Me.LabelDownLoad)
        Me.PicturePannel.Controls.Add(Me.POS_Panel)
        Me.PicturePannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicturePannel.Location = New System.Drawing.Point(0, 0)
        Me.PicturePannel.Name = "PicturePannel"
        Me.PicturePannel.Size = New System.Drawing.Size(800, 600)
        Me.PicturePannel.TabIndex = 7
        '
        'POS_Panel
        '
        Me.POS_Panel.BackColor = System.Drawing.Color.Transparent
        Me.POS_Panel.Location = New System.Drawing.Point(188, 104)
        Me.POS_Panel.Name = "POS_Panel"
        Me.POS_Panel.Padding = New System.Windows.Forms.Padding(1)
        Me.POS_Panel.Size = New System.Drawing.Size(107, 29)
        Me.POS_Panel.TabIndex = 6
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(644, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(156, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "사용자설명서 다운받기"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'REMARK
        '
        Me.REMARK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.REMARK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.REMARK.ForeColor = System.Drawing.Color.Blue
        Me.REMARK.Location = New System.Drawing.Point(0, 22)
        Me.REMARK.Name = "REMARK"
        Me.REMARK.Size = New System.Drawing.Size(800, 64)
        Me.REMARK.TabIndex = 6
        Me.REMARK.Text = "Label1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusStrip1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SUBJECT})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SUBJECT
        '
        Me.SUBJECT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SUBJECT.ForeColor = System.Drawing.Color.Blue
        Me.SUBJECT.Name = "SUBJECT"
        Me.SUBJECT.Size = New System.Drawing.Size(785, 17)
        Me.SUBJECT.Spring = True
        Me.SUBJECT.Text = "SUBJECT"
        Me.SUBJECT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.ShowAlways = True
        '
        'ToolTip2
        '
        Me.ToolTip2.IsBalloon = True
        '
        'LabelDownLoad
        '
        Me.LabelDownLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDownLoad.Font = New System.Drawing.Font("굴림", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelDownLoad.ForeColor = System.Drawing.Color.Red
        Me.LabelDownLoad.Location = New System.Drawing.Point(0, 0)
        Me.LabelDownLoad.Name = "LabelDownLoad"
        Me.LabelDownLoad.Size = New System.Drawing.Size(800, 600)
        Me.LabelDownLoad.TabIndex = 7
        Me.LabelDownLoad.Text = "도움말 이미지를 다운받고 있습니다."
        Me.LabelDownLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelDownLoad.Visible = False
        '
        'frm_도움말
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1018, 690)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MinimizeBox = False
        Me.Name = "frm_도움말"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도움말"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.PicturePannel.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SUBJECT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents REMARK As System.Windows.Forms.Label
    Friend WithEvents POS_Panel As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TreeView As System.Windows.Forms.TreeView
    Private WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents PicturePannel As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelDownLoad As System.Windows.Forms.Label
End Class
End Namespace
