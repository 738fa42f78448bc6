' Publishes selected program files to an FTP server and records each release in the database.
' GRID_INIT fills one grid from the update table and another from the update log, newest first.
' The upload button builds a record for each selected row and uploads the files one at a time. It
' stamps each successful row with a shared timestamp and note, then writes one log row and can
' send a notice mail. The UPLOAD_LENGTH slots and the ftp field are shared by the click handler,
' the timer and UPLOAD_DISP, which turns them into progress text and a percentage.
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_SE_SYSTEM_업데이트_User
    ''' <summary>
    ''' Slot 0 holds the bytes sent of the file in progress, slot 1 that file's size, slot 2 the
    ''' bytes of files already finished, and slot 3 the total size of the whole selection.
    ''' </summary>
    Dim UPLOAD_LENGTH(3) As Long
    Dim table As DataTable
    Dim table_1 As DataTable
    Dim UPLOAD_CNT(2) As Long
    ''' <summary>
    ''' Set once per upload run with the pattern yyyyMMddHHmm and shared by the table updates, the
    ''' log row and the mail body, where it serves as the version.
    ''' </summary>
    Dim DATE_STR As String
    Dim IDX_STR As String
    Dim UPDATE_FILE_NAME As String
    Public Sub GRID_INIT()
        On Error GoTo ERR_RTN
        Dim SQL As String
        Dim CMD As OleDbCommand
        Dim adapter As OleDbDataAdapter
        SQL = "SELECT   * FROM [DORRIVIO_USER].[dbo].[___SYSTEM_UPDATE_T]"
        table = New DataTable
        CMD = New OleDbCommand(SQL, CNN_IDC)
        adapter = New OleDbDataAdapter(SQL, CNN_IDC)
        table.Locale = System.Globalization.CultureInfo.InvariantCulture
        table.Clear()
        adapter.Fill(table)
        Me.DataGrid.DataSource = table
        ' Log rows come back with the highest idx first, so the latest release heads the history
        ' grid.
        SQL = "SELECT   * FROM [DORRIVIO_USER].[dbo].[___SYSTEM_UPDATE_LOG_T] order by idx desc"
        table_1 = New DataTable
        CMD = New OleDbCommand(SQL, CNN_IDC)
        adapter = New OleDbDataAdapter(SQL, CNN_IDC)
        table_1.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_1.Clear()
        adapter.Fill(table_1)
        Me.DataGridHist.DataSource = table_1

        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & ControlChars.CrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub frm_SE_SYSTEM_업데이트_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GRID_INIT()
    End Sub
    ''' <summary>
    ''' One entry per selected grid row: FILENAME is the local path that is read, and
    ''' FILENAME_UPLOAD is the remote path that is written.
    ''' </summary>
    Structure UPLOAD_REC
        Dim IDX As String
        Dim FILE_DIR As String
        Dim FILE_NAME As String
        Dim FILENAME_UPLOAD As String
        Dim FILENAME_UPLOAD_NOW As String
        Dim FILENAME_COPY_FILE_ORG_NAME As String
        Dim FILENAME As String
        Dim FILE_SIZE As Long
    End Structure
    Private Sub BTN_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UPDATE.Click
        On Error GoTo ERR_RTN
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim I As Integer
        ' With nothing selected, the handler returns before touching any shared state.
        If Me.DataGrid.SelectedRows.Count <= 0 Then Exit Sub
        DATE_STR = Now.ToString("yyyyMMddHHmm")
        Dim PRT_PATH As String
        PRT_PATH = Application.StartupPath
        UPDATE_FILE_NAME = ""
        Dim UPLOAD_REC(Me.DataGrid.SelectedRows.Count - 1) As UPLOAD_REC
        IDX_STR = ""

        ' Totals start at zero, and slot 3 then adds up each file's size in the loop below.
        UPLOAD_LENGTH(0) = 0
        UPLOAD_LENGTH(1) = 0
        UPLOAD_LENGTH(2) = 0
        UPLOAD_LENGTH(3) = 0
        For I = 0 To Me.DataGrid.SelectedRows.Count - 1
            With Me.DataGrid.SelectedRows(I)
                UPLOAD_REC(I).IDX = .Cells("IDX").Value
                UPLOAD_REC(I).FILE_DIR = .Cells("FILE_DIR").Value
                UPLOAD_REC(I).FILE_NAME = .Cells("LOCAL_FILE").Value
                UPLOAD_REC(I).FILENAME_UPLOAD = .Cells("FILE_NAME").Value
                UPLOAD_REC(I).FILENAME_UPLOAD_NOW = UPLOAD_REC(I).FILENAME_UPLOAD
                ' Each selected row's IDX=file pair is appended, one per line, for the log.
                If IDX_STR <> "" Then
                    IDX_STR = IDX_STR & ControlChars.CrLf
                End If
                IDX_STR = IDX_STR & UPLOAD_REC(I).IDX & "=" & UPLOAD_REC(I).FILE_NAME
                UPLOAD_REC(I).FILENAME_UPLOAD = .Cells("FILE_NAME").Value.ToString
                UPLOAD_REC(I).FILENAME_COPY_FILE_ORG_NAME = PRT_PATH & "\\_실행화일\\" & UPLOAD_REC(I).FILE_NAME

                If Me.UPDATE_FILE_NAME <> "" Then
                    Me.UPDATE_FILE_NAME = Me.UPDATE_FILE_NAME & ControlChars.CrLf
                End If
                Me.UPDATE_FILE_NAME = Me.UPDATE_FILE_NAME & UPLOAD_REC(I).FILE_NAME

                UPLOAD_REC(I).FILENAME = Application.StartupPath & "\" & UPLOAD_REC(I).FILE_NAME
                ' The DEBUG to RELEASE swap matches any casing; the path keeps its own case, so a
                ' case-sensitive file system still finds the file.
                If UCase(UPLOAD_REC(I).FILENAME).Contains(".DLL") Or UCase(UPLOAD_REC(I).FILENAME).Contains(".EXE") Then
                    UPLOAD_REC(I).FILENAME = Replace(UPLOAD_REC(I).FILENAME, "DEBUG", "Release", , , CompareMethod.Text)
                End If
                ' A selected FILE_NAME of a.dll becomes the remote path /DORRIVIO/UPDATE_GS/a.dll.
                UPLOAD_REC(I).FILENAME_UPLOAD = "/DORRIVIO/UPDATE_GS/" & UPLOAD_REC(I).FILENAME_UPLOAD

                ' FileInfo.Length raises an error for a missing local file, which jumps to ERR_RTN
                ' before any upload or database write.
                Dim FI As New System.IO.FileInfo(UPLOAD_REC(I).FILENAME)

                UPLOAD_REC(I).FILE_SIZE = FI.Length
                UPLOAD_LENGTH(3) = UPLOAD_LENGTH(3) + UPLOAD_REC(I).FILE_SIZE
            End With
        Next
        timerUpload.Enabled = True

        ' These values go into the shared fields of _GS_DATA_Define, and the client is then built
        ' from those fields.
        _GS_DATA_Define.FTPSITE = "ftp://ftp.vendor.example"
        _GS_DATA_Define.FTP_USER = "<FTP_USER>"
        _GS_DATA_Define.FTP_PW = "<FTP_PASSWORD>"

        ftp = New FTPclient(_GS_DATA_Define.FTPSITE, _GS_DATA_Define.FTP_USER, _GS_DATA_Define.FTP_PW)
        Dim RES As Boolean
        Dim FAIL_CNT As Integer = 0
        For I = 0 To Me.DataGrid.SelectedRows.Count - 1
            Me.UPLOAD_FILE_NAME.Text = UPLOAD_REC(I).FILE_NAME

            Me.UPLOAD_CNT_NOW.Text = CStr(I + 1) & " / " & CStr(Me.DataGrid.SelectedRows.Count)

            ' Slot 0 is cleared for each file so the timer's reading starts fresh, and slot 1
            ' gives the per-file denominator.
            UPLOAD_LENGTH(0) = 0
            UPLOAD_LENGTH(1) = UPLOAD_REC(I).FILE_SIZE


            RES = ftp.Upload(UPLOAD_REC(I).FILENAME, UPLOAD_REC(I).FILENAME_UPLOAD)

            ' On success, the bytes the client reports move into slot 2 and slot 0 returns to
            ' zero, so the total does not count them twice.
            If RES = True Then
                UPLOAD_LENGTH(2) = UPLOAD_LENGTH(2) + ftp.UPLOAD_LENGTH
                UPLOAD_LENGTH(0) = 0

                ' Only rows whose upload succeeded get the new date and note; failed rows keep
                ' their old values.
                SQL = "UPDATE [DORRIVIO_USER].[dbo].___SYSTEM_UPDATE_T SET DATE = ?, UPDATE_ = ? where IDX = ?"
                CMD = New OleDbCommand(SQL, CNN_IDC)
                CMD.Parameters.AddWithValue("@DATE", DATE_STR)
                CMD.Parameters.AddWithValue("@UPDATE_", TB_UPDATE.Text)
                CMD.Parameters.AddWithValue("@IDX", UPLOAD_REC(I).IDX)
                CMD.ExecuteNonQuery()

            Else
                ' A failure does not stop the loop, so later files are still uploaded.
                FAIL_CNT = FAIL_CNT + 1
                MsgBox("upload error")
            End If
        Next
        ' One log row is written for the whole run, and it lists every selected file whether or
        ' not its upload succeeded.
        SQL = "INSERT INTO [DORRIVIO_USER].[dbo].[___SYSTEM_UPDATE_LOG_T] " & _
               " ([FILE_NAME],[업데이트],[DATE]) " & _
               "VALUES " & _
               "(?, ?, ?)"
        CMD = New OleDbCommand(SQL, CNN_IDC)
        CMD.Parameters.AddWithValue("@FILE_NAME", UPDATE_FILE_NAME)
        CMD.Parameters.AddWithValue("@UPDATE", TB_UPDATE.Text & ControlChars.CrLf & IDX_STR)
        CMD.Parameters.AddWithValue("@DATE", DATE_STR)
        CMD.ExecuteNonQuery()
        timerUpload.Enabled = False
        UPLOAD_DISP()
        If 메일.Checked Then
            Call SendMail_Update()
        End If
        ' The success message appears only when no file failed, while the mail above goes out
        ' whenever the box is checked.
        If FAIL_CNT = 0 Then MsgBox("FTP UPLOAD 성공")

        Exit Sub
