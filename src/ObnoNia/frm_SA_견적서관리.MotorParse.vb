' Reads a free-text motor specification into a `_견적서_자동검색` record: power and unit, poles,
' frequency, AT/MAX rating, suction and motor type, and material. It also reads upper-cased
' worksheet cells, writes quote progress flags to the `[견적서관리]` table, and selects sheets in the
' open Excel application. `견적서_을지선택` sets `mysheet` and `CELL_VALUE` reads from it.
' `UPDATE_PROCESS` raises `NOW_SEARCH` while it changes the checkboxes, so the `Check발송` handler
' ignores those changes.
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

#Region "DB 자동 조회"

    Private Sub MOTOR_CHECK(ByVal 모터크기 As String, ByRef _견적서_자동검색_REC As _J_DATA_DEFINE._견적서_자동검색)
        모터크기 = UCase(모터크기)
        If 모터크기.Contains("베인") Then
            _견적서_자동검색_REC.베인담파 = True
        End If
        If 모터크기.Contains("VANE") Then
            _견적서_자동검색_REC.베인담파 = True
        End If
        Dim _문자블럭 As String
        ' "WAT" is stripped first so a wattage like "400WAT" is not read as an AT rating. For
        ' example, "AT250" splits on "A" into {"", "T250"}, and removing "T" leaves Val 250.
        If 모터크기.Replace("WAT", "").Contains("AT") Then
            Dim tt = 모터크기.Split("A")
            _견적서_자동검색_REC.AT_MAX = "AT"
            tt(1) = tt(1).Replace("T", "")
            _견적서_자동검색_REC.AT_MAX_VALUE = Val(tt(1))
        ElseIf 모터크기.Contains("MAX") Then
            ' For example, "MAX100" splits on "M" into {"", "AX100"}, and removing "AX" gives Val
            ' 100.
            Dim tt = 모터크기.Split("M")
            _견적서_자동검색_REC.AT_MAX = "MAX"
            tt(1) = tt(1).Replace("AX", "")
            _견적서_자동검색_REC.AT_MAX_VALUE = Val(tt(1))
        End If

        If 모터크기.Contains("X") Then
            ' Tokens are separated by "X". For "3.7KW(5HP)X4P X 60HZ" the tokens are "3.7KW(5HP)",
            ' "4P " and " 60HZ". The KW, HP and WAT tests come before the "P" test so power tokens
            ' are not taken as poles.
            Dim tt = 모터크기.Split("X")
            For II = 0 To tt.GetUpperBound(0)
                If tt(II).Contains("KW") Then
                    _견적서_자동검색_REC.HP = Val(tt(II))
                    _견적서_자동검색_REC.HP_UNIT = "KW"

                    ' The KW marker becomes a comma. "3.7KW(5HP)" turns into "3.7,5HP)", which
                    ' gives HP 3.7 and then 5 with unit HP, so a parenthesised HP overrides the KW
                    ' figure. Index 1 always exists because the token contains KW.
                    _문자블럭 = tt(II).Replace("KW", ",")
                    _문자블럭 = _문자블럭.Replace("(", "")
                    Dim _1 = _문자블럭.Split(",")
                    If _1(1).Contains("HP") Then
                        _견적서_자동검색_REC.HP = Val(_1(1))
                        _견적서_자동검색_REC.HP_UNIT = "HP"
                    End If
                ElseIf tt(II).Contains("HP") And _견적서_자동검색_REC.HP = "" Then
                    _견적서_자동검색_REC.HP = Val(tt(II))
                    _견적서_자동검색_REC.HP_UNIT = "HP"
                ElseIf tt(II).Contains("WAT") Then
                    _견적서_자동검색_REC.HP = Val(tt(II))
                    _견적서_자동검색_REC.HP_UNIT = "WAT"
                ElseIf tt(II).Contains("P") Then
                    _견적서_자동검색_REC.POLE = Val(tt(II))     '극
                ElseIf tt(II).Contains("HZ") Then
                    _견적서_자동검색_REC.HZ = Val(tt(II))
                    ' A frequency below 60, such as 50, marks direct drive; the checks near the
                    ' end of the method can overwrite this.
                    If _견적서_자동검색_REC.HZ < 60 Then
                        _견적서_자동검색_REC.모터타입 = "모터직결"
                    End If
                End If
            Next
        End If
        ' This second pass handles text like "4POLE" or "60HZ" with no X separators. It takes the
        ' text before the first marker and tests ever-longer suffixes until one matches an allowed
        ' value. For "4P X 60HZ", tt(0) is "4P X 60": the suffix "0" fails and "60" is accepted.
        ' If no suffix matches, the earlier value stays.
        For Each 문자열 In ({"POLE", "HZ"})
            If 모터크기.Contains(문자열) Then
                _문자블럭 = 모터크기.Replace(문자열, "@")
                Dim tt = _문자블럭.Split("@")
                For 글자수 = 1 To tt(0).Length
                    _문자블럭 = tt(0).Substring(tt(0).Length - 글자수)
                    If 문자열 = "HZ" Then
                        If Val(_문자블럭) = 50 Or Val(_문자블럭) = 60 Then
                            _견적서_자동검색_REC.HZ = Val(_문자블럭)
                            Exit For
                        End If
                    ElseIf 문자열 = "POLE" Then
                        If Val(_문자블럭) = 2 Or Val(_문자블럭) = 4 Or Val(_문자블럭) = 6 Or Val(_문자블럭) = 8 Then
                            _견적서_자동검색_REC.POLE = Val(_문자블럭)
                            Exit For
                        End If
                    End If
                Next
            End If
        Next
        ' The suction and motor-type rules apply only when the caller has already set 품명 to one of
        ' these two names.
        If _견적서_자동검색_REC.품명 = "AIR FOIL" Or _견적서_자동검색_REC.품명 = "SIROCCO" Then
            If 모터크기.Contains("SD") Or 모터크기.Contains("양지") Then
                _견적서_자동검색_REC.흡입형태 = "편흡입"
                _견적서_자동검색_REC.모터타입 = "양지형"
                _견적서_자동검색_REC.DDL_DDH_ = "SD"
            ElseIf 모터크기.Contains("SS") Or 모터크기.Contains("편지") Then
                _견적서_자동검색_REC.흡입형태 = "편흡입"
                _견적서_자동검색_REC.모터타입 = "편지형"
                _견적서_자동검색_REC.DDL_DDH_ = "SS"
            ElseIf 모터크기.Contains("DDH") Or 모터크기.Contains("분리") Then
                ' A "2" in the existing 모터타입 selects the doubled layout. REMARK then chooses
                ' between two motors and one motor, and anything unmatched falls back to two.
                If UCase(_견적서_자동검색_REC.모터타입).Contains("2") Then
                    _견적서_자동검색_REC.흡입형태 = "양흡입x2"
                    _견적서_자동검색_REC.모터타입 = "전동기분리형"
                    _견적서_자동검색_REC.DDL_DDH_ = "DDH"
                    If _견적서_자동검색_REC.REMARK.Contains("모터X2") Then
                        _견적서_자동검색_REC.모터타입 = "전동기2대분리형"
                    ElseIf _견적서_자동검색_REC.REMARK.Contains("1대") Or _견적서_자동검색_REC.REMARK.Contains("2-1") Then
                        _견적서_자동검색_REC.모터타입 = "전동기1대분리형"
                    Else
                        _견적서_자동검색_REC.모터타입 = "전동기2대분리형"
                    End If
                Else
                    _견적서_자동검색_REC.흡입형태 = "양흡입"
                    _견적서_자동검색_REC.모터타입 = "전동기분리형"
                    _견적서_자동검색_REC.DDL_DDH_ = "DDH"
                End If
            ElseIf 모터크기.Contains("DDL") Then
                If UCase(_견적서_자동검색_REC.모터타입).Contains("2") Then
                    _견적서_자동검색_REC.흡입형태 = "양흡입x2"
                    _견적서_자동검색_REC.DDL_DDH_ = "DDL"
                    If UCase(_견적서_자동검색_REC.REMARK).Contains("모터X2") Then
                        _견적서_자동검색_REC.모터타입 = "전동기2대일체형"
                    ElseIf _견적서_자동검색_REC.REMARK.Contains("1대") Or _견적서_자동검색_REC.REMARK.Contains("2-1") Then
                        _견적서_자동검색_REC.모터타입 = "전동기1대일체형"
                    Else
                        _견적서_자동검색_REC.모터타입 = "전동기2대일체형"
                    End If
                Else
                    _견적서_자동검색_REC.모터타입 = "전동기일체형"
                    _견적서_자동검색_REC.흡입형태 = "양흡입"
                    _견적서_자동검색_REC.DDL_DDH_ = "DDL"
                End If
            End If

            ' The checks from here on run in sequence, and each can overwrite the one before, so
            ' the last matching rule decides 모터타입 and DDL_DDH_.
            If _견적서_자동검색_REC.흡입형태 = "양흡입x2" Then
                '위에서 처리함
            ElseIf 모터크기.Contains("양흡입") Then
                _견적서_자동검색_REC.흡입형태 = "양흡입"
                _견적서_자동검색_REC.모터타입 = "전동기일체형"
                _견적서_자동검색_REC.DDL_DDH_ = "DDL"
            End If

            ' "편흡" first forces 양지형/SD; the next check switches to 편지형/SS if that keyword is also
            ' present.
            If 모터크기.Contains("편흡") Then
                _견적서_자동검색_REC.흡입형태 = "편흡입"
                _견적서_자동검색_REC.모터타입 = "양지형"
                _견적서_자동검색_REC.DDL_DDH_ = "SD"
            End If
            If _견적서_자동검색_REC.흡입형태 = "편흡입" And 모터크기.Contains("양지") Then
                _견적서_자동검색_REC.모터타입 = "양지형"
                _견적서_자동검색_REC.DDL_DDH_ = "SD"
            End If
            If _견적서_자동검색_REC.흡입형태 = "편흡입" And 모터크기.Contains("편지") Then
                _견적서_자동검색_REC.모터타입 = "편지형"
                _견적서_자동검색_REC.DDL_DDH_ = "SS"
            End If
            If 모터크기.Contains("일체형") And _견적서_자동검색_REC.흡입형태 = "양흡입" Then
                _견적서_자동검색_REC.모터타입 = "전동기일체형"
                _견적서_자동검색_REC.DDL_DDH_ = "DDL"
            End If
            If 모터크기.Contains("분리") And _견적서_자동검색_REC.흡입형태 = "양흡입" Then
                _견적서_자동검색_REC.모터타입 = "전동기분리형"
                _견적서_자동검색_REC.DDL_DDH_ = "DDH"
            End If
        End If


        ' This test reads the form's 모터HZ box, not the parsed HZ. An empty box gives Val 0 and
        ' forces 커플링직결 whatever the text says.
        If 모터크기.Contains("커플링직결") Or Val(모터HZ.Text) <= 0 Then
            _견적서_자동검색_REC.모터타입 = "커플링직결"
        ElseIf 모터크기.Contains("직결") Then
            _견적서_자동검색_REC.모터타입 = "모터직결"
        ElseIf 모터크기.Contains("HZ") And Not 모터크기.Contains("60") Then
            _견적서_자동검색_REC.모터타입 = "모터직결"
            _견적서_자동검색_REC.HZ = "50"
        End If
        ' Only the first matching material in this order is stored.
        If 모터크기.Contains("P.V.C") Then
            _견적서_자동검색_REC.재질 = "P.V.C"
        ElseIf 모터크기.Contains("SS400") Then
            _견적서_자동검색_REC.재질 = "SS400"
        ElseIf 모터크기.Contains("STS") Then
            _견적서_자동검색_REC.재질 = "STS"
        End If
    End Sub

    ''' <summary>
    ''' Reads from whatever sheet `mysheet` currently references. An empty cell becomes an empty
    ''' string, so callers can compare text without null checks.
    ''' </summary>
    Function CELL_VALUE(ByVal LINE As Integer, ByVal COL As Integer) As String
        CELL_VALUE = mysheet.Cells(LINE, COL).Value
        If CELL_VALUE Is Nothing Then CELL_VALUE = ""
        CELL_VALUE = UCase(CELL_VALUE)
    End Function

