Namespace ObnoNia
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form


    '------------------------------------------------------------------------------------------------------------------------------------
    '엑셀관련 변수 설정한다 
    '------------------------------------------------------------------------------------------------------------------------------------

    Sub SAVE_체크리스트(Optional ByVal INSERT_BOOL As Boolean = False)
        On Error GoTo ERROR_PROCESS
        Dim 모듈기능 As String = "SAVE_체크리스트"

        '-------------------------------------------------------------------------------------------------------------------------------
        '신규이면 마지막 번호를 따온다 
        '-------------------------------------------------------------------------------------------------------------------------------
        Dim SQL_문자열, SQL As String
        ' Reading the year's pages in descending order makes the first row the current highest
        ' page number for that year.
        SQL_문자열 = "SELECT 페이지 FROM [" + TABLE_NAME_체크리스트_MASTER + "] where  년도 = ? ORDER BY 페이지 DESC "
        Dim SqlConn As New System.Data.OleDb.OleDbCommand(SQL_문자열, PROJECT_CNN)
        SqlConn.Parameters.AddWithValue("년도", 감사체크리스트_년도.Text)
        Dim myData As System.Data.OleDb.OleDbDataReader = SqlConn.ExecuteReader()
        If myData.Read = True Then
            ' On an add the new page is the year's highest plus one, so a year whose highest page
            ' is 4 gets page 5; on an update the page already in the field is kept.
            If INSERT_BOOL Then
                페이지.Text = myData("페이지") + 1
            End If
        Else
            ' A year with no checklist yet is always saved as an add with page 1, even when the
            ' update button was used.
            INSERT_BOOL = True
            페이지.Text = 1
        End If
        myData.Close()

        If INSERT_BOOL = True Then
            ' Choosing No leaves both the master table and the list rows unchanged.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' SQL collects the column part of the statement and SQL_문자열 the values part, and each
            ' INSERT_MAKE call extends both; the last column is passed with True.
            SQL = "INSERT INTO [" + TABLE_NAME_체크리스트_MASTER + "] ("

            SQL_문자열 = ""


            INSERT_MAKE(SQL, SQL_문자열, "년도", 감사체크리스트_년도.Text)
            INSERT_MAKE(SQL, SQL_문자열, "페이지", 페이지.Text)

            INSERT_MAKE(SQL, SQL_문자열, "작성일자", 체크리스트_작성일자.Text)
            INSERT_MAKE(SQL, SQL_문자열, "작성부서", 체크리스트_작성부서.Text)
            INSERT_MAKE(SQL, SQL_문자열, "대상부서", 체크리스트_대상부서.Text)
            INSERT_MAKE(SQL, SQL_문자열, "감사일자", 체크리스트_감사일자.Text)
            INSERT_MAKE(SQL, SQL_문자열, "감사원", 체크리스트_감사원.Text, True)

            ' Joining the column part and the values part gives the complete INSERT statement.
            SQL_문자열 = SQL + SQL_문자열


        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' UPDATE_MAKE appends each column to the SET clause, with True on the last one, and
            ' the year and page columns stay out of the SET list.
            SQL_문자열 = " UPDATE " + TABLE_NAME_체크리스트_MASTER + " SET "


            UPDATE_MAKE(SQL_문자열, "작성일자", 체크리스트_작성일자.Text)
            UPDATE_MAKE(SQL_문자열, "작성부서", 체크리스트_작성부서.Text)
            UPDATE_MAKE(SQL_문자열, "대상부서", 체크리스트_대상부서.Text)
            UPDATE_MAKE(SQL_문자열, "감사일자", 체크리스트_감사일자.Text)
            UPDATE_MAKE(SQL_문자열, "감사원", 체크리스트_감사원.Text, True)

            SQL_문자열 += vbCrLf + " WHERE 년도 = ? AND 페이지 = ?"

        End If

        ' The INSERT carries its values in its text, so parameters are added only for the UPDATE,
        ' filling the two WHERE placeholders in order: year first, then page.
        SqlConn = New System.Data.OleDb.OleDbCommand(SQL_문자열, PROJECT_CNN)
        If Not INSERT_BOOL Then
            SqlConn.Parameters.AddWithValue("년도", 감사체크리스트_년도.Text)
            ' Val turns the page text into a number, so text such as "3" matches a numeric page
            ' column.
            SqlConn.Parameters.AddWithValue("페이지", Val(페이지.Text))
        End If
        SqlConn.ExecuteNonQuery()

        ' The page's list rows are deleted and then rewritten from the grid, so rows removed in
        ' the grid disappear from the table; these statements run without a transaction.
        SQL_문자열 = "DELETE FROM [" + TABLE_NAME_체크리스트_LIST + "] WHERE 년도 = ? AND 페이지 = ?"
        SqlConn = New System.Data.OleDb.OleDbCommand(SQL_문자열, PROJECT_CNN)
        SqlConn.Parameters.AddWithValue("년도", 감사체크리스트_년도.Text)
        SqlConn.Parameters.AddWithValue("페이지", Val(페이지.Text))
        SqlConn.ExecuteNonQuery()


        ' The loop stops before the grid's last row, which is the new-row placeholder when adding
        ' rows is allowed; jj becomes SEQ_NO, so the saved order follows the grid order.
        For jj As Integer = 0 To DataGridView감사체크리스트_LIST.RowCount - 2
            SQL = "INSERT INTO [" + TABLE_NAME_체크리스트_LIST + "] ("

            SQL_문자열 = ""


            INSERT_MAKE(SQL, SQL_문자열, "년도", 감사체크리스트_년도.Text)
            INSERT_MAKE(SQL, SQL_문자열, "페이지", 페이지.Text)

            INSERT_MAKE(SQL, SQL_문자열, "SEQ_NO", jj)
            Dim 변수 As String
            Dim intTemp As Integer
            ' An empty text cell is stored as an empty string rather than DBNull.
            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("감사항목").Index, jj).Value Is System.DBNull.Value Then
                변수 = ""
            Else
                변수 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("감사항목").Index, jj).Value
            End If
            INSERT_MAKE(SQL, SQL_문자열, "감사항목", 변수)


            ' The 결과 check cell is stored as 1 or 0, and an empty cell counts as 0.
            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("결과").Index, jj).Value Is System.DBNull.Value Then
                intTemp = 0
            Else
                If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("결과").Index, jj).Value Then
                    intTemp = 1
                Else
                    intTemp = 0
                End If
            End If
            INSERT_MAKE(SQL, SQL_문자열, "결과", intTemp)


            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("수행상태").Index, jj).Value Is System.DBNull.Value Then
                변수 = ""
            Else
                변수 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("수행상태").Index, jj).Value
            End If
            INSERT_MAKE(SQL, SQL_문자열, "수행상태", 변수)

            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("부적합번호").Index, jj).Value Is System.DBNull.Value Then
                변수 = ""
            Else
                변수 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("부적합번호").Index, jj).Value
            End If
            ' 부적합번호 is the last column of the row insert, so it is passed with True.
            INSERT_MAKE(SQL, SQL_문자열, "부적합번호", 변수, True)

            SQL_문자열 = SQL + SQL_문자열


            ' The row insert has no parameters because its values are already in the statement
            ' text.
            SqlConn = New System.Data.OleDb.OleDbCommand(SQL_문자열, PROJECT_CNN)
            SqlConn.ExecuteNonQuery()

        Next jj

        MsgBox("정상등록되었습니다.")

        DISP_감사체크리스트()
