' Keeps the form's output list and its grid in step, and deletes the current ledger from the
' database. Releasing a key or mouse button over the list reselects the grid rows at the same
' positions, then reruns the grid's selection handler. The delete button removes every
' WORKING_ORDER_T row with the shown ledger number, then repositions the grid and reruns the
' search.
Imports System.ComponentModel
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_출고대장관리
    Inherits System.Windows.Forms.Form


    Public Sub OUTPUT_EXCELL_SELECT()
        Dim nSelIndex As Integer = -1
        If DataGridView Is Nothing Then Exit Sub
        If DataGridView.RowCount <= 0 Then Exit Sub

        Dim strSelect As String = ""
        DataGridView.ClearSelection()

        ' Item index i is used directly as a grid row index, so list item i must match grid row i.
        For i As Integer = 0 To OUTPUT_EXCELL.Items.Count - 1
            If OUTPUT_EXCELL.Items(i).Selected = True Then
                DataGridView(0, i).Selected = True
                nSelIndex = i
                If strSelect <> "" Then
                    strSelect = strSelect + ","
                End If
                strSelect = strSelect & nSelIndex
            End If
        Next
        ' nSelIndex ends as the last selected item, so selecting items 1 and 3 makes row 3
        ' current. If nothing is selected, the grid is left cleared.
        If nSelIndex < 0 Then Exit Sub
        Me.DataGridView.CurrentCell = DataGridView(0, nSelIndex)
        Call DataGridView_SelectionChanged(Nothing, Nothing)

    End Sub

    Private Sub OUTPUT_EXCELL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OUTPUT_EXCELL.KeyUp
        If OUTPUT_EXCELL.Items.Count <= 0 Then Exit Sub

        Call OUTPUT_EXCELL_SELECT()
    End Sub

    Private Sub OUTPUT_EXCELL_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OUTPUT_EXCELL.MouseUp
        If OUTPUT_EXCELL.Items.Count <= 0 Then Exit Sub

        Call OUTPUT_EXCELL_SELECT()
    End Sub

    Private Sub BT_DELETE_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DELETE.Click
        '--------------------------------------------------------------------------------------------------
        '   출고대장을 삭제 하시겠습니까? >> YES -> DELETE FROM WORKING_ORDER_T WHERE 출고대장번호 = txt_출고대장번호
        '--------------------------------------------------------------------------------------------------
        On Error GoTo ERR_RTN
        If DataGridView.RowCount <= 0 Then Exit Sub

        ' Answering No leaves before any database change.
        If MsgBox("출고대장을 삭제 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim IniWO As ModListView.WORKING_ORDER_RECORD

        IniWO.작업지시서번호 = Me.작업지시서번호.Text
        IniWO.출고대장번호 = Me.출고대장번호.Text

        Dim Cmd As OleDbCommand
        Dim SQL As String
        Dim nRow As Integer

        SQL = "DELETE FROM WORKING_ORDER_T "
        SQL = SQL + vbCrLf + " WHERE 출고대장번호 = ?"
        Cmd = New OleDbCommand(SQL, CNN())
        ' OleDb binds "?" placeholders by position, not by name, so parameter order must follow
        ' the SQL.
        Cmd.Parameters.AddWithValue("@출고대장번호", IniWO.출고대장번호)
        ' The affected row count is ignored, so a number that matches no rows still reports
        ' success.
        Call Cmd.ExecuteNonQuery()

        MsgBox("삭제 완료되었습니다.")
        '---------------------
        If DataGridView.RowCount <= 1 Then
            Call 출고대장검색()
            Exit Sub
        End If
        nRow = Me.DataGridView.CurrentCell.RowIndex
        ' Keeps nRow within 0..RowCount-1. For example, current row 4 of 5 rows gives 4+1>=5, so
        ' nRow = 4.
        If nRow + 1 >= DataGridView.RowCount Then
            nRow = DataGridView.RowCount - 1
        End If
        Me.DataGridView.CurrentCell = Me.DataGridView(0, nRow)
        Me.DataGridView(0, nRow).Selected = True
        '---------------------

        Call 출고대장검색()
' The normal path also falls through here with Err.Number 0, so a message appears only after an
' error.
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
