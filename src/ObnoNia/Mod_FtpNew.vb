Namespace ObnoNia
''' <summary>
''' Types declared inside a module can be referenced without the module name, so FTPclient is usable
''' directly in this namespace.
''' </summary>
Public Module Mod_FtpNew
    ''' <summary>
    ''' FTP 서버(Host, 사용자, 암호)로 화일을 올리고 받습니다(FtpWebRequest).
    ''' 서버쪽 경로의 "\" 는 "/" 로 바꿉니다.
    ''' </summary>
    Public Class FTPclient
        Private _Host As String
        Private _User As String
        Private _Password As String
        ''' <summary>지금 올리는 화일에서 보낸 바이트 수.</summary>
        Public UPLOAD_LENGTH As Long

        Public Sub New(ByVal Host As String, ByVal User As String, ByVal Password As String)
            _Host = If(Host, "")
            If Not _Host.Contains("://") Then _Host = "ftp://" & _Host
            _Host = _Host.TrimEnd("/"c)
            _User = User
            _Password = Password
        End Sub

        Public Function GetUri(ByVal Remote As String) As String
            ' Backslashes become slashes and leading slashes are dropped, so "\docs\a.txt" maps to
            ' host & "/docs/a.txt".
            Return _Host & "/" & Remote.Replace("\", "/").TrimStart("/"c)
        End Function

        Private Function Request(ByVal Uri As String, ByVal Method As String) As FtpWebRequest
            Dim FTP As FtpWebRequest = CType(WebRequest.Create(Uri), FtpWebRequest)
            FTP.Credentials = New NetworkCredential(_User, _Password)
            FTP.Method = Method
            ' Binary mode sends bytes unchanged, and KeepAlive False closes the connection after
            ' each request.
            FTP.UseBinary = True
            FTP.KeepAlive = False
            Return FTP
        End Function

        ''' <summary>Local 화일을 서버의 Remote 로 올립니다. 없는 폴더는 만듭니다.</summary>
        Public Function Upload(ByVal Local As String, ByVal Remote As String) As Boolean
            ' Reset first so the counter covers only the current file.
            UPLOAD_LENGTH = 0
            Dim Parts() As String = Remote.Replace("\", "/").Trim("/"c).Split("/"c)
            Dim Folder As String = ""
            ' Creates each parent folder in order; the last part is the file name, so "a/b/c.txt"
            ' makes "/a" and then "/a/b".
            For i As Integer = 0 To Parts.Length - 2
                Folder = Folder & "/" & Parts(i)
                Try
                    ' Any MakeDirectory error is ignored, whatever its cause; a folder that really
                    ' cannot be made surfaces as a failed upload below.
                    Request(GetUri(Folder), WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
                Catch ex As WebException
                    ' 이미 있는 폴더
                End Try
            Next
            Try
                Dim FTP As FtpWebRequest = Request(GetUri(Remote), WebRequestMethods.Ftp.UploadFile)
                ' Copies in 8 KB chunks, adding each written count to UPLOAD_LENGTH so it always
                ' holds the bytes sent so far.
                Using Source As IO.FileStream = IO.File.OpenRead(Local), Target As IO.Stream = FTP.GetRequestStream()
                    Dim Buffer(8191) As Byte
                    Dim Count As Integer = Source.Read(Buffer, 0, Buffer.Length)
                    Do While Count > 0
                        Target.Write(Buffer, 0, Count)
                        UPLOAD_LENGTH += Count
                        Count = Source.Read(Buffer, 0, Buffer.Length)
                    Loop
                End Using
                ' The response is read after the request stream is closed; any exception in this
                ' block returns False.
                FTP.GetResponse().Close()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>서버의 Remote 를 Local 로 받습니다. Local 이 있고 Overwrite 가 아니면 False.</summary>
        Public Function Download(ByVal Remote As String, ByVal Local As String, ByVal Overwrite As Boolean) As Boolean
            If IO.File.Exists(Local) AndAlso Not Overwrite Then Return False
            ' Data is written to a temporary file first, and Local is replaced only after the copy
            ' succeeds, so a failed transfer leaves an existing Local untouched.
            Dim Temp As String = Local & ".download"
            Try
                Dim Dir As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(Local))
                IO.Directory.CreateDirectory(Dir)
                Using Response As FtpWebResponse = CType(Request(GetUri(Remote), WebRequestMethods.Ftp.DownloadFile).GetResponse(), FtpWebResponse),
                      Source As IO.Stream = Response.GetResponseStream(), Target As IO.FileStream = IO.File.Create(Temp)
                    Source.CopyTo(Target)
                End Using
                If IO.File.Exists(Local) Then IO.File.Delete(Local)
                IO.File.Move(Temp, Local)
                Return True
            Catch ex As Exception
                ' Removes a partial temporary file so that a later attempt starts clean.
                If IO.File.Exists(Temp) Then IO.File.Delete(Temp)
                Return False
            End Try
        End Function
    End Class
End Module
End Namespace
