' Runs an automatic fan selection for every line of an open quotation workbook and writes the
' chosen model, motor, result text and computed performance values back into the sheet. The button
' handler checks preconditions, prepares the search state and lets 자동생성_견적서 fill _견적서_자동검색_REC
' with one record per sheet line. It then drives M_Frm line by line: search, select the model, set
' the motor, fill cells. If the user agrees, it replaces this quote's rows in 견적서관리_자동검색_T and can
' file an automatic-generation request in _AUTO_APPROVAL_DWG_T. All database work goes through
' PROJECT_CNN with positional OleDb parameters.
Imports ObnoNia._GS_DATA_Define
Imports ObnoNia._J_DATA_DEFINE
Imports System.Windows.Forms
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits Form

    ''' <summary>
    ''' Preconditions, in order: the design form M_Frm must exist, the grid must hold search
    ''' results, and Excel must be open (the user may open it here). Any of these failing exits
    ''' before the cleanup at the end.
    ''' </summary>
    Private Sub BTN_자동생성_견적서_Click(sender As Object, e As EventArgs) Handles BTN_자동생성_견적서.Click

' Any runtime error jumps to EVENT_ERR. The normal path also falls through to that label, so
' ChangeInterface(True) and the PrjNo reset run after both success and error.
On Error GoTo EVENT_ERR
        If M_Frm Is Nothing Then
            MsgBox("송풍기 설계화면을 실행후 다시 시도하세요.")
            Exit Sub
        End If
        Dim Tline As Integer, K As Integer
        Dim mLine As Integer
        Dim 검색내용 As String

        If DataGridView.RowCount <= 0 Then
            MsgBox("견적서 검색하신후에 다시 시도하세요")
            Exit Sub
        End If
        검색내용 = ""
        If ExcelApp Is Nothing Then
            If MsgBox("견적서열기 또는 추가 또는 수정으로 견적서가 열려있어야 합니다." & Chr(13) & Chr(10) & _
                      "견적서를 Open하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If Not 견적서_OPEN() Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        ' Yes searches for non-AMCA fans globally. Each record's own 암카 value is passed separately
        ' to the search call below.
        If MsgBox("비암카용으로 검색하시겠습니까?" & Chr(13) & Chr(10) & _
                  "견적서내에 암카 항목을 만들어(1:비암카검색, 0:암카검색)" & Chr(13) & Chr(10) & _
                  " 입력하시면 개별검색 가능합니다.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            cb_NONE_AMCA = True
        Else
            cb_NONE_AMCA = False
        End If
        견적자동계산 = False

        ' Clears the option column positions before 송풍기자동검색_INIT and the sheet scan, so no
        ' positions from an earlier run survive.
        For mLine = 0 To 옵션_POS_LIST.GetUpperBound(0)
            옵션_POS_LIST(mLine) = ""
        Next

        Call 송풍기자동검색_INIT()

        xlBook = ExcelApp.Workbooks
        소음시트_CHECK()

        ' If the call with True reports failure, it is retried with False before records are
        ' built.
        If Not Me.견적서_을지선택(True) Then
            견적서_을지선택(False)
        End If


        자동생성_견적서()
        ' A Nothing array means 자동생성_견적서 found no input lines, so nothing is searched or saved.
        If _견적서_자동검색_REC Is Nothing Then
            MsgBox("입력된 내용이 없습니다." & vbCrLf & _
                   "엑셀에 입력후 다시 시도하세요.")
        Else

            ' When CB_MAIN_MOTOR is checked, PRE_SAVE_RESULT runs once before the loop.
            ' PRE_SAVE_RESULT_DIPLAY is called per line only on the save path.
            If CB_MAIN_MOTOR.Checked Then
                M_Frm.PRE_SAVE_RESULT()
            End If

            Dim 저장여부 As Boolean
            Dim 항목list() As String
            ' Item names, matched by substring against header text. A header containing a name
            ' becomes a template in which that name is replaced by a computed value.
            ReDim 항목list(9)
            항목list(0) = "회전수"
            항목list(1) = "효율"
            항목list(2) = "소음"
            항목list(3) = "중량"
            항목list(4) = "축동력"
            항목list(5) = "출구유속"
            항목list(6) = "모터안전율"
            항목list(7) = "흡입구경"
            항목list(8) = "출구치수"
            항목list(9) = "벨트검색"

            Dim sql As String
            Dim sql항목 As String
            Dim cmd As Object
            If MsgBox("자동검색후 " & vbCrLf & _
                      "자동검색한 자료를 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Removes every previously saved auto-search row for this quote number and
                ' revision, so the inserts below replace the old set instead of adding to it.
                ' Answering No skips both the delete and all per-line inserts.
                sql = "DELETE FROM [견적서관리_자동검색_T] WHERE [견적서번호] = ?"
                sql = sql & " AND [Revision] = ?"
                cmd = New OleDbCommand(sql, PROJECT_CNN())
                cmd.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
                cmd.Parameters.AddWithValue("@Revision", TBRevision.Text)
                cmd.ExecuteNonQuery()

                저장여부 = True
            Else
                저장여부 = False
            End If
            Dim 성공건수 As Integer
            Dim 항목_자료() As _견적서_표시내용
            ' 항목_자료 runs parallel to 항목list: index K holds the name, the column where it was found
            ' (POSITION, 0 if never found) and that header's full text.
            ReDim 항목_자료(항목list.GetUpperBound(0))
            For Tline = 0 To 항목list.GetUpperBound(0)
                항목_자료(Tline).표시내용 = 항목list(Tline)
                항목_자료(Tline).표시할내용 = ""
            Next
            Dim sdata As String
            sdata = ""
            Tline = 1
            ' Scans CELL_VALUE(1, n) for n = 1..100. The index found is used later as a column in
            ' mysheet.Cells, so each item remembers its column. If several headers match, the last
            ' one wins, and one header naming two items serves both.
            Do While Tline <= 100
                For K = 0 To 항목list.GetUpperBound(0)
                    If CELL_VALUE(1, Tline).Contains(항목_자료(K).표시내용) Then
                        항목_자료(K).POSITION = Tline
                        항목_자료(K).표시할내용 = CELL_VALUE(1, Tline)
                        ' Turns 휀출구유속 into 출구유속 so the later value substitution leaves no prefix.
                        ' Example: 휀출구유속(m/s) becomes 출구유속(m/s), then 12.3(m/s).
                        If 항목_자료(K).표시내용.Contains("출구유속") Then
                            항목_자료(K).표시할내용 = 항목_자료(K).표시할내용.Replace("휀출구유속", "출구유속")
                            항목_자료(K).표시할내용 = 항목_자료(K).표시할내용.Replace("출구유속", "출구유속")

                        End If
                    End If
                Next
                Tline = Tline + 1
            Loop
            성공건수 = 0
            Tline = 0
            ' Each record is reset before its search: the amount is zeroed, quote number and
            ' revision are copied from the text boxes, and MOTOR_EDIT is cleared. The motor-column
            ' step treats a non-empty MOTOR_EDIT as a reason to rewrite column 4.
            For Tline = 0 To _견적서_자동검색_REC.GetUpperBound(0)
                _견적서_자동검색_REC(Tline).견적_금액 = 0
                _견적서_자동검색_REC(Tline).견적서번호 = TB견적서번호.Text
                _견적서_자동검색_REC(Tline).Revision = TBRevision.Text

                _견적서_자동검색_REC(Tline).MOTOR_EDIT = ""

                검색내용 = ""

                Dim a자동생성_일반검색 As Boolean
                ' 검색내용 goes in empty; whatever it holds afterwards is written to the result
                ' column.
                a자동생성_일반검색 = M_Frm.자동생성_견적서_검색(Tline, 검색내용, False, _견적서_자동검색_REC(Tline).암카)
                ' Lets pending window messages run between lines of this long loop.
                Application.DoEvents()
                ' Velocity is added to the result text only for fans numbered below 1000 whose
                ' search succeeded. The value is read from SearchData at SelectedModelIndex.
                If CurFanInfo.FanNo >= 1000 Or (Not a자동생성_일반검색) Then
                    mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 검색결과_POS).Value = 검색내용
                Else
                    If _견적서_자동검색_REC(Tline).추천유속 <> "" Then
                        mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 검색결과_POS).Value = 검색내용 & _
                                            ", 유속= " & Format(SearchData(SelectedModelIndex).출구유속, "0.0") & _
                                            ",추천유속=" & _견적서_자동검색_REC(Tline).추천유속
                    Else
                        mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 검색결과_POS).Value = 검색내용 & _
                            ", 유속= " & Format(SearchData(SelectedModelIndex).출구유속, "0.0")
                    End If
                End If

                ' A line counts as found only if the search returned True and a model index was
                ' selected. Otherwise 자동검색_OK is set to 0 and all sheet filling is skipped.
                If a자동생성_일반검색 And SelectedModelIndex >= 0 Then

                    M_Frm.SelectModel(SelectedModelIndex, "")

                    ' MOTOR_SETTING runs after SelectModel, so the motor is set for the model just
                    ' selected.
                    MOTOR_SETTING(Tline)
                    _견적서_자동검색_REC(Tline).자동검색_OK = 1
                    If 견적자동계산 Then 견적자동계산_PROCESS(Tline)
                    ' Column 3 (model) is overwritten only when the result text is exactly 자동검색 or
                    ' the cell is empty. TURBO fans get the record's FAN_SIZE, every other type
                    ' gets RESULTINFO.ModelName.
                    If (검색내용 = "자동검색" Or CStr(mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 3).Value) = "") AndAlso _
                                           CurFanInfo.FanNo < 1000 Then
                        If UCase(CurFanInfo.FanTypeName).Contains("PLENUM") Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 3).Value = RESULTINFO.ModelName
                        ElseIf UCase(CurFanInfo.FanTypeName).Contains("DUCT") Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 3).Value = RESULTINFO.ModelName
                            ' Blade angle is written only when a verification column exists and
                            ' the record's 검증_날개 is empty or numerically zero.
                            If 검증_POS <> -1 And SelectedModelIndex >= 0 And Val(_견적서_자동검색_REC(Tline).검증_날개) = 0 Then
                                mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 검증_POS).Value = "날개" & SearchData(SelectedModelIndex).날개각도
                            End If
                        ElseIf UCase(CurFanInfo.FanTypeName).Contains("TURBO") Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 3).Value = _견적서_자동검색_REC(Tline).FAN_SIZE
                        Else
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 3).Value = RESULTINFO.ModelName
                        End If
                    End If
                    If UCase(CurFanInfo.FanTypeName).Contains("DUCT") Then
                        If 검증_POS <> -1 And SelectedModelIndex >= 0 And Val(_견적서_자동검색_REC(Tline).검증_날개) = 0 Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 검증_POS).Value = "날개" & SearchData(SelectedModelIndex).날개각도
                        End If
                    End If
                    ' Column 4 (motor) is touched for fans below 1000 when MOTOR_EDIT is set or
                    ' the cell is empty. CStr of an empty cell gives an empty string, so both
                    ' cases reach this block.
                    If CurFanInfo.FanNo < 1000 And (_견적서_자동검색_REC(Tline).MOTOR_EDIT <> "" Or CStr(mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value) = "") Then
                        If mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value Is Nothing Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = CurFanInfo.MOTOR
                        Else '견적형태를 유지하기 위해서 용량과 POLE수를 체크
                            Dim MOTOR_정보 As String
                            If CStr(mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value) = "" Then
                                mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = CurFanInfo.MOTOR
                            Else
                                MOTOR_정보 = UCase(mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value)
                                If MOTOR_정보.Contains(CurFanInfo.MOTOR_HP & "HP") And MOTOR_정보.Contains(CurFanInfo.MOTOR_POLE & "P") Then
                                ElseIf MOTOR_정보.Contains(CurFanInfo.MOTOR_HP & "HP") Then
                                    mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value & "(" & CurFanInfo.MOTOR_POLE & "P" & ")"
                                ElseIf MOTOR_정보.Contains(CurFanInfo.MOTOR_POLE & "P") Then
                                    mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value & "(" & CurFanInfo.MOTOR_HP & "Hp" & ")"
                                Else
                                    mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value & "(" & CurFanInfo.MOTOR & ")"
                                End If
                            End If

                        End If


                        검색내용 = CurFanInfo.FanTypeName & "," & CurFanInfo.FanDetailName & "," & CurFanInfo.ImageName & "," & CurFanInfo.MODEL & "," & CurFanInfo.ANGLE
                    ElseIf CurFanInfo.FanNo >= 1000 Then
                        검색내용 = CurFanInfo.FanTypeName & "," & CurFanInfo.FanDetailName & "," & CurFanInfo.ImageName & "," & _견적서_자동검색_REC(Tline).FAN_모델
                        ' Fans numbered 1000 or more get the record's HP only when column 4
                        ' already has text. An empty cell gives Nothing, which VB compares equal
                        ' to an empty string, so it is left blank.
                        Dim sm As String
                        sm = mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value
                        If sm <> "" Then
                            mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 4).Value = _견적서_자동검색_REC(Tline).HP
                        End If
                    Else
                        검색내용 = CurFanInfo.FanTypeName & "," & _
                                   CurFanInfo.FanDetailName & "," & _
                                   CurFanInfo.ImageName & "," & _
                                   CurFanInfo.MODEL & "," & _
                                   CurFanInfo.ANGLE
                    End If

                    Application.DoEvents()

                    ' Template filling runs only for fans below 1000. The belt flag is reset to 0
                    ' per line so a previous line's value cannot carry over.
                    If CurFanInfo.FanNo < 1000 Then


                        _견적서_자동검색_REC(Tline).벨트검색_직결처리 = 0
                        For K = 0 To 항목list.GetUpperBound(0)
                            If 항목_자료(K).POSITION > 0 Then

                                sdata = 항목_자료(K).표시할내용
                                ' A header that is exactly 벨트검색 acts as a flag column, not a
                                ' template. Any positive cell value sets the flag to 1 and
                                ' switches M_Frm's transmission to 모터직결.
                                If sdata = "벨트검색" Then


                                    _견적서_자동검색_REC(Tline).벨트검색_직결처리 =
                                        Val(mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 항목_자료(K).POSITION).Value)
                                    If _견적서_자동검색_REC(Tline).벨트검색_직결처리 > 0 Then
                                        _견적서_자동검색_REC(Tline).벨트검색_직결처리 = 1
                                        M_Frm.cboTrans.Text = "모터직결"
                                        Application.DoEvents()
                                    Else
                                        _견적서_자동검색_REC(Tline).벨트검색_직결처리 = 0
                                    End If
                                Else
                                    ' Each item name in the header text is replaced by its value.
                                    ' Example: 효율 with efficiency 78.6 formatted 00 gives 79.
                                    sdata = sdata.Replace("회전수", Format(RESULTINFO.회전수, "00"))
                                    sdata = sdata.Replace("효율", Format(RESULTINFO.전압효율, "00"))
                                    ' Takes the last SOUND1 entry and adds 10·log10(1/(2π)), about
                                    ' −7.98. A value of 90 therefore becomes 82.
                                    sdata = sdata.Replace("소음", Format(SOUNDINFO.SOUND1(SOUNDINFO.SOUND1.GetUpperBound(0)) + 10 * Math.Log(1 / (2 * Math.PI), 10), "0"))
                                    ' Example: Driver 100 plus Fan 40 gives 1.5 × 140 = 210,
                                    ' formatted 000.
                                    sdata = sdata.Replace("중량", Format(1.5 * (RESULTINFO.Driver + RESULTINFO.Fan), "000"))
                                    sdata = sdata.Replace("출구유속", Format(RESULTINFO.출구유속, "0.0"))

                                    sdata = sdata.Replace("축동력", Format(RESULTINFO.축동력, "0.0"))

                                    If _견적서_자동검색_REC(Tline).KW <> "" Then
                                        ' Margin is (1 − shaft power / motor kW) × 100. It uses
                                        ' the record's KW text when present, otherwise
                                        ' RESULTINFO.MotorKW. Example: shaft 4.0 with KW 5.5 gives
                                        ' (1 − 0.727) × 100, written as 27.
                                        sdata = sdata.Replace("모터안전율", Format((1 - (RESULTINFO.축동력 / _견적서_자동검색_REC(Tline).KW)) * 100, "0"))
                                    Else
                                        sdata = sdata.Replace("모터안전율", Format((1 - (RESULTINFO.축동력 / RESULTINFO.MotorKW)) * 100, "0"))
                                    End If
                                    sdata = sdata.Replace("흡입구경", M_Frm.tbAreaSuct.Text)
                                    sdata = sdata.Replace("출구치수", M_Frm.tbDimDish.Text)
                                    sdata = sdata.Replace("출구치수", M_Frm.tbDimDish.Text)
                                    mysheet.Cells(_견적서_자동검색_REC(Tline).LINE_NO, 항목_자료(K).POSITION).Value = sdata
                                End If
                            End If
                        Next

                    End If
                    ' 소음시트 is the flag examined after 소음시트_CHECK ran at the start. When it is set,
                    ' this line's noise sheet is processed as well.
                    If 소음시트 Then 소음시트처리(Tline)
                Else
                    _견적서_자동검색_REC(Tline).자동검색_OK = 0
                End If

                ' The save path runs for every line, including lines whose search failed. Those
                ' are stored with 자동검색_OK = 0.
                If 저장여부 Then
                    ' MOTOR_SETTING runs again before the project save, so the saved project
                    ' carries this line's motor.
                    MOTOR_SETTING(Tline)
                    If CB_MAIN_MOTOR.Checked Then
                        M_Frm.PRE_SAVE_RESULT_DIPLAY()
                    End If
                    M_Frm.자동검색_SAVE_PROJECT(Cb거래처.Text, TB현장명.Text, _견적서_자동검색_REC(Tline).장비번호, TB견적서번호.Text, TBRevision.Text)
                    ' The project number is read from PROJECTINFO after 자동검색_SAVE_PROJECT and
                    ' stored in the record. It is reset to 0 when the handler exits.
                    _견적서_자동검색_REC(Tline).PrjNo = PROJECTINFO.PrjNo
                    If _견적서_자동검색_REC(Tline).모터 = "" And Not BASICINFO.MotorPosition Is Nothing Then
                        _견적서_자동검색_REC(Tline).모터 = BASICINFO.MotorPosition
                    End If
                    _견적서_자동검색_REC(Tline).토출 = CStr(BASICINFO.ExitDirectionFig)
                    ' 저장항목 and 저장값 are parallel: 46 column names and 46 values in the same order.
                    ' OleDb binds ? placeholders by position, so an entry added to one array must
                    ' be added to the other at the same index.
                    Dim 저장항목() As String = {"견적서번호", "Revision", "LINE_NO", "장비번호", "품명", "FAN_SIZE", "모터크기", _
                                               "CMM_UNIT", "CMM_INPUT", "MMAQ_UNIT", "MMAQ_INPUT", "EA", "단가", "금액", "REMARK", _
                                               "FAN_모델", "흡입형태", "HP", "HP_UNIT", "모터타입", "POLE", "HZ", "MOTOR_EDIT", _
                                               "AT_MAX", "AT_MAX_VALUE", "DDL_DDH_", "재질", "DOBLE_CMM", "DOBLE_MMAQ", "DOUBLE_FAN", _
                                               "자동검색_OK", "토출", "모터", "PrjNo", "도면생성결과", "도장", "색상", "용도", "설치위치", _
                                               "효율소음중량", "액세서리", "비고", "검색결과", "옵션", "표준도면코드", "적용도면코드"}
                    ' DOUBLE_FAN is stored as 1 or 0. 도면생성결과 and the two drawing codes come from
                    ' form-level 도면확인 values, not from the record.
                    Dim 저장값() As Object = {_견적서_자동검색_REC(Tline).견적서번호, _견적서_자동검색_REC(Tline).Revision, _
                                             _견적서_자동검색_REC(Tline).LINE_NO, _견적서_자동검색_REC(Tline).장비번호, _
                                             _견적서_자동검색_REC(Tline).품명, _견적서_자동검색_REC(Tline).FAN_SIZE, _
                                             _견적서_자동검색_REC(Tline).모터크기, _견적서_자동검색_REC(Tline).CMM_UNIT, _
                                             _견적서_자동검색_REC(Tline).CMM_INPUT, _견적서_자동검색_REC(Tline).MMAQ_UNIT, _
                                             _견적서_자동검색_REC(Tline).MMAQ_INPUT, _견적서_자동검색_REC(Tline).EA, _
                                             _견적서_자동검색_REC(Tline).단가, _견적서_자동검색_REC(Tline).금액, _
                                             _견적서_자동검색_REC(Tline).REMARK, _견적서_자동검색_REC(Tline).FAN_모델, _
                                             _견적서_자동검색_REC(Tline).흡입형태, _견적서_자동검색_REC(Tline).HP, _
                                             _견적서_자동검색_REC(Tline).HP_UNIT, _견적서_자동검색_REC(Tline).모터타입, _
                                             _견적서_자동검색_REC(Tline).POLE, _견적서_자동검색_REC(Tline).HZ, _
                                             _견적서_자동검색_REC(Tline).MOTOR_EDIT, _견적서_자동검색_REC(Tline).AT_MAX, _
                                             _견적서_자동검색_REC(Tline).AT_MAX_VALUE, _견적서_자동검색_REC(Tline).DDL_DDH_, _
                                             _견적서_자동검색_REC(Tline).재질, _견적서_자동검색_REC(Tline).DOBLE_CMM, _
                                             _견적서_자동검색_REC(Tline).DOBLE_MMAQ, IIf(_견적서_자동검색_REC(Tline).DOUBLE_FAN, 1, 0), _
                                             _견적서_자동검색_REC(Tline).자동검색_OK, _견적서_자동검색_REC(Tline).토출, _
                                             _견적서_자동검색_REC(Tline).모터, _견적서_자동검색_REC(Tline).PrjNo, _
                                             도면확인_오류내용, _견적서_자동검색_REC(Tline).도장, _
                                             _견적서_자동검색_REC(Tline).색상, _견적서_자동검색_REC(Tline).용도, _
                                             _견적서_자동검색_REC(Tline).설치위치, _견적서_자동검색_REC(Tline).효율소음중량, _
                                             _견적서_자동검색_REC(Tline).액세서리, _견적서_자동검색_REC(Tline).비고, _
                                             _견적서_자동검색_REC(Tline).검색결과, _견적서_자동검색_REC(Tline).옵션, _
                                             도면확인_표준도면코드, 도면확인_적용도면코드}
                    ' Builds INSERT INTO 견적서관리_자동검색_T ([a], [b], …) VALUES (?, ?, …) with one
                    ' bracketed column and one placeholder per name.
                    sql항목 = "INSERT INTO 견적서관리_자동검색_T ("
                    sql = ""
                    For K = 0 To 저장항목.GetUpperBound(0)
                        If K > 0 Then
                            sql항목 = sql항목 & ", "
                            sql = sql & ", "
                        End If
                        sql항목 = sql항목 & "[" & 저장항목(K) & "]"
                        sql = sql & "?"
                    Next
                    sql = sql항목 & ") VALUES (" & sql & ")"
                    cmd = New OleDbCommand(sql, PROJECT_CNN())
                    For K = 0 To 저장항목.GetUpperBound(0)
                        ' Nothing values are sent as empty strings.
                        If 저장값(K) Is Nothing Then 저장값(K) = ""
                        cmd.Parameters.AddWithValue("@" & 저장항목(K), 저장값(K))
                    Next
                    cmd.ExecuteNonQuery()
                End If
                If _견적서_자동검색_REC(Tline).자동검색_OK = 1 Then 성공건수 = 성공건수 + 1
            Next

            If 견적자동계산 Then
                견적자동계산_TO_EXCELL()
            End If
            ' An automatic-generation request is offered only when rows were saved and at least
            ' one line succeeded. Without saving, only a completion or no-result message is shown.
            If 저장여부 And 성공건수 > 0 Then

                If MsgBox("자동검색완료되었습니다." & vbCrLf & _
                      "자동생성을 요청하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    ' Record 0's quote number and revision stand for the whole run, since every
                    ' record was given the same text-box values. Reading one row is enough to know
                    ' a request already exists.
                    sql = "SELECT * FROM _AUTO_APPROVAL_DWG_T WHERE [견적서번호] = ?  AND [Revision] = ?"
                    cmd = New OleDbCommand(sql, PROJECT_CNN)
                    cmd.Parameters.AddWithValue("@견적서번호", _견적서_자동검색_REC(0).견적서번호)
                    cmd.Parameters.AddWithValue("@Revision", _견적서_자동검색_REC(0).Revision)
                    Dim rd As OleDbDataReader

                    Dim 삭제여부 As Boolean
                    rd = cmd.ExecuteReader
                    삭제여부 = False
                    Do While rd.Read
                        삭제여부 = True
                        Exit Do
                    Loop
                    rd.Close()

                    ' If a request exists, the user chooses between replacing it (delete, then
                    ' insert) and keeping it (nothing inserted). With no earlier request the
                    ' insert goes ahead directly.
                    If 삭제여부 Then
                        If MsgBox("기존의 견적서 자동생성 요청이 있습니다." & vbCrLf & _
                                      "갱신하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            sql = "DELETE FROM [_AUTO_APPROVAL_DWG_T] WHERE [견적서번호] = ?  AND [Revision] = ?"
                            cmd = New OleDbCommand(sql, PROJECT_CNN)
                            cmd.Parameters.AddWithValue("@견적서번호", _견적서_자동검색_REC(0).견적서번호)
                            cmd.Parameters.AddWithValue("@Revision", _견적서_자동검색_REC(0).Revision)
                            cmd.ExecuteNonQuery()
                            삭제여부 = True
                        Else
                            삭제여부 = False
                        End If
                    Else
                        삭제여부 = True
                    End If

                    If 삭제여부 Then
                        ' Three placeholders are bound in order: quote number, revision and CB담당자.
                        ' 자동생성 starts at 0, 등록일 is a 12-character yyyyMMddHHmm stamp built from
                        ' Now, and 확인일 and 완료일 start empty.
                        sql = "INSERT INTO _AUTO_APPROVAL_DWG_T ( [견적서번호],[Revision], [자동생성],[영업담당자], [설계담당자], [등록일], [확인일],[완료일] "
                        sql = sql & ") " & "Values  ("
                        sql = sql & " ?, "
                        sql = sql & " ?, 0,"
                        sql = sql & " ?, '홍길동', "
                        sql = sql & " '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & "',"
                        sql = sql & " '',"
                        sql = sql & " '')"
                        cmd = New OleDbCommand(sql, PROJECT_CNN)
                        cmd.Parameters.AddWithValue("@견적서번호", _견적서_자동검색_REC(0).견적서번호)
                        cmd.Parameters.AddWithValue("@Revision", _견적서_자동검색_REC(0).Revision)
                        cmd.Parameters.AddWithValue("@영업담당자", CB담당자.Text)
                        cmd.ExecuteNonQuery()
                        MsgBox("자동생성요청이 완료되었습니다.")
                    End If

                End If

            ElseIf 성공건수 > 0 Then
                MsgBox("자동검색완료되었습니다.")
            Else
                MsgBox("자동검색된 내용이 없습니다." & vbCrLf & "사양을 재결정후 다시 시도하세요")
            End If
        End If

        기술의뢰서확인()
EVENT_ERR:
        ' On the normal path Err.Number is 0, so no message appears. After a jump here, the error
        ' number and description are shown.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]")

        End If
        ' Restores M_Frm's interface and clears PROJECTINFO.PrjNo.
        M_Frm.ChangeInterface(True)

        PROJECTINFO.PrjNo = 0
    End Sub

End Class
End Namespace
