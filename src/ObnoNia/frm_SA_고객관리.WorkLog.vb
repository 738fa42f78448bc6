' Builds a weekly work log for a chosen salesperson, week and document type, and shows it in
' 업무일지Grid. Rows from consultations, quotes, orders and complaints are copied into 업무일지_T under
' TEMP_IDX, read back into 업무일지_table, then deleted from 업무일지_T. Quote amounts are then
' reformatted in the grid, and large ones are flagged in 업무일지Grid_금액_COLOR.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Globalization

Namespace ObnoNia
Partial Public Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form



    Private Sub BT업무일지_생성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT업무일지_생성.Click
        Dim iLoop As Integer

        Dim CMD As OleDbCommand

        Dim SQL As String

        ' Holds the week's lower (inclusive) and upper (exclusive) bounds as yyyymmdd strings.
        Dim 검색조건(1) As String
        Dim 영업담당_Where As String

        Dim 문서구분 As String = ""


        ' Index 0, or no selection, adds no salesperson condition; otherwise the single positional
        ' parameter leads the WHERE clause.
        If CB_영업담당_업무일지.SelectedIndex > 0 Then
            영업담당_Where = "WHERE 담당자 LIKE ? AND "
        Else
            영업담당_Where = "WHERE "
        End If


        ' These saved values are read again below when the parameter is bound, and stay in shared
        ' fields after the handler ends.
        CB_영업담당_업무일지_SelectedIndex = CB_영업담당_업무일지.SelectedIndex
        CB_영업담당_업무일지_담당 = CB_영업담당_업무일지.Text
        CB_영업담당_업무일지_주보 = CB_업무일지_MONTH.Text + CB_업무일지_WEEK.Text

        주간보고서_DATE(0) = WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 0)
        주간보고서_DATE(1) = WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 1)
        주간보고서_DATE(2) = Mid(CB_업무일지_YEAR.Text, 1, 4)

        검색조건(0) = Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 0), 1, 4) + Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 0), 6, 2) + Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 0), 9, 2)
        검색조건(1) = Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 2), 1, 4) + Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 2), 6, 2) + Mid(WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 2), 9, 2)

        영업담당_Where = 영업담당_Where & "  '" & 검색조건(0) & "' <= 날짜  AND 날짜 < '" & 검색조건(1) & "'"


        SQL = " INSERT INTO 업무일지_T (IDX, 담당자, 날짜, 거래처, 진행, 처리, 업무내용, 업무결과, 문서구분, 문서번호)"

        If CB_업무일지_구분.SelectedIndex = 0 Then
            문서구분 = ""
        ElseIf CB_업무일지_구분.SelectedIndex = 1 Then
            문서구분 = "( 문서구분 = 20 OR 문서구분 = 30 )"
        ElseIf CB_업무일지_구분.SelectedIndex = 2 Then
            문서구분 = "( 문서구분 = 20  )"
        ElseIf CB_업무일지_구분.SelectedIndex = 3 Then
            문서구분 = "( 문서구분 = 30  )"
        ElseIf CB_업무일지_구분.SelectedIndex = 4 Then
            문서구분 = "( 문서구분 = 40  )"

        ElseIf CB_업무일지_구분.SelectedIndex = 5 Then
            문서구분 = "( 문서구분 = 10  )"
        ElseIf CB_업무일지_구분.SelectedIndex = 6 Then
            문서구분 = "( 문서구분 = 20 OR 문서구분 = 10 )"
        End If
        ' Every inserted row carries TEMP_IDX as a literal, so the later SELECT and DELETE touch
        ' only this run's rows.
        SQL = SQL & "  SELECT   '" & TEMP_IDX & "', 담당자, 날짜, 거래처, 진행, 처리, 업무내용, 업무결과, 문서구분,  문서번호 FROM ( "
        SQL = SQL & "    SELECT  영업담당 AS 담당자, "
        ' 상담일지 feeds the log twice: rows with 일정체크 = 0 are dated by 상담일, and rows with 일정체크 = 1 by
        ' 차후일정. Both are reduced to yyyymmdd so the string range check works.
        SQL = SQL & "		    SUBSTRING(상담일, 1, 4)  + SUBSTRING(상담일, 6, 2) + SUBSTRING(상담일, 9, 2) AS 날짜, "
        SQL = SQL & "            거래처 AS  거래처, "
        SQL = SQL & "			진행상태 AS 진행, "
        SQL = SQL & "			상담장소 AS 처리, "
        SQL = SQL & "            상담내용 AS 업무내용, "
        SQL = SQL & "			상담결과 AS 업무결과, "
        ' The literal codes 10, 20, 30 and 40 tag the source table of each row; the type filter
        ' built above matches on them.
        SQL = SQL & "			10 AS 문서구분, "
        SQL = SQL & "            STR(IDX) AS 문서번호"
        SQL = SQL & "    FROM    상담일지"
        SQL = SQL & "    WHERE   (업무일지 = 1) and (일정체크 = 0)"
        SQL = SQL & " UNION ALL "
        SQL = SQL & "    SELECT  영업담당 AS 담당자, "
        SQL = SQL & "		    SUBSTRING(차후일정, 1, 4)  + SUBSTRING(차후일정, 6, 2) + SUBSTRING(차후일정, 9, 2) AS 날짜, "
        SQL = SQL & "            거래처 AS  거래처, "
        SQL = SQL & "			진행상태 AS 진행, "
        SQL = SQL & "			상담장소 AS 처리, "
        SQL = SQL & "            상담내용 AS 업무내용, "
        SQL = SQL & "			상담결과 AS 업무결과, "
        SQL = SQL & "			10 AS 문서구분, "
        SQL = SQL & "            STR(IDX) AS 문서번호"
        SQL = SQL & "    FROM    상담일지"
        SQL = SQL & "    WHERE   (업무일지 = 1) and (일정체크 = 1)"
        SQL = SQL & " UNION ALL "
        SQL = SQL & "    SELECT  담당자 AS 담당자, "
        SQL = SQL & "	        견적일 AS 날짜, "
        SQL = SQL & "			거래처 AS 거래처, "
        SQL = SQL & "            '견적-' + 견적서번호 AS 진행, "
        SQL = SQL & "		 	고객담당자 AS 처리, "
        SQL = SQL & "            현장명 AS 업무내용, "
        SQL = SQL & "            견적금액 + (CASE WHEN [부가세] = 1 THEN '/부가세포함' ELSE '' END) + ' ' AS 업무결과, "
        SQL = SQL & "            20 AS 문서구분, "
        SQL = SQL & "            견적서번호 + Revision AS 문서번호 "
        SQL = SQL & "    FROM  견적서관리"
        SQL = SQL & " UNION ALL"
        SQL = SQL & "	SELECT  작성자 AS 담당자, "
        SQL = SQL & "		    접수일 AS 날짜, "
        SQL = SQL & "		    발주처 AS 거래처, "
        SQL = SQL & "            '주문-' + 주문서.주문서번호 AS 진행, 요청납기 AS 처리, "
        SQL = SQL & "            현장명 + '/' + 용도 + '/' + 모터구매 + '/' + 사급모터 + '/' + 고객관리번호  AS 업무내용, "
        ' The order amount is SUM(수량 * 단가) over 주문서리스트, divided by 1.1 when 부가세 = 1, followed by
        ' the total quantity and 결재조건.
        SQL = SQL & "            STR (주문서금액.금액 / (CASE WHEN [부가세] = 1 THEN 1.1 ELSE 1 END)) + ' (' + LTRIM(STR(수량)) + ' EA)' + ' ' + 결재조건 AS 업무결과, "
        SQL = SQL & "            30 AS 문서구분, 주문서.주문서번호 AS 문서번호"
        SQL = SQL & "    FROM   주문서 INNER JOIN"
        SQL = SQL & "            (SELECT   주문서번호, SUM(수량) AS 수량, SUM(수량 * 단가)  AS 금액"
        SQL = SQL & "             FROM      주문서리스트"
        SQL = SQL & "             GROUP BY 주문서번호 ) AS 주문서금액 ON  주문서.주문서번호 = 주문서금액.주문서번호 "
        SQL = SQL & " UNION ALL"
        SQL = SQL & "    SELECT  사내담당자 AS 담당자, "
        SQL = SQL & "	        접수일자 AS 날짜, 거래처 AS 거래처, "
        SQL = SQL & "            '고객-' + 접수번호 AS 진행, "
        SQL = SQL & "		    처리일 AS 처리, "
        SQL = SQL & "            현장명 + '/' + 제품명 + '/출하  ' + 출하일자 + '/' + 제품명 + '/' + 불량유형 AS 업무내용, "
        SQL = SQL & "            (CASE WHEN 유상수리 = 1 THEN '유상수리 ' ELSE '' END) " & _
        " + (CASE WHEN 무상수리 = 1 THEN '무상수리 ' ELSE '' END) " & _
        " + (CASE WHEN 부품교환 = 1 THEN '부품교환 ' ELSE '' END) " & _
        " + (CASE WHEN 전체교환 = 1 THEN '전체교환' ELSE '' END)  AS 업무결과, "
        SQL = SQL & "	        40 AS 문서구분, "
        SQL = SQL & "            접수번호 AS 문서번호"
        SQL = SQL & "    FROM    고객불만처리 ) AS DELEVED_TABLE "
        ' The date and salesperson filter applies to the derived table's aliased columns, so one
        ' WHERE clause covers all five sources.
        SQL = SQL & 영업담당_Where

        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        If CB_영업담당_업무일지_SelectedIndex > 0 Then
            CMD.Parameters.AddWithValue("?", "%" & CB_영업담당_업무일지_담당 & "%")
        End If
        CMD.ExecuteNonQuery()

        ' Sets 주간보고 on every row of 업무일지_T; the column is returned as the grid's last column.
        SQL = " UPDATE  업무일지_T SET 주간보고 = 1 "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()


        SQL = " SELECT 담당자, 날짜, 거래처, 진행, 처리, 업무내용, 업무결과, 문서구분, 문서번호, 주간보고 FROM 업무일지_T "

        ' The document type filter is applied only when reading back, so the insert always takes
        ' all types.
        If 문서구분 = "" Then
            SQL = SQL & " WHERE IDX = '" & TEMP_IDX & "' ORDER BY 담당자, 날짜"
        Else
            SQL = SQL & " WHERE IDX = '" & TEMP_IDX & "' AND  " & 문서구분 & "  ORDER BY 담당자, 날짜"
        End If

        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN)

        업무일지_table.Locale = CultureInfo.InvariantCulture '  <- 현재 데이타 테이블의 로케일을 지정합니다.
        업무일지_table.Clear()              '  <- 테이타 테이블 클리어.
        ' The table is cleared first so rows from a previous run do not remain; Fill leaves the
        ' data in memory, which is why the staging rows can be deleted next.
        d_Adapter.Fill(업무일지_table)      '  <- 테이타 테이블 필 (Fill) 

        업무일지Grid.DataSource = 업무일지_table
        업무일지Grid.Columns("문서구분").Visible = False
        업무일지Grid.Columns("문서번호").Visible = False
        업무일지Grid.DefaultCellStyle.WrapMode = DataGridViewTriState.False
        LEFT_ALIGN(업무일지Grid)

        SQL = "DELETE FROM 업무일지_T WHERE IDX = '" & TEMP_IDX & "' "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()

        Dim 업무결과 As Integer
        업무결과 = 업무일지Grid.Columns("업무결과").DisplayIndex

        ' Stops at ColumnCount - 2, so the last selected column (주간보고) stays editable while all
        ' others become read-only.
        For iLoop = 0 To 업무일지Grid.ColumnCount - 2
            업무일지Grid.Columns(iLoop).ReadOnly = True
            If iLoop = 업무결과 Then 업무일지Grid.Columns(iLoop).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        ' One flag per row: 0 by default, 1 when the row's quote amount is highlighted.
        ReDim 업무일지Grid_금액_COLOR(업무일지Grid.RowCount - 1)
        For iLoop = 0 To 업무일지Grid.RowCount - 1
            업무일지Grid_금액_COLOR(iLoop) = 0
            If 업무일지Grid(업무일지Grid.Columns("문서구분").DisplayIndex, iLoop).Value = 20 Then
                업무일지Grid(업무결과, iLoop).Value = 업무일지Grid(업무결과, iLoop).Value & " "
                If Not TypeOf 업무일지Grid(업무결과, iLoop).Value Is System.DBNull Then

                    업무일지Grid(업무결과, iLoop).Value = Replace(업무일지Grid(업무결과, iLoop).Value, ",", "")


                    ' Only plain quote amounts pass this check; a value carrying '/부가세포함' is not
                    ' numeric and is left as text. For example, "12,500,000 " becomes "12500000 ",
                    ' and Val gives 12500000, which is above 10000000. The cell turns cyan, the
                    ' flag is set to 1, and the cell shows "12,500,000".
                    If IsNumeric(업무일지Grid(업무결과, iLoop).Value) And Val(업무일지Grid(업무결과, iLoop).Value) > 0 Then
                        ' The comparison is strict, so exactly 10,000,000 is formatted but not
                        ' highlighted.
                        If Val(업무일지Grid(업무결과, iLoop).Value) > 10000000 Then
                            업무일지Grid(업무결과, iLoop).Style.BackColor = Color.Cyan
                            업무일지Grid_금액_COLOR(iLoop) = 1
                        End If
                        업무일지Grid(업무결과, iLoop).Value = Format((Val(업무일지Grid(업무결과, iLoop).Value)), "##,###,###,##0")
                    End If
                End If
            End If
        Next


    End Sub



    ''' <summary>
    ''' Programmatic mode stops a header click from sorting any of these grids on its own; only code
    ''' can sort them.
    ''' </summary>
    Private Sub DataGrieView1_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles 담당자Grid.ColumnAdded, 견적Grid.ColumnAdded, 주문서Grid.ColumnAdded, 주문서리스트Grid.ColumnAdded, 상담일지Grid.ColumnAdded, 최근상담일지Grid.ColumnAdded, 일정체크Grid.ColumnAdded, 업무일지Grid.ColumnAdded, 고객불만Grid.ColumnAdded
        e.Column.SortMode = DataGridViewColumnSortMode.Programmatic
    End Sub

End Class
End Namespace
