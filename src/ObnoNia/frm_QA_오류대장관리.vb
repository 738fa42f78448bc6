' A form for keeping a QA error ledger stored in the _J_QA_ERROR_T table. Rows are loaded into
' Master_table, which is bound to DataGridView. DISP_T copies the current grid row into the edit
' controls whenever the selection, a click or a key changes it. The add, update and delete buttons
' run parameterized OleDb commands on PROJECT_CNN, then call DATA_T_DISP to reload the grid. bt검색
' reloads the same table filtered by up to three LIKE conditions.
Namespace ObnoNia
Public Class frm_QA_오류대장관리
    ''' <summary>
    ''' Shared by DATA_T_DISP and bt검색. Both clear and refill it, so the grid's DataSource always
    ''' points at this one table.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    ''' <summary>
    ''' Scratch SQL text reused by several methods. Each one assigns it in full before use, so no
    ''' query depends on an earlier value.
    ''' </summary>
    Dim SQL As String
    ''' <summary>
    ''' Filled only by the delete handler, from the current grid row rather than from the ledger
    ''' number textbox.
    ''' </summary>
    Dim ERROR_NO As String

    Dim 첨부화일_FILE_NAME As String = ""
    ''' <summary>
    ''' Upload panel tied to the ledger-number textbox, created once when the form loads.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    Private Sub frm_AncaOrgData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "오류대장관리", TB_오류대장번호, Nothing, "")

        Call LOAD_거래처(Cb발주처_검색, False, False)
        Call LOAD_거래처(Cb발주처, False, False)
    End Sub

    Private Sub DATA_T_DISP()
        ' On success execution falls through to ERROR_PROC, where Err.Number is 0, so no message
        ' appears.
        On Error GoTo ERROR_PROC

        SQL = "SELECT *  FROM  _J_QA_ERROR_T order by 1 DESC"
        Dim adapter As System.Data.Common.DbDataAdapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        commandbuilder = New OleDb.OleDbCommandBuilder(adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Cleared first so that Fill starts from an empty table instead of adding to the previous
        ' load.
        Master_table.Clear()

        adapter.Fill(Master_table)
        DataGridView.DataSource = Master_table
        ' Refreshes the edit controls from whichever row is current after rebinding.
        DISP_T()

ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]",, )
            Exit Sub
        End If
    End Sub

    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click
        Call DATA_SAVE(True)
    End Sub

    Sub DATA_SAVE(INSERT_BOOL As Boolean)
        On Error GoTo PROC_ERR
        Dim EBOM_NAME As String = "DATA_SAVE"
        Dim command As OleDb.OleDbCommand

        Dim 주문서TABLE As String = "_J_QA_ERROR_T"

        If INSERT_BOOL Then
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub
            ' The new number must be in the textbox before ADD_ERROR_PARAMETERS runs, because that
            ' method reads ERROR_NO from this control.
            Me.TB_오류대장번호.Text = GET_ERROR_NO()
            Dim MASTER_SQL As String = "INSERT INTO [" & 주문서TABLE & "] (" &
                "ERROR_NO, CREATE_DATE, ERROR_CUST, ERROR_DEPT, ERROR_ORDER, ERROR_TEXT, " &
                "ERROR_CAUSE, ERROR_RECOVERY, ERROR_MEASURES, ERROR_COST_MAN, ERROR_COST_MATERIAL)"
            SQL = " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            command = New OleDb.OleDbCommand(MASTER_SQL & SQL, PROJECT_CNN)
            ' OleDb matches "?" placeholders by position, not by name. The parameter order must
            ' match the eleven columns listed above.
            ADD_ERROR_PARAMETERS(command)
            command.ExecuteNonQuery()
        Else
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub
            SQL = " UPDATE " & 주문서TABLE & " SET " &
                "ERROR_NO = ?, CREATE_DATE = ?, ERROR_CUST = ?, ERROR_DEPT = ?, ERROR_ORDER = ?, ERROR_TEXT = ?, " &
                "ERROR_CAUSE = ?, ERROR_RECOVERY = ?, ERROR_MEASURES = ?, ERROR_COST_MAN = ?, ERROR_COST_MATERIAL = ?"
            ' The WHERE value is added last, after the eleven SET values, so it binds to this
            ' final placeholder. Since ERROR_NO is both set and matched from the same textbox, the
            ' key itself does not change.
            SQL = SQL & vbCrLf & " WHERE ERROR_NO = ?"
            command = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
            ADD_ERROR_PARAMETERS(command)
            command.Parameters.AddWithValue("@ERROR_NO", TB_오류대장번호.Text)
            command.ExecuteNonQuery()
        End If

        ' Reloading after a save makes the grid show the stored row, and DISP_T rewrites the
        ' controls from it.
        Call DATA_T_DISP()
        MsgBox("정상등록되었습니다.")
PROC_ERR:
        ' Unlike the other handlers, this one reports only the routine name, not the error number
        ' or text.
        If Err.Number <> 0 Then MY_MSGBOX("Error Modul Name" & vbCrLf & EBOM_NAME, "", "")

    End Sub

    Private Sub ADD_ERROR_PARAMETERS(command As OleDb.OleDbCommand)
        command.Parameters.AddWithValue("@ERROR_NO", TB_오류대장번호.Text)
        command.Parameters.AddWithValue("@CREATE_DATE", TB_발생일자.Text)
        command.Parameters.AddWithValue("@ERROR_CUST", Cb발주처.Text)
        command.Parameters.AddWithValue("@ERROR_DEPT", CB_발생부서.Text)
        command.Parameters.AddWithValue("@ERROR_ORDER", TB_주문서번호.Text)
        command.Parameters.AddWithValue("@ERROR_TEXT", TB_오류현황.Text)
        command.Parameters.AddWithValue("@ERROR_CAUSE", TB_발생원인.Text)
        command.Parameters.AddWithValue("@ERROR_RECOVERY", TB_처리내용.Text)
        command.Parameters.AddWithValue("@ERROR_MEASURES", TB_방지대책.Text)
        ' Commas added for display by DISP_T are stripped first, because Val stops at the first
        ' comma. For example, Val("1,234") gives 1, while Val("1234") gives 1234.
        command.Parameters.AddWithValue("@ERROR_COST_MAN", Val(TB_인건비.Text.Replace(",", "")))
        command.Parameters.AddWithValue("@ERROR_COST_MATERIAL", Val(TB_자재비.Text.Replace(",", "")))
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView.KeyUp
        DISP_T()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BT_UPDATE.Click
        Call DATA_SAVE(False)
    End Sub

    Sub DISP_T()
        On Error GoTo PROC_ERR
        ' Leaves the controls untouched when the grid is empty or has no current row.
        If DataGridView.RowCount <= 0 Or DataGridView.CurrentRow Is Nothing Then Exit Sub

        ' Each call pairs one edit control with a column of the current row, so adding a column to
        ' the form means adding a line here and in ADD_ERROR_PARAMETERS.
        Grid_Data(DataGridView, TB_오류대장번호.Text, "ERROR_NO", -1)
        Grid_Data(DataGridView, TB_발생일자.Text, "CREATE_DATE", -1)
        Grid_Data(DataGridView, Cb발주처.Text, "ERROR_CUST", -1)
        Grid_Data(DataGridView, CB_발생부서.Text, "ERROR_DEPT", -1)
        Grid_Data(DataGridView, TB_주문서번호.Text, "ERROR_ORDER", -1)
        Grid_Data(DataGridView, TB_오류현황.Text, "ERROR_TEXT", -1)
        Grid_Data(DataGridView, TB_발생원인.Text, "ERROR_CAUSE", -1)
        Grid_Data(DataGridView, TB_처리내용.Text, "ERROR_RECOVERY", -1)
        Grid_Data(DataGridView, TB_인건비.Text, "ERROR_COST_MAN", -1)
        ' Shown with thousands separators. The save path undoes this with Replace(",", "") before
        ' Val.
        TB_인건비.Text = Format(Val(TB_인건비.Text), "##,###,###.###")

        Grid_Data(DataGridView, TB_자재비.Text, "ERROR_COST_MATERIAL", -1)
        TB_자재비.Text = Format(Val(TB_자재비.Text), "##,###,###.###")

        Grid_Data(DataGridView, TB_방지대책.Text, "ERROR_MEASURES", -1)
        Grid_Data(DataGridView, TB_첨부화일.Text, "ERROR_FILE_NAME", -1)

PROC_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]",, )
            Exit Sub
        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView.Click
        Call DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ERROR_PROC
        ' Nothing is deleted unless a row is current and the user confirms.
        If DataGridView.RowCount <= 0 Or DataGridView.CurrentRow Is Nothing = True Then Exit Sub
        If MsgBox("선택한 자료를 삭제하시겠습니까?", vbYesNo, "삭제") = vbNo Then Exit Sub

        ' The key is read from the grid row, so deletion targets the selected row even if the
        ' textbox was edited.
        Grid_Data(DataGridView, ERROR_NO, "ERROR_NO", -1)

        SQL = " DELETE FROM [_J_QA_ERROR_T] " & " WHERE ERROR_NO = ?"

        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        command.Parameters.AddWithValue("@ERROR_NO", ERROR_NO)
        command.ExecuteNonQuery()
        Call DATA_T_DISP()
ERROR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]",, "BTN_DELETE_Click")
            Exit Sub
        End If

    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        Dim 검색갯수 As Integer = 0
        Dim 검색문자 As String = ""
        Dim 검색값 As New List(Of String)
        Dim and_or As String

        ' A single checkbox decides whether all filled conditions must hold (AND) or any one of
        ' them (OR).
        If cbAND검색.Checked Then
            and_or = " and "
        Else
            and_or = " or "
        End If
        If Cb발주처_검색.Text <> "" Then
            검색문자 = "[ERROR_CUST] like ? "
            검색값.Add("%" & Cb발주처_검색.Text & "%")
            검색갯수 = 검색갯수 + 1
        End If

        If TB주문서번호검색.Text <> "" Then
            ' The joiner is inserted only between conditions, never before the first. For example,
            ' with a customer and an order number entered and AND checked, the filter becomes
            ' "[ERROR_CUST] like ? and [ERROR_ORDER] like ?" with values "%A%" and "%12%".
            If 검색갯수 > 0 Then 검색문자 = 검색문자 & and_or
            검색문자 = 검색문자 & "[ERROR_ORDER] like ? "
            검색값.Add("%" & TB주문서번호검색.Text & "%")
            검색갯수 = 검색갯수 + 1
        End If

        If TB오류대장검색.Text <> "" Then
            If 검색갯수 > 0 Then 검색문자 = 검색문자 & and_or
            검색문자 = 검색문자 & "[ERROR_NO] like ? "
            검색값.Add("%" & TB오류대장검색.Text & "%")
            검색갯수 = 검색갯수 + 1
        End If

        SQL = "SELECT *  FROM  _J_QA_ERROR_T "
        ' With every search box empty, no WHERE clause is added and the full list is loaded.
        If 검색문자 <> "" Then SQL = SQL & vbCrLf & " Where " & 검색문자
        SQL = SQL & vbCrLf & " order by 1 DESC"

        Dim adapter As System.Data.Common.DbDataAdapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        For Each 값 As String In 검색값
            ' The values are added in the same order their placeholders were appended. The "?"
            ' name is not used for matching.
            adapter.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("?", 값))
        Next
        commandbuilder = New OleDb.OleDbCommandBuilder(adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Master_table.Clear()

        adapter.Fill(Master_table)
        DataGridView.DataSource = Master_table

        ' Captions are set after binding. Each column name must exist in the query result for
        ' these lookups to succeed.
        DataGridView.Columns("ERROR_NO").HeaderText = "오류대장번호"
        DataGridView.Columns("CREATE_DATE").HeaderText = "발생일자"
        DataGridView.Columns("ERROR_CUST").HeaderText = "발주처"
        DataGridView.Columns("ERROR_DEPT").HeaderText = "발생부서"
        DataGridView.Columns("ERROR_ORDER").HeaderText = "주문서번호"
        DataGridView.Columns("ERROR_TEXT").HeaderText = "오류현황"
        DataGridView.Columns("ERROR_CAUSE").HeaderText = "발생원인"
        DataGridView.Columns("ERROR_RECOVERY").HeaderText = "처리내용"
        DataGridView.Columns("ERROR_COST_MAN").HeaderText = "인건비"
        DataGridView.Columns("ERROR_COST_MATERIAL").HeaderText = "자재비"
        DataGridView.Columns("ERROR_MEASURES").HeaderText = "방지대책"
        DataGridView.Columns("ERROR_FILE_NAME").HeaderText = "첨부화일"

        Call DISP_T()
    End Sub

    Private Sub QA_ERROR_T_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView.SelectionChanged
        Call DISP_T()
    End Sub

    Private Sub TB주문서선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문서선택.Click
        Dim 주문서 As New frm_SA_주문서검색
        주문서.GUBUN_CHK_FALSE()
        주문서.Cb발주처_검색.Text = Cb발주처.Text

        주문서.ShowDialog()
        ' ShowDialog blocks until the search form closes, so the order number is read only after
        ' the user has finished choosing.
        TB_주문서번호.Text = 주문서.주문번호(True)
    End Sub

    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        엑셀출력_GRID("", DataGridView, Nothing)
    End Sub

End Class
End Namespace
