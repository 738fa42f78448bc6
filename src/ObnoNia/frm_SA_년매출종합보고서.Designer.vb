Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_년매출종합보고서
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.YEAR_COMBO = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MM_S = New System.Windows.Forms.ComboBox()
        Me.MM_E = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView_년 = New System.Windows.Forms.DataGridView()
        Me.DataGridView_월 = New System.Windows.Forms.DataGridView()
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView_년, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_월, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'YEAR_COMBO
        '
        Me.YEAR_COMBO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.YEAR_COMBO.FormattingEnabled = True
        Me.YEAR_COMBO.Items.AddRange(New Object() {"2012", "2013"})
        Me.YEAR_COMBO.Location = New System.Drawing.Point(80, 12)
        Me.YEAR_COMBO.Name = "YEAR_COMBO"
        Me.YEAR_COMBO.Size = New System.Drawing.Size(121, 20)
        Me.YEAR_COMBO.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "년도선택"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(224, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "월"
        '
        'MM_S
        '
        Me.MM_S.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MM_S.FormattingEnabled = True
        Me.MM_S.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.MM_S.Location = New System.Drawing.Point(246, 12)
        Me.MM_S.Name = "MM_S"
        Me.MM_S.Size = New System.Drawing.Size(64, 20)
        Me.MM_S.TabIndex = 2
        '
        'MM_E
        '
        Me.MM_E.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MM_E.FormattingEnabled = True
        Me.MM_E.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.MM_E.Location = New System.Drawing.Point(336, 12)
        Me.MM_E.Name = "MM_E"
        Me.MM_E.Size = New System.Drawing.Size(64, 20)
        Me.MM_E.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(316, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "~"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cb거래처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.YEAR_COMBO)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MM_S)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MM_E)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(971, 528)
        Me.SplitContainer1.SplitterDistance = 40
        Me.SplitContainer1.TabIndex = 7
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(644, 10)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 8
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView_년)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView_월)
        Me.SplitContainer2.Size = New System.Drawing.Size(971, 484)
        Me.SplitContainer2.SplitterDistance = 266
        Me.SplitContainer2.TabIndex = 84
        '
        'DataGridView_년
        '
        Me.DataGridView_년.AllowUserToAddRows = False
        Me.DataGridView_년.AllowUserToDeleteRows = False
        Me.DataGridView_년.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_년.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_년.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_년.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_년.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_년.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_년.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_년.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_년.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_년.MultiSelect = False
        Me.DataGridView_년.Name = "DataGridView_년"
        Me.DataGridView_년.ReadOnly = True
        Me.DataGridView_년.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_년.RowHeadersVisible = False
        Me.DataGridView_년.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView_년.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_년.RowTemplate.Height = 23
        Me.DataGridView_년.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_년.Size = New System.Drawing.Size(971, 266)
        Me.DataGridView_년.TabIndex = 82
        '
        'DataGridView_월
        '
        Me.DataGridView_월.AllowUserToAddRows = False
        Me.DataGridView_월.AllowUserToDeleteRows = False
        Me.DataGridView_월.AllowUserToOrderColumns = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_월.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_월.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_월.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_월.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_월.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_월.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_월.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_월.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_월.MultiSelect = False
        Me.DataGridView_월.Name = "DataGridView_월"
        Me.DataGridView_월.ReadOnly = True
        Me.DataGridView_월.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView_월.RowHeadersVisible = False
        Me.DataGridView_월.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView_월.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_월.RowTemplate.Height = 23
        Me.DataGridView_월.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_월.Size = New System.Drawing.Size(971, 214)
        Me.DataGridView_월.TabIndex = 83
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(453, 12)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(185, 20)
        Me.Cb거래처_검색.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(406, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "거래처"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(745, 10)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(95, 23)
        Me.BT_EXCELL.TabIndex = 11
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'frm_SA_년매출종합보고서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 528)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_년매출종합보고서"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "년매출종합보고서작성"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView_년, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_월, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents YEAR_COMBO As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MM_S As System.Windows.Forms.ComboBox
    Friend WithEvents MM_E As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents DataGridView_월 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_년 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
End Class
End Namespace
