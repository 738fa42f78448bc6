' Exports the work-order rows behind the grid into a copy of an Excel template, and also handles
' search, combo setup, row display and drawing buttons for the same form. The export copies the
' template into a dated folder, opens it through Excel automation and walks the records once. It
' places each record in a numbered slot of a page block and writes a ditto mark where a value
' repeats the previous record. The search fills DataGridView and OUTPUT_EXCELL from
' WORKING_ORDER_T with a parameterised OleDb query, so the export and the selection handler both
' work on whatever the last search loaded. The drawing buttons pass this form's grid and drawing
' list to frm_작업지시서관리.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_출고대장관리
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Any runtime error jumps to ERR_, which shows the error number and description and
        ' leaves. A successful run also falls through to ERR_ with Err.Number 0 and only makes
        ' Excel visible.
        On Error GoTo ERR_
        If Me.DataGridView.Rows.Count <= 0 Then Exit Sub
        Dim P As Integer
        Dim ors_Record As WORKING_ORDER_RECORD
        Dim sav As WORKING_ORDER_RECORD
        Dim S1 As String, S2 As String
        Dim S3 As String, S4 As String
        Dim MY_TMP_DATA() As String
        Dim How As String
        Dim H_Count As Boolean
        Dim X_Count, Yposition As Integer
        Dim Person_Count As Boolean

        Dim LINE_COUNT As Integer
        Dim FILE_NAME As String
        Dim ORS_LIST() As WORKING_ORDER_RECORD
        Dim Y1 As Integer
        Dim PERSON_COUNT_MAX As Integer
        Dim SS As String

        ' The target is App_Path\DOC\출고대장\<yyyyMM>\<yyyyMMdd>.XLS, so each day has one base file
        ' name inside its month folder.
        FILE_NAME = App_Path & "\DOC\출고대장\" & Date.Now.ToString("yyyyMM") & "\" & Date.Now.ToString("yyyyMMdd") & ".XLS"
        S1 = Mid(ors_Record.작업지시서번호, 1, 8)
        ' When today's file already exists, suffixes _1 to _100 are tried and the first free name
        ' is kept. If all exist, the loop ends on the _100 name and the copy below overwrites it.
        If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = True Then
            For P = 1 To 100
                FILE_NAME = App_Path & "\DOC\출고대장\" & Date.Now.ToString("yyyyMM") & "\" & Date.Now.ToString("yyyyMMdd") & "_" & P & ".XLS"
                S1 = Mid(ors_Record.작업지시서번호, 1, 8) & "_" & P
                If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = False Then Exit For
            Next
        End If
        ' The template is copied with overwrite on, and the workbook opened next is this copy.
        FileIO.FileSystem.CopyFile(App_Path & "\DOC\출고대장.xls", FILE_NAME, True)
        ExcelApp = (START_EXCELL())
        ExcelApp.visible = False
        ExcelApp.Workbooks.Open(FILE_NAME)
        xlBook = ExcelApp.Workbooks()
        mysheet = ExcelApp.ActiveSheet()
        ExcelApp.visible = True

        ' Today's date in Korean year/month/day form, written in column T under each page's
        ' letter.
        How = Date.Now.ToString("yyyy") & " 년 " & Date.Now.ToString("MM") & " 월 " & Date.Now.ToString("dd") & " 일"
        S2 = ""
        H_Count = False
        PERSON_COUNT_MAX = 18
        ' Each page block starts 40 rows after the previous one and holds 18 two-row slots. The
        ' row is 5 + Y1 * 40 + X_Count * 2; for example, page 2, slot 3 is row 45 + 6 = 51.
        PERSON_COUNT_MAX = 18
        ReDim ORS_LIST(P)
        ' ORS_LIST is handed with the grid to WORK_ORDER_LIST_GRID, and the loop reads its records
        ' afterwards.
        WORK_ORDER_LIST_GRID(ORS_LIST, DataGridView)
        X_Count = 0
        Y1 = 0
        For P = 0 To ORS_LIST.GetUpperBound(0)
            ' ors_Record is the current record and sav the previous one. Every ditto test below
            ' compares the two, and sav is loaded only from the second record on.
            TRANS_(ORS_LIST(P), ors_Record)
            If P > 0 Then TRANS_(ORS_LIST(P - 1), sav)
            ' Splits the remark into lines at carriage returns. The line count decides both the
            ' remark split below and whether the record takes one slot or two.
            MY_TMP_DATA = ors_Record.비고.Split(Chr(13))
            If MY_TMP_DATA.GetUpperBound(0) > 0 Then
                SS = ""
                If P < ORS_LIST.GetUpperBound(0) Then
                    If ORS_LIST(P + 1).비고 = "" Then
                        If MY_TMP_DATA.GetUpperBound(0) > 6 Then
                            S3 = ""
                            S4 = ""
                            For LINE_COUNT = 0 To MY_TMP_DATA.GetUpperBound(0)
                                If LINE_COUNT < MY_TMP_DATA.GetUpperBound(0) / 2 Then
                                    If S3 <> "" Then S3 = S3 & "@"
                                    S3 = S3 & MY_TMP_DATA(LINE_COUNT)
                                Else
                                    If S4 <> "" Then S4 = S4 & "@"
                                    S4 = S4 & MY_TMP_DATA(LINE_COUNT)
                                End If
                            Next
                            ' The pieces were joined with "@" and are turned back into CRLF line
                            ' breaks here. MY_TMP_DATA still holds the unsplit lines for the slot
                            ' test below.
                            ORS_LIST(P + 1).비고 = S4.Replace("@", vbCrLf)
                            ors_Record.비고 = S3.Replace("@", vbCrLf)
                        End If
                    End If
                End If
            End If
            H_Count = False
            ' A remark of four or more lines takes two slots. If only one slot is left on the page
            ' (X_Count of 17 or more), the record starts a new page instead.
            If MY_TMP_DATA.GetUpperBound(0) >= 3 Then
                If X_Count >= (PERSON_COUNT_MAX - 1) Then
                    H_Count = True
                End If
                Person_Count = True
            Else
                Person_Count = False
            End If

            ' Eighteen used slots also force a new page.
            If X_Count >= PERSON_COUNT_MAX Then
                H_Count = True
            End If

            ' Both statements after Then belong to the If, so Y1 advances and X_Count resets only
            ' on a page break.
            If H_Count = True Then Y1 = Y1 + 1 : X_Count = 0
            Yposition = 5 + (Y1 * 40) + (X_Count * 2)
            ' The first slot of every page writes the page letter 4 rows above it and the date 3
            ' rows above it. On the first page, slot row 5 gives rows 1 and 2.
            If (H_Count = True Or X_Count = 0) Then
                EXCELL_CELL_EDIT("T", Yposition - 4, "(" & ALPHABET(Y1 + 1) & ")", ExcelApp, mysheet)
                EXCELL_CELL_EDIT("T", Yposition - 3, How, ExcelApp, mysheet)
            End If
            If Person_Count = True Then
                ' A two-slot record merges T over four rows and counts one extra slot here.
                CELL_MERGE("T", Yposition, "T", Yposition + 3, ExcelApp, mysheet, False, False)
                X_Count = X_Count + 1
            End If
            X_Count = X_Count + 1
            ' The remark is written only when it differs from the previous one, on a page break,
            ' or when it is empty. Otherwise the cell stays blank and takes no ditto mark.
            If ors_Record.비고 <> sav.비고 Or H_Count = True Or ors_Record.비고 = "" Then
                EXCELL_CELL_EDIT("T", Yposition, ors_Record.비고, ExcelApp, mysheet)
            End If
            ' A new order number writes the ledger number, site and delivery place. A repeat of
            ' the same order writes only NO, prefixed with an apostrophe so Excel keeps it as
            ' text.
            If ors_Record.주문서번호 <> sav.주문서번호 Or H_Count = True Then
                EXCELL_CELL_EDIT("A", Yposition, ors_Record.출고대장번호, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("B", Yposition, ors_Record.현장명, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("B", Yposition + 1, ors_Record.납품처, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("A", Yposition, "'" & ors_Record.NO, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("C", Yposition, ors_Record.도면, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("D", Yposition, ors_Record.비표준, ExcelApp, mysheet)
            ' 품명 is passed to GET_POOM_NAME with 장단축 and 제품코드 before the comparison, so the test
            ' below sees its value after the call.
            GET_POOM_NAME(ors_Record.품명, ors_Record.장단축, ors_Record.제품코드)
            If ors_Record.품명 <> sav.품명 Or H_Count = True Or ors_Record.품명 = "" Then
                ' An "@" in the name splits it over the slot's two rows. A name without "@" goes
                ' only on the second row, and a repeated name gets ditto marks in the rows it
                ' would use.
                If ors_Record.품명.Contains("@") = True Then
                    MY_TMP_DATA = ors_Record.품명.Split("@")
                    EXCELL_CELL_EDIT("E", Yposition, MY_TMP_DATA(0), ExcelApp, mysheet)
                    If MY_TMP_DATA.GetUpperBound(0) > 0 Then
                        EXCELL_CELL_EDIT("E", Yposition + 1, MY_TMP_DATA(1), ExcelApp, mysheet)
                    End If
                Else
                    EXCELL_CELL_EDIT("E", Yposition + 1, ors_Record.품명, ExcelApp, mysheet)
                End If
            Else
                If ors_Record.품명.Contains("@") = True Then
                    EXCELL_CELL_EDIT("E", Yposition, ControlChars.Quote, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("E", Yposition + 1, ControlChars.Quote, ExcelApp, mysheet)
                Else
                    EXCELL_CELL_EDIT("E", Yposition, ControlChars.Quote, ExcelApp, mysheet)
                End If
            End If
            EXCELL_CELL_EDIT("F", Yposition, ors_Record.수량, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", Yposition, ors_Record.방향, ExcelApp, mysheet)
            ' 풍량 is joined with the converted 정압 on a second line. sav is joined the same way, so
            ' the comparison is made between values of the same form.
            ors_Record.풍량 = ors_Record.풍량 & "        " & vbCrLf & StrConvert(ors_Record.정압, 14)
            If P > 0 Then sav.풍량 = sav.풍량 & "        " & vbCrLf & StrConvert(sav.정압, 14)
            If ors_Record.풍량 <> sav.풍량 Or H_Count = True Or ors_Record.풍량 = "" Then
                EXCELL_CELL_EDIT("H", Yposition, ors_Record.풍량, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("H", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("I", Yposition, ors_Record.온도, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", Yposition, ors_Record.케이싱, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", Yposition, ors_Record.임펠라, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", Yposition, ors_Record.축, ExcelApp, mysheet)

            If ors_Record.MOTOR <> sav.MOTOR Or H_Count = True Or ors_Record.MOTOR = "" Then
                EXCELL_CELL_EDIT("M", Yposition, ors_Record.MOTOR, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("M", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If

            If ors_Record.베어링 <> sav.베어링 Or H_Count = True Or ors_Record.베어링 = "" Then
                EXCELL_CELL_EDIT("N", Yposition, ors_Record.베어링, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("N", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.펜풀리 <> sav.펜풀리 Or H_Count = True Or ors_Record.펜풀리 = "" Then
                EXCELL_CELL_EDIT("O", Yposition, ors_Record.펜풀리, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("O", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.모터풀리 <> sav.모터풀리 Or H_Count = True Or ors_Record.모터풀리 = "" Then
                EXCELL_CELL_EDIT("P", Yposition, ors_Record.모터풀리, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("P", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.RPM <> sav.RPM Or H_Count = True Or ors_Record.RPM = "" Then
                EXCELL_CELL_EDIT("Q", Yposition, ors_Record.RPM, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("Q", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.벨트 <> sav.벨트 Or H_Count = True Or ors_Record.벨트 = "" Then
                EXCELL_CELL_EDIT("R", Yposition, ors_Record.벨트, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("R", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            ' A delivery value of eight or more characters becomes month / day from characters 5–6
            ' and 7–8. Val drops leading zeros, so "12340907" gives '9 / 7. sav is converted the
            ' same way before the comparison.
            If Len(ors_Record.납품예정) >= 8 Then
                ors_Record.납품예정 = "'" & Val(Mid(ors_Record.납품예정, 5, 2)) & " / " & Val(Mid(ors_Record.납품예정, 7, 2))
            End If
            If Len(sav.납품예정) >= 8 Then
                sav.납품예정 = "'" & Val(Mid(sav.납품예정, 5, 2)) & " / " & Val(Mid(sav.납품예정, 7, 2))
            End If
            If ors_Record.납품예정 <> sav.납품예정 Or H_Count = True Or ors_Record.납품예정 = "" Then
                EXCELL_CELL_EDIT("S", Yposition, ors_Record.납품예정, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("S", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
        Next
        ' Saves the copied workbook in place and confirms completion.
        ExcelApp.ActiveWorkbook.Save()
        MsgBox("출력이 완료되었습니다.")
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "작업지시서출력오류")
            Exit Sub
        End If
        ExcelApp.visible = True
    End Sub


    ''' <summary>
    ''' Fills COMBO from an n×2 table, one MethodItem a row; with TOTAL, "전체" comes first.
    ''' </summary>
    Public Sub COMBO_INIT(ByVal COMBO As ComboBox, ByVal Combo_Set(,) As String, Optional ByVal TOTAL As Boolean = False)
        Dim i As Integer
        ' With TOTAL set, "전체" is the first item, which shifts every later index by one.
        If TOTAL Then COMBO.Items.Add(New _GS_DATA_Define.MethodItem("전체", "전체"))
        ' Row i adds a MethodItem built from Combo_Set(i, 0) and (i, 1). A table whose first
        ' dimension is empty adds nothing.
        For i = 0 To Combo_Set.GetUpperBound(0)
            COMBO.Items.Add(New _GS_DATA_Define.MethodItem(Combo_Set(i, 0), Combo_Set(i, 1)))
        Next
        COMBO.ValueMember = "Value"
        COMBO.DisplayMember = "Name"
    End Sub

    ''' <summary>
    ''' Lists the work order rows of WORKING_ORDER_T that match the search boxes, joined by AND or
    ''' OR, and the chosen progress (index 0 is all), sorted by the SORTING column, and the same
    ''' rows in OUTPUT_EXCELL.
    ''' </summary>
    Public Sub 출고대장검색()
        ' The checkbox decides whether the text conditions are joined with AND or OR.
        Dim And_OR As String = IIf(cbAND검색.Checked, " and ", " or ")
        Dim t_Str As String = ""
        Dim 조건값 As New List(Of String)
        ' The first condition sets t_Str outright, and later ones add the joiner first. Each value
        ' is added to 조건값 in the same order as its "?", because OleDb binds placeholders by
        ' position.
        If Cb납품처_검색.Text <> "" Then t_Str = "납품처 like ? " : 조건값.Add("%" & Cb납품처_검색.Text & "%")
        If TB작업지시서번호검색.Text <> "" Then
            If t_Str <> "" Then t_Str = t_Str & And_OR
            t_Str = t_Str & "작업지시서번호 like ? " : 조건값.Add("%" & TB작업지시서번호검색.Text & "%")
        End If
        If TB현장명검색.Text <> "" Then
            If t_Str <> "" Then t_Str = t_Str & And_OR
            t_Str = t_Str & "[현장명] like ? " : 조건값.Add("%" & TB현장명검색.Text & "%")
        End If
        If TB작성시작일.Text <> "" Then
            If t_Str <> "" Then t_Str = t_Str & And_OR
            t_Str = t_Str & "( 납품예정 >= ? ) " : 조건값.Add(TB작성시작일.Text)
        End If
        If TB작성종료일.Text <> "" Then
            If t_Str <> "" Then t_Str = t_Str & And_OR
            ' The end text gets "9" appended, so that stored values beginning with the end text
            ' still compare as less than or equal to it.
            t_Str = t_Str & "( 납품예정 <= ? ) " : 조건값.Add(TB작성종료일.Text & "9")
        End If
        If CB_WORK.SelectedIndex > 0 Then
            ' The text conditions are wrapped in parentheses so that OR terms cannot escape the
            ' progress filter. List index n filters 작업진행 = n − 1, so index 1 matches 0.
            If t_Str <> "" Then t_Str = "(" & t_Str & ") AND "
            t_Str = t_Str & "( 작업진행 = " & CB_WORK.SelectedIndex - 1 & " )"
        End If
        If t_Str <> "" Then t_Str = " WHERE (" & t_Str & ") "
        ' The SORTING text goes into the ORDER BY inside brackets, with 출고대장번호 when it is empty.
        ' 작업지시서번호 and NO break ties.
        Dim 정렬 As String = IIf(SORTING.Text = "", "출고대장번호", SORTING.Text)
        Dim 어댑터 As New OleDbDataAdapter(" SELECT * FROM WORKING_ORDER_T " & t_Str & " ORDER BY [" & 정렬 & "], 작업지시서번호, NO", CNN())
        For Each 값 As String In 조건값
            어댑터.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        Dim 테이블 As New DataTable
        테이블.Locale = System.Globalization.CultureInfo.InvariantCulture
        어댑터.Fill(테이블)
        DataGridView.DataSource = 테이블
        ' OUTPUT_EXCELL is rebuilt from the same table, one "ledger number site NO" line per grid
        ' row.
        OUTPUT_EXCELL.Items.Clear()
        For Each 행 As DataRow In 테이블.Rows
            OUTPUT_EXCELL.Items.Add("" & 행("출고대장번호") & " " & 행("현장명") & " " & 행("NO"))
        Next
    End Sub

    ''' <summary>
    ''' Shows the current row in the detail boxes: each box or check box named as a column of the
    ''' grid takes that column's value.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' SelectionChanged also fires while the grid is being rebound, when there may be no
        ' current row.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        Dim 값 As String = ""
        For Each 컬럼 As DataGridViewColumn In DataGridView.Columns
            ' Searches child containers too, so a control named after a column is found wherever
            ' it sits on the form.
            For Each 컨트롤 As Control In Me.Controls.Find(컬럼.Name, True)
                Grid_Data(값, DataGridView, 컬럼.Name, -1)
                If TypeOf 컨트롤 Is CheckBox Then
                    ' "true" in any case or "1" checks the box, and any other value clears it.
                    CType(컨트롤, CheckBox).Checked = (UCase(값) = "TRUE" Or 값 = "1")
                ElseIf TypeOf 컨트롤 Is TextBox Or TypeOf 컨트롤 Is Label Then
                    컨트롤.Text = 값
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each drawing button passes this form's grid, 주문서번호, ListDwg and DWG_FILE_NAMES to the
    ''' handler of the same name on frm_작업지시서관리.
    ''' </summary>
    Private Sub 도면출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면출력.Click
        frm_작업지시서관리.도면출력_Click(DataGridView, 주문서번호, ListDwg, DWG_FILE_NAMES)
    End Sub

    Private Sub BT_DWG_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DWG_OPEN.Click
        frm_작업지시서관리.BT_DWG_OPEN_Click(ListDwg, DWG_FILE_NAMES)
    End Sub

    Private Sub BT_DWG_OPEN_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DWG_OPEN_ALL.Click
        frm_작업지시서관리.BT_DWG_OPEN_ALL_Click(ListDwg, DWG_FILE_NAMES)
    End Sub

End Class
End Namespace
