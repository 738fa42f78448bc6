' Builds a monthly sales report. On load, DATE_INIT fills the two date pickers with a default
' month. The search button runs eleven queries over that period, and each result goes into a
' DataTable bound to its own grid. The export button copies each grid onto its own sheet of a new
' Excel workbook. SDATE_STR and EDATE_STR, the picker text with its dashes removed, are the shared
' state: every query filters on them and every sheet prints them as its period line. Excel is
' reached through the late-bound fields that EXCELL_OPEN creates before it calls EXCELL_OPEN_SUB
' once per grid, so an export holds whatever the grids show at that moment.
Namespace ObnoNia
Public Class frm_SA_월간실적
    ''' <summary>
    ''' Late-bound Excel objects. EXCELL_OPEN creates ExcelApp, which must exist before
    ''' EXCELL_OPEN_SUB runs, and mysheet is repointed to each newly added sheet in turn.
    ''' </summary>
    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object
    Private OPEN_FILENAME As String

    Private S_DATE As String
    Private E_DATE As String
    Private E_DATE_ As String
    Private EE_DATE As String

    ''' <summary>
    ''' Every search replaces each of these tables with a new DataTable and binds it to a grid; the
    ''' export reads the grids, not these fields.
    ''' </summary>
    Private table_견적_리스트 As New DataTable
    Private table_견적_통계리스트 As New DataTable
    Private table_견적_담당자통계 As New DataTable
    Private table_견적_업종구분통계 As New DataTable

    Private table_계약 As New DataTable
    Private table_매출 As New DataTable
    Private table_수금 As New DataTable
    Private table_출고 As New DataTable

    Private table_담당자별_계매수 As New DataTable
    Private table_업종별_계매수 As New DataTable
    Private table_제품별매출현황 As New DataTable

    ''' <summary>
    ''' Period bounds as picker text without dashes; they are spliced directly into every query's
    ''' between clause and into each sheet's second row.
    ''' </summary>
    Private SDATE_STR As String
    Private EDATE_STR As String

    Private Sub frm_SA_월간실적_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '시작시
        Call DATE_INIT()

    End Sub
    ''' <summary>
    ''' Picks the default period from the current clock: the whole previous month, unless today is
    ''' the last day of a month, in which case it picks the whole current month.
    ''' </summary>
    Sub DATE_INIT()
        Dim NOW_DATE As Date
        Dim END_DATE As Date
        NOW_DATE = Now()
        END_DATE = NOW_DATE.AddDays(1)

        Dim SDATE As String
        Dim EDATE As String
        '전달
        If NOW_DATE.Month = END_DATE.Month Then
            ' Step back a month only to read its year and month for the first day. Then return,
            ' move to the 1st of the current month and subtract one day to reach the previous
            ' month's last day; after a 29-day February that end is the 29th.
            NOW_DATE = NOW_DATE.AddMonths(-1)
            SDATE = Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-01"
            NOW_DATE = NOW_DATE.AddMonths(1)
            NOW_DATE = CDate(Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-01")
            NOW_DATE = NOW_DATE.AddDays(-1)
            EDATE = Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-" & Format(NOW_DATE.Day, "00")
        Else
            ' Same trick for the current month: the 1st of next month minus one day gives this
            ' month's real last day, whether it has 30 or 31 days.
            SDATE = Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-01"
            NOW_DATE = NOW_DATE.AddMonths(1)
            NOW_DATE = CDate(Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-01")
            NOW_DATE = NOW_DATE.AddDays(-1)
            EDATE = Format(NOW_DATE.Year, "0000") & "-" & Format(NOW_DATE.Month, "00") & "-" & Format(NOW_DATE.Day, "00")
        End If
        Me.SDATE.Text = SDATE
        Me.EDATE.Text = EDATE
    End Sub

    Private Sub GIJUN_DATE_ValueChanged(sender As System.Object, e As System.EventArgs) Handles SDATE.ValueChanged, EDATE.ValueChanged
        ' Keeps the strings in step when either date changes, so an export without a new search
        ' still prints the chosen period.
        SDATE_STR = SDATE.Text.Replace("-", "")
        EDATE_STR = EDATE.Text.Replace("-", "")

    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        ' The code at EXIT_ also runs after a normal finish, so the wait cursor is always reset;
        ' on an error, the remaining queries are skipped and the tables already filled stay bound.
        Me.Cursor = Cursors.WaitCursor
        On Error GoTo EXIT_

        SDATE_STR = SDATE.Text.Replace("-", "")
        EDATE_STR = EDATE.Text.Replace("-", "")

        Dim adapter As Common.DbDataAdapter
        Dim SQL_STR As String
        ' 업종구분 is the highest 제품그룹 among CUST_T rows whose 거래처명 matches the quote's customer, or
        ' null when none match; the author id is replaced by its tbl_member name.
        SQL_STR = "select 견적서번호, Revision, 거래처, (SELECT top 1 제품그룹 FROM CUST_T WHERE 거래처명 = 거래처 order by 제품그룹 desc ) AS 업종구분, 현장명, COST_GROUP AS 제품구분, 견적일, 견적금액, 네고금액, 수주여부, 담당자, ( select mem_name from tbl_member where mem_id = 작성자) as 작성자,  고객담당자 from	견적서관리"
        SQL_STR = SQL_STR & vbNewLine & "where	견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        SQL_STR = SQL_STR & vbNewLine & "order by 1, 2"

        table_견적_리스트 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_견적_리스트.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_견적_리스트.Clear()
        adapter.Fill(table_견적_리스트)
        DataGridView_견적리스트.DataSource = table_견적_리스트

        ' Selecting the tab just filled and pumping messages lets that grid repaint while the
        ' later queries are still running.
        TabControl2.SelectedIndex = 0
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select 견적서번호, Revision, 거래처, ( SELECT top 1 제품그룹 FROM CUST_T WHERE 거래처명 = a.거래처 order by 제품그룹 desc) as 업종구분, 현장명, COST_GROUP AS 제품구분, 견적일, "
        ' 견적금액 is stored with thousands separators, so the commas are stripped before the bigint
        ' conversion; '1,250,000' becomes 1250000 in 견적금액1.
        SQL_STR = SQL_STR & vbNewLine & "		견적금액, convert(bigint,replace(견적금액,',','')) as 견적금액1, 네고금액, 수주여부, 담당자, ( select mem_name from tbl_member where mem_id = 작성자) as 작성자"
        SQL_STR = SQL_STR & vbNewLine & "from 견적서관리 as a"
        SQL_STR = SQL_STR & vbNewLine & "where	견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"

        ' With the box checked, one row per 견적서번호 survives: among its revisions in the period, it
        ' is the one ordered first by 수주여부 descending and then by Revision descending. So if
        ' revisions A, B and C exist and only B has 수주여부 = 1, B is kept; with no order taken, C is
        ' kept.
        If CB_REVISION.Checked = True Then
            SQL_STR = SQL_STR & vbNewLine & "and		a.견적서번호 + a.Revision = ( select top 1 견적서번호 + Revision from 견적서관리 as b where a.견적서번호 = b.견적서번호"
            SQL_STR = SQL_STR & vbNewLine & "										and b.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
            SQL_STR = SQL_STR & vbNewLine & "										order by 견적서번호, 수주여부 desc, Revision desc )"
        End If

        SQL_STR = SQL_STR & vbNewLine & "order by 1, 2"

        table_견적_통계리스트 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_견적_통계리스트.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_견적_통계리스트.Clear()
        adapter.Fill(table_견적_통계리스트)
        DataGridView_견적통계리스트.DataSource = table_견적_통계리스트

        TabControl2.SelectedIndex = 1
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select ( select mem_name from tbl_member where mem_id = 작성자) as 작성자, "
        ' The count subqueries repeat only the date filter, not the revision filter, so 작성건수 and
        ' 수주건수 count every revision. The summed 견적금액 follows the outer where clause and its
        ' revision filter.
        SQL_STR = SQL_STR & vbNewLine & "( select count(*) from 견적서관리 as c where c.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "' and a.작성자 = c.작성자 ) AS 작성건수,"
        SQL_STR = SQL_STR & vbNewLine & "sum (convert(bigint,replace(견적금액,',',''))) AS 견적금액,"
        SQL_STR = SQL_STR & vbNewLine & "( select count(*) from 견적서관리 as c where c.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "' and a.작성자 = c.작성자 and 수주여부 = 1) AS 수주건수,"
        SQL_STR = SQL_STR & vbNewLine & "( select sum (convert(bigint,replace(견적금액,',','')))  from 견적서관리 as c where c.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "' and a.작성자 = c.작성자 and 수주여부 = 1) AS 수주금액"
        SQL_STR = SQL_STR & vbNewLine & "from 견적서관리 as a"
        SQL_STR = SQL_STR & vbNewLine & "where	견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"

        If CB_REVISION.Checked = True Then
            SQL_STR = SQL_STR & vbNewLine & "and		a.견적서번호 + a.Revision = ( select top 1 견적서번호 + Revision from 견적서관리 as b where a.견적서번호 = b.견적서번호"
            SQL_STR = SQL_STR & vbNewLine & "										and b.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
            SQL_STR = SQL_STR & vbNewLine & "										order by 견적서번호, 수주여부 desc, Revision desc )"
        End If

        ' Groups are formed on the author id; each group's displayed name comes from the
        ' tbl_member lookup in the select list.
        SQL_STR = SQL_STR & vbNewLine & "group by 작성자"
        SQL_STR = SQL_STR & vbNewLine & "ORDER BY 1"

        table_견적_담당자통계 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_견적_담당자통계.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_견적_담당자통계.Clear()
        adapter.Fill(table_견적_담당자통계)
        DataGridView_담당자통계.DataSource = table_견적_담당자통계

        TabControl3.SelectedIndex = 0
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "SELECT ISNULL(업종구분,'') AS 업종, "
        SQL_STR = SQL_STR & vbNewLine & " ( select COUNT(*) from 견적서관리 as b where b.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "' and a.업종구분 = (SELECT top 1 제품그룹 FROM CUST_T WHERE 거래처명 = b.거래처)) AS 작성건수,"
        SQL_STR = SQL_STR & vbNewLine & " sum (convert(bigint,replace(견적금액,',',''))) AS 견적금액"
        SQL_STR = SQL_STR & vbNewLine & "FROM ("
        ' Unlike the list queries, this top 1 has no order by, so a customer with several 제품그룹
        ' rows may be assigned any one of them.
        SQL_STR = SQL_STR & vbNewLine & "		select ( SELECT top 1 제품그룹 FROM CUST_T WHERE 거래처명 = a.거래처) as 업종구분, 견적금액"
        SQL_STR = SQL_STR & vbNewLine & "		from 견적서관리 as a"
        SQL_STR = SQL_STR & vbNewLine & "		where	견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"

        If CB_REVISION.Checked = True Then
            SQL_STR = SQL_STR & vbNewLine & "		and		a.견적서번호 + a.Revision = ( select top 1 견적서번호 + Revision from 견적서관리 as b where a.견적서번호 = b.견적서번호"
            SQL_STR = SQL_STR & vbNewLine & "												and b.견적일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
            SQL_STR = SQL_STR & vbNewLine & "												order by 견적서번호, 수주여부 desc, Revision desc )"
        End If
        SQL_STR = SQL_STR & vbNewLine & "	) AS A"
        SQL_STR = SQL_STR & vbNewLine & "GROUP BY 업종구분"

        table_견적_업종구분통계 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_견적_업종구분통계.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_견적_업종구분통계.Clear()
        adapter.Fill(table_견적_업종구분통계)
        DataGridView_업종구분통계.DataSource = table_견적_업종구분통계

        TabControl3.SelectedIndex = 1
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select 주문서번호, 발주처, 현장명, 작성자, 접수일, 출하일자, 고객관리번호, 용도, 주문취소, 모터구매, 모터사급 from 주문서"
        SQL_STR = SQL_STR & vbNewLine & "		where	접수일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        SQL_STR = SQL_STR & vbNewLine & "ORDER BY 주문서번호"

        table_계약 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_계약.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_계약.Clear()
        adapter.Fill(table_계약)
        DataGridView_계약이력.DataSource = table_계약

        TabControl0.SelectedIndex = 0
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select 주문서번호, ( select top 1 작성자 from  주문서 where  주문서번호 = [_ERP_매출_T].주문서번호) as 담당자, "
        SQL_STR = SQL_STR & vbNewLine & "cust_name, 전표일자 as 매출일, 품목코드, 품명, 수량, 단가, 공급가액 as 매출액 "
        SQL_STR = SQL_STR & vbNewLine & "		from [_ERP_매출_T] "
        SQL_STR = SQL_STR & vbNewLine & "		where	전표일자 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        SQL_STR = SQL_STR & vbNewLine & "ORDER BY 주문서번호"

        table_매출 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_매출.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_매출.Clear()
        adapter.Fill(table_매출)
        DataGridView_매출이력.DataSource = table_매출

        TabControl0.SelectedIndex = 1
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select	cust_code, "
        ' The customer name comes from CUST_T by ERP number and falls back to the name stored on
        ' the collection row; a missing salesperson becomes an empty string.
        SQL_STR = SQL_STR & vbNewLine & "isnull((select top 1 거래처명 from cust_t where cust_code = erp_no ),CUST_NAME)  as 거래처명, "
        SQL_STR = SQL_STR & vbNewLine & "isnull((select top 1 영업담당 from cust_t where cust_code = erp_no ),'') as 담당자, "
        SQL_STR = SQL_STR & vbNewLine & "수금액,"
        SQL_STR = SQL_STR & vbNewLine & "수금일"
        SQL_STR = SQL_STR & vbNewLine & "from _ERP_수금_T"
        SQL_STR = SQL_STR & vbNewLine & "where 수금일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        ' Only collections whose cust_code appears in DZICUBE.dbo.STRADE under the fixed co_cd and
        ' tr_fg values are listed.
        SQL_STR = SQL_STR & vbNewLine & "and		cust_code in ( select tr_cd from DZICUBE.dbo.STRADE where co_cd = '1000' and tr_fg = '1')"
        SQL_STR = SQL_STR & vbNewLine & "ORDER BY cust_code"

        table_수금 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_수금.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_수금.Clear()
        adapter.Fill(table_수금)
        DataGridView_수금이력.DataSource = table_수금

        TabControl0.SelectedIndex = 2
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select 주문서번호, "
        ' Each shipment's customer and author come from its 주문서 row; with no match, the customer
        ' is blank and the author is null.
        SQL_STR = SQL_STR & vbNewLine & "isnull((select top 1 발주처 from 주문서 where 주문서번호 = _ERP_출고_T.주문서번호),'')  as 거래처명, "
        SQL_STR = SQL_STR & vbNewLine & "( select top 1 작성자 from  주문서 where  주문서번호 = _ERP_출고_T.주문서번호) as 담당자, "
        SQL_STR = SQL_STR & vbNewLine & "출고금액"
        SQL_STR = SQL_STR & vbNewLine & "from _ERP_출고_T "
        SQL_STR = SQL_STR & vbNewLine & "where 출고일 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        SQL_STR = SQL_STR & vbNewLine & "ORDER BY 주문서번호"

        table_출고 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_출고.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_출고.Clear()
        adapter.Fill(table_출고)
        DataGridView_출고이력.DataSource = table_출고

        TabControl0.SelectedIndex = 3
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "SELECT	담당자, "
        ' _SALES_MONTHLY_REPORT_T is a table-valued function taking the same two date strings; its
        ' rows are summed per salesperson across the four amounts.
        SQL_STR = SQL_STR & vbNewLine & "SUM(계약금액) AS 계약금액, SUM(매출금액) AS 매출금액, SUM(수금액) AS 수금액, SUM(출고금액) AS 출고금액"
        SQL_STR = SQL_STR & vbNewLine & "FROM _SALES_MONTHLY_REPORT_T('" & SDATE_STR & "', '" & EDATE_STR & "')"
        SQL_STR = SQL_STR & vbNewLine & "GROUP BY 담당자"

        table_담당자별_계매수 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_담당자별_계매수.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_담당자별_계매수.Clear()
        adapter.Fill(table_담당자별_계매수)
        DataGridView_주문_담당자통계.DataSource = table_담당자별_계매수


        TabControl3.SelectedIndex = 0
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "SELECT	업종구분  AS 업종, "
        SQL_STR = SQL_STR & vbNewLine & "SUM(계약금액) AS 계약금액, SUM(매출금액) AS 매출금액, SUM(수금액) AS 수금액, SUM(출고금액) AS 출고금액"
        SQL_STR = SQL_STR & vbNewLine & "FROM _SALES_MONTHLY_REPORT_T('" & SDATE_STR & "', '" & EDATE_STR & "')"
        SQL_STR = SQL_STR & vbNewLine & "GROUP BY 업종구분"

        table_업종별_계매수 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_업종별_계매수.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_업종별_계매수.Clear()
        adapter.Fill(table_업종별_계매수)
        DataGridView_주문_업종구분통계.DataSource = table_업종별_계매수

        TabControl3.SelectedIndex = 1
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////
        SQL_STR = "select SUBSTRING(품목코드,1,3) AS 제품, SUM(CONVERT(INT,수량)) AS 수량, SUM(CONVERT(BIGINT, 공급가액)) as 매출액 "
        SQL_STR = SQL_STR & vbNewLine & "		from [_ERP_매출_T] "
        SQL_STR = SQL_STR & vbNewLine & "		where	전표일자 between '" & SDATE_STR & "' and '" & EDATE_STR & "'"
        SQL_STR = SQL_STR & vbNewLine & "		GROUP BY SUBSTRING(품목코드,1,3)"

        table_제품별매출현황 = New DataTable
        adapter = New OleDb.OleDbDataAdapter(SQL_STR, PROJECT_CNN())
        table_제품별매출현황.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_제품별매출현황.Clear()
        adapter.Fill(table_제품별매출현황)
        DataGridView_주문_제품별통계.DataSource = table_제품별매출현황

        TabControl3.SelectedIndex = 2
        Application.DoEvents()
        '////////////////////////////////////////////////////////////////////////////

        TabControl0.SelectedIndex = 0
        TabControl1.SelectedIndex = 0
        TabControl2.SelectedIndex = 0
        TabControl3.SelectedIndex = 0

EXIT_:
        Me.Cursor = Cursors.Default
        ' Shows the error number and description; a failure anywhere in the search lands here with
        ' its Err values intact.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" + vbNewLine & "[에러내용]:[" & Err.Description & "]")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Writes one grid to a new sheet: the sheet name in row 1, the period in row 2, the column
    ''' headers in row 3 and the grid rows from row 4. It returns False after showing the error on
    ''' any failure.
    ''' </summary>
    Function EXCELL_OPEN_SUB(ByVal DataGridView As System.Windows.Forms.DataGridView, ByVal SHEET_NAME As String) As Boolean

        Dim ROW_COUNT As Integer
        Dim COL_COUNT As Integer
        Dim EXCEL_DATA_ROW As Integer
        Dim item_data As String
        EXCELL_OPEN_SUB = True

        On Error GoTo EXIT_

        ' The sheet is appended after the current last sheet, so sheets end up in the order of the
        ' calls.
        Call ExcelApp.Sheets.Add(After:=ExcelApp.Sheets(ExcelApp.Sheets.Count))
        mysheet = ExcelApp.ActiveSheet
        ExcelApp.ActiveSheet.NAME = SHEET_NAME

        EXCEL_DATA_ROW = 1
        ' Column A is given as a letter here, while the data loops below pass a column number.
        Call EXCELL_CELL_EDIT("A", EXCEL_DATA_ROW, SHEET_NAME, ExcelApp, mysheet)

        EXCEL_DATA_ROW = EXCEL_DATA_ROW + 1
        ' SDATE_STR and EDATE_STR hold the pickers' dates as eight characters, kept in step from the
        ' load on.
        Call EXCELL_CELL_EDIT("A", EXCEL_DATA_ROW, SDATE_STR.Substring(0, 4) & "-" & SDATE_STR.Substring(4, 2) & "-" & SDATE_STR.Substring(6, 2) & " ~ " & EDATE_STR.Substring(0, 4) & "-" & EDATE_STR.Substring(4, 2) & "-" & EDATE_STR.Substring(6, 2), ExcelApp, mysheet)

        EXCEL_DATA_ROW = EXCEL_DATA_ROW + 1
        item_data = ""
        ' Headers are written only on the first data row, so a grid with no rows produces a sheet
        ' holding only the name and period lines.
        For ROW_COUNT = 0 To DataGridView.RowCount - 1
            If ROW_COUNT = 0 Then
                For COL_COUNT = 0 To DataGridView.Columns.Count - 1
                    ' Grid columns count from 0 and Excel columns from 1, hence COL_COUNT + 1.
                    Call EXCELL_CELL_EDIT(COL_COUNT + 1, EXCEL_DATA_ROW, DataGridView.Columns(COL_COUNT).HeaderText, ExcelApp, mysheet)
                Next
                EXCEL_DATA_ROW = EXCEL_DATA_ROW + 1
            End If
            For COL_COUNT = 0 To DataGridView.Columns.Count - 1
                Call Grid_Data(item_data, DataGridView, DataGridView.Columns(COL_COUNT).Name, ROW_COUNT)
                ' Line breaks are removed so each value fits on one line; vbNewLine goes first,
                ' and any stray vbCr or vbLf is removed afterwards.
                item_data = item_data.Replace(vbNewLine, "")
                item_data = item_data.Replace(vbCr, "")
                item_data = item_data.Replace(vbLf, "")
                Call EXCELL_CELL_EDIT(COL_COUNT + 1, EXCEL_DATA_ROW, item_data, ExcelApp, mysheet)
            Next
            EXCEL_DATA_ROW = EXCEL_DATA_ROW + 1
        Next
        ' Columns are widened to fit only after all rows are written, so the widths reflect the
        ' full data.
        Call mysheet.Cells.EntireColumn.AutoFit()

EXIT_:
        ' A failure leaves the sheet partly written; False tells EXCELL_OPEN to stop adding
        ' sheets.
        If Err.Number <> 0 Then
            EXCELL_OPEN_SUB = False
            MsgBox("[에러번호]:[" & Err.Number & "]" + vbNewLine & "[에러내용]:[" & Err.Description & "]")
            Exit Function
        End If
    End Function

    Function EXCELL_OPEN() As Boolean
        EXCELL_OPEN = False
        On Error GoTo EXIT_

        ' CreateObject binds to Excel at run time, and making it visible lets the user watch the
        ' sheets appear. The new workbook's own starting sheets stay in front of the appended
        ' report sheets.
        ExcelApp = CreateObject("Excel.Application")
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks
        xlBook.Add()
        mysheet = ExcelApp.ActiveSheet

        ' Each grid becomes one sheet in this fixed order. The first failure stops the export and
        ' leaves Excel open with the sheets written so far.
        If EXCELL_OPEN_SUB(DataGridView_견적리스트, "견적리스트") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_견적통계리스트, "견적통계리스트") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_담당자통계, "담당자통계") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_업종구분통계, "업종구분통계") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_계약이력, "계약이력") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_매출이력, "매출이력") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_수금이력, "수금이력") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_출고이력, "출고이력") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_주문_담당자통계, "주문_담당자통계") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_주문_업종구분통계, "주문_업종구분통계") = False Then
            Exit Function
        End If

        If EXCELL_OPEN_SUB(DataGridView_주문_제품별통계, "주문_제품별통계") = False Then
            Exit Function
        End If

        EXCELL_OPEN = True

EXIT_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" + vbNewLine & "[에러내용]:[" & Err.Description & "]")
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' The Boolean result is not checked; errors have already been reported inside EXCELL_OPEN and
    ''' EXCELL_OPEN_SUB.
    ''' </summary>
    Private Sub BT_EXCELL_Click(sender As System.Object, e As System.EventArgs) Handles BT_EXCELL.Click
        Call EXCELL_OPEN()

    End Sub
End Class
End Namespace
