' Searches the drawing table, shows the matches in the form's grid, exports the grid to a new
' Excel workbook, loads a clicked row into the edit fields, and registers a newly picked drawing
' file. The instance GRID_DISP hands a fixed column list and the form's own controls to the shared
' GRID_DISP. That method builds a parameterized WHERE clause from whichever search boxes hold
' text, fills a DataTable and binds it to the grid. The row-click handler reads cells by position,
' so it depends on the column order of that select. Picking an existing file sets FILE_CHK, which
' new registration requires before it assigns revision 0, fetches a drawing number and calls
' ADD_DWG.
Imports System.Data.Common

Namespace ObnoNia
Partial Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the search for this form by passing the select text and this form's search boxes, grid,
    ''' revision button and 부품도면 array to the shared overload.
    ''' </summary>
    Public Sub GRID_DISP()
        Dim cmdText As String

        cmdText = "SELECT [도면번호], [주문서번호], [주문일련번호], [거래처], [모델], [규격], [풍량], [정압], [온도], [HP], [p], [Hz], [Volt], "
        cmdText = cmdText & " [RPM], [F_BEARING], [M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [방향], [케이싱], "
        cmdText = cmdText & " [임펠라], [축], [비고1], [비고2], [비고3], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면], [기타도면1], "
        cmdText = cmdText & " [기타도면2], [기타도면3], [기타도면4], [자동도면], [PRJNO], [작성자], [작성일], [REVISION] "
        cmdText = cmdText & " FROM [제작도면] "

        ' This select text is the one passed on, and its column order fixes the cell indices read
        ' in DataGridView_CellContentClick: for example, IVD is index 22, 기타도면1 is index 34 and
        ' REVISION is index 42.
        cmdText = "  SELECT [도면번호], [주문서번호], [주문일련번호], [거래처], [모델], [규격], [풍량], [정압], [온도], [HP], [p], [Hz], [Volt], "
        cmdText = cmdText & " [RPM], [F_BEARING], [M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [댐퍼], [조인트], [소음기], [IVD], [방진], [방향], "
        cmdText = cmdText & " [비고1], [비고2], [비고3], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면], [기타도면1], "
        cmdText = cmdText & " [기타도면2], [기타도면3], [기타도면4], [자동도면], [PRJNO], [작성자], [작성일], [REVISION] "
        cmdText = cmdText & " FROM [제작도면] "
        GRID_DISP(cmdText, cbAND검색, TB거래처_검색, TB도면번호검색, TB모델검색, TB규격검색, TB풍량검색, TB정압검색, TB마력검색, TBPROJECT검색, DataGridView, REVISION_ADD_SAVE, 부품도면)
    End Sub

    ''' <summary>The search of GRID_DISP on the select text and controls handed in: frm_DE_도면관리 lists its drawings through it too.</summary>
    Friend Shared Sub GRID_DISP(ByVal cmdText As String, ByVal cbAND검색 As CheckBox, ByVal TB거래처_검색 As ComboBox, ByVal TB도면번호검색 As TextBox, ByVal TB모델검색 As Control, ByVal TB규격검색 As TextBox, ByVal TB풍량검색 As TextBox, ByVal TB정압검색 As TextBox, ByVal TB마력검색 As TextBox, ByVal TBPROJECT검색 As TextBox, ByVal DataGridView As DataGridView, ByVal REVISION_ADD_SAVE As Button, ByVal 부품도면() As String)
        Dim SRC As String, DB_Adapter As DbDataAdapter, DB_Table As DataTable, temp_숫자 As Integer = 0, AND_OR As String
        Dim 조건값 As New List(Of String)

        ' The checkbox picks how separate conditions combine: checked requires every filled box to
        ' match, unchecked accepts a row that matches any one of them.
        If cbAND검색.Checked = True Then
            AND_OR = " and "
        Else
            AND_OR = " or "
        End If

        ' Each filled box adds one "?" placeholder and one value to 조건값, in the same order. OleDb
        ' binds parameters by position, so these two orders must stay aligned. temp_숫자 counts the
        ' conditions so the operator goes only between them. With 거래처 "A" and 모델 "B" and AND
        ' checked, SRC becomes "[거래처] like ? and [모델] like ? " with values "%A%" and "%B%".
        SRC = ""
        If TB거래처_검색.Text <> "" Then
            SRC = "[거래처] like ? "
            조건값.Add("%" & TB거래처_검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        If TB도면번호검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[도면번호] like ? "
            조건값.Add("%" & TB도면번호검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        If TB모델검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[모델] like ? "
            조건값.Add("%" & TB모델검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        If TB규격검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[규격] like ? "
            조건값.Add("%" & TB규격검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        If TB풍량검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[풍량] like ? "
            조건값.Add("%" & TB풍량검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        ' Unlike the text boxes above, 정압 is matched exactly, with no wildcards added to the
        ' value.
        If TB정압검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[정압] = ?  "
            조건값.Add(TB정압검색.Text)
            temp_숫자 = temp_숫자 + 1
        End If

        ' 마력 is treated as a minimum: rows whose value is greater than or equal to the entered
        ' text are kept.
        If TB마력검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[마력] >= ?  "
            조건값.Add(TB마력검색.Text)
            temp_숫자 = temp_숫자 + 1
        End If

        If TBPROJECT검색.Text <> "" Then
            If temp_숫자 > 0 Then SRC = SRC & AND_OR
            SRC = SRC & "[PROJECT] LIKE ?  "
            조건값.Add("%" & TBPROJECT검색.Text & "%")
            temp_숫자 = temp_숫자 + 1
        End If

        ' With at least one condition, the joined conditions become the WHERE clause. With none,
        ' the filter keeps drawing numbers containing the two-digit year followed by the two-digit
        ' month, each zero-padded by Format.
        If temp_숫자 > 0 Then
            SRC = " WHERE " & SRC
        Else
            '아무조건도 없으면 이번 달만 표시
            SRC = " WHERE [도면번호] like '%" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & "%' "
        End If
        ' The highest drawing numbers come first in the grid.
        cmdText = cmdText & SRC & " ORDER BY [도면번호] DESC "

        DB_Table = New DataTable
        ' The adapter is created as an OleDb adapter and held in a DbDataAdapter variable. It is
        ' cast back so that positional parameters can be added to its select command.
        DB_Adapter = New OleDb.OleDbDataAdapter(cmdText, GS_금성외부만적용.PROJECT_CNN())
        For Each 값 As String In 조건값
            ' The "?" name passed to AddWithValue has no effect on binding; OleDb matches each
            ' value to the placeholders in the order the values were added.
            CType(DB_Adapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        DB_Table.Locale = Globalization.CultureInfo.InvariantCulture  '//한글 정렬순서에 영향주는구문
        DB_Table.Clear()   '//내용지움
        DB_Adapter.Fill(DB_Table)       '//테이블 채움
        DataGridView.DataSource = DB_Table  '//그리드에 채움

        ' The revision save button is usable only while the search returned at least one row.
        If DataGridView.RowCount >= 1 Then
            REVISION_ADD_SAVE.Enabled = True
        Else
            REVISION_ADD_SAVE.Enabled = False
        End If

        ' temp_숫자 is reused here as a loop counter. The loop blanks entries 0 through 10, so the
        ' caller's 부품도면 array must have at least 11 elements or this loop throws.
        For temp_숫자 = 0 To 10
            부품도면(temp_숫자) = ""
        Next

    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click

        ' Uses the current contents of the search boxes each time the button is pressed.
        Call GRID_DISP()

    End Sub

    Private Sub BT엑셀로_Click(sender As System.Object, e As System.EventArgs) Handles BT엑셀로.Click
        ' ExcelApp, xlBook and mysheet are passed ByRef, so after the call this form's fields
        ' refer to the Excel objects just created.
        BT엑셀로_Click(DataGridView, ExcelApp, xlBook, mysheet)
    End Sub

    Friend Shared Sub BT엑셀로_Click(ByVal DataGridView As DataGridView, ByRef ExcelApp As Object, ByRef xlBook As Object, ByRef mysheet As Object)
        Dim Excel_Row As Integer, Excel_Col As Integer, top_row As Integer

        ' An empty grid exits before Excel is started, so nothing is opened.
        If DataGridView.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()   '엑셀 객체 생성 
        ExcelApp.visible = True     '화면에 보여주기 
        xlBook = ExcelApp.Workbooks.Add     '화일생성 
        mysheet = xlBook.Worksheets(1)      '첫번째 sheet 
        ' Row 1 holds the title, row 2 holds today's date, and row 3 holds the headers, so data
        ' starts at top_row + 1. Grid row 0 lands on Excel row 4, and grid column 0 lands on Excel
        ' column 1.
        top_row = 3

        mysheet.Cells(1, 1).Value = "도면대장"

        mysheet.Cells(2, 1).Value = "기준일 : " & Today()

        For Excel_Col = 0 To DataGridView.ColumnCount - 1
            ' Headers use each column's DataPropertyName, which is the database field name, rather
            ' than the grid's header text.
            mysheet.Cells(3, Excel_Col + 1).Value = DataGridView.Columns(Excel_Col).DataPropertyName

        Next


        For Excel_Row = 0 To DataGridView.RowCount - 1
            For Excel_Col = 0 To DataGridView.ColumnCount - 1
                ' Database nulls are written as empty cells. Boolean cells are written as "O" when
                ' true and left empty when false, so the sheet shows a mark instead of True/False.
                ' Any other value is copied as is.
                If TypeOf DataGridView.Item(Excel_Col, Excel_Row).Value Is DBNull Then
                    mysheet.Cells(top_row + 1 + Excel_Row, Excel_Col + 1).Value = ""
                ElseIf TypeOf DataGridView.Item(Excel_Col, Excel_Row).Value Is Boolean Then
                    If DataGridView.Item(Excel_Col, Excel_Row).Value = True Then
                        mysheet.Cells(top_row + 1 + Excel_Row, Excel_Col + 1).Value = "O"
                    Else
                        mysheet.Cells(top_row + 1 + Excel_Row, Excel_Col + 1).Value = ""
                    End If
                Else
                    mysheet.Cells(top_row + 1 + Excel_Row, Excel_Col + 1).Value = DataGridView.Item(Excel_Col, Excel_Row).Value
                End If
            Next
        Next

        ' Column widths are fitted only after all rows are written, so the longest value in each
        ' column sets its width.
        mysheet.Cells.EntireColumn().AutoFit()

    End Sub

    Private Sub DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellContentClick
        ' DB_LOAD is False while the edit fields are filled from the row and is set back to True
        ' only after the last one is set.
        DB_LOAD = False
        ' Each text field takes the cell at a fixed index in the current row, with DBNull turned
        ' into an empty string. Reordering the select columns would put values into the wrong
        ' fields.
        TB도면번호.Text = IIf(TypeOf DataGridView.Item(0, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(0, DataGridView.CurrentRow.Index).Value)
        TB주문서번호.Text = IIf(TypeOf DataGridView.Item(1, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(1, DataGridView.CurrentRow.Index).Value)
        TB주문일련번호.Text = IIf(TypeOf DataGridView.Item(2, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(2, DataGridView.CurrentRow.Index).Value)
        TB거래처.Text = IIf(TypeOf DataGridView.Item(3, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(3, DataGridView.CurrentRow.Index).Value)
        TB모델.Text = IIf(TypeOf DataGridView.Item(4, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(4, DataGridView.CurrentRow.Index).Value)
        TB규격.Text = IIf(TypeOf DataGridView.Item(5, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(5, DataGridView.CurrentRow.Index).Value)
        TB풍량.Text = IIf(TypeOf DataGridView.Item(6, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(6, DataGridView.CurrentRow.Index).Value)
        TB정압.Text = IIf(TypeOf DataGridView.Item(7, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(7, DataGridView.CurrentRow.Index).Value)
        TB온도.Text = IIf(TypeOf DataGridView.Item(8, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(8, DataGridView.CurrentRow.Index).Value)
        TBHP.Text = IIf(TypeOf DataGridView.Item(9, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(9, DataGridView.CurrentRow.Index).Value)
        TBP.Text = IIf(TypeOf DataGridView.Item(10, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(10, DataGridView.CurrentRow.Index).Value)
        TBHZ.Text = IIf(TypeOf DataGridView.Item(11, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(11, DataGridView.CurrentRow.Index).Value)
        TBVOLT.Text = IIf(TypeOf DataGridView.Item(12, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(12, DataGridView.CurrentRow.Index).Value)
        TBRPM.Text = IIf(TypeOf DataGridView.Item(13, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(13, DataGridView.CurrentRow.Index).Value)
        TBF_BEARING.Text = IIf(TypeOf DataGridView.Item(14, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(14, DataGridView.CurrentRow.Index).Value)
        TBM_BEARING.Text = IIf(TypeOf DataGridView.Item(15, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(15, DataGridView.CurrentRow.Index).Value)
        TBEQUIP.Text = IIf(TypeOf DataGridView.Item(16, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(16, DataGridView.CurrentRow.Index).Value)
        TBPROJECT.Text = IIf(TypeOf DataGridView.Item(17, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(17, DataGridView.CurrentRow.Index).Value)
        TBDRIVER.Text = IIf(TypeOf DataGridView.Item(18, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(18, DataGridView.CurrentRow.Index).Value)
        TB댐퍼.Text = IIf(TypeOf DataGridView.Item(19, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(19, DataGridView.CurrentRow.Index).Value)
        TB조인트.Text = IIf(TypeOf DataGridView.Item(20, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(20, DataGridView.CurrentRow.Index).Value)
        TB소음기.Text = IIf(TypeOf DataGridView.Item(21, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(21, DataGridView.CurrentRow.Index).Value)
        ' Indices 22 and 23 and 28 through 33 go straight to checkbox states.
        TBIVD.Checked = DataGridView.Item(22, DataGridView.CurrentRow.Index).Value
        TB방진.Checked = DataGridView.Item(23, DataGridView.CurrentRow.Index).Value

        TB방향.Text = IIf(TypeOf DataGridView.Item(24, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(24, DataGridView.CurrentRow.Index).Value)
        TB비고1.Text = IIf(TypeOf DataGridView.Item(25, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(25, DataGridView.CurrentRow.Index).Value)
        TB비고2.Text = IIf(TypeOf DataGridView.Item(26, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(26, DataGridView.CurrentRow.Index).Value)
        TB비고3.Text = IIf(TypeOf DataGridView.Item(27, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(27, DataGridView.CurrentRow.Index).Value)
        TB케이싱도면.Checked = DataGridView.Item(28, DataGridView.CurrentRow.Index).Value
        TB날개도면.Checked = DataGridView.Item(29, DataGridView.CurrentRow.Index).Value
        TB축도면.Checked = DataGridView.Item(30, DataGridView.CurrentRow.Index).Value
        TBBOSS도면.Checked = DataGridView.Item(31, DataGridView.CurrentRow.Index).Value

        TBMOTOR도면.Checked = DataGridView.Item(32, DataGridView.CurrentRow.Index).Value
        TBM_BASE도면.Checked = DataGridView.Item(33, DataGridView.CurrentRow.Index).Value
        TB기타도면명1.Text = IIf(TypeOf DataGridView.Item(34, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(34, DataGridView.CurrentRow.Index).Value)
        TB기타도면명2.Text = IIf(TypeOf DataGridView.Item(35, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(35, DataGridView.CurrentRow.Index).Value)
        TB기타도면명3.Text = IIf(TypeOf DataGridView.Item(36, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(36, DataGridView.CurrentRow.Index).Value)
        TB기타도면명4.Text = IIf(TypeOf DataGridView.Item(37, DataGridView.CurrentRow.Index).Value Is DBNull, "", DataGridView.Item(37, DataGridView.CurrentRow.Index).Value)

        ' Index 42 is the REVISION column, the last column of the select.
        TBREVISION.Text = DataGridView.Item(42, DataGridView.CurrentRow.Index).Value

        ' Each 기타도면 checkbox is derived rather than stored: it is checked exactly when the
        ' matching name field, loaded from columns 34 to 37, is non-empty.
        If TB기타도면명1.Text <> "" Then
            TB기타도면1.Checked = True
        Else
            TB기타도면1.Checked = False
        End If

        If TB기타도면명2.Text <> "" Then
            TB기타도면2.Checked = True
        Else
            TB기타도면2.Checked = False
        End If

        If TB기타도면명3.Text <> "" Then
            TB기타도면3.Checked = True
        Else
            TB기타도면3.Checked = False
        End If

        If TB기타도면명4.Text <> "" Then
            TB기타도면4.Checked = True
        Else
            TB기타도면4.Checked = False
        End If

        DB_LOAD = True

    End Sub

    Private Sub BT도면열기_Click(sender As System.Object, e As System.EventArgs) Handles BT도면열기.Click
        ' Opening is skipped when the grid is empty. Otherwise the file under the application's
        ' DOC\DWG folder named by DWG_NAME() is opened with Process.Start, which uses the
        ' application associated with the file type.
        If DataGridView.RowCount < 1 Then Exit Sub

        OPEN_FILENAME = _GS_DATA_Define.App_Path & "\DOC\DWG\" & DWG_NAME()

        Process.Start(OPEN_FILENAME)

    End Sub

    Private Sub TB도면선택_Click(sender As System.Object, e As System.EventArgs) Handles TB도면선택.Click
        ' The dialog allows a single .dwg file, and the file name box is prefilled with the
        ' wildcard pattern.
        OpenFileDialog1.Multiselect = False '//<-- 여러화일지정 false
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"
        OpenFileDialog1.InitialDirectory = "W:\AlvavanFan\DOC"

        OpenFileDialog1.FileName = "*.dwg"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Len(OpenFileDialog1.FileName) > 7 Then

                ' A chosen name is accepted only if the file exists on disk. Then its path goes
                ' into TB도면 and FILE_CHK is set, which BT신규등록_Click requires before registering.
                If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists = True Then

                    If TB도면번호.Text = "" Then
                        화면정리_FORM()     '22.06.27최초에만 화면정리하고 아니면 정리하지 않음

                    End If

                    TB도면.Text = OpenFileDialog1.FileName
                    FILE_CHK = True
                Else
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub BT신규등록_Click(sender As System.Object, e As System.EventArgs) Handles BT신규등록.Click
        ' Any runtime error in the steps below jumps to 오류처리, which shows the error number and
        ' description in a message box.
        On Error GoTo 오류처리

        If FILE_CHK = False Then MsgBox("등록할 화일을 선댁하세요") : Exit Sub

        ' A new registration always starts at revision 0. It then gets its number from
        ' GET_도면번호("") before ADD_DWG runs, so ADD_DWG sees both values already set.
        TBREVISION.Text = "0"

        TB도면번호.Text = GET_도면번호("")

        Call ADD_DWG()

        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
오류처리:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

End Class
End Namespace
