' Lets a user match customer records in CUST_T with ERP customer records in _CUST_T_E and copy ERP
' data across. Both lists are searched by name with a LIKE filter. A name is cleaned before it is
' used as a search term, and double-clicking or selecting a row in one grid fills the other grid's
' search box. The ERP code picked from the ERP grid is kept in ERP_NO. It is then written onto the
' selected CUST_T rows, or a new CUST_T row is inserted from the ERP record.
Namespace ObnoNia
Public Class frm_SA_ERP_거래처확인
    Public 거래처_명 As String = ""
    ''' <summary>
    ''' Keeps the name exactly as passed in, before Load strips company-form words and punctuation
    ''' from 거래처_명.
    ''' </summary>
    Public 거래처명_SAVE As String
    ''' <summary>
    ''' Applied before DELETE_STR, because entries such as "시흥." and "(주)" contain characters that
    ''' DELETE_STR would otherwise break apart. For example, "(주)한국산업-시흥." becomes "한국산업-" here and
    ''' then "한국산업".
    ''' </summary>
    Private REPLACE_STR() As String = {"주식회사", "공장", "(유)", "(주)", "(합자)", "시흥.", "서울.", "(서울)"}
    Private DELETE_STR() As String = {"/", ".", ",", "-", ":"}
    Private 정보목록_table As New DataTable
    Private CUST_table As New DataTable
    ''' <summary>
    ''' ERP code shared between handlers: it is set from the ERP grid by double-click, selection
    ''' change, 등록 and 신규추가, and read by their queries.
    ''' </summary>
    Private ERP_NO As String
    Public SAVE_OK As Boolean = False
    Private 검색 As Boolean = False

    ''' <summary>
    ''' The customer the caller names (an order's customer without an ERP code) is looked up at once,
    ''' here and in the ERP, its name cleaned as a double-click cleans it.
    ''' </summary>
    Private Sub frm_SA_ERP_거래처확인_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        거래처명_SAVE = 거래처_명
        ' With no name passed in, both grids stay empty until the user searches.
        If 거래처_명 = "" Then Exit Sub
        For i As Integer = 0 To REPLACE_STR.GetUpperBound(0)
            거래처_명 = 거래처_명.Replace(REPLACE_STR(i), "")
        Next i
        For i As Integer = 0 To DELETE_STR.GetUpperBound(0)
            거래처_명 = 거래처_명.Replace(DELETE_STR(i), "")
        Next i
        거래처입력.Text = 거래처_명
        ERP_거래처.Text = 거래처_명
        DISP_DATA()
        DISP_DATA_ERP()
    End Sub

    Private Sub BT_취소_Click(sender As System.Object, e As System.EventArgs) Handles BT_취소.Click
        Me.Close()
    End Sub

    Private Sub BT_SEARCH_Click(sender As System.Object, e As System.EventArgs) Handles BT_SEARCH.Click
        DISP_DATA()
    End Sub

    Private Sub ERP거래처검색_Click(sender As System.Object, e As System.EventArgs) Handles ERP거래처검색.Click
        DISP_DATA_ERP()
    End Sub
    ''' <summary>
    ''' Fills the CUST_T grid. When ERP_NO_STR is given, rows already linked to that code are also
    ''' shown through an OR clause, even if their names do not match.
    ''' </summary>
    Sub DISP_DATA(Optional ERP_NO_STR As String = "")

        정보목록_table = New DataTable

        Dim SELECT_STR As String
        Dim STRSQL As String
        Dim 거래처 As String = ""
        Dim 정보목록_da As System.Data.Common.DbDataAdapter
        Dim 검색값 As New List(Of String)

        ' The base query contains no "WHERE ", so the Contains test below tells whether a filter
        ' was added.
        SELECT_STR = "SELECT [IDX],[거래처명],[ERP_NO],[제품그룹],[영업담당],[관리등급],[사업자등록번호],[우편번호],[주소],[대표자],[회사설립일],[전화],[계약조건],[계산서] " & " FROM [CUST_T] "

        If 거래처입력.Text <> "" Then
            ' The condition opens a parenthesis so that the optional ERP-code test stays grouped
            ' with the name test before any OR is appended. With CB_ERPCODE checked, name "한국" and
            ' code "C001", the result is WHERE (거래처명 LIKE ? AND (ERP_NO IS NULL OR ERP_NO = ''))
            ' OR (ERP_NO = ?).
            SELECT_STR = SELECT_STR & vbNewLine & " WHERE (거래처명 LIKE ?"
            검색값.Add("%" & 거래처입력.Text & "%")
            If CB_ERPCODE.Checked Then
                SELECT_STR = SELECT_STR & vbNewLine & " AND ( ERP_NO IS NULL OR ERP_NO = '' ) "
            End If
            SELECT_STR = SELECT_STR & " )"
        Else
            If CB_ERPCODE.Checked Then
                SELECT_STR = SELECT_STR & vbNewLine & " WHERE (ERP_NO IS NULL OR ERP_NO = '') "
            End If
        End If

        If ERP_NO_STR <> "" Then
            If SELECT_STR.Contains("WHERE ") = False Then
                SELECT_STR = SELECT_STR & vbNewLine & " WHERE ( ERP_NO = ? ) "
            Else
                SELECT_STR = SELECT_STR & vbNewLine & " OR ( ERP_NO = ? ) "
            End If
            검색값.Add(ERP_NO_STR)
        End If

        ' OLE DB matches "?" placeholders by position, so 검색값 must be in the same order as the
        ' placeholders in SELECT_STR.
        Dim 검색_CMD As New System.Data.OleDb.OleDbCommand(SELECT_STR, PROJECT_CNN())
        For Each 값 As String In 검색값
            검색_CMD.Parameters.AddWithValue("?", 값)
        Next
        정보목록_da = New System.Data.OleDb.OleDbDataAdapter(검색_CMD)

        CUST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        CUST_table.Clear()
        정보목록_da.Fill(CUST_table)
        ' The grid is bound to CUST_T, not to 정보목록_table.
        DataGridView_CUST_T.DataSource = CUST_table

        ' IDX is hidden but stays in the bound data, because BT_등록 reads it to choose which row to
        ' update.
        DataGridView_CUST_T.Columns("IDX").Visible = False

        If DataGridView_CUST_T.RowCount > 0 Then
            DataGridView_CUST_T.Rows(0).Selected = True
            DataGridView_CUST_T.FirstDisplayedScrollingRowIndex = 0
        End If

    End Sub

    Private Sub TextBOX_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles 거래처입력.KeyUp
        If e.KeyCode = Keys.Enter Then
            DISP_DATA()
            e.Handled = True
        End If
    End Sub

    Private Sub DISP_DATA_ERP_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ERP_거래처.KeyUp
        If e.KeyCode = Keys.Enter Then
            DISP_DATA_ERP()
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the ERP grid from _CUST_T_E. When ERP_CHECK is ticked, it leaves out codes that
    ''' already appear as an ERP_NO in CUST_T.
    ''' </summary>
    Sub DISP_DATA_ERP()

        정보목록_table = New DataTable

        Dim STRSQL As String
        Dim 거래처 As String = ""
        Dim 정보목록_da As System.Data.Common.DbDataAdapter

        STRSQL = "SELECT [CUST_CODE],[거래처명],[사업자등록번호],[대표자],[주소],[전화],[팩스],[EMAIL],[홈페이지],[업태],[종목],[우편번호] FROM [_CUST_T_E] "

        If ERP_거래처.Text <> "" Then
            ' The placeholder is added under the same condition as its parameter below, so the
            ' count of placeholders and parameters matches.
            STRSQL = STRSQL & vbNewLine & "WHERE 거래처명 LIKE ?"
        End If

        If ERP_CHECK.Checked Then
            If STRSQL.Contains("WHERE ") = False Then
                STRSQL = STRSQL & vbNewLine & "WHERE "
            Else
                STRSQL = STRSQL & vbNewLine & "AND "
            End If
            STRSQL = STRSQL & vbNewLine & " [CUST_CODE] NOT IN ( SELECT DISTINCT [ERP_NO] FROM [CUST_T] WHERE ERP_NO != '') "
        End If

        Dim 검색_CMD As New System.Data.OleDb.OleDbCommand(STRSQL, PROJECT_CNN())
        If ERP_거래처.Text <> "" Then
            검색_CMD.Parameters.AddWithValue("?", "%" & ERP_거래처.Text & "%")
        End If
        정보목록_da = New System.Data.OleDb.OleDbDataAdapter(검색_CMD)

        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()
        정보목록_da.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table

    End Sub

    ''' <summary>
    ''' Copies the fields of the ERP record onto every selected CUST_T row, updating one row per
    ''' IDX.
    ''' </summary>
    Private Sub BT_등록_Click(sender As System.Object, e As System.EventArgs) Handles BT_등록.Click
        Dim IDX, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 팩스, 홈페이지 As String
        On Error GoTo ER해요
        If DataGridView_CUST_T.RowCount <= 0 Then Exit Sub
        ' These fields are read from the ERP grid with row argument -1, while IDX below is read
        ' from each explicitly selected CUST_T row.
        Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
        Grid_Data(사업자등록번호, DataGridView, "사업자등록번호", -1)
        Grid_Data(대표자, DataGridView, "대표자", -1)
        Grid_Data(업태, DataGridView, "업태", -1)
        Grid_Data(종목, DataGridView, "종목", -1)
        Grid_Data(우편번호, DataGridView, "우편번호", -1)
        Grid_Data(주소, DataGridView, "주소", -1)
        Grid_Data(팩스, DataGridView, "팩스", -1)
        Grid_Data(홈페이지, DataGridView, "홈페이지", -1)
        If DataGridView_CUST_T.RowCount <= 0 Then Exit Sub
        For I As Integer = 0 To (DataGridView_CUST_T.SelectedRows.Count) - 1
            Grid_Data(IDX, DataGridView_CUST_T, "IDX", DataGridView_CUST_T.SelectedRows(I).Index)
            Dim STRSQL As String = "UPDATE CUST_T SET ERP_NO = ? "
            STRSQL = STRSQL & vbNewLine & ", 사업자등록번호 = ? "
            STRSQL = STRSQL & vbNewLine & ", 대표자 = ? "
            STRSQL = STRSQL & vbNewLine & ", 업태 = ? "
            STRSQL = STRSQL & vbNewLine & ", 종목 = ? "
            STRSQL = STRSQL & vbNewLine & ", 우편번호 = ? "
            STRSQL = STRSQL & vbNewLine & ", 주소 = ? "
            STRSQL = STRSQL & vbNewLine & ", 팩스 = ? "
            STRSQL = STRSQL & vbNewLine & ", 홈페이지 = ? "
            STRSQL = STRSQL & vbNewLine & " WHERE IDX = ?"
            Dim cmd = New System.Data.OleDb.OleDbCommand(STRSQL, PROJECT_CNN())
            ' Parameters are added in the same order as the SET list, followed by IDX. A Nothing
            ' code or IDX is sent as "".
            cmd.Parameters.AddWithValue("?", If(ERP_NO, ""))
            cmd.Parameters.AddWithValue("?", 사업자등록번호)
            cmd.Parameters.AddWithValue("?", 대표자)
            cmd.Parameters.AddWithValue("?", 업태)
            cmd.Parameters.AddWithValue("?", 종목)
            cmd.Parameters.AddWithValue("?", 우편번호)
            cmd.Parameters.AddWithValue("?", 주소)
            cmd.Parameters.AddWithValue("?", 팩스)
            cmd.Parameters.AddWithValue("?", 홈페이지)
            cmd.Parameters.AddWithValue("?", If(IDX, ""))
            cmd.ExecuteNonQuery()
        Next I
        ' On success, execution falls through to the label with Err.Number at 0, so no error box
        ' appears.
        MsgBox("등록 OK")
        DISP_DATA()
ER해요:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                                            "[에러내용]:[" & Err.Description & "]", , "거래처 ERP CODE 등록 오류")
        End If
    End Sub

    ''' <summary>
    ''' Creates a CUST_T row by copying the chosen ERP record inside the database with INSERT ...
    ''' SELECT. If no _CUST_T_E row has that CUST_CODE, nothing is inserted.
    ''' </summary>
    Private Sub BT_신규추가_Click(sender As System.Object, e As System.EventArgs) Handles BT_신규추가.Click
        Dim CMD As System.Data.OleDb.OleDbCommand
        Dim STRSQL As String
        On Error GoTo ER해요
        If MsgBox("신규로 추가하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
        ' This branch lists no IDX column and leaves IDX to the database.
        If 서버접속 = 내부서버 Then

            STRSQL = "INSERT INTO [CUST_T]  ( 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
            STRSQL = STRSQL & "             ( SELECT [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
            CMD = New System.Data.OleDb.OleDbCommand(STRSQL, PROJECT_CNN())
            CMD.Parameters.AddWithValue("?", If(ERP_NO, ""))
            CMD.ExecuteNonQuery()

        Else

            STRSQL = "INSERT INTO [CUST_T]  ( IDX, 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
            ' Here IDX is computed as the largest existing IDX plus one. An empty table gives 0 +
            ' 1 = 1, and a maximum of 57 gives 58.
            STRSQL = STRSQL & "              (SELECT (SELECT ISNULL(MAX(IDX), 0) + 1 FROM [CUST_T]), [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
            CMD = New System.Data.OleDb.OleDbCommand(STRSQL, PROJECT_CNN())
            CMD.Parameters.AddWithValue("?", If(ERP_NO, ""))
            CMD.ExecuteNonQuery()

        End If
        ' Reloads the CUST_T grid after the insert.
        DISP_DATA()
ER해요:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                                            "[에러내용]:[" & Err.Description & "]", , "거래처 ERP CODE 신규추가 오류")
        End If
    End Sub

    ''' <summary>
    ''' Puts the cleaned CUST_T name into the ERP search box and searches the ERP list. This is the
    ''' reverse of the ERP-grid double-click.
    ''' </summary>
    Private Sub DataGridView_CUST_T_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_CUST_T.CellDoubleClick
        Dim i As Integer
        Grid_Data(ERP_거래처.Text, DataGridView_CUST_T, "거래처명", -1)
        For i = 0 To REPLACE_STR.GetUpperBound(0)
            ERP_거래처.Text = ERP_거래처.Text.Replace(REPLACE_STR(i), "")
        Next i
        For i = 0 To DELETE_STR.GetUpperBound(0)
            ERP_거래처.Text = ERP_거래처.Text.Replace(DELETE_STR(i), "")
        Next i

        DISP_DATA_ERP()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                                            "[에러내용]:[" & Err.Description & "]", , "거래처 ERP CODE 등록 오류")
        End If
    End Sub

    ''' <summary>
    ''' Puts the cleaned ERP name into the CUST_T search box and passes the ERP code along, so rows
    ''' already linked to that code are listed too.
    ''' </summary>
    Private Sub DataGridView_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView.CellMouseDoubleClick
        Dim i As Integer
        Grid_Data(거래처입력.Text, DataGridView, "거래처명", -1)
        For i = 0 To REPLACE_STR.GetUpperBound(0)
            거래처입력.Text = 거래처입력.Text.Replace(REPLACE_STR(i), "")
        Next i
        For i = 0 To DELETE_STR.GetUpperBound(0)
            거래처입력.Text = 거래처입력.Text.Replace(DELETE_STR(i), "")
        Next i
        Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
        DISP_DATA(ERP_NO)
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & _
                                            "[에러내용]:[" & Err.Description & "]", , "거래처 ERP CODE 등록 오류")
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the ERP double-click, but only while AUTO검색 is checked. It also removes
    ''' spaces from the search term.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView.SelectionChanged
        If DataGridView.RowCount > 0 And AUTO검색.Checked Then
            Dim i As Integer
            Grid_Data(거래처입력.Text, DataGridView, "거래처명", -1)
            For i = 0 To REPLACE_STR.GetUpperBound(0)
                거래처입력.Text = 거래처입력.Text.Replace(REPLACE_STR(i), "")
            Next i
            For i = 0 To DELETE_STR.GetUpperBound(0)
                거래처입력.Text = 거래처입력.Text.Replace(DELETE_STR(i), "")
            Next i
            거래처입력.Text = 거래처입력.Text.Replace(" ", "")
            Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
            DISP_DATA(ERP_NO)
        End If
    End Sub
End Class
End Namespace
