Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QA_오류대장관리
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.BT_첨부폴더 = New System.Windows.Forms.Button()
        Me.BT_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.BT_첨부화일저장 = New System.Windows.Forms.Button()
        Me.BT_첨부화일추가 = New System.Windows.Forms.Button()
        Me.BT_전체열기 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LB_첨부화일 = New System.Windows.Forms.ListBox()
        Me.TB_첨부화일 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB주문서선택 = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_오류현황 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB_방지대책 = New System.Windows.Forms.TextBox()
        Me.TB_자재비 = New System.Windows.Forms.TextBox()
        Me.TB_인건비 = New System.Windows.Forms.TextBox()
        Me.TB_처리내용 = New System.Windows.Forms.TextBox()
        Me.TB_발생원인 = New System.Windows.Forms.TextBox()
        Me.TB_발생일자 = New System.Windows.Forms.TextBox()
        Me.TB_오류대장번호 = New System.Windows.Forms.TextBox()
        Me.CB_발생부서 = New System.Windows.Forms.ComboBox()
        Me.Cb발주처 = New System.Windows.Forms.ComboBox()
        Me.TB_LICENCE_END_LABEL = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.TB오류대장검색 = New System.Windows.Forms.TextBox()
        Me.TB주문서번호검색 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbAND검색 = New System.Windows.Forms.CheckBox()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UploadPannel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_첨부폴더)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_첨부화일삭제)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_첨부화일저장)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_첨부화일추가)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_전체열기)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label36)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LB_첨부화일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_첨부화일)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB주문서선택)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_주문서번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_오류현황)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_방지대책)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_자재비)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_인건비)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_처리내용)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_발생원인)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_발생일자)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_오류대장번호)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CB_발생부서)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Cb발주처)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TB_LICENCE_END_LABEL)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Size = New System.Drawing.Size(996, 527)
        Me.SplitContainer1.SplitterDistance = 208
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(996, 208)
        Me.DataGridView.TabIndex = 82
        '
        'BT_첨부폴더
        '
        Me.BT_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부폴더.Location = New System.Drawing.Point(668, 275)
        Me.BT_첨부폴더.Name = "BT_첨부폴더"
        Me.BT_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부폴더.TabIndex = 186
        Me.BT_첨부폴더.TabStop = False
        Me.BT_첨부폴더.Text = "첨부화일폴더열기"
        Me.BT_첨부폴더.UseVisualStyleBackColor = True
        '
        'BT_첨부화일삭제
        '
        Me.BT_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부화일삭제.Location = New System.Drawing.Point(811, 275)
        Me.BT_첨부화일삭제.Name = "BT_첨부화일삭제"
        Me.BT_첨부화일삭제.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일삭제.TabIndex = 185
        Me.BT_첨부화일삭제.TabStop = False
        Me.BT_첨부화일삭제.Text = "첨부화일삭제"
        Me.BT_첨부화일삭제.UseVisualStyleBackColor = True
        '
        'BT_첨부화일저장
        '
        Me.BT_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일저장.Location = New System.Drawing.Point(668, 117)
        Me.BT_첨부화일저장.Name = "BT_첨부화일저장"
        Me.BT_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일저장.TabIndex = 184
        Me.BT_첨부화일저장.TabStop = False
        Me.BT_첨부화일저장.Text = "첨부화일등록"
        Me.BT_첨부화일저장.UseVisualStyleBackColor = True
        '
        'BT_첨부화일추가
        '
        Me.BT_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일추가.Location = New System.Drawing.Point(667, 79)
        Me.BT_첨부화일추가.Name = "BT_첨부화일추가"
        Me.BT_첨부화일추가.Size = New System.Drawing.Size(120, 33)
        Me.BT_첨부화일추가.TabIndex = 183
        Me.BT_첨부화일추가.TabStop = False
        Me.BT_첨부화일추가.Text = "첨부화일추가"
        Me.BT_첨부화일추가.UseVisualStyleBackColor = True
        '
        'BT_전체열기
        '
        Me.BT_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.BT_전체열기.Location = New System.Drawing.Point(825, 117)
        Me.BT_전체열기.Name = "BT_전체열기"
        Me.BT_전체열기.Size = New System.Drawing.Size(119, 33)
        Me.BT_전체열기.TabIndex = 182
        Me.BT_전체열기.TabStop = False
        Me.BT_전체열기.Text = "첨부화일전체열기"
        Me.BT_전체열기.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Location = New System.Drawing.Point(666, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(173, 24)
        Me.Label36.TabIndex = 181
        Me.Label36.Text = "첨부화일추가로 화일을 추가후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "첨부화일 등록으로 저장하세요."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_첨부화일
        '
        Me.LB_첨부화일.FormattingEnabled = True
        Me.LB_첨부화일.ItemHeight = 12
        Me.LB_첨부화일.Location = New System.Drawing.Point(668, 154)
        Me.LB_첨부화일.Name = "LB_첨부화일"
        Me.LB_첨부화일.Size = New System.Drawing.Size(277, 112)
        Me.LB_첨부화일.TabIndex = 180
        '
        'TB_첨부화일
        '
        Me.TB_첨부화일.Enabled = False
        Me.TB_첨부화일.Location = New System.Drawing.Point(391, 59)
        Me.TB_첨부화일.Name = "TB_첨부화일"
        Me.TB_첨부화일.Size = New System.Drawing.Size(202, 21)
        Me.TB_첨부화일.TabIndex = 162
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(325, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "첨부화일"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB주문서선택
        '
        Me.TB주문서선택.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB주문서선택.ForeColor = System.Drawing.Color.Black
        Me.TB주문서선택.Location = New System.Drawing.Point(488, 86)
        Me.TB주문서선택.Name = "TB주문서선택"
        Me.TB주문서선택.Size = New System.Drawing.Size(105, 29)
        Me.TB주문서선택.TabIndex = 160
        Me.TB주문서선택.TabStop = False
        Me.TB주문서선택.Text = "주문서번호등록"
        Me.TB주문서선택.UseVisualStyleBackColor = False
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(892, 8)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 149
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        Me.BTN_DELETE.Visible = False
        '
        'TB_주문서번호
        '
        Me.TB_주문서번호.Location = New System.Drawing.Point(391, 86)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.TB_주문서번호.Size = New System.Drawing.Size(84, 21)
        Me.TB_주문서번호.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(327, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "발생원인"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_오류현황
        '
        Me.TB_오류현황.Location = New System.Drawing.Point(16, 131)
        Me.TB_오류현황.Multiline = True
        Me.TB_오류현황.Name = "TB_오류현황"
        Me.TB_오류현황.Size = New System.Drawing.Size(284, 71)
        Me.TB_오류현황.TabIndex = 145
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "처리내용"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_방지대책
        '
        Me.TB_방지대책.Location = New System.Drawing.Point(327, 232)
        Me.TB_방지대책.Multiline = True
        Me.TB_방지대책.Name = "TB_방지대책"
        Me.TB_방지대책.Size = New System.Drawing.Size(284, 71)
        Me.TB_방지대책.TabIndex = 138
        '
        'TB_자재비
        '
        Me.TB_자재비.Location = New System.Drawing.Point(391, 35)
        Me.TB_자재비.Name = "TB_자재비"
        Me.TB_자재비.Size = New System.Drawing.Size(202, 21)
        Me.TB_자재비.TabIndex = 137
        '
        'TB_인건비
        '
        Me.TB_인건비.Location = New System.Drawing.Point(391, 11)
        Me.TB_인건비.Name = "TB_인건비"
        Me.TB_인건비.Size = New System.Drawing.Size(202, 21)
        Me.TB_인건비.TabIndex = 136
        '
        'TB_처리내용
        '
        Me.TB_처리내용.Location = New System.Drawing.Point(16, 227)
        Me.TB_처리내용.Multiline = True
        Me.TB_처리내용.Name = "TB_처리내용"
        Me.TB_처리내용.Size = New System.Drawing.Size(284, 71)
        Me.TB_처리내용.TabIndex = 134
        '
        'TB_발생원인
        '
        Me.TB_발생원인.Location = New System.Drawing.Point(327, 131)
        Me.TB_발생원인.Multiline = True
        Me.TB_발생원인.Name = "TB_발생원인"
        Me.TB_발생원인.Size = New System.Drawing.Size(284, 71)
        Me.TB_발생원인.TabIndex = 133
        '
        'TB_발생일자
        '
        Me.TB_발생일자.Enabled = False
        Me.TB_발생일자.Location = New System.Drawing.Point(112, 35)
        Me.TB_발생일자.Name = "TB_발생일자"
        Me.TB_발생일자.Size = New System.Drawing.Size(202, 21)
        Me.TB_발생일자.TabIndex = 132
        '
        'TB_오류대장번호
        '
        Me.TB_오류대장번호.Enabled = False
        Me.TB_오류대장번호.Location = New System.Drawing.Point(112, 11)
        Me.TB_오류대장번호.Name = "TB_오류대장번호"
        Me.TB_오류대장번호.Size = New System.Drawing.Size(202, 21)
        Me.TB_오류대장번호.TabIndex = 131
        '
        'CB_발생부서
        '
        Me.CB_발생부서.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_발생부서.FormattingEnabled = True
        Me.CB_발생부서.Items.AddRange(New Object() {"영업부", "지원부", "기술부", "품관부", "임원"})
        Me.CB_발생부서.Location = New System.Drawing.Point(112, 59)
        Me.CB_발생부서.Name = "CB_발생부서"
        Me.CB_발생부서.Size = New System.Drawing.Size(202, 20)
        Me.CB_발생부서.TabIndex = 129
        '
        'Cb발주처
        '
        Me.Cb발주처.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb발주처.FormattingEnabled = True
        Me.Cb발주처.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.Cb발주처.Location = New System.Drawing.Point(112, 86)
        Me.Cb발주처.Name = "Cb발주처"
        Me.Cb발주처.Size = New System.Drawing.Size(202, 20)
        Me.Cb발주처.TabIndex = 127
        '
        'TB_LICENCE_END_LABEL
        '
        Me.TB_LICENCE_END_LABEL.AutoSize = True
        Me.TB_LICENCE_END_LABEL.Location = New System.Drawing.Point(327, 212)
        Me.TB_LICENCE_END_LABEL.Name = "TB_LICENCE_END_LABEL"
        Me.TB_LICENCE_END_LABEL.Size = New System.Drawing.Size(53, 12)
        Me.TB_LICENCE_END_LABEL.TabIndex = 124
        Me.TB_LICENCE_END_LABEL.Text = "방지대책"
        Me.TB_LICENCE_END_LABEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(325, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "자재비"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(325, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "인건비"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 116)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "오류현황"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "발주처"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(327, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "주문서번호"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "부서명"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "발생일자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "오류대장번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(772, 8)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 35
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(668, 8)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 34
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB오류대장검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TB주문서번호검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbAND검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cb발주처_검색)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label19)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(996, 585)
        Me.SplitContainer2.SplitterDistance = 54
        Me.SplitContainer2.TabIndex = 1
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(588, 16)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(95, 30)
        Me.BT_EXCELL.TabIndex = 140
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'TB오류대장검색
        '
        Me.TB오류대장검색.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.TB오류대장검색.Location = New System.Drawing.Point(207, 22)
        Me.TB오류대장검색.Name = "TB오류대장검색"
        Me.TB오류대장검색.Size = New System.Drawing.Size(74, 21)
        Me.TB오류대장검색.TabIndex = 137
        '
        'TB주문서번호검색
        '
        Me.TB주문서번호검색.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.TB주문서번호검색.Location = New System.Drawing.Point(309, 22)
        Me.TB주문서번호검색.Name = "TB주문서번호검색"
        Me.TB주문서번호검색.Size = New System.Drawing.Size(61, 21)
        Me.TB주문서번호검색.TabIndex = 135
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(307, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 136
        Me.Label11.Text = "주문서번호"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(205, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 12)
        Me.Label17.TabIndex = 138
        Me.Label17.Text = "오류대장번호"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbAND검색
        '
        Me.cbAND검색.AutoSize = True
        Me.cbAND검색.Location = New System.Drawing.Point(391, 27)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Size = New System.Drawing.Size(73, 16)
        Me.cbAND검색.TabIndex = 139
        Me.cbAND검색.Tag = "1"
        Me.cbAND검색.Text = "and 검색"
        Me.cbAND검색.UseVisualStyleBackColor = True
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(474, 16)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 30)
        Me.bt검색.TabIndex = 134
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(9, 22)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(187, 20)
        Me.Cb발주처_검색.TabIndex = 133
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 132
        Me.Label19.Text = "거래처"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(628, 44)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(368, 271)
        Me.UploadPannel.TabIndex = 257
        Me.UploadPannel.Visible = False
        '
        'frm_QA_오류대장관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 585)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "frm_QA_오류대장관리"
        Me.Text = "오류대장관리"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_LICENCE_END_LABEL As System.Windows.Forms.Label
    Friend WithEvents CB_발생부서 As System.Windows.Forms.ComboBox
    Friend WithEvents Cb발주처 As System.Windows.Forms.ComboBox
    Friend WithEvents TB_처리내용 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발생원인 As System.Windows.Forms.TextBox
    Friend WithEvents TB_발생일자 As System.Windows.Forms.TextBox
    Friend WithEvents TB_오류대장번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB_방지대책 As System.Windows.Forms.TextBox
    Friend WithEvents TB_자재비 As System.Windows.Forms.TextBox
    Friend WithEvents TB_인건비 As System.Windows.Forms.TextBox
    Friend WithEvents TB_오류현황 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB오류대장검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB주문서선택 As System.Windows.Forms.Button
    Friend WithEvents TB_첨부화일 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents BT_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일삭제 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일추가 As System.Windows.Forms.Button
    Friend WithEvents BT_전체열기 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents LB_첨부화일 As System.Windows.Forms.ListBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
End Class
End Namespace
