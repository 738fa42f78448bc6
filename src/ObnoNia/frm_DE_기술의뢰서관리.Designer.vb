Namespace ObnoNia
Partial Class frm_DE_기술의뢰서관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents BT_접수등록 As System.Windows.Forms.Button
    Friend WithEvents BT_처리완료 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB첨부서류 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB특기사항 As System.Windows.Forms.TextBox
    Friend WithEvents TB담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB요청일자 As System.Windows.Forms.TextBox
    Friend WithEvents cb구분 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TB도면번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TB견적서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents BT_견적서열기 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TB_REVISION As System.Windows.Forms.TextBox
    Friend WithEvents BT_REVISION As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LB_첨부화일 As System.Windows.Forms.ListBox
    Friend WithEvents BT_전체열기 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일추가 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BT_첨부화일저장 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부화일삭제 As System.Windows.Forms.Button
    Friend WithEvents BT_첨부폴더 As System.Windows.Forms.Button
    Friend WithEvents BT_주문서열기 As System.Windows.Forms.Button
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BT_자동생성요청 As System.Windows.Forms.Button
    Friend WithEvents 자동생성여부 As System.Windows.Forms.Label
    Friend WithEvents CB_업무구분 As System.Windows.Forms.ComboBox
    Friend WithEvents TB접수자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents 참고용 As System.Windows.Forms.CheckBox
    Friend WithEvents 승인용 As System.Windows.Forms.CheckBox
    Friend WithEvents 견적용 As System.Windows.Forms.CheckBox
    Friend WithEvents BT_OPEN As System.Windows.Forms.Button
    Friend WithEvents 생성 As System.Windows.Forms.CheckBox
    Friend WithEvents 검색 As System.Windows.Forms.CheckBox
    Friend WithEvents 승인접수 As System.Windows.Forms.CheckBox
    Friend WithEvents 대기 As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서_원청 As System.Windows.Forms.Label
    Friend WithEvents TB고객연락처_원청 As System.Windows.Forms.Label
    Friend WithEvents TBFAX_원청 As System.Windows.Forms.Label
    Friend WithEvents TBHP_원청 As System.Windows.Forms.Label
    Friend WithEvents TB고객이메일_원청 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Cb고객명_원청 As System.Windows.Forms.ComboBox
    Friend WithEvents TB직급_원청 As System.Windows.Forms.Label
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BT_접수등록 = New System.Windows.Forms.Button
        Me.BT_처리완료 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.TB첨부서류 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB특기사항 = New System.Windows.Forms.TextBox
        Me.TB담당자 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TB요청일자 = New System.Windows.Forms.TextBox
        Me.cb구분 = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TB도면번호 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TB견적서번호 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.BT_견적서열기 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.TB_REVISION = New System.Windows.Forms.TextBox
        Me.BT_REVISION = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.LB_첨부화일 = New System.Windows.Forms.ListBox
        Me.BT_전체열기 = New System.Windows.Forms.Button
        Me.BT_첨부화일추가 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.BT_첨부화일저장 = New System.Windows.Forms.Button
        Me.BT_첨부화일삭제 = New System.Windows.Forms.Button
        Me.BT_첨부폴더 = New System.Windows.Forms.Button
        Me.BT_주문서열기 = New System.Windows.Forms.Button
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.BT_자동생성요청 = New System.Windows.Forms.Button
        Me.자동생성여부 = New System.Windows.Forms.Label
        Me.CB_업무구분 = New System.Windows.Forms.ComboBox
        Me.TB접수자 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Cb발주처 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.참고용 = New System.Windows.Forms.CheckBox
        Me.승인용 = New System.Windows.Forms.CheckBox
        Me.견적용 = New System.Windows.Forms.CheckBox
        Me.BT_OPEN = New System.Windows.Forms.Button
        Me.생성 = New System.Windows.Forms.CheckBox
        Me.검색 = New System.Windows.Forms.CheckBox
        Me.승인접수 = New System.Windows.Forms.CheckBox
        Me.대기 = New System.Windows.Forms.CheckBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.TB고객부서_원청 = New System.Windows.Forms.Label
        Me.TB고객연락처_원청 = New System.Windows.Forms.Label
        Me.TBFAX_원청 = New System.Windows.Forms.Label
        Me.TBHP_원청 = New System.Windows.Forms.Label
        Me.TB고객이메일_원청 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Cb고객명_원청 = New System.Windows.Forms.ComboBox
        Me.TB직급_원청 = New System.Windows.Forms.Label
        Me.UploadPannel = New System.Windows.Forms.Panel
        Me.Cb담당자검색 = New System.Windows.Forms.ComboBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Cb거래처_검색 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView = New System.Windows.Forms.DataGridView
        Me.TB현장명검색 = New System.Windows.Forms.TextBox
        Me.TB견적서번호검색 = New System.Windows.Forms.TextBox
        Me.bt검색 = New System.Windows.Forms.Button
        Me.Cb고객명검색 = New System.Windows.Forms.ComboBox
        Me.Cb작성자검색 = New System.Windows.Forms.ComboBox
        Me.CB고객명 = New System.Windows.Forms.ComboBox
        Me.CB작성자 = New System.Windows.Forms.ComboBox
        Me.TB현장명 = New System.Windows.Forms.TextBox
        Me.TB접수번호 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Cb원청사 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TB기타사항 = New System.Windows.Forms.TextBox
        Me.BT신규등록 = New System.Windows.Forms.Button
        Me.TB종료일 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TB시작일 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.BT엑셀로 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbAND검색 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TB영업직급 = New System.Windows.Forms.Label
        Me.TB고객이메일 = New System.Windows.Forms.Label
        Me.TBHP = New System.Windows.Forms.Label
        Me.TBFAX = New System.Windows.Forms.Label
        Me.TB고객연락처 = New System.Windows.Forms.Label
        Me.TB고객부서 = New System.Windows.Forms.Label
        Me.TB직급 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip
        Me.거래처종류 = New System.Windows.Forms.Label
        Me.화면정리 = New System.Windows.Forms.Button
        Me.BT출력 = New System.Windows.Forms.Button
        Me.TB작성일자 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB처리완료일자 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB접수일자 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.BT_접수등록.Name = "BT_접수등록"
        Me.BT_접수등록.Text = "접수등록"
        Me.BT_접수등록.Location = New System.Drawing.Point(8, 8)
        Me.BT_접수등록.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_접수등록)
        Me.BT_처리완료.Name = "BT_처리완료"
        Me.BT_처리완료.Text = "처리완료"
        Me.BT_처리완료.Location = New System.Drawing.Point(118, 8)
        Me.BT_처리완료.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_처리완료)
        Me.TB첨부서류.Name = "TB첨부서류"
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "첨부서류"
        Me.Label23.Location = New System.Drawing.Point(228, 8)
        Me.Label23.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label23)
        Me.TB첨부서류.Location = New System.Drawing.Point(318, 8)
        Me.TB첨부서류.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB첨부서류)
        Me.TB특기사항.Name = "TB특기사항"
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "특기사항"
        Me.Label22.Location = New System.Drawing.Point(468, 8)
        Me.Label22.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label22)
        Me.TB특기사항.Location = New System.Drawing.Point(558, 8)
        Me.TB특기사항.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB특기사항)
        Me.TB담당자.Name = "TB담당자"
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "담당자"
        Me.Label15.Location = New System.Drawing.Point(708, 8)
        Me.Label15.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label15)
        Me.TB담당자.Location = New System.Drawing.Point(798, 8)
        Me.TB담당자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB담당자)
        Me.TB요청일자.Name = "TB요청일자"
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "요청일자"
        Me.Label16.Location = New System.Drawing.Point(8, 36)
        Me.Label16.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label16)
        Me.TB요청일자.Location = New System.Drawing.Point(98, 36)
        Me.TB요청일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB요청일자)
        Me.cb구분.Name = "cb구분"
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "cb구분"
        Me.Label27.Location = New System.Drawing.Point(248, 36)
        Me.Label27.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label27)
        Me.cb구분.Location = New System.Drawing.Point(338, 36)
        Me.cb구분.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.cb구분)
        Me.TB도면번호.Name = "TB도면번호"
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "도면번호"
        Me.Label28.Location = New System.Drawing.Point(488, 36)
        Me.Label28.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label28)
        Me.TB도면번호.Location = New System.Drawing.Point(578, 36)
        Me.TB도면번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB도면번호)
        Me.TB견적서번호.Name = "TB견적서번호"
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "견적서번호"
        Me.Label29.Location = New System.Drawing.Point(728, 36)
        Me.Label29.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label29)
        Me.TB견적서번호.Location = New System.Drawing.Point(818, 36)
        Me.TB견적서번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB견적서번호)
        Me.BT_견적서열기.Name = "BT_견적서열기"
        Me.BT_견적서열기.Text = "견적서열기"
        Me.BT_견적서열기.Location = New System.Drawing.Point(968, 36)
        Me.BT_견적서열기.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_견적서열기)
        Me.TB_REVISION.Name = "TB_REVISION"
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "REVISION"
        Me.Label30.Location = New System.Drawing.Point(8, 64)
        Me.Label30.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label30)
        Me.TB_REVISION.Location = New System.Drawing.Point(98, 64)
        Me.TB_REVISION.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB_REVISION)
        Me.BT_REVISION.Name = "BT_REVISION"
        Me.BT_REVISION.Text = "REVISION"
        Me.BT_REVISION.Location = New System.Drawing.Point(248, 64)
        Me.BT_REVISION.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_REVISION)
        Me.BT_전체열기.Name = "BT_전체열기"
        Me.BT_전체열기.Text = "전체열기"
        Me.BT_전체열기.Location = New System.Drawing.Point(358, 64)
        Me.BT_전체열기.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_전체열기)
        Me.BT_첨부화일추가.Name = "BT_첨부화일추가"
        Me.BT_첨부화일추가.Text = "첨부화일추가"
        Me.BT_첨부화일추가.Location = New System.Drawing.Point(468, 64)
        Me.BT_첨부화일추가.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_첨부화일추가)
        Me.BT_첨부화일저장.Name = "BT_첨부화일저장"
        Me.BT_첨부화일저장.Text = "첨부화일저장"
        Me.BT_첨부화일저장.Location = New System.Drawing.Point(578, 64)
        Me.BT_첨부화일저장.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_첨부화일저장)
        Me.BT_첨부화일삭제.Name = "BT_첨부화일삭제"
        Me.BT_첨부화일삭제.Text = "첨부화일삭제"
        Me.BT_첨부화일삭제.Location = New System.Drawing.Point(688, 64)
        Me.BT_첨부화일삭제.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_첨부화일삭제)
        Me.BT_첨부폴더.Name = "BT_첨부폴더"
        Me.BT_첨부폴더.Text = "첨부폴더"
        Me.BT_첨부폴더.Location = New System.Drawing.Point(798, 64)
        Me.BT_첨부폴더.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_첨부폴더)
        Me.BT_주문서열기.Name = "BT_주문서열기"
        Me.BT_주문서열기.Text = "주문서열기"
        Me.BT_주문서열기.Location = New System.Drawing.Point(908, 64)
        Me.BT_주문서열기.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_주문서열기)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "주문서번호"
        Me.Label31.Location = New System.Drawing.Point(8, 92)
        Me.Label31.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label31)
        Me.TB_주문서번호.Location = New System.Drawing.Point(98, 92)
        Me.TB_주문서번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB_주문서번호)
        Me.BT_자동생성요청.Name = "BT_자동생성요청"
        Me.BT_자동생성요청.Text = "자동생성요청"
        Me.BT_자동생성요청.Location = New System.Drawing.Point(248, 92)
        Me.BT_자동생성요청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_자동생성요청)
        Me.자동생성여부.Name = "자동생성여부"
        Me.자동생성여부.Text = "자동생성여부"
        Me.자동생성여부.Location = New System.Drawing.Point(358, 92)
        Me.자동생성여부.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.자동생성여부)
        Me.CB_업무구분.Name = "CB_업무구분"
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "업무구분"
        Me.Label32.Location = New System.Drawing.Point(468, 92)
        Me.Label32.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label32)
        Me.CB_업무구분.Location = New System.Drawing.Point(558, 92)
        Me.CB_업무구분.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.CB_업무구분)
        Me.TB접수자.Name = "TB접수자"
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "접수자"
        Me.Label33.Location = New System.Drawing.Point(708, 92)
        Me.Label33.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label33)
        Me.TB접수자.Location = New System.Drawing.Point(798, 92)
        Me.TB접수자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB접수자)
        Me.Cb발주처.Name = "Cb발주처"
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "발주처"
        Me.Label34.Location = New System.Drawing.Point(8, 120)
        Me.Label34.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label34)
        Me.Cb발주처.Location = New System.Drawing.Point(98, 120)
        Me.Cb발주처.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb발주처)
        Me.참고용.Name = "참고용"
        Me.참고용.Text = "참고용"
        Me.참고용.Location = New System.Drawing.Point(248, 120)
        Me.참고용.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.참고용)
        Me.승인용.Name = "승인용"
        Me.승인용.Text = "승인용"
        Me.승인용.Location = New System.Drawing.Point(358, 120)
        Me.승인용.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.승인용)
        Me.견적용.Name = "견적용"
        Me.견적용.Text = "견적용"
        Me.견적용.Location = New System.Drawing.Point(468, 120)
        Me.견적용.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.견적용)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Text = "OPEN"
        Me.BT_OPEN.Location = New System.Drawing.Point(578, 120)
        Me.BT_OPEN.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT_OPEN)
        Me.생성.Name = "생성"
        Me.생성.Text = "생성"
        Me.생성.Location = New System.Drawing.Point(688, 120)
        Me.생성.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.생성)
        Me.검색.Name = "검색"
        Me.검색.Text = "검색"
        Me.검색.Location = New System.Drawing.Point(798, 120)
        Me.검색.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.검색)
        Me.승인접수.Name = "승인접수"
        Me.승인접수.Text = "승인접수"
        Me.승인접수.Location = New System.Drawing.Point(908, 120)
        Me.승인접수.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.승인접수)
        Me.대기.Name = "대기"
        Me.대기.Text = "대기"
        Me.대기.Location = New System.Drawing.Point(1018, 120)
        Me.대기.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.대기)
        Me.TB고객부서_원청.Name = "TB고객부서_원청"
        Me.TB고객부서_원청.Location = New System.Drawing.Point(8, 148)
        Me.TB고객부서_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객부서_원청)
        Me.TB고객연락처_원청.Name = "TB고객연락처_원청"
        Me.TB고객연락처_원청.Location = New System.Drawing.Point(118, 148)
        Me.TB고객연락처_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객연락처_원청)
        Me.TBFAX_원청.Name = "TBFAX_원청"
        Me.TBFAX_원청.Text = "FAX 원청"
        Me.TBFAX_원청.Location = New System.Drawing.Point(228, 148)
        Me.TBFAX_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TBFAX_원청)
        Me.TBHP_원청.Name = "TBHP_원청"
        Me.TBHP_원청.Location = New System.Drawing.Point(338, 148)
        Me.TBHP_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TBHP_원청)
        Me.TB고객이메일_원청.Name = "TB고객이메일_원청"
        Me.TB고객이메일_원청.Location = New System.Drawing.Point(448, 148)
        Me.TB고객이메일_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객이메일_원청)
        Me.Cb고객명_원청.Name = "Cb고객명_원청"
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "고객명 원청"
        Me.Label35.Location = New System.Drawing.Point(558, 148)
        Me.Label35.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label35)
        Me.Cb고객명_원청.Location = New System.Drawing.Point(648, 148)
        Me.Cb고객명_원청.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb고객명_원청)
        Me.TB직급_원청.Name = "TB직급_원청"
        Me.TB직급_원청.Text = "직급 원청"
        Me.TB직급_원청.Location = New System.Drawing.Point(798, 148)
        Me.TB직급_원청.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB직급_원청)
        Me.Cb담당자검색.Name = "Cb담당자검색"
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "담당자검색"
        Me.Label38.Location = New System.Drawing.Point(908, 148)
        Me.Label38.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label38)
        Me.Cb담당자검색.Location = New System.Drawing.Point(998, 148)
        Me.Cb담당자검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb담당자검색)
        Me.Cb거래처_검색.Name = "Cb거래처_검색"
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "거래처 검색"
        Me.Label39.Location = New System.Drawing.Point(8, 176)
        Me.Label39.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label39)
        Me.Cb거래처_검색.Location = New System.Drawing.Point(98, 176)
        Me.Cb거래처_검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb거래처_검색)
        Me.TB현장명검색.Name = "TB현장명검색"
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "현장명검색"
        Me.Label40.Location = New System.Drawing.Point(248, 176)
        Me.Label40.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label40)
        Me.TB현장명검색.Location = New System.Drawing.Point(338, 176)
        Me.TB현장명검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB현장명검색)
        Me.TB견적서번호검색.Name = "TB견적서번호검색"
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "견적서번호검색"
        Me.Label41.Location = New System.Drawing.Point(488, 176)
        Me.Label41.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label41)
        Me.TB견적서번호검색.Location = New System.Drawing.Point(578, 176)
        Me.TB견적서번호검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB견적서번호검색)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Text = "검색"
        Me.bt검색.Location = New System.Drawing.Point(728, 176)
        Me.bt검색.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.bt검색)
        Me.Cb고객명검색.Name = "Cb고객명검색"
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "고객명검색"
        Me.Label42.Location = New System.Drawing.Point(838, 176)
        Me.Label42.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label42)
        Me.Cb고객명검색.Location = New System.Drawing.Point(928, 176)
        Me.Cb고객명검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb고객명검색)
        Me.Cb작성자검색.Name = "Cb작성자검색"
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "작성자검색"
        Me.Label36.Location = New System.Drawing.Point(8, 204)
        Me.Label36.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label36)
        Me.Cb작성자검색.Location = New System.Drawing.Point(98, 204)
        Me.Cb작성자검색.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb작성자검색)
        Me.CB고객명.Name = "CB고객명"
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "고객명"
        Me.Label6.Location = New System.Drawing.Point(248, 204)
        Me.Label6.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label6)
        Me.CB고객명.Location = New System.Drawing.Point(338, 204)
        Me.CB고객명.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.CB고객명)
        Me.CB작성자.Name = "CB작성자"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "작성자"
        Me.Label5.Location = New System.Drawing.Point(488, 204)
        Me.Label5.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label5)
        Me.CB작성자.Location = New System.Drawing.Point(578, 204)
        Me.CB작성자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.CB작성자)
        Me.TB현장명.Name = "TB현장명"
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "현장명"
        Me.Label4.Location = New System.Drawing.Point(728, 204)
        Me.Label4.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label4)
        Me.TB현장명.Location = New System.Drawing.Point(818, 204)
        Me.TB현장명.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB현장명)
        Me.TB접수번호.Name = "TB접수번호"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "접수번호"
        Me.Label2.Location = New System.Drawing.Point(8, 232)
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label2)
        Me.TB접수번호.Location = New System.Drawing.Point(98, 232)
        Me.TB접수번호.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB접수번호)
        Me.Cb원청사.Name = "Cb원청사"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "원청사"
        Me.Label1.Location = New System.Drawing.Point(248, 232)
        Me.Label1.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label1)
        Me.Cb원청사.Location = New System.Drawing.Point(338, 232)
        Me.Cb원청사.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Cb원청사)
        Me.TB기타사항.Name = "TB기타사항"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "기타사항"
        Me.Label3.Location = New System.Drawing.Point(488, 232)
        Me.Label3.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label3)
        Me.TB기타사항.Location = New System.Drawing.Point(578, 232)
        Me.TB기타사항.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB기타사항)
        Me.BT신규등록.Name = "BT신규등록"
        Me.BT신규등록.Text = "신규등록"
        Me.BT신규등록.Location = New System.Drawing.Point(728, 232)
        Me.BT신규등록.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT신규등록)
        Me.TB종료일.Name = "TB종료일"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "종료일"
        Me.Label7.Location = New System.Drawing.Point(838, 232)
        Me.Label7.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label7)
        Me.TB종료일.Location = New System.Drawing.Point(928, 232)
        Me.TB종료일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB종료일)
        Me.TB시작일.Name = "TB시작일"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "시작일"
        Me.Label8.Location = New System.Drawing.Point(8, 260)
        Me.Label8.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label8)
        Me.TB시작일.Location = New System.Drawing.Point(98, 260)
        Me.TB시작일.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB시작일)
        Me.BT엑셀로.Name = "BT엑셀로"
        Me.BT엑셀로.Text = "엑셀로"
        Me.BT엑셀로.Location = New System.Drawing.Point(248, 260)
        Me.BT엑셀로.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT엑셀로)
        Me.cbAND검색.Name = "cbAND검색"
        Me.cbAND검색.Text = "cbAND검색"
        Me.cbAND검색.Location = New System.Drawing.Point(358, 260)
        Me.cbAND검색.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.cbAND검색)
        Me.TB영업직급.Name = "TB영업직급"
        Me.TB영업직급.Text = "영업직급"
        Me.TB영업직급.Location = New System.Drawing.Point(468, 260)
        Me.TB영업직급.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB영업직급)
        Me.TB고객이메일.Name = "TB고객이메일"
        Me.TB고객이메일.Location = New System.Drawing.Point(578, 260)
        Me.TB고객이메일.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객이메일)
        Me.TBHP.Name = "TBHP"
        Me.TBHP.Location = New System.Drawing.Point(688, 260)
        Me.TBHP.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TBHP)
        Me.TBFAX.Name = "TBFAX"
        Me.TBFAX.Text = "FAX"
        Me.TBFAX.Location = New System.Drawing.Point(798, 260)
        Me.TBFAX.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TBFAX)
        Me.TB고객연락처.Name = "TB고객연락처"
        Me.TB고객연락처.Location = New System.Drawing.Point(908, 260)
        Me.TB고객연락처.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객연락처)
        Me.TB고객부서.Name = "TB고객부서"
        Me.TB고객부서.Location = New System.Drawing.Point(1018, 260)
        Me.TB고객부서.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB고객부서)
        Me.TB직급.Name = "TB직급"
        Me.TB직급.Text = "직급"
        Me.TB직급.Location = New System.Drawing.Point(8, 288)
        Me.TB직급.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.TB직급)
        Me.거래처종류.Name = "거래처종류"
        Me.거래처종류.Text = "거래처종류"
        Me.거래처종류.Location = New System.Drawing.Point(118, 288)
        Me.거래처종류.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.거래처종류)
        Me.화면정리.Name = "화면정리"
        Me.화면정리.Text = "화면정리"
        Me.화면정리.Location = New System.Drawing.Point(228, 288)
        Me.화면정리.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.화면정리)
        Me.BT출력.Name = "BT출력"
        Me.BT출력.Text = "출력"
        Me.BT출력.Location = New System.Drawing.Point(338, 288)
        Me.BT출력.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.BT출력)
        Me.TB작성일자.Name = "TB작성일자"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "작성일자"
        Me.Label9.Location = New System.Drawing.Point(448, 288)
        Me.Label9.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label9)
        Me.TB작성일자.Location = New System.Drawing.Point(538, 288)
        Me.TB작성일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB작성일자)
        Me.TB처리완료일자.Name = "TB처리완료일자"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "처리완료일자"
        Me.Label10.Location = New System.Drawing.Point(688, 288)
        Me.Label10.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label10)
        Me.TB처리완료일자.Location = New System.Drawing.Point(778, 288)
        Me.TB처리완료일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB처리완료일자)
        Me.TB접수일자.Name = "TB접수일자"
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "접수일자"
        Me.Label19.Location = New System.Drawing.Point(928, 288)
        Me.Label19.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Label19)
        Me.TB접수일자.Location = New System.Drawing.Point(1018, 288)
        Me.TB접수일자.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.TB접수일자)
        Me.LB_첨부화일.Name = "LB_첨부화일"
        Me.LB_첨부화일.Location = New System.Drawing.Point(8, 324)
        Me.LB_첨부화일.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.LB_첨부화일)
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Location = New System.Drawing.Point(598, 324)
        Me.TabControl1.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.TabControl1)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Location = New System.Drawing.Point(8, 594)
        Me.UploadPannel.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.UploadPannel)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.Location = New System.Drawing.Point(598, 594)
        Me.DataGridView.Size = New System.Drawing.Size(580, 260)
        Me.Controls.Add(Me.DataGridView)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Name = "frm_DE_기술의뢰서관리"
        Me.Text = "DE 기술의뢰서관리"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
