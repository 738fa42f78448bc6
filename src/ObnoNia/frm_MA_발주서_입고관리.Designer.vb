Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_발주서_입고관리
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
        Me.TB_납기일자_검색 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BT_등록 = New System.Windows.Forms.Button
        Me.CB_거래처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CB_발주품목_검색 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.bt검색 = New System.Windows.Forms.Button
        Me.TB_주문서번호_검색 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DataGridView발주마스터 = New System.Windows.Forms.DataGridView
        Me.TB주문변경사항 = New System.Windows.Forms.TextBox
        Me.TB특이사항 = New System.Windows.Forms.TextBox
        Me.DataGridView발주리스트 = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TB_입고일자 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.BT_OPEN = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_발주서번호 = New System.Windows.Forms.TextBox
        Me.TB_발주종료일 = New System.Windows.Forms.TextBox
        Me.TB_발주시작일 = New System.Windows.Forms.TextBox
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.BT_전체입고 = New System.Windows.Forms.Button
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView발주리스트, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_납기일자_검색
        '
        Me.TB_납기일자_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_납기일자_검색.Location = New System.Drawing.Point(257, 29)
        Me.TB_납기일자_검색.Name = "TB_납기일자_검색"
        Me.TB_납기일자_검색.Size = New System.Drawing.Size(68, 21)
        Me.TB_납기일자_검색.TabIndex = 51
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(255, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "납기일자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_등록
        '
        Me.BT_등록.ForeColor = System.Drawing.Color.Blue
        Me.BT_등록.Location = New System.Drawing.Point(907, 28)
        Me.BT_등록.Name = "BT_등록"
        Me.BT_등록.Size = New System.Drawing.Size(102, 26)
        Me.BT_등록.TabIndex = 47
        Me.BT_등록.TabStop = False
        Me.BT_등록.Text = "입고등록"
        Me.BT_등록.UseVisualStyleBackColor = True
        '
        'CB_거래처_검색
        '
        Me.CB_거래처_검색.FormattingEnabled = True
        Me.CB_거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_거래처_검색.Location = New System.Drawing.Point(462, 29)
        Me.CB_거래처_검색.Name = "CB_거래처_검색"
        Me.CB_거래처_검색.Size = New System.Drawing.Size(134, 20)
        Me.CB_거래처_검색.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(460, 10)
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
        Me.CB_발주품목_검색.Location = New System.Drawing.Point(331, 29)
        Me.CB_발주품목_검색.Name = "CB_발주품목_검색"
        Me.CB_발주품목_검색.Size = New System.Drawing.Size(125, 20)
        Me.CB_발주품목_검색.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(329, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "발주품목"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(605, 28)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(117, 23)
        Me.bt검색.TabIndex = 8
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'TB_주문서번호_검색
        '
        Me.TB_주문서번호_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_주문서번호_검색.Location = New System.Drawing.Point(12, 29)
        Me.TB_주문서번호_검색.Name = "TB_주문서번호_검색"
        Me.TB_주문서번호_검색.Size = New System.Drawing.Size(63, 21)
        Me.TB_주문서번호_검색.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 10)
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
        Me.DataGridView발주마스터.Size = New System.Drawing.Size(1099, 216)
        Me.DataGridView발주마스터.TabIndex = 19
        '
        'TB주문변경사항
        '
        Me.TB주문변경사항.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB주문변경사항.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB주문변경사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB주문변경사항.Location = New System.Drawing.Point(0, 0)
        Me.TB주문변경사항.Multiline = True
        Me.TB주문변경사항.Name = "TB주문변경사항"
        Me.TB주문변경사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB주문변경사항.Size = New System.Drawing.Size(293, 186)
        Me.TB주문변경사항.TabIndex = 104
        '
        'TB특이사항
        '
        Me.TB특이사항.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB특이사항.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB특이사항.Location = New System.Drawing.Point(0, 0)
        Me.TB특이사항.Multiline = True
        Me.TB특이사항.Name = "TB특이사항"
        Me.TB특이사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB특이사항.Size = New System.Drawing.Size(293, 198)
        Me.TB특이사항.TabIndex = 105
        '
        'DataGridView발주리스트
        '
        Me.DataGridView발주리스트.AllowUserToAddRows = False
        Me.DataGridView발주리스트.AllowUserToDeleteRows = False
        Me.DataGridView발주리스트.AllowUserToResizeColumns = False
        Me.DataGridView발주리스트.AllowUserToResizeRows = False
        Me.DataGridView발주리스트.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView발주리스트.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView발주리스트.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView발주리스트.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView발주리스트.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView발주리스트.Name = "DataGridView발주리스트"
        Me.DataGridView발주리스트.RowHeadersWidth = 30
        Me.DataGridView발주리스트.RowTemplate.Height = 23
        Me.DataGridView발주리스트.Size = New System.Drawing.Size(805, 388)
        Me.DataGridView발주리스트.TabIndex = 20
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_전체입고)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_입고일자)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_OPEN)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_등록)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주서번호)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주종료일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_발주시작일)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_주문서번호_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_발주품목_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_거래처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_납기일자_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1099, 667)
        Me.SplitContainer1.SplitterDistance = 61
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 106
        '
        'TB_입고일자
        '
        Me.TB_입고일자.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_입고일자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_입고일자.Location = New System.Drawing.Point(728, 29)
        Me.TB_입고일자.Name = "TB_입고일자"
        Me.TB_입고일자.Size = New System.Drawing.Size(61, 21)
        Me.TB_입고일자.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(726, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(206, 12)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "입고일자 ( 필요시 날짜를 변경하세요"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_OPEN
        '
        Me.BT_OPEN.ForeColor = System.Drawing.Color.Blue
        Me.BT_OPEN.Location = New System.Drawing.Point(1015, 28)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Size = New System.Drawing.Size(81, 26)
        Me.BT_OPEN.TabIndex = 48
        Me.BT_OPEN.TabStop = False
        Me.BT_OPEN.Text = "발주서열기"
        Me.BT_OPEN.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(171, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "~"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_발주서번호
        '
        Me.TB_발주서번호.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주서번호.Location = New System.Drawing.Point(1015, 3)
        Me.TB_발주서번호.Name = "TB_발주서번호"
        Me.TB_발주서번호.ReadOnly = True
        Me.TB_발주서번호.Size = New System.Drawing.Size(80, 21)
        Me.TB_발주서번호.TabIndex = 62
        Me.TB_발주서번호.Visible = False
        '
        'TB_발주종료일
        '
        Me.TB_발주종료일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주종료일.Location = New System.Drawing.Point(190, 29)
        Me.TB_발주종료일.Name = "TB_발주종료일"
        Me.TB_발주종료일.Size = New System.Drawing.Size(61, 21)
        Me.TB_발주종료일.TabIndex = 56
        '
        'TB_발주시작일
        '
        Me.TB_발주시작일.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_발주시작일.Location = New System.Drawing.Point(104, 29)
        Me.TB_발주시작일.Name = "TB_발주시작일"
        Me.TB_발주시작일.Size = New System.Drawing.Size(61, 21)
        Me.TB_발주시작일.TabIndex = 54
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(605, 9)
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
        Me.Label3.Location = New System.Drawing.Point(102, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "발주번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridView발주마스터)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(1099, 605)
        Me.SplitContainer3.SplitterDistance = 216
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.DataGridView발주리스트)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1099, 388)
        Me.SplitContainer5.SplitterDistance = 805
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 107
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.TB주문변경사항)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.TB특이사항)
        Me.SplitContainer6.Size = New System.Drawing.Size(293, 388)
        Me.SplitContainer6.SplitterDistance = 186
        Me.SplitContainer6.TabIndex = 0
        '
        'BT_전체입고
        '
        Me.BT_전체입고.ForeColor = System.Drawing.Color.Blue
        Me.BT_전체입고.Location = New System.Drawing.Point(799, 28)
        Me.BT_전체입고.Name = "BT_전체입고"
        Me.BT_전체입고.Size = New System.Drawing.Size(102, 26)
        Me.BT_전체입고.TabIndex = 130
        Me.BT_전체입고.TabStop = False
        Me.BT_전체입고.Text = "전체입고"
        Me.BT_전체입고.UseVisualStyleBackColor = True
        '
        'frm_MA_발주서_입고관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 667)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_MA_발주서_입고관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "발주서 입고 관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView발주마스터, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView발주리스트, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        Me.SplitContainer6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TB_주문서번호_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents CB_거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_발주품목_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BT_등록 As System.Windows.Forms.Button
    Friend WithEvents DataGridView발주마스터 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TB_납기일자_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView발주리스트 As System.Windows.Forms.DataGridView
    Friend WithEvents TB주문변경사항 As System.Windows.Forms.TextBox
    Friend WithEvents TB특이사항 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_발주종료일 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발주시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_OPEN As System.Windows.Forms.Button
    Friend WithEvents TB_발주서번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB_입고일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BT_전체입고 As System.Windows.Forms.Button
End Class
End Namespace
