Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ExitDir
#Region "Windows Form 디자이너에 필요합니다."
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다. 
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdCCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW90 As System.Windows.Forms.Button
    Public WithEvents cmdCCW90 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ExitDir))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdCCW225 = New System.Windows.Forms.Button
        Me.cmdCW225 = New System.Windows.Forms.Button
        Me.cmdCW45 = New System.Windows.Forms.Button
        Me.cmdCCW45 = New System.Windows.Forms.Button
        Me.cmdCCW315 = New System.Windows.Forms.Button
        Me.cmdCW315 = New System.Windows.Forms.Button
        Me.cmdCW135 = New System.Windows.Forms.Button
        Me.cmdCCW135 = New System.Windows.Forms.Button
        Me.cmdCW180 = New System.Windows.Forms.Button
        Me.cmdCCW180 = New System.Windows.Forms.Button
        Me.cmdCCW360 = New System.Windows.Forms.Button
        Me.cmdCW360 = New System.Windows.Forms.Button
        Me.cmdCCW270 = New System.Windows.Forms.Button
        Me.cmdCW270 = New System.Windows.Forms.Button
        Me.cmdCW90 = New System.Windows.Forms.Button
        Me.cmdCCW90 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.단위환산Tool = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.자료실다운받기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.견적요청ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AS요청ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.업무요청ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.표준도면다운받기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.프린터설정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(556, 237)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(91, 25)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "확인"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(648, 237)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(91, 25)
        Me.cmdCancel.TabIndex = 18
        Me.cmdCancel.Text = "취소"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdCCW225
        '
        Me.cmdCCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW225.Image = Global.My.Resources.Resources.CCW225
        Me.cmdCCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW225.Location = New System.Drawing.Point(648, 118)
        Me.cmdCCW225.Name = "cmdCCW225"
        Me.cmdCCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW225.TabIndex = 15
        Me.cmdCCW225.Tag = ""
        Me.cmdCCW225.Text = "CCW225"
        Me.cmdCCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW225.UseVisualStyleBackColor = False
        '
        'cmdCW225
        '
        Me.cmdCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW225.Image = Global.My.Resources.Resources.CW225
        Me.cmdCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW225.Location = New System.Drawing.Point(556, 118)
        Me.cmdCW225.Name = "cmdCW225"
        Me.cmdCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW225.TabIndex = 14
        Me.cmdCW225.Tag = ""
        Me.cmdCW225.Text = "CW225"
        Me.cmdCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW225.UseVisualStyleBackColor = False
        '
        'cmdCW45
        '
        Me.cmdCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW45.Image = Global.My.Resources.Resources.CW45
        Me.cmdCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW45.Location = New System.Drawing.Point(464, 118)
        Me.cmdCW45.Name = "cmdCW45"
        Me.cmdCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW45.TabIndex = 13
        Me.cmdCW45.Tag = ""
        Me.cmdCW45.Text = "CW45"
        Me.cmdCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW45
        '
        Me.cmdCCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW45.Image = Global.My.Resources.Resources.CCW45
        Me.cmdCCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW45.Location = New System.Drawing.Point(372, 118)
        Me.cmdCCW45.Name = "cmdCCW45"
        Me.cmdCCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW45.TabIndex = 12
        Me.cmdCCW45.Tag = ""
        Me.cmdCCW45.Text = "CCW45"
        Me.cmdCCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW315
        '
        Me.cmdCCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW315.Image = Global.My.Resources.Resources.CCW315
        Me.cmdCCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW315.Location = New System.Drawing.Point(280, 118)
        Me.cmdCCW315.Name = "cmdCCW315"
        Me.cmdCCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW315.TabIndex = 11
        Me.cmdCCW315.Tag = ""
        Me.cmdCCW315.Text = "CCW315"
        Me.cmdCCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW315.UseVisualStyleBackColor = False
        '
        'cmdCW315
        '
        Me.cmdCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW315.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW315.Image = Global.My.Resources.Resources.CW315
        Me.cmdCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW315.Location = New System.Drawing.Point(188, 118)
        Me.cmdCW315.Name = "cmdCW315"
        Me.cmdCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW315.TabIndex = 10
        Me.cmdCW315.Tag = ""
        Me.cmdCW315.Text = "CW315"
        Me.cmdCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW315.UseVisualStyleBackColor = False
        '
        'cmdCW135
        '
        Me.cmdCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW135.Image = Global.My.Resources.Resources.CW135
        Me.cmdCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW135.Location = New System.Drawing.Point(96, 118)
        Me.cmdCW135.Name = "cmdCW135"
        Me.cmdCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW135.TabIndex = 9
        Me.cmdCW135.Tag = ""
        Me.cmdCW135.Text = "CW135"
        Me.cmdCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW135.UseVisualStyleBackColor = False
        '
        'cmdCCW135
        '
        Me.cmdCCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW135.Image = Global.My.Resources.Resources.CCW135
        Me.cmdCCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW135.Location = New System.Drawing.Point(4, 118)
        Me.cmdCCW135.Name = "cmdCCW135"
        Me.cmdCCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW135.TabIndex = 8
        Me.cmdCCW135.Tag = ""
        Me.cmdCCW135.Text = "CCW135"
        Me.cmdCCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW135.UseVisualStyleBackColor = False
        '
        'cmdCW180
        '
        Me.cmdCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW180.Image = Global.My.Resources.Resources.CW180
        Me.cmdCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW180.Location = New System.Drawing.Point(648, 3)
        Me.cmdCW180.Name = "cmdCW180"
        Me.cmdCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW180.TabIndex = 7
        Me.cmdCW180.Tag = ""
        Me.cmdCW180.Text = "CW180"
        Me.cmdCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW180
        '
        Me.cmdCCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW180.Image = Global.My.Resources.Resources.CCW180
        Me.cmdCCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW180.Location = New System.Drawing.Point(556, 3)
        Me.cmdCCW180.Name = "cmdCCW180"
        Me.cmdCCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW180.TabIndex = 6
        Me.cmdCCW180.Tag = ""
        Me.cmdCCW180.Text = "CCW180"
        Me.cmdCCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW360
        '
        Me.cmdCCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW360.Image = Global.My.Resources.Resources.CCW360
        Me.cmdCCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW360.Location = New System.Drawing.Point(464, 3)
        Me.cmdCCW360.Name = "cmdCCW360"
        Me.cmdCCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW360.TabIndex = 5
        Me.cmdCCW360.Tag = ""
        Me.cmdCCW360.Text = "CCW360"
        Me.cmdCCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW360.UseVisualStyleBackColor = False
        '
        'cmdCW360
        '
        Me.cmdCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW360.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW360.Image = Global.My.Resources.Resources.CW360
        Me.cmdCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW360.Location = New System.Drawing.Point(372, 3)
        Me.cmdCW360.Name = "cmdCW360"
        Me.cmdCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW360.TabIndex = 4
        Me.cmdCW360.Tag = ""
        Me.cmdCW360.Text = "CW360"
        Me.cmdCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW360.UseVisualStyleBackColor = False
        '
        'cmdCCW270
        '
        Me.cmdCCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW270.Image = Global.My.Resources.Resources.CCW270
        Me.cmdCCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW270.Location = New System.Drawing.Point(280, 3)
        Me.cmdCCW270.Name = "cmdCCW270"
        Me.cmdCCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW270.TabIndex = 3
        Me.cmdCCW270.Tag = ""
        Me.cmdCCW270.Text = "CCW270"
        Me.cmdCCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW270.UseVisualStyleBackColor = False
        '
        'cmdCW270
        '
        Me.cmdCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW270.Image = Global.My.Resources.Resources.CW270
        Me.cmdCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW270.Location = New System.Drawing.Point(188, 3)
        Me.cmdCW270.Name = "cmdCW270"
        Me.cmdCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW270.TabIndex = 2
        Me.cmdCW270.Tag = ""
        Me.cmdCW270.Text = "CW270"
        Me.cmdCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW270.UseVisualStyleBackColor = False
        '
        'cmdCW90
        '
        Me.cmdCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCW90.Image = Global.My.Resources.Resources.CW90
        Me.cmdCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW90.Location = New System.Drawing.Point(96, 3)
        Me.cmdCW90.Name = "cmdCW90"
        Me.cmdCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW90.TabIndex = 1
        Me.cmdCW90.Tag = ""
        Me.cmdCW90.Text = "CW90"
        Me.cmdCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW90.UseVisualStyleBackColor = False
        '
        'cmdCCW90
        '
        Me.cmdCCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCCW90.Image = Global.My.Resources.Resources.CCW90
        Me.cmdCCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW90.Location = New System.Drawing.Point(4, 3)
        Me.cmdCCW90.Name = "cmdCCW90"
        Me.cmdCCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW90.TabIndex = 0
        Me.cmdCCW90.Tag = ""
        Me.cmdCCW90.Text = "CCW90"
        Me.cmdCCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW90.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.UtilToolStrip, Me.ToolStripMenuItem10, Me.프린터설정ToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(742, 24)
        Me.MenuStrip1.TabIndex = 46
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(95, 20)
        Me.ToolStripMenuItem1.Text = "프로젝트 신규"
        '
        'UtilToolStrip
        '
        Me.UtilToolStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UtilToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.단위환산Tool})
        Me.UtilToolStrip.Name = "UtilToolStrip"
        Me.UtilToolStrip.Size = New System.Drawing.Size(67, 20)
        Me.UtilToolStrip.Text = "유틸리티"
        Me.UtilToolStrip.ToolTipText = "엔지니어링 관련된 유틸리티를 지속적으로 제공할 예정입니다."
        '
        '단위환산Tool
        '
        Me.단위환산Tool.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.단위환산Tool.Name = "단위환산Tool"
        Me.단위환산Tool.Size = New System.Drawing.Size(170, 22)
        Me.단위환산Tool.Text = "단위환산프로그램"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.자료실다운받기ToolStripMenuItem, Me.견적요청ToolStripMenuItem, Me.AS요청ToolStripMenuItem, Me.업무요청ToolStripMenuItem, Me.표준도면다운받기ToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem10.Text = "자료실"
        '
        '자료실다운받기ToolStripMenuItem
        '
        Me.자료실다운받기ToolStripMenuItem.Name = "자료실다운받기ToolStripMenuItem"
        Me.자료실다운받기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.자료실다운받기ToolStripMenuItem.Text = "자료실 다운받기"
        Me.자료실다운받기ToolStripMenuItem.Visible = False
        '
        '견적요청ToolStripMenuItem
        '
        Me.견적요청ToolStripMenuItem.Name = "견적요청ToolStripMenuItem"
        Me.견적요청ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.견적요청ToolStripMenuItem.Text = "견적요청"
        Me.견적요청ToolStripMenuItem.Visible = False
        '
        'AS요청ToolStripMenuItem
        '
        Me.AS요청ToolStripMenuItem.Name = "AS요청ToolStripMenuItem"
        Me.AS요청ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AS요청ToolStripMenuItem.Text = "AS 요청"
        Me.AS요청ToolStripMenuItem.Visible = False
        '
        '업무요청ToolStripMenuItem
        '
        Me.업무요청ToolStripMenuItem.Name = "업무요청ToolStripMenuItem"
        Me.업무요청ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.업무요청ToolStripMenuItem.Text = "업무요청"
        Me.업무요청ToolStripMenuItem.Visible = False
        '
        '표준도면다운받기ToolStripMenuItem
        '
        Me.표준도면다운받기ToolStripMenuItem.Name = "표준도면다운받기ToolStripMenuItem"
        Me.표준도면다운받기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.표준도면다운받기ToolStripMenuItem.Text = "표준도면다운받기"
        '
        '프린터설정ToolStripMenuItem
        '
        Me.프린터설정ToolStripMenuItem.Name = "프린터설정ToolStripMenuItem"
        Me.프린터설정ToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.프린터설정ToolStripMenuItem.Text = "프린터설정"
        Me.프린터설정ToolStripMenuItem.ToolTipText = "인쇄할 프린터를 설정합니다."
        '
        'frm_ExitDir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(742, 264)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdCCW225)
        Me.Controls.Add(Me.cmdCW225)
        Me.Controls.Add(Me.cmdCW45)
        Me.Controls.Add(Me.cmdCCW45)
        Me.Controls.Add(Me.cmdCCW315)
        Me.Controls.Add(Me.cmdCW315)
        Me.Controls.Add(Me.cmdCW135)
        Me.Controls.Add(Me.cmdCCW135)
        Me.Controls.Add(Me.cmdCW180)
        Me.Controls.Add(Me.cmdCCW180)
        Me.Controls.Add(Me.cmdCCW360)
        Me.Controls.Add(Me.cmdCW360)
        Me.Controls.Add(Me.cmdCCW270)
        Me.Controls.Add(Me.cmdCW270)
        Me.Controls.Add(Me.cmdCW90)
        Me.Controls.Add(Me.cmdCCW90)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(129, 112)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ExitDir"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "송풍기의 회전방향 및 토출방향 ( 구동부측에 보는 방향 )"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 단위환산Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 자료실다운받기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 견적요청ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AS요청ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 업무요청ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준도면다운받기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프린터설정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
End Namespace
