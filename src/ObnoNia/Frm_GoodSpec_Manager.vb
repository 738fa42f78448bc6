' This form lets a user browse fans, their models and per-model specification rows in an OLE DB
' database, edit and save those rows, and attach one image per fan that is kept in a local folder
' and on an FTP server. Selecting a fan row loads that fan's models and shows its image. Selecting
' a model row then loads its spec rows into DataGridViewGood, which BT_SAVE_Click replaces inside
' one transaction. The fields DISP_SEQ, FanNo and MODEL carry the current selection from handler
' to handler, so a fan must be selected before its specs or image can be loaded or saved.
Imports System.Data.OleDb
Imports System.IO
Imports SkyCombo.SidConProc

Namespace ObnoNia
Public Class Frm_GoodSpec_Manager
    ''' <summary>
    ''' These flags start at 0 and become 1 once header captions are set: DISP_CNT0 for the model
    ''' grid, DISP_CNT1 for the fan grid and DISP_CNT2 for the spec grid.
    ''' </summary>
    Public DISP_CNT0 As Integer = 0
    Public DISP_CNT1 As Integer = 0
    Public DISP_CNT2 As Integer = 0
    ''' <summary>
    ''' DataGridView_SelectionChanged fills these from the selected fan row. Later they are used in
    ''' the model query, the spec query and save, and in the image file and server names.
    ''' </summary>
    Dim DISP_SEQ As Integer
    Dim FanNo As Integer
    ''' <summary>
    ''' The selected model's value is held as a Double and concatenated straight into the spec SQL
    ''' text.
    ''' </summary>
    Dim MODEL As Double

    ''' <summary>
    ''' Holds the last path shown in IMAGE_FILE_PIC and is passed ByRef to IMAGE_VIEW, so a repeat
    ''' request for the same path is skipped; an empty string means no image is shown.
    ''' </summary>
    Dim OLD_FILE As String = ""
    ''' <summary>
    ''' Sizes the grids, fills the fan list, then stores the FTP connection settings in
    ''' _GS_DATA_Define.
    ''' </summary>
    Private Sub Frm_GoodSpec_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        Call DISP_FAN_INFO()
        _GS_DATA_Define.FTPSITE = "ftp://files.example"
        _GS_DATA_Define.FTP_USER = "<FTP_USER>"
        _GS_DATA_Define.FTP_PW = "<FTP_PASSWORD>"

    End Sub
    Sub DISP_FAN_INFO()

        ' On any error, control jumps to ERR_PRO, which restores the cursor and shows the error
        ' number and text. Normal completion also falls through to that label, but Err.Number is
        ' then 0, so no message appears.
        On Error GoTo ERR_PRO

        Me.Cursor = Cursors.WaitCursor

        Dim sSql As String

        ' Only fans whose DISP_SEQ is at least 1000 are listed; for example, a row with DISP_SEQ
        ' 999 never appears.
        sSql = "SELECT  DISP_SEQ, FanNo, FanInitial, FanName, FanDName,FanAsmName,ImageName FROM FANInfo where DISP_SEQ >= 1000"

        Dim dt As New DataTable
        Dim ds As New DataSet
        Dim DA As System.Data.Common.DbDataAdapter

        Dim DataTable0 As New DataTable

        DA = New OleDb.OleDbDataAdapter(sSql, CNN())
        DataTable0.Locale = System.Globalization.CultureInfo.InvariantCulture
        DataTable0.Clear()
        DA.Fill(DataTable0)

        DataGridView.DataSource = DataTable0

        ' Captions are set only on the first fill, because DISP_CNT1 becomes 1 afterwards.
        If DISP_CNT1 = 0 Then
            DataGridView.Columns("DISP_SEQ").HeaderText = "메뉴번호"
            DataGridView.Columns("FanNo").HeaderText = "송풍기번호"
            DataGridView.Columns("FanInitial").HeaderText = "상품코드"
            DataGridView.Columns("FanName").HeaderText = "송풍기"
            DataGridView.Columns("FanDName").HeaderText = "흡입타입"
            DataGridView.Columns("FanAsmName").HeaderText = "모터타입"
            DISP_CNT1 = 1
        End If
