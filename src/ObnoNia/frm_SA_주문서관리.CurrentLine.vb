' Puts the order picked in DataGridView onto the form and registers a new order from it.
' SHOW_CURRENT_LINE copies the current row's columns into the header controls and fills blank
' fields with defaults. It then loads that order's lines from [주문서리스트] through OleDb into a new
' LIST_table bound to DataGridViewList, and either runs ERP_GRID_DISP or empties the four ERP
' grids. Along the way it sets shared form state: ERP_주문서번호, d_Adapter, LIST_table, ERP_table and
' 복사줄. BT신규등록 runs 날짜체크 over the bound lines first and stops on any bad date before 주문서_추가등록 is
' called.
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes the chosen invoice contact, the 직급_1 text and the _1 phone, fax, mail and department
    ''' boxes to LOAD_고객담당전화번호; SHOW_CURRENT_LINE makes the same call but with an empty string in
    ''' the 직급 position.
    ''' </summary>
    Private Sub TB계산서담당자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB계산서담당자.SelectedIndexChanged
        Call LOAD_고객담당전화번호(TB발주처.Text, TB계산서담당자.Text, TB직급_1.Text, TBTEL_1.Text, TBHP_1.Text, TBFAX_1.Text, TB메일_1.Text, TB고객부서_1.Text, False)
    End Sub
    ''' <summary>
    ''' Fills the form from the current order row in a fixed order: header fields and defaults,
    ''' contact lookups, line items, totals and colours, then the ERP grids.
    ''' </summary>
    Sub SHOW_CURRENT_LINE()
        Dim I, J, K As Integer
        Dim SLIST As String
        Dim NALJA As Date
        ' Every step below reads the grid's current row, so the method does nothing while no row
        ' is current.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        Call Grid_Data(TB주문서번호, DataGridView, "주문서번호", -1)
        ' Copied right after the order number so ERP_주문서번호 matches the order now shown.
        ERP_주문서번호 = TB주문서번호.Text
        Call Grid_Data(TB발주처.Text, DataGridView, "발주처", -1)
        Call Grid_Data(TB현장명.Text, DataGridView, "현장명", -1)
        Call Grid_Data(CB작성자.Text, DataGridView, "작성자", -1)
        Call Grid_Data(TB접수일, DataGridView, "접수일", -1)
        Call Grid_Data(TB요청납기, DataGridView, "요청납기", -1)
        Call Grid_Data(TB출하일.Text, DataGridView, "출하일자", -1)
        Call Grid_Data(TB결재조건.Text, DataGridView, "결재조건", -1)
        Call Grid_Data(TB결재조건1.Text, DataGridView, "결재조건1", -1)
        ' Defaults are applied only after Grid_Data has run, so a value from the row takes
        ' priority over the default.
        If TB결재조건.Text = "" Then TB결재조건.Text = "정기"
        If TB결재조건1.Text = "" Then TB결재조건1.Text = "계(%),중(%),잔(%),A/S(%)"
        Call Grid_Data(TB고객관리번호.Text, DataGridView, "고객관리번호", -1)
        Call Grid_Data(TB납품장소.Text, DataGridView, "납품장소", -1)
        Call Grid_Data(TB용도.Text, DataGridView, "용도", -1)
        Call Grid_Data(TB특이사항.Text, DataGridView, "특이사항", -1)
        Call Grid_Data(고객요청사항.Text, DataGridView, "고객요청사항", -1)

        Call Grid_Data(검수결과.Text, DataGridView, "검수결과", -1)
        Call Grid_Data(검사예정일.Text, DataGridView, "검사예정일", -1)

        Call Grid_Data(TB고객담당자.Text, DataGridView, "고객담당자", -1)
        Call Grid_Data(TB계산서담당자.Text, DataGridView, "계산서담당자", -1)
        ' Both contact lookups use TB발주처 and the contact names just read, so they must stay after
        ' those Grid_Data calls.
        Call LOAD_고객담당전화번호(TB발주처.Text, TB고객담당자.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
        Call LOAD_고객담당전화번호(TB발주처.Text, TB계산서담당자.Text, "", TBTEL_1.Text, TBHP_1.Text, TBFAX_1.Text, TB메일_1.Text, TB고객부서_1.Text, False)
        Call Grid_Data(TB인수자.Text, DataGridView, "인수자", -1)
        Call Grid_Data(TBTEL1.Text, DataGridView, "인수전화번호", -1)

        Call Grid_Data(TB주문취소, DataGridView, "주문취소", -1)
        Call Grid_Data(TB모터구매.Text, DataGridView, "모터구매", -1)
        Call Grid_Data(TB사급모터.Text, DataGridView, "사급모터", -1)
        Call Grid_Data(TB부가세.SelectedIndex, DataGridView, "부가세", -1)
        Call Grid_Data(TB주문변경사항.Text, DataGridView, "주문변경사항", -1)
        Call Grid_Data(예상금액.Text, DataGridView, "예상금액", -1)
        Call Grid_Data(CB운송.Text, DataGridView, "운송", -1)
        Call Grid_Data(TB증권.Text, DataGridView, "증권", -1)
        Call Grid_Data(TB계산서담당자.Text, DataGridView, "계산서담당자", -1)
        Call Grid_Data(CB입회검사유무.Checked, DataGridView, "입회검사유무", -1)
        Call Grid_Data(CBITP, DataGridView, "ITP", -1)
        Call Grid_Data(TB검사일.Text, DataGridView, "검사일", -1)
        Call Grid_Data(TB검사업체.Text, DataGridView, "검사업체", -1)
        Call Grid_Data(TB검사이메일.Text, DataGridView, "검사이메일", -1)
        Call Grid_Data(TB검사담당자.Text, DataGridView, "검사담당자", -1)
        Call Grid_Data(TB검사연락처.Text, DataGridView, "검사연락처", -1)
        Call Grid_Data(CB팬색상.Text, DataGridView, "팬색상", -1)
        Call Grid_Data(CB하도.Text, DataGridView, "하도", -1)
        Call Grid_Data(CB중도.Text, DataGridView, "중도", -1)
        Call Grid_Data(CB상도.Text, DataGridView, "상도", -1)
        Call Grid_Data(CB커버색상.Text, DataGridView, "커버색상", -1)
        Call Grid_Data(CB포장방법.Text, DataGridView, "포장방법", -1)
        Call Grid_Data(CB방진업체.Text, DataGridView, "방진업체", -1)
        Call Grid_Data(TB모터대리점.Text, DataGridView, "모터대리점", -1)
        Call Grid_Data(TB모터대리점TEL.Text, DataGridView, "모터대리점TEL", -1)

        Call Grid_Data(공정사진요청, DataGridView, "공정사진요청", -1)
        Call Grid_Data(완성사진요청, DataGridView, "완성사진요청", -1)
        Call Grid_Data(공정사진저장, DataGridView, "공정사진저장", -1)
        Call Grid_Data(완성사진저장, DataGridView, "완성사진저장", -1)
        Call Grid_Data(사진발송, DataGridView, "사진발송", -1)
        Call Grid_Data(검사완료, DataGridView, "검사완료", -1)
        Call Grid_Data(TB_성적서발송, DataGridView, "성적서발송", -1)
        Call Grid_Data(모터사급, DataGridView, "모터사급", -1)
        ' Same rule as above: each of these boxes gets its default only when the row left it
        ' empty.
        If CB운송.Text = "" Then CB운송.Text = "상차(현불)"
        If TB증권.Text = "" Then TB증권.Text = "계약(%)" & ControlChars.CrLf & "선급(%)" & ControlChars.CrLf & "하자(%)납품후" & ControlChars.CrLf & "하자(%)시운전" & ControlChars.CrLf & "지정일자 0 개월"
        If CB팬색상.Text = "" Then CB팬색상.Text = "표준"
        If CB하도.Text = "" Then CB하도.Text = "표준"
        If CB중도.Text = "" Then CB중도.Text = "표준"
        If CB상도.Text = "" Then CB상도.Text = "표준"
        If CB커버색상.Text = "" Then CB커버색상.Text = "표준"
        If CB포장방법.Text = "" Then CB포장방법.Text = "표준(랩)"
        If CB방진업체.Text = "" Then CB방진업체.Text = "없음"
        If TB용도.Text = "" Then TB용도.Text = "공조"

        ' TB접수일 must be an eight-character yyyyMMdd string, which becomes yyyy-MM-dd here. If it
        ' is empty or malformed, the date box shows today.
        If Date.TryParse(Mid$(TB접수일, 1, 4) & "-" & Mid$(TB접수일, 5, 2) & "-" & Mid$(TB접수일, 7, 2), NALJA) Then CB접수일_C.Text = NALJA Else CB접수일_C.Text = ""
        ' Characters 1-4, 5-6 and 7-8 are joined with hyphens; an empty value gives "--", which
        ' fails to parse and leaves the box blank.
        If Date.TryParse(Mid$(TB요청납기, 1, 4) & "-" & Mid$(TB요청납기, 5, 2) & "-" & Mid$(TB요청납기, 7, 2), NALJA) Then CB요청납기_C.Text = NALJA Else CB요청납기_C.Text = ""

        ' The single ? placeholder is bound positionally to the order number below, and rows come
        ' back in 일련번호 order.
        SLIST = "SELECT  [NO],[품명],[비표준],[옥내외],[수량],[방향],[풍량],[정압],[온도],[HP],[P],[V],[HZ],[사양],[케이싱],[임펠라],[축],[단가],[납품예정],[입고일자],[출하일자],[납기완료],[계산서일자],[장비번호],[비고],[주문취소] "
        SLIST += " FROM [주문서리스트] where [주문서번호] = ? order by [일련번호] "

        Dim LIST_Adapter As New OleDbDataAdapter(SLIST, PROJECT_CNN())
        LIST_Adapter.SelectCommand.Parameters.AddWithValue("?", TB주문서번호.Text)
        ' The adapter is also kept in the form-level d_Adapter, alongside the fresh LIST_table.
        d_Adapter = LIST_Adapter
        ' Each order's lines go into a fresh table, so the previous order's lines do not stay in
        ' the list (Mono's grid does not follow a table that is refilled while it is bound).
        LIST_table = New DataTable
        ' InvariantCulture keeps the table's string comparison and sort rules independent of the
        ' user's culture.
        LIST_table.Locale = Globalization.CultureInfo.InvariantCulture
        d_Adapter.Fill(LIST_table)
        ' A line still pending in the old table (a new row, as after LINE_INSERT) is dropped first:
        ' Mono's grid otherwise binds the next table one line short.
        If DataGridViewList.DataSource IsNot Nothing Then CType(BindingContext(DataGridViewList.DataSource), CurrencyManager).CancelCurrentEdit()
        DataGridViewList.DataSource = LIST_table
        DataGridViewList.Columns("수량").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewList.Columns("단가").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Shows 단가 with thousands separators and no decimals, so 1234567 displays as 1,234,567 and
        ' zero as 0.
        DataGridViewList.Columns("단가").DefaultCellStyle.Format = "###,###,###,##0"
        ' Columns 0 and 1 (NO, 품명) are skipped; from column 2 on, the grid index J is also used on
        ' LIST_table.Columns, which holds only while the grid's columns follow the SELECT order.
        For I = 0 To DataGridViewList.RowCount - 1
            For J = 2 To DataGridViewList.Columns.Count - 1
                If DataGridViewList(J, I).Value Is DBNull.Value Then Continue For
                ' In text columns a stored "0" is shown as blank; null cells were skipped above
                ' and numeric columns keep their zero.
                If LIST_table.Columns(J).DataType.Name = "String" And DataGridViewList(J, I).Value = "0" Then DataGridViewList(J, I).Value = ""
            Next
        Next
        Call 주문서합계()
        Call 주문취소_COLOR()
        복사줄 = -1

        ' With auto display on, the method ends here, so 기술의뢰서확인, the revision check, the focus
        ' change and the second total below do not run.
        If CB_AutoDisp.Checked Then
            Call ERP_GRID_DISP()
            Exit Sub
        Else
            ' The four ERP tables are created on first use only and then reused; each is cleared
            ' before being rebound, so the 출고, 매출, 수금 and 수금_ALL grids show no rows from the
            ' previous order.
            If ERP_table(0) Is Nothing Then
                ERP_table(0) = New DataTable
                ERP_table(1) = New DataTable
                ERP_table(2) = New DataTable
                ERP_table(3) = New DataTable
            End If
            K = 0
            ERP_table(K).Clear()
            GRID_출고.DataSource = ERP_table(K)
            K = 1
            ERP_table(K).Clear()
            GRID_매출.DataSource = ERP_table(K)
            K = 2
            ERP_table(K).Clear()
            GRID_수금.DataSource = ERP_table(K)
            K = 3
            ERP_table(K).Clear()
            GRID_수금_ALL.DataSource = ERP_table(K)
        End If
        기술의뢰서확인()

        ' These three fields are read from the current row again after 기술의뢰서확인 has run.
        Call Grid_Data(고객요청사항.Text, DataGridView, "고객요청사항", -1)
        Call Grid_Data(검수결과.Text, DataGridView, "검수결과", -1)
        Call Grid_Data(검사예정일.Text, DataGridView, "검사예정일", -1)

        _주문서_RIVISION_확인()

        DataGridView.Focus()
        Call 주문서합계()
    End Sub
    ''' <summary>
    ''' Returns True when any line holds a bad date in 납품예정, 입고일자, 출하일자 or 계산서일자; every non-empty
    ''' value must be six characters, read as yyMMdd with the year prefixed by "20".
    ''' </summary>
    Function 날짜체크() As Boolean
        On Error GoTo ERROR_PROC

        Dim I, J As Integer
        Dim TEMP As String
        Dim NALJA As Date
        Dim NALJA_Error As Boolean = False
        Dim ChkDate() As String = {"납품예정", "입고일자", "출하일자", "계산서일자"}
        For I = 0 To DataGridViewList.RowCount - 1
            For J = 0 To ChkDate.GetUpperBound(0)
                If DataGridViewList(DataGridViewList.Columns(ChkDate(J)).Index, I).Value Is DBNull.Value Then Continue For
                TEMP = DataGridViewList(DataGridViewList.Columns(ChkDate(J)).Index, I).Value
                ' Null and empty cells are allowed and not checked.
                If TEMP = "" Then Continue For
                If TEMP.Length <> 6 Then
                    NALJA_Error = True
                    Exit For
                End If
                NALJA = New Date(Val(String.Concat("20", Mid(TEMP, 1, 2))), Val(Mid(TEMP, 3, 2)), Val(Mid(TEMP, 5, 2)))
            Next
            If NALJA_Error Then Exit For
        Next
ERROR_PROC:
        ' On success the loops run through to this label with no error set, so nothing is flagged;
        ' on failure only the first bad cell is painted red and named in the message, and nothing
        ' here resets cells painted earlier.
        If Err.Number <> 0 Or NALJA_Error Then
            NALJA_Error = True
            DataGridViewList(DataGridViewList.Columns(ChkDate(J)).Index, I).Style.BackColor = Color.Red
            MsgBox(String.Concat(ChkDate(J), "를 정확히 입력바랍니다."))
        End If
        Return NALJA_Error
    End Function
    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        If MsgBox("신규로 등록하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' A bad line date cancels the registration after the confirmation has already been
        ' answered.
        If 날짜체크() Then Exit Sub
        ' When NON_EXIST_ERP_CUST_CODE returns True for TB발주처, the 거래처 dialog opens modally with
        ' that name before saving goes on.
        If NON_EXIST_ERP_CUST_CODE(TB발주처.Text) Then
            Dim FORM As New frm_SA_ERP_거래처확인
            FORM.거래처_명 = Me.TB발주처.Text
            FORM.ShowDialog()
        End If
        ' Commas, dots and backslashes are all stripped, so "1,234.50" becomes "123450"; a decimal
        ' point is removed, not honoured.
        If 예상금액.Text.Contains(",") Then 예상금액.Text = 예상금액.Text.Replace(",", "")
        If 예상금액.Text.Contains(".") Then 예상금액.Text = 예상금액.Text.Replace(".", "")
        If 예상금액.Text.Contains("\") Then 예상금액.Text = 예상금액.Text.Replace("\", "")
        Call TB출하일_SETTING()
        Call 주문서_추가등록()
        ' The title shows the result of 계약매출_SUM(0, "00", False) after saving.
        Me.Text = "수주사양서관리 => " + 계약매출_SUM(0, "00", False)
    End Sub
End Class
End Namespace
