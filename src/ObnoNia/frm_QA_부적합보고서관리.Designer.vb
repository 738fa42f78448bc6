Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.BT_EXCELL = New System.Windows.Forms.Button()
        Me.부적합번호_검색 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.부적합내용_검색 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.발생공정_검색 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.품명_검색 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.고객명_검색 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.YYMM_END = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.YYMM_START = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BT_SEARCH = New System.Windows.Forms.Button()
        Me.AND_OR = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView부적합 = New System.Windows.Forms.DataGridView()
        Me.BT_OPEN = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.BT_UPDATE = New System.Windows.Forms.Button()
        Me.btADD = New System.Windows.Forms.Button()
        Me.BT_출력 = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.부적합내용_내용 = New System.Windows.Forms.TextBox()
        Me.부적합내용_작성일 = New System.Windows.Forms.TextBox()
        Me.부적합내용_부서명 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.부적합내용_승인자 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.부적합내용_작성자 = New System.Windows.Forms.ComboBox()
        Me.부적합내용_검토자 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.부적합발생_폐기 = New System.Windows.Forms.RadioButton()
        Me.부적합발생_특채 = New System.Windows.Forms.RadioButton()
        Me.부적합발생_수리 = New System.Windows.Forms.RadioButton()
        Me.부적합발생_재작업 = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.부적합발생_내용 = New System.Windows.Forms.TextBox()
        Me.부적합발생_작성일 = New System.Windows.Forms.TextBox()
        Me.부적합발생_부서명 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.부적합발생_승인자 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.부적합발생_작성자 = New System.Windows.Forms.ComboBox()
        Me.부적합발생_검토자 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.부적합조치_폐기 = New System.Windows.Forms.RadioButton()
        Me.부적합조치_특채 = New System.Windows.Forms.RadioButton()
        Me.부적합조치_수리 = New System.Windows.Forms.RadioButton()
        Me.부적합조치_재작업 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.부적합조치_내용 = New System.Windows.Forms.TextBox()
        Me.부적합조치_작성일 = New System.Windows.Forms.TextBox()
        Me.부적합조치_부서명 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.부적합조치_승인자 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.부적합조치_작성자 = New System.Windows.Forms.ComboBox()
        Me.부적합조치_검토자 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.재검사_불합격 = New System.Windows.Forms.RadioButton()
        Me.재검사_합격 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.재검사_내용 = New System.Windows.Forms.TextBox()
        Me.재검사_작성일 = New System.Windows.Forms.TextBox()
        Me.재검사_부서명 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.재검사_승인자 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.재검사_작성자 = New System.Windows.Forms.ComboBox()
        Me.재검사_검토자 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.UploadPannel = New System.Windows.Forms.Panel()
        Me.부적합_첨부폴더 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일 = New System.Windows.Forms.ListBox()
        Me.부적합_첨부화일저장 = New System.Windows.Forms.Button()
        Me.부적합_전체열기 = New System.Windows.Forms.Button()
        Me.부적합_첨부화일추가 = New System.Windows.Forms.Button()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.GroupMAIN = New System.Windows.Forms.GroupBox()
        Me.발생공정 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.불량수 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.고객명 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.수량 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.제작지시번호 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.품명 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.부적합번호 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.발생일 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.BT_EXCELL_시정조치 = New System.Windows.Forms.Button()
        Me.조치기한_검색 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.책임부서명_검색 = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.동기_기타_검색 = New System.Windows.Forms.RadioButton()
        Me.동기_현장감시_검색 = New System.Windows.Forms.RadioButton()
        Me.동기_품질검사_검색 = New System.Windows.Forms.RadioButton()
        Me.시정조치번호_검색 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.제목_검색 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.YYMM_END_시정 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.YYMM_START_시정 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.BT_SEARCH_시정조치 = New System.Windows.Forms.Button()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView시정조치 = New System.Windows.Forms.DataGridView()
        Me.시정조치열기 = New System.Windows.Forms.Button()
        Me.BTN_DELETE_시정조치 = New System.Windows.Forms.Button()
        Me.BT_UPDATE_시정조치 = New System.Windows.Forms.Button()
        Me.btADD_시정조치 = New System.Windows.Forms.Button()
        Me.시정조치작성 = New System.Windows.Forms.Button()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.지적내용 = New System.Windows.Forms.TextBox()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.DataGridView시정조치_LIST = New System.Windows.Forms.DataGridView()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.완료내용 = New System.Windows.Forms.TextBox()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.작성자 = New System.Windows.Forms.TextBox()
        Me.승인자 = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.승인일자 = New System.Windows.Forms.TextBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.확인부서 = New System.Windows.Forms.ComboBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.확인일자 = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.결과_불만족 = New System.Windows.Forms.RadioButton()
        Me.결과_만족 = New System.Windows.Forms.RadioButton()
        Me.회신부서명 = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.회신일자 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.작성일자 = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.BT_첨부폴더 = New System.Windows.Forms.Button()
        Me.BT_첨부화일삭제 = New System.Windows.Forms.Button()
        Me.LB_첨부화일 = New System.Windows.Forms.ListBox()
        Me.BT_첨부화일저장 = New System.Windows.Forms.Button()
        Me.BT_전체열기 = New System.Windows.Forms.Button()
        Me.BT_첨부화일추가 = New System.Windows.Forms.Button()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.시정_부적합번호 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.적용_기타 = New System.Windows.Forms.CheckBox()
        Me.적용_규격 = New System.Windows.Forms.CheckBox()
        Me.적용_시방서 = New System.Windows.Forms.CheckBox()
        Me.적용_표준 = New System.Windows.Forms.CheckBox()
        Me.적용_절차서 = New System.Windows.Forms.CheckBox()
        Me.적용_메뉴얼 = New System.Windows.Forms.CheckBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.조치기한 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.책임부서 = New System.Windows.Forms.ComboBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.동기_기타 = New System.Windows.Forms.RadioButton()
        Me.동기_현장감시 = New System.Windows.Forms.RadioButton()
        Me.동기_품질검사 = New System.Windows.Forms.RadioButton()
        Me.시정조치번호 = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.제목 = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.ComboBox46 = New System.Windows.Forms.ComboBox()
        Me.ComboBox47 = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.ComboBox48 = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.ComboBox49 = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.ComboBox50 = New System.Windows.Forms.ComboBox()
        Me.ComboBox51 = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.ComboBox52 = New System.Windows.Forms.ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView부적합, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupMAIN.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        CType(Me.DataGridView시정조치, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        CType(Me.DataGridView시정조치_LIST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1016, 642)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1008, 617)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "부적합보고서"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_EXCELL)
        Me.SplitContainer3.Panel1.Controls.Add(Me.부적합번호_검색)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer3.Panel1.Controls.Add(Me.부적합내용_검색)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer3.Panel1.Controls.Add(Me.발생공정_검색)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.품명_검색)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.고객명_검색)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.YYMM_END)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.YYMM_START)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer3.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer3.Panel1.Controls.Add(Me.AND_OR)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer3.Size = New System.Drawing.Size(1002, 611)
        Me.SplitContainer3.SplitterDistance = 54
        Me.SplitContainer3.TabIndex = 1
        '
        'BT_EXCELL
        '
        Me.BT_EXCELL.Location = New System.Drawing.Point(889, 21)
        Me.BT_EXCELL.Name = "BT_EXCELL"
        Me.BT_EXCELL.Size = New System.Drawing.Size(95, 30)
        Me.BT_EXCELL.TabIndex = 174
        Me.BT_EXCELL.Text = "엑셀출력"
        Me.BT_EXCELL.UseVisualStyleBackColor = True
        '
        '부적합번호_검색
        '
        Me.부적합번호_검색.Location = New System.Drawing.Point(86, 8)
        Me.부적합번호_검색.Name = "부적합번호_검색"
        Me.부적합번호_검색.Size = New System.Drawing.Size(67, 21)
        Me.부적합번호_검색.TabIndex = 149
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 148
        Me.Label9.Text = "부적합번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합내용_검색
        '
        Me.부적합내용_검색.Location = New System.Drawing.Point(553, 30)
        Me.부적합내용_검색.Name = "부적합내용_검색"
        Me.부적합내용_검색.Size = New System.Drawing.Size(175, 21)
        Me.부적합내용_검색.TabIndex = 147
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(482, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "부적합내용"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '발생공정_검색
        '
        Me.발생공정_검색.Location = New System.Drawing.Point(318, 31)
        Me.발생공정_검색.Name = "발생공정_검색"
        Me.발생공정_검색.Size = New System.Drawing.Size(160, 21)
        Me.발생공정_검색.TabIndex = 145
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(244, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "발생공정"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '품명_검색
        '
        Me.품명_검색.Location = New System.Drawing.Point(86, 31)
        Me.품명_검색.Name = "품명_검색"
        Me.품명_검색.Size = New System.Drawing.Size(142, 21)
        Me.품명_검색.TabIndex = 143
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "품명"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '고객명_검색
        '
        Me.고객명_검색.FormattingEnabled = True
        Me.고객명_검색.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.고객명_검색.Location = New System.Drawing.Point(553, 8)
        Me.고객명_검색.Name = "고객명_검색"
        Me.고객명_검색.Size = New System.Drawing.Size(175, 20)
        Me.고객명_검색.TabIndex = 141
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(482, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 140
        Me.Label7.Text = "고객명"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'YYMM_END
        '
        Me.YYMM_END.Location = New System.Drawing.Point(411, 7)
        Me.YYMM_END.Name = "YYMM_END"
        Me.YYMM_END.Size = New System.Drawing.Size(67, 21)
        Me.YYMM_END.TabIndex = 138
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(391, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 12)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "~"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YYMM_START
        '
        Me.YYMM_START.Location = New System.Drawing.Point(318, 7)
        Me.YYMM_START.Name = "YYMM_START"
        Me.YYMM_START.Size = New System.Drawing.Size(67, 21)
        Me.YYMM_START.TabIndex = 136
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(244, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 12)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "년월(1209)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.Location = New System.Drawing.Point(784, 21)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(95, 30)
        Me.BT_SEARCH.TabIndex = 134
        Me.BT_SEARCH.Text = "검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = True
        '
        'AND_OR
        '
        Me.AND_OR.AutoSize = True
        Me.AND_OR.Location = New System.Drawing.Point(734, 7)
        Me.AND_OR.Name = "AND_OR"
        Me.AND_OR.Size = New System.Drawing.Size(77, 16)
        Me.AND_OR.TabIndex = 175
        Me.AND_OR.Text = "AND 검색"
        Me.AND_OR.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView부적합)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_OPEN)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BTN_DELETE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_UPDATE)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btADD)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_출력)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupMAIN)
        Me.SplitContainer1.Size = New System.Drawing.Size(1002, 553)
        Me.SplitContainer1.SplitterDistance = 179
        Me.SplitContainer1.TabIndex = 85
        '
        'DataGridView부적합
        '
        Me.DataGridView부적합.AllowUserToAddRows = False
        Me.DataGridView부적합.AllowUserToDeleteRows = False
        Me.DataGridView부적합.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView부적합.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView부적합.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView부적합.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView부적합.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView부적합.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView부적합.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView부적합.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView부적합.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView부적합.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView부적합.MultiSelect = False
        Me.DataGridView부적합.Name = "DataGridView부적합"
        Me.DataGridView부적합.ReadOnly = True
        Me.DataGridView부적합.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView부적합.RowHeadersVisible = False
        Me.DataGridView부적합.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView부적합.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView부적합.RowTemplate.Height = 23
        Me.DataGridView부적합.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView부적합.Size = New System.Drawing.Size(1002, 179)
        Me.DataGridView부적합.TabIndex = 84
        '
        'BT_OPEN
        '
        Me.BT_OPEN.Location = New System.Drawing.Point(886, 200)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Size = New System.Drawing.Size(95, 30)
        Me.BT_OPEN.TabIndex = 174
        Me.BT_OPEN.Text = "문서열기"
        Me.BT_OPEN.UseVisualStyleBackColor = True
        '
        'BTN_DELETE
        '
        Me.BTN_DELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE.Location = New System.Drawing.Point(886, 113)
        Me.BTN_DELETE.Name = "BTN_DELETE"
        Me.BTN_DELETE.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE.TabIndex = 173
        Me.BTN_DELETE.Text = "삭제"
        Me.BTN_DELETE.UseVisualStyleBackColor = False
        '
        'BT_UPDATE
        '
        Me.BT_UPDATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE.Location = New System.Drawing.Point(886, 52)
        Me.BT_UPDATE.Name = "BT_UPDATE"
        Me.BT_UPDATE.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE.TabIndex = 172
        Me.BT_UPDATE.Text = "수정등록"
        Me.BT_UPDATE.UseVisualStyleBackColor = False
        '
        'btADD
        '
        Me.btADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD.Location = New System.Drawing.Point(886, 8)
        Me.btADD.Name = "btADD"
        Me.btADD.Size = New System.Drawing.Size(98, 34)
        Me.btADD.TabIndex = 171
        Me.btADD.Text = "신규추가"
        Me.btADD.UseVisualStyleBackColor = False
        '
        'BT_출력
        '
        Me.BT_출력.Location = New System.Drawing.Point(886, 242)
        Me.BT_출력.Name = "BT_출력"
        Me.BT_출력.Size = New System.Drawing.Size(95, 30)
        Me.BT_출력.TabIndex = 170
        Me.BT_출력.Text = "출력"
        Me.BT_출력.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage19)
        Me.TabControl2.Location = New System.Drawing.Point(19, 92)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(849, 273)
        Me.TabControl2.TabIndex = 169
        Me.TabControl2.Tag = ""
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.부적합내용_내용)
        Me.TabPage3.Controls.Add(Me.부적합내용_작성일)
        Me.TabPage3.Controls.Add(Me.부적합내용_부서명)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.부적합내용_승인자)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.부적합내용_작성자)
        Me.TabPage3.Controls.Add(Me.부적합내용_검토자)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(841, 248)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "부적합내용"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(121, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 162
        Me.Label21.Text = "예 : 130101"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합내용_내용
        '
        Me.부적합내용_내용.Location = New System.Drawing.Point(192, 8)
        Me.부적합내용_내용.Multiline = True
        Me.부적합내용_내용.Name = "부적합내용_내용"
        Me.부적합내용_내용.Size = New System.Drawing.Size(644, 122)
        Me.부적합내용_내용.TabIndex = 140
        Me.부적합내용_내용.Tag = "부적합내용_내용"
        '
        '부적합내용_작성일
        '
        Me.부적합내용_작성일.Location = New System.Drawing.Point(51, 32)
        Me.부적합내용_작성일.Name = "부적합내용_작성일"
        Me.부적합내용_작성일.Size = New System.Drawing.Size(64, 21)
        Me.부적합내용_작성일.TabIndex = 161
        Me.부적합내용_작성일.Tag = "부적합내용_작성일"
        '
        '부적합내용_부서명
        '
        Me.부적합내용_부서명.FormattingEnabled = True
        Me.부적합내용_부서명.Items.AddRange(New Object() {"품관부", "생산부", "기술부", "영업부", "경영지원부", "조립팀", "임펠러팀", "제관팀", "용접팀", "시보리팀"})
        Me.부적합내용_부서명.Location = New System.Drawing.Point(51, 8)
        Me.부적합내용_부서명.Name = "부적합내용_부서명"
        Me.부적합내용_부서명.Size = New System.Drawing.Size(135, 20)
        Me.부적합내용_부서명.TabIndex = 153
        Me.부적합내용_부서명.Tag = "부적합내용_부서명"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 160
        Me.Label20.Text = "작성일"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 141
        Me.Label16.Text = "부서명"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합내용_승인자
        '
        Me.부적합내용_승인자.FormattingEnabled = True
        Me.부적합내용_승인자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합내용_승인자.Location = New System.Drawing.Point(51, 110)
        Me.부적합내용_승인자.Name = "부적합내용_승인자"
        Me.부적합내용_승인자.Size = New System.Drawing.Size(135, 20)
        Me.부적합내용_승인자.TabIndex = 159
        Me.부적합내용_승인자.Tag = "부적합내용_승인자"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 61)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 154
        Me.Label17.Text = "작성자"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 111)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 158
        Me.Label19.Text = "승인자"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합내용_작성자
        '
        Me.부적합내용_작성자.FormattingEnabled = True
        Me.부적합내용_작성자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합내용_작성자.Location = New System.Drawing.Point(51, 58)
        Me.부적합내용_작성자.Name = "부적합내용_작성자"
        Me.부적합내용_작성자.Size = New System.Drawing.Size(135, 20)
        Me.부적합내용_작성자.TabIndex = 155
        Me.부적합내용_작성자.Tag = "부적합내용_작성자"
        '
        '부적합내용_검토자
        '
        Me.부적합내용_검토자.FormattingEnabled = True
        Me.부적합내용_검토자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합내용_검토자.Location = New System.Drawing.Point(51, 84)
        Me.부적합내용_검토자.Name = "부적합내용_검토자"
        Me.부적합내용_검토자.Size = New System.Drawing.Size(135, 20)
        Me.부적합내용_검토자.TabIndex = 157
        Me.부적합내용_검토자.Tag = "부적합내용_검토자"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 156
        Me.Label18.Text = "검토자"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.부적합발생_폐기)
        Me.TabPage4.Controls.Add(Me.부적합발생_특채)
        Me.TabPage4.Controls.Add(Me.부적합발생_수리)
        Me.TabPage4.Controls.Add(Me.부적합발생_재작업)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.부적합발생_내용)
        Me.TabPage4.Controls.Add(Me.부적합발생_작성일)
        Me.TabPage4.Controls.Add(Me.부적합발생_부서명)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.부적합발생_승인자)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.부적합발생_작성자)
        Me.TabPage4.Controls.Add(Me.부적합발생_검토자)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(841, 248)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "⊙ 부적합 발생원인 및 조치 방안"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        '부적합발생_폐기
        '
        Me.부적합발생_폐기.AutoSize = True
        Me.부적합발생_폐기.Location = New System.Drawing.Point(181, 136)
        Me.부적합발생_폐기.Name = "부적합발생_폐기"
        Me.부적합발생_폐기.Size = New System.Drawing.Size(47, 16)
        Me.부적합발생_폐기.TabIndex = 178
        Me.부적합발생_폐기.TabStop = True
        Me.부적합발생_폐기.Text = "폐기"
        Me.부적합발생_폐기.UseVisualStyleBackColor = True
        '
        '부적합발생_특채
        '
        Me.부적합발생_특채.AutoSize = True
        Me.부적합발생_특채.Location = New System.Drawing.Point(124, 136)
        Me.부적합발생_특채.Name = "부적합발생_특채"
        Me.부적합발생_특채.Size = New System.Drawing.Size(51, 16)
        Me.부적합발생_특채.TabIndex = 177
        Me.부적합발생_특채.TabStop = True
        Me.부적합발생_특채.Text = " 특채"
        Me.부적합발생_특채.UseVisualStyleBackColor = True
        '
        '부적합발생_수리
        '
        Me.부적합발생_수리.AutoSize = True
        Me.부적합발생_수리.Location = New System.Drawing.Point(71, 136)
        Me.부적합발생_수리.Name = "부적합발생_수리"
        Me.부적합발생_수리.Size = New System.Drawing.Size(47, 16)
        Me.부적합발생_수리.TabIndex = 176
        Me.부적합발생_수리.TabStop = True
        Me.부적합발생_수리.Text = "수리"
        Me.부적합발생_수리.UseVisualStyleBackColor = True
        '
        '부적합발생_재작업
        '
        Me.부적합발생_재작업.AutoSize = True
        Me.부적합발생_재작업.Location = New System.Drawing.Point(6, 136)
        Me.부적합발생_재작업.Name = "부적합발생_재작업"
        Me.부적합발생_재작업.Size = New System.Drawing.Size(59, 16)
        Me.부적합발생_재작업.TabIndex = 175
        Me.부적합발생_재작업.TabStop = True
        Me.부적합발생_재작업.Text = "재작업"
        Me.부적합발생_재작업.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(121, 38)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(65, 12)
        Me.Label40.TabIndex = 174
        Me.Label40.Text = "예 : 130101"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합발생_내용
        '
        Me.부적합발생_내용.Location = New System.Drawing.Point(192, 8)
        Me.부적합발생_내용.Multiline = True
        Me.부적합발생_내용.Name = "부적합발생_내용"
        Me.부적합발생_내용.Size = New System.Drawing.Size(640, 122)
        Me.부적합발생_내용.TabIndex = 163
        Me.부적합발생_내용.Tag = "부적합발생_내용"
        '
        '부적합발생_작성일
        '
        Me.부적합발생_작성일.Location = New System.Drawing.Point(51, 32)
        Me.부적합발생_작성일.Name = "부적합발생_작성일"
        Me.부적합발생_작성일.Size = New System.Drawing.Size(64, 21)
        Me.부적합발생_작성일.TabIndex = 173
        Me.부적합발생_작성일.Tag = "부적합발생_작성일"
        '
        '부적합발생_부서명
        '
        Me.부적합발생_부서명.FormattingEnabled = True
        Me.부적합발생_부서명.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합발생_부서명.Location = New System.Drawing.Point(51, 8)
        Me.부적합발생_부서명.Name = "부적합발생_부서명"
        Me.부적합발생_부서명.Size = New System.Drawing.Size(135, 20)
        Me.부적합발생_부서명.TabIndex = 165
        Me.부적합발생_부서명.Tag = "부적합발생_부서명"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 38)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 172
        Me.Label41.Text = "작성일"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 11)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 12)
        Me.Label42.TabIndex = 164
        Me.Label42.Text = "부서명"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합발생_승인자
        '
        Me.부적합발생_승인자.FormattingEnabled = True
        Me.부적합발생_승인자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합발생_승인자.Location = New System.Drawing.Point(51, 110)
        Me.부적합발생_승인자.Name = "부적합발생_승인자"
        Me.부적합발생_승인자.Size = New System.Drawing.Size(135, 20)
        Me.부적합발생_승인자.TabIndex = 171
        Me.부적합발생_승인자.Tag = "부적합발생_승인자"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 166
        Me.Label43.Text = "작성자"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 111)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 12)
        Me.Label44.TabIndex = 170
        Me.Label44.Text = "승인자"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합발생_작성자
        '
        Me.부적합발생_작성자.FormattingEnabled = True
        Me.부적합발생_작성자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합발생_작성자.Location = New System.Drawing.Point(51, 58)
        Me.부적합발생_작성자.Name = "부적합발생_작성자"
        Me.부적합발생_작성자.Size = New System.Drawing.Size(135, 20)
        Me.부적합발생_작성자.TabIndex = 167
        Me.부적합발생_작성자.Tag = "부적합발생_작성자"
        '
        '부적합발생_검토자
        '
        Me.부적합발생_검토자.FormattingEnabled = True
        Me.부적합발생_검토자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합발생_검토자.Location = New System.Drawing.Point(51, 84)
        Me.부적합발생_검토자.Name = "부적합발생_검토자"
        Me.부적합발생_검토자.Size = New System.Drawing.Size(135, 20)
        Me.부적합발생_검토자.TabIndex = 169
        Me.부적합발생_검토자.Tag = "부적합발생_검토자"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 87)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 168
        Me.Label45.Text = "검토자"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.부적합조치_폐기)
        Me.TabPage5.Controls.Add(Me.부적합조치_특채)
        Me.TabPage5.Controls.Add(Me.부적합조치_수리)
        Me.TabPage5.Controls.Add(Me.부적합조치_재작업)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.부적합조치_내용)
        Me.TabPage5.Controls.Add(Me.부적합조치_작성일)
        Me.TabPage5.Controls.Add(Me.부적합조치_부서명)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.부적합조치_승인자)
        Me.TabPage5.Controls.Add(Me.Label25)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.부적합조치_작성자)
        Me.TabPage5.Controls.Add(Me.부적합조치_검토자)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
End Namespace
