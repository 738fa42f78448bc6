Namespace ObnoNia
''' <summary>
''' 업데이트와 도움말 화일 받기(WebClient). 서버와 계정은 부를 때의 FTPSITE, FTP_USER, FTP_PW 입니다.
''' </summary>
Public Class clsFTP
    Private _Client As WebClient
    Public UPLOAD_SIZE_DISPLAY As Boolean
    Public UPLOAD_SIZE As Control

    Private Function Client() As WebClient
        If _Client Is Nothing Then _Client = New WebClient
        _Client.Credentials = New NetworkCredential(FTP_USER, FTP_PW)
        Return _Client
    End Function

    ''' <summary>주소(http://, ftp://)는 그대로, 경로는 FTPSITE 아래로 봅니다.</summary>
    Private Function GetUri(ByVal Remote As String) As String
        Remote = Remote.Replace("\", "/")
        If Remote.Contains("://") Then Return Remote
        Dim Site As String = If(FTPSITE, "")
        If Not Site.Contains("://") Then Site = "ftp://" & Site
        Return Site.TrimEnd("/"c) & "/" & Remote.TrimStart("/"c)
    End Function

    ''' <summary>Remote 를 Local 로 받습니다. 실패하면 False 이고 Local 은 그대로입니다.</summary>
    Public Function DownloadFile(ByVal Remote As String, ByVal Local As String) As Boolean
        Dim Temp As String = Local & ".download"
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(Local)))
            Client().DownloadFile(GetUri(Remote), Temp)
            If IO.File.Exists(Local) Then IO.File.Delete(Local)
            IO.File.Move(Temp, Local)
            Return True
        Catch ex As Exception
            If IO.File.Exists(Temp) Then IO.File.Delete(Temp)
            Return False
        End Try
    End Function

    Public Sub DownloadFile_(ByVal Remote As String, ByVal Local As String)
        DownloadFile(Remote, Local)
    End Sub

    ''' <summary>도움말 화일: 서버의 Folders(0)/Folders(1)/.../FileName 을 App_Path\DOC\도움말 로 받습니다.</summary>
    Public Function FTP_PART_DOWNLOAD(ByVal Folders() As String, ByVal FileName As String) As Boolean
        Return DownloadFile(String.Join("/", Folders) & "/" & FileName, App_Path & "\DOC\도움말\" & FileName)
    End Function

    Public Sub CloseConnection()
        If _Client IsNot Nothing Then _Client.Dispose()
        _Client = Nothing
    End Sub
End Class
End Namespace