ERR_PRO:
        Me.Cursor = Cursors.Default

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                     "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub DataGridView_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView.SelectionChanged
        On Error GoTo ERR_PRO

        Me.Cursor = Cursors.WaitCursor

        Dim sSql As String

        ' Grid_Data reads the named column of the fan grid into the given variable. Here the row
        ' argument is -1, while BT_SAVE_Click passes an explicit row index.
        Call Grid_Data(DISP_SEQ, DataGridView, "DISP_SEQ", -1)
        Call Grid_Data(FanNo, DataGridView, "FanNo", -1)


        ' FanNo is concatenated as a number, so FanNo 7 gives "where FanType =7".
        sSql = "SELECT  FanType, Model, MODEL_NAME FROM 정보목록 where FanType =" & FanNo

        Dim DataTable정보목록 As New DataTable
        Dim ds As New DataSet
        Dim DA As System.Data.Common.DbDataAdapter

        Dim DataTable0 As New DataTable

        DA = New OleDb.OleDbDataAdapter(sSql, CNN())
        DataTable0.Locale = System.Globalization.CultureInfo.InvariantCulture
        DataTable0.Clear()
        DA.Fill(DataTable0)

        DataGridView정보목록.DataSource = DataTable0

        If DISP_CNT0 = 0 Then
            DataGridView정보목록.Columns("FanType").HeaderText = "송풍기번호"
            DISP_CNT0 = 1
        End If

        ' Putting the fan's stored ImageName into IMAGENAME also fires both TextChanged handlers,
        ' which recompute MSG_IMAGE_SERVER.
        Call Grid_Data(IMAGENAME, DataGridView, "ImageName", -1)

        If IMAGENAME.Text <> "" Then
            ' Only the file-name part of the stored value is kept and placed under
            ' APP_PATH_FAN_IMAGE; for example, a stored "x\1005_fan.png" becomes
            ' APP_PATH_FAN_IMAGE\1005_fan.png.
            Dim APP_NAME As String = APP_PATH_FAN_IMAGE & "\" & FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name
            Dim MSG_FILENAME As String = FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name
            IMAGENAME.Text = APP_NAME
            ' The server copy is fetched only when the local copy is missing. Its server name
            ' comes from DISP_SEQ, not from the stored file name: DISP_SEQ 1005 reads
            ' /dorrivio/FANIMAGE/1005.zip.
            If FileIO.FileSystem.FileExists(APP_NAME) = False Then
                Dim FTP_CLIENT As FTPclient = New FTPclient(FTPSITE, FTP_USER, FTP_PW)
                FTP_CLIENT.Download("/dorrivio/FANIMAGE/" & DISP_SEQ & ".zip", APP_NAME, True)
            End If
            ' Checked again because the download may not produce the file; in that case IMAGE_VIEW
            ' is not called and the previous picture stays.
            If FileIO.FileSystem.FileExists(APP_NAME) Then
                Call IMAGE_VIEW(APP_NAME, OLD_FILE)
            End If
        Else
            ' With no image name, the picture, the server name and OLD_FILE are all cleared, so
            ' the next image path is always loaded.
            IMAGE_FILE_PIC.BackgroundImage = Nothing

            MSG_IMAGE_SERVER.Text = ""
            OLD_FILE = ""

        End If
ERR_PRO:
        Me.Cursor = Cursors.Default

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub DataGridView정보목록_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView정보목록.SelectionChanged

        On Error GoTo ERR_PRO

        Me.Cursor = Cursors.WaitCursor
        ' Only MODEL comes from the model grid; FanNo still holds the last fan selection.
        Call Grid_Data(MODEL, DataGridView정보목록, "Model", -1)

        Dim sSql As String

        ' Loads the spec rows for the current fan and model pair.
        sSql = "SELECT  SPEC_TITLE,SPEC_DESC" & _
                " FROM FANInfo_Good_Deatil" & _
                " where FanNo =  " & FanNo & " and model = " & MODEL

        Dim DA As System.Data.Common.DbDataAdapter
        Dim DataTable정보목록 As New DataTable
        Dim ds As New DataSet

        Dim DataTable0 As New DataTable

        DA = New OleDb.OleDbDataAdapter(sSql, CNN())
        DataTable0.Locale = System.Globalization.CultureInfo.InvariantCulture
        DataTable0.Clear()
        DA.Fill(DataTable0)

        DataGridViewGood.DataSource = DataTable0


        If DISP_CNT2 = 0 Then
            DataGridViewGood.Columns("SPEC_TITLE").HeaderText = "TITLE"
            DataGridViewGood.Columns("SPEC_DESC").HeaderText = "SPECIFICATION"
            DISP_CNT2 = 1
        End If


