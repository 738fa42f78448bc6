' Lets a user pick a table listed in TABLE_T, edit its rows in a grid, and write the result back
' either from the grid or from an Excel sheet. Choosing a table fills d_table and records each
' column's caption and type code in Column_Text and Column_Type, which both save paths rely on.
' Each save first copies the table's current rows into 백업테이블 with the user's change note. Then,
' inside one transaction, it deletes every row and reinserts the edited ones. The Excel import
' depends on TOEXCELL having run first, because it reads back the workbook that the export
' created.
Namespace ObnoNia
Public Class frm_TableEdit_Old
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    Dim schemaTable As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim Sql As String
    Dim d_table As New DataTable
    ''' <summary>
    ''' Column_Text and Column_Type are indexed by grid column position and hold entries 0 to 200.
    ''' Column_Type uses 1 for numeric, 2 for Boolean, 3 for DateTime and 0 for everything else.
    ''' </summary>
    Dim Column_Text(200) As String
    Dim Column_Type(200) As Integer
    Dim FAN_TYPE(20) As String
    Private Sub cboTableName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTableName.SelectedIndexChanged
        On Error GoTo ErrHandle
        Cursor = Cursors.WaitCursor
        ' The default query reads every column of the table behind the selected combo entry,
        ' sorted by its first column. Table_Name is indexed in step with the combo items.
        d_Adapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [" & Table_Name(cboTableName.SelectedIndex) & "] order by 1", PROJECT_CNN)
        ' For 정보목록 the query becomes a join with FAN, so the fan kind and type names appear as
        ' columns 1 and 2. These columns are not stored in 정보목록, which is why every save path
        ' skips positions 1 and 2.
        If Table_Name(cboTableName.SelectedIndex) = "정보목록" Then
            Dim S_SQL As String
            S_SQL = "SELECT a.FanType as FanType, b.Name as FAN종류, b.TYPENAME as FAN타입, [No], Model, [안전율], 날개깃수, 날개중량, 팬중량, 방진갯수, SEARCHRPM, 날개경, DIA, X, Y, 출구유속, GD2, [TEST_TUBE], [사용유무], a.FanName as FanName"
            S_SQL = S_SQL & " FROM [" & Table_Name(cboTableName.SelectedIndex) & "] as a, FAN as B where a.fantype = b.fantype order by a.FanType, [MODEL]"
            d_Adapter = New System.Data.OleDb.OleDbDataAdapter(S_SQL, PROJECT_CNN)
        End If

        commandbuilder = New System.Data.OleDb.OleDbCommandBuilder(d_Adapter)
        d_table = New DataTable
        d_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        d_table.Clear()
        d_Adapter.Fill(d_table)
        TableGrid.DataSource = d_table
        Dim nloop As Integer
        For nloop = 0 To d_table.Columns.Count - 1
            Column_Text(nloop) = d_table.Columns(nloop).Caption
            ' Any type name containing Int, such as Int16 or UInt64, counts as numeric here, so
            ' those columns are later written through Val.
            If d_table.Columns(nloop).DataType.Name = "Double" Or d_table.Columns(nloop).DataType.Name = "Single" Or d_table.Columns(nloop).DataType.Name.Contains("Int") Or d_table.Columns(nloop).DataType.Name = "Long" Then
                Column_Type(nloop) = 1
            ElseIf d_table.Columns(nloop).DataType.Name = "Boolean" Then
                Column_Type(nloop) = 2
            ElseIf d_table.Columns(nloop).DataType.Name = "DateTime" Then
                Column_Type(nloop) = 3
            Else
                Column_Type(nloop) = 0
            End If
        Next
        ' Export becomes possible once a table is loaded, while import stays off until an export
        ' has opened a workbook.
        TOEXCELL.Enabled = True
        FROMEXCELL.Enabled = False
        Cursor = Cursors.Arrow
