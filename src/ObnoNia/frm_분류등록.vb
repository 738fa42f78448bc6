' Edits a tree of category codes kept in the 분류코드 table, along with one row of twenty property
' values per parent key in 폼목속성. Selecting a tree node loads that node's child codes into
' TableGrid and its property row into the numbered text boxes of GroupProp. btSAVE writes both
' back by deleting and reinserting, then rebuilds the tree. The root node, whose Tag is Nothing or
' "@@", stands for child rows with an empty P_CODE and for the property row keyed "-". All
' handlers overwrite the shared form fields SQL, i, j and PROP_STR each time they run.
Namespace ObnoNia
Public Class frm_분류등록
    ''' <summary>
    ''' Kept for the life of the form: each selection clears and refills this same table instead of
    ''' creating a new one.
    ''' </summary>
    Dim Nd_table As New DataTable
    Dim SQL As String
    Dim i As Integer
    Dim j As Integer
    ''' <summary>
    ''' Index 0 holds the column name while reading. Indexes 1 to 20 hold PROP1 to PROP20, matched
    ''' to the text boxes whose Tag is that number.
    ''' </summary>
    Dim PROP_STR(20) As String
    ''' <summary>
    ''' Last text box clicked. The starting text matches no box name, so the first click on any box
    ''' selects its text.
    ''' </summary>
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"

    Private Sub 분류등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call MAKE_TREE(Me.TreeView, True, "분류코드")
    End Sub

    Private Sub TreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect

        On Error GoTo L0

        ' Root node: its children are the rows with no parent code. The level is set to "0" and
        ' the combined name is left empty.
        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            SQL = "SELECT C_CODE AS [분류코드], CODE_NAME AS [코드명칭], COMMENT AS [비고] "
            SQL = SQL & "FROM [분류코드] "
            SQL = SQL & "WHERE P_CODE IS NULL OR P_CODE ='' "

            lbP_CODE.Text = ""
            LEBEL.Text = "0"
            COMBI_NAME.Text = ""

        Else

            SQL = "SELECT C_CODE AS [분류코드], CODE_NAME AS [코드명칭], COMMENT AS [비고] "
            SQL = SQL & "FROM [분류코드] "
            SQL = SQL & "WHERE P_CODE = ? "

            lbP_CODE.Text = Me.TreeView.SelectedNode.Tag
            ' ToolTipText is expected to read "level@name". For "2@A-B", LEBEL gets "2" and
            ' COMBI_NAME gets "A-B".
            LEBEL.Text = Trim(Mid(Me.TreeView.SelectedNode.ToolTipText, 1, InStr(Me.TreeView.SelectedNode.ToolTipText, "@") - 1))
            COMBI_NAME.Text = Trim(Mid(Me.TreeView.SelectedNode.ToolTipText, InStr(Me.TreeView.SelectedNode.ToolTipText, "@") + 1, Me.TreeView.SelectedNode.ToolTipText.Length))


        End If


        Dim DA As New System.Data.OleDb.OleDbDataAdapter(SQL, CNN())
        Dim DB As New System.Data.OleDb.OleDbCommandBuilder(DA)
        ' OleDb binds parameters by position. A value is added only when the SQL above contains
        ' "?", because the root query has no placeholder.
        If Me.TreeView.SelectedNode.Tag IsNot Nothing AndAlso Me.TreeView.SelectedNode.Tag <> "@@" Then
            DA.SelectCommand.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        End If

        ' Let go while the table is refilled: Mono's grid does not follow a bound table's refill.
        TableGrid.DataSource = Nothing
        Nd_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing rather than replacing lets the grid bind again to the same table object after
        ' the fill.
        Nd_table.Clear()

        DA.Fill(Nd_table)
        TableGrid.DataSource = Nd_table
        TableGrid.Columns(0).Width = 80
        TableGrid.Columns(1).Width = 80
        TableGrid.Columns(2).Width = 180


        SQL = "SELECT P_CODE, PROP1, PROP2, PROP3, PROP4, PROP5, PROP6, PROP7, PROP8, PROP9, PROP10, PROP11, PROP12, PROP13, PROP14, "
        SQL = SQL & "PROP15, PROP16, PROP17, PROP18, PROP19, PROP20 "

        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            ' The root's property row is stored under the literal key "-".
            SQL = SQL & " FROM 폼목속성 WHERE(((P_CODE) = '-'))"
        Else

            SQL = SQL & " FROM [폼목속성] WHERE([P_CODE] = ? )"
        End If


        Dim DR As System.Data.OleDb.OleDbDataReader

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN())
        If Me.TreeView.SelectedNode.Tag IsNot Nothing AndAlso Me.TreeView.SelectedNode.Tag <> "@@" Then
            CMD.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        End If
        DR = CMD.ExecuteReader

        ' Empty defaults, so boxes are blanked when no property row exists.
        For i = 1 To 20
            PROP_STR(i) = ""
        Next

        ' Every returned row is read, so if several rows share the key, the last one wins.
        Do While DR.Read
            For i = 1 To 20
                PROP_STR(0) = "PROP" & i
                If TypeOf (DR(PROP_STR(0))) Is System.DBNull Then
                    PROP_STR(i) = ""
                Else
                    PROP_STR(i) = DR(PROP_STR(0))
                End If
            Next
        Loop

        DR.Close()

        Dim ctl As Control
        For Each ctl In GroupProp.Controls
            ' A numeric Tag is taken as an index into PROP_STR; for example, Tag "7" shows
            ' PROP_STR(7).
            If ctl.Tag <> Nothing AndAlso IsNumeric(ctl.Tag.ToString) And ctl.GetType.Name = "TextBox" Then
                ctl.Text = PROP_STR(Val(ctl.Tag.ToString))
            End If

        Next ctl