ERR_PRO:
        Me.Cursor = Cursors.Default

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub BT_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SAVE.Click

        Dim SaveString As String
        Dim sSql As String
        Dim Command As OleDbCommand
        Dim I As Integer
        Dim SPEC_DESC As String
        Dim SPEC_TITLE As String
        Dim Conn As OleDbConnection
        Dim Tran As OleDbTransaction = Nothing

        On Error GoTo ERR_PRO

        ' With fewer than two grid rows, the sub returns before asking for confirmation.
        If DataGridViewGood.RowCount < 2 Then Exit Sub

        If MsgBox("입력하신 내용을 등록 하시겠습니까?", vbYesNo) = vbNo Then Exit Sub

        ' All stored spec rows for this fan and model are deleted before any insert runs. If a
        ' later insert raises an error, control jumps to ERR_PRO and the delete and inserts are
        ' rolled back.
        sSql = " DELETE FROM FANInfo_Good_Deatil "
        sSql = sSql & vbCrLf & " WHERE FanNo = " & FanNo & "  and model = " & MODEL

        ' The delete and every insert share this one connection and transaction, so they commit or
        ' roll back together.
        Conn = CNN()
        Tran = Conn.BeginTransaction()
        Command = New OleDbCommand(sSql, Conn, Tran)
        Command.ExecuteNonQuery()


        ' Every grid row is visited, and rows with an empty title are skipped. SEQ_NO is the grid
        ' index, so skipped rows leave gaps: titles in rows 0 and 2 are stored with SEQ_NO 0 and
        ' 2.
        For I = 0 To DataGridViewGood.RowCount - 1

            Call Grid_Data(SPEC_TITLE, DataGridViewGood, "SPEC_TITLE", I)

            If SPEC_TITLE = "" Then
                GoTo NEXT_PRO
            End If

            Call Grid_Data(SPEC_DESC, DataGridViewGood, "SPEC_DESC", I)

            sSql = "INSERT INTO FANInfo_Good_Deatil (FanNo, model, SEQ_NO, SPEC_TITLE, SPEC_DESC) VALUES (?, ?, ?, ?, ?)"

            Command = New OleDbCommand(sSql, Conn, Tran)
            Command.Parameters.AddWithValue("@FanNo", FanNo)
            Command.Parameters.AddWithValue("@model", MODEL)
            Command.Parameters.AddWithValue("@SEQ_NO", I)
            Command.Parameters.AddWithValue("@SPEC_TITLE", SPEC_TITLE)
            ' A Nothing description is stored as an empty string.
            Command.Parameters.AddWithValue("@SPEC_DESC", If(SPEC_DESC, ""))
            Command.ExecuteNonQuery()

NEXT_PRO:

        Next

        ' Commit happens only after the loop ends. If an error occurs before BeginTransaction,
        ' Tran is still Nothing and ERR_PRO skips the rollback.
        Tran.Commit()
        MsgBox("등록이 완료되었습니다.")
