Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_내용증명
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
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me._내용증명_T = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB거래처 = New System.Windows.Forms.ComboBox
        Me.BT_보증서열기 = New System.Windows.Forms.Button
        Me.BT_UPLOAD = New System.Windows.Forms.Button
        Me.TB담당자 = New System.Windows.Forms.TextBox
        Me.TB전화번호 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TOEXCELL = New System.Windows.Forms.Button
        Me.TB_FAX = New System.Windows.Forms.TextBox
        Me.TB_EMAIL = New System.Windows.Forms.TextBox
        Me.TB_등록번호 = New System.Windows.Forms.TextBox
        Me.BTN_DELETE = New System.Windows.Forms.Button
        Me.TB_비고 = New System.Windows.Forms.TextBox
        Me.TB_발행일 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BT_UPDATE = New System.Windows.Forms.Button
        Me.btADD = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me._내용증명_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me._내용증명_T)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_보증서열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPLOAD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB전화번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TOEXCELL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_FAX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_EMAIL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_등록번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_비고)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_발행일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(996, 519)
        Me.SplitContainer1.SplitterDistance = 266
        Me.SplitContainer1.TabIndex = 0
        '
        '_내용증명_T
        '
        Me._내용증명_T.AllowUserToAddRows = False
        Me._내용증명_T.AllowUserToDeleteRows = False
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me._내용증명_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle30
        Me._내용증명_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me._내용증명_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me._내용증명_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me._내용증명_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me._내용증명_T.DefaultCellStyle = DataGridViewCellStyle32
        Me._내용증명_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me._내용증명_T.Location = New System.Drawing.Point(0, 0)
        Me._내용증명_T.Name = "_내용증명_T"
        Me._내용증명_T.ReadOnly = True
        Me._내용증명_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._내용증명_T.RowHeadersVisible = False
        Me._내용증명_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me._내용증명_T.RowTemplate.Height = 23
        Me._내용증명_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me._내용증명_T.Size = New System.Drawing.Size(996, 266)
        Me._내용증명_T.TabIndex = 82
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(330, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 12)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "E-MAIL"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처
        '
        Me.TB거래처.FormattingEnabled = True
        Me.TB거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처.Location = New System.Drawing.Point(112, 30)
        Me.TB거래처.Name = "TB거래처"
        Me.TB거래처.Size = New System.Drawing.Size(202, 20)
        Me.TB거래처.TabIndex = 159
        '
        'BT_보증서열기
        '
        Me.BT_보증서열기.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_보증서열기.Location = New System.Drawing.Point(668, 166)
        Me.BT_보증서열기.Name = "BT_보증서열기"
        Me.BT_보증서열기.Size = New System.Drawing.Size(140, 34)
        Me.BT_보증서열기.TabIndex = 158
        Me.BT_보증서열기.Text = "내용증명열기"
        Me.BT_보증서열기.UseVisualStyleBackColor = False
        '
        'BT_UPLOAD
        '
        Me.BT_UPLOAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPLOAD.Location = New System.Drawing.Point(668, 114)
        Me.BT_UPLOAD.Name = "BT_UPLOAD"
        Me.BT_UPLOAD.Size = New System.Drawing.Size(140, 34)
        Me.BT_UPLOAD.TabIndex = 157
        Me.BT_UPLOAD.Text = "내용증명UPLOAD"
        Me.BT_UPLOAD.UseVisualStyleBackColor = False
        '
        'TB담당자
        '
        Me.TB담당자.Location = New System.Drawing.Point(112, 53)
        Me.TB담당자.Name = "TB담당자"
        Me.TB담당자.Size = New System.Drawing.Size(202, 21)
        Me.TB담당자.TabIndex = 2
        '
        'TB전화번호
        '
        Me.TB전화번호.Location = New System.Drawing.Point(112, 80)
        Me.TB전화번호.Name = "TB전화번호"
        Me.TB전화번호.Size = New System.Drawing.Size(202, 21)
        Me.TB전화번호.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "담당자"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 155
        Me.Label5.Text = "거래처"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOEXCELL
        '
        Me.TOEXCELL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TOEXCELL.Location = New System.Drawing.Point(784, 59)
        Me.TOEXCELL.Name = "TOEXCELL"
        Me.TOEXCELL.Size = New System.Drawing.Size(98, 34)
        Me.TOEXCELL.TabIndex = 16
        Me.TOEXCELL.Text = "엑셀로보내기"
        Me.TOEXCELL.UseVisualStyleBackColor = False
        '
        'TB_FAX
        '
        Me.TB_FAX.Location = New System.Drawing.Point(397, 26)
        Me.TB_FAX.Name = "TB_FAX"
        Me.TB_FAX.Size = New System.Drawing.Size(202, 21)
        Me.TB_FAX.TabIndex = 4
        '
        'TB_EMAIL
        '
        Me.TB_EMAIL.Location = New System.Drawing.Point(397, 53)
        Me.TB_EMAIL.Name = "TB_EMAIL"
        Me.TB_EMAIL.Size = New System.Drawing.Size(202, 21)
        Me.TB_EMAIL.TabIndex = 5
        '
        'TB_등록번호
        '
        Me.TB_등록번호.Location = New System.Drawing.Point(112, 5)
        Me.TB_등록번호.Name = "TB_등록번호"
        Me.TB_등록번호.Size = New System.Drawing.Size(202, 21)
        Me.TB_등록번호.TabIndex = 0
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(784, 8)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 15
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'TB_비고
        '
        Me.TB_비고.Location = New System.Drawing.Point(112, 114)
        Me.TB_비고.Multiline = True
        Me.TB_비고.Name = "TB_비고"
        Me.TB_비고.Size = New System.Drawing.Size(487, 102)
        Me.TB_비고.TabIndex = 12
        '
        'TB_발행일
        '
        Me.TB_발행일.Location = New System.Drawing.Point(397, 80)
        Me.TB_발행일.Name = "TB_발행일"
        Me.TB_발행일.Size = New System.Drawing.Size(202, 21)
        Me.TB_발행일.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "비고"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(328, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "발행일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(330, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "FAX"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "전화번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "내용증명번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(668, 58)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 14
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(668, 8)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 13
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cb발주처_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label9)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(996, 563)
        Me.SplitContainer2.SplitterDistance = 40
        Me.SplitContainer2.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(296, 12)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 10
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(90, 13)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(14, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "거래처"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_SA_내용증명
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 563)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_SA_내용증명"
        Me.Text = "내용증명관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me._내용증명_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents _내용증명_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_발행일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_비고 As System.Windows.Forms.TextBox
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents TB_FAX As System.Windows.Forms.TextBox
    Friend WithEvents TB_EMAIL As System.Windows.Forms.TextBox
    Friend WithEvents TB_등록번호 As System.Windows.Forms.TextBox
    Friend WithEvents TOEXCELL As System.Windows.Forms.Button
    Friend WithEvents TB담당자 As System.Windows.Forms.TextBox
    Friend WithEvents TB전화번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BT_보증서열기 As System.Windows.Forms.Button
    Friend WithEvents BT_UPLOAD As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
End Namespace
