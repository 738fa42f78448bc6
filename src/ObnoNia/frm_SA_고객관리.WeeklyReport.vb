' Turns one salesperson's work-log grid into a weekly activity report workbook, and keeps the
' grid's colours and the 고객불만 view in step with clicks. The print handler first derives twelve day
' keys from two start dates in 주간보고서_DATE. It then sorts the grid rows flagged for the weekly
' report into per-day slots. Finally it copies a template workbook to a per-person path and fills
' its cells from those slots. The cell-click handler repaints rows from the same weekly-report
' flag that the print handler filters on, and the 고객불만 handlers only forward a day choice to the
' display routine.
Namespace ObnoNia
Partial Public Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works in three phases (build day keys, bucket grid rows, write the sheet) and relies on
    ''' shared form state. 주간보고서_DATE(0) and (1) anchor the two halves of the report and (2)
    ''' supplies the title text. It also uses the two combo strings naming the person and the week,
    ''' App_Path, and the Excel objects ExcelApp, xlBook and mysheet.
    ''' </summary>
    Private Sub BT업무일지_출력_Click(sender As Object, e As EventArgs) Handles BT업무일지_출력.Click
        '업무번호 : 10 출장 , 20 부속개발, 30 사내업무 ,  40보류   ,50 임시저장      
        '            문서번호
        '            거래처
        '            날짜
        '            업무내용
        '            업무결과
        '            주간보고
        '            진행상태     ex) 진행  완료 보류 임시저장
        '            처리방법
        If Me.CB_영업담당_업무일지_SelectedIndex <= 0 Then
            ' An index of 0 or below means no single person is selected, and the report is built
            ' per person, so it stops here.
            MsgBox("업무일지 출력은 개인별로 출력 가능합니다.")
            Exit Sub
        End If

        Dim LOOP_CNT As Integer
        Dim COL_CNT As Integer
        Dim STOTE_FileNmae As String
        Dim 기간 As String
        Dim 주간금주 As Date
        Dim 주간일자() As String
        ' Six days by ten slots each. 주간내용 holds the text for days 0–5, 외근 holds the matching
        ' field/office flag, and 주간내용2 holds the text for days 6–11. A day keeps at most ten
        ' entries and further ones are dropped.
        Dim 주간내용(5, 9) As String
        Dim 외근(5, 9) As Integer
        Dim 주간내용2(5, 9) As String


        Dim COL_문서번호 As Integer
        Dim COL_문서구분 As Integer
        Dim COL_거래처 As Integer
        Dim COL_날짜 As Integer
        Dim COL_업무내용 As Integer
        Dim COL_업무결과 As Integer
        Dim COL_주보 As Integer
        Dim COL_진행여부 As Integer
        Dim COL_처리방법 As Integer

        Dim CH_STATE As String
        '"  주간일자  (0)09 , (1)10,(2)11,(3)12,(4)15 , (5)16 (6)17  ,
        '           (7)22, (8)23,(9)24   ,(10)29(11)30,(12)변수
        ReDim 주간일자(12)
        Dim WEEK_COUNT As Integer
        Dim 외근_내근 As Integer
        Dim 데이터_OK As Boolean
        Dim 처리내용 As String
        Dim GRID_출력시작줄 As Integer
        Dim 주간일자_INDEX As Integer


        '금요일부터

        주간금주 = 주간보고서_DATE(0)
        주간금주 = 주간금주.AddDays(1)

        ' Indices 0–5 are the six consecutive days after 주간보고서_DATE(0), formatted as yyyyMMdd so
        ' that they compare as text in date order.
        For LOOP_CNT = 0 To 5
            주간일자(LOOP_CNT) = Format(주간금주, "yyyyMMdd")
            주간금주 = 주간금주.AddDays(1)
        Next
        주간금주 = 주간보고서_DATE(1)
        주간금주 = 주간금주.AddDays(1)
        ' Indices 6–11 repeat this from 주간보고서_DATE(1); index 12 is never filled.
        For LOOP_CNT = 6 To 11
            주간일자(LOOP_CNT) = Format(주간금주, "yyyyMMdd")
            주간금주 = 주간금주.AddDays(1)
        Next
        ' Resetting to "" matters because an empty string marks a free slot while filling and the
        ' end of a day's list while printing the first six days.
        For COL_CNT = 0 To 5
            For LOOP_CNT = 0 To 9
                주간내용(COL_CNT, LOOP_CNT) = ""
                외근(COL_CNT, LOOP_CNT) = 0
            Next
            For LOOP_CNT = 0 To 9
                주간내용2(COL_CNT, LOOP_CNT) = ""
            Next
        Next

        ' DisplayIndex is passed to Item() as the column number, so these positions follow the
        ' on-screen column order.
        COL_문서구분 = 업무일지Grid.Columns("문서구분").DisplayIndex
        COL_문서번호 = 업무일지Grid.Columns("문서번호").DisplayIndex
        COL_거래처 = 업무일지Grid.Columns("거래처").DisplayIndex
        COL_날짜 = 업무일지Grid.Columns("날짜").DisplayIndex
        COL_업무내용 = 업무일지Grid.Columns("업무내용").DisplayIndex
        COL_업무결과 = 업무일지Grid.Columns("업무결과").DisplayIndex

        COL_주보 = 업무일지Grid.Columns("주간보고").DisplayIndex
        COL_진행여부 = 업무일지Grid.Columns("진행").DisplayIndex
        COL_처리방법 = 업무일지Grid.Columns("처리").DisplayIndex


        For LOOP_CNT = 0 To Me.업무일지Grid.RowCount - 1
            ' Rows whose weekly-report box is null or unchecked are left out of the report.
            If TypeOf (업무일지Grid.Item(COL_주보, LOOP_CNT).Value) Is DBNull Then
                GoTo CONTINUE_JUMP
            End If
            If 업무일지Grid.Item(COL_주보, LOOP_CNT).Value = False Then
                GoTo CONTINUE_JUMP
            End If
            ' Picks the first day key that is not earlier than the row's date. A row dated on the
            ' third generated day fails against keys 0 and 1 and lands on index 2. If no key
            ' matches, 주간일자_INDEX keeps the value from the previous row.
            For COL_CNT = 0 To 11
                If 업무일지Grid.Item(COL_날짜, LOOP_CNT).Value <= 주간일자(COL_CNT) Then
                    주간일자_INDEX = COL_CNT
                    Exit For
                End If
            Next
            외근_내근 = 0
            데이터_OK = False
            처리내용 = ""
            ' Type 10 text joins 거래처, 진행, 처리 and 업무내용 with dashes. Other types produce 거래처(진행)
            ' followed by 업무내용-업무결과.
            If Me.업무일지Grid.Item(COL_문서구분, LOOP_CNT).Value = 10 Then
                '출장:    업체1(업체방문) - 세부내용
                처리내용 = Me.업무일지Grid.Item(COL_거래처, LOOP_CNT).Value
                처리내용 += "-" & Me.업무일지Grid.Item(COL_진행여부, LOOP_CNT).Value
                처리내용 += "-" & Me.업무일지Grid.Item(COL_처리방법, LOOP_CNT).Value
                처리내용 += "-" & Me.업무일지Grid.Item(COL_업무내용, LOOP_CNT).Value
            Else
                '사무실 및 전화상:  업체2(임시저장) - 세부내용  - 결과
                처리내용 = Me.업무일지Grid.Item(COL_거래처, LOOP_CNT).Value & "(" & Me.업무일지Grid.Item(COL_진행여부, LOOP_CNT).Value & ")"
                처리내용 += Me.업무일지Grid.Item(COL_업무내용, LOOP_CNT).Value & "-" & Me.업무일지Grid.Item(COL_업무결과, LOOP_CNT).Value

            End If

            '문서구분 : 10 출장 , 20 부속개발, 30 사내업무 ,  40보류   ,50 임시저장      
            If Me.업무일지Grid.Item(COL_문서구분, LOOP_CNT).Value = 10 Then
                '출장:    업체1(업체방문) - 세부내용
                If 주간일자_INDEX <= 6 Then
                    ' Up to index 6, a type 10 row counts as field work only when its 처리방법 is
                    ' 업체방문. From index 7 on it is always field work.
                    If Me.업무일지Grid.Item(COL_처리방법, LOOP_CNT).Value = "업체방문" Then
                        외근_내근 = 1
                    Else
                        외근_내근 = 0
                    End If
                Else
                    외근_내근 = 1
                End If
                데이터_OK = True
            ElseIf Me.업무일지Grid.Item(COL_문서구분, LOOP_CNT).Value = 20 And 주간일자_INDEX <= 5 Then
                '20 부속개발
                처리내용 = Me.업무일지Grid.Item(COL_거래처, LOOP_CNT).Value & "(" & Me.업무일지Grid.Item(COL_진행여부, LOOP_CNT).Value & ")"
                '        세부내용        결과
                처리내용 += Me.업무일지Grid.Item(COL_업무내용, LOOP_CNT).Value & "- \ " & Me.업무일지Grid.Item(COL_업무결과, LOOP_CNT).Value
                데이터_OK = True
            ElseIf Me.업무일지Grid.Item(COL_문서구분, LOOP_CNT).Value = 30 And 주간일자_INDEX <= 5 Then
                '30 사내업무 ,  40보류   ,
                데이터_OK = True
            ElseIf Me.업무일지Grid.Item(COL_문서구분, LOOP_CNT).Value = 40 And 주간일자_INDEX <= 5 Then
                데이터_OK = True
            End If
            처리내용 = VBNEWLINE_CHANGE(처리내용)

            ' Only types 10, 20, 30 and 40 set 데이터_OK, and 20, 30 and 40 do so only for days 0–5.
            ' Type 50 rows, and later-day rows of the other types, never reach the sheet, so days
            ' 6–11 only ever receive type 10 entries.
            If 데이터_OK = True Then
                If 주간일자_INDEX <= 5 Then
                    '서비스1-1, 서비스 1-2 ,전략사업본부
                    For COL_CNT = 0 To 9
                        ' Takes the first empty slot of that day, so entries keep grid order; the
                        ' 외근 flag is kept only for days 0–5.
                        If 주간내용(주간일자_INDEX, COL_CNT) = "" Then
                            주간내용(주간일자_INDEX, COL_CNT) = 처리내용
                            외근(주간일자_INDEX, COL_CNT) = 외근_내근
                            Exit For
                        End If
                    Next
                Else
                    '담당완료, 담당2주차
                    For COL_CNT = 0 To 9
                        ' Days 6–11 are shifted down by six to rows 0–5 of 주간내용2.
                        If 주간내용2(주간일자_INDEX - 6, COL_CNT) = "" Then
                            주간내용2(주간일자_INDEX - 6, COL_CNT) = 처리내용
                            Exit For
                        End If
                    Next
                End If
            End If
