' Lists update entries and the update history from two database tables, uploads the local files
' behind the selected entries over FTP, records the result, and can send a notice by mail. On
' load, GRID_INIT fills both grids. BTN_UPDATE_Click builds one UPLOAD_REC per selected row, sums
' the file sizes, uploads each file, stamps the uploaded rows, writes one history row, then
' optionally calls SendMail_Update. The DATE_STR, IDX_STR and UPDATE_FILE_NAME fields are set by
' the click and read later by the mail body. While timerUpload is enabled, each tick samples the
' FTP client's byte count and redraws progress through UPLOAD_DISP.
Imports System.Data.OleDb

Namespace ObnoNia
Public Class frm_SE_SYSTEM_업데이트_New
    ''' <summary>
    ''' Progress counters in bytes: (0) is what the timer last read for the current file, (1) is the
    ''' current file's size, (2) is the sum of finished uploads, and (3) is the total size of every
    ''' selected file.
    ''' </summary>
    Private UPLOAD_LENGTH(3) As Long
    Private _table_0 As DataTable
    Private _table_1 As DataTable
    ''' <summary>
    ''' Refills both grids from scratch on each call. Any failure jumps to ERR_, which shows the
    ''' error number and text in a message box.
    ''' </summary>
    Public Sub GRID_INIT()
        On Error GoTo ERR_
        Dim SQL_NEW = "SELECT   * FROM [DORRIVIO].[dbo].[___SYSTEM_UPDATE_T]"
        _table_0 = New DataTable()
        Dim oCmd As New OleDbCommand(SQL_NEW, CNN())
        Dim ora_Adapter = New OleDbDataAdapter(SQL_NEW, CNN())
        _table_0.Locale = System.Globalization.CultureInfo.InvariantCulture
        _table_0.Clear()
        ora_Adapter.Fill(_table_0)
        DataGrid.DataSource = _table_0

        ' Sorted by idx descending, so the newest history entry appears first.
        SQL_NEW = "SELECT   * FROM [DORRIVIO].[dbo].___SYSTEM_UPDATE_LOG_T order by idx desc"
        _table_1 = New DataTable()
        Dim oCmd1 As New OleDbCommand(SQL_NEW, CNN())
        Dim ora_Adapter1 = New OleDbDataAdapter(SQL_NEW, CNN())
        _table_1.Locale = System.Globalization.CultureInfo.InvariantCulture
        _table_1.Clear()
        ora_Adapter1.Fill(_table_1)
        DataGridHist.DataSource = _table_1
        '===============================================================================
        GoTo EXIT_SUB
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
EXIT_SUB:
    End Sub
    Private Sub frm_SE_SYSTEM_업데이트_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GRID_INIT()
    End Sub
    Private DATE_STR As String
    Private IDX_STR As String
    Private UPDATE_FILE_NAME As String
    ''' <summary>
    ''' One record per selected grid row. It holds the row's IDX, LOCAL_FILE and FILE_NAME cells,
    ''' the local path to read, the remote path to write, and the size on disk.
    ''' </summary>
    Public Structure UPLOAD_REC
        Public IDX As String
        Public FILE_DIR As String
        Public FILE_NAME As String
        Public FILENAME_UPLOAD As String
        Public FILENAME_UPLOAD_NOW As String
        Public FILENAME_COPY_FILE_ORG_NAME As String
        Public FILENAME As String
        Public FILE_SIZE As Long
    End Structure
    Private UPLOAD_CNT(2) As Long
    ''' <summary>
    ''' Does nothing when no row is selected. Otherwise a single minute-precision stamp
    ''' (yyyyMMddHHmm) is taken and reused for every row update, the history row and the mail. Two
    ''' clicks within the same minute therefore share one stamp.
    ''' </summary>
    Private Sub BTN_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UPDATE.Click
        Dim dirMain As String
        Dim fi As IO.FileInfo
        Dim II As Integer
        Dim oCmd As OleDbCommand
        Dim SQL_NEW As String
        On Error GoTo ERR_
        If DataGrid.SelectedRows.Count <= 0 Then
            Exit Sub
        End If
        DATE_STR = System.DateTime.Now.ToString("yyyyMMddHHmm")

        dirMain = Application.StartupPath
        UPDATE_FILE_NAME = ""
        Dim FILE_INFO(DataGrid.SelectedRows.Count - 1) As UPLOAD_REC
        Dim drow As DataGridViewRow
        IDX_STR = ""
        UPLOAD_LENGTH(0) = 0
        UPLOAD_LENGTH(1) = 0
        UPLOAD_LENGTH(2) = 0
        UPLOAD_LENGTH(3) = 0
        For II = 0 To DataGrid.SelectedRows.Count - 1
            drow = DataGrid.SelectedRows(II)
            FILE_INFO(II).IDX = drow.Cells("IDX").Value
            FILE_INFO(II).FILE_DIR = drow.Cells("FILE_DIR").Value
            FILE_INFO(II).FILE_NAME = drow.Cells("LOCAL_FILE").Value
            FILE_INFO(II).FILENAME_UPLOAD = drow.Cells("FILE_NAME").Value
            ' Keeps the raw FILE_NAME cell before the remote folder prefix is added below.
            FILE_INFO(II).FILENAME_UPLOAD_NOW = FILE_INFO(II).FILENAME_UPLOAD

            ' Each selected row's IDX=LOCAL_FILE pair is appended, one per line, for the log
            ' entry.
            If IDX_STR <> "" Then
                IDX_STR = IDX_STR & vbCrLf
            End If
            IDX_STR = IDX_STR & FILE_INFO(II).IDX & "=" & FILE_INFO(II).FILE_NAME
            FILE_INFO(II).FILENAME_UPLOAD = drow.Cells("FILE_NAME").Value.ToString
            FILE_INFO(II).FILENAME_COPY_FILE_ORG_NAME = dirMain & "\\_실행화일\\" & FILE_INFO(II).FILE_NAME

            If UPDATE_FILE_NAME <> "" Then
                UPDATE_FILE_NAME = UPDATE_FILE_NAME & vbCrLf
            End If
            UPDATE_FILE_NAME = UPDATE_FILE_NAME & FILE_INFO(II).FILE_NAME
            ' The file actually uploaded lives in the startup folder under its LOCAL_FILE name.
            FILE_INFO(II).FILENAME = Application.StartupPath & "\" & FILE_INFO(II).FILE_NAME
            ' The .DLL/.EXE test and the DEBUG to RELEASE swap match regardless of case; the path
            ' keeps its own case (a case-sensitive file system finds it so); the swap applies to the whole path.
            If UCase(FILE_INFO(II).FILENAME).Contains(".DLL") Or _
                UCase(FILE_INFO(II).FILENAME).Contains(".EXE") Then
                FILE_INFO(II).FILENAME = Replace(FILE_INFO(II).FILENAME, "DEBUG", "Release", , , CompareMethod.Text)
            End If
            ' For example, a FILE_NAME cell of a.dll becomes /DORRIVIO/UPDATE_GS/a.dll on the
            ' server.
            FILE_INFO(II).FILENAME_UPLOAD = "/DORRIVIO/UPDATE_GS/" & FILE_INFO(II).FILENAME_UPLOAD
            ' FileInfo.Length raises an error if the local file is missing. That jumps to ERR_
            ' before any upload starts.
            fi = New IO.FileInfo(FILE_INFO(II).FILENAME)
            FILE_INFO(II).FILE_SIZE = fi.Length

            UPLOAD_LENGTH(3) += FILE_INFO(II).FILE_SIZE
        Next
        ' Enabled before the uploads start so the tick can refresh progress while they run.
        timerUpload.Enabled = True

        FTPSITE = "ftp://ftp.vendor.example"
        FTP_USER = "update_user"
        FTP_PW = "<FTP_PASSWORD>"
        ' A single client serves all files. UPLOAD_DISP and the timer read its UPLOAD_LENGTH, so
        ' it must exist before they run.
        ftp = New FTPclient(FTPSITE, FTP_USER, FTP_PW)
        Dim FAIL_CNT As Integer = 0
        For II = 0 To DataGrid.SelectedRows.Count - 1

            UPLOAD_FILE_NAME.Text = FILE_INFO(II).FILE_NAME
            UPLOAD_CNT_NOW.Text = II + 1 & " / " & DataGrid.SelectedRows.Count
            UPLOAD_LENGTH(0) = 0
            UPLOAD_LENGTH(1) = FILE_INFO(II).FILE_SIZE
            ' On success the finished file's bytes move into slot (2) and slot (0) resets, so the
            ' total never counts a file twice. On failure the loop moves on to the next file and
            ' only counts the miss.
            If ftp.Upload(FILE_INFO(II).FILENAME, FILE_INFO(II).FILENAME_UPLOAD) = True Then
                UPLOAD_LENGTH(2) += ftp.UPLOAD_LENGTH
                UPLOAD_LENGTH(0) = 0
                ' OleDb binds ? markers by position, so the parameters must be added in DATE,
                ' UPDATE_, IDX order. Their names are not used for matching.
                SQL_NEW = "UPDATE ___SYSTEM_UPDATE_T SET DATE = ?, UPDATE_ = ? where IDX = ?"
                oCmd = New OleDbCommand(SQL_NEW, CNN)
                oCmd.Parameters.AddWithValue("@DATE", DATE_STR)
                oCmd.Parameters.AddWithValue("@UPDATE_", TB_UPDATE.Text)
                oCmd.Parameters.AddWithValue("@IDX", FILE_INFO(II).IDX)
                oCmd.ExecuteNonQuery()
            Else
                FAIL_CNT = FAIL_CNT + 1
                MsgBox("upload error")
            End If
        Next
        ' One history row is written per click and lists every selected file, including any that
        ' failed to upload.
        SQL_NEW = "INSERT INTO [DORRIVIO].[dbo].[___SYSTEM_UPDATE_LOG_T] " & _
                    " ([FILE_NAME],[업데이트],[DATE]) VALUES ("
        SQL_NEW = SQL_NEW & " ?, ?, ?)"
        oCmd = New OleDbCommand(SQL_NEW, CNN)
        oCmd.Parameters.AddWithValue("@FILE_NAME", UPDATE_FILE_NAME)
        ' The history text is the user's note followed by the IDX=LOCAL_FILE lines.
        oCmd.Parameters.AddWithValue("@UPDATE", TB_UPDATE.Text & vbCrLf & IDX_STR)
        oCmd.Parameters.AddWithValue("@DATE", DATE_STR)
        oCmd.ExecuteNonQuery()

        ' The timer stops first, so the final redraw below shows settled totals.
        timerUpload.Enabled = False
        '=================================================================================================================================================================================================================================================
        UPLOAD_DISP()

        If 메일.Checked Then
            SendMail_Update()
        End If


        ' The success message appears only when every upload returned True.
        If FAIL_CNT = 0 Then MsgBox("FTP UPLOAD 성공")

        GoTo EXIT_SUB
