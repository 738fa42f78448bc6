' Declares the order search form's on-screen controls and the state that its event code shares,
' marked as designer-generated. The constructor runs InitializeComponent first, so that the
' WithEvents control fields are filled before the form is used, and Dispose releases the
' components container before the base form cleans up. Below the controls sit class-level fields:
' file and folder path strings, late-bound Excel objects, data tables, a data adapter, flags and a
' reusable SELECT column list. A few Public fields and arrays let outside code preset search
' values or hold grid backups and revision numbers.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes disposing as True; a finalizer pass skips this
        ' branch and must not touch other managed objects. The container can be Nothing when no
        ' control on the form needed one, so the check avoids a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths and after the container is released, so the Form base still frees its
        ' own handle and child controls even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any Handles clause on these controls attach automatically, and
    ''' assigning a new control to one of these fields moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents TB특이사항 As System.Windows.Forms.TextBox
    Friend WithEvents TB납품장소 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB요청납기_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB접수일_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT견적서열기 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB결재조건 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB고객담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents TB현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB발주처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB작성자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TB주문취소 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB사급모터 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB모터구매 As System.Windows.Forms.TextBox
    Friend WithEvents 주문서_합계 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents TB출하일 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB요청종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB요청시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB주문변경사항 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TBTEL1 As System.Windows.Forms.TextBox
    Friend WithEvents TB인수자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents 예상금액 As System.Windows.Forms.TextBox
    Friend WithEvents ERP_영업TAB As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GRID_출고 As System.Windows.Forms.DataGridView
    Friend WithEvents GRID_매출 As System.Windows.Forms.DataGridView
    Friend WithEvents GRID_수금 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GRID_수금_ALL As System.Windows.Forms.DataGridView
    Friend WithEvents 기술의뢰서작성_BTN As System.Windows.Forms.Button
    Friend WithEvents TAB_ORDER As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB계산서담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TB부가세 As System.Windows.Forms.ComboBox
    Friend WithEvents TB메일_1 As System.Windows.Forms.Label
    Friend WithEvents TBHP_1 As System.Windows.Forms.Label
    Friend WithEvents TBTEL_1 As System.Windows.Forms.Label
    Friend WithEvents TBFAX_1 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서_1 As System.Windows.Forms.Label
    Friend WithEvents TB직급_1 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TB증권 As System.Windows.Forms.TextBox
    Friend WithEvents CB입회검사유무 As System.Windows.Forms.CheckBox
    Friend WithEvents TB검사일 As System.Windows.Forms.TextBox
    Friend WithEvents CB운송 As System.Windows.Forms.ComboBox
    Friend WithEvents CBITP As System.Windows.Forms.CheckBox
    Friend WithEvents CB포장방법 As System.Windows.Forms.ComboBox
    Friend WithEvents CB방진업체 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CB커버색상 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CB팬색상 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents MAIN_Group As System.Windows.Forms.GroupBox
    Friend WithEvents TB용도 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TB검사이메일 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TB검사연락처 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB검사담당자 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TB검사업체 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TB모터대리점TEL As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TB모터대리점 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TB결재조건1 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_ERP As System.Windows.Forms.Button
    Friend WithEvents CB_AutoDisp As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 완성사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 완성사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 사진발송 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents 검사완료 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents 모터사급 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_성적서발송 As System.Windows.Forms.CheckBox
    Friend WithEvents 기성서류관리 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents 고객요청사항 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents _첨부화일_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents 기술의뢰서_LBL As System.Windows.Forms.Label
    Friend WithEvents CB상도 As System.Windows.Forms.TextBox
    Friend WithEvents CB중도 As System.Windows.Forms.TextBox
    Friend WithEvents CB하도 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents 검수결과 As System.Windows.Forms.TextBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents UploadPannel2 As System.Windows.Forms.Panel
    Friend WithEvents UploadPannel1 As System.Windows.Forms.Panel
    Friend WithEvents REVISION As System.Windows.Forms.TabPage
    Friend WithEvents REVISION_ As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents BT_REVISON As System.Windows.Forms.Button
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents LABEL_REVISION As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TB사내담당자 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private, and every name in this one line is typed String. Each starts
    ''' as Nothing rather than an empty string, so code that reads them before assignment must allow
    ''' for Nothing.
    ''' </summary>
    Dim TB접수일, TB출하일자, TB요청납기, TB처리일, TB_주문서화일, TB_납품장화일, TB_주문서폴더, TB_납품장폴더 As String
    Dim OPEN_주문서화일, OPEN_납품장화일 As String


    ''' <summary>
    ''' Typed as Object, so calls on these Excel objects are late-bound and resolved at run time,
    ''' which needs Option Strict Off in this file. A wrong member name fails only when the call
    ''' runs.
    ''' </summary>
    Dim ExcelApp, ExcelApp_List As Object
    Dim xlBook, mysheet As Object
    ''' <summary>
    ''' Declaring the upper bound as 30 gives 31 Integer slots, indexes 0 through 30, all starting
    ''' at 0. An index of 31 or more throws IndexOutOfRangeException.
    ''' </summary>
    Dim COUMN_TYPE(30) As Integer
    ''' <summary>
    ''' Created once when the form is built, so the same table instance is kept across searches
    ''' unless it is cleared or replaced.
    ''' </summary>
    Dim 정보목록_table As DataTable = New DataTable
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim or assignment. Indexing it
    ''' earlier throws NullReferenceException, and reading its Length does too.
    ''' </summary>
    Dim 주문취소() As Integer
    ''' <summary>
    ''' The initial values set these three flags as the form starts: Cell_DblClick True,
    ''' PreSelectOrder False and ERROR_DATE False.
    ''' </summary>
    Dim Cell_DblClick As Boolean = True
    Dim PreSelectOrder As Boolean = False
    Dim ERROR_DATE As Boolean = False
    ''' <summary>
    ''' Public, so code outside the form can set it before or after showing. It stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Public 요청납기_지정 As String

    ''' <summary>
    ''' Typed as the provider-neutral DbDataAdapter base, so an adapter from any ADO.NET provider
    ''' can be stored here. It is Nothing until assigned.
    ''' </summary>
    Dim d_Adapter As Common.DbDataAdapter
    Dim LIST_table As DataTable = New DataTable

    ''' <summary>
    ''' Starts at -1, which no DataGridView row index (0 and up) can equal. A comparison against a
    ''' real row therefore fails until a row number is stored.
    ''' </summary>
    Dim 복사줄 As Integer = -1


    ''' <summary>
    ''' An upper bound of 3 gives four DataTable slots, 0 through 3, and each is Nothing until a
    ''' table is assigned to it.
    ''' </summary>
    Dim ERP_table(3) As DataTable
    ''' <summary>
    ''' Public fields with defaults of 0 and empty strings, readable and settable from outside the
    ''' form.
    ''' </summary>
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    ''' <summary>
    ''' Starts at the fixed seven-digit text "9999999" rather than an empty string, while ERP_NO
    ''' starts empty.
    ''' </summary>
    Dim ERP_주문서번호 As String = "9999999"
    Dim ERP_NO As String = ""

    ''' <summary>
    ''' Holds only the column list, with a trailing space and no FROM clause, so a FROM and any
    ''' WHERE text must be appended before it is run. Names with no spaces or symbols are left
    ''' unbracketed, which SQL Server also accepts.
    ''' </summary>
    Dim SELECT_STRING As String = "SELECT [주문서번호],[발주처],[현장명],[작성자],[접수일],[요청납기],[출하일자],[결재조건],[결재조건1],[고객관리번호],[납품장소],[용도],[특이사항],[고객담당자],[인수자],[인수전화번호],[주문취소], [모터구매], [사급모터],[부가세],[주문변경사항],[예상금액],운송,증권,계산서담당자,입회검사유무,ITP,검사일,검사업체, 검사이메일, 검사담당자, 검사연락처, 팬색상, 커버색상, 포장방법, 방진업체, 하도, 중도, 상도, 모터대리점, 모터대리점TEL, [공정사진요청], [완성사진요청], [공정사진저장], [완성사진저장],[사진발송],[검사완료],[성적서발송],[모터사급],고객요청사항,검수결과 "

    ''' <summary>
    ''' Three separate Public instances of the same upload type, each Nothing until assigned.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
    Public My_UPLOAD_FILE_고객제공 As MyUPLOAD_FILE_OCX
    Public My_UPLOAD_FILE_제출서류 As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' Both arrays have no bounds, so each is Nothing until a ReDim or assignment gives it a size,
    ''' and indexing either earlier throws NullReferenceException.
    ''' </summary>
    Public DataGridViewList_BACKUP() As System.Windows.Forms.DataGridView
    Public REVISION_NO_LIST() As Integer

End Class
End Namespace