L0:

        ' After an error, controls filled before the failure keep their new values.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub btSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSAVE.Click

        On Error GoTo L0

        ' Compares each pair of codes before anything is written. With codes "A", "B", "A", the
        ' pair (0, 2) matches, and the save stops with nothing changed.
        For i = 0 To TableGrid.RowCount - 2
            For j = i + 1 To TableGrid.RowCount - 1
                ' Blank codes, including the grid's empty new row, are never treated as
                ' duplicates.
                If TableGrid.Item(0, i).Value = "" Or TableGrid.Item(0, j).Value = "" Then GoTo L1
                If TableGrid.Item(0, i).Value = TableGrid.Item(0, j).Value Then
                    MsgBox("분류코드를 같은코드를 사용하실수 없습니다.")
                    Exit Sub
                End If

L1:
            Next
        Next

        Dim ctl As Control
        ' Reads the edited boxes back into PROP_STR by the same Tag-to-index mapping used when
        ' loading.
        For Each ctl In GroupProp.Controls
            If ctl.Tag <> Nothing AndAlso IsNumeric(ctl.Tag.ToString) And ctl.GetType.Name = "TextBox" Then
                PROP_STR(Val(ctl.Tag.ToString)) = ctl.Text
            End If
        Next ctl

        ' The property row is replaced by a delete followed by an insert, so at most the newly
        ' inserted row remains for this key.
        SQL = "DELETE  FROM 폼목속성 "
        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            SQL = SQL & " WHERE(((P_CODE) = '-'))"
        Else
            SQL = SQL & " WHERE([P_CODE] = ? )"
        End If

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN())
        If Me.TreeView.SelectedNode.Tag IsNot Nothing AndAlso Me.TreeView.SelectedNode.Tag <> "@@" Then
            CMD.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        End If
        CMD.ExecuteNonQuery()

        SQL = "INSERT INTO 폼목속성 ( P_CODE, PROP1, PROP2, PROP3, PROP4, PROP5, PROP6, PROP7, PROP8, PROP9, PROP10, PROP11, PROP12, PROP13, PROP14, PROP15 , "
        SQL = SQL & "PROP16, PROP17, PROP18, PROP19, PROP20 )"
        SQL = SQL & " VALUES ( "
        ' For the root the key is the literal '-', leaving 20 placeholders. Otherwise there are
        ' 21, and the key parameter must be added first.
        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            SQL = SQL & " '-', "
        Else
            SQL = SQL & " ?, "
        End If

        For i = 1 To 20
            SQL = SQL & " ?" & IIf(i = 20, " )", ", ")
        Next

        CMD = New System.Data.OleDb.OleDbCommand(SQL, CNN())
        If Me.TreeView.SelectedNode.Tag IsNot Nothing AndAlso Me.TreeView.SelectedNode.Tag <> "@@" Then
            CMD.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        End If
        For i = 1 To 20
            ' Appending "" makes an unset entry bind as an empty string.
            CMD.Parameters.AddWithValue("?", PROP_STR(i) & "")
        Next
        CMD.ExecuteNonQuery()


        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            ' All existing children of this parent are deleted, then rebuilt from the grid rows.
            SQL = "DELETE FROM [분류코드] WHERE P_CODE IS NULL OR P_CODE = ''"
            lbP_CODE.Text = ""
        Else
            SQL = "DELETE  FROM [분류코드] WHERE P_CODE = ? "
            lbP_CODE.Text = Me.TreeView.SelectedNode.Tag
        End If

        ' One connection is captured so the delete and every insert run inside the same
        ' transaction.
        Dim TCN As System.Data.OleDb.OleDbConnection = CNN()
        Dim TX As System.Data.OleDb.OleDbTransaction = Nothing
        TX = TCN.BeginTransaction()
        CMD = New System.Data.OleDb.OleDbCommand(SQL, TCN, TX)
        If Me.TreeView.SelectedNode.Tag IsNot Nothing AndAlso Me.TreeView.SelectedNode.Tag <> "@@" Then
            CMD.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        End If
        CMD.ExecuteNonQuery()

        Dim INSERT As String

        INSERT = "INSERT INTO 분류코드  "
        INSERT = INSERT & "( P_CODE, C_CODE, CODE_NAME, COMMENT, CODELEVEL, COMBI_CODE, COMBI_NAME ) "
        INSERT = INSERT & "VALUES ( "

        For i = 0 To TableGrid.RowCount - 1
            SQL = ""
            ' Rows with a blank code are not saved, so clearing a code removes that child.
            If TableGrid.Item(0, i).Value = "" Then Continue For

            SQL = SQL & "?, ?, "
            SQL = SQL & "?, "
            SQL = SQL & "?, ?, "
            SQL = SQL & "?, "
            SQL = SQL & "? )"

            SQL = INSERT & SQL
            CMD = New System.Data.OleDb.OleDbCommand(SQL, TCN, TX)
            ' Parameter order must follow the column list: P_CODE, C_CODE, CODE_NAME, COMMENT,
            ' CODELEVEL, COMBI_CODE, COMBI_NAME.
            CMD.Parameters.AddWithValue("?", lbP_CODE.Text)
            CMD.Parameters.AddWithValue("?", TableGrid.Item(0, i).Value & "")
            CMD.Parameters.AddWithValue("?", TableGrid.Item(1, i).Value & "")
            CMD.Parameters.AddWithValue("?", TableGrid.Item(2, i).Value & "")
            CMD.Parameters.AddWithValue("?", LEBEL.Text)
            ' Combined code is the parent code plus the child code; parent "A1" with child "03"
            ' gives "A103". The combined name joins with "-", giving "A-B-name".
            CMD.Parameters.AddWithValue("?", lbP_CODE.Text & TableGrid.Item(0, i).Value)
            CMD.Parameters.AddWithValue("?", COMBI_NAME.Text & "-" & TableGrid.Item(1, i).Value)
            CMD.ExecuteNonQuery()
        Next
        TX.Commit()
        ' Clearing TX after the commit keeps the rollback at L0 from running on success.
        TX = Nothing

        Dim P_CODE As String

        ' The node's text is read before MAKE_TREE rebuilds the tree, then passed to FIND_TREVIEW.
        P_CODE = Me.TreeView.SelectedNode.Text
        Call MAKE_TREE(Me.TreeView, True, "분류코드")
        Call FIND_TREVIEW(Me.TreeView, P_CODE)

