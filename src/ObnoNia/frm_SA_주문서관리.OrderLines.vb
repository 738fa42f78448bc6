' Handles the order form's line grid: it totals line amounts, colors each row by its progress,
' checks that date columns run in order and fills blank lines with default materials and delivery
' dates. It also inserts, copies, pastes and deletes lines, and deletes the highest-numbered
' order. The Friend Shared routines work only on the controls passed in, and the instance wrappers
' of the same name pass this form's controls. Cell edits, clicks and value changes call 주문취소_COLOR
' and then 주문서합계, which repaints again through DataGridViewList_ColorChange and finishes by
' filling defaults. When ERROR_DATE is set, the next 주문서합계 call only clears it and returns.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' On focus, selects existing text so that typing replaces it instead of appending; an empty
    ''' box is left alone.
    ''' </summary>
    Private Sub TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문서번호검색.GotFocus, TB현장명검색.GotFocus, TB작성시작일.GotFocus, TB작성종료일.GotFocus, TB요청시작일.GotFocus, TB요청종료일.GotFocus, CB고객관리번호.GotFocus
        Dim TB As TextBox = sender

        If TB.Text <> "" Then
            TB.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then takes the first 주문서번호 of a descending sort as the last order. It
    ''' deletes that number from the header table 주문서 and then from the line table 주문서리스트, and
    ''' reruns 주문서검색 with an empty argument to refresh the list.
    ''' </summary>
    Private Sub BT주문서삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT주문서삭제.Click
        If MsgBox("마지막 주문서를 삭제하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        On Error GoTo EROOR_PRO
        Dim DOC_NO As String
        Dim READER As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        SQL = "SELECT  [주문서번호] FROM [주문서]  order by [주문서번호] desc "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        READER = CMD.ExecuteReader
        ' An empty 주문서 table leaves DOC_NO empty, and the method returns without deleting
        ' anything.
        If READER.Read Then
            DOC_NO = READER.GetValue(0)
        Else
            DOC_NO = ""
        End If
        READER.Close()
        If DOC_NO = "" Then
            Exit Sub
        End If
        SQL = "DELETE FROM [주문서] WHERE [주문서번호] = ? "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", DOC_NO)
        CMD.ExecuteNonQuery()
        SQL = "DELETE FROM [주문서리스트] WHERE [주문서번호] = ? "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", DOC_NO)
        CMD.ExecuteNonQuery()
        MsgBox("마지막 주문서가 삭제되었습니다")
        주문서검색("")

' The success path also falls through to this label, so the message appears only when an error
' actually jumped here.
EROOR_PRO:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & Chr(13) & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Saves the selected order after three checks: the user confirms, 주문서번호 is filled, and 날짜체크
    ''' does not return True.
    ''' </summary>
    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        Dim XR_index As Integer = 0

        If MsgBox("DB만 등록하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        If TB주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        If 날짜체크() = True Then Exit Sub

        ' Strips thousands separators, dots and backslashes from 예상금액 before saving, so 1,234,000
        ' is stored as 1234000.
        If 예상금액.Text.Contains(",") Then
            예상금액.Text = 예상금액.Text.Replace(",", "")
        End If

        If 예상금액.Text.Contains(".") Then
            예상금액.Text = 예상금액.Text.Replace(".", "")
        End If

        If 예상금액.Text.Contains("\") Then
            예상금액.Text = 예상금액.Text.Replace("\", "")
        End If


        ' TB출하일 is first set to the latest line 출하일자, and 주문서_수정등록 runs after that.
        TB출하일_SETTING()
        주문서_수정등록(True)

        UPDATE_GRID(0)

        ' Refreshes the grid and shows the result of 계약매출_SUM in the window title.
        Me.Text = "수주사양서관리" & " => " & 계약매출_SUM(0, "00", False)
    End Sub
    ''' <summary>
    ''' Recomputes the total as soon as a cell edit is committed.
    ''' </summary>
    Private Sub 주문서합계금액(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellEndEdit
        주문서합계()

    End Sub
    ''' <summary>
    ''' Sums 수량 × 단가 over the lines that are not cancelled and writes the result to 주문서_합계. For
    ''' example, lines of 2 × 15000 and 3 × 1000 give 33000, shown as "33,000". It repaints the grid
    ''' before the loop and fills default values after it.
    ''' </summary>
    Public Sub 주문서합계()
        Dim XX_Chk As Boolean = False
        Dim i As Integer
        Dim val_TOTAL As Double = 0
        Dim SELSEC_DAY As String
        Dim CHAGE_DAY As String
        Dim CHAGE_DAY_OLD As String

        Dim LAST_NOW_DATE As String

        ' A set ERROR_DATE makes this one call only clear the flag and return.
        If ERROR_DATE Then
            ERROR_DATE = False
            Exit Sub
        End If

        ' SELSEC_DAY becomes the requested delivery date as an eight-digit year-month-day string.
        SELSEC_DAY = Format(CB요청납기_C.Value.Year, "0000") & Format(CB요청납기_C.Value.Month, "00") & Format(CB요청납기_C.Value.Day, "00")
        LAST_NOW_DATE = ""
        CHAGE_DAY = ""
        CHAGE_DAY_OLD = ""

        DataGridViewList_ColorChange()
        For i = 0 To DataGridViewList.RowCount - 1
            ' A row with no 품명, 단가 or 수량 adds nothing to the total, but its 비표준 cell is still
            ' colored at CAN_LINE.
            If TypeOf DataGridViewList(DataGridViewList.Columns("품명").Index, i).Value Is DBNull Then GoTo CAN_LINE
            If TypeOf DataGridViewList(DataGridViewList.Columns("단가").Index, i).Value Is DBNull Then GoTo CAN_LINE
            If TypeOf DataGridViewList(DataGridViewList.Columns("수량").Index, i).Value Is DBNull Then GoTo CAN_LINE
            ' A null 주문취소 is written back as False and the line is counted. Writing the cell
            ' raises CellValueChanged, whose handler runs this method again.
            If TypeOf DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value Is DBNull Then
                DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = False
                ' Val turns a non-numeric cell into 0, so such a line adds nothing.
                val_TOTAL = val_TOTAL + Val(DataGridViewList(DataGridViewList.Columns("수량").Index, i).Value) * Val(DataGridViewList(DataGridViewList.Columns("단가").Index, i).Value)
                DataGridViewList.Rows(i).DefaultCellStyle.BackColor = Color.White
            ElseIf DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = False Then
                val_TOTAL = val_TOTAL + Val(DataGridViewList(DataGridViewList.Columns("수량").Index, i).Value) * Val(DataGridViewList(DataGridViewList.Columns("단가").Index, i).Value)

                DataGridViewList.Rows(i).DefaultCellStyle.BackColor = Color.White
            ElseIf DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = True Then
                ' Cancelled lines add nothing to the total.
                DataGridViewList.Rows(i).DefaultCellStyle.BackColor = Color.Cyan
            End If
CAN_LINE:
            ' Marks 비표준 cells holding True in red. A null value gets a white cell, and a False
            ' value keeps its current color.
            If TypeOf (DataGridViewList(DataGridViewList.Columns("비표준").Index, i).Value) Is DBNull Then
                DataGridViewList(DataGridViewList.Columns("비표준").Index, i).Style.BackColor = Color.White
            Else
                If DataGridViewList(DataGridViewList.Columns("비표준").Index, i).Value = True Then
                    DataGridViewList(DataGridViewList.Columns("비표준").Index, i).Style.BackColor = Color.Red
                End If
            End If

        Next
        주문서_합계.Text = Format(val_TOTAL, "###,###,##0")
        DataGridViewList_RowsAdded()

        If XX_Chk = True Then
            ERROR_DATE = True
            Label26.Text = "날짜입력 오류."
        Else
            Label26.Text = "첫줄 더블클릭=>계산서일자 전체적용"
        End If

    End Sub
    ''' <summary>
    ''' Fills blank material and delivery-date cells on this form's grid.
    ''' </summary>
    Private Sub DataGridViewList_RowsAdded()
        DataGridViewList_RowsAdded(DataGridViewList, CB요청납기_C)
    End Sub
    ''' <summary>This and the shared subs below work on the controls handed in: frm_SA_주문서_종합검색 runs them on its own.</summary>
    Friend Shared Sub DataGridViewList_RowsAdded(ByVal DataGridViewList As DataGridView, ByVal CB요청납기_C As DateTimePicker)
        ' Fills blank 케이싱, 임펠라, 축 and 납품예정 cells in every row that has a NO value.
        Dim i As Integer
        Dim ROW_CNT As Integer

        ' Starts ETC from characters 3–4, 6–7 and 9–10 of the picker text, so text shaped like
        ' yyyy-MM-dd gives yyMMdd.
        Dim ETC As String = Mid(CB요청납기_C.Text, 3, 2) & Mid(CB요청납기_C.Text, 6, 2) & Mid(CB요청납기_C.Text, 9, 2)

        ' With a single row, only row 0 is filled. Otherwise the last row is left out, and ETC is
        ' replaced by the nearest non-null 납품예정 found by scanning up from the second-to-last row.
        If DataGridViewList.RowCount = 1 Then
            ROW_CNT = 0
        Else
            ' For example, with five rows where row 3 has no 납품예정 and row 2 does, ETC takes row
            ' 2's value. Rows 0–3 with a blank 납품예정 then receive that value.
            For i = DataGridViewList.RowCount - 2 To 0 Step -1
                If TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull Then
                    GoTo NOMAL_LINE1
                End If
                ETC = DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value
                Exit For
NOMAL_LINE1:
            Next
            ROW_CNT = DataGridViewList.RowCount - 2
        End If


        ' Defaults are written only when the grid has more than 13 columns.
        If DataGridViewList.ColumnCount > 13 Then
            For i = 0 To ROW_CNT
                If TypeOf DataGridViewList(DataGridViewList.Columns("NO").Index, i).Value Is DBNull Then
                    GoTo NOMAL_LINE
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("케이싱").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("케이싱").Index, i).Value = 표준재질_CASING
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("임펠라").Index, i).Value Is DBNull Then
                    ' 케이싱 and 임펠라 both take 표준재질_CASING, and 축 takes 표준재질_SHAFT.
                    DataGridViewList(DataGridViewList.Columns("임펠라").Index, i).Value = 표준재질_CASING
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("축").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("축").Index, i).Value = 표준재질_SHAFT
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value = ETC
                End If
NOMAL_LINE:

            Next
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in either search field runs the search and moves focus to TB발주처.
    ''' </summary>
    Private Sub Cb발주처_검색_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB요청종료일.KeyUp, CB고객관리번호.KeyUp
        If e.KeyCode = Keys.Enter Then
            주문서검색("")
            TB발주처.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows the latest line 출하일자 of this form's grid in TB출하일.
    ''' </summary>
    Public Sub TB출하일_SETTING()
        TB출하일_SETTING(DataGridViewList, TB출하일)
    End Sub
    ''' <summary>
    ''' Finds the 출하일자 with the largest numeric value, compared with Val, and shows the cell text as
    ''' it is. For example, 1150 and 1203 give "1203". Null cells are skipped. If nothing is above
    ''' the "0" starting value, the box is cleared.
    ''' </summary>
    Friend Shared Sub TB출하일_SETTING(ByVal DataGridViewList As DataGridView, ByVal TB출하일 As TextBox)
        Dim 측하일 As String
        Dim i As Integer

        측하일 = "0"
        For i = 0 To DataGridViewList.RowCount - 1
            If TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull Then
            Else
                If Val(DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value) > Val(측하일) Then
                    측하일 = DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value
                End If
            End If
        Next

        If 측하일 = "0" Then
            TB출하일.Text = ""
        Else
            TB출하일.Text = 측하일
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to the next control by sending Tab, except in a multiline TextBox, where
    ''' Enter must stay a line break.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB모터구매.KeyUp, TBTEL1.KeyUp, TB인수자.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TypeOf (Me.ActiveControl) Is TextBox Then
                If TryCast(Me.ActiveControl, TextBox).Multiline = True Then Exit Sub
            End If

            ' DoEvents lets the queued Tab be processed before the key is marked handled.
            SendKeys.Send("{Tab}")
            Application.DoEvents()

            If sender.name = "TB발주처" Then
                Dim bb As Integer

                bb = 0
            End If
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Repaints this form's grid by progress and date order.
    ''' </summary>
    Public Sub DataGridViewList_ColorChange()
        DataGridViewList_ColorChange(DataGridViewList, CB요청납기_C, TB주문취소)
    End Sub
    ''' <summary>
    ''' Gives each row a progress color up to a chosen column CLOUM and paints red every date cell
    ''' that fails DATE_CHECK_OLD against the running date for its column. LAST_NOW_DATE starts at
    ''' the requested date and is shared by 납품예정 and 계산서일자. CHAGE_DAY tracks 출하일자, CHAGE_DAY_OLD
    ''' tracks 입고일자, and each advances only when a cell passes.
    ''' </summary>
    Friend Shared Sub DataGridViewList_ColorChange(ByVal DataGridViewList As DataGridView, ByVal CB요청납기_C As DateTimePicker, ByVal TB주문취소 As CheckBox)
        Dim AA As Color
        Dim BB As Color
        Dim i As Integer
        Dim CLOUM As Integer
        Dim READ_COLR As String
        Dim j As Integer

        Dim LAST_NOW_DATE As String
        Dim CHAGE_DAY As String
        Dim CHAGE_DAY_OLD As String

        On Error GoTo EROOR_PRO

        ' An empty grid is left unpainted.
        If DataGridViewList.RowCount < 1 Then
            Exit Sub
        End If

        LAST_NOW_DATE = Format(CB요청납기_C.Value.Year, "0000") & Format(CB요청납기_C.Value.Month, "00") & Format(CB요청납기_C.Value.Day, "00")
        CHAGE_DAY = ""
        CHAGE_DAY_OLD = ""
        For i = 0 To DataGridViewList.RowCount - 1
            AA = Color.White
            BB = Color.Black
            CLOUM = 0
            ' When TB주문취소 is checked, the status checks are skipped and every column of every row
            ' is painted light green.
            If TB주문취소.Checked = True Then
                AA = Color.LightGreen
                BB = Color.Black
                CLOUM = DataGridViewList.ColumnCount - 1
                GoTo RED
            Else
                AA = Color.Yellow
                BB = Color.Black
            End If

            ' A cancelled line is painted cyan up to the 주문취소 column. Otherwise the first
            ' non-empty column among 계산서일자, 납기완료, 출하일자 and 입고일자, in that order, sets CLOUM for the
            ' yellow band, because each later check requires CLOUM = 0.
            If DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = True Then
                CLOUM = DataGridViewList.Columns("주문취소").Index
                AA = Color.Cyan
            End If
            If TypeOf DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("계산서일자").Index
                End If
            End If
            If DataGridViewList(DataGridViewList.Columns("납기완료").Index, i).Value = True And CLOUM = 0 Then
                CLOUM = DataGridViewList.Columns("납기완료").Index
            End If

            If TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("출하일자").Index
                End If
            End If

            If TypeOf DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("입고일자").Index
                End If
            End If
RED:

            For j = 0 To DataGridViewList.ColumnCount - 1
                ' Cells from column 0 through CLOUM get color AA and the rest are white. When
                ' CLOUM is 0, the whole row is white.
                If j <= CLOUM And CLOUM > 0 Then
                    DataGridViewList(j, i).Style.BackColor = AA
                Else
                    DataGridViewList(j, i).Style.BackColor = Color.White
                End If

                DataGridViewList(j, i).Style.ForeColor = BB
            Next
            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value)

            If READ_COLR <> "" Then
                ' A date that fails the check turns red and does not move LAST_NOW_DATE, so the
                ' next row is still compared with the last passing date.
                If DATE_CHECK_OLD(READ_COLR, LAST_NOW_DATE, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Style.BackColor = Color.Red
                Else
                    LAST_NOW_DATE = READ_COLR
                End If
            End If


            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value)

            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY = READ_COLR
                End If
            End If

            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value)

            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY_OLD, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY_OLD = READ_COLR
                End If
            End If


            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value)
            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, LAST_NOW_DATE, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Style.BackColor = Color.Red
                Else
                    LAST_NOW_DATE = READ_COLR
                End If
            End If

            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value)
            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY = READ_COLR
                End If
            End If
        Next
