Namespace ObnoNia
''' <summary>
''' Login against the user table [__USER_T]: a matching id and password fill USER_INFO and set
''' LOGIN_YES. With RELOGIN the current user is logged out first, so a cancelled relogin ends with
''' LOGIN_YES False.
''' </summary>
Public Class frm_로그인
    Inherits Form

    ''' <summary>
    ''' Load reads this flag, so it must be set before the form is shown.
    ''' </summary>
    Public RELOGIN As Boolean = False
    Friend WithEvents TB_ID As New TextBox
    Friend WithEvents TB_PW As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents BT_LOGIN As New Button With {.Text = "로그인"}
    Friend WithEvents BT_CANCEL As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Text = "로그인"
        Me.ClientSize = New Size(260, 110)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(New Label With {.Text = "아이디", .Location = New Point(10, 13), .AutoSize = True})
        Me.Controls.Add(New Label With {.Text = "비밀번호", .Location = New Point(10, 43), .AutoSize = True})
        TB_ID.SetBounds(80, 10, 170, 21)
        TB_PW.SetBounds(80, 40, 170, 21)
        BT_LOGIN.SetBounds(80, 75, 80, 25)
        BT_CANCEL.SetBounds(170, 75, 80, 25)
        Me.Controls.AddRange(New Control() {TB_ID, TB_PW, BT_LOGIN, BT_CANCEL})
        ' With AcceptButton set, pressing Enter runs the BT_LOGIN click handler. With CancelButton
        ' set, Esc presses BT_CANCEL, whose DialogResult closes the dialog with Cancel.
        Me.AcceptButton = BT_LOGIN
        Me.CancelButton = BT_CANCEL
    End Sub

    Private Sub frm_로그인_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If RELOGIN Then USER_INFO.LOGIN_YES = False
        ' Only LOGIN_YES is cleared on relogin, so the last user's id is still offered in the id
        ' box.
        TB_ID.Text = USER_INFO.USER_ID
    End Sub

    Private Sub BT_LOGIN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_LOGIN.Click
        ' OleDb binds ? placeholders by position, so the id parameter must be added before the
        ' password parameter.
        Dim CMD As New OleDb.OleDbCommand("SELECT COUNT(*) FROM __USER_T WHERE USER_ID = ? AND PASSWORD = ?", CNN())
        CMD.Parameters.AddWithValue("@USER_ID", TB_ID.Text)
        CMD.Parameters.AddWithValue("@PASSWORD", TB_PW.Text)
        ' A count of 0 means no row matched. The dialog stays open so the user can try again.
        If Val(CMD.ExecuteScalar()) = 0 Then
            MsgBox("아이디 또는 비밀번호가 맞지 않습니다.")
            Exit Sub
        End If
        ' The row is fetched again by id alone to fill USER_INFO. Setting DialogResult to OK then
        ' closes the modal dialog.
        USER_COINFIRM(TB_ID.Text)
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Loads the user's row into USER_INFO; LOGIN_YES tells whether the id was found.
    ''' </summary>
    Public Sub USER_COINFIRM(ByVal USER_ID As String)
        Dim CMD As New OleDb.OleDbCommand("SELECT * FROM __USER_T WHERE USER_ID = ?", CNN())
        ' A Nothing id is sent as an empty string.
        CMD.Parameters.AddWithValue("@USER_ID", If(USER_ID, ""))
        Dim RS As OleDb.OleDbDataReader = CMD.ExecuteReader
        ' Read is True when at least one row exists. If the id appears more than once, only the
        ' first row is loaded.
        USER_INFO.LOGIN_YES = RS.Read
        If USER_INFO.LOGIN_YES Then
            With USER_INFO
                ' DBNull.ToString gives an empty string, so null columns become "".
                .USER_ID = RS("USER_ID").ToString
                .USER_NAME = RS("USER_NAME").ToString
                .COMPANY = RS("COMPANY").ToString
                .POSITION = RS("POSITION").ToString
                .PASSWORD = RS("PASSWORD").ToString
                .DEPT_NAME = RS("DEPT_NAME").ToString
                .TEL = RS("TEL").ToString
                .HP = RS("HP").ToString
                .MAIL_ADDR = RS("MAIL_ADDR").ToString
                .LAST_LOGIN = RS("LAST_LOGIN").ToString
                ' Val gives 0 for empty or non-numeric text.
                .USE_FLAG = Val(RS("USE_FLAG").ToString)
            End With
        End If
        ' When the id is not found, the other USER_INFO fields keep their earlier values.
        RS.Close()
    End Sub

End Class
End Namespace