' A successful save also falls through to this label, but Err.Number is 0 then, so no error
' message appears.
ERROR_PROCESS:

        If Err.Number <> 0 Then
            MY_MSGBOX("Error Modul Name" + vbCrLf + 모듈기능)
        End If


    End Sub

    Private Sub BT_감사체크리스트출력_Click(sender As System.Object, e As System.EventArgs) Handles BT_감사체크리스트출력.Click
        On Error GoTo ERROR_PROCESS


        Dim X As Integer
        Dim SQL_문자열 As String
        Dim ROW_명 As Integer

        Dim intTemp As Integer

        ' With no checklist selected there is nothing to print.
        If DataGridView감사체크리스트_MASTER.RowCount < 1 Then
            Exit Sub
        End If

        'DIR를 설정한다 
        '-----------------------------------------------------------------------------------------
        OPEN화일 = App_Path + "\DOC\감사절차서\" + 감사체크리스트_년도.Text + ".xls"
        ' There is one workbook per year, copied from the 감사절차서.xls template the first time that
        ' year is printed; the result report uses the same workbook.
        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists Then

        Else
            If Not MY_COPY_DOC_FILE("감사절차서.xls", OPEN화일) Then
                MsgBox(App_Path + "\DOC\감사절차서.xls" + vbCrLf + "를 찾을수 없습니다." + vbCrLf + "확인 바랍니다")
                Exit Sub
            End If
        End If
        '-----------------------------------------------------------------------------------------
        '엑셀을 화일을 Open한다 
        '-----------------------------------------------------------------------------------------
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN화일)
        xlBook = ExcelApp.Workbooks

        ' Each page gets its own sheet, cloned from the 감사체크리스트 template sheet and placed before
        ' it; an existing sheet for the page is reused and its cells are overwritten.
        If EXCELL_SHEET_EXIST(ExcelApp, "감사체크리스트_" + 페이지.Text) = False Then

            ExcelApp.Sheets("감사체크리스트").Select()
            ExcelApp.Sheets("감사체크리스트").Copy(Before:=ExcelApp.Sheets("감사체크리스트"))

            mysheet = ExcelApp.ActiveSheet()

            mysheet.Name = "감사체크리스트_" + 페이지.Text


        Else
            ExcelApp.Sheets("감사체크리스트_" + 페이지.Text).select()
        End If
        ' The COMMON_ values must be set before any EXCELL_CELL_EDIT call, which takes no workbook
        ' or sheet argument.
        COMMON_ExcelApp = ExcelApp
        COMMON_xlBook = xlBook

        mysheet = ExcelApp.ActiveSheet()

        COMMON_mysheet = mysheet

        ' The document number joins the year and the page, so year "2024" and page "3" give
        ' "E-2024-3".
        EXCELL_CELL_EDIT("D", 1, "E-" + 감사체크리스트_년도.Text + "-" + 페이지.Text)
        ' The leading apostrophe makes Excel keep the page as text.
        EXCELL_CELL_EDIT("D", 2, "'" + 페이지.Text)

        ' Eight spaces of padding keep Mid from running past a short or empty date, so "240515"
        ' becomes "2024년05월15일".
        SQL_문자열 = 체크리스트_작성일자.Text + "        "
        SQL_문자열 = "20" + Mid(SQL_문자열, 1, 2) + "년" + Mid(SQL_문자열, 3, 2) + "월" + Mid(SQL_문자열, 5, 2) + "일"
        EXCELL_CELL_EDIT("D", 3, SQL_문자열)

        EXCELL_CELL_EDIT("D", 4, 체크리스트_작성부서.Text)
        EXCELL_CELL_EDIT("D", 5, 체크리스트_대상부서.Text)
        SQL_문자열 = 체크리스트_감사일자.Text + "        "
        SQL_문자열 = "20" + Mid(SQL_문자열, 1, 2) + "년" + Mid(SQL_문자열, 3, 2) + "월" + Mid(SQL_문자열, 5, 2) + "일"
        EXCELL_CELL_EDIT("N", 5, SQL_문자열)
        EXCELL_CELL_EDIT("W", 5, 체크리스트_감사원.Text)

        ' Each checklist item takes one sheet row starting at row 8, so X=0 writes row 8 and X=2
        ' writes row 10.
        ROW_명 = 8

        For X = 0 To DataGridView감사체크리스트_LIST.RowCount - 2

            EXCELL_CELL_EDIT("B", ROW_명 + X, X + 1)

            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("감사항목").Index, X).Value Is System.DBNull.Value Then
                SQL_문자열 = ""
            Else
                SQL_문자열 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("감사항목").Index, X).Value
            End If
            EXCELL_CELL_EDIT("D", ROW_명 + X, SQL_문자열)


            ' A checked 결과 cell is marked in column N; an unchecked or empty cell is marked in
            ' column O.
            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("결과").Index, X).Value Is System.DBNull.Value Then
                intTemp = 0
                EXCELL_CELL_EDIT("O", ROW_명 + X, "ㅇ")


            Else
                If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("결과").Index, X).Value Then
                    EXCELL_CELL_EDIT("N", ROW_명 + X, "ㅇ")
                Else
                    EXCELL_CELL_EDIT("O", ROW_명 + X, "ㅇ")
                End If

            End If


            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("수행상태").Index, X).Value Is System.DBNull.Value Then
                SQL_문자열 = ""
            Else
                SQL_문자열 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("수행상태").Index, X).Value
            End If
            EXCELL_CELL_EDIT("Q", ROW_명 + X, SQL_문자열)


            If DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("부적합번호").Index, X).Value Is System.DBNull.Value Then
                SQL_문자열 = ""
            Else
                SQL_문자열 = DataGridView감사체크리스트_LIST.Item(DataGridView감사체크리스트_LIST.Columns("부적합번호").Index, X).Value
            End If
            EXCELL_CELL_EDIT("AA", ROW_명 + X, SQL_문자열)

        Next X

        ' The workbook is saved but left open in the visible Excel window.
        ExcelApp.ActiveWorkbook.Save()
        Call MsgBox("감사체크리스트 출력이 완료되었습니다." + vbCrLf + "확인 바랍니다")

