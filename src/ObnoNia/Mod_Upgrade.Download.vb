Imports System.IO
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text

Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.GZip
Imports ICSharpCode.SharpZipLib.Zip.Compression
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams
Imports Microsoft.Win32

Imports System.DirectoryServices

Namespace ObnoNia
Partial Module Mod_Upgrade
    ''=======================================
    '' 다운로드 ...
    ''=======================================
    Public Function GetFileFromUrl(ByVal url As String, ByVal file As String, ByRef PROCESS As Object, Optional ByVal PRC_PROCESS As Boolean = False) As Boolean
        ' Any failure in the request, the response or the file jumps to ErrFound, which closes
        ' whatever was opened and returns False. A normal finish also passes through ErrFound with
        ' Err.Number 0 and returns True.
        On Error GoTo ErrFound
        '----------------------------------
        Dim vBuffer() As Byte
        Dim vReturn As Boolean = True
        Dim vMsg As String

        Dim vFTP_BUFFSIZE As Integer = 102400
        ' ReDim takes the upper bound, so the buffer holds 102401 bytes while each Read asks for
        ' at most 102400.
        ReDim vBuffer(vFTP_BUFFSIZE)

        Dim vReadCount As Integer = 0
        Dim vRequest As HttpWebRequest = HttpWebRequest.Create(url)
        Dim vResponse As HttpWebResponse = vRequest.GetResponse()
        Dim vTransSize = vResponse.ContentLength
        Dim vStream As Stream = vResponse.GetResponseStream()
        ' FileMode.Create truncates any file already at this path, so an earlier copy is
        ' overwritten from the start.
        Dim vFile As New FileStream(file, FileMode.Create, FileAccess.Write, FileShare.Write)
        ' The caption is captured once, so each progress update rebuilds from the original text
        ' instead of appending to the previous update.
        vMsg = PROCESS.Text

        Do
            vReadCount = 0
            vReadCount = vStream.Read(vBuffer, 0, vFTP_BUFFSIZE)
            ' Read returns 0 only at the end of the response stream, which ends the copy.
            If vReadCount <= 0 Then Exit Do
            vFile.Write(vBuffer, 0, vReadCount)
            If PRC_PROCESS = True Then
                ' Sizes are shown in MB of 1048576 bytes. For example, 5242880 of 10485760 bytes
                ' written gives "[ 5.0 MB / 10.0 MB ] 50% 완료 ".
                PROCESS.Text = vMsg & "[ " & Format(Math.Round(vFile.Length / 1048576, 1), "##,##0.0") & " MB / " & Format(Math.Round(vTransSize / 1048576, 1), "##,##0.0") & " MB ] " & Math.Round(vFile.Length / vTransSize * 100, 0) & "% 완료 "
                ' Lets the form repaint and handle events while the download runs on the calling
                ' thread.
                Application.DoEvents()
            End If
        Loop
        vFile.Close()
        vStream.Close()
        vResponse.Close()
ErrFound:
        If Err.Number <> 0 Then
            If vFile IsNot Nothing Then vFile.Close()
            If vStream IsNot Nothing Then vStream.Close()
            If vResponse IsNot Nothing Then vResponse.Close()
            Return False
        End If
        Return vReturn
    End Function

    ''' <summary>
    ''' Uses the same copy loop as GetFileFromUrl but without progress text or DoEvents, so the
    ''' caller is blocked until the file is complete.
    ''' </summary>
    Public Function GetFileFromUrl_Only(ByVal url As String, ByVal file As String) As Boolean
        On Error GoTo ErrFound
        '----------------------------------
        Dim vBuffer() As Byte
        Dim vReturn As Boolean = True
        Dim vFTP_BUFFSIZE As Integer = 102400
        ReDim vBuffer(vFTP_BUFFSIZE)

        Dim vReadCount As Integer = 0
        Dim vRequest As HttpWebRequest = HttpWebRequest.Create(url)
        Dim vResponse As HttpWebResponse = vRequest.GetResponse()
        Dim vTransSize = vResponse.ContentLength
        Dim vStream As Stream = vResponse.GetResponseStream()
        Dim vFile As New FileStream(file, FileMode.Create, FileAccess.Write, FileShare.Write)
        Do
            vReadCount = 0
            vReadCount = vStream.Read(vBuffer, 0, vFTP_BUFFSIZE)
            If vReadCount <= 0 Then Exit Do
            vFile.Write(vBuffer, 0, vReadCount)
        Loop
        vFile.Close()
        vStream.Close()
        vResponse.Close()
