' Saves, prints and opens the internal-audit plan for a chosen year, and loads the audit checklist
' and result grids. Saving reads DataGridView감사년도 and replaces that year's rows in TABLE_NAME
' inside one transaction on PROJECT_CNN. Printing writes the same grid into a per-year copy of the
' 감사절차서.xls workbook, where each month flag becomes a cell border. The handlers share form-level
' state: PROJECT_CNN, the path in OPEN화일, the Excel objects, and the commandbuilder field.
' Choosing a checklist row fills the header text boxes first; the detail query then reads
' 페이지.Text.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid's last row is never saved, because the loop stops at RowCount - 2. A grid with one
    ''' row or fewer returns before any transaction is opened.
    ''' </summary>
    Private Sub 감사계획_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 감사계획_SAVE.Click
        On Error GoTo ERR_SECTION
        '//
        Dim i As Integer
        Dim K As Integer
        Dim 감사적용 As Integer
        Dim 감사적용내용 As String
        Dim TABLE_NAME이름 As String
        Dim TABLE_NAME_CONTENTS As String
        Dim mycommand As OleDbCommand
        Dim tran As OleDbTransaction = Nothing
        Const PROCEDURE_NAME As String = "감사계획_SAVE"

        If DataGridView감사년도.RowCount <= 1 Then Exit Sub


        ' The year's plan is replaced by deleting every row for that 년도 and inserting the grid
        ' rows again. If a later insert fails, the delete and the earlier inserts are rolled back.
        tran = PROJECT_CNN.BeginTransaction()
        ' OleDb binds ? placeholders by position, not by name. Parameters must be added in the
        ' same order as the placeholders appear, here and in every insert below.
        mycommand = New OleDbCommand("delete from " & TABLE_NAME & " where 년도 = ?", PROJECT_CNN)
        mycommand.Transaction = tran
        mycommand.Parameters.AddWithValue("@년도", 감사계획서_년도.Text)
        mycommand.ExecuteNonQuery()

        For i = 0 To DataGridView감사년도.RowCount - 2
            ' The column list and the VALUES list grow together. Three fixed columns, twelve month
            ' columns and [감사적용] give 16 columns and 16 placeholders, matched by 16 parameters in
            ' the same order.
            TABLE_NAME이름 = "INSERT INTO [" & TABLE_NAME & "] ([년도], [작성일자], [팀명]"
            TABLE_NAME_CONTENTS = ") VALUES (?, ?, ?"
            mycommand = New OleDbCommand("", PROJECT_CNN)
            mycommand.Transaction = tran
            mycommand.Parameters.AddWithValue("@년도", 감사계획서_년도.Text)
            ' Format pads month and day to two digits, so month 3, day 5 becomes the year followed
            ' by "0305". Every row saved in one click gets the same eight-character text.
            mycommand.Parameters.AddWithValue("@작성일자", Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00"))
            ' An empty team cell is passed as DBNull, so the column is stored as null rather than
            ' as a missing parameter value.
            If DataGridView감사년도.Item(DataGridView감사년도.Columns("팀명").Index, i).Value Is Nothing Then
                mycommand.Parameters.AddWithValue("@팀명", System.DBNull.Value)
            Else
                mycommand.Parameters.AddWithValue("@팀명", DataGridView감사년도.Item(DataGridView감사년도.Columns("팀명").Index, i).Value)
            End If
            For K = 1 To 12
                ' Each month cell becomes 0 or 1: Nothing or DBNull gives 0, and otherwise CBool
                ' decides. A checked cell (True) gives 1 and an unchecked one gives 0.
                If DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & K & "월").Index, i).Value Is Nothing Then
                    감사적용 = 0
                ElseIf DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & K & "월").Index, i).Value Is System.DBNull.Value Then
                    감사적용 = 0
                ElseIf CBool(DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & K & "월").Index, i).Value) Then
                    감사적용 = 1
                Else
                    감사적용 = 0
                End If
                TABLE_NAME이름 = TABLE_NAME이름 & ", [_" & K & "월]"
                TABLE_NAME_CONTENTS = TABLE_NAME_CONTENTS & ", ?"
                mycommand.Parameters.AddWithValue("@_" & K & "월", 감사적용)
            Next
            감사적용내용 = ""
            ' A DBNull note is saved as an empty string, not as null.
            If DataGridView감사년도.Item(DataGridView감사년도.Columns("감사적용").Index, i).Value Is System.DBNull.Value Then
            Else
                감사적용내용 = DataGridView감사년도.Item(DataGridView감사년도.Columns("감사적용").Index, i).Value
            End If
            TABLE_NAME이름 = TABLE_NAME이름 & ", [감사적용]"
            TABLE_NAME_CONTENTS = TABLE_NAME_CONTENTS & ", ?)"
            mycommand.Parameters.AddWithValue("@감사적용", 감사적용내용)
            mycommand.CommandText = TABLE_NAME이름 & TABLE_NAME_CONTENTS
            mycommand.ExecuteNonQuery()

        Next
        ' Commit runs only after every row has been inserted. Clearing tran afterwards keeps the
        ' error handler from rolling back a transaction that is already committed.
        tran.Commit()
        tran = Nothing
        MsgBox("정상등록되었습니다.")
        '//
        Exit Sub
        '//
