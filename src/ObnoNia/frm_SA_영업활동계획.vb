Imports _Db_Process_
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.IO
Namespace ObnoNia
''' <summary>
''' Edits sales-activity plan records: a master row in __SALES_ACTION_T plus dated detail lines in
''' __SALES_ACTION_DETAIL_T. Searching fills DataGridView from the master table. Selecting a row
''' copies its columns into the edit controls and reloads DataGridViewList with that document's
''' detail lines. Saving writes the master row first and then rebuilds the detail lines under the
''' same DOC_NO.
''' </summary>
Public Class frm_SA_영업활동계획

    '영업활동계획서 2007.09

    Dim TB발주예정일 As String
    Dim OPEN일정서화일 As String

    ''' <summary>
    ''' These are late-bound Excel objects kept at form level. They are assigned only in
    ''' bt_엑셀출력_Click, and the opened workbook stays referenced after that handler returns.
    ''' </summary>
    Dim ExcelApp
    Dim xlBook
    Dim mysheet

    ''' <summary>
    ''' Each query replaces this with a new DataTable and rebinds it to DataGridView, so the grid
    ''' always shows the latest query only. DATA_table_Detail does the same for DataGridViewList.
    ''' </summary>
    Dim DATA_table As New DataTable
    Dim DATA_table_Detail As New DataTable

    ''' <summary>
    ''' The default -1 means the form was opened normally. The opener must set a value of 0 or more
    ''' before the form loads, because Load checks it once to decide whether to call CONNECT_FRM.
    ''' </summary>
    Public CONNECT As Integer = -1 '고객담당자에서 오픈될때 사용되는 변수이다.
    Public CONNECT_거래처 As String = ""                         '고객담당자에서 오픈될때 사용되는 변수이다.
    Public CONNECT_고객담당자 As String = ""                         '고객담당자에서 오픈될때 사용되는 변수이다.
    Public CONNECT_번호검색 As String = "" '고객담당자에서 오픈될때 사용되는 변수이다.

    ''' <summary>
    ''' This is the master column list shared by every master SELECT. The column names passed to
    ''' Grid_Data and Grid_Set_Data below are these same names, so renaming a column here means
    ''' changing those calls too.
    ''' </summary>
    Public SELECT_STRING As String = " DOC_NO, 거래처, 구분, 담당자, 목표, 시작일, 종료일, 활동일시, 활동대상, 활동장소, 홍보방법, 기대성과, 지적사항 "
    ''' <summary>
    ''' These are the detail columns. DETAIL_SAVE and the Excel export read detail grid cells by
    ''' these same four names.
    ''' </summary>
    Public SELECT_STRING_SUB As String = " 날짜, 시간, 내용, 비고 "
    ''' <summary>
    ''' INSERT and UPDATE use TABLE_NAME, while the SELECT statements hard-code the same table name.
    ''' </summary>
    Public TABLE_NAME As String = "__SALES_ACTION_T"
    Public TABLE_NAME_DETAIL As String = "__SALES_ACTION_DETAIL_T"

    ''' <summary>
    ''' The lookup combos are filled before any CONNECT load. The detail grid is then bound with
    ''' CLEAR=True, which gives it its columns while no document has been chosen.
    ''' </summary>
    Private Sub frm_일정서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)


        Call LOAD_부서명부담당자("", Cb담당자검색)
        Call LOAD_부서명부담당자("", 담당자)

        Call LOAD_거래처(Cb거래처_검색, False, False)
        Call LOAD_거래처(거래처, False, False)

        Call LOAD_거래처_GROUP(구분)

        Me.Text = "담당자별 영업활동계획 => " & 계약매출_SUM(0, "00", False)

        '프로젝트등록계획서에서 들어오는경우
        '해당번호에 해당하는 자료를 DISPLAY해준다.
        If CONNECT >= 0 Then Call CONNECT_FRM()

        '상세리스트
        Call DISP_DATA_DETAIL(True)
    End Sub


    ''' <summary>
    ''' Loads the single master row whose DOC_NO equals CONNECT. The integer is concatenated into
    ''' the SQL text, and the result replaces the grid's data source.
    ''' </summary>
    Public Sub CONNECT_FRM()
        Dim SELECT_Query As String
        Dim ComDbData As DbDataAdapter

        Dim data_No As Integer = 0
        SELECT_Query = "SELECT " & SELECT_STRING & " FROM [__SALES_ACTION_T] "
        SELECT_Query = SELECT_Query & " WHERE [DOC_NO] = " & CONNECT

        DATA_table = New DataTable
        ComDbData = New OleDb.OleDbDataAdapter(SELECT_Query, CNN())

        ' Invariant culture fixes how the DataTable compares and sorts strings, whatever the
        ' user's locale. The same setting is repeated for every table this form fills.
        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()

        ComDbData.Fill(DATA_table)
        Me.DataGridView.DataSource = DATA_table

    End Sub

    ''' <summary>
    ''' Pressing Enter (KeyCode 13) in either search combo or in the end-date box runs the search
    ''' and then moves focus to the 거래처 edit control.
    ''' </summary>
    Private Sub Cb거래처_검색_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cb거래처_검색.KeyUp, Cb담당자검색.KeyUp, TB일정종료일.KeyUp
        Select Case e.KeyCode
            Case 13
                DATA_DISP()
                거래처.Focus()
        End Select
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        DATA_DISP()
    End Sub
    ''' <summary>
    ''' Builds a WHERE clause from the non-empty filters only. data_no counts the clauses added so
    ''' far, so the AND/OR connector goes only between clauses. Values are positional '?'
    ''' parameters, so Params must be filled in clause order. Example: customer "A" and manager "B"
    ''' with cbAND검색 unchecked give "[거래처] like ? or [담당자] like ?" with parameters %A% and %B%.
    ''' </summary>
    Sub DATA_DISP()

        Dim SELECT_Query As String
        Dim VALUE1 As String
        Dim VALUE2 As String
        Dim ComDbData As DbDataAdapter
        Dim and_or_STRING As String
        Dim data_no As Integer = 0
        Dim Params As New List(Of String)

        SELECT_Query = "SELECT " & SELECT_STRING & " FROM __SALES_ACTION_T "

        If cbAND검색.Checked = True Then
            and_or_STRING = " and " 'and검색
        Else
            and_or_STRING = " or " 'or검색
        End If

        VALUE1 = ""
        '거래처
        If Cb거래처_검색.Text <> "" Then
            ' Wrapping the text in % on both sides makes this a substring match anywhere in the
            ' column.
            VALUE1 = "[거래처] like ? "
            Params.Add("%" & Cb거래처_검색.Text & "%")
            data_no = data_no + 1
        End If
        '담당자
        If Cb담당자검색.Text <> "" Then
            If data_no > 0 Then VALUE1 = VALUE1 & and_or_STRING
            VALUE1 = VALUE1 & "[담당자] like ? "
            Params.Add("%" & Cb담당자검색.Text & "%")
            data_no = data_no + 1
        End If
        '시작일
        If TB일정시작일.Text <> "" And TB일정종료일.Text <> "" Then
            If data_no > 0 Then VALUE1 = VALUE1 & and_or_STRING
            VALUE1 = VALUE1 & "( [시작일] >= ? and  [종료일] <= ? ) "
            Params.Add(TB일정시작일.Text)
            ' Appending "9" widens a text comparison. Example: end date "200709" becomes
            ' "2007099"; a stored "20070915" matches at "200709" and then '1' < '9', so every day
            ' of that month passes "<=".
            Params.Add(TB일정종료일.Text & "9")
            data_no = data_no + 1
        ElseIf TB일정시작일.Text <> "" Then
            If data_no > 0 Then VALUE1 = VALUE1 & and_or_STRING
            VALUE1 = VALUE1 & "( [시작일] >= ? ) "
            Params.Add(TB일정시작일.Text)
            data_no = data_no + 1
        ElseIf TB일정종료일.Text <> "" Then
            If data_no > 0 Then VALUE1 = VALUE1 & and_or_STRING
            VALUE1 = VALUE1 & "( [종료일] <= ? ) "
            Params.Add(TB일정종료일.Text & "9")
            data_no = data_no + 1
        End If

        ' With no filters there is no WHERE, so the whole table is returned in DOC_NO descending
        ' order.
        If data_no > 0 Then VALUE1 = " WHERE " & VALUE1

        SELECT_Query = SELECT_Query & VALUE1 & " ORDER BY [DOC_NO] desc"

        DATA_table = New DataTable
        Dim SelectCmd As New OleDb.OleDbCommand(SELECT_Query, CNN())
        ' OleDb binds '?' placeholders by position and ignores the names, so the list order is
        ' what matters.
        For Each Param As String In Params
            SelectCmd.Parameters.AddWithValue("?", Param)
        Next
        ComDbData = New OleDb.OleDbDataAdapter(SelectCmd)

        DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table.Clear()

        ComDbData.Fill(DATA_table)
        Me.DataGridView.DataSource = DATA_table

        ' On an empty result, DOC_NO is cleared and the detail grid emptied so stale detail lines
        ' are not shown. The other edit controls keep their text.
        If Me.DataGridView.RowCount <= 0 Then
            DOC_NO.Text = ""
            '상세리스트
            Call DISP_DATA_DETAIL(True)
        End If

    End Sub

    ''' <summary>
    ''' Requires both customer and manager. If a record is loaded (DOC_NO not empty), asking first
    ''' matters because the insert creates a new DOC_NO rather than updating the shown one.
    ''' </summary>
    Private Sub BT신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT신규등록.Click

        If 거래처.Text = "" Or 담당자.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Exit Sub
        End If

        '조회된 데이타가 있는경우 추가등록을 할것인지를 묻는다.
        If DOC_NO.Text <> "" Then
            If MsgBox("신규로 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Call MASTER_추가등록()

    End Sub
    ''' <summary>
    ''' UPDATE_MAKE appends each column to the SET list, and only the last call passes True. The row
    ''' is matched by the DOC_NO parameter. An error anywhere, including in DETAIL_SAVE after the
    ''' master UPDATE has already run, jumps to PROC_ERR, which only shows the error number and
    ''' text.
    ''' </summary>
    Public Sub MASTER_수정등록()
        On Error GoTo PROC_ERR

        Dim SQLString As String
        SQLString = " UPDATE " & TABLE_NAME & " SET "
        Call UPDATE_MAKE(SQLString, "DOC_NO", DOC_NO.Text, False)
        Call UPDATE_MAKE(SQLString, "거래처", 거래처.Text, False)
        Call UPDATE_MAKE(SQLString, "구분", 구분.Text, False)
        Call UPDATE_MAKE(SQLString, "담당자", 담당자.Text, False)
        Call UPDATE_MAKE(SQLString, "목표", 목표.Text, False)
        Call UPDATE_MAKE(SQLString, "시작일", 시작일.Text, False)
        Call UPDATE_MAKE(SQLString, "종료일", 종료일.Text, False)
        Call UPDATE_MAKE(SQLString, "활동일시", 활동일시.Text, False)
        Call UPDATE_MAKE(SQLString, "활동대상", 활동대상.Text, False)
        Call UPDATE_MAKE(SQLString, "활동장소", 활동장소.Text, False)
        Call UPDATE_MAKE(SQLString, "홍보방법", 홍보방법.Text, False)
        Call UPDATE_MAKE(SQLString, "기대성과", 기대성과.Text, False)
        Call UPDATE_MAKE(SQLString, "지적사항", 지적사항.Text, True)
        SQLString = SQLString & vbCrLf & " WHERE DOC_NO = ?"
        Dim Cmd As Object = New OleDb.OleDbCommand(SQLString, CNN())
        Cmd.Parameters.AddWithValue("?", DOC_NO.Text)
        Cmd.ExecuteNonQuery()

        Call DETAIL_SAVE()

        MsgBox("정상등록되었습니다.")
        ' With no argument, UPDATE_GRID writes the edit values into the current grid row instead
        ' of querying again.
        Call UPDATE_GRID()

        Exit Sub
PROC_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' _GET_DOC_NO(100) is written into DOC_NO.Text first, because the INSERT, DETAIL_SAVE and
    ''' UPDATE_GRID(-1) all read the key from that control. Copy-create works through this same
    ''' path: the edit controls and detail grid still hold the selected record, and only DOC_NO is
    ''' new.
    ''' </summary>
    Public Sub MASTER_추가등록(Optional ByVal 복사생성 As Boolean = False)
        On Error GoTo PROC_ERR

        Dim SQLString As String
        SQLString = "INSERT INTO [" & TABLE_NAME & "] ("
        Dim InsertString As String = ""
        DOC_NO.Text = _GET_DOC_NO(100)
        Call INSERT_MAKE(SQLString, InsertString, "DOC_NO", DOC_NO.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "거래처", 거래처.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "구분", 구분.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "담당자", 담당자.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "목표", 목표.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "시작일", 시작일.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "종료일", 종료일.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "활동일시", 활동일시.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "활동대상", 활동대상.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "활동장소", 활동장소.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "홍보방법", 홍보방법.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "기대성과", 기대성과.Text, False)
        Call INSERT_MAKE(SQLString, InsertString, "지적사항", 지적사항.Text, True)


        Dim Cmd As Object = New OleDb.OleDbCommand(SQLString & InsertString, PROJECT_CNN())
        Cmd.ExecuteNonQuery()

        Call DETAIL_SAVE()

        MsgBox("정상등록되었습니다.")
        ' A non-zero argument requeries by the new DOC_NO, so after an insert the grid shows only
        ' the new record.
        Call UPDATE_GRID(-1)
        Exit Sub
PROC_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' NO = 0 copies the edit controls into the grid's current row through Grid_Set_Data. Any other
    ''' value queries the database for DOC_NO.Text and rebinds the grid. With no current row,
    ''' CurrentRow.Index raises an error, which goes to PROC_ERR.
    ''' </summary>
    Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        On Error GoTo PROC_ERR

        Dim sql_Q As String
        Dim ComDbData As DbDataAdapter

        If NO = 0 Then
            NO = DataGridView.CurrentRow.Index
        Else
            sql_Q = "SELECT " & SELECT_STRING
            sql_Q = sql_Q & vbCrLf & " FROM __SALES_ACTION_T "
            sql_Q = sql_Q & vbCrLf & " WHERE DOC_NO = ?"
            sql_Q = sql_Q & vbCrLf & " order by DOC_NO desc"

            DATA_table = New DataTable
            Dim SelectCmd As New OleDb.OleDbCommand(sql_Q, CNN())
            SelectCmd.Parameters.AddWithValue("?", DOC_NO.Text)
            ComDbData = New OleDb.OleDbDataAdapter(SelectCmd)

            DATA_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DATA_table.Clear()

            ComDbData.Fill(DATA_table)
            Me.DataGridView.DataSource = DATA_table
            Exit Sub

        End If
        Call Grid_Set_Data(DOC_NO.Text, Me.DataGridView, "DOC_NO", -1)
        Call Grid_Set_Data(거래처.Text, Me.DataGridView, "거래처", -1)
        Call Grid_Set_Data(구분.Text, Me.DataGridView, "구분", -1)
        Call Grid_Set_Data(담당자.Text, Me.DataGridView, "담당자", -1)
        Call Grid_Set_Data(목표.Text, Me.DataGridView, "목표", -1)
        Call Grid_Set_Data(시작일.Text, Me.DataGridView, "시작일", -1)
        Call Grid_Set_Data(종료일.Text, Me.DataGridView, "종료일", -1)
        Call Grid_Set_Data(활동일시.Text, Me.DataGridView, "활동일시", -1)
        Call Grid_Set_Data(활동대상.Text, Me.DataGridView, "활동대상", -1)
        Call Grid_Set_Data(활동장소.Text, Me.DataGridView, "활동장소", -1)
        Call Grid_Set_Data(활동장소.Text, Me.DataGridView, "활동장소", -1)
        Call Grid_Set_Data(홍보방법.Text, Me.DataGridView, "홍보방법", -1)
        Call Grid_Set_Data(기대성과.Text, Me.DataGridView, "기대성과", -1)
        Call Grid_Set_Data(지적사항.Text, Me.DataGridView, "지적사항", -1)

        Exit Sub
