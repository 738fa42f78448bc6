' Packs standard drawing files into one ZIP archive per drawing type and uploads each archive over
' FTP, with a separate button that merges or renames underscore-suffixed folders. CMD_DOWN takes
' the first character of each selected list item as a type letter and passes it to ZipProcess.
' ZipProcess finds that letter in 표준도면 and uses the 표준ZIP entry at the same index as the archive
' name. It then zips matching files from App_Path\STD_DWG and uploads the archive with FTPclient.
' The ZipFtp field only receives a label for showing upload size.
Imports System.IO
Imports System.DirectoryServices

Namespace ObnoNia
Public Class frm_DE_표준도면업로드
    ''' <summary>
    ''' 표준도면 and 표준ZIP are parallel arrays, so index i links a type letter to its archive; for
    ''' example, "S" at index 1 selects "GS_DWG_SF.ZIP".
    ''' </summary>
    Dim 표준도면() As String = {"A", "S", "T"}
    Dim 표준ZIP() As String = {"GS_DWG_AF.ZIP", "GS_DWG_SF.ZIP", "GS_DWG_TF.ZIP"}
    Dim ZipFtp As New clsFTP

    Private Sub CMD_DOWN_Click(sender As Object, e As EventArgs) Handles CMD_DOWN.Click
        On Error GoTo SUB_ERR

        Dim SELECT_STR As String
        Dim I As Integer
        Dim FPath As System.IO.DirectoryInfo
        FPath = New System.IO.DirectoryInfo(App_Path & "\STD_DWG")

        If ListBoxFan.SelectedItems Is Nothing OrElse ListBoxFan.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("선택하신 내용을 업로드 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        CMD_DOWN.Enabled = False
        CMD_EXIT.Enabled = False
        For I = 0 To ListBoxFan.SelectedItems.Count - 1
            ' Only the first character of the item is used, and it must be uppercase to match both
            ' 표준도면 and the uppercased folder letter in ZipProcess.
            SELECT_STR = Mid(ListBoxFan.SelectedItems(I), 1, 1)
            ' Types are uploaded in selection order, and the loop stops at the first failing type,
            ' so later selections are not processed.
            If ZipProcess(FPath, SELECT_STR) = False Then
                CMD_DOWN.Enabled = True
                CMD_EXIT.Enabled = True
                Exit Sub
            End If
        Next
        CMD_DOWN.Enabled = True
        CMD_EXIT.Enabled = True
        MsgBox("업로드 완료하였습니다.")

' A normal run also falls through to this label; Err.Number is 0 then, so no message appears.
SUB_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        Else
        End If

    End Sub

    Private Sub CMD_EXIT_Click(sender As Object, e As EventArgs) Handles CMD_EXIT.Click
        Me.Close()
    End Sub
    Function ZipProcess(ByVal FLD As DirectoryInfo, ByVal fan_Type As String, Optional ByVal FileExt As String = "*.dwg") As Boolean
        On Error GoTo SUB_ERR
        Me.Cursor = Cursors.WaitCursor

        Dim FTP_PASSWORD As String, FTP_PATH As String, FTP_USER As String
        Dim FTP_IP As String

        Dim FPDF As String = "",
            FPath As String
        Dim SUBF As DirectoryInfo()

        Dim File As FileInfo
        Dim ZIP_NAME As String
        Dim i As Integer, j As Integer
        Dim SubFld As String
        Dim TypeFlds As DirectoryInfo()
        Dim fan_type_fld As String

        Dim fileSize As Double

        Dim CurrentFile As FileStream
        Dim stream As FileStream
        Dim OutPutStream As ICSharpCode.SharpZipLib.Zip.ZipOutputStream
        Dim ZipEntry1 As Object

        ' If fan_Type matches no letter, ZIP_NAME keeps this test.zip path and FPDF stays empty.
        ZIP_NAME = App_Path & "\test.zip"
        For i = 0 To 표준도면.GetUpperBound(0)
            If fan_Type = 표준도면(i) Then
                ZIP_NAME = App_Path & "\" & 표준ZIP(i)
                FPDF = 표준ZIP(i)
                LabelZip.Text = "1. 압축화일명 : " & 표준ZIP(i)
                Exit For
            End If
        Next

        ' FileMode.Create overwrites an archive of the same name that is already on disk.
        CurrentFile = New FileStream(ZIP_NAME, FileMode.Create, FileAccess.Write, FileShare.Write)
        OutPutStream = New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(CurrentFile)

        SUBF = FLD.GetDirectories

        fileSize = 0
        For i = 0 To SUBF.GetUpperBound(0)
            fan_type_fld = SUBF(i).Name
            ' Only the first letter of a top-level folder is compared, after uppercasing, so a
            ' folder named "axx" matches type "A". Files are read only from the direct subfolders
            ' of that folder, not from deeper levels.
            If Mid(UCase(fan_type_fld), 1, 1) = fan_Type Then
                TypeFlds = SUBF(i).GetDirectories
                For j = 0 To TypeFlds.GetUpperBound(0)
                    SubFld = TypeFlds(j).Name
                    For Each File In TypeFlds(j).GetFiles()
                        ' FileExt in either case, as Windows matches it: the register files its drawings as "X.DWG".
                        If Not UCase(File.Name) Like UCase(FileExt) Then Continue For
                        ' For folder "Axx", subfolder "D1" and file "p.dwg", the entry name
                        ' becomes "AXX\D1\P.DWG".
                        FPath = UCase(fan_type_fld & "\" & SubFld & "\" & File.Name)
                        LabelFile.Text = "2. 압축중인 화일명 : " & FPath
                        Application.DoEvents()
                        ' The whole file is read into memory; a zero-length file gives an empty
                        ' array and an empty entry.
                        Dim MyData(CInt(File.Length) - 1) As Byte
                        stream = New FileStream(File.FullName, FileMode.Open, FileAccess.Read, FileShare.Read)
                        stream.Read(MyData, 0, MyData.Length)
                        stream.Close()

                        ZipEntry1 = New ICSharpCode.SharpZipLib.Zip.ZipEntry(FPath)
                        ZipEntry1.DateTime = File.LastWriteTime
                        OutPutStream.PutNextEntry(ZipEntry1)
                        OutPutStream.Write(MyData, 0, MyData.Length)

                        fileSize += MyData.Length
                        LabelSize.Text = "File Toral Size(" & Format(fileSize, "#,000") & ") Zip Size(" & Format(OutPutStream.Length, "#,000") & ")"
                    Next
                Next
            End If
        Next


        ' The ZIP stream must be closed before the upload so that the archive is complete on disk
        ' when it is sent.
        OutPutStream.Close()
        CurrentFile.Close()

        LabelFile.Text = "2. 압축화일 업로드중"
        Application.DoEvents()

        ' UPLOAD
        ZipFtp.UPLOAD_SIZE_DISPLAY = True
        ZipFtp.UPLOAD_SIZE = LabelFile

        FTP_IP = "ftp.files.example"
        FTP_USER = "upload_user"
        FTP_PASSWORD = "<FTP_PASSWORD>"
        Dim con As FTPclient = New FTPclient(FTP_IP, FTP_USER, FTP_PASSWORD)
        FTP_PATH = "\DORRIVIO\_STD_DWG\"

        ' The remote name is FTP_PATH plus the archive name, e.g.
        ' "\DORRIVIO\_STD_DWG\GS_DWG_AF.ZIP".
        If (con.Upload(ZIP_NAME, FTP_PATH & FPDF) = True) Then
            Me.Cursor = Cursors.WaitCursor
            MsgBox("UPLOAD 가 완료되었습니다.")
        Else
            MsgBox("UPLOAD 에 실패하였습니다.")
            Me.Cursor = Cursors.Default
            ZipProcess = False
            Exit Function
        End If

' This label is reached on success with Err.Number at 0, and the function returns True. After any
' runtime error it returns False and closes whichever streams exist.
SUB_ERR:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            ZipProcess = False
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            If Not stream Is Nothing Then stream.Close()
            If Not CurrentFile Is Nothing Then CurrentFile.Close()
            Exit Function
        Else
            ZipProcess = True
        End If
    End Function
    Private Sub frm_DE_표준도면업로드_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' For each direct subfolder whose name contains "_", the target is a sibling folder named by
    ''' the text before the first underscore; for example, "Q_2" targets "Q". If "Q" exists, the
    ''' files are copied into it and overwrite same-named files; otherwise "Q_2" is renamed to "Q".
    ''' Folders without an underscore are searched recursively, while underscore folders are not.
    ''' </summary>
    Function SUB_FOLDER_CHANGE(ByVal FLD As DirectoryInfo) As Boolean
        On Error GoTo SUB_ERR

        Dim File As FileInfo
        Dim CHANG_FLD As String
        Dim I As Integer
        Dim FILE_PATH As String

        Dim TEMP_NAME() As String
        Dim FILE_NAME As String

        Dim SubDirs As DirectoryInfo() = FLD.GetDirectories
        For I = 0 To SubDirs.GetUpperBound(0)
            FILE_NAME = SubDirs(I).Name

            If FILE_NAME.Contains("_") = True Then
                TEMP_NAME = FILE_NAME.Split("_")

                CHANG_FLD = SubDirs(I).Parent.FullName & "\" & TEMP_NAME(0)
                If FileIO.FileSystem.DirectoryExists(CHANG_FLD) = True Then
                    For Each File In SubDirs(I).GetFiles("*.*")
                        FILE_PATH = CHANG_FLD & "\" & File.Name

                        FileIO.FileSystem.CopyFile(File.FullName, FILE_PATH, True)
                    Next
                Else
                    FileIO.FileSystem.RenameDirectory(SubDirs(I).FullName, TEMP_NAME(0))
                End If
            Else
                SUB_FOLDER_CHANGE(SubDirs(I))
            End If
        Next

SUB_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        Else

        End If
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The merge runs on this one fixed folder path.
        Call SUB_FOLDER_CHANGE(New DirectoryInfo("W:\AlvavanFan\DOC\UPLOAD\견적서"))
    End Sub
End Class
End Namespace
