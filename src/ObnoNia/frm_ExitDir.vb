Namespace ObnoNia
Friend Class frm_ExitDir
    '--- 변경 또는 추가된 변수 ------------------------------------------------------------------------------------
    Public FAN_Direct As String
    ''' <summary>
    ''' One more than the TabIndex of the last chosen button; ChangeColor subtracts one to find that
    ''' button again, and at 0 no control matches because TabIndex is never negative.
    ''' </summary>
    Public FAN_Direct_No As Integer
    Public FAN_Image As Image
    '--------------------------------------------------------------------------------------------------------------

    Private Sub cmdCCW90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCW90.Click, cmdCW90.Click, cmdCCW270.Click, cmdCW270.Click, cmdCCW180.Click, cmdCW180.Click, cmdCCW360.Click, cmdCW360.Click, cmdCCW225.Click, cmdCW225.Click, cmdCCW45.Click, cmdCW45.Click, cmdCCW315.Click, cmdCW315.Click, cmdCCW135.Click, cmdCW135.Click
        Dim Ctrl_Index As Short
        With CType(sender, Button)

            ' The selection number comes only from tab order: a button with TabIndex 3 yields
            ' FAN_Direct_No 4, whatever its caption.
            Ctrl_Index = .TabIndex

            FAN_Direct = .Text
            FAN_Direct_No = Ctrl_Index + 1
            FAN_Image = .Image
        End With
        ' Repaint right after storing the choice so the red highlight follows the clicked button.
        Call ChangeColor()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes the same way as OK without restoring the fields, so a choice made by a single
        ' click stays in the public fields.
        Me.Close()
    End Sub

    Public Sub ChangeColor()
        '-- 위치선택에 따른 Color 변경

        For Each ctrl As Control In Me.Controls
            ' Every control on the form is compared, buttons and others alike, and only the one
            ' whose TabIndex equals FAN_Direct_No - 1 turns red.
            If ctrl.TabIndex = FAN_Direct_No - 1 Then
                ctrl.BackColor = System.Drawing.Color.Red
            Else
                ctrl.BackColor = System.Windows.Forms.Control.DefaultBackColor
            End If
        Next
    End Sub

    Private Sub frm_ExitDir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the choice the caller preset in FAN_Direct_No before showing the form.
        ChangeColor()
    End Sub

    Private Sub cmdCCW135_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCW360.DoubleClick, cmdCW360.DoubleClick, cmdCCW270.DoubleClick, cmdCW270.DoubleClick, cmdCCW180.DoubleClick, cmdCW180.DoubleClick, cmdCCW135.DoubleClick, cmdCCW135.DoubleClick, cmdCW135.DoubleClick, cmdCCW315.DoubleClick, cmdCW315.DoubleClick, cmdCW90.DoubleClick, cmdCW45.DoubleClick, cmdCCW225.DoubleClick, cmdCW225.DoubleClick, cmdCCW45.DoubleClick
        Dim Ctrl_Index As Short
        With CType(sender, Button)

            Ctrl_Index = .TabIndex

            FAN_Direct = .Text
            FAN_Direct_No = Ctrl_Index + 1
            FAN_Image = .Image
        End With
        ' After storing the same values as a single click, a double click confirms through the OK
        ' handler and closes the form.
        Call cmdOK_Click(sender, e)
    End Sub

End Class
End Namespace
