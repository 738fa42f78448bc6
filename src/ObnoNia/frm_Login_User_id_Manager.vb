Namespace ObnoNia
''' <summary>
''' Registers a new user id (NewUserID = 1) or changes the current user's row (NewUserID = 0) in
''' [__USER_T], then logs that user in.
''' </summary>
Public Class frm_Login_User_id_Manager
    Inherits Form

    ''' <summary>
    ''' Load and save test only for 1, so any other value means editing the current user.
    ''' </summary>
    Public NewUserID As Integer = 0
    ''' <summary>
    ''' FIELDS, TITLES and BOXES share one index: 0 is the id and 1 the password. BOXES(6) holds
    ''' seven slots, 0 through 6, one per field.
    ''' </summary>
    Private ReadOnly FIELDS() As String = {"USER_ID", "PASSWORD", "USER_NAME", "COMPANY", "DEPT_NAME", "TEL", "MAIL_ADDR"}
    Private ReadOnly TITLES() As String = {"아이디", "비밀번호", "이름", "회사", "부서", "전화", "이메일"}
    Friend BOXES(6) As TextBox
    Friend WithEvents BT_SAVE As New Button With {.Text = "저장"}

    Public Sub New()
        Me.Text = "아이디관리"
        Me.ClientSize = New Size(280, 260)
        Me.StartPosition = FormStartPosition.CenterParent
        ' Seven rows at y = 10 + i*30 end at 190, above the button at 225.
        For i As Integer = 0 To FIELDS.GetUpperBound(0)
            Me.Controls.Add(New Label With {.Text = TITLES(i), .Location = New Point(10, 13 + i * 30), .AutoSize = True})
            BOXES(i) = New TextBox With {.Name = FIELDS(i)}
            BOXES(i).SetBounds(90, 10 + i * 30, 180, 21)
            Me.Controls.Add(BOXES(i))
        Next
        BOXES(1).UseSystemPasswordChar = True
        BT_SAVE.SetBounds(190, 225, 80, 25)
        Me.Controls.Add(BT_SAVE)
    End Sub

    Private Sub frm_Login_User_id_Manager_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' A new registration starts with empty boxes and an editable id.
        If NewUserID = 1 Then Exit Sub
        With USER_INFO
            ' This order must match FIELDS, because box i receives VALUES(i).
            Dim VALUES() As String = {.USER_ID, .PASSWORD, .USER_NAME, .COMPANY, .DEPT_NAME, .TEL, .MAIL_ADDR}
            For i As Integer = 0 To FIELDS.GetUpperBound(0)
                BOXES(i).Text = VALUES(i)
            Next
        End With
        ' When editing, the id is locked because the UPDATE uses it as its key.
        BOXES(0).ReadOnly = True
    End Sub

    Private Sub BT_SAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_SAVE.Click
        If BOXES(0).Text = "" Or BOXES(1).Text = "" Then MsgBox("아이디와 비밀번호를 입력하세요.") : Exit Sub
        Dim CMD As OleDb.OleDbCommand
        If NewUserID = 1 Then
            CMD = New OleDb.OleDbCommand("SELECT COUNT(*) FROM __USER_T WHERE USER_ID = ?", CNN())
            CMD.Parameters.AddWithValue("@USER_ID", BOXES(0).Text)
            ' The duplicate id check runs before the insert. Val turns the scalar count into a
            ' number.
            If Val(CMD.ExecuteScalar()) > 0 Then MsgBox("이미 등록된 아이디입니다.") : Exit Sub
            ' The column list is FIELDS joined by commas, followed by USE_FLAG set to 0, for
            ' example "USER_ID,PASSWORD,…,MAIL_ADDR,USE_FLAG". The seven ? placeholders take the
            ' boxes in the same order.
            CMD = New OleDb.OleDbCommand("INSERT INTO __USER_T (" & String.Join(",", FIELDS) & ",USE_FLAG) VALUES (?,?,?,?,?,?,?,0)", CNN())
            For i As Integer = 0 To FIELDS.GetUpperBound(0)
                CMD.Parameters.AddWithValue("@" & FIELDS(i), BOXES(i).Text)
            Next
        Else
            CMD = New OleDb.OleDbCommand("UPDATE __USER_T SET PASSWORD = ?, USER_NAME = ?, COMPANY = ?, DEPT_NAME = ?, TEL = ?, MAIL_ADDR = ? WHERE USER_ID = ?", CNN())
            ' The loop starts at 1 because the id is added last, to fill the WHERE placeholder.
            For i As Integer = 1 To FIELDS.GetUpperBound(0)
                CMD.Parameters.AddWithValue("@" & FIELDS(i), BOXES(i).Text)
            Next
            CMD.Parameters.AddWithValue("@USER_ID", BOXES(0).Text)
        End If
        CMD.ExecuteNonQuery()
        ' This runs only after the insert or update has executed, and it passes the id from box 0.
        Call New frm_로그인().USER_COINFIRM(BOXES(0).Text)
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
