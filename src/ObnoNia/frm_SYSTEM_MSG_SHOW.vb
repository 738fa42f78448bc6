Namespace ObnoNia
''' <summary>
''' Shows one system message: SET_SYSTEM_MSG_REC must fill the record before the form loads, Load
''' displays it and fetches any missing image or attachment over FTP into local folders, and the
''' no-show checkbox stores the user against the message number.
''' </summary>
Public Class frm_SYSTEM_MSG_SHOW
    ''' <summary>
    ''' Written only by SET_SYSTEM_MSG_REC and read by Load, so setting it after the form is shown
    ''' changes nothing on screen.
    ''' </summary>
    Dim SYSTEM_MSG_REC As SYSTEM_MSG_RECORD

    Private Sub frm_SYSTEM_MSG_SHOW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = M_Frm.BackColor
        ' The FTP settings go into shared variables on every load, before any FTPClient below is
        ' created.
        FTPSITE = "ftp://ftp.example"
        FTP_USER = "ftp_user"                            '서버관리자 id
        FTP_PW = "<FTP_PASSWORD>"                         '서버관리자 pw

        MSG_IMAGE.Visible = False
        MSG_IMAGE_SERVER.Visible = False
        MSG_TITLE.Text = SYSTEM_MSG_REC.MSG_TITLE
        MSG_TITLE.Text = SYSTEM_MSG_REC.MSG_TITLE
        MSG_IMAGE.Text = SYSTEM_MSG_REC.MSG_IMAGE
        MSG_IMAGE_SERVER.Text = SYSTEM_MSG_REC.MSG_IMAGE_SERVER
        MSG_FILE.Text = SYSTEM_MSG_REC.MSG_FILE
        MSG_FILE_SERVER.Text = SYSTEM_MSG_REC.MSG_FILE_SERVER
        MSG_CONTENTS.Text = SYSTEM_MSG_REC.MSG_CONTENTS

        Dim FILE_PATH As String
        Dim FILE_NAME As String

        If MSG_IMAGE.Text <> "" Then
            '-----------------------------------------------------------------------------------
            FILE_PATH = APP_PATH_MSG_IMAGE & "\" & FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
            FILE_NAME = FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
            MSG_IMAGE.Text = FILE_PATH
            ' The image is downloaded only when no cached copy exists, and the server name comes
            ' from the message number: MSG_NO 12 fetches "12.zip" and saves it at the local path.
            If FileIO.FileSystem.FileExists(FILE_PATH) = False Then
                Dim FTP_CLIENT = New FTPClient(FTPSITE, FTP_USER, FTP_PW)
                MSG_IMAGE_SERVER.Text = SYSTEM_MSG_REC.MSG_NO & ".zip"
                FTP_CLIENT.Download("/dorrivio/MSGIMAGE/" & MSG_IMAGE_SERVER.Text, FILE_PATH, True)
            End If
            ' Checked again because the download may leave no file; IMAGE_VIEW runs only when the
            ' file is on disk.
            If FileIO.FileSystem.FileExists(FILE_PATH) Then
                IMAGE_VIEW(FILE_PATH, True)
            End If
        End If
        ' FILE_PATH still holds the image path here, because the attachment path is built after
        ' this check.
        If FileIO.FileSystem.FileExists(FILE_PATH) = False Then
            Me.Height = 197   '간혹 이미지가 없을경우 하단에 여백
        End If
        '------------------------------------------------------------------
        BT_DOWNLOAD.Visible = False
        If MSG_FILE.Text <> "" Then
            '-----------------------------------------------------------------------------------
            FILE_PATH = APP_PATH_MSG_FILE & "\" & FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
            FILE_NAME = FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
            MSG_FILE.Text = FILE_PATH
            If FileIO.FileSystem.FileExists(FILE_PATH) = False Then
                Dim FTP_CLIENT = New FTPClient(FTPSITE, FTP_USER, FTP_PW)
                MSG_FILE_SERVER.Text = SYSTEM_MSG_REC.MSG_NO & "_FILE.zip"
                If FTP_CLIENT.Download("/dorrivio/MSGFILE/" & MSG_FILE_SERVER.Text, FILE_PATH, True) Then

                End If
            End If
        End If
        ' The open button appears only when an attachment is named and its local copy exists,
        ' whether it was cached earlier or just downloaded.
        If MSG_FILE.Text <> "" AndAlso FileIO.FileSystem.FileExists(FILE_PATH) Then
            BT_DOWNLOAD.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Copies each argument into the record field of the same name.
    ''' </summary>
    Public Sub SET_SYSTEM_MSG_REC(ByVal MSG_NO As String, ByVal DATE_START As String, ByVal DATE_END As String, ByVal MSG_TITLE As String, ByVal MSG_IMAGE As String, ByVal MSG_IMAGE_SERVER As String, _
                                  ByVal MSG_FILE As String, ByVal MSG_FILE_SERVER As String, ByVal MSG_CONTENTS As String)
        SYSTEM_MSG_REC.MSG_NO = MSG_NO            'Text
        SYSTEM_MSG_REC.DATE_START = DATE_START            'Text
        SYSTEM_MSG_REC.DATE_END = DATE_END            'Text
        SYSTEM_MSG_REC.MSG_TITLE = MSG_TITLE            'Text
        SYSTEM_MSG_REC.MSG_IMAGE = MSG_IMAGE            'Image
        SYSTEM_MSG_REC.MSG_IMAGE_SERVER = MSG_IMAGE_SERVER   'Text
        SYSTEM_MSG_REC.MSG_FILE = MSG_FILE                'Text
        SYSTEM_MSG_REC.MSG_FILE_SERVER = MSG_FILE_SERVER    'Text
        SYSTEM_MSG_REC.MSG_CONTENTS = MSG_CONTENTS            'Text
    End Sub
    Public Sub IMAGE_VIEW(ByVal FILE_NAME As String, Optional ByVal ERROR_VIEW As Boolean = True)
        Debug.Print(FILE_NAME)
        On Error GoTo ErrorHandler
        ' A missing file clears the picture, so an earlier image does not stay on screen.
        If FileIO.FileSystem.FileExists(FILE_NAME) = True Then
            IMAGE_FILE_PIC.BackgroundImage = MY_IMAGE_LOAD(FILE_NAME)
        Else
            IMAGE_FILE_PIC.BackgroundImage = Nothing
        End If
