Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_납품실적서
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
        Me.DataGridViewList = New System.Windows.Forms.DataGridView
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_품명 = New System.Windows.Forms.TextBox
        Me.품명_ADD = New System.Windows.Forms.Button
        Me.BTN_출력 = New System.Windows.Forms.Button
        Me.BT_검색 = New System.Windows.Forms.Button
        Me.CB_제품그룹 = New System.Windows.Forms.ComboBox
        Me.품명_COMBO = New System.Windows.Forms.ComboBox
        Me.재질_TEXT = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.재질 = New System.Windows.Forms.CheckBox
        Me.TB_거래처 = New System.Windows.Forms.TextBox
        Me.TB작성시작일 = New System.Windows.Forms.TextBox
        Me.BTN_QRY = New System.Windows.Forms.Button
        Me.HP_TEXT = New System.Windows.Forms.TextBox
        Me.TB_현장명 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.품명_CLEAR = New System.Windows.Forms.Button
        Me.HP = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB작성종료일 = New System.Windows.Forms.TextBox
        Me.풍량 = New System.Windows.Forms.CheckBox
        Me.정압_TEXT = New System.Windows.Forms.TextBox
        Me.풍량_TEXT = New System.Windows.Forms.TextBox
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.정압 = New System.Windows.Forms.CheckBox
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.TB_QRY = New System.Windows.Forms.TextBox
        Me.TB_QRY_SUM = New System.Windows.Forms.TextBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.DataGridViewSUM = New System.Windows.Forms.DataGridView
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TEMP_TEXT = New System.Windows.Forms.TextBox
        Me.TEMP = New System.Windows.Forms.CheckBox
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridViewSUM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToAddRows = False
        Me.DataGridViewList.AllowUserToDeleteRows = False
        Me.DataGridViewList.AllowUserToOrderColumns = True
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(677, 347)
        Me.DataGridViewList.TabIndex = 19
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 696)
        Me.SplitContainer1.SplitterDistance = 345
        Me.SplitContainer1.TabIndex = 20
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TEMP_TEXT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TEMP)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label18)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_품명)
        Me.SplitContainer2.Panel1.Controls.Add(Me.품명_ADD)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTN_출력)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CB_제품그룹)
        Me.SplitContainer2.Panel1.Controls.Add(Me.품명_COMBO)
        Me.SplitContainer2.Panel1.Controls.Add(Me.재질_TEXT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.재질)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_거래처)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB작성시작일)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTN_QRY)
        Me.SplitContainer2.Panel1.Controls.Add(Me.HP_TEXT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB_현장명)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel1.Controls.Add(Me.품명_CLEAR)
        Me.SplitContainer2.Panel1.Controls.Add(Me.HP)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB작성종료일)
        Me.SplitContainer2.Panel1.Controls.Add(Me.풍량)
        Me.SplitContainer2.Panel1.Controls.Add(Me.정압_TEXT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.풍량_TEXT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cb담당자검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.정압)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(1016, 345)
        Me.SplitContainer2.SplitterDistance = 571
        Me.SplitContainer2.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(124, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 16)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "주문년월 ( 1201 )"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "영업담당자"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(3, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(564, 77)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "체크박스가 있을때만 리스트에 표시 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( 원하는 풍량,정압등을 입력시에는 체크박스는 무시하고 리스트함.)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "품명은 두자리로 입력도 가능합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. 쿼리 옵션 입력 => 2. 쿼리생성 => 3. 검색 => 4. 출력"
        '
        'TB_품명
        '
        Me.TB_품명.Location = New System.Drawing.Point(5, 117)
        Me.TB_품명.Multiline = True
        Me.TB_품명.Name = "TB_품명"
        Me.TB_품명.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_품명.Size = New System.Drawing.Size(446, 139)
        Me.TB_품명.TabIndex = 4
        '
        '품명_ADD
        '
        Me.품명_ADD.Location = New System.Drawing.Point(245, 92)
        Me.품명_ADD.Name = "품명_ADD"
        Me.품명_ADD.Size = New System.Drawing.Size(79, 23)
        Me.품명_ADD.TabIndex = 137
        Me.품명_ADD.Text = "품명추가"
        Me.품명_ADD.UseVisualStyleBackColor = True
        '
        'BTN_출력
        '
        Me.BTN_출력.Location = New System.Drawing.Point(457, 217)
        Me.BTN_출력.Name = "BTN_출력"
        Me.BTN_출력.Size = New System.Drawing.Size(110, 39)
        Me.BTN_출력.TabIndex = 133
        Me.BTN_출력.Text = "출력(엑셀)"
        Me.BTN_출력.UseVisualStyleBackColor = True
        '
        'BT_검색
        '
        Me.BT_검색.Location = New System.Drawing.Point(457, 176)
        Me.BT_검색.Name = "BT_검색"
        Me.BT_검색.Size = New System.Drawing.Size(110, 39)
        Me.BT_검색.TabIndex = 127
        Me.BT_검색.Text = "검색"
        Me.BT_검색.UseVisualStyleBackColor = True
        '
        'CB_제품그룹
        '
        Me.CB_제품그룹.FormattingEnabled = True
        Me.CB_제품그룹.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_제품그룹.Location = New System.Drawing.Point(275, 31)
        Me.CB_제품그룹.Name = "CB_제품그룹"
        Me.CB_제품그룹.Size = New System.Drawing.Size(79, 20)
        Me.CB_제품그룹.TabIndex = 3
        '
        '품명_COMBO
        '
        Me.품명_COMBO.FormattingEnabled = True
        Me.품명_COMBO.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.품명_COMBO.Location = New System.Drawing.Point(140, 92)
        Me.품명_COMBO.Name = "품명_COMBO"
        Me.품명_COMBO.Size = New System.Drawing.Size(79, 20)
        Me.품명_COMBO.TabIndex = 136
        '
        '재질_TEXT
        '
        Me.재질_TEXT.Location = New System.Drawing.Point(519, 12)
        Me.재질_TEXT.Name = "재질_TEXT"
        Me.재질_TEXT.Size = New System.Drawing.Size(48, 21)
        Me.재질_TEXT.TabIndex = 146
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(361, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "거래처명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(273, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "제품그룹"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '재질
        '
        Me.재질.AutoSize = True
        Me.재질.Checked = True
        Me.재질.CheckState = System.Windows.Forms.CheckState.Checked
        Me.재질.Location = New System.Drawing.Point(467, 14)
        Me.재질.Name = "재질"
        Me.재질.Size = New System.Drawing.Size(48, 16)
        Me.재질.TabIndex = 145
        Me.재질.Text = "재질"
        Me.재질.UseVisualStyleBackColor = True
        '
        'TB_거래처
        '
        Me.TB_거래처.Location = New System.Drawing.Point(361, 31)
        Me.TB_거래처.Name = "TB_거래처"
        Me.TB_거래처.Size = New System.Drawing.Size(91, 21)
        Me.TB_거래처.TabIndex = 5
        '
        'TB작성시작일
        '
        Me.TB작성시작일.Location = New System.Drawing.Point(126, 31)
        Me.TB작성시작일.Name = "TB작성시작일"
        Me.TB작성시작일.Size = New System.Drawing.Size(48, 21)
        Me.TB작성시작일.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TB작성시작일, "년월입력에서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "년도는 뒤의 두자리(10,11,12)만 입력하세요")
        '
        'BTN_QRY
        '
        Me.BTN_QRY.Location = New System.Drawing.Point(457, 130)
        Me.BTN_QRY.Name = "BTN_QRY"
        Me.BTN_QRY.Size = New System.Drawing.Size(110, 39)
        Me.BTN_QRY.TabIndex = 129
        Me.BTN_QRY.Text = "쿼리생성"
        Me.BTN_QRY.UseVisualStyleBackColor = True
        '
        'HP_TEXT
        '
        Me.HP_TEXT.Location = New System.Drawing.Point(519, 87)
        Me.HP_TEXT.Name = "HP_TEXT"
        Me.HP_TEXT.Size = New System.Drawing.Size(48, 21)
        Me.HP_TEXT.TabIndex = 144
        '
        'TB_현장명
        '
        Me.TB_현장명.Location = New System.Drawing.Point(220, 63)
        Me.TB_현장명.Name = "TB_현장명"
        Me.TB_현장명.Size = New System.Drawing.Size(241, 21)
        Me.TB_현장명.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(187, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 12)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "~"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '품명_CLEAR
        '
        Me.품명_CLEAR.Location = New System.Drawing.Point(359, 92)
        Me.품명_CLEAR.Name = "품명_CLEAR"
        Me.품명_CLEAR.Size = New System.Drawing.Size(79, 23)
        Me.품명_CLEAR.TabIndex = 138
        Me.품명_CLEAR.Text = "품명클리어"
        Me.품명_CLEAR.UseVisualStyleBackColor = True
        '
        'HP
        '
        Me.HP.AutoSize = True
        Me.HP.Checked = True
        Me.HP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HP.Location = New System.Drawing.Point(467, 89)
        Me.HP.Name = "HP"
        Me.HP.Size = New System.Drawing.Size(40, 16)
        Me.HP.TabIndex = 143
        Me.HP.Text = "HP"
        Me.HP.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 16)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "현장명 ( '제%약' , '제약', '철강', ... )"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB작성종료일
        '
        Me.TB작성종료일.Location = New System.Drawing.Point(210, 31)
        Me.TB작성종료일.Name = "TB작성종료일"
        Me.TB작성종료일.Size = New System.Drawing.Size(48, 21)
        Me.TB작성종료일.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TB작성종료일, "년월입력에서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "년도는 뒤의 두자리(10,11,12)만 입력하세요")
        '
        '풍량
        '
        Me.풍량.AutoSize = True
        Me.풍량.Checked = True
        Me.풍량.CheckState = System.Windows.Forms.CheckState.Checked
        Me.풍량.Location = New System.Drawing.Point(467, 39)
        Me.풍량.Name = "풍량"
        Me.풍량.Size = New System.Drawing.Size(48, 16)
        Me.풍량.TabIndex = 139
        Me.풍량.Text = "풍량"
        Me.풍량.UseVisualStyleBackColor = True
        '
        '정압_TEXT
        '
        Me.정압_TEXT.Location = New System.Drawing.Point(519, 63)
        Me.정압_TEXT.Name = "정압_TEXT"
        Me.정압_TEXT.Size = New System.Drawing.Size(48, 21)
        Me.정압_TEXT.TabIndex = 142
        '
        '풍량_TEXT
        '
        Me.풍량_TEXT.Location = New System.Drawing.Point(519, 37)
        Me.풍량_TEXT.Name = "풍량_TEXT"
        Me.풍량_TEXT.Size = New System.Drawing.Size(48, 21)
        Me.풍량_TEXT.TabIndex = 140
        '
        'Cb담당자검색
        '
        Me.Cb담당자검색.FormattingEnabled = True
        Me.Cb담당자검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb담당자검색.Location = New System.Drawing.Point(5, 31)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Cb담당자검색.Size = New System.Drawing.Size(107, 20)
        Me.Cb담당자검색.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 16)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "제품명 ( AFG, SFG ... )"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '정압
        '
        Me.정압.AutoSize = True
        Me.정압.Checked = True
        Me.정압.CheckState = System.Windows.Forms.CheckState.Checked
        Me.정압.Location = New System.Drawing.Point(467, 65)
        Me.정압.Name = "정압"
        Me.정압.Size = New System.Drawing.Size(48, 16)
        Me.정압.TabIndex = 141
        Me.정압.Text = "정압"
        Me.정압.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TB_QRY)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TB_QRY_SUM)
        Me.SplitContainer4.Size = New System.Drawing.Size(441, 345)
        Me.SplitContainer4.SplitterDistance = 172
        Me.SplitContainer4.TabIndex = 132
        '
        'TB_QRY
        '
        Me.TB_QRY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_QRY.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_QRY.Location = New System.Drawing.Point(0, 0)
        Me.TB_QRY.Multiline = True
        Me.TB_QRY.Name = "TB_QRY"
        Me.TB_QRY.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_QRY.Size = New System.Drawing.Size(441, 172)
        Me.TB_QRY.TabIndex = 130
        '
        'TB_QRY_SUM
        '
        Me.TB_QRY_SUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TB_QRY_SUM.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_QRY_SUM.Location = New System.Drawing.Point(0, 0)
        Me.TB_QRY_SUM.Multiline = True
        Me.TB_QRY_SUM.Name = "TB_QRY_SUM"
        Me.TB_QRY_SUM.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TB_QRY_SUM.Size = New System.Drawing.Size(441, 169)
        Me.TB_QRY_SUM.TabIndex = 131
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridViewList)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridViewSUM)
        Me.SplitContainer3.Size = New System.Drawing.Size(1016, 347)
        Me.SplitContainer3.SplitterDistance = 677
        Me.SplitContainer3.TabIndex = 20
        '
        'DataGridViewSUM
        '
        Me.DataGridViewSUM.AllowUserToAddRows = False
        Me.DataGridViewSUM.AllowUserToDeleteRows = False
        Me.DataGridViewSUM.AllowUserToOrderColumns = True
        Me.DataGridViewSUM.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewSUM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridViewSUM.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewSUM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSUM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewSUM.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewSUM.Name = "DataGridViewSUM"
        Me.DataGridViewSUM.RowHeadersWidth = 30
        Me.DataGridViewSUM.RowTemplate.Height = 23
        Me.DataGridViewSUM.Size = New System.Drawing.Size(335, 347)
        Me.DataGridViewSUM.TabIndex = 20
        '
        'TEMP_TEXT
        '
        Me.TEMP_TEXT.Location = New System.Drawing.Point(519, 111)
        Me.TEMP_TEXT.Name = "TEMP_TEXT"
        Me.TEMP_TEXT.Size = New System.Drawing.Size(48, 21)
        Me.TEMP_TEXT.TabIndex = 149
        '
        'TEMP
        '
        Me.TEMP.AutoSize = True
        Me.TEMP.Checked = True
        Me.TEMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TEMP.Location = New System.Drawing.Point(467, 113)
        Me.TEMP.Name = "TEMP"
        Me.TEMP.Size = New System.Drawing.Size(48, 16)
        Me.TEMP.TabIndex = 148
        Me.TEMP.Text = "온도"
        Me.TEMP.UseVisualStyleBackColor = True
        '
        'frm_SA_납품실적서
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_납품실적서"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "납품실적서관리 ( 쿼리생성 버튼 ==> 검색 버튼 )"
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridViewSUM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_품명 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_현장명 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_QRY As System.Windows.Forms.TextBox
    Friend WithEvents BTN_QRY As System.Windows.Forms.Button
    Friend WithEvents BT_검색 As System.Windows.Forms.Button
    Friend WithEvents CB_제품그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTN_출력 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TB_거래처 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 품명_ADD As System.Windows.Forms.Button
    Friend WithEvents 품명_COMBO As System.Windows.Forms.ComboBox
    Friend WithEvents 품명_CLEAR As System.Windows.Forms.Button
    Friend WithEvents 재질_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents 재질 As System.Windows.Forms.CheckBox
    Friend WithEvents HP_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents HP As System.Windows.Forms.CheckBox
    Friend WithEvents 정압_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents 정압 As System.Windows.Forms.CheckBox
    Friend WithEvents 풍량_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents 풍량 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB_QRY_SUM As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewSUM As System.Windows.Forms.DataGridView
    Friend WithEvents TEMP_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents TEMP As System.Windows.Forms.CheckBox
End Class
End Namespace