PROC_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Clears only the edit controls; both grids keep their data. With DOC_NO empty afterwards,
    ''' DB등록 refuses to update and 신규등록 skips its confirmation.
    ''' </summary>
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        DOC_NO.Text = ""
        거래처.Text = ""
        시작일.Text = ""
        종료일.Text = ""
        구분.Text = ""
        담당자.Text = ""
        TB발주예정일 = ""
        활동일시.Text = ""
        활동대상.Text = ""
        활동장소.Text = ""
        홍보방법.Text = ""
        기대성과.Text = ""
        지적사항.Text = ""
        목표.Text = ""
    End Sub

    ''' <summary>
    ''' An update is allowed only when a record is loaded (DOC_NO not empty). Otherwise the user
    ''' only sees the closing message.
    ''' </summary>
    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        Dim CHK_NO As Integer = 0
        If DOC_NO.Text = "" Then
        Else
            If MsgBox("현재 영업활동을 수정등록 합니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Call MASTER_수정등록()
            Exit Sub
        End If
        MsgBox("영업활동을 선택하신후에 수정등록하세요?")
    End Sub

    ''' <summary>
    ''' Needs a selected record so that the edit controls and detail grid hold data to duplicate
    ''' under a new DOC_NO.
    ''' </summary>
    Private Sub 복사생성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사생성.Click
        If DOC_NO.Text = "" Then
            MsgBox("일정리스트에서 선택하신후에 복사생성하세요?")
            Exit Sub
        End If
        Call MASTER_추가등록(True)

    End Sub

    ''' <summary>
    ''' Copies the current row's columns into the edit controls. The detail reload comes last, so it
    ''' queries with whatever DOC_NO.Text holds after these calls.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        Call Grid_Data(DOC_NO.Text, DataGridView, "DOC_NO", -1)
        Call Grid_Data(거래처.Text, DataGridView, "거래처", -1)
        Call Grid_Data(구분.Text, DataGridView, "구분", -1)
        Call Grid_Data(담당자.Text, DataGridView, "담당자", -1)
        Call Grid_Data(목표.Text, DataGridView, "목표", -1)
        Call Grid_Data(시작일.Text, DataGridView, "시작일", -1)
        Call Grid_Data(종료일.Text, DataGridView, "종료일", -1)
        Call Grid_Data(활동일시.Text, DataGridView, "활동일시", -1)
        Call Grid_Data(활동대상.Text, DataGridView, "활동대상", -1)
        Call Grid_Data(활동장소.Text, DataGridView, "활동장소", -1)
        Call Grid_Data(활동장소.Text, DataGridView, "활동장소", -1)
        Call Grid_Data(홍보방법.Text, DataGridView, "홍보방법", -1)
        Call Grid_Data(기대성과.Text, DataGridView, "기대성과", -1)
        Call Grid_Data(지적사항.Text, DataGridView, "지적사항", -1)
        Call DISP_DATA_DETAIL()

    End Sub
    ''' <summary>
    ''' CLEAR=True filters on the literal '9999999' with no parameter, which binds the detail
    ''' columns without using a chosen document. Otherwise the detail lines are filtered by
    ''' DOC_NO.Text.
    ''' </summary>
    Public Sub DISP_DATA_DETAIL(Optional ByVal CLEAR As Boolean = False)

        Dim SELECT_Query As String
        Dim ComDbData As DbDataAdapter
        SELECT_Query = "SELECT " & SELECT_STRING_SUB & "  FROM " & TABLE_NAME_DETAIL
        If CLEAR = True Then
            SELECT_Query = SELECT_Query & vbCrLf & "WHERE" & "  DOC_NO = '9999999'"
        Else
            SELECT_Query = SELECT_Query & vbCrLf & "WHERE" & "  DOC_NO = ?"
        End If

        DATA_table_Detail = New DataTable
        Dim SelectCmd As New OleDb.OleDbCommand(SELECT_Query, CNN())
        If CLEAR = False Then
            SelectCmd.Parameters.AddWithValue("?", DOC_NO.Text)
        End If
        ComDbData = New OleDb.OleDbDataAdapter(SelectCmd)

        DATA_table_Detail.Locale = System.Globalization.CultureInfo.InvariantCulture
        DATA_table_Detail.Clear()

        ComDbData.Fill(DATA_table_Detail)
        Me.DataGridViewList.DataSource = DATA_table_Detail


    End Sub
    ''' <summary>
    ''' Replaces the detail lines instead of updating them: it deletes every line for DOC_NO, then
    ''' inserts one line per grid row that has a date. SEQ_NO is the grid row index, so skipped rows
    ''' leave gaps; for example, dated rows 0 and 2 with an undated row 1 save SEQ_NO 0 and 2.
    ''' </summary>
    Public Sub DETAIL_SAVE()
        Dim DETAIL_NO As Integer
        Dim SQLString As String
        Dim Cmd
        '기존의 상세내역은 DELETE시키고 재등록한다.

        SQLString = "DELETE FROM " & TABLE_NAME_DETAIL & " WHERE DOC_NO = ?"
        Cmd = New OleDb.OleDbCommand(SQLString, CNN())
        Cmd.Parameters.AddWithValue("?", DOC_NO.Text)
        Cmd.ExecuteNonQuery()

        Dim VAR01, VAR02, VAR03, VAR04 As String
        VAR01 = ""
        VAR02 = ""
        VAR03 = ""
        VAR04 = ""
        '등록 쿼리문 생성영역
        For DETAIL_NO = 0 To DataGridViewList.RowCount - 1
            Call Grid_Data(VAR01, DataGridViewList, "날짜", DETAIL_NO)
            ' A row with an empty 날짜 is not saved at all, even if its time, content or note are
            ' filled in.
            If VAR01 = "" Then GoTo CONTINUE_NEXT
            Call Grid_Data(VAR02, DataGridViewList, "시간", DETAIL_NO)
            Call Grid_Data(VAR03, DataGridViewList, "내용", DETAIL_NO)
            Call Grid_Data(VAR04, DataGridViewList, "비고", DETAIL_NO)

            SQLString = "INSERT INTO [" & TABLE_NAME_DETAIL & "] ("
            Dim InsertString As String = ""

            Call INSERT_MAKE(SQLString, InsertString, "DOC_NO", DOC_NO.Text, False)
            Call INSERT_MAKE(SQLString, InsertString, "SEQ_NO", DETAIL_NO, False)
            Call INSERT_MAKE(SQLString, InsertString, "날짜", VAR01, False)
            Call INSERT_MAKE(SQLString, InsertString, "시간", VAR02, False)
            Call INSERT_MAKE(SQLString, InsertString, "내용", VAR03, False)
            Call INSERT_MAKE(SQLString, InsertString, "비고", VAR04, True)

            Cmd = New OleDb.OleDbCommand(SQLString & InsertString, PROJECT_CNN())
            Cmd.ExecuteNonQuery()
CONTINUE_NEXT:
        Next

    End Sub

    ''' <summary>
    ''' Copies the template workbook to
    ''' App_Path\DOC\영업활동계획\&lt;Mid(DOC_NO,3,4)&gt;\&lt;DOC_NO&gt;.XLS and fills it through Excel.
    ''' Example: DOC_NO "AB12345678" gives the subfolder "1234", since Mid takes characters 3 to 6.
    ''' </summary>
    Private Sub bt_엑셀출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_엑셀출력.Click

        On Error GoTo PROC_ERR


        Dim DATA_MAX_ROW As Integer
        Dim ris As String
        Dim i As Integer

        Dim file_PATH As String
        Dim SAVE_PATH As String

        Dim 시작일1 As String
        Dim 종료일1 As String
        Dim 목표1 As String

        Dim 날짜1 As String
        Dim 시간1 As String
        Dim 내용1 As String

        SAVE_PATH = _GS_DATA_Define.App_Path & "\DOC\영업활동계획\" & Mid(DOC_NO.Text, 3, 4) & "\" & DOC_NO.Text & ".XLS"

        ' Each folder level is created in turn, and creating a folder that already exists does not
        ' raise an error.
        FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC")
        FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\영업활동계획")
        FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\영업활동계획\" & Mid(DOC_NO.Text, 3, 4))

        Dim fi As FileInfo
        fi = FileIO.FileSystem.GetFileInfo(SAVE_PATH)

        ' Any earlier export of the same DOC_NO is deleted, so every export starts from a fresh
        ' copy of the template.
        If fi.Exists = True Then FileIO.FileSystem.DeleteFile(SAVE_PATH)

        ' The template must exist at App_Path\DOC\영업활동계획.xls. If it is missing, CopyFile raises an
        ' error and PROC_ERR reports it.
        FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\영업활동계획.xls", SAVE_PATH)

        ExcelApp = START_EXCELL()

        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(SAVE_PATH)

        xlBook = ExcelApp.Workbooks
        ' The cell writes below go to the "활동계획서" sheet through mysheet, so the template must
        ' contain a sheet with that exact name.
        ExcelApp.Sheets("활동계획서").Select()
        mysheet = ExcelApp.ActiveSheet

        Call EXCELL_CELL_EDIT("B", 1, 거래처.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("H", 1, 구분.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("B", 4, 목표.Text, ExcelApp, mysheet)

        시작일1 = Mid(시작일.Text, 1, 4) & "년 " & Mid(시작일.Text, 5, 2) & "월 " & Mid(시작일.Text, 7, 2) & "일  ~ " & Mid(종료일.Text, 1, 4) & "년 " & Mid(종료일.Text, 5, 2) & "월 " & Mid(종료일.Text, 7, 2) & "일 "

        Call EXCELL_CELL_EDIT("B", 10, 시작일1, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 14, 활동일시.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 16, 활동대상.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 18, 활동장소.Text, ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 38, 홍보방법.Text, ExcelApp, mysheet)

        Call EXCELL_CELL_EDIT("B", 42, 기대성과.Text, ExcelApp, mysheet)

        Call EXCELL_CELL_EDIT("B", 45, 지적사항.Text, ExcelApp, mysheet)
        '--------여기부터 반복되는 ROW데이타--------------------

        날짜1 = ""
        시간1 = ""
        내용1 = ""
        ris = ""
        ' Only grid rows 0 to 6 are exported, to sheet rows 24 to 30. The sheet row follows the
        ' grid index, so a skipped undated row leaves its sheet row blank. A time of "0930" is
        ' written as "09 : 30".
        For i = 0 To DataGridViewList.RowCount - 1

            If i > 6 Then Exit For

            Call Grid_Data(날짜1, DataGridViewList, "날짜", i)
            If 날짜1 = "" Then GoTo CONTINUE_NEXT

            Call Grid_Data(시간1, DataGridViewList, "시간", i)
            날짜1 = Mid(날짜1, 1, 4) & "년 " & Mid(날짜1, 5, 2) & "월 " & Mid(날짜1, 7, 2) & "일 "
            시간1 = Mid(시간1, 1, 2) & " : " & Mid(시간1, 3, 2)
            Call Grid_Data(내용1, DataGridViewList, "내용", i)
            Call Grid_Data(ris, DataGridViewList, "비고", i)

            Call EXCELL_CELL_EDIT("B", 24 + i, 날짜1 & 시간1, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("E", 24 + i, 내용1, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("H", 24 + i, ris, ExcelApp, mysheet)
CONTINUE_NEXT:
        Next

        ' Saves the workbook in place at SAVE_PATH. Excel is left open and visible with the file
        ' loaded.
        ExcelApp.ActiveWorkbook.Save()
        Exit Sub

PROC_ERR:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
End Class
End Namespace
