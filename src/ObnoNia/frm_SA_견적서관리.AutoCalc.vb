' Automates parts of a quote form: two combo-box handlers keep dependent fields consistent, a
' button opens the technical request form prefilled from the quote header, and three routines
' drive the Excel workbook. 견적자동계산_PROCESS matches one auto-search record against _COST_REC and
' _COST_OPTION_REC to set its quote, execution and option amounts, and records each option name it
' meets in the shared 옵션_POS_LIST. 견적자동계산_TO_EXCELL then finds the header columns on the 견적서을지
' sheet, inserts a column for each option slot that has none, and writes the scaled amounts on
' each record's LINE_NO row. Because a slot index in 옵션_POS_LIST is also the index into each
' record's 견적_옵션_금액, records should be processed before the Excel write. 소음시트처리 links a record's
' row into the 소음시트 sheet, adds its sound values, and then returns to the sheet that was active.
Imports ObnoNia._GS_DATA_Define
Imports ObnoNia._J_DATA_DEFINE

Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

    Private Sub 하자이행_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 하자이행.SelectedIndexChanged
        ' Only the "없음" choice changes the rate field; any other choice leaves whatever rate was
        ' entered.
        If 하자이행.Text = "없음" Then
            하자이행율.Text = "없음"
        End If
    End Sub

    Private Sub 견적적용_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 견적적용.SelectedIndexChanged
        ' Val returns 0 for blank or non-numeric text, so those cases also reset the ratio to 1
        ' and keep the later amount multiplication from producing zero.
        If Val(견적비율.Text) <= 0 Then 견적비율.Text = 1
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 기술의뢰서작성_BTN.Click
        Dim F As New frm_DE_기술의뢰서관리
        ' With no quote number, the request form opens with nothing passed; otherwise CONNECT is
        ' set to 2 and the header fields go with it.
        If TB견적서번호.Text = "" Then
        Else
            F.CONNECT = 2
            ' A positive revision is appended as "-revision", so number Q1 with revision 2
            ' searches "Q1-2"; revision 0 or blank uses the bare number and checks for a saved
            ' auto quote under an empty revision.
            If Val(TBRevision.Text) > 0 Then
                F.CONNECT_번호검색 = TB견적서번호.Text & "-" & TBRevision.Text
                '// 자동견적을 저장했는지 체크한다.
                If 견적서자동검색_저장체크(TB견적서번호.Text, TBRevision.Text) Then
                    F.CONNECT_견적자동생성 = "견적서 :" & F.CONNECT_번호검색 & " 자동검색함."
                End If
            Else
                F.CONNECT_번호검색 = TB견적서번호.Text
                '// 자동견적을 저장했는지 체크한다.
                If 견적서자동검색_저장체크(TB견적서번호.Text, "") Then
                    F.CONNECT_견적자동생성 = "견적서 :" & F.CONNECT_번호검색 & " 자동검색함."
                End If
            End If
            F.CONNECT_거래처 = Cb거래처.Text
            F.CONNECT_고객담당자 = CB고객담당자.Text
            F.CONNECT_작성자 = CB담당자.Text
            F.CONNECT_현장명 = TB현장명.Text
        End If
        ' Show does not wait for the form to close, so 기술의뢰서확인 runs immediately after it opens.
        F.Show()
        기술의뢰서확인()
    End Sub

    ''' <summary>
    ''' Sorting changes the row order, so the important-quote marking is applied again to the new
    ''' order.
    ''' </summary>
    Private Sub DataGridView_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.Sorted
        중요견적표시()
    End Sub

    Public Sub 소음시트처리(ByVal I As Integer)
        Dim kkk As Integer
        Dim FF As String
        ' The active sheet name is saved so the last two lines can reselect it and point mysheet
        ' back at it for the caller.
        FF = ExcelApp.ActiveSheet.NAME
        ExcelApp.Sheets("소음시트").Select()
        mysheet = ExcelApp.ActiveSheet
        ' The header row is written only for the first record: band labels go into columns 7 to
        ' 14, and columns 1 to 6 except column 4 get formulas that reference row 1 of 견적서을지.
        If I = 0 Then
            Dim TITLE() As String = {"60Hz", "125Hz", "250Hz", "500Hz", "1KHz", "2KHz", "4KHz", "Total"}
            For kkk = 0 To TITLE.GetUpperBound(0)
                mysheet.Cells(1, kkk + 7).Value = TITLE(kkk)
            Next kkk
            For kkk = 0 To 5
                If kkk = 3 Then
                Else
                    mysheet.Cells(1, kkk + 1).Value = "=견적서을지!" & ALPHABET(kkk + 1) & 1
                End If
            Next kkk
        End If
        '// 라인번호
        For kkk = 0 To 5
            ' The record uses the same row on both sheets, so each formula mirrors its own row of
            ' 견적서을지.
            mysheet.Cells(_견적서_자동검색_REC(I).LINE_NO, kkk + 1).Value = "=견적서을지!" & ALPHABET(kkk + 1) & _견적서_자동검색_REC(I).LINE_NO
        Next kkk
        ' Fan numbers of 1000 or more get no sound data. Lower numbers call SoundSet and write its
        ' eight SOUND1 values to columns 7 to 14 as integer text.
        If CurFanInfo.FanNo >= 1000 Then
        Else
            Call SoundSet()
            For kkk = 0 To 7
                mysheet.Cells(_견적서_자동검색_REC(I).LINE_NO, 7 + kkk).Value = Format(SOUNDINFO.SOUND1(kkk), "0")
            Next kkk
        End If
        ExcelApp.Sheets(FF).Select()
        mysheet = ExcelApp.ActiveSheet
    End Sub

    Public Sub 견적자동계산_PROCESS(ByVal I As Integer)
        Dim Ri As Integer = -1
        Dim OPI As Integer
        ' Amounts are cleared first so a record with no cost match keeps 견적_금액 at 0, which the
        ' Excel write skips. ReDim gives 101 zeroed option slots, 0 to 100.
        _견적서_자동검색_REC(I).견적_금액 = 0
        ReDim _견적서_자동검색_REC(I).견적_옵션_금액(100)
        For OPI = 0 To _견적서_자동검색_REC(I).견적_옵션_금액.GetUpperBound(0)
            _견적서_자동검색_REC(I).견적_옵션_금액(OPI) = 0
        Next OPI
        Ri = -1
        ' The first cost row that matches product, suction form, numeric size and motor type is
        ' used.
        For OPI = 0 To _COST_REC.GetUpperBound(0)
            If _COST_REC(OPI).FanName = _견적서_자동검색_REC(I).품명 And
                _COST_REC(OPI).FanDName = _견적서_자동검색_REC(I).흡입형태 And
                Val(_COST_REC(OPI).사이즈) = Val(_견적서_자동검색_REC(I).FAN_모델) And
                _COST_REC(OPI).FanAsmName = _견적서_자동검색_REC(I).모터타입 Then
                Ri = OPI
                Exit For
            End If
        Next OPI
        If Ri = -1 Then Exit Sub
        _견적서_자동검색_REC(I).견적_금액 = _COST_REC(Ri).금액(0)
        '// 실행금액처리
        If _COST_REC(Ri).금액(1) = 0 And _COST_REC(Ri).금액(0) > 0 Then
            _견적서_자동검색_REC(I).실행_금액 = _COST_REC(Ri).금액(0)
        Else
            _견적서_자동검색_REC(I).실행_금액 = _COST_REC(Ri).금액(1)
        End If
        _견적서_자동검색_REC(I).실행_옵션_금액 = 0
        Dim RO As Integer = -1
        ' The option row is matched without size. It supplies the option names, while the prices
        ' come from the cost row's OPTION_ at the same index OPI.
        For OPI = 0 To _COST_OPTION_REC.GetUpperBound(0)
            If _COST_OPTION_REC(OPI).FanName = _견적서_자동검색_REC(I).품명 And
                _COST_OPTION_REC(OPI).FanDName = _견적서_자동검색_REC(I).흡입형태 And
                _COST_OPTION_REC(OPI).FanAsmName = _견적서_자동검색_REC(I).모터타입 Then
                RO = OPI
                Exit For
            End If
        Next OPI
        If RO = -1 Then Exit Sub
        If _견적서_자동검색_REC(I).액세서리 <> "" Then
            Dim OPJ As Integer
            For OPI = 0 To _COST_OPTION_REC(RO).OPTION_.GetUpperBound(0)
                ' An empty name ends the option list. The accessory text is matched by substring.
                If _COST_OPTION_REC(RO).OPTION_(OPI) = "" Then Exit For
                If _견적서_자동검색_REC(I).액세서리.Contains(_COST_OPTION_REC(RO).OPTION_(OPI)) Then
                    ' A slot already holding this name is reused; otherwise the first empty slot
                    ' claims it. If the list is full with no match, the option is dropped.
                    For OPJ = 0 To 옵션_POS_LIST.GetUpperBound(0)
                        If 옵션_POS_LIST(OPJ) = _COST_OPTION_REC(RO).OPTION_(OPI) Then
                            '// 같은 옵션면 그대로 사용한다.
                            _견적서_자동검색_REC(I).견적_옵션_금액(OPJ) = _COST_REC(Ri).OPTION_(OPI, 0)
                            If _COST_REC(Ri).OPTION_(OPI, 1) = 0 And _COST_REC(Ri).OPTION_(OPI, 0) > 0 Then
                                _견적서_자동검색_REC(I).실행_옵션_금액 += _COST_REC(Ri).OPTION_(OPI, 0)
                            Else
                                _견적서_자동검색_REC(I).실행_옵션_금액 += _COST_REC(Ri).OPTION_(OPI, 1)
                            End If
                            Exit For
                        ElseIf 옵션_POS_LIST(OPJ) = "" Then
                            _견적서_자동검색_REC(I).견적_옵션_금액(OPJ) = _COST_REC(Ri).OPTION_(OPI, 0)
                            If _COST_REC(Ri).OPTION_(OPI, 1) = 0 And _COST_REC(Ri).OPTION_(OPI, 0) > 0 Then
                                _견적서_자동검색_REC(I).실행_옵션_금액 += _COST_REC(Ri).OPTION_(OPI, 0)
                            Else
                                _견적서_자동검색_REC(I).실행_옵션_금액 += _COST_REC(Ri).OPTION_(OPI, 1)
                            End If
                            옵션_POS_LIST(OPJ) = _COST_OPTION_REC(RO).OPTION_(OPI)
                            Exit For
                        End If
                    Next OPJ
                End If
            Next OPI
        End If
    End Sub

    Public Sub 견적자동계산_TO_EXCELL()
        Dim kkk As Integer
        Dim iii As Integer
        Dim 비율 As Double
        Dim OPI As Integer, NPOS As Integer
        Dim TTT As Integer
        Dim OPX As Integer() = New Integer(옵션_POS_LIST.GetUpperBound(0)) {}
        If mysheet.name <> "견적서을지" Then
            MsgBox("단가자동입력은 견적서 을지에서만 가능합니다.")
            Exit Sub
        End If
        Dim CHAN_POS As Integer = -1
        Dim OPTION_POS As Integer = -1
        Dim 합계_POS As Integer = -1
        Dim MOTOR_POS As Integer = -1
        iii = 1
        ' Row 1, columns 1 to 100, is scanned, and a later match overwrites an earlier one. "옵션"
        ' must match exactly, while the other headers match as substrings.
        For kkk = 1 To 100
            If CELL_VALUE(iii, kkk).Contains("팬") Then
                CHAN_POS = kkk
            ElseIf CELL_VALUE(iii, kkk) = "옵션" Then
                OPTION_POS = kkk
            ElseIf CELL_VALUE(iii, kkk).Contains("모타") Or CELL_VALUE(iii, kkk).Contains("모터") Then
                MOTOR_POS = kkk
            ElseIf CELL_VALUE(iii, kkk).Contains("합계") Then
                합계_POS = kkk
            End If
        Next kkk
        If OPTION_POS > 0 Then
            TTT = 0
            ' TTT is the index of the first empty slot, which is the number of options in use. If
            ' no slot is empty, TTT stays 0 and no options are written.
            For kkk = 0 To 옵션_POS_LIST.GetUpperBound(0)
                If 옵션_POS_LIST(kkk) = "" Then
                    TTT = kkk
                    Exit For
                End If
            Next kkk
            iii = 1
            For OPI = 0 To TTT - 1
                OPX(OPI) = 0
                For kkk = 1 To 100
                    If CELL_VALUE(iii, kkk).Contains("옵션_" & 옵션_POS_LIST(OPI)) Then
                        OPX(OPI) = kkk
                    End If
                Next kkk
            Next OPI
            '// 추가된 옵션은 옵션이 옵셔 앞에 추가시킨다.
            For kkk = 0 To TTT - 1
                ' A missing option column is inserted at the 옵션 column and named. OPTION_POS then
                ' moves right by one, so it still points at the 옵션 header.
                If OPX(kkk) <= 0 Then
                    mysheet.Columns(ALPHABET(OPTION_POS) & ":" & ALPHABET(OPTION_POS)).Select()
                    ExcelApp.Selection.Insert(Shift:=-4161, CopyOrigin:=0)
                    mysheet.Cells(iii, OPTION_POS).Value = "옵션_" & 옵션_POS_LIST(kkk)
                    OPX(kkk) = OPTION_POS
                    OPTION_POS = OPTION_POS + 1
                End If
            Next kkk
        End If
        비율 = Val(견적비율.Text)
        ' A zero ratio would blank every amount, so it becomes 1.
        If 비율 = 0 Then 비율 = 1
        For OPI = 0 To _견적서_자동검색_REC.GetUpperBound(0)
            If _견적서_자동검색_REC(OPI).견적_금액 = 0 Then
            Else
                ' Stored amounts are multiplied by 1000 and the ratio, so 12 with ratio 1.1 writes
                ' 13200.
                mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, CHAN_POS).Value = _견적서_자동검색_REC(OPI).견적_금액 * 1000 * 비율
                '// 모타금액
                If 모터구입.Text <> "사급" And MOTOR_POS > 0 Then
                    If GET_MOTOR_금액(_견적서_자동검색_REC(OPI), 모터메이커1.Text, 모터HZ.Text, 보호방식1.Text) Then
                        mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, MOTOR_POS).Value = _견적서_자동검색_REC(OPI).모터_금액(0) * 1000 * 비율
                        mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, OPTION_POS + 3).Value = _견적서_자동검색_REC(OPI).모터_금액(1) * 1000 * 비율
                    End If
                End If
                ' Only positive option amounts are written, each to its option column and also to
                ' column OPTION_POS + 4 + NPOS.
                For NPOS = 0 To TTT - 1
                    If _견적서_자동검색_REC(OPI).견적_옵션_금액(NPOS) > 0 Then
                        mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, OPX(NPOS)).Value = _견적서_자동검색_REC(OPI).견적_옵션_금액(NPOS) * 1000 * 비율
                        mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, OPTION_POS + 4 + NPOS).Value = _견적서_자동검색_REC(OPI).견적_옵션_금액(NPOS) * 1000 * 비율
                    End If
                Next NPOS
                ' The execution amount goes two columns right of 옵션, and only when a 합계 header
                ' exists.
                If 합계_POS > 0 Then
                    mysheet.Cells(_견적서_자동검색_REC(OPI).LINE_NO, OPTION_POS + 2).Value = _견적서_자동검색_REC(OPI).실행_금액 * 1000 * 비율
                End If
            End If
        Next OPI
    End Sub

End Class
End Namespace
