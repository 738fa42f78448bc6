Imports SkyCombo.Common.Dictionary
Imports SkyCombo.Common.Graphic
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace ObnoNia
''' <summary>
''' Downloads standard drawing archives and unpacks them into an STD_DWG folder for each fan type
''' the user picks. CMD_DOWN_Click maps each selected list item to a one-letter type and calls
''' UnZipProcess once per item, stopping at the first failure. Each UnZipProcess looks up the
''' archive name for the type, downloads it next to the application, extracts every entry under the
''' destination, then deletes the downloaded archive. The two overloads differ only in where the
''' files go: a given folder, or the one chosen in ListBoxDIR.
''' </summary>
Public Class frm_CO_표준도면다운로드
    ''' <summary>
    ''' These two arrays are parallel: the type letter at an index selects the archive at the same
    ''' index, so "S" maps to GS_DWG_SF.ZIP.
    ''' </summary>
    Dim 표준도면() As String = {"A", "S", "T"}
    Dim 표준ZIP() As String = {"GS_DWG_AF.ZIP", "GS_DWG_SF.ZIP", "GS_DWG_TF.ZIP"}

    ''' <summary>
    ''' Index 0 makes the parameterless UnZipProcess extract under the application path unless the
    ''' user picks the other entry.
    ''' </summary>
    Private Sub frm_도면업로드_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBoxDIR.SelectedIndex = 0
    End Sub

    Private Sub CMD_DOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_DOWN.Click
        On Error GoTo ExceptionFail
        If ListBoxFan.SelectedItems.Count = 0 Then Exit Sub

        Dim strMsg As String = "선택하신 내용을 다운로드 하시겠습니까?"
        Dim iRst As MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo)
        If iRst = MsgBoxResult.No Then Exit Sub

        ' The buttons stay disabled for the whole run and are re-enabled both on an UnZipProcess
        ' failure and after success.
        CMD_DOWN.Enabled = False : CMD_EXIT.Enabled = False

        Dim ss As String
        For ii As Integer = 0 To ListBoxFan.SelectedItems.Count - 1
            ' Only the first character of each item is used as the type, so items must begin with
            ' a letter from 표준도면.
            ss = Mid(ListBoxFan.SelectedItems.Item(ii), 1, 1)
            Dim bRet As Boolean = UnZipProcess(ss, "*.dwg")
            If bRet = False Then
                CMD_DOWN.Enabled = True : CMD_EXIT.Enabled = True
                Exit Sub
            End If
        Next

        MsgBox("다운로드를 완료하였습니다.")
        CMD_DOWN.Enabled = True : CMD_EXIT.Enabled = True

