Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_MainProject

    ''' <summary>Lists the projects that WHERE_SQL picks (a condition the callers build from project numbers) in DataGridViewEQUIP,
    ''' with the automatic drawing state as text (1 설계요청, 2 완료, 3 오류).</summary>
    Sub SEARCH_PROJECT(ByVal WHERE_SQL As String)
        Dim SQL As String = "SELECT PrjNo, Customer, PrjName, EquipNo, EquipName, " &
            "CASE AUTO_DWG WHEN 1 THEN '설계요청' WHEN 2 THEN '완료' WHEN 3 THEN '오류' ELSE '' END AS AUTO_DWG, DWG_WORK_FILE_NAME " &
            "FROM _PrjInfo WHERE " & WHERE_SQL & " ORDER BY PrjNo"
        Dim DT As New DataTable
        Dim ADAPTER As New OleDbDataAdapter(New OleDbCommand(SQL, CNN()))
        ADAPTER.Fill(DT)
        DataGridViewEQUIP.DataSource = DT
    End Sub

End Class
End Namespace