ERR_PRO:
        Me.Cursor = Cursors.Default

        If Err.Number <> 0 Then
            If Tran IsNot Nothing Then Tran.Rollback()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    ''' <summary>
    ''' Pastes into the spec grid through PASTE_GRID_DATA; pasted rows reach the database only
    ''' through BT_SAVE_Click.
    ''' </summary>
    Private Sub 붙여넣기ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Call PASTE_GRID_DATA(DataGridViewGood)
    End Sub
    ''' <summary>
    ''' Builds a server-style name: it keeps the file name, swaps the extension for .ZIP, removes
    ''' spaces, then applies FILE_NAME_NAMING. For example, "C:\img\fan a.png" becomes "fan a.ZIP",
    ''' then "fana.ZIP", before that last step.
    ''' </summary>
    Function FILE_NAMING(ByVal MSG_FILENAME As String) As String


        Dim APP_FILENAME As String = ""

        Dim tempFilename As String
        Dim tempFileExtension As String

        tempFilename = FileIO.FileSystem.GetFileInfo(MSG_FILENAME).Name

        tempFileExtension = FileIO.FileSystem.GetFileInfo(MSG_FILENAME).Extension
        APP_FILENAME = If(tempFileExtension = "", tempFilename & ".ZIP", tempFilename.Replace(tempFileExtension, ".ZIP"))

        APP_FILENAME = APP_FILENAME.Replace(" ", "")

        APP_FILENAME = FILE_NAME_NAMING(APP_FILENAME)

        FILE_NAMING = APP_FILENAME

    End Function

    ''' <summary>
    ''' This handler and ITEM_IMAGE_FILE_TextChanged both handle IMAGENAME.TextChanged with the same
    ''' body, so MSG_IMAGE_SERVER is computed twice per change.
    ''' </summary>
    Private Sub MSG_IMAGE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMAGENAME.TextChanged

        On Error GoTo ERR_PRO
        If IMAGENAME.Text <> "" Then
            MSG_IMAGE_SERVER.Text = FILE_NAMING(IMAGENAME.Text)
        End If


ERR_PRO:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub 이미지화일찾기_Click(sender As System.Object, e As System.EventArgs) Handles 이미지화일찾기.Click

        On Error GoTo ERR_PRO
        ' Any file type can be picked; if the chosen file is not an image, the failure surfaces
        ' when IMAGE_VIEW loads it.
        OpenFileDialog1.FileName = "*.*"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"

        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            IMAGENAME.Text = OpenFileDialog1.FileNames(0)
            Call IMAGE_VIEW(FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileNames(0)).FullName, OLD_FILE)
        End If

ERR_PRO:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing if the file does not exist. Otherwise it decodes the file from a stream,
    ''' copies the result into a second Bitmap and disposes the first, so the returned image no
    ''' longer needs the stream and the file can be closed.
    ''' </summary>
    Public Function MY_IMAGE_LOAD(ByVal FILE_NAME As String) As Image
        On Error GoTo ERR_PRO
        Dim m_fs As FileStream = Nothing

        If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = False Then
            MY_IMAGE_LOAD = Nothing
        Else
            m_fs = New FileStream(FILE_NAME, FileMode.Open)
            Dim m_bmp As Bitmap = New Bitmap(m_fs)
            MY_IMAGE_LOAD = New Bitmap(m_bmp)
            m_bmp.Dispose()
            m_fs.Close()
        End If

ERR_PRO:
        ' Closing here covers the failure path; on success the stream has already been closed once
        ' above.
        If m_fs IsNot Nothing Then m_fs.Close()

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Function

    Public Sub IMAGE_VIEW(ByVal FILE_NAME As String, ByRef OLD_FILE As String)
        'OLD_FILE 이전파일

        On Error GoTo ERR_PRO


        ' The parameter shadows the form field of the same name. Callers pass that field ByRef, so
        ' the update below changes the form's state.
        If OLD_FILE = FILE_NAME Then
            Exit Sub
        End If


        If FileIO.FileSystem.FileExists(FILE_NAME) Then
            IMAGE_FILE_PIC.BackgroundImage = MY_IMAGE_LOAD(FILE_NAME)
            OLD_FILE = FILE_NAME
        Else
            IMAGE_FILE_PIC.BackgroundImage = Nothing

            OLD_FILE = ""
        End If
ERR_PRO:


        If Err.Number <> 0 Then

            ' Any error here shows a fixed prompt asking for an image file instead of the error
            ' details.
            MsgBox("이미지화일을 넣으세요.")
        End If

    End Sub

    Private Sub ITEM_IMAGE_FILE_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles IMAGENAME.DragDrop

        On Error GoTo ERR_PRO
        ' Only the first dropped path is used. If the drop holds no file list, filePaths is
        ' Nothing, and the index raises an error that ERR_PRO reports.
        Dim filePaths As String() = CType(e.Data.GetData(DataFormats.FileDrop, True), String())

        IMAGENAME.Text = filePaths(0)

        MSG_IMAGE_SERVER.Text = FILE_NAMING(IMAGENAME.Text)

        Call IMAGE_VIEW(IMAGENAME.Text, OLD_FILE)
