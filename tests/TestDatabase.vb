' The tests share the program's module state (its cached connections, USER_INFO) and the DB_FOLDER
' setting, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program at a fresh, empty data folder: DB_FOLDER is set and the connections the program
''' keeps are dropped, so the next CNN()/PROJECT_CNN()/... makes the catalogs anew from Database/*.sql.
''' </summary>
Public Module TestDatabase

    Public Function UseFreshDatabase(ByVal Name As String) As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Name & "_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("DB_FOLDER", Folder)
        MY_CON = Nothing
        MY_CON_IN = Nothing
        MY_CON_IDC = Nothing
        MY_CON_IDC_USER = Nothing
        MY_CON_고정 = Nothing
        PJ_CON = Nothing
        HOME_CON = Nothing
        USER_CON = Nothing
        Return Folder
    End Function

    ''' <summary>
    ''' Starts Debian's pyftpdlib on port 21 of this machine (the FTP hosts the program names resolve here,
    ''' README), serving a fresh folder to User/Password with write rights. Dispose stops it.
    ''' </summary>
    Public Function StartFtpServer(ByVal User As String, ByVal Password As String, ByRef Folder As String) As IDisposable
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "ftp_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim Server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("/usr/bin/python3",
            String.Format("-m pyftpdlib -p 21 -w -u ""{0}"" -P ""{1}"" -d ""{2}""", User, Password, Folder)) With {.UseShellExecute = False})
        For Attempt As Integer = 1 To 50
            Try
                Using Probe As New Net.Sockets.TcpClient("127.0.0.1", 21)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return New FtpServer With {.Server = Server}
    End Function

    Private Class FtpServer
        Implements IDisposable
        Public Server As Diagnostics.Process
        Public Sub Dispose() Implements IDisposable.Dispose
            Server.Kill()
            Server.WaitForExit()
        End Sub
    End Class

End Module