ERROR_PROCESS:

        If Err.Number <> 0 Then
            Call MsgBox("[에러번호]:[" & Err.Number & "]" + vbCrLf + _
            "[에러내용]:[" + Err.Description + "]")
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected year's audit results into the master grid, with the highest result number
    ''' first; the command builder is kept at form level together with the adapter.
    ''' </summary>
    Sub DISP_감사결과리스트()
        Dim SQL_문자열 As String
        SQL_문자열 = "SELECT * FROM [" + TABLE_NAME_결과_MASTER + "] where  년도 = ? ORDER BY 감사결과번호 DESC"
        Dim dataadapter As New System.Data.OleDb.OleDbDataAdapter(SQL_문자열, PROJECT_CNN)
        dataadapter.SelectCommand.Parameters.AddWithValue("년도", 감사결과_년도.Text)
        commandbuilder = New System.Data.OleDb.OleDbCommandBuilder(dataadapter)

        Dim datatable As New System.Data.DataTable
        datatable.Locale = System.Globalization.CultureInfo.InvariantCulture

        datatable.Clear()
        dataadapter.Fill(datatable)

        DataGridView감사결과_MASTER.DataSource = datatable
    End Sub

    ''' <summary>
    ''' Changing the year reloads the result list, which then refills the edit fields through the
    ''' master grid's selection handler.
    ''' </summary>
    Private Sub 감사결과_년도_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles 감사결과_년도.SelectedIndexChanged
        DISP_감사결과리스트()

    End Sub

    ''' <summary>
    ''' Copies the selected result into the edit fields and then loads its recommendation rows; an
    ''' empty grid leaves the fields as they are.
    ''' </summary>
    Private Sub DataGridView감사결과_MASTER_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView감사결과_MASTER.SelectionChanged
        Dim SQL As String
        If DataGridView감사결과_MASTER.RowCount <= 0 Then
            Exit Sub
        End If

        Grid_Data(DataGridView감사결과_MASTER, 감사결과번호.Text, "감사결과번호")
        Grid_Data(DataGridView감사결과_MASTER, 감사결과_감사일자.Text, "감사일자")
        Grid_Data(DataGridView감사결과_MASTER, 감사범위.Text, "감사범위")
        Grid_Data(DataGridView감사결과_MASTER, 감사목적.Text, "감사목적")
        Grid_Data(DataGridView감사결과_MASTER, 피감사팀.Text, "피감사팀")
        Grid_Data(DataGridView감사결과_MASTER, 결과_감사원.Text, "감사원")
        Grid_Data(DataGridView감사결과_MASTER, 감사소견.Text, "감사소견")

        ' The value is preset to 정기감사, so the regular-audit option is chosen unless Grid_Data puts
        ' another value in it.
        Dim 감사종류 As String
        감사종류 = "정기감사"
        Grid_Data(DataGridView감사결과_MASTER, 감사종류, "감사종류")

        If 감사종류 = "정기감사" Then
            정기감사.Checked = True
        Else
            임시감사.Checked = True
        End If

        ' Rows are read in SEQ_NO order, which is the grid order written by SAVE_감사결과, so the rows
        ' come back in the order they were saved.
        SQL = "SELECT 감사권고사항, 완료예정일, 완료일자, 확인, 만족 FROM [" + TABLE_NAME_결과_LIST + "] where  년도 = ?"
        SQL += " AND 감사결과번호 = ? ORDER BY SEQ_NO"


        Dim dataadapter As New System.Data.OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        dataadapter.SelectCommand.Parameters.AddWithValue("년도", 감사결과_년도.Text)
        ' The result number comes from the field just filled from the selected row, so this call
        ' has to stay after the Grid_Data calls above.
        dataadapter.SelectCommand.Parameters.AddWithValue("감사결과번호", Val(감사결과번호.Text))
        commandbuilder = New System.Data.OleDb.OleDbCommandBuilder(dataadapter)

        Dim datatable As New System.Data.DataTable
        datatable.Locale = System.Globalization.CultureInfo.InvariantCulture

        datatable.Clear()
        dataadapter.Fill(datatable)

        DataGridView감사결과_LIST.DataSource = datatable

    End Sub

    ''' <summary>
    ''' Saves the current fields as a new result numbered one past the year's highest.
    ''' </summary>
    Private Sub BT_추가등록_감사결과Click(sender As System.Object, e As System.EventArgs) Handles BT_추가등록_감사결과.Click
        SAVE_감사결과(True)
    End Sub

    ''' <summary>
    ''' Called without an argument, so INSERT_BOOL is False and the save updates the result; a year
    ''' with no results is still saved as an add.
    ''' </summary>
    Private Sub BT_등록_감사결과Click(sender As System.Object, e As System.EventArgs) Handles BT_수정등록_감사결과.Click
        SAVE_감사결과()
    End Sub


End Class
End Namespace
