' Declares the customer-management form's shared state: a lookup table pairing searchable field
' labels with their source, column-name lists, ten empty DataTables, edit and first-load flags,
' display colours and date buffers. The constructor only builds the designer controls, and Dispose
' releases the designer component container before the base form cleans up.
Namespace ObnoNia
Partial Public Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Private 복사줄 As Integer = -1
    ''' <summary>
    ''' There are 34 rows, so valid row indices are 0 to 33. Column 0 is a padded display label
    ''' naming its source in parentheses. Column 1 is either "CUST_T", a table name such as "주문서",
    ''' or a contact column name such as "담당자명".
    ''' </summary>
    Public FIELD_NAME(,) As String = { _
    {"거래처명       (거래처정보)", "CUST_T"}, {"거래처담당     담당자", "담당자명"}, {"사업자등록번호 (거래처정보)", "CUST_T"}, {"거래처담당     전화번호", "전화번호"}, {"거래처담당     모바일 HP", "HP"}, {"거래처담당     FAX", "FAX"}, _
    {"거래처담당     메일주소", "메일주소"}, {"우편번호       (거래처정보)", "CUST_T"}, {"대표자         (거래처정보)", "CUST_T"}, {"회사설립일     (거래처정보)", "CUST_T"}, {"전화           (거래처정보)", "CUST_T"}, {"팩스           (거래처정보)", "CUST_T"}, _
    {"홈페이지       (거래처정보)", "CUST_T"}, {"모기업         (거래처정보)", "CUST_T"}, {"업태           (거래처정보)", "CUST_T"}, {"종목           (거래처정보)", "CUST_T"}, {"결재월         (거래처정보)", "CUST_T"}, {"정기결재일     (거래처정보)", "CUST_T"}, _
    {"비고           (거래처정보)", "CUST_T"}, {"주문서번호     (주문서)", "주문서"}, {"현장명         (주문서)", "주문서"}, {"납품장소       (주문서)", "주문서"}, {"용도           (주문서)", "주문서"}, {"특이사항       (주문서)", "주문서"}, _
    {"주문변경사항   (주문서)", "주문서"}, {"견적서번호     (견적서)", "견적서관리"}, {"거래처         (견적서)", "견적서관리"}, {"현장명         (견적서)", "견적서관리"}, {"비고           (견적서)", "견적서관리"}, {"접수번호       (고객불만처리)", "고객불만처리"}, _
    {"거래처         (고객불만처리)", "고객불만처리"}, {"현장명         (고객불만처리)", "고객불만처리"}, {"고객불만내용   (고객불만처리)", "고객불만처리"}, {"제품명         (고객불만처리)", "고객불만처리"}}
    ''' <summary>
    ''' Holds the 27 customer column names, in this order.
    ''' </summary>
    Private CUST_FIELD() As String = {"거래처명", "제품그룹", "영업담당", "관리등급", "사업자등록번호", "우편번호", "주소", "대표자", "회사설립일", "전화", "팩스", "홈페이지", "모기업", "업태", "종목", "매출액", "종업원수", "결재방법", "결재월", "정기결재일", "비고", "은행", "결재계좌", "ERP_NO", "계약조건", "계산서", "증권"}
    Private 담당자_FIELD() As String = {"거래처명", "담당자명", "직급", "지사명", "부서명", "담당업무", "전화번호1", "전화번호2", "전화번호3", "HP", "FAX", "메일주소", "담당자주소", "비고"}
    Private 상담일지_FIELD() As String = {"거래처", "상담일", "영업담당", "거래처담당", "진행상태", "상담장소", "전화번호", "상담내용", "상담결과", "일정체크", "차후일정", "업무일지"}
    Private LODING_CHK As Boolean = True

    ''' <summary>
    ''' Each table is created empty with the form, so it is never Nothing before first use.
    ''' </summary>
    Private 담당자_table As New DataTable
    Private 견적서_table As New DataTable
    Private 주문서_table As New DataTable
    Private 고객불만_table As New DataTable
    Private 상담일지_table As New DataTable
    Private 최근상담일지_table As New DataTable
    Private 일정체크_table As New DataTable
    Private 업무일지_table As New DataTable
    Private 고객불만일지_table As New DataTable
    Private 주문서리스트_table As New DataTable

    Private 담당자_EDIT As Boolean = False
    Private CUST_T_EDIT As Boolean = False
    Private 거래처_선택 As Boolean = False

    ''' <summary>
    ''' Holds 21 flags, indices 0 to 20, all starting False.
    ''' </summary>
    Private CUST_DISP() As Boolean = {False, False, False, False, False, False, False, False, _
                                     False, False, False, False, False, False, False, False, _
                                     False, False, False, False, False}

    Private 거래처별_RECORD_전체보기 As Boolean = False
    Private 일정체크_FIRST As Boolean = False
    Private 업무일지_FIRST As Boolean = False
    Private 고객불만일지_FIRST As Boolean = False
    ''' <summary>
    ''' Index 1 and index 4 are both Blue.
    ''' </summary>
    Public FORE_COLOR() As System.Drawing.Color = {System.Drawing.Color.Red, System.Drawing.Color.Blue, System.Drawing.Color.Brown, System.Drawing.Color.Gray, System.Drawing.Color.Blue}

    ''' <summary>
    ''' VB bounds are upper limits, so this is a 6-by-3 grid of 18 strings.
    ''' </summary>
    Private WEEK_DATE(5, 2) As String
    ''' <summary>
    ''' -1 matches the ComboBox value meaning no item is selected.
    ''' </summary>
    Private CB_영업담당_업무일지_SelectedIndex As Integer = -1

    Private 주간보고서_DATE(3) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components check covers a form whose designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
