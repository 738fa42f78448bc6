Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TREE_CODE등록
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
        Me.TableGrid = New System.Windows.Forms.DataGridView()
        Me.COMBI_NAME = New System.Windows.Forms.Label()
        Me.LEBEL = New System.Windows.Forms.Label()
        Me.btCANCEL = New System.Windows.Forms.Button()
        Me.btSAVE = New System.Windows.Forms.Button()
        Me.lbP_CODE = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄삽입ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableGrid)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.COMBI_NAME)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LEBEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btCANCEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btSAVE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lbP_CODE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Size = New System.Drawing.Size(661, 419)
        Me.SplitContainer1.SplitterDistance = 349
        Me.SplitContainer1.TabIndex = 1
        '
        'TableGrid
        '
        Me.TableGrid.AllowUserToOrderColumns = True
        Me.TableGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TableGrid.ColumnHeadersHeight = 30
        Me.TableGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TableGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableGrid.Location = New System.Drawing.Point(0, 0)
        Me.TableGrid.Name = "TableGrid"
        Me.TableGrid.RowHeadersWidth = 30
        Me.TableGrid.RowTemplate.Height = 23
        Me.TableGrid.Size = New System.Drawing.Size(661, 349)
        Me.TableGrid.TabIndex = 0
        '
        'COMBI_NAME
        '
        Me.COMBI_NAME.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.COMBI_NAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.COMBI_NAME.Location = New System.Drawing.Point(213, 22)
        Me.COMBI_NAME.Name = "COMBI_NAME"
        Me.COMBI_NAME.Size = New System.Drawing.Size(235, 40)
        Me.COMBI_NAME.TabIndex = 78
        Me.COMBI_NAME.Tag = "NAME"
        '
        'LEBEL
        '
        Me.LEBEL.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LEBEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LEBEL.Location = New System.Drawing.Point(91, 26)
        Me.LEBEL.Name = "LEBEL"
        Me.LEBEL.Size = New System.Drawing.Size(51, 16)
        Me.LEBEL.TabIndex = 77
        Me.LEBEL.Tag = "LEVEL"
        '
        'btCANCEL
        '
        Me.btCANCEL.Location = New System.Drawing.Point(454, 33)
        Me.btCANCEL.Name = "btCANCEL"
        Me.btCANCEL.Size = New System.Drawing.Size(204, 29)
        Me.btCANCEL.TabIndex = 76
        Me.btCANCEL.Tag = ""
        Me.btCANCEL.Text = "취소"
        Me.btCANCEL.UseVisualStyleBackColor = True
        '
        'btSAVE
        '
        Me.btSAVE.Location = New System.Drawing.Point(454, 2)
        Me.btSAVE.Name = "btSAVE"
        Me.btSAVE.Size = New System.Drawing.Size(204, 29)
        Me.btSAVE.TabIndex = 71
        Me.btSAVE.Tag = "SAVE"
        Me.btSAVE.Text = "저장"
        Me.btSAVE.UseVisualStyleBackColor = True
        '
        'lbP_CODE
        '
        Me.lbP_CODE.AutoSize = True
        Me.lbP_CODE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbP_CODE.ForeColor = System.Drawing.Color.Blue
        Me.lbP_CODE.Location = New System.Drawing.Point(15, 7)
        Me.lbP_CODE.Name = "lbP_CODE"
        Me.lbP_CODE.Size = New System.Drawing.Size(70, 16)
        Me.lbP_CODE.TabIndex = 72
        Me.lbP_CODE.Tag = "CODE"
        Me.lbP_CODE.Text = "Label17"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 16)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "Level : "
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.붙여넣기ToolStripMenuItem, Me.줄삽입ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기"
        '
        '줄삽입ToolStripMenuItem
        '
        Me.줄삽입ToolStripMenuItem.Name = "줄삽입ToolStripMenuItem"
        Me.줄삽입ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.줄삽입ToolStripMenuItem.Text = "1줄삽입"
        '
        'frm_TREE_CODE등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 419)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TREE_CODE등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_TREE_CODE등록"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableGrid As System.Windows.Forms.DataGridView
    Friend WithEvents btSAVE As System.Windows.Forms.Button
    Friend WithEvents lbP_CODE As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btCANCEL As System.Windows.Forms.Button
    Friend WithEvents LEBEL As System.Windows.Forms.Label
    Friend WithEvents COMBI_NAME As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