' An error skips every remaining step, including the history insert and the mail.
ERR_:
        timerUpload.Enabled = False
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
EXIT_SUB:
    End Sub
    Private ftp As Mod_FtpNew.FTPclient
    ''' <summary>
    ''' The per-file line shows the client's current bytes over the file size. The overall line
    ''' shows (0)+(2) over (3). Example: files of 1000 and 3000 bytes give a total of 4000. After
    ''' the first finishes, (2) is 1000; a tick reading 1500 gives (1500+1000)*100/4000 = 62.5,
    ''' which CInt rounds to 62.
    ''' </summary>
    Public Sub UPLOAD_DISP()
        UPLOAD_SIZE_NOW.Text = ftp.UPLOAD_LENGTH.ToString("##,##0") & " / " & UPLOAD_LENGTH(1).ToString("##,##0")
        '=========================================================
        UPLOAD_SIZE_TOT_NOW.Text = (UPLOAD_LENGTH(0) + UPLOAD_LENGTH(2)).ToString("##,##0") & " / " & UPLOAD_LENGTH(3).ToString("##,##0")
        Dim PER_DATA As Integer

        PER_DATA = CInt(((UPLOAD_LENGTH(0) + UPLOAD_LENGTH(2)) * 100) / UPLOAD_LENGTH(3))
        ' The clamp holds the percentage within 0–100 before it is assigned to the progress bar.
        If PER_DATA <= 0 Then
            PER_DATA = 0
        ElseIf PER_DATA >= 100 Then
            PER_DATA = 100
        End If
        progressBar1.Value = PER_DATA

        PERCENT_UPLOAD.Text = progressBar1.Value.ToString & " %"
        ' Lets the form repaint the labels and process pending events.
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Sends two messages through Mail_Send, which returns an empty string on success and error
    ''' text otherwise. The second message is sent only if the first succeeds. The body reuses
    ''' DATE_STR and the update note, so the upload must have run first.
    ''' </summary>
    Public Sub SendMail_Update()
        On Error GoTo ERR_
        Dim params As String
        Dim sBODY As String
        Dim TO_MAIL As String
        Dim CC_MAIL() As String
        Dim TITLE_ As String

        TO_MAIL = "developer@vendor.example"
        ReDim CC_MAIL(0)
        TITLE_ = "시스템을 업그레이드 하였습니다.(가나다테크-김철수)"
        sBODY = vbCrLf
        sBODY = sBODY & vbCrLf & "버전 : " & DATE_STR
        sBODY = sBODY & vbCrLf & "업그레이드내용"
        sBODY = sBODY & vbCrLf & TB_UPDATE.Text
        sBODY = sBODY & vbCrLf & ""
        sBODY = sBODY & vbCrLf & "* 내용을 확인하신후 회신 바랍니다."
        sBODY = sBODY & vbCrLf & ""
        sBODY = sBODY & vbCrLf & "감사합니다."

        sBODY = sBODY & vbCrLf & ""
        sBODY = sBODY & vbCrLf & "<컨설팅사업부>"
        sBODY = sBODY & vbCrLf & " 김철수 팀장"
        sBODY = sBODY & vbCrLf & " 전 화 : 000 - 0000 - 0000"
        sBODY = sBODY & vbCrLf & " 팩 스 : 000 - 000 - 0000"
        sBODY = sBODY & vbCrLf & " 핸드폰: 000-0000-0000"
        sBODY = sBODY & vbCrLf & " developer@vendor.example"

        ' ReDim without Preserve discards the earlier one-slot array and creates three empty
        ' slots.
        ReDim CC_MAIL(2)
        CC_MAIL(0) = "user1@customer.example"
        CC_MAIL(1) = "user2@customer.example"


        CC_MAIL(2) = "developer@vendor.example"
        TO_MAIL = "developer@vendor.example"

        params = ""
        params = Mail_Send(TO_MAIL, CC_MAIL, TITLE_, sBODY, Nothing, _
                                "mail.vendor.example", "777", "")
        If params <> "" Then
            MsgBox("메일오류." & vbCrLf & params)
            Exit Sub
        End If

        TITLE_ = "시스템 업그레이드(고객사)"
        ' The second message passes the single recipient as the copy argument as well, under a
        ' different title.
        params = Mail_Send(TO_MAIL, TO_MAIL, TITLE_, sBODY, Nothing, _
                                "mail.vendor.example", "777", "")

        If params <> "" Then
            MsgBox("메일오류." & vbCrLf & params)
            Exit Sub
        End If
        MsgBox("메일을 성공적으로 보냈습니다.")

        GoTo EXIT_SUB
        '=========================================================================        
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
EXIT_SUB:
    End Sub

    ''' <summary>
    ''' Copies the client's running byte count into slot (0) before redrawing.
    ''' </summary>
    Private Sub timerUpload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerUpload.Tick
        UPLOAD_LENGTH(0) = ftp.UPLOAD_LENGTH
        UPLOAD_DISP()
    End Sub
End Class
End Namespace
