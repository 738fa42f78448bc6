' Fills an Excel order-sheet template from this form's header controls, note boxes and order-line
' grid, then saves the workbook in place. EXCELL_OPEN opens the file named by OPEN_주문서화일, keeps
' the Excel application and active sheet in the shared fields ExcelApp, xlBook and mysheet, and
' writes fixed cells top to bottom: header rows 1–6, the notes block in row 19, then one sheet row
' per grid row from row 9. It reports failure by returning False.
Namespace ObnoNia
Partial Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    Public Function EXCELL_OPEN() As Boolean
        EXCELL_OPEN = True
        ' Any runtime error jumps to err_, skipping everything after it, including the save. Excel
        ' is already visible by then, so a failed call can leave a partly filled, unsaved sheet on
        ' screen.
        On Error GoTo err_

        '문서열기
        ExcelApp = START_EXCELL()

        ' The workbook is opened while Excel is hidden and shown again before the cells are
        ' filled.
        ExcelApp.visible = False
        ExcelApp.Workbooks.Open(OPEN_주문서화일)

        xlBook = ExcelApp.Workbooks
        ' Every write below goes to the sheet that is active right after opening, so the
        ' template's first visible sheet must be the order sheet.
        mysheet = ExcelApp.ActiveSheet

        ExcelApp.visible = True
        '*********************************** 헤더1
        mysheet.Cells(1, 1).Value = "주문번호:" & TB주문서번호.Text
        '*********************************** 헤더2
        If Val(주문서_합계.Text) > 0 Then
            ' Only the exact text VAT별도 omits the parenthesised VAT note. Any other value,
            ' including an empty one, is appended after the amount.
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
                mysheet.Cells(1, 5).Value = "발주금액 : \      (" & TB부가세.Text & ")"
            End If
        End If
        '*********************************** 헤더3
        mysheet.Cells(1, 9).Value = "작성자:" & CB작성자.Text & "     인"
        '*********************************** 상단 테이블
        mysheet.Cells(2, 1).Value = "발주처:" & TB발주처.Text
        ' TB결재조건1 is appended only when it differs from this literal placeholder text.
        If TB결재조건1.Text = "계(%),중(%),잔(%),A/S(%)" Then
            mysheet.Cells(2, 5).Value = "결재조건:" & TB결재조건.Text
        Else
            mysheet.Cells(2, 5).Value = "결재조건:" & TB결재조건.Text & "   " & TB결재조건1.Text
        End If
        ' Characters 3–4, 5–6 and 7–8 become year, month and day. For 20140813 this writes
        ' 작성일:14년08월13, with no trailing 일 unlike the delivery date below.
        mysheet.Cells(2, 9).Value = "작성일:" & Mid(TB접수일, 3, 2) & "년" & Mid(TB접수일, 5, 2) & "월" & Mid(TB접수일, 7, 2)
        '세번째줄
        mysheet.Cells(3, 1).Value = "현장명:" & TB현장명.Text
        ' Each contact part is added only when its box is non-empty, so missing parts leave no
        ' stray comma or brackets.
        mysheet.Cells(3, 5).Value = "발주자: " & TB고객담당자.Text & IIf(TB직급.Text = "", "", "(" & TB직급.Text & ")") & IIf(TBTEL.Text <> "", ",TEL:" & TBTEL.Text, "") & IIf(TBHP.Text <> "", ",HP:" & TBHP.Text, "") & IIf(TBFAX.Text <> "", ",FAX:" & TBFAX.Text, "") & IIf(TB메일.Text <> "", ",mail:" & TB메일.Text, "")
        '네번째줄
        mysheet.Cells(4, 1).Value = "발주번호:" & TB고객관리번호.Text
        mysheet.Cells(4, 5).Value = "납품처:" & TB납품장소.Text
        mysheet.Cells(4, 10).Value = "방진업체: " & CB방진업체.Text
        '다섯번째줄
        mysheet.Cells(5, 1).Value = "납품조건:" & CB운송.Text
        ' Unlike 작성일, the delivery date keeps four year digits: 20140813 becomes 납기:2014년08월13일.
        mysheet.Cells(5, 3).Value = "납기:" & Mid(TB요청납기, 1, 4) & "년" & Mid(TB요청납기, 5, 2) & "월" & Mid(TB요청납기, 7, 2) & "일"
        If TB인수자.Text <> "" Then
            mysheet.Cells(5, 5).Value = "인수자:" & TB인수자.Text & "       TEL:" & TBTEL1.Text
        End If
        '모터업체
        If 모터사급.Checked = True Then
            mysheet.Cells(5, 10).Value = "모타업체: " & TB모터구매.Text & "(사급)"
        Else
            mysheet.Cells(5, 10).Value = "모타업체: " & TB모터구매.Text & "(구매)"
        End If

        mysheet.Cells(6, 1).Value = "포장방법:" & CB포장방법.Text

        '2014-08-13 수정
        Dim 도장사양 As String = ""
        ' Only fan and cover colours go into F6 (column 3 of row 6). The 하도/중도/상도 coats are
        ' reported in the row-19 notes instead.
        If CB팬색상.Text <> "표준" Then
            도장사양 = 도장사양 & "팬색상" & "(" & CB팬색상.Text & ")" & " "
        End If
        If CB커버색상.Text <> "표준" Then
            도장사양 = 도장사양 & "커버색상" & "(" & CB커버색상.Text & ")" & " "
        End If
        ' When fan and cover are standard but a coat is not, 도장사양 is still empty here and the cell
        ' gets an empty string.
        If CB팬색상.Text = "표준" And CB하도.Text = "표준" And CB중도.Text = "표준" And CB상도.Text = "표준" And CB커버색상.Text = "표준" Then
            mysheet.Cells(6, 3).Value = "도장지정사양:표준"
        Else
            mysheet.Cells(6, 3).Value = 도장사양
        End If
        '        대리점 TEL = TB모터대리점 +  TEL = TB모터대리점TEL
        If TB모터대리점.Text <> "" And TB모터대리점TEL.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & TB모터대리점.Text & "     TEL : " & TB모터대리점TEL.Text
        ElseIf TB모터대리점.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & TB모터대리점.Text
        ElseIf TB모터대리점TEL.Text <> "" Then
            mysheet.Cells(6, 8).Value = "대리점 : " & "          " & "TEL : " & TB모터대리점TEL.Text
        End If
        ' These replacements change the form's own text boxes, not just the sheet. Removing the
        ' label together with its line break first keeps a bare label from leaving an empty first
        ' line.
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("주문변경사항" & vbCrLf, "")
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("주문변경사항", "")
        TB주문변경사항.Text = TB주문변경사항.Text.Replace("변경사항:", "")
        TB특이사항.Text = TB특이사항.Text.Replace("특이사항" & vbCrLf, "")
        TB특이사항.Text = TB특이사항.Text.Replace("특이사항", "")
        TB특이사항.Text = TB특이사항.Text.Replace("제작특별사항:", "")

        If TB주문변경사항.Text.Contains("주문변경사항" & vbCrLf) Then
        ElseIf TB주문변경사항.Text.Contains("주문변경사항") Then
        End If
        If TB특이사항.Text.Contains("특이사항" & vbCrLf) Then
        ElseIf TB특이사항.Text.Contains("특이사항") Then
        End If
        Dim s As String() = Nothing
        Dim i, ii As Integer
        Dim j, k As String
        Dim pp As Double

        도장사양 = ""
        ' Non-standard coats are collected one per line, joined by CrLf, so they can be split into
        ' lines with the notes below.
        If CB하도.Text <> "표준" Then
            도장사양 = 도장사양 & "하도" & "(" & CB하도.Text & ")" & " "
        End If
        If CB중도.Text <> "표준" Then
            If 도장사양 <> "" Then
                도장사양 = 도장사양 & vbCrLf
            End If
            도장사양 = 도장사양 & "중도" & "(" & CB중도.Text & ")" & " "
        End If
        If CB상도.Text <> "표준" Then
            If 도장사양 <> "" Then
                도장사양 = 도장사양 & vbCrLf
            End If
            도장사양 = 도장사양 & "상도" & "(" & CB상도.Text & ")" & " "
        End If
        ' When there are neither notes nor coat settings, row 19 is left as the template had it.
        If TB특이사항.Text = "" And 도장사양 = "" Then
        Else
            ' Lines are split by turning CrLf into "|", so a "|" typed inside the notes also
            ' starts a new line.
            s = TB특이사항.Text.Replace(vbCrLf, "|").Split("|")
            If 도장사양 = "" Then
                s = TB특이사항.Text.Replace(vbCrLf, "|").Split("|")
            Else
                도장사양 = "* 페인트지정사양:" & vbCrLf & 도장사양 & vbCrLf & TB특이사항.Text
                s = 도장사양.Replace(vbCrLf, "|").Split("|")
            End If
            If s.GetUpperBound(0) > 6 Then
                도장사양 = "제작특별사항:" & vbCrLf & s(0) & vbCrLf & s(1) & vbCrLf & s(2) & vbCrLf & s(3) & vbCrLf & s(4) & vbCrLf & s(5)
                mysheet.Cells(19, 1).Value = 도장사양
                도장사양 = ""

                For i = 6 To s.GetUpperBound(0)
                    If 도장사양 <> "" Then
                        도장사양 = 도장사양 & vbCrLf
                    End If
                    도장사양 = 도장사양 & s(i)
                Next i
                mysheet.Cells(19, 6).Value = 도장사양
            Else
                도장사양 = ""
                For i = 0 To s.GetUpperBound(0)
                    If 도장사양 <> "" Then
                        도장사양 = 도장사양 & vbCrLf
                    End If
                    도장사양 = 도장사양 & s(i)
                Next i
                mysheet.Cells(19, 1).Value = "제작특별사항:" & vbCrLf & 도장사양
            End If
        End If
        If TB주문변경사항.Text = "" Then
        Else
            ' Change notes go to column 13 of row 19, beside the special-notes cells.
            mysheet.Cells(19, 13).Value = "변경사항:" & vbCrLf & TB주문변경사항.Text
        End If

        ' For a cancelled order, A1:R1 is merged and its value set to 주문취소. This replaces the
        ' order-number text written to A1 above.
        If TB주문취소.Checked = True Then
            '병합
            mysheet.Range("A1:R1").Select()
            With ExcelApp.Selection
                .HorizontalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                ' -5002 is Excel's xlContext reading order.
                .ReadingOrder = -5002
                .MergeCells = False
            End With
            ExcelApp.Selection.Merge()
            ExcelApp.ActiveCell.FormulaR1C1 = "주문취소"

        End If

        ' The row counter starts one above the first item row, because it is incremented before
        ' use. The first item therefore lands on row 9.
        Dim a As Integer = 8
        Dim 주문취소Check As Integer
        ' The loop stops one short of RowCount, so the last grid row is never written.
        For i = 0 To DataGridViewList.RowCount - 2
            주문취소Check = 0
            If DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, i).Value Is DBNull.Value Then
                주문취소Check = 1
            Else
                If DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, i).Value = False Then
                    주문취소Check = 1
                Else
                    주문취소Check = 0
                End If
            End If
            a = a + 1
            ' The tenth item would land on row 19, which holds the notes block. It jumps to row 24
            ' instead, so rows 19–23 never get items.
            If a = 19 Then a = 24
            ' The running number i+1 is the default and is overwritten when the grid has a NO
            ' column.
            mysheet.Cells(a, 1).Value = i + 1
            k = ""
            For ii = 0 To DataGridViewList.ColumnCount - 1
                ' In columns whose COUMN_TYPE entry is 0, a null becomes "0". In other columns it
                ' becomes "". The "0" is what the 수량 and 단가 branches test for.
                If COUMN_TYPE(ii) = 0 Then
                    If DataGridViewList.Item(ii, i).Value Is DBNull.Value Then
                        j = "0"
                    Else
                        j = DataGridViewList.Item(ii, i).Value.ToString
                    End If
                Else
                    If DataGridViewList.Item(ii, i).Value Is DBNull.Value Then
                        j = ""
                    Else
                        j = DataGridViewList.Item(ii, i).Value
                    End If
                End If

                ' Columns are matched by name, so grid column order matters. 품명 must come before
                ' 옥내외 (which appends to column B), 풍량 before 정압, HP before P/V/HZ, and 수량 before
                ' 단가.
                If DataGridViewList.Columns(ii).Name = "NO" Then
                    mysheet.Cells(a, 1).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "품명" Then
                    mysheet.Cells(a, 2).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "옥내외" Then
                    If j = "" Then
                        mysheet.Cells(a, 2).Value = mysheet.Cells(a, 2).Value & "-내"
                    Else
                        mysheet.Cells(a, 2).Value = mysheet.Cells(a, 2).Value & "-" & j
                    End If
                ElseIf DataGridViewList.Columns(ii).Name = "수량" Then
                    ' A quantity of "0" leaves the cell blank and sets pp to 0, so a later 단가
                    ' gives an amount of 0.
                    If j <> "0" Then
                        mysheet.Cells(a, 3).Value = j
                        pp = Val(j)
                    Else
                        mysheet.Cells(a, 3).Value = ""
                        pp = 0
                    End If
                ElseIf DataGridViewList.Columns(ii).Name = "방향" Then
                    If j = "" Then
                        mysheet.Cells(a, 4).Value = Nothing
                    Else
                        mysheet.Cells(a, 4).Value = j
                    End If
                ElseIf DataGridViewList.Columns(ii).Name = "풍량" And j <> "" Then
                    mysheet.Cells(a, 5).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "정압" And j <> "" Then
                    If CStr(mysheet.Cells(a, 5).Value) = "" Then
                        ' Both branches build the same text. The leading apostrophe makes Excel
                        ' keep values such as '1200/45 as text rather than parsing them.
                        mysheet.Cells(a, 5).Value = "'" & CStr(mysheet.Cells(a, 5).Value) & "/" & j
                    Else
                        mysheet.Cells(a, 5).Value = "'" & CStr(mysheet.Cells(a, 5).Value) & "/" & j
                    End If
                ElseIf DataGridViewList.Columns(ii).Name = "온도" And j <> "" Then
                    mysheet.Cells(a, 6).Value = "'" & j
                ElseIf DataGridViewList.Columns(ii).Name = "HP" And j <> "" Then
                    mysheet.Cells(a, 7).Value = j
                    ' k collects the motor rating for the current row. It is reset to "" for each
                    ' row. For example, HP 5, P 4, V 380 and HZ 60 give '5x4x380x60 in column 7.
                    k = j
                ElseIf DataGridViewList.Columns(ii).Name = "P" And j <> "" Then
                    If k <> "" Then
                        k = k & "x" & j
                    Else
                        k = j
                    End If
                    mysheet.Cells(a, 7).Value = "'" & k
                ElseIf DataGridViewList.Columns(ii).Name = "V" And j <> "" Then
                    If k <> "" Then
                        k = k & "x" & j
                    Else
                        k = j
                    End If
                    mysheet.Cells(a, 7).Value = "'" & k
                ElseIf DataGridViewList.Columns(ii).Name = "HZ" And j <> "" Then
                    If k <> "" Then
                        k = k & "x" & j
                    Else
                        k = j
                    End If
                    mysheet.Cells(a, 7).Value = "'" & k
                ElseIf DataGridViewList.Columns(ii).Name = "사양" Then
                    If j = "" Then
                        mysheet.Cells(a, 9).Value = "-"
                    Else
                        mysheet.Cells(a, 9).Value = j
                    End If
                ElseIf DataGridViewList.Columns(ii).Name = "케이싱" Then
                    mysheet.Cells(a, 10).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "임펠라" Then
                    mysheet.Cells(a, 11).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "축" Then
                    mysheet.Cells(a, 12).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "납품예정" Then
                    mysheet.Cells(a, 13).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "단가" And j <> "0" Then
                    mysheet.Cells(a, 14).Value = j
                    mysheet.Cells(a, 15).Value = Val(j) * pp
                ElseIf DataGridViewList.Columns(ii).Name = "장비번호" Then
                    mysheet.Cells(a, 16).Value = j
                ElseIf DataGridViewList.Columns(ii).Name = "비고" Then
                    mysheet.Cells(a, 17).Value = j
                End If
            Next
            ' A cancelled row is shown in the sheet with struck-through text in font colour index
            ' 3, red in the default palette.
            If 주문취소(i) = 1 Then
                mysheet.Range("A" & a & ":R" & a).Select()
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
                ' Column L of a cancelled row is overwritten with 0, replacing the 축 value written
                ' into column 12 above.
                mysheet.Range("L" & a).Select()
                ExcelApp.ActiveCell.FormulaR1C1 = "0"
                mysheet.Range("A" & a & ":R" & a & "").Select()
                With ExcelApp.Selection.Font
                    .ColorIndex = 3
                End With
            End If
        Next

        ' Save writes back to the opened template file itself, not to a new file.
        ExcelApp.ActiveWorkbook.Save()
' Normal completion also falls through this label. Err.Number is nonzero only when an error caused
' the jump, and then the function returns False.
err_:
        If Err.Number <> 0 Then
            EXCELL_OPEN = False
            Exit Function
        End If
        ' On success Excel is left open and visible with the saved sheet, and the function keeps
        ' its initial True result.
        ExcelApp.visible = True

    End Function

End Class
End Namespace
