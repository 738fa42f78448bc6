' Builds work orders. The search grid DataGridView lists WORKING_ORDER_T rows that have 작업진행 = 0
' and whose 출고대장번호 is not yet in WORKING_ORDER_LIST_T. The user copies them into the work list
' grid DataGridWorkList, which is backed by the in-memory LIST_table, one row at a time, as a
' batch, or merged into one row that carries comma lists of 출고대장번호, 장비번호 and 방향~수량. 출고대장_중복체크 runs
' before every add and blocks any 출고대장번호 the work list already holds. LIST_COLOR_CHANGE keeps
' search rows yellow while their number sits in the work list, and it proposes the next 작업지시서번호
' through GET_작지번호. Saving inserts every work list row under that number, marks the source rows
' 작업진행 = 1 and reloads both grids.
Imports System.Data.Common
Imports _GS_DATA_Define

Namespace ObnoNia
Public Class frm_작업지시서작성
    ''' <summary>
    ''' Set by the caller before the form loads. When it is not empty, Load copies it into the order
    ''' number search box and runs the search at once.
    ''' </summary>
    Public PRE_작업지시서번호 As String = ""
    Public PRE_작업일 As String = ""

    ''' <summary>
    ''' Stays True until the first search inserts the unbound 작업진행상태 column. The grid keeps columns
    ''' added in code when its DataSource is replaced, so this flag stops a second copy being
    ''' inserted on later searches.
    ''' </summary>
    Public FIRST_DISP As Boolean = True
    Public UPDATE_DATA As Boolean = False

    ''' <summary>
    ''' Backing table of DataGridWorkList. Every add, move and clear works on its rows. After each
    ''' change the code addresses rows by grid index, so it relies on the table order matching the
    ''' grid row order.
    ''' </summary>
    Private LIST_table As DataTable = New DataTable

    ''' <summary>
    ''' Runs in this order: fill the customer combo, run the search when a number was passed in,
    ''' then load the blank work list.
    ''' </summary>
    Private Sub frm_작업지시서관리_Load(ByVal sender As System.Object, ByVal e As _
                            System.EventArgs) Handles MyBase.Load

        Call LOAD_거래처(Cb납품처_검색, False, False)

        ' An empty string means no preset, so the search grid stays empty until the user searches.
        If PRE_작업지시서번호 <> "" Then
            TB주문서번호번호검색.Text = PRE_작업지시서번호
            작업지시서검색()
        End If

        Call WORK_LIST_INIT()
    End Sub

    Public Sub WORK_LIST_INIT()
        Dim SqlCmd As String
        Dim dm As DbDataAdapter
        ' Filtering on an empty 작업지시서번호 returns the full column set of WORKING_ORDER_LIST_T, but
        ' only rows whose 작업지시서번호 is the empty string. The work list therefore starts from the
        ' saved table's schema rather than its saved data.
        SqlCmd = " SELECT * FROM WORKING_ORDER_LIST_T where 작업지시서번호 = '' "
        dm = New OleDb.OleDbDataAdapter(SqlCmd, CNN())
        ' A fresh DataTable replaces the old one, which drops every row added earlier. This is how
        ' BT_CLEAR and a finished save empty the work list.
        LIST_table = New DataTable
        LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST_table.Clear()

        dm.Fill(LIST_table)

        DataGridWorkList.DataSource = LIST_table

        ' Hidden because BT_SAVE takes 작업지시서번호 from the text box for every row, not from the grid.
        DataGridWorkList.Columns("작업지시서번호").Visible = False

    End Sub

    ''' <summary>
    ''' Proposes the next 작업지시서번호 from the 요청납기 control. Dashes are removed to form a prefix, the
    ''' highest saved number starting with that prefix is read, and one is added. Example: text
    ''' 12-34-56 gives prefix 123456. If 12345603 is the largest match the box shows 12345604; with
    ''' no match it shows 12345601.
    ''' </summary>
    Public Sub GET_작지번호()
        Dim 납기번호 As String
        Dim Reader As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim stm As String
        Dim TEMP As String

        납기번호 = CB요청납기_C.Text

        납기번호 = 납기번호.Replace("-", "")

        ' DESC order with TOP 1 picks the largest match in text order. That equals numeric order
        ' only while all numbers for the prefix have the same length.
        stm = " SELECT TOP 1 작업지시서번호  FROM WORKING_ORDER_LIST_T where 작업지시서번호 like ? ORDER BY 작업지시서번호 DESC"

        cmd = New OleDb.OleDbCommand(stm, CNN)
        ' The trailing % makes the LIKE a prefix match. The prefix is bound as a parameter, not
        ' spliced into the SQL.
        cmd.Parameters.AddWithValue("?", 납기번호 & "%")
        Reader = cmd.ExecuteReader()

        If Reader.Read Then
            ' stm is passed in to receive the 작업지시서번호 column. After this call it holds the found
            ' number rather than the SQL text, and the next line uses it as that number.
            Call DATA_READ_DB(Reader, "작업지시서번호", stm)

            작업지시서번호.Text = Val(stm) + 1
        Else

            작업지시서번호.Text = 납기번호 & "01"
        End If

        Reader.Close()
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        작업지시서검색()
    End Sub

    ''' <summary>
    ''' Builds a parameterised SELECT over WORKING_ORDER_T from the filter boxes and fills
    ''' DataGridView with the result. It then locks the source columns, adds the 작업진행상태 text column,
    ''' flags cells in red and recolours rows against the work list. Each filter appends ?
    ''' placeholders to m_Where and its values to PARAMS in the same order. OleDb binds parameters
    ''' by position, so any new filter must append both together.
    ''' </summary>
    Public Sub 작업지시서검색()
        Dim m_Select As String
        Dim m_Where As String
        Dim Ti As Integer
        Dim AND_OR As String
        Dim TEMP As String
        Dim WORD() As String

        Dim dm As DbDataAdapter
        Dim Table As DataTable
        Dim Column As DataGridViewTextBoxColumn
        Dim CM As OleDb.OleDbCommand
        Dim PARAMS As New List(Of String)

        m_Where = ""

        m_Select = " SELECT * FROM WORKING_ORDER_T "

        ' cbAND검색 decides whether the separate filter groups must all match or any one of them
        ' may. The comma list inside the order number filter is always joined with OR.
        If cbAND검색.Checked Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        If Cb납품처_검색.Text <> "" Then
            ' Each LIKE value is wrapped in % on both sides, so any substring matches.
            m_Where = "납품처 like ? "
            PARAMS.Add("%" & Cb납품처_검색.Text & "%")
        End If

        If TB주문서번호번호검색.Text <> "" Then
            ' Comma-separated entries become one bracketed OR group. Example: A1,B2 yields (주문서번호
            ' like ?  OR 주문서번호 like ? ) with parameters %A1% and %B2%. Entries are not trimmed, so
            ' a space after a comma stays in the pattern.
            WORD = TB주문서번호번호검색.Text.Split(",")

            If m_Where <> "" Then
                m_Where &= AND_OR
            End If

            m_Where &= "("
            For Ti = 0 To WORD.GetUpperBound(0)

                If Ti > 0 Then
                    m_Where &= " OR "
                End If

                m_Where &= "주문서번호 like ? "
                PARAMS.Add("%" & WORD(Ti) & "%")
            Next
            m_Where &= " ) "


        End If

        If TB현장명검색.Text <> "" Then
            If m_Where <> "" Then
                m_Where &= AND_OR
            End If

            m_Where = m_Where _
                        & "[현장명] like ? "
            PARAMS.Add("%" & TB현장명검색.Text & "%")

        End If

        ' Both date boxes together give a closed range, and either one alone gives an open bound.
        ' With both empty there is no date condition.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            If m_Where <> "" Then
                m_Where &= AND_OR
            End If

            m_Where = m_Where & "( 납품예정 >= ? and " _
                      & " 납품예정 <= ? ) "
            PARAMS.Add(TB작성시작일.Text)
            ' Appending 9 widens the end bound for text comparison. With end value 2403, the bound
            ' 24039 still admits 240315 because the fifth characters compare 1 against 9. When
            ' 납품예정 compares as text, the typed end value therefore works as an inclusive prefix.
            PARAMS.Add(TB작성종료일.Text & "9")
        ElseIf TB작성시작일.Text <> "" Then
            If m_Where <> "" Then
                m_Where &= AND_OR
            End If

            m_Where = m_Where & "( 납품예정 >= ? ) "
            PARAMS.Add(TB작성시작일.Text)
        ElseIf TB작성종료일.Text <> "" Then
            If m_Where <> "" Then
                m_Where &= AND_OR
            End If

            m_Where = m_Where & "( 납품예정 <= ? ) "
            PARAMS.Add(TB작성종료일.Text & "9")
        End If

        ' With filters, the user condition is bracketed as a whole so its ORs cannot bypass the
        ' 작업진행 = 0 test. With no filter, only rows whose 납품예정 is at or after the current year and
        ' month, written as yyMM, are listed.
        If m_Where <> "" Then
            m_Where = " WHERE (" & m_Where & ") and 작업진행 = 0"
        Else
            m_Where = " WHERE 납품예정 >= '" & Format(Now, "yyMM") & "' and 작업진행 = 0"
        End If

        ' Rows already saved into any work order are excluded by their 출고대장번호, so a saved item
        ' never comes back into the search list.
        m_Where &= " and 출고대장번호 not in ( select distinct 출고대장번호 as 출고대장번호 from WORKING_ORDER_LIST_T) "

        ' m_Select holds the finished query only until it runs. Below, the same variable is reused
        ' to hold each cell value read back from the grid.
        m_Select &= m_Where & " ORDER BY 납품예정"

        Me.Cursor = Cursors.WaitCursor

        Table = New DataTable

        CM = New OleDb.OleDbCommand(m_Select, CNN())
        ' Parameters are added in PARAMS order, which matches the ? placeholders from left to
        ' right.
        For Each TEMP In PARAMS
            CM.Parameters.AddWithValue("?", TEMP)
        Next

        dm = New OleDb.OleDbDataAdapter(CM)

        Table = New DataTable
        Table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Table.Clear()

        dm.Fill(Table)

        DataGridView.DataSource = Table

        ' Locking the source columns keeps grid edits from changing what gets copied into the work
        ' list. Columns not named here stay editable.
        DataGridView.Columns("출고대장번호").ReadOnly = True
        DataGridView.Columns("주문서번호").ReadOnly = True
        DataGridView.Columns("NO").ReadOnly = True
        DataGridView.Columns("현장명").ReadOnly = True
        DataGridView.Columns("납품처").ReadOnly = True
        DataGridView.Columns("제품코드").ReadOnly = True
        DataGridView.Columns("품명").ReadOnly = True
        DataGridView.Columns("수량").ReadOnly = True
        DataGridView.Columns("발주일").ReadOnly = True
        DataGridView.Columns("납품예정").ReadOnly = True

        DataGridView.Columns("출하일자").Visible = False
        DataGridView.Columns("작업진행").Visible = False

        Column = New DataGridViewTextBoxColumn

        ' The new column goes directly after the hidden 작업진행 column. From then on it is found by
        ' its name, 작업진행상태.
        If FIRST_DISP Then
            Call DataGridView.Columns.Insert(DataGridView.Columns("작업진행").Index + 1, Column)
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).Name = "작업진행상태"
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).HeaderText = "작업진행상태"
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).Width = 100
            FIRST_DISP = False
        End If

        DataGridView.Columns("작업진행상태").ReadOnly = True

        ' For each row, the numeric 작업진행 value selects the status text from Combo_Set at column 0.
        ' A 비표준 cell is painted red when its text equals 비표준. A 도면 cell is painted red whenever
        ' its text is anything other than 제작도완료, including empty.
        For Ti = 0 To DataGridView.RowCount - 1
            Call Grid_Data(m_Select, DataGridView, "작업진행", Ti)

            DataGridView.Item(DataGridView.Columns("작업진행상태").Index, Ti).Value = Combo_Set(Val(m_Select), 0)

            Call Grid_Data(m_Select, DataGridView, "비표준", Ti)

            If m_Select = "비표준" Then
                DataGridView.Item(DataGridView.Columns("비표준").Index, Ti).Style.BackColor = Color.Red
            End If

            Call Grid_Data(m_Select, DataGridView, "도면", Ti)

            If m_Select <> "제작도완료" Then
                DataGridView.Item(DataGridView.Columns("도면").Index, Ti).Style.BackColor = Color.Red
            End If
        Next

        UPDATE_DATA = False

        ' Recolouring must follow the refill, because replacing the DataSource creates new rows
        ' without the earlier row colours.
        Call LIST_COLOR_CHANGE()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads a ComboBox from a two-column string table. Each row becomes one MethodItem built from
    ''' its column 0 and column 1, and TOTAL puts a 전체 entry first. ValueMember and DisplayMember
    ''' point at the MethodItem properties Value and Name. A table with no rows still gets the
    ''' optional 전체 entry.
    ''' </summary>
    Public Sub COMBO_INIT(ByVal COMBO As ComboBox, ByVal Combo_Set(,) As String, Optional ByVal TOTAL As Boolean = False)
        Dim itm As MethodItem
        Dim ti As Integer

        If TOTAL Then
            itm = New MethodItem("전체", "전체")
            COMBO.Items.Add(itm)
        End If

        For ti = 0 To Combo_Set.GetUpperBound(0)
            itm = New MethodItem(Combo_Set(ti, 0), Combo_Set(ti, 1))
            COMBO.Items.Add(itm)
        Next

        COMBO.ValueMember = "Value"
        COMBO.DisplayMember = "Name"
    End Sub

    ''' <summary>
    ''' Opens the order management form for the 주문서번호 of the current search row, and does nothing
    ''' when the search grid is empty. The form receives the number through PRE_SQL_EXCUTE before
    ''' Show, and Show is modeless, so several can be open at once.
    ''' </summary>
    Private Sub 주문서확인ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 주문서확인ToolStripMenuItem.Click
        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If

        Dim Form = New frm_SA_주문서관리

        Call Form.PRE_SQL_EXCUTE(DataGridView(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentCell.RowIndex).Value)
        Call Form.Show()
    End Sub

    ''' <summary>
    ''' Compares each selected search row's 출고대장번호 with every work list row's 출고대장번호 and with each
    ''' entry of its comma-separated 출고대장번호_LIST. At the first clash it paints that work list cell
    ''' yellow, shows a message and returns True; with no clash it returns False. Callers must stop
    ''' adding when it returns True. Example: a work list row with list A,B blocks a selected row
    ''' numbered B.
    ''' </summary>
    Public Function 출고대장_중복체크() As Boolean
        Dim CurrRow As Integer
        Dim Tj As Integer
        Dim select_DB As String
        Dim 번호 As Integer
        Dim LIST_COUNT As Integer

        Dim DATA As WORKING_ORDER_RECORD()

        Dim 출고번호 As String
        Dim 출고번호_LIST As String

        Dim LIST() As String

        출고대장_중복체크 = False


        번호 = 0

        For CurrRow = 0 To DataGridView.RowCount - 1
            If DataGridView.Rows(CurrRow).Selected Then
                번호 = 번호 + 1
            End If
        Next

        ' DATA is sized to the selection, but 번호 stays 0 in the loop below, so DATA(0) holds each
        ' selected row's number in turn. With no selection the array is empty and the loop never
        ' touches it.
        ReDim DATA(번호 - 1)

        번호 = 0

        ' The next 작업지시서번호 is recomputed every time this check runs.
        Call GET_작지번호()

        For CurrRow = 0 To DataGridView.RowCount - 1
            If DataGridView.Rows(CurrRow).Selected Then
                Call Grid_Data(DATA(번호).출고대장번호, DataGridView, "출고대장번호", CurrRow)

                LIST_COUNT = 0

                For Tj = 0 To DataGridWorkList.Rows.Count - 1

                    Call Grid_Data(출고번호, DataGridWorkList, "출고대장번호", Tj)

                    ' The row's own number is compared first. Only when it differs is the row's
                    ' merged list searched.
                    If 출고번호 = DATA(번호).출고대장번호 Then
                        DataGridWorkList(DataGridWorkList.Columns("출고대장번호").Index, Tj).Style.BackColor = Color.Yellow

                        MsgBox("출고대장번호 (" & 출고번호 & ") 가 중복되어 있습니다. " & vbCrLf & "해당번호를 삭제후 추가하세요.")

                        출고대장_중복체크 = True

                        Exit Function
                    Else
                        Call Grid_Data(출고번호_LIST, DataGridWorkList, "출고대장번호_LIST", Tj)

                        If 출고번호_LIST <> "" Then

                            ' List entries are compared exactly, without trimming, so they must
                            ' match the bare-comma format that bt_Work_Add_Multi writes.
                            LIST = 출고번호_LIST.Split(",")

                            For LIST_COUNT = 0 To LIST.GetUpperBound(0)
                                If LIST(LIST_COUNT) = DATA(번호).출고대장번호 Then
                                    DataGridWorkList(DataGridWorkList.Columns("출고대장번호").Index, Tj).Style.BackColor = Color.Yellow

                                    MsgBox("출고대장번호 (" & LIST(LIST_COUNT) & ") 가 중복되어 있습니다. " & vbCrLf & "해당번호를 삭제후 추가하세요.")

                                    출고대장_중복체크 = True

                                    Exit Function
                                End If
                            Next

                        End If

                    End If
                Next

            End If
        Next

    End Function

    ''' <summary>
    ''' Copies every selected search row into its own new work list row. The selection is counted
    ''' first to size DATA, and the duplicate check runs before anything is added, so a clash adds
    ''' nothing. All selected rows are read into DATA, then appended in grid order. Afterwards rows
    ''' are recoloured and the next 작업지시서번호 is refreshed.
    ''' </summary>
    Private Sub bt_Work_Add_Click(sender As Object, e As EventArgs) Handles bt_Work_Add.Click
        ' Any runtime error jumps to myErr and is shown with its number and description. Rows
        ' already appended by then stay in the list.
        On Error GoTo myErr

        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If

        Dim Tj As Integer
        Dim CurrRow As Integer

        Dim 선택_COUNT As Integer = 0
        Dim NEW_ROW As DataRow
        Dim DATA As WORKING_ORDER_RECORD()

        For CurrRow = 0 To DataGridView.RowCount - 1
            If DataGridView.Rows(CurrRow).Selected Then
                선택_COUNT = 선택_COUNT + 1
            End If
        Next

        ' One slot per selected row. Tj fills the slots in grid order below.
        ReDim DATA(선택_COUNT - 1)

        Tj = 0

        If 출고대장_중복체크() Then
            Exit Sub
        End If

        For CurrRow = 0 To DataGridView.RowCount - 1

            If DataGridView.Rows(CurrRow).Selected Then

                Call Grid_Data(DATA(Tj).출고대장번호, DataGridView, "출고대장번호", CurrRow)
                Call Grid_Data(DATA(Tj).주문서번호, DataGridView, "주문서번호", CurrRow)
                Call Grid_Data(DATA(Tj).NO, DataGridView, "NO", CurrRow)

                ' A NO such as 3~5 is split on the tilde into 일련번호 entries. Any other value is
                ' stored as its single Val number, so non-numeric text becomes 0.
                If DATA(Tj).NO.Contains("~") Then
                    DATA(Tj).일련번호 = DATA(Tj).NO.Split("~")
                Else
                    ReDim DATA(Tj).일련번호(0)
                    DATA(Tj).일련번호(0) = Val(DATA(Tj).NO)
                End If

                Call Grid_Data(DATA(Tj).현장명, DataGridView, "현장명", CurrRow)
                Call Grid_Data(DATA(Tj).납품처, DataGridView, "납품처", CurrRow)
                Call Grid_Data(DATA(Tj).장단축, DataGridView, "장단축", CurrRow)
                Call Grid_Data(DATA(Tj).제품코드, DataGridView, "제품코드", CurrRow)
                Call Grid_Data(DATA(Tj).품명, DataGridView, "품명", CurrRow)
                Call Grid_Data(DATA(Tj).도면, DataGridView, "도면", CurrRow)
                Call Grid_Data(DATA(Tj).비표준, DataGridView, "비표준", CurrRow)

                Call Grid_Data(DATA(Tj).수량, DataGridView, "수량", CurrRow)

                Call Grid_Data(DATA(Tj).SER번호, DataGridView, "SER번호", CurrRow)
                Call Grid_Data(DATA(Tj).베어링, DataGridView, "베어링", CurrRow)
                Call Grid_Data(DATA(Tj).펜풀리, DataGridView, "펜풀리", CurrRow)
                Call Grid_Data(DATA(Tj).모터풀리, DataGridView, "모터풀리", CurrRow)
                Call Grid_Data(DATA(Tj).벨트, DataGridView, "벨트", CurrRow)
                Call Grid_Data(DATA(Tj).RPM, DataGridView, "RPM", CurrRow)
                Call Grid_Data(DATA(Tj).발주일, DataGridView, "발주일", CurrRow)
                Call Grid_Data(DATA(Tj).납품예정, DataGridView, "납품예정", CurrRow)
                Call Grid_Data(DATA(Tj).출하일자, DataGridView, "출하일자", CurrRow)
                Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)
                Call Grid_Data(DATA(Tj).작성일, DataGridView, "작성일", CurrRow)
                Call Grid_Data(DATA(Tj).도면번호, DataGridView, "도면번호", CurrRow)
                Call Grid_Data(DATA(Tj).RPM, DataGridView, "장비번호", CurrRow)
                Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)

                Call Grid_Data(DATA(Tj).방향, DataGridView, "방향", CurrRow)
                Call Grid_Data(DATA(Tj).풍량, DataGridView, "풍량", CurrRow)
                Call Grid_Data(DATA(Tj).정압, DataGridView, "정압", CurrRow)
                Call Grid_Data(DATA(Tj).온도, DataGridView, "온도", CurrRow)

                Call Grid_Data(DATA(Tj).철판, DataGridView, "철판", CurrRow)
                Call Grid_Data(DATA(Tj).형강, DataGridView, "형강", CurrRow)
                Call Grid_Data(DATA(Tj).MOTOR, DataGridView, "MOTOR", CurrRow)
                Call Grid_Data(DATA(Tj).SER번호, DataGridView, "SER번호", CurrRow)
                Call Grid_Data(DATA(Tj).케이싱, DataGridView, "케이싱", CurrRow)
                Call Grid_Data(DATA(Tj).임펠라, DataGridView, "임펠라", CurrRow)
                Call Grid_Data(DATA(Tj).축, DataGridView, "축", CurrRow)
                Call Grid_Data(DATA(Tj).베어링, DataGridView, "베어링", CurrRow)
                Call Grid_Data(DATA(Tj).펜풀리, DataGridView, "펜풀리", CurrRow)
                Call Grid_Data(DATA(Tj).모터풀리, DataGridView, "모터풀리", CurrRow)
                Call Grid_Data(DATA(Tj).벨트, DataGridView, "벨트", CurrRow)
                Call Grid_Data(DATA(Tj).RPM, DataGridView, "RPM", CurrRow)
                Call Grid_Data(DATA(Tj).장비번호, DataGridView, "장비번호", CurrRow)

                Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)


                Tj = Tj + 1
            End If
        Next

        For Tj = 0 To DATA.GetUpperBound(0)
            ' Each DataRow is added to LIST_table, and the grid's last row index is then taken as
            ' its position. This relies on new table rows showing at the bottom of the grid.
            NEW_ROW = LIST_table.NewRow()

            LIST_table.Rows.Add(NEW_ROW)

            CurrRow = DataGridWorkList.Rows.Count - 1

            Call Grid_Set_Data(DATA(Tj).출고대장번호, DataGridWorkList, "출고대장번호", CurrRow)
            Call Grid_Set_Data(DATA(Tj).주문서번호, DataGridWorkList, "주문서번호", CurrRow)
            Call Grid_Set_Data(DATA(Tj).NO, DataGridWorkList, "NO", CurrRow)

            If DATA(Tj).NO.Contains("~") Then
                DATA(Tj).일련번호 = DATA(Tj).NO.Split("~")
            Else
                ReDim DATA(Tj).일련번호(0)
                DATA(Tj).일련번호(0) = Val(DATA(Tj).NO)
            End If

            Call Grid_Set_Data(DATA(Tj).방향, DataGridWorkList, "방향", CurrRow)
            Call Grid_Set_Data(DATA(Tj).풍량, DataGridWorkList, "풍량", CurrRow)
            Call Grid_Set_Data(DATA(Tj).정압, DataGridWorkList, "정압", CurrRow)
            Call Grid_Set_Data(DATA(Tj).온도, DataGridWorkList, "온도", CurrRow)

            Call Grid_Set_Data(DATA(Tj).철판, DataGridWorkList, "철판", CurrRow)
            Call Grid_Set_Data(DATA(Tj).형강, DataGridWorkList, "형강", CurrRow)
            Call Grid_Set_Data(DATA(Tj).MOTOR, DataGridWorkList, "MOTOR", CurrRow)
            Call Grid_Set_Data(DATA(Tj).SER번호, DataGridWorkList, "SER번호", CurrRow)
            Call Grid_Set_Data(DATA(Tj).케이싱, DataGridWorkList, "케이싱", CurrRow)
            Call Grid_Set_Data(DATA(Tj).임펠라, DataGridWorkList, "임펠라", CurrRow)
            Call Grid_Set_Data(DATA(Tj).축, DataGridWorkList, "축", CurrRow)
            Call Grid_Set_Data(DATA(Tj).베어링, DataGridWorkList, "베어링", CurrRow)
            Call Grid_Set_Data(DATA(Tj).펜풀리, DataGridWorkList, "펜풀리", CurrRow)
            Call Grid_Set_Data(DATA(Tj).모터풀리, DataGridWorkList, "모터풀리", CurrRow)
            Call Grid_Set_Data(DATA(Tj).벨트, DataGridWorkList, "벨트", CurrRow)
            Call Grid_Set_Data(DATA(Tj).RPM, DataGridWorkList, "RPM", CurrRow)
            Call Grid_Set_Data(DATA(Tj).장비번호, DataGridWorkList, "장비번호", CurrRow)
            Call Grid_Set_Data(DATA(Tj).비고, DataGridWorkList, "비고", CurrRow)
            Call Grid_Set_Data(DATA(Tj).현장명, DataGridWorkList, "현장명", CurrRow)
            Call Grid_Set_Data(DATA(Tj).납품처, DataGridWorkList, "납품처", CurrRow)
            Call Grid_Set_Data(DATA(Tj).장단축, DataGridWorkList, "장단축", CurrRow)
            Call Grid_Set_Data(DATA(Tj).제품코드, DataGridWorkList, "제품코드", CurrRow)
            Call Grid_Set_Data(DATA(Tj).품명, DataGridWorkList, "품명", CurrRow)
            Call Grid_Set_Data(DATA(Tj).도면, DataGridWorkList, "도면", CurrRow)
            Call Grid_Set_Data(DATA(Tj).비표준, DataGridWorkList, "비표준", CurrRow)

            Call Grid_Set_Data(DATA(Tj).수량, DataGridWorkList, "수량", CurrRow)

            Call Grid_Set_Data(DATA(Tj).SER번호, DataGridWorkList, "SER번호", CurrRow)
            Call Grid_Set_Data(DATA(Tj).발주일, DataGridWorkList, "발주일", CurrRow)
            Call Grid_Set_Data(DATA(Tj).납품예정, DataGridWorkList, "납품예정", CurrRow)
            Call Grid_Set_Data(DATA(Tj).출하일자, DataGridWorkList, "출하일자", CurrRow)
            Call Grid_Set_Data(DATA(Tj).도면번호, DataGridWorkList, "도면번호", CurrRow)
        Next

        ' Update only repaints the grid. Nothing reaches the database until BT_SAVE.
        Call DataGridWorkList.Update()

        Call LIST_COLOR_CHANGE()
        Call GET_작지번호()

        Exit Sub
myErr:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

        Exit Sub

    End Sub

    ''' <summary>
    ''' After a Yes/No confirmation, merges all selected search rows into one work list row. The
    ''' first selected row supplies every single-valued field, and each selected row adds to three
    ''' comma lists and to the total quantity. Example: rows with 출고대장번호 A and B, 방향 L and R and 수량
    ''' 2 and 3 give 출고대장번호_LIST A,B, 방향_LIST L~2,R~3, both 장비번호 values in 장비번호_LIST, and 수량 5.
    ''' </summary>
    Private Sub bt_Work_Add_Multi_Click(sender As Object, e As EventArgs) Handles bt_Work_Add_Multi.Click
        On Error GoTo myErr

        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If

        If MsgBox("출고대장항목에에서 선택한 항목을 작업지시서에 1작업으로 추가하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim Tj As Integer
        Dim CurrRow As Integer

        Dim 선택_COUNT As Integer = 0
        Dim NEW_ROW As DataRow
        ' DATA is a single record, not an array. Its list fields start as Nothing, which VB string
        ' comparison treats as equal to an empty string, so the first entry is added without a
        ' leading comma.
        Dim DATA As WORKING_ORDER_RECORD

        Dim 출고대장번호 As String = ""
        Dim 장비번호 As String = ""
        Dim 방향 As String = ""
        Dim 수량 As String = Val(0)

        For CurrRow = 0 To DataGridView.RowCount - 1
            If DataGridView.Rows(CurrRow).Selected Then
                선택_COUNT = 선택_COUNT + 1
            End If
        Next

        Tj = 0

        If 출고대장_중복체크() Then
            Exit Sub
        End If

        For CurrRow = 0 To DataGridView.RowCount - 1
            If DataGridView.Rows(CurrRow).Selected Then
                Call Grid_Data(DATA.출고대장번호, DataGridView, "출고대장번호", CurrRow)
            End If
        Next

        출고대장번호 = ""
        장비번호 = ""
        방향 = ""
        수량 = Val(0)
        DATA.장비번호 = ""

        For CurrRow = 0 To DataGridView.RowCount - 1

            If DataGridView.Rows(CurrRow).Selected Then
                Call Grid_Data(출고대장번호, DataGridView, "출고대장번호", CurrRow)
                Call Grid_Data(장비번호, DataGridView, "장비번호", CurrRow)
                Call Grid_Data(방향, DataGridView, "방향", CurrRow)
                Call Grid_Data(수량, DataGridView, "수량", CurrRow)

                If DATA.출고대장번호_LIST <> "" Then
                    DATA.출고대장번호_LIST = DATA.출고대장번호_LIST & ","
                    DATA.방향_LIST = DATA.방향_LIST & ","
                End If

                DATA.출고대장번호_LIST = DATA.출고대장번호_LIST & 출고대장번호
                ' Each 방향 entry carries its own quantity after a tilde. Val normalises that
                ' quantity, so a blank 수량 is written as 0.
                DATA.방향_LIST = DATA.방향_LIST & 방향 & "~" & Val(수량)

                ' Running total: 수량 stays text, but it is summed through Val on each row.
                DATA.수량 = Val(DATA.수량) + Val(수량)

                If DATA.장비번호_LIST <> "" Then
                    DATA.장비번호_LIST = DATA.장비번호_LIST & ","
                End If

                DATA.장비번호_LIST = DATA.장비번호_LIST & 장비번호

                ' Tj counts rows already copied, so the single-valued fields come only from the
                ' first selected row in grid order. This block re-reads 수량 from that row, which
                ' leaves the total unchanged because at that point the total equals the first
                ' row's amount.
                If Tj <= 0 Then

                    Call Grid_Data(DATA.출고대장번호, DataGridView, "출고대장번호", CurrRow)
                    Call Grid_Data(DATA.주문서번호, DataGridView, "주문서번호", CurrRow)
                    Call Grid_Data(DATA.NO, DataGridView, "NO", CurrRow)

                    If DATA.NO.Contains("~") Then
                        DATA.일련번호 = DATA.NO.Split("~")
                    Else
                        ReDim DATA.일련번호(0)
                        DATA.일련번호(0) = Val(DATA.NO)
                    End If

                    Call Grid_Data(DATA.방향, DataGridView, "방향", CurrRow)
                    Call Grid_Data(DATA.수량, DataGridView, "수량", CurrRow)

                    Call Grid_Data(DATA.현장명, DataGridView, "현장명", CurrRow)
                    Call Grid_Data(DATA.납품처, DataGridView, "납품처", CurrRow)
                    Call Grid_Data(DATA.장단축, DataGridView, "장단축", CurrRow)
                    Call Grid_Data(DATA.제품코드, DataGridView, "제품코드", CurrRow)
                    Call Grid_Data(DATA.품명, DataGridView, "품명", CurrRow)
                    Call Grid_Data(DATA.도면, DataGridView, "도면", CurrRow)
                    Call Grid_Data(DATA.비표준, DataGridView, "비표준", CurrRow)

                    Call Grid_Data(DATA.SER번호, DataGridView, "SER번호", CurrRow)
                    Call Grid_Data(DATA.베어링, DataGridView, "베어링", CurrRow)
                    Call Grid_Data(DATA.펜풀리, DataGridView, "펜풀리", CurrRow)
                    Call Grid_Data(DATA.모터풀리, DataGridView, "모터풀리", CurrRow)
                    Call Grid_Data(DATA.벨트, DataGridView, "벨트", CurrRow)
                    Call Grid_Data(DATA.RPM, DataGridView, "RPM", CurrRow)
                    Call Grid_Data(DATA.발주일, DataGridView, "발주일", CurrRow)
                    Call Grid_Data(DATA.납품예정, DataGridView, "납품예정", CurrRow)
                    Call Grid_Data(DATA.출하일자, DataGridView, "출하일자", CurrRow)
                    Call Grid_Data(DATA.비고, DataGridView, "비고", CurrRow)
                    Call Grid_Data(DATA.작성일, DataGridView, "작성일", CurrRow)
                    Call Grid_Data(DATA.도면번호, DataGridView, "도면번호", CurrRow)
                    Call Grid_Data(DATA.장비번호, DataGridView, "장비번호", CurrRow)
                    Call Grid_Data(DATA.비고, DataGridView, "비고", CurrRow)
                    Call Grid_Data(DATA.풍량, DataGridView, "풍량", CurrRow)
                    Call Grid_Data(DATA.정압, DataGridView, "정압", CurrRow)
                    Call Grid_Data(DATA.온도, DataGridView, "온도", CurrRow)

                    Call Grid_Data(DATA.철판, DataGridView, "철판", CurrRow)
                    Call Grid_Data(DATA.형강, DataGridView, "형강", CurrRow)
                    Call Grid_Data(DATA.MOTOR, DataGridView, "MOTOR", CurrRow)
                    Call Grid_Data(DATA.SER번호, DataGridView, "SER번호", CurrRow)
                    Call Grid_Data(DATA.케이싱, DataGridView, "케이싱", CurrRow)
                    Call Grid_Data(DATA.임펠라, DataGridView, "임펠라", CurrRow)
                    Call Grid_Data(DATA.축, DataGridView, "축", CurrRow)
                    Call Grid_Data(DATA.베어링, DataGridView, "베어링", CurrRow)
                    Call Grid_Data(DATA.펜풀리, DataGridView, "펜풀리", CurrRow)
                    Call Grid_Data(DATA.모터풀리, DataGridView, "모터풀리", CurrRow)
                    Call Grid_Data(DATA.벨트, DataGridView, "벨트", CurrRow)
                    Call Grid_Data(DATA.RPM, DataGridView, "RPM", CurrRow)

                    Call Grid_Data(DATA.비고, DataGridView, "비고", CurrRow)
                    Tj = Tj + 1
                End If
            End If
        Next

        DataGridWorkList.DataSource = LIST_table

        NEW_ROW = LIST_table.NewRow()

        LIST_table.Rows.Add(NEW_ROW)

        ' As in bt_Work_Add, the merged row is assumed to appear as the grid's last row.
        CurrRow = DataGridWorkList.Rows.Count - 1

        Call Grid_Set_Data(DATA.출고대장번호, DataGridWorkList, "출고대장번호", CurrRow)
        Call Grid_Set_Data(DATA.주문서번호, DataGridWorkList, "주문서번호", CurrRow)
        Call Grid_Set_Data(DATA.NO, DataGridWorkList, "NO", CurrRow)
        Call Grid_Set_Data(DATA.방향, DataGridWorkList, "방향", CurrRow)
        Call Grid_Set_Data(DATA.풍량, DataGridWorkList, "풍량", CurrRow)
        Call Grid_Set_Data(DATA.정압, DataGridWorkList, "정압", CurrRow)
        Call Grid_Set_Data(DATA.온도, DataGridWorkList, "온도", CurrRow)

        Call Grid_Set_Data(DATA.철판, DataGridWorkList, "철판", CurrRow)
        Call Grid_Set_Data(DATA.형강, DataGridWorkList, "형강", CurrRow)
        Call Grid_Set_Data(DATA.MOTOR, DataGridWorkList, "MOTOR", CurrRow)
        Call Grid_Set_Data(DATA.SER번호, DataGridWorkList, "SER번호", CurrRow)
        Call Grid_Set_Data(DATA.케이싱, DataGridWorkList, "케이싱", CurrRow)
        Call Grid_Set_Data(DATA.임펠라, DataGridWorkList, "임펠라", CurrRow)
        Call Grid_Set_Data(DATA.축, DataGridWorkList, "축", CurrRow)
        Call Grid_Set_Data(DATA.베어링, DataGridWorkList, "베어링", CurrRow)
        Call Grid_Set_Data(DATA.펜풀리, DataGridWorkList, "펜풀리", CurrRow)
        Call Grid_Set_Data(DATA.모터풀리, DataGridWorkList, "모터풀리", CurrRow)
        Call Grid_Set_Data(DATA.벨트, DataGridWorkList, "벨트", CurrRow)
        Call Grid_Set_Data(DATA.RPM, DataGridWorkList, "RPM", CurrRow)
        Call Grid_Set_Data(DATA.장비번호, DataGridWorkList, "장비번호", CurrRow)
        Call Grid_Set_Data(DATA.비고, DataGridWorkList, "비고", CurrRow)
        Call Grid_Set_Data(DATA.현장명, DataGridWorkList, "현장명", CurrRow)
        Call Grid_Set_Data(DATA.납품처, DataGridWorkList, "납품처", CurrRow)
        Call Grid_Set_Data(DATA.장단축, DataGridWorkList, "장단축", CurrRow)
        Call Grid_Set_Data(DATA.제품코드, DataGridWorkList, "제품코드", CurrRow)
        Call Grid_Set_Data(DATA.품명, DataGridWorkList, "품명", CurrRow)
        Call Grid_Set_Data(DATA.도면, DataGridWorkList, "도면", CurrRow)
        Call Grid_Set_Data(DATA.비표준, DataGridWorkList, "비표준", CurrRow)

        Call Grid_Set_Data(DATA.수량, DataGridWorkList, "수량", CurrRow)

        Call Grid_Set_Data(DATA.SER번호, DataGridWorkList, "SER번호", CurrRow)
        Call Grid_Set_Data(DATA.발주일, DataGridWorkList, "발주일", CurrRow)
        Call Grid_Set_Data(DATA.납품예정, DataGridWorkList, "납품예정", CurrRow)
        Call Grid_Set_Data(DATA.출하일자, DataGridWorkList, "출하일자", CurrRow)
        Call Grid_Set_Data(DATA.도면번호, DataGridWorkList, "도면번호", CurrRow)

        ' Only this path fills the three _LIST columns. Rows added singly leave them empty, and
        ' LIST_COLOR_CHANGE and the duplicate check then use 출고대장번호 alone.
        Call Grid_Set_Data(DATA.장비번호_LIST, DataGridWorkList, "장비번호_LIST", CurrRow)
        Call Grid_Set_Data(DATA.출고대장번호_LIST, DataGridWorkList, "출고대장번호_LIST", CurrRow)
        Call Grid_Set_Data(DATA.방향_LIST, DataGridWorkList, "방향_LIST", CurrRow)

        Call DataGridWorkList.Update()

        Call LIST_COLOR_CHANGE()

        Exit Sub
myErr:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Discards the unsaved work list by loading a fresh LIST_table, then recolours so every search
    ''' row goes back to white.
    ''' </summary>
    Private Sub BT_CLEAR_Click(sender As Object, e As EventArgs) Handles BT_CLEAR.Click
        Call WORK_LIST_INIT()

        Call LIST_COLOR_CHANGE()
    End Sub

    ''' <summary>
    ''' Writes each work list row to WORKING_ORDER_LIST_T under the number in 작업지시서번호, then sets
    ''' 작업진행 = 1 on the WORKING_ORDER_T rows that row came from. Rows are handled top to bottom,
    ''' each with its own INSERT and UPDATE run at once and no enclosing transaction. An error jumps
    ''' to myErr after earlier rows have already been stored.
    ''' </summary>
    Private Sub BT_SAVE_Click(sender As Object, e As EventArgs) Handles BT_SAVE.Click
        On Error GoTo myErr

        If DataGridWorkList.RowCount <= 0 Then
            Exit Sub
        End If

        If MsgBox("작업지시서를 저장 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim Ti As Integer
        Dim Tj As Integer

        Dim DATA As WORKING_ORDER_RECORD

        Dim 번호 As Integer = 0
        Dim SqlCmd As String
        Dim cmd As OleDb.OleDbCommand
        Dim s_insert As String
        Dim s_value As String

        Dim Temp As String

        Dim 출고번호_LIST() As String
        Dim IN_조건 As String

        For Ti = 0 To DataGridWorkList.RowCount - 1

            Call Grid_Data(DATA.출고대장번호, DataGridWorkList, "출고대장번호", Ti)
            Call Grid_Data(DATA.주문서번호, DataGridWorkList, "주문서번호", Ti)
            Call Grid_Data(DATA.NO, DataGridWorkList, "NO", Ti)
            Call Grid_Data(DATA.현장명, DataGridWorkList, "현장명", Ti)
            Call Grid_Data(DATA.납품처, DataGridWorkList, "납품처", Ti)
            Call Grid_Data(DATA.장단축, DataGridWorkList, "장단축", Ti)
            Call Grid_Data(DATA.제품코드, DataGridWorkList, "제품코드", Ti)
            Call Grid_Data(DATA.품명, DataGridWorkList, "품명", Ti)
            Call Grid_Data(DATA.도면, DataGridWorkList, "도면", Ti)
            Call Grid_Data(DATA.비표준, DataGridWorkList, "비표준", Ti)

            Call Grid_Data(DATA.수량, DataGridWorkList, "수량", Ti)

            Call Grid_Data(DATA.방향, DataGridWorkList, "방향", Ti)
            Call Grid_Data(DATA.풍량, DataGridWorkList, "풍량", Ti)
            Call Grid_Data(DATA.정압, DataGridWorkList, "정압", Ti)
            Call Grid_Data(DATA.온도, DataGridWorkList, "온도", Ti)

            Call Grid_Data(DATA.철판, DataGridWorkList, "철판", Ti)
            Call Grid_Data(DATA.형강, DataGridWorkList, "형강", Ti)
            Call Grid_Data(DATA.MOTOR, DataGridWorkList, "MOTOR", Ti)
            Call Grid_Data(DATA.SER번호, DataGridWorkList, "SER번호", Ti)
            Call Grid_Data(DATA.케이싱, DataGridWorkList, "케이싱", Ti)
            Call Grid_Data(DATA.임펠라, DataGridWorkList, "임펠라", Ti)
            Call Grid_Data(DATA.축, DataGridWorkList, "축", Ti)
            Call Grid_Data(DATA.베어링, DataGridWorkList, "베어링", Ti)
            Call Grid_Data(DATA.펜풀리, DataGridWorkList, "펜풀리", Ti)
            Call Grid_Data(DATA.모터풀리, DataGridWorkList, "모터풀리", Ti)
            Call Grid_Data(DATA.벨트, DataGridWorkList, "벨트", Ti)
            Call Grid_Data(DATA.RPM, DataGridWorkList, "RPM", Ti)

            Call Grid_Data(DATA.발주일, DataGridWorkList, "발주일", Ti)
            Call Grid_Data(DATA.납품예정, DataGridWorkList, "납품예정", Ti)
            Call Grid_Data(DATA.출하일자, DataGridWorkList, "출하일자", Ti)

            '---------------------------------------------------------------------------------
            Call Grid_Data(DATA.장비번호, DataGridWorkList, "장비번호", Ti)
            Call Grid_Data(DATA.비고, DataGridWorkList, "비고", Ti)
            Call Grid_Data(DATA.도면번호, DataGridWorkList, "도면번호", Ti)
            Call Grid_Data(DATA.작업진행, DataGridWorkList, "작업진행", Ti)

            Call Grid_Data(Temp, DataGridWorkList, "명판각인", Ti)

            ' The check box cell is read as text, so True in any letter case gives 1, and anything
            ' else, including empty, gives 0.
            If UCase(Temp) = "TRUE" Then
                DATA.명판각인 = 1
            Else
                DATA.명판각인 = 0
            End If

            Call Grid_Data(Temp, DataGridWorkList, "도면검토", Ti)

            If UCase(Temp) = "TRUE" Then
                DATA.도면검토 = 1
            Else
                DATA.도면검토 = 0
            End If

            Call Grid_Data(DATA.출고대장번호_LIST, DataGridWorkList, "출고대장번호_LIST", Ti)
            Call Grid_Data(DATA.장비번호_LIST, DataGridWorkList, "장비번호_LIST", Ti)
            Call Grid_Data(DATA.방향_LIST, DataGridWorkList, "방향_LIST", Ti)

            '-------------------------------------------------

            cmd = New OleDb.OleDbCommand("", CNN)

            ' The column and value lists restart for each row. INSERT_PARAM appends to both lists
            ' and to cmd's parameters in the same order.
            s_insert = ""
            s_value = ""

            Call INSERT_PARAM(s_insert, s_value, cmd, "작업지시서번호", 작업지시서번호.Text)
            Call INSERT_PARAM(s_insert, s_value, cmd, "출고대장번호", DATA.출고대장번호)
            Call INSERT_PARAM(s_insert, s_value, cmd, "주문서번호", DATA.주문서번호)
            Call INSERT_PARAM(s_insert, s_value, cmd, "NO", DATA.NO)
            Call INSERT_PARAM(s_insert, s_value, cmd, "현장명", DATA.현장명)
            Call INSERT_PARAM(s_insert, s_value, cmd, "납품처", DATA.납품처)
            Call INSERT_PARAM(s_insert, s_value, cmd, "장단축", DATA.장단축)
            Call INSERT_PARAM(s_insert, s_value, cmd, "제품코드", DATA.제품코드)
            Call INSERT_PARAM(s_insert, s_value, cmd, "품명", DATA.품명)
            Call INSERT_PARAM(s_insert, s_value, cmd, "도면", DATA.도면)
            Call INSERT_PARAM(s_insert, s_value, cmd, "비표준", DATA.비표준)
            Call INSERT_PARAM(s_insert, s_value, cmd, "수량", DATA.수량)
            Call INSERT_PARAM(s_insert, s_value, cmd, "방향", DATA.방향)
            Call INSERT_PARAM(s_insert, s_value, cmd, "풍량", DATA.풍량)
            Call INSERT_PARAM(s_insert, s_value, cmd, "정압", DATA.정압)
            Call INSERT_PARAM(s_insert, s_value, cmd, "온도", DATA.온도)
            Call INSERT_PARAM(s_insert, s_value, cmd, "철판", DATA.철판)
            Call INSERT_PARAM(s_insert, s_value, cmd, "형강", DATA.형강)
            Call INSERT_PARAM(s_insert, s_value, cmd, "MOTOR", DATA.MOTOR)
            Call INSERT_PARAM(s_insert, s_value, cmd, "SER번호", DATA.SER번호)
            Call INSERT_PARAM(s_insert, s_value, cmd, "케이싱", DATA.케이싱)
            Call INSERT_PARAM(s_insert, s_value, cmd, "임펠라", DATA.임펠라)
            Call INSERT_PARAM(s_insert, s_value, cmd, "축", DATA.축)
            Call INSERT_PARAM(s_insert, s_value, cmd, "베어링", DATA.베어링)
            Call INSERT_PARAM(s_insert, s_value, cmd, "펜풀리", DATA.펜풀리)
            Call INSERT_PARAM(s_insert, s_value, cmd, "모터풀리", DATA.모터풀리)
            Call INSERT_PARAM(s_insert, s_value, cmd, "벨트", DATA.벨트)
            Call INSERT_PARAM(s_insert, s_value, cmd, "RPM", DATA.RPM)
            Call INSERT_PARAM(s_insert, s_value, cmd, "발주일", DATA.발주일)
            Call INSERT_PARAM(s_insert, s_value, cmd, "납품예정", DATA.납품예정)
            Call INSERT_PARAM(s_insert, s_value, cmd, "출하일자", DATA.출하일자)
            Call INSERT_PARAM(s_insert, s_value, cmd, "비고", DATA.비고)

            ' 작성일 is the save day plus a two-digit sequence in work list order: the first row gets
            ' _00, the second _01, and so on. This keeps the order set with BT_UP and BT_DOWN.
            ' After row 100 the sequence grows to three digits.
            DATA.작성일 = Date.Now.ToString("yyyyMMdd") & "_" & Format(번호, "00")
            번호 = 번호 + 1

            Call INSERT_PARAM(s_insert, s_value, cmd, "작성일", DATA.작성일)
            Call INSERT_PARAM(s_insert, s_value, cmd, "도면번호", DATA.도면번호)

            Call INSERT_PARAM(s_insert, s_value, cmd, "명판각인", DATA.명판각인)
            Call INSERT_PARAM(s_insert, s_value, cmd, "도면검토", DATA.도면검토)

            ' 작업진행 is written as 1 for every saved row, whatever value was read from the grid.
            Call INSERT_PARAM(s_insert, s_value, cmd, "작업진행", 1)

            Call INSERT_PARAM(s_insert, s_value, cmd, "장비번호", DATA.장비번호)

            Call INSERT_PARAM(s_insert, s_value, cmd, "장비번호_LIST", DATA.장비번호_LIST)
            Call INSERT_PARAM(s_insert, s_value, cmd, "출고대장번호_LIST", DATA.출고대장번호_LIST)
            Call INSERT_PARAM(s_insert, s_value, cmd, "방향_LIST", DATA.방향_LIST)


            SqlCmd = "INSERT INTO WORKING_ORDER_LIST_T (" & s_insert & ") VALUES (" & s_value & ")"

            cmd.CommandText = SqlCmd

            cmd.ExecuteNonQuery()

            ' The UPDATE runs on a separate new command, so its parameters never mix with the
            ' INSERT's.
            SqlCmd = " UPDATE WORKING_ORDER_T SET "
            s_insert = ""

            Call UPDATE_MAKE(SqlCmd, "작업진행", 1, True)

            ' A merged row updates every listed 출고대장번호 with one ? per entry; for example, A,B,C
            ' gives in (?,?,?). A single row matches on its own 출고대장번호, and an empty string is
            ' used when that value is Nothing.
            If DATA.출고대장번호_LIST <> "" Then
                출고번호_LIST = DATA.출고대장번호_LIST.Split(",")
                IN_조건 = ""
                For Tj = 0 To 출고번호_LIST.GetUpperBound(0)
                    If Tj > 0 Then
                        IN_조건 &= ","
                    End If
                    IN_조건 &= "?"
                Next
                SqlCmd &= vbCrLf & " WHERE 출고대장번호 in (" & IN_조건 & ")"
            Else
                SqlCmd &= vbCrLf & " WHERE 출고대장번호 = ?"
            End If


            cmd = New OleDb.OleDbCommand(SqlCmd, CNN)

            If DATA.출고대장번호_LIST <> "" Then
                For Tj = 0 To 출고번호_LIST.GetUpperBound(0)
                    cmd.Parameters.AddWithValue("?", 출고번호_LIST(Tj))
                Next
            Else
                cmd.Parameters.AddWithValue("?", "" & DATA.출고대장번호)
            End If

            cmd.ExecuteNonQuery()

        Next


        MsgBox("작업지시서 작성이 완료되었습니다.")

        ' The order matters. The search is refreshed first so the saved items drop out of it. The
        ' work list is then emptied, and recolouring recomputes the next 작업지시서번호 from the newly
        ' saved rows.
        Call 작업지시서검색()
        Call WORK_LIST_INIT()

        Call LIST_COLOR_CHANGE()

        Exit Sub
myErr:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Appends one column to an INSERT being assembled: the bracketed name goes on Columns, a ?
    ''' goes on Values, and the value goes on cmd as the next positional parameter. Example: after
    ''' calls for a and b, Columns is [a], [b] and Values is ?, ? with two parameters in that order.
    ''' A value of Nothing is stored as an empty string.
    ''' </summary>
    Private Sub INSERT_PARAM(ByRef Columns As String, ByRef Values As String, ByVal cmd As OleDb.OleDbCommand, ByVal Name As String, ByVal Value As Object)
        If Columns <> "" Then
            Columns &= ", "
            Values &= ", "
        End If

        Columns &= "[" & Name & "]"
        Values &= "?"

        If Value Is Nothing Then
            Value = ""
        End If

        cmd.Parameters.AddWithValue("?", Value)
    End Sub

    ''' <summary>
    ''' Changing the 요청납기 control changes the number prefix, so the proposed 작업지시서번호 is recomputed.
    ''' </summary>
    Private Sub CB요청납기_C_ValueChanged(sender As Object, e As EventArgs) Handles CB요청납기_C.ValueChanged
        Call GET_작지번호()
    End Sub

    ''' <summary>
    ''' Collects every 출고대장번호 the work list holds, using a row's 출고대장번호_LIST when it has one and its
    ''' single number otherwise. These are joined with commas and split back into one array. Each
    ''' search row is painted yellow if its number is in the array and white if not, and the next
    ''' 작업지시서번호 is recomputed at the end. Example: work rows holding A and list B,C give the array
    ''' A, B, C.
    ''' </summary>
    Public Sub LIST_COLOR_CHANGE()
        Dim CurrRow As Integer
        Dim LIST() As String
        Dim Tj As Integer
        Dim List_출고번호 As String
        Dim 출고번호 As String
        Dim 출고번호_LIST As String
        Dim Check As Boolean

        List_출고번호 = ""
        For CurrRow = 0 To DataGridWorkList.RowCount - 1

            Call Grid_Data(출고번호, DataGridWorkList, "출고대장번호", CurrRow)
            Call Grid_Data(출고번호_LIST, DataGridWorkList, "출고대장번호_LIST", CurrRow)

            If List_출고번호 <> "" Then
                List_출고번호 = List_출고번호 & ","
            End If

            If 출고번호_LIST <> "" Then
                List_출고번호 = List_출고번호 & 출고번호_LIST
            Else
                List_출고번호 = List_출고번호 & 출고번호
            End If
        Next

        LIST = List_출고번호.Split(",")

        For CurrRow = 0 To DataGridView.RowCount - 1
            Call Grid_Data(출고번호, DataGridView, "출고대장번호", CurrRow)
            ' Check stays True only when no entry matched, and that is what resets a previously
            ' yellow row to white.
            Check = True
            For Tj = 0 To LIST.GetUpperBound(0)
                If LIST(Tj) = 출고번호 Then
                    DataGridView.Rows(CurrRow).DefaultCellStyle.BackColor = Color.Yellow
                    Check = False
                    Exit For
                End If
            Next

            If Check Then
                DataGridView.Rows(CurrRow).DefaultCellStyle.BackColor = Color.White
            End If
        Next

        Call GET_작지번호()
    End Sub

    Private Sub DataGridWorkList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridWorkList.CellContentClick

    End Sub

    ''' <summary>
    ''' Deleting a work list row frees its numbers, so the search rows are recoloured.
    ''' </summary>
    Private Sub DataGridWorkList_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridWorkList.UserDeletedRow
        Call LIST_COLOR_CHANGE()
    End Sub

    ''' <summary>
    ''' Moves the current work list row up one place by working on LIST_table. A blank row is
    ''' inserted above it, the current row's cells are copied into the blank, and the original is
    ''' removed. Example: for current row 3 a blank goes in at 2, which shifts the original to 4;
    ''' row 4 is copied into 2, then index 4 is removed. Nothing happens on an empty list or on the
    ''' top row.
    ''' </summary>
    Private Sub BT_UP_Click(sender As Object, e As EventArgs) Handles BT_UP.Click
        If DataGridWorkList.RowCount <= 0 Then
            Exit Sub
        End If

        If DataGridWorkList.CurrentRow.Index <= 0 Then
            Exit Sub
        End If

        Dim TEMP As String
        Dim Tj As Integer
        Dim CurrRow As Integer
        CurrRow = DataGridWorkList.CurrentRow.Index

        Dim NEW_ROW As DataRow = LIST_table.NewRow()

        LIST_table.Rows.InsertAt(NEW_ROW, CurrRow - 1)

        For Tj = 0 To DataGridWorkList.ColumnCount - 1
            ' The source index is CurrRow + 1 because the insert above pushed the original down by
            ' one.
            Call Grid_Data(TEMP, DataGridWorkList, DataGridWorkList.Columns(Tj).Name, CurrRow + 1)
            Call Grid_Set_Data(TEMP, DataGridWorkList, DataGridWorkList.Columns(Tj).Name, CurrRow - 1)
        Next

        LIST_table.Rows.RemoveAt(CurrRow + 1)

        ' The cursor is placed on column 1 of the moved row, so a repeated click keeps moving the
        ' same row.
        DataGridWorkList.CurrentCell = DataGridWorkList(1, CurrRow - 1)

        DataGridWorkList.Update()
    End Sub

    ''' <summary>
    ''' Mirror of BT_UP. A blank row goes in two places below the current row, the current row's
    ''' cells are copied into it, and the original is removed, so the copy ends one place lower.
    ''' Example: from row 3 a blank goes in at 5, row 3 is copied into 5, and removing row 3 leaves
    ''' the copy at 4. Nothing happens on the last row.
    ''' </summary>
    Private Sub BT_DOWN_Click(sender As Object, e As EventArgs) Handles BT_DOWN.Click
        If DataGridWorkList.RowCount <= 0 Then
            Exit Sub
        End If

        If DataGridWorkList.CurrentRow.Index >= DataGridWorkList.RowCount - 1 Then
            Exit Sub
        End If

        Dim TEMP As String
        Dim Tj As Integer
        Dim CurrRow As Integer
        CurrRow = DataGridWorkList.CurrentRow.Index

        Dim NEW_ROW As DataRow = LIST_table.NewRow()

        LIST_table.Rows.InsertAt(NEW_ROW, CurrRow + 2)

        For Tj = 0 To DataGridWorkList.ColumnCount - 1
            Call Grid_Data(TEMP, DataGridWorkList, DataGridWorkList.Columns(Tj).Name, CurrRow)
            Call Grid_Set_Data(TEMP, DataGridWorkList, DataGridWorkList.Columns(Tj).Name, CurrRow + 2)
        Next

        LIST_table.Rows.RemoveAt(CurrRow)

        DataGridWorkList.CurrentCell = DataGridWorkList(1, CurrRow + 1)

        DataGridWorkList.Update()
    End Sub


    ''' <summary>
    ''' Copies the double-clicked search row into the work list. The copy is inserted above the work
    ''' list's current row, or appended when the list is empty. The duplicate check beforehand looks
    ''' at the selected search rows, not only the clicked one, and any clash stops the insert.
    ''' </summary>
    Private Sub DataGridView_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView.CellMouseDoubleClick
        On Error GoTo myErr

        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If

        Dim Tj As Integer
        Dim CurrRow As Integer

        Dim NEW_ROW As DataRow

        Dim DATA(0) As WORKING_ORDER_RECORD

        If 출고대장_중복체크() Then
            Exit Sub
        End If

        Tj = 0

        CurrRow = DataGridView.CurrentRow.Index

        Call Grid_Data(DATA(Tj).출고대장번호, DataGridView, "출고대장번호", CurrRow)
        Call Grid_Data(DATA(Tj).주문서번호, DataGridView, "주문서번호", CurrRow)
        Call Grid_Data(DATA(Tj).NO, DataGridView, "NO", CurrRow)

        If DATA(Tj).NO.Contains("~") Then
            DATA(Tj).일련번호 = DATA(Tj).NO.Split("~")
        Else
            ReDim DATA(Tj).일련번호(0)
            DATA(Tj).일련번호(0) = Val(DATA(Tj).NO)
        End If

        Call Grid_Data(DATA(Tj).현장명, DataGridView, "현장명", CurrRow)
        Call Grid_Data(DATA(Tj).납품처, DataGridView, "납품처", CurrRow)
        Call Grid_Data(DATA(Tj).장단축, DataGridView, "장단축", CurrRow)
        Call Grid_Data(DATA(Tj).제품코드, DataGridView, "제품코드", CurrRow)
        Call Grid_Data(DATA(Tj).품명, DataGridView, "품명", CurrRow)
        Call Grid_Data(DATA(Tj).도면, DataGridView, "도면", CurrRow)
        Call Grid_Data(DATA(Tj).비표준, DataGridView, "비표준", CurrRow)

        Call Grid_Data(DATA(Tj).수량, DataGridView, "수량", CurrRow)

        Call Grid_Data(DATA(Tj).SER번호, DataGridView, "SER번호", CurrRow)
        Call Grid_Data(DATA(Tj).베어링, DataGridView, "베어링", CurrRow)
        Call Grid_Data(DATA(Tj).펜풀리, DataGridView, "펜풀리", CurrRow)
        Call Grid_Data(DATA(Tj).모터풀리, DataGridView, "모터풀리", CurrRow)
        Call Grid_Data(DATA(Tj).벨트, DataGridView, "벨트", CurrRow)
        Call Grid_Data(DATA(Tj).RPM, DataGridView, "RPM", CurrRow)
        Call Grid_Data(DATA(Tj).발주일, DataGridView, "발주일", CurrRow)
        Call Grid_Data(DATA(Tj).납품예정, DataGridView, "납품예정", CurrRow)
        Call Grid_Data(DATA(Tj).출하일자, DataGridView, "출하일자", CurrRow)
        Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)
        Call Grid_Data(DATA(Tj).작성일, DataGridView, "작성일", CurrRow)
        Call Grid_Data(DATA(Tj).도면번호, DataGridView, "도면번호", CurrRow)
        Call Grid_Data(DATA(Tj).RPM, DataGridView, "장비번호", CurrRow)
        Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)

        Call Grid_Data(DATA(Tj).방향, DataGridView, "방향", CurrRow)
        Call Grid_Data(DATA(Tj).풍량, DataGridView, "풍량", CurrRow)
        Call Grid_Data(DATA(Tj).정압, DataGridView, "정압", CurrRow)
        Call Grid_Data(DATA(Tj).온도, DataGridView, "온도", CurrRow)

        Call Grid_Data(DATA(Tj).철판, DataGridView, "철판", CurrRow)
        Call Grid_Data(DATA(Tj).형강, DataGridView, "형강", CurrRow)
        Call Grid_Data(DATA(Tj).MOTOR, DataGridView, "MOTOR", CurrRow)
        Call Grid_Data(DATA(Tj).SER번호, DataGridView, "SER번호", CurrRow)
        Call Grid_Data(DATA(Tj).케이싱, DataGridView, "케이싱", CurrRow)
        Call Grid_Data(DATA(Tj).임펠라, DataGridView, "임펠라", CurrRow)
        Call Grid_Data(DATA(Tj).축, DataGridView, "축", CurrRow)
        Call Grid_Data(DATA(Tj).베어링, DataGridView, "베어링", CurrRow)
        Call Grid_Data(DATA(Tj).펜풀리, DataGridView, "펜풀리", CurrRow)
        Call Grid_Data(DATA(Tj).모터풀리, DataGridView, "모터풀리", CurrRow)
        Call Grid_Data(DATA(Tj).벨트, DataGridView, "벨트", CurrRow)
        Call Grid_Data(DATA(Tj).RPM, DataGridView, "RPM", CurrRow)
        Call Grid_Data(DATA(Tj).장비번호, DataGridView, "장비번호", CurrRow)
        Call Grid_Data(DATA(Tj).비고, DataGridView, "비고", CurrRow)

        NEW_ROW = LIST_table.NewRow()

        ' InsertAt places the new row at the current row's index and pushes that row down, so
        ' CurrRow then points at the new row.
        If DataGridWorkList.RowCount <= 0 Then
            LIST_table.Rows.Add(NEW_ROW)
            CurrRow = 0
        Else
            CurrRow = DataGridWorkList.CurrentRow.Index

            LIST_table.Rows.InsertAt(NEW_ROW, DataGridWorkList.CurrentRow.Index)

        End If

        Call Grid_Set_Data(DATA(Tj).출고대장번호, DataGridWorkList, "출고대장번호", CurrRow)
        Call Grid_Set_Data(DATA(Tj).주문서번호, DataGridWorkList, "주문서번호", CurrRow)
        Call Grid_Set_Data(DATA(Tj).NO, DataGridWorkList, "NO", CurrRow)

        If DATA(Tj).NO.Contains("~") Then
            DATA(Tj).일련번호 = DATA(Tj).NO.Split("~")
        Else
            ReDim DATA(Tj).일련번호(0)
            DATA(Tj).일련번호(0) = Val(DATA(Tj).NO)
        End If

        Call Grid_Set_Data(DATA(Tj).방향, DataGridWorkList, "방향", CurrRow)
        Call Grid_Set_Data(DATA(Tj).풍량, DataGridWorkList, "풍량", CurrRow)
        Call Grid_Set_Data(DATA(Tj).정압, DataGridWorkList, "정압", CurrRow)
        Call Grid_Set_Data(DATA(Tj).온도, DataGridWorkList, "온도", CurrRow)

        Call Grid_Set_Data(DATA(Tj).철판, DataGridWorkList, "철판", CurrRow)
        Call Grid_Set_Data(DATA(Tj).형강, DataGridWorkList, "형강", CurrRow)
        Call Grid_Set_Data(DATA(Tj).MOTOR, DataGridWorkList, "MOTOR", CurrRow)
        Call Grid_Set_Data(DATA(Tj).SER번호, DataGridWorkList, "SER번호", CurrRow)
        Call Grid_Set_Data(DATA(Tj).케이싱, DataGridWorkList, "케이싱", CurrRow)
        Call Grid_Set_Data(DATA(Tj).임펠라, DataGridWorkList, "임펠라", CurrRow)
        Call Grid_Set_Data(DATA(Tj).축, DataGridWorkList, "축", CurrRow)
        Call Grid_Set_Data(DATA(Tj).베어링, DataGridWorkList, "베어링", CurrRow)
        Call Grid_Set_Data(DATA(Tj).펜풀리, DataGridWorkList, "펜풀리", CurrRow)
        Call Grid_Set_Data(DATA(Tj).모터풀리, DataGridWorkList, "모터풀리", CurrRow)
        Call Grid_Set_Data(DATA(Tj).벨트, DataGridWorkList, "벨트", CurrRow)
        Call Grid_Set_Data(DATA(Tj).RPM, DataGridWorkList, "RPM", CurrRow)
        Call Grid_Set_Data(DATA(Tj).장비번호, DataGridWorkList, "장비번호", CurrRow)
        Call Grid_Set_Data(DATA(Tj).비고, DataGridWorkList, "비고", CurrRow)
        Call Grid_Set_Data(DATA(Tj).현장명, DataGridWorkList, "현장명", CurrRow)
        Call Grid_Set_Data(DATA(Tj).납품처, DataGridWorkList, "납품처", CurrRow)
        Call Grid_Set_Data(DATA(Tj).장단축, DataGridWorkList, "장단축", CurrRow)
        Call Grid_Set_Data(DATA(Tj).제품코드, DataGridWorkList, "제품코드", CurrRow)
        Call Grid_Set_Data(DATA(Tj).품명, DataGridWorkList, "품명", CurrRow)
        Call Grid_Set_Data(DATA(Tj).도면, DataGridWorkList, "도면", CurrRow)
        Call Grid_Set_Data(DATA(Tj).비표준, DataGridWorkList, "비표준", CurrRow)

        Call Grid_Set_Data(DATA(Tj).수량, DataGridWorkList, "수량", CurrRow)

        Call Grid_Set_Data(DATA(Tj).SER번호, DataGridWorkList, "SER번호", CurrRow)
        Call Grid_Set_Data(DATA(Tj).발주일, DataGridWorkList, "발주일", CurrRow)
        Call Grid_Set_Data(DATA(Tj).납품예정, DataGridWorkList, "납품예정", CurrRow)
        Call Grid_Set_Data(DATA(Tj).출하일자, DataGridWorkList, "출하일자", CurrRow)
        Call Grid_Set_Data(DATA(Tj).도면번호, DataGridWorkList, "도면번호", CurrRow)

        Call DataGridWorkList.Update()

        ' Recolouring turns the copied row's source yellow and refreshes the proposed 작업지시서번호.
        Call LIST_COLOR_CHANGE()

        Exit Sub
myErr:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

End Class
End Namespace
