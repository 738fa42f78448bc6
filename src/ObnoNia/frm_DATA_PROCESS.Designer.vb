Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DATA_PROCESS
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
        Me.LBL_TITLE = New System.Windows.Forms.Label()
        Me.LBL_SUB = New System.Windows.Forms.Label()
        Me.Progressing = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'LBL_TITLE
        '
        Me.LBL_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBL_TITLE.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LBL_TITLE.Location = New System.Drawing.Point(0, 0)
        Me.LBL_TITLE.Name = "LBL_TITLE"
        Me.LBL_TITLE.Size = New System.Drawing.Size(562, 23)
        Me.LBL_TITLE.TabIndex = 0
        Me.LBL_TITLE.Text = "TITLE"
        Me.LBL_TITLE.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LBL_TITLE.UseWaitCursor = True
        '
        'LBL_SUB
        '
        Me.LBL_SUB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL_SUB.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBL_SUB.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LBL_SUB.Location = New System.Drawing.Point(0, 23)
        Me.LBL_SUB.Name = "LBL_SUB"
        Me.LBL_SUB.Size = New System.Drawing.Size(562, 72)
        Me.LBL_SUB.TabIndex = 1
        Me.LBL_SUB.Text = "TITLE"
        Me.LBL_SUB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBL_SUB.UseWaitCursor = True
        '
        'Progressing
        '
        Me.Progressing.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Progressing.Location = New System.Drawing.Point(0, 94)
        Me.Progressing.Name = "Progressing"
        Me.Progressing.Size = New System.Drawing.Size(562, 23)
        Me.Progressing.Step = 1
        Me.Progressing.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Progressing.TabIndex = 2
        Me.Progressing.UseWaitCursor = True
        '
        '_AHU_DATA_PROCESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(562, 117)
        Me.ControlBox = False
        Me.Controls.Add(Me.Progressing)
        Me.Controls.Add(Me.LBL_SUB)
        Me.Controls.Add(Me.LBL_TITLE)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_AHU_DATA_PROCESS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DATA_PROCESSING"
        Me.TopMost = True
        Me.UseWaitCursor = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBL_TITLE As System.Windows.Forms.Label
    Friend WithEvents LBL_SUB As System.Windows.Forms.Label
    Friend WithEvents Progressing As System.Windows.Forms.ProgressBar
End Class
End Namespace
