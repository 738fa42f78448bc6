' Exports the grid to a new Excel sheet headed by the active search filters, and pulls order data
' in from an order-search dialog. It also writes the form's edit fields back into the bound
' DataTable or reloads one record by receipt number, resets the form to blank values and today's
' dates, and turns Enter into field-to-field navigation. The DATA_DISP flag is set around
' programmatic changes to the completion checkbox so its handler does nothing then. 정보목록_table is
' filled by UPDATE_GRID and bound to DataGridView, and its column order is what the export's index
' checks and UPDATE_GRID's item indices rely on.
Imports System.Data.Common
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_AS
    Inherits System.Windows.Forms.Form

    Private Sub BT엑셀로_Click(sender As Object, e As EventArgs) Handles BT엑셀로.Click
        If DataGridView.RowCount <= 0 Then Exit Sub

        Dim i, k, n As Integer
        Dim TarStr As String

        ' ExcelApp, xlBook and mysheet are form-level fields; the sheet is made visible before any
        ' cell is written, so it shows while it fills.
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        i = 0
        TarStr = ""

        '검색내용********************************************
        mysheet.Cells(2, 1).Value = "검색내용"
        ' Row 2 holds the filter heading, and each non-empty filter takes the next row at 2 + i,
        ' so i ends as the count of filters written.
        If Cb거래처_검색.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "거래처"
            mysheet.Cells(2 + i, 2).Value = Cb거래처_검색.Text
        End If

        If TB접수번호검색.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "접수번호"
            mysheet.Cells(2 + i, 2).Value = TB접수번호검색.Text
        End If

        If TB현장명검색.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "현장명"
            mysheet.Cells(2 + i, 2).Value = TB현장명검색.Text
        End If

        ' Both dates give "start ~ end", only a start gives "start ~ ", only an end gives " ~
        ' end", and neither adds no row.
        If TB접수시작일.Text <> "" And TB접수종료일.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = TB접수시작일.Text & " ~ " & TB접수종료일.Text
        ElseIf TB접수시작일.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = TB접수시작일.Text & " ~ "
        ElseIf TB접수종료일.Text <> "" Then
            i = i + 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = " ~ " & TB접수종료일.Text
        End If
        '***************************************************
        k = i + 4

        ' The table starts at k = i + 4; with two filters, rows 3 and 4 hold them, row 5 the
        ' reference date, row 6 the headers and data begins at row 7.
        mysheet.Cells(1, 1).Value = "고객불만처리대장"

        ' Headers use each column's DataPropertyName, the bound field name, not its displayed
        ' header text.
        For n = 0 To DataGridView.ColumnCount - 1
            mysheet.Cells(k, n + 1).Value = DataGridView.Columns(n).DataPropertyName
        Next

        mysheet.Cells(k - 1, 1).Value = "기준일 : " & Today()

        ' i is reused here as the grid row index, and grid row i lands on sheet row k + 1 + i.
        For i = 0 To DataGridView.RowCount - 1
            For n = 0 To DataGridView.ColumnCount - 1
                ' Database nulls are exported as empty cells.
                If TypeOf DataGridView.Item(n, i).Value Is DBNull Then
                    mysheet.Cells(k + 1 + i, n + 1).Value = ""
                ElseIf n >= 17 And n <= 20 Then
                    ' Indices 17 to 20 are the four checkbox flags that UPDATE_GRID writes as
                    ' items 17 to 20; a True flag is exported as the word 처리.
                    If DataGridView.Item(n, i).Value = True Then
                        mysheet.Cells(k + 1 + i, n + 1).Value = "처리"
                    ElseIf DataGridView.Item(n, i).Value = True Then
                        mysheet.Cells(k + 1 + i, n + 1).Value = ""
                    End If
                Else
                    mysheet.Cells(k + 1 + i, n + 1).Value = DataGridView.Item(n, i).Value
                End If
            Next
        Next

        ' Column widths are fitted after all values are in place, so they match the longest
        ' entries.
        mysheet.Cells.EntireColumn.AutoFit()

    End Sub

    Private Sub TB주문서선택_Click(sender As Object, e As EventArgs) Handles TB주문서선택.Click
        '주문서 불러오기
        Dim Frm_gc검색 As New frm_SA_주문서검색, str As String

        Frm_gc검색.GUBUN_CHK_FALSE()

        If TB주문번호.Text <> "" Then
            ' The order number is split by position: characters 1 to 7 go to the order field and
            ' characters 9 and 10 to the serial field, skipping character 8.
            Frm_gc검색.TB주문서번호 = Mid(TB주문번호.Text, 1, 7)
            Frm_gc검색.TB주문일련번호 = Mid(TB주문번호.Text, 9, 2)
        Else
            Frm_gc검색.TB주문서번호 = ""
        End If

        Frm_gc검색.Cb발주처_검색.Text = TB거래처.Text

        ' The dialog is modal, so the order number, product name and ship date below are read only
        ' after it closes.
        Frm_gc검색.ShowDialog()

        TB주문번호.Text = Frm_gc검색.주문번호(True) '주문번호
        TB제품명.Text = Frm_gc검색.제품명()

        str = Frm_gc검색.출하일자()

        If str <> "" Then
            ' The ship date comes back as six digits: 2000 plus the first two gives the year, the
            ' next two the month and the last two the day, each zero-padded into yyyy-MM-dd.
            CB출하일자_C.Text = Format(2000 + CInt(Mid(str, 1, 2)), "0000") & "-" & Format(CInt(Mid(str, 3, 2)), "00") & "-" & Format(CInt(Mid(str, 5, 2)), "00")
        End If

    End Sub

    ''' <summary>
    ''' Although named for TextChanged, it handles GotFocus and selects any existing text so typing
    ''' replaces it.
    ''' </summary>
    Private Sub TB_TextChanged(sender As Object, e As EventArgs) Handles TB제품명.GotFocus, TB현장담당전화.GotFocus, TB현장담당자.GotFocus, TB현장명.GotFocus, TB처리방안.GotFocus, TB접수번호.GotFocus, TB불만수량.GotFocus, TB처리내용.GotFocus, TB고객불만내용.GotFocus, TBFAX.GotFocus, TBHP.GotFocus, TBTEL.GotFocus
        Dim TB As TextBox

        TB = CType(sender, TextBox)

        If TB.Text <> "" Then TB.SelectAll()

    End Sub

    ''' <summary>
    ''' With NO at its default of 0 the grid is reloaded from the database; any other value copies
    ''' the form fields into row NO of 정보목록_table.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        ' Any runtime error, such as NO out of range, ends in a message box
        ' instead of being thrown.
        On Error GoTo Err_Renamed
        Dim Sql_STR As String
        Dim Adapter As DbDataAdapter

        If NO = 0 Then

            If DataGridView.CurrentRow IsNot Nothing Then NO = DataGridView.CurrentRow.Index

            Sql_STR = "SELECT   [접수번호], [거래처], [거래처담당자],[제품명],[주문번호],"
            Sql_STR = Sql_STR & " [접수일자], [현장명], [현장담당자],[출하일자],[처리예정일자],"
            Sql_STR = Sql_STR & " [불만수량], [처리일], [고객불만내용], [처리방안], [처리내용],"
            Sql_STR = Sql_STR & " [문제점발생요인],[재발방지대책],[유상수리],[무상수리],[부품교환],[전체교환],[불량유형],[사내담당자],"
            Sql_STR = Sql_STR & " [현장담당전화]"
            Sql_STR = Sql_STR & " FROM [고객불만처리] where [접수번호] = ?"

            정보목록_table = New DataTable

            ' OleDb binds ? placeholders by position, so the parameter name is only a label; the
            ' query returns the rows whose receipt number matches the text box.
            Adapter = New OleDbDataAdapter(Sql_STR, PROJECT_CNN())
            Adapter.SelectCommand.Parameters.Add(New OleDbParameter("@접수번호", TB접수번호.Text))
            정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture

            정보목록_table.Clear()
            Adapter.Fill(정보목록_table)

            DataGridView.DataSource = 정보목록_table

            Exit Sub
        End If

        정보목록_table.Rows(NO).Item(0) = TB접수번호.Text
        정보목록_table.Rows(NO).Item(1) = TB거래처.Text
        정보목록_table.Rows(NO).Item(2) = TB거래처담당자.Text
        정보목록_table.Rows(NO).Item(3) = TB제품명.Text
        정보목록_table.Rows(NO).Item(4) = TB주문번호.Text
        정보목록_table.Rows(NO).Item(5) = TB접수일자
        정보목록_table.Rows(NO).Item(6) = TB현장명.Text
        정보목록_table.Rows(NO).Item(7) = TB현장담당자.Text
        정보목록_table.Rows(NO).Item(8) = TB출하일자
        정보목록_table.Rows(NO).Item(9) = TB처리예정일자
        정보목록_table.Rows(NO).Item(10) = TB불만수량.Text
        정보목록_table.Rows(NO).Item(11) = TB처리일
        정보목록_table.Rows(NO).Item(12) = TB고객불만내용.Text
        정보목록_table.Rows(NO).Item(13) = TB처리방안.Text
        정보목록_table.Rows(NO).Item(14) = TB처리내용.Text
        정보목록_table.Rows(NO).Item(15) = TB문제점발생요인.Text
        정보목록_table.Rows(NO).Item(16) = TB재발방지대책.Text
        정보목록_table.Rows(NO).Item(17) = TB유상수리.Checked
        정보목록_table.Rows(NO).Item(18) = TB무상수리.Checked
        정보목록_table.Rows(NO).Item(19) = TB부품교환.Checked
        정보목록_table.Rows(NO).Item(20) = TB전체교환.Checked
        정보목록_table.Rows(NO).Item(21) = TB불량유형.Text
        정보목록_table.Rows(NO).Item(22) = TB사내담당자.Text
        정보목록_table.Rows(NO).Item(23) = TB현장담당전화.Text

        ' This exit keeps the normal path from running into the error handler below.
        Exit Sub

Err_Renamed:
        ' Shows the runtime error number and description instead of letting the error escape.
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub 처리완료_CheckedChanged(sender As Object, e As EventArgs) Handles 처리완료.CheckedChanged
        ' DATA_DISP is True while code changes the checkbox, so those changes skip the prompt and
        ' the save.
        If DATA_DISP = True Then Exit Sub

        If TB접수번호.Text = "" Then
            MsgBox("리스트에서 선택하신후에 처리등록하세요?")
            Exit Sub
        End If

        ' Confirming saves through 불만처리_수정등록(False); declining clears the box, and that second
        ' event does nothing because Checked is then False.
        If 처리완료.Checked Then
            If MsgBox("고객불만처리를 완료하였습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                불만처리_수정등록(False)
            Else
                처리완료.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears every edit field, puts label text back into the contact boxes and sets all four date
    ''' strings to today.
    ''' </summary>
    Private Sub 화면정리btn_Click(sender As Object, e As EventArgs) Handles 화면정리btn.Click

        TB접수번호.Text = ""
        TB거래처.Text = ""
        TB거래처담당자.Text = ""
        TB제품명.Text = ""
        TB주문번호.Text = ""
        TB현장명.Text = ""
        TB현장담당자.Text = ""
        TB불만수량.Text = ""

        TB고객불만내용.Text = ""
        TB처리방안.Text = ""
        TB처리내용.Text = ""

        TB문제점발생요인.Text = ""
        TB재발방지대책.Text = ""

        TB유상수리.Checked = False
        TB무상수리.Checked = False
        TB부품교환.Checked = False
        TB전체교환.Checked = False
        TB불량유형.Text = ""
        TB사내담당자.Text = ""
        TB현장담당전화.Text = ""

        TB고객부서.Text = "고객부서"
        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"

        ' Dates are held as yyyyMMdd strings, with the year padded to 4 digits and the month and
        ' day to 2.
        TB접수일자 = Format(Today().Year, "0000") & Format(Today().Month, "00") & Format(Today().Day, "00")
        TB출하일자 = Format(Today().Year, "0000") & Format(Today().Month, "00") & Format(Today().Day, "00")
        TB처리예정일자 = Format(Today().Year, "0000") & Format(Today().Month, "00") & Format(Today().Day, "00")
        TB처리일 = Format(Today().Year, "0000") & Format(Today().Month, "00") & Format(Today().Day, "00")


        Dim D, ee, ff As Date
        ' Each yyyyMMdd string is rebuilt as yyyy-MM-dd so CDate can parse it for the date
        ' controls.
        D = CDate(Mid(TB접수일자, 1, 4) & "-" & Mid(TB접수일자, 5, 2) & "-" & Mid(TB접수일자, 7, 2)) '문자열을 날짜형식으로 변환해서 텍스트 상자에 넣어줌
        TB접수일_C.Text = D

        ee = CDate(Mid(TB출하일자, 1, 4) & "-" & Mid(TB출하일자, 5, 2) & "-" & Mid(TB출하일자, 7, 2)) '문자열을 날짜형식으로 변환해서 텍스트 상자에 넣어줌
        CB출하일자_C.Text = ee

        ff = CDate(Mid(TB처리예정일자, 1, 4) & "-" & Mid(TB처리예정일자, 5, 2) & "-" & Mid(TB처리예정일자, 7, 2)) '문자열을 날짜형식으로 변환해서 텍스트 상자에 넣어줌
        CB처리예정일자_C.Text = ff

        ' Raising DATA_DISP around the uncheck stops 처리완료_CheckedChanged from prompting or saving
        ' during the reset.
        DATA_DISP = True
        처리완료.Checked = False
        DATA_DISP = False
    End Sub

    Private Sub Cb거래처_검색_KeyUp(sender As Object, e As KeyEventArgs) Handles Cb거래처_검색.KeyUp, TB제품명검색.KeyUp, TB현장명검색.KeyUp, TB접수번호검색.KeyUp, TB접수종료일.KeyUp
        ' Enter in any search box reruns the grid search and then moves focus to the staff field.
        If e.KeyCode = Keys.Enter Then
            DATA_DISP_GRID()
            TB사내담당자.Focus()
        End If
    End Sub

    Private Sub TextBOX_KeyUp(sender As Object, e As KeyEventArgs) Handles TB제품명.KeyUp, TB무상수리.KeyUp, TB현장담당자.KeyUp, TB주문번호.KeyUp, TB거래처담당자.KeyUp, TB현장명.KeyUp, TB거래처.KeyUp, TB불만수량.KeyUp, TBTEL.KeyUp, TBHP.KeyUp, TBFAX.KeyUp, TB메일.KeyUp, TB사내담당자.KeyUp, TB고객부서.KeyUp, TB유상수리.KeyUp, TB현장담당전화.KeyUp, TB부품교환.KeyUp, TB전체교환.KeyUp, TB불량유형.KeyUp, TB접수일_C.KeyUp, CB출하일자_C.KeyUp, CB처리예정일자_C.KeyUp
        If e.KeyCode = Keys.Enter Then

            Dim selCtrl As Control = Me.ActiveControl

            ' Multiline text boxes keep Enter for new lines; in every other listed control Enter
            ' is sent on as Tab to reach the next field.
            If TypeOf selCtrl Is TextBox AndAlso CType(selCtrl, TextBox).Multiline Then
                Exit Sub
            Else
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        End If
    End Sub
End Class
End Namespace
