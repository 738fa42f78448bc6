Namespace ObnoNia
''' <summary>
''' Ends the running processes of one program, named by its file name (for example "ACAD.EXE").
''' </summary>
Module My_My_Kill_Process

    Public Sub Kill_Process(ByVal EXE_NAME As String)
        On Error Resume Next
        For Each P As Process In Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(EXE_NAME))
            P.Kill()
        Next
    End Sub

End Module
End Namespace
