Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CO_표준도면다운로드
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
        Me.LabelZip = New System.Windows.Forms.Label()
        Me.LabelFile = New System.Windows.Forms.Label()
        Me.ListBoxFan = New System.Windows.Forms.ListBox()
        Me.CMD_EXIT = New System.Windows.Forms.Button()
        Me.CMD_DOWN = New System.Windows.Forms.Button()
        Me.LabelTXT = New System.Windows.Forms.Label()
        Me.ListBoxDIR = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'LabelZip
        '
        Me.LabelZip.AutoSize = True
        Me.LabelZip.BackColor = System.Drawing.Color.Transparent
        Me.LabelZip.Location = New System.Drawing.Point(13, 243)
        Me.LabelZip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelZip.Name = "LabelZip"
        Me.LabelZip.Size = New System.Drawing.Size(132, 16)
        Me.LabelZip.TabIndex = 23
        Me.LabelZip.Text = "1. 압축화일명 : "
        '
        'LabelFile
        '
        Me.LabelFile.BackColor = System.Drawing.Color.Transparent
        Me.LabelFile.Location = New System.Drawing.Point(13, 283)
        Me.LabelFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(687, 16)
        Me.LabelFile.TabIndex = 22
        Me.LabelFile.Text = "2. 압축중인 화일명 : "
        '
        'ListBoxFan
        '
        Me.ListBoxFan.FormattingEnabled = True
        Me.ListBoxFan.ItemHeight = 16
        Me.ListBoxFan.Items.AddRange(New Object() {"Air Foil Fan 표준도면", "Sirroco Fan 표준도면", "Turbo Fan   표준도면"})
        Me.ListBoxFan.Location = New System.Drawing.Point(19, 17)
        Me.ListBoxFan.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.ListBoxFan.Name = "ListBoxFan"
        Me.ListBoxFan.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBoxFan.Size = New System.Drawing.Size(358, 100)
        Me.ListBoxFan.TabIndex = 21
        '
        'CMD_EXIT
        '
        Me.CMD_EXIT.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_EXIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_EXIT.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMD_EXIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_EXIT.Location = New System.Drawing.Point(390, 92)
        Me.CMD_EXIT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CMD_EXIT.Name = "CMD_EXIT"
        Me.CMD_EXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_EXIT.Size = New System.Drawing.Size(310, 59)
        Me.CMD_EXIT.TabIndex = 18
        Me.CMD_EXIT.Text = "종료"
        Me.CMD_EXIT.UseVisualStyleBackColor = False
        '
        'CMD_DOWN
        '
        Me.CMD_DOWN.BackColor = System.Drawing.SystemColors.Control
        Me.CMD_DOWN.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMD_DOWN.Font = New System.Drawing.Font("바탕체", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CMD_DOWN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CMD_DOWN.Location = New System.Drawing.Point(390, 17)
        Me.CMD_DOWN.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CMD_DOWN.Name = "CMD_DOWN"
        Me.CMD_DOWN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMD_DOWN.Size = New System.Drawing.Size(310, 59)
        Me.CMD_DOWN.TabIndex = 19
        Me.CMD_DOWN.Text = "Download 시작"
        Me.CMD_DOWN.UseVisualStyleBackColor = False
        '
        'LabelTXT
        '
        Me.LabelTXT.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTXT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTXT.Font = New System.Drawing.Font("돋움체", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelTXT.ForeColor = System.Drawing.Color.Blue
        Me.LabelTXT.Location = New System.Drawing.Point(13, 180)
        Me.LabelTXT.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LabelTXT.Name = "LabelTXT"
        Me.LabelTXT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTXT.Size = New System.Drawing.Size(687, 45)
        Me.LabelTXT.TabIndex = 20
        Me.LabelTXT.Text = "Download도면을 선택하고 ""Download 시작"" 버튼을 누루세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """버튼""을 누룬후 시간이 몇분정도 소요되오니 기다리세요."
        '
        'ListBoxDIR
        '
        Me.ListBoxDIR.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ListBoxDIR.FormattingEnabled = True
        Me.ListBoxDIR.ItemHeight = 16
        Me.ListBoxDIR.Items.AddRange(New Object() {"설치폴더에 다운로드", "D:\(주)샘플산업\STD_DWG 폴더로 다운로드"})
        Me.ListBoxDIR.Location = New System.Drawing.Point(20, 125)
        Me.ListBoxDIR.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.ListBoxDIR.Name = "ListBoxDIR"
        Me.ListBoxDIR.Size = New System.Drawing.Size(358, 36)
        Me.ListBoxDIR.TabIndex = 24
        '
        'frm_CO_표준도면다운로드
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 349)
        Me.Controls.Add(Me.ListBoxDIR)
        Me.Controls.Add(Me.LabelZip)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.ListBoxFan)
        Me.Controls.Add(Me.CMD_EXIT)
        Me.Controls.Add(Me.CMD_DOWN)
        Me.Controls.Add(Me.LabelTXT)
        Me.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_표준도면다운로드"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "도면다운로드"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelZip As System.Windows.Forms.Label
    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents ListBoxFan As System.Windows.Forms.ListBox
    Public WithEvents CMD_EXIT As System.Windows.Forms.Button
    Public WithEvents CMD_DOWN As System.Windows.Forms.Button
    Public WithEvents LabelTXT As System.Windows.Forms.Label
    Friend WithEvents ListBoxDIR As System.Windows.Forms.ListBox
End Class
End Namespace
