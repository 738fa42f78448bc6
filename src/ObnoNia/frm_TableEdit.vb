' Shows a chosen database table in an editable grid and writes edits back through OLE DB, with a
' round trip through Excel. TABLE_VIEW_GRID learns the column names and types and loads the rows
' twice: once into DeleteGridView, and once into TableGrid with hidden copies of every column that
' keep the loaded values. Button4_Click walks the rows that TableGrid_CellEndEdit marked yellow
' and builds an INSERT or UPDATE for each, using the hidden copies as the WHERE clause. It then
' builds a DELETE for each removed row, taking the values from DeleteGridView. TOEXCELL_Click must
' run before FROMEXCELL_Click, because the import reads the sheet kept in mysheet and replaces the
' whole table with it inside one transaction.
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_TableEdit
    ''' <summary>
    ''' Rebuilt in each TABLE_VIEW_GRID call; the command builder is created on it but every write
    ''' below is hand-built SQL text.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    Dim schemaTable As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim Sql As String
    ''' <summary>
    ''' After TABLE_VIEW_GRID this is the table behind TableGrid, so its RowState values show which
    ''' rows the user deleted.
    ''' </summary>
    Dim d_table As New DataTable
    ''' <summary>
    ''' Not filled anywhere in this class; the first load goes into a new d_table bound to
    ''' DeleteGridView.
    ''' </summary>
    Dim Delete_table As New DataTable
    Dim Column_CNT As Integer
    ''' <summary>
    ''' Holds column names by position, indexes 0 to 200, so at most 201 columns fit.
    ''' </summary>
    Dim Column_Text(200) As String
    ''' <summary>
    ''' Type codes per column: 1 numeric, 2 Boolean, 3 DateTime, 0 everything else, which is written
    ''' as quoted text.
    ''' </summary>
    Dim Column_Type(200) As Integer
    ''' <summary>
    ''' Late-bound Excel objects set by TOEXCELL_Click and kept so that FROMEXCELL_Click can read
    ''' the same sheet later.
    ''' </summary>
    Dim ExcelApp, xlBook, mysheet
    ''' <summary>
    ''' Real table names; entry i belongs to combo item i, so cboTableName.SelectedIndex indexes it
    ''' directly.
    ''' </summary>
    Dim Table_Name() As String
    ''' <summary>
    ''' True while the grid is being reloaded, so TableGrid_RowsRemoved ignores rows removed by the
    ''' rebinding.
    ''' </summary>
    Dim Grid_Change As Boolean = False
    Public Sub TABLE_VIEW_GRID()
        On Error GoTo L0
        Grid_Change = True
        Me.Cursor = Cursors.WaitCursor
        ' This first query only discovers the column names through a reader; no rows are read from
        ' it.
        Dim SqlStr As String = "SELECT * FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        Dim RD As OleDbDataReader
        Dim I As Integer
        Dim DB As New OleDbCommand(SqlStr, PROJECT_CNN())
        If DB.Connection.State = ConnectionState.Closed Then
            Exit Sub
        End If
        RD = DB.ExecuteReader()
        Sql = "SELECT "
        Column_CNT = RD.FieldCount
        For I = 0 To RD.FieldCount - 1
            Column_Text(I) = RD.GetName(I)
            Sql += " [" & Column_Text(I) & "]"
            If I < Column_CNT - 1 Then
                Sql += ", "
            End If
        Next
        RD.Close()
        Sql += " FROM [" & Table_Name(cboTableName.SelectedIndex) & "] "
        ' Sorts by the first two columns, or by the only one. The second load below uses the same
        ' order so its row positions match this one.
        If Column_CNT > 1 Then
            Sql += " order by 1,2"
        Else
            Sql += " order by 1"
        End If
        d_Adapter = New OleDbDataAdapter(Sql, PROJECT_CNN)
        commandbuilder = New OleDbCommandBuilder(d_Adapter)
        d_table = New DataTable
        d_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        d_table.Clear()
        d_Adapter.Fill(d_table)
        ' The first load's table stays bound to DeleteGridView and keeps the values as loaded. The
        ' delete loop reads it by row index.
        DeleteGridView.DataSource = d_table
        Sql = "SELECT "
        For I = 0 To Column_CNT - 1
            Sql += " [" & Column_Text(I) & "], "
        Next
        ' Each column is selected a second time under an alias of name, "10" and position, so
        ' "Code" at index 0 becomes "Code100" and "Name" at index 1 becomes "Name101". Grid
        ' columns Column_CNT to 2*Column_CNT-1 then hold the loaded values.
        For I = 0 To Column_CNT - 1
            Sql += " [" & Column_Text(I) & "]  AS [" & Column_Text(I) & "10" & I & "] "
            If I < Column_CNT - 1 Then
                Sql += ", "
            End If
        Next
        Sql += " FROM [" & Table_Name(cboTableName.SelectedIndex) & "] "
        If Column_CNT > 1 Then
            Sql += " order by 1,2"
        Else
            Sql += " order by 1"
        End If
        d_Adapter = New OleDbDataAdapter(Sql, PROJECT_CNN)
        commandbuilder = New OleDbCommandBuilder(d_Adapter)
        d_table = New DataTable
        d_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        d_table.Clear()
        d_Adapter.Fill(d_table)
        TableGrid.DataSource = d_table
        For I = 0 To Column_CNT - 1

            ' Int16, Int32 and Int64 all contain "Int" and get code 1. A Decimal column matches
            ' none of the names and gets code 0, so it is written as quoted text.
            If d_table.Columns(I).DataType.Name = "Double" Or _
               d_table.Columns(I).DataType.Name = "Single" Or _
               d_table.Columns(I).DataType.Name.Contains("Int") Or _
               d_table.Columns(I).DataType.Name = "Long" Then
                Column_Type(I) = 1
            ElseIf d_table.Columns(I).DataType.Name = "Boolean" Then
                Column_Type(I) = 2
            ElseIf d_table.Columns(I).DataType.Name = "DateTime" Then
                Column_Type(I) = 3
            Else
                Column_Type(I) = 0
            End If
        Next
        ' Hides the copy columns. They stay in the grid and the table so that the UPDATE can read
        ' the loaded key values.
        For I = 0 To Column_CNT - 1
            TableGrid.Columns(I + Column_CNT).Visible = False
        Next
        ' Export becomes possible once a table is shown. Import waits for a fresh export, because
        ' it reads the sheet that the export created.
        TOEXCELL.Enabled = True
        FROMEXCELL.Enabled = False
        Me.Cursor = Cursors.Arrow
        Grid_Change = False
