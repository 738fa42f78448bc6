' Shows and saves the order selected in the order-search form. SHOW_CURRENT_LINE copies the
' current DataGridView row into the header controls and fills blank fields with defaults. It then
' loads that order's item lines into DataGridViewList and blanks string "0" cells. Finally it
' either hands off to ERP_GRID_DISP or clears the four ERP grids and runs the follow-up checks.
' 날짜체크 validates the item date cells, and BT신규등록_Click runs it before saving a new order.
' LIST_table, d_Adapter, ERP_table and 복사줄 are form-level state these steps share.
Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    Public Sub SHOW_CURRENT_LINE()
        Dim sSql As String
        Dim i, j As Integer
        Dim 날짜 As Date

        ' With no selected row nothing is reloaded, so every control keeps the previously shown
        ' order.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub

        '--------------------------------------------------------------------------
        Grid_Data(TB주문서번호, DataGridView, "주문서번호", -1)
        ' Read only after Grid_Data has filled TB주문서번호, so it holds the selected row's order
        ' number.
        ERP_주문서번호 = TB주문서번호.Text
        Grid_Data(TB발주처.Text, DataGridView, "발주처", -1)
        Grid_Data(TB현장명.Text, DataGridView, "현장명", -1)
        Grid_Data(CB작성자.Text, DataGridView, "작성자", -1)
        Grid_Data(TB접수일, DataGridView, "접수일", -1)
        Grid_Data(TB요청납기, DataGridView, "요청납기", -1)
        Grid_Data(TB출하일.Text, DataGridView, "출하일자", -1)
        Grid_Data(TB결재조건.Text, DataGridView, "결재조건", -1)
        Grid_Data(TB결재조건1.Text, DataGridView, "결재조건1", -1)
        ' The defaults run after the grid values are copied in, so only a blank stored value is
        ' replaced.
        If TB결재조건.Text = "" Then TB결재조건.Text = "정기"
        If TB결재조건1.Text = "" Then TB결재조건1.Text = "계(%),중(%),잔(%),A/S(%)"
        Grid_Data(TB고객관리번호.Text, DataGridView, "고객관리번호", -1)
        Grid_Data(TB납품장소.Text, DataGridView, "납품장소", -1)
        Grid_Data(TB용도.Text, DataGridView, "용도", -1)
        Grid_Data(TB특이사항.Text, DataGridView, "특이사항", -1)
        Grid_Data(고객요청사항.Text, DataGridView, "고객요청사항", -1)
        Grid_Data(검수결과.Text, DataGridView, "검수결과", -1)
        Grid_Data(TB고객담당자.Text, DataGridView, "고객담당자", -1)
        Grid_Data(TB계산서담당자.Text, DataGridView, "계산서담당자", -1)
        ' Depends on the customer and contact names loaded just above, so these two lookups must
        ' stay after those Grid_Data calls.
        LOAD_고객담당전화번호(TB발주처.Text, TB고객담당자.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
        LOAD_고객담당전화번호(TB발주처.Text, TB계산서담당자.Text, "", TBTEL_1.Text, TBHP_1.Text, TBFAX_1.Text, TB메일_1.Text, TB고객부서_1.Text, False)
        Grid_Data(TB인수자.Text, DataGridView, "인수자", -1)
        Grid_Data(TBTEL1.Text, DataGridView, "인수전화번호", -1)
        Grid_Data(TB주문취소, DataGridView, "주문취소", -1)
        Grid_Data(TB모터구매.Text, DataGridView, "모터구매", -1)
        Grid_Data(TB사급모터.Text, DataGridView, "사급모터", -1)
        ' The VAT option is driven by the combo's selected index, not its text.
        Grid_Data(TB부가세.SelectedIndex, DataGridView, "부가세", -1)
        Grid_Data(TB주문변경사항.Text, DataGridView, "주문변경사항", -1)
        Grid_Data(예상금액.Text, DataGridView, "예상금액", -1)
        Grid_Data(CB운송.Text, DataGridView, "운송", -1)
        Grid_Data(TB증권.Text, DataGridView, "증권", -1)
        Grid_Data(TB계산서담당자.Text, DataGridView, "계산서담당자", -1)
        Grid_Data(CB입회검사유무.Checked, DataGridView, "입회검사유무", -1)
        Grid_Data(CBITP, DataGridView, "ITP", -1)
        Grid_Data(TB검사일.Text, DataGridView, "검사일", -1)
        Grid_Data(TB검사업체.Text, DataGridView, "검사업체", -1)
        Grid_Data(TB검사이메일.Text, DataGridView, "검사이메일", -1)
        Grid_Data(TB검사담당자.Text, DataGridView, "검사담당자", -1)
        Grid_Data(TB검사연락처.Text, DataGridView, "검사연락처", -1)
        Grid_Data(CB팬색상.Text, DataGridView, "팬색상", -1)
        Grid_Data(CB하도.Text, DataGridView, "하도", -1)
        Grid_Data(CB중도.Text, DataGridView, "중도", -1)
        Grid_Data(CB상도.Text, DataGridView, "상도", -1)
        Grid_Data(CB커버색상.Text, DataGridView, "커버색상", -1)
        Grid_Data(CB포장방법.Text, DataGridView, "포장방법", -1)
        Grid_Data(CB방진업체.Text, DataGridView, "방진업체", -1)
        Grid_Data(TB모터대리점.Text, DataGridView, "모터대리점", -1)
        Grid_Data(TB모터대리점TEL.Text, DataGridView, "모터대리점TEL", -1)
        Grid_Data(공정사진요청, DataGridView, "공정사진요청", -1)
        Grid_Data(완성사진요청, DataGridView, "완성사진요청", -1)
        Grid_Data(공정사진저장, DataGridView, "공정사진저장", -1)
        Grid_Data(완성사진저장, DataGridView, "완성사진저장", -1)
        Grid_Data(사진발송, DataGridView, "사진발송", -1)
        Grid_Data(검사완료, DataGridView, "검사완료", -1)
        Grid_Data(TB_성적서발송, DataGridView, "성적서발송", -1)
        Grid_Data(모터사급, DataGridView, "모터사급", -1)

        ' Same default-after-load rule as above: blank shipping, bond and paint fields are filled
        ' with standard values for display.
        If CB운송.Text = "" Then CB운송.Text = "상차(현불)"
        If TB증권.Text = "" Then TB증권.Text = "계약(%)" & vbCrLf & "선급(%)" & vbCrLf & "하자(%)납품후" & vbCrLf & "하자(%)시운전" & vbCrLf & "지정일자 0 개월"
        ' 고정 항목
        If CB팬색상.Text = "" Then CB팬색상.Text = "표준"
        If CB하도.Text = "" Then CB하도.Text = "표준"
        If CB중도.Text = "" Then CB중도.Text = "표준"
        If CB상도.Text = "" Then CB상도.Text = "표준"
        If CB커버색상.Text = "" Then CB커버색상.Text = "표준"
        If CB포장방법.Text = "" Then CB포장방법.Text = "표준(랩)"
        If CB방진업체.Text = "" Then CB방진업체.Text = "없음"
        If TB용도.Text = "" Then TB용도.Text = "공조"

        ' 접수일자 설정
        ' TB접수일 is expected as yyyyMMdd and is rebuilt as yyyy-MM-dd. An empty or shorter value
        ' shows today in the date box.
        If Date.TryParse(Mid(TB접수일, 1, 4) & "-" & Mid(TB접수일, 5, 2) & "-" & Mid(TB접수일, 7, 2), 날짜) Then CB접수일_C.Text = 날짜 Else CB접수일_C.Text = ""
        ' 요청납기 설정
        If Date.TryParse(Mid(TB요청납기, 1, 4) & "-" & Mid(TB요청납기, 5, 2) & "-" & Mid(TB요청납기, 7, 2), 날짜) Then CB요청납기_C.Text = 날짜 Else CB요청납기_C.Text = ""

        '----------------------------------------------------------------------------
        ' 품목리스트는 테이블, 그리드 미리 구성후 값 대입
        '----------------------------------------------------------------------------
        sSql = "SELECT  [NO],[품명],[옥내외],[수량]," &
               "[방향],[풍량],[정압],[온도]," &
               "[HP],[P],[V],[HZ]," &
               "[사양],[케이싱],[임펠라],[축]," &
               "[단가],[납품예정],[입고일자],[출하일자]," &
               "[납기완료],[계산서일자]," &
               "[장비번호],[비고],[주문취소] "
        ' OleDb binds "?" placeholders by position, so the single parameter added next fills this
        ' order-number filter.
        sSql = sSql & " FROM [주문서리스트] where [주문서번호] = ? order by [일련번호] "

        d_Adapter = New System.Data.OleDb.OleDbDataAdapter(sSql, GS_금성외부만적용.PROJECT_CNN)
        ' The value comes from TB주문서번호, which is why the header must be loaded before this query.
        CType(d_Adapter, System.Data.OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", TB주문서번호.Text)
        ' Fill adds rows to what the table already holds, so the previous order's items go into a
        ' fresh table (Mono's grid does not follow a table that is refilled while it is bound).
        LIST_table = New DataTable
        ' Invariant culture keeps the table's string and number formatting independent of the
        ' machine's regional settings.
        LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        d_Adapter.Fill(LIST_table)

        DataGridViewList.DataSource = LIST_table

        ' Columns are looked up by the names in the SELECT list; renaming a field in the query
        ' makes this lookup fail.
        DataGridViewList.Columns("수량").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewList.Columns("단가").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewList.Columns("단가").DefaultCellStyle.Format = "###,###,###,##0"
        ' 변환 과정에서 0 -> "" 값으로 대체 
        For i = 0 To DataGridViewList.RowCount - 1
            For j = 2 To DataGridViewList.Columns.Count - 1
                If DataGridViewList.Item(j, i).Value Is System.DBNull.Value Then Continue For
                If LIST_table.Columns.Item(j).DataType.Name = "String" And DataGridViewList.Item(j, i).Value = "0" Then
                    DataGridViewList.Item(j, i).Value = ""
                End If
            Next
        Next

        주문서합계()
        주문취소_COLOR()

        복사줄 = -1 ' 클리어

        '===========================================================================
        ' 발주처에서 기존 주문
        '===========================================================================
        If CB_AutoDisp.Checked = True Then
            ' The auto-display path returns here, so the ERP grid clearing, 기술의뢰서확인, the revision
            ' check and the focus call below are all skipped.
            ERP_GRID_DISP()
            Exit Sub
        End If
        '---------------------------------------------------------------------------
        '  클리어
        '---------------------------------------------------------------------------
        If ERP_table(0) Is Nothing Then
            ' The four ERP tables are created once and reused on later calls; afterwards they are
            ' only cleared.
            ERP_table(0) = New DataTable
            ERP_table(1) = New DataTable
            ERP_table(2) = New DataTable
            ERP_table(3) = New DataTable
        End If

        i = 0
        ' Each table is emptied and rebound so the shipment, sales and payment grids show nothing
        ' until they are loaded again.
        ERP_table(i).Clear()
        GRID_출고.DataSource = ERP_table(i)
        i = 1
        ERP_table(i).Clear()
        GRID_매출.DataSource = ERP_table(i)
        i = 2
        ERP_table(i).Clear()
        GRID_수금.DataSource = ERP_table(i)
        i = 3
        ERP_table(i).Clear()
        GRID_수금_ALL.DataSource = ERP_table(i)

        기술의뢰서확인()
        ' Copied again after 기술의뢰서확인, so these two boxes end up with the grid row's values.
        Grid_Data(고객요청사항.Text, DataGridView, "고객요청사항", -1)
        Grid_Data(검수결과.Text, DataGridView, "검수결과", -1)

        ' 주문서 - 리브전 파일 존재 확인
        _주문서_RIVISION_확인()

        DataGridView.Focus()

    End Sub

    ''' <summary>
    ''' Returns True when an item date is wrong. Each non-empty date cell must be six characters
    ''' (yyMMdd). The year is built as "20" plus the first two digits. For example, "240231" becomes
    ''' year 2024, month 2, day 31; New Date throws, and the error jumps to the label. A
    ''' seven-character "2024-01" is flagged by the length check instead.
    ''' </summary>
    Function 날짜체크() As Boolean
        Dim i, j As Integer
        Dim S1 As Boolean = False
        Dim Text_날짜, 날짜() As String
        Dim 날짜_1 As Date

        ' The error jump leaves i and j on the failing cell, and the handler uses them to mark
        ' that cell.
        On Error GoTo 날짜체크_Error

        날짜 = {"납품예정", "입고일자", "출하일자", "계산서일자"}

        For i = 0 To DataGridViewList.RowCount - 1
            For j = 0 To 날짜.GetUpperBound(0)
                If DataGridViewList.Item(DataGridViewList.Columns(날짜(j)).Index, i).Value Is System.DBNull.Value Then Continue For
                Text_날짜 = DataGridViewList.Item(DataGridViewList.Columns(날짜(j)).Index, i).Value
                If Text_날짜 = "" Then Continue For

                ' Exit For leaves j at the bad column; the outer check below also stops at this
                ' row.
                If Text_날짜.Length <> 6 Then
                    S1 = True
                    Exit For
                End If
                날짜_1 = New Date(CInt(Val("20" & Mid(Text_날짜, 1, 2))), CInt(Val(Mid(Text_날짜, 3, 2))), CInt(Val(Mid(Text_날짜, 5, 2))))
            Next
            ' Stopping here keeps i on the offending row for the red highlight.
            If S1 = True Then Exit For
        Next

날짜체크_Error:
        ' The label is also reached when the loops finish normally; then Err.Number is 0, S1 is
        ' False and nothing is shown.
        If Err.Number <> 0 Or S1 = True Then
            S1 = True
            DataGridViewList.Item(DataGridViewList.Columns(날짜(j)).Index, i).Style.BackColor = Color.Red
            MsgBox(날짜(j) & "를 정확히 입력바랍니다.")
        End If

        날짜체크 = S1

    End Function

    ''' <summary>
    ''' Runs in this order: confirm, validate dates, register a missing customer code, normalize the
    ''' amount, set the ship date, save, then refresh the title.
    ''' </summary>
    Private Sub BT신규등록_Click(sender As Object, e As EventArgs)

        If MsgBox("신규로 등록하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        ' A True result means a date cell was marked red and reported, so nothing is saved.
        If 날짜체크() = True Then Exit Sub

        ' ShowDialog is modal, so saving waits until the customer-code form is closed.
        If NON_EXIST_ERP_CUST_CODE(TB발주처.Text) = True Then
            Dim 거래처코드등록 As New frm_SA_거래처코드등록
            거래처코드등록.거래처_명 = TB발주처.Text
            거래처코드등록.ShowDialog()
        End If

        ' Periods are turned into commas, e.g. "1.200.000" becomes "1,200,000", before the amount
        ' is saved.
        If 예상금액.Text.Contains(".") Then
            예상금액.Text = 예상금액.Text.Replace(".", ",")
        End If


        ' Called before 주문서_추가등록 so the save uses the ship date it sets.
        TB출하일_SETTING()

        주문서_추가등록()

        ' The form title is refreshed with the result of 계약매출_SUM after the save.
        Text = "수주사양서관리 => " & 계약매출_SUM(0, "00", False)
    End Sub
End Class
End Namespace
