
Namespace ObnoNia
Partial Public Class frm_MainProject

    ''' <summary>The window's choices (fan use, search fields, date, user) and this user's projects.</summary>
    Private Sub frm_MainProject_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FAN_TYPE.Items.Clear() : FAN_TYPE.Items.AddRange(FAN_TYPE_STR) : FAN_TYPE.SelectedIndex = 0
        SEARCH_0.Items.Clear() : SEARCH_0.Items.AddRange(FIELD_NAME_) : SEARCH_0.SelectedIndex = 0
        SEARCH_1.Items.Clear() : SEARCH_1.Items.AddRange(FIELD_NAME_) : SEARCH_1.SelectedIndex = 0
        C_DATE.Value = Now
        USER_NAME.Text = USER_INFO.USER_NAME
        SEARCH_PROJECT("1 = 1 " & WHERE_ADD_USER_ID())
    End Sub

    ''' <summary>Lists the projects that WHERE_SQL picks (a condition the callers build from project numbers) in DataGridViewEQUIP,
    ''' with the automatic drawing state as text (1 설계요청, 2 완료, 3 오류).</summary>
    Sub SEARCH_PROJECT(ByVal WHERE_SQL As String)
        Dim SQL As String = "SELECT PrjNo, Customer, Customer_DISP, PrjName, EquipNo, EquipName, Location, SiteName, FAN_TYPE, Qty, Qty_StandBy, [Date] AS [DATE], " &
            "Prepared, Checked, Approved, UserName, Remark, Reference, " &
            "CASE AUTO_DWG WHEN 1 THEN '설계요청' WHEN 2 THEN '완료' WHEN 3 THEN '오류' ELSE '' END AS AUTO_DWG, DWG_WORK_FILE_NAME " &
            "FROM _PrjInfo WHERE " & WHERE_SQL & " ORDER BY PrjNo"
        Dim DT As New DataTable
        Dim ADAPTER As New OleDbDataAdapter(New OleDbCommand(SQL, PROJECT_CNN()))
        ADAPTER.Fill(DT)
        DataGridViewEQUIP.DataSource = DT
    End Sub

End Class
End Namespace