ErrFound:
        If Err.Number <> 0 Then
            If vFile IsNot Nothing Then vFile.Close()
            If vStream IsNot Nothing Then vStream.Close()
            If vResponse IsNot Nothing Then vResponse.Close()
            Return False
        End If
        Return vReturn
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''' 파일 텍스트 인식
    '---------------------------------------------------------------------
    Public Function GetFileFromUrl(ByVal url As String, ByVal FILE_NAME As String, Optional ByRef BUFFERING As String = Nothing) As Boolean
        ' Downloads to FILE_NAME. When BUFFERING is passed, the content comes back as text and the
        ' file is removed afterwards.
        On Error GoTo ErrFound
        '------------------------------------------------------------------------------------
        Dim vBuffer() As Byte
        Dim vReturn As Boolean = True

        Dim vFTP_BUFFSIZE As Integer = 102400
        ReDim vBuffer(vFTP_BUFFSIZE)

        Dim vReadCount As Integer = 0
        Dim vRequest As HttpWebRequest = HttpWebRequest.Create(url)
        Dim vResponse As HttpWebResponse = vRequest.GetResponse()
        Dim vTransSize = vResponse.ContentLength
        ' Index 0 holds the expected total and index 1 the bytes written so far, so code that runs
        ' during DoEvents can read the progress.
        GetFileFromUrl_DownLoad(0) = vTransSize

        Dim vStream As Stream = vResponse.GetResponseStream()
        Dim vFile As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write, FileShare.Write)
        Do
            vReadCount = 0
            vReadCount = vStream.Read(vBuffer, 0, vFTP_BUFFSIZE)
            If vReadCount <= 0 Then Exit Do
            vFile.Write(vBuffer, 0, vReadCount)
            GetFileFromUrl_DownLoad(1) = vFile.Length
            Application.DoEvents()
        Loop

        vFile.Close()
        vStream.Close()
        vResponse.Close()

        '''''-------------------------------------------------
        '''''-------------------------------------------------
        Dim asdSourceFile As StreamReader = Nothing
        ' Only a caller that supplies BUFFERING gets the text back. Otherwise the downloaded file
        ' stays on disk.
        If BUFFERING IsNot Nothing Then
            ' The text is decoded with the system's default ANSI code page.
            asdSourceFile = New StreamReader(FILE_NAME, System.Text.Encoding.Default)
            BUFFERING = asdSourceFile.ReadToEnd
            asdSourceFile.Close()

            FileIO.FileSystem.DeleteFile(FILE_NAME)
        End If
        '''''-------------------------------------------------
        '''''-------------------------------------------------
ErrFound:
        If Err.Number <> 0 Then
            ' The reader is closed here too, in case ReadToEnd or the delete failed after it was
            ' opened.
            If asdSourceFile IsNot Nothing Then asdSourceFile.Close()
            If vFile IsNot Nothing Then vFile.Close()
            If vStream IsNot Nothing Then vStream.Close()
            If vResponse IsNot Nothing Then vResponse.Close()
            Return False
        End If
        Return vReturn
    End Function

    ''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''' THREAD 
    Public Sub UpgradeThread()
        Dim vCNT As Integer = 0
        Dim vOK As Boolean

        On Error GoTo ErrFound

        ' When THREAD_PROCESS is 1, the drawing work runs and the sub returns normally without
        ' reaching the connection close below.
        If (THREAD_PROCESS = 1) Then
            DWG_THREAD()
            Exit Sub
        End If

        vCNT = 1
        vOK = False

ErrFound:
        ' Reached on every other path, including an error raised inside DWG_THREAD, so the update
        ' connection is closed.
        UpdateFtp.CloseConnection()
    End Sub

End Module
End Namespace
