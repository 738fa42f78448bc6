Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DE_표준도면관리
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DE_표준도면관리))
        Me.Lb구동방식 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cb구동방식 = New System.Windows.Forms.ComboBox()
        Me.Lb제작방식 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cb제작방식 = New System.Windows.Forms.ComboBox()
        Me.Lb재질 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cb재질 = New System.Windows.Forms.ComboBox()
        Me.Lb방진재종류 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB방진재종류 = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.imgMotorPos = New System.Windows.Forms.ImageList(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.VANE_DAMPER = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DWG_OPEN = New System.Windows.Forms.Button()
        Me.TB표준도면코드 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LB_ERROR = New System.Windows.Forms.ListBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_견적서폴더이동 = New System.Windows.Forms.Button()
        Me.CB_NOW_PC = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb구동방식
        '
        Me.Lb구동방식.BackColor = System.Drawing.SystemColors.Control
        Me.Lb구동방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb구동방식.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb구동방식.Location = New System.Drawing.Point(568, 438)
        Me.Lb구동방식.Name = "Lb구동방식"
        Me.Lb구동방식.Size = New System.Drawing.Size(80, 24)
        Me.Lb구동방식.TabIndex = 5
        Me.Lb구동방식.Text = "구동방식"
        Me.Lb구동방식.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb구동방식.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(82, 437)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "구동방식"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'Cb구동방식
        '
        Me.Cb구동방식.BackColor = System.Drawing.SystemColors.Control
        Me.Cb구동방식.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb구동방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb구동방식.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cb구동방식.FormattingEnabled = True
        Me.Cb구동방식.Location = New System.Drawing.Point(189, 437)
        Me.Cb구동방식.Name = "Cb구동방식"
        Me.Cb구동방식.Size = New System.Drawing.Size(373, 24)
        Me.Cb구동방식.TabIndex = 3
        Me.Cb구동방식.Visible = False
        '
        'Lb제작방식
        '
        Me.Lb제작방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb제작방식.Location = New System.Drawing.Point(568, 464)
        Me.Lb제작방식.Name = "Lb제작방식"
        Me.Lb제작방식.Size = New System.Drawing.Size(80, 24)
        Me.Lb제작방식.TabIndex = 8
        Me.Lb제작방식.Text = "제작방식"
        Me.Lb제작방식.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb제작방식.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(82, 463)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 24)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "제작방식"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'Cb제작방식
        '
        Me.Cb제작방식.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb제작방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb제작방식.FormattingEnabled = True
        Me.Cb제작방식.Location = New System.Drawing.Point(189, 463)
        Me.Cb제작방식.Name = "Cb제작방식"
        Me.Cb제작방식.Size = New System.Drawing.Size(373, 24)
        Me.Cb제작방식.TabIndex = 6
        Me.Cb제작방식.Visible = False
        '
        'Lb재질
        '
        Me.Lb재질.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb재질.Location = New System.Drawing.Point(567, 460)
        Me.Lb재질.Name = "Lb재질"
        Me.Lb재질.Size = New System.Drawing.Size(80, 24)
        Me.Lb재질.TabIndex = 14
        Me.Lb재질.Text = "재질"
        Me.Lb재질.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb재질.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(81, 459)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 24)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "재질"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Cb재질
        '
        Me.Cb재질.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb재질.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb재질.FormattingEnabled = True
        Me.Cb재질.Location = New System.Drawing.Point(188, 459)
        Me.Cb재질.Name = "Cb재질"
        Me.Cb재질.Size = New System.Drawing.Size(373, 24)
        Me.Cb재질.TabIndex = 12
        Me.Cb재질.Visible = False
        '
        'Lb방진재종류
        '
        Me.Lb방진재종류.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb방진재종류.Location = New System.Drawing.Point(568, 438)
        Me.Lb방진재종류.Name = "Lb방진재종류"
        Me.Lb방진재종류.Size = New System.Drawing.Size(99, 24)
        Me.Lb방진재종류.TabIndex = 26
        Me.Lb방진재종류.Text = "방진재종류"
        Me.Lb방진재종류.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb방진재종류.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(82, 437)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 24)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "방진재종류"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'CB방진재종류
        '
        Me.CB방진재종류.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB방진재종류.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB방진재종류.FormattingEnabled = True
        Me.CB방진재종류.Location = New System.Drawing.Point(189, 437)
        Me.CB방진재종류.Name = "CB방진재종류"
        Me.CB방진재종류.Size = New System.Drawing.Size(373, 24)
        Me.CB방진재종류.TabIndex = 24
        Me.CB방진재종류.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'imgMotorPos
        '
        Me.imgMotorPos.ImageStream = CType(resources.GetObject("imgMotorPos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMotorPos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMotorPos.Images.SetKeyName(0, "MotorB.bmp")
        Me.imgMotorPos.Images.SetKeyName(1, "MotorS.bmp")
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(84, 464)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 24)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "VANE DAMPER"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'VANE_DAMPER
        '
        Me.VANE_DAMPER.AutoSize = True
        Me.VANE_DAMPER.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold)
        Me.VANE_DAMPER.Location = New System.Drawing.Point(246, 471)
        Me.VANE_DAMPER.Name = "VANE_DAMPER"
        Me.VANE_DAMPER.Size = New System.Drawing.Size(363, 20)
        Me.VANE_DAMPER.TabIndex = 93
        Me.VANE_DAMPER.Text = "Inlet Vane Damper가 있는경우 선택하세요."
        Me.VANE_DAMPER.UseVisualStyleBackColor = True
        Me.VANE_DAMPER.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "FAN0.bmp")
        Me.ImageList1.Images.SetKeyName(1, "FAN1.bmp")
        Me.ImageList1.Images.SetKeyName(2, "FAN2.bmp")
        Me.ImageList1.Images.SetKeyName(3, "FAN3.bmp")
        '
        'DWG_OPEN
        '
        Me.DWG_OPEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DWG_OPEN.Dock = System.Windows.Forms.DockStyle.Left
        Me.DWG_OPEN.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DWG_OPEN.Location = New System.Drawing.Point(0, 0)
        Me.DWG_OPEN.Name = "DWG_OPEN"
        Me.DWG_OPEN.Size = New System.Drawing.Size(118, 66)
        Me.DWG_OPEN.TabIndex = 34
        Me.DWG_OPEN.Text = "표준도면 LIMITS 처리"
        Me.DWG_OPEN.UseVisualStyleBackColor = False
        '
        'TB표준도면코드
        '
        Me.TB표준도면코드.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB표준도면코드.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TB표준도면코드.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB표준도면코드.Location = New System.Drawing.Point(0, 66)
        Me.TB표준도면코드.Name = "TB표준도면코드"
        Me.TB표준도면코드.Size = New System.Drawing.Size(1016, 26)
        Me.TB표준도면코드.TabIndex = 33
        Me.TB표준도면코드.Text = "표준도면코드"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(133, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(650, 16)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "서버에 저장된 표준도면 전체를  도면 위치를 0,0으로 이동후 LIMITS 처리를 합니다."
        '
        'LB_ERROR
        '
        Me.LB_ERROR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LB_ERROR.FormattingEnabled = True
        Me.LB_ERROR.ItemHeight = 12
        Me.LB_ERROR.Location = New System.Drawing.Point(0, 0)
        Me.LB_ERROR.Name = "LB_ERROR"
        Me.LB_ERROR.Size = New System.Drawing.Size(1016, 136)
        Me.LB_ERROR.TabIndex = 95
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_견적서폴더이동)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_NOW_PC)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DWG_OPEN)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB표준도면코드)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LB_ERROR)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 236)
        Me.SplitContainer1.SplitterDistance = 92
        Me.SplitContainer1.TabIndex = 96
        '
        'BT_견적서폴더이동
        '
        Me.BT_견적서폴더이동.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BT_견적서폴더이동.Dock = System.Windows.Forms.DockStyle.Right
        Me.BT_견적서폴더이동.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_견적서폴더이동.Location = New System.Drawing.Point(898, 0)
        Me.BT_견적서폴더이동.Name = "BT_견적서폴더이동"
        Me.BT_견적서폴더이동.Size = New System.Drawing.Size(118, 66)
        Me.BT_견적서폴더이동.TabIndex = 96
        Me.BT_견적서폴더이동.Text = "견적서폴더" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이동"
        Me.BT_견적서폴더이동.UseVisualStyleBackColor = False
        '
        'CB_NOW_PC
        '
        Me.CB_NOW_PC.AutoSize = True
        Me.CB_NOW_PC.Checked = True
        Me.CB_NOW_PC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_NOW_PC.Location = New System.Drawing.Point(136, 50)
        Me.CB_NOW_PC.Name = "CB_NOW_PC"
        Me.CB_NOW_PC.Size = New System.Drawing.Size(184, 16)
        Me.CB_NOW_PC.TabIndex = 95
        Me.CB_NOW_PC.Text = "현재컴퓨터실행폴더에서 실행"
        Me.CB_NOW_PC.UseVisualStyleBackColor = True
        '
        'frm_DE_표준도면관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 236)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.VANE_DAMPER)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB방진재종류)
        Me.Controls.Add(Me.Lb재질)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Cb재질)
        Me.Controls.Add(Me.Lb제작방식)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Cb제작방식)
        Me.Controls.Add(Me.Lb구동방식)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Cb구동방식)
        Me.Controls.Add(Me.Lb방진재종류)
        Me.Name = "frm_DE_표준도면관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "표준도면 관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lb구동방식 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cb구동방식 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb제작방식 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb제작방식 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb재질 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cb재질 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb방진재종류 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB방진재종류 As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents imgMotorPos As System.Windows.Forms.ImageList
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents VANE_DAMPER As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents DWG_OPEN As System.Windows.Forms.Button
    Friend WithEvents TB표준도면코드 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LB_ERROR As System.Windows.Forms.ListBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB_NOW_PC As System.Windows.Forms.CheckBox
    Friend WithEvents BT_견적서폴더이동 As System.Windows.Forms.Button
End Class
End Namespace