#End Region

#Region "DB 진행상태 수정"

    ''' <summary>
    ''' NO selects the flag to set: 0 is 작성, 1 is 설계, 2 is 완료 and 3 is 발송. The matching checkbox and
    ''' grid column are updated alongside the database row for the current quote number and
    ''' revision.
    ''' </summary>
    Sub UPDATE_PROCESS(ByVal NO As Integer, Optional ByVal ONLY_CHECK As Boolean = True)
        On Error GoTo ERROR_PROC
        Dim tmpCommand As OleDbCommand
        Dim SQL_명령 As String

        ' Without a quote number, no row can be targeted, so nothing is changed.
        If TB견적서번호.Text = "" Then Exit Sub

        ' This raises the flag that makes `PROCESS_CHANGED_3` ignore the checkbox changes made
        ' below; both exits lower it again.
        NOW_SEARCH = True
        '진행상태 수정
        If DataGridView.RowCount > 0 Then
            SQL_명령 = "UPDATE  [견적서관리] SET  "
            If NO = 0 Then
                SQL_명령 = SQL_명령 & " [작성] = 1 "
                Check작성.Checked = True
                Grid_Set_Data(Check작성.Checked, DataGridView, "작성", -1)
            ElseIf NO = 1 Then
                SQL_명령 = SQL_명령 & " [설계] = 1 "
                Check설계.Checked = True
                Grid_Set_Data(Check설계.Checked, DataGridView, "설계", -1)
            ElseIf NO = 2 Then
                SQL_명령 = SQL_명령 & " [완료] = 1 "
                Check완료.Checked = True
                Grid_Set_Data(Check완료.Checked, DataGridView, "완료", -1)
            ElseIf NO = 3 Then
                ' With ONLY_CHECK, 발송 is always set to 1. Otherwise the stored value toggles
                ' against the current checkbox (checked writes 0) and the checkbox itself is left
                ' as it is.
                If ONLY_CHECK Then
                    SQL_명령 = SQL_명령 & " [발송] = 1 "
                    Check발송.Checked = True
                ElseIf Check발송.Checked Then
                    SQL_명령 = SQL_명령 & " [발송] = 0 "
                Else
                    SQL_명령 = SQL_명령 & " [발송] = 1 "
                End If

                Grid_Set_Data(Check발송.Checked, DataGridView, "발송", -1)

            End If
            ' OleDb binds `?` placeholders by position, so the two parameters must be added in
            ' this order: quote number, then revision.
            SQL_명령 = SQL_명령 & " where [견적서번호] = ?  AND  [Revision] = ? "
            tmpCommand = New OleDb.OleDbCommand(SQL_명령, PROJECT_CNN())
            tmpCommand.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            tmpCommand.Parameters.AddWithValue("@Revision", TBRevision.Text)
            tmpCommand.ExecuteNonQuery()
        Else

            ' With an empty grid, only 작성 is marked, whatever NO was passed.
            SQL_명령 = "UPDATE  [견적서관리] SET  "
            SQL_명령 = SQL_명령 & " [작성] = 1 "
            SQL_명령 = SQL_명령 & " where [견적서번호] = ?  AND  [Revision] = ? "
            tmpCommand = New OleDb.OleDbCommand(SQL_명령, PROJECT_CNN())
            tmpCommand.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            tmpCommand.Parameters.AddWithValue("@Revision", TBRevision.Text)
            tmpCommand.ExecuteNonQuery()

        End If
        NOW_SEARCH = False

        Exit Sub
ERROR_PROC:
        ' The flag is cleared on failure too; otherwise checking `Check발송` would be ignored from
        ' then on.
        NOW_SEARCH = False

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]", , "UPDATE_PROCESS")
        End If
    End Sub
    ''' <summary>
    ''' Only checking the box writes to the database; unchecking it changes nothing here.
    ''' </summary>
    Private Sub PROCESS_CHANGED_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check발송.CheckedChanged
        If NOW_SEARCH Then Exit Sub
        If Check발송.Checked Then
            UPDATE_PROCESS(3, True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Shared by the four progress checkboxes: checked boxes turn white and unchecked ones yellow.
    ''' </summary>
    Private Sub Check작성_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check작성.CheckedChanged, Check설계.CheckedChanged, Check완료.CheckedChanged, Check발송.CheckedChanged
        Dim tmpSender As CheckBox = sender
        If tmpSender.Checked Then
            tmpSender.BackColor = Color.White
        Else
            tmpSender.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' `소음시트` becomes True only if selecting the sheet succeeds; any error, such as a missing
    ''' sheet, leaves it False.
    ''' </summary>
    Public Sub 소음시트_CHECK()
        On Error GoTo L_ERROR

        ExcelApp.Sheets("소음시트").Select()
        소음시트 = True

        Exit Sub
L_ERROR:
        소음시트 = False

    End Sub

    ''' <summary>
    ''' Passing True selects 견적서을지 and False selects 견적서갑지. On success `mysheet` points at that
    ''' sheet and the result is True.
    ''' </summary>
    Public Function 견적서_을지선택(Optional ByVal 을지선택 As Boolean = True) As Boolean
        On Error GoTo L_REFRASH
        Dim 갑지명 As String = ""
        Dim 을지명 As String = ""
        견적서_을지선택 = True
        ' `mysheet` is set before the selection, so if selecting fails it still references the
        ' sheet that was active before the call, and the function returns False.
        mysheet = ExcelApp.ActiveSheet

        If 을지선택 Then
            갑지명 = "견적서을지"
        Else
            갑지명 = "견적서갑지"
        End If
        ExcelApp.Sheets(갑지명).Select()
        mysheet = ExcelApp.ActiveSheet
        Exit Function

L_REFRASH:
        견적서_을지선택 = False
        Exit Function
    End Function

End Class
End Namespace
