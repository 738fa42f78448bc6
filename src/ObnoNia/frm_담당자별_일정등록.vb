' Gives a Windows Forms screen for searching, adding, editing, copying and deleting rows of the
' [담당자별_일정] table over OleDb. DATA_table is the shared grid source: CONNECT_FRM, DATA_DISP and
' UPDATE_GRID (with a nonzero argument) replace it with a fresh query result, and the delete
' handler removes the current row from it. Selecting a grid cell copies the row into the edit
' controls, and the insert and update routines read those controls back as positional parameters.
' Customer contact details are looked up when the client or contact changes, and after each save
' they are passed to REG_고객전화번호.
Imports System.Data.OleDb

Namespace ObnoNia
Public Class frm_담당자별_일정등록
    Dim TB발주예정일 As String, OPEN일정서화일 As String '발주예정일 담당자


    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object

    ''' <summary>
    ''' Bound to DataGridView after every load, so the grid always shows whichever query ran last.
    ''' </summary>
    Dim DATA_table As DataTable = New DataTable

    ''' <summary>
    ''' The value -1 means no linked record. A caller sets a non-negative IDX before the form loads
    ''' to open it showing just that row.
    ''' </summary>
    Public CONNECT As Integer = -1 ' 경로연결시
    Public CONNECT_거래처 As String = "" ' 경로연결시
    Public CONNECT_고객담당자 As String = "" ' 경로연결시
    Public CONNECT_번호검색 As String = "" ' 경로연결시

    ''' <summary>
    ''' The combo lists are filled before the linked record is loaded, so they are ready when a row
    ''' is selected.
    ''' </summary>
    Private Sub frm_일정서관리_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '''거래처
        LOAD_부서명부담당자("", Cb담당자검색)
        LOAD_부서명부담당자("", CB담당자)

        Call LOAD_거래처(Cb거래처_검색, False, False)
        Call LOAD_거래처(CB거래처, False, False)

        Me.Text = "담당자별 일정관리 => " & 계약매출_SUM(0, "00", False)
        If CONNECT >= 0 Then
            Call CONNECT_FRM()
        End If

    End Sub

    Sub CONNECT_FRM()
        Dim ConnectNum As Integer = 0
        Dim SQL As String, COMMAND As System.Data.Common.DbDataAdapter
        SQL = "SELECT [IDX],[날짜],[시간],[담당자],[거래처],[거래처담당자],[업무내용],[완료일],[등록일] FROM [담당자별_일정] "
        ' CONNECT is an Integer, so the concatenated text is a plain number. For example, 57 gives
        ' WHERE [IDX] = 57.
        SQL &= " WHERE [IDX] = " & CONNECT

        DATA_table = New DataTable
        COMMAND = New OleDbDataAdapter(SQL, CNN())
        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()
        COMMAND.Fill(DATA_table)
        DataGridView.DataSource = DATA_table
    End Sub

    ''' <summary>
    ''' Enter in any of the three search fields runs the search, then moves focus to the entry
    ''' area's client box.
    ''' </summary>
    Private Sub Cb거래처_검색_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Cb거래처_검색.KeyUp, Cb담당자검색.KeyUp, TB일정종료일.KeyUp
        If e.KeyCode = Keys.Enter Then
            DATA_DISP()
            CB거래처.Focus()
        End If
    End Sub

    Private Sub Cb거래처_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB거래처.SelectedIndexChanged
        LOAD_거래처담당자(CB거래처.Text, CB고객담당자, 0)
        ' The contact list was just reloaded, so choosing index 0 normally raises
        ' CB고객담당자_SelectedIndexChanged, which looks up that contact's details.
        If CB고객담당자.Items.Count > 0 Then CB고객담당자.SelectedIndex = 0

    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        DATA_DISP()

    End Sub

    ''' <summary>
    ''' Builds a WHERE clause only from filled-in search fields. For example, client "A" and staff
    ''' "B" with cbAND검색 unchecked give "[거래처] like ? or [담당자] like ?" with parameters "%A%" and
    ''' "%B%".
    ''' </summary>
    Sub DATA_DISP()
        Dim SQL2 As String, SQL As String, sql_add As String, COMMAND As System.Data.Common.DbDataAdapter
        Dim ConnectNum As Integer = 0
        Dim And_Str As String
        Dim PARAMS As New List(Of String)
        SQL2 = "SELECT [IDX],[날짜],[시간],[담당자],[거래처],[거래처담당자],[업무내용],[완료일],[등록일] FROM [담당자별_일정] "
        ' One joiner is used between every condition. The date range keeps its own parentheses, so
        ' its two bounds stay together even in OR mode.
        If cbAND검색.Checked = True Then And_Str = " and " Else And_Str = " or "
        sql_add = ""
        If Cb거래처_검색.Text <> "" Then
            sql_add = "[거래처] like ? "
            PARAMS.Add("%" & Cb거래처_검색.Text & "%")
            ConnectNum += 1
        End If
        If Cb담당자검색.Text <> "" Then
            ' ConnectNum counts the conditions already added, so the joiner goes only between
            ' terms and never before the first one.
            If ConnectNum > 0 Then sql_add &= And_Str
            sql_add &= "[담당자] like ? "
            PARAMS.Add("%" & Cb담당자검색.Text & "%")
            ConnectNum += 1
        End If

        If TB일정시작일.Text <> "" And TB일정종료일.Text <> "" Then
            If ConnectNum > 0 Then sql_add &= And_Str
            sql_add &= "( [날짜] >= ? and  [날짜] <= ? ) "
            PARAMS.Add(TB일정시작일.Text)
            ' The end bound is the typed text followed by "9". When [날짜] is compared as text,
            ' values that begin with the end text and continue with characters sorting at or below
            ' "9" still pass.
            PARAMS.Add(TB일정종료일.Text & "9")
            ConnectNum += 1
        ElseIf TB일정시작일.Text <> "" Then
            If ConnectNum > 0 Then sql_add &= And_Str
            sql_add &= "( [날짜] >= ? ) "
            PARAMS.Add(TB일정시작일.Text)
            ConnectNum += 1
        ElseIf TB일정종료일.Text <> "" Then
            If ConnectNum > 0 Then sql_add &= And_Str
            sql_add &= "( [날짜] <= ? ) "
            PARAMS.Add(TB일정종료일.Text & "9")
            ConnectNum += 1
        End If

        ' With no filters there is no WHERE, and the whole table is returned, newest IDX first.
        If ConnectNum > 0 Then sql_add = " WHERE " & sql_add
        SQL = SQL2 & sql_add & " ORDER BY [IDX] desc"
        DATA_table = New DataTable
        Dim SEL_COMMAND As New OleDbCommand(SQL, CNN())
        ' OleDb binds "?" by position, not by name. PARAMS is filled in the same branches that add
        ' each "?", which keeps the two in the same order.
        For Each PARAM As String In PARAMS
            SEL_COMMAND.Parameters.AddWithValue("?", PARAM)
        Next
        COMMAND = New OleDbDataAdapter(SEL_COMMAND)
        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()
        COMMAND.Fill(DATA_table)
        DataGridView.DataSource = DATA_table

    End Sub

    Private Sub CB고객담당자_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB고객담당자.SelectedIndexChanged

        Call LOAD_고객담당전화번호(CB거래처.Text, CB고객담당자.Text, TB직급.Text, TBTEL.Text, TBHP.Text _
                           , TBFAX.Text, TB메일.Text, TB고객부서.Text, False)

    End Sub

    ''' <summary>
    ''' Handling CellEnter as well as clicks means moving the selection with the keyboard also loads
    ''' the row into the edit controls.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter, DataGridView.CellClick, DataGridView.CellContentClick
        Dim SQL As String = "SELECT [IDX],[날짜],[시간],[담당자],[거래처],[거래처담당자],[업무내용],[완료일],[등록일]"
        SQL &= " FROM [담당자별_일정] "

        ' Each call pairs an edit control with the grid column of the same field. Filling TB_IDX
        ' is what lets DB등록, 복사생성 and BTN_DELETE proceed, since each refuses when TB_IDX is empty.
        Grid_Data(TB_IDX.Text, DataGridView, "IDX", -1)
        Grid_Data(TB_IDX.Text, DataGridView, "IDX", -1)
        Grid_Data(TB날짜, DataGridView, "날짜", -1)
        Grid_Data(TB시간, DataGridView, "시간", -1)
        Grid_Data(CB담당자.Text, DataGridView, "담당자", -1)
        Grid_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Grid_Data(CB고객담당자.Text, DataGridView, "거래처담당자", -1)
        Grid_Data(TB업무내용.Text, DataGridView, "업무내용", -1)
        Grid_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Grid_Data(TB완료일.Text, DataGridView, "완료일", -1)

        ' This passes "" where the contact-change handler passes TB직급.Text.
        Call LOAD_고객담당전화번호(CB거래처.Text, CB고객담당자.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub

    Private Sub BT신규등록_Click(sender As System.Object, e As System.EventArgs) Handles BT신규등록.Click
        ' A client and a staff member are required. If a row is loaded, the user must confirm,
        ' because this inserts a new row rather than changing the selected one.
        If CB거래처.Text = "" Or CB담당자.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Exit Sub
        End If

        If TB_IDX.Text <> "" Then
            If MsgBox("신규로 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        Call 일정_추가등록()
    End Sub

    ''' <summary>
    ''' Seven SET values are bound first and IDX last, matching the order of the "?" marks. If any
    ''' step fails, control jumps to the handler, so the success message, the phone registration and
    ''' the grid update are all skipped.
    ''' </summary>
    Sub 일정_수정등록()
        On Error GoTo EROOR_PRO
        Dim command As Object, str As String
        str = "UPDATE  [담당자별_일정] SET  "
        str &= " [날짜] = ?  "
        str &= ", [시간] = ?  "
        str &= ", [담당자] = ?  "
        str &= ", [거래처] = ?  "
        str &= ", [거래처담당자] = ?  "
        str &= ", [업무내용] = ?  "
        str &= ", [완료일] = ?  "
        str &= " where [IDX] = ?  "

        command = New OleDbCommand(str, CNN())
        command.Parameters.AddWithValue("?", TB날짜.Text)
        command.Parameters.AddWithValue("?", TB시간.Text)
        command.Parameters.AddWithValue("?", CB담당자.Text)
        command.Parameters.AddWithValue("?", CB거래처.Text)
        command.Parameters.AddWithValue("?", CB고객담당자.Text)
        command.Parameters.AddWithValue("?", TB업무내용.Text)
        command.Parameters.AddWithValue("?", TB완료일.Text)
        command.Parameters.AddWithValue("?", TB_IDX.Text)
        command.ExecuteNonQuery()

        MsgBox("정상등록되었습니다.")

        ''''고객전화번호 등록
        Call REG_고객전화번호(CB거래처.Text, CB고객담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text _
                           , TB메일.Text, TB고객부서.Text)
        ' Argument 0 writes the edited values into the current grid row without querying again.
        Call UPDATE_GRID(0)
        Exit Sub
EROOR_PRO:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' IDX and 등록일 are not in the column list, so their values come from the table itself.
    ''' </summary>
    Sub 일정_추가등록(Optional 복사생성 As Boolean = False)
        On Error GoTo EROOR_PRO
        Dim command As Object, str As String
        str = "INSERT INTO [담당자별_일정] ( [날짜],[시간],[담당자],[거래처],[거래처담당자],[업무내용],[완료일] ) Values  ("
        str &= " ?, "
        str &= " ?, "
        str &= " ?, "
        str &= " ?, "
        str &= " ?, "
        str &= " ?, "
        str &= " ?) "

        command = New OleDbCommand(str, CNN())
        command.Parameters.AddWithValue("?", TB날짜.Text)
        command.Parameters.AddWithValue("?", TB시간.Text)
        command.Parameters.AddWithValue("?", CB담당자.Text)
        command.Parameters.AddWithValue("?", CB거래처.Text)
        command.Parameters.AddWithValue("?", CB고객담당자.Text)
        command.Parameters.AddWithValue("?", TB업무내용.Text)
        command.Parameters.AddWithValue("?", TB완료일.Text)
        command.ExecuteNonQuery()

        ''''고객전화번호 등록
        Call REG_고객전화번호(CB거래처.Text, CB고객담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text _
                           , TB메일.Text, TB고객부서.Text)

        MsgBox("정상등록되었습니다.")
        ' Any nonzero argument reloads the newest 20 rows so the new record is visible; this
        ' replaces any search result on screen.
        Call UPDATE_GRID(-1)
        Exit Sub
EROOR_PRO:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' NO = 0 updates the current grid row in place, and any other value reloads the top 20 rows by
    ''' IDX descending. If no row is current, reading CurrentRow raises an error, which the handler
    ''' shows as a message.
    ''' </summary>
    Sub UPDATE_GRID(Optional NO As Integer = 0)
        On Error GoTo EROOR_PRO
        Dim SQL As String, COMMAND As System.Data.Common.DbDataAdapter
        If NO = 0 Then
            NO = Me.DataGridView.CurrentRow.Index
        Else
            SQL = "SELECT top 20 [IDX],[날짜],[시간],[담당자],[거래처],[거래처담당자],[업무내용],[완료일],[등록일] "
            SQL &= " FROM [담당자별_일정] order by [IDX] desc"

            DATA_table = New DataTable
            COMMAND = New OleDbDataAdapter(SQL, CNN())
            DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DATA_table.Clear()
            COMMAND.Fill(DATA_table)
            DataGridView.DataSource = DATA_table
            Exit Sub
        End If

        ' These use the same control-to-column pairs as the Grid_Data calls in the cell handler.
        Grid_Set_Data(TB날짜, DataGridView, "날짜", -1)
        Grid_Set_Data(TB시간, DataGridView, "시간", -1)
        Grid_Set_Data(CB담당자.Text, DataGridView, "담당자", -1)
        Grid_Set_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Grid_Set_Data(CB고객담당자.Text, DataGridView, "거래처담당자", -1)
        Grid_Set_Data(TB업무내용.Text, DataGridView, "업무내용", -1)
        Grid_Set_Data(CB거래처.Text, DataGridView, "거래처", -1)
        Grid_Set_Data(TB완료일.Text, DataGridView, "완료일", -1)

        Exit Sub
EROOR_PRO:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Clears the entry fields and TB_IDX, so the edit, copy and delete buttons refuse until a row
    ''' is selected again. TB시간 and TB직급 are left as they are.
    ''' </summary>
    Private Sub 화면정리_Click(sender As System.Object, e As System.EventArgs) Handles 화면정리.Click
        TB_IDX.Text = ""
        CB거래처.Text = ""
        TB날짜.Text = ""
        CB담당자.Text = ""
        CB고객담당자.Text = ""
        TBTEL.Text = ""
        TBHP.Text = ""
        TBFAX.Text = ""
        TB발주예정일 = ""
        TB완료일.Text = ""
        TB업무내용.Text = ""

        ' These placeholder texts are not empty, so they also get a tooltip and can be copied by
        ' clicking.
        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"
        TB고객부서.Text = "고객부서"
    End Sub

    Private Sub DB등록_Click(sender As System.Object, e As System.EventArgs) Handles DB등록.Click
        Dim connectnum As Integer = 0

        ' Editing needs a selected row's IDX, and the user must confirm before 일정_수정등록 runs.
        If TB_IDX.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        If MsgBox("현재 일정을 수정등록 합니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Call 일정_수정등록()

    End Sub

    Private Sub 복사생성_Click(sender As System.Object, e As System.EventArgs) Handles 복사생성.Click
        If TB_IDX.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 복사생성하세요?")
            Exit Sub
        End If
        ' The copy inserts whatever the edit controls hold now, so changes made after selecting
        ' the row are included in the new record.
        Call 일정_추가등록(True)

    End Sub

    Private Sub BTN_DELETE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_DELETE.Click
        Dim COM As Object, str As String, connectnum As Integer = 0
        If TB_IDX.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        If MsgBox("현재 일정을 삭제 합니까?" & vbCrLf & "복구가 불가합니다!!!", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The error handler is enabled only after the checks and the confirmation.
        On Error GoTo EROOR_PRO
        str = "DELETE FROM [담당자별_일정] WHERE [IDX] = ?"
        COM = New OleDbCommand(str, CNN())
        COM.Parameters.AddWithValue("?", TB_IDX.Text)
        COM.ExecuteNonQuery()

        MsgBox("삭제되었습니다.")
        ' Removes the row from the loaded table instead of querying again. The row is taken from the
        ' grid's bound item, so it stays correct after earlier deletes or sorting.
        DirectCast(DataGridView.CurrentRow.DataBoundItem, System.Data.DataRowView).Delete()
        DataGridView.DataSource = DATA_table
        Exit Sub
EROOR_PRO:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Enter moves to the next control by sending Tab. A multiline TextBox is skipped so that Enter
    ''' still inserts a line break there.
    ''' </summary>
    Private Sub TextBOX_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB시간.KeyUp, TB완료일.KeyUp, _
                        CB담당자.KeyUp, CB거래처.KeyUp, CB고객담당자.KeyUp



        If (e.KeyCode = Keys.Enter) Then

            If (TypeOf ActiveControl Is TextBox) Then
                If (TryCast(ActiveControl, TextBox).Multiline) Then
                    Return
                End If
            End If

            SendKeys.Send("{Tab}")

            e.Handled = True
        End If

    End Sub

    Private Sub CB담당자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB담당자.SelectedIndexChanged
        TB영업직급.Text = Load영업직급(CB담당자.Text)
    End Sub

    Private Sub TB메일_TextChanged(sender As Object, e As EventArgs) Handles TB메일.TextChanged, _
         TBFAX.TextChanged, TBHP.TextChanged, TBTEL.TextChanged, TB고객부서.TextChanged, TB직급.TextChanged
        Dim OBJ As Control = sender
        ' Empty text leaves any earlier tooltip in place.
        If OBJ.Text <> "" Then ToolTip1.SetToolTip(OBJ, "클릭하시면 Copy됩니다" & vbCrLf & OBJ.Text)
    End Sub

    Private Sub TBTEL_Click(sender As Object, e As EventArgs) Handles TBTEL.Click, TBHP.Click, TBFAX.Click, _
                TB메일.Click, TB고객부서.Click
        Dim OBJ As Control = sender
        ' Empty text is skipped because Clipboard.SetText rejects an empty string.
        If OBJ.Text <> "" Then Clipboard.SetText(OBJ.Text)
    End Sub
End Class
End Namespace
