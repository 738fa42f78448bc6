' Regenerates the stored performance curve of test projects: each save replaces the Test_CURVE
' rows for the project number in TestNo with one row per point of P_VGraphData. Button7 does this
' for the current project. Button3 walks every Test_Project number, newest first, calling
' PROJECT_OPEN_PROCESS before each save, so that call must fill P_VGraphData and Fan. Errors are
' shown in a message box rather than raised.
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Sub SAVE_Test_CURVE()
        On Error GoTo ErrPart
        Dim i%
        Dim TestNo_$ = Me.TestNo.Text
        Dim Mycmd1 As OleDb.OleDbCommand
        Dim Tran As OleDb.OleDbTransaction = Nothing
        Const ConstSaveA$ = "INSERT INTO [Test_CURVE] ([Project_No],[풍량],[정압],[전압],[축동력]) VALUES ("

        '사이에명령1
        Dim Str$ = "DELETE FROM Test_CURVE where Project_NO = ?"
        ' Delete and inserts share one transaction, so any failure rolls back to the previous
        ' curve instead of leaving it half replaced.
        Tran = PROJECT_CNN.BeginTransaction()
        Mycmd1 = New OleDb.OleDbCommand(Str, PROJECT_CNN, Tran)
        Mycmd1.Parameters.AddWithValue("@Project_No", TestNo_)
        Dim rows0%
        rows0 = Mycmd1.ExecuteNonQuery()


        With Me
            For i = 0 To P_VGraphData.GetUpperBound(0)
                Str = ConstSaveA
                Str &= "?,"
                ' Values are embedded as text with up to four decimals, e.g. 12.345678 becomes
                ' 12.3457; only Project_No is a parameter.
                Str &= Format(P_VGraphData(i).풍량, "0.####") & ","
                Str &= Format(P_VGraphData(i).정압, "0.####") & ","
                Str &= Format(P_VGraphData(i).전압, "0.####") & ","
                ' Shaft power is scaled by 1.2 over Fan(8); with Fan(8) at 1 and 축동력 10 this
                ' stores 12.
                Str &= Format(1.2 / CDbl(Fan(8).Text) * P_VGraphData(i).축동력, "0.####") & ")"
                Mycmd1 = New OleDb.OleDbCommand(Str, PROJECT_CNN, Tran)
                Mycmd1.Parameters.AddWithValue("@Project_No", TestNo_)
                rows0 = Mycmd1.ExecuteNonQuery()
            Next
        End With
        Tran.Commit()


        Exit Sub
ErrPart:
        ' Errors stop here, so Button3's loop continues with the next project.
        If Tran IsNot Nothing Then Tran.Rollback()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error GoTo ErrPart

        Dim rsTemp As OleDbDataReader = Nothing
        Dim mycmd1 As OleDbCommand
        Dim ProjectNo_$
        Dim searchStr$ = "SELECT  Project_No FROM [Test_Project] ORDER BY [Project_No] DESC"
        '사이에명령1
        mycmd1 = New OleDb.OleDbCommand(searchStr, CNN)
        ' This reader on CNN stays open throughout, while saves use PROJECT_CNN.
        rsTemp = mycmd1.ExecuteReader()
        While rsTemp.Read
            ProjectNo_ = IIf(TypeOf rsTemp("Project_No") Is DBNull, "", rsTemp("Project_No"))
            If ProjectNo_ = "2010040202" Then
                ProjectNo_ = "2010040202"
            End If
            ' Setting TestNo also retitles the form and selects which rows the save replaces.
            Me.TestNo.Text = ProjectNo_
            PROJECT_OPEN_PROCESS()
            SAVE_Test_CURVE()
            Application.DoEvents()
        End While
        rsTemp.Close()
        MsgBox("커브를 모두 생성하였습니다." & vbCrLf & "시험성적서 커브비교하기에서 확인하세요")



        Exit Sub
ErrPart:
        If rsTemp IsNot Nothing AndAlso Not rsTemp.IsClosed Then rsTemp.Close()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub TestNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestNo.TextChanged
        If TestNo.Text = "" Then
            Me.Text = "테스트 성적서"
        Else
            Me.Text = "테스트 성적서 ==>> Project No : " & TestNo.Text
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        On Error GoTo ErrPart
        ' Uses the project number already in TestNo.
        PROJECT_OPEN_PROCESS()
        SAVE_Test_CURVE()
        Application.DoEvents()
        MsgBox("커브를 생성하였습니다." & vbCrLf & "시험성적서 커브비교하기에서 확인하세요")


        Exit Sub
ErrPart:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
End Class
End Namespace