' Successful runs also reach this label, but with Err.Number at 0, so no message appears.
ExceptionFail:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub CMD_EXIT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CMD_EXIT.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The trailing separator stops a sibling such as STD_DWG2 from matching. For example, base
    ''' C:\A\STD_DWG with target C:\A\STD_DWG\..\x.dwg resolves to C:\A\x.dwg, which does not start
    ''' with C:\A\STD_DWG\, so the result is False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseFolder As String, ByVal targetPath As String) As Boolean
        Dim basePath As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullPath As String = Path.GetFullPath(targetPath)
        Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function UnZipProcess(ByVal FLD As DirectoryInfo, ByVal fan_Type As String, Optional ByVal FileExt As String = "*.dwg") As Boolean
        On Error GoTo ExceptionFail
        Dim newFileName As String, CopyFile As String
        Dim aNewFileName() As String

        Dim 파일명 As String = ""
        Dim streamWriter As FileStream = Nothing
        Dim currentDepthPath As String

        Dim ppppp As Integer
        ' On a match the loop exits with ppppp still pointing at the type, and the URL below
        ' reuses that index.
        For ppppp = 0 To 표준도면.GetUpperBound(0)
            If fan_Type = 표준도면(ppppp) Then
                파일명 = _GS_DATA_Define.App_Path & "\" & 표준ZIP(ppppp)
                LabelZip.Text = "1. 압축화일명 : " & 표준ZIP(ppppp)
                Exit For
            End If
        Next

        LabelFile.Text = "2. 압축화일 다운로드중 ==> "
        ' A False result stops here, before the archive is opened.
        Dim rRst As Boolean = GetFileFromUrl("http://downloads.example/PGSystem/" & 표준ZIP(ppppp), 파일명, LabelFile, True)
        If rRst = False Then
            MsgBox("다운로드 실패" & vbNewLine & "인터넷을 확인하세요")
            Return False
        End If

        ' DoEvents lets the labels repaint while the UI thread is busy extracting.
        Application.DoEvents()


        Dim origStream As FileStream
        Dim zipStream As ZipInputStream
        Dim ze As ZipEntry

        origStream = New FileStream(파일명, FileMode.Open, FileAccess.Read, FileShare.Read)
        zipStream = New ZipInputStream(origStream)

        currentDepthPath = ""

        Do
            ze = zipStream.GetNextEntry()

            If ze Is Nothing Then
                Exit Do
            End If
            'GET ENTRY FILE NAME AND PATH

            Dim i As Integer
            LabelFile.Text = "2. 압축해제 화일명 : " & ze.Name & "      Count : " & i
            Application.DoEvents()

            aNewFileName = ze.Name.Split("\")
            newFileName = (FLD.FullName & "\STD_DWG\" & ze.Name)
            ' Entries whose names resolve outside STD_DWG, for example through "..", are skipped
            ' and never written.
            If Not IsInsideFolder(FLD.FullName & "\STD_DWG", newFileName) Then
                Continue Do
            End If

            ' Entry names need at least two path segments, since index 1 is read; a shorter name
            ' raises an error that ends in ExceptionFail.
            CopyFile = FLD.FullName & "\STD_DWG\" & aNewFileName(0) & "\" & aNewFileName(1)

            If CopyFile <> currentDepthPath Then
                currentDepthPath = FLD.FullName & "\STD_DWG"

                FileIO.FileSystem.CreateDirectory(currentDepthPath)
                currentDepthPath = FLD.FullName & "\STD_DWG\" & aNewFileName(0)

                FileIO.FileSystem.CreateDirectory(currentDepthPath)
                currentDepthPath = FLD.FullName & "\STD_DWG\" & "\" & aNewFileName(0) & "\" & aNewFileName(1)

                FileIO.FileSystem.CreateDirectory(currentDepthPath)

            End If

            ' FileMode.Create replaces any file already at this path, so a second download
            ' overwrites earlier drawings.
            streamWriter = New FileStream(newFileName, FileMode.Create, FileAccess.Write, FileShare.Write)
            ' New Byte(10240) holds 10241 bytes; each Read copies up to that many and returns 0 at
            ' the end of the current entry.
            Dim data As Byte() = New Byte(10240) {}
            Dim size As Integer = 0
            Do
                size = zipStream.Read(data, 0, data.Length)
                If size > 0 Then
                    streamWriter.Write(data, 0, size)
                Else
                    Exit Do
                End If
            Loop
            streamWriter.Close()
            i = i + 1

        Loop
        zipStream.Close()
        origStream.Close()

        ' The downloaded archive is removed only after every entry has been extracted.
        If FileIO.FileSystem.FileExists(파일명) = True Then
            FileIO.FileSystem.DeleteFile(파일명)
        End If

' Any error closes whichever streams were opened and returns False, which makes CMD_DOWN_Click
' stop the remaining types.
ExceptionFail:
        If Err.Number <> 0 Then
            Dim bRet As Boolean = False
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
            If streamWriter IsNot Nothing Then streamWriter.Close()
            If zipStream IsNot Nothing Then zipStream.Close()
            If origStream IsNot Nothing Then origStream.Close()
            Return bRet
        End If
        Return True
    End Function
    Public Function UnZipProcess(ByVal fan_Type As String, Optional ByVal FileExt As String = "*.dwg") As Boolean
        On Error GoTo ExceptionFail
        Dim newFileName As String, CopyFile As String
        Dim aNewFileName() As String

        Dim 파일명 As String = ""
        ' Index 1 of ListBoxDIR sends the files to a fixed drive folder; any other index uses the
        ' application path.
        Dim FLD_DEST As String = IIf(ListBoxDIR.SelectedIndex = 1, "D:\(주)샘플산업", _GS_DATA_Define.App_Path)
        Dim streamWriter As FileStream = Nothing
        Dim currentDepthPath As String

        Dim ppppp As Integer
        For ppppp = 0 To 표준도면.GetUpperBound(0)
            If fan_Type = 표준도면(ppppp) Then
                파일명 = _GS_DATA_Define.App_Path & "\" & 표준ZIP(ppppp)
                LabelZip.Text = "1. 압축화일명 : " & 표준ZIP(ppppp)
                Exit For
            End If
        Next

        LabelFile.Text = "2. 압축화일 다운로드중 ==> "
        Dim rRst As Boolean = GetFileFromUrl("http://downloads.example/PGSystem/" & 표준ZIP(ppppp), 파일명, LabelFile, True)
        If rRst = False Then
            MsgBox("다운로드 실패" & vbNewLine & "인터넷을 확인하세요")
            Return False
        End If

        Application.DoEvents()


        Dim origStream As FileStream
        Dim zipStream As ZipInputStream
        Dim ze As ZipEntry

        origStream = New FileStream(파일명, FileMode.Open, FileAccess.Read, FileShare.Read)
        zipStream = New ZipInputStream(origStream)

        currentDepthPath = ""

        Do
            ze = zipStream.GetNextEntry()

            If ze Is Nothing Then
                Exit Do
            End If
            'GET ENTRY FILE NAME AND PATH

            Dim i As Integer
            LabelFile.Text = "2. 압축해제 화일명 : " & ze.Name & "      Count : " & i
            Application.DoEvents()

            ' Splitting on both separators handles archives whose entry names use forward slashes
            ' as well as backslashes.
            aNewFileName = ze.Name.Split("\"c, "/"c)
            newFileName = (FLD_DEST & "\STD_DWG\" & ze.Name)
            If Not IsInsideFolder(FLD_DEST & "\STD_DWG", newFileName) Then
                Continue Do
            End If

            CopyFile = FLD_DEST & "\STD_DWG\" & aNewFileName(0) & "\" & aNewFileName(1)

            ' The three folder levels are created only when the entry's first two segments differ
            ' from the previous entry's. For example, A\100\x.dwg followed by A\100\y.dwg creates
            ' the folders once.
            If CopyFile <> currentDepthPath Then
                currentDepthPath = FLD_DEST & "\STD_DWG"

                FileIO.FileSystem.CreateDirectory(currentDepthPath)
                currentDepthPath = FLD_DEST & "\STD_DWG\" & aNewFileName(0)

                FileIO.FileSystem.CreateDirectory(currentDepthPath)
                currentDepthPath = FLD_DEST & "\STD_DWG\" & aNewFileName(0) & "\" & aNewFileName(1)

                FileIO.FileSystem.CreateDirectory(currentDepthPath)

            End If

            ' The write stream is kept in a variable declared before the loop so the error handler
            ' can close it.
            streamWriter = New FileStream(newFileName, FileMode.Create, FileAccess.Write, FileShare.Write)
            Dim data As Byte() = New Byte(10240) {}
            Dim size As Integer = 0
            Do
                size = zipStream.Read(data, 0, data.Length)
                If size > 0 Then
                    streamWriter.Write(data, 0, size)
                Else
                    Exit Do
                End If
            Loop
            streamWriter.Close()
            i = i + 1

        Loop
        zipStream.Close()
        origStream.Close()

        If FileIO.FileSystem.FileExists(파일명) = True Then
            FileIO.FileSystem.DeleteFile(파일명)
        End If

' Normal completion falls through to this label with Err.Number at 0 and returns True below.
ExceptionFail:
        If Err.Number <> 0 Then
            Dim bRet As Boolean = False
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
            If streamWriter IsNot Nothing Then streamWriter.Close()
            If zipStream IsNot Nothing Then zipStream.Close()
            If origStream IsNot Nothing Then origStream.Close()
            Return bRet
        End If
        Return True
    End Function

End Class
End Namespace
