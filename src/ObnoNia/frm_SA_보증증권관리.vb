' Keeps a table of guarantee bond records through a grid and a set of text boxes, and stores one
' attached document per record. Master_table is the grid's data source: a load, a search, a save
' or a delete each clears it and fills it again, and DISP_T then copies the current grid row into
' the text boxes. Save, delete and upload first call Grid_Data with the 보증번호 text box and then use
' that text box as the record key. On load the form tries to add the FILE_NAME column, which
' upload and open read and write. Attached files are copied under App_Path\DOC\보증증권 and named
' after the record key.
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_SA_보증증권관리
    ''' <summary>
    ''' Shared by _보증증권_T_DISP and bt검색_Click, so the grid always shows the result of whichever of
    ''' them ran last.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim SQL As String
    Dim IDX As Integer
    Dim 보증번호 As String
    Dim 주문서번호 As String
    Dim 거래처 As String
    Dim 현장명 As String
    Dim 보증종류 As String
    Dim 증권번호 As String
    Dim 발행일 As String
    Dim 계약금액 As String
    Dim 요율 As String
    Dim 보험료 As String
    Dim 시작일 As String
    Dim 종료일 As String
    Dim 비고 As String
    Dim 첨부화일_FILE_NAME As String = ""
    ''' <summary>
    ''' Runs on every load. Once the column exists, the ALTER fails, and the empty handler below
    ''' swallows that error along with any other.
    ''' </summary>
    Public Sub _file_name_add()
        On Error GoTo ERR_
        Dim MySQL As String = ""
        Dim CMD
        MySQL = "ALTER TABLE [_보증증권_T] ADD [FILE_NAME] [nvarchar] (256)"
        CMD = New OleDbCommand(MySQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()
ERR_:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' The grid is not filled here; it gets rows only after a search, a save or a delete.
    ''' </summary>
    Private Sub frm_AncaOrgData_Load(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles MyBase.Load
        LOAD_거래처(Me.Cb발주처_검색, False, False)
        _file_name_add()
    End Sub
    Private Sub _보증증권_T_DISP()
        On Error GoTo GS_ERROR_Exit
        ' ORDER BY 1 sorts on the table's first column, newest or largest value first.
        SQL = "SELECT *  FROM  _보증증권_T order by 1 DESC"
        Dim adapter As New OleDbDataAdapter(SQL, PROJECT_CNN)

        commandbuilder = New OleDbCommandBuilder(adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The table is cleared before Fill, so rows are replaced instead of appended, and
        ' rebinding the same table refreshes the grid.
        Master_table.Clear()

        adapter.Fill(Master_table)


        _보증증권_T.DataSource = Master_table
        DISP_T()


GS_ERROR_Exit:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub

    ''' <summary>
    ''' Finds the largest key above the bare year-month prefix (yyyyMM) and adds one to it. The text
    ''' comparison counts any key that starts with the current prefix and has digits after it, so if
    ''' the largest is prefix followed by 007, the next is prefix followed by 008. With no such row,
    ''' the key is the prefix followed by 001.
    ''' </summary>
    Sub SET_NEW_보증번호()
        Dim DR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        SQL = "SELECT [보증번호] FROM _보증증권_T WHERE [보증번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by [보증번호] desc"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        DR = CMD.ExecuteReader
        If DR.Read Then
            SQL = DR.Item("보증번호")
            ' Val turns the stored key into a number, and the sum is written back to the text box
            ' as text.
            Me.TB_보증번호.Text = Val(SQL) + 1
        Else
            Me.TB_보증번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        DR.Close()
    End Sub
    ''' <summary>
    ''' INSERT_BOOL picks between adding a new record under a freshly made key and rewriting the
    ''' record whose key is in TB_보증번호. Any error skips to the handler, so the success message shows
    ''' only after the statement and the refresh have both run.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)

        On Error GoTo GS_ERROR_Exit
        ' This runs before the confirmation prompt, so the key text box is set even when the user
        ' then answers No.
        Grid_Data(Me._보증증권_T, Me.TB_보증번호.Text, "보증번호", -1)
        Dim CMD As OleDbCommand

        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub
            ' This overwrites the key text box, so the insert never reuses the key of the selected
            ' row.
            SET_NEW_보증번호()
            SQL = "INSERT INTO _보증증권_T (  "
            SQL = SQL & " [보증번호], [주문서번호], [거래처], [현장명], [보증종류], [증권번호], [발행일], [계약금액], [요율], [보험료], [시작일], [종료일], [비고] "
            SQL = SQL & " ) VALUES ( "
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ?,"
            SQL = SQL & " ? "
            SQL = SQL & "  )"
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub

            SQL = " UPDATE [_보증증권_T] SET "
            SQL = SQL & " [보증번호]     = ?,"
            SQL = SQL & " [주문서번호]          = ?,"
            SQL = SQL & " [거래처]         = ?,"
            SQL = SQL & " [현장명]         = ?,"
            SQL = SQL & " [보증종류]         = ?,"
            SQL = SQL & " [증권번호]             = ?,"
            SQL = SQL & " [발행일]             = ?,"
            SQL = SQL & " [계약금액]       = ?,"
            SQL = SQL & " [요율]     = ?,"
            SQL = SQL & " [보험료] = ?,"
            SQL = SQL & " [시작일]              = ?,"
            SQL = SQL & " [종료일]    = ?,"
            SQL = SQL & " [비고]             = ? "
            SQL = SQL & " WHERE 보증번호 = ?"
        End If

        ' OLE DB binds ? placeholders by position and ignores the parameter names, so the
        ' AddWithValue calls must stay in the same order as the columns in both statements.
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@보증번호", Me.TB_보증번호.Text)
        CMD.Parameters.AddWithValue("@주문서번호", Me.TB_주문서번호.Text)
        CMD.Parameters.AddWithValue("@거래처", Me.TB_거래처.Text)
        CMD.Parameters.AddWithValue("@현장명", Me.TB_현장명.Text)
        CMD.Parameters.AddWithValue("@보증종류", Me.TB_보증종류.Text)
        CMD.Parameters.AddWithValue("@증권번호", Me.TB_증권번호.Text)
        CMD.Parameters.AddWithValue("@발행일", Me.TB_발행일.Text)
        CMD.Parameters.AddWithValue("@계약금액", Me.TB_계약금액.Text)
        CMD.Parameters.AddWithValue("@요율", Me.TB_요율.Text)
        CMD.Parameters.AddWithValue("@보험료", Me.TB_보험료.Text)
        CMD.Parameters.AddWithValue("@시작일", Me.TB_시작일.Text)
        CMD.Parameters.AddWithValue("@종료일", Me.TB_종료일.Text)
        CMD.Parameters.AddWithValue("@비고", Me.TB_비고.Text)
        ' Only the UPDATE has a fourteenth placeholder, the WHERE key. It gets the same value as
        ' the first parameter, so the key column is set to itself.
        If INSERT_BOOL = False Then
            CMD.Parameters.AddWithValue("@KEY_보증번호", Me.TB_보증번호.Text)
        End If
        CMD.ExecuteNonQuery()
        _보증증권_T_DISP()
        MsgBox("정상등록되었습니다.")
GS_ERROR_Exit:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                    _보증증권_T.KeyUp
        DISP_T()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                        BT_UPDATE.Click

        DATA_SAVE(False)
    End Sub
    ''' <summary>
    ''' Skips when the grid is empty or has no current row, so clicks and key presses on an empty
    ''' grid do nothing.
    ''' </summary>
    Sub DISP_T()
        On Error GoTo GS_ERROR_Exit

        If Me._보증증권_T.RowCount <= 0 Or Me._보증증권_T.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(Me._보증증권_T, Me.TB_보증번호.Text, "보증번호", -1)
        Grid_Data(Me._보증증권_T, Me.TB_주문서번호.Text, "주문서번호", -1)
        Grid_Data(Me._보증증권_T, Me.TB_거래처.Text, "거래처", -1)
        Grid_Data(Me._보증증권_T, Me.TB_현장명.Text, "현장명", -1)
        Grid_Data(Me._보증증권_T, Me.TB_보증종류.Text, "보증종류", -1)
        Grid_Data(Me._보증증권_T, Me.TB_증권번호.Text, "증권번호", -1)
        Grid_Data(Me._보증증권_T, Me.TB_발행일.Text, "발행일", -1)
        Grid_Data(Me._보증증권_T, Me.TB_계약금액.Text, "계약금액", -1)
        Grid_Data(Me._보증증권_T, Me.TB_요율.Text, "요율", -1)
        Grid_Data(Me._보증증권_T, Me.TB_보험료.Text, "보험료", -1)
        Grid_Data(Me._보증증권_T, Me.TB_시작일.Text, "시작일", -1)
        Grid_Data(Me._보증증권_T, Me.TB_종료일.Text, "종료일", -1)
        Grid_Data(Me._보증증권_T, Me.TB_비고.Text, "비고", -1)

GS_ERROR_Exit:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                    _보증증권_T.Click
        DISP_T()
    End Sub

    ''' <summary>
    ''' Deletes the single row whose key matches the key taken for the current row, then reloads the
    ''' grid. Any attached file stays on disk.
    ''' </summary>
    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo GS_ERROR_Exit
        Dim CMD As OleDbCommand
        If Me._보증증권_T.RowCount <= 0 Then Exit Sub
        If MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.No Then Exit Sub
        Grid_Data(Me._보증증권_T, Me.TB_보증번호.Text, "보증번호", -1)

        SQL = " DELETE FROM [_보증증권_T] " & _
            " WHERE 보증번호 = ?"

        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@보증번호", Me.TB_보증번호.Text)
        CMD.ExecuteNonQuery()
        _보증증권_T_DISP()
GS_ERROR_Exit:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
        End If
    End Sub

    Private Sub TOEXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOEXCELL.Click
        Call TOEXCELL_GRID(Me._보증증권_T)
    End Sub

    ''' <summary>
    ''' Requires at least one row, since the copied file is named after the current row's key.
    ''' </summary>
    Private Sub BT_UPLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPLOAD.Click
        On Error GoTo ERR_RTN
        If Me._보증증권_T.RowCount <= 0 Then Exit Sub

        With OpenFileDialog1
            .FileName = "*.*"
            .DefaultExt = "*.*"
            .Filter = "*.*|*.*"
            .Multiselect = False
        End With

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim 서버_PATH As String

            Dim 원도우_FILE_INFO As System.IO.FileInfo


            서버_PATH = App_Path & "\DOC\보증증권"

            원도우_FILE_INFO = FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName)

            ' Creating a folder that already exists does not throw, so this is safe to run before
            ' every copy.
            FileIO.FileSystem.CreateDirectory(서버_PATH)

            Grid_Data(Me._보증증권_T, Me.TB_보증번호.Text, "보증번호", -1)
            첨부화일_FILE_NAME = Me.TB_보증번호.Text & 원도우_FILE_INFO.Extension
            서버_PATH = 서버_PATH & "\" & 첨부화일_FILE_NAME
            If FileIO.FileSystem.FileExists(서버_PATH) Then
                If MsgBox("화일이 이미 있습니다." & vbCrLf & "OverWrite하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            ' The third argument allows overwriting, and the prompt above is the only guard
            ' against it.
            FileIO.FileSystem.CopyFile(OpenFileDialog1.FileName, 서버_PATH, True)


            Dim CMD
            Dim MySQL As String = ""
            MySQL = " UPDATE [_보증증권_T] SET "
            MySQL = MySQL & " [FILE_NAME]             = ? "
            MySQL = MySQL & " WHERE 보증번호 = ?"
            CMD = New OleDbCommand(MySQL, PROJECT_CNN)
            CMD.Parameters.AddWithValue("@FILE_NAME", 첨부화일_FILE_NAME)
            CMD.Parameters.AddWithValue("@보증번호", Me.TB_보증번호.Text)
            CMD.ExecuteNonQuery()

            ' Writes the new name straight into the grid cell, so opening the file right away
            ' works without a reload.
            Grid_Set_Data(Me._보증증권_T, Me.TB_보증번호.Text & 원도우_FILE_INFO.Extension, "FILE_NAME", -1)
            MsgBox("화일업로드가 완료되었습니다.")
        End If

' Every failure, database or file, ends in the same generic message with no error details.
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("화일업로드 오류")
        End If
    End Sub

    Private Sub BT_보증서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_보증서열기.Click
        On Error GoTo ErrorHandle
        If Me._보증증권_T.RowCount <= 0 Then Exit Sub

        Dim 서버_PATH As String
        ' This local shadows the class field of the same name, so an upload's value is not used
        ' here; the name is read fresh from the grid.
        Dim 첨부화일_FILE_NAME As String

        서버_PATH = App_Path & "\DOC\보증증권"

        첨부화일_FILE_NAME = ""
        Grid_Data(Me._보증증권_T, 첨부화일_FILE_NAME, "FILE_NAME", -1)

        ' The name starts out empty before Grid_Data, so an empty result is treated as a row with
        ' no attachment.
        If 첨부화일_FILE_NAME = "" Then
            MsgBox("화일을 업로드하세요")
            Exit Sub
        End If
        ' The path is built from the same folder the upload uses, and if the file was removed by
        ' hand the error goes to the handler.
        Process.Start(서버_PATH & "\" & 첨부화일_FILE_NAME)
        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Builds the WHERE clause from whichever of the three filters are non-empty, joined by AND
    ''' when the check box is set and by OR otherwise. For example, a 거래처 filter plus a 현장명 filter
    ''' with AND gives "[거래처] like ? and [현장명] like ?" with values %text% in that order. With no
    ''' filters, every row is loaded. This method has no error handler.
    ''' </summary>
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        Dim SEARCH As String
        Dim Adapter As System.Data.Common.DbDataAdapter
        Dim SEARCH1 As String = ""
        Dim SEARCH_CNT As Integer = 0
        Dim SEARCH_VALUES As New List(Of String)
        If Me.cbAND검색.Checked = True Then
            SEARCH = " and "
        Else
            SEARCH = " or "
        End If

        If Me.Cb발주처_검색.Text <> "" Then
            SEARCH1 = "[거래처] like ? "
            SEARCH_VALUES.Add("%" & Me.Cb발주처_검색.Text & "%")
            SEARCH_CNT = SEARCH_CNT + 1
        End If
        If Me.TB주문서번호검색.Text <> "" Then
            ' SEARCH_CNT puts the connector only between terms, never before the first one.
            If SEARCH_CNT > 0 Then SEARCH1 = SEARCH1 & SEARCH
            SEARCH1 = SEARCH1 & "[주문서번호] like ? "
            SEARCH_VALUES.Add("%" & Me.TB주문서번호검색.Text & "%")
            SEARCH_CNT = SEARCH_CNT + 1
        End If
        If Me.TB현장명검색.Text <> "" Then
            If SEARCH_CNT > 0 Then SEARCH1 = SEARCH1 & SEARCH
            SEARCH1 = SEARCH1 & "[현장명] like ? "
            SEARCH_VALUES.Add("%" & Me.TB현장명검색.Text & "%")
            SEARCH_CNT = SEARCH_CNT + 1
        End If

        SQL = "SELECT *  FROM  _보증증권_T "
        If SEARCH1 <> "" Then
            SQL = SQL & vbCrLf & " Where " & SEARCH1
        End If
        SQL = SQL & vbCrLf & " order by 1 DESC"
        Dim CMD As New OleDbCommand(SQL, PROJECT_CNN)
        ' Values were collected in the same order as their placeholders, which matters because OLE
        ' DB binds by position.
        For Each SEARCH_VALUE As String In SEARCH_VALUES
            CMD.Parameters.AddWithValue("?", SEARCH_VALUE)
        Next
        Adapter = New OleDbDataAdapter(CMD)

        commandbuilder = New OleDbCommandBuilder(Adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()

        Adapter.Fill(Master_table)


        Me._보증증권_T.DataSource = Master_table
        DISP_T()
    End Sub


End Class
End Namespace
