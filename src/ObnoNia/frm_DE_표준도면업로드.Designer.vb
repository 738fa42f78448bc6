Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DE_표준도면업로드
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
        Me.CMD_EXIT = New System.Windows.Forms.Button()
        Me.CMD_DOWN = New System.Windows.Forms.Button()
        Me.LabelTXT = New System.Windows.Forms.Label()
        Me.ListBoxFan = New System.Windows.Forms.ListBox()
        Me.LabelFile = New System.Windows.Forms.Label()
        Me.LabelZip = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LabelSize = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CMD_EXIT
        '
        Me.CMD_EXIT.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_EXIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_EXIT.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMD_EXIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_EXIT.Location = New System.Drawing.Point(275, 72)
        Me.CMD_EXIT.Margin = New System.Windows.Forms.Padding(4)
        Me.CMD_EXIT.Name = "CMD_EXIT"
        Me.CMD_EXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_EXIT.Size = New System.Drawing.Size(217, 44)
        Me.CMD_EXIT.TabIndex = 8
        Me.CMD_EXIT.Text = "종료"
        Me.CMD_EXIT.UseVisualStyleBackColor = False
        '
        'CMD_DOWN
        '
        Me.CMD_DOWN.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_DOWN.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_DOWN.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMD_DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_DOWN.Location = New System.Drawing.Point(275, 16)
        Me.CMD_DOWN.Margin = New System.Windows.Forms.Padding(4)
        Me.CMD_DOWN.Name = "CMD_DOWN"
        Me.CMD_DOWN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_DOWN.Size = New System.Drawing.Size(217, 44)
        Me.CMD_DOWN.TabIndex = 12
        Me.CMD_DOWN.Text = "Upload 시작"
        Me.CMD_DOWN.UseVisualStyleBackColor = False
        '
        'LabelTXT
        '
        Me.LabelTXT.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTXT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTXT.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTXT.ForeColor = System.Drawing.Color.Blue
        Me.LabelTXT.Location = New System.Drawing.Point(11, 138)
        Me.LabelTXT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTXT.Name = "LabelTXT"
        Me.LabelTXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTXT.Size = New System.Drawing.Size(481, 47)
        Me.LabelTXT.TabIndex = 13
        Me.LabelTXT.Text = "Upload도면을 선택하고 ""Upload 시작"" 버튼을 누루세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """버튼""을 누룬후 시간이 몇분정도 소요되오니 기다리세요."
        '
        'ListBoxFan
        '
        Me.ListBoxFan.FormattingEnabled = True
        Me.ListBoxFan.ItemHeight = 16
        Me.ListBoxFan.Items.AddRange(New Object() {"Air Foil Fan 표준도면", "Sirroco Fan 표준도면", "Turbo Fan   표준도면"})
        Me.ListBoxFan.Location = New System.Drawing.Point(15, 16)
        Me.ListBoxFan.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBoxFan.Name = "ListBoxFan"
        Me.ListBoxFan.Size = New System.Drawing.Size(252, 100)
        Me.ListBoxFan.TabIndex = 15
        '
        'LabelFile
        '
        Me.LabelFile.AutoSize = True
        Me.LabelFile.BackColor = System.Drawing.Color.Transparent
        Me.LabelFile.Location = New System.Drawing.Point(11, 215)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(190, 16)
        Me.LabelFile.TabIndex = 16
        Me.LabelFile.Text = "2. 압축중인 화일명 : "
        '
        'LabelZip
        '
        Me.LabelZip.AutoSize = True
        Me.LabelZip.BackColor = System.Drawing.Color.Transparent
        Me.LabelZip.Location = New System.Drawing.Point(11, 185)
        Me.LabelZip.Name = "LabelZip"
        Me.LabelZip.Size = New System.Drawing.Size(147, 16)
        Me.LabelZip.TabIndex = 17
        Me.LabelZip.Text = "1. 압축화일명 : "
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(301, 243)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(191, 44)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "견적서 첨부폴더정리"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'LabelSize
        '
        Me.LabelSize.AutoSize = True
        Me.LabelSize.BackColor = System.Drawing.Color.Transparent
        Me.LabelSize.Location = New System.Drawing.Point(12, 243)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(0, 16)
        Me.LabelSize.TabIndex = 19
        '
        'frm_DE_표준도면업로드
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 284)
        Me.Controls.Add(Me.LabelSize)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LabelZip)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.ListBoxFan)
        Me.Controls.Add(Me.CMD_EXIT)
        Me.Controls.Add(Me.CMD_DOWN)
        Me.Controls.Add(Me.LabelTXT)
        Me.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_DE_표준도면업로드"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면업로드"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CMD_EXIT As System.Windows.Forms.Button
    Public WithEvents CMD_DOWN As System.Windows.Forms.Button
    Public WithEvents LabelTXT As System.Windows.Forms.Label
    Friend WithEvents ListBoxFan As System.Windows.Forms.ListBox
    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents LabelZip As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelSize As System.Windows.Forms.Label
End Class
End Namespace
