' Saves, prints and lists internal-audit results on this form. SAVE_감사결과 decides between inserting
' and updating a result header keyed by year and result number, then rebuilds that result's
' recommendation rows from DataGridView감사결과_LIST inside a transaction and refreshes the list.
' BT_감사결과출력_Click writes the same fields and grid rows into that result's own sheet in the year's
' Excel workbook. The summary part loads a year's 감사종합 rows into DataGridView감사종합 and copies the
' selected row into the editors whenever the selection changes. Its add and modify buttons call
' SAVE_감사종합 with True or False.
Namespace ObnoNia
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form


    '**************************************************************************************************************************
    '
    '               DB_PROCESS
    '   DB에 연결된 DATA를 수정 추가등록을 처리하는 한다.
    '    
    '**************************************************************************************************************************
    Public Sub SAVE_감사결과(Optional ByVal INSERT_BOOL As Boolean = False)
        ' INSERT_BOOL asks for a new header, and False asks to modify the one at 감사결과_년도 plus
        ' 감사결과번호. Both paths then rebuild the recommendation rows the same way.
        On Error GoTo ERR_RTN
        Const MODULE_NAME = "SAVE_감사결과"
        Dim DRerror As System.Data.OleDb.OleDbDataReader
        Dim SQL As String
        Dim N As Int32
        Dim W As Int32
        Dim SQL_CMD As System.Data.OleDb.OleDbCommand
        Dim SQL_COMMAND As String
        Dim 관리번호 As String
        Dim BUF As String
        Dim V_SQL(4) As String
        Dim BUHO As String
        Dim DATA_REC As Int32
        Dim 값 As New System.Collections.Generic.List(Of Object)
        Dim TRN As System.Data.OleDb.OleDbTransaction = Nothing

        ' Rows are sorted by number descending, so the first row read holds the year's highest
        ' 감사결과번호. An insert takes that value plus one, so a highest of 7 gives 8.
        SQL_COMMAND = "SELECT 감사결과번호 FROM [" & TABLE_NAME_결과_MASTER & "] where  년도 = ? ORDER BY 감사결과번호 DESC "

        SQL_CMD = New System.Data.OleDb.OleDbCommand(SQL_COMMAND, PROJECT_CNN())
        SQL_CMD.Parameters.AddWithValue("@년도", 감사결과_년도.Text)
        DRerror = SQL_CMD.ExecuteReader()

        If DRerror.Read() = True Then
            If INSERT_BOOL Then
                감사결과번호.Text = DRerror.Item("감사결과번호") + 1
            End If
        Else
            ' A year with no results can only be inserted, so a modify request becomes an insert
            ' with number 1.
            INSERT_BOOL = True
            감사결과번호.Text = 1
        End If

        DRerror.Close()

        If INSERT_BOOL Then
            ' Answering No here leaves without writing anything.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = vbNo Then Exit Sub
            '추가 
            SQL_COMMAND = "INSERT INTO [" & TABLE_NAME_결과_MASTER & "] (년도, 감사결과번호, 감사일자, 감사범위, 감사목적, 피감사팀, 감사소견, 감사종류, 감사원) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
            값.Add(감사결과_년도.Text())
            값.Add(감사결과번호.Text())
            값.Add(감사결과_감사일자.Text())
            값.Add(감사범위.Text())
            값.Add(감사목적.Text())
            값.Add(피감사팀.Text())
            값.Add(감사소견.Text())
            If 정기감사.Checked Then
                값.Add(1)
            Else
                값.Add(0)
            End If
            값.Add(결과_감사원.Text())
            '// 20140515일 추가 
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = vbNo Then Exit Sub
            ' OleDb binds "?" markers by position, so the values in 값 must be added in the same
            ' order as the SET columns.
            SQL_COMMAND = " UPDATE " & TABLE_NAME_결과_MASTER & " SET 감사일자 = ?, 감사범위 = ?, 감사목적 = ?, 피감사팀 = ?, 감사소견 = ?, 감사종류 = ?, 감사원 = ?"
            값.Add(감사결과_감사일자.Text())
            값.Add(감사범위.Text())
            값.Add(감사목적.Text())
            값.Add(피감사팀.Text())
            값.Add(감사소견.Text())
            If 정기감사.Checked Then
                값.Add(1)
            Else
                값.Add(0)
            End If
            값.Add(결과_감사원.Text())
            '// 20140515일 추가 
            SQL_COMMAND = SQL_COMMAND & vbCrLf & " WHERE 년도 = ? AND 감사결과번호 = ?"
        End If

        SQL_CMD = New System.Data.OleDb.OleDbCommand(SQL_COMMAND, PROJECT_CNN())
        ADD_PARAMETERS(SQL_CMD, 값)
        ' The WHERE values are added after the SET values because the two "?" in WHERE come last.
        ' Their parameter names have no effect.
        If Not INSERT_BOOL Then
            SQL_CMD.Parameters.AddWithValue("@년도", 감사결과_년도.Text())
            SQL_CMD.Parameters.AddWithValue("@페이지", 감사결과번호.Text())
        End If
        ' The header write runs outside the transaction begun below, so a later failure does not
        ' undo it.
        SQL_CMD.ExecuteNonQuery()

        V_SQL(0) = "SELECT 감사권고사항, 완료예정일, 완료일자, 확인, 만족 FROM [" & TABLE_NAME_결과_LIST & "] where  년도 = '" + 감사결과_년도.Text + "' AND 감사결과번호 = " & 감사결과번호.Text() & " ORDER BY SEQ_NO"

        ' The recommendation rows are replaced as a whole: every stored row for this year and
        ' number is deleted, then the grid rows are inserted again.
        V_SQL(0) = "DELETE FROM [" & TABLE_NAME_결과_LIST & "] WHERE 년도 = ? AND 감사결과번호 = ?"
        SQL_CMD = New System.Data.OleDb.OleDbCommand(V_SQL(0), PROJECT_CNN())
        ' The delete and every row insert share TRN, so a failure partway through leaves the old
        ' rows in place.
        TRN = SQL_CMD.Connection.BeginTransaction()
        SQL_CMD.Transaction = TRN
        SQL_CMD.Parameters.AddWithValue("@년도", 감사결과_년도.Text)
        SQL_CMD.Parameters.AddWithValue("@감사결과번호", 감사결과번호.Text())
        SQL_CMD.ExecuteNonQuery()

        ' The loop stops one short of the last grid row. When user-added rows are enabled, that
        ' last row is the blank new-row entry.
        For N = 0 To DataGridView감사결과_LIST.RowCount - 2

            SQL = "INSERT INTO [" & TABLE_NAME_결과_LIST & "] (년도, 감사결과번호, SEQ_NO, 감사권고사항, 완료예정일, 완료일자, 확인, 만족) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
            값.Clear()
            값.Add(감사결과_년도.Text())
            값.Add(감사결과번호.Text())
            값.Add(N)
            ' An empty cell (DBNull) is stored as an empty string rather than a null.
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("감사권고사항").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("감사권고사항").Index, N).Value
            End If
            값.Add(BUF)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료예정일").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료예정일").Index, N).Value
            End If
            값.Add(BUF)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료일자").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료일자").Index, N).Value
            End If
            값.Add(BUF)
            ' The 확인 and 만족 checkboxes are stored as 1 or 0, and an empty cell counts as 0.
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("확인").Index, N).Value Is DBNull Then
                DATA_REC = 0
            Else
                If DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("확인").Index, N).Value Then
                    DATA_REC = 1
                Else
                    DATA_REC = 0
                End If
            End If
            값.Add(DATA_REC)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("만족").Index, N).Value Is DBNull Then
                DATA_REC = 0
            Else
                If DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("만족").Index, N).Value Then
                    DATA_REC = 1
                Else
                    DATA_REC = 0
                End If
            End If
            값.Add(DATA_REC)
            '// 20140515일 추가 
            SQL_COMMAND = SQL


            SQL_CMD = New System.Data.OleDb.OleDbCommand(SQL_COMMAND, TRN.Connection, TRN)
            ADD_PARAMETERS(SQL_CMD, 값)
            SQL_CMD.ExecuteNonQuery()
        Next
        TRN.Commit()
        ' TRN is cleared after the commit, so an error raised later does not try to roll back a
        ' finished transaction.
        TRN = Nothing
        MsgBox("정상등록되었습니다.")
        ' The list is reloaded so that it shows the saved header.
        DISP_감사결과리스트()

        Exit Sub
