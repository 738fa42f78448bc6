' Handles four events of an order-sheet form: opening the Excel file stored for the selected
' order, saving edits to the current order, exporting the grid to a new Excel workbook, and
' reloading contact lists when a client box changes selection. Both Excel handlers use the
' form-level ExcelApp object, which START_EXCELL sets before each use. The export also stores its
' workbook and sheet in xlBook and mysheet. The save handler confirms, validates, normalises the
' amount and sets the shipping date before the update, then refreshes the grid and caption.
Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    Private Sub BT견적서열기_Click(sender As Object, e As EventArgs) Handles BT견적서열기.Click
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' A DBNull order number means no file path can be built, so this is checked before the
        ' value is read as a string.
        If TypeOf DataGridView.Item(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentRow.Index).Value Is System.DBNull Then
            MsgBox("화일이 등록되지 않았습니다")
            Exit Sub
        End If

        Dim 이름 As String
        이름 = DataGridView.Item(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentRow.Index).Value
        ' The path nests by the first four characters of the number, e.g. "ABCD-0012" opens
        ' App_Path\DOC\주문서\ABCD\ABCD-0012.XLS.
        OPEN_주문서화일 = App_Path & "\DOC" & "\주문서\" & Mid(이름, 1, 4) & "\" & 이름 & ".XLS"

        ' Excel is started only once the file is known to exist.
        If FileIO.FileSystem.GetFileInfo(OPEN_주문서화일).Exists Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN_주문서화일)
        Else
            MsgBox("화일이 등록되지 않았습니다")
        End If

    End Sub

    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        Dim Modify As Integer = 0

        If MsgBox("수정등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        If TB주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        ' A True result from the date check ends the save before anything is written.
        If 날짜체크() = True Then
            Exit Sub
        End If

        ' For a client without an ERP code, a modal dialog opens prefilled with the name. The save
        ' continues after it closes either way.
        If NON_EXIST_ERP_CUST_CODE(TB발주처.Text) Then
            Dim 거래처코드등록폼 As New frm_SA_ERP_거래처확인
            거래처코드등록폼.거래처_명 = TB발주처.Text
            거래처코드등록폼.ShowDialog()
        End If

        ' Separators are removed so the amount is plain digits, e.g. "1,200,000" becomes
        ' "1200000".
        If 예상금액.Text.Contains(",") Then
            예상금액.Text = 예상금액.Text.Replace(",", "")
        End If

        If 예상금액.Text.Contains(".") Then
            예상금액.Text = 예상금액.Text.Replace(".", "")
        End If
        If 예상금액.Text.Contains("\") Then
            예상금액.Text = 예상금액.Text.Replace("\", "")
        End If
        ' The shipping date is set before the save so the update uses it.
        TB출하일_SETTING()

        주문서_수정등록(False) '주문서 수정

        ' Reloads the grid so the saved values show.
        Call UPDATE_GRID(0)

        Text = "수주사양서관리 => " & 계약매출_SUM(0, "00", False)
    End Sub

    Private Sub BT엑셀로_Click(sender As Object, e As EventArgs) Handles BT엑셀로.Click
        If DataGridView.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks.Add()
        mysheet = xlBook.Worksheets(1)

        Dim i As Integer = 0
        Dim MyValue As String = ""
        Dim C As Integer
        Dim Col As Integer

        ' Row 1 holds the title and row 2 a label. Each non-empty search filter then takes the
        ' next row, counted by i.
        mysheet.Cells(2, 1).Value = "검색내용"
        If Cb발주처_검색.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "발주처"
            mysheet.Cells(2 + i, 2).Value = Cb발주처_검색.Text
        End If
        If TB주문서번호검색.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "주문서번호"
            mysheet.Cells(2 + i, 2).Value = TB주문서번호검색.Text
        End If
        If TB현장명검색.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "현장명"
            mysheet.Cells(2 + i, 2).Value = TB현장명검색.Text
        End If
        ' An open-ended date range keeps the "~" on the missing side.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = TB작성시작일.Text & " ~ " & TB작성종료일.Text
        ElseIf TB작성시작일.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = TB작성시작일.Text & " ~ "
        ElseIf TB작성종료일.Text <> "" Then
            i += 1
            mysheet.Cells(2 + i, 1).Value = "접수일"
            mysheet.Cells(2 + i, 2).Value = " ~ " & TB작성종료일.Text
        End If

        ' The header row sits one below the reference-date row. With two filters (i=2) the filters
        ' fill rows 3–4, the date goes in row 5, headers in row 6 and data from row 7.
        Dim Row As Integer = i + 4  '시작 행

        mysheet.Cells(1, 1).Value = "주문서대장"

        Dim 열_번호 As String() = {"주문서번호", "발주처", "현장명", "작성자", "접수일", "출하일자", "고객관리번호", "용도", "주문취소", "모터구매", "모터사급"}

        ' The header text must stay in the same order as 열_번호, since data cells are written in
        ' that column order.
        Dim 배열_번호 As String() = {"주문서번호", "발주처", "현장명", "작성자", "접수일", "출하일자", "고객관리번호", "용도", "주문취소", "모터구매", "모터사급"}

        For index = 0 To 배열_번호.GetUpperBound(0)
            mysheet.Cells(Row, index + 1).Value = 배열_번호(index)
        Next

        mysheet.Cells(Row - 1, 1).Value = "기준일 : " & Today

        Row = i + 5

        ' The grid is read from its last row upward, so the sheet lists rows in reverse grid
        ' order.
        For R = DataGridView.RowCount - 1 To 0 Step -1
            C = 1
            For index = 0 To 열_번호.GetUpperBound(0)
                ' Each name in 열_번호 must exist as a grid column for this lookup.
                Col = DataGridView.Columns(열_번호(index)).Index
                If TypeOf DataGridView.Item(Col, R).Value Is System.DBNull Then
                    mysheet.Cells(Row, C).Value = ""
                ElseIf DataGridView.Columns("주문취소").Index = Col Then ' 주문취소

                    ' A cancelled order gets the text "주문취소", and its whole row A:K, matching the
                    ' eleven exported columns, is struck through.
                    If DataGridView.Item(Col, R).Value = True Then
                        mysheet.Cells(Row, C).Value = "주문취소"

                        mysheet.Range("A" & Row & ":K" & Row).Select()
                        Dim MyFont As Object

                        MyFont = ExcelApp.Selection.Font
                        With MyFont
                            .Name = "굴림"
                            .FontStyle = "보통"
                            .Size = 11
                            .Strikethrough = True
                            .Superscript = False
                            .Subscript = False
                            .OutlineFont = False
                            .Shadow = False
                            .Underline = xlUnderlineStyleNone
                            .ColorIndex = xlAutomatic
                        End With
                        MyFont = Nothing
                    ElseIf DataGridView.Item(Col, R).Value = True Then
                        mysheet.Cells(Row, C).Value = ""
                    End If
                Else
                    mysheet.Cells(Row, C).Value = DataGridView.Item(Col, R).Value
                End If
                C = C + 1
            Next
            Row = Row + 1
        Next

        ' Columns are sized after all values are written.
        mysheet.Cells.EntireColumn.AutoFit()

    End Sub

    ''' <summary>
    ''' Both boxes trigger this handler, but the contacts always load for TB발주처's text.
    ''' </summary>
    Private Sub Cb발주처_검색_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cb발주처_검색.SelectedIndexChanged, TB발주처.SelectedIndexChanged

        Call LOAD_거래처담당자(TB발주처.Text, TB고객담당자, 0)
        Call LOAD_거래처담당자(TB발주처.Text, TB인수자, 0)
    End Sub

End Class
End Namespace
