' Registers the .dwg files found under a chosen folder as standard drawings: each file gets a row
' in the standard-drawing table, a ZIP upload over FTP and a copy into the local standard-drawing
' folder. The button handler runs the loop and sets the shared STD_DWG_NAME, STD_DWG_NAME_FULL,
' STD_DWG_NAME_ZIP and FILE_DATE fields. _FAN_DWG_LIST_T_DB_SAVE, ADD_STD_DWG_INSERT_PARAMS and
' ZIP_STD_DWG then read those fields, so they must be set for a file before these are called.
' UNZIP_STD_DWG reverses the packing for a downloaded ZIP.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO

Namespace ObnoNia
Partial Public Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

    Private Sub BT_STD_DWG_UPLOAD_FOLDER_Click(sender As Object, e As EventArgs) Handles BT_STD_DWG_UPLOAD_FOLDER.Click
        Dim DirPath As String
        Dim DIR_INFO As DirectoryInfo
        ' Any runtime error jumps to ERASE_EXIT, which restores the cursor and shows the error
        ' number and text; normal completion also falls through there with Err.Number 0.
        On Error GoTo ERASE_EXIT
        If FOLDER_FIRST Then FolderBrowserDialog1.SelectedPath = Application_Dir

        DirPath = FolderBrowserDialog1.SelectedPath

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            DirPath = FolderBrowserDialog1.SelectedPath '선택폴더의 전체경로를 리턴
            ' Cleared so the check after ZipProcess sees only a list set during this run; a False
            ' from ZipProcess ends the handler silently.
            UPLOAD_FILE_LIST = Nothing
            If MsgBox("선택하신 폴더내의을 표준도면(하위폴더포함)으로  등록하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
            DIR_INFO = New DirectoryInfo(DirPath)
            Cursor = Cursors.WaitCursor
            If Not ZipProcess(DIR_INFO, "*.dwg") Then GoTo ERASE_EXIT
            If UPLOAD_FILE_LIST IsNot Nothing Then
                Dim ftpsvr As New FTPclient(FTPSITE, FTP_USER, FTP_PW)

                LabelMSG.Visible = True

                For i As Integer = 0 To UPLOAD_FILE_LIST.GetUpperBound(0)
                    STD_DWG_NAME_FULL = UPLOAD_FILE_LIST(i)
                    Dim SRC_FILE As FileInfo = FileIO.FileSystem.GetFileInfo(STD_DWG_NAME_FULL)
                    ' Names are upper-cased, so "Abcdefgh1.dwg" gives STD_DWG_NAME
                    ' "ABCDEFGH1.DWG", zip "ABCDEFGH1.ZIP" and the remote path UPLOAD_FTP &
                    ' "ABCDEFGH1.ZIP".
                    STD_DWG_NAME = UCase(SRC_FILE.Name)
                    STD_DWG_NAME_ZIP = UCase(STD_DWG_NAME).Replace(".DWG", ".ZIP")
                    STD_DWG_NAME_ZIP_UP = UPLOAD_FTP & STD_DWG_NAME.Replace(".DWG", ".ZIP")
                    FILE_DATE = SRC_FILE.LastWriteTime.ToString("yyyyMMddHHmmss")
                    ' A file whose row cannot be saved, including any name under 8 characters, is
                    ' skipped with no upload, copy or progress update.
                    If Not _FAN_DWG_LIST_T_DB_SAVE() Then Continue For
                    ftpsvr.Upload(ZIP_STD_DWG(), STD_DWG_NAME_ZIP_UP)
                    ' Files are sorted by name segments, e.g. "ABCDEFGH1.DWG" goes to
                    ' App_Path_STD_DWG\ABC\FGH\ABCDEFGH1.DWG; Substring(5, 3) is safe because the
                    ' save above rejects names shorter than 8.
                    Dim COPY_PATHS As String = App_Path_STD_DWG & "\" & STD_DWG_NAME.Substring(0, 3) & "\" & STD_DWG_NAME.Substring(5, 3) & "\" & STD_DWG_NAME
                    ' A drawing picked from its own archive location is not copied onto itself but
                    ' still counts in the progress.
                    If UCase(STD_DWG_NAME_FULL) = UCase(COPY_PATHS) Then GoTo TEST
                    If FileIO.FileSystem.FileExists(COPY_PATHS) Then
                        Dim FILE_POS As FileInfo = FileIO.FileSystem.GetFileInfo(COPY_PATHS)
                        ' An existing archive copy is replaced only when the source was written
                        ' later.
                        If SRC_FILE.LastWriteTime > FILE_POS.LastWriteTime Then FileIO.FileSystem.CopyFile(STD_DWG_NAME_FULL, COPY_PATHS, True)

                    Else
                        FileIO.FileSystem.CopyFile(STD_DWG_NAME_FULL, COPY_PATHS, True)
                    End If
TEST:
                    LabelMSG.Text = (i + 1) & " / " & UPLOAD_FILE_LIST.GetUpperBound(0) + 1 & " 도면 업로드 완료"
                    ' Lets the label repaint during the otherwise blocking loop.
                    Application.DoEvents()
                Next
            End If
            STD_GRID_DISP()
            Cursor.Current = Cursors.Default
            MsgBox("업로드가 완료되었습니다.")
        End If
ERASE_EXIT:
        Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Public Function _FAN_DWG_LIST_T_DB_SAVE() As Boolean
        Dim SELECT_SQL As String
        Dim SQL_START As String
        Dim SELECT_CMD As Object
        Dim SqlReder As OleDbDataReader
        Dim SAVE_CNT As Integer
        On Error GoTo ERROR_EXIT
        _FAN_DWG_LIST_T_DB_SAVE = False
        ' Returning False here makes the caller skip the file.
        If STD_DWG_NAME.Length < 8 Then Exit Function
        NOW_DATE = Date.Now.ToString("yyyyMMddHHmmss")
        SELECT_SQL = "select COUNT(*) AS CNT FROM  " & TABLE_FAN_STD_DWG_T & " WHERE STD_DWG_NAME = ?"
        SELECT_CMD = New OleDb.OleDbCommand(SELECT_SQL, CNN_IDC)
        SELECT_CMD.Parameters.AddWithValue("@STD_DWG_NAME", STD_DWG_NAME)
        SqlReder = SELECT_CMD.ExecuteReader()

        ' SAVE_CNT stays 0 unless the reader yields a count, which selects the INSERT branch.
        Do While SqlReder.Read()
            DATA_READ_DB(SqlReder, "CNT", SAVE_CNT)
        Loop
        SqlReder.Close()

        If SAVE_CNT > 0 Then
            SELECT_SQL = "UPDATE " & TABLE_FAN_STD_DWG_T & " SET "
            UPDATE_MAKE(SELECT_SQL, "UPDATE_DATE", NOW_DATE, True)
            SELECT_SQL = SELECT_SQL & vbCrLf & " WHERE STD_DWG_NAME = ?"
        Else
            ' For new drawings the attributes are cut from fixed positions of the upper-cased
            ' name, extension included; e.g. "ABCDEFGHIJKLMNOPQ.DWG" gives 송풍기 ABC, 구동방식 D, 제작방식
            ' E, 크기 FGH, 재질 I, 프레임 JKLM, 출구방향 NO, 전동기위치 P, 방진재종류 Q.
            SQL_START = "INSERT INTO " & TABLE_FAN_STD_DWG_T & " ("
            SELECT_SQL = ""

            표준도면명.송풍기 = ""
            표준도면명.구동방식 = ""
            표준도면명.제작방식 = ""
            표준도면명.크기 = ""
            표준도면명.재질 = ""
            표준도면명.프레임 = ""
            표준도면명.출구방향 = ""
            표준도면명.전동기위치 = ""
            표준도면명.방진재종류 = ""
            If STD_DWG_NAME.Length >= 3 Then 표준도면명.송풍기 = STD_DWG_NAME.Substring(0, 3)
            If STD_DWG_NAME.Length >= 4 Then 표준도면명.구동방식 = STD_DWG_NAME.Substring(3, 1)
            If STD_DWG_NAME.Length >= 5 Then 표준도면명.제작방식 = STD_DWG_NAME.Substring(4, 1)
            If STD_DWG_NAME.Length >= 8 Then 표준도면명.크기 = STD_DWG_NAME.Substring(5, 3)
            If STD_DWG_NAME.Length >= 9 Then 표준도면명.재질 = STD_DWG_NAME.Substring(8, 1)
            If STD_DWG_NAME.Length >= 13 Then 표준도면명.프레임 = STD_DWG_NAME.Substring(9, 4)
            If STD_DWG_NAME.Length >= 15 Then 표준도면명.출구방향 = STD_DWG_NAME.Substring(13, 2)
            If STD_DWG_NAME.Length >= 16 Then 표준도면명.전동기위치 = STD_DWG_NAME.Substring(15, 1)
            If STD_DWG_NAME.Length >= 17 Then 표준도면명.방진재종류 = STD_DWG_NAME.Substring(16, 1)

            SQL_START = SQL_START & "STD_DWG_NAME, STD_DWG_NAME_ZIP, 송풍기, 구동방식, 제작방식, 크기, 재질, 프레임, 출구방향, 전동기위치, 방진재종류, FILE_DATE, UPDATE_DATE) VALUES ("
            SELECT_SQL = "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            SELECT_SQL = SQL_START & SELECT_SQL
        End If
        ' The same statement runs on CNN_IDC and then on CNN; only CNN_IDC is checked for an
        ' existing row. If the first execution fails, the second does not run.
        SELECT_CMD = New OleDb.OleDbCommand(SELECT_SQL, CNN_IDC)
        If SAVE_CNT > 0 Then SELECT_CMD.Parameters.AddWithValue("@STD_DWG_NAME", STD_DWG_NAME) Else ADD_STD_DWG_INSERT_PARAMS(SELECT_CMD)
        SELECT_CMD.ExecuteNonQuery()
        SELECT_CMD = New OleDb.OleDbCommand(SELECT_SQL, CNN)
        If SAVE_CNT > 0 Then SELECT_CMD.Parameters.AddWithValue("@STD_DWG_NAME", STD_DWG_NAME) Else ADD_STD_DWG_INSERT_PARAMS(SELECT_CMD)
        SELECT_CMD.ExecuteNonQuery()
' On error the function returns its preset False after the message; otherwise it returns True.
ERROR_EXIT:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            Exit Function
        End If
        Return True
    End Function

    ''' <summary>
    ''' Packs the drawing STD_DWG_NAME_FULL, as STD_DWG_NAME, into the ZIP STD_DWG_NAME_ZIP in the
    ''' temporary folder, the file the server keeps; returns its path.
    ''' </summary>
    Function ZIP_STD_DWG() As String
        ' The ZIP is built under the temp folder with the name STD_DWG_NAME_ZIP and uploaded from
        ' there.
        ZIP_STD_DWG = Path.Combine(Path.GetTempPath(), STD_DWG_NAME_ZIP)
        Using ZIP As ICSharpCode.SharpZipLib.Zip.ZipFile = ICSharpCode.SharpZipLib.Zip.ZipFile.Create(ZIP_STD_DWG)
            ZIP.BeginUpdate()
            ' The entry has no folder part, so UNZIP_STD_DWG writes it straight into its target
            ' folder.
            ZIP.Add(STD_DWG_NAME_FULL, STD_DWG_NAME)
            ' The added entry is written to the archive only when CommitUpdate runs.
            ZIP.CommitUpdate()
        End Using
    End Function

    ''' <summary>Unpacks the downloaded ZIP FOLDER\ZIP_NAME of a standard drawing into FOLDER and removes the ZIP.</summary>
    Sub UNZIP_STD_DWG(ByVal FOLDER As String, ByVal ZIP_NAME As String)
        Using ZIP As New ICSharpCode.SharpZipLib.Zip.ZipFile(FOLDER & "\" & ZIP_NAME)
            For Each ENTRY As ICSharpCode.SharpZipLib.Zip.ZipEntry In ZIP
                ' File.Create overwrites any file with the same name in FOLDER.
                Using SOURCE As Stream = ZIP.GetInputStream(ENTRY), TARGET As FileStream = File.Create(FOLDER & "\" & ENTRY.Name)
                    SOURCE.CopyTo(TARGET)
                End Using
            Next
        End Using
        ' Deleted after the Using block has closed the archive, since the ZIP is held open while
        ' entries are read.
        File.Delete(FOLDER & "\" & ZIP_NAME)
    End Sub

    ''' <summary>
    ''' OleDb binds ? markers by position, so this order must match the 13-column list in the
    ''' INSERT.
    ''' </summary>
    Private Sub ADD_STD_DWG_INSERT_PARAMS(ByVal CMD As OleDbCommand)
        CMD.Parameters.AddWithValue("@STD_DWG_NAME", STD_DWG_NAME)
        CMD.Parameters.AddWithValue("@STD_DWG_NAME_ZIP", STD_DWG_NAME_ZIP)
        CMD.Parameters.AddWithValue("@송풍기", 표준도면명.송풍기)
        CMD.Parameters.AddWithValue("@구동방식", 표준도면명.구동방식)
        CMD.Parameters.AddWithValue("@제작방식", 표준도면명.제작방식)
        CMD.Parameters.AddWithValue("@크기", 표준도면명.크기)
        CMD.Parameters.AddWithValue("@재질", 표준도면명.재질)
        CMD.Parameters.AddWithValue("@프레임", 표준도면명.프레임)
        CMD.Parameters.AddWithValue("@출구방향", 표준도면명.출구방향)
        CMD.Parameters.AddWithValue("@전동기위치", 표준도면명.전동기위치)
        CMD.Parameters.AddWithValue("@방진재종류", 표준도면명.방진재종류)
        CMD.Parameters.AddWithValue("@FILE_DATE", FILE_DATE)
        CMD.Parameters.AddWithValue("@UPDATE_DATE", NOW_DATE)
    End Sub

End Class
End Namespace
