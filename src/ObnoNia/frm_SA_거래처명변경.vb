Imports System.Data.OleDb

Namespace ObnoNia
''' <summary>Renames a customer in every saved project: the project window hands in the current name, the user types the new one.</summary>
Public Class frm_SA_거래처명변경
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB_ORIGINAL As New TextBox With {.ReadOnly = True, .Location = New Point(90, 12), .Width = 220}
    Friend WithEvents TB_NEW As New TextBox With {.Location = New Point(90, 42), .Width = 220}
    Friend WithEvents BT_CHANGE As New Button With {.Text = "변경", .Location = New Point(235, 74)}

    Public Sub New()
        Me.Text = "거래처명변경"
        Me.ClientSize = New Size(330, 110)
        Me.Controls.AddRange(New Control() {New Label With {.Text = "현재거래처", .Location = New Point(10, 15), .AutoSize = True}, TB_ORIGINAL,
                                            New Label With {.Text = "새거래처", .Location = New Point(10, 45), .AutoSize = True}, TB_NEW, BT_CHANGE})
    End Sub

    Public Sub TB_ORIGINAL_text(ByVal NAME As String)
        TB_ORIGINAL.Text = NAME
        TB_NEW.Text = NAME
    End Sub

    Private Sub BT_CHANGE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_CHANGE.Click
        If TB_NEW.Text.Trim = "" Or TB_NEW.Text = TB_ORIGINAL.Text Then Exit Sub
        Dim CMD As New OleDbCommand("UPDATE _PrjInfo SET Customer = ? WHERE Customer = ?", CNN())
        CMD.Parameters.AddWithValue("?", TB_NEW.Text.Trim)
        CMD.Parameters.AddWithValue("?", TB_ORIGINAL.Text)
        MsgBox(CMD.ExecuteNonQuery() & "건의 거래처명을 변경하였습니다.")
        Me.Close()
    End Sub
End Class
End Namespace
