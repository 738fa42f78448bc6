Namespace ObnoNia
Public Module My_My_Kill_Process
    ''' <summary>이름(예: "ACAD.EXE", 대소문자 무시)의 실행중인 프로그램을 모두 끝냅니다.</summary>
    Public Sub Kill_Process(ByVal 실행화일 As String)
        Dim NAME As String = IO.Path.GetFileNameWithoutExtension(실행화일)
        For Each P As Process In Process.GetProcesses()
            Try
                If String.Equals(P.ProcessName, NAME, StringComparison.OrdinalIgnoreCase) Then P.Kill()
            Catch ex As Exception
                ' 이미 끝났거나 권한이 없는 프로그램
            End Try
        Next
    End Sub
End Module
End Namespace
