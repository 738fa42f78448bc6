' Edits the child codes under one node of a code tree kept in the table named by m_Tree_Table. On
' load, the rows whose P_CODE equals SelectedNode_Tag (NULL or empty at the root) are read into
' VIEW_table and bound to TableGrid. The user edits the grid directly, inserts blank rows, or
' pastes tab-separated text. Saving checks the codes for duplicates, then deletes all children of
' the node and reinserts every grid row. The parent's code, level and name come from labels that
' LABEL_INIT maps into CodeCtl_LabelBox, so that mapping must be done before a save, and the table
' and node fields must be set before Load.
Imports System.Data.OleDb

Namespace ObnoNia
Public Class frm_TREE_CODE등록
    ''' <summary>
    ''' Set to True only after the transaction commits, so the caller can tell a save from a cancel.
    ''' </summary>
    Public SAVED As Boolean = False
    ''' <summary>
    ''' Code of the parent node; "" or "@@" selects the root level.
    ''' </summary>
    Public SelectedNode_Tag As String = ""
    Public SelectedNode_Name As String = ""

    Public m_Tree_Table As String = ""
    ''' <summary>
    ''' Entries 0, 1 and 2 hold the labels tagged CODE, LEVEL and NAME, following the order of
    ''' CodeCtl_String; the save reads all three.
    ''' </summary>
    Public CodeCtl_LabelBox(2) As Label
    Dim CodeCtl_String() As String = {"CODE", "LEVEL", "NAME"}
    Dim VIEW_table As New DataTable

    ''' <summary>
    ''' Puts each Panel2 label whose Tag matches an entry of CodeCtl_String into the same index of
    ''' CodeCtl_LabelBox; labels with other tags are ignored, and an entry with no matching label
    ''' stays Nothing.
    ''' </summary>
    Sub LABEL_INIT()
        Dim oControl As Control
        For Each oControl In SplitContainer1.Panel2.Controls
            If oControl.Tag <> Nothing Then
                Dim aaa$
                aaa = oControl.GetType.Name
                If UCase(oControl.GetType.Name) = UCase("label") Then
                    Dim i%
                    For i = 0 To CodeCtl_String.GetUpperBound(0)
                        If CodeCtl_String(i) = oControl.Tag Then
                            CodeCtl_LabelBox(i) = oControl
                            Exit For
                        End If
                    Next

                End If
            End If
        Next
    End Sub

    Private Sub btSAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btSAVE.Click
        On Error GoTo SAVE_ERR

        Dim Row_i%
        Dim Next_ROW%
        ' Rows with a DBNull or empty code are left out of the comparisons.
        For Row_i = 0 To TableGrid.RowCount - 2
            If TypeOf (TableGrid.Item(0, Row_i).Value) Is DBNull Then Continue For
            For Next_ROW = Row_i + 1 To TableGrid.RowCount - 1
                If TypeOf (TableGrid.Item(0, Next_ROW).Value) Is DBNull Then Continue For
                If TypeOf (TableGrid.Item(0, Row_i).Value) Is DBNull Then Exit For
                If TableGrid.Item(0, Row_i).Value = "" Then
                    Exit For
                End If
                If TableGrid.Item(0, Next_ROW).Value = "" Then Continue For
                If TableGrid.Item(0, Row_i).Value = TableGrid.Item(0, Next_ROW).Value Then
                    MsgBox("문서속성을 같은코드를 사용하실수 없습니다.")
                    Exit Sub
                End If
            Next
        Next

        Dim SQL_DELETE$
        ' "@@", "" or Nothing means the root level, whose rows have a NULL or empty P_CODE.
        If SelectedNode_Tag = "" Or SelectedNode_Tag = "@@" Then
            SQL_DELETE = "DELETE FROM [" & m_Tree_Table & "] WHERE P_CODE IS NULL OR P_CODE = ''"
            ' At the root the CODE label is cleared, so inserted rows get an empty P_CODE and
            ' their COMBI_CODE is the child code alone.
            CodeCtl_LabelBox(0).Text = ""
        Else
            SQL_DELETE = "DELETE  FROM [" & m_Tree_Table & "] WHERE P_CODE = ? "
            ' Below the root the label takes the parent code, which then prefixes each child's
            ' COMBI_CODE.
            CodeCtl_LabelBox(0).Text = SelectedNode_Tag
        End If
        ' The delete and the inserts run in one transaction. An error partway through rolls back
        ' the delete and every insert.
        Dim CNN As OleDbConnection = PROJECT_CNN()
        Dim TRANS As OleDbTransaction = CNN.BeginTransaction()
        Dim COMMAND1 As New OleDbCommand(SQL_DELETE, CNN, TRANS)
        If Not (SelectedNode_Tag = "" Or SelectedNode_Tag = "@@") Then
            ' Only the non-root statement has a placeholder to bind.
            COMMAND1.Parameters.AddWithValue("@P_CODE", SelectedNode_Tag)
        End If
        COMMAND1.ExecuteNonQuery()

        Dim SQL_inset$
        Dim strDir$

        SQL_inset = "INSERT INTO " & m_Tree_Table & "  " & _
                    "( P_CODE, C_CODE, CODE_NAME, COMMENT, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR " & _
                    ") " & _
                    "VALUES ( "
        Dim ROW_i_2%
        For ROW_i_2 = 0 To TableGrid.RowCount - 1
            ' A DBNull code skips the row.
            If TypeOf (TableGrid.Item(0, ROW_i_2).Value) Is DBNull Then Continue For
            ' The new-row placeholder has no code to save, and Mono's grid can't hold a DIR in it.
            If TableGrid.Rows(ROW_i_2).IsNewRow Then Exit For

            ' Rows loaded from the table keep their stored DIR; rows without one get a value from
            ' GET_CODE_DIR, which is also written back into the hidden grid column.
            If TypeOf (TableGrid.Item(3, ROW_i_2).Value) Is DBNull Then
                strDir = GET_CODE_DIR(m_Tree_Table)
            ElseIf TableGrid.Item(3, ROW_i_2).Value = "" Then
                strDir = GET_CODE_DIR(m_Tree_Table)
            Else
                strDir = TableGrid.Item(3, ROW_i_2).Value
            End If
            TableGrid.Item(3, ROW_i_2).Value = strDir
            ' SQL_DELETE is reused here to hold the full INSERT text for each row.
            SQL_DELETE = ""
            If TableGrid.Item(0, ROW_i_2).Value = "" Then Continue For
            SQL_DELETE = "?, ?, ?, ?, ?, ?, ?, ? )"
            SQL_DELETE = SQL_inset & SQL_DELETE
            Dim COMMAND2 As New OleDbCommand(SQL_DELETE, CNN, TRANS)
            ' OleDb binds ? placeholders by position, so these calls must stay in the order of the
            ' column list in SQL_inset.
            COMMAND2.Parameters.AddWithValue("@P_CODE", CodeCtl_LabelBox(0).Text)
            COMMAND2.Parameters.AddWithValue("@C_CODE", "" & TableGrid.Item(0, ROW_i_2).Value)
            COMMAND2.Parameters.AddWithValue("@CODE_NAME", "" & TableGrid.Item(1, ROW_i_2).Value)
            COMMAND2.Parameters.AddWithValue("@COMMENT", "" & TableGrid.Item(2, ROW_i_2).Value)
            ' The level is one more than the parent's: a LEVEL label of "2" gives 3. Text that
            ' CInt cannot convert raises an error that jumps to SAVE_ERR and rolls everything
            ' back.
            COMMAND2.Parameters.AddWithValue("@CODELEVEL", CInt(CodeCtl_LabelBox(1).Text) + 1)
            ' With parent code "01" and child code "03" this gives "0103"; with parent name "Docs"
            ' and child name "Letters" the next line gives "Docs-Letters".
            COMMAND2.Parameters.AddWithValue("@COMBI_CODE", CodeCtl_LabelBox(0).Text & TableGrid.Item(0, ROW_i_2).Value)
            COMMAND2.Parameters.AddWithValue("@COMBI_NAME", CodeCtl_LabelBox(2).Text & "-" & TableGrid.Item(1, ROW_i_2).Value)
            COMMAND2.Parameters.AddWithValue("@DIR", strDir & "")
            COMMAND2.ExecuteNonQuery()
        Next
        TRANS.Commit()
        ' Clearing TRANS keeps the handler from calling Rollback on a transaction that has already
        ' committed.
        TRANS = Nothing
        SAVED = True
        MsgBox("저장되었습니다.")
        Dispose()
' A successful run falls through into this label with Err.Number 0, so the block does nothing;
' TRANS is also Nothing when the failure comes before BeginTransaction.
SAVE_ERR:
        If Err.Number <> 0 Then
            If Not TRANS Is Nothing Then TRANS.Rollback()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub btCANCEL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btCANCEL.Click
        Dispose()
    End Sub

    Private Sub frm_TREE_CODE등록_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        On Error GoTo Load_ERR

        Dim Select_query$
        If SelectedNode_Tag = "" Or SelectedNode_Tag = "@@" Then
            Select_query = "SELECT C_CODE, CODE_NAME, COMMENT, DIR AS [비고] FROM [" & m_Tree_Table & "] WHERE P_CODE IS NULL OR P_CODE ='' "
        Else
            Select_query = "SELECT C_CODE, CODE_NAME, COMMENT, DIR AS [비고] FROM [" & m_Tree_Table & "] WHERE P_CODE = ? "
        End If
        ' ORDER BY 1 sorts the rows by C_CODE.
        Select_query = Select_query & " ORDER BY 1"

        Dim AdoDataAdapter As New OleDbDataAdapter(Select_query, PROJECT_CNN())
        If Not (SelectedNode_Tag = "" Or SelectedNode_Tag = "@@") Then
            AdoDataAdapter.SelectCommand.Parameters.AddWithValue("@P_CODE", SelectedNode_Tag)
        End If
        Dim iAdoDataCommand As New OleDbCommandBuilder(AdoDataAdapter)
        VIEW_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing first keeps a repeated load from appending the same rows a second time.
        VIEW_table.Clear()

        AdoDataAdapter.Fill(VIEW_table)

        TableGrid.DataSource = VIEW_table
        TableGrid.Columns(0).Width = 80
        TableGrid.Columns(1).Width = 180
        TableGrid.Columns(2).Width = 180
        ' Column 3 is DIR under the alias 비고; the save reads and writes it by index.
        TableGrid.Columns(3).Visible = False

Load_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click

        Dim iCurRow%
        Dim ARR_String() As String
        Dim CB_DATA$ = Clipboard.GetText
        CB_DATA = CB_DATA.Replace(vbCr, "")

        ' Once the CRs are removed, each LF-separated line is split on tabs into cells; lines with
        ' fewer than two fields, such as the empty one after a trailing newline, are skipped.
        ARR_String = CB_DATA.Split(vbLf)
        iCurRow = Me.TableGrid.CurrentRow.Index
        Dim iRowCount%
        iRowCount = TableGrid.RowCount

        Dim COLI As Integer


        For i% = 0 To (ARR_String.Length - 1)
            Dim ARR_STR() As String = ARR_String(i).Split(vbTab)
            If ARR_STR.GetUpperBound(0) >= 1 Then
                ' A leading line-feed character in the first field is dropped before the value is
                ' written.
                If ARR_STR(0).Length > 0 AndAlso Asc(ARR_STR(0).Chars(0)) = 10 Then
                    CB_DATA = ARR_STR(0)
                    ARR_STR(0) = CB_DATA.Substring(1)
                End If
                If iCurRow + i < iRowCount - 1 Then
                    For COLI = 0 To (Me.TableGrid.Columns.Count - 1)
                        ' Fields beyond the grid's columns are dropped; the hidden DIR column
                        ' counts, so a fourth field lands in DIR.
                        If COLI > ARR_STR.GetUpperBound(0) Then Exit For
                        TableGrid.Item(COLI, iCurRow + i).Value = ARR_STR(COLI)
                    Next
                Else  '행을 추가

                    LINE_INSERT(iCurRow + i)
                    For COLI = 0 To (Me.TableGrid.Columns.Count - 1)
                        If COLI > ARR_STR.GetUpperBound(0) Then Exit For
                        TableGrid.Item(COLI, iCurRow + i).Value = ARR_STR(COLI)
                    Next
                    TableGrid.Update()
                    System.Windows.Forms.Application.DoEvents()
                End If
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts a blank row into VIEW_table at ROW_NUM, or at the current row when the argument is
    ''' omitted. The grid index is used as the table position, so grid order and table order must
    ''' line up.
    ''' </summary>
    Public Sub LINE_INSERT(Optional ByVal ROW_NUM% = -1)
        Dim COLI As Integer
        Dim iCurRow As DataRow
        iCurRow = VIEW_table.NewRow

        If ROW_NUM < 0 Then
            ROW_NUM = TableGrid.CurrentRow.Index
        End If
        ' The placeholder is not a VIEW_table row, so the new row is added at the end of the table
        ' and takes the placeholder's position.
        If ROW_NUM = TableGrid.RowCount - 1 Then
            Application.DoEvents()
            VIEW_table.Rows.Add(iCurRow)
            TableGrid.Update()
            For COLI = 0 To (Me.TableGrid.Columns.Count - 1)
                ' Cells get "" rather than DBNull; the save skips the row either way.
                TableGrid.Item(COLI, ROW_NUM).Value = ""
                Me.TableGrid.Update()
            Next
        Else
            VIEW_table.Rows.InsertAt(iCurRow, ROW_NUM)

            For COLI = 0 To (Me.TableGrid.Columns.Count - 1)
                Me.TableGrid.Item(COLI, ROW_NUM).Value = ""
                Me.TableGrid.Update()
                Application.DoEvents()
            Next
            Me.TableGrid.Update()

        End If

    End Sub

    Private Sub 줄삽입ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄삽입ToolStripMenuItem.Click
        LINE_INSERT()
    End Sub
End Class
End Namespace
