' Exports the work orders listed in the grid into a copy of an Excel template, one two-row slot
' per order. The click handler builds a path from the first order's number and picks a free file
' name. It then copies the template, opens it in Excel and walks the grid's records in order,
' comparing each with the one before it. Values repeated from the previous row are written as a
' ditto mark, and pages of up to 18 slots start 40 sheet rows apart, each under a letter and date
' header. Any runtime error jumps to one handler that shows the error number and text.
Namespace ObnoNia
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents 장단축 As System.Windows.Forms.TextBox
    Friend WithEvents 납품처 As System.Windows.Forms.TextBox
    Friend WithEvents 현장명 As System.Windows.Forms.TextBox
    Friend WithEvents NO As System.Windows.Forms.TextBox
    Friend WithEvents 주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents 방향_LIST As System.Windows.Forms.TextBox
    Friend WithEvents 출고대장번호_LIST As System.Windows.Forms.TextBox
    Friend WithEvents 장비번호 As System.Windows.Forms.TextBox
    Friend WithEvents 장비번호_LIST As System.Windows.Forms.TextBox
    Friend WithEvents 형강 As System.Windows.Forms.TextBox
    Friend WithEvents 철판 As System.Windows.Forms.TextBox
    Friend WithEvents 벨트 As System.Windows.Forms.TextBox
    Friend WithEvents 비표준 As System.Windows.Forms.TextBox
    Friend WithEvents 도면 As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Success and failure both reach the seterr label: with no error pending it only makes Excel
    ''' visible, otherwise it shows the error and exits.
    ''' </summary>
    Private Sub BT_EXCELL_Click(sender As System.Object, e As System.EventArgs) Handles BT_EXCELL.Click
        On Error GoTo seterr

        Dim ROWS As Integer

        Dim 이전 As WORKING_ORDER_RECORD, 현재 As WORKING_ORDER_RECORD
        Dim BIGO1, BIGO2 As String

        ' An empty grid returns before any file is created; otherwise the first row's order number
        ' drives the folder, file name and header date.
        If DataGridView.Rows.Count <= 0 Then
            Exit Sub
        Else
            Grid_Data(현재.작업지시서번호, Me.DataGridView, "작업지시서번호", 0)
        End If
        Dim Name As String
        Dim Temp_Name As String
        Dim 출고대장번호배열() As String
        Dim NAME_TEMP As String
        ' 새로운 엑셀 파일 생성 

        ' 기존의 템플레이트 파일에서 새로은 파일로 복사 

        Dim CNT As Integer

        ' The folder is named by the first six characters of the order number and the file by the
        ' first eight. Work orders sharing those eight characters therefore collide and need the
        ' suffix loop below.
        Name = App_Path & "\DOC\작업지시서\" & Mid(현재.작업지시서번호, 1, 6) & "\" & Mid(현재.작업지시서번호, 1, 8) & ".XLS"

        Temp_Name = Mid(현재.작업지시서번호, 1, 8)


        ' Tries suffixes _1 to _100 and stops at the first free name. If all are taken, Name is
        ' left at _100, and the copy below overwrites it because its overwrite flag is True.
        If FileIO.FileSystem.GetFileInfo(Name).Exists = True Then
            For CNT = 1 To 100
                Name = App_Path & "\DOC\작업지시서\" & Mid(현재.작업지시서번호, 1, 6) & "\" & Mid(현재.작업지시서번호, 1, 8) & "_" & CNT & ".XLS"
                Temp_Name = Mid(현재.작업지시서번호, 1, 8) & "_" & CNT
                If FileIO.FileSystem.GetFileInfo(Name).Exists = False Then
                    Exit For
                End If

            Next CNT
        End If
        FileIO.FileSystem.CopyFile(App_Path + "\DOC\작업지시서.xls", Name, True)

        ' Excel stays hidden while the workbook opens, and mysheet is set to its active sheet,
        ' which every later cell write targets.
        ExcelApp = START_EXCELL()

        ExcelApp.visible = False

        ExcelApp.Workbooks.Open(Name)
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet
        ExcelApp.visible = True

        Dim MOD_DATE As String
        ' Reads characters 1-4, 5-6 and 7-8 of the order number as year, month and day for the
        ' page header.
        MOD_DATE = Mid(현재.작업지시서번호, 1, 4) & " 년 " & Mid(현재.작업지시서번호, 5, 2) & " 월 " & Mid(현재.작업지시서번호, 7, 2) & " 일"

        Dim R_HEAD As String
        R_HEAD = ""
        Dim HEAD_FLAG As Boolean
        HEAD_FLAG = False
        Dim BIGO_TEXT As Boolean


        ' 중첩 출력 
        Dim old_page, page_no As Integer, PAGE_COUNT As Integer
        Dim I As Integer, J As Integer
        ' old_page is the number of two-row slots per page, and page_no counts the slots already
        ' used on the current page.
        old_page = 18

        PAGE_COUNT = 0
        page_no = 0
        Dim MSG_GRID() As WORKING_ORDER_RECORD
        ReDim MSG_GRID(CNT)
        Call WORK_ORDER_LIST_GRID(MSG_GRID, DataGridView)

        For I = 0 To MSG_GRID.GetUpperBound(0)
            ' 현재 and 이전 are refilled from the array on every pass. Edits made to them below last
            ' only for this row, but edits written back into MSG_GRID carry forward.
            TRANS_(MSG_GRID(I), 현재)

            If I > 0 Then
                Call TRANS_(MSG_GRID(I - 1), 이전)
            End If

            Dim BIGO_SPLIT() As String


            ' BIGO_SPLIT holds the memo's original line count. The four-row check further down
            ' uses it even after the memo has been split here.
            BIGO_SPLIT = 현재.비고.Split(New String() {vbNewLine}, StringSplitOptions.None)
            If BIGO_SPLIT.GetUpperBound(0) > 0 Then


                BIGO1 = "" : BIGO2 = ""
                If I < MSG_GRID.GetUpperBound(0) Then
                    If MSG_GRID(I + 1).비고 = "" AndAlso BIGO_SPLIT.GetUpperBound(0) > 6 Then
                        For J = 0 To BIGO_SPLIT.GetUpperBound(0)
                            If J < BIGO_SPLIT.GetUpperBound(0) / 2 Then
                                If BIGO1 <> "" Then
                                    BIGO1 = BIGO1 & "@"
                                End If
                                BIGO1 = BIGO1 & BIGO_SPLIT(J)
                            Else
                                If BIGO2 <> "" Then BIGO2 = BIGO2 & "@"
                                BIGO2 = BIGO2 & BIGO_SPLIT(J)
                            End If
                        Next J
                        MSG_GRID(I + 1).비고 = BIGO2.Replace("@", vbNewLine)
                        현재.비고 = BIGO1.Replace("@", vbNewLine)
                    End If

                End If

            End If

            HEAD_FLAG = False

            If BIGO_SPLIT.GetUpperBound(0) >= 3 Then
                ' A memo of four or more lines needs two slots. Starting at slot 17 forces a new
                ' page so the merged block cannot run past slot 18.
                If page_no >= old_page - 1 Then
                    HEAD_FLAG = True
                End If
                BIGO_TEXT = True

            Else
                BIGO_TEXT = False

            End If

            If page_no >= old_page Then
                HEAD_FLAG = True
            End If

            ' A new page advances the 40-row block and restarts the slot count at zero.
            If HEAD_FLAG = True Then
                PAGE_COUNT = PAGE_COUNT + 1
                page_no = 0

            End If
            ' Pages start 40 sheet rows apart, the first data row at 5. Example: PAGE_COUNT 1 and
            ' page_no 3 give row 45 + 6 = 51.
            ROWS = 5 + (PAGE_COUNT * 40) + (page_no * 2)

            If HEAD_FLAG = True Or page_no = 0 Then


                ' A page header goes in column R, four and three rows above the first data row: a
                ' letter taken from the page count, then the date text.
                Call EXCELL_CELL_EDIT("R", ROWS - 4, ALPHABET(PAGE_COUNT + 1), ExcelApp, mysheet)

                Call EXCELL_CELL_EDIT("R", ROWS - 3, MOD_DATE, ExcelApp, mysheet)

            End If


            If BIGO_TEXT = True Then

                ' A four-row memo gets R merged across both slots, and the extra page_no increment
                ' reserves the second slot.
                Call CELL_MERGE("R", ROWS, "R", ROWS + 3, ExcelApp, mysheet, False, False)
                page_no = page_no + 1
            End If


            page_no = page_no + 1
            ' With several comma-separated ledger numbers, entries are grouped by their first
            ' seven characters, and the text from index 8 on is treated as the suffix. Example:
            ' "AAAAAAA-1,AAAAAAA-2,BBBBBBB-3" becomes "AAAAAAA", a newline, "1-2,BBBBBBB-3".
            If 현재.출고대장번호_LIST <> "" Then
                현재.출고대장번호 = 현재.출고대장번호_LIST
                출고대장번호배열 = 현재.출고대장번호_LIST.Split(",")
                If 출고대장번호배열.GetUpperBound(0) > 0 Then
                    Temp_Name = "" : NAME_TEMP = ""
                    현재.출고대장번호 = ""
                    For J = 0 To 출고대장번호배열.GetUpperBound(0)
                        If Temp_Name = "" Then
                            Temp_Name = 출고대장번호배열(J).Substring(0, 7)
                            NAME_TEMP = 출고대장번호배열(J).Substring(8)
                            현재.출고대장번호 = Temp_Name & vbNewLine & NAME_TEMP
                        Else
                            If 출고대장번호배열(J).Contains(Temp_Name) Then
                                NAME_TEMP = 출고대장번호배열(J).Substring(8)
                                현재.출고대장번호 = 현재.출고대장번호 & "-" & NAME_TEMP
                            Else
                                Temp_Name = 출고대장번호배열(J).Substring(0, 7)
                                NAME_TEMP = 출고대장번호배열(J).Substring(8)
                                현재.출고대장번호 = 현재.출고대장번호 & "," & 출고대장번호배열(J)
                            End If
                        End If
                    Next J
                End If

            Else
                ' A one-element empty array keeps the upper-bound test below valid when the list
                ' is blank.
                ReDim 출고대장번호배열(0)
            End If

            ' Site, customer and ledger number are written only when the order number changes, at
            ' a page break or for a multi-entry list. Otherwise only NO is written, with a leading
            ' apostrophe so Excel keeps it as text.
            If 현재.주문서번호 <> 이전.주문서번호 Or HEAD_FLAG = True Or 출고대장번호배열.GetUpperBound(0) > 0 Then
                Call EXCELL_CELL_EDIT("A", ROWS, 현재.출고대장번호, ExcelApp, mysheet)
                Call EXCELL_CELL_EDIT("B", ROWS, 현재.현장명, ExcelApp, mysheet)
                Call EXCELL_CELL_EDIT("B", ROWS + 1, 현재.납품처, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("A", ROWS, "'" & 현재.NO, ExcelApp, mysheet)
            End If
            Call GET_POOM_NAME(현재.품명, 현재.장단축, 현재.제품코드)
            Call EXCELL_CELL_EDIT("C", ROWS, 현재.도면, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D", ROWS, 현재.비표준, ExcelApp, mysheet)
            ' Each column from here on follows the same rule: the value is written when it differs
            ' from the previous row, on a new page or when it is empty. Otherwise a single
            ' double-quote character is written as a ditto mark.
            If 현재.품명 <> 이전.품명 Or HEAD_FLAG = True Or 현재.품명 = "" Then

                ' An item name containing "@" fills both rows of the slot. A name without "@" goes
                ' only on the lower row.
                If 현재.품명.Contains("@") Then
                    BIGO_SPLIT = 현재.품명.Split("@")
                    Call EXCELL_CELL_EDIT("E", ROWS, Trim(BIGO_SPLIT(0)), ExcelApp, mysheet)
                    If BIGO_SPLIT.GetUpperBound(0) > 0 Then
                        Call EXCELL_CELL_EDIT("E", ROWS + 1, Trim(BIGO_SPLIT(1)), ExcelApp, mysheet)
                    End If

                Else
                    Call EXCELL_CELL_EDIT("E", ROWS + 1, 현재.품명, ExcelApp, mysheet)
                End If

            Else

                If 현재.품명.Contains("@") Then
                    Call EXCELL_CELL_EDIT("E", ROWS, """", ExcelApp, mysheet)
                    Call EXCELL_CELL_EDIT("E", ROWS + 1, """", ExcelApp, mysheet)
                Else
                    Call EXCELL_CELL_EDIT("E", ROWS, """", ExcelApp, mysheet)
                End If
            End If

            If 현재.수량 <> 이전.수량 Or HEAD_FLAG = True Or 현재.수량 = "" Then
                Call EXCELL_CELL_EDIT("F", ROWS, 현재.수량, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("F", ROWS, """", ExcelApp, mysheet)
            End If

            ' When an equipment number list is present, the direction list replaces the single
            ' direction before the comparison.
            If 현재.장비번호_LIST <> "" Then
                현재.방향 = 현재.방향_LIST

                If 현재.방향 <> 이전.방향 Or HEAD_FLAG = True Or 현재.방향 = "" Then

                    Call EXCELL_CELL_EDIT("G", ROWS, 현재.방향, ExcelApp, mysheet)
                Else
                    Call EXCELL_CELL_EDIT("G", ROWS, """", ExcelApp, mysheet)
                End If


            Else


                If 현재.방향 <> 이전.방향 Or HEAD_FLAG = True Or 현재.방향 = "" Then

                    Call EXCELL_CELL_EDIT("G", ROWS, 현재.방향, ExcelApp, mysheet)
                Else
                    Call EXCELL_CELL_EDIT("G", ROWS, """", ExcelApp, mysheet)
                End If
            End If
            If 현재.풍량 <> 이전.풍량 Or HEAD_FLAG = True Or 현재.풍량 = "" Then
                Call EXCELL_CELL_EDIT("H", ROWS, 현재.풍량, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("H", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.정압 <> 이전.정압 Or HEAD_FLAG = True Or 현재.정압 = "" Then
                Call EXCELL_CELL_EDIT("H", ROWS + 1, 현재.정압, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("H", ROWS + 1, """", ExcelApp, mysheet)
            End If
            If 현재.온도 <> 이전.온도 Or HEAD_FLAG = True Or 현재.온도 = "" Then
                Call EXCELL_CELL_EDIT("I", ROWS, 현재.온도, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("I", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.철판 <> 이전.철판 Or HEAD_FLAG = True Or 현재.철판 = "" Then
                Call EXCELL_CELL_EDIT("J", ROWS, 현재.철판, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("J", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.형강 <> 이전.형강 Or HEAD_FLAG = True Or 현재.형강 = "" Then
                Call EXCELL_CELL_EDIT("K", ROWS, 현재.형강, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("K", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.MOTOR <> 이전.MOTOR Or HEAD_FLAG = True Or 현재.MOTOR = "" Then
                Call EXCELL_CELL_EDIT("L", ROWS, 현재.MOTOR, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("L", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.베어링 <> 이전.베어링 Or HEAD_FLAG = True Or 현재.베어링 = "" Then
                Call EXCELL_CELL_EDIT("M", ROWS, 현재.베어링, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("M", ROWS, """", ExcelApp, mysheet)
            End If
            If 현재.펜풀리 <> 이전.펜풀리 Or HEAD_FLAG = True Or 현재.펜풀리 = "" Then
                Call EXCELL_CELL_EDIT("N", ROWS, 현재.펜풀리, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("N", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.모터풀리 <> 이전.모터풀리 Or HEAD_FLAG = True Or 현재.모터풀리 = "" Then
                Call EXCELL_CELL_EDIT("O", ROWS, 현재.모터풀리, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("O", ROWS, """", ExcelApp, mysheet)
            End If

            If 현재.벨트 <> 이전.벨트 Or HEAD_FLAG = True Or 현재.벨트 = "" Then
                Call EXCELL_CELL_EDIT("P", ROWS, 현재.벨트, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("P", ROWS, """", ExcelApp, mysheet)
            End If

            ' A delivery date of eight or more characters becomes month/day, with Val dropping
            ' leading zeros. Example: characters "03" and "15" give '3/15. The previous row gets
            ' the same conversion so both sides compare in the same form.
            If Len(현재.납품예정) >= 8 Then
                현재.납품예정 = "'" & Val(Mid(현재.납품예정, 5, 2)) & "/" & Val(Mid(현재.납품예정, 7, 2))
            End If
            If Len(이전.납품예정) >= 8 Then
                이전.납품예정 = "'" & Val(Mid(이전.납품예정, 5, 2)) & "/" & Val(Mid(이전.납품예정, 7, 2))
            End If

            If 현재.납품예정 <> 이전.납품예정 Or HEAD_FLAG = True Or 현재.납품예정 = "" Then
                Call EXCELL_CELL_EDIT("Q", ROWS, 현재.납품예정, ExcelApp, mysheet)
            Else
                Call EXCELL_CELL_EDIT("Q", ROWS, """", ExcelApp, mysheet)
            End If


            ' The equipment number is appended to the memo unless it is already there, on both
            ' records, so the memo comparison sees matching text.
            If 현재.장비번호 <> "" Then
                If 현재.비고.Contains(현재.장비번호) = False Then
                    현재.비고 = 현재.비고 & 현재.장비번호

                End If

            End If
            If 이전.장비번호 <> "" Then
                If 이전.비고.Contains(이전.장비번호) = False Then
                    이전.비고 = 이전.비고 & 이전.장비번호
                End If
            End If
            ' Unlike the other columns, an unchanged memo leaves column R blank instead of writing
            ' a ditto mark.
            If 현재.비고 <> 이전.비고 Or HEAD_FLAG = True Or 현재.비고 = "" Then
                Call EXCELL_CELL_EDIT("R", ROWS, 현재.비고, ExcelApp, mysheet)
            End If
        Next I


        ' The workbook is saved in place over the copied file chosen above.
        ExcelApp.ActiveWorkbook.Save()

        MsgBox("출력이 완료되었습니다.")

seterr:
        If Err.Number <> 0 Then


            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "작업지시서출력오류")
            Exit Sub

        End If


        ExcelApp.visible = True

    End Sub

End Class
End Namespace
