' Keeps a register of certificate records in the QA_LICENCE_T table through the shared PROJECT_CNN
' connection. On load it tries to add a FILE_NAME column, fills the fan name and size pick-lists,
' and then loads the whole table into the grid. Clicking the grid or releasing a key in it calls
' DISP_T. DISP_T uses Grid_Data to read the current row into the edit controls and into the
' form-level IDX. The update and upload handlers act on that IDX, so the intended row must have
' been shown first. Uploaded copies are stored under App_Path\DOC\인증서, named by IDX plus the
' original extension, and are opened later from the name saved in the row.
Imports System.Windows.Forms.DataGridView
Imports System.Data.OleDb
Imports System.IO
Imports _GS_DATA_Define
Imports _QuabeRia

Namespace _ObnoNia
Public Class frm_QA_인증서관리대장

    ''' <summary>
    ''' Serves as the grid's data source and is cleared and refilled on every QA_LICENCE_T_DISP
    ''' call.
    ''' </summary>
    Private Master_table As New DataTable
    Private d_table As New DataTable
    Private ds As New DataSet
    Private commandbuilder As System.Data.Common.DbCommandBuilder
    ''' <summary>
    ''' Shared by every method, both as query text and, in the two pick-list loops, as the
    ''' previously added name used to skip repeats.
    ''' </summary>
    Private SQL As String
    ''' <summary>
    ''' Key of the row last read from the grid. DATA_SAVE's UPDATE and the upload handler use it as
    ''' is; the delete handler reads it again first. It is 0 until a row has been read.
    ''' </summary>
    Private IDX As Integer

    ''' <summary>
    ''' Name given to the last uploaded copy, e.g. IDX 17 with "scan.PDF" gives "17.PDF".
    ''' </summary>
    Private 첨부화일_FILE_NAME As String = ""

    ''' <summary>
    ''' Runs on every load. If the ALTER fails, for instance because the column already exists, the
    ''' empty handler discards the error and loading continues.
    ''' </summary>
    Public Sub _file_name_add()
        On Error GoTo ErrorHandle

        Dim alterSql As String, sqlcmd
        '// 테이블 작성
        alterSql = "ALTER TABLE [QA_LICENCE_T] ADD [FILE_NAME] [nvarchar] (256)"
        sqlcmd = New OleDbCommand(alterSql, PROJECT_CNN)
        sqlcmd.ExecuteNonQuery()
ErrorHandle:
        If Err.Number <> 0 Then

        End If
    End Sub


    ''' <summary>
    ''' Fan names are taken in record order and the loop stops at the first record whose FanNo is
    ''' 1010 or more.
    ''' </summary>
    Sub INIT_CB_FANNAME()

        '// FAN-INFO에서 로딩..
        Me.CB_FANNAME.Items.Clear()
        SQL = ""
        For I = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If _FAN_INFO_REC(I).FanNo >= 1010 Then Exit For
            ' Only a name equal to the one just added is skipped, so records A, A, B, A give the
            ' list A, B, A.
            If _FAN_INFO_REC(I).FanName = SQL Then GoTo NextLine
            Me.CB_FANNAME.Items.Add(_FAN_INFO_REC(I).FanName)

            SQL = _FAN_INFO_REC(I).FanName
NextLine:
        Next

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        SQL = "SELECT [참고1]  FROM [ERPCODE] WHERE 코드그룹 = '크기' ORDER BY [CODE]"
        cmd = New OleDbCommand(SQL, PROJECT_CNN)
        dr = cmd.ExecuteReader
        Me.CB_FANSIZE.Items.Clear()
        Do Until dr.Read = False
            ' Val keeps only a leading number, so "450mm" is added as 450 and text with no leading
            ' digits as 0.
            Me.CB_FANSIZE.Items.Add(Val(dr("참고1")))
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' The column step runs before the display, so SELECT * already returns FILE_NAME for the open
    ''' handler.
    ''' </summary>
    Private Sub frm_AncaOrgData_Load(sender As Object, e As EventArgs) Handles Me.Load

        _file_name_add()

        INIT_CB_FANNAME()

        QA_LICENCE_T_DISP()

    End Sub

    Private Sub QA_LICENCE_T_DISP()
        On Error GoTo ErrorHandle


        ' Sorts on the table's first column, descending.
        SQL = "SELECT *  FROM  QA_LICENCE_T order by 1 DESC"

        Dim adapter As Common.DbDataAdapter
        adapter = New OleDbDataAdapter(SQL, PROJECT_CNN)
        commandbuilder = New OleDbCommandBuilder(adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing before Fill makes a refresh replace the rows instead of merging them into the
        ' old ones.
        Master_table.Clear()
        adapter.Fill(Master_table)
        Me.QA_LICENCE_T.DataSource = Master_table

        ' Reads the grid's current row after every reload, so the controls and IDX follow the
        ' refreshed grid.
        DISP_T()

        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub btADD_Click(sender As Object, e As EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub
    ''' <summary>
    ''' OleDb binds ? placeholders by position and ignores the names given, so the fifteen
    ''' AddWithValue calls below must keep the same order as the columns in both statements.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ErrorHandle
        Dim sqlcmd As OleDbCommand
        '//
        If INSERT_BOOL Then
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = vbNo Then Exit Sub
            SQL = "INSERT INTO QA_LICENCE_T (  "
            SQL &= " [LICENCE_TYPE], [FanName], [FanDName], [SIZE], [SPEC], "
            SQL &= " [LICENCE_NO], [LICENCE_DATE], [LICENCE_END_DATE], [CMM], [LICENCE_RANGE],"
            SQL &= " [MMAQ], [KW], [EFF], [LICENCE_PLAN], [COST], [PLAN_EXE], [UPLOAD] "
            SQL &= " ) VALUES ( "
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            SQL &= " ?,"
            ' The check boxes are written as literal 1 or 0, not as parameters. An insert always
            ' stores UPLOAD as 0.
            SQL += " " & IIf(CB_PLAN_EXE.Checked, 1, 0) & ","
            SQL &= " 0 )"
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = vbNo Then Exit Sub
            SQL = " UPDATE [QA_LICENCE_T] SET "
            SQL &= " [LICENCE_TYPE]     = ?,"
            SQL &= " [FanName]          = ?,"
            SQL &= " [FanDName]         = ?,"
            SQL &= " [SIZE]             = ?,"
            SQL &= " [SPEC]             = ?,"
            SQL &= " [LICENCE_NO]       = ?,"
            SQL &= " [LICENCE_DATE]     = ?,"
            SQL &= " [LICENCE_END_DATE] = ?,"
            SQL &= " [CMM]              = ?,"
            SQL &= " [LICENCE_RANGE]    = ?,"
            SQL &= " [MMAQ]             = ?,"
            SQL &= " [KW]               = ?,"
            SQL &= " [EFF]              = ?,"
            SQL &= " [LICENCE_PLAN]     = ?,"
            SQL &= " [COST]             =  ?,"
            SQL &= " [PLAN_EXE]         =  " & IIf(CB_PLAN_EXE.Checked, 1, 0) & ","
            SQL &= " [UPLOAD]           =  " & IIf(CB_UPLOAD.Checked, 1, 0) & " "

            ' Targets the IDX last read by DISP_T. If no row has been read yet, it is 0.
            SQL &= " WHERE IDX = " & IDX
        End If

        ' Every parameter is the control's Text string, so dates and numbers are sent as text. Any
        ' failure goes to the handler, which skips the refresh and the success message.
        sqlcmd = New OleDbCommand(SQL, PROJECT_CNN)
        sqlcmd.Parameters.AddWithValue("@LICENCE_TYPE", CB_LICENCE_TYPE.Text)
        sqlcmd.Parameters.AddWithValue("@FanName", CB_FANNAME.Text)
        sqlcmd.Parameters.AddWithValue("@FanDName", CB_FanDName.Text)
        sqlcmd.Parameters.AddWithValue("@SIZE", CB_FANSIZE.Text)
        sqlcmd.Parameters.AddWithValue("@SPEC", TB_SPEC.Text)
        sqlcmd.Parameters.AddWithValue("@LICENCE_NO", TB_LICENCE_NO.Text)
        sqlcmd.Parameters.AddWithValue("@LICENCE_DATE", TB_LICENCE_DATE.Text)
        sqlcmd.Parameters.AddWithValue("@LICENCE_END_DATE", TB_LICENCE_END_DATE.Text)
        sqlcmd.Parameters.AddWithValue("@CMM", TB_CMM.Text)
        sqlcmd.Parameters.AddWithValue("@LICENCE_RANGE", TB_LICENCE_RANGE.Text)
        sqlcmd.Parameters.AddWithValue("@MMAQ", TB_MMAQ.Text)
        sqlcmd.Parameters.AddWithValue("@KW", TB_KW.Text)
        sqlcmd.Parameters.AddWithValue("@EFF", TB_EFF.Text)
        sqlcmd.Parameters.AddWithValue("@LICENCE_PLAN", TB_LICENCE_PLAN.Text)
        sqlcmd.Parameters.AddWithValue("@COST", TB_COST.Text)
        sqlcmd.ExecuteNonQuery()

        ' Reloads the grid so the saved row appears, and through DISP_T reloads the controls from
        ' whatever row is current afterwards.
        Call QA_LICENCE_T_DISP()
        MsgBox("정상등록되었습니다.")
        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(sender As Object, e As KeyEventArgs) Handles QA_LICENCE_T.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub

    ''' <summary>
    ''' Exits with the controls and IDX unchanged when the grid is empty or has no current row. The
    ''' check boxes are passed by their Checked value.
    ''' </summary>
    Public Sub DISP_T()
        On Error GoTo ErrorHandle

        If QA_LICENCE_T.RowCount <= 0 Or QA_LICENCE_T.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(QA_LICENCE_T, CB_LICENCE_TYPE.Text, "LICENCE_TYPE", -1)
        Grid_Data(QA_LICENCE_T, CB_FANNAME.Text, "FanName", -1)
        Grid_Data(QA_LICENCE_T, CB_FanDName.Text, "FanDName", -1)
        Grid_Data(QA_LICENCE_T, CB_FANSIZE.Text, "SIZE", -1)
        Grid_Data(QA_LICENCE_T, TB_SPEC.Text, "SPEC", -1)
        Grid_Data(QA_LICENCE_T, TB_CMM.Text, "CMM", -1)
        Grid_Data(QA_LICENCE_T, TB_MMAQ.Text, "MMAQ", -1)
        Grid_Data(QA_LICENCE_T, TB_LICENCE_RANGE.Text, "LICENCE_RANGE", -1)
        Grid_Data(QA_LICENCE_T, TB_KW.Text, "KW", -1)
        Grid_Data(QA_LICENCE_T, TB_EFF.Text, "EFF", -1)
        Grid_Data(QA_LICENCE_T, TB_LICENCE_NO.Text, "LICENCE_NO", -1)
        Grid_Data(QA_LICENCE_T, TB_LICENCE_DATE.Text, "LICENCE_DATE", -1)
        Grid_Data(QA_LICENCE_T, TB_LICENCE_END_DATE.Text, "LICENCE_END_DATE", -1)
        Grid_Data(QA_LICENCE_T, TB_LICENCE_PLAN.Text, "LICENCE_PLAN", -1)
        Grid_Data(QA_LICENCE_T, CB_PLAN_EXE.Checked, "PLAN_EXE", -1)
        Grid_Data(QA_LICENCE_T, TB_COST.Text, "COST", -1)
        Grid_Data(QA_LICENCE_T, CB_UPLOAD.Checked, "UPLOAD", -1)


        Grid_Data(QA_LICENCE_T, IDX, "IDX", -1)

        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub AMCA_MASTER_T_Click(sender As Object, e As EventArgs) Handles QA_LICENCE_T.Click
        DISP_T()
    End Sub

    ''' <summary>
    ''' Unlike the name list, this scans every record with no FanNo limit. Among the records
    ''' matching the chosen name, only consecutive repeats of a detail name are skipped.
    ''' </summary>
    Private Sub CB_FANNAME_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_FANNAME.SelectedIndexChanged
        SQL = ""
        Me.CB_FanDName.Items.Clear()
        For I = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If _FAN_INFO_REC(I).FanName = Me.CB_FANNAME.Text Then
                If _FAN_INFO_REC(I).FanDName = SQL Then GoTo NextLine
                Me.CB_FanDName.Items.Add(_FAN_INFO_REC(I).FanDName)

                SQL = _FAN_INFO_REC(I).FanDName
            End If
