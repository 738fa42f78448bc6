' Reads quotation line items from an Excel worksheet into the shared array
' _J_DATA_DEFINE._견적서_자동검색_REC, fills in equipment numbers for rows that lack one, then runs a
' drawing step for each record and writes its text result back to the sheet. 자동생성_테스트 drives the
' flow: it calls 자동생성_견적서, which finds the airflow and pressure units in a header row, scans the
' item rows and hands each finished row to _견적서일괄_테스트_REC_ADD. That helper grows the array by one
' and derives the numbering. 품명_NAME separately maps a free-text product name to a fan type, first
' through a configured list and then through a fixed keyword table. All of this works on the
' shared mysheet and the shared record array, so the array must be built before the loop that
' reads it.
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits Form

    Sub 자동생성_테스트(Optional ByVal 도면작성_ As Boolean = False)
        Dim i As Integer
        Dim TMP_20 As String
        자동생성_견적서()
        _DWG_BATCH_JOB = True
        _DWG_BATCH_JOB_CNT = 0
        ' Each index matches a record built by 자동생성_견적서, and LINE_NO holds the worksheet row that
        ' record came from, so the result lands on the same row in column 17.
        For i = 0 To _J_DATA_DEFINE._견적서_자동검색_REC.GetUpperBound(0)
            ' Cleared for every record so that each row receives only the text produced for its
            ' own index.
            TMP_20 = ""
            M_Frm._견적일괄등록_도면작성_테스트(i, TMP_20, 도면작성_)
            mysheet.Cells(_J_DATA_DEFINE._견적서_자동검색_REC(i).LINE_NO, 17).Value = TMP_20
            ' DoEvents lets the form repaint and handle input between records during a long batch.
            Application.DoEvents()
            If TMP_20 = "" Then
                '작도미입력
            Else
                '작도입력완료
            End If
        Next
    End Sub

    ''' <summary>
    ''' 견적서을지 (또는 갑지) 의 줄을 읽어 _견적서_자동검색_REC 를 만든다. 줄이 없으면 Nothing 이다.
    ''' </summary>
    Sub 자동생성_견적서()
        ' Cleared first so that records from an earlier run are not mixed with this one;
        ' _견적서일괄_테스트_REC_ADD treats Nothing as the start of a new array.
        _J_DATA_DEFINE._견적서_자동검색_REC = Nothing
        Dim _견적서일괄등록_테스트 As New _J_DATA_DEFINE._견적서_자동검색

        Dim 단위 As String = ""
        Dim 단가_문자 As String

        Dim TMP_20 As String
        Dim SHEET_INDEX As Integer
        Dim i As Integer
        Dim HP_, EA_, 금액_ As String
        Dim TMP_CMH_CMM As String
        Dim TMP_MMAQ_PA As String
        Dim LINE_ As String
        Dim TMP_15 As String
        Dim 흡입형태 As String

        ' Two header rows are tried: row 1, and on the second pass row 15 (1 + 1*14). Columns 1 to
        ' 31 are searched for a flow unit (CMH checked before CMM) and a pressure unit (MMAQ
        ' before PA). cc counts every hit, not distinct kinds, and two hits end the search.
        For SHEET_INDEX = 0 To 1
            Dim cc As Integer = 0
            For i = 0 To 30
                TMP_20 = UCase(CStr(mysheet.Cells((1 + SHEET_INDEX * 14), i + 1).Value))
                If TMP_20.Contains("CMH") = True Then
                    단위 = "CMH"
                    _견적서일괄등록_테스트.CMM_UNIT = 단위
                    cc += 1
                ElseIf TMP_20.Contains("CMM") = True Then
                    단위 = "CMM"
                    _견적서일괄등록_테스트.CMM_UNIT = 단위
                    cc += 1
                ElseIf TMP_20.Contains("MMAQ") Then
                    TMP_MMAQ_PA = "mmAq"
                    _견적서일괄등록_테스트.MMAQ_UNIT = TMP_MMAQ_PA

                    cc += 1
                ElseIf TMP_20.Contains("PA") Then
                    TMP_MMAQ_PA = "pa"
                    _견적서일괄등록_테스트.MMAQ_UNIT = TMP_MMAQ_PA
                    cc += 1
                End If
                If cc >= 2 Then
                    Exit For
                End If

            Next
            If cc >= 2 Then Exit For


            ' When a pass finds fewer than two unit headers, 견적서_을지선택(False) is called and the
            ' loop continues. Any other active sheet name aborts with a message and leaves the
            ' array Nothing.
            If mysheet.name = "견적서을지" Then
                견적서_을지선택(False)
            Else
                MsgBox("견적서에는 견적서갑지, 견적서을지 시트가 있어야합니다." & Chr(13) & Chr(10) & "견적서를 확인후 다시 시도바랍니다.")
                Exit Sub
            End If

        Next
이후:
        Dim i_Count As Integer
        ' Item rows start at worksheet row 2 (1 + i with i = 1), and LINE_NO records that row for
        ' the write-back in 자동생성_테스트.
        i = 1 '행번호
        i_Count = 0
        Do
            _견적서일괄등록_테스트.LINE_NO = 1 + i
            ' One working record is reused for every row, so a blank cell leaves the previous
            ' row's value in place. For example, a blank column 1 keeps the previous equipment
            ' number.
            If CStr(mysheet.Cells((1 + i), 1).Value) <> "" Then

                LINE_ = mysheet.Cells((1 + i), 1).Value
                _견적서일괄등록_테스트.장비번호 = LINE_
            End If
            '장비명칭'견적서내용 입력
            If CStr(mysheet.Cells((1 + i), 2).Value) <> "" Then
                TMP_15 = mysheet.Cells((1 + i), 2).Value
                _견적서일괄등록_테스트.품명 = TMP_15
            Else
                ' A row with no product name in column 2 is skipped. i_Count counts the rows
                ' skipped since the last record was added, and the scan ends on the 11th such row,
                ' so up to ten blank rows may separate items.
                i = i + 1
                i_Count = i_Count + 1
                If i_Count <= 10 Then
                    Continue Do
                End If
                Exit Do
            End If
            '모델 FAN_SIZE
            If CStr(mysheet.Cells((1 + i), 4).Value) <> "" Then
                TMP_15 = mysheet.Cells((1 + i), 4).Value
                _견적서일괄등록_테스트.FAN_SIZE = TMP_15
            End If

            '흡입형태
            If CStr(mysheet.Cells((1 + i), 5).Value) <> "" Then '흡입

                흡입형태 = mysheet.Cells((1 + i), 5).Value
                _견적서일괄등록_테스트.흡입형태 = 흡입형태
            End If

            '동력용량
            If CStr(mysheet.Cells((1 + i), 6).Value) <> "" Then '량
                TMP_15 = mysheet.Cells((1 + i), 6).Value
                _견적서일괄등록_테스트.HP = TMP_15
            End If
            '동력단위
            If CStr(mysheet.Cells((1 + i), 7).Value) <> "" Then '단위
                TMP_15 = mysheet.Cells((1 + i), 7).Value
                _견적서일괄등록_테스트.HP_UNIT = TMP_15
            End If
            '출구방향
            If CStr(mysheet.Cells((1 + i), 8).Value) <> "" Then '출구
                TMP_15 = mysheet.Cells((1 + i), 8).Value
                _견적서일괄등록_테스트.POLE = TMP_15
            End If

            If CStr(mysheet.Cells((1 + i), 10).Value) <> "" Then
                HP_ = mysheet.Cells((1 + i), 10).Value
                _견적서일괄등록_테스트.CMM_INPUT = HP_
            End If

            If CStr(mysheet.Cells((1 + i), 11).Value) <> "" Then
                TMP_CMH_CMM = mysheet.Cells((1 + i), 11).Value
                _견적서일괄등록_테스트.MMAQ_INPUT = TMP_CMH_CMM
            End If

            If CStr(mysheet.Cells((1 + i), 12).Value) <> "" Then
                EA_ = mysheet.Cells((1 + i), 12).Value
                _견적서일괄등록_테스트.EA = EA_
            End If

            If CStr(mysheet.Cells((1 + i), 13).Value) <> "" Then
                단가_문자 = mysheet.Cells((1 + i), 13).Value
                _견적서일괄등록_테스트.단가 = 단가_문자
            End If

            If CStr(mysheet.Cells((1 + i), 14).Value) <> "" Then
                금액_ = mysheet.Cells((1 + i), 14).Value
                _견적서일괄등록_테스트.금액 = 금액_ '금액 입력
            End If
            ' Only a row with a motor type in column 15 becomes a record. Rows that have a name
            ' but nothing in column 15 are read into the working record but not added, and they do
            ' not reset i_Count.
            If CStr(mysheet.Cells((1 + i), 15).Value) <> "" Then
                TMP_15 = mysheet.Cells((1 + i), 15).Value
                _견적서일괄등록_테스트.모터타입 = TMP_15
                Call _견적서일괄_테스트_REC_ADD(_견적서일괄등록_테스트)
                i_Count = 0
            End If
            i = i + 1
        Loop
    End Sub

    ''' <summary>
    ''' Appends one record by copying the array into a new array one slot larger. When the added
    ''' record has no equipment number, it derives one from the records before it, and 장비종류 0, 1 and
    ''' 2 number the successive records that share one equipment number.
    ''' </summary>
    Private Sub _견적서일괄_테스트_REC_ADD(ByVal _견적서일괄등록_ADD As _J_DATA_DEFINE._견적서_자동검색)
        If _J_DATA_DEFINE._견적서_자동검색_REC Is Nothing Then
            ReDim _J_DATA_DEFINE._견적서_자동검색_REC(0)

            _J_DATA_DEFINE._견적서_자동검색_REC(0) = _견적서일괄등록_ADD
            ' The first record with no number becomes "Equip 001".
            If _J_DATA_DEFINE._견적서_자동검색_REC(0).장비번호 = "" Then
                _J_DATA_DEFINE._견적서_자동검색_REC(0).장비번호 = "Equip 001"
            End If

        Else
            Dim tempREC(UBound(_J_DATA_DEFINE._견적서_자동검색_REC) + 1) As _J_DATA_DEFINE._견적서_자동검색
            Dim tmp_int As Integer
            For tmp_int = 0 To UBound(_J_DATA_DEFINE._견적서_자동검색_REC)
                tempREC(tmp_int) = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int)
            Next

            ' After the copy loop, tmp_int equals the old upper bound plus one, which is the index
            ' of the new slot.
            tempREC(tmp_int) = _견적서일괄등록_ADD

            _J_DATA_DEFINE._견적서_자동검색_REC = tempREC
            If _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = "" Then
                ' The candidate is built from the new index, so index 2 gives "Equip 002". It
                ' detects a clash with the previous record's number, and in one branch it also
                ' becomes the new number.
                Dim 장비번호 As String = "Equip " & Format(tmp_int, "000")

                ' For the second record: if the first was defaulted to "Equip 001", the candidate
                ' clashes and this one becomes "Equip 002". Otherwise it inherits the first
                ' record's number with 장비종류 1.
                If tmp_int = 1 Then
                    If 장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호 Then
                        _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = "Equip " & Format(tmp_int + 1, "000")
                    Else
                        _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호
                        _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 1
                    End If

                Else
                    If 장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호 Then
                        _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = "Equip " & Format(tmp_int + 1, "000")
                    Else
                        ' Example with an explicit "A1" at index 0 and kind 0: a blank index 1
                        ' inherits A1 as kind 1. A blank index 2 sees two A1 records with kinds 0
                        ' and 1, so it becomes kind 2. A blank index 3 sees kinds 1 and 2, so it
                        ' starts a new group as kind 0 with "Equip 003".
                        If _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 2).장비번호 Then
                            If (_J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 2).장비종류 = 0) And (_J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비종류 = 1) Then
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 2

                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호
                            Else
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 0
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = "Equip " & Format(tmp_int, "000")
                            End If
                        Else
                            ' When the previous two numbers differ, the new record takes the
                            ' previous number with the next kind. After a kind other than 0 or 1,
                            ' it starts at kind 0 with the previous number plus "-1".
                            If _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비종류 = 0 Then
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 1
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호
                            ElseIf _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비종류 = 1 Then
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 2
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호
                            Else
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비종류 = 0
                                _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int).장비번호 = _J_DATA_DEFINE._견적서_자동검색_REC(tmp_int - 1).장비번호 & "-" & 1
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a fan type name for a product name, or an empty string when nothing matches.
    ''' Removing "FAN", spaces and commas is case-sensitive and happens before any comparison.
    ''' </summary>
    Function 품명_NAME(품명 As String) As String
        Dim i, ii As Integer
        품명_NAME = ""
        품명 = 품명.Replace("FAN", "")
        품명 = 품명.Replace(" ", "")
        품명 = 품명.Replace(",", "")
        ' 송풍기자동검색_LIST and 송풍기자동검색_검색어 are read by the same index, so the keyword array needs at
        ' least as many entries as the list. An entry equal to the cleaned name wins at once.
        ' Otherwise that entry's comma-separated keywords are compared as case-insensitive
        ' substrings, and the first entry with a matching keyword is returned.
        If _J_DATA_DEFINE.송풍기자동검색_LIST Is Nothing = False Then
            For i = 0 To _J_DATA_DEFINE.송풍기자동검색_LIST.GetUpperBound(0)
                If _J_DATA_DEFINE.송풍기자동검색_LIST(i) = 품명 And _J_DATA_DEFINE.송풍기자동검색_LIST(i).Contains(품명) = True Then
                    품명_NAME = _J_DATA_DEFINE.송풍기자동검색_LIST(i)
                    Exit Function
                Else
                    Dim TEMP As String() = _J_DATA_DEFINE.송풍기자동검색_검색어(i).Split(",")
                    For ii = 0 To TEMP.GetUpperBound(0)
                        If UCase(품명).Contains(UCase(TEMP(ii))) Then
                            품명_NAME = _J_DATA_DEFINE.송풍기자동검색_LIST(i)
                            Exit Function
                        End If
                    Next
                End If
            Next
        End If


        ' In the fallback table, Search(i) maps to Tname(i), and the first term found in the
        ' uppercased name wins, so order matters. "다익" is checked before "익", so a name containing
        ' 다익 gives SIROCCO rather than AIR FOIL.
        Dim Search(14) As String
        Search(0) = "다익"
        Search(1) = "익"
        Search(2) = "AIR FOIL"
        Search(3) = "FOIL"
        Search(4) = "에어포일"
        Search(5) = "SIROCCO"
        Search(6) = "SIR"
        Search(7) = "시로코"
        Search(8) = "PLENUM"
        Search(9) = "플"
        Search(10) = "DUCT"
        Search(11) = "LINE"
        Search(12) = "인라인"
        Search(13) = "덕트"
        Search(14) = "TURBO"
        Dim Tname(14) As String
        Tname(0) = "SIROCCO"
        Tname(1) = "AIR FOIL"
        Tname(2) = "AIR FOIL"
        Tname(3) = "AIR FOIL"
        Tname(4) = "AIR FOIL"

        Tname(5) = "SIROCCO"
        Tname(6) = "SIROCCO"
        Tname(7) = "SIROCCO"

        Tname(8) = "PLENUM"
        Tname(9) = "PLENUM"

        Tname(10) = "DUCT IN LINE"
        Tname(11) = "DUCT IN LINE"
        Tname(12) = "DUCT IN LINE"
        Tname(13) = "DUCT IN LINE"
        Tname(14) = "TURBO"
        품명 = UCase(품명)
        For i = 0 To Search.GetUpperBound(0)

            If 품명.Contains(Search(i)) = True Then
                품명_NAME = Tname(i)
                Exit For
            End If
        Next


        Exit Function

    End Function


End Class
End Namespace
