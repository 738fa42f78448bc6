Namespace ObnoNia
''' <summary>
''' 분류코드 트리와 속성, 자료를 한 화면에서 다룹니다. TABLES 는 "자료,분류코드,속성" 테이블 이름
''' (예: "DOC_T,DOC_C,DOC_P"). 분류코드 테이블은 MAKE_TREE 의 열, 속성 테이블은 P_CODE, PROP1~PROP20,
''' 자료 테이블은 &lt;이름&gt;_CODE(DOC_T → DOC_CODE, _PART_T → PART_CODE), SEQ_NO, FILE_CODE, FILE_NAME,
''' FILE_EXT, PROP1~PROP20 열을 가집니다.
''' MODE 0: 분류마다 속성 이름(tbBOXnn)을 정하고 저장(btSAVE), 상위 분류의 속성 복사(Button1),
''' 분류를 두 번 누르면 그 하위 분류를 frm_TREE_CODE등록 에서 등록합니다.
''' MODE 1: 분류마다 문서를 등록합니다: 화일 선택(Button1), 수정등록(Button2), 추가등록(Button3),
''' 문서열기(Button4), 화면정리(BT_CLEAR). 화일은 App_Path\DOC\문서\분류코드 에 둡니다.
''' </summary>
Public Class MyDataTreeVIew
    Private MODE As Integer
    ''' <summary>
    ''' Table names taken from TABLES in the order data, category code, property, each trimmed, so
    ''' "DOC_T, DOC_C, DOC_P" also works; they are pasted into the SQL inside square brackets.
    ''' </summary>
    Private 자료_T As String, 분류_C As String, 속성_P As String
    Private TreeView As TreeView
    Private GroupProp As Control
    Private CODE_GROUP As Control
    Private TableGrid As DataGridView
    ''' <summary>
    ''' Property names of the selected category, filled by READ_PROP at indexes 1 to 20 (index 0 is
    ''' not read). DISP_GRID uses them as column aliases, so they must be reloaded before the grid
    ''' is refreshed.
    ''' </summary>
    Private PROP_STR(20) As String
    ''' <summary>
    ''' Full path of the file picked by 화일선택. An empty string means no file is picked; it is cleared
    ''' after each registration and by 화면정리.
    ''' </summary>
    Private FILE_NAME As String = ""

    Public Sub New(ByVal MODE As Integer, ByVal TABLES As String, ByVal TreeView As TreeView, ByVal GroupProp As Control, ByVal CODE_GROUP As Control, ByVal TableGrid As DataGridView)
        Me.MODE = MODE
        ' TABLES needs at least three comma-separated names, or the indexing below throws.
        Dim NAMES() As String = TABLES.Split(","c)
        자료_T = NAMES(0).Trim : 분류_C = NAMES(1).Trim : 속성_P = NAMES(2).Trim
        Me.TreeView = TreeView : Me.GroupProp = GroupProp : Me.CODE_GROUP = CODE_GROUP : Me.TableGrid = TableGrid
        AddHandler TreeView.AfterSelect, AddressOf TreeView_AfterSelect
        AddHandler TableGrid.SelectionChanged, AddressOf TableGrid_SelectionChanged
        ' MODE 0 hooks the property-name editing buttons in CODE_GROUP. Any other MODE hooks the
        ' document buttons in GroupProp instead.
        If MODE = 0 Then
            HOOK(CODE_GROUP, "btSAVE", AddressOf 속성저장)
            HOOK(CODE_GROUP, "Button1", AddressOf 상위속성복사)
            AddHandler TreeView.NodeMouseDoubleClick, AddressOf 하위분류등록
        Else
            HOOK(GroupProp, "Button1", AddressOf 화일선택)
            HOOK(GroupProp, "Button2", AddressOf 수정등록)
            HOOK(GroupProp, "Button3", AddressOf 추가등록)
            HOOK(GroupProp, "Button4", AddressOf 문서열기)
            HOOK(GroupProp, "BT_CLEAR", AddressOf 화면정리)
        End If
        If TreeView.ContextMenuStrip IsNot Nothing Then
            For Each ITEM As ToolStripItem In TreeView.ContextMenuStrip.Items
                ' The context menu item named ToolREFRESH rebuilds the tree from the category
                ' table.
                If ITEM.Name = "ToolREFRESH" Then AddHandler ITEM.Click, Sub() MAKE_TREE(TreeView, True, 분류_C)
            Next
        End If
        ' The tree is built only after every handler is attached, so any selection made while it
        ' is built already runs TreeView_AfterSelect.
        MAKE_TREE(TreeView, True, 분류_C)
    End Sub

    ''' <summary>
    ''' Searches the whole control subtree and wires only the first control with that name. When no
    ''' control has the name, nothing is hooked and no error is raised.
    ''' </summary>
    Private Shared Sub HOOK(ByVal Parent As Control, ByVal NAME As String, ByVal Handler As EventHandler)
        Dim Found() As Control = Parent.Controls.Find(NAME, True)
        If Found.Length > 0 Then AddHandler Found(0).Click, Handler
    End Sub

    ''' <summary>
    ''' CODE_GROUP is searched before GroupProp, so a name found in both resolves to CODE_GROUP.
    ''' When neither has it, a new unparented Label is returned, and text written to it is never
    ''' shown.
    ''' </summary>
    Private Function FIND(ByVal NAME As String) As Control
        Dim Found() As Control = CODE_GROUP.Controls.Find(NAME, True)
        If Found.Length = 0 Then Found = GroupProp.Controls.Find(NAME, True)
        Return If(Found.Length > 0, Found(0), New Label)
    End Function

    ''' <summary>자료 테이블의 분류코드 열: DOC_T → DOC_CODE, _PART_T → PART_CODE.</summary>
    Private Function CODE_COLUMN() As String
        ' Worked case: "_PART_T" loses its leading underscore to become "PART_T", then its "_T" to
        ' become "PART", which gives "PART_CODE". A name without "_T", such as "DOC", gives
        ' "DOC_CODE".
        Dim NAME As String = 자료_T.TrimStart("_"c)
        If NAME.EndsWith("_T") Then NAME = NAME.Substring(0, NAME.Length - 2)
        Return NAME & "_CODE"
    End Function

    Public Function SELECT_CODE() As String
        ' Returns "" when there is no selected node, no Tag, or the Tag is "@@". Every caller
        ' treats "" as "no category".
        If TreeView.SelectedNode Is Nothing OrElse TreeView.SelectedNode.Tag Is Nothing OrElse CStr(TreeView.SelectedNode.Tag) = "@@" Then Return ""
        Return CStr(TreeView.SelectedNode.Tag)
    End Function

    ''' <summary>번호(Tag 1~20)가 붙은 속성 칸들.</summary>
    Private Function PROP_BOXES(Of T As Control)() As List(Of T)
        ' Only direct children of GroupProp are scanned, so numbered boxes nested in inner panels
        ' are skipped. Callers index PROP_STR with CInt(Tag), so Tags must lie in 0 to 20.
        Dim LIST As New List(Of T)
        For Each C As Control In GroupProp.Controls
            If TypeOf C Is T AndAlso C.Tag IsNot Nothing AndAlso IsNumeric(C.Tag.ToString) Then LIST.Add(CType(C, T))
        Next
        Return LIST
    End Function

    Private Function READ_PROP(ByVal CODE As String) As String()
        Dim PROP(20) As String
        ' Every slot starts as "", so a missing property row or NULL columns give empty names
        ' rather than Nothing.
        For i As Integer = 0 To 20 : PROP(i) = "" : Next
        Dim CMD As New OleDbCommand("SELECT * FROM [" & 속성_P & "] WHERE P_CODE = ?", GS_금성외부만적용.CNN())
        CMD.Parameters.AddWithValue("@P_CODE", CODE)
        Using RDR As OleDbDataReader = CMD.ExecuteReader()
            If RDR.Read() Then
                For i As Integer = 1 To 20
                    If Not IsDBNull(RDR("PROP" & i)) Then PROP(i) = CStr(RDR("PROP" & i))
                Next
            End If
        End Using
        Return PROP
    End Function

    Private Sub TreeView_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        Dim CODE As String = SELECT_CODE()
        ' The node tooltip carries "level@combined name". For "2@A-B", LEBEL gets "2" and
        ' COMBI_NAME gets "A-B". Without an "@", the level shows "0" and the name is empty.
        Dim TIP As String = If(e.Node.ToolTipText, "")
        FIND("lbP_CODE").Text = CODE
        FIND("LEBEL").Text = If(TIP.Contains("@"), TIP.Substring(0, TIP.IndexOf("@")), "0")
        FIND("COMBI_NAME").Text = If(TIP.Contains("@"), TIP.Substring(TIP.IndexOf("@") + 1), "")
        ' Loaded before DISP_GRID at the end, because the MODE 1 query takes its column aliases
        ' from PROP_STR.
        PROP_STR = READ_PROP(CODE)
        If MODE = 0 Then
            For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
                BOX.Text = PROP_STR(CInt(BOX.Tag))
            Next
        Else
            ' MODE 1: a label shows each property name and is hidden when the name is empty. Value
            ' boxes are cleared and shown only where a name exists.
            For Each LB As Label In PROP_BOXES(Of Label)()
                LB.Text = PROP_STR(CInt(LB.Tag))
                LB.Visible = LB.Text <> ""
            Next
            For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
                BOX.Text = ""
                BOX.Visible = PROP_STR(CInt(BOX.Tag)) <> ""
            Next
        End If
        DISP_GRID()
    End Sub

    ''' <summary>MODE 0: 선택한 분류의 하위 분류들, MODE 1: 선택한 분류의 문서들.</summary>
    Public Sub DISP_GRID()
        Dim SQL As String
        If MODE = 0 Then
            ' MODE 0 lists the child categories, meaning the rows whose P_CODE is the selected
            ' code.
            SQL = "SELECT * FROM [" & 분류_C & "] WHERE P_CODE = ? ORDER BY COMBI_CODE"
        Else
            SQL = "SELECT SEQ_NO, FILE_NAME"
            For i As Integer = 1 To 20
                ' Each alias is the property name with "]" removed, or the column number when the
                ' name is empty. For example, PROP3 named "Size" gives "PROP3 AS [Size]" and an
                ' unnamed PROP4 gives "[4]". Grid column 0 is SEQ_NO, column 1 is FILE_NAME, and
                ' columns 2 to 21 are PROP1 to PROP20; TableGrid_SelectionChanged, 수정등록 and 문서열기
                ' all rely on this order.
                SQL = SQL & ", PROP" & i & " AS [" & If(PROP_STR(i) <> "", PROP_STR(i).Replace("]", ""), CStr(i)) & "]"
            Next
            SQL = SQL & " FROM [" & 자료_T & "] WHERE [" & CODE_COLUMN() & "] = ? ORDER BY SEQ_NO"
        End If
        Dim ADAPTER As New OleDbDataAdapter(SQL, GS_금성외부만적용.CNN())
        ' OleDb binds "?" placeholders by position, so the parameter name does not matter. With no
        ' category selected, the value is "".
        ADAPTER.SelectCommand.Parameters.AddWithValue("@CODE", SELECT_CODE())
        Dim TABLE As New DataTable
        TABLE.Locale = Globalization.CultureInfo.InvariantCulture
        ADAPTER.Fill(TABLE)
        TableGrid.DataSource = TABLE
    End Sub

    Private Sub TableGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' MODE 0 grids hold categories, not documents, so they are ignored. The placeholder new
        ' row is skipped.
        If MODE = 0 OrElse TableGrid.CurrentRow Is Nothing OrElse TableGrid.CurrentRow.IsNewRow Then Exit Sub
        For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
            ' A box with Tag n reads cell 1+n: Tag 1 reads cell 2, which holds PROP1.
            Dim V As Object = TableGrid.CurrentRow.Cells(1 + CInt(BOX.Tag)).Value
            BOX.Text = If(V Is Nothing OrElse IsDBNull(V), "", V.ToString)
        Next
    End Sub

    Private Sub 속성저장(ByVal sender As Object, ByVal e As EventArgs)
        Dim CODE As String = SELECT_CODE()
        If CODE = "" Then MsgBox("분류를 선택하세요.") : Exit Sub
        ' Saving replaces the row: the category's old row is deleted and a new one is inserted,
        ' leaving one row per P_CODE.
        Dim CMD As New OleDbCommand("DELETE FROM [" & 속성_P & "] WHERE P_CODE = ?", GS_금성외부만적용.CNN())
        CMD.Parameters.AddWithValue("@P_CODE", CODE)
        CMD.ExecuteNonQuery()
        Dim SQL As String = "INSERT INTO [" & 속성_P & "] (P_CODE"
        For i As Integer = 1 To 20 : SQL = SQL & ", PROP" & i : Next
        ' The values are P_CODE followed by 20 placeholders, 21 "?" in column order.
        SQL = SQL & ") VALUES (?" & String.Concat(Enumerable.Repeat(", ?", 20)) & ")"
        ' Every slot is cleared first, so indexes with no matching box are saved as "".
        For i As Integer = 1 To 20 : PROP_STR(i) = "" : Next
        For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
            PROP_STR(CInt(BOX.Tag)) = BOX.Text.Trim
        Next
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN())
        CMD.Parameters.AddWithValue("@P_CODE", CODE)
        For i As Integer = 1 To 20
            CMD.Parameters.AddWithValue("@PROP" & i, PROP_STR(i))
        Next
        CMD.ExecuteNonQuery()
        MsgBox("저장되었습니다.")
    End Sub

    Private Sub 상위속성복사(ByVal sender As Object, ByVal e As EventArgs)
        Dim NODE As TreeNode = TreeView.SelectedNode
        ' Nothing happens on a root node or a parent without a Tag. This only fills the boxes;
        ' nothing is written until btSAVE.
        If NODE Is Nothing OrElse NODE.Parent Is Nothing OrElse NODE.Parent.Tag Is Nothing Then Exit Sub
        Dim PROP() As String = READ_PROP(CStr(NODE.Parent.Tag))
        For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
            BOX.Text = PROP(CInt(BOX.Tag))
        Next
    End Sub

    ''' <summary>선택한 분류의 하위 분류를 등록하고, 저장되면 트리를 다시 만듭니다.</summary>
    Private Sub 하위분류등록(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs)
        ' Selecting the node first runs AfterSelect, so LEBEL and COMBI_NAME read below describe
        ' the double-clicked node.
        TreeView.SelectedNode = e.Node
        Dim FORM As New frm_TREE_CODE등록 With {.m_Tree_Table = 분류_C, .SelectedNode_Tag = CStr(e.Node.Tag), .SelectedNode_Name = e.Node.Text}
        FORM.LABEL_INIT()
        FORM.LEBEL.Text = FIND("LEBEL").Text
        FORM.COMBI_NAME.Text = FIND("COMBI_NAME").Text
        ' The dialog closes itself with Dispose, which ends no modal loop under Mono: shown modeless.
        AddHandler FORM.Disposed, Sub()
                                      ' Only a dialog that set SAVED triggers the rebuild; after
                                      ' it, the double-clicked node's text is passed to
                                      ' FIND_TREVIEW.
                                      If Not FORM.SAVED Then Exit Sub
                                      MAKE_TREE(TreeView, True, 분류_C)
                                      FIND_TREVIEW(TreeView, e.Node.Text)
                                  End Sub
        FORM.Show(TreeView.FindForm())
    End Sub

    Private Function 문서폴더() As String
        ' The folder follows the current tree selection; with no category it is the 문서 folder
        ' itself.
        Return App_Path & "\DOC\문서\" & SELECT_CODE()
    End Function

    Private Sub 화일선택(ByVal sender As Object, ByVal e As EventArgs)
        Using DIALOG As New OpenFileDialog With {.Filter = "*.*|*.*", .Multiselect = False}
            If DIALOG.ShowDialog() = DialogResult.OK Then
                FILE_NAME = DIALOG.FileName
                FIND("tbFILE_NAME").Text = FILE_NAME
            End If
        End Using
    End Sub

    ''' <summary>화일을 App_Path\DOC\문서\분류코드\분류코드+순번.확장자 로 둡니다.</summary>
    Private Function 화일저장(ByVal FILE_CODE As String) As String
        ' The saved name is FILE_CODE plus the upper-cased extension. For code "A01", sequence 3
        ' and "plan.pdf", it is "A013.PDF". An existing file with that name is overwritten.
        Dim SAVE_NAME As String = FILE_CODE & UCase(IO.Path.GetExtension(FILE_NAME))
        ' CreateDirectory does nothing when the folder already exists.
        IO.Directory.CreateDirectory(문서폴더())
        IO.File.Copy(FILE_NAME, 문서폴더() & "\" & SAVE_NAME, True)
        Return SAVE_NAME
    End Function

    Private Sub PROP_PARAMS(ByVal CMD As OleDbCommand)
        ' For each index, the last box whose Tag matches supplies the value, and indexes without a
        ' box get "". The 20 parameters are added in PROP1 to PROP20 order, which both SQL
        ' builders depend on.
        For i As Integer = 1 To 20
            Dim VALUE As String = ""
            For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
                If CInt(BOX.Tag) = i Then VALUE = BOX.Text
            Next
            CMD.Parameters.AddWithValue("@PROP" & i, VALUE)
        Next
    End Sub

    Private Sub 추가등록(ByVal sender As Object, ByVal e As EventArgs)
        Dim CODE As String = SELECT_CODE()
        If CODE = "" Then MsgBox("분류를 선택하세요.") : Exit Sub
        If FILE_NAME = "" OrElse Not IO.File.Exists(FILE_NAME) Then MsgBox("등록할 화일을 선택하세요.") : Exit Sub
        Dim CMD As New OleDbCommand("SELECT MAX(SEQ_NO) FROM [" & 자료_T & "] WHERE [" & CODE_COLUMN() & "] = ?", GS_금성외부만적용.CNN())
        CMD.Parameters.AddWithValue("@CODE", CODE)
        Dim MAX_NO As Object = CMD.ExecuteScalar()
        ' The next sequence is the highest existing SEQ_NO plus 1, or 1 when the category has no
        ' rows. For example, a maximum of 4 gives 5.
        Dim SEQ_NO As Integer = If(MAX_NO Is Nothing OrElse IsDBNull(MAX_NO), 1, CInt(MAX_NO) + 1)
        Dim FILE_CODE As String = CODE & SEQ_NO
        ' The file is copied into the category folder before the row is inserted.
        Dim SAVE_NAME As String = 화일저장(FILE_CODE)
        Dim SQL As String = "INSERT INTO [" & 자료_T & "] ([" & CODE_COLUMN() & "], SEQ_NO, FILE_CODE, FILE_NAME, FILE_EXT"
        For i As Integer = 1 To 20 : SQL = SQL & ", PROP" & i : Next
        ' 25 placeholders: code, SEQ_NO, FILE_CODE, FILE_NAME and FILE_EXT, then PROP1 to PROP20,
        ' matching the order of the parameters added below.
        SQL = SQL & ") VALUES (?, ?, ?, ?, ?" & String.Concat(Enumerable.Repeat(", ?", 20)) & ")"
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN())
        CMD.Parameters.AddWithValue("@CODE", CODE)
        CMD.Parameters.AddWithValue("@SEQ_NO", SEQ_NO)
        CMD.Parameters.AddWithValue("@FILE_CODE", FILE_CODE)
        CMD.Parameters.AddWithValue("@FILE_NAME", SAVE_NAME)
        ' FILE_EXT is stored without the dot and in its original case, while the saved file name
        ' uses the upper-cased extension.
        CMD.Parameters.AddWithValue("@FILE_EXT", IO.Path.GetExtension(FILE_NAME).TrimStart("."c))
        PROP_PARAMS(CMD)
        CMD.ExecuteNonQuery()
        ' Cleared so that the next addition needs a newly picked file.
        FILE_NAME = ""
        DISP_GRID()
        MsgBox("정상등록 되었습니다.")
    End Sub

    Private Sub 수정등록(ByVal sender As Object, ByVal e As EventArgs)
        ' Needs a current grid row whose SEQ_NO (column 0) is not NULL.
        If TableGrid.CurrentRow Is Nothing OrElse IsDBNull(TableGrid.CurrentRow.Cells(0).Value) Then Exit Sub
        Dim CODE As String = SELECT_CODE()
        Dim FILE_CODE As String = CODE & TableGrid.CurrentRow.Cells(0).Value.ToString
        ' The parameters must follow this placeholder order: PROP1 to PROP20, then FILE_NAME and
        ' FILE_EXT when present, then code and SEQ_NO.
        Dim SQL As String = "UPDATE [" & 자료_T & "] SET PROP1 = ?"
        For i As Integer = 2 To 20 : SQL = SQL & ", PROP" & i & " = ?" : Next
        Dim SAVE_NAME As String = ""
        ' The old file is located by the FILE_NAME column shown in the grid (column 1).
        Dim OLD_FILE As String = 문서폴더() & "\" & TableGrid.CurrentRow.Cells(1).Value.ToString
        ' The file is replaced only when one is picked and the user answers Yes. The copy is made
        ' before the UPDATE runs.
        If FILE_NAME <> "" AndAlso MsgBox("화일을 대체하겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SAVE_NAME = 화일저장(FILE_CODE)
            SQL = SQL & ", FILE_NAME = ?, FILE_EXT = ?"
        End If
        SQL = SQL & " WHERE [" & CODE_COLUMN() & "] = ? AND SEQ_NO = ?"
        Dim CMD As New OleDbCommand(SQL, GS_금성외부만적용.CNN())
        PROP_PARAMS(CMD)
        If SAVE_NAME <> "" Then
            CMD.Parameters.AddWithValue("@FILE_NAME", SAVE_NAME)
            CMD.Parameters.AddWithValue("@FILE_EXT", IO.Path.GetExtension(FILE_NAME).TrimStart("."c))
        End If
        CMD.Parameters.AddWithValue("@CODE", CODE)
        CMD.Parameters.AddWithValue("@SEQ_NO", TableGrid.CurrentRow.Cells(0).Value)
        CMD.ExecuteNonQuery()
        ' The old file goes only once the row names the new one.
        If SAVE_NAME <> "" AndAlso String.Compare(OLD_FILE, 문서폴더() & "\" & SAVE_NAME, True) <> 0 AndAlso IO.File.Exists(OLD_FILE) Then IO.File.Delete(OLD_FILE)
        FILE_NAME = ""
        DISP_GRID()
        MsgBox("정상등록 되었습니다.")
    End Sub

    Private Sub 문서열기(ByVal sender As Object, ByVal e As EventArgs)
        If TableGrid.CurrentRow Is Nothing OrElse IsDBNull(TableGrid.CurrentRow.Cells(1).Value) Then Exit Sub
        Dim PATH As String = 문서폴더() & "\" & TableGrid.CurrentRow.Cells(1).Value.ToString
        ' Process.Start on a document path opens it with the program registered for its extension.
        If IO.File.Exists(PATH) Then Process.Start(PATH) Else MsgBox("화일이 없습니다." & vbCrLf & PATH)
    End Sub

    Private Sub 화면정리(ByVal sender As Object, ByVal e As EventArgs)
        For Each BOX As TextBox In PROP_BOXES(Of TextBox)()
            BOX.Text = ""
        Next
        FILE_NAME = ""
        FIND("tbFILE_NAME").Text = ""
    End Sub
End Class
End Namespace
