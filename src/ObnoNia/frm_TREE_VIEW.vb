Namespace ObnoNia
Public Class frm_TREE_VIEW
    ''' <summary>
    ''' Set before showing the form: 1 selects item classification; any other value, including the
    ''' default 0, selects document codes.
    ''' </summary>
    Public MODE As Integer
    Public MyTreeVIew As MyDataTreeVIew
    Private Sub frm_TREE_VIEW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MODE = 1 Then
            Me.Text = "품목분류 관리"
            MyTreeVIew = New MyDataTreeVIew(0, "_PART_T,_PART_C,_PART_P", Me.TreeView, Me.GroupProp, Me.CODE_GROUP, Me.TableGrid)
        Else
            Me.Text = "문서 분류코드 정의"
            ' Branches differ only in caption and the comma-separated name list.
            MyTreeVIew = New MyDataTreeVIew(0, "DOC_T,DOC_C,DOC_P", Me.TreeView, Me.GroupProp, Me.CODE_GROUP, Me.TableGrid)
        End If
    End Sub
End Class
End Namespace
