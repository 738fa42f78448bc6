' Manages documents filed under category codes picked in a tree. Selecting a node runs DISP_GRID,
' which loads up to twenty property captions for that code from 폼목속성, shows the matching label and
' textbox pairs in GroupProp, and lists that code's DOC_T rows in the grid. The register and
' modify buttons copy the chosen file into App_Path\DOC\문서\<code>\ and insert or update the DOC_T
' row, then call DISP_GRID again. Their column lists come from the PROP_STR, ProCNT and lbP_CODE
' values that DISP_GRID leaves in the shared fields, so a node must be selected before they run.
Namespace ObnoNia
Public Class frm_문서관리
    '--------------------------------------------------------
    Dim SQL As String
    Dim SSQL As String
    Dim i, j As Integer
    ''' <summary>
    ''' Index 0 is scratch space for the column name being read. Indexes 1 to 20 hold the property
    ''' captions of the selected category, with an empty string meaning the property is unused.
    ''' </summary>
    Dim PROP_STR(20) As String
    Dim c As Control
    ''' <summary>
    ''' Set only when the picked file exists on disk. Button3 refuses to register without it, and
    ''' Button2 asks about file replacement only when it is set.
    ''' </summary>
    Dim FILE_CHK As Boolean
    ''' <summary>
    ''' Working record that Button3, Button2 and the grid's CellEnter handler fill before writing
    ''' the row or showing its properties.
    ''' </summary>
    Dim Doc_Rec As _GS_DATA_Define._Doc_Struct
    ''' <summary>
    ''' Highest property index that DISP_GRID found filled before the first empty or null caption.
    ''' Every insert, update and display loop stops here.
    ''' </summary>
    Dim ProCNT As Integer
    ''' <summary>
    ''' Filled by tbFILE_NAME_TextChanged. Element 0 is the picked path without its folders, and
    ''' element 1 is its extension.
    ''' </summary>
    Dim File_EXT(2) As String
    ''' <summary>
    ''' Name of the textbox that last received a mouse press, used so only the first click in a box
    ''' selects its text.
    ''' </summary>
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    Dim OPEN_FILENAME As String
    Dim SAVE_FILENAME As String
    Dim OPEN_DIR As String
    Dim OPEN_NAME As String

    ''' <summary>
    ''' PROP must be sized before use because indexes 1 to 20 are written directly.
    ''' </summary>
    Private Sub frm_문서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----속성 초기화
        ReDim Doc_Rec.PROP(20)
        '--------------
        MAKE_TREE(TreeView, False, "분류코드")
    End Sub
    '--------------------------------------------------------
    Sub DISP_GRID(Optional ByVal INSERT_OK As Boolean = False)
        ' Error 13 is ignored silently by the handler at the end. Any other error is shown with
        ' its number and description.
        On Error GoTo ERR_SUCE
        Dim i As Integer
        Dim c As Control
        SQL = "SELECT P_CODE, PROP1, PROP2, PROP3, PROP4, PROP5, PROP6, PROP7, PROP8, PROP9, PROP10, PROP11, PROP12, PROP13, PROP14, PROP15, PROP16, PROP17, PROP18, PROP19, PROP20 "
        ' A node with no Tag, or with "@@", has no code. The query then asks for P_CODE '-', and
        ' the labels are cleared.
        If TreeView.SelectedNode.Tag Is Nothing Or TreeView.SelectedNode.Tag = "@@" Then
            SQL = SQL & " FROM 폼목속성 WHERE(((P_CODE) = '-'))"
            lbP_CODE.Text = ""
            LEBEL.Text = "0"
        Else
            SQL = SQL + " FROM [폼목속성] WHERE([P_CODE] = ? )"
            lbP_CODE.Text = CStr(TreeView.SelectedNode.Tag)
            ' ToolTipText holds two parts split at the first "@". Text before it goes to LEBEL and
            ' text after it to COMBI_NAME.
            LEBEL.Text = Trim(Mid(TreeView.SelectedNode.ToolTipText, 1, InStr(TreeView.SelectedNode.ToolTipText, "@") - 1))
            COMBI_NAME.Text = Trim(Mid(TreeView.SelectedNode.ToolTipText, InStr(TreeView.SelectedNode.ToolTipText, "@") + 1, TreeView.SelectedNode.ToolTipText.Length))
        End If
        Dim DATACMD As New OleDb.OleDbCommand(SQL, GS_금성외부만적용.CNN())
        If Not (TreeView.SelectedNode.Tag Is Nothing Or TreeView.SelectedNode.Tag = "@@") Then
            DATACMD.Parameters.AddWithValue("@P_CODE", CStr(TreeView.SelectedNode.Tag))
        End If
        Dim Dr_DATA_TABLE As OleDb.OleDbDataReader
        Dr_DATA_TABLE = DATACMD.ExecuteReader()

        For i = 1 To 20 Step 1
            PROP_STR(i) = ""
        Next
        ProCNT = 0
        ' Reading stops at the first null or empty caption, so properties after a gap are never
        ' shown. For example, PROP1 "A", PROP2 "B" and a null PROP3 give PROP_STR(1)="A",
        ' PROP_STR(2)="B" and ProCNT=2.
        While Dr_DATA_TABLE.Read()
            For i = 1 To 20 Step 1
                PROP_STR(0) = "PROP" & CStr(i)
                If TypeOf (Dr_DATA_TABLE.Item(PROP_STR(0))) Is System.DBNull Then
                    PROP_STR(i) = ""
                    Exit For
                Else
                    If Dr_DATA_TABLE.Item(PROP_STR(0)) = "" Then
                        PROP_STR(i) = ""
                        Exit For
                    Else
                        PROP_STR(i) = CStr(Dr_DATA_TABLE.Item(PROP_STR(0)))
                        ProCNT = i
                    End If

                End If
            Next
        End While
        Dr_DATA_TABLE.Close()

        ' Controls whose Tag is a number are bound to that property index. A label shows the
        ' caption, or is hidden with a placeholder text, and a textbox is shown only when its
        ' property has a caption.
        For Each c In GroupProp.Controls
            If c.Tag <> Nothing Then
                If IsNumeric((c.Tag.ToString)) And c.GetType.Name = "Label" Then
                    If PROP_STR(Val(c.Tag.ToString)) <> "" Then
                        c.Text = PROP_STR(Val(c.Tag.ToString))
                        c.Visible = True
                    Else
                        c.Text = ("속성 " & c.Tag.ToString)
                        c.Visible = False
                    End If
                End If

                If IsNumeric((c.Tag.ToString)) And c.GetType.Name = "TextBox" Then
                    If PROP_STR(Val(c.Tag.ToString)) <> "" Then
                        c.Visible = True
                    Else
                        c.Visible = False
                    End If
                End If
            End If
        Next


        ' The grid's column layout is fixed. Column 0 is SEQ_NO, column 1 is FILE_NAME and columns
        ' 2 to 21 are PROP1 to PROP20, headed by their caption or their number. Button2, Button4
        ' and CellEnter depend on these positions.
        SQL = "SELECT SEQ_NO as [일련번호], FILE_NAME as [화일명]"
        For i = 1 To 20 Step 1
            If PROP_STR(i) <> "" Then
                SQL = SQL & _
                                       ", PROP" & CStr(i) & _
                                  " AS [" & PROP_STR(i) & "]"

            Else
                SQL = SQL & _
                                       ", PROP" & CStr(i) & _
                                  " AS [" & CStr(i) & "]"
            End If
        Next i

        SQL = SQL & ", 작성일, 수정일, REVISION  FROM DOC_T WHERE"

        If TreeView.SelectedNode.Tag Is Nothing Or TreeView.SelectedNode.Tag = "@@" Then
            SQL = SQL & " [DOC_CODE] = '-'"
        Else
            SQL = SQL & " [DOC_CODE] = ?"
        End If


        ' OleDb binds ? placeholders by position, so the parameter name is only a label. It is
        ' added only when the SQL contains a placeholder.
        Dim DATACMD1 As New OleDb.OleDbDataAdapter(SQL, GS_금성외부만적용.CNN())
        If Not (TreeView.SelectedNode.Tag Is Nothing Or TreeView.SelectedNode.Tag = "@@") Then
            DATACMD1.SelectCommand.Parameters.AddWithValue("@DOC_CODE", CStr(TreeView.SelectedNode.Tag))
        End If
        Dim DT1 As New Data.DataTable
        DT1.Locale = System.Globalization.CultureInfo.InvariantCulture

        DATACMD1.Fill(DT1)
        DataGridView.DataSource = DT1
ERR_SUCE:
        If Err.Number = 0 Or Err.Number = 13 Then
        Else
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    '--------------------------------------------------------

    Private Sub TreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        DISP_GRID()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists = True Then
                tbFILE_NAME.Text = OpenFileDialog1.FileName
                FILE_CHK = True
            End If
        End If
    End Sub
    '---------------------------------------------------------------------
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error GoTo err_sub
        Dim i As Integer
        If FILE_CHK = False Then
            MsgBox("등록할 화일을 선댁하세요")
            Exit Sub
        End If

        ' Clears old values so a textbox left empty stores an empty string rather than the
        ' previous row's value. Only textboxes with text overwrite entries.
        For i = 1 To ProCNT Step 1
            Doc_Rec.PROP(i) = ""
        Next i

        Dim c As Control
        For Each c In GroupProp.Controls
            If c.Tag <> Nothing Then
                If IsNumeric((c.Tag.ToString)) And c.GetType.Name = "TextBox" Then
                    If c.Text <> "" Then
                        Doc_Rec.PROP(Val(c.Tag.ToString)) = c.Text
                    End If
                End If
            End If
        Next

        Doc_Rec.DOC_CODE = lbP_CODE.Text
        ' The file name is derived from the new key. For example, DOC_CODE "A01", SEQ_NO 7 and
        ' extension "pdf" give FILE_CODE "A017" and FILE_NAME "A017.PDF", while FILE_EXT keeps
        ' "pdf" as typed.
        Doc_Rec.SEQ_NO = GET_SEQNO(Doc_Rec.DOC_CODE, "DOC_T")
        Doc_Rec.FILE_CODE = Doc_Rec.DOC_CODE & Doc_Rec.SEQ_NO
        Doc_Rec.FILE_NAME = Doc_Rec.FILE_CODE & "." & UCase(File_EXT(1))
        Doc_Rec.FILE_EXT = File_EXT(1)


        SQL = "INSERT INTO DOC_T ( DOC_CODE, SEQ_NO, FILE_CODE, FILE_NAME, FILE_EXT "

        ' Because PROP_STR is filled without gaps up to ProCNT, this adds PROP1 through
        ' PROP<ProCNT>. The placeholder and parameter loops below use the same test, so the three
        ' lists stay the same length.
        For i = 1 To ProCNT Step 1
            If PROP_STR(i) <> "" Then
                SQL = SQL & ", PROP" & CStr(i)
            End If
        Next i

        SQL = SQL & ") VALUES ( "
        SQL = SQL & " ?, "
        SQL = SQL & " ?, "
        SQL = SQL & " ?, "
        SQL = SQL & " ?, "
        SQL = SQL & " ? "

        For i = 1 To ProCNT Step 1
            If PROP_STR(i) <> "" Then
                SQL = SQL & ", ? "
            End If
        Next i

        SQL = SQL & ") "

        Dim DATACMD As New OleDb.OleDbCommand(SQL, GS_금성외부만적용.CNN())
        DATACMD.Parameters.AddWithValue("@DOC_CODE", Doc_Rec.DOC_CODE)
        DATACMD.Parameters.AddWithValue("@SEQ_NO", Doc_Rec.SEQ_NO)
        DATACMD.Parameters.AddWithValue("@FILE_CODE", Doc_Rec.FILE_CODE)
        DATACMD.Parameters.AddWithValue("@FILE_NAME", Doc_Rec.FILE_NAME)
        DATACMD.Parameters.AddWithValue("@FILE_EXT", Doc_Rec.FILE_EXT)
        For i = 1 To ProCNT Step 1
            If PROP_STR(i) <> "" Then
                DATACMD.Parameters.AddWithValue("@PROP" & CStr(i), Doc_Rec.PROP(i))
            End If
        Next i
        ' The file is copied before the row is written, so a failed copy leaves no row in DOC_T.
        SAVE_FILENAME = App_Path & "\DOC\문서\" & Doc_Rec.DOC_CODE & "\" & Doc_Rec.FILE_NAME

        ' A file already at the target name is removed first because CopyFile without the
        ' overwrite flag fails when the target exists.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
            FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
        Else
            SAVE_FILENAME = App_Path & "\DOC\문서\" & Doc_Rec.DOC_CODE & "\" & Doc_Rec.FILE_NAME
        End If

        FileIO.FileSystem.CopyFile(tbFILE_NAME.Text, SAVE_FILENAME)

        DATACMD.ExecuteNonQuery()
        DISP_GRID(True)

        MsgBox("정상등록 되었습니다.")
err_sub:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub tbBOX_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBOX01.GotFocus, tbBOX03.GotFocus, tbBOX05.GotFocus, tbBOX07.GotFocus, tbBOX09.GotFocus, tbBOX11.GotFocus, tbBOX02.GotFocus, tbBOX04.GotFocus, tbBOX06.GotFocus, tbBOX08.GotFocus, tbBOX10.GotFocus, tbBOX12.GotFocus, tbBOX13.GotFocus, tbBOX14.GotFocus, tbBOX15.GotFocus, tbBOX16.GotFocus, tbBOX17.GotFocus, tbBOX18.GotFocus, tbBOX19.GotFocus, tbBOX20.GotFocus

        ' Selects existing text when keyboard focus enters a filled property box.
        With CType(sender, TextBox)
            If (.Text <> "") Then
                .SelectAll()
            End If
        End With
    End Sub

    Private Sub tbBOX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbBOX01.MouseDown, tbBOX03.MouseDown, tbBOX05.MouseDown, tbBOX07.MouseDown, tbBOX09.MouseDown, tbBOX11.MouseDown, tbBOX02.MouseDown, tbBOX04.MouseDown, tbBOX06.MouseDown, tbBOX08.MouseDown, tbBOX10.MouseDown, tbBOX12.MouseDown, tbBOX13.MouseDown, tbBOX14.MouseDown, tbBOX15.MouseDown, tbBOX16.MouseDown, tbBOX17.MouseDown, tbBOX18.MouseDown, tbBOX19.MouseDown, tbBOX20.MouseDown
        With CType(sender, TextBox)
            ' Only the first press in a box selects all its text. Further presses in the same box
            ' leave the caret where the user clicked.
            If (.Text <> "") AndAlso OLD_tbbox <> .Name Then
                .SelectAll()
            End If
            OLD_tbbox = .Name
        End With
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        On Error GoTo err_sub
        '수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 수정 
        If DataGridView.RowCount < 1 Then Exit Sub
        ' Column 0 holds SEQ_NO. A null there, as on the grid's new-row line, means no stored row
        ' is selected.
        If TypeOf (DataGridView.Item(0, DataGridView.CurrentRow.Index).Value) Is System.DBNull Then Exit Sub
        Dim i As Integer
        Dim FILE_REPLACE_OK As Boolean = False
        Dim OLD_FILENAME As String = ""
        ' Without a newly picked file, only the properties and FILE_CODE are updated, and
        ' FILE_NAME and FILE_EXT keep their stored values.
        If FILE_CHK = True Then
            If MsgBox("화일을 대체하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                FILE_REPLACE_OK = True
            Else
                FILE_REPLACE_OK = False
            End If
        End If


        For i = 1 To ProCNT Step 1
            Doc_Rec.PROP(i) = ""
        Next i

        Dim c As Control
        For Each c In GroupProp.Controls
            If c.Tag <> Nothing Then
                If IsNumeric((c.Tag.ToString)) And c.GetType.Name = "TextBox" Then
                    If c.Text <> "" Then
                        Doc_Rec.PROP(Val(c.Tag.ToString)) = c.Text
                    End If
                End If
            End If
        Next

        Doc_Rec.DOC_CODE = lbP_CODE.Text
        Doc_Rec.SEQ_NO = DataGridView.Item(0, DataGridView.CurrentRow.Index).Value
        ' FILE_CODE is recomputed as DOC_CODE & SEQ_NO, which is how Button3 stores it. The
        ' WHERE clause finds the row by DOC_CODE and SEQ_NO.
        Doc_Rec.FILE_CODE = Doc_Rec.DOC_CODE & Doc_Rec.SEQ_NO
        If FILE_REPLACE_OK = True Then
            Doc_Rec.FILE_NAME = Doc_Rec.FILE_CODE & "." & UCase(File_EXT(1))
            Doc_Rec.FILE_EXT = File_EXT(1)
        End If

        ' DOC_CODE and SEQ_NO are set to the same values used in WHERE. For example, with no
        ' replacement and ProCNT=2 the text becomes "... FILE_CODE = ? , PROP1 = ? , PROP2 = ?
        ' WHERE ...", with six parameters.
        SQL = "UPDATE DOC_T SET "
        SQL = SQL & " DOC_CODE  = ?, "
        SQL = SQL & " SEQ_NO    = ?, "
        If FILE_REPLACE_OK = True Then
            SQL = SQL & " FILE_CODE = ?, "
            SQL = SQL & " FILE_NAME = ?, "
            SQL = SQL & " FILE_EXT  = ?  "
        Else
            SQL = SQL & " FILE_CODE = ? "
        End If

        For i = 1 To ProCNT Step 1
            If PROP_STR(i) <> "" Then
                SQL = SQL & ", PROP" & CStr(i) & " = ? "
            End If
        Next i

        SQL = SQL & " WHERE  DOC_CODE = ? AND SEQ_NO = ? "
        '---------------------------------------------
        '이전화일삭제 새화일등록...!
        '---------------------------------------------
        If FILE_REPLACE_OK = True Then

            ' Column 1 is the stored file name. The new file is copied first, overwriting a file
            ' of the same name, and the old file is deleted only after the UPDATE succeeds and
            ' only when its name differs from the new one.
            OLD_FILENAME = App_Path & "\DOC\문서\" & Doc_Rec.DOC_CODE & "\" & DataGridView.Item(1, DataGridView.CurrentRow.Index).Value

            SAVE_FILENAME = App_Path & "\DOC\문서\" & Doc_Rec.DOC_CODE & "\" & Doc_Rec.FILE_NAME
            FileIO.FileSystem.CopyFile(tbFILE_NAME.Text, SAVE_FILENAME, True)
        End If


        ' Parameters are positional: the SET values come first in SET order, and the WHERE
        ' DOC_CODE and SEQ_NO values come last.
        Dim DATACMD As New OleDb.OleDbCommand(SQL, GS_금성외부만적용.CNN())
        DATACMD.Parameters.AddWithValue("@DOC_CODE", Doc_Rec.DOC_CODE)
        DATACMD.Parameters.AddWithValue("@SEQ_NO", Doc_Rec.SEQ_NO)
        If FILE_REPLACE_OK = True Then
            DATACMD.Parameters.AddWithValue("@FILE_CODE", Doc_Rec.FILE_CODE)
            DATACMD.Parameters.AddWithValue("@FILE_NAME", Doc_Rec.FILE_NAME)
            DATACMD.Parameters.AddWithValue("@FILE_EXT", Doc_Rec.FILE_EXT)
        Else
            DATACMD.Parameters.AddWithValue("@FILE_CODE", Doc_Rec.FILE_CODE)
        End If
        For i = 1 To ProCNT Step 1
            If PROP_STR(i) <> "" Then
                DATACMD.Parameters.AddWithValue("@PROP" & CStr(i), Doc_Rec.PROP(i))
            End If
        Next i
        DATACMD.Parameters.AddWithValue("@WHERE_DOC_CODE", Doc_Rec.DOC_CODE)
        DATACMD.Parameters.AddWithValue("@WHERE_SEQ_NO", Doc_Rec.SEQ_NO)
        DATACMD.ExecuteNonQuery()
        ' The old file is kept when its path matches the new one, ignoring case, because the copy
        ' has already overwritten it. A changed extension, such as A017.DOC to A017.PDF, gives a
        ' different name, so the old file is removed.
        If FILE_REPLACE_OK = True AndAlso String.Compare(OLD_FILENAME, SAVE_FILENAME, True) <> 0 Then
            If FileIO.FileSystem.GetFileInfo(OLD_FILENAME).Exists = True Then
                FileIO.FileSystem.DeleteFile(OLD_FILENAME)
            End If
        End If

        DISP_GRID(True)
        MsgBox("정상등록 되었습니다.")
err_sub:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    '------------------------------------------------------------------------
    Private Sub tbFILE_NAME_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFILE_NAME.TextChanged
        ' The first loop drops everything up to each backslash, leaving the bare file name in
        ' element 0. Element 1 starts from that name only if it contains a dot.
        File_EXT(0) = tbFILE_NAME.Text
        File_EXT(1) = tbFILE_NAME.Text
        Dim i As Integer = 0
        For i = 0 To 100 Step 1
            If InStr(File_EXT(0), "\") > 0 Then
                File_EXT(0) = Mid(File_EXT(0), InStr(File_EXT(0), "\") + 1, Len(File_EXT(0)))
            Else
                Exit For
            End If
        Next i
        File_EXT(1) = If(InStr(File_EXT(0), ".") > 0, File_EXT(0), "")
        ' Strips the file name through every '.', leaving the text after the last one, so
        ' "C:\a\report.v2.docx" gives "docx". A name without a dot gives an empty extension.
        For i = 0 To 100 Step 1
            If InStr(File_EXT(1), ".") > 0 Then
                File_EXT(1) = Mid(File_EXT(1), InStr(File_EXT(1), ".") + 1, Len(File_EXT(1)))
            Else
                Exit For
            End If
        Next i
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DataGridView.RowCount > 0 Then
            ' Column 1 holds the stored file name, and the folder comes from the selected category
            ' code. Process.Start opens the file with whatever program the system associates with
            ' its extension.
            OPEN_FILENAME = App_Path + "\DOC\문서\" + lbP_CODE.Text & "\" & DataGridView.Item(1, DataGridView.CurrentRow.Index).Value
            ' 프로세스 실행
            Process.Start(OPEN_FILENAME)

        End If
    End Sub

    ''' <summary>
    ''' Runs on CellEnter, so moving the current cell by mouse or keyboard refreshes the property
    ''' textboxes from that row.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter
        If DataGridView.RowCount < 1 Then Exit Sub
        If TypeOf (DataGridView.Item(0, DataGridView.CurrentRow.Index).Value) Is System.DBNull Then Exit Sub
        Dim i As Integer
        For i = 1 To ProCNT Step 1
            ' Property i sits in grid column i+1, so PROP1 is read from column 2 and PROP3 from
            ' column 4. A null becomes an empty string.
            If TypeOf (DataGridView.Item(i + 1, DataGridView.CurrentRow.Index).Value) Is System.DBNull Then
                Doc_Rec.PROP(i) = ""
            Else
                Doc_Rec.PROP(i) = CStr(DataGridView.Item(i + 1, DataGridView.CurrentRow.Index).Value)
            End If
        Next i

        Dim c As Control
        ' Every textbox with a numeric Tag receives Doc_Rec.PROP at that index. Boxes above ProCNT
        ' are hidden by DISP_GRID, so their values are not shown.
        For Each c In GroupProp.Controls
            If c.Tag <> Nothing Then
                If IsNumeric((c.Tag.ToString)) And c.GetType.Name = "TextBox" Then
                    c.Text = Doc_Rec.PROP(Val(c.Tag.ToString))
                End If
            End If
        Next

    End Sub

    Private Sub tbBOX01_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBOX01.TextChanged

    End Sub
End Class
End Namespace
