' Fills a SKYENList from the rows of a work-order DataGridView, copies the same rows into
' WORKING_ORDER_RECORD arrays, and separately loads the WORK_ITEM_CODE_T table into
' WORK_ITEM_CODE_T_REC. ORDER_LIST_VIEW_DISP reads each grid row through Grid_Data into one reused
' record. It rebuilds the product name with GET_POOM_NAME from the _ERPCODE_REC code table, tidies
' the multi-line note, and writes each list column at the index SET_LIST_SUBITEMS finds for its
' label. After each row, TRANS_ copies the record into a second record, so the next row can
' compare order numbers and move part of an overlong note back onto the previous list item.
' WORK_ORDER_LIST_GRID repeats the read-and-tidy steps without display and returns one record per
' grid row.
Imports System.Data.OleDb
Imports SKYENcomponents.Controls

Namespace _ObnoNia
Module ModListView


    ''' <summary>
    ''' One work-order row as read from the grid. Almost every field is text; 작업진행, 명판각인, 도면검토 and
    ''' IVD are integers. The display routine reuses one instance across all rows, so a field not
    ''' refilled for a row keeps the value from the row before.
    ''' </summary>
    Structure WORKING_ORDER_RECORD


        Dim 작업지시서번호 As String
        Dim 출고대장번호 As String
        Dim 작업일 As String
        Dim 주문서번호 As String
        Dim NO As String
        Dim 일련번호() As String
        Dim 현장명 As String
        Dim 납품처 As String
        Dim 장단축 As String
        Dim 제품코드 As String
        Dim 품명 As String
        Dim 도면 As String
        Dim 비표준 As String
        Dim 수량 As String
        Dim 방향 As String
        Dim 풍량 As String
        Dim 정압 As String
        Dim 온도 As String

        Dim 철판 As String
        Dim 형강 As String

        Dim MOTOR As String
        Dim SER번호 As String
        Dim 케이싱 As String
        Dim 임펠라 As String
        Dim 축 As String
        Dim 베어링 As String
        Dim 펜풀리 As String

        Dim 모터풀리 As String
        Dim 벨트 As String
        Dim RPM As String
        Dim 발주일 As String
        Dim 납품예정 As String
        Dim 완료일자 As String
        Dim 출하일자 As String
        Dim 장비번호 As String
        Dim 비고 As String
        Dim 작성일 As String

        ''' <summary>
        ''' Stage number read from the grid; the values 0 to 3 are turned into text labels held in
        ''' 작업진행_STR.
        ''' </summary>
        Dim 작업진행 As Integer
        Dim 작업진행_STR As String
        ''' <summary>
        ''' Set to 1 when the grid cell reads TRUE in any letter case, otherwise 0; 도면검토 follows the
        ''' same rule.
        ''' </summary>
        Dim 명판각인 As Integer
        Dim 도면검토 As Integer
        Dim 도면번호 As String
        Dim REVISION As String
        Dim IVD As Integer
        Dim 케이싱보온유무 As String
        Dim 냉각날개유무 As String
        Dim FAN풀리형식 As String
        Dim FAN풀리외경 As String
        Dim MOTOR풀리형식 As String
        Dim MOTOR풀리외경 As String
        Dim 장비번호_LIST As String

        ''' <summary>
        ''' Comma-separated list. In work-order sheet mode each entry is cut into its first 7
        ''' characters and the text from character 9 on, so each entry needs at least 8 characters.
        ''' </summary>
        Dim 출고대장번호_LIST As String
        Dim 방향_LIST As String
    End Structure
    Public WORKING_ORDER_REC() As WORKING_ORDER_RECORD
    Public 제품코드_LIST As String = ""

    ''' <summary>
    ''' Copies a record field by field into DEST_REC, which is ByRef so the caller's variable
    ''' changes. 작업지시서번호, 작업일 and REVISION are not among the copied fields, so the destination keeps
    ''' its own values for those.
    ''' </summary>
    Public Sub TRANS_(ByVal ORG_REC As WORKING_ORDER_RECORD, ByRef DEST_REC As WORKING_ORDER_RECORD)
        With DEST_REC
            .출고대장번호 = ORG_REC.출고대장번호
            .주문서번호 = ORG_REC.주문서번호
            .NO = ORG_REC.NO
            .현장명 = ORG_REC.현장명
            .납품처 = ORG_REC.납품처
            .품명 = ORG_REC.품명
            .도면 = ORG_REC.도면
            .비표준 = ORG_REC.비표준
            .수량 = ORG_REC.수량
            .방향 = ORG_REC.방향
            .풍량 = ORG_REC.풍량
            .정압 = ORG_REC.정압
            .온도 = ORG_REC.온도
            .철판 = ORG_REC.철판
            .형강 = ORG_REC.형강
            .MOTOR = ORG_REC.MOTOR
            .베어링 = ORG_REC.베어링
            .펜풀리 = ORG_REC.펜풀리
            .모터풀리 = ORG_REC.모터풀리
            .벨트 = ORG_REC.벨트
            .납품예정 = ORG_REC.납품예정
            .비고 = ORG_REC.비고
            ' 일련번호 is an array, so this copies the reference: both records then share one array,
            ' and a change through either shows in both.
            .일련번호 = ORG_REC.일련번호
            .장단축 = ORG_REC.장단축
            .제품코드 = ORG_REC.제품코드
            .SER번호 = ORG_REC.SER번호
            .케이싱 = ORG_REC.케이싱
            .임펠라 = ORG_REC.임펠라
            .축 = ORG_REC.축
            .RPM = ORG_REC.RPM
            .발주일 = ORG_REC.발주일
            .완료일자 = ORG_REC.완료일자
            .출하일자 = ORG_REC.출하일자
            .장비번호 = ORG_REC.장비번호

            .작업진행 = ORG_REC.작업진행
            .작업진행_STR = ORG_REC.작업진행_STR
            .작성일 = ORG_REC.작성일
            .명판각인 = ORG_REC.명판각인
            .도면검토 = ORG_REC.도면검토
            .도면번호 = ORG_REC.도면번호

            .IVD = ORG_REC.IVD

            .케이싱보온유무 = ORG_REC.케이싱보온유무
            .냉각날개유무 = ORG_REC.냉각날개유무
            .FAN풀리형식 = ORG_REC.FAN풀리형식
            .FAN풀리외경 = ORG_REC.FAN풀리외경
            .MOTOR풀리형식 = ORG_REC.MOTOR풀리형식
            .MOTOR풀리외경 = ORG_REC.MOTOR풀리외경
            .장비번호_LIST = ORG_REC.장비번호_LIST


            .출고대장번호_LIST = ORG_REC.출고대장번호_LIST
            .방향_LIST = ORG_REC.방향_LIST

            .비고 = ORG_REC.비고
        End With
    End Sub
    ''' <summary>
    ''' Writes grid rows into OUTPUT_EXCELL as list items. With LINE below 0 the list is cleared and
    ''' rebuilt with one item per grid row. With LINE set, only that grid row is processed and the
    ''' existing item at the same index is overwritten, so that item must already exist. 작업지시서
    ''' selects the sheet column set (철판, 형강) instead of the general one (케이싱, 임펠러, 축, RPM, 작업진행).
    ''' </summary>
    Public Sub ORDER_LIST_VIEW_DISP(ByVal DataGridView As DataGridView, ByRef OUTPUT_EXCELL As SKYENList, Optional ByVal 작업지시서 As Boolean = False, Optional ByVal LINE As Integer = -1)


        ' An empty grid leaves the list untouched, and with no list there is nothing to show.
        If DataGridView.RowCount <= 0 Or OUTPUT_EXCELL Is Nothing Then Exit Sub
        Dim LABEL_NAME_ARRAY(,) As String
        Dim PAGE_REC_CNT As Integer
        Dim WORKING_ARR() As String
        Dim WORKING_ARR1() As String
        Dim i, j, k, N As Integer
        Dim 처음 As Boolean = False
        Dim REC_CNT As Integer
        Dim PAGE_CNT As Integer
        Dim PAGE_REC_LMT As Integer
        Dim TOGGLE_BIT As Boolean
        Dim LIST_ROW As Integer = -1

        ' Clearing only on a full rebuild keeps the other items when a single LINE is refreshed.
        If Not OUTPUT_EXCELL Is Nothing And LINE < 0 Then
            OUTPUT_EXCELL.Items.Clear()
            OUTPUT_EXCELL.Refresh()
        End If

        Dim 도면번호 As String
        Dim 작업지시서번호 As String
        Dim temp_rec As WORKING_ORDER_RECORD
        Dim temp_rec1 As WORKING_ORDER_RECORD
        Dim 명판각인 As String
        Dim 도면검토 As String
        Dim 장단축 As String
        Dim 제품코드 As String
        Dim 채번번호 As String
        Dim 사업장코드 As String
        Dim 수주일련번호 As String
        Dim 제목 As String
        Dim 앞부분 As String
        Dim 뒷부분 As String
        Dim 결과 As String
        Dim 작업진행 As String
        Dim 비고 As String


        '// 문자열 배열에 저장합니다.

        ReDim LABEL_NAME_ARRAY(1, 20)
        ' Labels for the general list. Index 0 is never looked up, since SET_LIST_SUBITEMS starts
        ' at 1; the item's own text goes in through Items.Add.
        LABEL_NAME_ARRAY(0, 0) = "작업지시번호"
        LABEL_NAME_ARRAY(0, 1) = "납품처"
        LABEL_NAME_ARRAY(0, 2) = "도면"
        LABEL_NAME_ARRAY(0, 3) = "표준"
        LABEL_NAME_ARRAY(0, 4) = "품명"
        LABEL_NAME_ARRAY(0, 5) = "수량"
        LABEL_NAME_ARRAY(0, 6) = "방향"
        LABEL_NAME_ARRAY(0, 7) = "풍량"
        LABEL_NAME_ARRAY(0, 8) = "온도"
        LABEL_NAME_ARRAY(0, 9) = "케이싱"
        LABEL_NAME_ARRAY(0, 10) = "임펠러"
        LABEL_NAME_ARRAY(0, 11) = "축"
        LABEL_NAME_ARRAY(0, 12) = "모터"
        LABEL_NAME_ARRAY(0, 13) = "베어링"
        LABEL_NAME_ARRAY(0, 14) = "풀리펜"
        LABEL_NAME_ARRAY(0, 15) = "풀리모터"
        LABEL_NAME_ARRAY(0, 16) = "RPM"
        LABEL_NAME_ARRAY(0, 17) = "벨트"
        LABEL_NAME_ARRAY(0, 18) = "납기"
        LABEL_NAME_ARRAY(0, 19) = "비고"
        LABEL_NAME_ARRAY(0, 20) = "작업진행"

        ' Labels for the work-order sheet: 철판 and 형강 take the places of 케이싱 and 임펠러, and 축, RPM
        ' and 작업진행 drop out, so later labels move up. Entries 18 to 20 are blank and fall outside
        ' the 0 to 17 array built for this mode.
        LABEL_NAME_ARRAY(1, 0) = "작업지시번호"
        LABEL_NAME_ARRAY(1, 1) = "납품처"
        LABEL_NAME_ARRAY(1, 2) = "도면"
        LABEL_NAME_ARRAY(1, 3) = "표준"
        LABEL_NAME_ARRAY(1, 4) = "품명"
        LABEL_NAME_ARRAY(1, 5) = "수량"
        LABEL_NAME_ARRAY(1, 6) = "방향"
        LABEL_NAME_ARRAY(1, 7) = "풍량"
        LABEL_NAME_ARRAY(1, 8) = "온도"
        LABEL_NAME_ARRAY(1, 9) = "철판"
        LABEL_NAME_ARRAY(1, 10) = "형강"
        LABEL_NAME_ARRAY(1, 11) = "모터"
        LABEL_NAME_ARRAY(1, 12) = "베어링"
        LABEL_NAME_ARRAY(1, 13) = "풀리펜"
        LABEL_NAME_ARRAY(1, 14) = "풀리모터"
        LABEL_NAME_ARRAY(1, 15) = "벨트"
        LABEL_NAME_ARRAY(1, 16) = "납기"
        LABEL_NAME_ARRAY(1, 17) = "비고"
        LABEL_NAME_ARRAY(1, 18) = ""
        LABEL_NAME_ARRAY(1, 19) = ""
        LABEL_NAME_ARRAY(1, 20) = ""

        Dim COLUMN_STRING_ARRAY() As String
        Dim COLUMN_STRING_ARRAY1() As String

        Dim COLUMN_INDEX() As Object
        COLUMN_INDEX = New Object() {5, 45, 85, 125, 165, 205, 245, 285, 325, 365, 405}

        ReDim WORKING_ARR1(0)
        ' N picks the label row, and the array size matches the labels that row uses: 18 entries
        ' for the sheet, 21 for the general list.
        If 작업지시서 Then
            N = 1
            PAGE_REC_LMT = 18
            ReDim COLUMN_STRING_ARRAY(17)
        Else
            N = 0
            PAGE_REC_LMT = 18

            ReDim COLUMN_STRING_ARRAY(20)
        End If

        ' Every label later passed to SET_LIST_SUBITEMS must be present here for the active mode;
        ' a missing one yields -1 as the subitem index.
        For i = 0 To COLUMN_STRING_ARRAY.GetUpperBound(0)
            COLUMN_STRING_ARRAY(i) = LABEL_NAME_ARRAY(N, i)
        Next
        PAGE_CNT = 0
        PAGE_REC_CNT = 0

        For i = 0 To DataGridView.Rows.Count - 1

            ' Jumps straight to the requested row; the Exit For at the end of the body stops after
            ' this single pass.
            If LINE >= 0 Then
                i = LINE
            End If
            ' Each field is filled by Grid_Data from the grid column named in the call, for row i.
            Grid_Data(temp_rec.작업지시서번호, DataGridView, "작업지시서번호", i)
            Grid_Data(temp_rec.출고대장번호, DataGridView, "출고대장번호", i)
            Grid_Data(temp_rec.주문서번호, DataGridView, "주문서번호", i)
            Grid_Data(temp_rec.NO, DataGridView, "NO", i)
            Grid_Data(temp_rec.현장명, DataGridView, "현장명", i)
            Grid_Data(temp_rec.납품처, DataGridView, "납품처", i)
            Grid_Data(temp_rec.장단축, DataGridView, "장단축", i)
            Grid_Data(temp_rec.제품코드, DataGridView, "제품코드", i)
            Grid_Data(temp_rec.품명, DataGridView, "품명", i)
            ' Must follow the reads of 장단축 and 제품코드, which GET_POOM_NAME uses; it may replace 품명
            ' with "장단축@name" and may also change 장단축.
            GET_POOM_NAME(temp_rec.품명, temp_rec.장단축, temp_rec.제품코드)

            Grid_Data(temp_rec.도면, DataGridView, "도면", i)
            Grid_Data(temp_rec.비표준, DataGridView, "비표준", i)
            Grid_Data(temp_rec.수량, DataGridView, "수량", i)
            Grid_Data(temp_rec.방향, DataGridView, "방향", i)
            Grid_Data(temp_rec.풍량, DataGridView, "풍량", i)
            Grid_Data(temp_rec.정압, DataGridView, "정압", i)
            Grid_Data(temp_rec.온도, DataGridView, "온도", i)
            Grid_Data(temp_rec.철판, DataGridView, "철판", i)
            Grid_Data(temp_rec.형강, DataGridView, "형강", i)
            Grid_Data(temp_rec.MOTOR, DataGridView, "MOTOR", i)
            Grid_Data(temp_rec.SER번호, DataGridView, "SER번호", i)
            Grid_Data(temp_rec.케이싱, DataGridView, "케이싱", i)
            Grid_Data(temp_rec.임펠라, DataGridView, "임펠라", i)
            Grid_Data(temp_rec.축, DataGridView, "축", i)
            Grid_Data(temp_rec.베어링, DataGridView, "베어링", i)
            Grid_Data(temp_rec.펜풀리, DataGridView, "펜풀리", i)
            Grid_Data(temp_rec.모터풀리, DataGridView, "모터풀리", i)
            Grid_Data(temp_rec.벨트, DataGridView, "벨트", i)
            Grid_Data(temp_rec.RPM, DataGridView, "RPM", i)
            Grid_Data(temp_rec.발주일, DataGridView, "발주일", i)
            Grid_Data(temp_rec.납품예정, DataGridView, "납품예정", i)
            Grid_Data(temp_rec.출하일자, DataGridView, "출하일자", i)
            Grid_Data(temp_rec.완료일자, DataGridView, "완료일자", i)
            Grid_Data(temp_rec.비고, DataGridView, "비고", i)
            Grid_Data(temp_rec.도면번호, DataGridView, "도면번호", i)
            Grid_Data(temp_rec.작업진행, DataGridView, "작업진행", i)
            ' Stage numbers 0 to 3 map to the labels shown in the 작업진행 column of the general list.
            If Val(temp_rec.작업진행) = 0 Then
                temp_rec.작업진행_STR = "출고대장입력"
            ElseIf Val(temp_rec.작업진행) = 1 Then
                temp_rec.작업진행_STR = "작업지시"
            ElseIf Val(temp_rec.작업진행) = 2 Then
                temp_rec.작업진행_STR = "작업완료"
            ElseIf Val(temp_rec.작업진행) = 3 Then
                temp_rec.작업진행_STR = "출고"
            End If

            Grid_Data(명판각인, DataGridView, "명판각인", i)
            If UCase(명판각인) = "TRUE" Then

                temp_rec.명판각인 = 1
            Else
                temp_rec.명판각인 = 0
            End If
            Grid_Data(도면검토, DataGridView, "도면검토", i)
            If UCase(도면검토) = "TRUE" Then


                temp_rec.도면검토 = 1
            Else


                temp_rec.도면검토 = 0
            End If

            Grid_Data(temp_rec.장비번호, DataGridView, "장비번호", i)
            Grid_Data(temp_rec.장비번호_LIST, DataGridView, "장비번호_LIST", i)


            Grid_Data(temp_rec.출고대장번호_LIST, DataGridView, "출고대장번호_LIST", i)
            ' Work-order sheet only: several shipment numbers that share a prefix are folded into
            ' one cell.
            If 작업지시서 Then

                temp_rec.출고대장번호 = temp_rec.출고대장번호
                WORKING_ARR1 = temp_rec.출고대장번호_LIST.Split(",")

                ' A single entry, with upper bound 0, leaves 출고대장번호 as read from the grid.
                If WORKING_ARR1.GetUpperBound(0) > 0 Then

                    비고 = ""
                    제목 = ""
                    temp_rec.출고대장번호 = ""
                    For j = 0 To WORKING_ARR1.GetUpperBound(0)
                        ' Example: entries "AAAAAAA-01", "AAAAAAA-02" and "BBBBBBB-03" give
                        ' "AAAAAAA", a line break, "01-02", then ",BBBBBBB-03". The first entry
                        ' sets the prefix from its first 7 characters and starts the suffix list
                        ' from character 9 on.
                        If 비고 = "" Then
                            비고 = WORKING_ARR1(j).Substring(0, 7)
                            제목 = WORKING_ARR1(j).Substring(8)
                            temp_rec.출고대장번호 = 비고 & vbCrLf & 제목
                        Else
                            ' Contains matches the prefix anywhere in the entry, not only at its
                            ' start.
                            If WORKING_ARR1(j).Contains(비고) Then
                                제목 = WORKING_ARR1(j).Substring(8)
                                temp_rec.출고대장번호 = temp_rec.출고대장번호 & "-" & 제목

                            Else

                                비고 = WORKING_ARR1(j).Substring(0, 7)
                                제목 = WORKING_ARR1(j).Substring(8)
                                ' A new prefix starts a new group. The group's first entry is
                                ' appended whole, after a comma, without a line break.
                                temp_rec.출고대장번호 = temp_rec.출고대장번호 & "," & WORKING_ARR1(j)
                            End If
                        End If
                    Next

                End If

            End If


            Grid_Data(temp_rec.방향_LIST, DataGridView, "방향_LIST", i)

            Grid_Data(temp_rec.작성일, DataGridView, "작성일", i)


            ' The equipment number becomes an extra note line. The line break also sends the note
            ' into the tidy-up branch below rather than the spill branch.
            If temp_rec.장비번호 <> "" Then
                temp_rec.비고 = temp_rec.비고 & vbCrLf & temp_rec.장비번호

            End If
            ' Multi-line notes are normalized: split on CR, LFs stripped, blank lines dropped, and
            ' the rest rejoined with CRLF. Example: "A", CRLF, CRLF, "B" splits into "A", LF, LF
            ' plus "B", becomes "A", "", "B" and ends as "A" CRLF "B".
            WORKING_ARR = temp_rec.비고.Split(Chr(13))
            If WORKING_ARR.GetUpperBound(0) > 0 Then


                비고 = ""
                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    WORKING_ARR(j) = WORKING_ARR(j).Replace(Chr(10), "")
                    WORKING_ARR(j) = WORKING_ARR(j).Replace(Chr(13) & Chr(10), "")

                Next

                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    If Trim(WORKING_ARR(j)) = "" Then Continue For
                    If 비고 <> "" Then 비고 = 비고 & "@"
                    비고 = 비고 & WORKING_ARR(j)

                Next
                ' The "@" join is split again, so an "@" already present in the note text also
                ' turns into a line break here.
                WORKING_ARR = 비고.Split("@")
                비고 = ""
                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    If 비고 <> "" Then 비고 = 비고 & vbCrLf
                    비고 = 비고 & WORKING_ARR(j)

                Next
                temp_rec.비고 = 비고


            ElseIf i > 0 Then


                ' Reached only when this row's note is a single line and no equipment number was
                ' added. It looks back at the previous row's finished note, which TRANS_ stored at
                ' the end of the last pass. In single-LINE mode temp_rec1 is still empty, so
                ' nothing happens.
                If temp_rec1.비고 Is Nothing Then temp_rec1.비고 = ""
                WORKING_ARR = temp_rec1.비고.ToString.Split(Chr(13))
                ' Only a note of more than 7 lines is split across two list items.
                If WORKING_ARR.GetUpperBound(0) > 6 Then
                    앞부분 = ""
                    뒷부분 = ""

                    For j = 0 To WORKING_ARR.GetUpperBound(0)
                        WORKING_ARR(j).Replace(vbCrLf, "")
                        WORKING_ARR(j).Replace(vbLf, "")
                        WORKING_ARR(j).Replace(vbCr, "")

                        If j < WORKING_ARR.GetUpperBound(0) / 2 Then
                            If 앞부분 <> "" Then 앞부분 = 앞부분 & "@"
                            앞부분 = 앞부분 & WORKING_ARR(j)
                        Else
                            If 뒷부분 <> "" Then 뒷부분 = 뒷부분 & "@"
                            뒷부분 = 뒷부분 & WORKING_ARR(j)
                        End If
                    Next

                    ' The back half, left-trimmed and without empty lines, replaces this row's own
                    ' note. Through TRANS_ it becomes the previous note for the next row, so a
                    ' remainder that is still long can spill again.
                    WORKING_ARR = 뒷부분.Split("@")

                    결과 = ""
                    For j = 0 To WORKING_ARR.GetUpperBound(0)

                        WORKING_ARR(j) = WORKING_ARR(j).Replace(vbCrLf, "")
                        WORKING_ARR(j) = WORKING_ARR(j).Replace(vbLf, "")

                        If WORKING_ARR(j) = "" Then Continue For
                        If 결과 <> "" Then 결과 = 결과 & vbCrLf

                        결과 = 결과 & LTrim(WORKING_ARR(j))

                    Next

                    temp_rec.비고 = 결과

                    ' The front half is rebuilt the same way and written over the 비고 cell of item
                    ' i-1, which the previous pass had filled with the full note.
                    WORKING_ARR = 앞부분.Split("@")
                    결과 = ""
                    For j = 0 To WORKING_ARR.GetUpperBound(0)

                        WORKING_ARR(j) = WORKING_ARR(j).Replace(vbCrLf, "")
                        WORKING_ARR(j) = WORKING_ARR(j).Replace(vbLf, "")

                        If WORKING_ARR(j) = "" Then Continue For
                        If 결과 <> "" Then 결과 = 결과 & vbCrLf

                        결과 = 결과 & LTrim(WORKING_ARR(j))

                    Next
                    OUTPUT_EXCELL.Items.Item(i - 1).SubItems(
                      SET_LIST_SUBITEMS("비고", COLUMN_STRING_ARRAY)).Text = 결과

                End If
            End If


            처음 = False
            If OUTPUT_EXCELL Is Nothing Then

                If WORKING_ARR.GetUpperBound(0) >= 3 Then

                    If PAGE_REC_CNT >= PAGE_REC_LMT - 1 Then

                        처음 = True
                    End If
                    TOGGLE_BIT = True
                Else

                    TOGGLE_BIT = False
                End If

                If PAGE_REC_CNT >= PAGE_REC_LMT Then

                    처음 = True
                End If
                If 처음 Then

                    PAGE_CNT = PAGE_CNT + 1
                    PAGE_REC_CNT = 0
                End If

                REC_CNT = COLUMN_INDEX(PAGE_CNT) + PAGE_REC_CNT
            Else


                REC_CNT = i
            End If
            ' New items are added only on a full rebuild; in single-LINE mode the existing item
            ' keeps its text.
            If LINE < 0 Then

                ' A row gets 출고대장번호 as its text, and site and customer on two lines, when its
                ' order number differs from the previous row's or, in sheet mode, when it lists
                ' several shipment numbers. A row continuing the same order shows only NO and
                ' leaves 납품처 blank. On the first row the earlier order number is Nothing, which VB
                ' compares as equal to an empty string.
                If temp_rec.주문서번호 <> temp_rec1.주문서번호 Or 처음 Or WORKING_ARR1.GetUpperBound(0) > 0 Then

                    OUTPUT_EXCELL.Items.Add(temp_rec.출고대장번호)
                    OUTPUT_EXCELL.Items.Item(i).SubItems(
                       SET_LIST_SUBITEMS("납품처", COLUMN_STRING_ARRAY)) _
                           .Text = temp_rec.현장명 & vbCrLf & temp_rec.납품처
                Else
                    OUTPUT_EXCELL.Items.Add(temp_rec.NO)

                End If

            End If
            ' Items.Item(i) relies on item index equalling grid row index, which holds because a
            ' full rebuild adds exactly one item per row after clearing.
            OUTPUT_EXCELL.Items.Item(i).SubItems(
             SET_LIST_SUBITEMS("도면", COLUMN_STRING_ARRAY)) _
                 .Text = temp_rec.도면
            OUTPUT_EXCELL.Items.Item(i).SubItems(
               SET_LIST_SUBITEMS("표준", COLUMN_STRING_ARRAY)) _
                   .Text = temp_rec.비표준

            ' GET_POOM_NAME produces "장단축@name"; the two parts are shown on separate lines, and
            ' text without "@" is shown as it is.
            If temp_rec.품명.Contains("@") Then

                WORKING_ARR = temp_rec.품명.Split("@")

                OUTPUT_EXCELL.Items.Item(i).SubItems(
                       SET_LIST_SUBITEMS("품명", COLUMN_STRING_ARRAY)) _
                           .Text = WORKING_ARR(0)
                If WORKING_ARR.GetUpperBound(0) > 0 Then
                    OUTPUT_EXCELL.Items.Item(i).SubItems(
                           SET_LIST_SUBITEMS("품명", COLUMN_STRING_ARRAY)) _
                               .Text = WORKING_ARR(0) & vbCrLf & WORKING_ARR(1)
                End If

            Else

                OUTPUT_EXCELL.Items.Item(i).SubItems(
                      SET_LIST_SUBITEMS("품명", COLUMN_STRING_ARRAY)) _
                          .Text = temp_rec.품명

            End If

            OUTPUT_EXCELL.Items.Item(i).SubItems(
              SET_LIST_SUBITEMS("수량", COLUMN_STRING_ARRAY)) _
                  .Text = temp_rec.수량
            OUTPUT_EXCELL.Items.Item(i).SubItems(
              SET_LIST_SUBITEMS("방향", COLUMN_STRING_ARRAY)) _
                  .Text = temp_rec.방향
            ' Air volume and static pressure share one cell, on two lines.
            temp_rec.풍량 = temp_rec.풍량 & vbCrLf & temp_rec.정압
            OUTPUT_EXCELL.Items.Item(i).SubItems(
              SET_LIST_SUBITEMS("풍량", COLUMN_STRING_ARRAY)) _
                  .Text = temp_rec.풍량
            OUTPUT_EXCELL.Items.Item(i).SubItems(
              SET_LIST_SUBITEMS("온도", COLUMN_STRING_ARRAY)) _
                  .Text = temp_rec.온도


            ' Mode-specific columns: each label used in a branch exists only in that mode's label
            ' row.
            If 작업지시서 Then
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                        SET_LIST_SUBITEMS("철판", COLUMN_STRING_ARRAY)) _
                            .Text = temp_rec.철판
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                        SET_LIST_SUBITEMS("형강", COLUMN_STRING_ARRAY)) _
                            .Text = temp_rec.형강

            Else
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                      SET_LIST_SUBITEMS("케이싱", COLUMN_STRING_ARRAY)) _
                          .Text = temp_rec.케이싱
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                      SET_LIST_SUBITEMS("임펠러", COLUMN_STRING_ARRAY)) _
                          .Text = temp_rec.임펠라
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                     SET_LIST_SUBITEMS("축", COLUMN_STRING_ARRAY)) _
                         .Text = temp_rec.축
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                     SET_LIST_SUBITEMS("RPM", COLUMN_STRING_ARRAY)) _
                         .Text = temp_rec.RPM
                OUTPUT_EXCELL.Items.Item(i).SubItems(
                     SET_LIST_SUBITEMS("작업진행", COLUMN_STRING_ARRAY)) _
                         .Text = temp_rec.작업진행_STR
            End If

            OUTPUT_EXCELL.Items.Item(i).SubItems(
                  SET_LIST_SUBITEMS("모터", COLUMN_STRING_ARRAY)) _
                      .Text = temp_rec.MOTOR

            OUTPUT_EXCELL.Items.Item(i).SubItems(
                  SET_LIST_SUBITEMS("베어링", COLUMN_STRING_ARRAY)) _
                      .Text = temp_rec.베어링
            OUTPUT_EXCELL.Items.Item(i).SubItems(
                SET_LIST_SUBITEMS("풀리펜", COLUMN_STRING_ARRAY)) _
                    .Text = temp_rec.펜풀리

            OUTPUT_EXCELL.Items.Item(i).SubItems(
                SET_LIST_SUBITEMS("풀리모터", COLUMN_STRING_ARRAY)) _
                    .Text = temp_rec.모터풀리
            OUTPUT_EXCELL.Items.Item(i).SubItems(
                  SET_LIST_SUBITEMS("벨트", COLUMN_STRING_ARRAY)) _
                      .Text = temp_rec.벨트
            ' Values of 8 or more characters are shortened to month and day from characters 5–6
            ' and 7–8, read through Val to drop leading zeros. For example, characters 5 to 8 of
            ' "0705" give "'7 / 5". Shorter values are shown unchanged.
            If Len(temp_rec.납품예정) >= 8 Then


                temp_rec.납품예정 = "'" & Val(Mid(temp_rec.납품예정, 5, 2)) & " / " & Val(Mid(temp_rec.납품예정, 7, 2))
            End If


            OUTPUT_EXCELL.Items.Item(i).SubItems(
                  SET_LIST_SUBITEMS("납기", COLUMN_STRING_ARRAY)) _
                      .Text = temp_rec.납품예정

            ' The next pass may overwrite this cell if this note has more than 7 lines and the
            ' next row spills its front half back here.
            OUTPUT_EXCELL.Items.Item(i).SubItems(
                SET_LIST_SUBITEMS("비고", COLUMN_STRING_ARRAY)) _
                    .Text = temp_rec.비고

            ' Keeps this row as the previous row for the next pass, which compares 주문서번호 and reads
            ' 비고.
            TRANS_(temp_rec, temp_rec1)

            If LINE >= 0 Then Exit For
        Next

        ' In a one-line If, the statements after the colon are also conditional, so a single-LINE
        ' refresh neither deselects item 0 nor refreshes the list.
        If LINE < 0 Then OUTPUT_EXCELL.Items.Item(0).Selected = False : OUTPUT_EXCELL.Refresh()
    End Sub
    ''' <summary>
    ''' Returns the index of the first entry, searching from 1 upward, that equals COLUMN_STRING, or
    ''' -1 when none matches. Index 0 is never searched, so the label at position 0 cannot be found.
    ''' Callers use the result directly as a SubItems index.
    ''' </summary>
    Public Function SET_LIST_SUBITEMS(ByVal COLUMN_STRING As String,
                                      ByVal COLUMN_STRING_ARRAY() As String) As Integer
        Dim i As Integer
        SET_LIST_SUBITEMS = -1
        For i = 1 To COLUMN_STRING_ARRAY.GetUpperBound(0)
            If COLUMN_STRING_ARRAY(i) = COLUMN_STRING Then
                SET_LIST_SUBITEMS = i
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Reads every grid row into WORKING_REC_LIST, which is reallocated to one record per row and
    ''' replaces the caller's array; an empty grid gives an empty array. Unlike the display routine,
    ''' it leaves 품명 as read, does not set 작업진행_STR, strips spaces from 납품예정, and adds equipment
    ''' numbers to the note without a line break.
    ''' </summary>
    Public Sub WORK_ORDER_LIST_GRID(ByRef WORKING_REC_LIST() As WORKING_ORDER_RECORD,
                                       ByVal DataGridView As DataGridView)

        Dim 비고 As String

        ReDim WORKING_REC_LIST(DataGridView.Rows.Count - 1)
        Dim WORKING_ARR() As String
        Dim i, j As Integer
        Dim temp_rec As WORKING_ORDER_RECORD
        Dim temp_rec1 As WORKING_ORDER_RECORD
        Dim 명판각인 As String
        Dim 도면검토 As String
        Dim 장단축 As String
        Dim 채번번호 As String
        Dim 사업장코드 As String
        Dim 수주일련번호 As String
        Dim 제목 As String
        Dim 철판 As String
        Dim 형강 As String
        Dim 작업진행 As String


        For i = 0 To DataGridView.Rows.Count - 1


            Grid_Data(temp_rec.작업지시서번호, DataGridView, "작업지시서번호", i)
            Grid_Data(temp_rec.출고대장번호, DataGridView, "출고대장번호", i)
            Grid_Data(temp_rec.주문서번호, DataGridView, "주문서번호", i)
            Grid_Data(temp_rec.NO, DataGridView, "NO", i)
            Grid_Data(temp_rec.현장명, DataGridView, "현장명", i)
            Grid_Data(temp_rec.납품처, DataGridView, "납품처", i)
            Grid_Data(temp_rec.장단축, DataGridView, "장단축", i)
            Grid_Data(temp_rec.제품코드, DataGridView, "제품코드", i)
            Grid_Data(temp_rec.품명, DataGridView, "품명", i)
            Grid_Data(temp_rec.도면, DataGridView, "도면", i)
            Grid_Data(temp_rec.비표준, DataGridView, "비표준", i)
            Grid_Data(temp_rec.수량, DataGridView, "수량", i)
            Grid_Data(temp_rec.방향, DataGridView, "방향", i)

            Grid_Data(temp_rec.풍량, DataGridView, "풍량", i)
            Grid_Data(temp_rec.정압, DataGridView, "정압", i)
            Grid_Data(temp_rec.온도, DataGridView, "온도", i)
            Grid_Data(temp_rec.철판, DataGridView, "철판", i)

            Grid_Data(temp_rec.형강, DataGridView, "형강", i)
            Grid_Data(temp_rec.MOTOR, DataGridView, "MOTOR", i)
            Grid_Data(temp_rec.SER번호, DataGridView, "SER번호", i)
            Grid_Data(temp_rec.케이싱, DataGridView, "케이싱", i)
            Grid_Data(temp_rec.임펠라, DataGridView, "임펠라", i)
            Grid_Data(temp_rec.축, DataGridView, "축", i)
            Grid_Data(temp_rec.베어링, DataGridView, "베어링", i)
            Grid_Data(temp_rec.펜풀리, DataGridView, "펜풀리", i)
            Grid_Data(temp_rec.모터풀리, DataGridView, "모터풀리", i)
            Grid_Data(temp_rec.벨트, DataGridView, "벨트", i)
            Grid_Data(temp_rec.RPM, DataGridView, "RPM", i)
            Grid_Data(temp_rec.발주일, DataGridView, "발주일", i)
            Grid_Data(temp_rec.납품예정, DataGridView, "납품예정", i)
            temp_rec.납품예정 = temp_rec.납품예정.Replace(" ", "")
            Grid_Data(temp_rec.출하일자, DataGridView, "출하일자", i)
            Grid_Data(temp_rec.완료일자, DataGridView, "완료일자", i)
            Grid_Data(temp_rec.비고, DataGridView, "비고", i)
            Grid_Data(temp_rec.도면번호, DataGridView, "도면번호", i)

            Grid_Data(temp_rec.작업진행, DataGridView, "작업진행", i)

            Grid_Data(명판각인, DataGridView, "명판각인", i)
            If UCase(명판각인) = "TRUE" Then

                temp_rec.명판각인 = 1
            Else
                temp_rec.명판각인 = 0
            End If

            Grid_Data(도면검토, DataGridView, "도면검토", i)
            If UCase(도면검토) = "TRUE" Then


                temp_rec.도면검토 = 1
            Else


                temp_rec.도면검토 = 0
            End If

            Grid_Data(temp_rec.장비번호, DataGridView, "장비번호", i)
            Grid_Data(temp_rec.장비번호_LIST, DataGridView, "장비번호_LIST", i)

            Grid_Data(temp_rec.출고대장번호_LIST, DataGridView, "출고대장번호_LIST", i)
            Grid_Data(temp_rec.방향_LIST, DataGridView, "방향_LIST", i)
            Grid_Data(temp_rec.작성일, DataGridView, "작성일", i)

            ' A non-empty 장비번호_LIST is appended to the note as it is. Otherwise 장비번호 is appended
            ' only when the note does not already contain it. Neither adds a separator.
            If temp_rec.장비번호_LIST <> "" Then
                temp_rec.비고 = temp_rec.비고 & temp_rec.장비번호_LIST

            ElseIf temp_rec.장비번호 <> "" Then
                If temp_rec.비고.Contains(temp_rec.장비번호) = False Then
                    temp_rec.비고 = temp_rec.비고 & temp_rec.장비번호

                End If
            End If
            ' Same multi-line cleanup as in ORDER_LIST_VIEW_DISP: blank lines are dropped and
            ' lines rejoined with CRLF, while a one-line note is kept unchanged.
            WORKING_ARR = temp_rec.비고.Split(Chr(13))
            If WORKING_ARR.GetUpperBound(0) > 0 Then


                비고 = ""
                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    WORKING_ARR(j) = WORKING_ARR(j).Replace(Chr(10), "")
                    WORKING_ARR(j) = WORKING_ARR(j).Replace(Chr(13) & Chr(10), "")

                Next

                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    If Trim(WORKING_ARR(j)) = "" Then Continue For
                    If 비고 <> "" Then 비고 = 비고 & "@"
                    비고 = 비고 & WORKING_ARR(j)

                Next
                WORKING_ARR = 비고.Split("@")
                비고 = ""
                For j = 0 To WORKING_ARR.GetUpperBound(0)
                    If 비고 <> "" Then 비고 = 비고 & vbCrLf
                    비고 = 비고 & WORKING_ARR(j)

                Next
                temp_rec.비고 = 비고
            End If

            TRANS_(temp_rec, temp_rec1)
            ' TRANS_ writes into the array slot, so each slot holds only the fields TRANS_ copies.
            TRANS_(temp_rec, WORKING_REC_LIST(i))
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds a product name from the first 3 characters and the 6th to 8th characters of 제품코드,
    ''' using _ERPCODE_REC. Returns True when 품명 is "부품" or a "송풍기" record matches the code prefix.
    ''' With a code shorter than 8 characters, 품명 and 장단축 are left as passed. With 8 or more, 품명 is
    ''' always replaced, even by an empty name when nothing matches.
    ''' </summary>
    Public Function GET_POOM_NAME(ByRef 품명 As String, ByRef 장단축 As String, ByRef 제품코드 As String) As Boolean
        Dim i As Integer
        GET_POOM_NAME = False
        ' "부품" keeps its name and only clears 장단축.
        If 품명 = "부품" Then
            GET_POOM_NAME = True
            장단축 = ""
        Else


            Dim MOTOR_CASE_DATA As Boolean = False
            Dim Motor_SIZE_DATA As Boolean = False
            If 제품코드.Length >= 8 Then

                Dim 품명_STR As String = ""
                Dim Motor_Size As String
                ' Loads the code table on first use.
                If _ERPCODE_REC Is Nothing Then _ERPCODE_REC_INIT()

                For i = 0 To _ERPCODE_REC.GetUpperBound(0)
                    ' A "송풍기" record whose CODE equals the first 3 characters, ignoring case,
                    ' gives the base name (참고5, first match only) and 장단축 (참고6, last match).
                    If _ERPCODE_REC(i).코드그룹 = "송풍기" Then

                        If UCase(제품코드.Substring(0, 3)) = UCase(_ERPCODE_REC(i).CODE) Then

                            If 품명_STR = "" Then 품명_STR = 품명_STR & _ERPCODE_REC(i).참고5
                            장단축 = _ERPCODE_REC(i).참고6
                            GET_POOM_NAME = True
                        End If
                    ElseIf _ERPCODE_REC(i).코드그룹 = "크기" Then

                        ' For these four base names a "0" is appended to the 3 size characters, so
                        ' "045" is compared as 450 instead of 45.
                        If 품명_STR = "인라인" Or 품명_STR = "A/X" Or 품명_STR = "R/F" Or 품명_STR = "R/C" Then


                            Motor_Size = UCase(제품코드.Substring(5, 3)) & "0"

                            MOTOR_CASE_DATA = True
                        Else
                            Motor_Size = UCase(제품코드.Substring(5, 3))

                        End If
                        ' Val compares numerically, so leading zeros on either side do not matter.
                        If Val(Motor_Size) = Val(_ERPCODE_REC(i).CODE) Then
                            품명_STR = 품명_STR & " " & _ERPCODE_REC(i).참고1
                            Motor_SIZE_DATA = True

                            ' The first size match ends the whole scan. A "송풍기" record must
                            ' therefore come before the size records in _ERPCODE_REC, or the base
                            ' name is not set when the size is computed.
                            Exit For
                        End If
                    End If

                Next

                ' For those four types, when no size record matched, the numeric size itself is
                ' added, for example " 450".
                If MOTOR_CASE_DATA = True And Not Motor_SIZE_DATA Then
                    품명_STR = 품명_STR & " " & Val(Motor_Size)
                End If
                ' 장단축 still holds the caller's value when no "송풍기" record matched, so a non-empty
                ' incoming value also becomes the prefix; the "@" is what the display splits on.
                If 장단축 <> "" Then
                    품명 = 장단축 & "@" & 품명_STR
                Else
                    품명 = 품명_STR
                End If
            End If

        End If

    End Function


    ''' <summary>
    ''' Loads all of WORK_ITEM_CODE_T into WORK_ITEM_CODE_T_REC, sized by a count query run first.
    ''' An already loaded array is kept unless ALWAYS is True. Any runtime error jumps to the
    ''' handler at the end.
    ''' </summary>
    Public Sub WORK_ITEM_CODE_T_REC_INIT(Optional ByVal ALWAYS As Boolean = False)
        On Error GoTo ERR_Renamed

        If WORK_ITEM_CODE_T_REC Is Nothing = False And ALWAYS = False Then Exit Sub

        Dim DR As OleDbDataReader
        Dim DR1 As OleDbDataReader
        Dim SQLCODE_STR As String
        Dim CMD_SELECT_SQLCODE As OleDbCommand
        Dim CMD_INSERT_SQLCODE As OleDbCommand
        Dim CMD_UPDATE_SQLCODE As OleDbCommand
        Dim CMD_REPLACE_SQLCODE As OleDbCommand
        Dim CMD_DELETE_SQLCODE As OleDbCommand
        Dim CMD_SELECT_SQLCODE1 As OleDbCommand
        Dim CNT As Integer

        Dim SQL_GET_RECORD_COUNT As String
        Dim RECORD_COUNT As Integer
        SQL_GET_RECORD_COUNT = "SELECT count(*) as cnt "
        SQL_GET_RECORD_COUNT = SQL_GET_RECORD_COUNT & " FROM WORK_ITEM_CODE_T "


        ' The count sizes the array before the rows are read, so it and the SELECT * below must
        ' see the same number of rows; an extra row would index past the end and go to the error
        ' handler.
        CMD_SELECT_SQLCODE1 = New OleDb.OleDbCommand(SQL_GET_RECORD_COUNT, CNN())
        DR = CMD_SELECT_SQLCODE1.ExecuteReader()

        If DR.Read() Then
            RECORD_COUNT = DR("cnt")

            ' A count of 0 gives ReDim(-1), an empty array, and the read loop then finds no rows
            ' to store.
            ReDim WORK_ITEM_CODE_T_REC(RECORD_COUNT - 1)
        End If
        DR.Close()

        SQLCODE_STR = "SELECT * "
        SQLCODE_STR = SQLCODE_STR & " FROM WORK_ITEM_CODE_T "


        CMD_SELECT_SQLCODE = New OleDb.OleDbCommand(SQLCODE_STR, CNN())

        DR = CMD_SELECT_SQLCODE.ExecuteReader()
        RECORD_COUNT = 0
        Do While DR.Read()

            DATA_READ_DB(DR, "CODE_NAME", WORK_ITEM_CODE_T_REC(RECORD_COUNT).CODE_NAME)
            DATA_READ_DB(DR, "SEQ_NO", WORK_ITEM_CODE_T_REC(RECORD_COUNT).SEQ_NO)
            DATA_READ_DB(DR, "SEQ_TYPE", WORK_ITEM_CODE_T_REC(RECORD_COUNT).SEQ_TYPE)



            ' Each record gets 51 values, VALUE(0) to VALUE(50).
            ReDim WORK_ITEM_CODE_T_REC(RECORD_COUNT).VALUE(50)
            For CNT = 0 To WORK_ITEM_CODE_T_REC(RECORD_COUNT).VALUE.GetUpperBound(0)
                ' Column names run from VALUE_00 to VALUE_50; Format pads CNT to two digits, so 7
                ' becomes VALUE_07.
                SQLCODE_STR = "VALUE_" & Format(CNT, "00")


                DATA_READ_DB(DR, SQLCODE_STR, WORK_ITEM_CODE_T_REC(RECORD_COUNT).VALUE(CNT))

            Next

            RECORD_COUNT = RECORD_COUNT + 1

        Loop
        DR.Close()

        Exit Sub
' DR may still be Nothing if the failure came before the first reader was opened, hence the
' Nothing check before closing.
ERR_Renamed:
        If Not DR Is Nothing AndAlso Not DR.IsClosed Then DR.Close()

        ' Shows the error number and description; the array keeps whatever rows were read before
        ' the failure.
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                        "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "WORK_ITEM_CODE_T_REC_INIT")

    End Sub

End Module
End Namespace
