' Maintains the message records of one database table: a search fills a grid, selecting a row
' loads it into edit fields, and buttons add, change or delete records. Each record may carry an
' image and an attachment, kept in local folders and exchanged with an FTP server under names
' built from the message number. GRID_INIT runs the search. The add and change handlers call
' IMAGE_UPLOAD before writing, so the server names are set, and then send the same values to two
' connections, CNN() and CNN_IDC(). The public flag 고객용 chooses which of the two flag columns
' filters the grid and is forced on when saving.
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.IO
Imports System.Collections.Generic

Namespace ObnoNia
Public Class frm_SYSTEM_MSG

    Dim d_Adapter As DbDataAdapter
    Dim _table(1) As DataTable
    Dim FILE_DIR, FILE_NAME As String
    Dim DATE_STR As String = Now.ToString
    ''' <summary>
    ''' Table used by every query in this form; it is concatenated into the SQL text, not passed as
    ''' a parameter.
    ''' </summary>
    Dim TABLE_NAME As String = "___SYSTEM_MSG_T"
    ''' <summary>
    ''' Set before the form loads to choose the mode. When True, the grid shows rows with BT_GSOUT =
    ''' 1 and saves force BT_GSOUT on; when False, BT_GSIN is used instead.
    ''' </summary>
    Public 고객용 As Boolean = True

    ''' <summary>
    ''' Builds a SELECT from the search boxes and binds the result to the grid. OleDb parameters are
    ''' positional, so each AddWithValue must come in the same order as the ? marks it fills.
    ''' </summary>
    Public Sub GRID_INIT()
        ' The ERROR_PROC label is also reached on normal fall-through, so the handler there checks
        ' Err.Number to tell the two cases apart.
        On Error GoTo ERROR_PROC
        Dim i As Integer = 0
        Dim SQL_TEXT As String = "SELECT   * FROM " & TABLE_NAME & ""
        Dim LIST_QUERY As String = ""
        Dim SEARCH_CMD As New OleDbCommand()
        ' The text search needs two parameters with the same value, one for each LIKE.
        If MSG_TITLE_SEARCH.Text <> "" Then
            LIST_QUERY &= " (MSG_TITLE LIKE ? OR MSG_CONTENTS LIKE ?) AND "
            SEARCH_CMD.Parameters.AddWithValue("?", "%" & MSG_TITLE_SEARCH.Text & "%")
            SEARCH_CMD.Parameters.AddWithValue("?", "%" & MSG_TITLE_SEARCH.Text & "%")
        End If
        ' With both dates given, both DATE_START and DATE_END must fall inside the range, which
        ' takes four parameters in the order of the ? marks.
        If DATE_START_SEARCH.Text <> "" And DATE_END_SEARCH.Text <> "" Then
            LIST_QUERY &= " ? <= DATE_START AND DATE_START <= ?"
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_START_SEARCH.Text)
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_END_SEARCH.Text)
            LIST_QUERY &= " AND ? <= DATE_END AND DATE_END <= ?"
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_START_SEARCH.Text)
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_END_SEARCH.Text)
        ElseIf DATE_START_SEARCH.Text <> "" Then
            LIST_QUERY &= " ? <= DATE_START "
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_START_SEARCH.Text)
        ElseIf DATE_END_SEARCH.Text <> "" Then
            LIST_QUERY &= " DATE_END <= ? AND MSG_NO NOT LIKE '삭제%'"
            SEARCH_CMD.Parameters.AddWithValue("?", DATE_END_SEARCH.Text)
        Else
            ' With no dates given, the filter is the first day of the previous month in yyyyMM01
            ' form. Subtracting a month from the 1st of January gives December of the year before.
            ' The value is a literal here, not a parameter.
            LIST_QUERY &= " '" & DateAdd(DateInterval.Month, -1, New Date(Today.Year, Today.Month, 1)).ToString("yyyyMM01") & "' <= DATE_START "
        End If

        ' The clauses built so far are wrapped in parentheses so the mode flag applies to the
        ' whole filter.
        If 고객용 Then
            LIST_QUERY = "(" & LIST_QUERY & ") AND BT_GSOUT = 1 "
        Else
            LIST_QUERY = "(" & LIST_QUERY & ") AND BT_GSIN = 1 "
        End If

        SQL_TEXT &= " WHERE " & LIST_QUERY

        _table(0) = New DataTable
        SEARCH_CMD.CommandText = SQL_TEXT
        ' The search reads from CNN() only, although saves also write to CNN_IDC().
        SEARCH_CMD.Connection = CNN()
        Me.d_Adapter = New OleDbDataAdapter(SEARCH_CMD)
        _table(0).Locale = System.Globalization.CultureInfo.InvariantCulture
        _table(0).Clear()
        Me.d_Adapter.Fill(_table(0))

        ' The header and visibility settings look up columns by name, so they depend on the table
        ' having every column named here.
        DataGridView.DataSource = _table(0)
        DataGridView.Columns("MSG_NO").HeaderText = "메세지번호"
        DataGridView.Columns("DATE_START").HeaderText = "시작일"
        DataGridView.Columns("DATE_END").HeaderText = "종료일"
        DataGridView.Columns("MSG_TITLE").HeaderText = "제목"
        DataGridView.Columns("MSG_IMAGE").HeaderText = "화일명"
        DataGridView.Columns("MSG_IMAGE_SERVER").HeaderText = "서버화일명"

        DataGridView.Columns("MSG_CONTENTS").HeaderText = "메세지내용"

        DataGridView.Columns("BT_GSIN").HeaderText = "금성풍력"
        DataGridView.Columns("BT_GSOUT").HeaderText = "외부사용자"

        DataGridView.Columns("MSG_FILE").HeaderText = "첨부화일"
        DataGridView.Columns("MSG_FILE_SERVER").HeaderText = "첨부화일명"


        DataGridView.Columns("MSG_CONTENTS").Visible = False
        DataGridView.Columns("MSG_IMAGE").Visible = False
        DataGridView.Columns("MSG_IMAGE_SERVER").Visible = False

        DataGridView.Columns("MSG_FILE").Visible = False
        DataGridView.Columns("MSG_FILE_SERVER").Visible = False

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Sets the window title from the mode, fills in the FTP settings used by each FTPclient this
    ''' form creates, sets the default search start, and then runs the first search.
    ''' </summary>
    Private Sub frm_SYSTEM_MSG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = M_Frm.BackColor
        If 고객용 Then
            Me.Text = "사용자메세지관리(외부용)"
        Else
            Me.Text = "사용자메세지관리(내부용)"
        End If

        On Error GoTo ERROR_PROC

        FTPSITE = "ftp://files.example"
        FTP_USER = "msg_user"
        FTP_PW = "<FTP_PASSWORD>"

        ' Uses the same previous-month value as GRID_INIT's no-date branch, so the first search
        ' shows that period.
        DATE_START_SEARCH.Text = DateAdd(DateInterval.Month, -1, New Date(Today.Year, Today.Month, 1)).ToString("yyyyMM01")
        _table(0) = New DataTable
        GRID_INIT()
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        GRID_INIT()
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the edit fields, then makes sure a local copy of the image
    ''' and the attachment exists, downloading it from the server when missing.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged

        On Error GoTo ERROR_PROC
        Grid_Data(MSG_NO.Text, DataGridView, "MSG_NO", -1)
        Grid_Data(DATE_START, DataGridView, "DATE_START", -1)
        Grid_Data(DATE_END, DataGridView, "DATE_END", -1)
        Grid_Data(MSG_TITLE, DataGridView, "MSG_TITLE", -1)

        Grid_Data(BT_GSIN, DataGridView, "BT_GSIN", -1)
        Grid_Data(BT_GSOUT, DataGridView, "BT_GSOUT", -1)

        Grid_Data(MSG_IMAGE, DataGridView, "MSG_IMAGE", -1)
        Grid_Data(MSG_IMAGE_SERVER, DataGridView, "MSG_IMAGE_SERVER", -1)

        Grid_Data(MSG_FILE, DataGridView, "MSG_FILE", -1)
        Grid_Data(MSG_FILE_SERVER, DataGridView, "MSG_FILE_SERVER", -1)

        Grid_Data(MSG_CONTENTS, DataGridView, "MSG_CONTENTS", -1)

        If MSG_IMAGE.Text <> "" Then
            Dim SPATH As String
            Dim LOCAL_NAME As String
            ' The local cache path is the cache folder plus only the file name part of the stored
            ' path.
            SPATH = APP_PATH_MSG_IMAGE & "\" & FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
            LOCAL_NAME = FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
            MSG_IMAGE.Text = SPATH
            ' A download is attempted only when the cache has no copy. The display is then updated
            ' only if the file now exists.
            If Not FileIO.FileSystem.FileExists(SPATH) Then
                Dim sftp_OBJ = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                sftp_OBJ.Download("/dorrivio/MSGIMAGE/" & MSG_IMAGE_SERVER.Text, SPATH, True)
            End If
            If FileIO.FileSystem.FileExists(SPATH) Then
                IMAGE_VIEW(SPATH)
            End If

        Else
            ' An empty name clears the picture, because IMAGE_VIEW treats a missing file as no
            ' image.
            IMAGE_VIEW("")
        End If

        If MSG_FILE.Text <> "" Then

            Dim SPATH As String
            Dim LOCAL_NAME As String
            SPATH = APP_PATH_MSG_FILE & "\" & FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
            LOCAL_NAME = FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
            MSG_FILE.Text = SPATH
            If Not FileIO.FileSystem.FileExists(SPATH) Then
                Dim sftp_OBJ = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                sftp_OBJ.Download("/dorrivio/MSGFILE/" & MSG_FILE_SERVER.Text, SPATH, True)
            End If
        End If
        ' With a row selected, both add and change are enabled; the clear button disables change.
        BT_ADD.Enabled = True
        DB_UPDATE.Enabled = True
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Returns the next message number for the current month, in the form YYYYMM followed by four
    ''' digits, and also writes it into MSG_NO.
    ''' </summary>
    Public Function GET_MAX_NO() As String
        On Error GoTo ERROR_PROC
        Dim READER As OleDbDataReader
        Dim str As String
        Dim Com_R As OleDbCommand

        Dim MAX_ID As String

        ' The string comparison MSG_NO > 'YYYYMM' keeps only numbers starting with this month's
        ' prefix, since longer strings with that prefix sort after it. Sorting descending puts the
        ' highest first. Soft-deleted rows are excluded by their prefix.
        str = "SELECT MSG_NO FROM " & TABLE_NAME & " WHERE MSG_NO > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' AND MSG_NO NOT LIKE '삭제%' order by MSG_NO desc"
        Com_R = New OleDbCommand(str, PROJECT_CNN())
        READER = Com_R.ExecuteReader
        If READER.Read() Then
            str = READER.Item("MSG_NO")
            ' Val turns the highest number into a numeric value and adds one. For example,
            ' YYYYMM0007 becomes YYYYMM0008.
            MAX_ID = Val(str) + 1
        Else
            ' With no number yet this month, numbering starts at 0001.
            MAX_ID = Now.Year.ToString("0000") & Now.Month.ToString("00") & "0001"
        End If

        READER.Close()


        MSG_NO.Text = MAX_ID
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        ' After an error MAX_ID stays Nothing, which reaches callers as an empty string in MSG_NO.
        Return MAX_ID
    End Function
    ''' <summary>
    ''' Resets the edit fields for a new entry, with today as both dates and a fresh number.
    ''' Clearing MSG_IMAGE does not fire the name update, because that handler skips empty text, so
    ''' the server names are cleared separately.
    ''' </summary>
    Private Sub 화면정리_Click(sender As Object, e As EventArgs) Handles 화면정리.Click
        On Error GoTo ERROR_PROC
        MSG_NO.Text = GET_MAX_NO()
        DATE_START.Text = Now.ToString("yyyyMMdd")
        DATE_END.Text = Now.ToString("yyyyMMdd")
        MSG_TITLE.Text = "제목을 입력하세요."
        MSG_IMAGE.Text = ""
        MSG_IMAGE_SERVER.Text = ""
        MSG_FILE.Text = ""
        MSG_FILE_SERVER.Text = ""
        MSG_CONTENTS.Text = ""

        BT_ADD.Enabled = True
        DB_UPDATE.Enabled = False
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Copies any newly chosen image or attachment into its local cache folder, prefixed with the
    ''' message number, and uploads it under a fixed server name: the number plus .zip, or the
    ''' number plus _FILE.zip.
    ''' </summary>
    Sub IMAGE_UPLOAD()
        Dim SPATH As String = ""
        MSG_IMAGE_SERVER.Text = ""
        ' MSG_IMAGE_SERVER was cleared just above, so a record without an image is saved with an
        ' empty server name.
        If MSG_IMAGE.Text <> "" Then
            Dim MSG_IMAGE_NAME As String
            MSG_IMAGE_SERVER.Text = MSG_NO.Text & ".zip"
            ' A path already inside the cache folder is taken as cached and is used as it is,
            ' without copying.
            If Not MSG_IMAGE.Text.Contains(APP_PATH_MSG_IMAGE & "\") Then
                SPATH = APP_PATH_MSG_IMAGE & "\" & MSG_NO.Text & "_" & FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
                MSG_IMAGE_NAME = FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
                If FileIO.FileSystem.FileExists(MSG_IMAGE.Text) Then
                    FileIO.FileSystem.CopyFile(MSG_IMAGE.Text, SPATH, True)
                Else
                    ' If the chosen image no longer exists, its field is cleared and the routine
                    ' returns at once, so the attachment block below does not run.
                    MSG_IMAGE.Text = ""
                    Exit Sub
                End If
            Else
                SPATH = MSG_IMAGE.Text
                MSG_IMAGE_NAME = FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
            End If
            If FileIO.FileSystem.FileExists(SPATH) Then
                Dim sftp_OBJ = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                ' When the text changes, assigning it fires ITEM_IMAGE_FILE_TextChanged, which
                ' replaces the server name with FILE_NAMING's result. The next non-blank line sets
                ' the fixed name back.
                MSG_IMAGE.Text = SPATH

                MSG_IMAGE_SERVER.Text = MSG_NO.Text & ".zip"


                If sftp_OBJ.Upload(SPATH, "/dorrivio/MSGIMAGE/" & MSG_IMAGE_SERVER.Text) Then
                    MSG_IMAGE.Text = APP_PATH_MSG_IMAGE & "\" & FileIO.FileSystem.GetFileInfo(MSG_IMAGE.Text).Name
                End If


            End If
        End If
        MSG_FILE_SERVER.Text = ""
        If MSG_FILE.Text <> "" Then

            SPATH = ""
            Dim MSG_FILE_NAME As String
            MSG_FILE_SERVER.Text = MSG_NO.Text & "_FILE.zip"
            If Not MSG_FILE.Text.Contains(APP_PATH_MSG_FILE & "\") Then
                SPATH = APP_PATH_MSG_FILE & "\" & MSG_NO.Text & "_" & FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
                MSG_FILE_NAME = FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
                If FileIO.FileSystem.FileExists(MSG_FILE.Text) Then
                    FileIO.FileSystem.CopyFile(MSG_FILE.Text, SPATH, True)
                Else
                    MSG_FILE.Text = ""
                    Exit Sub
                End If
            Else
                SPATH = MSG_FILE.Text
                MSG_FILE_NAME = FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
            End If
            If FileIO.FileSystem.FileExists(SPATH) Then
                Dim sftp_OBJ = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                MSG_FILE.Text = SPATH
                ' Sets the fixed name again for the same reason, after MSG_FILE_TextChanged has
                ' run.
                MSG_FILE_SERVER.Text = MSG_NO.Text & "_FILE.zip"
                If sftp_OBJ.Upload(SPATH, "/dorrivio/MSGFILE/" & MSG_FILE_SERVER.Text) Then
                    MSG_FILE.Text = APP_PATH_MSG_FILE & "\" & FileIO.FileSystem.GetFileInfo(MSG_FILE.Text).Name
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a record. The number is generated again right before the insert, so it reflects rows
    ''' saved since the form was cleared.
    ''' </summary>
    Private Sub BT_ADD_Click(sender As Object, e As EventArgs) Handles BT_ADD.Click
        On Error GoTo ERROR_PROC
        If MsgBox("입력하신 내용을 추가하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        MSG_NO.Text = GET_MAX_NO()
        ' Stops when numbering failed, because GET_MAX_NO then leaves MSG_NO empty.
        If MSG_NO.Text = "" Then Exit Sub
        IMAGE_UPLOAD()
        ' Forcing the mode's flag on keeps the new row visible under GRID_INIT's mode filter.
        If 고객용 Then
            BT_GSOUT.Checked = True
        Else
            BT_GSIN.Checked = True
        End If
        Dim SQL_TEXT As String
        SQL_TEXT = "INSERT INTO " & TABLE_NAME & " (MSG_NO, DATE_START, DATE_END, MSG_TITLE, BT_GSIN, BT_GSOUT, MSG_IMAGE, MSG_IMAGE_SERVER, MSG_FILE, MSG_FILE_SERVER, MSG_CONTENTS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        ' The order of this list must match the column list and the ? marks of the INSERT.
        Dim VALUES As New List(Of Object) From {MSG_NO.Text, DATE_START.Text, DATE_END.Text, MSG_TITLE.Text, If(BT_GSIN.Checked, 1, 0), If(BT_GSOUT.Checked, 1, 0), MSG_IMAGE.Text, MSG_IMAGE_SERVER.Text, MSG_FILE.Text, MSG_FILE_SERVER.Text, MSG_CONTENTS.Text}
        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN()), VALUES)
        ' The same list feeds both commands. EXECUTE_COMMAND adds parameters to each new command,
        ' so the second write gets its own copy of the values.
        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN_IDC()), VALUES)

        GRID_INIT()
        MsgBox("신규등록이 완료되었습니다.")

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Saves the edit fields over the selected row, keyed by MSG_NO, in both databases, and then
    ''' writes the values back into the grid instead of searching again.
    ''' </summary>
    Private Sub DB_UPDATE_Click(sender As Object, e As EventArgs) Handles DB_UPDATE.Click
        On Error GoTo ERROR_PROC
        If DataGridView.RowCount <= 0 Then Exit Sub
        If MsgBox("입력하신 내용을 수정하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Grid_Data(MSG_NO.Text, DataGridView, "MSG_NO", -1)
        IMAGE_UPLOAD()

        Dim SQL_TEXT As String = ""
        If 고객용 Then
            BT_GSOUT.Checked = True
        Else
            BT_GSIN.Checked = True
        End If
        SQL_TEXT = "UPDATE " & TABLE_NAME & "   SET MSG_NO = ?, DATE_START = ?, DATE_END = ?, MSG_TITLE = ?, BT_GSIN = ?, BT_GSOUT = ?, MSG_IMAGE = ?, MSG_IMAGE_SERVER = ?, MSG_FILE = ?, MSG_FILE_SERVER = ?, MSG_CONTENTS = ?"
        SQL_TEXT &= vbCrLf & " WHERE MSG_NO = ?"
        ' Twelve values: eleven for SET in column order, then MSG_NO again for the WHERE key, so
        ' the number itself does not change.
        Dim VALUES As New List(Of Object) From {MSG_NO.Text, DATE_START.Text, DATE_END.Text, MSG_TITLE.Text, If(BT_GSIN.Checked, 1, 0), If(BT_GSOUT.Checked, 1, 0), MSG_IMAGE.Text, MSG_IMAGE_SERVER.Text, MSG_FILE.Text, MSG_FILE_SERVER.Text, MSG_CONTENTS.Text, MSG_NO.Text}

        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN()), VALUES)
        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN_IDC()), VALUES)

        Grid_Set_Data(MSG_NO.Text, DataGridView, "MSG_NO", -1)
        Grid_Set_Data(DATE_START, DataGridView, "DATE_START", -1)
        Grid_Set_Data(DATE_END, DataGridView, "DATE_END", -1)
        Grid_Set_Data(MSG_TITLE, DataGridView, "MSG_TITLE", -1)
        Grid_Set_Data(BT_GSIN, DataGridView, "BT_GSIN", -1)
        Grid_Set_Data(BT_GSOUT, DataGridView, "BT_GSOUT", -1)
        Grid_Set_Data(MSG_IMAGE, DataGridView, "MSG_IMAGE", -1)
        Grid_Set_Data(MSG_IMAGE_SERVER, DataGridView, "MSG_IMAGE_SERVER", -1)
        Grid_Set_Data(MSG_FILE, DataGridView, "MSG_FILE", -1)
        Grid_Set_Data(MSG_FILE_SERVER, DataGridView, "MSG_FILE_SERVER", -1)
        Grid_Set_Data(MSG_CONTENTS, DataGridView, "MSG_CONTENTS", -1)
        MsgBox("수정등록이 완료되었습니다.")

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Deletes by renaming rather than removing. MSG_NO gets a prefix plus the old number and a
    ''' timestamp, and both dates are set to a fixed early value.
    ''' </summary>
    Private Sub BT_DELETE_Click(sender As Object, e As EventArgs) Handles BT_DELETE.Click
        On Error GoTo ERROR_PROC
        If DataGridView.RowCount <= 0 Then Exit Sub
        If MsgBox("선택하신 내용을 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Grid_Data(MSG_NO.Text, DataGridView, "MSG_NO", -1)

        Dim SQL_TEXT As String = ""
        SQL_TEXT = "UPDATE " & TABLE_NAME & "   SET MSG_NO = ?, DATE_START = ?, DATE_END = ?, MSG_TITLE = ?, BT_GSIN = ?, BT_GSOUT = ?, MSG_IMAGE = ?, MSG_IMAGE_SERVER = ?, MSG_FILE = ?, MSG_FILE_SERVER = ?, MSG_CONTENTS = ?"
        SQL_TEXT &= vbCrLf & " WHERE MSG_NO = ?"
        ' The timestamp keeps renamed keys distinct. The early dates keep the row out of the
        ' default search, and GET_MAX_NO's prefix test keeps it out of numbering.
        Dim VALUES As New List(Of Object) From {"삭제" & MSG_NO.Text & "_" & Now.ToString("yyyyMMddHHmmss"), "19900101", "19900101", MSG_TITLE.Text, If(BT_GSIN.Checked, 1, 0), If(BT_GSOUT.Checked, 1, 0), MSG_IMAGE.Text, MSG_IMAGE_SERVER.Text, MSG_FILE.Text, MSG_FILE_SERVER.Text, MSG_CONTENTS.Text, MSG_NO.Text}
        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN()), VALUES)
        EXECUTE_COMMAND(New OleDbCommand(SQL_TEXT, CNN_IDC()), VALUES)

        GRID_INIT()
        MsgBox("삭제가 완료되었습니다.")

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Binds the values in list order to the command's positional ? marks and executes it. The list
    ''' length must equal the number of marks.
    ''' </summary>
    Private Sub EXECUTE_COMMAND(ByVal Update_R As OleDbCommand, ByVal VALUES As List(Of Object))
        For Each VALUE As Object In VALUES
            Update_R.Parameters.AddWithValue("?", VALUE)
        Next
        Update_R.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Opens the display form with the values currently in the edit fields, so unsaved edits can be
    ''' previewed.
    ''' </summary>
    Private Sub BT_TEST_Click(sender As Object, e As EventArgs) Handles BT_TEST.Click
        On Error GoTo ERROR_PROC
        Dim frm As New frm_SYSTEM_MSG_SHOW
        frm.SET_SYSTEM_MSG_REC(MSG_NO.Text, DATE_START.Text, DATE_END.Text, MSG_TITLE.Text, MSG_IMAGE.Text, MSG_IMAGE_SERVER.Text, MSG_FILE.Text, MSG_FILE_SERVER.Text, MSG_CONTENTS.Text)
        frm.Show()
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Takes only the first of the dropped paths and previews it at once.
    ''' </summary>
    Private Sub ITEM_IMAGE_FILE_DragDrop(sender As Object, e As DragEventArgs) Handles MSG_IMAGE.DragDrop
        On Error GoTo ERROR_PROC
        Dim ITEM_NAME() As String
        ITEM_NAME = e.Data.GetData(DataFormats.FileDrop, True)
        MSG_IMAGE.Text = ITEM_NAME(0)
        MSG_IMAGE_SERVER.Text = FILE_NAMING(MSG_IMAGE.Text)
        IMAGE_VIEW(MSG_IMAGE.Text)
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Setting an effect here is what lets the box accept a drop.
    ''' </summary>
    Private Sub ITEM_IMAGE_FILE_DragOver(sender As Object, e As DragEventArgs) Handles MSG_IMAGE.DragOver
        e.Effect = DragDropEffects.All
    End Sub
    ''' <summary>
    ''' Keeps the displayed server name in step with whatever path is typed or assigned. Empty text
    ''' is ignored.
    ''' </summary>
    Private Sub ITEM_IMAGE_FILE_TextChanged(sender As Object, e As EventArgs) Handles MSG_IMAGE.TextChanged
        On Error GoTo ERROR_PROC
        If MSG_IMAGE.Text <> "" Then
            MSG_IMAGE_SERVER.Text = FILE_NAMING(MSG_IMAGE.Text)
        End If
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Same as the image drop, without a preview.
    ''' </summary>
    Private Sub MSG_FILE_DragDrop(sender As Object, e As DragEventArgs) Handles MSG_FILE.DragDrop
        On Error GoTo ERROR_PROC
        Dim ITEM_NAME() As String
        ITEM_NAME = e.Data.GetData(DataFormats.FileDrop, True)
        MSG_FILE.Text = ITEM_NAME(0)
        MSG_FILE_SERVER.Text = FILE_NAMING(MSG_FILE.Text)
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub MSG_FILEDragOver(sender As Object, e As DragEventArgs) Handles MSG_FILE.DragOver
        e.Effect = DragDropEffects.All
    End Sub
    ''' <summary>
    ''' Builds a display server name: the extension becomes ".ZIP" and spaces are removed. Example:
    ''' "my pic.png" becomes "mypic.ZIP" before FILE_NAME_NAMING. A name with no extension gets
    ''' ".ZIP" appended.
    ''' </summary>
    Function FILE_NAMING(ByVal MSG_FILENAME As String) As String
        Dim rtn As String = ""
        Dim FNAME, EXT As String
        FNAME = FileIO.FileSystem.GetFileInfo(MSG_FILENAME).Name
        EXT = FileIO.FileSystem.GetFileInfo(MSG_FILENAME).Extension
        rtn = If(EXT = "", FNAME & ".ZIP", FNAME.Replace(EXT, ".ZIP"))
        rtn = rtn.Replace(" ", "")
        rtn = FILE_NAME_NAMING(rtn)
        Return rtn
    End Function
    Private Sub MSG_FILE_TextChanged(sender As Object, e As EventArgs) Handles MSG_FILE.TextChanged
        On Error GoTo ERROR_PROC
        If MSG_FILE.Text <> "" Then
            MSG_FILE_SERVER.Text = FILE_NAMING(MSG_FILE.Text)
        End If
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Path of the image last shown by IMAGE_VIEW, so a repeated call for the same path skips
    ''' reloading.
    ''' </summary>
    Private OLD_FILE As String = ""
    ''' <summary>
    ''' Shows the file as the picture box background, or clears it when the file does not exist.
    ''' Because of the OLD_FILE check, a call with an empty name does nothing if the last call was
    ''' also empty.
    ''' </summary>
    Public Sub IMAGE_VIEW(ByVal FILE_NAME As String, Optional ByVal ERROR_VIEW As Boolean = True)
        On Error GoTo ERROR_PROC
        If OLD_FILE = FILE_NAME Then Exit Sub
        If FileIO.FileSystem.FileExists(FILE_NAME) Then
            IMAGE_FILE_PIC.BackgroundImage = MY_IMAGE_LOAD(FILE_NAME)
        Else
            IMAGE_FILE_PIC.BackgroundImage = Nothing
        End If
        OLD_FILE = FILE_NAME
