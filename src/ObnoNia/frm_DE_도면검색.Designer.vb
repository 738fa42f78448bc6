Namespace ObnoNia
Partial Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TBPROJECT검색 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB규격검색 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB풍량검색 = New System.Windows.Forms.TextBox()
        Me.BT엑셀로 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB거래처_검색 = New System.Windows.Forms.ComboBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.TB모델검색 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TB도면번호검색 = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TB마력검색 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TB정압검색 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.도면등록 = New System.Windows.Forms.Button()
        Me.TBREVISION = New System.Windows.Forms.TextBox()
        Me.REVISION_ADD_SAVE = New System.Windows.Forms.Button()
        Me.내용복사BTN = New System.Windows.Forms.Button()
        Me.TB도면선등록 = New System.Windows.Forms.TextBox()
        Me.도면선등록 = New System.Windows.Forms.Button()
        Me.BT_EXIT = New System.Windows.Forms.Button()
        Me.TBDRIVER = New System.Windows.Forms.ComboBox()
        Me.TBM_BEARING = New System.Windows.Forms.ComboBox()
        Me.TBF_BEARING = New System.Windows.Forms.ComboBox()
        Me.TB모델 = New System.Windows.Forms.ComboBox()
        Me.BT도면삭제 = New System.Windows.Forms.Button()
        Me.화면정리 = New System.Windows.Forms.Button()
        Me.TB소음기 = New System.Windows.Forms.ComboBox()
        Me.TB조인트 = New System.Windows.Forms.ComboBox()
        Me.TB댐퍼 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TB기타도면4 = New System.Windows.Forms.CheckBox()
        Me.TB기타도면3 = New System.Windows.Forms.CheckBox()
        Me.TB기타도면2 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TB기타도면1 = New System.Windows.Forms.CheckBox()
        Me.BT신규등록 = New System.Windows.Forms.Button()
        Me.TB기타도면명4 = New System.Windows.Forms.TextBox()
        Me.BT수정등록 = New System.Windows.Forms.Button()
        Me.TB기타도면명3 = New System.Windows.Forms.TextBox()
        Me.BT도면열기 = New System.Windows.Forms.Button()
        Me.TB기타도면명2 = New System.Windows.Forms.TextBox()
        Me.TBEQUIP = New System.Windows.Forms.TextBox()
        Me.TB기타도면명1 = New System.Windows.Forms.TextBox()
        Me.TB주문서번호 = New System.Windows.Forms.TextBox()
        Me.TBM_BASE도면 = New System.Windows.Forms.CheckBox()
        Me.TBMOTOR도면 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBBOSS도면 = New System.Windows.Forms.CheckBox()
        Me.TB거래처 = New System.Windows.Forms.ComboBox()
        Me.TB축도면 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB날개도면 = New System.Windows.Forms.CheckBox()
        Me.TB도면번호 = New System.Windows.Forms.TextBox()
        Me.TB케이싱도면 = New System.Windows.Forms.CheckBox()
        Me.TB주문일련번호 = New System.Windows.Forms.TextBox()
        Me.TB방향 = New System.Windows.Forms.TextBox()
        Me.TB주문서선택 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TB도면 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB도면선택 = New System.Windows.Forms.Button()
        Me.TB비고3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB비고2 = New System.Windows.Forms.TextBox()
        Me.TB규격 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB비고1 = New System.Windows.Forms.TextBox()
        Me.TB풍량 = New System.Windows.Forms.TextBox()
        Me.TBIVD = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TB정압 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TB온도 = New System.Windows.Forms.TextBox()
        Me.TB방진 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBHP = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBP = New System.Windows.Forms.TextBox()
        Me.TBPROJECT = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TBHZ = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TBVOLT = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBRPM = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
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
        'TBPROJECT검색
        '
        Me.TBPROJECT검색.Location = New System.Drawing.Point(567, 36)
        Me.TBPROJECT검색.Name = "TBPROJECT검색"
        Me.TBPROJECT검색.Size = New System.Drawing.Size(155, 21)
        Me.TBPROJECT검색.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "업체명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(179, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "모델"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB규격검색
        '
        Me.TB규격검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB규격검색.Location = New System.Drawing.Point(402, 17)
        Me.TB규격검색.Name = "TB규격검색"
        Me.TB규격검색.Size = New System.Drawing.Size(79, 21)
        Me.TB규격검색.TabIndex = 122
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(347, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 19)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "규격"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(345, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 19)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "풍량"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB풍량검색
        '
        Me.TB풍량검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB풍량검색.Location = New System.Drawing.Point(402, 39)
        Me.TB풍량검색.Name = "TB풍량검색"
        Me.TB풍량검색.Size = New System.Drawing.Size(79, 21)
        Me.TB풍량검색.TabIndex = 124
        '
        'BT엑셀로
        '
        Me.BT엑셀로.ForeColor = System.Drawing.Color.Blue
        Me.BT엑셀로.Location = New System.Drawing.Point(728, 12)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Size = New System.Drawing.Size(85, 23)
        Me.BT엑셀로.TabIndex = 41
        Me.BT엑셀로.Text = "도면대장"
        Me.BT엑셀로.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "도면번호"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB거래처_검색
        '
        Me.TB거래처_검색.FormattingEnabled = True
        Me.TB거래처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처_검색.Location = New System.Drawing.Point(88, 12)
        Me.TB거래처_검색.Name = "TB거래처_검색"
        Me.TB거래처_검색.Size = New System.Drawing.Size(268, 20)
        Me.TB거래처_검색.TabIndex = 1
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(728, 39)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(85, 23)
        Me.bt검색.TabIndex = 7
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'TB모델검색
        '
        Me.TB모델검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB모델검색.Location = New System.Drawing.Point(240, 39)
        Me.TB모델검색.Name = "TB모델검색"
        Me.TB모델검색.Size = New System.Drawing.Size(116, 21)
        Me.TB모델검색.TabIndex = 9
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TB도면번호검색
        '
        Me.TB도면번호검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB도면번호검색.Location = New System.Drawing.Point(88, 41)
        Me.TB도면번호검색.Name = "TB도면번호검색"
        Me.TB도면번호검색.Size = New System.Drawing.Size(98, 21)
        Me.TB도면번호검색.TabIndex = 8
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.도면등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBREVISION)
        Me.SplitContainer1.Panel2.Controls.Add(Me.REVISION_ADD_SAVE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.내용복사BTN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면선등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.도면선등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_EXIT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBDRIVER)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBM_BEARING)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBF_BEARING)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB모델)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면삭제)
        Me.SplitContainer1.Panel2.Controls.Add(Me.화면정리)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB소음기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB조인트)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB댐퍼)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT신규등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT수정등록)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT도면열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBEQUIP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB기타도면명1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBM_BASE도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBMOTOR도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBBOSS도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB거래처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB축도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB날개도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB케이싱도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문일련번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB방향)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB도면선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB규격)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB비고1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB풍량)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBIVD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB정압)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB온도)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB방진)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBPROJECT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label32)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBHZ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label31)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBVOLT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label30)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TBRPM)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label34)
        Me.SplitContainer1.Size = New System.Drawing.Size(824, 665)
        Me.SplitContainer1.SplitterDistance = 385
        Me.SplitContainer1.TabIndex = 1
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
        Me.SplitContainer2.Size = New System.Drawing.Size(824, 385)
        Me.SplitContainer2.SplitterDistance = 66
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TBPROJECT검색)
        Me.GroupBox1.Controls.Add(Me.TB모델검색)
        Me.GroupBox1.Controls.Add(Me.TB도면번호검색)
        Me.GroupBox1.Controls.Add(Me.bt검색)
        Me.GroupBox1.Controls.Add(Me.BT엑셀로)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TB거래처_검색)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TB규격검색)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TB풍량검색)
        Me.GroupBox1.Controls.Add(Me.TB마력검색)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TB정압검색)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cbAND검색)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(824, 66)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "도면대장검색"
        '
        'TB마력검색
        '
        Me.TB마력검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB마력검색.Location = New System.Drawing.Point(521, 37)
        Me.TB마력검색.Name = "TB마력검색"
        Me.TB마력검색.Size = New System.Drawing.Size(42, 21)
        Me.TB마력검색.TabIndex = 16
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(480, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 16)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "마력"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압검색
        '
        Me.TB정압검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB정압검색.Location = New System.Drawing.Point(521, 15)
        Me.TB정압검색.Name = "TB정압검색"
        Me.TB정압검색.Size = New System.Drawing.Size(42, 21)
        Me.TB정압검색.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(480, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "정압"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbAND검색.ForeColor = System.Drawing.Color.Red
        Me.cbAND검색.Location = New System.Drawing.Point(645, 17)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(79, 16)
        Me.cbAND검색.TabIndex = 125
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(567, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 19)
        Me.Label33.TabIndex = 127
        Me.Label33.Text = "프로젝트명"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.DataGridView.Size = New System.Drawing.Size(824, 315)
        Me.DataGridView.TabIndex = 81
        '
        '도면등록
        '
        Me.도면등록.ForeColor = System.Drawing.Color.Blue
        Me.도면등록.Location = New System.Drawing.Point(745, 153)
        Me.도면등록.Name = "도면등록"
        Me.도면등록.Size = New System.Drawing.Size(77, 26)
        Me.도면등록.TabIndex = 189
        Me.도면등록.Text = "도면등록"
        Me.도면등록.UseVisualStyleBackColor = True
        '
        'TBREVISION
        '
        Me.TBREVISION.Enabled = False
        Me.TBREVISION.Location = New System.Drawing.Point(265, 12)
        Me.TBREVISION.Name = "TBREVISION"
        Me.TBREVISION.Size = New System.Drawing.Size(30, 21)
        Me.TBREVISION.TabIndex = 187
        '
        'REVISION_ADD_SAVE
        '
        Me.REVISION_ADD_SAVE.Enabled = False
        Me.REVISION_ADD_SAVE.ForeColor = System.Drawing.Color.Blue
        Me.REVISION_ADD_SAVE.Location = New System.Drawing.Point(714, 180)
        Me.REVISION_ADD_SAVE.Name = "REVISION_ADD_SAVE"
        Me.REVISION_ADD_SAVE.Size = New System.Drawing.Size(108, 26)
        Me.REVISION_ADD_SAVE.TabIndex = 186
        Me.REVISION_ADD_SAVE.Text = "리비젼추가등록"
        Me.REVISION_ADD_SAVE.UseVisualStyleBackColor = True
        '
        '내용복사BTN
        '
        Me.내용복사BTN.ForeColor = System.Drawing.Color.Blue
        Me.내용복사BTN.Location = New System.Drawing.Point(519, 9)
        Me.내용복사BTN.Name = "내용복사BTN"
        Me.내용복사BTN.Size = New System.Drawing.Size(68, 26)
        Me.내용복사BTN.TabIndex = 185
        Me.내용복사BTN.Text = "내용복사"
        Me.내용복사BTN.UseVisualStyleBackColor = True
        Me.내용복사BTN.Visible = False
        '
        'TB도면선등록
        '
        Me.TB도면선등록.Location = New System.Drawing.Point(715, 130)
        Me.TB도면선등록.Name = "TB도면선등록"
        Me.TB도면선등록.Size = New System.Drawing.Size(30, 21)
        Me.TB도면선등록.TabIndex = 184
        '
        '도면선등록
        '
        Me.도면선등록.ForeColor = System.Drawing.Color.Blue
        Me.도면선등록.Location = New System.Drawing.Point(745, 125)
        Me.도면선등록.Name = "도면선등록"
        Me.도면선등록.Size = New System.Drawing.Size(77, 26)
        Me.도면선등록.TabIndex = 183
        Me.도면선등록.Text = "도면선등록"
        Me.도면선등록.UseVisualStyleBackColor = True
        '
        'BT_EXIT
        '
        Me.BT_EXIT.ForeColor = System.Drawing.Color.Blue
        Me.BT_EXIT.Location = New System.Drawing.Point(536, 171)
        Me.BT_EXIT.Name = "BT_EXIT"
        Me.BT_EXIT.Size = New System.Drawing.Size(26, 22)
        Me.BT_EXIT.TabIndex = 182
        Me.BT_EXIT.Text = "..."
        Me.BT_EXIT.UseVisualStyleBackColor = True
        Me.BT_EXIT.Visible = False
        '
        'TBDRIVER
        '
        Me.TBDRIVER.Enabled = False
        Me.TBDRIVER.FormattingEnabled = True
        Me.TBDRIVER.Items.AddRange(New Object() {"V-BELT", "모터직결", "커플링직결"})
        Me.TBDRIVER.Location = New System.Drawing.Point(443, 148)
        Me.TBDRIVER.Name = "TBDRIVER"
        Me.TBDRIVER.Size = New System.Drawing.Size(91, 20)
        Me.TBDRIVER.TabIndex = 181
        '
        'TBM_BEARING
        '
        Me.TBM_BEARING.Enabled = False
        Me.TBM_BEARING.FormattingEnabled = True
        Me.TBM_BEARING.Location = New System.Drawing.Point(443, 123)
        Me.TBM_BEARING.Name = "TBM_BEARING"
        Me.TBM_BEARING.Size = New System.Drawing.Size(91, 20)
        Me.TBM_BEARING.TabIndex = 180
        '
        'TBF_BEARING
        '
        Me.TBF_BEARING.Enabled = False
        Me.TBF_BEARING.FormattingEnabled = True
        Me.TBF_BEARING.Location = New System.Drawing.Point(443, 100)
        Me.TBF_BEARING.Name = "TBF_BEARING"
        Me.TBF_BEARING.Size = New System.Drawing.Size(91, 20)
        Me.TBF_BEARING.TabIndex = 179
        '
        'TB모델
        '
        Me.TB모델.Enabled = False
        Me.TB모델.FormattingEnabled = True
        Me.TB모델.Location = New System.Drawing.Point(60, 56)
        Me.TB모델.Name = "TB모델"
        Me.TB모델.Size = New System.Drawing.Size(188, 20)
        Me.TB모델.TabIndex = 178
        '
        'BT도면삭제
        '
        Me.BT도면삭제.Location = New System.Drawing.Point(714, 67)
        Me.BT도면삭제.Name = "BT도면삭제"
        Me.BT도면삭제.Size = New System.Drawing.Size(108, 29)
        Me.BT도면삭제.TabIndex = 177
        Me.BT도면삭제.Text = "마지막 도면 삭제"
        Me.BT도면삭제.UseVisualStyleBackColor = True
        Me.BT도면삭제.Visible = False
        '
        '화면정리
        '
        Me.화면정리.ForeColor = System.Drawing.Color.Blue
        Me.화면정리.Location = New System.Drawing.Point(745, 97)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Size = New System.Drawing.Size(77, 26)
        Me.화면정리.TabIndex = 74
        Me.화면정리.Text = "화면정리"
        Me.화면정리.UseVisualStyleBackColor = True
        Me.화면정리.Visible = False
        '
        'TB소음기
        '
        Me.TB소음기.Enabled = False
        Me.TB소음기.FormattingEnabled = True
        Me.TB소음기.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB소음기.Location = New System.Drawing.Point(419, 244)
        Me.TB소음기.Name = "TB소음기"
        Me.TB소음기.Size = New System.Drawing.Size(79, 20)
        Me.TB소음기.TabIndex = 28
        '
        'TB조인트
        '
        Me.TB조인트.Enabled = False
        Me.TB조인트.FormattingEnabled = True
        Me.TB조인트.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB조인트.Location = New System.Drawing.Point(419, 222)
        Me.TB조인트.Name = "TB조인트"
        Me.TB조인트.Size = New System.Drawing.Size(79, 20)
        Me.TB조인트.TabIndex = 27
        '
        'TB댐퍼
        '
        Me.TB댐퍼.Enabled = False
        Me.TB댐퍼.FormattingEnabled = True
        Me.TB댐퍼.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.TB댐퍼.Location = New System.Drawing.Point(419, 198)
        Me.TB댐퍼.Name = "TB댐퍼"
        Me.TB댐퍼.Size = New System.Drawing.Size(79, 20)
        Me.TB댐퍼.TabIndex = 26
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(373, 246)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 19)
        Me.Label28.TabIndex = 176
        Me.Label28.Text = "소음기"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(373, 224)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 19)
        Me.Label17.TabIndex = 174
        Me.Label17.Text = "조인트"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(373, 200)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 19)
        Me.Label16.TabIndex = 172
        Me.Label16.Text = "댐퍼"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button12
        '
        Me.Button12.ForeColor = System.Drawing.Color.Blue
        Me.Button12.Location = New System.Drawing.Point(763, 247)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(39, 22)
        Me.Button12.TabIndex = 70
        Me.Button12.Tag = "10"
        Me.Button12.Text = "도면"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Visible = False
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Blue
        Me.Button11.Location = New System.Drawing.Point(763, 225)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(39, 22)
        Me.Button11.TabIndex = 67
        Me.Button11.Tag = "9"
        Me.Button11.Text = "도면"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Blue
        Me.Button10.Location = New System.Drawing.Point(763, 202)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(39, 22)
        Me.Button10.TabIndex = 64
        Me.Button10.Tag = "8"
        Me.Button10.Text = "도면"
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'Button9
        '
        Me.Button9.ForeColor = System.Drawing.Color.Blue
        Me.Button9.Location = New System.Drawing.Point(763, 180)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(39, 22)
        Me.Button9.TabIndex = 61
        Me.Button9.Tag = "7"
        Me.Button9.Text = "도면"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button8
        '
        Me.Button8.ForeColor = System.Drawing.Color.Blue
        Me.Button8.Location = New System.Drawing.Point(718, 157)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(39, 22)
        Me.Button8.TabIndex = 42
        Me.Button8.Tag = "6"
        Me.Button8.Text = "도면"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Blue
        Me.Button7.Location = New System.Drawing.Point(669, 140)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(39, 22)
        Me.Button7.TabIndex = 40
        Me.Button7.Tag = "5"
        Me.Button7.Text = "도면"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(669, 118)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(39, 22)
        Me.Button6.TabIndex = 38
        Me.Button6.Tag = "4"
        Me.Button6.Text = "도면"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(669, 96)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(39, 22)
        Me.Button5.TabIndex = 36
        Me.Button5.Tag = "3"
        Me.Button5.Text = "도면"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Blue
        Me.Button4.Location = New System.Drawing.Point(669, 73)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 22)
        Me.Button4.TabIndex = 34
        Me.Button4.Tag = "2"
        Me.Button4.Text = "도면"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Blue
        Me.Button3.Location = New System.Drawing.Point(669, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 22)
        Me.Button3.TabIndex = 32
        Me.Button3.Tag = "1"
        Me.Button3.Text = "도면"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TB기타도면4
        '
        Me.TB기타도면4.AutoSize = True
        Me.TB기타도면4.Enabled = False
        Me.TB기타도면4.Location = New System.Drawing.Point(579, 247)
        Me.TB기타도면4.Name = "TB기타도면4"
        Me.TB기타도면4.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면4.TabIndex = 68
        Me.TB기타도면4.Tag = "10"
        Me.TB기타도면4.Text = "기타도면4"
        Me.TB기타도면4.UseVisualStyleBackColor = True
        '
        'TB기타도면3
        '
        Me.TB기타도면3.AutoSize = True
        Me.TB기타도면3.Enabled = False
        Me.TB기타도면3.Location = New System.Drawing.Point(579, 225)
        Me.TB기타도면3.Name = "TB기타도면3"
        Me.TB기타도면3.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면3.TabIndex = 65
        Me.TB기타도면3.Tag = "9"
        Me.TB기타도면3.Text = "기타도면3"
        Me.TB기타도면3.UseVisualStyleBackColor = True
        '
        'TB기타도면2
        '
        Me.TB기타도면2.AutoSize = True
        Me.TB기타도면2.Enabled = False
        Me.TB기타도면2.Location = New System.Drawing.Point(579, 205)
        Me.TB기타도면2.Name = "TB기타도면2"
        Me.TB기타도면2.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면2.TabIndex = 62
        Me.TB기타도면2.Tag = "8"
        Me.TB기타도면2.Text = "기타도면2"
        Me.TB기타도면2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(0, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 19)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "도면번호"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB기타도면1
        '
        Me.TB기타도면1.AutoSize = True
        Me.TB기타도면1.Enabled = False
        Me.TB기타도면1.Location = New System.Drawing.Point(579, 183)
        Me.TB기타도면1.Name = "TB기타도면1"
        Me.TB기타도면1.Size = New System.Drawing.Size(78, 16)
        Me.TB기타도면1.TabIndex = 59
        Me.TB기타도면1.Tag = "7"
        Me.TB기타도면1.Text = "기타도면1"
        Me.TB기타도면1.UseVisualStyleBackColor = True
        '
        'BT신규등록
        '
        Me.BT신규등록.ForeColor = System.Drawing.Color.Blue
        Me.BT신규등록.Location = New System.Drawing.Point(671, 10)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Size = New System.Drawing.Size(74, 26)
        Me.BT신규등록.TabIndex = 72
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.UseVisualStyleBackColor = True
        Me.BT신규등록.Visible = False
        '
        'TB기타도면명4
        '
        Me.TB기타도면명4.Enabled = False
        Me.TB기타도면명4.Location = New System.Drawing.Point(669, 247)
        Me.TB기타도면명4.Name = "TB기타도면명4"
        Me.TB기타도면명4.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명4.TabIndex = 69
        '
        'BT수정등록
        '
        Me.BT수정등록.ForeColor = System.Drawing.Color.Blue
        Me.BT수정등록.Location = New System.Drawing.Point(746, 10)
        Me.BT수정등록.Name = "BT수정등록"
        Me.BT수정등록.Size = New System.Drawing.Size(76, 26)
        Me.BT수정등록.TabIndex = 73
        Me.BT수정등록.Text = "수정등록"
        Me.BT수정등록.UseVisualStyleBackColor = True
        Me.BT수정등록.Visible = False
        '
        'TB기타도면명3
        '
        Me.TB기타도면명3.Enabled = False
        Me.TB기타도면명3.Location = New System.Drawing.Point(669, 225)
        Me.TB기타도면명3.Name = "TB기타도면명3"
        Me.TB기타도면명3.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명3.TabIndex = 66
        '
        'BT도면열기
        '
        Me.BT도면열기.ForeColor = System.Drawing.Color.Blue
        Me.BT도면열기.Location = New System.Drawing.Point(593, 10)
        Me.BT도면열기.Name = "BT도면열기"
        Me.BT도면열기.Size = New System.Drawing.Size(77, 26)
        Me.BT도면열기.TabIndex = 71
        Me.BT도면열기.Text = "도면열기"
        Me.BT도면열기.UseVisualStyleBackColor = True
        Me.BT도면열기.Visible = False
        '
        'TB기타도면명2
        '
        Me.TB기타도면명2.Enabled = False
        Me.TB기타도면명2.Location = New System.Drawing.Point(669, 202)
        Me.TB기타도면명2.Name = "TB기타도면명2"
        Me.TB기타도면명2.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명2.TabIndex = 63
        '
        'TBEQUIP
        '
        Me.TBEQUIP.Enabled = False
        Me.TBEQUIP.Location = New System.Drawing.Point(375, 35)
        Me.TBEQUIP.Name = "TBEQUIP"
        Me.TBEQUIP.Size = New System.Drawing.Size(137, 21)
        Me.TBEQUIP.TabIndex = 20
        '
        'TB기타도면명1
        '
        Me.TB기타도면명1.Enabled = False
        Me.TB기타도면명1.Location = New System.Drawing.Point(669, 180)
        Me.TB기타도면명1.Name = "TB기타도면명1"
        Me.TB기타도면명1.Size = New System.Drawing.Size(88, 21)
        Me.TB기타도면명1.TabIndex = 60
        '
        'TB주문서번호
        '
        Me.TB주문서번호.Enabled = False
        Me.TB주문서번호.Location = New System.Drawing.Point(375, 11)
        Me.TB주문서번호.Name = "TB주문서번호"
        Me.TB주문서번호.Size = New System.Drawing.Size(66, 21)
        Me.TB주문서번호.TabIndex = 17
        '
        'TBM_BASE도면
        '
        Me.TBM_BASE도면.AutoSize = True
        Me.TBM_BASE도면.Enabled = False
        Me.TBM_BASE도면.Location = New System.Drawing.Point(579, 163)
        Me.TBM_BASE도면.Name = "TBM_BASE도면"
        Me.TBM_BASE도면.Size = New System.Drawing.Size(129, 16)
        Me.TBM_BASE도면.TabIndex = 41
        Me.TBM_BASE도면.Tag = "6"
        Me.TBM_BASE도면.Text = "MOTOR BASE도면"
        Me.TBM_BASE도면.UseVisualStyleBackColor = True
        '
        'TBMOTOR도면
        '
        Me.TBMOTOR도면.AutoSize = True
        Me.TBMOTOR도면.Enabled = False
        Me.TBMOTOR도면.Location = New System.Drawing.Point(579, 144)
        Me.TBMOTOR도면.Name = "TBMOTOR도면"
        Me.TBMOTOR도면.Size = New System.Drawing.Size(93, 16)
        Me.TBMOTOR도면.TabIndex = 39
        Me.TBMOTOR도면.Tag = "5"
        Me.TBMOTOR도면.Text = "MOTOR도면"
        Me.TBMOTOR도면.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(303, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 19)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "주문서번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBBOSS도면
        '
        Me.TBBOSS도면.AutoSize = True
        Me.TBBOSS도면.Enabled = False
        Me.TBBOSS도면.Location = New System.Drawing.Point(579, 122)
        Me.TBBOSS도면.Name = "TBBOSS도면"
        Me.TBBOSS도면.Size = New System.Drawing.Size(81, 16)
        Me.TBBOSS도면.TabIndex = 37
        Me.TBBOSS도면.Tag = "4"
        Me.TBBOSS도면.Text = "BOSS도면"
        Me.TBBOSS도면.UseVisualStyleBackColor = True
        '
        'TB거래처
        '
        Me.TB거래처.Enabled = False
        Me.TB거래처.FormattingEnabled = True
        Me.TB거래처.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB거래처.Location = New System.Drawing.Point(60, 35)
        Me.TB거래처.Name = "TB거래처"
        Me.TB거래처.Size = New System.Drawing.Size(235, 20)
        Me.TB거래처.TabIndex = 3
        '
        'TB축도면
        '
        Me.TB축도면.AutoSize = True
        Me.TB축도면.Enabled = False
        Me.TB축도면.Location = New System.Drawing.Point(579, 100)
        Me.TB축도면.Name = "TB축도면"
        Me.TB축도면.Size = New System.Drawing.Size(60, 16)
        Me.TB축도면.TabIndex = 35
        Me.TB축도면.Tag = "3"
        Me.TB축도면.Text = "축도면"
        Me.TB축도면.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(0, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 19)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "업체명"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB날개도면
        '
        Me.TB날개도면.AutoSize = True
        Me.TB날개도면.Enabled = False
        Me.TB날개도면.Location = New System.Drawing.Point(579, 77)
        Me.TB날개도면.Name = "TB날개도면"
        Me.TB날개도면.Size = New System.Drawing.Size(72, 16)
        Me.TB날개도면.TabIndex = 33
        Me.TB날개도면.Tag = "2"
        Me.TB날개도면.Text = "날개도면"
        Me.TB날개도면.UseVisualStyleBackColor = True
        '
        'TB도면번호
        '
        Me.TB도면번호.Enabled = False
        Me.TB도면번호.Location = New System.Drawing.Point(60, 8)
        Me.TB도면번호.Name = "TB도면번호"
        Me.TB도면번호.Size = New System.Drawing.Size(79, 21)
        Me.TB도면번호.TabIndex = 0
        '
        'TB케이싱도면
        '
        Me.TB케이싱도면.AutoSize = True
        Me.TB케이싱도면.Enabled = False
        Me.TB케이싱도면.Location = New System.Drawing.Point(579, 54)
        Me.TB케이싱도면.Name = "TB케이싱도면"
        Me.TB케이싱도면.Size = New System.Drawing.Size(84, 16)
        Me.TB케이싱도면.TabIndex = 31
        Me.TB케이싱도면.Tag = "1"
        Me.TB케이싱도면.Text = "케이싱도면"
        Me.TB케이싱도면.UseVisualStyleBackColor = True
        '
        'TB주문일련번호
        '
        Me.TB주문일련번호.Enabled = False
        Me.TB주문일련번호.Location = New System.Drawing.Point(442, 12)
        Me.TB주문일련번호.Name = "TB주문일련번호"
        Me.TB주문일련번호.Size = New System.Drawing.Size(30, 21)
        Me.TB주문일련번호.TabIndex = 18
        '
        'TB방향
        '
        Me.TB방향.Enabled = False
        Me.TB방향.Location = New System.Drawing.Point(443, 171)
        Me.TB방향.Name = "TB방향"
        Me.TB방향.Size = New System.Drawing.Size(91, 21)
        Me.TB방향.TabIndex = 25
        '
        'TB주문서선택
        '
        Me.TB주문서선택.ForeColor = System.Drawing.Color.Blue
        Me.TB주문서선택.Location = New System.Drawing.Point(475, 11)
        Me.TB주문서선택.Name = "TB주문서선택"
        Me.TB주문서선택.Size = New System.Drawing.Size(37, 22)
        Me.TB주문서선택.TabIndex = 19
        Me.TB주문서선택.Text = "..."
        Me.TB주문서선택.UseVisualStyleBackColor = True
        Me.TB주문서선택.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(373, 173)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 19)
        Me.Label14.TabIndex = 134
        Me.Label14.Text = "토출방향"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB도면
        '
        Me.TB도면.Enabled = False
        Me.TB도면.Location = New System.Drawing.Point(144, 9)
        Me.TB도면.Name = "TB도면"
        Me.TB도면.Size = New System.Drawing.Size(42, 21)
        Me.TB도면.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(1, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 19)
        Me.Label13.TabIndex = 132
        Me.Label13.Text = "비고3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB도면선택
        '
        Me.TB도면선택.ForeColor = System.Drawing.Color.Blue
        Me.TB도면선택.Location = New System.Drawing.Point(192, 10)
        Me.TB도면선택.Name = "TB도면선택"
        Me.TB도면선택.Size = New System.Drawing.Size(37, 22)
        Me.TB도면선택.TabIndex = 2
        Me.TB도면선택.Text = "..."
        Me.TB도면선택.UseVisualStyleBackColor = True
        Me.TB도면선택.Visible = False
        '
        'TB비고3
        '
        Me.TB비고3.Enabled = False
        Me.TB비고3.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고3.Location = New System.Drawing.Point(62, 242)
        Me.TB비고3.Name = "TB비고3"
        Me.TB비고3.Size = New System.Drawing.Size(268, 21)
        Me.TB비고3.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(1, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 19)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "비고2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(1, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 19)
        Me.Label20.TabIndex = 95
        Me.Label20.Text = "모델"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB비고2
        '
        Me.TB비고2.Enabled = False
        Me.TB비고2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고2.Location = New System.Drawing.Point(62, 221)
        Me.TB비고2.Name = "TB비고2"
        Me.TB비고2.Size = New System.Drawing.Size(268, 21)
        Me.TB비고2.TabIndex = 15
        '
        'TB규격
        '
        Me.TB규격.Enabled = False
        Me.TB규격.Location = New System.Drawing.Point(60, 80)
        Me.TB규격.Name = "TB규격"
        Me.TB규격.Size = New System.Drawing.Size(91, 21)
        Me.TB규격.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(1, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 19)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "비고1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(1, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 19)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "규격"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB비고1
        '
        Me.TB비고1.Enabled = False
        Me.TB비고1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB비고1.Location = New System.Drawing.Point(62, 198)
        Me.TB비고1.Name = "TB비고1"
        Me.TB비고1.Size = New System.Drawing.Size(268, 21)
        Me.TB비고1.TabIndex = 14
        '
        'TB풍량
        '
        Me.TB풍량.Enabled = False
        Me.TB풍량.Location = New System.Drawing.Point(60, 102)
        Me.TB풍량.Name = "TB풍량"
        Me.TB풍량.Size = New System.Drawing.Size(91, 21)
        Me.TB풍량.TabIndex = 6
        '
        'TBIVD
        '
        Me.TBIVD.AutoSize = True
        Me.TBIVD.Enabled = False
        Me.TBIVD.Location = New System.Drawing.Point(504, 202)
        Me.TBIVD.Name = "TBIVD"
        Me.TBIVD.Size = New System.Drawing.Size(51, 16)
        Me.TBIVD.TabIndex = 29
        Me.TBIVD.Text = "I.V.D"
        Me.TBIVD.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(1, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 19)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "풍량"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB정압
        '
        Me.TB정압.Enabled = False
        Me.TB정압.Location = New System.Drawing.Point(60, 124)
        Me.TB정압.Name = "TB정압"
        Me.TB정압.Size = New System.Drawing.Size(91, 21)
        Me.TB정압.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(1, 124)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 19)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "정압"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB온도
        '
        Me.TB온도.Enabled = False
        Me.TB온도.Location = New System.Drawing.Point(60, 147)
        Me.TB온도.Name = "TB온도"
        Me.TB온도.Size = New System.Drawing.Size(91, 21)
        Me.TB온도.TabIndex = 8
        '
        'TB방진
        '
        Me.TB방진.AutoSize = True
        Me.TB방진.Enabled = False
        Me.TB방진.Location = New System.Drawing.Point(504, 224)
        Me.TB방진.Name = "TB방진"
        Me.TB방진.Size = New System.Drawing.Size(48, 16)
        Me.TB방진.TabIndex = 30
        Me.TB방진.Text = "방진"
        Me.TB방진.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(1, 147)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 19)
        Me.Label24.TabIndex = 103
        Me.Label24.Text = "온도"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(371, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 19)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "구동방식"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBHP
        '
        Me.TBHP.Enabled = False
        Me.TBHP.Location = New System.Drawing.Point(239, 102)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Size = New System.Drawing.Size(91, 21)
        Me.TBHP.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(163, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 19)
        Me.Label25.TabIndex = 105
        Me.Label25.Text = "전동기  HP"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(293, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 19)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "프로젝트명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBP
        '
        Me.TBP.Enabled = False
        Me.TBP.Location = New System.Drawing.Point(239, 124)
        Me.TBP.Name = "TBP"
        Me.TBP.Size = New System.Drawing.Size(91, 21)
        Me.TBP.TabIndex = 11
        '
        'TBPROJECT
        '
        Me.TBPROJECT.Enabled = False
        Me.TBPROJECT.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TBPROJECT.Location = New System.Drawing.Point(375, 57)
        Me.TBPROJECT.Name = "TBPROJECT"
        Me.TBPROJECT.Size = New System.Drawing.Size(137, 21)
        Me.TBPROJECT.TabIndex = 21
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(165, 124)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 19)
        Me.Label26.TabIndex = 107
        Me.Label26.Text = "사양       P"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(384, 124)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(55, 19)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "MOTOR"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBHZ
        '
        Me.TBHZ.Enabled = False
        Me.TBHZ.Location = New System.Drawing.Point(239, 146)
        Me.TBHZ.Name = "TBHZ"
        Me.TBHZ.Size = New System.Drawing.Size(91, 21)
        Me.TBHZ.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(180, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 19)
        Me.Label27.TabIndex = 109
        Me.Label27.Text = "Hz"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(360, 102)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(79, 19)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = "베어링  FAN"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBVOLT
        '
        Me.TBVOLT.Enabled = False
        Me.TBVOLT.Location = New System.Drawing.Point(239, 169)
        Me.TBVOLT.Name = "TBVOLT"
        Me.TBVOLT.Size = New System.Drawing.Size(91, 21)
        Me.TBVOLT.TabIndex = 13
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(180, 169)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 19)
        Me.Label29.TabIndex = 111
        Me.Label29.Text = "Volt"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(1, 171)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 19)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "RPM"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBRPM
        '
        Me.TBRPM.Enabled = False
        Me.TBRPM.Location = New System.Drawing.Point(60, 171)
        Me.TBRPM.Name = "TBRPM"
        Me.TBRPM.Size = New System.Drawing.Size(91, 21)
        Me.TBRPM.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(293, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 19)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "EQUIP. NO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(234, 14)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 19)
        Me.Label34.TabIndex = 188
        Me.Label34.Text = "Rev"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_DE_도면검색
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 665)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_도면검색"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_도면검색"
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
End Class
End Namespace