' Reached on success too, where Err.Number is 0 and no message appears.
L0:     If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    '/////////////콤보 인덱스 변경
    Private Sub cboTableName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTableName.SelectedIndexChanged
        TABLE_VIEW_GRID()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Query_Str_GRID As String
        Dim CurrentRowIndex, ColumnInt As Integer
        Dim KeyValue As Integer
        Dim PrimaryColumnWhereStr As String = ""
        On Error GoTo L1
        ' Nothing is saved while the NonName text box is empty.
        If NonName.Text = "" Then
            MsgBox("변경내용을 입력하세요")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        For CurrentRowIndex = 0 To TableGrid.RowCount - 1
            ' A yellow row header is the only sign of an edit, set in TableGrid_CellEndEdit. Rows
            ' changed any other way are not written.
            If TableGrid.Rows(CurrentRowIndex).HeaderCell.Style.BackColor = System.Drawing.Color.Yellow Then
                ' The first column acts as the key. For a numeric column it must be numeric;
                ' otherwise it must be neither null nor empty. Rows that fail are skipped without
                ' a message.
                If Column_Type(0) = 1 Then
                    If IsNumeric(TableGrid.Item(0, CurrentRowIndex).Value) Then
                        KeyValue = 1
                    Else
                        KeyValue = 0
                    End If
                ElseIf TypeOf TableGrid.Item(0, CurrentRowIndex).Value Is System.DBNull Then
                    KeyValue = 0
                ElseIf CStr(TableGrid.Item(0, CurrentRowIndex).Value) <> "" Then
                    KeyValue = 1
                Else
                    KeyValue = 0
                End If
                If KeyValue Then
                    ' A row is inserted when it is the grid's new-row line, or when the hidden
                    ' copy of its first column is null, which a row added after loading has.
                    If TableGrid.Rows(CurrentRowIndex).IsNewRow = True Or TypeOf TableGrid.Item(Column_CNT, CurrentRowIndex).Value Is System.DBNull Then
                        Sql = "INSERT INTO [" & Table_Name(cboTableName.SelectedIndex) & "] ( "
                        For ColumnInt = 0 To Column_CNT - 1
                            Sql += " [" & Column_Text(ColumnInt) & "]"
                            If ColumnInt < Column_CNT - 1 Then
                                Sql += ", "
                            End If
                        Next
                        Sql += " ) Values ( "
                        For ColumnInt = 0 To Column_CNT - 1
                            ' Null cells are replaced in the grid itself with 0, False, the
                            ' current time or an empty string, so the grid shows the value that
                            ' was written.
                            If TypeOf TableGrid.Item(ColumnInt, CurrentRowIndex).Value Is System.DBNull Then
                                If Column_Type(ColumnInt) = 1 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = 0
                                ElseIf Column_Type(ColumnInt) = 2 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = False
                                ElseIf Column_Type(ColumnInt) = 3 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = Now()
                                Else
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = ""
                                End If
                            End If
                            ' Booleans go in as 1 or 0 unquoted; dates go through DateLiteral.
                            If Column_Type(ColumnInt) = 2 Then
                                If TableGrid.Item(ColumnInt, CurrentRowIndex).Value Then
                                    Sql += "1 "
                                Else
                                    Sql += "0 "
                                End If
                            ElseIf Column_Type(ColumnInt) = 3 Then
                                Sql += DateLiteral(TableGrid.Item(ColumnInt, CurrentRowIndex).Value)
                            ElseIf Column_Type(ColumnInt) >= 1 Then
                                ' Type 1 is written unquoted through Val. Val reads only
                                ' the leading number, for example "12.5kW" gives 12.5.
                                Sql += Val(TableGrid.Item(ColumnInt, CurrentRowIndex).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
                            Else
                                ' Text is quoted, with each single quote doubled, so O'Brien
                                ' becomes 'O''Brien'.
                                Sql += " '" & Replace(CStr(TableGrid.Item(ColumnInt, CurrentRowIndex).Value), "'", "''") & "'"
                            End If
                            If ColumnInt < Column_CNT - 1 Then
                                Sql += ", "
                            End If
                        Next
                        Sql += ") "
                    Else
                        ' Every column is written in SET, whether or not its cell changed.
                        Sql = "UPDATE [" & Table_Name(cboTableName.SelectedIndex) & "] SET "
                        For ColumnInt = 0 To Column_CNT - 1
                            If TypeOf TableGrid.Item(ColumnInt, CurrentRowIndex).Value Is System.DBNull Then
                                If Column_Type(ColumnInt) = 1 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = 0
                                ElseIf Column_Type(ColumnInt) = 2 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = False
                                ElseIf Column_Type(ColumnInt) = 3 Then
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = Now()
                                Else
                                    TableGrid.Item(ColumnInt, CurrentRowIndex).Value = ""
                                End If
                            End If
                            If Column_Type(ColumnInt) = 2 Then
                                Sql += "  [" & Column_Text(ColumnInt) & "]  = "
                                If TableGrid.Item(ColumnInt, CurrentRowIndex).Value Then
                                    Sql += "1 "
                                Else
                                    Sql += "0  "
                                End If
                            ElseIf Column_Type(ColumnInt) = 3 Then
                                Sql += "  [" & Column_Text(ColumnInt) & "]  =  " & DateLiteral(TableGrid.Item(ColumnInt, CurrentRowIndex).Value) & " "
                            ElseIf Column_Type(ColumnInt) >= 1 Then
                                Sql += "  [" & Column_Text(ColumnInt) & "]  =  " & Val(TableGrid.Item(ColumnInt, CurrentRowIndex).Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                            Else
                                Sql += "  [" & Column_Text(ColumnInt) & "]  =  '" & CStr(TableGrid.Item(ColumnInt, CurrentRowIndex).Value).Replace("'", "''") & "' "
                            End If
                            If ColumnInt < Column_CNT - 1 Then
                                Sql += ", "
                            End If
                        Next
                        PrimaryColumnWhereStr = " "
                        ' The WHERE clause is built from the hidden copies, that is, the values as
                        ' loaded and not as edited. Null copies are skipped, because "= NULL"
                        ' would match no row.
                        For ColumnInt = Column_CNT To Column_CNT * 2 - 1
                            If TypeOf TableGrid.Item(ColumnInt, CurrentRowIndex).Value Is System.DBNull Then
                                Continue For
                            End If
                            If Column_Type(ColumnInt - Column_CNT) = 2 Then
                                PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt - Column_CNT) & "]  = "
                                If TableGrid.Item(ColumnInt, CurrentRowIndex).Value Then
                                    PrimaryColumnWhereStr += "1 "
                                Else
                                    PrimaryColumnWhereStr += "0  "
                                End If
                            ElseIf Column_Type(ColumnInt - Column_CNT) = 3 Then
                                PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt - Column_CNT) & "]  =  " & DateLiteral(TableGrid.Item(ColumnInt, CurrentRowIndex).Value) & " "
                            ElseIf Column_Type(ColumnInt - Column_CNT) >= 1 Then
                                PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt - Column_CNT) & "]  =  " & Val(TableGrid.Item(ColumnInt, CurrentRowIndex).Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                            Else
                                PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt - Column_CNT) & "]  =  '" & CStr(TableGrid.Item(ColumnInt, CurrentRowIndex).Value).Replace("'", "''") & "' "
                            End If
                            PrimaryColumnWhereStr += "  AND  "
                        Next
                        ' If every loaded value was null, no WHERE can be built, and the row is
                        ' skipped instead of updating the whole table.
                        If PrimaryColumnWhereStr = " " Then
                            Continue For
                        End If
                        ' Drops the leading space and the last five characters, "AND" and its two
                        ' trailing spaces. " " + "  [ID]  =  5 " + "  AND  " is 21 characters, and
                        ' Substring(1, 15) leaves "  [ID]  =  5   ".
                        PrimaryColumnWhereStr = PrimaryColumnWhereStr.Substring(1, PrimaryColumnWhereStr.Length - 6)
                        Sql += " WHERE " & PrimaryColumnWhereStr
                    End If
                    Dim cmd As New OleDbCommand(Sql, PROJECT_CNN())
                    cmd.ExecuteNonQuery()
                End If
            End If
        Next
        ' A row removed from the bound grid stays in d_table with RowState Deleted until the next
        ' reload, so this loop finds it.
        For CurrentRowIndex = 0 To d_table.Rows.Count - 1
            Dim targetRow As DataRow = d_table.Rows(CurrentRowIndex)
            If d_table.Rows(CurrentRowIndex).RowState = DataRowState.Deleted Then
                Sql = "DELETE  FROM  [" & Table_Name(cboTableName.SelectedIndex) & "]  "
                PrimaryColumnWhereStr = " "
                For ColumnInt = 0 To Column_CNT - 1
                    ' The deleted row's values are read from DeleteGridView at the same index,
                    ' which relies on both loads listing rows in the same order.
                    If TypeOf DeleteGridView.Item(ColumnInt, CurrentRowIndex).Value Is System.DBNull Then
                        Continue For
                    End If
                    If Column_Type(ColumnInt) = 2 Then
                        PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt) & "]  = "
                        If DeleteGridView.Item(ColumnInt, CurrentRowIndex).Value Then
                            PrimaryColumnWhereStr += "1 "
                        Else
                            PrimaryColumnWhereStr += "0  "
                        End If
                    ElseIf Column_Type(ColumnInt) = 3 Then
                        PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt) & "]  =  " & DateLiteral(DeleteGridView.Item(ColumnInt, CurrentRowIndex).Value) & " "
                    ElseIf Column_Type(ColumnInt) >= 1 Then
                        PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt) & "]  =  " & Val(DeleteGridView.Item(ColumnInt, CurrentRowIndex).Value).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
                    Else
                        PrimaryColumnWhereStr += "  [" & Column_Text(ColumnInt) & "]  =  '" & CStr(DeleteGridView.Item(ColumnInt, CurrentRowIndex).Value).Replace("'", "''") & "' "
                    End If
                    PrimaryColumnWhereStr += "  AND  "
                Next
                ' If every column was null, the row is skipped, so a DELETE never runs without a
                ' WHERE clause.
                If PrimaryColumnWhereStr = " " Then
                    Continue For
                End If
                PrimaryColumnWhereStr = PrimaryColumnWhereStr.Substring(1, PrimaryColumnWhereStr.Length - 6)
                Sql += " WHERE " & PrimaryColumnWhereStr

                Dim cmd As New OleDbCommand(Sql, PROJECT_CNN())
                cmd.ExecuteNonQuery()

            End If
        Next

        MsgBox("저장되었습니다")
        FROMEXCELL.Enabled = False
        Me.Cursor = Cursors.Arrow
        ' Reloading rebuilds the grid, which clears the yellow marks and the Deleted rows.
        TABLE_VIEW_GRID()
