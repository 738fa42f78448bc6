' Builds a data tree over the form's controls on load, choosing tables and caption by MODE.
Namespace ObnoNia
Public Class frm_TREE_VIEW_DOC
    ''' <summary>
    ''' Set before Load; only 1 selects the part tables.
    ''' </summary>
    Public MODE As Integer
    Public MyTreeVIew As MyDataTreeVIew
    Private Sub frm_TREE_VIEW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If MODE = 1 Then
            Me.Text = "품목관리 관리"
            MyTreeVIew = New MyDataTreeVIew(MODE, "_PART_T,_PART_C,_PART_P", Me.TreeView, _
                                            Me.GroupProp, Me.CODE_GROUP, Me.TableGrid)
        Else
            Me.Text = "문서등록"
            ' Passes 1, not MODE, so both branches build mode 1.
            MyTreeVIew = New MyDataTreeVIew(1, "DOC_T,DOC_C,DOC_P", Me.TreeView, _
                                            Me.GroupProp, Me.CODE_GROUP, Me.TableGrid)
        End If


    End Sub

End Class
End Namespace
