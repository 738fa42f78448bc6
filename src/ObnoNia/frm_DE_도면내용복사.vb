' Lets a user search drawing records in the 제작도면 table and copy selected ones as new drawings.
' GRID_DISP turns the search boxes into one query and fills either the source grid
' (DataGridViewOrg) or the destination grid (DataGridViewDest). BT_COPY_DWG_Click walks the
' selected source rows. For each row it sends a counter UPDATE built by MAKE_NEW_NUM_SQL, builds a
' column list with MAKE_COPY_SQL, and sends an INSERT through S_SQL_EXE, which rewrites the SET
' form into a column/VALUES form. The source grid is then searched again and scrolled to its last
' row.
Namespace ObnoNia
Public Class frm_DE_도면내용복사

    ''' <summary>
    ''' Runs once when the form loads. Combo handlers are attached here, so combos added to the form
    ''' later get no LostFocus handling.
    ''' </summary>
    Private Sub frm_도면관리_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LOAD_거래처(TB거래처_검색, False, False)
        TB거래처_검색.Focus()
        AddKeyUpEvent(Me)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first. A control that has children is only recursed into and is
    ''' never hooked itself. Among leaf controls, only ComboBoxes get the LostFocus handler.
    ''' </summary>
    Private Sub AddKeyUpEvent(Parent As Control)
        Dim Child As Control
        For Each Child In Parent.Controls
            If Child.Controls.Count > 0 Then
                AddKeyUpEvent(Child)
            Else
                If TypeOf Child Is TextBox Or TypeOf Child Is ComboBox Or TypeOf Child Is CheckBox Then
                    If TypeOf Child Is ComboBox Then
                        Dim TC As ComboBox = Child
                        AddHandler TC.LostFocus, AddressOf Combo_LostFocus
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each filled search box adds one condition. Conditions are joined with ' and ' when cbAND검색
    ''' is checked, else with ' or ', and Rcnt counts them so the joiner goes only between
    ''' conditions. For example, with model and spec filled under AND, the result is WHERE [모델] like
    ''' '%m%' and [규격] like '%s%'. Apostrophes are doubled so typed text stays inside its literal.
    ''' </summary>
    Public Sub GRID_DISP(Optional ByVal ORG_SEARCH As Boolean = True)
        Dim StrSql As String, StrWhere As String
        Dim DBAdapter As Data.Common.DbDataAdapter
        Dim DataTable As Data.DataTable
        Dim Rcnt As Integer = 0

        StrSql = "SELECT * FROM 제작도면 "

        If cbAND검색.Checked Then
            StrWhere = " and "
        Else
            StrWhere = " or "
        End If

        Dim SWhere As String = ""

        If TB거래처_검색.Text <> "" Then
            SWhere = "[거래처] like '%" & TB거래처_검색.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB도면번호검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[도면번호] like '%" & TB도면번호검색.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB_주문서번호.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[주문서번호] like '%" & TB_주문서번호.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB모델검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[모델] like '%" & TB모델검색.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB규격검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[규격] like '%" & TB규격검색.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB비고_검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            ' One box searches all three remark columns. The parentheses keep the inner ors
            ' together when the outer joiner is ' and '.
            SWhere = SWhere & "( [비고1] like '%" & TB비고_검색.Text.Replace("'", "''") & "%' or [비고2] like '%" & TB비고_검색.Text.Replace("'", "''") & "%' or [비고3] like '%" & TB비고_검색.Text.Replace("'", "''") & "%' )"
            Rcnt += 1
        End If
        If TB풍량검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[풍량] like '%" & TB풍량검색.Text.Replace("'", "''") & "%' "
            Rcnt += 1
        End If
        If TB정압검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[정압] like '%" & TB정압검색.Text.Replace("'", "''") & "%'  "
            Rcnt += 1
        End If

        ' Both dates give a closed range, and one date gives an open-ended bound. A '9' is
        ' appended to the end text. In a text comparison, a stored value that begins with the end
        ' text and continues with characters sorting below '9', such as a space and a time, still
        ' passes <=.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "( [작성일] >= '" & TB작성시작일.Text.Replace("'", "''") & "' and  [작성일] <= '" & TB작성종료일.Text.Replace("'", "''") & "9' ) "
            Rcnt += 1

        ElseIf TB작성시작일.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "( [작성일] >= '" & TB작성시작일.Text.Replace("'", "''") & "' ) "
            Rcnt += 1

        ElseIf TB작성종료일.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "( [작성일] <= '" & TB작성종료일.Text.Replace("'", "''") & "9' ) "
            Rcnt += 1
        End If

        If TB마력검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            ' Horsepower must match exactly rather than through like.
            SWhere = SWhere & "[HP] = '" & TB마력검색.Text.Replace("'", "''") & "'  "
            Rcnt += 1
        End If

        If TBPROJECT검색.Text <> "" Then
            If Rcnt > 0 Then
                SWhere = SWhere & StrWhere
            End If
            SWhere = SWhere & "[PROJECT] LIKE '%" & TBPROJECT검색.Text.Replace("'", "''") & "%'  "
            Rcnt += 1
        End If

        ' With no filters, the query falls back to recent drawing numbers using a two-digit year
        ' and month prefix. Format(3, "00") gives "03", so year 7 and month 3 give '0703'.
        If Rcnt > 0 Then
            SWhere = " WHERE " & SWhere

        Else
            ' In the first nine days of a month it takes every number >= the previous month's
            ' prefix, which as a text comparison also admits later months. On other days it takes
            ' numbers that contain the current month's prefix anywhere.
            If Today.Day < 10 Then
                Dim PrevMonth As Date = Now.AddMonths(-1)
                ' AddMonths(-1) rolls month 1 back to month 12 of the year before, so the year
                ' part drops by one as well.
                SWhere = " WHERE [도면번호] >= '" & Format(PrevMonth.Year Mod 100, "00") & Format(PrevMonth.Month, "00") & "' "
            Else
                SWhere = " WHERE [도면번호] like '%" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' "
            End If
        End If

        ' Date-filtered results come oldest number first; all others come newest number and
        ' revision first.
        If TB작성시작일.Text <> "" Or TB작성종료일.Text <> "" Then
            StrSql = StrSql & SWhere & " ORDER BY [도면번호], [REVISION]"
        Else
            StrSql = StrSql & SWhere & " ORDER BY [도면번호] DESC, [REVISION] DESC "
        End If

        DataTable = New Data.DataTable
        DBAdapter = New OleDb.OleDbDataAdapter(StrSql, PROJECT_CNN)
        ' An invariant locale keeps the table's string comparisons independent of the user's
        ' regional settings.
        DataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        DataTable.Clear()
        DBAdapter.Fill(DataTable)

        ' True targets the source grid that the copy reads from; False targets the destination
        ' grid.
        If ORG_SEARCH Then
            DataGridViewOrg.DataSource = DataTable

        Else
            DataGridViewDest.DataSource = DataTable
        End If
    End Sub

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        GRID_DISP(True)
    End Sub

    ''' <summary>
    ''' Pressing Enter in the customer, drawing number, project or model box searches the source
    ''' grid. The other search boxes need the button.
    ''' </summary>
    Private Sub TB거래처_검색_KeyUp(sender As Object, e As KeyEventArgs) Handles TB거래처_검색.KeyUp, TB도면번호검색.KeyUp, TBPROJECT검색.KeyUp, TB모델검색.KeyUp
        If e.KeyCode = Keys.Enter Then
            GRID_DISP(True)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt검색_dest.Click
        GRID_DISP(False)
    End Sub

    ''' <summary>
    ''' With MultiSelect off, the source grid keeps SelectedRows to at most one row.
    ''' </summary>
    Private Sub cb_multi_CheckedChanged(sender As Object, e As EventArgs) Handles cb_multi.CheckedChanged

        If cb_multi.Checked Then
            DataGridViewOrg.MultiSelect = True
        Else
            DataGridViewOrg.MultiSelect = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the 'column = value' list for row ROW of the source grid into SQL, which is cleared
    ''' first. 도면번호 and REVISION are always left out because the insert sets them itself. 거래처,
    ''' EQUIP_NO and PROJECT are left out unless CB_PROJECT is checked. Integer-typed values go
    ''' through Val, so '12abc' becomes 12. Boolean values become 1 when the text contains TRUE in
    ''' any case, else 0. Everything else is quoted with apostrophes doubled.
    ''' </summary>
    Public Sub MAKE_COPY_SQL(ByRef SQL As String, ByVal ROW As String)
        Dim r As Integer, c As Integer
        Dim VALUE As String
        Dim ArrayFind As Boolean
        Dim ArrayField() As String = {"거래처", "EQUIP_NO", "PROJECT"}
        SQL = ""
        For r = 0 To DataGridViewOrg.ColumnCount - 1
            If DataGridViewOrg.Columns(r).Name = "도면번호" Or DataGridViewOrg.Columns(r).Name = "REVISION" Then Continue For
            If CB_PROJECT.Checked = False Then
                ArrayFind = False
                For c = 0 To ArrayField.GetUpperBound(0)
                    If DataGridViewOrg.Columns(r).Name = ArrayField(c) Then
                        ArrayFind = True
                        Exit For
                    End If
                Next
                If ArrayFind Then Continue For
            End If

            If SQL <> "" Then
                SQL = SQL & ","
            End If
            SQL = SQL & DataGridViewOrg.Columns(r).Name & " = "
            Grid_Data(DataGridViewOrg, VALUE, DataGridViewOrg.Columns(r).Name.ToString, ROW)
            If UCase(DataGridViewOrg.Columns(r).ValueType.Name).Contains("INT") Then
                VALUE = Val(VALUE)
                SQL = SQL & VALUE
            ElseIf UCase(DataGridViewOrg.Columns(r).ValueType.Name).Contains("BOOLEAN") Then
                If UCase(VALUE).Contains("TRUE") Then
                    VALUE = 1
                Else
                    VALUE = 0
                End If
                SQL = SQL & VALUE
            Else
                SQL = SQL & "'" & VALUE.Replace("'", "''") & "' "
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every confirmation can end the copy without changes. With cb_multi checked, one Yes copies
    ''' every selected row. With it unchecked, Cancel stops, No stops when more than one row is
    ''' selected, and Yes copies every selected row.
    ''' </summary>
    Private Sub BT_COPY_DWG_Click(sender As Object, e As EventArgs) Handles BT_COPY_DWG.Click
        Dim Result As Object
        Dim Result2
        Dim SQL As String
        Result = MsgBox("도면내용을 원본그리드 마지막줄로 복사하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
        If Result <> MsgBoxResult.Yes Then Exit Sub
        If DataGridViewOrg.SelectedRows.Count < 1 Then
            MsgBox("좌측그리드에 선택한 행이 없습니다.")
            Exit Sub
        End If
        ' Exits without a message when the source grid has at most one row.
        If DataGridViewOrg.RowCount <= 1 Then Exit Sub
        If cb_multi.Checked Then
            Result2 = MsgBox("다중복사 하시겠습니까?" & vbCrLf & DataGridViewOrg.SelectedRows.Count & "개 행이 복사됩니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation)
            If Result2 <> MsgBoxResult.Yes Then Exit Sub
        Else
            Result2 = MsgBox("선택한" & DataGridViewOrg.SelectedRows.Count & "행을 복사하시겠습니까?" & vbCrLf & "단일복사를 하려면 취소를 클릭하여 다중복사 체크를 해제하여 주십시요", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation)
            If Result2 = vbCancel Then Exit Sub
            If Result2 = vbNo Then
                If DataGridViewOrg.SelectedRows.Count > 1 Then
                    MsgBox("복사로우가 하나가 아닙니다. 복수복사하시려면 다중복사 체크" & vbCrLf & "선택후 다시시도하여 주십시요.")
                    Exit Sub
                End If
            End If
        End If
        ' Rows are copied in grid order, not selection order. Each selected row runs its own
        ' counter UPDATE before its INSERT, so N copied rows raise the counter by N.
        ' MAKE_NEW_NUM_SQL("2", "1", "P") yields UPDATE [번호관리] SET [번호] = [번호] + 1 WHERE [구분] =
        ' '2' AND [접두] = 'P'.
        For V = 0 To DataGridViewOrg.Rows.Count - 1
            If DataGridViewOrg.Rows(V).Selected Then
                '제작번호 증가 후 주문번호 증가 sql 실행
                Call S_SQL_EXE(MAKE_NEW_NUM_SQL("2", "1", "P"))
                Call MAKE_COPY_SQL(SQL, V)
                ' The copy is a new drawing: the register's next number, revision 0.
                Call S_SQL_EXE("INSERT INTO 제작도면 SET 도면번호 = '" & Module_COMMON.GET_도면번호("") & "', REVISION = 0, " & SQL)
                Call MAKE_COPY_SQL(SQL, V)
            End If
        Next
        ' The notice closes itself after 1000 ms.
        Call MsgBoxEx("선택된 도면내용이 복사되었습니다.", 0, "도면내용복사알림", 1000)

        ' Searching again with the same boxes reloads the source grid. The view and current cell
        ' then move to its last row.
        Call GRID_DISP(True)
        DataGridViewOrg.FirstDisplayedScrollingRowIndex = DataGridViewOrg.RowCount - 1
        DataGridViewOrg.CurrentCell = DataGridViewOrg.Rows(DataGridViewOrg.RowCount - 1).Cells(0)
    End Sub

    ''' <summary>A typed name that matches a list entry but for case takes that entry.</summary>
    Private Sub Combo_LostFocus(sender As Object, e As EventArgs)
        Dim CB As ComboBox = CType(sender, ComboBox)
        ' FindStringExact ignores case and returns -1 when no item matches, in which case the
        ' typed text stays as it is.
        Dim I As Integer = CB.FindStringExact(CB.Text)
        If I >= 0 Then CB.Text = CB.Items(I).ToString
    End Sub

    ''' <summary>
    ''' Runs a statement on the drawing database; False when it fails. "INSERT INTO t SET a = x, b = y"
    ''' (as BT_COPY_DWG writes it) goes to the server as INSERT INTO t ([a], [b]) VALUES (x, y).
    ''' </summary>
    Function S_SQL_EXE(ByVal SQL As String) As Boolean
        Try
            Dim 삽입 As Match = Regex.Match(SQL, "^INSERT INTO (\S+) SET (.*)$", RegexOptions.Singleline)
            If 삽입.Success Then
                ' Each item is a word-character name, then ' = ', then either a quoted literal or
                ' the text up to the next comma. A doubled apostrophe stays inside its literal, as
                ' in 'a''b'. So SET 도면번호 = 'A', REVISION = 0 becomes ([도면번호], [REVISION]) VALUES
                ' ('A', 0).
                Dim 항목 = Regex.Matches(삽입.Groups(2).Value, "(\w+) = ('(?:[^']|'')*'|[^,]*)").Cast(Of Match)()
                SQL = "INSERT INTO " & 삽입.Groups(1).Value & " (" & String.Join(", ", 항목.Select(Function(M) "[" & M.Groups(1).Value & "]")) &
                      ") VALUES (" & String.Join(", ", 항목.Select(Function(M) M.Groups(2).Value)) & ")"
            End If
            ' Statements that don't start with INSERT INTO ... SET pass through unchanged. Any
            ' error, including one in the rewrite, is shown in a message box and reported as False
            ' rather than thrown.
            Dim CMD As New OleDb.OleDbCommand(SQL, PROJECT_CNN())
            CMD.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox("[에러내용]:[" & ex.Message & "]", MsgBoxStyle.OkOnly, "S_SQL_EXE")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Statement that raises the running number of one kind (GUBUN) and prefix in [번호관리] by
    ''' STEP.
    ''' </summary>
    Function MAKE_NEW_NUM_SQL(ByVal GUBUN As String, ByVal STEP_ As String, ByVal PREFIX As String) As String
        ' Val turns STEP_ into a number: "1" gives 1, and text with no leading digits gives 0.
        ' GUBUN and PREFIX have their apostrophes doubled.
        Return "UPDATE [번호관리] SET [번호] = [번호] + " & Val(STEP_) & " WHERE [구분] = '" & GUBUN.Replace("'", "''") & "' AND [접두] = '" & PREFIX.Replace("'", "''") & "'"
    End Function

    ''' <summary>A message box that closes itself after TIMEOUT milliseconds.</summary>
    Sub MsgBoxEx(ByVal MSG As String, ByVal STYLE As Integer, ByVal TITLE As String, ByVal TIMEOUT As Integer)
        Dim 창 As New Form With {.Text = TITLE, .Width = 360, .Height = 120, .StartPosition = FormStartPosition.CenterParent}
        창.Controls.Add(New Label With {.Text = MSG, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        ' A Windows Forms timer needs a positive Interval, so a TIMEOUT of zero or less becomes 1
        ' ms. ShowDialog blocks this method until the timer's Tick, raised on the UI thread,
        ' closes the window. The timer is disposed only after the dialog has returned.
        Dim 타이머 As New Timer With {.Interval = Math.Max(TIMEOUT, 1)}
        AddHandler 타이머.Tick, Sub() 창.Close()
        타이머.Start()
        창.ShowDialog(Me)
        타이머.Dispose()
    End Sub

End Class
End Namespace