ERR_RTN:
        ' The timer is stopped on any error so it no longer polls the client.
        timerUpload.Enabled = False
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & ControlChars.CrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Example: slot 0 = 250, slot 2 = 500 and slot 3 = 1000 give 75 %. When slot 3 is zero, the
    ''' division yields NaN or infinity and CInt raises an overflow error. The method reads ftp, so
    ''' it needs the client created by the upload button.
    ''' </summary>
    Sub UPLOAD_DISP()
        Me.UPLOAD_SIZE_NOW.Text = Me.ftp.UPLOAD_LENGTH.ToString("##,##0") & " / " & Me.UPLOAD_LENGTH(1).ToString("##,##0")
        Me.UPLOAD_SIZE_TOT_NOW.Text = (Me.UPLOAD_LENGTH(0) + Me.UPLOAD_LENGTH(2)).ToString("##,##0") & " / " & Me.UPLOAD_LENGTH(3).ToString("##,##0")
        Dim PERCENT1 As Integer
        PERCENT1 = CInt(((CDbl(Me.UPLOAD_LENGTH(0)) + CDbl(Me.UPLOAD_LENGTH(2))) * 100) / Me.UPLOAD_LENGTH(3))
        ' Clamping keeps the progress bar value within 0 to 100.
        If PERCENT1 <= 0 Then
            PERCENT1 = 0
        ElseIf PERCENT1 >= 100 Then
            PERCENT1 = 100
        End If
        progressBar1.Value = PERCENT1
        PERCENT_UPLOAD.Text = progressBar1.Value.ToString() + " %"
        ' DoEvents lets the form repaint while the click handler is still running.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Builds one body from DATE_STR as the version and the note text, then sends it twice with
    ''' different subjects.
    ''' </summary>
    Public Sub SendMail_Update()
        On Error GoTo ERR_RTN
        Dim ToAdd As String
        Dim FM As String

        ToAdd = "support@vendor.example"
        FM = "시스템을 업그레이드 하였습니다.(개발사-담당자)"
        Dim MSGBODY As String
        MSGBODY = ControlChars.CrLf
        MSGBODY = MSGBODY & ControlChars.CrLf & "버전 : " & Me.DATE_STR
        MSGBODY = MSGBODY & ControlChars.CrLf & "업그레이드내용(외부사용자용)"
        MSGBODY = MSGBODY & ControlChars.CrLf & Me.TB_UPDATE.Text
        MSGBODY = MSGBODY & ControlChars.CrLf
        MSGBODY = MSGBODY & ControlChars.CrLf & "* 내용을 확인하신후 회신 바랍니다."
        MSGBODY = MSGBODY & ControlChars.CrLf
        MSGBODY = MSGBODY & ControlChars.CrLf & "감사합니다."
        MSGBODY = MSGBODY & ControlChars.CrLf & ""
        MSGBODY = MSGBODY & ControlChars.CrLf & "<컨설팅사업부>"
        MSGBODY = MSGBODY & ControlChars.CrLf & " 김담당 팀장"
        MSGBODY = MSGBODY & ControlChars.CrLf & " 전 화 : 000 - 0000 - 0000"
        MSGBODY = MSGBODY & ControlChars.CrLf & " 팩 스 : 000 - 000 - 0000"
        MSGBODY = MSGBODY & ControlChars.CrLf & " 핸드폰: 000-0000-0000"
        MSGBODY = MSGBODY & ControlChars.CrLf & " support@vendor.example"


        ToAdd = "support@vendor.example"

        Dim ERR_STR As String
        ERR_STR = ""
        ERR_STR = _GS_DATA_Define.Mail_Send(ToAdd, _GS_DATA_Define.MAIL_ADDRESS_UPDATE, FM, MSGBODY, Nothing, "vendor.example", "777", "")
        ' Mail_Send reports a failure as a nonempty string, and the first failure ends the method,
        ' so the second mail goes out only if the first succeeded.
        If ERR_STR <> "" Then
            MsgBox("메일오류." & ControlChars.CrLf & ERR_STR)
            Exit Sub
        End If

        FM = "시스템 업그레이드(고객사)"
        ERR_STR = _GS_DATA_Define.Mail_Send(ToAdd, ToAdd, FM, MSGBODY, Nothing, "vendor.example", "777", "")
        If ERR_STR <> "" Then
            MsgBox("메일오류." & ControlChars.CrLf & ERR_STR)
            Exit Sub
        End If

        MsgBox("메일을 성공적으로 보냈습니다.")

        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & ControlChars.CrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Created by the upload button and read by the timer and UPLOAD_DISP.
    ''' </summary>
    Dim ftp As FTPclient
    ''' <summary>
    ''' Each tick copies the client's byte count for the current file into slot 0 and redraws the
    ''' display.
    ''' </summary>
    Private Sub timerUpload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerUpload.Tick
        UPLOAD_LENGTH(0) = ftp.UPLOAD_LENGTH
        UPLOAD_DISP()
    End Sub
End Class
End Namespace
