' Shows the rows of [__구매_거래처_T] in one grid. When the selection moves, the form copies the chosen
' row into the text boxes and loads that row's contacts from [__구매_거래처_담당자_T] into a second grid.
' 발주거래처_DISP refreshes the list and the 발주품목 drop-down. BT_CLEAR empties the contact grid. BT_SAVE
' inserts or updates the main row, replaces all of its contact rows, then reloads the list and
' reselects the saved row. Each load creates a new DataTable and a new d_Adapter, so the grids
' bind to fresh tables and edits are written only by the SQL that BT_SAVE builds.
Namespace _ObnoNia
Partial Public Class frm_MA_발주거래처관리
    Public SAVE_거래처 As String = ""
    Dim d_Adapter As Common.DbDataAdapter
    Dim 발주처_table As DataTable = New DataTable
    Dim 담당자_table As DataTable = New DataTable
    Private Sub frm_MA_발주거래처관리_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        Call 발주거래처_DISP()

    End Sub
    ''' <summary>
    ''' Runs at load and again after each save, so it rebuilds both the grid source and the
    ''' drop-down items from scratch.
    ''' </summary>
    Public Sub 발주거래처_DISP()
        Dim strSQL As String = ""
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader


        strSQL = "SELECT  *  FROM [__구매_거래처_T] ORDER BY 거래처"
        d_Adapter = New OleDb.OleDbDataAdapter(strSQL, PROJECT_CNN)
        발주처_table = New DataTable
        발주처_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주처_table.Clear()
        d_Adapter.Fill(발주처_table)

        DataGridView거래처.DataSource = 발주처_table

        ' The items are cleared first so that repeated calls do not duplicate entries. DISTINCT
        ' lists each stored value once, and a NULL becomes an empty entry.
        TB_발주품목.Items.Clear()
        strSQL = "SELECT distinct [발주품목] FROM [__구매_거래처_T] "
        cmd = New OleDb.OleDbCommand(strSQL, PROJECT_CNN)
        dr = cmd.ExecuteReader()
        Do Until dr.Read = False
            TB_발주품목.Items.Add(IIf(TypeOf (dr("발주품목")) Is DBNull, "", dr("발주품목")))
        Loop
        dr.Close()

    End Sub

    Private Sub DataGridView거래처_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView거래처.SelectionChanged
        ' CurrentCell is Nothing when the grid is empty or has no current cell while it is
        ' rebound, so no row is read then.
        If DataGridView거래처.CurrentCell Is Nothing Then Exit Sub
        Dim strSQL As String = ""
        Dim RV_거래처 As String


        ' Every field here uses the same -1 row argument, while BT_SAVE passes explicit row
        ' indexes.
        RV_거래처 = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "거래처", -1)
        TB_거래처.Text = RV_거래처
        TB_발주품목.Text = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "발주품목", -1)
        TB_업체상태.Text = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "업체상태", -1)
        TB_비고.Text = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "비고", -1)
        TB_ERPCODE.Text = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "ERPCODE", -1)
        TB_암호.Text = Module_영업관리.GRID_DATA_STR(DataGridView거래처, "암호", -1)

        ' Quotes in the name are doubled so they stay inside the SQL literal, for example O'Neil
        ' becomes 'O''Neil'. The contacts come back sorted by 담당자.
        strSQL = "SELECT  *  FROM [__구매_거래처_담당자_T] WHERE 거래처 = '" & Replace(RV_거래처, "'", "''") & "' ORDER BY [담당자]"
        d_Adapter = New OleDb.OleDbDataAdapter(strSQL, PROJECT_CNN)
        담당자_table = New DataTable
        담당자_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        담당자_table.Clear()
        d_Adapter.Fill(담당자_table)

        DataGridView담당자.DataSource = 담당자_table
        ' The 거래처 column is hidden because every row shares the selected name, and BT_SAVE writes
        ' TB_거래처 into that column instead of the grid value.
        DataGridView담당자.Columns("거래처").Visible = False

    End Sub

    Private Sub BT_CLEAR_Click(sender As Object, e As EventArgs) Handles BT_CLEAR.Click
        Dim strSQL As String = ""

        ' Loads only rows whose 거래처 is blank, which gives the grid the table's columns for typing
        ' new contacts. The text boxes are left as they are.
        strSQL = "SELECT  *  FROM [__구매_거래처_담당자_T] WHERE 거래처 = '' "
        d_Adapter = New OleDb.OleDbDataAdapter(strSQL, PROJECT_CNN)
        담당자_table = New DataTable
        담당자_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        담당자_table.Clear()
        d_Adapter.Fill(담당자_table)

        DataGridView담당자.DataSource = 담당자_table
        DataGridView담당자.Columns("거래처").Visible = False

    End Sub

    Private Sub BT_SAVE_Click(sender As Object, e As EventArgs) Handles BT_SAVE.Click
        ' Any runtime error jumps to ERR_Renamed and skips the remaining steps, including the
        ' reload and the success message. Statements that already ran are not undone.
        On Error GoTo ERR_Renamed
        Dim strSQL As String = ""
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Dim RV_SET As String


        Dim new_insert As Boolean = True
        Dim i As Integer
        strSQL = "SELECT  *  FROM [__구매_거래처_T]  WHERE 거래처 = '" & TB_거래처.Text.Replace("'", "''") & "'"
        cmd = New OleDb.OleDbCommand(strSQL, PROJECT_CNN)
        dr = cmd.ExecuteReader()
        ' If a row with this 거래처 already exists, the fields are updated; otherwise a new row is
        ' inserted.
        If dr.Read() Then
            new_insert = False
        Else
            new_insert = True
        End If
        dr.Close()

        If new_insert = True Then
            '발주거래처 INSERT
            strSQL = "INSERT INTO [__구매_거래처_T]"
            strSQL = strSQL & vbNewLine & "   ([거래처]"
            strSQL = strSQL & vbNewLine & "   ,[발주품목]"
            strSQL = strSQL & vbNewLine & "   ,[업체상태]"
            strSQL = strSQL & vbNewLine & "   ,[ERPCODE]"
            strSQL = strSQL & vbNewLine & "   ,[암호]"
            strSQL = strSQL & vbNewLine & "   ,[비고]"
            strSQL = strSQL & vbNewLine & ") VALUES ("
            strSQL = strSQL & vbNewLine & "  '" & TB_거래처.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & TB_발주품목.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & TB_업체상태.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & TB_ERPCODE.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & TB_암호.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & TB_비고.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ")"
        Else
            '발주거래처_UPDATE
            strSQL = "UPDATE [__구매_거래처_T]"
            strSQL = strSQL & vbNewLine & "SET [발주품목] = '" & TB_발주품목.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ",[업체상태] = '" & TB_업체상태.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ",[ERPCODE] = '" & TB_ERPCODE.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ",[암호] = '" & TB_암호.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ",[비고] = '" & TB_비고.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & " WHERE [거래처] =  '" & TB_거래처.Text.Replace("'", "''") & "'"
        End If
        cmd = New OleDb.OleDbCommand(strSQL, CNN)
        cmd.ExecuteReader()
        ' All stored contacts for this 거래처 are deleted and then re-inserted from the grid, so
        ' contacts removed from the grid disappear from the table. If an insert fails partway, the
        ' deletion remains.
        strSQL = " DELETE FROM [__구매_거래처_담당자_T] WHERE 거래처 = '" & TB_거래처.Text.Replace("'", "''") & "'"
        cmd = New OleDb.OleDbCommand(strSQL, CNN)
        cmd.ExecuteReader()
        '담당자 INSERT
        For i = 0 To DataGridView담당자.RowCount - 2
            ' The loop runs to RowCount - 2, which skips the grid's last row (the new-row line
            ' when adding rows is enabled). For example, three contacts plus that line give
            ' RowCount 4 and i from 0 to 2.
            strSQL = "INSERT INTO [__구매_거래처_담당자_T]"
            strSQL = strSQL & vbNewLine & "   ([거래처]"
            strSQL = strSQL & vbNewLine & "   ,[담당자]"
            strSQL = strSQL & vbNewLine & "   ,[담당업무]"
            strSQL = strSQL & vbNewLine & "   ,[전화번호]"
            strSQL = strSQL & vbNewLine & "   ,[팩스번호]"
            strSQL = strSQL & vbNewLine & "   ,[핸드폰]"
            strSQL = strSQL & vbNewLine & "   ,[문자여부]"
            strSQL = strSQL & vbNewLine & "   ,[비고]"
            strSQL = strSQL & vbNewLine & ") VALUES ("
            strSQL = strSQL & vbNewLine & "  '" & TB_거래처.Text.Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "담당자", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "담당업무", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "전화번호", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "팩스번호", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "핸드폰", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "문자여부", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ", '" & Module_영업관리.GRID_DATA_STR(DataGridView담당자, "비고", i).Replace("'", "''") & "'"
            strSQL = strSQL & vbNewLine & ")"
            cmd = New OleDb.OleDbCommand(strSQL, CNN)
            cmd.ExecuteReader()
        Next

        ' The name is kept before reloading because rebinding can move the selection, and the
        ' selection handler rewrites TB_거래처.
        RV_SET = TB_거래처.Text
        '거래처 리스트 갱신
        Call 발주거래처_DISP()
        ' The search stops at the first row whose 거래처 matches, and that row becomes current again.
        For i = 0 To DataGridView거래처.RowCount - 1
            If RV_SET = GRID_DATA_STR(DataGridView거래처, "거래처", i) Then
                _J_DATA_DEFINE.NOW_GRID_MOVING(DataGridView거래처, i, "", -1)
                Exit For
            End If
        Next
        MsgBox("등록완료")
ERR_Renamed:
        ' Err().Number is zero on the success path, so running into the label shows no error
        ' message.
        If Err().Number <> 0 Then
            Call MY_MSGBOX("[에러번호]:[" & Err().Number & "]" & vbNewLine & "[에러내용]:[" & Err().Description & "]", "", "등록 error")
        End If
    End Sub
End Class
End Namespace
