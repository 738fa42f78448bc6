' Loads fan catalog rows and one catalog's performance table from PROJECT_CNN into two grids.
' DATA_DISP turns the search controls into a parameterised WHERE clause, fills Catalog_table and
' binds it to CATGRID_T; the search button calls it with no catalog number. VIEW_성능표_DISPLAY
' splits the mmAq list from TB_LIST_MMAQ, builds one query with six subqueries per value grouped
' by CMM, and fills CatalogSHEET_table. It then labels and shows columns, colours DIFF cells by
' size and writes the counts to LBL_CNT. Both procedures route failures through On Error to a
' message box.
Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form

#Region " Public DATA DEFINE "


    '암카카다로그에 포함된 풍압 반환
    Sub VIEW_성능표_DISPLAY()
        On Error GoTo ErrorHandler:
        Dim VALUE As Double
        Dim I As Integer, J As Integer, K As Integer
        Dim CAT_NO As String = TB_CAT_NO.Text
        Dim COLUMN_TEXT As String
        Dim SQL_진단 As String
        ' Empty or non-numeric text gives Val 0, so the query then looks up catalog number "0".
        If Val(TB_CAT_NO.Text) <= 0 Then CAT_NO = "0"

        'mmAq 값을 배열로 반환
        '/////////////////////////////////////////////////////////
        LIST_MMAQ = Module_AMCA_CALCULATION.STRING_SPLIT(TB_LIST_MMAQ.Text, True)
        '/////////////////////////////////////////////////////////


        'QUERY문 작성
        '/////////////////////////////////////////////////////////
        SQL_진단 = "SELECT CMM  "
        For J = 0 To LIST_MMAQ.GetUpperBound(0)
            ' Each mmAq value goes into the SQL text as written, while the catalog number is bound
            ' through a ? placeholder. The subquery alias comes from ALPHABET(J + 2) and is
            ' matched to the outer row by A.CMM.
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 MMAQ_REAL FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS MMAQ" & J
            ' DIFF is the requested mmAq minus the stored real mmAq for that CMM, the gap later
            ' used for colouring.
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 (MMAQ-MMAQ_REAL) FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS DIFF" & J
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 BHP       FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS BHP" & J
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 RPM       FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS RPM" & J
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 PWL       FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS PWL" & J
            SQL_진단 = SQL_진단 & vbCrLf & " ,(SELECT TOP 1 SPL       FROM AMCA_성능표_T AS " & ALPHABET(J + 2) & " WHERE " & ALPHABET(J + 2) & ".CAT_NO = ? AND A.CMM = " & ALPHABET(J + 2) & ".CMM AND " & ALPHABET(J + 2) & ".MMAQ = " & LIST_MMAQ(J) & " ) AS SPL" & J
        Next
        ' The outer placeholder comes last, after all 6 per-value placeholders. GROUP BY gives one
        ' output row per CMM of the catalog.
        SQL_진단 = SQL_진단 & vbCrLf & " FROM  AMCA_성능표_T AS A WHERE CAT_NO = ?"
        SQL_진단 = SQL_진단 & vbCrLf & " GROUP BY CMM"

        '/////////////////////////////////////////////////////////

        Dim SHEET_ADAPTER As New OleDb.OleDbDataAdapter(SQL_진단, PROJECT_CNN)
        ' OLE DB binds ? by position, so one value is added per placeholder. With three mmAq
        ' values the upper bound is 2, K runs 0..18, and 19 parameters cover 18 subqueries plus
        ' the outer WHERE.
        For K = 0 To 6 * (LIST_MMAQ.GetUpperBound(0) + 1)
            SHEET_ADAPTER.SelectCommand.Parameters.AddWithValue("?", CAT_NO)
        Next
        d_Adapter = SHEET_ADAPTER
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        ' Invariant culture keeps the table's comparisons and formatting independent of the user's
        ' regional settings. Clear drops rows from an earlier catalog before refilling.
        CatalogSHEET_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        CatalogSHEET_table.Clear()
        d_Adapter.Fill(CatalogSHEET_table)

        DataGrid_SHEET_T.DataSource = CatalogSHEET_table


        For J = 0 To LIST_MMAQ.GetUpperBound(0)
            COLUMN_TEXT = "MMAQ" & J
            ' A missing column name raises an error here, which jumps to the handler. For value 50
            ' the header reads "50 mmAq".
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index).HeaderText = LIST_MMAQ(J) & " mmAq"
            DataGrid_SHEET_T.Columns(COLUMN_TEXT).Visible = True


            COLUMN_TEXT = "DIFF" & J
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index).HeaderText = "검색차이"
            DataGrid_SHEET_T.Columns(COLUMN_TEXT).Visible = True

            COLUMN_TEXT = "RPM" & J
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index).HeaderText = "RPM"
            DataGrid_SHEET_T.Columns(COLUMN_TEXT).Visible = True


            COLUMN_TEXT = "BHP" & J
            DataGrid_SHEET_T.Columns(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index).HeaderText = "BkW"
            DataGrid_SHEET_T.Columns(COLUMN_TEXT).Visible = True
        Next


        '//////////////////////////////////////////////
        '//////////////////////////////////////////////
        Dim I_RED As Integer = 0
        Dim I_YELLOW As Integer = 0
        Dim I_주의및원본조회 As Integer = 0
        Dim I_OK As Integer = 0
        For I = 0 To DataGrid_SHEET_T.RowCount - 1
            '//////////////////////////////////////////////
            For J = 0 To LIST_MMAQ.GetUpperBound(0)
                COLUMN_TEXT = "DIFF" & J
                ' DBNull means the table has no entry for this CMM at this pressure. The jump
                ' lands at the end of the J loop body, so only this cell is skipped and it is not
                ' counted.
                If TypeOf DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index, I).Value Is DBNull Then GoTo Continue_I
                I_주의및원본조회 = I_주의및원본조회 + 1

                VALUE = DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index, I).Value
                ' Cells are graded by absolute gap. For example, 1.2 turns red, 0.7 turns yellow,
                ' and 0.5 counts as normal because the test is strictly greater than 0.5.
                If Math.Abs(VALUE) > 1 Then
                    DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index, I).Style.BackColor = Color.Red
                    I_RED = I_RED + 1
                ElseIf Math.Abs(VALUE) > 0.5 Then
                    DataGrid_SHEET_T.Item(DataGrid_SHEET_T.Columns(COLUMN_TEXT).Index, I).Style.BackColor = Color.Yellow
                    I_YELLOW = I_YELLOW + 1
                Else
                    I_OK = I_OK + 1
                End If