ERR_SECTION:
        ' A failure at any point after BeginTransaction undoes the delete too, so the year's
        ' previous plan is kept.
        If Not tran Is Nothing Then tran.Rollback()
        If Err.Number <> 0 Then MY_MSGBOX("Error Modul Name" & vbCrLf & PROCEDURE_NAME, "", "")

    End Sub


    Private Sub BT_감사계획출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_감사계획출력.Click
        '//
        On Error GoTo ERR_SECTION
        '///
        Dim k As Integer
        Dim i As Integer
        Dim str As String
        Dim 감사적용 As Integer


        If DataGridView감사년도.RowCount <= 1 Then Exit Sub

        ' The workbook is named after the year text. Printing the same year again reuses and
        ' overwrites that file.
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사계획서_년도.Text & ".xls"


        ' A missing year file is first created by copying the template. If that copy fails, the
        ' method stops with a message before Excel is started.
        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
        Else
            If Not MY_COPY_DOC_FILE("감사절차서.xls", OPEN화일) Then
                MsgBox("" & App_Path & "\DOC\감사절차서.xls" & vbCrLf & "를 찾을수 없습니다." & vbCrLf & "확인 바랍니다")
                Exit Sub
            End If
        End If

        '///EXCEL .....
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN화일)
        xlBook = ExcelApp.Workbooks
        ExcelApp.Sheets("감사계획서").Select()
        mysheet = ExcelApp.ActiveSheet
        COMMON_ExcelApp = ExcelApp
        COMMON_xlBook = xlBook
        COMMON_mysheet = mysheet
        EXCELL_CELL_EDIT("B", 3, Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00"), Nothing, Nothing)

        str = ""
        For i = 0 To DataGridView감사년도.RowCount - 2
            ' Each team takes two sheet rows starting at row 6: grid row 0 goes to row 6, row 1 to
            ' row 8, row 3 to row 12.
            k = 6 + (i * 2)
            str = ""
            If DataGridView감사년도.Item(DataGridView감사년도.Columns("팀명").Index, i).Value Is System.DBNull.Value Then
            Else
                str = DataGridView감사년도.Item(DataGridView감사년도.Columns("팀명").Index, i).Value
            End If
            EXCELL_CELL_EDIT("A", k, str, Nothing)
            For w = 1 To 12
                If DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & w & "월").Index, i).Value Is Nothing Then
                    감사적용 = 0
                ElseIf DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & w & "월").Index, i).Value Is System.DBNull.Value Then
                    감사적용 = 0
                ElseIf CBool(DataGridView감사년도.Item(DataGridView감사년도.Columns("_" & w & "월").Index, i).Value) Then
                    감사적용 = 1
                Else
                    감사적용 = 0
                End If
                ' The month mark is the cell's bottom border. It is first reset to a thin
                ' continuous line, then removed for 0 or made thick for 1, so a re-print
                ' overwrites earlier marks.
                mysheet.Range(ALPHABET(w + 1) & k).Select()
                ExcelApp.Selection.Borders(xlEdgeBottom).LineStyle = xlContinuous
                ExcelApp.Selection.Borders(xlEdgeBottom).ColorIndex = 0
                ExcelApp.Selection.Borders(xlEdgeBottom).TintAndShade = 0
                If 감사적용 = 0 Then
                    ExcelApp.Selection.Borders(xlEdgeBottom).LineStyle = xlNone
                Else
                    ExcelApp.Selection.Borders(xlEdgeBottom).Weight = xlThick

                End If

            Next

            str = ""
            If DataGridView감사년도.Item(DataGridView감사년도.Columns("감사적용").Index, i).Value Is System.DBNull.Value Then
            Else
                str = DataGridView감사년도.Item(DataGridView감사년도.Columns("감사적용").Index, i).Value
            End If
            EXCELL_CELL_EDIT("N", k, str, Nothing)
        Next
        ' Rows an earlier print wrote for teams past the last one are cleared, name, note and month
        ' marks, up to the first row with no team name.
        k = 6 + (i * 2)
        EXCELL_CELL_GET("A", k, str)
        ' Clearing stops at the first empty name in column A. Stale rows are only removed while
        ' they continue every second row without a gap.
        Do While str <> ""
            EXCELL_CELL_EDIT("A", k, "", Nothing)
            EXCELL_CELL_EDIT("N", k, "", Nothing)
            ' B:M spans the twelve month columns of a team row, so one selection clears all their
            ' borders.
            mysheet.Range("B" & k & ":M" & k).Select()
            ExcelApp.Selection.Borders(xlEdgeBottom).LineStyle = xlNone
            k = k + 2
            EXCELL_CELL_GET("A", k, str)
        Loop
        ' The workbook is saved in place and left open in the visible Excel window.
        ExcelApp.ActiveWorkbook.Save()

        MsgBox("감사계획서 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")
        '///
        Exit Sub
        '///

