' Fills the internal-audit form's year and department pickers from the database, then loads a
' year's audit plan into a grid. On load, department names are read first into the shared 부서명
' array, which later seeds one grid row per team when a year has no saved rows. Years come from
' TABLE_NAME and always include the current year at the top. All readers use the shared
' PROJECT_CNN, which must already be open for ExecuteReader to work.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form

    Sub 감사년도_INIT_()
        감사계획서_년도.Items.Clear()
        감사체크리스트_년도.Items.Clear()
        감사결과_년도.Items.Clear()
        감사종합_년도.Items.Clear()

        Dim ORACLE_CNN As OleDbCommand
        Dim ORACLE_READER As OleDbDataReader
        Dim SQL As String

        SQL = "SELECT DISTINCT 년도 AS 년도 FROM [" & TABLE_NAME & "] ORDER BY 년도 DESC"
        ORACLE_CNN = New OleDbCommand(SQL, PROJECT_CNN)
        ORACLE_READER = ORACLE_CNN.ExecuteReader
        감사계획서_년도.Items.Add(Now.Year)
        감사체크리스트_년도.Items.Add(Now.Year)
        감사결과_년도.Items.Add(Now.Year)
        감사종합_년도.Items.Add(Now.Year)

        While ORACLE_READER.Read

            If ORACLE_READER("년도") <> Now.Year Then
                감사계획서_년도.Items.Add(ORACLE_READER("년도"))
                감사체크리스트_년도.Items.Add(ORACLE_READER("년도"))
                감사결과_년도.Items.Add(ORACLE_READER("년도"))
                감사종합_년도.Items.Add(ORACLE_READER("년도"))
            End If
        End While

        ORACLE_READER.Close()
    End Sub

    Sub 부서명_INIT_()
        Dim ORACLE_CNN As OleDbCommand
        Dim ORACLE_READER As OleDbDataReader

        Dim SQL As String
        Dim SqlName As String
        Dim I As Integer

        SQL = "SELECT DISTINCT mem_part FROM [tbl_member] "
        ORACLE_CNN = New OleDbCommand(SQL, PROJECT_CNN)
        ORACLE_READER = ORACLE_CNN.ExecuteReader

        SqlName = ""
        Try
            While ORACLE_READER.Read

                ' Wrapping both sides in commas makes the match whole-name only, so a stored "QA"
                ' is not taken as present just because "QA2" was already collected; blank names
                ' are also skipped.
                If ORACLE_READER("mem_part") & "" = "" OrElse ("," & SqlName & ",").Contains("," & ORACLE_READER("mem_part") & ",") Then

                Else
                    If SqlName <> "" Then SqlName += ","
                    SqlName += ORACLE_READER("mem_part")
                End If
            End While
        Finally
            ORACLE_READER.Close()
        End Try


        부서명 = SqlName.Split(",")

        체크리스트_작성부서.Items.Clear()
        체크리스트_대상부서.Items.Clear()

        For I = 0 To 부서명.GetUpperBound(0)
            체크리스트_작성부서.Items.Add(부서명(I))
            체크리스트_대상부서.Items.Add(부서명(I))
        Next
    End Sub

    Private Sub frm_QA_내부감사_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        부서명_INIT_()
        감사년도_INIT_()

        DISP_감사체크리스트_FIRST()

        DISP_감사결과_FIRST()

        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "내부감사", 감사번호, Nothing, "")

    End Sub

    Private Sub 감사계획서_년도_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 감사계획서_년도.SelectedIndexChanged
        Dim strsql As String
        strsql = "SELECT [팀명], [_1월],[_2월],[_3월],[_4월],[_5월],[_6월],[_7월],[_8월],[_9월],[_10월],[_11월],[_12월],[감사적용]  "
        strsql = strsql & vbCrLf & "FROM [" & TABLE_NAME & "] where  년도 = ?"
        Dim komm As OleDbDataAdapter = New OleDbDataAdapter(strsql, PROJECT_CNN)
        ' OleDb placeholders are positional, so this value fills the single ? whatever the
        ' parameter name is.
        komm.SelectCommand.Parameters.AddWithValue("@년도", 감사계획서_년도.Text)
        ' The builder derives insert, update and delete commands from this single-table SELECT for
        ' the adapter.
        commandbuilder = New OleDbCommandBuilder(komm)

        Dim Datatable1 As New DataTable
        Dim ROW As DataRow
        Datatable1.Locale = System.Globalization.CultureInfo.InvariantCulture
        Datatable1.Clear()

        komm.Fill(Datatable1)


        Dim i As Integer

        ' With no saved row for that year, each team's row is filled and added to the table before
        ' the grid is bound to it.
        If Datatable1.Rows.Count = 0 Then

            For i = 0 To 부서명.GetUpperBound(0)
                Datatable1.NewRow()
                ROW = Datatable1.NewRow()
                ROW("팀명") = 부서명(i)

                Datatable1.Rows.Add(ROW)
            Next
        End If

        DataGridView감사년도.DataSource = Datatable1

        For i = 1 To 12
            ' Turns a column named like "_3월" into the header "3 월".
            DataGridView감사년도.Columns("_" & i & "월").HeaderText = i & " 월"
        Next

    End Sub
End Class
End Namespace