' Normal completion also falls through to this label. Err.Number is then 0, so no message appears.
ErrHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid back to the selected table. The note in NonName is required because it is
    ''' stored as the backup row's 백업내용 through the ? parameter.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error GoTo ErrHandle
        If NonName.Text = "" Then
            MsgBox("변경내용을 입력하세요")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        Dim IsData As Integer
        Dim J_LOOP, LOOP1, K_LOOP As Integer
        Dim Trans As System.Data.OleDb.OleDbTransaction = Nothing
        Dim Sql_Str As String
        ' Backup fields are numbered from 1 while table columns start at 0, so field J holds
        ' column J-1, and only the first 40 columns are copied. For example, J = 5 gives 필드05 and
        ' column 4. For 정보목록, fields 02 and 03 stay empty to match the skipped columns 1 and 2.
        Sql_Str = "INSERT INTO 백업테이블 ( 백업내용, 날짜, 테이블명, 컴퓨터명, "
        For J_LOOP = 1 To IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count)
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (J_LOOP = 2 Or J_LOOP = 3) Then Continue For
            Sql_Str += " 필드" & IIf(J_LOOP < 10, "0" & J_LOOP, J_LOOP)
            If J_LOOP < IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) Then Sql_Str = Sql_Str & ", "
        Next J_LOOP
        Sql_Str = Sql_Str + ") "
        Sql = Sql_Str
        Sql = Sql + " SELECT ?, "
        Sql = Sql + " '" & Now & "', "
        Sql = Sql + " '" & Table_Name(cboTableName.SelectedIndex) & "', "
        Sql = Sql + " '" & System.Net.Dns.GetHostName & "', "
        For J_LOOP = 0 To IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) - 1
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (J_LOOP = 1 Or J_LOOP = 2) Then Continue For
            Sql = Sql + " [" & Column_Text(J_LOOP) & "]"
            If J_LOOP < IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) - 1 Then Sql = Sql & ", "
        Next J_LOOP

        Sql = Sql + " FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        Dim myquery As New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN)
        myquery.Parameters.AddWithValue("@Content", NonName.Text)
        ' The backup runs before the transaction begins, so its rows remain even if the later
        ' delete or inserts are rolled back.
        myquery.ExecuteNonQuery()
        ' The delete and every insert share Trans, so a failure on any row restores the table's
        ' previous contents through the rollback in the handler.
        Trans = PROJECT_CNN.BeginTransaction()
        Sql = " DELETE FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        myquery = New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN, Trans)
        myquery.ExecuteNonQuery()
        ' The column list is built once and copied into tmp_str for each row, so the values
        ' appended below must follow the same column order and the same skips.
        Sql_Str = "INSERT INTO [" & Table_Name(cboTableName.SelectedIndex) & "] ( "
        For J_LOOP = 0 To d_table.Columns.Count - 1
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (J_LOOP = 1 Or J_LOOP = 2) Then Continue For
            Sql_Str = Sql_Str + " [" & Column_Text(J_LOOP) & "]"
            If J_LOOP < d_table.Columns.Count - 1 Then Sql_Str = Sql_Str & ", "
        Next J_LOOP

        Sql_Str = Sql_Str + " ) Values ( "
        For K_LOOP = 0 To TableGrid.RowCount - 1
            Dim tmp_str As String = Sql_Str
            Dim Param_Values As New List(Of Object)
            ' A row is written only when its first cell holds a key: a number when the first
            ' column is numeric, otherwise any non-null, non-empty value. Other rows, such as a
            ' blank last row, are left out of the reinserted table.
            If Column_Type(0) = 1 Then
                If IsNumeric(TableGrid.Item(0, K_LOOP).Value) Then
                    IsData = 1
                Else
                    IsData = 0
                End If
            ElseIf TypeOf TableGrid.Item(0, K_LOOP).Value Is DBNull Then
                IsData = 0
            Else
                If TableGrid.Item(0, K_LOOP).Value <> Nothing And TableGrid.Item(0, K_LOOP).Value <> "" Then
                    IsData = 1
                Else
                    IsData = 0
                End If
            End If

            If IsData = 1 Then
                For LOOP1 = 0 To d_table.Columns.Count - 1
                    ' Null cells are overwritten in the grid itself with 0, False, the current
                    ' time or an empty string, so after saving the grid shows these defaults
                    ' instead of blanks.
                    If TypeOf TableGrid.Item(LOOP1, K_LOOP).Value Is DBNull Then
                        If Column_Type(LOOP1) = 1 Then
                            TableGrid.Item(LOOP1, K_LOOP).Value = 0
                        ElseIf Column_Type(LOOP1) = 2 Then
                            TableGrid.Item(LOOP1, K_LOOP).Value = False
                        ElseIf Column_Type(LOOP1) = 3 Then
                            TableGrid.Item(LOOP1, K_LOOP).Value = Now
                        Else
                            TableGrid.Item(LOOP1, K_LOOP).Value = ""
                        End If
                    End If
                    If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (LOOP1 = 1 Or LOOP1 = 2) Then Continue For
                    If Column_Type(LOOP1) = 1 Or Column_Type(LOOP1) = 2 Then
                        ' Types 1 and 2 are written into the SQL text through Val, which keeps only
                        ' the leading number. For example, "12.5kW" becomes 12.5 and non-numeric
                        ' text becomes 0. Date and text columns go in as parameters.
                        tmp_str += Val(TableGrid.Item(LOOP1, K_LOOP).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf Column_Type(LOOP1) = 3 Then
                        ' OleDb binds ? placeholders by position, not by name, so each parameter
                        ' must be added in the same order as its placeholder. The repeated name
                        ' @Value has no effect.
                        tmp_str += " ?"
                        Param_Values.Add(Date_Param(TableGrid.Item(LOOP1, K_LOOP).Value))
                    Else
                        tmp_str += " ?"
                        Param_Values.Add(Convert.ToString(TableGrid.Item(LOOP1, K_LOOP).Value))
                    End If

                    If LOOP1 < d_table.Columns.Count - 1 Then tmp_str += ", "
                Next LOOP1
                tmp_str += ") "
                Sql = tmp_str
                Dim myquery2 As New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN, Trans)
                For Each Param_Value As Object In Param_Values
                    myquery2.Parameters.AddWithValue("@Value", Param_Value)
                Next
                myquery2.ExecuteNonQuery()
            End If
        Next
        Trans.Commit()
        MsgBox("저장되었습니다")
        FROMEXCELL.Enabled = False
        Cursor = Cursors.Arrow
ErrHandle:
        If Err.Number <> 0 Then
            ' Trans.Connection becomes Nothing once the transaction is committed or rolled back,
            ' so this rolls back only a save that failed while the transaction was still open. A
            ' failure before BeginTransaction has no Trans to roll back.
            If Trans IsNot Nothing AndAlso Trans.Connection IsNot Nothing Then Trans.Rollback()
            ' Sql_Str holds whichever column list was being built when the error struck: the
            ' backup list or the insert list.
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]" & vbCrLf & _
                   "" & Sql_Str & "")
        End If
    End Sub

    ''' <summary>
    ''' Turns a grid or sheet value into a date parameter. Nothing, DBNull or an empty string become
    ''' DBNull, and any other value goes through CDate with its fractional seconds dropped, so
    ''' 12:30:45.678 becomes 12:30:45. A value CDate cannot read raises an error, which the calling
    ''' save's handler turns into a rollback.
    ''' </summary>
    Private Function Date_Param(ByVal Value As Object) As Object
        If Value Is Nothing OrElse IsDBNull(Value) OrElse CStr(Value) = "" Then Return DBNull.Value
        Dim D As Date = CDate(Value)
        Return New Date(D.Year, D.Month, D.Day, D.Hour, D.Minute, D.Second)
    End Function

    ''' <summary>
    ''' Fills the table list and keeps both Excel buttons off until a table is chosen.
    ''' </summary>
    Private Sub frm_TableEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        cboTableName_Set()
        FROMEXCELL.Enabled = False
        TOEXCELL.Enabled = False
    End Sub
    ''' <summary>
    ''' The late-bound Excel objects are kept between clicks because FROMEXCELL reads back the exact
    ''' sheet that TOEXCELL created.
    ''' </summary>
    Dim ExcelApp, xlBook, mysheet As Object
    ''' <summary>
    ''' Holds the table names used in SQL, in the same order as the combo items. cboTableName_Set
    ''' sizes it to 101 entries.
    ''' </summary>
    Dim Table_Name() As String
    ''' <summary>
    ''' Writes the column names to row 1 and every grid row from row 2 down, in grid column order,
    ''' so sheet column c holds grid column c-1. The import depends on that mapping.
    ''' </summary>
    Private Sub TOEXCELL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOEXCELL.Click
        Cursor = Cursors.WaitCursor
        ExcelApp = START_EXCELL()
        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)
        Dim J_LOOP, K_LOOP As Integer
        For J_LOOP = 0 To d_table.Columns.Count - 1
            mysheet.Cells(1, J_LOOP + 1).Value = d_table.Columns(J_LOOP).ColumnName
        Next J_LOOP

        For K_LOOP = 0 To TableGrid.RowCount - 1
            For J_LOOP = 0 To d_table.Columns.Count - 1
                mysheet.Cells(K_LOOP + 2, J_LOOP + 1).Value = TableGrid.Item(J_LOOP, K_LOOP).Value
            Next
        Next
        mysheet.Cells.EntireColumn.AutoFit()
        ExcelApp.Visible = True
        FROMEXCELL.Enabled = True
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Imports the sheet created by the last export, not whichever sheet is active. It only checks
    ''' that Excel still has a workbook open. The header row is not read, so columns must stay in
    ''' their exported order.
    ''' </summary>
    Private Sub FROMEXCELL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FROMEXCELL.Click
        On Error GoTo ErrHandle
        If ExcelApp.activeworkbook Is Nothing Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' Alerts are turned off so that Quit at the end closes the unsaved workbook without a save
        ' prompt.
        ExcelApp.DisplayAlerts = False
        Dim LOOP1, LOOP2 As Integer
        Dim IsData As Integer
        Dim Sql_Str As String
        Dim Trans As System.Data.OleDb.OleDbTransaction = Nothing
        If NonName.Text = "" Then
            MsgBox("변경내용을 입력하세요")
            ExcelApp.DisplayAlerts = True
            Cursor = Cursors.Arrow
            Exit Sub
        End If
        ExcelApp.Visible = False
        Sql_Str = "INSERT INTO 백업테이블 ( 백업내용, 날짜, 테이블명, 컴퓨터명, "
        ' As in the grid save, this list is capped at 40 columns.
        For LOOP1 = 1 To IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count)
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (LOOP1 = 2 Or LOOP1 = 3) Then Continue For
            Sql_Str += " 필드" & IIf(LOOP1 < 10, "0" & LOOP1.ToString, LOOP1)
            If LOOP1 < IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) Then Sql_Str = Sql_Str & ", "
        Next LOOP1
        Sql_Str = Sql_Str + ") "
        Sql = Sql_Str
        Sql = Sql + " SELECT ?, "
        Sql = Sql + " '" & Now & "', "
        Sql = Sql + " '" & Table_Name(cboTableName.SelectedIndex) & "', "
        Sql = Sql + " '" & System.Net.Dns.GetHostName & "', "
        For LOOP1 = 0 To IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) - 1
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (LOOP1 = 1 Or LOOP1 = 2) Then Continue For
            Sql = Sql + " [" & Column_Text(LOOP1) & "]"
            If LOOP1 < IIf(d_table.Columns.Count > 40, 40, d_table.Columns.Count) - 1 Then Sql = Sql & ", "
        Next LOOP1

        Sql = Sql + " FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        Dim myquery As New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN)
        myquery.Parameters.AddWithValue("@Content", NonName.Text)
        myquery.ExecuteNonQuery()
        Trans = PROJECT_CNN.BeginTransaction()
        Sql = " DELETE FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        myquery = New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN, Trans)
        myquery.ExecuteNonQuery()

        Sql_Str = "INSERT INTO [" & Table_Name(cboTableName.SelectedIndex) & "] ( "
        For LOOP1 = 0 To d_table.Columns.Count - 1
            If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (LOOP1 = 1 Or LOOP1 = 2) Then Continue For
            Sql_Str = Sql_Str + " [" & Column_Text(LOOP1) & "]"
            If LOOP1 < d_table.Columns.Count - 1 Then Sql_Str = Sql_Str & ", "
        Next LOOP1

        Sql_Str = Sql_Str + " ) Values ( "
        Dim TMP_STR As String
        ' Rows are read from sheet row 2 down to the first row whose column A is empty, up to
        ' 100001 rows. For example, data in rows 2 to 6 with row 7 empty gives five inserts.
        For LOOP1 = 0 To 100000
            If CStr(mysheet.Cells(LOOP1 + 2, 1).Value) = "" Then Exit For
            TMP_STR = Sql_Str
            Dim Param_Values As New List(Of Object)

            If Column_Type(0) = 1 Then
                If IsNumeric(mysheet.Cells(LOOP1 + 2, 1).Value) Then
                    IsData = 1
                Else
                    IsData = 0
                End If
            Else
                If CStr(mysheet.Cells(LOOP1 + 2, 1).Value) = "" Then
                    IsData = 0
                Else
                    IsData = 1
                End If
            End If

            If IsData = 1 Then
                ' Unlike the grid save, empty cells get no defaults here: Date_Param turns an
                ' empty date into DBNull, and an empty text cell becomes an empty string through
                ' Convert.ToString.
                For LOOP2 = 0 To d_table.Columns.Count - 1
                    If Table_Name(cboTableName.SelectedIndex) = "정보목록" And (LOOP2 = 1 Or LOOP2 = 2) Then Continue For
                    If Column_Type(LOOP2) = 1 Or Column_Type(LOOP2) = 2 Then
                        TMP_STR += Val(mysheet.Cells(LOOP1 + 2, LOOP2 + 1).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf Column_Type(LOOP2) = 3 Then
                        TMP_STR += " ?"
                        Param_Values.Add(Date_Param(mysheet.Cells(LOOP1 + 2, LOOP2 + 1).Value))
                    Else
                        TMP_STR += " ?"
                        Param_Values.Add(Convert.ToString(mysheet.Cells(LOOP1 + 2, LOOP2 + 1).Value))
                    End If
                    If LOOP2 < d_table.Columns.Count - 1 Then TMP_STR += ", "
                Next LOOP2
                TMP_STR += ") "
                Sql = TMP_STR
                Dim myquery2 As New System.Data.OleDb.OleDbCommand(Sql, PROJECT_CNN, Trans)
                For Each Param_Value As Object In Param_Values
                    myquery2.Parameters.AddWithValue("@Value", Param_Value)
                Next
                myquery2.ExecuteNonQuery()
            Else
                ' A non-numeric first cell under a numeric first column stops the whole import.
                ' The raised error names the sheet row, and the handler rolls back the delete, so
                ' the table keeps its old rows.
                Err.Raise(vbObjectError + 1, , "첫 열 값이 숫자가 아닙니다: " & (LOOP1 + 2) & "행")
            End If
        Next
        Trans.Commit()
        MsgBox("저장되었습니다")
        FROMEXCELL.Enabled = False
        ' Excel is closed only after the commit has succeeded.
        ExcelApp.Quit()
        Cursor = Cursors.Arrow
ErrHandle:
        If Err.Number <> 0 Then
            If Trans IsNot Nothing AndAlso Trans.Connection IsNot Nothing Then Trans.Rollback()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Loads the tables to offer from TABLE_T rows with VIEW = 1. The second selected column
    ''' becomes the combo text, and the first is stored in Table_Name at the same index as the table
    ''' name used in SQL.
    ''' </summary>
    Public Sub cboTableName_Set()
        On Error GoTo ErrHandle
        Dim MYREADER As System.Data.OleDb.OleDbDataReader
        Dim ADOCMD As System.Data.OleDb.OleDbCommand
        Dim NLOOP As Integer
        ADOCMD = New System.Data.OleDb.OleDbCommand("SELECT [NAME], [TABLE_NAME] from TABLE_T where [VIEW] = 1", PROJECT_CNN)
        MYREADER = ADOCMD.ExecuteReader
        cboTableName.Items.Clear()
        ' Table_Name has slots 0 to 100. A reader returning more rows raises an error, which the
        ' handler reports, and the combo keeps the items already added.
        ReDim Table_Name(100)

        NLOOP = 0
        With MYREADER
            Do While .Read
                cboTableName.Items.Add(.GetValue(1))
                Table_Name(NLOOP) = .GetValue(0)
                NLOOP += 1
            Loop
        End With
        MYREADER.Close()
ErrHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
End Class
End Namespace
