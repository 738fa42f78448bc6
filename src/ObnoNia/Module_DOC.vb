
Namespace ObnoNia
''' <summary>
''' Finding a node of a code tree that MAKE_TREE filled, and the numbering of documents and code
''' folders, for the class and document forms.
''' </summary>
Module Module_DOC

    ''' <summary>Selects the first node whose text is TEXT; returns False when there is none.</summary>
    Public Function FIND_TREVIEW(ByVal TREE As TreeView, ByVal TEXT As String) As Boolean
        Dim FOUND() As TreeNode
        For Each NODE As TreeNode In TREE.Nodes
            If NODE.Text = TEXT Then TREE.SelectedNode = NODE : Return True
            FOUND = FIND_NODES(NODE, TEXT)
            If FOUND.Length > 0 Then TREE.SelectedNode = FOUND(0) : Return True
        Next
        Return False
    End Function

    Private Function FIND_NODES(ByVal PARENT As TreeNode, ByVal TEXT As String) As TreeNode()
        Dim LIST As New List(Of TreeNode)
        For Each NODE As TreeNode In PARENT.Nodes
            If NODE.Text = TEXT Then LIST.Add(NODE)
            LIST.AddRange(FIND_NODES(NODE, TEXT))
        Next
        Return LIST.ToArray
    End Function

    ''' <summary>Next sequence number (highest SEQ_NO plus one) of a code in a document table.</summary>
    Public Function GET_SEQNO(ByVal DOC_CODE As String, ByVal TABLE As String) As Integer
        Dim SEQ As Integer = 0
        Dim CMD As New OleDbCommand("SELECT MAX(SEQ_NO) AS SEQ FROM [" & TABLE & "] WHERE DOC_CODE = ?", CNN())
        CMD.Parameters.AddWithValue("@DOC_CODE", DOC_CODE)
        Dim DR As OleDbDataReader = CMD.ExecuteReader
        If DR.Read Then
            If Not IsDBNull(DR("SEQ")) Then SEQ = DR("SEQ")
        End If
        DR.Close()
        Return SEQ + 1
    End Function

    ''' <summary>A new folder name for a code of the table, one that no row of it holds.</summary>
    Public Function GET_CODE_DIR(ByVal TABLE As String) As String
        Return TABLE & "_" & Guid.NewGuid.ToString("N")
    End Function

End Module
End Namespace
