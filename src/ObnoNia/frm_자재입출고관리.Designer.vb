Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_자재입출고관리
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_ADD_STOCK = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_ITEM_SAFE_QTY = New System.Windows.Forms.TextBox()
        Me.TB_ITEM_STOCK = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_ITEM_CODE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_REFRECH = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.STORE_CODE = New System.Windows.Forms.ComboBox()
        Me.BT_SAVE = New System.Windows.Forms.Button()
        Me.DataGridViewOUT = New System.Windows.Forms.DataGridView()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridViewOUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_ADD_STOCK)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_ITEM_SAFE_QTY)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_ITEM_STOCK)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_ITEM_CODE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_REFRECH)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.STORE_CODE)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(963, 679)
        Me.SplitContainer1.SplitterDistance = 65
        Me.SplitContainer1.TabIndex = 0
        '
        'BT_ADD_STOCK
        '
        Me.BT_ADD_STOCK.Location = New System.Drawing.Point(601, 33)
        Me.BT_ADD_STOCK.Name = "BT_ADD_STOCK"
        Me.BT_ADD_STOCK.Size = New System.Drawing.Size(103, 28)
        Me.BT_ADD_STOCK.TabIndex = 171
        Me.BT_ADD_STOCK.Text = "초기재고등록"
        Me.BT_ADD_STOCK.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(436, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 170
        Me.Label10.Text = "안전재고"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_ITEM_SAFE_QTY
        '
        Me.TB_ITEM_SAFE_QTY.Location = New System.Drawing.Point(497, 37)
        Me.TB_ITEM_SAFE_QTY.Name = "TB_ITEM_SAFE_QTY"
        Me.TB_ITEM_SAFE_QTY.Size = New System.Drawing.Size(65, 21)
        Me.TB_ITEM_SAFE_QTY.TabIndex = 169
        '
        'TB_ITEM_STOCK
        '
        Me.TB_ITEM_STOCK.Location = New System.Drawing.Point(351, 37)
        Me.TB_ITEM_STOCK.Name = "TB_ITEM_STOCK"
        Me.TB_ITEM_STOCK.Size = New System.Drawing.Size(65, 21)
        Me.TB_ITEM_STOCK.TabIndex = 168
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(293, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 167
        Me.Label3.Text = "초기재고"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_ITEM_CODE
        '
        Me.TB_ITEM_CODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_ITEM_CODE.FormattingEnabled = True
        Me.TB_ITEM_CODE.Location = New System.Drawing.Point(87, 37)
        Me.TB_ITEM_CODE.Name = "TB_ITEM_CODE"
        Me.TB_ITEM_CODE.Size = New System.Drawing.Size(183, 20)
        Me.TB_ITEM_CODE.TabIndex = 166
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "자재코드"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_REFRECH
        '
        Me.BT_REFRECH.Location = New System.Drawing.Point(295, 12)
        Me.BT_REFRECH.Name = "BT_REFRECH"
        Me.BT_REFRECH.Size = New System.Drawing.Size(135, 23)
        Me.BT_REFRECH.TabIndex = 148
        Me.BT_REFRECH.Text = "자재리스트 재검색"
        Me.BT_REFRECH.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(15, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "자재창고"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STORE_CODE
        '
        Me.STORE_CODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.STORE_CODE.FormattingEnabled = True
        Me.STORE_CODE.Location = New System.Drawing.Point(87, 12)
        Me.STORE_CODE.Name = "STORE_CODE"
        Me.STORE_CODE.Size = New System.Drawing.Size(183, 20)
        Me.STORE_CODE.TabIndex = 145
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(12, 13)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(103, 28)
        Me.BT_SAVE.TabIndex = 147
        Me.BT_SAVE.Text = "입출고처리등록"
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        'DataGridViewOUT
        '
        Me.DataGridViewOUT.AllowUserToAddRows = False
        Me.DataGridViewOUT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewOUT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewOUT.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOUT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewOUT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewOUT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewOUT.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewOUT.MultiSelect = False
        Me.DataGridViewOUT.Name = "DataGridViewOUT"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOUT.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewOUT.RowHeadersVisible = False
        Me.DataGridViewOUT.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridViewOUT.RowTemplate.Height = 23
        Me.DataGridViewOUT.Size = New System.Drawing.Size(963, 556)
        Me.DataGridViewOUT.TabIndex = 21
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_SAVE)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridViewOUT)
        Me.SplitContainer2.Size = New System.Drawing.Size(963, 610)
        Me.SplitContainer2.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(121, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(593, 12)
        Me.Label4.TabIndex = 168
        Me.Label4.Text = "입출고를 등록합니다.  입출고 수량에 입고수량, 출고수량(-수량)을 입력후 입출고 처리등록 버튼을 누루" & _
            "세요."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_자재입출고관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 679)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_자재입출고관리"
        Me.Text = "자재입고관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridViewOUT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents STORE_CODE As System.Windows.Forms.ComboBox
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents BT_REFRECH As System.Windows.Forms.Button
    Friend WithEvents DataGridViewOUT As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_ITEM_CODE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_ITEM_STOCK As System.Windows.Forms.TextBox
    Friend WithEvents BT_ADD_STOCK As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_ITEM_SAFE_QTY As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
