' Lets the user find, open or delete projects stored in the _PrjInfo table through the shared
' PROJECT_CNN connection. On load, the tbCust items are filled with distinct customer names, and
' the search button fills the grid from _PrjInfo. Opening reads PrjNo from the grid into the
' public SELECT_PRJ_NO and closes the form on Yes, leaving the value readable by the caller.
' Deleting removes each selected project's rows from ten tables and then reruns the search to
' refresh the grid.
Namespace ObnoNia
Public Class frm_Project_Manager
    ''' <summary>
    ''' The integer -1 is stored as the string "-1" and marks that no project is chosen; both No
    ''' branches reset it to this value.
    ''' </summary>
    Public SELECT_PRJ_NO As String = -1

    Private Sub frm_Project_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListupCust()
    End Sub

    ''' <summary>
    ''' With the default empty filter every distinct customer is listed; otherwise a LIKE match
    ''' wrapped in % finds names containing the text.
    ''' </summary>
    Sub ListupCust(Optional CUSTOMER As String = "")

        Dim cmd As New OleDb.OleDbCommand("SELECT distinct Customer AS Customer FROM _PrjInfo ", PROJECT_CNN)
        If CUSTOMER = "" Then

        Else
            cmd = New OleDb.OleDbCommand("SELECT distinct Customer  AS Customer FROM _PrjInfo where CUSTOMER like ?", PROJECT_CNN)
            cmd.Parameters.AddWithValue("?", "%" & CUSTOMER & "%")
        End If
        ' ExecuteReader requires PROJECT_CNN to be open already, because this form never opens it.
        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        tbCust.Items.Clear()
        While rd.Read()
            tbCust.Items.Add(rd.Item("Customer"))
        End While
        rd.Close()
    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click

        Dim temp1 As String = "SELECT PrjNo, Customer, PrjName, EquipNo, EquipName FROM  _PrjInfo "

        Dim temp_and_or As String
        If cbAND검색.Checked Then
            temp_and_or = " and "
        Else
            temp_and_or = " or "
        End If
        Dim temp_Where As String = ""
        Dim temp_Params As New List(Of String)

        ' The AND/OR checkbox only takes effect when both boxes have text. Parameters are added in
        ' the same order as the ? marks because OleDb binds them by position. For example,
        ' customer "ABC" alone gives "Customer like ?" bound to "%ABC%".
        If tbCust.Text <> "" And tb_현장명.Text <> "" Then
            temp_Where = "Customer like ? " & temp_and_or & " PrjName like ? "
            temp_Params.Add("%" & tbCust.Text & "%")
            temp_Params.Add("%" & tb_현장명.Text & "%")
        ElseIf tbCust.Text <> "" Then
            temp_Where = "Customer like ? "
            temp_Params.Add("%" & tbCust.Text & "%")
        ElseIf tb_현장명.Text <> "" Then
            temp_Where = " PrjName like ? "
            temp_Params.Add("%" & tb_현장명.Text & "%")
        End If

        If tbCust.Text <> "" Or tb_현장명.Text <> "" Then
            temp1 = temp1 & " WHERE " & temp_Where & " ORDER BY PrjName, Customer"
        Else
            ' With both boxes empty, the query has no WHERE clause and is capped at the first 100
            ' rows.
            temp1 = "SELECT top 100 PrjNo, Customer, PrjName, EquipNo, EquipName FROM  _PrjInfo "
            temp1 = temp1 & " ORDER BY PrjName, Customer"
        End If

        Dim dt As New DataTable
        Dim cmdSearch As New OleDb.OleDbCommand(temp1, PROJECT_CNN)
        For Each temp_Param As String In temp_Params
            cmdSearch.Parameters.AddWithValue("?", temp_Param)
        Next
        Dim DT_Adap As Data.Common.DbDataAdapter = New OleDb.OleDbDataAdapter(cmdSearch)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt.Clear()

        DT_Adap.Fill(dt)
        DataGridView.DataSource = dt
    End Sub

    Private Sub BT_PROJECT_OPEN_Click(sender As Object, e As EventArgs) Handles BT_PROJECT_OPEN.Click
        Open_Project()
    End Sub

    Private Sub BT_PROJECT_DELETE_Click(sender As Object, e As EventArgs) Handles BT_PROJECT_DELETE.Click
        If DataGridView.RowCount <= 0 Then Exit Sub
        Dim temp_prjNo As String

        If MsgBox("선택한 프로젝트를 삭제 하시겠습니까?", vbYesNo) = vbYes Then

            For i = 0 To DataGridView.SelectedRows.Count - 1
                Grid_Data(DataGridView, temp_prjNo, "PrjNo", DataGridView.SelectedRows.Item(i).Index)
                ' One command is reused for all ten tables. Its single ? parameter stays bound to
                ' the same PrjNo while only CommandText changes.
                Dim cmdDelete As Object = New OleDb.OleDbCommand("delete  from _PrjInfo where  PrjNo = ?", PROJECT_CNN)
                cmdDelete.Parameters.AddWithValue("?", temp_prjNo)
                cmdDelete.CommandText = "delete  from _PrjInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _BasicInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _ResultInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _ShaftInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _IsoInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _SoundInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _GraphSys_SheetInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _GraphSheet where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _TestSheetInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
                cmdDelete.CommandText = "delete  from _ModelInfo where  PrjNo = ?"
                cmdDelete.ExecuteNonQuery()
            Next
            ' Reruns the current search so the deleted rows disappear from the grid.
            BT_SEARCH_Click(Nothing, Nothing)
        Else
            SELECT_PRJ_NO = -1
        End If
    End Sub

    Private Sub DataGridView_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridView.MouseDoubleClick
        Open_Project()
    End Sub

    Sub Open_Project()
        If DataGridView.RowCount <= 0 Then Exit Sub
        ' The same -1 row index is passed for all three reads, so the number, name and customer
        ' come from one grid row.
        Grid_Data(DataGridView, SELECT_PRJ_NO, "PrjNo", -1)

        Dim temp_CustName As String
        Dim temp_현장명 As String


        Grid_Data(DataGridView, temp_현장명, "PrjName", -1)
        Grid_Data(DataGridView, temp_CustName, "Customer", -1)


        If MsgBox(temp_CustName & vbNewLine & temp_현장명 & "프로젝트를 open 하시겠습니까?", vbYesNo) = vbYes Then
            ' On Yes, SELECT_PRJ_NO keeps the grid's PrjNo when the form closes.
            Me.Close()
            Exit Sub
        Else
            SELECT_PRJ_NO = -1
            Exit Sub
        End If
    End Sub

End Class
End Namespace