NextLine:
        Next
    End Sub

    Private Sub BTN_DELETE_Click(sender As Object, e As EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ErrorHandle
        ' An empty grid is the only case stopped before the confirmation prompt.
        If QA_LICENCE_T.RowCount <= 0 Then Exit Sub
        Select Case MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제")
            Case vbNo
                Exit Sub
        End Select

        ' Re-reads IDX from the current row just before deleting, so the highlighted row is the
        ' one removed.
        Grid_Data(QA_LICENCE_T, IDX, "IDX", -1)

        SQL = " DELETE FROM [QA_LICENCE_T] " & " WHERE IDX = " & IDX
        Dim sqlcmd As New OleDbCommand(SQL, PROJECT_CNN)
        sqlcmd.ExecuteNonQuery()
        QA_LICENCE_T_DISP()
' Success also falls through to here. Err.Number is then 0, so no message is shown.
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "BTN_DELETE_Click")
        End If
    End Sub

    Private Sub BT_UPLOAD_Click(sender As Object, e As EventArgs) Handles BT_UPLOAD.Click
        On Error GoTo ErrorHandle
        Dim FileDirectory_Name As String
        Dim SQL As String
        Dim _FileInfo As FileInfo
        '   첨부화일
        '// 인증서 사본 첨부
        If QA_LICENCE_T.RowCount <= 0 Then Exit Sub

        ' Accepts any file type and only a single file.
        Me.OpenFileDialog1.FileName = "*.*"
        Me.OpenFileDialog1.DefaultExt = "*.*"
        Me.OpenFileDialog1.Filter = "*.*|*.*"
        Me.OpenFileDialog1.Multiselect = False

        If Me.OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' CreateDirectory below does nothing when the folder already exists, so every upload
            ' can call it.
            FileDirectory_Name = App_Path & "\DOC\인증서"

            _FileInfo = FileIO.FileSystem.GetFileInfo(Me.OpenFileDialog1.FileName)

            '//폴더가 없으면 작성 
            FileIO.FileSystem.CreateDirectory(FileDirectory_Name)

            첨부화일_FILE_NAME = IDX & _FileInfo.Extension
            '
            FileDirectory_Name &= "\" & 첨부화일_FILE_NAME
            ' Only a copy with the same IDX and extension is detected. An upload with another
            ' extension leaves the old copy and stores the new name.
            If FileIO.FileSystem.FileExists(FileDirectory_Name) Then
                If MsgBox("화일이 이미 있습니다." & vbCrLf & "OverWrite하시겠습니까?", MsgBoxStyle.YesNo) = vbNo Then Exit Sub
            End If
            ' Overwrite is true because any existing copy has already been confirmed.
            FileIO.FileSystem.CopyFile(Me.OpenFileDialog1.FileName, FileDirectory_Name, True)

            SQL = " UPDATE [QA_LICENCE_T] SET "
            SQL &= " [FILE_NAME]             = ? "
            ' Uses the IDX last read by DISP_T; it is not re-read here.
            SQL &= " WHERE IDX = " & IDX
            Dim sqlcmd = New OleDbCommand(SQL, PROJECT_CNN)
            sqlcmd.Parameters.AddWithValue("@FILE_NAME", 첨부화일_FILE_NAME)
            sqlcmd.ExecuteNonQuery()

            ' The new name is also given to Grid_Set_Data for the FILE_NAME column, and the table
            ' is not reloaded.
            Grid_Set_Data(QA_LICENCE_T, IDX & _FileInfo.Extension, "FILE_NAME", -1)

            MsgBox("화일업로드가 완료되었습니다.")

        End If
        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            ' Every failure, whether in the dialog, the copy or the SQL, shows the same message
            ' without error details.
            MsgBox("화일업로드 오류")
        End If
    End Sub

    ''' <summary>
    ''' Opens the stored copy named in the current row's FILE_NAME with the file type's associated
    ''' program through Process.Start.
    ''' </summary>
    Private Sub BT_보증서열기_Click(sender As Object, e As EventArgs) Handles BT_인증서열기.Click
        On Error GoTo ErrorHandle
        Dim FileDirectory_Name, FILE_NAME As String
        If QA_LICENCE_T.RowCount <= 0 Then Exit Sub
        FileDirectory_Name = App_Path & "\DOC\인증서"
        ' Cleared before Grid_Data so that an empty value can be told apart from a saved name.
        FILE_NAME = ""
        Grid_Data(QA_LICENCE_T, FILE_NAME, "FILE_NAME", -1)
        If FILE_NAME = "" Then
            MsgBox("화일을 업로드하세요")
            Exit Sub
        End If

        ' Failures when starting the file, for example a missing copy, are shown by the handler
        ' below.
        System.Diagnostics.Process.Start(FileDirectory_Name & "\" & FILE_NAME)
        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
