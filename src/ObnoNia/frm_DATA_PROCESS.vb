' Each call shows a title, detail text and a progress value clamped to 0–100, while the title
' "END" instead shows a completion message and closes the form.
Imports System.Windows.Forms

Namespace ObnoNia
Public Class frm_DATA_PROCESS
    Public Sub SET_PROCESSING(ByVal TITLE As String, ByVal SUB_STRING As String, ByVal NOW_POS As Double)
        If TITLE = "END" Then
            MsgBox("작성을 완료하였습니다." & vbCrLf & "확인하시기 바랍니다.")
            Me.Close()
            Exit Sub
        End If

        LBL_TITLE.Text = TITLE
        LBL_SUB.Text = SUB_STRING

        If NOW_POS <= 0 Then
            NOW_POS = 0
        ElseIf NOW_POS >= 100 Then
            NOW_POS = 100
        End If
        Progressing.Value = CInt(NOW_POS)
        ' Processes pending window messages so the updated labels and bar repaint before the call
        ' returns.
        Application.DoEvents()

    End Sub
End Class
End Namespace