L1:
        ' Query_Str_GRID is never assigned here, so only the error number and description carry
        ' content.
        If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]" & vbCrLf & Query_Str_GRID)
    End Sub

    Private Sub frm_TableEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' Only fills the combo. A table is loaded when the user picks an item and
        ' SelectedIndexChanged calls TABLE_VIEW_GRID.
        Me.cboTableName_Set()
        FROMEXCELL.Enabled = False
        TOEXCELL.Enabled = False
    End Sub

    Private Sub TOEXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOEXCELL.Click
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        Dim Xcntr, ycntr As Integer
        ExcelApp = CreateObject("Excel.Application")          ' 액셀 open
        xlBook = ExcelApp.Workbooks.Add                       ' 새문서 추가
        mysheet = xlBook.Worksheets(1)                        ' 첫번째 sheet 선정
        ' Row 1 gets the column names. Only the first Column_CNT columns are exported, so the
        ' hidden copies stay out of the sheet.
        For Xcntr = 0 To Column_CNT - 1
            mysheet.Cells(1, Xcntr + 1).Value = d_table.Columns(Xcntr).ColumnName
        Next

        ' Data starts at sheet row 2. Grid row r goes to sheet row r + 2.
        For Xcntr = 0 To TableGrid.RowCount - 1
            For ycntr = 0 To Column_CNT - 1
                mysheet.Cells((Xcntr + 2), (ycntr + 1)).Value = TableGrid.Item(ycntr, Xcntr).Value
            Next
        Next

        mysheet.Cells.EntireColumn.AutoFit()
        ExcelApp.Visible = True                              ' 엑셀 open
        ' Import is enabled only after the sheet exists in mysheet.
        FROMEXCELL.Enabled = True
