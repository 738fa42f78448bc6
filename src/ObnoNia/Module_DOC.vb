Imports System.Data.OleDb

Namespace ObnoNia
''' <summary>
''' Code trees (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME rows) shown in a
''' TreeView, and the numbering of documents and code folders, for the class and document forms.
''' </summary>
Module Module_DOC

    ''' <summary>
    ''' Fills the tree from the code table: a top node tagged "@@", under it each code tagged with
    ''' its COMBI_CODE under the node of its P_CODE, the tool tip holding "CODELEVEL@COMBI_NAME".
    ''' EXPAND True opens every node.
    ''' </summary>
    Public Sub Tree_FULL(ByVal TREE As TreeView, ByVal EXPAND As Boolean, ByVal TABLE As String)
        Dim NODES As New Dictionary(Of String, TreeNode)
        Dim ROOT As TreeNode
        Dim NODE As TreeNode
        Dim P_CODE, C_CODE, CODE_NAME, COMBI_CODE, COMBI_NAME As String
        Dim CODELEVEL As Integer
        TREE.Nodes.Clear()
        ROOT = TREE.Nodes.Add(TABLE)
        ROOT.Tag = "@@"
        ROOT.ToolTipText = "0@"
        Dim DR As OleDbDataReader = New OleDbCommand("SELECT * FROM [" & TABLE & "] ORDER BY CODELEVEL, COMBI_CODE", CNN()).ExecuteReader
        Do While DR.Read
            P_CODE = "" : C_CODE = "" : CODE_NAME = "" : COMBI_CODE = "" : COMBI_NAME = "" : CODELEVEL = 0
            DATA_READ_DB(DR, "P_CODE", P_CODE)
            DATA_READ_DB(DR, "C_CODE", C_CODE)
            DATA_READ_DB(DR, "CODE_NAME", CODE_NAME)
            DATA_READ_DB(DR, "COMBI_CODE", COMBI_CODE)
            DATA_READ_DB(DR, "COMBI_NAME", COMBI_NAME)
            DATA_READ_DB(DR, "CODELEVEL", CODELEVEL)
            If COMBI_CODE = "" Then COMBI_CODE = P_CODE & C_CODE
            If NODES.ContainsKey(P_CODE) Then NODE = NODES(P_CODE) Else NODE = ROOT
            NODE = NODE.Nodes.Add(C_CODE & " " & CODE_NAME)
            NODE.Tag = COMBI_CODE
            NODE.ToolTipText = CODELEVEL & "@" & COMBI_NAME
            NODES(COMBI_CODE) = NODE
        Loop
        DR.Close()
        If EXPAND Then TREE.ExpandAll() Else ROOT.Expand()
        TREE.SelectedNode = ROOT
    End Sub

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
