Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SYSTEM_MSG_SHOW
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MSG_IMAGE = New System.Windows.Forms.TextBox()
        Me.IMAGE_FILE_PIC = New System.Windows.Forms.PictureBox()
        Me.MSG_TITLE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MSG_CONTENTS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MSG_IMAGE_SERVER = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_NOSHOW = New System.Windows.Forms.CheckBox()
        Me.BT_END = New System.Windows.Forms.Button()
        Me.BT_DOWNLOAD = New System.Windows.Forms.Button()
        Me.MSG_FILE_SERVER = New System.Windows.Forms.TextBox()
        Me.MSG_FILE = New System.Windows.Forms.TextBox()
        CType(Me.IMAGE_FILE_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MSG_IMAGE
        '
        Me.MSG_IMAGE.AllowDrop = True
        Me.MSG_IMAGE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MSG_IMAGE.Location = New System.Drawing.Point(485, 12)
        Me.MSG_IMAGE.Multiline = True
        Me.MSG_IMAGE.Name = "MSG_IMAGE"
        Me.MSG_IMAGE.ReadOnly = True
        Me.MSG_IMAGE.Size = New System.Drawing.Size(333, 48)
        Me.MSG_IMAGE.TabIndex = 1474
        '
        'IMAGE_FILE_PIC
        '
        Me.IMAGE_FILE_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.IMAGE_FILE_PIC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IMAGE_FILE_PIC.Location = New System.Drawing.Point(0, 0)
        Me.IMAGE_FILE_PIC.Name = "IMAGE_FILE_PIC"
        Me.IMAGE_FILE_PIC.Size = New System.Drawing.Size(563, 272)
        Me.IMAGE_FILE_PIC.TabIndex = 1473
        Me.IMAGE_FILE_PIC.TabStop = False
        '
        'MSG_TITLE
        '
        Me.MSG_TITLE.Enabled = False
        Me.MSG_TITLE.Location = New System.Drawing.Point(56, 3)
        Me.MSG_TITLE.Name = "MSG_TITLE"
        Me.MSG_TITLE.Size = New System.Drawing.Size(297, 21)
        Me.MSG_TITLE.TabIndex = 1470
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 1471
        Me.Label3.Text = "제목"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSG_CONTENTS
        '
        Me.MSG_CONTENTS.Enabled = False
        Me.MSG_CONTENTS.Location = New System.Drawing.Point(56, 30)
        Me.MSG_CONTENTS.Multiline = True
        Me.MSG_CONTENTS.Name = "MSG_CONTENTS"
        Me.MSG_CONTENTS.Size = New System.Drawing.Size(423, 123)
        Me.MSG_CONTENTS.TabIndex = 1468
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1469
        Me.Label2.Text = "메세지"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MSG_IMAGE_SERVER
        '
        Me.MSG_IMAGE_SERVER.Location = New System.Drawing.Point(485, 66)
        Me.MSG_IMAGE_SERVER.Name = "MSG_IMAGE_SERVER"
        Me.MSG_IMAGE_SERVER.ReadOnly = True
        Me.MSG_IMAGE_SERVER.Size = New System.Drawing.Size(333, 21)
        Me.MSG_IMAGE_SERVER.TabIndex = 1475
        Me.MSG_IMAGE_SERVER.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_FILE_SERVER)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_FILE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_DOWNLOAD)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_NOSHOW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_END)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_TITLE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_IMAGE_SERVER)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_IMAGE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MSG_CONTENTS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.IMAGE_FILE_PIC)
        Me.SplitContainer1.Size = New System.Drawing.Size(563, 441)
        Me.SplitContainer1.SplitterDistance = 165
        Me.SplitContainer1.TabIndex = 1476
        '
        'BT_NOSHOW
        '
        Me.BT_NOSHOW.AutoSize = True
        Me.BT_NOSHOW.Location = New System.Drawing.Point(485, 99)
        Me.BT_NOSHOW.Name = "BT_NOSHOW"
        Me.BT_NOSHOW.Size = New System.Drawing.Size(72, 16)
        Me.BT_NOSHOW.TabIndex = 1477
        Me.BT_NOSHOW.Text = "그만보기"
        Me.BT_NOSHOW.UseVisualStyleBackColor = True
        '
        'BT_END
        '
        Me.BT_END.Location = New System.Drawing.Point(485, 130)
        Me.BT_END.Name = "BT_END"
        Me.BT_END.Size = New System.Drawing.Size(75, 23)
        Me.BT_END.TabIndex = 1476
        Me.BT_END.Text = "화면닫기"
        Me.BT_END.UseVisualStyleBackColor = True
        '
        'BT_DOWNLOAD
        '
        Me.BT_DOWNLOAD.Location = New System.Drawing.Point(485, 44)
        Me.BT_DOWNLOAD.Name = "BT_DOWNLOAD"
        Me.BT_DOWNLOAD.Size = New System.Drawing.Size(75, 43)
        Me.BT_DOWNLOAD.TabIndex = 1478
        Me.BT_DOWNLOAD.Text = "첨부화일" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "다운로드"
        Me.BT_DOWNLOAD.UseVisualStyleBackColor = True
        '
        'MSG_FILE_SERVER
        '
        Me.MSG_FILE_SERVER.Location = New System.Drawing.Point(566, 140)
        Me.MSG_FILE_SERVER.Name = "MSG_FILE_SERVER"
        Me.MSG_FILE_SERVER.ReadOnly = True
        Me.MSG_FILE_SERVER.Size = New System.Drawing.Size(297, 21)
        Me.MSG_FILE_SERVER.TabIndex = 1480
        Me.MSG_FILE_SERVER.Visible = False
        '
        'MSG_FILE
        '
        Me.MSG_FILE.AllowDrop = True
        Me.MSG_FILE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MSG_FILE.Location = New System.Drawing.Point(566, 93)
        Me.MSG_FILE.Multiline = True
        Me.MSG_FILE.Name = "MSG_FILE"
        Me.MSG_FILE.ReadOnly = True
        Me.MSG_FILE.Size = New System.Drawing.Size(333, 48)
        Me.MSG_FILE.TabIndex = 1479
        Me.MSG_FILE.Visible = False
        '
        'frm_SYSTEM_MSG_SHOW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 441)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SYSTEM_MSG_SHOW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "금성풍력게시판"
        Me.TopMost = True
        CType(Me.IMAGE_FILE_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MSG_IMAGE As System.Windows.Forms.TextBox
    Friend WithEvents IMAGE_FILE_PIC As System.Windows.Forms.PictureBox
    Friend WithEvents MSG_TITLE As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MSG_CONTENTS As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MSG_IMAGE_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_NOSHOW As System.Windows.Forms.CheckBox
    Friend WithEvents BT_END As System.Windows.Forms.Button
    Friend WithEvents BT_DOWNLOAD As System.Windows.Forms.Button
    Friend WithEvents MSG_FILE_SERVER As System.Windows.Forms.TextBox
    Friend WithEvents MSG_FILE As System.Windows.Forms.TextBox
End Class
End Namespace
