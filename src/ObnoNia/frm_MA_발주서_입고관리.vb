' A Windows Forms screen that records goods receipts against purchase orders. On load it makes
' sure the receipt history table exists, binds an empty item grid, fills the item-kind and vendor
' search combos and sets today's date. Searching fills the master grid, and selecting a master row
' loads that order's current-revision item rows below. Registering writes each row's new
' cumulative quantity to the item table and one history row per receipt, then redisplays that
' order. The shared d_Adapter and both DataTables are replaced on every load, so each grid shows
' the latest query.
#Region "IMPORT"
Imports System.Data.OleDb
Imports System.Data.Common
Imports SkyCombo
#End Region

Namespace ObnoNia
Public Class frm_MA_발주서_입고관리
    '1. 변수선언
#Region "변수 선언"
    Dim ExcelApp, ExcelApp_List, xlBook, mysheet ' 엑셀을 참조로 설정 
    Dim d_Adapter As DbDataAdapter
    Dim 발주마스터_table As DataTable
    Dim 발주리스트_table As DataTable
    ''' <summary>
    ''' Holds the first 7 characters of the 주문서번호 last looked up by 발주처_표시, so moving between rows
    ''' of the same order skips the query. DISP_DATA resets it to "" so the next selection always
    ''' queries again.
    ''' </summary>
    Dim 주문서번호_OLD As String = ""
    ''' <summary>
    ''' Receives the 발주처 value of the looked-up 주문서 row; NULL becomes "".
    ''' </summary>
    Dim 납품처 As String = ""
    ''' <summary>
    ''' Grid row index remembered by the copy menu item. -1 means nothing has been copied yet, and
    ''' both paste handlers exit while it is negative.
    ''' </summary>
    Dim 복사줄 As Integer = -1
#End Region
    '2. 컨트롤 이벤트 관련 호출 프로시져
#Region "장비조건설정"
    ''' <summary>
    ''' Creates the receipt history table that BT_등록 inserts into. Any error jumps to ERROR_, where
    ''' it is ignored, so a CREATE TABLE that fails because the table already exists does not stop
    ''' the form from loading.
    ''' </summary>
    Sub ALTER_TABLE()
        On Error GoTo ERROR_
        Dim cmd_sql As String = ""
        Dim str_sql As String = ""
        Dim cmd As OleDbCommand

        str_sql = "CREATE TABLE [dbo].[__구매_발주_입고_H_T](" &
                            "[발주번호] [nvarchar](50) NOT NULL," +
                            "[일련번호] [int] NULL," +
                            "[담당자] [nvarchar](250) NULL," +
                            "[입고일자] [nvarchar](250) NULL," +
                            "[입고수량] [int] NULL " +
                        ") ON [PRIMARY]"
        cmd = New OleDbCommand(str_sql, CNN())
        cmd.ExecuteNonQuery()

ERROR_:
        If Err.Number <> 0 Then
        End If
    End Sub
#End Region
    ''' <summary>
    ''' 초기화
    ''' </summary>
    Private Sub frm_MA_발주서등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The table is ensured first so later registrations have somewhere to write. The list grid
        ' is then bound to its column layout before any master row is selected.
        ALTER_TABLE()
        발주리스트_CLEAR()
        COMBO_INIT()
    End Sub
    ''' <summary>
    ''' Each combo gets the distinct values of one column of __구매_거래처_T, and a NULL value is added
    ''' as an empty entry.
    ''' </summary>
    Sub COMBO_INIT()
        Dim SQL As String
        Dim cmd As OleDbCommand
        Dim objReader As OleDbDataReader

        CB_발주품목_검색.Items.Clear()
        '발주품목
        SQL = "SELECT distinct [발주품목] FROM [__구매_거래처_T] "
        cmd = New OleDbCommand(SQL, PROJECT_CNN())
        objReader = cmd.ExecuteReader()
        Do While objReader.Read
            CB_발주품목_검색.Items.Add(IIf(TypeOf objReader.Item("발주품목") Is DBNull, "", objReader.Item("발주품목")))
        Loop
        objReader.Close()
        CB_거래처_검색.Items.Clear()
        SQL = "SELECT distinct [거래처] FROM [__구매_거래처_T] "
        cmd = New OleDbCommand(SQL, PROJECT_CNN())
        objReader = cmd.ExecuteReader()
        Do While objReader.Read
            CB_거래처_검색.Items.Add(IIf(TypeOf objReader.Item("거래처") Is DBNull, "", objReader.Item("거래처")))
        Loop
        objReader.Close()
        ' Year Mod 100 keeps two digits and each part is zero-padded, giving a six-character
        ' yyMMdd string.
        TB_입고일자.Text = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
    End Sub
