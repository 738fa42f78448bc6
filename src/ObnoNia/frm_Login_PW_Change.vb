Namespace ObnoNia
''' <summary>
''' Changes the logged-in user's password in [__USER_T] after checking the current one.
''' </summary>
Public Class frm_Login_PW_Change
    Inherits Form

    ''' <summary>
    ''' The three boxes mask their input; the constructor lays them out in this order, one per row.
    ''' </summary>
    Friend WithEvents TB_OLD As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents TB_NEW As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents TB_NEW2 As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents BT_SAVE As New Button With {.Text = "변경"}

    Public Sub New()
        Me.Text = "비밀번호 변경"
        Me.ClientSize = New Size(280, 140)
        Me.StartPosition = FormStartPosition.CenterParent
        Dim TITLES() As String = {"현재 비밀번호", "새 비밀번호", "새 비밀번호 확인"}
        ' BOXES pairs with TITLES by index, and row i sits at y = 10 + i*30 (rows at 10, 40 and
        ' 70), with each label 3 px lower so it lines up with its box's text.
        Dim BOXES() As TextBox = {TB_OLD, TB_NEW, TB_NEW2}
        For i As Integer = 0 To 2
            Me.Controls.Add(New Label With {.Text = TITLES(i), .Location = New Point(10, 13 + i * 30), .AutoSize = True})
            BOXES(i).SetBounds(120, 10 + i * 30, 150, 21)
            Me.Controls.Add(BOXES(i))
        Next
        BT_SAVE.SetBounds(190, 105, 80, 25)
        Me.Controls.Add(BT_SAVE)
    End Sub

    Private Sub BT_SAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_SAVE.Click
        ' An empty or mismatched new password stops here, before any database access.
        If TB_NEW.Text = "" Or TB_NEW.Text <> TB_NEW2.Text Then MsgBox("새 비밀번호를 확인하세요.") : Exit Sub
        ' OleDb binds ? parameters by position, so they must be added in the order new, id, old.
        ' Because the current password is checked in the WHERE clause, zero affected rows means no
        ' row matched it.
        Dim CMD As New OleDb.OleDbCommand("UPDATE __USER_T SET PASSWORD = ? WHERE USER_ID = ? AND PASSWORD = ?", CNN())
        CMD.Parameters.AddWithValue("@NEW", TB_NEW.Text)
        ' A Nothing user id is sent as an empty string.
        CMD.Parameters.AddWithValue("@USER_ID", If(USER_INFO.USER_ID, ""))
        CMD.Parameters.AddWithValue("@OLD", TB_OLD.Text)
        If CMD.ExecuteNonQuery() = 0 Then MsgBox("현재 비밀번호가 맞지 않습니다.") : Exit Sub
        ' Keeps the in-memory user record in step with the stored password.
        USER_INFO.PASSWORD = TB_NEW.Text
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
