' Backs the work-order management form: it fills lookup combo boxes, opens the linked sales order
' for the current grid row, loads the selected grid row into the editing controls and a related
' purchase-order grid, and saves edited controls back to the database and the grid. DataGridView
' and the editing controls are the shared state. The selection handler copies the current row into
' the controls, and the save handler reads those same controls, so a save writes the row last
' loaded plus any edits. The multi-row, save and selection handlers each build a local
' WORKING_ORDER_RECORD as a staging copy, so nothing carries over between calls except the
' controls themselves.
Imports _ObnoNia.ModListView
Imports _ObnoNia.Module_영업관리
Imports _ObnoNia.__Db_Process_

Namespace ObnoNia
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Appends one MethodItem per row of the two-column Combo_Set table, after an optional leading
    ''' "전체" item when TOTAL is True. Existing items are kept, so calling it twice on the same box
    ''' duplicates every entry.
    ''' </summary>
    Public Sub COMBO_INIT(ByVal COMBO As ComboBox, ByVal Combo_Set(,) As String, Optional ByVal TOTAL As Boolean = False)

        Dim i As Integer
        Dim MethodItem As _GS_DATA_Define.MethodItem

        If TOTAL Then
            MethodItem = New _GS_DATA_Define.MethodItem("전체", "전체")
            COMBO.Items.Add(MethodItem)
        End If

        ' GetUpperBound(0) is the last row index, so a table with zero rows gives -1 and the loop
        ' adds nothing. Column 0 and column 1 of each row become the two MethodItem constructor
        ' arguments.
        For i = 0 To Combo_Set.GetUpperBound(0)
            MethodItem = New _GS_DATA_Define.MethodItem(Combo_Set(i, 0), Combo_Set(i, 1))
            COMBO.Items.Add(MethodItem)
        Next

        ' These bindings make the box show each item's Name property and report its Value
        ' property, so MethodItem must expose both under exactly these names.
        COMBO.ValueMember = "Value"
        COMBO.DisplayMember = "Name"

    End Sub


    ''' <summary>
    ''' Opens a new, non-modal sales-order form preloaded with the current grid row's order number;
    ''' each click creates a separate window.
    ''' </summary>
    Private Sub 주문서확인ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 주문서확인ToolStripMenuItem.Click

        If DataGridView.RowCount <= 0 Then
            Exit Sub
        End If

        Dim FORM As New frm_SA_주문서관리

        ' The cell is found from the column named "주문서번호" and the row of CurrentCell, so this
        ' assumes a current cell exists.
        FORM.PRE_SQL_EXCUTE(CStr(DataGridView(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentCell.RowIndex).Value))
        FORM.Show()

    End Sub



    ''' <summary>
    ''' Merges every selected grid row into a single WORKING_ORDER_RECORD. The list fields collect
    ''' one entry per row, quantities are summed, and all other fields come from the first selected
    ''' row only. Rows are visited in grid index order, not in the order the user selected them.
    ''' </summary>
    Private Sub bt_Work_Add_Multi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Data As WORKING_ORDER_RECORD

        ' Any runtime error jumps to ErrorHandler, which also runs on normal completion. The
        ' Err.Number test there is what keeps a message from appearing after a successful run.
        On Error GoTo ErrorHandler

        Dim i As Integer, l As Integer
        Dim ARR_COUNT As Integer
        Dim 방향 As String
        Dim 수량 As String
        Dim 도면번호그룹 As String

        ' An empty grid returns before the confirmation prompt is shown.
        If DataGridView.RowCount <= 0 Then Exit Sub

        If MsgBox("출고대장항목에에서 선택한 항목을 작업지시서에 1작업으로 추가하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If



        '선택개수 파악 
        ARR_COUNT = 0
        For l = 0 To DataGridView.RowCount - 1  '선택 숫자만큼 
            If DataGridView.Rows(l).Selected = True Then
                ARR_COUNT = ARR_COUNT + 1
            End If
        Next


        i = 0
        For l = 0 To DataGridView.RowCount - 1  '선택 숫자만큼 
            If DataGridView.Rows(l).Selected = False Then Continue For
            Call Grid_Data(Data.출고대장번호, DataGridView, "출고대장번호", l)
        Next

        도면번호그룹 = ""
        방향 = ""
        수량 = 0
        ' Both list strings start empty and grow in step, one entry per selected row. For two
        ' selected rows with shipment numbers A and B, directions L and R and quantities 2 and 3,
        ' the loop ends with 출고대장번호_LIST "A,B", 방향_LIST "L~2,R~3" and 수량 5.
        For l = 0 To DataGridView.RowCount - 1  '선택 숫자만큼 
            If DataGridView.Rows(l).Selected = False Then Continue For

            Call Grid_Data(도면번호그룹, DataGridView, "출고대장번호", l)
            Call Grid_Data(방향, DataGridView, "방향", l)
            Call Grid_Data(수량, DataGridView, "수량", l)

            ' Only 출고대장번호_LIST is tested, so the comma goes into both lists together and no comma
            ' appears before the first entry.
            If Data.출고대장번호_LIST <> "" Then
                Data.출고대장번호_LIST = Data.출고대장번호_LIST & ","
                Data.방향_LIST = Data.방향_LIST & ","
            End If

            Data.출고대장번호_LIST = Data.출고대장번호_LIST & 도면번호그룹
            ' Each direction entry is the direction text, a tilde, then the quantity after Val, so
            ' a non-numeric quantity is recorded as 0.
            Data.방향_LIST = Data.방향_LIST & 방향 & "~" & Val(수량)
            ' Val turns both the running total and this row's quantity into numbers before adding
            ' them.
            Data.수량 = Val(Data.수량) + Val(수량)

            ' i counts the rows that have filled the single-value fields. It is raised only inside
            ' this block, so the block runs for the first selected row alone.
            If i <= 0 Then
                Call Grid_Data(Data.출고대장번호, DataGridView, "출고대장번호", l)
                Call Grid_Data(Data.주문서번호, DataGridView, "주문서번호", l)
                Call Grid_Data(Data.NO, DataGridView, "NO", l)
                ' A NO such as "3~5" splits into the serial-number array {"3","5"}. Any other
                ' value becomes a one-element array holding its Val, so "4" gives {"4"} and
                ' non-numeric text gives {"0"}.
                If (Data.NO.Contains("~")) Then
                    Data.일련번호 = Data.NO.Split("~")
                Else
                    ReDim Data.일련번호(0)
                    Data.일련번호(0) = Val(Data.NO)
                End If

                Call Grid_Data(Data.방향, DataGridView, "방향", l)
                ' Reading the row's quantity here replaces the running total. At this point the
                ' total is still just this row's quantity, so the sum is unaffected.
                Call Grid_Data(Data.수량, DataGridView, "수량", l)
                Call Grid_Data(Data.현장명, DataGridView, "현장명", l)
                Call Grid_Data(Data.납품처, DataGridView, "납품처", l)
                Call Grid_Data(Data.장단축, DataGridView, "장단축", l)
                Call Grid_Data(Data.제품코드, DataGridView, "제품코드", l)
                Call Grid_Data(Data.품명, DataGridView, "품명", l)
                Call Grid_Data(Data.도면, DataGridView, "도면", l)
                Call Grid_Data(Data.비표준, DataGridView, "비표준", l)
                Call Grid_Data(Data.SER번호, DataGridView, "SER번호", l)
                Call Grid_Data(Data.베어링, DataGridView, "베어링", l)
                Call Grid_Data(Data.펜풀리, DataGridView, "펜풀리", l)
                Call Grid_Data(Data.모터풀리, DataGridView, "모터풀리", l)
                Call Grid_Data(Data.벨트, DataGridView, "벨트", l)
                Call Grid_Data(Data.RPM, DataGridView, "RPM", l)
                Call Grid_Data(Data.발주일, DataGridView, "발주일", l)
                Call Grid_Data(Data.납품예정, DataGridView, "납품예정", l)
                Call Grid_Data(Data.출하일자, DataGridView, "출하일자", l)
                Call Grid_Data(Data.비고, DataGridView, "비고", l)
                Call Grid_Data(Data.작성일, DataGridView, "작성일", l)
                Call Grid_Data(Data.도면번호, DataGridView, "도면번호", l)
                Call Grid_Data(Data.비고, DataGridView, "비고", l)

                Call Grid_Data(Data.풍량, DataGridView, "풍량", l)
                Call Grid_Data(Data.정압, DataGridView, "정압", l)
                Call Grid_Data(Data.온도, DataGridView, "온도", l)
                Call Grid_Data(Data.철판, DataGridView, "철판", l)
                Call Grid_Data(Data.형강, DataGridView, "형강", l)
                Call Grid_Data(Data.MOTOR, DataGridView, "MOTOR", l)
                Call Grid_Data(Data.SER번호, DataGridView, "SER번호", l)
                Call Grid_Data(Data.케이싱, DataGridView, "케이싱", l)
                Call Grid_Data(Data.임펠라, DataGridView, "임펠라", l)
                Call Grid_Data(Data.축, DataGridView, "축", l)
                Call Grid_Data(Data.베어링, DataGridView, "베어링", l)
                Call Grid_Data(Data.펜풀리, DataGridView, "펜풀리", l)
                Call Grid_Data(Data.모터풀리, DataGridView, "모터풀리", l)
                Call Grid_Data(Data.벨트, DataGridView, "벨트", l)
                Call Grid_Data(Data.RPM, DataGridView, "RPM", l)
                Call Grid_Data(Data.비고, DataGridView, "비고", l)
                i = i + 1
            End If

        Next

ErrorHandler:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If


    End Sub

    ''' <summary>
    ''' Saves the editing controls in three steps. First one UPDATE of the WORKING_ORDER_LIST_T row
    ''' keyed by work-order number and shipment number, then one UPDATE of WORKING_ORDER_T per
    ''' shipment number in the list field, and finally the same values are written into the grid. An
    ''' error at any step jumps to the handler, so later updates, the grid write and the success
    ''' message are skipped; statements already executed are not undone here.
    ''' </summary>
    Private Sub BT_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click

        Dim Data As WORKING_ORDER_RECORD

        On Error GoTo ErrorHandler

        Dim szSQL As String
        Dim TEMP_CODE() As String

        Dim CMD As OleDb.OleDbCommand

        If DataGridView.RowCount <= 0 Then Exit Sub

        If MsgBox("작업지시서를 저장 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Data.작업지시서번호 = 작업지시서번호.Text
        Data.출고대장번호 = 출고대장번호.Text
        Data.주문서번호 = 주문서번호.Text
        Data.NO = NO.Text
        Data.현장명 = 현장명.Text
        Data.납품처 = 납품처.Text
        Data.장단축 = 장단축.Text
        Data.제품코드 = 제품코드.Text
        Data.품명 = 품명.Text
        Data.도면 = 도면.Text
        Data.비표준 = 비표준.Text
        Data.수량 = 수량.Text
        Data.방향 = 방향.Text

        Data.풍량 = 풍량.Text
        Data.정압 = 정압.Text
        Data.온도 = 온도.Text
        Data.철판 = 철판.Text
        Data.형강 = 형강.Text
        Data.MOTOR = MOTOR.Text
        Data.SER번호 = SER번호.Text
        Data.케이싱 = 케이싱.Text
        Data.임펠라 = 임펠라.Text
        Data.축 = 축.Text
        Data.베어링 = 베어링.Text
        Data.펜풀리 = 펜풀리.Text
        Data.모터풀리 = 모터풀리.Text
        Data.벨트 = 벨트.Text
        Data.RPM = RPM.Text
        Data.발주일 = 발주일.Text
        Data.납품예정 = 납품예정.Text
        Data.출하일자 = 출하일자.Text
        Data.완료일자 = 완료일자.Text
        Data.비고 = 비고.Text
        Data.도면번호 = 도면번호.Text
        ' SelectedIndex is -1 when nothing is chosen in the progress combo, and that value is
        ' stored as is.
        Data.작업진행 = 작업진행.SelectedIndex

        ' Check boxes are stored as 1 or 0 rather than as Boolean, matching how the selection
        ' handler turns them back into Checked.
        If 명판각인.Checked Then
            Data.명판각인 = 1
        Else
            Data.명판각인 = 0
        End If

        If 도면검토.Checked Then
            Data.도면검토 = 1
        Else
            Data.도면검토 = 0
        End If


        Data.장비번호 = 장비번호.Text
        Data.장비번호_LIST = 장비번호_LIST.Text
        Data.출고대장번호_LIST = 출고대장번호_LIST.Text
        Data.방향_LIST = 방향_LIST.Text

        ' szSQL goes to UPDATE_MAKE once per column, after the SET prefix and before the WHERE
        ' clause. Only the final call of each list passes True, so a column added in the middle
        ' must pass False, and the True must stay on whichever call ends the list.
        szSQL = " UPDATE WORKING_ORDER_LIST_T SET "
        Call UPDATE_MAKE(szSQL, "주문서번호", Data.주문서번호, False)
        Call UPDATE_MAKE(szSQL, "NO", Data.NO, False)
        Call UPDATE_MAKE(szSQL, "현장명", Data.현장명, False)
        Call UPDATE_MAKE(szSQL, "납품처", Data.납품처, False)
        Call UPDATE_MAKE(szSQL, "장단축", Data.장단축, False)
        Call UPDATE_MAKE(szSQL, "제품코드", Data.제품코드, False)
        Call UPDATE_MAKE(szSQL, "품명", Data.품명, False)
        Call UPDATE_MAKE(szSQL, "도면", Data.도면, False)
        Call UPDATE_MAKE(szSQL, "비표준", Data.비표준, False)
        Call UPDATE_MAKE(szSQL, "수량", Data.수량, False)
        Call UPDATE_MAKE(szSQL, "방향", Data.방향, False)

        Call UPDATE_MAKE(szSQL, "풍량", Data.풍량, False)
        Call UPDATE_MAKE(szSQL, "정압", Data.정압, False)
        Call UPDATE_MAKE(szSQL, "온도", Data.온도, False)
        Call UPDATE_MAKE(szSQL, "철판", Data.철판, False)
        Call UPDATE_MAKE(szSQL, "형강", Data.형강, False)
        Call UPDATE_MAKE(szSQL, "MOTOR", Data.MOTOR, False)
        Call UPDATE_MAKE(szSQL, "SER번호", Data.SER번호, False)
        Call UPDATE_MAKE(szSQL, "케이싱", Data.케이싱, False)
        Call UPDATE_MAKE(szSQL, "임펠라", Data.임펠라, False)
        Call UPDATE_MAKE(szSQL, "축", Data.축, False)
        Call UPDATE_MAKE(szSQL, "베어링", Data.베어링, False)
        Call UPDATE_MAKE(szSQL, "펜풀리", Data.펜풀리, False)
        Call UPDATE_MAKE(szSQL, "모터풀리", Data.모터풀리, False)
        Call UPDATE_MAKE(szSQL, "벨트", Data.벨트, False)
        Call UPDATE_MAKE(szSQL, "RPM", Data.RPM, False)
        Call UPDATE_MAKE(szSQL, "납품예정", Data.납품예정, False)
        Call UPDATE_MAKE(szSQL, "도면번호", Data.도면번호, False)
        Call UPDATE_MAKE(szSQL, "작업진행", Data.작업진행, False)
        Call UPDATE_MAKE(szSQL, "명판각인", Data.명판각인, False)
        Call UPDATE_MAKE(szSQL, "도면검토", Data.도면검토, False)
        Call UPDATE_MAKE(szSQL, "장비번호", Data.장비번호, False)
        Call UPDATE_MAKE(szSQL, "장비번호_LIST", Data.장비번호_LIST, False)
        Call UPDATE_MAKE(szSQL, "출고대장번호_LIST", Data.출고대장번호_LIST, False)
        Call UPDATE_MAKE(szSQL, "방향_LIST", Data.방향_LIST, False)
        Call UPDATE_MAKE(szSQL, "비고", Data.비고, True)

        ' OleDb binds ? placeholders by position, so the parameters below must be added in this
        ' order: work-order number first, then shipment number.
        szSQL = szSQL & vbCrLf & " WHERE 작업지시서번호 = ? and 출고대장번호 = ?"

        CMD = New OleDb.OleDbCommand(szSQL, CNN())
        CMD.Parameters.AddWithValue("?", Data.작업지시서번호)
        CMD.Parameters.AddWithValue("?", Data.출고대장번호)
        CMD.ExecuteNonQuery()

        Dim l As Integer
        ' A record covering a single shipment has an empty list. Falling back to its own shipment
        ' number makes the loop below update at least that one WORKING_ORDER_T row.
        If Data.출고대장번호_LIST = "" Then
            Data.출고대장번호_LIST = Data.출고대장번호
        End If

        ' For a list "A,B" this gives {"A","B"} and two UPDATEs. No trimming is done, so "A, B"
        ' would look up " B" with its leading space.
        TEMP_CODE = Data.출고대장번호_LIST.Split(",")

        For l = 0 To TEMP_CODE.GetUpperBound(0)

            ' Only progress, completion date and expected delivery date are copied to each
            ' shipment row; the other edited fields are written only to WORKING_ORDER_LIST_T.
            szSQL = " UPDATE WORKING_ORDER_T SET "
            Call UPDATE_MAKE(szSQL, "작업진행", Data.작업진행, False)
            Call UPDATE_MAKE(szSQL, "완료일자", Data.완료일자, False)
            Call UPDATE_MAKE(szSQL, "납품예정", Data.납품예정, True)
            szSQL = szSQL & vbCrLf & " WHERE 출고대장번호 = ?"

            ' A fresh command is built on each pass because szSQL is rebuilt for every shipment
            ' number.
            CMD = New OleDb.OleDbCommand(szSQL, CNN())
            CMD.Parameters.AddWithValue("?", TEMP_CODE(l))
            CMD.ExecuteNonQuery()

        Next

        ' The grid row is written only after both UPDATEs have run.
        Call List_Grid_Set_Data(Data.작업지시서번호, DataGridView, "작업지시서번호", -1)
        ' Every grid write uses row -1, the same row argument the selection handler reads with.
        Call List_Grid_Set_Data(Data.출고대장번호, DataGridView, "출고대장번호", -1)
        Call List_Grid_Set_Data(Data.주문서번호, DataGridView, "주문서번호", -1)
        Call List_Grid_Set_Data(Data.NO, DataGridView, "NO", -1)
        Call List_Grid_Set_Data(Data.현장명, DataGridView, "현장명", -1)
        Call List_Grid_Set_Data(Data.납품처, DataGridView, "납품처", -1)
        Call List_Grid_Set_Data(Data.장단축, DataGridView, "장단축", -1)
        Call List_Grid_Set_Data(Data.제품코드, DataGridView, "제품코드", -1)
        Call List_Grid_Set_Data(Data.품명, DataGridView, "품명", -1)
        Call List_Grid_Set_Data(Data.도면, DataGridView, "도면", -1)
        Call List_Grid_Set_Data(Data.비표준, DataGridView, "비표준", -1)
        Call List_Grid_Set_Data(Data.수량, DataGridView, "수량", -1)
        Call List_Grid_Set_Data(Data.방향, DataGridView, "방향", -1)

        Call List_Grid_Set_Data(Data.풍량, DataGridView, "풍량", -1)
        Call List_Grid_Set_Data(Data.정압, DataGridView, "정압", -1)
        Call List_Grid_Set_Data(Data.온도, DataGridView, "온도", -1)
        Call List_Grid_Set_Data(Data.철판, DataGridView, "철판", -1)
        Call List_Grid_Set_Data(Data.형강, DataGridView, "형강", -1)
        Call List_Grid_Set_Data(Data.MOTOR, DataGridView, "MOTOR", -1)
        Call List_Grid_Set_Data(Data.SER번호, DataGridView, "SER번호", -1)
        Call List_Grid_Set_Data(Data.케이싱, DataGridView, "케이싱", -1)
        Call List_Grid_Set_Data(Data.임펠라, DataGridView, "임펠라", -1)
        Call List_Grid_Set_Data(Data.축, DataGridView, "축", -1)
        Call List_Grid_Set_Data(Data.베어링, DataGridView, "베어링", -1)
        Call List_Grid_Set_Data(Data.펜풀리, DataGridView, "펜풀리", -1)
        Call List_Grid_Set_Data(Data.모터풀리, DataGridView, "모터풀리", -1)
        Call List_Grid_Set_Data(Data.벨트, DataGridView, "벨트", -1)
        Call List_Grid_Set_Data(Data.RPM, DataGridView, "RPM", -1)
        Call List_Grid_Set_Data(Data.발주일, DataGridView, "발주일", -1)
        Call List_Grid_Set_Data(Data.납품예정, DataGridView, "납품예정", -1)
        Call List_Grid_Set_Data(Data.완료일자, DataGridView, "완료일자", -1)
        Call List_Grid_Set_Data(Data.출하일자, DataGridView, "출하일자", -1)
        Call List_Grid_Set_Data(Data.도면번호, DataGridView, "도면번호", -1)
        Call List_Grid_Set_Data(Data.작업진행, DataGridView, "작업진행", -1)
        Call List_Grid_Set_Data(Data.명판각인, DataGridView, "명판각인", -1)
        Call List_Grid_Set_Data(Data.도면검토, DataGridView, "도면검토", -1)
        Call List_Grid_Set_Data(Data.비고, DataGridView, "비고", -1)

        Call List_Grid_Set_Data(Data.장비번호, DataGridView, "장비번호", -1)
        Call List_Grid_Set_Data(Data.장비번호_LIST, DataGridView, "장비번호_LIST", -1)
        Call List_Grid_Set_Data(출고대장번호_LIST.Text, DataGridView, "출고대장번호_LIST", -1)
        Call List_Grid_Set_Data(Data.방향_LIST, DataGridView, "방향_LIST", -1)

        ' Shown only when every statement above ran without error, since an error jumps past it.
        MsgBox("수정등록이 완료되었습니다.")

' Reached on normal completion as well as on error; the message appears only when Err.Number is
' non-zero.
ErrorHandler:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


    ''' <summary>
    ''' Copies the grid's current values into the editing controls, then reloads the purchase-order
    ''' grid for that sales-order number. It runs on every selection change, so moving the selection
    ''' overwrites any unsaved edits in the controls. It has no error handler, so a failing read or
    ''' query raises out of the event.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged


        Dim Data As WORKING_ORDER_RECORD
        Dim 명판각인값 As String
        Dim 도면검토값 As String

        ' Every read passes row -1 instead of an explicit index, unlike the multi-row handler,
        ' which passes each selected row's index.
        Call Module_영업관리.Grid_Data(Data.작업지시서번호, DataGridView, "작업지시서번호", -1)
        Call Module_영업관리.Grid_Data(Data.출고대장번호, DataGridView, "출고대장번호", -1)
        Call Module_영업관리.Grid_Data(Data.주문서번호, DataGridView, "주문서번호", -1)
        Call Module_영업관리.Grid_Data(Data.NO, DataGridView, "NO", -1)
        Call Module_영업관리.Grid_Data(Data.현장명, DataGridView, "현장명", -1)
        Call Module_영업관리.Grid_Data(Data.납품처, DataGridView, "납품처", -1)
        Call Module_영업관리.Grid_Data(Data.장단축, DataGridView, "장단축", -1)
        Call Module_영업관리.Grid_Data(Data.제품코드, DataGridView, "제품코드", -1)
        Call Module_영업관리.Grid_Data(Data.품명, DataGridView, "품명", -1)
        Call Module_영업관리.Grid_Data(Data.도면, DataGridView, "도면", -1)
        Call Module_영업관리.Grid_Data(Data.비표준, DataGridView, "비표준", -1)
        Call Module_영업관리.Grid_Data(Data.수량, DataGridView, "수량", -1)
        Call Module_영업관리.Grid_Data(Data.방향, DataGridView, "방향", -1)

        Call Module_영업관리.Grid_Data(Data.풍량, DataGridView, "풍량", -1)
        Call Module_영업관리.Grid_Data(Data.정압, DataGridView, "정압", -1)
        Call Module_영업관리.Grid_Data(Data.온도, DataGridView, "온도", -1)
        Call Module_영업관리.Grid_Data(Data.철판, DataGridView, "철판", -1)
        Call Module_영업관리.Grid_Data(Data.형강, DataGridView, "형강", -1)
        Call Module_영업관리.Grid_Data(Data.MOTOR, DataGridView, "MOTOR", -1)
        Call Module_영업관리.Grid_Data(Data.SER번호, DataGridView, "SER번호", -1)
        Call Module_영업관리.Grid_Data(Data.케이싱, DataGridView, "케이싱", -1)
        Call Module_영업관리.Grid_Data(Data.임펠라, DataGridView, "임펠라", -1)
        Call Module_영업관리.Grid_Data(Data.축, DataGridView, "축", -1)
        Call Module_영업관리.Grid_Data(Data.베어링, DataGridView, "베어링", -1)
        Call Module_영업관리.Grid_Data(Data.펜풀리, DataGridView, "펜풀리", -1)
        Call Module_영업관리.Grid_Data(Data.모터풀리, DataGridView, "모터풀리", -1)
        Call Module_영업관리.Grid_Data(Data.벨트, DataGridView, "벨트", -1)
        Call Module_영업관리.Grid_Data(Data.RPM, DataGridView, "RPM", -1)
        Call Module_영업관리.Grid_Data(Data.발주일, DataGridView, "발주일", -1)
        Call Module_영업관리.Grid_Data(Data.납품예정, DataGridView, "납품예정", -1)
        Call Module_영업관리.Grid_Data(Data.출하일자, DataGridView, "출하일자", -1)
        Call Module_영업관리.Grid_Data(Data.완료일자, DataGridView, "완료일자", -1)
        Call Module_영업관리.Grid_Data(Data.비고, DataGridView, "비고", -1)
        Call Module_영업관리.Grid_Data(Data.도면번호, DataGridView, "도면번호", -1)

        ' This value is later assigned to the progress combo's SelectedIndex, so it must be -1 or
        ' a valid item index of that combo.
        Call Module_영업관리.Grid_Data(Data.작업진행, DataGridView, "작업진행", -1)

        ' Only text equal to "TRUE", in any letter case, counts as checked; anything else,
        ' including a blank cell, stores 0.
        Call Module_영업관리.Grid_Data(명판각인값, DataGridView, "명판각인", -1)
        If UCase(명판각인값) = ("TRUE") Then
            Data.명판각인 = 1
        Else
            Data.명판각인 = 0
        End If
        Call Module_영업관리.Grid_Data(명판각인값, DataGridView, "명판각인", -1)
        If UCase(명판각인값) = ("TRUE") Then
            Data.명판각인 = 1
        Else
            Data.명판각인 = 0
        End If


        Call Module_영업관리.Grid_Data(도면검토값, DataGridView, "도면검토", -1)
        If UCase(도면검토값) = ("TRUE") Then
            Data.도면검토 = 1
        Else
            Data.도면검토 = 0
        End If

        Call Module_영업관리.Grid_Data(Data.장비번호, DataGridView, "장비번호", -1)
        Call Module_영업관리.Grid_Data(Data.장비번호_LIST, DataGridView, "장비번호_LIST", -1)
        Call Module_영업관리.Grid_Data(Data.출고대장번호_LIST, DataGridView, "출고대장번호_LIST", -1)
        Call Module_영업관리.Grid_Data(Data.방향_LIST, DataGridView, "방향_LIST", -1)

        Call Module_영업관리.Grid_Data(Data.작성일, DataGridView, "작성일", -1)


        작업지시서번호.Text = Data.작업지시서번호
        출고대장번호.Text = Data.출고대장번호
        주문서번호.Text = Data.주문서번호
        NO.Text = Data.NO
        현장명.Text = Data.현장명
        납품처.Text = Data.납품처
        장단축.Text = Data.장단축
        제품코드.Text = Data.제품코드
        품명.Text = Data.품명
        도면.Text = Data.도면
        비표준.Text = Data.비표준
        수량.Text = Data.수량
        방향.Text = Data.방향

        풍량.Text = Data.풍량
        정압.Text = Data.정압
        온도.Text = Data.온도
        철판.Text = Data.철판
        형강.Text = Data.형강
        MOTOR.Text = Data.MOTOR
        SER번호.Text = Data.SER번호
        케이싱.Text = Data.케이싱
        임펠라.Text = Data.임펠라
        축.Text = Data.축
        베어링.Text = Data.베어링
        펜풀리.Text = Data.펜풀리
        모터풀리.Text = Data.모터풀리
        벨트.Text = Data.벨트
        RPM.Text = Data.RPM
        발주일.Text = Data.발주일
        납품예정.Text = Data.납품예정
        출하일자.Text = Data.출하일자
        완료일자.Text = Data.완료일자
        비고.Text = Data.비고
        도면번호.Text = Data.도면번호
        작업진행.SelectedIndex = Data.작업진행

        명판각인.Checked = (Data.명판각인 <> 0)
        도면검토.Checked = (Data.도면검토 <> 0)

        장비번호.Text = Data.장비번호
        장비번호_LIST.Text = Data.장비번호_LIST
        출고대장번호_LIST.Text = Data.출고대장번호_LIST
        방향_LIST.Text = Data.방향_LIST

        작성일.Text = Data.작성일
        Dim szSQL As String

        ' Loads purchase-order lines whose 주문서번호 starts with the selected sales-order number. The
        ' trailing % in the parameter makes it a prefix match, so "A1" also matches "A12" and
        ' "A1-2".
        szSQL = "SELECT 발주번호,REVISION,일련번호,주문서번호,품명,규격,수량,전압,방향,금액,입고수량,납기일자,납품처,비고,단가,품목코드  FROM __구매_발주_LIST_T  where 주문서번호 like ?"
        Dim dt As DataTable = New DataTable
        Dim da As Common.DbDataAdapter = New OleDb.OleDbDataAdapter(szSQL, CNN())
        da.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("?", Data.주문서번호 & "%"))

        dt = New DataTable()
        ' An invariant culture keeps the table's comparisons, sorting and filtering the same
        ' regardless of the machine's regional settings.
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt.Clear()
        da.Fill(dt)
        ' Replacing the DataSource each time makes the purchase grid show only the rows for the
        ' latest selection.
        DataGridView발주.DataSource = dt
    End Sub

End Class
End Namespace