#Region "리스트 조회"
    ''' <summary>
    ''' 조건검색에 의한 DB 표시
    ''' </summary>
    Sub DISP_DATA(Optional ByVal 발주번호 As String = "")
        ' With no argument, each non-empty search field adds one condition and its parameters,
        ' joined by AND or OR according to cbAND검색. When a 발주번호 is passed, only that order is
        ' selected.
        Dim swStr As String
        Dim SQL As String = ""
        Dim TMP As String = ""
        Dim Search_count As Integer
        Dim wherestr As String
        Dim params As New List(Of String)

        If cbAND검색.Checked = True Then
            swStr = " and "
        Else
            swStr = " or "
        End If


        SQL = "SELECT  발주번호, REVISION, 작성자, 발주일자, 납기일자, 거래처, 담당자, 발주품목, 특기사항, 주문서번호, 납기일수 "
        SQL += " FROM [__구매_발주_MASTER_T] "

        Search_count = 0
        If 발주번호 = "" Then
            If Not TB_주문서번호_검색.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "( [발주번호] IN (SELECT DISTINCT 발주번호 FROM __구매_발주_LIST_T " +
                            " WHERE 주문서번호 LIKE ? ))"
                params.Add(TB_주문서번호_검색.Text + "%")
                Search_count = Search_count + 1
            End If
            ' Order numbers are compared as strings. "9" is appended to the end bound so numbers
            ' starting with it stay inside the range. For example, end "2403" becomes "24039":
            ' "2403015" passes, because "0" sorts before "9", while "2404001" does not.
            If Not TB_발주시작일.Text = "" And Not TB_발주종료일.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "( [발주번호] >= ? and  [발주번호] <= ? ) "
                params.Add(TB_발주시작일.Text)
                params.Add(TB_발주종료일.Text + "9")
                Search_count = Search_count + 1
            ElseIf Not TB_발주시작일.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "( [발주번호] >= ? ) "
                params.Add(TB_발주시작일.Text)
                Search_count = Search_count + 1
            ElseIf Not TB_발주종료일.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "( [발주번호] <= ? ) "
                params.Add(TB_발주종료일.Text + "9")
                Search_count = Search_count + 1
            End If
            If Not TB_납기일자_검색.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "( [납기일자] = ? OR  발주번호 " +
                            "IN (SELECT DISTINCT 발주번호 FROM __구매_발주_LIST_T " +
                            " WHERE 납기일자 LIKE ? ))"
                ' The 납기일자 condition has two placeholders: the exact value first, then the prefix pattern.
                params.Add(TB_납기일자_검색.Text)
                params.Add(TB_납기일자_검색.Text + "%")
                Search_count = Search_count + 1
            End If
            If Not CB_발주품목_검색.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "[발주품목] like ? "
                params.Add("%" + CB_발주품목_검색.Text + "%")
                Search_count = Search_count + 1
            End If
            If Not CB_거래처_검색.Text = "" Then
                If Search_count > 0 Then TMP += swStr
                TMP += vbCrLf + "[거래처] like ? "
                params.Add("%" + CB_거래처_검색.Text + "%")
                Search_count = Search_count + 1
            End If
            If Search_count > 0 Then
                ' The joined conditions are wrapped in one pair of parentheses so that, with OR,
                ' the REVISION = '' filter still applies to every branch.
                wherestr = " WHERE (" + TMP + " ) AND REVISION = ''"
            Else
                ' With no search field filled, the default shows orders whose number is at least
                ' the current yyMM string, as current-revision rows only.
                wherestr = " WHERE ( [발주번호] >= '" + Format(Now, "yyMM") + "' ) AND REVISION = ''"
            End If
        Else
            ' A specific order is matched without the REVISION filter, so all its revisions
            ' appear, with the newest revision first.
            wherestr = " WHERE [발주번호] = ? "
            params.Add(발주번호)
        End If
        SQL = SQL + wherestr + vbCrLf + " ORDER BY [발주번호] desc, REVISION DESC"

        Dim adapter As New OleDbDataAdapter(SQL, PROJECT_CNN())
        ' OleDb placeholders are positional, so params must be added in the same order as the "?"
        ' marks appear in the SQL text.
        For Each param As String In params
            adapter.SelectCommand.Parameters.AddWithValue("?", param)
        Next
        d_Adapter = adapter
        발주마스터_table = New DataTable
        발주마스터_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주마스터_table.Clear() ' 테이블 초기화. 
        d_Adapter.Fill(발주마스터_table)
        주문서번호_OLD = ""
        DataGridView발주마스터.DataSource = 발주마스터_table

    End Sub
#End Region

#Region "발주서 리스트 표시"
    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        DISP_DATA()

    End Sub
    Sub 발주처_표시(ByVal GRID As DataGridView)
        Dim TMP As String = ""
        Dim 주문분류 As String = ""
        Dim SQL As String
        Dim cmd As OleDbCommand
        Dim objReader As OleDbDataReader

        ' Mid is 1-based, so Mid(TMP, 1, 7) keeps the first seven characters of the row's 주문서번호,
        ' and the lookup uses that prefix.
        TMP = GRID_DATA_STR(GRID, "주문서번호", -1)
        TMP = Mid(TMP, 1, 7)
        If TMP <> 주문서번호_OLD Then
            '거래처 발주처
            SQL = "SELECT 발주처, 주문변경사항, 특이사항 FROM [주문서] WHERE 주문서번호 = ?"
            cmd = New OleDbCommand(SQL, PROJECT_CNN())
            cmd.Parameters.AddWithValue("?", TMP)
            objReader = cmd.ExecuteReader()
            ' If several 주문서 rows match, the text boxes end up holding the values of the last row
            ' read.
            Do While objReader.Read
                TB특이사항.Text = IIf(TypeOf objReader.Item("특이사항") Is DBNull, "", objReader.Item("특이사항"))
                TB주문변경사항.Text = IIf(TypeOf objReader.Item("주문변경사항") Is DBNull, "", objReader.Item("주문변경사항"))
                납품처 = IIf(TypeOf objReader.Item("발주처") Is DBNull, "", objReader.Item("발주처"))
            Loop
            objReader.Close()
            주문서번호_OLD = TMP
        End If
    End Sub
    Private Sub DataGridView발주리스트_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView발주리스트.SelectionChanged
        Dim GRID As DataGridView = CType(sender, DataGridView)
        If GRID.CurrentCell Is Nothing Then Exit Sub

        발주처_표시(GRID)
    End Sub
    ''' <summary>
    ''' Uses the same column list as the real load, filtered on a fixed order number, so the grid
    ''' gets its columns before any order is chosen. The stored 입고수량 is shown as 기입고수량, and a
    ''' constant 0 column named 입고수량 is added for entering this receipt.
    ''' </summary>
    Sub 발주리스트_CLEAR()
        Dim SQL As String

        '발주리스트 클리어
        SQL = " SELECT 일련번호, 주문서번호, 품목코드, 품명, 규격, 방향, 수량, 입고수량 AS 기입고수량, 0 입고수량, " +
            "단가, 납기일자, 납품처, 비고 FROM __구매_발주_LIST_T WHERE 발주번호 = '00000000'"

        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        발주리스트_table = New DataTable
        발주리스트_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주리스트_table.Clear() ' 테이블 초기화. 
        d_Adapter.Fill(발주리스트_table)
        DataGridView발주리스트.DataSource = 발주리스트_table

    End Sub

    Private Sub DataGridView발주마스터_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView발주마스터.SelectionChanged
        ' 발주 리스트 갱신하기
        If DataGridView발주마스터.CurrentCell Is Nothing Then Exit Sub

        Dim l_Loop As Integer
        Dim SQL As String

        Dim 발주번호 As String = GRID_DATA_STR(DataGridView발주마스터, "발주번호", -1)

        '발주리스트
        SQL = " SELECT 일련번호, 주문서번호, 품목코드, 품명, 규격, 방향, 수량, 입고수량 AS 기입고수량, 0 AS 입고수량, " +
            "단가, 납기일자, 납품처, 비고 FROM __구매_발주_LIST_T WHERE 발주번호 = ? AND REVISION = '' ORDER BY 일련번호"

        ' Only rows with an empty REVISION are loaded, ordered by 일련번호. The new table replaces the
        ' one that 발주리스트_CLEAR or the previous selection bound.
        Dim adapter As New OleDbDataAdapter(SQL, PROJECT_CNN())
        adapter.SelectCommand.Parameters.AddWithValue("?", 발주번호)
        d_Adapter = adapter
        발주리스트_table = New DataTable
        발주리스트_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주리스트_table.Clear() ' 테이블 초기화. 
        d_Adapter.Fill(발주리스트_table)
        DataGridView발주리스트.DataSource = 발주리스트_table
        ' The 방향 column is shown only when the selected order's 발주품목 is "모타".
        If GRID_DATA_STR(DataGridView발주마스터, "발주품목", -1) = "모타" Then
            DataGridView발주리스트.Columns("방향").Visible = True
        Else
            DataGridView발주리스트.Columns("방향").Visible = False
        End If
        TB_발주서번호.Text = 발주번호
        ' Exactly four columns are left editable and marked yellow: 입고수량, 품목코드, 단가 and 수량. Every
        ' other column is made read-only.
        For l_Loop = 0 To DataGridView발주리스트.Columns.Count - 1
            If DataGridView발주리스트.Columns(l_Loop).Name = "입고수량" Or
                    DataGridView발주리스트.Columns(l_Loop).Name = "품목코드" Or
                    DataGridView발주리스트.Columns(l_Loop).Name = "단가" Or
                    DataGridView발주리스트.Columns(l_Loop).Name = "수량" Then
                DataGridView발주리스트.Columns(l_Loop).ReadOnly = False
                DataGridView발주리스트.Columns(l_Loop).DefaultCellStyle.BackColor = Color.Yellow
            Else
                DataGridView발주리스트.Columns(l_Loop).ReadOnly = True
            End If
        Next

    End Sub