' The normal path also reaches this line with Err.Number at zero. After a failure, statements that
' already ran are not undone, except the child code rows, which are rolled back together.
L0:

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        If TX IsNot Nothing Then TX.Rollback()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo L0


        ' Does nothing for the root node, which has no row of its own to look up.
        If Me.TreeView.SelectedNode.Tag Is Nothing Or Me.TreeView.SelectedNode.Tag = "@@" Then
            Exit Sub
        End If


        ' Finds the row whose COMBI_CODE equals the selected node's Tag and takes its P_CODE,
        ' which is the key of the node's parent.
        SQL = "SELECT P_CODE "
        SQL = SQL & " FROM [분류코드] WHERE ( [COMBI_CODE] = ? )"

        Dim DR As System.Data.OleDb.OleDbDataReader

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN())
        CMD.Parameters.AddWithValue("?", CStr(Me.TreeView.SelectedNode.Tag))
        DR = CMD.ExecuteReader

        For i = 1 To 20
            PROP_STR(i) = ""
        Next

        Dim P_CODE As String = ""
        If DR.Read Then
            P_CODE = DR("P_CODE") & ""
            ' An empty parent code means the parent is the root, whose property row is keyed "-".
            If P_CODE = "" Then P_CODE = "-"
        End If
        DR.Close()

        SQL = "SELECT P_CODE, PROP1, PROP2, PROP3, PROP4, PROP5, PROP6, PROP7, PROP8, PROP9, PROP10, PROP11, PROP12, PROP13, PROP14, "
        SQL = SQL & "PROP15, PROP16, PROP17, PROP18, PROP19, PROP20 "

        SQL = SQL & " FROM [폼목속성] WHERE ( [P_CODE] = ? )"

        CMD = New System.Data.OleDb.OleDbCommand(SQL, CNN())
        CMD.Parameters.AddWithValue("?", P_CODE)
        ' Fills the boxes from the parent's property row without saving; a later btSAVE stores the
        ' values under this node. If no row matched above, the key is "" and the boxes are
        ' blanked.
        DR = CMD.ExecuteReader

        For i = 1 To 20
            PROP_STR(i) = ""
        Next

        ' Only the first matching property row is used.
        If DR.Read Then
            For i = 1 To 20
                PROP_STR(0) = "PROP" & i
                If TypeOf (DR(PROP_STR(0))) Is System.DBNull Then
                    PROP_STR(i) = ""
                Else
                    PROP_STR(i) = DR(PROP_STR(0))
                End If
            Next
        End If
        DR.Close()


        Dim ctl As Control
        For Each ctl In GroupProp.Controls
            If ctl.Tag <> Nothing AndAlso IsNumeric(ctl.Tag.ToString) And ctl.GetType.Name = "TextBox" Then
                ctl.Text = PROP_STR(Val(ctl.Tag.ToString))
            End If

        Next ctl