Continue_I:
            Next J
        Next I

        ' Each column's number suffix is read by stripping the known prefixes. For example, "SPL3"
        ' becomes "3" and is hidden when only three values are listed (upper bound 2). "CMM"
        ' strips to text whose Val is 0, so it stays visible. PWL and SPL columns within range are
        ' shown here too.
        For J = 0 To DataGrid_SHEET_T.ColumnCount - 1
            COLUMN_TEXT = DataGrid_SHEET_T.Columns(J).Name
            COLUMN_TEXT = COLUMN_TEXT.Replace("MMAQ", "")
            COLUMN_TEXT = COLUMN_TEXT.Replace("BHP", "")
            COLUMN_TEXT = COLUMN_TEXT.Replace("RPM", "")
            COLUMN_TEXT = COLUMN_TEXT.Replace("DIFF", "")
            COLUMN_TEXT = COLUMN_TEXT.Replace("PWL", "")
            COLUMN_TEXT = COLUMN_TEXT.Replace("SPL", "")

            If Val(COLUMN_TEXT) > LIST_MMAQ.GetUpperBound(0) Then
                DataGrid_SHEET_T.Columns(J).Visible = False
            Else
                DataGrid_SHEET_T.Columns(J).Visible = True
            End If
        Next J

        ' Total is the count of non-null DIFF cells over rows times values. For example, 10 rows
        ' and 3 values gives "/30".
        LBL_CNT.Text = "전체 = " & I_주의및원본조회 & "/" & DataGrid_SHEET_T.RowCount * (LIST_MMAQ.GetUpperBound(0) + 1) & vbCrLf &
                       "정상 = " & I_OK & vbCrLf &
                       "RED = " & I_RED & vbCrLf &
                       "YELLOW = " & I_YELLOW

        '//////////////////////////////////////////////

        '/////////////////////////////////////////////////
