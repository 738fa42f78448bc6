' As the user types an order number, optionally followed by "-" and comma-separated serial
' fragments, the form queries the 주문서리스트 table through an OleDb command on the connection from
' CNN() and shows a summary of each matching row in the 장비번호 label. Clicking that label copies its
' text to the clipboard, and Button1 calls 화면정리(True).
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_QA_고객불만관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents 장비번호 As System.Windows.Forms.Label

    Private Sub TB주문번호_TextChanged(sender As Object, e As EventArgs) Handles TB주문번호.TextChanged
        If TB주문번호.Text = "" Then
            장비번호.Text = "제조번호 및 일련번호를 입력하세요"
            Exit Sub
        End If
        Dim Str_Data As String = TB주문번호.Text
        ' STR(0) is the order number; any text after the first dash has its spaces removed and is
        ' split on commas, so "A100-3, 5" gives STR2 = {"3","5"}.
        Dim STR() As String = Str_Data.Split("-")
        Dim STR2() As String = New String(1) {}
        If STR.GetUpperBound(0) > 0 = True Then
            Dim STR3 As String = STR(1).Replace(" ", "")
            STR2 = STR3.Split(",")
        End If

        Dim Params As New List(Of String)
        Params.Add(STR(0))
        Dim SSQL As String = "SELECT * FROM [주문서리스트] WHERE 주문서번호 = ? AND  "
        If STR.GetUpperBound(0) = 0 Then
            SSQL = "SELECT * FROM [주문서리스트] WHERE 주문서번호 = ?"
        Else

            ' With several fragments, each becomes a "NO LIKE ?" term, and the terms are joined
            ' with OR inside parentheses; {"3","5"} gives "( NO LIKE ? OR NO LIKE ? )". Each term
            ' matches its fragment anywhere in NO.
            If STR2.GetUpperBound(0) > 0 = True Then
                SSQL = SSQL & " ( "
                For II As Integer = 0 To STR2.GetUpperBound(0)
                    SSQL = SSQL & " NO LIKE ?"
                    Params.Add("%" & STR2(II) & "%")
                    If II = STR2.GetUpperBound(0) = True Then
                        SSQL = SSQL & " )"
                    Else
                        SSQL = SSQL & " OR "
                    End If
                Next
            Else
                ' This branch handles a single fragment after the dash.
                SSQL = "SELECT * FROM [주문서리스트] WHERE 주문서번호 = ? AND NO LIKE ?"
                Params.Add("%" & STR(1).Replace(" ", "") & "%")
            End If
        End If
        Dim CMD As New OleDbCommand(SSQL, CNN())
        For Each P As String In Params
            ' OleDb placeholders are positional, so parameters must be added in the same order as
            ' the ? marks.
            CMD.Parameters.AddWithValue("?", P)
        Next
        Dim R_Data As OleDbDataReader = CMD.ExecuteReader
        Dim R_Data2 As String
        장비번호.Text = ""

        ' Each row adds its 품명 first, then every non-empty field in its labelled form, and all
        ' rows are joined into one string.
        Do Until R_Data.Read = False
            R_Data2 = IIf(TypeOf R_Data("품명") Is DBNull, "", R_Data("품명"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & R_Data2
            R_Data2 = IIf(TypeOf R_Data("장비번호") Is DBNull, "", R_Data("장비번호"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "장비번호(" & R_Data2 & ") "
            R_Data2 = IIf(TypeOf R_Data("방향") Is DBNull, "", R_Data("방향"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "방향(" & R_Data2 & ") "
            R_Data2 = IIf(TypeOf R_Data("풍량") Is DBNull, "", R_Data("풍량"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "풍량(" & R_Data2 & ") "
            R_Data2 = IIf(TypeOf R_Data("정압") Is DBNull, "", R_Data("정압"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "정압(" & R_Data2 & ") "
            R_Data2 = IIf(TypeOf R_Data("HP") Is DBNull, "", R_Data("HP"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "HP(" & R_Data2 & ") "
            R_Data2 = IIf(TypeOf R_Data("비고") Is DBNull, "", R_Data("비고"))
            If R_Data2 <> "" Then 장비번호.Text = 장비번호.Text & "비고(" & R_Data2 & ") "
        Loop
        R_Data.Close()
        장비번호.Text = 장비번호.Text.Replace(" ", "")
        If 장비번호.Text = "" Then
            장비번호.Text = "제조번호의 일련번호를 확인하세요"
            Exit Sub
        End If

    End Sub

    Private Sub 장비번호_Click(sender As Object, e As EventArgs) Handles 장비번호.Click
        Clipboard.SetText(장비번호.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        화면정리(True)
    End Sub
End Class
End Namespace