L0:

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub



    Private Sub tbBOX_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBOX01.GotFocus, tbBOX02.GotFocus, tbBOX03.GotFocus, tbBOX05.GotFocus, tbBOX06.GotFocus, tbBOX07.GotFocus, tbBOX08.GotFocus, tbBOX09.GotFocus, tbBOX10.GotFocus, tbBOX11.GotFocus, tbBOX12.GotFocus, tbBOX13.GotFocus, tbBOX14.GotFocus, tbBOX15.GotFocus, tbBOX16.GotFocus, tbBOX17.GotFocus, tbBOX18.GotFocus, tbBOX19.GotFocus, tbBOX20.GotFocus, tbBOX04.GotFocus
        Dim tbbox As TextBox = sender
        ' Entering a non-empty box selects all its text.
        If tbbox.Text <> "" Then tbbox.SelectAll()
    End Sub

    Private Sub tbBOX_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tbBOX01.MouseDown, tbBOX02.MouseDown, tbBOX03.MouseDown, tbBOX05.MouseDown, tbBOX06.MouseDown, tbBOX07.MouseDown, tbBOX08.MouseDown, tbBOX09.MouseDown, tbBOX10.MouseDown, tbBOX11.MouseDown, tbBOX12.MouseDown, tbBOX13.MouseDown, tbBOX14.MouseDown, tbBOX15.MouseDown, tbBOX16.MouseDown, tbBOX17.MouseDown, tbBOX18.MouseDown, tbBOX19.MouseDown, tbBOX20.MouseDown, tbBOX04.MouseDown
        Dim tbbox As TextBox = sender
        ' Selects all only when a different box is clicked. A second click in the same box leaves
        ' the selection to the mouse, so the caret can be placed.
        If tbbox.Text <> "" AndAlso OLD_tbbox <> tbbox.Name Then tbbox.SelectAll()
        OLD_tbbox = tbbox.Name
    End Sub
End Class
End Namespace
