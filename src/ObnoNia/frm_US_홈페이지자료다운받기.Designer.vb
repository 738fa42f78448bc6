Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_US_홈페이지자료다운받기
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB자료그룹 = New System.Windows.Forms.ComboBox
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.PC화일명 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.자료그룹 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.다운로드 = New System.Windows.Forms.TextBox
        Me.자료설명 = New System.Windows.Forms.Label
        Me.자료명 = New System.Windows.Forms.Label
        Me.화일명 = New System.Windows.Forms.Label
        Me.등록일 = New System.Windows.Forms.Label
        Me.BTN_DOWNLOAD = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.등록담당자 = New System.Windows.Forms.Label
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.등록담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.자료설명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.자료명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화일명)
        Me.SplitContainer1.Panel2.Controls.Add(Me.등록일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DOWNLOAD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Size = New System.Drawing.Size(875, 443)
        Me.SplitContainer1.SplitterDistance = 226
        Me.SplitContainer1.TabIndex = 0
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB자료그룹)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PC화일명)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.자료그룹)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.다운로드)
        Me.SplitContainer2.Size = New System.Drawing.Size(875, 226)
        Me.SplitContainer2.SplitterDistance = 35
        Me.SplitContainer2.TabIndex = 71
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(3, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 16)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = "자료그룹"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB자료그룹
        '
        Me.CB자료그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB자료그룹.FormattingEnabled = True
        Me.CB자료그룹.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB자료그룹.Location = New System.Drawing.Point(102, 12)
        Me.CB자료그룹.Name = "CB자료그룹"
        Me.CB자료그룹.Size = New System.Drawing.Size(156, 20)
        Me.CB자료그룹.TabIndex = 69
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(875, 187)
        Me.DataGridView.TabIndex = 1
        '
        'PC화일명
        '
        Me.PC화일명.ForeColor = System.Drawing.Color.Blue
        Me.PC화일명.Location = New System.Drawing.Point(356, 44)
        Me.PC화일명.Name = "PC화일명"
        Me.PC화일명.Size = New System.Drawing.Size(519, 18)
        Me.PC화일명.TabIndex = 81
        Me.PC화일명.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(25, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "등록담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(442, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "자료그룹"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        '자료그룹
        '
        Me.자료그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.자료그룹.FormattingEnabled = True
        Me.자료그룹.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.자료그룹.Location = New System.Drawing.Point(519, 138)
        Me.자료그룹.Name = "자료그룹"
        Me.자료그룹.Size = New System.Drawing.Size(156, 20)
        Me.자료그룹.TabIndex = 67
        Me.자료그룹.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(681, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 16)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "다운로드"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        '다운로드
        '
        Me.다운로드.Enabled = False
        Me.다운로드.Location = New System.Drawing.Point(747, 162)
        Me.다운로드.Name = "다운로드"
        Me.다운로드.Size = New System.Drawing.Size(124, 21)
        Me.다운로드.TabIndex = 75
        Me.다운로드.Visible = False
        '
        '자료설명
        '
        Me.자료설명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.자료설명.Location = New System.Drawing.Point(102, 113)
        Me.자료설명.Name = "자료설명"
        Me.자료설명.Size = New System.Drawing.Size(429, 91)
        Me.자료설명.TabIndex = 91
        Me.자료설명.Text = "자료설명"
        '
        '자료명
        '
        Me.자료명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.자료명.Location = New System.Drawing.Point(102, 84)
        Me.자료명.Name = "자료명"
        Me.자료명.Size = New System.Drawing.Size(429, 20)
        Me.자료명.TabIndex = 90
        Me.자료명.Text = "자료명"
        Me.자료명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '화일명
        '
        Me.화일명.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.화일명.Location = New System.Drawing.Point(102, 56)
        Me.화일명.Name = "화일명"
        Me.화일명.Size = New System.Drawing.Size(429, 20)
        Me.화일명.TabIndex = 89
        Me.화일명.Text = "화일명"
        Me.화일명.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '등록일
        '
        Me.등록일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.등록일.Location = New System.Drawing.Point(102, 32)
        Me.등록일.Name = "등록일"
        Me.등록일.Size = New System.Drawing.Size(429, 20)
        Me.등록일.TabIndex = 88
        Me.등록일.Text = "등록일"
        Me.등록일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_DOWNLOAD
        '
        Me.BTN_DOWNLOAD.ForeColor = System.Drawing.Color.Blue
        Me.BTN_DOWNLOAD.Location = New System.Drawing.Point(537, 55)
        Me.BTN_DOWNLOAD.Name = "BTN_DOWNLOAD"
        Me.BTN_DOWNLOAD.Size = New System.Drawing.Size(222, 23)
        Me.BTN_DOWNLOAD.TabIndex = 87
        Me.BTN_DOWNLOAD.Text = "다운로드 && 내용보기"
        Me.BTN_DOWNLOAD.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(14, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 16)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "자료설명"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "등록일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(36, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "화일명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(14, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "자료명"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        '등록담당자
        '
        Me.등록담당자.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.등록담당자.Location = New System.Drawing.Point(102, 8)
        Me.등록담당자.Name = "등록담당자"
        Me.등록담당자.Size = New System.Drawing.Size(429, 20)
        Me.등록담당자.TabIndex = 92
        Me.등록담당자.Text = "등록담당자"
        Me.등록담당자.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_홈페이지자료다운받기
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 443)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_홈페이지자료다운받기"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자료다운받기"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 자료그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PC화일명 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 다운로드 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BTN_DOWNLOAD As System.Windows.Forms.Button
    Friend WithEvents CB자료그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents 등록일 As System.Windows.Forms.Label
    Friend WithEvents 자료설명 As System.Windows.Forms.Label
    Friend WithEvents 자료명 As System.Windows.Forms.Label
    Friend WithEvents 화일명 As System.Windows.Forms.Label
    Friend WithEvents 등록담당자 As System.Windows.Forms.Label
End Class
End Namespace
