Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_외장_DWG_SIZE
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_외장_DWG_SIZE))
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.BT_CANCEL = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.W_TEXT = New System.Windows.Forms.TextBox
        Me.E_TEXT = New System.Windows.Forms.TextBox
        Me.D_TEXT = New System.Windows.Forms.TextBox
        Me.CNT_TEXT = New System.Windows.Forms.TextBox
        Me.축간거리 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.C_TEXT = New System.Windows.Forms.Label
        Me.A_TEXT = New System.Windows.Forms.Label
        Me.F_TEXT = New System.Windows.Forms.Label
        Me.C_TEXT_1 = New System.Windows.Forms.Label
        Me.H_TEXT = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GAP = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.FB_TEXT = New System.Windows.Forms.Label
        Me.B_TEXT = New System.Windows.Forms.Label
        Me.FLANGE_TEXT = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BT_SAVE
        '
        Me.BT_SAVE.BackColor = System.Drawing.Color.White
        Me.BT_SAVE.Location = New System.Drawing.Point(704, 311)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(85, 41)
        Me.BT_SAVE.TabIndex = 0
        Me.BT_SAVE.Text = "적용"
        Me.BT_SAVE.UseVisualStyleBackColor = False
        '
        'BT_CANCEL
        '
        Me.BT_CANCEL.BackColor = System.Drawing.Color.White
        Me.BT_CANCEL.Location = New System.Drawing.Point(704, 362)
        Me.BT_CANCEL.Name = "BT_CANCEL"
        Me.BT_CANCEL.Size = New System.Drawing.Size(85, 41)
        Me.BT_CANCEL.TabIndex = 1
        Me.BT_CANCEL.Text = "취소"
        Me.BT_CANCEL.UseVisualStyleBackColor = False
        '
        'W_TEXT
        '
        Me.W_TEXT.Location = New System.Drawing.Point(154, 381)
        Me.W_TEXT.Name = "W_TEXT"
        Me.W_TEXT.Size = New System.Drawing.Size(40, 21)
        Me.W_TEXT.TabIndex = 3
        Me.W_TEXT.Text = "1800"
        Me.ToolTip1.SetToolTip(Me.W_TEXT, "공조기폭사이즈 ")
        '
        'E_TEXT
        '
        Me.E_TEXT.Location = New System.Drawing.Point(362, 381)
        Me.E_TEXT.Name = "E_TEXT"
        Me.E_TEXT.Size = New System.Drawing.Size(47, 21)
        Me.E_TEXT.TabIndex = 4
        Me.E_TEXT.Text = "50"
        Me.ToolTip1.SetToolTip(Me.E_TEXT, "E 값 ( 공조기판넬두께)")
        '
        'D_TEXT
        '
        Me.D_TEXT.Location = New System.Drawing.Point(289, 344)
        Me.D_TEXT.Name = "D_TEXT"
        Me.D_TEXT.Size = New System.Drawing.Size(47, 21)
        Me.D_TEXT.TabIndex = 6
        Me.D_TEXT.Text = "25"
        Me.ToolTip1.SetToolTip(Me.D_TEXT, "D(베아링지지대거리) : 기본 25" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "공조기하부에 보강대가 필요한경우 추가공간필요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예) 50 추가시 : 25 + 5" & _
                "0 = 75")
        '
        'CNT_TEXT
        '
        Me.CNT_TEXT.Location = New System.Drawing.Point(508, 368)
        Me.CNT_TEXT.Name = "CNT_TEXT"
        Me.CNT_TEXT.Size = New System.Drawing.Size(36, 21)
        Me.CNT_TEXT.TabIndex = 15
        Me.CNT_TEXT.Text = "2"
        Me.ToolTip1.SetToolTip(Me.CNT_TEXT, "폭으로 DIMENSION 갯수")
        '
        '축간거리
        '
        Me.축간거리.Location = New System.Drawing.Point(508, 389)
        Me.축간거리.Name = "축간거리"
        Me.축간거리.Size = New System.Drawing.Size(36, 21)
        Me.축간거리.TabIndex = 22
        Me.축간거리.Text = "500"
        Me.ToolTip1.SetToolTip(Me.축간거리, "축간거리")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(2, 383)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "W(공조기폭사이즈)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(214, 383)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "E(공조기판넬두께)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(125, 347)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "D(베아링지지대거리)"
        '
        'C_TEXT
        '
        Me.C_TEXT.AutoSize = True
        Me.C_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.C_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.C_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.C_TEXT.Location = New System.Drawing.Point(201, 316)
        Me.C_TEXT.Name = "C_TEXT"
        Me.C_TEXT.Size = New System.Drawing.Size(35, 13)
        Me.C_TEXT.TabIndex = 8
        Me.C_TEXT.Text = "1165"
        Me.C_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'A_TEXT
        '
        Me.A_TEXT.AutoSize = True
        Me.A_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.A_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.A_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.A_TEXT.Location = New System.Drawing.Point(261, 30)
        Me.A_TEXT.Name = "A_TEXT"
        Me.A_TEXT.Size = New System.Drawing.Size(28, 13)
        Me.A_TEXT.TabIndex = 9
        Me.A_TEXT.Text = "930"
        Me.A_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'F_TEXT
        '
        Me.F_TEXT.AutoSize = True
        Me.F_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.F_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.F_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.F_TEXT.Location = New System.Drawing.Point(209, 3)
        Me.F_TEXT.Name = "F_TEXT"
        Me.F_TEXT.Size = New System.Drawing.Size(35, 13)
        Me.F_TEXT.TabIndex = 10
        Me.F_TEXT.Text = "1303"
        Me.F_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'C_TEXT_1
        '
        Me.C_TEXT_1.BackColor = System.Drawing.Color.Transparent
        Me.C_TEXT_1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.C_TEXT_1.ForeColor = System.Drawing.Color.Yellow
        Me.C_TEXT_1.Location = New System.Drawing.Point(428, 193)
        Me.C_TEXT_1.Name = "C_TEXT_1"
        Me.C_TEXT_1.Size = New System.Drawing.Size(35, 13)
        Me.C_TEXT_1.TabIndex = 11
        Me.C_TEXT_1.Text = "1165"
        Me.C_TEXT_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'H_TEXT
        '
        Me.H_TEXT.AutoSize = True
        Me.H_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.H_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.H_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.H_TEXT.Location = New System.Drawing.Point(486, 275)
        Me.H_TEXT.Name = "H_TEXT"
        Me.H_TEXT.Size = New System.Drawing.Size(39, 13)
        Me.H_TEXT.TabIndex = 12
        Me.H_TEXT.Text = "542.5"
        Me.H_TEXT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(428, 370)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "H COUNT"
        '
        'GAP
        '
        Me.GAP.AutoSize = True
        Me.GAP.BackColor = System.Drawing.Color.Transparent
        Me.GAP.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GAP.ForeColor = System.Drawing.Color.Yellow
        Me.GAP.Location = New System.Drawing.Point(510, 352)
        Me.GAP.Name = "GAP"
        Me.GAP.Size = New System.Drawing.Size(28, 13)
        Me.GAP.TabIndex = 16
        Me.GAP.Text = "930"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(791, 410)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'FB_TEXT
        '
        Me.FB_TEXT.AutoSize = True
        Me.FB_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.FB_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FB_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.FB_TEXT.Location = New System.Drawing.Point(43, 28)
        Me.FB_TEXT.Name = "FB_TEXT"
        Me.FB_TEXT.Size = New System.Drawing.Size(28, 13)
        Me.FB_TEXT.TabIndex = 18
        Me.FB_TEXT.Text = "930"
        Me.FB_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'B_TEXT
        '
        Me.B_TEXT.AutoSize = True
        Me.B_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.B_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.B_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.B_TEXT.Location = New System.Drawing.Point(287, 294)
        Me.B_TEXT.Name = "B_TEXT"
        Me.B_TEXT.Size = New System.Drawing.Size(28, 13)
        Me.B_TEXT.TabIndex = 19
        Me.B_TEXT.Text = "930"
        Me.B_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'FLANGE_TEXT
        '
        Me.FLANGE_TEXT.AutoSize = True
        Me.FLANGE_TEXT.BackColor = System.Drawing.Color.Transparent
        Me.FLANGE_TEXT.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FLANGE_TEXT.ForeColor = System.Drawing.Color.Yellow
        Me.FLANGE_TEXT.Location = New System.Drawing.Point(105, 293)
        Me.FLANGE_TEXT.Name = "FLANGE_TEXT"
        Me.FLANGE_TEXT.Size = New System.Drawing.Size(28, 13)
        Me.FLANGE_TEXT.TabIndex = 20
        Me.FLANGE_TEXT.Text = "930"
        Me.FLANGE_TEXT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(428, 391)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "축간거리"
        '
        'frm_외장_DWG_SIZE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(791, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.축간거리)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BT_CANCEL)
        Me.Controls.Add(Me.BT_SAVE)
        Me.Controls.Add(Me.FLANGE_TEXT)
        Me.Controls.Add(Me.B_TEXT)
        Me.Controls.Add(Me.FB_TEXT)
        Me.Controls.Add(Me.GAP)
        Me.Controls.Add(Me.CNT_TEXT)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.H_TEXT)
        Me.Controls.Add(Me.C_TEXT_1)
        Me.Controls.Add(Me.F_TEXT)
        Me.Controls.Add(Me.A_TEXT)
        Me.Controls.Add(Me.C_TEXT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.D_TEXT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.E_TEXT)
        Me.Controls.Add(Me.W_TEXT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_외장_DWG_SIZE"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "분리형사이즈입력"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents BT_CANCEL As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents W_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents E_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents D_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents C_TEXT As System.Windows.Forms.Label
    Friend WithEvents A_TEXT As System.Windows.Forms.Label
    Friend WithEvents F_TEXT As System.Windows.Forms.Label
    Friend WithEvents C_TEXT_1 As System.Windows.Forms.Label
    Friend WithEvents H_TEXT As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CNT_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents GAP As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FB_TEXT As System.Windows.Forms.Label
    Friend WithEvents B_TEXT As System.Windows.Forms.Label
    Friend WithEvents FLANGE_TEXT As System.Windows.Forms.Label
    Friend WithEvents 축간거리 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
