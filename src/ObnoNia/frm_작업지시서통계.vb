' Searches a work-order table and shows both the matching rows and a quantity total. The load
' handler presets the work-order-number range to the current month up to today. The search handler
' turns each filled start/end textbox pair into a parameterized range condition, joined by AND or
' OR. It then runs a full row query and a grouped SUM query that share the same WHERE text and
' parameter list. Both result tables are bound to their grids, and the Excel button passes those
' grids to 엑셀출력.
Imports System.Data.OleDb

Namespace ObnoNia
Public Class frm_작업지시서통계
    ''' <summary>
    ''' Replaced by a new table on every search, so each grid binds to fresh results rather than
    ''' rows added to old ones.
    ''' </summary>
    Dim DATA_table_LIST As New DataTable
    Dim DATA_table_SUM As New DataTable


    ''' <summary>
    ''' Holds whichever adapter ran last; each search creates one for the list query and then
    ''' another for the sum query.
    ''' </summary>
    Dim d_Adapter As Data.Common.DbDataAdapter

    Private Sub frm_작업지시서통계_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Lastday As Date
        Dim a_date As Date = Now()
        Dim Sday As New Date(a_date.Year, a_date.Month, 1)
        Dim Eday As Date = Sday.AddMonths(1).AddDays(-1)


        '매일갱신인경우 매일 최근 자료로 날자 검색
        If Now.Day <> Eday.Day Then
            Sday = Now
            Eday = Sday.AddMonths(0)
        Else
            Eday = Now()
        End If

        ' Both branches above leave Eday at the current moment, so the month start and today are
        ' always taken from the current month.
        Sday = New Date(Eday.Year, Eday.Month, 01)
        Lastday = Sday.AddMonths(01).AddDays(-1)

        ' The boxes use yyMMdd without the century, which the search adds back with "20"; on the
        ' 15th they read yyMM01 and yyMM15 for this month.
        TB작업지시서번호_S.Text = Eday.ToString("yyMM01")
        TB작업지시서번호_E.Text = Eday.ToString("yyMMdd")

    End Sub

    ''' <summary>
    ''' Queues a value for OleDb's positional ? placeholders and returns the placeholder. Values
    ''' must be queued in the order the ? marks appear in the SQL text, which holds because each
    ''' call is made while that text is built left to right.
    ''' </summary>
    Private Function Add_Param(ByVal params As List(Of String), ByVal value As String) As String
        params.Add(value)
        Return "?"
    End Function

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        Dim Sql_Select = ""
        Dim Sql_Where = ""
        Dim Sql_GroupBy = ""
        Dim Sql_Params As New List(Of String)
        Dim AND_OR As String
        ' Chooses how separate field ranges combine; each range is wrapped in parentheses so its
        ' inner "and" is not split apart by an "or".
        If cbAND검색.Checked = True Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        '작업지시서번호
        If TB작업지시서번호_S.Text <> "" And TB작업지시서번호_E.Text <> "" Then
            ' Only the first condition goes in without a joiner.
            If Sql_Where <> "" Then Sql_Where += AND_OR
            ' The upper bound gets "9999" appended so values that start with the end prefix still
            ' fall inside: end "240315" becomes "202403159999", and "2024031512" compares below
            ' it. With only one box filled, the other side stays open.
            Sql_Where += "( " + Add_Param(Sql_Params, "20" & TB작업지시서번호_S.Text) + " <= " + "작업지시서번호" + " and " + " 작업지시서번호" + " <= " + Add_Param(Sql_Params, "20" & TB작업지시서번호_E.Text & "9999") + " )" + " "
        ElseIf TB작업지시서번호_S.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, "20" & TB작업지시서번호_S.Text) + " <= " + "작업지시서번호" + " )" + " "
        ElseIf TB작업지시서번호_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + "작업지시서번호" + " <= " + Add_Param(Sql_Params, "20" & TB작업지시서번호_E.Text & "9999") + " )" + " "
        End If


        '주문서번호
        If TB주문서번호_S.Text <> "" And TB주문서번호_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            ' Order numbers take no "20" prefix and are compared as typed; the end bound still
            ' gets "9999".
            Sql_Where += "( " + Add_Param(Sql_Params, TB주문서번호_S.Text) + " <= " + "주문서번호" + " and " + " 주문서번호" + " <= " + Add_Param(Sql_Params, TB주문서번호_E.Text & "9999") + " )" + " "
        ElseIf TB주문서번호_S.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, TB주문서번호_S.Text) + " <= " + "주문서번호" + " )" + " "
        ElseIf TB주문서번호_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + "주문서번호" + " <= " + Add_Param(Sql_Params, TB주문서번호_E.Text & "9999") + " )" + " "
        End If


        '출하일자
        If TB출하일자_S.Text <> "" And TB출하일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            ' Shipping and completion dates also get no prefix, unlike the work-order number and
            ' creation date.
            Sql_Where += "( " + Add_Param(Sql_Params, TB출하일자_S.Text) + " <= " + "출하일자" + " and " + " 출하일자" + " <= " + Add_Param(Sql_Params, TB출하일자_E.Text & "9999") + " )" + " "
        ElseIf TB출하일자_S.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, TB출하일자_S.Text) + " <= " + "출하일자" + " )" + " "
        ElseIf TB출하일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + "출하일자" + " <= " + Add_Param(Sql_Params, TB출하일자_E.Text & "9999") + " )" + " "
        End If


        '완료일자
        If TB완료일자_S.Text <> "" And TB완료일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, TB완료일자_S.Text) + " <= " + "완료일자" + " and " + " 완료일자" + " <= " + Add_Param(Sql_Params, TB완료일자_E.Text & "9999") + " )" + " "
        ElseIf TB완료일자_S.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, TB완료일자_S.Text) + " <= " + "완료일자" + " )" + " "
        ElseIf TB완료일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + "완료일자" + " <= " + Add_Param(Sql_Params, TB완료일자_E.Text & "9999") + " )" + " "
        End If

        '작성일자
        If TB작성일자_S.Text <> "" And TB작성일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, "20" & TB작성일자_S.Text) + " <= " + "작성일자" + " and " + " 작성일자" + " <= " + Add_Param(Sql_Params, "20" & TB작성일자_E.Text & "9999") + " )" + " "
        ElseIf TB작성일자_S.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + Add_Param(Sql_Params, "20" & TB작성일자_S.Text) + " <= " + "작성일자" + " )" + " "
        ElseIf TB작성일자_E.Text <> "" Then
            If Sql_Where <> "" Then Sql_Where += AND_OR
            Sql_Where += "( " + "작성일자" + " <= " + Add_Param(Sql_Params, "20" & TB작성일자_E.Text & "9999") + " )" + " "
        End If




        ' Both queries reuse Sql_Where and Sql_Params unchanged, so the placeholder order built
        ' above serves them both.
        Sql_Select = " SELECT * FROM WORKING_ORDER_LIST_T "
        If Sql_Where <> "" Then
            Sql_Select = Sql_Select & " WHERE " & Sql_Where
        End If

        DATA_table_LIST = New DataTable
        d_Adapter = New OleDbDataAdapter(Sql_Select, CNN())
        ' Parameters bind by position in list order, and the name is not used to match them; every
        ' value is sent as a string, so comparisons follow the textbox text.
        For Each p As String In Sql_Params
            CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", p)
        Next
        DATA_table_LIST.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table_LIST.Clear()

        d_Adapter.Fill(DATA_table_LIST)
        DataGridViewLIST.DataSource = DATA_table_LIST

        '------------------------------------------------------------------------------------------------
        Sql_Select = " SELECT "
        Sql_GroupBy = ""
        ' Grouping keys are slices of 제품코드, characters 1–3 as type and 6–8 as size, so code
        ' "ABCDEFGHI" groups under "ABC" and "FGH". With neither box checked, the query returns
        ' one total row.
        If CB_송풍기종류.Checked And CB_송풍기사이즈.Checked Then
            Sql_Select += " SUBSTRING (제품코드,1,3)" & " AS 송풍기종류" & ", " & "SUBSTRING (제품코드,6,3) " & " AS 송풍기사이즈" & "," & _
                                         " SUM ( CONVERT(INT,수량 )) AS 수량 "

            Sql_GroupBy = " SUBSTRING (제품코드,1,3)" & "," & "SUBSTRING (제품코드,6,3)"

        ElseIf CB_송풍기종류.Checked Then
            Sql_Select += " SUBSTRING (제품코드,1,3)" & " AS 송풍기종류," & _
                                        " SUM ( CONVERT(INT,수량 )) AS 수량 "

            Sql_GroupBy = " SUBSTRING (제품코드,1,3)"

        ElseIf CB_송풍기사이즈.Checked Then
            Sql_Select += " SUBSTRING (제품코드,6,3) " & " AS 송풍기사이즈" & "," & _
                                        " SUM ( CONVERT(INT,수량 )) AS 수량 "

            Sql_GroupBy = " SUBSTRING (제품코드,6,3)"
        Else
            Sql_Select += " SUM ( CONVERT(INT,수량 )) AS 수량 "
        End If
        Sql_Select += " FROM WORKING_ORDER_LIST_T "
        If Sql_Where <> "" Then
            Sql_Select = Sql_Select & " WHERE " & Sql_Where
        End If
        If Sql_GroupBy <> "" Then
            Sql_Select = Sql_Select & " GROUP BY " & Sql_GroupBy
        End If


        ' A new adapter needs its own parameter collection, so the same values are added again in
        ' the same order.
        DATA_table_SUM = New DataTable
        d_Adapter = New OleDbDataAdapter(Sql_Select, CNN())
        For Each p As String In Sql_Params
            CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", p)
        Next
        DATA_table_SUM.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table_SUM.Clear()

        d_Adapter.Fill(DATA_table_SUM)
        ' Clearing the source first makes the grid rebind from scratch, since the summary's
        ' columns change with the checkbox choice.
        DataGridViewSUM.DataSource = Nothing
        DataGridViewSUM.DataSource = DATA_table_SUM

    End Sub

    ''' <summary>
    ''' Passes an empty string plus the list and summary grids as last filled by bt검색_Click.
    ''' </summary>
    Private Sub BT_EXCELL_Click(sender As Object, e As EventArgs) Handles BT_EXCELL.Click


        엑셀출력("", DataGridViewLIST, DataGridViewSUM)

    End Sub

End Class
End Namespace
