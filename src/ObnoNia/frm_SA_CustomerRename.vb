
Namespace ObnoNia
''' <summary>
''' 거래처명 변경: 거래처의 이름을 거래처정보, 담당자, 견적서, 주문서, 상담일지, 고객불만, 일정, 저장된 프로젝트에서 함께 바꾼다.
''' </summary>
Public Class frm_SA_거래처명변경
    Inherits System.Windows.Forms.Form

    Public 변경거래처 As String = ""
    ''' <summary>
    ''' Stays "" until a rename finishes. The caller tests for "" to learn whether anything changed.
    ''' </summary>
    Friend WithEvents TB_ORIGINAL As New TextBox
    Friend WithEvents TB_NEW As New TextBox
    Friend WithEvents BT_CHANGE As New Button

    ''' <summary>
    ''' 거래처 테이블과 그 거래처명 열
    ''' </summary>
    Private ReadOnly 변경열(,) As String = {{"CUST_T", "거래처명"}, {"담당자", "거래처명"}, {"견적서관리", "거래처"}, {"주문서", "발주처"}, _
                                          {"상담일지", "거래처"}, {"고객불만_T", "거래처"}, {"담당자별_일정", "거래처"}, {"_PrjInfo", "Customer"}}

    Public Sub New()
        Me.Text = "거래처명변경"
        Me.Size = New Size(420, 160)
        Dim L1 As New Label With {.Text = "현재 거래처명", .Location = New Point(10, 12), .AutoSize = True}
        Dim L2 As New Label With {.Text = "새 거래처명", .Location = New Point(10, 42), .AutoSize = True}
        TB_ORIGINAL.SetBounds(110, 10, 280, 21)
        TB_ORIGINAL.ReadOnly = True
        TB_NEW.SetBounds(110, 40, 280, 21)
        BT_CHANGE.SetBounds(110, 72, 120, 28)
        BT_CHANGE.Text = "변경"
        Me.Controls.AddRange(New Control() {L1, L2, TB_ORIGINAL, TB_NEW, BT_CHANGE})
    End Sub

    Public Sub TB_ORIGINAL_text(ByVal 거래처명 As String)
        TB_ORIGINAL.Text = 거래처명
        ' Both boxes start with the current name, so the change button does nothing until the new
        ' name is edited.
        TB_NEW.Text = 거래처명
    End Sub

    Private Sub BT_CHANGE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_CHANGE.Click
        ' The guard rejects an empty current name, a blank new name, or a new name equal to the
        ' current one.
        If TB_ORIGINAL.Text = "" Or Trim(TB_NEW.Text) = "" Or TB_NEW.Text = TB_ORIGINAL.Text Then Exit Sub
        If MsgBox(TB_ORIGINAL.Text & " => " & TB_NEW.Text & vbCrLf & "거래처명을 변경하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' The same UPDATE runs for every table and column pair in 변경열. Row 0 gives "UPDATE
        ' [CUST_T] SET [거래처명] = ? WHERE [거래처명] = ?". The new name is trimmed, while the old name
        ' is matched exactly.
        For I As Integer = 0 To 변경열.GetUpperBound(0)
            Dim 열 As String = 변경열(I, 1)
            Dim CMD As New OleDbCommand("UPDATE [" & 변경열(I, 0) & "] SET [" & 열 & "] = ? WHERE [" & 열 & "] = ?", PROJECT_CNN)
            CMD.Parameters.AddWithValue("?", Trim(TB_NEW.Text))
            CMD.Parameters.AddWithValue("?", TB_ORIGINAL.Text)
            CMD.ExecuteNonQuery()
        Next
        변경거래처 = Trim(TB_NEW.Text)
        MsgBox("거래처명을 변경하였습니다.")
        Me.Close()
    End Sub
End Class
End Namespace
