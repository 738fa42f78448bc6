' Windows form for maintaining the rows of one table through a grid and a set of same-named text
' boxes, over the shared OLE DB connection PROJECT_CNN. Searching fills Master_table and binds it
' to GridViewList. Each selection change copies the current grid row into the text boxes through
' DISP_T. The add and update buttons both go through DATA_SAVE, which runs a parameterized INSERT
' or UPDATE and then reloads the grid or patches the current row. Deletion removes a row by 관리번호
' and then reloads the grid. An upload panel is attached to the 관리번호 text box when the form loads.
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_QA_연구소과제관리

    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim SQL As String
    Private My_UPLOAD_첨부화일 As Module_UPLOAD_FILE.My_UPLOAD_첨부화일
    ''' <summary>
    ''' This one name drives the SELECT, INSERT, UPDATE, key generation and delete, so changing it
    ''' retargets every operation on the form.
    ''' </summary>
    Dim TABLE_NAME As String = "_QA_RND_T"
    Dim My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    Private Sub frm_QA_연구소과제관리_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Built once per form load and handed the 관리번호 text box rather than its current value.
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "연구소과제", 관리번호, Nothing, "")
    End Sub


#Region " Master table[ SEARCH_DATA_GRID ] "
    ''' <summary>
    ''' A SEARCH_TEXT argument takes priority over the search box; when both are empty no WHERE
    ''' clause is added and every row is loaded. For example, "23" in the search box becomes the
    ''' pattern "%23%" on 관리번호.
    ''' </summary>
    Public Sub SSEARCH_DATA_GRID(Optional ByVal SEARCH_TEXT As String = "")
        Dim MasterAdapter As System.Data.Common.DbDataAdapter
        Dim SQL_Grid As String = "SELECT [관리번호]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[시작년도]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[완료년도]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[과제명]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[주관기관]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[진행현황]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[채택여부]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[진행율]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[현상태]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[완료여부]"
        SQL_Grid = SQL_Grid & vbCrLf & ",[비고]"

        SQL_Grid = SQL_Grid & vbCrLf & "FROM  " & TABLE_NAME

        ' OLE DB binds "?" placeholders by position, so this single placeholder is matched by the
        ' single parameter added below, which is added only when SEARCH_TEXT is non-empty.
        If SEARCH_TEXT <> "" Then
            SQL_Grid = SQL_Grid & vbCrLf & "WHERE [관리번호] LIKE ?"
        ElseIf TB_관리번호_검색.Text <> "" Then
            SQL_Grid = SQL_Grid & vbCrLf & "WHERE [관리번호] LIKE ?"
            SEARCH_TEXT = TB_관리번호_검색.Text
        End If

        MasterAdapter = New System.Data.OleDb.OleDbDataAdapter(SQL_Grid, PROJECT_CNN)
        If SEARCH_TEXT <> "" Then CType(MasterAdapter, System.Data.OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@관리번호", "%" & SEARCH_TEXT & "%")
        commandbuilder = New System.Data.OleDb.OleDbCommandBuilder(MasterAdapter)

        Master_table.Locale() = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing first makes each search replace the grid contents instead of adding to the rows
        ' already loaded.
        Master_table.Clear()
        MasterAdapter.Fill(Master_table)
        GridViewList.DataSource = Master_table
    End Sub
#End Region

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        SSEARCH_DATA_GRID()
    End Sub

    '현제 그리드가 가르키는 Table셋팅
    Sub DISP_T()
        On Error GoTo ERR_
        ' Leaves the text boxes unchanged when the grid is empty or has no current row.
        If GridViewList.RowCount <= 0 Or GridViewList.CurrentRow Is Nothing Then Exit Sub
        ' Each call pairs a text box with the grid column of the same name, with -1 passed as the
        ' last argument throughout.
        Grid_Data(GridViewList, 관리번호.Text, "관리번호", -1)
        Grid_Data(GridViewList, 시작년도.Text, "시작년도", -1)
        Grid_Data(GridViewList, 완료년도.Text, "완료년도", -1)
        Grid_Data(GridViewList, 과제명.Text, "과제명", -1)
        Grid_Data(GridViewList, 주관기관.Text, "주관기관", -1)
        Grid_Data(GridViewList, 진행현황.Text, "진행현황", -1)
        Grid_Data(GridViewList, 채택여부.Text, "채택여부", -1)
        Grid_Data(GridViewList, 진행율.Text, "진행율", -1)
        Grid_Data(GridViewList, 현상태.Text, "현상태", -1)
        Grid_Data(GridViewList, 완료여부.Text, "완료여부", -1)
        Grid_Data(GridViewList, 비고.Text, "비고", -1)
' A normal run falls through to here with Err.Number at 0, so the message appears only after a
' jump from On Error.
ERR_:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub GridViewList_SelectionChanged(sender As Object, e As EventArgs) Handles GridViewList.SelectionChanged
        DISP_T()
    End Sub

    ''' <summary>
    ''' On insert, a new key from GET_일련번호 is written into the 관리번호 box before the parameters are
    ''' read. On update, the row is matched by whatever that box currently holds.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ERR_
        Const PROGRAM_ID = "DATA_SAVE"

        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub
            관리번호.Text = GET_일련번호(TABLE_NAME, "관리번호")
            SQL = "INSERT INTO [" & TABLE_NAME & "] ([관리번호], [시작년도], [완료년도], [과제명], [주관기관], [진행현황], [채택여부], [진행율], [현상태], [완료여부], [비고])"
            SQL = SQL & vbCrLf & " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Else
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub
            SQL = " UPDATE " & TABLE_NAME & " SET "
            SQL = SQL & "[시작년도] = ?, [완료년도] = ?, [과제명] = ?, [주관기관] = ?, [진행현황] = ?, [채택여부] = ?, [진행율] = ?, [현상태] = ?, [완료여부] = ?, [비고] = ?"
            SQL = SQL & vbCrLf & " WHERE 관리번호 = ?"
        End If

        ' Parameters bind by position, so their order must follow the "?" order. The key comes
        ' first for INSERT and last for UPDATE; moving either key line would shift every value
        ' into the wrong column.
        Dim cmd As New OleDbCommand(SQL, PROJECT_CNN)
        If INSERT_BOOL = True Then cmd.Parameters.AddWithValue("@관리번호", 관리번호.Text)
        cmd.Parameters.AddWithValue("@시작년도", 시작년도.Text)
        cmd.Parameters.AddWithValue("@완료년도", 완료년도.Text)
        cmd.Parameters.AddWithValue("@과제명", 과제명.Text)
        cmd.Parameters.AddWithValue("@주관기관", 주관기관.Text)
        cmd.Parameters.AddWithValue("@진행현황", 진행현황.Text)
        cmd.Parameters.AddWithValue("@채택여부", 채택여부.Text)
        cmd.Parameters.AddWithValue("@진행율", 진행율.Text)
        cmd.Parameters.AddWithValue("@현상태", 현상태.Text)
        cmd.Parameters.AddWithValue("@완료여부", 완료여부.Text)
        cmd.Parameters.AddWithValue("@비고", 비고.Text)
        If INSERT_BOOL = False Then cmd.Parameters.AddWithValue("@관리번호", 관리번호.Text)
        cmd.ExecuteNonQuery()

        ' An insert reloads the whole grid so the new row appears, with any search-box filter
        ' applied. An update only overwrites the current grid row from the text boxes, without
        ' querying again.
        If INSERT_BOOL = True Then
            SSEARCH_DATA_GRID()
        Else
            Grid_Set_Data(GridViewList, 관리번호.Text, "관리번호", -1)
            Grid_Set_Data(GridViewList, 시작년도.Text, "시작년도", -1)
            Grid_Set_Data(GridViewList, 완료년도.Text, "완료년도", -1)
            Grid_Set_Data(GridViewList, 과제명.Text, "과제명", -1)
            Grid_Set_Data(GridViewList, 주관기관.Text, "주관기관", -1)
            Grid_Set_Data(GridViewList, 진행현황.Text, "진행현황", -1)
            Grid_Set_Data(GridViewList, 채택여부.Text, "채택여부", -1)
            Grid_Set_Data(GridViewList, 진행율.Text, "진행율", -1)
            Grid_Set_Data(GridViewList, 현상태.Text, "현상태", -1)
            Grid_Set_Data(GridViewList, 완료여부.Text, "완료여부", -1)
            Grid_Set_Data(GridViewList, 비고.Text, "비고", -1)
        End If
        MsgBox("정상등록되었습니다.")
' An error skips the success message and reports this routine's PROGRAM_ID instead.
ERR_:
        If Err.Number <> 0 Then MY_MSGBOX("Error Modul Name" & vbCrLf & PROGRAM_ID, "", "")
    End Sub

    Private Sub btADD_Click(sender As Object, e As EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub

    Private Sub BT_UPDATE_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)
    End Sub

    Private Sub BTN_DELETE_Click(sender As Object, e As EventArgs) Handles BTN_DELETE.Click
        ' The key is inlined into the filter with single quotes doubled, so O'K becomes 'O''K'. On
        ' success, the grid is reloaded and DISP_T refills the boxes from the new current row.
        If DELETE_일련번호(TABLE_NAME, "관리번호 = '" & Replace(관리번호.Text, "'", "''") & "'", True) = True Then SSEARCH_DATA_GRID() : DISP_T()
    End Sub

    Private Sub BT_EXCELL_Click(sender As Object, e As EventArgs) Handles BT_EXCELL.Click
        엑셀출력_GRID("", GridViewList, Nothing)
    End Sub
End Class
End Namespace