' Any failure above jumps here; pending recommendation row changes are rolled back, and earlier statements stay in the database.
ERR_RTN:
        If Err.Number <> 0 Then
            If Not TRN Is Nothing Then TRN.Rollback()
            MY_MSGBOX("Error Modul Name" & vbCrLf & MODULE_NAME)
        End If
    End Sub

    Private Sub ADD_PARAMETERS(ByVal CMD As System.Data.OleDb.OleDbCommand, ByVal VALUES As System.Collections.Generic.List(Of Object))
        Dim I As Int32
        For I = 0 To VALUES.Count - 1
            If VALUES(I) Is Nothing Then
                CMD.Parameters.AddWithValue("@P" & I, "")
            Else
                CMD.Parameters.AddWithValue("@P" & I, VALUES(I))
            End If
        Next
    End Sub

    Private Sub BT_감사결과출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_감사결과출력.Click
        ' Errors from the file, Excel or grid steps all end up in the number-and-description
        ' message box below.
        On Error GoTo ERR_RTN

        Dim N As Integer
        Dim W As Integer
        Dim BUF As String
        Dim BUF1 As String
        Dim BUF2 As String
        Dim START_LINE As Integer '시작 위치 
        Dim RESULT As DialogResult
        Dim 행위치 As Integer
        Dim 행위치1 As Integer
        Dim DbErr As Object


        ' Nothing is printed when the master grid has no rows.
        If DataGridView감사결과_MASTER.RowCount < 1 Then Exit Sub

        ' Each year has its own workbook. It is created by MY_COPY_DOC_FILE only when missing, and
        ' printing stops if that helper returns False.
        OPEN화일 = App_Path & "\DOC\감사절차서\" + 감사결과_년도.Text() & ".xls"

        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
        Else
            If MY_COPY_DOC_FILE("감사절차서.xls", OPEN화일) = False Then
                MsgBox(App_Path & "\DOC\감사절차서.xls" & vbCrLf & "를 찾을수 없습니다." & vbCrLf & "확인 바랍니다")
                Exit Sub
            End If
        End If

        '엑셀을 연다 
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        ExcelApp.Workbooks.Open(OPEN화일)
        xlBook = ExcelApp.Workbooks

        ' Each result number gets its own sheet, cloned from the 감사보고서 template sheet. If that
        ' sheet already exists, it is reused: its cells are overwritten, and the rows of an earlier,
        ' longer print are cleared below.
        If EXCELL_SHEET_EXIST(ExcelApp, "감사보고서_" + 감사결과번호.Text) = False Then

            ExcelApp.Sheets("감사보고서").Select()
            ExcelApp.Sheets("감사보고서").Copy(Before:=ExcelApp.Sheets("감사보고서"))

            ' After Copy with Before, Excel makes the new copy the active sheet. That is why
            ' ActiveSheet is taken as the clone before it is renamed.
            mysheet = ExcelApp.ActiveSheet
            mysheet.Name = "감사보고서_" + 감사결과번호.Text
        Else
            ExcelApp.Sheets("감사보고서_" + 감사결과번호.Text).Select()
        End If

        ' The shared COMMON_ fields are set to this workbook and sheet before any EXCELL_CELL_EDIT
        ' call.
        COMMON_ExcelApp = ExcelApp
        COMMON_xlBook = xlBook
        mysheet = ExcelApp.ActiveSheet
        COMMON_mysheet = mysheet

        Call EXCELL_CELL_EDIT("C", 5, 감사범위.Text())
        Call EXCELL_CELL_EDIT("M", 5, 감사목적.Text())
        Call EXCELL_CELL_EDIT("C", 6, 피감사팀.Text())
        Call EXCELL_CELL_EDIT("A", 20, 감사소견.Text)

        ' The date is padded with eight spaces so that the Mid slices below always have text. A
        ' value AABBCC prints as 20AA년BB월CC일.
        BUF = 감사결과_감사일자.Text() + "        "
        BUF = "20" & mid(BUF, 1, 2) & "년" & mid(BUF, 3, 2) & "월" & mid(BUF, 5, 2) & "일"
        Call EXCELL_CELL_EDIT("M", 6, BUF)

        Call EXCELL_CELL_EDIT("C", 7, 결과_감사원.Text())
        If 정기감사.Checked Then
            Call EXCELL_CELL_EDIT("M", 7, "정기감사 ■     임시감사 □")
        Else
            Call EXCELL_CELL_EDIT("M", 7, "정기감사 □     임시감사 ■")
        End If
        START_LINE = 10
        For N = 0 To DataGridView감사결과_LIST.RowCount - 2
            ' Each recommendation uses three sheet rows, so the entries start at rows 10, 13 and
            ' 16. Column A holds the 1-based item number.
            START_LINE = 10 + N * 3
            Call EXCELL_CELL_EDIT("A", START_LINE, N + 1)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("감사권고사항").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("감사권고사항").Index, N).Value

            End If
            Call EXCELL_CELL_EDIT("B", START_LINE, BUF)

            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료예정일").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료예정일").Index, N).Value
            End If
            ' Completion dates use dots instead. An empty cell pads to spaces and prints as "20  .
            ' .  .".
            BUF = BUF & "        "
            BUF = "20" & mid(BUF, 1, 2) & "." & mid(BUF, 3, 2) & "." & mid(BUF, 5, 2) & "."
            Call EXCELL_CELL_EDIT("H", START_LINE, BUF)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료일자").Index, N).Value Is DBNull Then
                BUF = ""
            Else
                BUF = DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("완료일자").Index, N).Value
            End If
            BUF = BUF & "        "
            BUF = "20" & mid(BUF, 1, 2) & "." & mid(BUF, 3, 2) & "." & mid(BUF, 5, 2) & "."
            Call EXCELL_CELL_EDIT("K", START_LINE, BUF)
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("확인").Index, N).Value Is DBNull Then
                Call EXCELL_CELL_EDIT("N", START_LINE, "N")
            Else
                If DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("확인").Index, N).Value Then
                    Call EXCELL_CELL_EDIT("N", START_LINE, "Y")
                Else
                    Call EXCELL_CELL_EDIT("N", START_LINE, "N")
                End If
            End If
            ' Both 만족 columns are blanked first, so a reprint never leaves marks in both Q and S.
            ' An empty cell counts as unsatisfied.
            Call EXCELL_CELL_EDIT("S", START_LINE, "")
            Call EXCELL_CELL_EDIT("Q", START_LINE, "")
            If TypeOf DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("만족").Index, N).Value Is DBNull Then
                Call EXCELL_CELL_EDIT("S", START_LINE, "O")
            Else
                If DataGridView감사결과_LIST.Item(DataGridView감사결과_LIST.Columns("만족").Index, N).Value Then
                    Call EXCELL_CELL_EDIT("Q", START_LINE, "O")
                Else
                    Call EXCELL_CELL_EDIT("S", START_LINE, "O")
                End If
            End If
        Next
        ' Rows an earlier print numbered past the last recommendation are cleared.
        Call EXCELL_CELL_GET("A", 10 + N * 3, BUF)
        ' After the For loop, N is one past the last printed item. With two items, N is 2, so the
        ' check reads A16 and clears that block while it holds "3", then "4", and so on. It stops
        ' at the first row that is not numbered in sequence.
        Do While BUF = CStr(N + 1)
            START_LINE = 10 + N * 3
            Call EXCELL_CELL_EDIT("A", START_LINE, "")
            Call EXCELL_CELL_EDIT("B", START_LINE, "")
            Call EXCELL_CELL_EDIT("H", START_LINE, "")
            Call EXCELL_CELL_EDIT("K", START_LINE, "")
            Call EXCELL_CELL_EDIT("N", START_LINE, "")
            Call EXCELL_CELL_EDIT("Q", START_LINE, "")
            Call EXCELL_CELL_EDIT("S", START_LINE, "")
            N = N + 1
            Call EXCELL_CELL_GET("A", 10 + N * 3, BUF)
        Loop

        ' The workbook is saved in place and left open in the visible Excel window.
        ExcelApp.ActiveWorkbook.Save()

        MsgBox("감사결과보고서 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")
        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then

            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' A change of year reloads the summary grid.
    ''' </summary>
    Private Sub 감사종합_년도_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 감사종합_년도.SelectedIndexChanged
        DISP_감사종합()
    End Sub

    ''' <summary>
    ''' Fills DataGridView감사종합 with every 감사종합 row for the year in 감사종합_년도, with the highest 감사번호
    ''' first.
    ''' </summary>
    Sub DISP_감사종합()
        Dim SQL As String
        Dim V_SQL(20) As String
        Dim DA As System.Data.Common.DbDataAdapter
        Dim DT As DataTable


        V_SQL(0) = "SELECT * FROM [" & TABLE_NAME_감사종합 & "] where  년도 = ? ORDER BY 감사번호 DESC"

        SQL = V_SQL(0)
        DA = New System.Data.OleDb.OleDbDataAdapter(V_SQL(0), PROJECT_CNN())
        CType(DA, System.Data.OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@년도", 감사종합_년도.Text)
        ' The command builder is kept in the shared commandbuilder field and is built from this
        ' adapter's SELECT.
        commandbuilder = New System.Data.OleDb.OleDbCommandBuilder(DA)
        DT = New Data.DataTable
        ' The invariant culture makes the table's comparisons and formatting independent of the
        ' machine's regional settings.
        DT.Locale = System.Globalization.CultureInfo.InvariantCulture

        DT.Clear()
        DA.Fill(DT)
        DataGridView감사종합.DataSource = DT
    End Sub

    ''' <summary>
    ''' Copies the fields of the selected summary row into the editors through Grid_Data, one column
    ''' name per call.
    ''' </summary>
    Sub DISP_감사종합_()
        Dim BUF As String

        Grid_Data(DataGridView감사종합, 감사번호.Text, "감사번호")
        Grid_Data(DataGridView감사종합, 감사종합_감사대상팀.Text, "감사대상팀")
        Grid_Data(DataGridView감사종합, 감사종합_감사일자.Text, "감사일자")
        Grid_Data(DataGridView감사종합, 감사종합_감사범위.Text, "감사범위")
        Grid_Data(DataGridView감사종합, 감사종합_감사팀.Text, "감사팀")
        ' BUF is preset to "정기감사" before the 감사종류 read. The radio button that gets checked depends
        ' on the value of BUF after that call.
        BUF = "정기감사"
        Grid_Data(DataGridView감사종합, BUF, "감사종류")
        If BUF = "정기감사" Then
            감사종합_정기검사.Checked = True
        Else
            감사종합_임시감사.Checked = True
        End If
        Grid_Data(DataGridView감사종합, 감사종합_감사결과.Text, "감사결과")
        Grid_Data(DataGridView감사종합, 감사종합_감사유효성.Text, "감사유효성")
        ' BUF is used again for the 유효 column, so the 유효 radio button follows whatever value this
        ' call leaves in BUF.
        Grid_Data(DataGridView감사종합, BUF, "유효")
        If BUF = "유효" Then
            감사종합_유효.Checked = True
        Else
            감사종합_개선필요.Checked = True
        End If

        Grid_Data(DataGridView감사종합, 감사종합_배포처.Text, "배포처")

        Grid_Data(DataGridView감사종합, 감사종합_작성자.Text, "작성자")
        Grid_Data(DataGridView감사종합, 감사종합_작성일.Text, "작성일")
        Grid_Data(DataGridView감사종합, 감사종합_검토자.Text, "검토자")
        Grid_Data(DataGridView감사종합, 감사종합_검토일.Text, "검토일")
        Grid_Data(DataGridView감사종합, 감사종합_승인자.Text, "승인자")
        Grid_Data(DataGridView감사종합, 감사종합_승인일.Text, "승인일")


    End Sub

    ''' <summary>
    ''' Each change of selection refreshes the editors from the newly selected row.
    ''' </summary>
    Private Sub DataGridView감사종합_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView감사종합.SelectionChanged
        DISP_감사종합_()
    End Sub

    ''' <summary>
    ''' Add and modify share SAVE_감사종합, and only the True or False flag differs.
    ''' </summary>
    Private Sub BT_추가등록_감사종합_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_추가등록_감사종합.Click
        SAVE_감사종합(True)
    End Sub

    Private Sub BT_수정등록_감사종합_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_수정등록_감사종합.Click
        SAVE_감사종합(False)
    End Sub
End Class
End Namespace