#End Region


    Private Sub 줄삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' The last grid row is never deleted. DataRow.Delete only marks the row as deleted in
        ' 발주리스트_table.
        If DataGridView발주리스트.CurrentRow.Index >= DataGridView발주리스트.Rows.Count - 1 Then Exit Sub
        발주리스트_table.Rows(DataGridView발주리스트.CurrentRow.Index).Delete()
        DataGridView발주리스트.Update()
    End Sub

    Private Sub 줄삽입ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        LINE_INSERT()
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        복사줄 = DataGridView발주리스트.CurrentRow.Index
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim i As Integer
        If 복사줄 < 0 Or DataGridView발주리스트.Columns.Count <= 0 Then Exit Sub

        For i = 0 To DataGridView발주리스트.Columns.Count - 1
            ' Copies every column value of row 복사줄 into the current row, by position.
            DataGridView발주리스트.Item(i, DataGridView발주리스트.CurrentRow.Index).Value = DataGridView발주리스트.Item(i, 복사줄).Value
        Next
    End Sub
    ''' <summary>
    ''' Appends a blank row to the table, shifts the values from the current row downward by one
    ''' row, and then blanks the current row. For example, grid rows A, B, C, the new row and one
    ''' trailing row with B current: the loop runs from index 3 down to 2 and leaves A, blank, B, C.
    ''' </summary>
    Sub LINE_INSERT()
        Dim lRow_Loop, lCol_Loop As Integer

        발주리스트_table.NewRow()
        Dim NewRow As DataRow = 발주리스트_table.NewRow()
        발주리스트_table.Rows.Add(NewRow)

        '추가전 행위치로부터 이하 행을 아래로 이동
        For lRow_Loop = DataGridView발주리스트.RowCount - 2 To DataGridView발주리스트.CurrentRow.Index + 1 Step -1
            For lCol_Loop = 0 To DataGridView발주리스트.Columns.Count - 1
                DataGridView발주리스트.Item(lCol_Loop, lRow_Loop).Value = DataGridView발주리스트.Item(lCol_Loop, lRow_Loop - 1).Value
            Next
        Next

        '현재행 클리어
        For lCol_Loop = 0 To DataGridView발주리스트.Columns.Count - 1
            ' Columns whose value type name contains "INT", such as Int32, are reset to 0. All
            ' other columns are reset to "".
            If UCase(DataGridView발주리스트.Columns(lCol_Loop).ValueType.Name).Contains("INT") Then
                DataGridView발주리스트.Item(lCol_Loop, DataGridView발주리스트.CurrentRow.Index).Value = 0
            Else
                DataGridView발주리스트.Item(lCol_Loop, DataGridView발주리스트.CurrentRow.Index).Value = ""
            End If
        Next
        DataGridView발주리스트.Update()

    End Sub
    Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView발주리스트.CellPainting, DataGridView발주마스터.CellPainting
        ' Only row-header cells of data rows are custom-painted. The background is drawn normally,
        ' then the 1-based row number is drawn right-aligned. Handled = True stops the default
        ' header drawing.
        If (e.ColumnIndex < 0 And e.RowIndex >= 0) Then
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim rect As Rectangle = e.CellBounds
            rect.Inflate(-2, -2)
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), e.CellStyle.Font, rect, e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
            e.Handled = True
        End If
    End Sub

    Private Sub 줄삽입후붙여넣기ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim i As Integer
        If 복사줄 < 0 Or DataGridView발주리스트.Columns.Count <= 0 Then Exit Sub
        LINE_INSERT()
        For i = 0 To DataGridView발주리스트.Columns.Count - 1
            DataGridView발주리스트.Item(i, DataGridView발주리스트.CurrentRow.Index).Value = DataGridView발주리스트.Item(i, 복사줄).Value
        Next
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_OPEN.Click
        Dim filename As String
        filename = 발주서_FILE_(TB_발주서번호.Text, "")
        ' The path comes from 발주서_FILE_ for the order number shown. The file is opened with its
        ' default program only if it exists.
        If FileIO.FileSystem.GetFileInfo(filename).Exists Then
            Call System.Diagnostics.Process.Start(filename)
        End If

    End Sub

    Private Sub BT_등록_Click(sender As Object, e As EventArgs) Handles BT_등록.Click
        Dim I As Integer
        Dim 발주번호 As String
        Dim 입고일자, MMM As String

        If DataGridView발주마스터.RowCount <= 0 Then Exit Sub
        If MsgBox("입고등록을 하시겠습니까?", MsgBoxStyle.YesNo) <> vbYes Then Exit Sub

        발주번호 = GRID_DATA_STR(DataGridView발주마스터, "발주번호", -1)
        입고일자 = TB_입고일자.Text
        If 입고일자 = "" Then
            입고일자 = Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
        End If
        ' From here any error jumps to ERROR_ and shows its number and description. Updates and
        ' inserts already run for earlier rows stay written, because each command runs on its own.
        On Error GoTo ERROR_

        MMM = ""
        Dim cmd As OleDbCommand
        For I = 0 To DataGridView발주리스트.RowCount - 1
            ' Rows whose 입고수량 is empty, zero or negative give Val <= 0 and are skipped, so only
            ' real receipts are written.
            If Val(GRID_DATA_STR(DataGridView발주리스트, "입고수량", I)) <= 0 Then
                Continue For
            End If
            'data
            MMM = "UPDATE [__구매_발주_LIST_T]   SET "
            MMM += vbCrLf + " [품목코드] = ? "
            MMM += vbCrLf + ", [수량]     =  ? "
            MMM += vbCrLf + ", [입고수량] =  ? "
            MMM += vbCrLf + ", [단가]     =  ? "
            ' Rows are matched by the 일련번호 shown in each grid row.
            MMM += vbCrLf + "where [발주번호] = ? AND REVISION = '' AND 일련번호 = " + CStr(Val(GRID_DATA_STR(DataGridView발주리스트, "일련번호", I)))
            cmd = New OleDbCommand(MMM, PROJECT_CNN())
            cmd.Parameters.AddWithValue("?", GRID_DATA_STR(DataGridView발주리스트, "품목코드", I))
            cmd.Parameters.AddWithValue("?", GRID_DATA_STR(DataGridView발주리스트, "수량", I))
            ' The item table stores the cumulative total. For example, 기입고수량 30 plus this 입고수량 20
            ' stores 50.
            cmd.Parameters.AddWithValue("?", CStr(Val(GRID_DATA_STR(DataGridView발주리스트, "입고수량", I)) + Val(GRID_DATA_STR(DataGridView발주리스트, "기입고수량", I))))
            cmd.Parameters.AddWithValue("?", GRID_DATA_STR(DataGridView발주리스트, "단가", I))
            cmd.Parameters.AddWithValue("?", 발주번호)
            cmd.ExecuteNonQuery()

            MMM = "INSERT INTO [__구매_발주_입고_H_T] " +
                 " ( [발주번호], [일련번호], [입고일자], [담당자], [입고수량] " +
                 vbCrLf + " ) Values  ("
            MMM += vbCrLf + "  ?"
            ' 일련번호 is written into the SQL text as a number through Val, the same value used to
            ' match the row in the UPDATE above.
            MMM += vbCrLf + ",  " + CStr(Val(GRID_DATA_STR(DataGridView발주리스트, "일련번호", I))) + " "
            MMM += vbCrLf + ", ?"
            MMM += vbCrLf + ", ?"
            MMM += vbCrLf + ",  ? "
            MMM += vbCrLf + " )"
            cmd = New OleDbCommand(MMM, PROJECT_CNN())
            cmd.Parameters.AddWithValue("?", 발주번호)
            cmd.Parameters.AddWithValue("?", 입고일자)
            ' The 담당자 column receives the computer's host name, not a user name.
            cmd.Parameters.AddWithValue("?", System.Net.Dns.GetHostName())
            ' The history row keeps only this receipt's quantity, not the cumulative total.
            cmd.Parameters.AddWithValue("?", GRID_DATA_STR(DataGridView발주리스트, "입고수량", I))
            cmd.ExecuteNonQuery()


        Next
        ' Redisplays only this order in the master grid.
        DISP_DATA(발주번호)
ERROR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" + CStr(Err.Number) + "]" + vbCrLf + "[에러내용]:[" + Err.Description + "]", vbOKOnly, "발주서등록오류")
        End If
    End Sub

    Private Sub DataGridViewList_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView발주리스트.CurrentCellChanged
        If DataGridView발주리스트.CurrentCell Is Nothing Then Exit Sub
        If DataGridView발주리스트.CurrentCell.RowIndex >= DataGridView발주리스트.RowCount - 1 Then Exit Sub


        Dim l_Loop As Integer
        Dim 발주수량, 입고수량, 기입고수량 As Integer


        ' Each row's 입고수량 cell is coloured red when 기입고수량 + 입고수량 exceeds 수량, otherwise yellow.
        ' NULL counts as 0. For example, 수량 100 and 기입고 70 give red for 입고 40 (110) and yellow for
        ' 30.
        For l_Loop = 0 To DataGridView발주리스트.RowCount - 1
            '납기수량
            If TypeOf DataGridView발주리스트.Item(DataGridView발주리스트.Columns("수량").Index, l_Loop).Value Is DBNull Then
                발주수량 = 0
            Else
                발주수량 = DataGridView발주리스트.Item(DataGridView발주리스트.Columns("수량").Index, l_Loop).Value
            End If
            '기입고수량
            If TypeOf DataGridView발주리스트.Item(DataGridView발주리스트.Columns("기입고수량").Index, l_Loop).Value Is DBNull Then
                기입고수량 = 0
            Else
                기입고수량 = DataGridView발주리스트.Item(DataGridView발주리스트.Columns("기입고수량").Index, l_Loop).Value
            End If
            '금번입고수량
            If TypeOf DataGridView발주리스트.Item(DataGridView발주리스트.Columns("입고수량").Index, l_Loop).Value Is DBNull Then
                입고수량 = 0
            Else
                입고수량 = DataGridView발주리스트.Item(DataGridView발주리스트.Columns("입고수량").Index, l_Loop).Value
            End If
            If 발주수량 < 기입고수량 + 입고수량 Then
                DataGridView발주리스트.Item(DataGridView발주리스트.Columns("입고수량").Index,
                    l_Loop).Style.BackColor = Color.Red
            Else
                DataGridView발주리스트.Item(DataGridView발주리스트.Columns("입고수량").Index,
                    l_Loop).Style.BackColor = Color.Yellow
            End If

        Next
    End Sub

    Private Sub BT_전체입고_Click(sender As Object, e As EventArgs) Handles BT_전체입고.Click
        If DataGridView발주리스트.CurrentCell Is Nothing Then Exit Sub
        If DataGridView발주리스트.CurrentCell.RowIndex >= DataGridView발주리스트.RowCount - 1 Then Exit Sub


        Dim l_Loop As Integer
        Dim 발주수량, 입고수량, 기입고수량 As Integer


        ' Each row's 입고수량 is set to the remaining quantity, 수량 minus 기입고수량, with NULL counting as
        ' 0. For example, 100 - 70 = 30. A row already over-received gets a negative value, which
        ' BT_등록 skips.
        For l_Loop = 0 To DataGridView발주리스트.RowCount - 1
            '납기수량
            If TypeOf DataGridView발주리스트.Item(DataGridView발주리스트.Columns("수량").Index, l_Loop).Value Is DBNull Then
                발주수량 = 0
            Else
                발주수량 = DataGridView발주리스트.Item(DataGridView발주리스트.Columns("수량").Index, l_Loop).Value
            End If
            '기입고수량
            If TypeOf DataGridView발주리스트.Item(DataGridView발주리스트.Columns("기입고수량").Index, l_Loop).Value Is DBNull Then
                기입고수량 = 0
            Else
                기입고수량 = DataGridView발주리스트.Item(DataGridView발주리스트.Columns("기입고수량").Index, l_Loop).Value
            End If
            입고수량 = 발주수량 - 기입고수량
            DataGridView발주리스트.Item(DataGridView발주리스트.Columns("입고수량").Index, l_Loop).Value = 입고수량
        Next
    End Sub
End Class
End Namespace
