Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_QA_연구소과제관리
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.TB_관리번호_검색 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GridViewList = New System.Windows.Forms.DataGridView()
        Me.BT_첨부폴더 = New System.Windows.Forms.Button()
        Me.BT_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.BT_첨부화일저장 = New System.Windows.Forms.Button()
        Me.BT_첨부화일추가 = New System.Windows.Forms.Button()
        Me.BT_전체열기 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LB_첨부화일 = New System.Windows.Forms.ListBox()
        Me.진행현황 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.비고 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.완료여부 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.현상태 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.진행율 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.채택여부 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.주관기관 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.과제명 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.완료년도 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.시작년도 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.관리번호 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_관리번호_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_SEARCH)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1058, 625)
        Me.SplitContainer1.SplitterDistance = 46
        Me.SplitContainer1.TabIndex = 0
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(440, 10)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(95, 30)
        Me.BT_EXCELL.TabIndex = 140
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        'TB_관리번호_검색
        '
        Me.TB_관리번호_검색.Location = New System.Drawing.Point(97, 16)
        Me.TB_관리번호_검색.Name = "TB_관리번호_검색"
        Me.TB_관리번호_검색.Size = New System.Drawing.Size(202, 21)
        Me.TB_관리번호_검색.TabIndex = 135
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "관리번호"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_SEARCH.Location = New System.Drawing.Point(305, 12)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(106, 26)
        Me.BT_SEARCH.TabIndex = 132
        Me.BT_SEARCH.Text = "검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GridViewList)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.UploadPannel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_첨부폴더)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_첨부화일삭제)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_첨부화일저장)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_첨부화일추가)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_전체열기)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label36)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_첨부화일)
        Me.SplitContainer2.Panel2.Controls.Add(Me.진행현황)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer2.Panel2.Controls.Add(Me.비고)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer2.Panel2.Controls.Add(Me.완료여부)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer2.Panel2.Controls.Add(Me.현상태)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel2.Controls.Add(Me.진행율)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Panel2.Controls.Add(Me.채택여부)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.주관기관)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.과제명)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.완료년도)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.시작년도)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer2.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer2.Panel2.Controls.Add(Me.관리번호)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer2.Size = New System.Drawing.Size(1058, 575)
        Me.SplitContainer2.SplitterDistance = 287
        Me.SplitContainer2.TabIndex = 20
        '
        'GridViewList
        '
        Me.GridViewList.AllowUserToAddRows = False
        Me.GridViewList.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.GridViewList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GridViewList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridViewList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridViewList.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridViewList.Location = New System.Drawing.Point(0, 0)
        Me.GridViewList.Name = "GridViewList"
        Me.GridViewList.ReadOnly = True
        Me.GridViewList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GridViewList.RowHeadersVisible = False
        Me.GridViewList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.GridViewList.RowTemplate.Height = 23
        Me.GridViewList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridViewList.Size = New System.Drawing.Size(1058, 287)
        Me.GridViewList.TabIndex = 83
        '
        'BT_첨부폴더
        '
        Me.BT_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부폴더.Location = New System.Drawing.Point(724, 241)
        Me.BT_첨부폴더.Name = "BT_첨부폴더"
        Me.BT_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부폴더.TabIndex = 179
        Me.BT_첨부폴더.TabStop = False
        Me.BT_첨부폴더.Text = "첨부화일폴더열기"
        Me.BT_첨부폴더.UseVisualStyleBackColor = True
        '
        'BT_첨부화일삭제
        '
        Me.BT_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부화일삭제.Location = New System.Drawing.Point(867, 241)
        Me.BT_첨부화일삭제.Name = "BT_첨부화일삭제"
        Me.BT_첨부화일삭제.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일삭제.TabIndex = 178
        Me.BT_첨부화일삭제.TabStop = False
        Me.BT_첨부화일삭제.Text = "첨부화일삭제"
        Me.BT_첨부화일삭제.UseVisualStyleBackColor = True
        '
        'BT_첨부화일저장
        '
        Me.BT_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일저장.Location = New System.Drawing.Point(724, 83)
        Me.BT_첨부화일저장.Name = "BT_첨부화일저장"
        Me.BT_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일저장.TabIndex = 177
        Me.BT_첨부화일저장.TabStop = False
        Me.BT_첨부화일저장.Text = "첨부화일등록"
        Me.BT_첨부화일저장.UseVisualStyleBackColor = True
        '
        'BT_첨부화일추가
        '
        Me.BT_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일추가.Location = New System.Drawing.Point(723, 45)
        Me.BT_첨부화일추가.Name = "BT_첨부화일추가"
        Me.BT_첨부화일추가.Size = New System.Drawing.Size(120, 33)
        Me.BT_첨부화일추가.TabIndex = 176
        Me.BT_첨부화일추가.TabStop = False
        Me.BT_첨부화일추가.Text = "첨부화일추가"
        Me.BT_첨부화일추가.UseVisualStyleBackColor = True
        '
        'BT_전체열기
        '
        Me.BT_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.BT_전체열기.Location = New System.Drawing.Point(881, 83)
        Me.BT_전체열기.Name = "BT_전체열기"
        Me.BT_전체열기.Size = New System.Drawing.Size(119, 33)
        Me.BT_전체열기.TabIndex = 175
        Me.BT_전체열기.TabStop = False
        Me.BT_전체열기.Text = "첨부화일전체열기"
        Me.BT_전체열기.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Location = New System.Drawing.Point(722, 10)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(173, 24)
        Me.Label36.TabIndex = 174
        Me.Label36.Text = "첨부화일추가로 화일을 추가후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "첨부화일 등록으로 저장하세요."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_첨부화일
        '
        Me.LB_첨부화일.FormattingEnabled = True
        Me.LB_첨부화일.ItemHeight = 12
        Me.LB_첨부화일.Location = New System.Drawing.Point(724, 120)
        Me.LB_첨부화일.Name = "LB_첨부화일"
        Me.LB_첨부화일.Size = New System.Drawing.Size(277, 112)
        Me.LB_첨부화일.TabIndex = 173
        '
        '진행현황
        '
        Me.진행현황.Location = New System.Drawing.Point(366, 11)
        Me.진행현황.Name = "진행현황"
        Me.진행현황.Size = New System.Drawing.Size(202, 21)
        Me.진행현황.TabIndex = 172
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 171
        Me.Label12.Text = "진행현황"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '비고
        '
        Me.비고.Location = New System.Drawing.Point(79, 147)
        Me.비고.Multiline = True
        Me.비고.Name = "비고"
        Me.비고.Size = New System.Drawing.Size(489, 115)
        Me.비고.TabIndex = 170
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "비고"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '완료여부
        '
        Me.완료여부.Location = New System.Drawing.Point(366, 120)
        Me.완료여부.Name = "완료여부"
        Me.완료여부.Size = New System.Drawing.Size(202, 21)
        Me.완료여부.TabIndex = 168
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(294, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 167
        Me.Label10.Text = "완료여부"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '현상태
        '
        Me.현상태.Location = New System.Drawing.Point(366, 93)
        Me.현상태.Name = "현상태"
        Me.현상태.Size = New System.Drawing.Size(202, 21)
        Me.현상태.TabIndex = 166
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(294, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 165
        Me.Label9.Text = "현상태"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '진행율
        '
        Me.진행율.Location = New System.Drawing.Point(366, 66)
        Me.진행율.Name = "진행율"
        Me.진행율.Size = New System.Drawing.Size(202, 21)
        Me.진행율.TabIndex = 164
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(294, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 163
        Me.Label8.Text = "진행율"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '채택여부
        '
        Me.채택여부.Location = New System.Drawing.Point(366, 39)
        Me.채택여부.Name = "채택여부"
        Me.채택여부.Size = New System.Drawing.Size(202, 21)
        Me.채택여부.TabIndex = 162
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(294, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 161
        Me.Label6.Text = "채택여부"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '주관기관
        '
        Me.주관기관.Location = New System.Drawing.Point(79, 120)
        Me.주관기관.Name = "주관기관"
        Me.주관기관.Size = New System.Drawing.Size(202, 21)
        Me.주관기관.TabIndex = 160
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 159
        Me.Label5.Text = "주관기관"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '과제명
        '
        Me.과제명.Location = New System.Drawing.Point(79, 93)
        Me.과제명.Name = "과제명"
        Me.과제명.Size = New System.Drawing.Size(202, 21)
        Me.과제명.TabIndex = 158
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "과제명"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '완료년도
        '
        Me.완료년도.Location = New System.Drawing.Point(79, 66)
        Me.완료년도.Name = "완료년도"
        Me.완료년도.Size = New System.Drawing.Size(202, 21)
        Me.완료년도.TabIndex = 156
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "완료년도"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '시작년도
        '
        Me.시작년도.Location = New System.Drawing.Point(79, 38)
        Me.시작년도.Name = "시작년도"
        Me.시작년도.Size = New System.Drawing.Size(202, 21)
        Me.시작년도.TabIndex = 154
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "시작년도"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(583, 107)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 152
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(583, 60)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 151
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(583, 16)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 150
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        '관리번호
        '
        Me.관리번호.Enabled = False
        Me.관리번호.Location = New System.Drawing.Point(79, 11)
        Me.관리번호.Name = "관리번호"
        Me.관리번호.Size = New System.Drawing.Size(202, 21)
        Me.관리번호.TabIndex = 133
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 132
        Me.Label7.Text = "관리번호"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(687, 10)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(368, 271)
        Me.UploadPannel.TabIndex = 256
        Me.UploadPannel.Visible = False
        '
        'frm_QA_연구소과제관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1058, 625)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_연구소과제관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "연구소과제관리"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents TB_관리번호_검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_UPDATE As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents 시작년도 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 완료년도 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 완료여부 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 현상태 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 진행율 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 채택여부 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 주관기관 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 과제명 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 비고 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 진행현황 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BT_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일삭제 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일추가 As System.Windows.Forms.Button
    Friend WithEvents BT_전체열기 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents LB_첨부화일 As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel

End Class
End Namespace
