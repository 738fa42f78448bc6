Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_재고현황판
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.BT_COMBO_REMAKE = New System.Windows.Forms.Button
        Me.BT_EXCELL = New System.Windows.Forms.Button
        Me.STORE_CODE = New System.Windows.Forms.TextBox
        Me.BT_CODE_MAKE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.BT_SAVE = New System.Windows.Forms.Button
        Me.입출고일 = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB_CODE_NAME = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.BTN_CODE_CHECK = New System.Windows.Forms.Button
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.BTN_CODE_CHECK)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_COMBO_REMAKE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.STORE_CODE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_CODE_MAKE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SAVE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.입출고일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_CODE_NAME)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer1.Size = New System.Drawing.Size(1386, 699)
        Me.SplitContainer1.SplitterDistance = 41
        Me.SplitContainer1.TabIndex = 0
        '
        'BT_COMBO_REMAKE
        '
        Me.BT_COMBO_REMAKE.Location = New System.Drawing.Point(1197, 10)
        Me.BT_COMBO_REMAKE.Name = "BT_COMBO_REMAKE"
        Me.BT_COMBO_REMAKE.Size = New System.Drawing.Size(80, 28)
        Me.BT_COMBO_REMAKE.TabIndex = 215
        Me.BT_COMBO_REMAKE.Text = "콤보재생성"
        Me.BT_COMBO_REMAKE.UseVisualStyleBackColor = True
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(914, 10)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(72, 28)
        Me.BT_EXCELL.TabIndex = 214
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'STORE_CODE
        '
        Me.STORE_CODE.Location = New System.Drawing.Point(1070, 12)
        Me.STORE_CODE.Name = "STORE_CODE"
        Me.STORE_CODE.Size = New System.Drawing.Size(121, 21)
        Me.STORE_CODE.TabIndex = 213
        '
        'BT_CODE_MAKE
        '
        Me.BT_CODE_MAKE.Location = New System.Drawing.Point(992, 10)
        Me.BT_CODE_MAKE.Name = "BT_CODE_MAKE"
        Me.BT_CODE_MAKE.Size = New System.Drawing.Size(72, 28)
        Me.BT_CODE_MAKE.TabIndex = 173
        Me.BT_CODE_MAKE.Text = "코드생성"
        Me.BT_CODE_MAKE.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(562, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(329, 36)
        Me.Label2.TabIndex = 172
        Me.Label2.Text = "자재그룹을 선택하시면 현황판이 아래 그리드에 표시됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "그리드의 노란바탕셀에 입고,출고(-수량)을 입력하시고 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장버튼을 클릭하시면 자재 입출고가 등록됩니다."
        '
        'BT_SAVE
        '
        Me.BT_SAVE.Location = New System.Drawing.Point(478, 7)
        Me.BT_SAVE.Name = "BT_SAVE"
        Me.BT_SAVE.Size = New System.Drawing.Size(72, 28)
        Me.BT_SAVE.TabIndex = 171
        Me.BT_SAVE.Text = "저장"
        Me.BT_SAVE.UseVisualStyleBackColor = True
        '
        '입출고일
        '
        Me.입출고일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.입출고일.Location = New System.Drawing.Point(357, 12)
        Me.입출고일.Name = "입출고일"
        Me.입출고일.Size = New System.Drawing.Size(99, 21)
        Me.입출고일.TabIndex = 170
        Me.입출고일.Tag = "[Date]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(286, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "입출고일"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_CODE_NAME
        '
        Me.TB_CODE_NAME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_CODE_NAME.FormattingEnabled = True
        Me.TB_CODE_NAME.Location = New System.Drawing.Point(83, 12)
        Me.TB_CODE_NAME.Name = "TB_CODE_NAME"
        Me.TB_CODE_NAME.Size = New System.Drawing.Size(183, 20)
        Me.TB_CODE_NAME.TabIndex = 168
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "자재그룹"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToResizeColumns = False
        Me.DataGridView.AllowUserToResizeRows = False
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.ColumnHeadersVisible = False
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.RowHeadersWidth = 30
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView.Size = New System.Drawing.Size(1386, 654)
        Me.DataGridView.TabIndex = 20
        '
        'BTN_CODE_CHECK
        '
        Me.BTN_CODE_CHECK.Location = New System.Drawing.Point(1283, 11)
        Me.BTN_CODE_CHECK.Name = "BTN_CODE_CHECK"
        Me.BTN_CODE_CHECK.Size = New System.Drawing.Size(80, 28)
        Me.BTN_CODE_CHECK.TabIndex = 216
        Me.BTN_CODE_CHECK.Text = "코드체크"
        Me.BTN_CODE_CHECK.UseVisualStyleBackColor = True
        '
        'frm_재고현황판
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1386, 699)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_재고현황판"
        Me.Text = "재고현황판"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB_CODE_NAME As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 입출고일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BT_CODE_MAKE As System.Windows.Forms.Button
    Friend WithEvents STORE_CODE As System.Windows.Forms.TextBox
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents BT_COMBO_REMAKE As System.Windows.Forms.Button
    Friend WithEvents BTN_CODE_CHECK As System.Windows.Forms.Button
End Class
End Namespace
