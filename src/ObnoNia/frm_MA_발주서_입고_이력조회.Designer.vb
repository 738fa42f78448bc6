Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_발주서_입고_이력조회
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
        Me.components = New System.ComponentModel.Container()
        Me.CB_거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_발주품목_검색 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.TB_주문서번호_검색 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView발주마스터 = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_입고일자_종료일 = New System.Windows.Forms.TextBox()
        Me.TB_입고일자_시작일 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_발주종료일 = New System.Windows.Forms.TextBox()
        Me.TB_발주시작일 = New System.Windows.Forms.TextBox()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_미입고만 = New System.Windows.Forms.CheckBox()
        Me.CB_입고완료 = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_거래처_검색
        '
        Me.CB_거래처_검색.FormattingEnabled = True
        Me.CB_거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_거래처_검색.Location = New System.Drawing.Point(321, 40)
        Me.CB_거래처_검색.Name = "CB_거래처_검색"
        Me.CB_거래처_검색.Size = New System.Drawing.Size(172, 20)
        Me.CB_거래처_검색.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(274, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_발주품목_검색
        '
        Me.CB_발주품목_검색.FormattingEnabled = True
        Me.CB_발주품목_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_발주품목_검색.Location = New System.Drawing.Point(321, 10)
        Me.CB_발주품목_검색.Name = "CB_발주품목_검색"
        Me.CB_발주품목_검색.Size = New System.Drawing.Size(172, 20)
        Me.CB_발주품목_검색.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(262, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "발주품목"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(513, 10)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(117, 37)
        Me.bt검색.TabIndex = 8
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'TB_주문서번호_검색
        '
        Me.TB_주문서번호_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_주문서번호_검색.Location = New System.Drawing.Point(81, 66)
        Me.TB_주문서번호_검색.Name = "TB_주문서번호_검색"
        Me.TB_주문서번호_검색.Size = New System.Drawing.Size(63, 21)
        Me.TB_주문서번호_검색.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "주문서번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView발주마스터
        '
        Me.DataGridView발주마스터.AllowUserToAddRows = False
        Me.DataGridView발주마스터.AllowUserToDeleteRows = False
        Me.DataGridView발주마스터.AllowUserToResizeColumns = False
        Me.DataGridView발주마스터.AllowUserToResizeRows = False
        Me.DataGridView발주마스터.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView발주마스터.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView발주마스터.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView발주마스터.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView발주마스터.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView발주마스터.Name = "DataGridView발주마스터"
        Me.DataGridView발주마스터.ReadOnly = True
        Me.DataGridView발주마스터.RowHeadersWidth = 30
        Me.DataGridView발주마스터.RowTemplate.Height = 23
        Me.DataGridView발주마스터.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView발주마스터.Size = New System.Drawing.Size(1099, 575)
        Me.DataGridView발주마스터.TabIndex = 19
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_입고완료)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_미입고만)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_입고일자_종료일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_입고일자_시작일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주종료일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주시작일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_주문서번호_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_발주품목_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_거래처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView발주마스터)
        Me.SplitContainer1.Size = New System.Drawing.Size(1099, 667)
        Me.SplitContainer1.SplitterDistance = 91
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 106
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(149, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 12)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "~"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_입고일자_종료일
        '
        Me.TB_입고일자_종료일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_입고일자_종료일.Location = New System.Drawing.Point(170, 39)
        Me.TB_입고일자_종료일.Name = "TB_입고일자_종료일"
        Me.TB_입고일자_종료일.Size = New System.Drawing.Size(63, 21)
        Me.TB_입고일자_종료일.TabIndex = 131
        '
        'TB_입고일자_시작일
        '
        Me.TB_입고일자_시작일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_입고일자_시작일.Location = New System.Drawing.Point(81, 39)
        Me.TB_입고일자_시작일.Name = "TB_입고일자_시작일"
        Me.TB_입고일자_시작일.Size = New System.Drawing.Size(63, 21)
        Me.TB_입고일자_시작일.TabIndex = 130
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "입고일자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.ForeColor = System.Drawing.Color.Blue
        Me.BT_EXCELL.Location = New System.Drawing.Point(656, 7)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(105, 40)
        Me.BT_EXCELL.TabIndex = 48
        Me.BT_EXCELL.TabStop = False
        Me.BT_EXCELL.Text = "엑셀로 보내기"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(148, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "~"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_발주종료일
        '
        Me.TB_발주종료일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주종료일.Location = New System.Drawing.Point(170, 10)
        Me.TB_발주종료일.Name = "TB_발주종료일"
        Me.TB_발주종료일.Size = New System.Drawing.Size(63, 21)
        Me.TB_발주종료일.TabIndex = 56
        '
        'TB_발주시작일
        '
        Me.TB_발주시작일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주시작일.Location = New System.Drawing.Point(81, 10)
        Me.TB_발주시작일.Name = "TB_발주시작일"
        Me.TB_발주시작일.Size = New System.Drawing.Size(63, 21)
        Me.TB_발주시작일.TabIndex = 54
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(513, 53)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 127
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "발주번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_미입고만
        '
        Me.CB_미입고만.AutoSize = True
        Me.CB_미입고만.Location = New System.Drawing.Point(264, 66)
        Me.CB_미입고만.Name = "CB_미입고만"
        Me.CB_미입고만.Size = New System.Drawing.Size(100, 16)
        Me.CB_미입고만.TabIndex = 133
        Me.CB_미입고만.Tag = "1"
        Me.CB_미입고만.Text = "미입고만 검색"
        Me.CB_미입고만.UseVisualStyleBackColor = True
        '
        'CB_입고완료
        '
        Me.CB_입고완료.AutoSize = True
        Me.CB_입고완료.Location = New System.Drawing.Point(393, 66)
        Me.CB_입고완료.Name = "CB_입고완료"
        Me.CB_입고완료.Size = New System.Drawing.Size(100, 16)
        Me.CB_입고완료.TabIndex = 134
        Me.CB_입고완료.Tag = "1"
        Me.CB_입고완료.Text = "입고완료 검색"
        Me.CB_입고완료.UseVisualStyleBackColor = True
        '
        'frm_MA_발주서_입고_이력조회
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 667)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MA_발주서_입고_이력조회"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "발주서 입고 관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_주문서번호_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents CB_거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_발주품목_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DataGridView발주마스터 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_발주종료일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발주시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_입고일자_종료일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_입고일자_시작일 As System.Windows.Forms.TextBox
    Friend WithEvents CB_미입고만 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_입고완료 As System.Windows.Forms.CheckBox
End Class
End Namespace