L0:
        ' Runs on success as well; the failure message appears only when Err.Number is set.
        System.Windows.Forms.Cursor.Current = Cursors.Default
        If Err.Number Then
            MsgBox("그리드의 내용을 엑셀로 보내기 실패하였습니다.")
        End If
    End Sub
    Private Sub FROMEXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FROMEXCELL.Click
        Dim ImportTran As OleDbTransaction = Nothing
        On Error GoTo L0
        ' ExcelApp is set only by TOEXCELL_Click; if the user closed the workbook, nothing
        ' happens.
        If ExcelApp.activeworkbook Is Nothing Then
            Exit Sub
        End If
        Dim ColumnCnt As Integer
        Dim XCntr As Integer
        Dim KeyValue As Integer
        Me.Cursor = Cursors.WaitCursor
        ' Keeps Excel from prompting when ExcelApp.Quit runs after the import.
        ExcelApp.DisplayAlerts = False
        ' Every stored row is removed first, so the sheet becomes the whole table. Statements run
        ' in one transaction, so an error or a failed key check undoes the whole import.
        Sql = " DELETE FROM [" & Table_Name(cboTableName.SelectedIndex) & "]"
        Dim cmd As New OleDbCommand(Sql, PROJECT_CNN())
        ' The transaction is started on the connection returned by PROJECT_CNN, and every later
        ' insert in the import runs on that same connection and transaction.
        ImportTran = cmd.Connection.BeginTransaction()
        cmd.Transaction = ImportTran
        cmd.ExecuteNonQuery()
        Dim OneRowSql As String
        Dim HeadSql As String
        HeadSql = "INSERT INTO [" & Table_Name(cboTableName.SelectedIndex) & "] ( "
        ' Sheet columns map to table columns by position; the header row is not read.
        For ColumnCnt = 0 To Column_CNT - 1
            HeadSql += " [" & Column_Text(ColumnCnt) & "]"
            If ColumnCnt < Column_CNT - 1 Then
                HeadSql += ", "
            End If
        Next
        HeadSql += " ) Values ( "
        ' Reads from sheet row 2 until the first empty cell in column A, for at most 100001 rows.
        For XCntr = 0 To 100000
            If CStr(mysheet.Cells((XCntr + 2), 1).Value) = "" Then Exit For
            OneRowSql = HeadSql
            ' Rows with an empty first cell end the loop earlier, so only a non-numeric key in a
            ' numeric first column reaches the Else branch.
            If Column_Type(0) = 1 Then
                If IsNumeric(mysheet.Cells((XCntr + 2), 1).Value) Then
                    KeyValue = 1
                Else
                    KeyValue = 0
                End If
            Else
                If CStr(mysheet.Cells((XCntr + 2), 1).Value) = "" Then
                    KeyValue = 0
                Else
                    KeyValue = 1
                End If
            End If
            If KeyValue = 1 Then
                For ColumnCnt = 0 To Column_CNT - 1
                    ' Non-empty date cells are written as quoted date literals. Types 1, 2 and
                    ' other type 3 cells go through Val unquoted. Text cells are quoted with
                    ' their single quotes doubled.
                    If Column_Type(ColumnCnt) = 3 AndAlso mysheet.Cells((XCntr + 2), ColumnCnt + 1).Value IsNot Nothing Then
                        OneRowSql += DateLiteral(mysheet.Cells((XCntr + 2), ColumnCnt + 1).Value)
                    ElseIf Column_Type(ColumnCnt) >= 1 Then
                        OneRowSql += Val(mysheet.Cells((XCntr + 2), ColumnCnt + 1).Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    Else
                        If mysheet.Cells((XCntr + 2), ColumnCnt + 1).Value Is Nothing Then
                            OneRowSql += " ''"
                        Else
                            OneRowSql += " '" & CStr(mysheet.Cells((XCntr + 2), ColumnCnt + 1).Value).Replace("'", "''") & "'"
                        End If
                    End If
                    If ColumnCnt < Column_CNT - 1 Then
                        OneRowSql += ", "
                    End If
                Next
                OneRowSql += ") "
                Sql = OneRowSql
                Dim cmd1 As New OleDbCommand(Sql, cmd.Connection, ImportTran)
                cmd1.ExecuteNonQuery()
            Else
                ' Raising the error jumps to L0, where the still-open transaction is rolled back,
                ' so the table keeps its rows from before the import.
                Err.Raise(vbObjectError + 1, , "첫 열 값이 숫자가 아닙니다: " & (XCntr + 2) & "행")
            End If
        Next
        ImportTran.Commit()
        ' Clearing the reference after Commit keeps L0 from rolling back a finished import.
        ImportTran = Nothing
        MsgBox("저장되었습니다")
        FROMEXCELL.Enabled = False
        ExcelApp.Quit()
        TABLE_VIEW_GRID()
L0:     Me.Cursor = Cursors.Arrow
        ' L0 also runs after success, when ImportTran is Nothing and nothing is rolled back.
        If ImportTran IsNot Nothing Then ImportTran.Rollback()
        If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Public Sub cboTableName_Set()
        On Error GoTo L0
        ' The combo shows the second field, TABLE_NAME. The first field, NAME, is kept in
        ' Table_Name and used in the SQL.
        Dim cmd As New OleDbCommand("SELECT [NAME], [TABLE_NAME] from TABLE_T where [VIEW] = 1", PROJECT_CNN())
        Dim RD As OleDbDataReader
        RD = cmd.ExecuteReader()

        cboTableName.Items.Clear()
        ' Starts with room for 101 tables and grows as needed. Table_Name(i) belongs to combo item i.
        ReDim Table_Name(100)
        Dim cNT As Integer = 0
        With RD
            While (.Read())
                cboTableName.Items.Add(.GetValue(1))
                ' When the count passes the upper bound the array doubles. The 102nd row, with cNT
                ' 101, makes the upper bound 202.
                If cNT > UBound(Table_Name) Then ReDim Preserve Table_Name(cNT * 2)
                Table_Name(cNT) = .GetValue(0)
                cNT += 1
            End While
        End With
        RD.Close()

L0:
        If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        Exit Sub
    End Sub

    Private Sub TableGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TableGrid.CellEndEdit
        ' Colors the edited cell. The header color on the next line is what Button4_Click checks.
        TableGrid.Item(TableGrid.CurrentCell.ColumnIndex, TableGrid.CurrentRow.Index).Style.BackColor = System.Drawing.Color.Yellow
        TableGrid.CurrentRow.HeaderCell.Style.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub TableGrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles TableGrid.RowsRemoved
        ' This is the only step in the handler, so it returns in both cases; deletes are found
        ' later through d_table's RowState.
        If Grid_Change Then Exit Sub
    End Sub

    ''' <summary>
    ''' Formats a value as a quoted ISO-style text with milliseconds, such as
    ''' 'yyyy-MM-ddTHH:mm:ss.fff' filled in. CDate fails on non-date input, and that failure goes to
    ''' the caller's error handler.
    ''' </summary>
    Private Function DateLiteral(ByVal Value As Object) As String
        Return "'" & CDate(Value).ToString("yyyy-MM-dd'T'HH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture) & "'"
    End Function
End Class
End Namespace