ERR_PRO:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub ITEM_IMAGE_FILE_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles IMAGENAME.DragOver
        ' Every drag is accepted here; the data is checked only in DragDrop.
        e.Effect = DragDropEffects.All
    End Sub

    Private Sub ITEM_IMAGE_FILE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMAGENAME.TextChanged

        On Error GoTo ERR_PRO
        If IMAGENAME.Text <> "" Then
            MSG_IMAGE_SERVER.Text = FILE_NAMING(IMAGENAME.Text)
        End If
ERR_PRO:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Makes sure a copy of the image sits under APP_PATH_FAN_IMAGE, uploads it as DISP_SEQ.zip,
    ''' then writes the file name to FANInfo.IMAGENAME. For example, with DISP_SEQ 1005 and
    ''' "D:\p\fan.png": the file is copied to APP_PATH_FAN_IMAGE\1005_fan.png, uploaded as
    ''' /dorrivio/FANIMAGE/1005.zip, and IMAGENAME is set to "1005_fan.png". That matches the path
    ''' DataGridView_SelectionChanged later downloads to.
    ''' </summary>
    Private Sub BT_IMAGE_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_IMAGE_SAVE.Click

        Dim sSql As String = ""
        Dim TABLE_NAMES As String = "FANInfo"

        Dim MSG_FILENAME As String = ""
        Dim MSG_FILENAME_NAME As String

        Dim SaveString As String
        Dim APP_NAME As String
        Dim SOURCE_FILENAME As String
        Dim TARGET_FILENAME As String
        APP_NAME = ""

        ' When IMAGENAME is empty, clearing this box is the only effect.
        MSG_IMAGE_SERVER.Text = ""

        If IMAGENAME.Text <> "" Then
            MSG_IMAGE_SERVER.Text = DISP_SEQ & ".zip"

            ' A path already inside the image folder is used as it is and not copied.
            If IMAGENAME.Text.Contains(APP_PATH_FAN_IMAGE & "\") = False Then
                MSG_FILENAME = APP_PATH_FAN_IMAGE & "\" & DISP_SEQ & "_" & FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name
                MSG_FILENAME_NAME = FileIO.FileSystem.GetFileInfo(MSG_FILENAME).Name

                If FileIO.FileSystem.FileExists(IMAGENAME.Text) Then
                    FileIO.FileSystem.CopyFile(IMAGENAME.Text, MSG_FILENAME, True)
                Else
                    ' If the source file is missing, the name is cleared and the sub returns with
                    ' no upload or database update.
                    IMAGENAME.Text = ""
                    Exit Sub
                End If
            Else
                MSG_FILENAME = IMAGENAME.Text
                MSG_FILENAME_NAME = FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name
            End If


            If FileIO.FileSystem.FileExists(MSG_FILENAME) Then

                Dim FTP_CLIENT As FTPclient = New FTPclient(FTPSITE, FTP_USER, FTP_PW)

                IMAGENAME.Text = MSG_FILENAME
                MSG_IMAGE_SERVER.Text = DISP_SEQ & ".zip"

                ' The upload result only decides whether IMAGENAME is rewritten to the folder
                ' path; the database update below runs either way.
                If FTP_CLIENT.Upload(MSG_FILENAME, "/dorrivio/FANIMAGE/" & MSG_IMAGE_SERVER.Text) = True Then
                    IMAGENAME.Text = APP_PATH_FAN_IMAGE & "\" & FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name
                End If

            End If
            TARGET_FILENAME = FileIO.FileSystem.GetFileInfo(IMAGENAME.Text).Name

            sSql = "UPDATE " & TABLE_NAMES & "   SET IMAGENAME = ?"

            sSql = sSql & vbCrLf & " WHERE DISP_SEQ = ?"

            Dim Command As OleDbCommand

            ' Runs on a connection from CNN(), outside any transaction.
            Command = New OleDbCommand(sSql, CNN())
            Command.Parameters.AddWithValue("@IMAGENAME", TARGET_FILENAME)
            Command.Parameters.AddWithValue("@DISP_SEQ", DISP_SEQ)
            Command.ExecuteNonQuery()

            ' Writes the new name into the fan grid's ImageName cell, so the next selection of
            ' this fan reads it without querying again.
            Call Grid_Set_Data(TARGET_FILENAME, DataGridView, "ImageName", -1)

        End If

    End Sub
End Class
End Namespace