ERROR_PROC:
        ' On error, the prompt to supply an image file is shown only when ERROR_VIEW is True.
        If Err.Number = 0 Then
        Else
            If ERROR_VIEW = True Then
                MsgBox("이미지화일을 넣으세요.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads an image without keeping the file open. The bitmap read from the stream is copied into
    ''' a new Bitmap, and the original and the stream are released, so the file can later be
    ''' overwritten, for example by CopyFile in IMAGE_UPLOAD.
    ''' </summary>
    Public Function MY_IMAGE_LOAD(ByVal FILE_NAME As String) As Image
        On Error GoTo ERROR_PROC
        Dim FS As FileStream = Nothing
        If Not FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists Then
            ' A missing file returns Nothing instead of raising an error.
            MY_IMAGE_LOAD = Nothing
        Else
            FS = New FileStream(FILE_NAME, FileMode.Open)
            Dim BMP As New Bitmap(FS)
            MY_IMAGE_LOAD = New Bitmap(BMP)
            BMP.Dispose()
            FS.Close()


        End If
ERROR_PROC:
        ' Because the label is reached on both paths, the stream is also closed when decoding
        ' throws, for example for a file that is not an image.
        If FS IsNot Nothing Then FS.Close()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

    ''' <summary>
    ''' The filter allows any file type. Assigning MSG_IMAGE fires the name update, and the full
    ''' path is then previewed.
    ''' </summary>
    Private Sub 이미지화일찾기_Click(sender As Object, e As EventArgs) Handles 이미지화일찾기.Click
        On Error GoTo ERROR_PROC
        OpenFileDialog1.FileName = "*.*"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            MSG_IMAGE.Text = OpenFileDialog1.FileNames(0)
            IMAGE_VIEW(FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileNames(0)).FullName)
        End If
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Sets only the path; the server name follows through MSG_FILE_TextChanged.
    ''' </summary>
    Private Sub MSG_FILE찾기_Click(sender As Object, e As EventArgs) Handles 첨부화일찾기.Click
        On Error GoTo ERROR_PROC
        OpenFileDialog1.FileName = "*.*"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            MSG_FILE.Text = OpenFileDialog1.FileNames(0)
        End If

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
End Class
End Namespace
