Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_ERP_거래처확인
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.CB_ERPCODE = New System.Windows.Forms.CheckBox()
        Me.ERP거래처검색 = New System.Windows.Forms.Button()
        Me.ERP_거래처 = New System.Windows.Forms.TextBox()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.거래처입력 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView_CUST_T = New System.Windows.Forms.DataGridView()
        Me.BT_신규추가 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_등록 = New System.Windows.Forms.Button()
        Me.BT_취소 = New System.Windows.Forms.Button()
        Me.ERP_CHECK = New System.Windows.Forms.CheckBox()
        Me.AUTO검색 = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridView_CUST_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1057, 150)
        Me.DataGridView.TabIndex = 1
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_신규추가)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_취소)
        Me.SplitContainer1.Size = New System.Drawing.Size(1057, 452)
        Me.SplitContainer1.SplitterDistance = 408
        Me.SplitContainer1.TabIndex = 2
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.AUTO검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ERP_CHECK)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB_ERPCODE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ERP거래처검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ERP_거래처)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer2.Panel1.Controls.Add(Me.거래처입력)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1057, 408)
        Me.SplitContainer2.SplitterDistance = 55
        Me.SplitContainer2.TabIndex = 2
        '
        'CB_ERPCODE
        '
        Me.CB_ERPCODE.AutoSize = True
        Me.CB_ERPCODE.Location = New System.Drawing.Point(349, 19)
        Me.CB_ERPCODE.Name = "CB_ERPCODE"
        Me.CB_ERPCODE.Size = New System.Drawing.Size(106, 28)
        Me.CB_ERPCODE.TabIndex = 9
        Me.CB_ERPCODE.Text = "ERPCODE없는" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "내용만검색"
        Me.CB_ERPCODE.UseVisualStyleBackColor = True
        '
        'ERP거래처검색
        '
        Me.ERP거래처검색.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ERP거래처검색.ForeColor = System.Drawing.Color.Blue
        Me.ERP거래처검색.Location = New System.Drawing.Point(697, 16)
        Me.ERP거래처검색.Name = "ERP거래처검색"
        Me.ERP거래처검색.Size = New System.Drawing.Size(161, 35)
        Me.ERP거래처검색.TabIndex = 8
        Me.ERP거래처검색.Text = "ERP거래처검색"
        Me.ERP거래처검색.UseVisualStyleBackColor = True
        '
        'ERP_거래처
        '
        Me.ERP_거래처.Location = New System.Drawing.Point(490, 26)
        Me.ERP_거래처.Name = "ERP_거래처"
        Me.ERP_거래처.Size = New System.Drawing.Size(201, 21)
        Me.ERP_거래처.TabIndex = 6
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_SEARCH.ForeColor = System.Drawing.Color.Blue
        Me.BT_SEARCH.Location = New System.Drawing.Point(220, 16)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(123, 35)
        Me.BT_SEARCH.TabIndex = 3
        Me.BT_SEARCH.Text = "거래처 검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        '거래처입력
        '
        Me.거래처입력.Location = New System.Drawing.Point(13, 26)
        Me.거래처입력.Name = "거래처입력"
        Me.거래처입력.Size = New System.Drawing.Size(201, 21)
        Me.거래처입력.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "거래처명"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(487, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "ERP 거래처명"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridView_CUST_T)
        Me.SplitContainer3.Size = New System.Drawing.Size(1057, 349)
        Me.SplitContainer3.SplitterDistance = 150
        Me.SplitContainer3.TabIndex = 3
        '
        'DataGridView_CUST_T
        '
        Me.DataGridView_CUST_T.AllowUserToAddRows = False
        Me.DataGridView_CUST_T.AllowUserToDeleteRows = False
        Me.DataGridView_CUST_T.AllowUserToOrderColumns = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CUST_T.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_CUST_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_CUST_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CUST_T.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_CUST_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CUST_T.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView_CUST_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_CUST_T.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_CUST_T.Name = "DataGridView_CUST_T"
        Me.DataGridView_CUST_T.ReadOnly = True
        Me.DataGridView_CUST_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CUST_T.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_CUST_T.RowHeadersVisible = False
        Me.DataGridView_CUST_T.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView_CUST_T.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView_CUST_T.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CUST_T.RowTemplate.Height = 23
        Me.DataGridView_CUST_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_CUST_T.Size = New System.Drawing.Size(1057, 195)
        Me.DataGridView_CUST_T.TabIndex = 2
        '
        'BT_신규추가
        '
        Me.BT_신규추가.Dock = System.Windows.Forms.DockStyle.Left
        Me.BT_신규추가.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_신규추가.Location = New System.Drawing.Point(156, 0)
        Me.BT_신규추가.Name = "BT_신규추가"
        Me.BT_신규추가.Size = New System.Drawing.Size(156, 40)
        Me.BT_신규추가.TabIndex = 3
        Me.BT_신규추가.Text = "신규추가(&A)"
        Me.BT_신규추가.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(327, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "검색후 해당되는 거래처를 선택후 등록버튼을 클릭하세요."
        '
        'BT_등록
        '
        Me.BT_등록.Dock = System.Windows.Forms.DockStyle.Left
        Me.BT_등록.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_등록.Location = New System.Drawing.Point(0, 0)
        Me.BT_등록.Name = "BT_등록"
        Me.BT_등록.Size = New System.Drawing.Size(156, 40)
        Me.BT_등록.TabIndex = 1
        Me.BT_등록.Text = "등록(&S)"
        Me.BT_등록.UseVisualStyleBackColor = True
        '
        'BT_취소
        '
        Me.BT_취소.Dock = System.Windows.Forms.DockStyle.Right
        Me.BT_취소.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_취소.Location = New System.Drawing.Point(935, 0)
        Me.BT_취소.Name = "BT_취소"
        Me.BT_취소.Size = New System.Drawing.Size(122, 40)
        Me.BT_취소.TabIndex = 0
        Me.BT_취소.Text = "취소"
        Me.BT_취소.UseVisualStyleBackColor = True
        '
        'ERP_CHECK
        '
        Me.ERP_CHECK.AutoSize = True
        Me.ERP_CHECK.Location = New System.Drawing.Point(864, 28)
        Me.ERP_CHECK.Name = "ERP_CHECK"
        Me.ERP_CHECK.Size = New System.Drawing.Size(136, 16)
        Me.ERP_CHECK.TabIndex = 10
        Me.ERP_CHECK.Text = "등록안된 업체만검색"
        Me.ERP_CHECK.UseVisualStyleBackColor = True
        '
        'AUTO검색
        '
        Me.AUTO검색.AutoSize = True
        Me.AUTO검색.Location = New System.Drawing.Point(864, 7)
        Me.AUTO검색.Name = "AUTO검색"
        Me.AUTO검색.Size = New System.Drawing.Size(160, 16)
        Me.AUTO검색.TabIndex = 11
        Me.AUTO검색.Text = "ERP업체선택시 자동검색"
        Me.AUTO검색.UseVisualStyleBackColor = True
        '
        'frm_SA_ERP_거래처확인
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1057, 452)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_ERP_거래처확인"
        Me.Text = "거래처코드 ERP 코드등록"
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridView_CUST_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_취소 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BT_등록 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 거래처입력 As System.Windows.Forms.TextBox
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView_CUST_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_신규추가 As System.Windows.Forms.Button
    Friend WithEvents ERP거래처검색 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ERP_거래처 As System.Windows.Forms.TextBox
    Friend WithEvents CB_ERPCODE As System.Windows.Forms.CheckBox
    Friend WithEvents ERP_CHECK As System.Windows.Forms.CheckBox
    Friend WithEvents AUTO검색 As System.Windows.Forms.CheckBox

End Class
End Namespace
