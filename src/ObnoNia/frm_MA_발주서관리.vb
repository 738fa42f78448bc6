' A Windows Forms screen for searching, reviewing, editing and revising purchase orders, which are
' stored as master rows in [__구매_발주_MASTER_T] (one per order number and revision) and line items
' in [__구매_발주_LIST_T]. Searching builds a WHERE clause from the filter controls and fills the
' master grid. Selecting a master row loads that revision's lines and fills the header editors.
' Selecting a line shows notes from [주문서], cached by the first seven characters of its number. The
' save, revision and cancel buttons write back through PROJECT_CNN and CNN and then reload the
' order with DISP_DATA; the two DataTable fields are replaced on every reload, so row commands
' always act on the latest load.
Option Strict Off
Imports System.Data.OleDb
Imports System.Net
Namespace ObnoNia
Public Class frm_MA_발주서관리
    ''' <summary>
    ''' Set to Nothing on load and again by the Excel import menu command, which treats Nothing as
    ''' the state that needs a prompt.
    ''' </summary>
    Dim ExcelApp As Object
    Dim ExcelApp_List As Object
    Dim xlBook As Object
    Dim mysheet As Object
    ''' <summary>
    ''' Shared by every loader; each load replaces it with a new adapter, and it is only used to
    ''' fill a table.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter

    ''' <summary>
    ''' Rebuilt by each DISP_DATA call and bound to DataGridView발주마스터, so any earlier reference to
    ''' it goes stale after a search or save.
    ''' </summary>
    Dim 발주마스터_table As DataTable
    ''' <summary>
    ''' Rebuilt by 발주리스트_CLEAR and DISP_DATA_발주리스트; LINE_INSERT adds rows to it directly, and the
    ''' grid's row-edit commands act on whichever instance is bound at the time.
    ''' </summary>
    Dim 발주리스트_table As DataTable
    ''' <summary>
    ''' Holds the first seven characters of the last order number looked up by 발주처_표시, so that
    ''' repeated selections within one order skip the query; DISP_DATA resets it to "" to force a
    ''' fresh lookup.
    ''' </summary>
    Dim 주문서번호_OLD As String = ""
    ''' <summary>
    ''' Filled from [주문서].발주처 by 발주처_표시 for the current line's order.
    ''' </summary>
    Dim 납품처 As String = ""
    ''' <summary>
    ''' Grid row index of the row marked by the copy command; -1 means nothing has been marked,
    ''' which makes both paste commands return at once, and LINE_INSERT shifts it when rows move.
    ''' </summary>
    Dim 복사줄 As Integer = -1

    Private Sub frm_MA_발주서등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list grid is bound to an empty-schema table before the combos are filled; the master
        ' grid stays empty until a search or save calls DISP_DATA.
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        발주리스트_CLEAR()
        COMBO_INIT()
        ExcelApp = Nothing
    End Sub
    ''' <summary>
    ''' Fills the two search combos with the distinct item types and suppliers from the supplier
    ''' table, adding "" for NULLs; it runs on PROJECT_CNN, which must already be open, and closes
    ''' each reader before reusing the command variable.
    ''' </summary>
    Sub COMBO_INIT()

        Dim myreader As OleDbDataReader
        Dim mycommand As OleDbCommand


        CB_발주품목_검색.Items.Clear()
        Dim mysql = "SELECT distinct [발주품목] FROM [__구매_거래처_T] "
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_발주품목_검색.Items.Add(IIf(TypeOf myreader.Item("발주품목") Is DBNull, "", myreader.Item("발주품목")))
        End While
        myreader.Close()

        CB_거래처_검색.Items.Clear()
        mysql = "SELECT distinct [거래처] FROM [__구매_거래처_T] "
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_거래처_검색.Items.Add(IIf(TypeOf myreader.Item("거래처") Is DBNull, "", myreader.Item("거래처")))
        End While
        myreader.Close()
    End Sub

    ''' <summary>
    ''' With an order number it loads every revision of that one order; with none it combines the
    ''' filled-in filters, joined by AND or OR according to cbAND검색. Either way it replaces the
    ''' master table and resets the notes cache.
    ''' </summary>
    Sub DISP_DATA(Optional ByVal 발주번호 As String = "")
        Dim MYSQL As String

        Dim CHK_DATA As String = ""
        Dim 조건 As String
        If cbAND검색.Checked Then
            조건 = " and "
        Else
            조건 = " or "
        End If

        MYSQL = "SELECT  발주번호, REVISION, 작성자, 발주일자, 납기일자, 거래처, 담당자, 발주품목, 특기사항, 주문서번호, 납기일수,발주취소 "
        MYSQL &= " FROM [__구매_발주_MASTER_T] "

        ' Counts the filter terms added so far, so the AND/OR joiner is written only between two
        ' terms and never in front of the first.
        Dim MAXCNT As Integer = 0

        '발주서번호가 없으면 검색조건에 따라서 해당 자료를 표시
        If 발주번호 = "" Then
            If TB_주문서번호_검색.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                ' Matches orders that have at least one line whose 주문서번호 starts with the typed
                ' text.
                CHK_DATA &= vbCrLf & "( [발주번호] IN (SELECT DISTINCT 발주번호 FROM __구매_발주_LIST_T  WHERE 주문서번호 LIKE '" & TB_주문서번호_검색.Text.Replace("'", "''") & "%' ))"
                MAXCNT += 1
            End If

            '조건이 다름
            If TB_발주시작일.Text <> "" And TB_발주종료일.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                ' The end text gets a '9' appended to form the upper bound. For example, an end of
                ' '2503' gives the bound '25039', so '250312' passes ('1' sorts before '9') while
                ' '2504' does not.
                CHK_DATA &= vbCrLf & "( [발주번호] >= '" & TB_발주시작일.Text.Replace("'", "''") & "' and  [발주번호] <= '" & TB_발주종료일.Text.Replace("'", "''") & "9' ) "
                MAXCNT += 1
            ElseIf TB_발주시작일.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                CHK_DATA &= vbCrLf & "( [발주번호] >= '" & TB_발주시작일.Text.Replace("'", "''") & "' ) "
                MAXCNT += 1
            ElseIf TB_발주종료일.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                CHK_DATA &= vbCrLf & "( [발주번호] <= '" & TB_발주종료일.Text.Replace("'", "''") & "9' ) "
                MAXCNT += 1
            End If

            If TB_납기일자_검색.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                ' A match on either the master's own delivery date prefix or any line's delivery
                ' date prefix selects the order.
                CHK_DATA &= vbCrLf & "( [납기일자] LIKE '" & TB_납기일자_검색.Text.Replace("'", "''") & "%' OR  발주번호 IN (SELECT DISTINCT 발주번호 FROM __구매_발주_LIST_T  WHERE 납기일자 LIKE '" & TB_납기일자_검색.Text.Replace("'", "''") & "%' ))"
                MAXCNT += 1
            End If


            If CB_발주품목_검색.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                ' Item type and supplier use substring matching with wildcards on both sides,
                ' unlike the prefix matches above.
                CHK_DATA &= vbCrLf & "[발주품목] like '%" & CB_발주품목_검색.Text.Replace("'", "''") & "%' "
                MAXCNT += 1
            End If
            If CB_거래처_검색.Text <> "" Then
                If MAXCNT > 0 Then CHK_DATA &= 조건
                CHK_DATA &= vbCrLf & "[거래처] like '%" & CB_거래처_검색.Text.Replace("'", "''") & "%' "
                MAXCNT += 1
            End If
            ' Unchecked means only the working rows, whose REVISION is empty, are listed; frozen
            ' revisions appear only when the box is checked or a specific order number is
            ' requested.
            If CB_REVISION_검색.Checked = False Then
                ' The user's filters are bracketed and this clause is AND-ed to them, so it narrows
                ' them in OR mode too.
                If MAXCNT > 0 Then CHK_DATA = "(" & CHK_DATA & ") and "
                CHK_DATA &= vbCrLf & "[REVISION] = '' "
                MAXCNT += 1
            End If

            ' Because the REVISION clause also increments MAXCNT, the default month filter is used
            ' only when the revision box is checked and no other filter is filled. Format(Now,
            ' "yyMM") gives a four-digit year-month prefix, so the default lists order numbers
            ' sorting at or after it.
            If (MAXCNT > 0) Then
                CHK_DATA = " WHERE " & CHK_DATA
            Else
                CHK_DATA = " WHERE ( [발주번호] >= '" & Format(Now, "yyMM") & "' ) "
            End If
        Else
            ' A direct number lookup ignores every search control, including the revision
            ' checkbox.
            CHK_DATA = " WHERE [발주번호] = '" & 발주번호.Replace("'", "''") & "' "
        End If
        ' Within one order number, revisions are listed from highest to lowest, and the empty
        ' working revision sorts as the smallest string.
        MYSQL &= CHK_DATA & vbCrLf & " ORDER BY [발주번호] desc, REVISION DESC"
        d_Adapter = New OleDbDataAdapter(MYSQL, PROJECT_CNN)

        발주마스터_table = New DataTable
        발주마스터_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주마스터_table.Clear()
        d_Adapter.Fill(발주마스터_table)
        주문서번호_OLD = ""
        DataGridView발주마스터.DataSource = 발주마스터_table
        ' The REVISION column is shown whenever more than one revision can be in the result.
        If CB_REVISION_검색.Checked Or 발주번호 <> "" Then
            DataGridView발주마스터.Columns("REVISION").Visible = True
        Else
            DataGridView발주마스터.Columns("REVISION").Visible = False
        End If

    End Sub
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        DISP_DATA()
    End Sub

    ''' <summary>
    ''' Takes the 주문서번호 that GRID_DATA_STR returns for the given grid and shows the matching [주문서]
    ''' notes in the two text boxes, storing the 발주처 in 납품처.
    ''' </summary>
    Sub 발주처_표시(ByVal GRID As DataGridView)

        Dim 주문서번호 As String
        주문서번호 = GRID_DATA_STR(GRID, "주문서번호", -1)
        주문서번호 = Mid(주문서번호, 1, 7)
        If 주문서번호 = 주문서번호_OLD Then Exit Sub

        Dim myreader As OleDbDataReader
        Dim mycommand As OleDbCommand
        Dim MYSQL = "SELECT 발주처, 주문변경사항, 특이사항 FROM [주문서] WHERE 주문서번호 = '" & 주문서번호.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(MYSQL, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        ' If several rows match, the last one read wins; if none match, the text boxes and 납품처
        ' keep their previous values while the cache key still advances.
        While myreader.Read
            TB특이사항.Text = IIf(TypeOf myreader.Item("특이사항") Is DBNull, "", myreader.Item("특이사항"))
            TB주문변경사항.Text = IIf(TypeOf myreader.Item("주문변경사항") Is DBNull, "", myreader.Item("주문변경사항"))
            납품처 = IIf(TypeOf myreader.Item("발주처") Is DBNull, "", myreader.Item("발주처"))
        End While
        myreader.Close()
        주문서번호_OLD = 주문서번호

    End Sub

    Private Sub DataGridView발주리스트_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView발주리스트.SelectionChanged
        Dim GRID As DataGridView
        GRID = sender
        ' Rebinding the grid raises SelectionChanged while there is no current cell, so this guard
        ' stops a lookup on a row that does not exist.
        If GRID.CurrentCell Is Nothing Then Exit Sub
        발주처_표시(GRID)
    End Sub

    ''' <summary>
    ''' Selects by the fixed number '00000000' so the list grid gets the list columns before any
    ''' order is chosen.
    ''' </summary>
    Sub 발주리스트_CLEAR()

        Dim MYSQL As String

        MYSQL = " SELECT 주문서번호, 품목코드, 품명, 규격, 방향, 수량, 입고수량, 단가, 납기일자, 납품처, 비고 FROM __구매_발주_LIST_T WHERE 발주번호 = '00000000'"
        d_Adapter = New OleDbDataAdapter(MYSQL, PROJECT_CNN)

        발주리스트_table = New DataTable
        발주리스트_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주리스트_table.Clear()
        d_Adapter.Fill(발주리스트_table)
        DataGridView발주리스트.DataSource = 발주리스트_table
    End Sub
    ''' <summary>
    ''' Loads the lines whose 발주번호 and REVISION both match the selected master row, then copies that
    ''' row's header into the editors. It refills the supplier and contact combos itself with the
    ''' same queries as the combo event handlers, then overwrites their text with the stored values
    ''' even when those values are not in the lists.
    ''' </summary>
    Sub DISP_DATA_발주리스트()

        ' Nothing is selected while the master grid is being rebound, so the previous lines stay
        ' on screen.
        If DataGridView발주마스터.CurrentCell Is Nothing Then Exit Sub

        Dim 발주번호 As String
        발주번호 = GRID_DATA_STR(DataGridView발주마스터, "발주번호", -1)
        TB_REVISION.Text = GRID_DATA_STR(DataGridView발주마스터, "REVISION", -1)

        Dim MYSQL As String

        MYSQL = " SELECT 주문서번호, 품목코드, 품명, 규격, 방향, 수량, 입고수량, 단가, 납기일자, 납품처, 비고 FROM __구매_발주_LIST_T WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND REVISION = '" & TB_REVISION.Text.Replace("'", "''") & "'"
        d_Adapter = New OleDbDataAdapter(MYSQL, PROJECT_CNN)

        발주리스트_table = New DataTable
        발주리스트_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주리스트_table.Clear()
        d_Adapter.Fill(발주리스트_table)
        DataGridView발주리스트.DataSource = 발주리스트_table
        ' The 방향 column is shown only for orders whose item type is exactly "모타".
        If GRID_DATA_STR(DataGridView발주마스터, "발주품목", -1) = "모타" Then
            DataGridView발주리스트.Columns("방향").Visible = True
        Else
            DataGridView발주리스트.Columns("방향").Visible = False
        End If
        ' Received quantity is display-only here; both save paths insert a literal 0 for it,
        ' whatever the grid shows.
        DataGridView발주리스트.Columns("입고수량").ReadOnly = True

        TB_발주서번호.Text = 발주번호
        TB_납기일자.Text = GRID_DATA_STR(DataGridView발주마스터, "납기일자", -1)
        TB_납기일수.Text = GRID_DATA_STR(DataGridView발주마스터, "납기일수", -1)

        CB_발주품목.Text = GRID_DATA_STR(DataGridView발주마스터, "발주품목", -1)
        Dim myreader As OleDbDataReader
        Dim mycommand As OleDbCommand

        CB_거래처.Items.Clear()
        MYSQL = "SELECT distinct [거래처] FROM [__구매_거래처_T] WHERE 발주품목 = '" & CB_발주품목.Text.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(MYSQL, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_거래처.Items.Add(IIf(TypeOf myreader.Item("거래처") Is DBNull, "", myreader.Item("거래처")))
        End While
        myreader.Close()
        CB_거래처.Text = GRID_DATA_STR(DataGridView발주마스터, "거래처", -1)

        CB_담당자.Items.Clear()
        MYSQL = "SELECT distinct [담당자] FROM [__구매_거래처_담당자_T] WHERE 거래처 = '" & CB_거래처.Text.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(MYSQL, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_담당자.Items.Add(IIf(TypeOf myreader.Item("담당자") Is DBNull, "", myreader.Item("담당자")))
        End While
        myreader.Close()
        CB_담당자.Text = GRID_DATA_STR(DataGridView발주마스터, "담당자", -1)

        TB_특기사항.Text = GRID_DATA_STR(DataGridView발주마스터, "특기사항", -1)

    End Sub

    Private Sub DataGridView발주마스터_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView발주마스터.SelectionChanged
        DISP_DATA_발주리스트()
    End Sub

    Private Sub 줄삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 줄삭제ToolStripMenuItem.Click
        ' The grid's last row is the new-row placeholder, which the RowCount - 2 loops in the save
        ' paths also skip, so deleting it is refused.
        If DataGridView발주리스트.CurrentRow.Index >= DataGridView발주리스트.Rows.Count - 1 Then Exit Sub
        ' Marks the bound DataRow as deleted; the grid stops showing it, and the save loops then
        ' read only the remaining rows.
        DirectCast(DataGridView발주리스트.CurrentRow.DataBoundItem, System.Data.DataRowView).Delete()
        DataGridView발주리스트.Update()

    End Sub

    Private Sub 줄삽입ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 줄삽입ToolStripMenuItem.Click
        LINE_INSERT()
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 복사ToolStripMenuItem.Click
        복사줄 = DataGridView발주리스트.CurrentRow.Index
    End Sub
    Private Sub 붙여넣기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        ' Copies cell by cell in column order from the marked row into the current row.
        If 복사줄 < 0 Or DataGridView발주리스트.Columns.Count <= 0 Then Exit Sub
        For I = 0 To DataGridView발주리스트.Columns.Count - 1
            DataGridView발주리스트.Item(I, DataGridView발주리스트.CurrentRow.Index).Value = DataGridView발주리스트.Item(I, 복사줄).Value
        Next
    End Sub
    ''' <summary>
    ''' Inserts a blank line above the current row by adding a table row and shifting values down.
    ''' Example: with A,B,C and the cursor on B, the result is A,(blank),B,C. A copied row at or
    ''' below the cursor moves down one, and 복사줄 follows it.
    ''' </summary>
    Sub LINE_INSERT()
        ' A marked row at or below the cursor is moved down by the shift loop, so the index is
        ' raised to keep pointing at the same content.
        If 복사줄 >= DataGridView발주리스트.CurrentRow.Index Then 복사줄 += 1
        발주리스트_table.NewRow()

        Dim DR As DataRow
        DR = 발주리스트_table.NewRow()
        발주리스트_table.Rows.Add(DR)
        ' Walks from the last data row up to the row below the cursor, copying each row from the
        ' one above so nothing is overwritten before it is moved. With A, B, C, the new blank row
        ' and the placeholder (RowCount 5) and the cursor on row 1, row 3 gets C and row 2 gets B.
        For VLOOP As Integer = DataGridView발주리스트.RowCount - 2 To DataGridView발주리스트.CurrentRow.Index + 1 Step -1
            For HLOOP As Integer = 0 To DataGridView발주리스트.Columns.Count - 1
                DataGridView발주리스트.Item(HLOOP, VLOOP).Value = DataGridView발주리스트.Item(HLOOP, VLOOP - 1).Value
            Next
        Next
        For I = 0 To DataGridView발주리스트.Columns.Count - 1
            ' Columns whose value type name contains INT (for example Int32) get 0 because they
            ' cannot hold ""; every other column gets "".
            If UCase(DataGridView발주리스트.Columns(I).ValueType.Name).Contains("INT") Then
                DataGridView발주리스트.Item(I, DataGridView발주리스트.CurrentRow.Index).Value = 0
            Else
                DataGridView발주리스트.Item(I, DataGridView발주리스트.CurrentRow.Index).Value = ""
            End If
        Next
        DataGridView발주리스트.Update()
    End Sub

    Private Sub 줄삽입후붙여넣기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 줄삽입후붙여넣기ToolStripMenuItem.Click
        ' LINE_INSERT has already shifted 복사줄, so the copy below reads the marked content from its
        ' new position. For example, a mark on row 3 with the cursor on row 1 becomes row 4.
        If 복사줄 < 0 Or DataGridView발주리스트.Columns.Count <= 0 Then Exit Sub
        LINE_INSERT()

        For I = 0 To DataGridView발주리스트.Columns.Count - 1
            DataGridView발주리스트.Item(I, DataGridView발주리스트.CurrentRow.Index).Value = DataGridView발주리스트.Item(I, 복사줄).Value
        Next

    End Sub

    ''' <summary>
    ''' Reloads the suppliers for the chosen item type and selects the first one, which raises
    ''' CB_거래처_SelectedIndexChanged and so refills the contact list as well.
    ''' </summary>
    Private Sub CB_발주품목_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_발주품목.SelectedIndexChanged

        Dim myreader As OleDbDataReader
        Dim mycommand As OleDbCommand

        CB_거래처.Items.Clear()
        Dim mysql = "SELECT distinct [거래처] FROM [__구매_거래처_T] WHERE 발주품목 = '" & CB_발주품목.Text.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_거래처.Items.Add(IIf(TypeOf myreader.Item("거래처") Is DBNull, "", myreader.Item("거래처")))
        End While
        myreader.Close()
        CB_거래처.SelectedIndex = 0
    End Sub

    Private Sub CB_거래처_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_거래처.SelectedIndexChanged

        Dim myreader As OleDbDataReader
        Dim mycommand As OleDbCommand

        CB_담당자.Items.Clear()
        Dim mysql = "SELECT distinct [담당자] FROM [__구매_거래처_담당자_T] WHERE 거래처 = '" & CB_거래처.Text.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        myreader = mycommand.ExecuteReader()
        While myreader.Read
            CB_담당자.Items.Add(IIf(TypeOf myreader.Item("담당자") Is DBNull, "", myreader.Item("담당자")))
        End While
        myreader.Close()
        ' The first contact is selected only when the supplier has at least one contact.
        If CB_담당자.Items.Count > 0 Then CB_담당자.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_OPEN.Click
        ' Works on the number and revision shown in the editors, as filled by the last master
        ' selection.
        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        Dim REV_FILE As String = _J_DATA_DEFINE.발주서_FILE_(TB_발주서번호.Text, TB_REVISION.Text)

        ' An existing file is opened with Process.Start, which uses its shell association, and no
        ' database work is done.
        If My.Computer.FileSystem.GetFileInfo(REV_FILE).Exists Then
            Process.Start(REV_FILE)
            Exit Sub
        Else
            If MsgBox("발주서 화일이 존재하지 않습니다" & vbCrLf & "재작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The lines are reloaded from the database before the file is rebuilt, which
                ' discards unsaved grid edits so the file matches the stored order.
                DISP_DATA_발주리스트()
                Dim 입력화일 As String
                Dim 발주번호 As String
                발주번호 = GRID_DATA_STR(DataGridView발주마스터, "발주번호", -1)
                Dim REVISION As String
                REVISION = GRID_DATA_STR(DataGridView발주마스터, "REVISION", -1)

                Dim 작성자 As String
                Dim 발주일자 As String
                Dim 납기일자 As String
                Dim 거래처 As String
                Dim 발주품목 As String
                Dim 특기사항 As String
                Dim 납기일수 As String
                Dim 담당자 As String

                작성자 = GRID_DATA_STR(DataGridView발주마스터, "작성자", -1)
                발주일자 = GRID_DATA_STR(DataGridView발주마스터, "발주일자", -1)
                납기일자 = GRID_DATA_STR(DataGridView발주마스터, "납기일자", -1)
                거래처 = GRID_DATA_STR(DataGridView발주마스터, "거래처", -1)
                발주품목 = GRID_DATA_STR(DataGridView발주마스터, "발주품목", -1)
                특기사항 = GRID_DATA_STR(DataGridView발주마스터, "특기사항", -1)
                납기일수 = GRID_DATA_STR(DataGridView발주마스터, "납기일수", -1)
                담당자 = GRID_DATA_STR(DataGridView발주마스터, "담당자", -1)

                입력화일 = _J_DATA_DEFINE.EXCELL_발주서_출력(DataGridView발주리스트, 납기일자, 발주번호, REVISION, 발주품목, 거래처, 담당자, 특기사항)
                ' EXCELL_발주서_출력 returns "" on success and otherwise an error text, which is shown
                ' in a message box.
                If 입력화일 <> "" Then
                    MsgBox(입력화일, MsgBoxStyle.OkOnly, "발주서작성오류")
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the displayed revision in place: it updates the master fields from the editors,
    ''' deletes all of that revision's lines, and reinserts one line per grid row. The author is set
    ''' to the machine's host name and the order date to today. The statements run one after another
    ''' with no transaction, so an error partway leaves the earlier statements applied.
    ''' </summary>
    Private Sub BT_등록_Click(sender As Object, e As EventArgs) Handles BT_등록.Click
        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        If MsgBox("수정등록을 하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim 입력화일 As String
        Dim 발주번호 As String
        발주번호 = TB_발주서번호.Text
        Dim REVISION As String
        REVISION = TB_REVISION.Text

        Dim 작성자 As String
        Dim 발주일자 As String
        Dim 납기일자 As String
        Dim 거래처 As String
        Dim 발주품목 As String
        Dim 특기사항 As String
        Dim 납기일수 As String
        Dim 담당자 As String

        작성자 = System.Net.Dns.GetHostName
        발주일자 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
        납기일자 = TB_납기일자.Text
        거래처 = CB_거래처.Text
        발주품목 = CB_발주품목.Text
        특기사항 = TB_특기사항.Text
        납기일수 = TB_납기일수.Text
        담당자 = CB_담당자.Text
        Dim mysql As String
        ' Any runtime error jumps to READ_ERR, which shows its number and text; the statements
        ' that already ran are not undone.
        On Error GoTo READ_ERR
        Dim IDPASS As Object

        mysql = "UPDATE [__구매_발주_MASTER_T] SET "
        mysql &= vbCrLf & " 작성자 = '" & 작성자.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 발주일자 = '" & 발주일자.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 납기일자 = '" & 납기일자.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 거래처 = '" & 거래처.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 특기사항 = '" & 특기사항.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 담당자 = '" & CB_담당자.Text.Replace("'", "''") & "', "
        mysql &= vbCrLf & " 납기일수 = '" & 납기일수.Replace("'", "''") & "' "
        mysql &= vbCrLf & " WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND  REVISION = '" & REVISION.Replace("'", "''") & "'"

        IDPASS = New OleDbCommand(mysql, PROJECT_CNN)
        IDPASS.ExecuteNonQuery()

        ' Deleting and then reinserting renumbers the lines, so 일련번호 always follows the current
        ' grid order starting at 1.
        mysql = "DELETE FROM [__구매_발주_LIST_T] WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND  REVISION = '" & REVISION.Replace("'", "''") & "'"

        IDPASS = New OleDbCommand(mysql, PROJECT_CNN)
        IDPASS.ExecuteNonQuery()

        ' RowCount - 2 stops before the new-row placeholder; an empty grid therefore inserts
        ' nothing and leaves the order with no lines.
        For I = 0 To DataGridView발주리스트.RowCount - 2

            mysql = "INSERT INTO [__구매_발주_LIST_T] ( 발주번호, REVISION, 일련번호, 주문서번호, 품목코드, 품명, 규격, 수량, 방향, 입고수량, 납기일자, 납품처, 비고, 단가"

            mysql &= vbCrLf & ") VALUES ("
            ' OleDb binds ? placeholders by position, so ADD_발주리스트_PARAMS must add its 13 values
            ' in the order of this column list, with 입고수량 fixed at 0.
            mysql &= vbCrLf & " ?, ?, ?, ?, ?, ?, ?, ?, ?, 0, ?, ?, ?, ?"
            mysql &= vbCrLf & ")"
            IDPASS = New OleDbCommand(mysql, CNN)
            ADD_발주리스트_PARAMS(IDPASS, 발주번호, REVISION, I, 납기일자)
            IDPASS.ExecuteReader()
        Next

        If MsgBox("발주서를 수정작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            입력화일 = _J_DATA_DEFINE.EXCELL_발주서_출력(DataGridView발주리스트, 납기일자, 발주번호, REVISION, 발주품목, 거래처, CB_담당자.Text, 특기사항)
            ' If the file fails, the method leaves before the reload, although the database
            ' changes above are already saved.
            If 입력화일 <> "" Then
                MsgBox(입력화일, MsgBoxStyle.OkOnly, "발주서작성오류")
                Exit Sub
            End If
        End If

        ' Reloading by number shows every revision of this order and, through SelectionChanged,
        ' reloads the lines from the database.
        DISP_DATA(발주번호)
        MsgBox("발주서 등록 완료", MsgBoxStyle.OkOnly, "발주서등록")
' The normal path also falls through to this label; Err.Number is 0 then, so no error box appears.
READ_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "발주서등록오류")

        End If
    End Sub
    ''' <summary>
    ''' Freezes the current working copy as a new numbered revision. The Excel file is written
    ''' first, so a failure there leaves the database untouched. It then stores the new revision
    ''' with the editor values and grid lines, and copies the new revision back as the working (''
    ''' revision) rows.
    ''' </summary>
    Private Sub BT_REVISION_등록_Click(sender As Object, e As EventArgs) Handles BT_REVISION_등록.Click
        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        ' Only a working row, whose REVISION is empty, can be the source of a new revision.
        If TB_REVISION.Text <> "" Then
            MsgBox("리비젼등록은 리비젼 번호가 없는 내용을 선택후 진행하세요")
            Exit Sub
        End If
        ' 발주취소 is a bit, which GRID_DATA_STR gives as 1 or 0.
        If GRID_DATA_STR(DataGridView발주마스터, "발주취소", -1) = "1" Then
            MsgBox("발주취소된 내용은 리비젼등록을 할수 없습니다.")
            Exit Sub
        End If
        If MsgBox("리비젼등록을 하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim 입력화일 As String
        Dim 발주번호 As String
        발주번호 = TB_발주서번호.Text
        Dim REVISION As String
        ' GET_발주번호_REVISION supplies the new revision string, which is used for the Excel file,
        ' the inserts and the copy-back.
        REVISION = GET_발주번호_REVISION(발주번호)
        Dim mycommand As OleDbCommand
        Dim 작성자 As String
        Dim 발주일자 As String
        Dim 납기일자 As String
        Dim 거래처 As String
        Dim 발주품목 As String
        Dim 특기사항 As String
        Dim 납기일수 As String

        Dim mysql As String
        작성자 = System.Net.Dns.GetHostName
        발주일자 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
        납기일자 = TB_납기일자.Text
        거래처 = CB_거래처.Text
        발주품목 = CB_발주품목.Text
        특기사항 = TB_특기사항.Text
        납기일수 = TB_납기일수.Text
        On Error GoTo READ_ERR
        입력화일 = _J_DATA_DEFINE.EXCELL_발주서_출력(DataGridView발주리스트, 납기일자, 발주번호, REVISION, 발주품목, 거래처, CB_담당자.Text, 특기사항)
        If 입력화일 <> "" Then
            MsgBox(입력화일, MsgBoxStyle.OkOnly, "발주서작성오류")
            Exit Sub
        End If

        ' On the first revision (Val gives 1, for example '01'), the existing working master and
        ' lines are first renamed to revision '00', so the original is kept. The deletes that
        ' follow then find no working rows in that case.
        If Val(REVISION) = 1 Then
            mysql = "UPDATE [__구매_발주_MASTER_T] SET [REVISION] = '00' where [발주번호] = '" & 발주번호.Replace("'", "''") & "' AND REVISION = ''"
            mycommand = New OleDbCommand(mysql, PROJECT_CNN)
            mycommand.ExecuteNonQuery()
            mysql = "UPDATE [__구매_발주_LIST_T]   SET [REVISION] = '00' where [발주번호] = '" & 발주번호.Replace("'", "''") & "' AND REVISION = ''"
            mycommand = New OleDbCommand(mysql, PROJECT_CNN)
            mycommand.ExecuteNonQuery()
        End If
        '기존자료(현재 화면의 REVISION)를 삭제하고 새로운 자료 입력
        '기존자료삭제
        mysql = "DELETE FROM [__구매_발주_MASTER_T] WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND  REVISION = ''"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        mycommand.ExecuteNonQuery()
        mysql = "DELETE FROM [__구매_발주_LIST_T] WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND  REVISION = ''"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        mycommand.ExecuteNonQuery()

        '새로운 자료입력
        mysql = "INSERT INTO [__구매_발주_MASTER_T] ( 발주번호, REVISION, 작성자, 발주일자, 납기일자, 거래처, 발주품목, 특기사항, 주문서번호, 납기일수, 담당자 "
        mysql &= " ) Values  ("
        mysql &= vbCrLf & " '" & (발주번호.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (REVISION.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (작성자.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (발주일자.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (납기일자.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (거래처.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (발주품목.Replace("'", "''")) & "', "
        mysql &= vbCrLf & " '" & (특기사항.Replace("'", "''")) & "', "
        ' The new master row is written with an empty 주문서번호 instead of the grid's value.
        mysql &= vbCrLf & " '" & ("") & "', "
        mysql &= vbCrLf & " '" & 납기일수.Replace("'", "''") & "', "
        mysql &= vbCrLf & " '" & CB_담당자.Text.Replace("'", "''") & "' "
        mysql &= vbCrLf & " )"
        ' The current master grid row is updated to show the saved values before the final reload
        ' replaces the table.
        Grid_Set_Data(DataGridView발주마스터, 작성자, "작성자", -1)
        Grid_Set_Data(DataGridView발주마스터, 발주일자, "발주일자", -1)
        Grid_Set_Data(DataGridView발주마스터, 납기일자, "납기일자", -1)
        Grid_Set_Data(DataGridView발주마스터, 거래처, "거래처", -1)
        Grid_Set_Data(DataGridView발주마스터, 발주품목, "발주품목", -1)
        Grid_Set_Data(DataGridView발주마스터, 특기사항, "특기사항", -1)
        Grid_Set_Data(DataGridView발주마스터, 납기일수, "납기일수", -1)
        Grid_Set_Data(DataGridView발주마스터, CB_담당자.Text, "담당자", -1)

        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        mycommand.ExecuteNonQuery()

        ' Same positional insert as in BT_등록_Click, here under the new revision; the placeholder
        ' row is skipped again.
        For I = 0 To DataGridView발주리스트.RowCount - 2

            mysql = "INSERT INTO [__구매_발주_LIST_T] ( 발주번호, REVISION, 일련번호, 주문서번호, 품목코드, 품명, 규격, 수량, 방향, 입고수량, 납기일자, 납품처, 비고, 단가"

            mysql &= vbCrLf & ") VALUES ("
            mysql &= vbCrLf & " ?, ?, ?, ?, ?, ?, ?, ?, ?, 0, ?, ?, ?, ?"
            mysql &= vbCrLf & ")"
            mycommand = New OleDbCommand(mysql, CNN)
            ADD_발주리스트_PARAMS(mycommand, 발주번호, REVISION, I, 납기일자)
            mycommand.ExecuteReader()
        Next
        ' This INSERT ... SELECT has no column list, so the selected columns must follow the
        ' table's physical column order; the list copy likewise names 전압 and 금액, which the
        ' parameterized insert never sets.
        mysql = "INSERT INTO [__구매_발주_MASTER_T] " & _
                 " SELECT [발주번호],'' as [REVISION],[작성자],[발주일자],[납기일자],[거래처],[발주품목],[특기사항],[주문서번호],[납기일수], [담당자],[발주취소]" & _
                 " FROM [__구매_발주_MASTER_T] where [발주번호] = '" & 발주번호.Replace("'", "''") & "' AND REVISION = '" & REVISION.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        mycommand.ExecuteNonQuery()
        mysql = "INSERT INTO [__구매_발주_LIST_T] select [발주번호],'' as [REVISION],[일련번호],[주문서번호],[품명],[규격],[수량],[전압],[방향],[금액],[입고수량],[납기일자],[납품처],[비고],[품목코드],[단가] from __구매_발주_LIST_T where [발주번호] = '" & 발주번호.Replace("'", "''") & "' AND REVISION = '" & REVISION.Replace("'", "''") & "'"
        mycommand = New OleDbCommand(mysql, PROJECT_CNN)
        mycommand.ExecuteNonQuery()
        ' Afterwards the order has the new revision and an identical working copy, plus '00' after
        ' a first revision; the reload shows all of them.
        DISP_DATA(발주번호)
        MsgBox("발주번호 = " & 발주번호 & "REVISION = '" & REVISION & "'이 등록되었습니다.", MsgBoxStyle.OkOnly, "발주서등록")


READ_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "발주서등록오류")

        End If
    End Sub

    Private Sub ADD_발주리스트_PARAMS(ByVal cmd As OleDbCommand, ByVal 발주번호 As String, ByVal REVISION As String, ByVal I As Integer, ByVal 납기일자 As String)
        cmd.Parameters.AddWithValue("@발주번호", 발주번호)
        cmd.Parameters.AddWithValue("@REVISION", REVISION)
        cmd.Parameters.AddWithValue("@일련번호", I + 1)
        cmd.Parameters.AddWithValue("@주문서번호", GRID_DATA_STR(DataGridView발주리스트, "주문서번호", I))
        cmd.Parameters.AddWithValue("@품목코드", GRID_DATA_STR(DataGridView발주리스트, "품목코드", I))
        cmd.Parameters.AddWithValue("@품명", GRID_DATA_STR(DataGridView발주리스트, "품명", I))
        cmd.Parameters.AddWithValue("@규격", GRID_DATA_STR(DataGridView발주리스트, "규격", I))
        cmd.Parameters.AddWithValue("@수량", GRID_DATA_STR(DataGridView발주리스트, "수량", I))
        cmd.Parameters.AddWithValue("@방향", GRID_DATA_STR(DataGridView발주리스트, "방향", I))
        If 납기일자 <> "" Then
            cmd.Parameters.AddWithValue("@납기일자", 납기일자)
        Else
            cmd.Parameters.AddWithValue("@납기일자", GRID_DATA_STR(DataGridView발주리스트, "납기일자", I))
        End If
        cmd.Parameters.AddWithValue("@납품처", GRID_DATA_STR(DataGridView발주리스트, "납품처", I))
        cmd.Parameters.AddWithValue("@비고", GRID_DATA_STR(DataGridView발주리스트, "비고", I))
        cmd.Parameters.AddWithValue("@단가", GRID_DATA_STR(DataGridView발주리스트, "단가", I))
    End Sub

    ''' <summary>
    ''' Sets only the 발주취소 flag on the displayed number and revision; lines are left as they are,
    ''' and a flagged row is later refused by the revision command.
    ''' </summary>
    Private Sub BT_발주서취소_Click(sender As Object, e As EventArgs) Handles BT_발주서취소.Click
        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        If MsgBox("발주를 취소하시겠습니까?", MsgBoxStyle.YesNo, "발주취소") <> MsgBoxResult.Yes Then Exit Sub
        Dim 입력화일 As String
        Dim 발주번호 As String
        발주번호 = TB_발주서번호.Text
        Dim REVISION As String
        REVISION = TB_REVISION.Text
        Dim 작성자 As String
        Dim 발주일자 As String
        Dim 납기일자 As String
        Dim 거래처 As String
        Dim 발주품목 As String
        Dim 특기사항 As String
        Dim 납기일수 As String

        Dim mysql As String
        작성자 = System.Net.Dns.GetHostName
        발주일자 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
        납기일자 = TB_납기일자.Text
        거래처 = CB_거래처.Text
        발주품목 = CB_발주품목.Text
        특기사항 = TB특이사항.Text
        납기일수 = TB_납기일수.Text

        On Error GoTo READ_ERR
        Dim IDPASS As Object

        mysql = "UPDATE [__구매_발주_MASTER_T] SET "
        mysql &= vbCrLf & " 발주취소 = 1 "
        mysql &= vbCrLf & " WHERE 발주번호 = '" & 발주번호.Replace("'", "''") & "' AND  REVISION = '" & REVISION.Replace("'", "''") & "'"

        IDPASS = New OleDbCommand(mysql, PROJECT_CNN)
        IDPASS.ExecuteNonQuery()

        DISP_DATA(발주번호)
        MsgBox("발주서 취소 완료", MsgBoxStyle.OkOnly, "발주서등록")
READ_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "발주서등록오류")

        End If
    End Sub


    Private Sub 엑셀로보내기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 엑셀로보내기ToolStripMenuItem.Click
    End Sub

    Private Sub 엑셀자료등록하기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 엑셀자료등록하기ToolStripMenuItem.Click
        ' ExcelApp is Nothing unless something has assigned it since load; the prompt appears in
        ' that case, and the field is cleared afterwards either way.
        If ExcelApp Is Nothing Then
            MsgBox("엑셀로 보내기를 한후 엑셀작업후 실행하세요")
        End If
        ExcelApp = Nothing
    End Sub
End Class
End Namespace
