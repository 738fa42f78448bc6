' Fills an order-sheet workbook in Excel from the form's fields and its line-item grid, then saves
' it. EXCELL_OPEN assigns the shared fields ExcelApp, xlBook and mysheet, and every write targets
' the active sheet of the workbook opened from OPEN_주문서화일. Header data goes into rows 1 to 6,
' paint and special notes and change notes into row 19, and grid items from row 9 down, skipping
' rows 19 to 23. Grid values are routed to sheet columns by column name, so the grid's column
' order decides how some cells combine. Any runtime error jumps to ERR_SUB and the function
' returns False.
Imports System.Runtime.InteropServices.Marshal


Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the sheet is filled and saved, and False when any step raises an error. On
    ''' success Excel is left visible with the workbook open.
    ''' </summary>
    Function EXCELL_OPEN() As Boolean
        Dim i As Integer
        Dim cost As Double
        Dim temp_주문취소 As Integer

        '-------------------------------------------------
        Dim k, ROW As Integer
        Dim temp_txt As String
        Dim tempSTR As String
        '-------------------------------------------------
        Dim STR() As String
        '-------------------------------------------------

        EXCELL_OPEN = True

        ' Execution reaches ERR_SUB on the normal path as well. Err.Number is then 0, so the True
        ' set above stands.
        On Error GoTo ERR_SUB

        ExcelApp = Module_영업관리.START_EXCELL

        ExcelApp.visible = False

        ExcelApp.Workbooks.Open(OPEN_주문서화일)
        xlBook = ExcelApp.Workbooks
        ' mysheet is the active sheet of the workbook just opened, and every Cells and Range call
        ' below writes to it.
        mysheet = ExcelApp.ActiveSheet

        ExcelApp.visible = True

        mysheet.Cells(1, 1).Value = "주문번호:" & TB주문서번호.Text

        ' Picks the amount cell: a total above 0 prints 발주금액, otherwise a non-empty estimate
        ' prints 예상금액, otherwise a bare label. Any VAT text other than VAT별도 is appended in
        ' parentheses, e.g. total "0", estimate "500000" and VAT "VAT포함" give "예상금액 :
        ' \500000(VAT포함)".
        If Val(주문서_합계.Text) > 0 Then
            If TB부가세.Text = "VAT별도" Then
                mysheet.Cells(1, 5).Value = "발주금액 : \" & 주문서_합계.Text
            Else
                mysheet.Cells(1, 5).Value = "발주금액 : \" & 주문서_합계.Text & "(" & TB부가세.Text & ")"
            End If

        ElseIf 예상금액.Text <> "" Then

            If TB부가세.Text = "VAT별도" Then
                mysheet.Cells(1, 5).Value = "예상금액 : \" & 예상금액.Text
            Else
                mysheet.Cells(1, 5).Value = "예상금액 : \" & 예상금액.Text & "(" & TB부가세.Text & ")"
            End If
        Else
            If TB부가세.Text = "VAT별도" Then
                mysheet.Cells(1, 5).Value = "발주금액 : \"
            Else
                mysheet.Cells(1, 5).Value = "발주금액 : \" & "      (" & TB부가세.Text & ")"
            End If
        End If


        mysheet.Cells(1, 9).Value = "작성자:" & CB작성자.Text & "     인"

        mysheet.Cells(2, 1).Value = "발주처:" & TB발주처.Text

        ' When the second payment-terms box still holds its placeholder pattern, only the first
        ' box is written.
        If TB결재조건1.Text = "계(%),중(%),잔(%),A/S(%)" Then
            mysheet.Cells(2, 5).Value = "결재조건:" & TB결재조건.Text
        Else
            mysheet.Cells(2, 5).Value = "결재조건:" & TB결재조건.Text & "   " & TB결재조건1.Text
        End If

        ' Takes characters 3–4, 5–6 and 7–8 of the receipt date, which fits a yyyyMMdd string:
        ' two-digit year, month and day. No 일 suffix is added here, unlike the due date below.
        mysheet.Cells(2, 9).Value = "작성일:" & Mid(TB접수일, 3, 2) & "년" & Mid(TB접수일, 5, 2) & "월" & Mid(TB접수일, 7, 2)

        mysheet.Cells(3, 1).Value = "현장명:" & TB현장명.Text

        ' Each contact part is added only when its box is non-empty, with its own prefix, so
        ' missing fields leave no stray commas.
        mysheet.Cells(3, 5).Value = "발주자: " & TB고객담당자.Text & IIf(TB직급.Text = "", "", "(" & TB직급.Text & ")") & IIf(TBTEL.Text = "", "", ",TEL:" & TBTEL.Text) & IIf(TBHP.Text = "", "", ",HP:" & TBHP.Text) & IIf(TBFAX.Text = "", "", ",FAX:" & TBFAX.Text) & IIf(TB메일.Text = "", "", ",mail:" & TB메일.Text)

        mysheet.Cells(4, 1).Value = "발주번호:" & TB고객관리번호.Text


        mysheet.Cells(4, 5).Value = "납품처:" & TB납품장소.Text
        mysheet.Cells(4, 10).Value = "방진업체: " & CB방진업체.Text

        mysheet.Cells(5, 1).Value = "납품조건:" & CB운송.Text
        ' The due date uses characters 1–4, 5–6 and 7–8, giving a four-digit year, month and day.
        mysheet.Cells(5, 3).Value = "납기:" & Mid(TB요청납기, 1, 4) & "년" & Mid(TB요청납기, 5, 2) & "월" & Mid(TB요청납기, 7, 2) & "일"

        If TB인수자.Text <> "" Then
            mysheet.Cells(5, 5).Value = "인수자:" & TB인수자.Text & "       TEL:" & TBTEL1.Text
        End If

        ' The motor supplier is tagged 사급 when the checkbox is set and 구매 otherwise.
        If 모터사급.Checked = True Then
            mysheet.Cells(5, 10).Value = "모타업체: " & TB모터구매.Text & "(사급)"
        Else
            mysheet.Cells(5, 10).Value = "모타업체: " & TB모터구매.Text & "(구매)"
        End If


        mysheet.Cells(6, 1).Value = "포장방법:" & CB포장방법.Text

        ' Only fan and cover colours go into this cell. Non-standard primer, middle and top coats
        ' are reported with the special notes, so the cell can be empty when only those differ.
        temp_txt = ""
        If CB팬색상.Text <> "표준" Then temp_txt &= "팬색상(" & CB팬색상.Text & ") "
        If CB커버색상.Text <> "표준" Then temp_txt &= "커버색상(" & CB커버색상.Text & ") "

        If CB팬색상.Text = "표준" And CB하도.Text = "표준" And CB중도.Text = "표준" And CB상도.Text = "표준" And CB커버색상.Text = "표준" Then
            mysheet.Cells(6, 3).Value = "도장지정사양:표준"
        Else
            mysheet.Cells(6, 3).Value = temp_txt
        End If

        ' The agent cell shows name and TEL, name only or TEL only. It is not written when both
        ' are empty.
        If TB모터대리점.Text <> "" And TB모터대리점TEL.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & TB모터대리점.Text & "     TEL : " & TB모터대리점TEL.Text
        ElseIf TB모터대리점.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & TB모터대리점.Text
        ElseIf TB모터대리점TEL.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & "          TEL : " & TB모터대리점TEL.Text
        End If

        ' Strips heading labels from the form's own text boxes, because the sheet adds its own
        ' headings. The label-plus-newline form goes first so its line break is removed too.
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("주문변경사항" & vbNewLine, "")
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("주문변경사항", "")
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("변경사항:", "")

        TB특이사항.Text = TB특이사항.Text.Replace("특이사항" & vbNewLine, "")
        TB특이사항.Text = TB특이사항.Text.Replace("특이사항", "")
        TB특이사항.Text = TB특이사항.Text.Replace("제작특별사항:", "")


        If TB주문변경사항.Text.Contains("주문변경사항" & vbNewLine) = True Then

        ElseIf TB주문변경사항.Text.Contains("주문변경사항") = True Then

        End If

        If TB특이사항.Text.Contains("특이사항" & vbNewLine) = True Then


        ElseIf TB특이사항.Text.Contains("특이사항") = True Then

        End If

        ' Builds the non-standard coat list one entry per line. A line break is added only between
        ' entries.
        temp_txt = ""
        If CB하도.Text <> "표준" Then temp_txt &= "하도(" & CB하도.Text & ") "


        If CB중도.Text <> "표준" Then

            If temp_txt <> "" Then
                temp_txt &= vbNewLine
            End If
            temp_txt = temp_txt & "중도(" & CB중도.Text & ") "

        End If

        If CB상도.Text <> "표준" Then
            If temp_txt <> "" Then
                temp_txt &= vbNewLine
            End If
            temp_txt = temp_txt & "상도(" & CB상도.Text & ") "
        End If


        ' Skipped when there are neither notes nor coat entries. Otherwise the text is split into
        ' lines by turning CRLF into "|" and splitting, so a literal "|" in the notes also starts
        ' a new line.
        If TB특이사항.Text = "" And temp_txt = "" Then
        Else

            '특이사항 6줄에서 8줄까지 확대
            '--------------------------------------------------------------------------------------------------------------------------------------
            STR = TB특이사항.Text.Replace(vbNewLine, "|").Split("|")
            If temp_txt = "" Then
                STR = TB특이사항.Text.Replace(vbNewLine, "|").Split("|")
            Else
                ' The coat list goes under a heading and ahead of the notes, so coat lines count
                ' toward the line limit below.
                temp_txt = "* 페인트지정사양:" & vbNewLine & temp_txt & vbNewLine & TB특이사항.Text
                STR = temp_txt.Replace(vbNewLine, "|").Split("|")
            End If
            '--------------------------------------------------------------------------------------------------------------------------------------

            If STR.GetUpperBound(0) > 6 Then
                '6줄에서 8줄까지 확대

                temp_txt = "제작특별사항:" & vbNewLine & STR(0) & vbNewLine & STR(1) & vbNewLine & STR(2) & vbNewLine & STR(3) & vbNewLine & STR(4) & vbNewLine & STR(5)

                mysheet.Cells(19, 1).Value = temp_txt

                temp_txt = ""
                For i = 6 To STR.GetUpperBound(0)
                    If temp_txt <> "" Then
                        temp_txt &= vbNewLine
                    End If
                    temp_txt &= STR(i)
                Next
                mysheet.Cells(19, 6).Value = temp_txt
            Else
                '6줄로 한정
                '----------------------------------------------------------------------------------------------------------------
                If temp_txt = "" Then
                    ' temp_txt has not changed since the split above, so this rebuilds the same
                    ' array. All lines are rejoined into A19.
                    STR = TB특이사항.Text.Replace(vbNewLine, "|").Split("|")
                Else
                    STR = temp_txt.Replace(vbNewLine, "|").Split("|")
                End If
                '----------------------------------------------------------------------------------------------------------------

                temp_txt = ""
                For i = 0 To STR.GetUpperBound(0)
                    If temp_txt <> "" Then
                        temp_txt &= vbNewLine
                    End If
                    temp_txt &= STR(i)
                Next
                mysheet.Cells(19, 1).Value = "제작특별사항:" & vbNewLine & temp_txt

            End If
        End If

        If TB주문변경사항.Text = "" Then

        Else

            ' Change notes go to M19 under their own heading, apart from the special notes.
            mysheet.Cells(19, 13).Value = "변경사항:" & vbNewLine & TB주문변경사항.Text

        End If


        '---------------------------------------------------------------------------------
        If TB주문취소.Checked Then

            ' For a cancelled order, A1:R1 is centred, merged and overwritten with 주문취소, replacing
            ' the order-number text in A1. -5002 is Excel's context reading order.
            mysheet.Range("A1:R1").Select()
            With ExcelApp.Selection
                .HorizontalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = -5002
                .MergeCells = False
            End With

            ExcelApp.Selection.Merge()
            ExcelApp.ActiveCell.FormulaR1C1 = "주문취소"
        End If


        '------------------------------------------------------------------------------------------------------
        '   제목 출력공정
        '------------------------------------------------------------------------------------------------------------------------------------------------------------------
        ROW = 8
        ' Stops one short of RowCount, so the grid's last row is left out. That row is the new-row
        ' placeholder when the grid allows adding rows.
        For i = 0 To DataGridViewList.RowCount - 2

            temp_주문취소 = 0

            If DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, i).Value Is System.DBNull.Value Then
                temp_주문취소 = 1
            ElseIf DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, i).Value = False Then
                temp_주문취소 = 1
            Else
                temp_주문취소 = 0
            End If


            ' ROW starts at 8 and is raised before writing, so the first item lands on row 9. The
            ' eleventh item would hit row 19 and jumps to 24, keeping 19–23 for the notes block.
            ROW = ROW + 1

            If ROW = 19 Then
                ROW = 24
            End If

            ' Default serial number, overwritten if the grid has a NO column.
            mysheet.Cells(ROW, 1).Value = i + 1
            tempSTR = ""

            For k = 0 To DataGridViewList.ColumnCount - 1

                ' Columns with COUMN_TYPE 0 are treated as numeric, so DBNull becomes "0". Other
                ' columns turn DBNull into "". The 수량 and 단가 checks treat "0" as empty.
                If COUMN_TYPE(k) = 0 Then
                    If DataGridViewList.Item(k, i).Value Is System.DBNull.Value Then
                        temp_txt = "0"
                    Else
                        temp_txt = DataGridViewList.Item(k, i).Value.ToString
                    End If
                Else
                    If DataGridViewList.Item(k, i).Value Is System.DBNull.Value Then
                        temp_txt = ""
                    Else
                        temp_txt = DataGridViewList.Item(k, i).Value
                    End If
                End If


                If DataGridViewList.Columns(k).Name = "NO" Then
                    mysheet.Cells(ROW, 1).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "품명" Then
                    mysheet.Cells(ROW, 2).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "옥내외" Then

                    ' Appends the indoor/outdoor value to the name already in column B, defaulting
                    ' to -내. This needs 품명 to come before 옥내외 in column order.
                    If temp_txt = "" Then
                        mysheet.Cells(ROW, 2).Value = mysheet.Cells(ROW, 2).value & "-내"
                    Else
                        mysheet.Cells(ROW, 2).Value = mysheet.Cells(ROW, 2).value & "-" & temp_txt
                    End If
                    '-----------------------------------------------------------------------------------------

                ElseIf DataGridViewList.Columns(k).Name = "수량" Then


                    ' cost keeps the quantity for the 단가 branch. A zero quantity leaves C blank
                    ' and makes any amount 0.
                    If temp_txt <> "0" Then
                        mysheet.Cells(ROW, 3).Value = temp_txt
                        cost = Val(temp_txt)
                    Else
                        mysheet.Cells(ROW, 3).Value = ""
                        cost = 0
                    End If

                ElseIf DataGridViewList.Columns(k).Name = "방향" Then

                    If temp_txt = "" Then
                        mysheet.Cells(ROW, 4).Value = Nothing
                    Else
                        mysheet.Cells(ROW, 4).Value = temp_txt
                    End If

                ElseIf DataGridViewList.Columns(k).Name = "풍량" And temp_txt <> "" Then
                    mysheet.Cells(ROW, 5).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "정압" And temp_txt <> "" Then


                    ' Joins airflow and static pressure as "airflow/pressure" with a leading
                    ' apostrophe so Excel keeps it as text. For example, 300 and 50 show as 300/50
                    ' instead of being parsed as a date or fraction.
                    If CStr(mysheet.Cells(ROW, 5).Value) = "" Then
                        mysheet.Cells(ROW, 5).Value = "'" & CStr(mysheet.Cells(ROW, 5).Value) & "/" & temp_txt
                    Else
                        mysheet.Cells(ROW, 5).Value = "'" & CStr(mysheet.Cells(ROW, 5).Value) & "/" & temp_txt
                    End If


                ElseIf DataGridViewList.Columns(k).Name = "온도" And temp_txt <> "" Then
                    mysheet.Cells(ROW, 6).Value = "'" & temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "HP" And temp_txt <> "" Then
                    ' tempSTR is reset per row and builds the motor spec in column G from HP, P, V
                    ' and HZ in column order. For example, 5, 4, 380 and 60 give "5x4x380x60".
                    mysheet.Cells(ROW, 7).Value = temp_txt
                    tempSTR = temp_txt
                ElseIf DataGridViewList.Columns(k).Name = "P" And temp_txt <> "" Then
                    If tempSTR <> "" Then
                        tempSTR &= "x" & temp_txt
                    Else
                        tempSTR = temp_txt
                    End If
                    mysheet.Cells(ROW, 7).Value = "'" & tempSTR


                ElseIf DataGridViewList.Columns(k).Name = "V" And temp_txt <> "" Then
                    If tempSTR <> "" Then
                        tempSTR &= "x" & temp_txt
                    Else
                        tempSTR = temp_txt
                    End If
                    mysheet.Cells(ROW, 7).Value = "'" & tempSTR

                ElseIf DataGridViewList.Columns(k).Name = "HZ" And temp_txt <> "" Then

                    If tempSTR <> "" Then
                        tempSTR &= "x" & temp_txt
                    Else
                        tempSTR = temp_txt
                    End If
                    mysheet.Cells(ROW, 7).Value = "'" & tempSTR

                ElseIf DataGridViewList.Columns(k).Name = "사양" Then

                    ' An empty spec is shown as "-".
                    If temp_txt = "" Then
                        mysheet.Cells(ROW, 9).Value = "-"
                    Else
                        mysheet.Cells(ROW, 9).Value = temp_txt
                    End If


                ElseIf DataGridViewList.Columns(k).Name = "케이싱" Then
                    mysheet.Cells(ROW, 10).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "임펠라" Then
                    mysheet.Cells(ROW, 11).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "축" Then
                    mysheet.Cells(ROW, 12).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "납품예정" Then
                    mysheet.Cells(ROW, 13).Value = temp_txt
                    '-----------------------------------------------------------------------------------------

                ElseIf DataGridViewList.Columns(k).Name = "단가" And temp_txt <> "0" Then

                    ' The amount in column O is unit price times the quantity kept in cost, e.g.
                    ' 150000 × 3 = 450000. This needs 수량 before 단가 in column order.
                    mysheet.Cells(ROW, 14).Value = temp_txt
                    mysheet.Cells(ROW, 15).Value = Val(temp_txt) * cost

                ElseIf DataGridViewList.Columns(k).Name = "장비번호" Then

                    mysheet.Cells(ROW, 16).Value = temp_txt

                ElseIf DataGridViewList.Columns(k).Name = "비고" Then

                    mysheet.Cells(ROW, 17).Value = temp_txt

                End If
            Next

            ' When 주문취소(i) is 1, the row A:R gets Arial strikethrough, column L is set to "0", and
            ' the row font is then set to palette colour 3.
            If 주문취소(i) = 1 Then
                mysheet.Range("A" & ROW & ":R" & ROW).Select()

                With ExcelApp.Selection.Font

                    .Name = "Arial"
                    .FontStyle = "보통"
                    .Strikethrough = True
                    .Superscript = False
                    .Subscript = False
                    .OutlineFont = False
                    .Shadow = False
                    .Underline = xlUnderlineStyleNone
                    .ColorIndex = xlAutomatic
                End With

                mysheet.Range("L" & ROW).Select()

                ExcelApp.ActiveCell.FormulaR1C1 = "0"

                mysheet.Range("A" & ROW & ":R" & ROW & "").Select()
                ExcelApp.Selection.Font.ColorIndex = 3

            End If

        Next i

        ' Saves over the file that was opened, in its place.
        ExcelApp.ActiveWorkbook.Save()

' On the error path the function returns False here and skips the line below.
ERR_SUB:
        If Err.Number <> 0 Then
            Return False
        End If

        ExcelApp.visible = True


    End Function



End Class
End Namespace