ErrorHandler:
        If Err.Number <> 0 And ERROR_VIEW = True Then
        End If
    End Sub
    Public Function MY_IMAGE_LOAD(ByVal FILE_NAME As String) As Image
        Dim R_IMG As Image
        On Error GoTo ERROR_EXIT
        Dim fileStream As System.IO.FileStream = Nothing
        If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = False Then
            R_IMG = Nothing
        Else
            ' The bitmap is copied into a second Bitmap so the first one and the stream can be
            ' released, and the returned image no longer holds the file open.
            fileStream = New System.IO.FileStream(FILE_NAME, IO.FileMode.Open)
            Dim BMP As New Bitmap(fileStream)
            R_IMG = New Bitmap(BMP)
            BMP.Dispose()
            fileStream.Close()
        End If
' Reached both normally and after an error, so the stream is closed even if decoding fails; the
' error number and description are shown before R_IMG is returned.
ERROR_EXIT:
        If fileStream IsNot Nothing Then fileStream.Close()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Return R_IMG
    End Function
    Private Sub BT_END_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_END.Click
        Me.Close()
    End Sub

    Private Sub BT_NOSHOW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_NOSHOW.CheckedChanged
        If BT_NOSHOW.Checked = True Then
            Dim SQL, SQL_F, WHERE_SQL As String
            Dim CMD As OleDb.OleDbCommand

            SQL_F = ""
            SQL = "INSERT INTO " & "___SYSTEM_MSG_USER_T" & " ("
            ' INSERT_MAKE adds each column name to SQL and its value to SQL_F, and the two strings
            ' joined make a single insert.
            Call __Db_Process_.INSERT_MAKE(SQL, SQL_F, "MSG_NO", SYSTEM_MSG_REC.MSG_NO, False)
            Call __Db_Process_.INSERT_MAKE(SQL, SQL_F, "USER_ID", USER_INFO.USER_ID, True)
            ' AlvaVanUser sessions write through CNN() and all others through CNN_IDC_USER(); the
            ' form closes only after the insert, and unchecking the box does nothing.
            If AlvaVanUser = True Then
                CMD = New OleDb.OleDbCommand(SQL & SQL_F, CNN())
                CMD.ExecuteNonQuery()
            Else
                CMD = New OleDb.OleDbCommand(SQL & SQL_F, CNN_IDC_USER())
                CMD.ExecuteNonQuery()
            End If
            Me.Close()
        End If
    End Sub

    Private Sub BT_DOWNLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DOWNLOAD.Click
        ' Opens the cached attachment with its associated program, rebuilding the path from the
        ' file name in MSG_FILE.
        Process.Start(APP_PATH_MSG_FILE & "\" & FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name)
    End Sub
End Class
End Namespace