ErrorHandler:
        ' Normal completion falls through to this label too. Err.Number is 0 then, so no message
        ' appears.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                       "[에러내용]:[" & Err.Description & "]")
    End Sub


    '//////////////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////
    '암카카다로그 데이터 DISPLAY
    Overloads Sub DATA_DISP(Optional ByVal CAT_NO_ As String = "")
        On Error GoTo ErrorHandler:
        Dim SQL_CATALOG As String

        Dim WHERE_QUERY As String
        Dim WHERE_QUERY_count As Integer = 0
        Dim SEARCH_OPTION As String
        Dim PARAM_VALUES As New List(Of String)

        '"또는검색"
        If cbAND검색.Checked = True Then
            ' The checkbox chooses whether the conditions are joined with AND or OR.
            SEARCH_OPTION = " and "
        Else
            SEARCH_OPTION = " or "
        End If

        'FANTYPE 조건추가
        WHERE_QUERY = ""
        ' "전체" means no fan type filter. Otherwise the text is wrapped in % for a substring LIKE
        ' match.
        If SEARCH_TB_FANTYPE.Text <> "전체" Then
            WHERE_QUERY = WHERE_QUERY & "[FANTYPE] like ? "
            PARAM_VALUES.Add("%" & SEARCH_TB_FANTYPE.Text & "%")
            WHERE_QUERY_count = WHERE_QUERY_count + 1
        End If
        'CAT_NO 조건추가
        If CAT_NO_ <> "" Then
            ' The join word is added only before a second or later condition, so the clause never
            ' starts with AND or OR.
            If WHERE_QUERY_count > 0 Then
                WHERE_QUERY = WHERE_QUERY & SEARCH_OPTION
            End If
            ' CAT_NO_ comes from the caller. The search button passes nothing, which skips this
            ' condition.
            WHERE_QUERY = WHERE_QUERY & " [CAT_NO] " & " = ? "
            PARAM_VALUES.Add(CAT_NO_)
            WHERE_QUERY_count = WHERE_QUERY_count + 1
        End If

        'CAT_NO__FROM TO로 검색```````````````````````````````````````````
        If SEARCH_CAT_NO_FROM.Text <> "" And SEARCH_CAT_NO_TO.Text <> "" Then
            If WHERE_QUERY_count > 0 Then
                WHERE_QUERY = WHERE_QUERY & SEARCH_OPTION
            End If
            ' Parentheses keep both bounds together when the join word is OR. For example, fan
            ' type "X" with range 100..200 gives "[FANTYPE] like ? or ( ? <= [CAT_NO] AND [CAT_NO]
            ' <= ? )" with parameters "%X%", "100", "200".
            WHERE_QUERY = WHERE_QUERY & "( ? <= [CAT_NO] AND [CAT_NO] <= ? )"
            ' Values are appended in the same order as their placeholders appear, because the
            ' parameters bind by position.
            PARAM_VALUES.Add(SEARCH_CAT_NO_FROM.Text)
            PARAM_VALUES.Add(SEARCH_CAT_NO_TO.Text)
            WHERE_QUERY_count = WHERE_QUERY_count + 1

            'SEARCH_CAT_NO_FROM ~ ~~
        ElseIf SEARCH_CAT_NO_FROM.Text <> "" Then
            If WHERE_QUERY_count > 0 Then
                WHERE_QUERY = WHERE_QUERY & SEARCH_OPTION
            End If
            WHERE_QUERY = WHERE_QUERY & " ? <= [CAT_NO] "
            PARAM_VALUES.Add(SEARCH_CAT_NO_FROM.Text)
            WHERE_QUERY_count = WHERE_QUERY_count + 1

            '~ ~~ SEARCH_CAT_NO_TO
        ElseIf SEARCH_CAT_NO_TO.Text <> "" Then
            If WHERE_QUERY_count > 0 Then
                WHERE_QUERY = WHERE_QUERY & SEARCH_OPTION
            End If
            WHERE_QUERY = WHERE_QUERY & " [CAT_NO] <= ? "
            PARAM_VALUES.Add(SEARCH_CAT_NO_TO.Text)
            WHERE_QUERY_count = WHERE_QUERY_count + 1
        End If
        'CAT_NO__FROM TO로 검색```````````````````````````````````````````


        'VERSION 조건추가
        If SEARCH_TB_VERSION.Text <> "" Then
            If WHERE_QUERY_count > 0 Then
                WHERE_QUERY = WHERE_QUERY & SEARCH_OPTION
            End If
            WHERE_QUERY = WHERE_QUERY & "[VERSION] like ? "
            PARAM_VALUES.Add("%" & SEARCH_TB_VERSION.Text & "%")
            WHERE_QUERY_count = WHERE_QUERY_count + 1
        End If
        ' WHERE is prefixed only when at least one condition exists. With no filters, every
        ' catalog row is returned, newest number first.
        If WHERE_QUERY_count > 0 Then
            WHERE_QUERY = " WHERE " & WHERE_QUERY
        End If

        SQL_CATALOG = " SELECT * FROM AMCA_카다로그_T " & WHERE_QUERY & " ORDER BY [CAT_NO] desc"
        ' A fresh DataTable is created on each search, so the grid rebinds to the columns of this
        ' result.
        Catalog_table = New DataTable
        Dim vAdapter As Data.Common.DbDataAdapter
        Dim CATALOG_ADAPTER As New OleDb.OleDbDataAdapter(SQL_CATALOG, PROJECT_CNN)
        ' The list holds one entry per ? in the order the conditions were built, so the loop adds
        ' them in the same order.
        For Each PARAM_VALUE As String In PARAM_VALUES
            CATALOG_ADAPTER.SelectCommand.Parameters.AddWithValue("?", PARAM_VALUE)
        Next
        vAdapter = CATALOG_ADAPTER

        Catalog_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Catalog_table.Clear()
        vAdapter.Fill(Catalog_table)

        CATGRID_T.DataSource = Catalog_table

ErrorHandler:
        ' Reached after a normal fill as well as after errors. Only a nonzero Err.Number shows the
        ' message.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                       "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SEARCH.Click
        ' Called without an argument, so only the on-screen search fields filter the catalog.
        DATA_DISP()
    End Sub

#End Region
End Class
End Namespace
