' Shows a stock board for one material group at a time. The rows of WORK_ITEM_CODE_T for the
' selected group go into a grid, and each "CODE" marker cell is replaced by the item's current
' stock, followed by input-quantity, unit-cost and amount columns. Editing a quantity or cost
' recomputes the amount. Saving walks the editable cells in row order and pairs each with the item
' code collected in that same order during display, then books the movement and redisplays. Other
' buttons register stock records, export one or all groups to Excel sheets, and audit every group
' for duplicate, unknown or unpriced codes.
Namespace ObnoNia
Public Class frm_재고현황판

    ''' <summary>
    ''' Item codes in row-major order of their "CODE" cells, each wrapped in single quotes;
    ''' BT_SAVE_Click relies on this order matching the order of the editable input cells.
    ''' </summary>
    Dim ITEM_CODE_ARRAY() As String
    ''' <summary>
    ''' First grid column that is neither scanned nor shown; set from an "END" marker or from the
    ''' rightmost non-empty cell, reset to 100 on each display.
    ''' </summary>
    Dim LAST_COL As Integer
    Dim Data_table As DataTable
    ''' <summary>
    ''' Stays False until Form Load has run ITEM_CODE_INIT, so the combo selection set inside
    ''' COMBO_INIT does not rebuild the grid early.
    ''' </summary>
    Dim FORM_LOADING As Boolean = False
    Dim ExcelApp As Object
    Dim xlBook, mysheet As Object
    ''' <summary>
    ''' True while the grid is being filled, so DataGridView_CellValueChanged ignores the values
    ''' written by code.
    ''' </summary>
    Public ITEM_DISP_ING As Boolean = False
    Public ITEM_COLOR As Color = System.Drawing.Color.White
    ''' <summary>
    ''' The background colors also mark each cell's role: DataGridView_CellValueChanged compares
    ''' them to find the quantity and cost columns, so every cell that uses one of these colors is
    ''' treated as that column type.
    ''' </summary>
    Public ITEM_COLOR_INPUT As Color = System.Drawing.Color.LightYellow
    Public ITEM_COLOR_UNIT_COST As Color = System.Drawing.Color.LightCyan
    Public ITEM_COLOR_COST As Color = System.Drawing.Color.LightGreen

    Private Sub frm_재고현황판_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMBO_INIT()
        FORM_LOADING = True
        Call ITEM_CODE_INIT(True)
        ' COMBO_INIT ran before FORM_LOADING was set, so its selection did not render; this call
        ' draws the first group.
        Call TB_CODE_NAME_SelectedIndexChanged(Nothing, Nothing)
        BT_CODE_MAKE.Visible = False
        STORE_CODE.Visible = False
        BT_COMBO_REMAKE.Visible = False
        BTN_CODE_CHECK.Visible = False
    End Sub

    Sub COMBO_INIT()
        ' 콤보리스트에 자재분류명 출력
        Dim Read_DB As OleDb.OleDbDataReader
        Dim Write_DB As OleDb.OleDbCommand
        Dim Sql As String
        Dim Temp_Str As String
        Sql = " SELECT DISTINCT CODE_NAME AS CODE_NAME  FROM WORK_ITEM_CODE_T"
        Write_DB = New OleDb.OleDbCommand(Sql, CNN())
        Read_DB = Write_DB.ExecuteReader
        TB_CODE_NAME.Items.Clear()
        Do While Read_DB.Read
            DATA_READ_DB(Read_DB, "CODE_NAME", Temp_Str)
            TB_CODE_NAME.Items.Add(Temp_Str)
        Loop
        Read_DB.Close()
        ' Selects the third group name, or the last one when there are fewer; there is no error
        ' handler here.
        TB_CODE_NAME.SelectedIndex = Math.Min(2, TB_CODE_NAME.Items.Count - 1)
    End Sub

    Private Sub TB_CODE_NAME_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_CODE_NAME.SelectedIndexChanged
        On Error GoTo ERROR_PROC
        Dim Sql As String
        Dim Data_adapter As OleDb.OleDbDataAdapter
        Dim Start_Row As Integer
        Dim LAST_CELL, ROW_COUNT As Integer
        Dim TARGET_ITEM_CODE As String
        Dim TARGET_PART_NAME As String
        Dim CODE_ARRAY_STR As String
        Dim CURENT_STOCK As Integer
        Dim FIRST_STOCK_REGIST As Boolean

        ' Ignores selection changes made during start-up.
        If FORM_LOADING = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ITEM_DISP_ING = True
        ' Refreshes the cached stock records before GET_STOCK_QTY reads them below.
        Call WORK_STOCK_T_REC_INIT(True)

        STORE_CODE.Text = TB_CODE_NAME.Text
        Sql = " SELECT * FROM WORK_ITEM_CODE_T WHERE CODE_NAME = ?"

        Data_table = New DataTable
        Data_adapter = New OleDb.OleDbDataAdapter(Sql, CNN())
        Data_adapter.SelectCommand.Parameters.AddWithValue("@CODE_NAME", TB_CODE_NAME.Text)

        Data_table = New DataTable
        Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table.Clear()
        Data_adapter.Fill(Data_table)
        DataGridView.DataSource = Data_table
        TARGET_PART_NAME = ""
        CODE_ARRAY_STR = ""
        TARGET_ITEM_CODE = ""

        ' Re-shows every column, since a previous group may have hidden some.
        For ROW_COUNT = 0 To DataGridView.Columns.Count - 1
            DataGridView.Columns(ROW_COUNT).Visible = True
        Next

        ' 데이터그리드뷰 전체컬럼 쓰기금지
        For Start_Row = 0 To DataGridView.RowCount - 1
            For LAST_CELL = 0 To DataGridView.Columns.Count - 1
                DataGridView(LAST_CELL, Start_Row).ReadOnly = True
                DataGridView(LAST_CELL, Start_Row).Style.BackColor = System.Drawing.Color.LightGray
            Next
        Next

        LAST_COL = 100
        Dim TATGET_ITEM_COL_END As Integer = 0
        Dim STOCK_REGIST() As Object = {0, 0}
        FIRST_STOCK_REGIST = False

        For Start_Row = 0 To DataGridView.RowCount - 1
            ' 비어있는 첫번째 열 찾아 바칼럼 첫번째 바로다음부터 입력가능 색변환
            For LAST_CELL = 0 To DataGridView.Columns.Count - 1
                ' Once an "END" marker has set LAST_COL, this row and all later rows stop scanning
                ' at that column.
                If LAST_CELL >= LAST_COL Then Exit For
                Sql = DataGridView(LAST_CELL, Start_Row).Value.ToString
                If Sql <> "" Then
                    ' Tracks one past the rightmost non-empty cell; for example, a value at column
                    ' 7 with the end at 0 gives 8, and with no "END" LAST_COL becomes 9.
                    If LAST_CELL > TATGET_ITEM_COL_END Then TATGET_ITEM_COL_END = LAST_CELL + 1
                End If
                If Sql = "CODE" Then
                    TARGET_PART_NAME = DataGridView(LAST_CELL + 1, Start_Row).Value.ToString
                    If CODE_ARRAY_STR <> "" Then CODE_ARRAY_STR += ","
                    CODE_ARRAY_STR = CODE_ARRAY_STR + "'" + TARGET_PART_NAME + "'"
                    TARGET_ITEM_CODE = TARGET_PART_NAME
                    ' A result of -1 is treated as "no stock record", so a record is created for
                    ' this store and the cell shows 0.
                    CURENT_STOCK = GET_STOCK_QTY(TARGET_PART_NAME)
                    If CURENT_STOCK = -1 Then
                        Call ADD_ITEM_CODE_STOCK(TARGET_PART_NAME, STORE_CODE.Text)
                        FIRST_STOCK_REGIST = True
                        ' The "CODE" marker cell itself now holds the stock quantity, and the item
                        ' code beside it is cleared below to become the input cell.
                        DataGridView(LAST_CELL, Start_Row).Value = 0
                    Else
                        DataGridView(LAST_CELL, Start_Row).Value = GET_STOCK_QTY(TARGET_PART_NAME)
                    End If
                    DataGridView(LAST_CELL, Start_Row).Style.BackColor = ITEM_COLOR
                    ' 입력칼럼
                    DataGridView(LAST_CELL + 1, Start_Row).ReadOnly = False
                    DataGridView(LAST_CELL + 1, Start_Row).Style.BackColor = ITEM_COLOR_INPUT
                    DataGridView(LAST_CELL + 1, Start_Row).Value = ""
                    ' 매입단가
                    DataGridView(LAST_CELL + 2, Start_Row).ReadOnly = False
                    DataGridView(LAST_CELL + 2, Start_Row).Style.BackColor = ITEM_COLOR_UNIT_COST
                    DataGridView(LAST_CELL + 2, Start_Row).Value = GET_ITEM_COST(TARGET_PART_NAME, False)
                    ' 금액칼럼 현재수량 * 매입단가
                    DataGridView(LAST_CELL + 3, Start_Row).ReadOnly = True
                    DataGridView(LAST_CELL + 3, Start_Row).Style.BackColor = ITEM_COLOR_COST
                    ' Amount at display time is stock times unit cost, because the input cell is
                    ' blank; for example, stock 10 and cost 500 give 5000.
                    DataGridView(LAST_CELL + 3, Start_Row).Value = Val(DataGridView(LAST_CELL, Start_Row).Value) * Val(DataGridView(LAST_CELL + 2, Start_Row).Value)
                    If LAST_CELL + 3 > TATGET_ITEM_COL_END Then TATGET_ITEM_COL_END = LAST_CELL + 3
                    If STOCK_REGIST(0) = 0 Then
                        STOCK_REGIST(0) = LAST_CELL + 1
                        STOCK_REGIST(1) = Start_Row
                    End If
                    ' Together with the loop's own step, skips the input cell, so scanning resumes
                    ' at the unit-cost column.
                    LAST_CELL = LAST_CELL + 1
                ElseIf Sql = "END" Then
                    LAST_COL = LAST_CELL
                End If
            Next
        Next

        If LAST_COL = 100 Then LAST_COL = TATGET_ITEM_COL_END + 1
        ' Reloads the stock cache only when new records were added, so later lookups see them.
        If FIRST_STOCK_REGIST Then Call WORK_STOCK_T_REC_INIT(True)
        DataGridView.Columns("CODE_NAME").Visible = False
        DataGridView.Columns("SEQ_NO").Visible = False
        DataGridView.Columns("SEQ_TYPE").Visible = False

        ' 필요없는 칼럼 사용못하게 전환
        For LAST_CELL = LAST_COL To DataGridView.Columns.Count - 1
            DataGridView.Columns(LAST_CELL).Visible = False
        Next

        ' With no codes at all, Split yields a single empty entry.
        ITEM_CODE_ARRAY = CODE_ARRAY_STR.Split(",")
        FORM_LOADING = True
        STORE_CODE.Text = TB_CODE_NAME.Text

' Reached both by falling through and on error, so the flag and cursor are always restored; the
' message shows only when Err.Number is set.
ERROR_PROC:
        ITEM_DISP_ING = False
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "DATA_DISP")
    End Sub

    Private Sub BT_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE.Click
        On Error GoTo ERROR_PROC
        Dim ROW_COUNT, COL_COUNT As Integer
        Dim CURRENT_QTY As Integer
        Dim CURRENT_COST As Double
        Dim CURRENT_STORE_CODE As String
        Dim TARGET_ITEM_CODE As String
        Dim TEMP_STr As String
        Dim CUR_ITEM_CODE As Integer = 0
        Dim Edit_Date As String

        If MsgBox("입력하신 입출고 수량을 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        TEMP_STr = ""
        CUR_ITEM_CODE = 0
        ' The movement date is the picker text with its dashes removed.
        Edit_Date = 입출고일.Text.Replace("-", "")

        For ROW_COUNT = 0 To DataGridView.RowCount - 1
            For COL_COUNT = 0 To DataGridView.Columns.Count - 1
                ' Only input and unit-cost cells are editable after display, and each item's input
                ' cell comes first in its row.
                If DataGridView(COL_COUNT, ROW_COUNT).ReadOnly = True Then Continue For
                ' Val of a blank input is 0; assigning the Double to an Integer rounds any
                ' fraction.
                CURRENT_QTY = Val(DataGridView(COL_COUNT, ROW_COUNT).Value.ToString)
                CURRENT_COST = Val(DataGridView(COL_COUNT + 1, ROW_COUNT).Value.ToString)
                ' Each editable input cell takes the next code in ITEM_CODE_ARRAY, with the quotes
                ' stripped.
                TARGET_ITEM_CODE = ITEM_CODE_ARRAY(CUR_ITEM_CODE).Replace("'", "")
                CUR_ITEM_CODE += 1
                ' Skips items with no quantity whose cost equals GET_UNIT_COST's value, so a
                ' cost-only change with quantity 0 still posts.
                If CURRENT_QTY = 0 And CURRENT_COST = GET_UNIT_COST(TARGET_ITEM_CODE) Then GoTo Skip_Cell
                ' Looks the store up with False first and retries with True if nothing is found.
                CURRENT_STORE_CODE = GET_STOCK_STORE(TARGET_ITEM_CODE, False)
                If CURRENT_STORE_CODE = "" Then CURRENT_STORE_CODE = GET_STOCK_STORE(TARGET_ITEM_CODE, True)
                If CURRENT_STORE_CODE = "" Then
                    MsgBox("자재코드오류입니다." & vbCrLf & _
                    "자재코드=" & TARGET_ITEM_CODE & vbCrLf & _
                    "화면내용을 덤프하여 관리자에게 메일보내주세요.")
                    ' Leaving here keeps items booked earlier in this loop; the grid is reloaded
                    ' so their inputs are cleared.
                    GoTo RELOAD_GRID
                End If
                If STOCK_PART_INOUT(TARGET_ITEM_CODE, CURRENT_STORE_CODE, CURRENT_QTY, Edit_Date, CURRENT_COST) = False Then
                    MsgBox("자재 입출고 오류입니다." & vbCrLf & _
                    "화면내용을 덤프하여 관리자에게 메일보내주세요.")
                    GoTo RELOAD_GRID
                End If
Skip_Cell:
                ' Together with the loop step, moves past the unit-cost cell to the read-only
                ' amount cell, which the ReadOnly test then skips.
                COL_COUNT = COL_COUNT + 2
            Next
        Next
RELOAD_GRID:
        ' Redisplays the group, which shows the new stock and clears all inputs.
        Call TB_CODE_NAME_SelectedIndexChanged(Nothing, Nothing)
ERROR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_SAVE_Click")
    End Sub

    Private Sub BT_CODE_MAKE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CODE_MAKE.Click
        On Error GoTo ERROR_PROC
        Dim CODE_I As Integer
        Dim VALUE_I As Integer

        ' STORE_CODE is filled from the group name on each display; with no group shown there is
        ' nothing to register.
        If STORE_CODE.Text = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Call WORK_ITEM_CODE_T_REC_INIT(True)
        For CODE_I = 0 To WORK_ITEM_CODE_T_REC.GetUpperBound(0)
            If WORK_ITEM_CODE_T_REC(CODE_I).CODE_NAME <> TB_CODE_NAME.Text Then GoTo CONT_NEXT
            For VALUE_I = 0 To WORK_ITEM_CODE_T_REC(CODE_I).VALUE.GetUpperBound(0)
                ' In each matching record, the value after a "CODE" entry (compared
                ' case-insensitively) is the item code to register.
                If UCase(WORK_ITEM_CODE_T_REC(CODE_I).VALUE(VALUE_I)) <> "CODE" Then GoTo CONT2_NEXT
                Call ADD_ITEM_CODE_STOCK(WORK_ITEM_CODE_T_REC(CODE_I).VALUE(VALUE_I + 1), STORE_CODE.Text)
CONT2_NEXT:
            Next
CONT_NEXT:
        Next
        Me.Cursor = Cursors.Default
        MsgBox("코드생성완료")
ERROR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_SAVE_Click")
    End Sub

    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        On Error GoTo ERROR_PROC
        Dim I, K, N As Integer
        ' One flag per combo entry; a non-zero flag means that group gets a sheet.
        Dim VALUE_SUBBY(TB_CODE_NAME.Items.Count - 1) As Integer
        Dim Chk_Okay As Boolean
        Dim VALUE() As Integer
        Dim TMP_STR As String
        Dim Msg_Str As Microsoft.VisualBasic.MsgBoxResult
        Dim TOT_RUN As String

        Msg_Str = MsgBox("전체를 출력하시겠습니까?" & vbCrLf & "출력취소는 취소를 선택하세요", MsgBoxStyle.YesNoCancel)
        If Msg_Str = MsgBoxResult.Cancel Then Exit Sub
        ' Yes exports every group; No exports only the current one.
        If Msg_Str = MsgBoxResult.Yes Then
            For I = 0 To VALUE_SUBBY.GetUpperBound(0)
                VALUE_SUBBY(I) = 1
            Next
        Else
            VALUE_SUBBY(TB_CODE_NAME.SelectedIndex) = 1
        End If
        ExcelApp = START_EXCELL()
        ExcelApp.visible = False
        xlBook = ExcelApp.Workbooks
        ExcelApp.visible = True
        xlBook.Add()
        TOT_RUN = ""
        For N = 0 To VALUE_SUBBY.GetUpperBound(0)
            If VALUE_SUBBY(N) <> 0 Then
                ' Changing the selection fires TB_CODE_NAME_SelectedIndexChanged, which rebuilds
                ' the grid for group N before it is read; if N is already selected, the grid
                ' already shows it.
                TB_CODE_NAME.SelectedIndex = N
                ' Per grid column: -1 means excluded from the sheet, and otherwise the value
                ' becomes the column's output position.
                ReDim VALUE(DataGridView.ColumnCount - 1)
                For I = 0 To VALUE.GetUpperBound(0)
                    VALUE(I) = 0
                Next

                If TOT_RUN <> "" Then
                    ' Excel adds the new sheet before the selected one and activates it, so the
                    ' groups appear in reverse order in the workbook.
                    ExcelApp.Sheets(TOT_RUN).Select()
                    ExcelApp.Sheets.Add()
                End If
                mysheet = ExcelApp.ActiveSheet
                mysheet.Name = TB_CODE_NAME.Text
                TOT_RUN = mysheet.Name
                ' The first three grid columns are never exported.
                VALUE(0) = -1
                VALUE(1) = -1
                VALUE(2) = -1

                For I = 0 To DataGridView.RowCount - 1
                    ' Reset per row, not per column: once an "END" cell or a hidden column is met,
                    ' that column and every later one in the row are excluded, and an exclusion
                    ' lasts for all following rows.
                    Chk_Okay = False
                    For K = 0 To DataGridView.ColumnCount - 1

                        If VALUE(K) <> -1 Then
                            Call Grid_Data(TMP_STR, DataGridView, DataGridView.Columns(K).Name, I)
                            If UCase(TMP_STR) = "END" Or DataGridView.Columns(K).Visible = False Then Chk_Okay = True
                            ' Any column holding the text "입출고" in some row is excluded too.
                            If TMP_STR = "입출고" Or Chk_Okay = True Then VALUE(K) = -1
                        End If
                    Next
                Next
                K = 0
                ' Numbers the remaining columns consecutively; for example, if only columns 3, 4
                ' and 6 remain, they get 0, 1 and 2 and land in sheet columns 1, 2 and 3.
                For I = 0 To DataGridView.ColumnCount - 1
                    If VALUE(I) = 0 Then
                        VALUE(I) = K
                        K = K + 1
                    End If
                Next
                For I = 0 To DataGridView.RowCount - 1
                    For K = 0 To DataGridView.ColumnCount - 1
                        If VALUE(K) <> -1 Then
                            Call Grid_Data(TMP_STR, DataGridView, DataGridView.Columns(K).Name, I)
                            EXCELL_CELL_EDIT(VALUE(K) + 1, I + 2, TMP_STR, ExcelApp, mysheet)
                        End If
                    Next
                Next
                EXCELL_CELL_EDIT("A", 1, "", ExcelApp, mysheet)
                mysheet.Cells.EntireColumn.AutoFit()

            End If
        Next
        MsgBox("출력을 완료하였습니다.")
ERROR_PROC:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BT_EXCELL_Click")
    End Sub

    Private Sub BT_COMBO_REMAKE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_COMBO_REMAKE.Click
        Call COMBO_INIT()
    End Sub

    ''' <summary>
    ''' Recomputes an item's amount when the user edits its quantity or unit cost.
    ''' </summary>
    Private Sub DataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellValueChanged
        If ITEM_DISP_ING = True Then Exit Sub

        Dim sNewColumnIndex As Integer = 0
        Dim sGrid As DataGridView, COL, Row As Integer
        sGrid = CType(sender, DataGridView)
        COL = e.ColumnIndex
        Row = e.RowIndex
        ' The edited cell's color tells which column it is, and COL is moved back to the stock
        ' column of the same item.
        If sGrid(COL, Row).Style.BackColor = ITEM_COLOR_INPUT Then
            COL = COL - 1
        ElseIf sGrid(COL, Row).Style.BackColor = ITEM_COLOR_UNIT_COST Then
            COL = COL - 2
        Else
            Exit Sub
        End If
        Dim QTY, COST As Double
        ' Amount is (stock + entered quantity) times unit cost; for example, stock 10, input -3
        ' and cost 500 give 3500.
        QTY = Val(sGrid(COL, Row).Value) + Val(sGrid(COL + 1, Row).Value)
        COST = Val(sGrid(COL + 2, Row).Value)
        sGrid(COL + 3, Row).Value = QTY * COST
    End Sub

    Private Sub BTN_CODE_CHECK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CODE_CHECK.Click
        On Error GoTo ERROR_PROC
        Dim Sql As String
        Dim Data_adapter As OleDb.OleDbDataAdapter
        Dim Start_Row As Integer
        Dim LAST_CELL As Integer
        Dim ROW_COUNT As Integer
        Dim TEMP_STR As String
        Dim TARGET_ITEM_CODE As String
        Dim TARGET_PART_NAME As String
        Dim CODE_ARRAY_STR As String
        Dim DISP_COUNT() As Integer
        Dim ITEM_CODE_ARR() As String
        Dim SAME_CHK As Boolean

        If FORM_LOADING = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ITEM_DISP_ING = True
        ' Reloads both caches: WORK_ITEM_T_REC is searched for unknown codes below.
        Call ITEM_CODE_INIT(True)
        Call WORK_STOCK_T_REC_INIT(True)

        ' No filter here: every group's rows are checked together, so duplicates are also found
        ' across groups.
        Sql = " SELECT * FROM WORK_ITEM_CODE_T  "

        Data_table = New DataTable
        Data_adapter = New OleDb.OleDbDataAdapter(Sql, CNN())

        Data_table = New DataTable
        Data_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Data_table.Clear()
        Data_adapter.Fill(Data_table)
        DataGridView.DataSource = Data_table
        TARGET_PART_NAME = ""
        CODE_ARRAY_STR = ""
        TARGET_ITEM_CODE = ""

        For ROW_COUNT = 0 To DataGridView.Columns.Count - 1
            DataGridView.Columns(ROW_COUNT).Visible = True
        Next
        ReDim DISP_COUNT(2)
        DISP_COUNT(0) = 0  ' 중복셀 개수
        DISP_COUNT(1) = 0  ' 없는코드 개수
        DISP_COUNT(2) = 0  ' 단가 없는 개수

        For Start_Row = 0 To DataGridView.RowCount - 1

            For LAST_CELL = 0 To DataGridView.Columns.Count - 1
                Sql = DataGridView(LAST_CELL, Start_Row).Value.ToString
                ' 코드열찾아
                If Sql = "CODE" Then
                    DataGridView(LAST_CELL, Start_Row).Style.BackColor = ITEM_COLOR
                    DataGridView(LAST_CELL + 1, Start_Row).ReadOnly = False
                    TARGET_ITEM_CODE = DataGridView(LAST_CELL + 1, Start_Row).Value.ToString
                    ' 코드값 중복여부 체크
                    SAME_CHK = False
                    ' The first code seeds the seen-list; later codes are compared against every
                    ' entry in it.
                    If Not ITEM_CODE_ARR Is Nothing Then
                        For ROW_COUNT = 0 To ITEM_CODE_ARR.GetUpperBound(0)
                            If ITEM_CODE_ARR(ROW_COUNT) = TARGET_ITEM_CODE Then
                                SAME_CHK = True
                            End If
                        Next
                    Else
                        ReDim ITEM_CODE_ARR(0)
                        ITEM_CODE_ARR(0) = TARGET_ITEM_CODE
                    End If
                    If SAME_CHK = True Then
                        DataGridView(LAST_CELL + 1, Start_Row).Style.BackColor = Color.Yellow
                        ' 중복셀 갯수 증가
                        DISP_COUNT(0) = DISP_COUNT(0) + 1
                        ' A duplicate is counted once as a duplicate and skips the unknown-code
                        ' and price checks.
                        Continue For
                    Else
                        ' 없는 코드체크
                        If CODE_ARRAY_STR <> "" Then CODE_ARRAY_STR += ","
                        CODE_ARRAY_STR = CODE_ARRAY_STR + TARGET_ITEM_CODE
                        ' Rebuilds the seen-list from the growing comma string, so it now includes
                        ' this code.
                        ITEM_CODE_ARR = CODE_ARRAY_STR.Split(",")
                        For ROW_COUNT = 0 To WORK_ITEM_T_REC.GetUpperBound(0)
                            If WORK_ITEM_T_REC(ROW_COUNT).ITEM_CODE = TARGET_ITEM_CODE Then Exit For
                            ' Marks the code red only after the last cached item has been passed
                            ' without a match; a match leaves the loop early.
                            If ROW_COUNT = WORK_ITEM_T_REC.GetUpperBound(0) Then
                                DataGridView(LAST_CELL + 1, Start_Row).Style.BackColor = Color.Red
                                ' 없는셀 갯수 증가
                                DISP_COUNT(1) = DISP_COUNT(1) + 1
                            End If
                        Next
                    End If
                    ' Reuses TARGET_ITEM_CODE for the text of the cell two to the right; the item
                    ' counts as unpriced if that cell or the one after it is empty.
                    TARGET_ITEM_CODE = DataGridView(LAST_CELL + 2, Start_Row).Value.ToString
                    TEMP_STR = DataGridView(LAST_CELL + 3, Start_Row).Value.ToString
                    If TARGET_ITEM_CODE = "" Or TEMP_STR = "" Then
                        DISP_COUNT(2) = DISP_COUNT(2) + 1
                    End If

                End If
            Next
        Next
        FORM_LOADING = True
        If DISP_COUNT(0) > 0 Or DISP_COUNT(1) > 0 Or DISP_COUNT(2) > 0 Then
            MsgBox("중복코드 : " & DISP_COUNT(0) & vbCrLf & _
            "없는코드 : " & DISP_COUNT(1) & vbCrLf & _
            "단가없음 : " & DISP_COUNT(2))
        Else
            MsgBox("중복코드,없는코드,단가없음이 없습니다.")
        End If

ERROR_PROC:
        ITEM_DISP_ING = False
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "DATA_DISP")

    End Sub
End Class
End Namespace
