
Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색

    ''' <summary>
    ''' Sizes the grid columns, fills the manager and supplier lists, then searches once. With
    ''' CONNECT = 1 the number in CONNECT_번호검색 narrows that first search.
    ''' </summary>
    Private Sub frm_SA_주문서_종합검색_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_거래처(Cb발주처_검색, False, False)
        If CONNECT = 1 Then TB주문서번호검색.Text = CONNECT_번호검색
        주문서검색()
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        주문서검색()
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' Disposing keeps a row from being loaded while the form is closing.
        If Not Disposing Then SHOW_CURRENT_LINE()
    End Sub

    ''' <summary>
    ''' 검색, ERP 그리드, 리비전 표시, 주문서 줄의 기본값과 색은 frm_SA_주문서관리 의 것을 이 폼의 칸으로 돌린다.
    ''' </summary>
    Public Sub 주문서검색(Optional ByVal PRE_CONDITION As String = "")
        ' The search is run by frm_SA_주문서관리 over this form's filter boxes and grid. PRE_CONDITION
        ' is passed through unchanged and is "" by default.
        frm_SA_주문서관리.주문서검색(PRE_CONDITION, SELECT_STRING, cbAND검색, Cb발주처_검색, TB주문서번호검색, TB현장명검색, CB고객관리번호, Cb담당자검색, Cb고객담당자검색, _
                   TB작성시작일, TB작성종료일, TB요청시작일, TB요청종료일, DataGridView, d_Adapter, ERP_주문서번호, 정보목록_table)
    End Sub

    Public Sub ERP_GRID_DISP()
        frm_SA_주문서관리.ERP_GRID_DISP(GRID_출고, GRID_매출, GRID_수금, GRID_수금_ALL, TB발주처, TB주문서번호, ERP_table)
    End Sub

    ''' <summary>
    ''' 이 주문서로 작성된 기술의뢰서 (__기술의뢰서_T) 를 찾아 표시
    ''' </summary>
    Public Sub 기술의뢰서확인()
        기술의뢰서_LBL.Text = 기술의뢰서_접수번호("[주문서번호]", TB주문서번호.Text)
    End Sub

    Public Sub _주문서_RIVISION_확인()
        frm_SA_주문서관리._주문서_RIVISION_확인(TB주문서번호, LABEL_REVISION, BT_REVISON)
    End Sub

    Private Sub DataGridViewList_RowsAdded()
        frm_SA_주문서관리.DataGridViewList_RowsAdded(DataGridViewList, CB요청납기_C)
    End Sub
    Public Sub TB출하일_SETTING()
        frm_SA_주문서관리.TB출하일_SETTING(DataGridViewList, TB출하일)
    End Sub
    ''' <summary>
    ''' ColorChange and 주문취소_COLOR take the same three arguments; which colours they apply is
    ''' decided in frm_SA_주문서관리.
    ''' </summary>
    Public Sub DataGridViewList_ColorChange()
        frm_SA_주문서관리.DataGridViewList_ColorChange(DataGridViewList, CB요청납기_C, TB주문취소)
    End Sub
    Public Sub 주문취소_COLOR()
        frm_SA_주문서관리.주문취소_COLOR(DataGridViewList, CB요청납기_C, TB주문취소)
    End Sub
End Class
End Namespace
