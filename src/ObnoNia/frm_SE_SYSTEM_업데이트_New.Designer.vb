Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SE_SYSTEM_업데이트_New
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.UPLOAD_FILE_NAME = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridHist = New System.Windows.Forms.DataGridView()
        Me.splitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.splitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TB_UPDATE = New System.Windows.Forms.TextBox()
        Me.PERCENT_UPLOAD = New System.Windows.Forms.Label()
        Me.UPLOAD_SIZE_TOT_NOW = New System.Windows.Forms.Label()
        Me.UPLOAD_CNT_NOW = New System.Windows.Forms.Label()
        Me.UPLOAD_SIZE_NOW = New System.Windows.Forms.Label()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BTN_UPDATE = New System.Windows.Forms.Button()
        Me.메일 = New System.Windows.Forms.CheckBox()
        Me.timerUpload = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridHist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer3.Panel1.SuspendLayout()
        Me.splitContainer3.Panel2.SuspendLayout()
        Me.splitContainer3.SuspendLayout()
        CType(Me.splitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer4.Panel1.SuspendLayout()
        Me.splitContainer4.Panel2.SuspendLayout()
        Me.splitContainer4.SuspendLayout()
        Me.SuspendLayout()
        '
        'UPLOAD_FILE_NAME
        '
        Me.UPLOAD_FILE_NAME.Location = New System.Drawing.Point(3, 72)
        Me.UPLOAD_FILE_NAME.Name = "UPLOAD_FILE_NAME"
        Me.UPLOAD_FILE_NAME.Size = New System.Drawing.Size(199, 12)
        Me.UPLOAD_FILE_NAME.TabIndex = 12
        Me.UPLOAD_FILE_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.splitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1115, 690)
        Me.SplitContainer1.SplitterDistance = 593
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGrid)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridHist)
        Me.SplitContainer2.Size = New System.Drawing.Size(1115, 593)
        Me.SplitContainer2.SplitterDistance = 607
        Me.SplitContainer2.TabIndex = 8
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGrid.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGrid.RowHeadersVisible = False
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGrid.RowTemplate.Height = 23
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(607, 593)
        Me.DataGrid.TabIndex = 6
        '
        'DataGridHist
        '
        Me.DataGridHist.AllowUserToAddRows = False
        Me.DataGridHist.AllowUserToDeleteRows = False
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridHist.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridHist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridHist.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridHist.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridHist.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridHist.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridHist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridHist.Location = New System.Drawing.Point(0, 0)
        Me.DataGridHist.Name = "DataGridHist"
        Me.DataGridHist.ReadOnly = True
        Me.DataGridHist.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridHist.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridHist.RowHeadersVisible = False
        Me.DataGridHist.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.DataGridHist.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridHist.RowTemplate.Height = 23
        Me.DataGridHist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridHist.Size = New System.Drawing.Size(504, 593)
        Me.DataGridHist.TabIndex = 7
        '
        'splitContainer3
        '
        Me.splitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.splitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer3.Name = "splitContainer3"
        '
        'splitContainer3.Panel1
        '
        Me.splitContainer3.Panel1.Controls.Add(Me.splitContainer4)
        '
        'splitContainer3.Panel2
        '
        Me.splitContainer3.Panel2.Controls.Add(Me.BTN_UPDATE)
        Me.splitContainer3.Panel2.Controls.Add(Me.메일)
        Me.splitContainer3.Size = New System.Drawing.Size(1115, 93)
        Me.splitContainer3.SplitterDistance = 871
        Me.splitContainer3.TabIndex = 3
        '
        'splitContainer4
        '
        Me.splitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.splitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer4.Name = "splitContainer4"
        '
        'splitContainer4.Panel1
        '
        Me.splitContainer4.Panel1.Controls.Add(Me.TB_UPDATE)
        '
        'splitContainer4.Panel2
        '
        Me.splitContainer4.Panel2.Controls.Add(Me.UPLOAD_FILE_NAME)
        Me.splitContainer4.Panel2.Controls.Add(Me.PERCENT_UPLOAD)
        Me.splitContainer4.Panel2.Controls.Add(Me.UPLOAD_SIZE_TOT_NOW)
        Me.splitContainer4.Panel2.Controls.Add(Me.UPLOAD_CNT_NOW)
        Me.splitContainer4.Panel2.Controls.Add(Me.UPLOAD_SIZE_NOW)
        Me.splitContainer4.Panel2.Controls.Add(Me.progressBar1)
        Me.splitContainer4.Size = New System.Drawing.Size(871, 93)
        Me.splitContainer4.SplitterDistance = 608
        Me.splitContainer4.TabIndex = 2
        '
        'TB_UPDATE
        '
        Me.TB_UPDATE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_UPDATE.Location = New System.Drawing.Point(0, 0)
        Me.TB_UPDATE.Multiline = True
        Me.TB_UPDATE.Name = "TB_UPDATE"
        Me.TB_UPDATE.Size = New System.Drawing.Size(608, 93)
        Me.TB_UPDATE.TabIndex = 1
        '
        'PERCENT_UPLOAD
        '
        Me.PERCENT_UPLOAD.AutoSize = True
        Me.PERCENT_UPLOAD.BackColor = System.Drawing.Color.Transparent
        Me.PERCENT_UPLOAD.Location = New System.Drawing.Point(72, 8)
        Me.PERCENT_UPLOAD.Name = "PERCENT_UPLOAD"
        Me.PERCENT_UPLOAD.Size = New System.Drawing.Size(11, 12)
        Me.PERCENT_UPLOAD.TabIndex = 10
        Me.PERCENT_UPLOAD.Text = "0"
        '
        'UPLOAD_SIZE_TOT_NOW
        '
        Me.UPLOAD_SIZE_TOT_NOW.Location = New System.Drawing.Point(3, 48)
        Me.UPLOAD_SIZE_TOT_NOW.Name = "UPLOAD_SIZE_TOT_NOW"
        Me.UPLOAD_SIZE_TOT_NOW.Size = New System.Drawing.Size(199, 12)
        Me.UPLOAD_SIZE_TOT_NOW.TabIndex = 8
        Me.UPLOAD_SIZE_TOT_NOW.Text = "0"
        Me.UPLOAD_SIZE_TOT_NOW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UPLOAD_CNT_NOW
        '
        Me.UPLOAD_CNT_NOW.Location = New System.Drawing.Point(141, 8)
        Me.UPLOAD_CNT_NOW.Name = "UPLOAD_CNT_NOW"
        Me.UPLOAD_CNT_NOW.Size = New System.Drawing.Size(50, 12)
        Me.UPLOAD_CNT_NOW.TabIndex = 6
        Me.UPLOAD_CNT_NOW.Text = "0"
        Me.UPLOAD_CNT_NOW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UPLOAD_SIZE_NOW
        '
        Me.UPLOAD_SIZE_NOW.Location = New System.Drawing.Point(3, 30)
        Me.UPLOAD_SIZE_NOW.Name = "UPLOAD_SIZE_NOW"
        Me.UPLOAD_SIZE_NOW.Size = New System.Drawing.Size(199, 12)
        Me.UPLOAD_SIZE_NOW.TabIndex = 4
        Me.UPLOAD_SIZE_NOW.Text = "0"
        Me.UPLOAD_SIZE_NOW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'progressBar1
        '
        Me.progressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.progressBar1.Location = New System.Drawing.Point(0, 0)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(259, 23)
        Me.progressBar1.TabIndex = 3
        '
        'BTN_UPDATE
        '
        Me.BTN_UPDATE.Location = New System.Drawing.Point(7, 24)
        Me.BTN_UPDATE.Name = "BTN_UPDATE"
        Me.BTN_UPDATE.Size = New System.Drawing.Size(155, 67)
        Me.BTN_UPDATE.TabIndex = 0
        Me.BTN_UPDATE.Text = "업데이트 시작"
        Me.BTN_UPDATE.UseVisualStyleBackColor = True
        '
        '메일
        '
        Me.메일.AutoSize = True
        Me.메일.Checked = True
        Me.메일.CheckState = System.Windows.Forms.CheckState.Checked
        Me.메일.Location = New System.Drawing.Point(8, 2)
        Me.메일.Name = "메일"
        Me.메일.Size = New System.Drawing.Size(48, 16)
        Me.메일.TabIndex = 2
        Me.메일.Text = "메일"
        Me.메일.UseVisualStyleBackColor = True
        '
        'frm_SE_SYSTEM_업데이트_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1115, 690)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SE_SYSTEM_업데이트_New"
        Me.Text = "frm_SE_SYSTEM_업데이트_New"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridHist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer3.Panel1.ResumeLayout(False)
        Me.splitContainer3.Panel2.ResumeLayout(False)
        Me.splitContainer3.Panel2.PerformLayout()
        CType(Me.splitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer3.ResumeLayout(False)
        Me.splitContainer4.Panel1.ResumeLayout(False)
        Me.splitContainer4.Panel1.PerformLayout()
        Me.splitContainer4.Panel2.ResumeLayout(False)
        Me.splitContainer4.Panel2.PerformLayout()
        CType(Me.splitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UPLOAD_FILE_NAME As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridHist As System.Windows.Forms.DataGridView
    Private WithEvents splitContainer3 As System.Windows.Forms.SplitContainer
    Private WithEvents splitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB_UPDATE As System.Windows.Forms.TextBox
    Private WithEvents PERCENT_UPLOAD As System.Windows.Forms.Label
    Private WithEvents UPLOAD_SIZE_TOT_NOW As System.Windows.Forms.Label
    Private WithEvents UPLOAD_CNT_NOW As System.Windows.Forms.Label
    Private WithEvents UPLOAD_SIZE_NOW As System.Windows.Forms.Label
    Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BTN_UPDATE As System.Windows.Forms.Button
    Friend WithEvents 메일 As System.Windows.Forms.CheckBox
    Private WithEvents timerUpload As System.Windows.Forms.Timer
End Class
End Namespace