ERR_SECTION:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' The open buttons only open a workbook that already exists and give no message when it is
    ''' missing. Unlike the print, they never create the file.
    ''' </summary>
    Private Sub BT_OPEN_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN_1.Click


        If DataGridView감사체크리스트_MASTER.RowCount <= 1 Then Exit Sub
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사체크리스트_년도.Text & ".xls"

        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN화일)

        End If
    End Sub


    Private Sub BT_OPEN_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN_0.Click


        If DataGridView감사년도.RowCount <= 1 Then Exit Sub
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사계획서_년도.Text & ".xls"

        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN화일)

        End If
    End Sub

    Private Sub BT_OPEN_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN_2.Click


        If DataGridView감사결과_MASTER.RowCount <= 1 Then Exit Sub
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사결과_년도.Text & ".xls"

        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN화일)

        End If
    End Sub

    Private Sub BT_OPEN_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN_3.Click
        If DataGridView감사종합.RowCount <= 1 Then Exit Sub
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사종합_년도.Text & ".xls"

        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN화일)

        End If

    End Sub

    ''' <summary>
    ''' The query filters on 년도 '999' and binds the result to DataGridView감사체크리스트_LIST. This gives
    ''' the grid its four columns, with rows only where that year value exists.
    ''' </summary>
    Public Sub DISP_감사체크리스트_FIRST()
        Dim mydata_adapter As OleDbDataAdapter
        Dim myDataSet As DataTable
        Dim STR As String

        STR = "SELECT 감사항목, 결과, 수행상태, 부적합번호 FROM [" & TABLE_NAME_체크리스트_LIST & "] where  년도 = '999' "

        mydata_adapter = New OleDbDataAdapter(STR, PROJECT_CNN)
        ' commandbuilder is a shared field replaced by every load, so it always belongs to the
        ' most recently created adapter.
        commandbuilder = New OleDbCommandBuilder(mydata_adapter)
        myDataSet = New DataTable
        myDataSet.Locale = System.Globalization.CultureInfo.InvariantCulture
        myDataSet.Clear()
        mydata_adapter.Fill(myDataSet)
        DataGridView감사체크리스트_LIST.DataSource = myDataSet


    End Sub
    Public Sub DISP_감사결과_FIRST()
        Dim mydata_adapter As OleDbDataAdapter
        Dim myDataSet As DataTable
        Dim STR As String

        STR = "SELECT 감사권고사항, 완료예정일, 완료일자, 확인, 만족 FROM [" & TABLE_NAME_결과_LIST & "] where  년도 = '999' "

        mydata_adapter = New OleDbDataAdapter(STR, PROJECT_CNN)
        commandbuilder = New OleDbCommandBuilder(mydata_adapter)
        myDataSet = New DataTable
        myDataSet.Locale = System.Globalization.CultureInfo.InvariantCulture
        myDataSet.Clear()
        mydata_adapter.Fill(myDataSet)
        DataGridView감사결과_LIST.DataSource = myDataSet


    End Sub
    Public Sub DISP_감사체크리스트()
        Dim mydata_adapter As OleDbDataAdapter
        Dim myDataSet As DataTable
        Dim STR As String


        ' Pages are listed with the highest 페이지 first.
        STR = "SELECT * FROM [" & TABLE_NAME_체크리스트_MASTER & "] where  년도 = ? ORDER BY 페이지 DESC"

        mydata_adapter = New OleDbDataAdapter(STR, PROJECT_CNN)
        mydata_adapter.SelectCommand.Parameters.AddWithValue("@년도", 감사체크리스트_년도.Text)
        commandbuilder = New OleDbCommandBuilder(mydata_adapter)
        myDataSet = New DataTable
        myDataSet.Locale = System.Globalization.CultureInfo.InvariantCulture
        myDataSet.Clear()
        mydata_adapter.Fill(myDataSet)
        DataGridView감사체크리스트_MASTER.DataSource = myDataSet


    End Sub

    Private Sub 감사체크리스트_년도_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 감사체크리스트_년도.SelectedIndexChanged

        DISP_감사체크리스트()

    End Sub

    Private Sub DataGridView감사체크리스트_MASTER_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView감사체크리스트_MASTER.SelectionChanged
        Dim mydata_adapter As OleDbDataAdapter
        Dim myDataSet As DataTable
        Dim STR As String

        ' An empty grid can raise SelectionChanged while rebinding. In that case the header fields
        ' and the detail grid are left unchanged.
        If DataGridView감사체크리스트_MASTER.RowCount <= 0 Then Exit Sub

        Grid_Data(DataGridView감사체크리스트_MASTER, 페이지.Text, "페이지", -1)
        Grid_Data(DataGridView감사체크리스트_MASTER, 체크리스트_작성일자.Text, "작성일자", -1)
        Grid_Data(DataGridView감사체크리스트_MASTER, 체크리스트_작성부서.Text, "작성부서", -1)
        Grid_Data(DataGridView감사체크리스트_MASTER, 체크리스트_대상부서.Text, "대상부서", -1)
        Grid_Data(DataGridView감사체크리스트_MASTER, 체크리스트_감사일자.Text, "감사일자", -1)
        Grid_Data(DataGridView감사체크리스트_MASTER, 체크리스트_감사원.Text, "감사원", -1)


        ' Detail rows come back in SEQ_NO order, filtered by both 년도 and 페이지 in the same order as
        ' the parameters added below.
        STR = "SELECT 감사항목, 결과, 수행상태, 부적합번호 FROM [" & TABLE_NAME_체크리스트_LIST & "] where  년도 = ? AND 페이지 = ? ORDER BY SEQ_NO"

        mydata_adapter = New OleDbDataAdapter(STR, PROJECT_CNN)
        mydata_adapter.SelectCommand.Parameters.AddWithValue("@년도", 감사체크리스트_년도.Text)
        mydata_adapter.SelectCommand.Parameters.AddWithValue("@페이지", 페이지.Text)
        commandbuilder = New OleDbCommandBuilder(mydata_adapter)
        myDataSet = New DataTable
        myDataSet.Locale = System.Globalization.CultureInfo.InvariantCulture
        myDataSet.Clear()
        mydata_adapter.Fill(myDataSet)
        DataGridView감사체크리스트_LIST.DataSource = myDataSet

    End Sub

    ''' <summary>
    ''' Both checklist buttons call SAVE_체크리스트; the add button passes True and the register button
    ''' passes False.
    ''' </summary>
    Private Sub BT_추가등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_추가등록_체크리스트.Click

        SAVE_체크리스트(True)

    End Sub

    Private Sub BT_등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_등록_체크리스트.Click
        SAVE_체크리스트(False)
    End Sub


End Class
End Namespace
