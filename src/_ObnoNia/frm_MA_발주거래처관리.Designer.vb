Namespace _ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_발주거래처관리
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView거래처 = New System.Windows.Forms.DataGridView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TB_ERPCODE = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BT_CLEAR = New System.Windows.Forms.Button()
        Me.BT_SAVE = New System.Windows.Forms.Button()
        Me.TB_비고 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_업체상태 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_거래처 = New System.Windows.Forms.TextBox()
        Me.TB_발주품목 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView담당자 = New System.Windows.Forms.DataGridView()
        Me.TB_암호 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView거래처, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView담당자, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView거래처)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(818, 438)
        Me.SplitContainer1.SplitterDistance = 141
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView거래처
        '
        Me.DataGridView거래처.AllowUserToAddRows = False
        Me.DataGridView거래처.AllowUserToDeleteRows = False
        Me.DataGridView거래처.AllowUserToResizeColumns = False
        Me.DataGridView거래처.AllowUserToResizeRows = False
        Me.DataGridView거래처.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView거래처.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView거래처.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView거래처.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView거래처.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView거래처.Name = "DataGridView거래처"
        Me.DataGridView거래처.ReadOnly = True
        Me.DataGridView거래처.RowHeadersWidth = 30
        Me.DataGridView거래처.RowTemplate.Height = 23
        Me.DataGridView거래처.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView거래처.Size = New System.Drawing.Size(818, 141)
        Me.DataGridView거래처.TabIndex = 20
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_암호)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_ERPCODE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_CLEAR)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_SAVE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_비고)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_업체상태)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_거래처)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_발주품목)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView담당자)
        Me.SplitContainer2.Size = New System.Drawing.Size(818, 293)
        Me.SplitContainer2.SplitterDistance = 81
        Me.SplitContainer2.TabIndex = 0
        '
        'TB_ERPCODE
        '
        Me.TB_ERPCODE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_ERPCODE.Location = New System.Drawing.Point(302, 2)
        Me.TB_ERPCODE.Name = "TB_ERPCODE"
        Me.TB_ERPCODE.Size = New System.Drawing.Size(86, 21)
        Me.TB_ERPCODE.TabIndex = 61
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(229, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 12)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "ERP CODE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(546, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(197, 12)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "문자여부 : 발주,납품,전체등을 입력"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_CLEAR
        '
        Me.BT_CLEAR.Location = New System.Drawing.Point(546, 45)
        Me.BT_CLEAR.Name = "BT_CLEAR"
        Me.BT_CLEAR.Size = New System.Drawing.Size(120, 30)
        Me.BT_CLEAR.TabIndex = 58
        Me.BT_CLEAR.Text = "담당자초기화"
        Me.BT_CLEAR.UseVisualStyleBackColor = True
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(672, 45)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(120, 30)
        Me.BT_SAVE.TabIndex = 57
        Me.BT_SAVE.Text = "등록"
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'TB_비고
        '
        Me.TB_비고.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_비고.Location = New System.Drawing.Point(230, 29)
        Me.TB_비고.Multiline = True
        Me.TB_비고.Name = "TB_비고"
        Me.TB_비고.Size = New System.Drawing.Size(310, 46)
        Me.TB_비고.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(509, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "비고"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_업체상태
        '
        Me.TB_업체상태.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_업체상태.FormattingEnabled = True
        Me.TB_업체상태.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_업체상태.Items.AddRange(New Object() {"매우양호", "양호", "불량", "아주불량"})
        Me.TB_업체상태.Location = New System.Drawing.Point(67, 55)
        Me.TB_업체상태.Name = "TB_업체상태"
        Me.TB_업체상태.Size = New System.Drawing.Size(157, 20)
        Me.TB_업체상태.TabIndex = 54
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "업체상태"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_거래처
        '
        Me.TB_거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_거래처.Location = New System.Drawing.Point(67, 2)
        Me.TB_거래처.Name = "TB_거래처"
        Me.TB_거래처.Size = New System.Drawing.Size(157, 21)
        Me.TB_거래처.TabIndex = 52
        '
        'TB_발주품목
        '
        Me.TB_발주품목.FormattingEnabled = True
        Me.TB_발주품목.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주품목.Location = New System.Drawing.Point(67, 29)
        Me.TB_발주품목.Name = "TB_발주품목"
        Me.TB_발주품목.Size = New System.Drawing.Size(157, 20)
        Me.TB_발주품목.TabIndex = 49
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "발주품목"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "거래처명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView담당자
        '
        Me.DataGridView담당자.AllowUserToResizeColumns = False
        Me.DataGridView담당자.AllowUserToResizeRows = False
        Me.DataGridView담당자.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView담당자.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView담당자.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView담당자.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView담당자.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView담당자.Name = "DataGridView담당자"
        Me.DataGridView담당자.RowHeadersWidth = 30
        Me.DataGridView담당자.RowTemplate.Height = 23
        Me.DataGridView담당자.Size = New System.Drawing.Size(818, 208)
        Me.DataGridView담당자.TabIndex = 21
        '
        'TB_암호
        '
        Me.TB_암호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_암호.Location = New System.Drawing.Point(432, 5)
        Me.TB_암호.Name = "TB_암호"
        Me.TB_암호.Size = New System.Drawing.Size(71, 21)
        Me.TB_암호.TabIndex = 63
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(396, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "암호"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_MA_발주거래처관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 438)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MA_발주거래처관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "발주거래처관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView거래처, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView담당자, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView거래처 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView담당자 As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_발주품목 As System.Windows.Forms.ComboBox
    Friend WithEvents TB_거래처 As System.Windows.Forms.TextBox
    Friend WithEvents TB_비고 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_업체상태 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BT_CLEAR As System.Windows.Forms.Button
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_ERPCODE As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_암호 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
End Namespace
