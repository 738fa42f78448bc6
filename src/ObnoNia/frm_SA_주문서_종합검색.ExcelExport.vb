' Opens a saved order spreadsheet for the selected grid row, saves edits to the current order
' after confirmation and checks, and exports the grid together with the active search filters to a
' new Excel workbook. It also reloads contact lists when the customer selection changes. Excel is
' driven through the shared ExcelApp, xlBook and mysheet fields, which the open and export
' handlers assign before use.
Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    Private Sub BT견적서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT견적서열기.Click
        Dim _견적서번호 As String
        ' With no row selected the click does nothing.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' A DBNull order number means no file can be located, so the user is told and the handler
        ' stops.
        If TypeOf DataGridView(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentRow.Index).Value Is DBNull Then
            MsgBox("화일이 등록되지 않았습니다")
            Exit Sub
        Else

            _견적서번호 = DataGridView(DataGridView.Columns("주문서번호").Index, DataGridView.CurrentRow.Index).Value
            ' The path uses the first four characters of the number as a subfolder, e.g.
            ' "ABCD0012" gives App_Path\DOC\주문서\ABCD\ABCD0012.XLS.
            OPEN_주문서화일 = App_Path & "\DOC\주문서\" & Mid(_견적서번호, 1, 4) & "\" & _견적서번호 & ".XLS"

            ' Excel is only started when the file exists.
            If FileIO.FileSystem.GetFileInfo(OPEN_주문서화일).Exists Then
                ExcelApp = START_EXCELL()
                ExcelApp.visible = True
                ExcelApp.Workbooks.Open(OPEN_주문서화일)
            Else
                MsgBox("화일이 등록되지 않았습니다")
            End If
        End If
    End Sub

    Private Sub BT수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim jj As Integer = 0

        ' Answering No leaves before any validation or save runs.
        If MsgBox("수정등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        If TB주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        ' A True result from 날짜체크 stops the save.
        If 날짜체크() Then Exit Sub

        ' An unknown customer opens the code registration dialog modally, and the save continues
        ' once it closes.
        If NON_EXIST_ERP_CUST_CODE(TB발주처.Text) Then
            Dim 거래처코드등록 As New frm_SA_거래처코드등록
            거래처코드등록.거래처_명 = TB발주처.Text
            거래처코드등록.ShowDialog()
        End If
        ' Periods in the amount text become commas, e.g. "1.500" becomes "1,500".
        If 예상금액.Text.Contains(".") Then
            예상금액.Text = 예상금액.Text.Replace(".", ",")
        End If

        ' The ship date is set before the save, the grid is refreshed after it, and the title then
        ' shows the recomputed total.
        TB출하일_SETTING()
        주문서_수정등록(False)
        UPDATE_GRID(0)

        Text = "수주사양서관리 => " & 계약매출_SUM(0, "00", False)
    End Sub

    Private Sub BT엑셀로_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty grid creates no workbook.
        If DataGridView.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks.Add

        mysheet = xlBook.Worksheets(1)
        Dim jj As Integer = 0
        Dim 변환 As String = ""

        ' Row 1 holds the title, row 2 this label, and each non-empty filter takes the next row,
        ' counted by jj.
        mysheet.Cells(2, 1).Value = "검색내용"
        If Cb발주처_검색.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "발주처"
            mysheet.Cells(2 + jj, 2).Value = Cb발주처_검색.Text
        End If
        If TB주문서번호검색.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "주문서번호"
            mysheet.Cells(2 + jj, 2).Value = TB주문서번호검색.Text
        End If
        If TB현장명검색.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "현장명"
            mysheet.Cells(2 + jj, 2).Value = TB현장명검색.Text
        End If
        ' A start date alone or an end date alone still writes a half-open range.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "접수일"
            mysheet.Cells(2 + jj, 2).Value = TB작성시작일.Text & " ~ " & TB작성종료일.Text
        ElseIf TB작성시작일.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "접수일"
            mysheet.Cells(2 + jj, 2).Value = TB작성시작일.Text & " ~ "
        ElseIf TB작성종료일.Text <> "" Then
            jj = jj + 1
            mysheet.Cells(2 + jj, 1).Value = "접수일"
            mysheet.Cells(2 + jj, 2).Value = " ~ " & TB작성종료일.Text
        End If
        ' The header row sits four rows below the last filter row: with two filters the header is
        ' row 6, the date stamp row 5 and data begins at row 7.
        Dim maxJJ As Integer = jj + 4
        mysheet.Cells(1, 1).Value = "주문서대장"

        For j = 0 To DataGridView.ColumnCount - 1
            mysheet.Cells(maxJJ, j + 1).Value = DataGridView.Columns(j).DataPropertyName
        Next

        mysheet.Cells(maxJJ - 1, 1).Value = "기준일 : " & Today
        For jj = 0 To DataGridView.RowCount - 1
            For j = 0 To DataGridView.ColumnCount - 1
                ' DBNull cells are written as empty strings.
                If TypeOf DataGridView(j, jj).Value Is DBNull Then
                    mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = ""
                ElseIf DataGridView.Columns("주문취소").Index = j Then
                    If DataGridView(j, jj).Value = True Then
                        mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = "주문취소"

                        mysheet.Range("A" & (maxJJ + 1 + jj) & ":" & "T" & (maxJJ + 1 + jj)).Select()
                        With ExcelApp.Selection.Font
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

                    ElseIf DataGridView(j, jj).Value = True Then
                        mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = ""
                    End If

                ElseIf DataGridView.Columns("부가세").Index = j Then
                    If DataGridView(j, jj).Value = True Then
                        mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = "포함"
                    ElseIf DataGridView(j, jj).Value = True Then
                        mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = ""
                    End If

                Else
                    ' Every other column's value is copied unchanged.
                    mysheet.Cells(maxJJ + 1 + jj, j + 1).Value = DataGridView(j, jj).Value
                End If
            Next
        Next

        ' Autofit covers the same A to T range used for strikethrough.
        mysheet.Columns("A:T").Select()
        mysheet.Columns("A:T").EntireColumn.AutoFit()
    End Sub

    Private Sub Cb발주처_검색_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb발주처_검색.SelectedIndexChanged, TB발주처.SelectedIndexChanged
        ' Both selection events load contacts for TB발주처's text into two controls, even when the
        ' event comes from Cb발주처_검색.
        LOAD_거래처담당자(TB발주처.Text, TB고객담당자, 0)
        LOAD_거래처담당자(TB발주처.Text, TB인수자, 0)
    End Sub
End Class
End Namespace