CONTINUE_JUMP:
        Next

        ' Resolves to App_Path\DOC\주간보고서\<담당>\<주보>.XLS, giving one file per person per selected
        ' week.
        Dim EXCEL_TEMPLETE(5) As String
        EXCEL_TEMPLETE(0) = App_Path
        EXCEL_TEMPLETE(1) = "\DOC\주간보고서\"
        EXCEL_TEMPLETE(2) = CB_영업담당_업무일지_담당
        EXCEL_TEMPLETE(3) = "\"
        EXCEL_TEMPLETE(4) = CB_영업담당_업무일지_주보
        EXCEL_TEMPLETE(5) = ".XLS"
        STOTE_FileNmae = String.Concat(EXCEL_TEMPLETE)

        ' Parents are created before children; CreateDirectory does nothing when the folder
        ' already exists.
        My.Computer.FileSystem.CreateDirectory(App_Path + "\DOC")
        My.Computer.FileSystem.CreateDirectory(App_Path + "\DOC\주간보고서")
        My.Computer.FileSystem.CreateDirectory(App_Path + "\DOC\주간보고서\" + CB_영업담당_업무일지_담당)


        ' The old file is deleted first because CopyFile without the overwrite option fails on an
        ' existing target.
        If My.Computer.FileSystem.GetFileInfo(STOTE_FileNmae).Exists = True Then
            My.Computer.FileSystem.DeleteFile(STOTE_FileNmae)
        End If

        '있던거 사용
        My.Computer.FileSystem.CopyFile(
                    App_Path + "\DOC\주간보고서.xls",
                    STOTE_FileNmae)

        '엑셀 열기
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        ' Excel Book 열기
        ExcelApp.Workbooks.Open(STOTE_FileNmae)
        ' 엑셀 오브젝트 컬렉션...
        xlBook = ExcelApp.Workbooks
        ' 엑셀 활성화된 Sheet
        mysheet = ExcelApp.ActiveSheet

        '제목 쓰기..
        mysheet.Cells(1, 1).Value = Me.주간보고서_DATE(2) + "년 주간활동 보고(담당용)"

        mysheet.Cells(2, 1).Value = "주간: " + CB_영업담당_업무일지_주보

        ' Val(Mid(...)) drops leading zeros, so month "03" and day "09" become 3/9. The range runs
        ' from key 0 to key 5.
        mysheet.Cells(3, 1).Value = "금주 활동 (" & _
            Val(Mid(주간일자(0), 5, 2)) & "/" & Val(Mid(주간일자(0), 7, 2)) & "~" & _
            Val(Mid(주간일자(5), 5, 2)) & "/" & Val(Mid(주간일자(5), 7, 2)) & "일)"
        ' The same heading is repeated at row 33 for the second half of the sheet.
        mysheet.Cells(33, 1).Value = mysheet.Cells(3, 1).Value

        ' Days 0–2 use ten-row blocks. The date goes at row 10*day+5 in column A, and entries go
        ' at rows 10*day+4 to 10*day+13, with the 내근/외근 tag in column B and the text in C. Day 1,
        ' for example, has its date at row 15 and entries in rows 14–23.
        For WEEK_COUNT = 0 To 2
            '날짜 입력
            mysheet.Cells(WEEK_COUNT * 10 + 5, 1).Value = Val(Mid(주간일자(WEEK_COUNT), 5, 2)) & "/" & Val(Mid(주간일자(WEEK_COUNT), 7, 2))

            For LOOP_CNT = 0 To 9
                If 주간내용(WEEK_COUNT, LOOP_CNT) = "" Then Exit For
                '외근, 내근 입력
                If 외근(WEEK_COUNT, LOOP_CNT) = 0 Then
                    mysheet.Cells(WEEK_COUNT * 10 + 4 + LOOP_CNT, 2).Value = "◈내근"
                Else
                    mysheet.Cells(WEEK_COUNT * 10 + 4 + LOOP_CNT, 2).Value = "◈외근"
                End If
                '주간보고입력
                mysheet.Cells(WEEK_COUNT * 10 + 4 + LOOP_CNT, 3).Value = 주간내용(WEEK_COUNT, LOOP_CNT)

            Next
        Next
        ' Days 3–5 start lower, with dates at rows 36, 46 and 56 and entries from row 35. Day 5 is
        ' cut to five entries (rows 55–59).
        For WEEK_COUNT = 0 To 2
            '날짜 입력
            mysheet.Cells(WEEK_COUNT * 10 + 36, 1).Value = Val(Mid(주간일자(WEEK_COUNT + 3), 5, 2)) & "/" & Val(Mid(주간일자(WEEK_COUNT + 3), 7, 2))

            For LOOP_CNT = 0 To 9
                If LOOP_CNT = 5 And WEEK_COUNT = 2 Then Exit For
                '외근, 내근 입력
                If 주간내용(WEEK_COUNT + 3, LOOP_CNT) = "" Then Exit For

                If 외근(WEEK_COUNT + 3, LOOP_CNT) = 0 Then
                    mysheet.Cells(WEEK_COUNT * 10 + 35 + LOOP_CNT, 2).Value = "◈내근"
                Else
                    mysheet.Cells(WEEK_COUNT * 10 + 35 + LOOP_CNT, 2).Value = "◈외근"
                End If
                mysheet.Cells(WEEK_COUNT * 10 + 35 + LOOP_CNT, 3).Value = 주간내용(WEEK_COUNT + 3, LOOP_CNT)

            Next
        Next

        ' Days 6–8 mirror the upper layout in columns N and O. All ten slots are written, empty
        ' ones as "", and no field/office tag is printed.
        For WEEK_COUNT = 0 To 2
            '날짜 입력
            mysheet.Cells(WEEK_COUNT * 10 + 5, 14).Value = Val(Mid(주간일자(WEEK_COUNT + 6), 5, 2)) & "/" & Val(Mid(주간일자(WEEK_COUNT + 6), 7, 2))

            For LOOP_CNT = 0 To 9
                mysheet.Cells(WEEK_COUNT * 10 + 4 + LOOP_CNT, 15).Value = 주간내용2(WEEK_COUNT, LOOP_CNT)
            Next
        Next
        ' Days 9–11 mirror the lower layout, and the last of them is likewise capped at five
        ' entries.
        For WEEK_COUNT = 0 To 2
            '날짜 입력
            mysheet.Cells(WEEK_COUNT * 10 + 36, 14).Value = Val(Mid(주간일자(WEEK_COUNT + 9), 5, 2)) & "/" & Val(Mid(주간일자(WEEK_COUNT + 9), 7, 2))

            For LOOP_CNT = 0 To 9
                If WEEK_COUNT = 2 And LOOP_CNT = 5 Then Exit For
                mysheet.Cells(WEEK_COUNT * 10 + 35 + LOOP_CNT, 15).Value = 주간내용2(WEEK_COUNT + 3, LOOP_CNT)
            Next
        Next

        ' 엑세 화면에 출력
        ExcelApp.Visible = True
        ' Saves over the copied file in place and leaves the workbook open in Excel.
        ExcelApp.ActiveWorkbook.Save()
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Recolours the whole grid on every click. Rows with 주간보고 checked turn yellow and the rest
    ''' white. In the 업무결과 column, a row flagged 1 in 업무일지Grid_금액_COLOR is painted cyan instead.
    ''' </summary>
    Private Sub 업무일지Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 업무일지Grid.CellClick
        Dim DR_COLOR As Color
        Dim COL_CNT As Integer
        Dim ROW_CNT As Integer
        Dim COL_금액 As Integer
        COL_금액 = 업무일지Grid.Columns("업무결과").DisplayIndex
        For ROW_CNT = 0 To 업무일지Grid.RowCount - 1
            If TypeOf (업무일지Grid.Item(업무일지Grid.Columns("주간보고").Index, ROW_CNT).Value) Is DBNull Then
                DR_COLOR = Color.White
            Else
                If 업무일지Grid.Item(업무일지Grid.Columns("주간보고").Index, ROW_CNT).Value = False Then
                    DR_COLOR = Color.White
                Else
                    DR_COLOR = Color.Yellow
                End If
            End If

            For COL_CNT = 0 To 업무일지Grid.Columns.Count - 1
                If COL_CNT = COL_금액 And 업무일지Grid_금액_COLOR(ROW_CNT) = 1 Then
                    업무일지Grid.Item(COL_CNT, ROW_CNT).Style.BackColor = Color.Cyan
                Else
                    업무일지Grid.Item(COL_CNT, ROW_CNT).Style.BackColor = DR_COLOR
                End If
            Next

        Next
    End Sub

    Private Sub 고객불만MonthYearClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes an empty day to 고객불만DataGridView_DISP.
        Call 고객불만DataGridView_DISP("")
    End Sub
    Private Sub 고객불만Day_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes the day currently selected on 고객불만_Calendar.
        Call 고객불만DataGridView_DISP(고객불만_Calendar.SELECT_CLICK_DAY)
    End Sub

    Private Sub 고객불만Day_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


End Class
End Namespace
