Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the shipping ledger for this order into WORKING_ORDER_T. After the user confirms, it
    ''' deletes the order's existing rows and inserts one row for each grid row that has a NO. Rows
    ''' that follow without a NO are folded into that row's 비고. Rows already inserted stay in the
    ''' table if a later step fails.
    ''' </summary>
    Private Sub BT_WORK_ORDER_Click(sender As Object, e As EventArgs) Handles BT_WORK_ORDER.Click

        On Error GoTo ERROR_Renamed

        Dim 구동방식 As String
        Dim 재질 As String
        Dim 크기 As String
        Dim 제작방식 As String
        Dim 프레임 As String
        Dim 전동기위치 As String
        Dim 출구방향 As String
        Dim 방진재종류 As String

        Dim 진행 As Integer
        Dim PRENO As Integer

        Dim Record() As ModListView.WORKING_ORDER_RECORD

        Dim HZ As String
        Dim HP As String
        Dim P As String
        Dim V As String
        Dim No_Rec As String
        Dim 비고 As String

        Dim 사양 As String

        Dim 품명 As String
        Dim 코드 As String


        Dim I As Integer
        Dim cnt As Integer

        ' Nothing happens when this grid has no rows.
        If DataGridView.RowCount <= 0 Then
            Exit Sub
        Else

        End If

        Dim Cmd As OleDbCommand
        Dim Data As OleDbDataReader

        Dim SQL As String

        Dim TEMP_DATE As Date

        Dim USE_CHANGE As Boolean

        Dim MOTOR_STR As String

        ' Single quotes in the order number are doubled so the text literal stays intact.
        SQL = "SELECT count(*) as cnt FROM WORKING_ORDER_T WHERE 주문서번호 = '" & Replace(TB주문서번호.Text, "'", "''") & "'"

        cnt = 0
        USE_CHANGE = False

        ' Any existing row for this order number makes the run a rewrite, which deletes those rows
        ' before inserting.
        Data = __Db_Process_.SELECT_QUERY(SQL, 0, GS_금성외부만적용.CNN())

        '해당주문서로 작업이 되었는지를확인
        If Data IsNot Nothing Then
            If Data.Read = True Then
                __Db_Process_.DATA_READ_DB(Data, "CNT", cnt)
                If cnt > 0 Then '기존에 내역이 있음 
                    USE_CHANGE = True
                Else '기존에 내역이 없음 
                End If
            End If
            Data.Close()
        End If

        ' Choosing No in either prompt leaves the table untouched; the first prompt warns that a
        ' ledger already exists.
        If USE_CHANGE = True Then
            If MsgBox("출고대장을 이미 작성되었습니다." & vbCrLf & "출고대장을 다시 작성하시겠습니까?" & vbCrLf & "출고대장 작성 (Yes)" & vbCrLf & "작성 않함(No)", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox("출고대장을 작성하시겠습니까?" & vbCrLf & "출고대장 작성 (Yes)" & vbCrLf & "작성 않함(No)", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' ERP_CODE is loaded on the first click and reused after that.
        If ERP_CODE Is Nothing Then Call _GS_DATA_Define.ERP_CODE_READ(ERP_CODE)

        No_Rec = ""
        비고 = ""

        진행 = 0
        ' One slot is made per grid row, but 진행 advances only on an insert, so trailing slots can
        ' stay unused.
        ReDim Record(DataGridViewList.RowCount - 1)

        ' Each date becomes an eight-digit yyyyMMdd string, with the year padded to four digits
        ' and the month and day to two. Text that CDate cannot parse jumps to the error handler.
        TEMP_DATE = CDate(CB접수일_C.Text)
        TB접수일 = Format(TEMP_DATE.Year, "0000") & Format(TEMP_DATE.Month, "00") & Format(TEMP_DATE.Day, "00")
        TEMP_DATE = CDate(CB요청납기_C.Text)
        TB요청납기 = Format(TEMP_DATE.Year, "0000") & Format(TEMP_DATE.Month, "00") & Format(TEMP_DATE.Day, "00")

        ' The delete runs only after confirmation and before any insert, so a rewrite replaces
        ' every old row for this order.
        If USE_CHANGE = True Then
            SQL = "DELETE FROM WORKING_ORDER_T WHERE 주문서번호 = ?"
            Cmd = New OleDbCommand(SQL, GS_금성외부만적용.CNN())
            Cmd.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
            Cmd.ExecuteNonQuery()
        End If

        ' The loop stops at RowCount - 2, so the last grid row is never read as an item of its
        ' own.
        For I = 0 To DataGridViewList.RowCount - 2
            Dim 품명_ARR() As String
            '및 해당 목록을 DB생성을 한다 !!!
            Record(진행).장단축 = ""

            Record(진행).SER번호 = ""
            Record(진행).RPM = ""
            ' 작성일 is today's date as yyyyMMdd, shared by every row of this run.
            Record(진행).작성일 = Now.ToString("yyyyMMdd")
            Record(진행).주문서번호 = TB주문서번호.Text '전산화

            Record(진행).현장명 = TB현장명.Text '전산화
            Record(진행).납품처 = TB발주처.Text '전산화
            Record(진행).발주일 = TB접수일 '전산화...

            Grid_Data(Record(진행).NO, DataGridViewList, "NO", I)


            ' A NO containing "~" or "," is rebuilt as two-digit parts joined by "~". For example,
            ' "1,3" becomes "01~03" and "2~5" becomes "02~05". Val of a non-numeric part gives 0,
            ' so that part becomes "00".
            If Record(진행).NO.Contains("~") = True Or Record(진행).NO.Contains(",") = True Then
                If Record(진행).NO.Contains("~") = True Then
                    품명_ARR = Record(진행).NO.Split("~"c)
                Else
                    품명_ARR = Record(진행).NO.Split(","c)
                End If


                Record(진행).NO = ""
                For PRENO = 0 To 품명_ARR.GetUpperBound(0)

                    If PRENO > 0 Then
                        Record(진행).NO &= "~"
                    End If

                    Record(진행).NO &= Format(Val(품명_ARR(PRENO)), "00")
                Next
            Else
                ' A single number is padded to two digits, so "7" becomes "07"; a blank NO stays
                ' blank.
                If Trim(Record(진행).NO) <> "" Then Record(진행).NO = Format(Val(Record(진행).NO), "00") Else Record(진행).NO = ""
            End If

            ' The ledger number is the order number, a dash and the normalized NO, so order "A100"
            ' with NO "07" gives "A100-07".
            Record(진행).출고대장번호 = Record(진행).주문서번호 & "-" & Record(진행).NO

            ' A row with no NO is never inserted; the look-ahead loop of the preceding numbered
            ' row picks up its text instead.
            If Record(진행).NO = "" Then
            Else
                Grid_Data(Record(진행).품명, DataGridViewList, "품명", I) '전산 ..
                Record(진행).제품코드 = Record(진행).품명

                ' A 품명 shorter than three characters skips the row entirely.
                If Record(진행).품명.Length >= 3 Then
                    자동생성도면.송풍기 = Record(진행).품명.Substring(0, 3)

                    ' The row is written only when GET_POOM_NAME returns True. 장단축 and 제품코드 are
                    ' passed to it, and the values they hold afterwards are the ones stored.
                    If Not GET_POOM_NAME(Record(진행).품명, Record(진행).장단축, Record(진행).제품코드) Then
                    Else
                        Grid_Data(Record(진행).비표준, DataGridViewList, "비표준", I)
                        ' Any value containing TRUE, in any letter case, gives 비표준; everything
                        ' else, blank included, gives 표준.
                        If UCase(Record(진행).비표준).Contains("TRUE") = True Then Record(진행).비표준 = "비표준" Else Record(진행).비표준 = "표준"
                        Grid_Data(Record(진행).수량, DataGridViewList, "수량", I)
                        Grid_Data(Record(진행).방향, DataGridViewList, "방향", I)
                        Grid_Data(Record(진행).풍량, DataGridViewList, "풍량", I)
                        Grid_Data(Record(진행).정압, DataGridViewList, "정압", I)
                        Grid_Data(Record(진행).온도, DataGridViewList, "온도", I)

                        Grid_Data(HZ, DataGridViewList, "HZ", I)
                        Grid_Data(HP, DataGridViewList, "HP", I)
                        Grid_Data(P, DataGridViewList, "P", I)
                        Grid_Data(V, DataGridViewList, "V", I)

                        ' Example trace: with 사급 checked, 모터구매 "ABC", HZ 60, HP 5, P 4 and V 380,
                        ' MOTOR becomes " 사급  ABC 60HZ", then a line break, then "5HP 4P 380V". A
                        ' 모터구매 of "-" or blank adds nothing.
                        If 모터사급.Checked = True Then Record(진행).MOTOR = " 사급 " Else Record(진행).MOTOR = ""

                        If TB모터구매.Text = "-" Or TB모터구매.Text = "" Then

                        Else
                            If Record(진행).MOTOR <> "" Then
                                Record(진행).MOTOR &= " "
                            End If

                            Record(진행).MOTOR &= TB모터구매.Text
                        End If

                        If Record(진행).MOTOR <> "" Then
                            Record(진행).MOTOR &= " " & HZ & "HZ"
                        Else
                            Record(진행).MOTOR = HZ & "HZ"
                        End If

                        Record(진행).MOTOR &= vbCrLf & HP & "HP " & P & "P " & V & "V"

                        Grid_Data(Record(진행).케이싱, DataGridViewList, "케이싱", I)
                        Grid_Data(Record(진행).임펠라, DataGridViewList, "임펠라", I)
                        Grid_Data(Record(진행).축, DataGridViewList, "축", I)

                        Grid_Data(Record(진행).출하일자, DataGridViewList, "출하일자", I)

                        Grid_Data(사양, DataGridViewList, "사양", I)
                        Grid_Data(Record(진행).비고, DataGridViewList, "비고", I)

                        '장비번호...
                        Grid_Data(Record(진행).장비번호, DataGridViewList, "장비번호", I)

                        ' A non-blank 사양 goes on its own line ahead of the row's own 비고.
                        If Trim(사양) <> "" Then
                            Record(진행).비고 = Trim(사양) & vbCrLf & Record(진행).비고
                        End If

                        Record(진행).베어링 = ""
                        Record(진행).펜풀리 = ""
                        Record(진행).모터풀리 = ""
                        Record(진행).벨트 = ""

                        Record(진행).납품예정 = TB요청납기
                        ' 출하일자 is stored blank, and 납품예정 takes the requested due date.
                        Record(진행).출하일자 = ""

                        '구동방식(1)-제작방식(1)-크기(T.S.T)-재질(1)-프레임(4)-출구방향(T.S)-전동기위치(1)-방진재종류(1)

                        자동생성도면.구동방식 = ""
                        자동생성도면.제작방식 = ""
                        자동생성도면.크기 = ""
                        자동생성도면.재질 = ""
                        자동생성도면.프레임 = ""
                        자동생성도면.출구방향 = ""
                        자동생성도면.전동기위치 = ""
                        자동생성도면.방진재종류 = ""


                        코드 = Trim(Record(진행).제품코드) & "                   "
                        자동생성도면.송풍기 = 코드.Substring(0, 3)
                        자동생성도면.구동방식 = 코드.Substring(3, 1)
                        자동생성도면.제작방식 = 코드.Substring(4, 1)
                        자동생성도면.크기 = 코드.Substring(5, 3)
                        자동생성도면.재질 = 코드.Substring(8, 1)
                        자동생성도면.프레임 = 코드.Substring(9, 4)
                        자동생성도면.출구방향 = 코드.Substring(13, 2)
                        자동생성도면.전동기위치 = 코드.Substring(15, 1)
                        자동생성도면.방진재종류 = 코드.Substring(16, 1)


                        비고 = ""

                        ' The look-ahead starts at the next grid row and appends that row's 품명 and
                        ' 비고 as new lines. It stops at the first row with a NO, or after row
                        ' RowCount - 2. Do...Loop While runs the body once even when I + 1 is
                        ' already the last row.
                        No_Rec = Record(진행).NO

                        PRENO = I + 1
                        Do
                            No_Rec = ""

                            Grid_Data(No_Rec, DataGridViewList, "NO", PRENO)
                            If No_Rec <> "" Then
                                Exit Do
                            End If

                            Grid_Data(품명, DataGridViewList, "품명", PRENO)
                            If 품명 <> "" Then
                                Record(진행).비고 &= vbCrLf & 품명
                            End If
                            Grid_Data(품명, DataGridViewList, "비고", PRENO)
                            If 품명 <> "" Then
                                Record(진행).비고 &= vbCrLf & 품명
                            End If

                            PRENO += 1
                        Loop While PRENO < DataGridViewList.RowCount - 1

                        '12.03 추가 
                        SQL = "INSERT INTO WORKING_ORDER_T ("
                        ' No_Rec is reused here to collect the second half of the statement. Each
                        ' INSERT_MAKE call adds a column to SQL and to No_Rec, and the command
                        ' below runs SQL followed by No_Rec.
                        No_Rec = ""

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "출고대장번호", Record(진행).출고대장번호, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "주문서번호", Record(진행).주문서번호, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "NO", Record(진행).NO, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "현장명", Record(진행).현장명, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "납품처", Record(진행).납품처, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "장단축", Record(진행).장단축, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "제품코드", Record(진행).제품코드, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "품명", Record(진행).품명, False)
                        ' New rows start with 도면 "미승인", 작업진행 0 and 명판각인 0.
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "도면", "미승인", False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "비표준", Record(진행).비표준, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "수량", Record(진행).수량, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "방향", Record(진행).방향, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "풍량", Record(진행).풍량, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "정압", Record(진행).정압, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "온도", Record(진행).온도, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "MOTOR", Record(진행).MOTOR, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "SER번호", Record(진행).SER번호, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "케이싱", Record(진행).케이싱, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "임펠라", Record(진행).임펠라, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "축", Record(진행).축, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "베어링", Record(진행).베어링, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "펜풀리", Record(진행).펜풀리, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "모터풀리", Record(진행).모터풀리, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "벨트", Record(진행).벨트, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "RPM", Record(진행).RPM, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "발주일", Record(진행).발주일, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "납품예정", Record(진행).납품예정, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "출하일자", Record(진행).출하일자, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "작업진행", 0, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "명판각인", 0, False)

                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "장비번호", Record(진행).장비번호, False)

                        ' Only the row at grid index 0 receives the order-level notes. These are
                        ' the damper supplier unless it is "없음", the fan and cover colors unless
                        ' they are "표준", and 특이사항 on a new line. If that row is skipped, these
                        ' notes are written nowhere.
                        If I = 0 Then
                            If CB방진업체.Text <> "없음" Then
                                Record(진행).비고 &= "방진업체(" & CB방진업체.Text & ") "
                            End If
                            If CB팬색상.Text <> "표준" Then
                                Record(진행).비고 &= "팬색상(" & CB팬색상.Text & ") "
                            End If
                            If CB커버색상.Text <> "표준" Then
                                Record(진행).비고 &= "커버색상(" & CB커버색상.Text & ") "
                            End If

                            If TB특이사항.Text <> "" Then '특이사항 
                                Record(진행).비고 &= vbCrLf & "특이사항(" & TB특이사항.Text & ") "
                            End If
                        End If

                        ' 비고 is added only after the order-level notes above. 작성일 comes last and
                        ' is the only call with True.
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "비고", Record(진행).비고, False)
                        __Db_Process_.INSERT_MAKE(SQL, No_Rec, "작성일", Record(진행).작성일, True)

                        ' This runs the assembled INSERT for the current row. 진행 then counts
                        ' written rows and moves to the next Record slot.
                        Cmd = New OleDbCommand(SQL & No_Rec, GS_금성외부만적용.CNN())
                        Cmd.ExecuteNonQuery()
                        진행 += 1
                    End If
                End If
            End If
        Next

        ' The ledger form opens only when at least one row was inserted, preset to this order
        ' number.
        If 진행 > 0 Then
            MsgBox("출고대장이 작성되었습니다." & vbCrLf & "확인후 수정바랍니다.")
            Dim FORM As New frm_출고대장관리
            FORM.PRE_작업지시서번호 = TB주문서번호.Text
            FORM.Show()
        End If

ERROR_Renamed:
        ' Normal completion also reaches this label, but then Err.Number is 0 and no message is
        ' shown.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
End Namespace
