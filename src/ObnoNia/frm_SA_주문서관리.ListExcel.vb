' Handles the order form's list tab: contact lookup and tooltips for customer fields, and sort
' mode for new grid columns. It also exports DataGridViewList to a new Excel workbook through
' late-bound COM, reads that sheet back into the grid, copies a cell value down the rows, and
' builds product name and spec text for a row. Export and import share the form-level mysheet, so
' import works only after an export has opened a sheet. Both Excel actions run only when the
' department name read after GET_성명(False) contains "영업".
Imports System.Data
Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Late-bound Excel objects. They are set only by LIST_TO_EXCEL_Click and are left open so that
    ''' LIST_FROM_EXCEL_Click can read the same sheet later.
    ''' </summary>
    Dim ExcelApp_List, xlBook, mysheet As Object

    Private Sub TB인수자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB인수자.SelectedIndexChanged
        Dim 직급 As String = "", HP As String = "", FAX As String = "", 메일주소 As String = "", 부서명 As String = ""
        ' Only TBTEL1.Text is tied to a control here; the other contact values are received into
        ' locals of this handler.
        LOAD_고객담당전화번호(TB발주처.Text, TB인수자.Text, _
                                직급, TBTEL1.Text, HP, FAX, 메일주소, 부서명, True)
    End Sub

    Private Sub DataGrieView1_ColumnAdded(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView.ColumnAdded, DataGridViewList.ColumnAdded
        ' With Programmatic mode, header clicks do not sort by themselves; rows are reordered only
        ' when code sorts the grid.
        e.Column.SortMode = DataGridViewColumnSortMode.Programmatic
    End Sub

    Private Sub TB메일_TextChanged(sender As Object, e As EventArgs) Handles TBHP.TextChanged _
        , TB고객부서.TextChanged, TB직급.TextChanged,
         TB메일.TextChanged, TBFAX.TextChanged, TBTEL.TextChanged
        Dim TEXT_BOX As Control = CType(sender, Control)
        ' The tooltip repeats the full text, so values wider than the box can still be read.
        Me.ToolTip1.SetToolTip(TEXT_BOX, TEXT_BOX.Text)
    End Sub

    Private Sub 주문서_합계_TextChanged(sender As Object, e As EventArgs) Handles 주문서_합계.TextChanged
        Dim 문자 As String = 주문서_합계.Text

        문자 = 문자.Replace(",", "")
        ' Commas are stripped before Val, so "1,200" gives 1200 and clears 예상금액. Empty or
        ' non-numeric text gives 0 and leaves it as it is.
        If Val(문자) > 0 Then
                예상금액.Text  = ""
        End If
    End Sub

    Private Sub LIST_TO_EXCEL_Click(sender As Object, e As EventArgs) Handles LIST_TO_EXCEL.Click
        Dim i, j, k As Integer

        GET_성명(False)
        If _부서명부_REC.부서명.Contains("영업") = False Then
            MsgBox("대량주문서 작성은 주문서 생성을 하신후에 영업부서에 의뢰하세요.")
            Exit Sub
        End If
        ' Opens a new visible Excel instance and workbook for the user to edit. Nothing is saved
        ' or closed here.
        ExcelApp_List = CreateObject("Excel.Application")
        ExcelApp_List.visible = True
        xlBook = ExcelApp_List.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        ' Row 1 holds each column's DataPropertyName rather than its header text. Grid cell
        ' (column i, row j) goes to sheet row j+2, column i+1, so the first data row's second
        ' column lands in B2.
        k = 1
        For i = 0 To DataGridViewList.ColumnCount - 1
            mysheet.Cells(k, i + 1).Value = DataGridViewList.Columns(i).DataPropertyName
        Next
        For j = 0 To DataGridViewList.RowCount - 1
            For i = 0 To DataGridViewList.ColumnCount - 1
                ' DBNull values become empty strings, so those sheet cells stay blank.
                If TypeOf DataGridViewList(i, j).Value Is DBNull Then
                    mysheet.Cells(k + 1 + j, i + 1).Value = ""
                Else
                    mysheet.Cells(k + 1 + j, i + 1).Value = DataGridViewList(i, j).Value
                End If
            Next
        Next
    End Sub

    Private Sub LIST_FROM_EXCEL_Click(sender As Object, e As EventArgs) Handles LIST_FROM_EXCEL.Click
        Dim i, k, 마지막줄 As Integer, 행번호 As Integer
        Dim 내용 As String
        Dim NEWRECORD, NEWROW As DataRow

        GET_성명(False)
        If _부서명부_REC.부서명.Contains("영업") = False Then Exit Sub

        ' Import reads the sheet that LIST_TO_EXCEL left open in mysheet, so an export must come
        ' first in this session. All current rows are dropped once the sheet has been scanned.
        k = 1
        ' Finds the first sheet row from row 2 where columns 1 and 2 are both empty, checking up
        ' to the last row of the sheet. Without a sheet the list is left as it is.
        Try
            For i = 0 To mysheet.Rows.Count - 2
                ' If row 5 is the first row with A and B both empty, i is 3 and 마지막줄 is 3, which
                ' covers sheet rows 2 to 4. If no such row is found, 마지막줄 stays 0 and nothing is
                ' copied.
                If CStr(mysheet.Cells(k + 1 + i, 1).Value) = "" And CStr(mysheet.Cells(k + 1 + i, 2).Value) = "" Then
                    마지막줄 = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            Exit Sub
        End Try
        ' The table ends up with 마지막줄 + 1 blank rows. Values are written through the grid by index
        ' 행번호, not into NEWRECORD.
        LIST_table.Clear()
        NEWROW = LIST_table.NewRow()
        LIST_table.Rows.Add(NEWROW)
        For 행번호 = 0 To 마지막줄 - 1
            NEWRECORD = LIST_table.NewRow()
            LIST_table.Rows.Add(NEWRECORD)
            ' Matches the export layout: grid row 0 reads sheet row 2, and grid column i reads
            ' sheet column i+1. The column order must be the same as it was at export.
            k = 행번호 + 2
            For i = 0 To DataGridViewList.Columns.Count - 1
                ' For the two checkbox columns, a blank cell gives False and text containing FALSE
                ' or TRUE in any case gives that value. Any other text leaves the cell unchanged.
                If DataGridViewList.Columns(i).Name = "납기완료" Or DataGridViewList.Columns(i).Name = "주문취소" Then
                    If CStr(mysheet.Cells(k, i + 1).Value) = "" Then
                        DataGridViewList.Item(i, 행번호).Value = False
                    ElseIf UCase(CStr(mysheet.Cells(k, i + 1).Value)).Contains("FALSE") Then
                        DataGridViewList.Item(i, 행번호).Value = False
                    ElseIf UCase(CStr(mysheet.Cells(k, i + 1).Value)).Contains("TRUE") Then
                        DataGridViewList.Item(i, 행번호).Value = True
                    End If
                Else
                    ' An empty Excel cell comes back as Nothing and becomes "". Other values are
                    ' converted to text when assigned to 내용, so 12 becomes "12".
                    If mysheet.Cells(k, i + 1).Value Is Nothing Then
                        내용 = ""
                    Else
                        내용 = mysheet.Cells(k, i + 1).Value
                    End If
                    DataGridViewList.Item(i, 행번호).Value = 내용
                End If
            Next
        Next
    End Sub

    Private Sub 이후를현재줄적용ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 이후를현재줄적용ToolStripMenuItem.Click
        Dim 현재줄 As Integer, 시작줄, 현재컬럼 As Integer

        If DataGridViewList.RowCount <= 2 Then Exit Sub
        현재줄 = DataGridViewList.CurrentRow.Index

        현재컬럼 = DataGridViewList.CurrentCell.ColumnIndex
        If MsgBox(" 현재 셀자료(" & DataGridViewList.Item(현재컬럼, 현재줄).Value & ")를" & vbCrLf & "아래 전체줄에 적용하시겠습니까?", vbYesNo) = MsgBoxResult.No _
        Then Exit Sub

        ' Copies to every row below the current one except the last. For example, with RowCount 6
        ' and the current row 1, rows 2 to 4 are filled.
        For 시작줄 = 현재줄 + 1 To DataGridViewList.RowCount - 2
            DataGridViewList.Item(현재컬럼, 시작줄).Value = DataGridViewList.Item(현재컬럼, 현재줄).Value
        Next
    End Sub

    ''' <summary>
    ''' Takes the 품명 cell of row NO_. If it is longer than 7 characters, "ABC-X120Z" gives model
    ''' code "ABC" and spec code "120". A group-1 entry with CODE "ABC" supplies 품명, keeping the
    ''' first match. A group-4 entry whose 참고(0) is "12" (12*10 = 120) supplies 규격1 and ends the
    ''' scan, so entries after it are not checked.
    ''' </summary>
    Public Sub GET_품명_규격_(NO_ As Integer, ByRef 품명 As String, ByRef 규격1 As String, ByRef 규격2 As String)
        Dim 모델코드, 규격코드 As String, LOOP1 As Integer, 규격 As String
        규격 = Convert.ToString(DataGridViewList.Item(DataGridViewList.Columns("품명").Index, NO_).Value)
        품명 = "" : 규격1 = "" : 규격2 = ""
        If 규격.Length > 7 Then
            모델코드 = 규격.Substring(0, 3)
            규격코드 = 규격.Substring(5, 3)
            For LOOP1 = 0 To _제품그룹.GetUpperBound(0)
                With _제품그룹(LOOP1)
                    If .그룹번호 = 1 Then
                        If 모델코드 = .CODE And 품명 = "" Then
                            품명 = .코드명칭
                        End If
                    ElseIf .그룹번호 = 4 Then
                        If Val(규격코드) = Val(.참고(0)) * 10 Then
                            규격1 = .코드명칭
                            Exit For
                        End If
                    End If
                End With
            Next
        End If
        If 품명 = "" Then 품명 = 규격
        ' Once a group name is found, Val turns the values into numbers, blank giving 0, for
        ' example "name - 300 CMM * 50 mmAq". Otherwise the raw cell values are joined as they
        ' are.
        If 규격1 <> "" Then
            규격1 = 규격1 & " - " & Val(DataGridViewList.Item(DataGridViewList.Columns("풍량").Index, NO_).Value) & " CMM"
            규격1 = 규격1 & " * " & Val(DataGridViewList.Item(DataGridViewList.Columns("정압").Index, NO_).Value) & " mmAq"
        Else
            규격1 = DataGridViewList.Item(DataGridViewList.Columns("풍량").Index, NO_).Value & " CMM"
            규격1 = 규격1 & " * " & DataGridViewList.Item(DataGridViewList.Columns("정압").Index, NO_).Value & " mmAq"
        End If
        규격2 = DataGridViewList.Item(DataGridViewList.Columns("HP").Index, NO_).Value _
                & " HP *" & DataGridViewList.Item(DataGridViewList.Columns("V").Index, NO_).Value
        규격 = ""
    End Sub

End Class
End Namespace
