Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ZipSelect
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.splitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.label7 = New System.Windows.Forms.Label()
        Me.TB_우편번호 = New System.Windows.Forms.TextBox()
        Me.CB_AND = New System.Windows.Forms.CheckBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.TB_행정동명 = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.TB_법정동명 = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.TB_시군구 = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.BT_SEARCH_ = New System.Windows.Forms.Button()
        Me.TB_시도 = New System.Windows.Forms.TextBox()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.BT_OK = New System.Windows.Forms.Button()
        Me.LBL_ZIP = New System.Windows.Forms.Label()
        CType(Me.splitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer2.Panel1.SuspendLayout()
        Me.splitContainer2.Panel2.SuspendLayout()
        Me.splitContainer2.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'splitContainer2
        '
        Me.splitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer2.Name = "splitContainer2"
        Me.splitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitContainer2.Panel1
        '
        Me.splitContainer2.Panel1.Controls.Add(Me.label7)
        Me.splitContainer2.Panel1.Controls.Add(Me.TB_우편번호)
        Me.splitContainer2.Panel1.Controls.Add(Me.CB_AND)
        Me.splitContainer2.Panel1.Controls.Add(Me.label5)
        Me.splitContainer2.Panel1.Controls.Add(Me.TB_행정동명)
        Me.splitContainer2.Panel1.Controls.Add(Me.label6)
        Me.splitContainer2.Panel1.Controls.Add(Me.TB_법정동명)
        Me.splitContainer2.Panel1.Controls.Add(Me.label4)
        Me.splitContainer2.Panel1.Controls.Add(Me.TB_시군구)
        Me.splitContainer2.Panel1.Controls.Add(Me.label2)
        Me.splitContainer2.Panel1.Controls.Add(Me.BT_SEARCH_)
        Me.splitContainer2.Panel1.Controls.Add(Me.TB_시도)
        '
        'splitContainer2.Panel2
        '
        Me.splitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.splitContainer2.Size = New System.Drawing.Size(1003, 458)
        Me.splitContainer2.SplitterDistance = 65
        Me.splitContainer2.TabIndex = 9
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.ForeColor = System.Drawing.Color.Blue
        Me.label7.Location = New System.Drawing.Point(419, 39)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(69, 12)
        Me.label7.TabIndex = 18
        Me.label7.Text = "구 우편번호"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_우편번호
        '
        Me.TB_우편번호.Location = New System.Drawing.Point(494, 36)
        Me.TB_우편번호.Name = "TB_우편번호"
        Me.TB_우편번호.Size = New System.Drawing.Size(97, 21)
        Me.TB_우편번호.TabIndex = 17
        '
        'CB_AND
        '
        Me.CB_AND.AutoSize = True
        Me.CB_AND.Location = New System.Drawing.Point(597, 38)
        Me.CB_AND.Name = "CB_AND"
        Me.CB_AND.Size = New System.Drawing.Size(77, 16)
        Me.CB_AND.TabIndex = 16
        Me.CB_AND.Text = "AND 검색"
        Me.CB_AND.UseVisualStyleBackColor = True
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ForeColor = System.Drawing.Color.Blue
        Me.label5.Location = New System.Drawing.Point(162, 41)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(105, 12)
        Me.label5.TabIndex = 15
        Me.label5.Text = "행정동명(주안1동)"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_행정동명
        '
        Me.TB_행정동명.Location = New System.Drawing.Point(274, 36)
        Me.TB_행정동명.Name = "TB_행정동명"
        Me.TB_행정동명.Size = New System.Drawing.Size(121, 21)
        Me.TB_행정동명.TabIndex = 14
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.ForeColor = System.Drawing.Color.Blue
        Me.label6.Location = New System.Drawing.Point(162, 19)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(99, 12)
        Me.label6.TabIndex = 13
        Me.label6.Text = "법정동명(주안동)"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_법정동명
        '
        Me.TB_법정동명.Location = New System.Drawing.Point(274, 11)
        Me.TB_법정동명.Name = "TB_법정동명"
        Me.TB_법정동명.Size = New System.Drawing.Size(121, 21)
        Me.TB_법정동명.TabIndex = 12
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.ForeColor = System.Drawing.Color.Blue
        Me.label4.Location = New System.Drawing.Point(12, 42)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(29, 12)
        Me.label4.TabIndex = 11
        Me.label4.Text = "시군"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_시군구
        '
        Me.TB_시군구.Location = New System.Drawing.Point(47, 37)
        Me.TB_시군구.Name = "TB_시군구"
        Me.TB_시군구.Size = New System.Drawing.Size(106, 21)
        Me.TB_시군구.TabIndex = 10
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.ForeColor = System.Drawing.Color.Blue
        Me.label2.Location = New System.Drawing.Point(12, 20)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(29, 12)
        Me.label2.TabIndex = 9
        Me.label2.Text = "시도"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_SEARCH_
        '
        Me.BT_SEARCH_.Location = New System.Drawing.Point(699, 33)
        Me.BT_SEARCH_.Name = "BT_SEARCH_"
        Me.BT_SEARCH_.Size = New System.Drawing.Size(107, 28)
        Me.BT_SEARCH_.TabIndex = 2
        Me.BT_SEARCH_.Text = "검색"
        Me.BT_SEARCH_.UseVisualStyleBackColor = True
        '
        'TB_시도
        '
        Me.TB_시도.Location = New System.Drawing.Point(47, 12)
        Me.TB_시도.Name = "TB_시도"
        Me.TB_시도.Size = New System.Drawing.Size(106, 21)
        Me.TB_시도.TabIndex = 0
        '
        'DataGrid
        '
        Me.DataGrid.AllowUserToAddRows = False
        Me.DataGrid.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGrid.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid.RowHeadersVisible = False
        Me.DataGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGrid.RowTemplate.Height = 23
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(1003, 305)
        Me.DataGrid.TabIndex = 7
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGrid)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LBL_ZIP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_OK)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1003, 389)
        Me.SplitContainer1.SplitterDistance = 305
        Me.SplitContainer1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "1 차주소"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(68, 13)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(486, 21)
        Me.TextBox1.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(12, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "2 차주소"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(68, 43)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(486, 21)
        Me.TextBox2.TabIndex = 12
        '
        'BT_OK
        '
        Me.BT_OK.Location = New System.Drawing.Point(562, 39)
        Me.BT_OK.Name = "BT_OK"
        Me.BT_OK.Size = New System.Drawing.Size(83, 28)
        Me.BT_OK.TabIndex = 14
        Me.BT_OK.Text = "주소선택"
        Me.BT_OK.UseVisualStyleBackColor = True
        '
        'LBL_ZIP
        '
        Me.LBL_ZIP.AutoSize = True
        Me.LBL_ZIP.ForeColor = System.Drawing.Color.Blue
        Me.LBL_ZIP.Location = New System.Drawing.Point(560, 19)
        Me.LBL_ZIP.Name = "LBL_ZIP"
        Me.LBL_ZIP.Size = New System.Drawing.Size(0, 12)
        Me.LBL_ZIP.TabIndex = 15
        Me.LBL_ZIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_ZipSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1003, 458)
        Me.Controls.Add(Me.splitContainer2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ZipSelect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "우편번호찾기"
        Me.splitContainer2.Panel1.ResumeLayout(False)
        Me.splitContainer2.Panel1.PerformLayout()
        Me.splitContainer2.Panel2.ResumeLayout(False)
        CType(Me.splitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer2.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents splitContainer2 As System.Windows.Forms.SplitContainer
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents TB_우편번호 As System.Windows.Forms.TextBox
    Private WithEvents CB_AND As System.Windows.Forms.CheckBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents TB_행정동명 As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents TB_법정동명 As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents TB_시군구 As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents BT_SEARCH_ As System.Windows.Forms.Button
    Private WithEvents TB_시도 As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_OK As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents LBL_ZIP As System.Windows.Forms.Label


End Class
End Namespace
