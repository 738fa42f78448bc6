' A Windows Forms screen that keeps rows of the _내용증명_T table in a grid and mirrors the current
' row into text boxes. On load it fills the two 거래처 lists and tries to extend the table's columns.
' The grid is refilled through Master_table by _내용증명_T_DISP and bt검색, then DISP_T copies the
' selected row's fields into the text boxes. Save, update and delete commands are parameterized by
' 등록번호, and each is followed by a full reload. A single attached file per row is copied under
' App_Path\DOC\내용증명, and its name is stored in FILE_NAME.
Namespace ObnoNia
Public Class frm_SA_내용증명

    Private Master_table As New DataTable
    Private d_table As New DataTable
    Private ds As New DataSet
    Private commandbuilder As System.Data.Common.DbCommandBuilder
    Private SQL As String

    Dim IDX As Integer
    Dim 등록번호 As String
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

    ''' <summary>
    ''' Holds the stored attachment name, built in BT_UPLOAD_Click as 등록번호 plus the picked file's
    ''' extension.
    ''' </summary>
    Dim 첨부화일_FILE_NAME As String = ""


    ''' <summary>
    ''' Runs on every form load. The statements run in order, and the first failure (for example, a
    ''' column that already exists) jumps to Err_trap, which ignores it, so the later ALTERs are
    ''' then skipped.
    ''' </summary>
    Public Sub _file_name_add()
        On Error GoTo Err_trap
        Dim OleDbCommand As OleDb.OleDbCommand
        Dim IN_STR As String
        IN_STR = "ALTER TABLE [_내용증명_T] ADD [발행일] [nvarchar] (256)"
        OleDbCommand = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
        OleDbCommand.ExecuteNonQuery()

        IN_STR = "ALTER TABLE [_내용증명_T] ADD [비고] [nvarchar] (256)"
        OleDbCommand = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
        OleDbCommand.ExecuteNonQuery()
        IN_STR = "ALTER TABLE [_내용증명_T] ADD [FILE_NAME] [nvarchar] (256)"
        OleDbCommand = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
        OleDbCommand.ExecuteNonQuery()



        IN_STR = "ALTER TABLE [_내용증명_T] drop COLUMN [UP_LOAD]"
        OleDbCommand = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
        OleDbCommand.ExecuteNonQuery()


Err_trap:
        If Err.Number <> 0 Then

        End If

    End Sub
    Private Sub frm_AncaOrgData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        LOAD_거래처(Cb발주처_검색, False, False)
        ' The column changes run between the two list loads. Load itself does not fill the grid;
        ' the shown code fills it in bt검색 and after a save or delete.
        _file_name_add()

        LOAD_거래처(TB거래처, False, False)
    End Sub

    Private Sub _내용증명_T_DISP()
        On Error GoTo Err_trap

        ' ORDER BY 1 DESC sorts on the table's first column, newest values first.
        SQL = "SELECT *  FROM  _내용증명_T order by 1 DESC"
        Dim adapter As System.Data.Common.DbDataAdapter
        'OleDB용 Adapter
        adapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        'OleDB용 CommandBuilder
        commandbuilder = New OleDb.OleDbCommandBuilder(adapter)
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clear before Fill, so a refetch replaces the rows instead of appending to them.
        Master_table.Clear()
        adapter.Fill(Master_table)
        _내용증명_T.DataSource = Master_table
        ' Re-syncs the text boxes with whatever row is current after rebinding.
        DISP_T()
        Exit Sub
Err_trap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")

        End If

    End Sub

    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub
    Public Sub SET_NEW_등록번호()
        Dim IN_STR As String
        Dim OleDbDataReader As OleDb.OleDbDataReader
        Dim OleDbCommand As OleDb.OleDbCommand
        ' Finds the largest 등록번호 that compares above the current YYYYMM prefix as a string. A key
        ' such as YYYYMM007 passes, while anything from an earlier month sorts below the prefix.
        IN_STR = "SELECT [등록번호] FROM _내용증명_T WHERE [등록번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "' order by [등록번호] desc"
        OleDbCommand = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
        OleDbDataReader = OleDbCommand.ExecuteReader

        If OleDbDataReader.Read = True Then
            IN_STR = OleDbDataReader("등록번호")
            ' Val turns the top key into a number and adds one, so YYYYMM007 becomes YYYYMM008.
            TB_등록번호.Text = Val(IN_STR) + 1
        Else
            ' When no key exists for this month, numbering restarts at YYYYMM001.
            TB_등록번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        OleDbDataReader.Close()
    End Sub

    ''' <summary>
    ''' INSERT_BOOL selects between adding a new row with a fresh 등록번호 and updating the row whose
    ''' 등록번호 is in TB_등록번호. Answering No to the prompt exits before anything is written.
    ''' </summary>
    Public Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo Err_trap

        Dim OleDbCommand As OleDb.OleDbCommand
        ' Runs before both branches, so in update mode the key used below comes from this call
        ' rather than from typing; in insert mode SET_NEW_등록번호 then overwrites it.
        If _내용증명_T.RowCount > 0 Then Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호")
        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub
            SET_NEW_등록번호()

            SQL = "INSERT INTO _내용증명_T (  "
            SQL += " [등록번호],[거래처],[담당자],[전화번호],[FAX],[EMAIL],[발행일], [비고] "
            SQL += " ) VALUES ( "
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ? "
            SQL += "  )"
        Else
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub
            SQL = " UPDATE [_내용증명_T] SET "
            SQL += " [등록번호]     = ?,"
            SQL += " [거래처]         = ?,"
            SQL += " [담당자]         = ?,"
            SQL += " [전화번호]         = ?,"
            SQL += " [FAX]         = ?,"
            SQL += " [EMAIL]             = ?,"
            SQL += " [발행일]             = ?,"
            SQL += " [비고]             = ? "
            SQL += " WHERE 등록번호 = ?"
        End If

        ' OleDb binds each ? by position, not by name, so the parameters must be added in exactly
        ' the column order of the SQL text.
        OleDbCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        OleDbCommand.Parameters.AddWithValue("@등록번호", TB_등록번호.Text)
        OleDbCommand.Parameters.AddWithValue("@거래처", TB거래처.Text)
        OleDbCommand.Parameters.AddWithValue("@담당자", TB담당자.Text)
        OleDbCommand.Parameters.AddWithValue("@전화번호", TB전화번호.Text)
        OleDbCommand.Parameters.AddWithValue("@FAX", TB_FAX.Text)
        OleDbCommand.Parameters.AddWithValue("@EMAIL", TB_EMAIL.Text)
        OleDbCommand.Parameters.AddWithValue("@발행일", TB_발행일.Text)
        OleDbCommand.Parameters.AddWithValue("@비고", TB_비고.Text)
        ' Only the UPDATE has a ninth ?, for the WHERE clause, and it receives the same 등록번호 text
        ' as the SET value.
        If INSERT_BOOL = False Then OleDbCommand.Parameters.AddWithValue("@WHERE_등록번호", TB_등록번호.Text)
        OleDbCommand.ExecuteNonQuery()
        ' Reloads the grid from the database so the new or changed row shows up, even though the
        ' success message comes afterwards.
        _내용증명_T_DISP()
        MsgBox("정상등록되었습니다.")

' A successful run also falls through to this label, but Err.Number is 0 there, so no message
' appears.
Err_trap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")

        End If

    End Sub


    ''' <summary>
    ''' Keeps the text boxes in step when the grid's selection is moved with the keyboard.
    ''' </summary>
    Private Sub AMCA_MASTER_T_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _내용증명_T.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click
        If _내용증명_T.RowCount <= 0 Then Exit Sub
        DATA_SAVE(False)
        Exit Sub
    End Sub


    Public Sub DISP_T()
        On Error GoTo Err_trap

        ' Returns when the grid is empty or has no current row, leaving the text boxes unchanged.
        If (_내용증명_T.RowCount <= 0) = True Or _내용증명_T.CurrentRow Is Nothing Then Exit Sub

        ' Each call pairs a text box with a grid column of the same name, in the column order used
        ' by DATA_SAVE.
        Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호")
        Grid_Data(_내용증명_T, TB거래처.Text, "거래처")
        Grid_Data(_내용증명_T, TB담당자.Text, "담당자")
        Grid_Data(_내용증명_T, TB전화번호.Text, "전화번호")
        Grid_Data(_내용증명_T, TB_FAX.Text, "FAX")
        Grid_Data(_내용증명_T, TB_EMAIL.Text, "EMAIL")
        Grid_Data(_내용증명_T, TB_발행일.Text, "발행일")
        Grid_Data(_내용증명_T, TB_비고.Text, "비고")
        Exit Sub
Err_trap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")

        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _내용증명_T.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo Err_trap
        Dim OleDbCommand As OleDb.OleDbCommand
        If _내용증명_T.RowCount <= 0 Then Exit Sub

        If MsgBox("선택한 자료를 삭제하시겠습니까?", vbYesNo, "삭제") = vbNo Then Exit Sub
        Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호")
        ' The delete is keyed only on 등록번호, so it removes every row that carries that value.
        SQL = " DELETE FROM [_내용증명_T] " & " WHERE 등록번호 = ?"
        OleDbCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        OleDbCommand.Parameters.AddWithValue("@등록번호", TB_등록번호.Text)
        OleDbCommand.ExecuteNonQuery()
        ' Refetches so the removed row disappears from the grid.
        _내용증명_T_DISP()

Err_trap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")

        End If
    End Sub

    Private Sub TOEXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOEXCELL.Click
        Call TOEXCELL_GRID(_내용증명_T)
    End Sub

    Private Sub BT_UPLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPLOAD.Click
        On Error GoTo Err_trap
        Dim dest_FOLDER As String
        Dim FFF As IO.FileInfo
        Dim selectedCustomer As Object
        Dim IN_STR As String

        If _내용증명_T.RowCount <= 0 Then Exit Sub

        ' Any file type may be chosen, and only one at a time.
        OpenFileDialog1.FileName = "*.*"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            dest_FOLDER = _GS_DATA_Define.App_Path & "\DOC\내용증명"
            FFF = FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
            ' If the folder already exists, this call leaves it as it is.
            FileIO.FileSystem.CreateDirectory(dest_FOLDER)

            Grid_Data(_내용증명_T, TB_등록번호.Text, "등록번호")
            첨부화일_FILE_NAME = TB_등록번호.Text & FFF.Extension
            ' The stored name drops the original file name and keeps only its extension, so key N
            ' with report.pdf is saved as N.pdf.
            dest_FOLDER = dest_FOLDER & "\" & 첨부화일_FILE_NAME

            ' Because the name depends only on the key and the extension, a second upload with the
            ' same extension targets the same file, hence this prompt.
            If FileIO.FileSystem.FileExists(dest_FOLDER) = True Then
                If MsgBox("화일이 이미 있습니다." & vbCrLf & _
                        "OverWrite하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
            End If

            ' The overwrite flag is True, since the user has already confirmed a replacement.
            FileIO.FileSystem.CopyFile(OpenFileDialog1.FileName, dest_FOLDER, True)

            IN_STR = " UPDATE [_내용증명_T] SET "
            IN_STR += " [FILE_NAME]             = ? "
            IN_STR += " WHERE 등록번호 = ?"
            ' selectedCustomer is declared As Object, so these member calls are resolved at run
            ' time.
            selectedCustomer = New OleDb.OleDbCommand(IN_STR, PROJECT_CNN)
            selectedCustomer.Parameters.AddWithValue("@FILE_NAME", 첨부화일_FILE_NAME)
            selectedCustomer.Parameters.AddWithValue("@등록번호", TB_등록번호.Text)
            selectedCustomer.ExecuteNonQuery()

            ' Passes the same name to Grid_Set_Data for the FILE_NAME column, so the grid can
            ' match the database without a refetch.
            Grid_Set_Data(_내용증명_T, TB_등록번호.Text & FFF.Extension, "FILE_NAME")

            MsgBox("화일업로드가 완료되었습니다.")

        End If

Err_trap:
        If Err.Number <> 0 Then
            ' Any failure in the dialog, copy or update shows only this generic message, with no
            ' error number.
            MsgBox("화일업로드 오류")
        End If

    End Sub

    Private Sub BT_보증서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_보증서열기.Click
        On Error GoTo ErrorHandle
        Dim pA As String
        Dim 화일명 As String

        If _내용증명_T.RowCount <= 0 Then Exit Sub

        pA = _GS_DATA_Define.App_Path & "\DOC\내용증명"
        화일명 = ""
        ' 화일명 starts empty and is handed to Grid_Data for the FILE_NAME column. If it comes back
        ' empty, the row has no attachment yet.
        Grid_Data(_내용증명_T, 화일명, "FILE_NAME")
        If 화일명 = "" Then
            MsgBox("화일을 업로드하세요")
            Exit Sub
        End If
        ' Opens the stored file with whatever program the system associates with its extension.
        Diagnostics.Process.Start(pA & "\" & 화일명)
        Exit Sub
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        Dim adapter As System.Data.Common.DbDataAdapter
        ' A non-empty search text filters 거래처 with a LIKE match; an empty one lists every row.
        If Cb발주처_검색.Text <> "" Then
            SQL = "SELECT *  FROM  _내용증명_T where [거래처] like ? order by 1 DESC"
        Else
            SQL = "SELECT *  FROM  _내용증명_T order by 1 DESC"
        End If
        adapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        If Cb발주처_검색.Text <> "" Then
            ' Wrapping the text in % makes it match anywhere in 거래처, so 'A' finds both 'AB' and
            ' 'BA'.
            CType(adapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@거래처", "%" & Cb발주처_검색.Text & "%")
        End If
        'OleDB용 CommandBuilder
        commandbuilder = New OleDb.OleDbCommandBuilder(adapter)
        ' From here on it repeats the refill steps of _내용증명_T_DISP, but uses the filtered query.
        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()
        adapter.Fill(Master_table)
        _내용증명_T.DataSource = Master_table
        DISP_T()

    End Sub
End Class
End Namespace