' A runtime error anywhere in the loop jumps here, and the method returns without a message,
' leaving the rows after it as they were.
EROOR_PRO:

        If Err.Number <> 0 Then
        End If

    End Sub
    ''' <summary>
    ''' Repaints the grid for the new state and colors the checkbox itself light green when it is
    ''' checked, gray when it is not.
    ''' </summary>
    Private Sub TB주문취소_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문취소.CheckedChanged
        주문취소_COLOR()
        If TB주문취소.Checked = True Then
            TB주문취소.BackColor = Color.LightGreen
        Else
            TB주문취소.BackColor = Color.FromArgb(192, 192, 192)
        End If
    End Sub
    Public Sub 주문취소_COLOR()
        주문취소_COLOR(DataGridViewList, CB요청납기_C, TB주문취소)
    End Sub
    ''' <summary>
    ''' Sets the grid's default row color, cyan when TB주문취소 is checked and light yellow otherwise,
    ''' then calls the row-by-row repaint in either case.
    ''' </summary>
    Friend Shared Sub 주문취소_COLOR(ByVal DataGridViewList As DataGridView, ByVal CB요청납기_C As DateTimePicker, ByVal TB주문취소 As CheckBox)
        If TB주문취소.Checked = True Then
            DataGridViewList.RowsDefaultCellStyle.BackColor = Color.Cyan
            DataGridViewList_ColorChange(DataGridViewList, CB요청납기_C, TB주문취소)
        Else
            DataGridViewList.RowsDefaultCellStyle.BackColor = Color.LightYellow
            DataGridViewList_ColorChange(DataGridViewList, CB요청납기_C, TB주문취소)
        End If
    End Sub
    ''' <summary>
    ''' Each value change repaints and retotals. 주문서합계 repaints the grid a second time.
    ''' </summary>
    Private Sub DataGridViewList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellValueChanged

        주문취소_COLOR()
        주문서합계()
    End Sub
    ''' <summary>
    ''' Double-clicking a 품명 cell opens the product picker modally, preloaded from the current row
    ''' when 품명 is not null. A non-empty 제품코드 returned by the picker is written into 품명, 방향, HP, P
    ''' and 케이싱, and those cells are shown in blue.
    ''' </summary>
    Private Sub DataGridViewList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellDoubleClick
        Dim i As Integer
        Dim KEY As KeyEventArgs
        Dim Form_제품 As frm__제품코드선택
        If DataGridViewList.CurrentCell.ColumnIndex = DataGridViewList.Columns("품명").Index Then

            Form_제품 = New frm__제품코드선택

            If Not TypeOf DataGridViewList(DataGridViewList.Columns("품명").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull Then
                Form_제품.제품코드 = DataGridViewList(DataGridViewList.Columns("품명").Index, DataGridViewList.CurrentRow.Index).Value
                Form_제품.DIRECTION = DataGridViewList(DataGridViewList.Columns("방향").Index, DataGridViewList.CurrentRow.Index).Value
                Form_제품.HP = DataGridViewList(DataGridViewList.Columns("HP").Index, DataGridViewList.CurrentRow.Index).Value
                Form_제품.POLE = DataGridViewList(DataGridViewList.Columns("P").Index, DataGridViewList.CurrentRow.Index).Value
                Form_제품.재질 = DataGridViewList(DataGridViewList.Columns("케이싱").Index, DataGridViewList.CurrentRow.Index).Value
            End If

            Form_제품.ShowDialog()

            If Form_제품.제품코드 <> "" Then

                KEY = New KeyEventArgs(System.Windows.Forms.Keys.Tab)
                DataGridViewList(DataGridViewList.Columns("품명").Index, DataGridViewList.CurrentRow.Index).KeyEntersEditMode(KEY)
                DataGridViewList(DataGridViewList.Columns("품명").Index, DataGridViewList.CurrentRow.Index).Value = Form_제품.제품코드
                DataGridViewList(DataGridViewList.Columns("방향").Index, DataGridViewList.CurrentRow.Index).Value = Form_제품.DIRECTION
                DataGridViewList(DataGridViewList.Columns("HP").Index, DataGridViewList.CurrentRow.Index).Value = Form_제품.HP
                DataGridViewList(DataGridViewList.Columns("P").Index, DataGridViewList.CurrentRow.Index).Value = Form_제품.POLE
                DataGridViewList(DataGridViewList.Columns("케이싱").Index, DataGridViewList.CurrentRow.Index).Value = Form_제품.재질
                DataGridViewList(DataGridViewList.Columns("품명").Index, DataGridViewList.CurrentRow.Index).Style.ForeColor = Color.Blue
                DataGridViewList(DataGridViewList.Columns("방향").Index, DataGridViewList.CurrentRow.Index).Style.ForeColor = Color.Blue
                DataGridViewList(DataGridViewList.Columns("HP").Index, DataGridViewList.CurrentRow.Index).Style.ForeColor = Color.Blue
                DataGridViewList(DataGridViewList.Columns("P").Index, DataGridViewList.CurrentRow.Index).Style.ForeColor = Color.Blue
                DataGridViewList(DataGridViewList.Columns("케이싱").Index, DataGridViewList.CurrentRow.Index).Style.ForeColor = Color.Blue

                DataGridViewList.Refresh()
            End If

            Exit Sub
        End If

        ' Any other column acts only on row 0, and only when its 출하일자, 납기완료, 계산서일자 and 주문취소 are
        ' all non-null.
        If DataGridViewList.CurrentRow.Index > 0 Then Exit Sub
        If TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, 0).Value Is DBNull Or
            TypeOf DataGridViewList(DataGridViewList.Columns("납기완료").Index, 0).Value Is DBNull Or
            TypeOf DataGridViewList(DataGridViewList.Columns("계산서일자").Index, 0).Value Is DBNull Or
            TypeOf DataGridViewList(DataGridViewList.Columns("주문취소").Index, 0).Value Is DBNull Then Exit Sub

        ' Cell_DblClick flips on every qualifying double-click, and only the calls that flip it to
        ' False go on. So the first double-click returns and the second one proceeds.
        If Cell_DblClick Then
            Cell_DblClick = False
        Else
            Cell_DblClick = True
        End If

        If Cell_DblClick Then
            Exit Sub
        End If

        If DataGridViewList.CurrentCell.ColumnIndex = DataGridViewList.Columns("품명").Index Then Exit Sub


        ' Continues only when row 0 has 납기완료 set or is cancelled.
        If DataGridViewList(DataGridViewList.Columns("납기완료").Index, 0).Value = False And DataGridViewList(DataGridViewList.Columns("주문취소").Index, 0).Value <> True Then Exit Sub
        If MsgBox("출하일자,납품완료,계산서일자를 첫번째 와 동일하게 모두 입력하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
        ' Copies row 0's 출하일자, 납기완료 and 계산서일자 into rows 1 through RowCount − 2 whose 주문취소 is
        ' False. Each write raises CellValueChanged.
        For i = 1 To DataGridViewList.RowCount - 2
            If DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = False Then
                DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value = DataGridViewList(DataGridViewList.Columns("출하일자").Index, 0).Value
                DataGridViewList(DataGridViewList.Columns("납기완료").Index, i).Value = DataGridViewList(DataGridViewList.Columns("납기완료").Index, 0).Value
                DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value = DataGridViewList(DataGridViewList.Columns("계산서일자").Index, 0).Value
            End If
        Next
        주문취소_COLOR()
    End Sub
    ''' <summary>
    ''' A mouse click repaints and retotals the grid, so its colors follow checkbox clicks that have
    ''' not been committed yet.
    ''' </summary>
    Private Sub DataGridViewList_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewList.CellMouseClick
        주문취소_COLOR()
        주문서합계()
    End Sub
    Private Sub 줄삭제ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄삭제ToolStripMenuItem.Click
        With Me.DataGridViewList
            ' The last grid row cannot be deleted. The row is taken from the grid's bound item, so
            ' it stays right after earlier deletes.
            If .CurrentRow.Index >= .Rows.Count - 1 Then Exit Sub

            ' Marks the bound DataRow deleted in its DataTable. Control.Update only repaints the
            ' grid; it does not write to the database.
            DirectCast(.CurrentRow.DataBoundItem, System.Data.DataRowView).Delete()
            .Update()


        End With

    End Sub
    ''' <summary>
    ''' Adds an empty row to LIST_table, then shifts values down one row from the current row and
    ''' blanks the current row. The copy runs bottom-up so each row is read before it is
    ''' overwritten. For example, with RowCount 6 and current row 2, row 3 is copied into row 4, row
    ''' 2 into row 3, and then row 2 is cleared.
    ''' </summary>
    Public Sub LINE_INSERT()
        Dim i As Integer
        Dim j As Integer
        Dim et As DataRow

        et = LIST_table.NewRow
        LIST_table.NewRow()
        LIST_table.Rows.Add(et)

        For i = DataGridViewList.RowCount - 2 To DataGridViewList.CurrentRow.Index + 1 Step -1
            For j = 0 To DataGridViewList.Columns.Count - 1
                DataGridViewList(j, i).Value = DataGridViewList(j, i - 1).Value
            Next
        Next

        For j = 0 To DataGridViewList.Columns.Count - 1
            ' Clearing uses COUMN_TYPE: columns of type 1 get an empty string, and all others get
            ' 0.
            If COUMN_TYPE(j) = 1 Then
                DataGridViewList(j, DataGridViewList.CurrentRow.Index).Value = ""
            Else
                DataGridViewList(j, DataGridViewList.CurrentRow.Index).Value = 0
            End If
        Next
        With Me.DataGridViewList
            .Update()
        End With

    End Sub
    Private Sub 줄삽입ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄삽입ToolStripMenuItem.Click
        LINE_INSERT()

    End Sub
    ''' <summary>
    ''' Only the row index is remembered, so a paste copies whatever that row holds at paste time.
    ''' </summary>
    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        복사줄 = DataGridViewList.CurrentRow.Index
    End Sub
    ''' <summary>
    ''' Overwrites every column of the current row with the row at 복사줄.
    ''' </summary>
    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Dim j As Integer

        For j = 0 To DataGridViewList.Columns.Count - 1
            DataGridViewList(j, DataGridViewList.CurrentRow.Index).Value = DataGridViewList(j, 복사줄).Value
        Next
    End Sub
    Private Sub 줄삽입후붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄삽입후붙여넣기ToolStripMenuItem.Click
        Dim j As Integer

        ' LINE_INSERT shifts rows from the current one down by one, so a 복사줄 at or below the current
        ' row moves down with its contents.
        LINE_INSERT()
        If 복사줄 >= DataGridViewList.CurrentRow.Index Then 복사줄 = 복사줄 + 1
        For j = 0 To DataGridViewList.Columns.Count - 1
            DataGridViewList(j, DataGridViewList.CurrentRow.Index).Value = DataGridViewList(j, 복사줄).Value
        Next
    End Sub
    ''' <summary>
    ''' Clears the placeholder text "주문변경사항" when the box is entered, so the user starts with an
    ''' empty box.
    ''' </summary>
    Private Sub TB주문변경사항_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문변경사항.Enter, TB주문변경사항.GotFocus
        If TB주문변경사항.Text = "주문변경사항" Then
            TB주문변경사항.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' On leaving the box, its text becomes its tooltip, so long notes can be read on hover.
    ''' </summary>
    Private Sub TB주문변경사항_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문변경사항.Leave, TB주문변경사항.LostFocus
        ToolTip1.SetToolTip(TB주문변경사항, TB주문변경사항.Text)
    End Sub
End Class
End Namespace
