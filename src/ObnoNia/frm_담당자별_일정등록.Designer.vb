Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_담당자별_일정등록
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB일정종료일 = New System.Windows.Forms.TextBox()
        Me.TB일정시작일 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.TB_IDX = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB날짜 = New System.Windows.Forms.TextBox()
        Me.TB메일 = New System.Windows.Forms.Label()
        Me.TBHP = New System.Windows.Forms.Label()
        Me.TBFAX = New System.Windows.Forms.Label()
        Me.TBTEL = New System.Windows.Forms.Label()
        Me.TB고객부서 = New System.Windows.Forms.Label()
        Me.TB직급 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.복사생성 = New System.Windows.Forms.Button()
        Me.DB등록 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.화면정리 = New System.Windows.Forms.Button()
        Me.TB시간 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.TB완료일 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB업무내용 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB고객담당자 = New System.Windows.Forms.ComboBox()
        Me.CB담당자 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB거래처 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB영업직급 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_IDX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB날짜)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB메일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBFAX)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBTEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB고객부서)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB직급)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.복사생성)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DB등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화면정리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB시간)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT신규등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB완료일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB업무내용)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB고객담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB담당자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB영업직급)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 546)
        Me.SplitContainer1.SplitterDistance = 357
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(10)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGridView)
        Me.SplitContainer2.Size = New System.Drawing.Size(1016, 357)
        Me.SplitContainer2.SplitterDistance = 48
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TB일정종료일)
        Me.GroupBox1.Controls.Add(Me.TB일정시작일)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Cb담당자검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Cb거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1016, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "일정검색"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(699, 19)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 12)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = " 예 : 20071101"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB일정종료일
        '
        Me.TB일정종료일.Location = New System.Drawing.Point(618, 14)
        Me.TB일정종료일.Name = "TB일정종료일"
        Me.TB일정종료일.Size = New System.Drawing.Size(75, 21)
        Me.TB일정종료일.TabIndex = 7
        '
        'TB일정시작일
        '
        Me.TB일정시작일.Location = New System.Drawing.Point(533, 14)
        Me.TB일정시작일.Name = "TB일정시작일"
        Me.TB일정시작일.Size = New System.Drawing.Size(66, 21)
        Me.TB일정시작일.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(475, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "날짜"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(71, 17)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색.TabIndex = 3
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(882, 15)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 9
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(7, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "담당자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb거래처_검색
        '
        Me.Cb거래처_검색.FormattingEnabled = True
        Me.Cb거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb거래처_검색.Location = New System.Drawing.Point(239, 14)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Cb거래처_검색.Size = New System.Drawing.Size(218, 20)
        Me.Cb거래처_검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(183, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(594, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(803, 17)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 126
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.DataGridView.Size = New System.Drawing.Size(1016, 305)
        Me.DataGridView.TabIndex = 0
        '
        'TB_IDX
        '
        Me.TB_IDX.Location = New System.Drawing.Point(223, 11)
        Me.TB_IDX.Name = "TB_IDX"
        Me.TB_IDX.Size = New System.Drawing.Size(71, 16)
        Me.TB_IDX.TabIndex = 132
        Me.TB_IDX.Text = "IDX"
        Me.TB_IDX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TB_IDX.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(170, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 131
        Me.Label6.Text = " 예 : 10, 16"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(171, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 12)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = " 예 : 20100301"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(170, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 12)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = " 예 : 20100301"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB날짜
        '
        Me.TB날짜.Location = New System.Drawing.Point(84, 36)
        Me.TB날짜.Name = "TB날짜"
        Me.TB날짜.Size = New System.Drawing.Size(81, 21)
        Me.TB날짜.TabIndex = 113
        '
        'TB메일
        '
        Me.TB메일.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB메일.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB메일.ForeColor = System.Drawing.Color.Blue
        Me.TB메일.Location = New System.Drawing.Point(516, 129)
        Me.TB메일.Name = "TB메일"
        Me.TB메일.Size = New System.Drawing.Size(227, 17)
        Me.TB메일.TabIndex = 112
        Me.TB메일.Text = "메일"
        Me.TB메일.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.TB메일, "더블클릭하시면 메일을 보내실수 있습니다.")
        '
        'TBHP
        '
        Me.TBHP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBHP.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBHP.ForeColor = System.Drawing.Color.Blue
        Me.TBHP.Location = New System.Drawing.Point(516, 106)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(227, 17)
        Me.TBHP.TabIndex = 111
        Me.TBHP.Text = "HP"
        Me.TBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBFAX
        '
        Me.TBFAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBFAX.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBFAX.ForeColor = System.Drawing.Color.Blue
        Me.TBFAX.Location = New System.Drawing.Point(516, 82)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Size = New System.Drawing.Size(227, 17)
        Me.TBFAX.TabIndex = 110
        Me.TBFAX.Text = "FAX"
        Me.TBFAX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBTEL
        '
        Me.TBTEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBTEL.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TBTEL.ForeColor = System.Drawing.Color.Blue
        Me.TBTEL.Location = New System.Drawing.Point(516, 57)
        Me.TBTEL.Name = "TBTEL"
        Me.TBTEL.Size = New System.Drawing.Size(227, 17)
        Me.TBTEL.TabIndex = 109
        Me.TBTEL.Text = "TEL"
        Me.TBTEL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB고객부서
        '
        Me.TB고객부서.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB고객부서.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB고객부서.ForeColor = System.Drawing.Color.Blue
        Me.TB고객부서.Location = New System.Drawing.Point(516, 34)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Size = New System.Drawing.Size(227, 17)
        Me.TB고객부서.TabIndex = 108
        Me.TB고객부서.Text = "고객부서"
        Me.TB고객부서.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB직급
        '
        Me.TB직급.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB직급.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB직급.ForeColor = System.Drawing.Color.Blue
        Me.TB직급.Location = New System.Drawing.Point(384, 54)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Size = New System.Drawing.Size(43, 17)
        Me.TB직급.TabIndex = 107
        Me.TB직급.Text = "직급"
        Me.TB직급.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(473, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 104
        Me.Label26.Text = "부서"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.ForeColor = System.Drawing.Color.Blue
        Me.BTN_DELETE.Location = New System.Drawing.Point(761, 129)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(107, 23)
        Me.BTN_DELETE.TabIndex = 61
        Me.BTN_DELETE.Text = "일정삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = True
        '
        '복사생성
        '
        Me.복사생성.ForeColor = System.Drawing.Color.Blue
        Me.복사생성.Location = New System.Drawing.Point(761, 100)
        Me.복사생성.Name = "복사생성"
        Me.복사생성.Size = New System.Drawing.Size(107, 23)
        Me.복사생성.TabIndex = 60
        Me.복사생성.TabStop = False
        Me.복사생성.Text = "복사생성"
        Me.복사생성.UseVisualStyleBackColor = True
        '
        'DB등록
        '
        Me.DB등록.ForeColor = System.Drawing.Color.Blue
        Me.DB등록.Location = New System.Drawing.Point(761, 66)
        Me.DB등록.Name = "DB등록"
        Me.DB등록.Size = New System.Drawing.Size(107, 23)
        Me.DB등록.TabIndex = 59
        Me.DB등록.TabStop = False
        Me.DB등록.Text = "수정등록"
        Me.DB등록.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(473, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 16)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "메일주소"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(761, 7)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(107, 23)
        Me.화면정리.TabIndex = 56
        Me.화면정리.TabStop = False
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        '
        'TB시간
        '
        Me.TB시간.Location = New System.Drawing.Point(84, 59)
        Me.TB시간.Name = "TB시간"
        Me.TB시간.Size = New System.Drawing.Size(81, 21)
        Me.TB시간.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(20, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 16)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "예정시간"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(471, 82)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 16)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "FAX"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(471, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 16)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "TEL"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(761, 35)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(107, 23)
        Me.BT신규등록.TabIndex = 16
        Me.BT신규등록.TabStop = False
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        '
        'TB완료일
        '
        Me.TB완료일.Location = New System.Drawing.Point(84, 86)
        Me.TB완료일.Name = "TB완료일"
        Me.TB완료일.Size = New System.Drawing.Size(81, 21)
        Me.TB완료일.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(20, 87)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 16)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "완료일"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB업무내용
        '
        Me.TB업무내용.Location = New System.Drawing.Point(83, 113)
        Me.TB업무내용.Multiline = True
        Me.TB업무내용.Name = "TB업무내용"
        Me.TB업무내용.Size = New System.Drawing.Size(385, 39)
        Me.TB업무내용.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(20, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "업무내용"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB고객담당자
        '
        Me.CB고객담당자.FormattingEnabled = True
        Me.CB고객담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB고객담당자.Location = New System.Drawing.Point(387, 31)
        Me.CB고객담당자.Name = "CB고객담당자"
        Me.CB고객담당자.Size = New System.Drawing.Size(81, 20)
        Me.CB고객담당자.TabIndex = 5
        '
        'CB담당자
        '
        Me.CB담당자.FormattingEnabled = True
        Me.CB담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB담당자.Location = New System.Drawing.Point(84, 10)
        Me.CB담당자.Name = "CB담당자"
        Me.CB담당자.Size = New System.Drawing.Size(81, 20)
        Me.CB담당자.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "날짜"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(287, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "거래처담당자"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "담당자"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB거래처
        '
        Me.CB거래처.FormattingEnabled = True
        Me.CB거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB거래처.Location = New System.Drawing.Point(387, 5)
        Me.CB거래처.Name = "CB거래처"
        Me.CB거래처.Size = New System.Drawing.Size(250, 20)
        Me.CB거래처.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(315, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "거래처"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(487, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 16)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "HP"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB영업직급
        '
        Me.TB영업직급.AutoSize = True
        Me.TB영업직급.Location = New System.Drawing.Point(170, 15)
        Me.TB영업직급.Name = "TB영업직급"
        Me.TB영업직급.Size = New System.Drawing.Size(29, 12)
        Me.TB영업직급.TabIndex = 106
        Me.TB영업직급.Text = "직급"
        '
        'frm_담당자별_일정등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 546)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_담당자별_일정등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "담당자별 일정관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents CB담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB완료일 As System.Windows.Forms.TextBox
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TB일정종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB일정시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents 복사생성 As System.Windows.Forms.Button
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB영업직급 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB날짜 As System.Windows.Forms.TextBox
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB시간 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB업무내용 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CB고객담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_IDX As System.Windows.Forms.Label
End Class
End Namespace
