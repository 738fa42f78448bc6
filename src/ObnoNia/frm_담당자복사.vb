' Copies one contact to another client: the caller sets 거래처명 and 담당자명, and the user picks the
' destination client. Saving marks the source rows 퇴사 = 1, then inserts copies under the
' destination with 퇴사 = 0. OK reports success to the caller.
Namespace ObnoNia
Public Class frm_담당자복사
    Public 거래처명 As String
    Public 거래처명_DEST As String
    Public 담당자명 As String

    ''' <summary>
    ''' Set True only after the insert adds at least one row; otherwise it stays False when the form
    ''' closes.
    ''' </summary>
    Public OK As Boolean = False


    Private Sub frm_담당자복사_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LOAD_거래처(Cb발주처_검색, False, False)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Cb발주처_검색.Text = "" Then
            MsgBox("거래처를 선택하세요")
            Exit Sub
        End If

        Dim cmd As OleDb.OleDbCommand
        Dim sql As String
        Dim RecordCount As Integer   '반환되는 레코드수를 얻어온다.(삽입된 행의 수)

        sql = "UPDATE [담당자] SET [퇴사] = 1 "
        sql += " where [거래처명] = ? and "
        sql += " [담당자명] = ?"

        cmd = New OleDb.OleDbCommand(sql, GS_금성외부만적용.CNN())
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(담당자명, ""))
        RecordCount = cmd.ExecuteNonQuery()

        sql = "INSERT INTO [담당자]([거래처명],[담당자명],[직급],[부서명],[담당업무],[전화번호1],[전화번호2],[전화번호3],[HP],[FAX],[메일주소],[담당자주소],[비고],[퇴사]) "
        sql += " select ?,[담당자명],[직급],[부서명],[담당업무],[전화번호1],[전화번호2],[전화번호3],[HP],[FAX],[메일주소],[담당자주소],[비고],0 "
        sql += " from [담당자] "
        sql += " where [거래처명] = ? and "
        sql += " [담당자명] = ?"


        cmd = New OleDb.OleDbCommand(sql, GS_금성외부만적용.CNN())
        ' OleDb binds ? markers by position, not by name, so the destination must come first to
        ' fill the ? in the SELECT list, ahead of the two WHERE values.
        cmd.Parameters.AddWithValue("@대상거래처명", Cb발주처_검색.Text)
        cmd.Parameters.AddWithValue("@거래처명", If(거래처명, ""))
        cmd.Parameters.AddWithValue("@담당자명", If(담당자명, ""))
        RecordCount = cmd.ExecuteNonQuery()

        ' Zero rows means no source contact matched; the form stays open.
        If RecordCount <= 0 Then
            MsgBox("저장을 실패하였습니다.")
            Exit Sub
        End If

        MsgBox("저장을 완료하였습니다.")
        OK = True
        Me.Close()
    End Sub
End Class
End Namespace
