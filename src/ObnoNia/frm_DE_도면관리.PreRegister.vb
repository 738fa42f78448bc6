Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging

Imports System.Net.IPAddress
Imports System.Net.Dns
Namespace ObnoNia
Partial Public Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers a run of consecutive drawing numbers, one new 제작도면 row per number, all carrying
    ''' the same values from the form's boxes. Module_COMMON.GET_도면번호 supplies the first number. Its
    ''' first four characters are kept as a prefix and the rest is read as a sequence. For example,
    ''' a start of "XY010098" and a count of 3 give "XY010098", "XY010099" and "XY010100".
    ''' </summary>
    Private Sub 도면선등록_Click(sender As System.Object, e As System.EventArgs) Handles 도면선등록.Click
        On Error GoTo E_RTN

        ' An empty, non-numeric or below-one count ends the click silently, before the starting
        ' number is even fetched.
        If TB도면선등록.Text = "" Then Exit Sub
        If Not IsNumeric(TB도면선등록.Text) Then Exit Sub
        If Val(TB도면선등록.Text) < 1 Then Exit Sub
        Dim I As Integer, NEWNO As String, ORGNO As String
        Dim B문항 As String
        ORGNO = Module_COMMON.GET_도면번호("")
        ' Answering No here leaves the table untouched.
        If MsgBox("도면번호 " & ORGNO & " 부터 " & Val(TB도면선등록.Text) & "개를 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim SEQ As Integer
        ' Mid takes up to five characters from position 5, and Val reads their leading digits, so
        ' "0098" becomes 98.
        SEQ = Val(Mid(ORGNO, 5, 5))
        ORGNO = Mid(ORGNO, 1, 4)
        B문항 = "INSERT INTO WORKING_ORDER_T ("

        SQL = ""

        ' Each row is inserted as soon as it is built, with no transaction. An error partway
        ' through keeps the rows already written and jumps to E_RTN, which skips the success
        ' message.
        For I = 0 To Val(TB도면선등록.Text) - 1
            NEWNO = ORGNO
            ' The sequence is zero-padded to four digits. From 10000 upward it is written
            ' unpadded, so the number grows to five or more digits.
            If SEQ + I < 10 Then
                NEWNO = NEWNO & "000" & (SEQ + I).ToString
            ElseIf SEQ + I < 100 Then
                NEWNO = NEWNO & "00" & (SEQ + I).ToString
            ElseIf SEQ + I < 1000 Then
                NEWNO = NEWNO & "0" & (SEQ + I).ToString
            Else
                NEWNO = NEWNO & (SEQ + I).ToString
            End If
            B문항 = "INSERT INTO 제작도면 ("
            SQL = ""
            INSERT_MAKE(B문항, SQL, "도면번호", NEWNO, False)
            ' Every pre-registered drawing starts at revision 0.
            INSERT_MAKE(B문항, SQL, "REVISION", 0, False)
            INSERT_MAKE(B문항, SQL, "주문서번호", TB주문서번호.Text, False)
            INSERT_MAKE(B문항, SQL, "주문일련번호", TB주문일련번호.Text, False)
            INSERT_MAKE(B문항, SQL, "거래처", TB거래처.Text, False)
            INSERT_MAKE(B문항, SQL, "모델", TB모델.Text, False)
            INSERT_MAKE(B문항, SQL, "규격", TB규격.Text, False)
            INSERT_MAKE(B문항, SQL, "풍량", TB풍량.Text, False)
            INSERT_MAKE(B문항, SQL, "정압", TB정압.Text, False)
            INSERT_MAKE(B문항, SQL, "온도", TB온도.Text, False)
            INSERT_MAKE(B문항, SQL, "HP", TBHP.Text, False)
            INSERT_MAKE(B문항, SQL, "p", TBP.Text, False)
            INSERT_MAKE(B문항, SQL, "Hz", TBHZ.Text, False)
            INSERT_MAKE(B문항, SQL, "Volt", TBVOLT.Text, False)
            INSERT_MAKE(B문항, SQL, "RPM", TBRPM.Text, False)
            INSERT_MAKE(B문항, SQL, "F_BEARING", TBF_BEARING.Text, False)
            INSERT_MAKE(B문항, SQL, "M_BEARING", TBM_BEARING.Text, False)
            INSERT_MAKE(B문항, SQL, "EQUIP_NO", TBEQUIP.Text, False)
            INSERT_MAKE(B문항, SQL, "PROJECT", TBPROJECT.Text, False)
            INSERT_MAKE(B문항, SQL, "DRIVER", TBDRIVER.Text, False)
            ' Check boxes are stored as 1 or 0. These calls leave out the fourth argument and so
            ' take INSERT_MAKE's default for it.
            INSERT_MAKE(B문항, SQL, "방진", IIf(TB방진.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "댐퍼", TB댐퍼.Text, False)
            INSERT_MAKE(B문항, SQL, "조인트", TB조인트.Text, False)
            INSERT_MAKE(B문항, SQL, "소음기", TB소음기.Text, False)
            INSERT_MAKE(B문항, SQL, "IVD", IIf(TBIVD.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "비고1", TB비고1.Text, False)
            INSERT_MAKE(B문항, SQL, "비고2", TB비고2.Text, False)
            INSERT_MAKE(B문항, SQL, "비고3", TB비고3.Text, False)
            INSERT_MAKE(B문항, SQL, "케이싱도면", IIf(TB케이싱도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "날개도면", IIf(TB날개도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "축도면", IIf(TB축도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "BOSS도면", IIf(TBBOSS도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "MOTOR도면", IIf(TBMOTOR도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "M_BASE도면", IIf(TBM_BASE도면.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "기타도면1", TB기타도면명1.Text, False)
            INSERT_MAKE(B문항, SQL, "기타도면2", TB기타도면명2.Text, False)
            INSERT_MAKE(B문항, SQL, "기타도면3", TB기타도면명3.Text, False)
            INSERT_MAKE(B문항, SQL, "기타도면4", TB기타도면명4.Text, False)
            INSERT_MAKE(B문항, SQL, "외장_A", TB외장_A.Text, False)
            INSERT_MAKE(B문항, SQL, "외장_D1", TB외장_D1.Text, False)
            INSERT_MAKE(B문항, SQL, "외장_D2", TB외장_D2.Text, False)
            INSERT_MAKE(B문항, SQL, "방진종류", CB_방진종류.Text, False)
            INSERT_MAKE(B문항, SQL, "IP등급", CB_IP등급.Text, False)
            INSERT_MAKE(B문항, SQL, "케이싱보온유무", IIf(CB_케이싱보온유무.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "냉각날개유무", IIf(CB_냉각날개유무.Checked, 1, 0))
            INSERT_MAKE(B문항, SQL, "샤프트두께", TB_샤프트두께.Text, False)
            INSERT_MAKE(B문항, SQL, "샤프트길이", TB_샤프트길이.Text, False)
            INSERT_MAKE(B문항, SQL, "FAN풀리형식", TB_FAN풀리형식.Text, False)
            INSERT_MAKE(B문항, SQL, "FAN풀리외경", TB_FAN풀리외경.Text, False)
            INSERT_MAKE(B문항, SQL, "MOTOR풀리형식", TB_MOTOR풀리형식.Text, False)
            INSERT_MAKE(B문항, SQL, "MOTOR풀리외경", TB_MOTOR풀리외경.Text, False)
            INSERT_MAKE(B문항, SQL, "MOTOR_DIR", TB_MOTOR_DIR.Text, False)

            INSERT_MAKE(B문항, SQL, "방향", TB방향.Text, False)

            ' The author is the computer's host name from Dns.GetHostName, not a user login.
            INSERT_MAKE(B문항, SQL, "작성자", GetHostName, False)
            ' The date is six characters: a two-digit year, month and day, each zero-padded. This
            ' last call is the only one that passes True.
            INSERT_MAKE(B문항, SQL, "작성일", Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00"), True)
            SQL = B문항 & SQL
            ' The command runs on the shared PROJECT_CNN connection, so that connection must
            ' already be open.
            Dim COMMAND As New OleDbCommand(SQL, PROJECT_CNN)

            COMMAND.ExecuteNonQuery()
        Next I

        MsgBox("도면번호가 정상 등록되었습니다")

' Success also falls through to this label, with Err.Number 0, so no error box is shown.
E_RTN:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

End Class
End Namespace
