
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
    Sub SEARCH_PROJECT(ByVal WHERE_SQL As String, ParamArray VALUES() As Object)
        Dim SQL As String = "SELECT PrjNo, Customer, Customer_DISP, PrjName, EquipNo, EquipName, Location, SiteName, FAN_TYPE, Qty, Qty_StandBy, [Date] AS [DATE], " &
            "Prepared, Checked, Approved, UserName, Remark, Reference, " &
            "CASE AUTO_DWG WHEN 1 THEN '설계요청' WHEN 2 THEN '완료' WHEN 3 THEN '오류' ELSE '' END AS AUTO_DWG, DWG_WORK_FILE_NAME " &
            "FROM _PrjInfo WHERE " & WHERE_SQL & " ORDER BY PrjNo"
        Dim DT As New DataTable
        Dim CMD As New OleDbCommand(SQL, PROJECT_CNN())
        For Each V As Object In VALUES
            CMD.Parameters.AddWithValue("?", V)
        Next
        Dim ADAPTER As New OleDbDataAdapter(CMD)
        ADAPTER.Fill(DT)
        DataGridViewEQUIP.DataSource = DT
    End Sub

    ''' <summary>The projects whose customer and site hold the texts typed, and whose two chosen fields (FIELD_COLUMN_) hold
    ''' theirs; with no text at all and CB_MONTH checked, those registered this month (before the 10th, from last month).</summary>
    Private Sub BT_SEARCH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_SEARCH.Click
        Dim WHERE_SQL As String = "1 = 1 " & WHERE_ADD_USER_ID()
        Dim VALUES As New List(Of Object)
        For Each C As String() In {New String() {"Customer", CType(SEARCH_Customer, ComboBox).Text}, New String() {"PrjName", SEARCH_PrjName.Text},
                New String() {FIELD_COLUMN_(SEARCH_0.SelectedIndex), SEARCH_0_TEXT.Text}, New String() {FIELD_COLUMN_(SEARCH_1.SelectedIndex), SEARCH_1_TEXT.Text}}
            If C(1) = "" Then Continue For
            WHERE_SQL &= " AND " & C(0) & " LIKE ?"
            VALUES.Add("%" & C(1) & "%")
        Next
        If VALUES.Count = 0 And CB_MONTH.Checked Then
            WHERE_SQL &= " AND [Date] >= ?"
            VALUES.Add(Format(New Date(Today.Year, Today.Month, 1).AddMonths(IIf(Today.Day < 10, -1, 0)), "yyyy-MM-dd"))
        End If
        SEARCH_PROJECT(WHERE_SQL, VALUES.ToArray)
    End Sub

    ''' <summary>Opens the picked project in the main window.</summary>
    Private Sub BT_PRJ_OPEN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_PRJ_OPEN.Click
        If Val(PrjNo.Text) <= 0 Then Exit Sub
        M_Frm.PROJECT_OPEN_OTHER_FORM(PrjNo.Text, "", "", "")
        PROJECT_OPEN = True : PRJ_NO_OPEN = PrjNo.Text
        M_Frm.Activate()
    End Sub

    ''' <summary>Writes the boxes back to the picked project; its customer and site stay (the grid does not fill their boxes; 발주처명 변경 renames).</summary>
    Private Sub BT_PRJ_UPDATE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_PRJ_UPDATE.Click
        If Val(PrjNo.Text) <= 0 Then Exit Sub
        Dim CMD As New OleDbCommand("UPDATE _PrjInfo SET Customer_DISP = ?, EquipNo = ?, EquipName = ?, Location = ?, SiteName = ?, " &
            "FAN_TYPE = ?, Qty = ?, Qty_StandBy = ?, [Date] = ?, Prepared = ?, Checked = ?, Approved = ?, UserName = ?, Remark = ?, Reference = ? WHERE PrjNo = ?" & WHERE_ADD_USER_ID(), PROJECT_CNN())
        For Each V As Object In New Object() {Customer_DISP.Text, EquipNo.Text, EquipName.Text, Location_.Text, SiteName.Text,
                FAN_TYPE.SelectedIndex + 1, Val(Qty.Text), Val(Qty_StandBy.Text), Format(C_DATE.Value, "yyyy-MM-dd"), Prepared.Text, Checked.Text, Approved.Text, UserName.Text,
                Remark.Text, Reference.Text, Val(PrjNo.Text)}
            CMD.Parameters.AddWithValue("?", V)
        Next
        CMD.ExecuteNonQuery()
        M_Frm.PROJECT_TREE()
        BT_SEARCH_Click(sender, e)
    End Sub

    ''' <summary>Deletes the picked project with all its parts.</summary>
    Private Sub BT_PRJ_DELETE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_PRJ_DELETE.Click
        If Val(PrjNo.Text) <= 0 Then Exit Sub
        If MsgBox(EquipNo.Text & " 프로젝트를 삭제하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
        DELETE_DESIGN_DB(PrjNo.Text)
        M_Frm.PROJECT_TREE()
        BT_SEARCH_Click(sender, e)
    End Sub

End Class
End Namespace
