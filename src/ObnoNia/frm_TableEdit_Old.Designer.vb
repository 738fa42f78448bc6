Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TableEdit_Old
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TableEdit_Old))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.FROMEXCELL = New System.Windows.Forms.Button
        Me.TOEXCELL = New System.Windows.Forms.Button
        Me.NonName = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.cboTableName = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableGrid = New System.Windows.Forms.DataGridView
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.FROMEXCELL)
        Me.Panel1.Controls.Add(Me.TOEXCELL)
        Me.Panel1.Controls.Add(Me.NonName)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.cboTableName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(834, 38)
        Me.Panel1.TabIndex = 69
        '
        'FROMEXCELL
        '
        Me.FROMEXCELL.Enabled = False
        Me.FROMEXCELL.Location = New System.Drawing.Point(708, 9)
        Me.FROMEXCELL.Name = "FROMEXCELL"
        Me.FROMEXCELL.Size = New System.Drawing.Size(122, 23)
        Me.FROMEXCELL.TabIndex = 74
        Me.FROMEXCELL.Text = "엑셀자료 저장하기"
        Me.FROMEXCELL.UseVisualStyleBackColor = True
        '
        'TOEXCELL
        '
        Me.TOEXCELL.Enabled = False
        Me.TOEXCELL.Location = New System.Drawing.Point(600, 8)
        Me.TOEXCELL.Name = "TOEXCELL"
        Me.TOEXCELL.Size = New System.Drawing.Size(102, 23)
        Me.TOEXCELL.TabIndex = 73
        Me.TOEXCELL.Text = "엑셀로보내기"
        Me.TOEXCELL.UseVisualStyleBackColor = True
        '
        'NonName
        '
        Me.NonName.Location = New System.Drawing.Point(279, 11)
        Me.NonName.Name = "NonName"
        Me.NonName.Size = New System.Drawing.Size(304, 21)
        Me.NonName.TabIndex = 72
        Me.NonName.Text = "변경이력내용을 입력하세요"
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(199, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 29)
        Me.Button4.TabIndex = 71
        Me.Button4.Text = "저장"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'cboTableName
        '
        Me.cboTableName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableName.FormattingEnabled = True
        Me.cboTableName.Items.AddRange(New Object() {"모터HP", "모터P", "방진고무", "스프링마운트", "스프링행가", "정보목록", "정압보정", "축동력배율", "Bearing", "FAN", "FULLYH", "FULLYW", "IG", "ISOLATION", "Noise", "QryFan", "SHAFT", "History_Update"})
        Me.cboTableName.Location = New System.Drawing.Point(12, 11)
        Me.cboTableName.Name = "cboTableName"
        Me.cboTableName.Size = New System.Drawing.Size(181, 20)
        Me.cboTableName.TabIndex = 67
        Me.cboTableName.Tag = "AIR FOIL"
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.TableGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(834, 483)
        Me.Panel2.TabIndex = 70
        '
        'TableGrid
        '
        Me.TableGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.TableGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TableGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableGrid.Location = New System.Drawing.Point(0, 0)
        Me.TableGrid.Name = "TableGrid"
        Me.TableGrid.RowHeadersWidth = 30
        Me.TableGrid.RowTemplate.Height = 23
        Me.TableGrid.Size = New System.Drawing.Size(834, 483)
        Me.TableGrid.TabIndex = 65
        '
        'frm_TableEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 521)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_TableEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기본데이타 관리"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboTableName As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents NonName As System.Windows.Forms.TextBox
    Friend WithEvents TableGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FROMEXCELL As System.Windows.Forms.Button
    Friend WithEvents TOEXCELL As System.Windows.Forms.Button
End Class
End Namespace
