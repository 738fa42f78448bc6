' Shows collection (수금) records on a month calendar and in a grid, filtered by collection type and
' salesperson. Calendar events and filter changes call SCHEDULE_DATA, which builds a parameterised
' OleDb query for the displayed date span or for one clicked day and binds the result to
' DataGridView. On a full reload it clears the calendar and has DataGridView_DISP draw one or more
' entries per grid row. The grid is the shared state: DataGridView_DISP draws whatever rows it
' holds, so the grid must be filled first. 계약_매출 loads a monthly union of shipment, sales,
' collection and open-order rows into the same grid.
Namespace ObnoNia
Public Class frm_SA_수금달력_ERP
    Dim MyCalendar As SkyCalendar_NS.SkyCalendar
    ''' <summary>
    ''' Six text colours, indexed by COL_INDEX in DataGridView_DISP. Index 3 (Black) is set only for
    ''' bills whose maturity date has already passed.
    ''' </summary>
    Public FORE_COLOR() As System.Drawing.Color = {Color.Green, Color.Blue, Color.Red, Color.Black, Color.DarkGray, Color.DarkGreen}
    Public LABEL_WEEK(5) As Label
    ''' <summary>
    ''' Two-digit year last loaded by 계약_매출. While it matches the displayed year, that routine
    ''' returns without querying unless a rebuild is requested.
    ''' </summary>
    Dim NOW_YY As String = ""
    ''' <summary>
    ''' Stays False until Load finishes and is cleared while the day-click handlers run.
    ''' CB_수금종류_SelectedIndexChanged ignores changes while it is False.
    ''' </summary>
    Dim FORM_LOADING As Boolean = False


    Private Sub frmMonthCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SplitContainer1.SplitterDistance = 844

        MyCalendar = New SkyCalendar_NS.SkyCalendar(Me.SplitContainer1.Panel1, 2, 55, 840, 665, 5, 35)
        ' Limits the calendar's year range to 2007 through five years after the current year.
        MyCalendar.MIN_MAXYEAR(2007, Now.Year + 5)
        AddHandler MyCalendar.Day_Click, AddressOf Day_Click
        AddHandler MyCalendar.Day_COMMENT_Click, AddressOf Day_COMMENT_Click
        AddHandler MyCalendar.MonthYearClick, AddressOf MonthYearClick
        AddHandler MyCalendar.Schedule_Click, AddressOf Schedule_Click
        ' A year change reuses the month handler, so it also triggers a full reload of the
        ' displayed span.
        AddHandler MyCalendar.YEARCHANGE, AddressOf MonthYearClick

        SET_영업부(CB작성자)
        CB_수금종류.SelectedIndex = 0
        ' "전체" (all) goes in at index 0, so the filters treat SelectedIndex 0 as no salesperson
        ' filter.
        CB작성자.Items.Insert(0, "전체")
        CB작성자.SelectedIndex = 0
        ' Set last so the collection-type index change made above does not trigger a query during
        ' load.
        FORM_LOADING = True
    End Sub
    Private Sub Schedule_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' True means a full rebuild: query the whole displayed date span, clear the calendar and
        ' redraw it from the grid.
        SCHEDULE_DATA(True)
    End Sub
    Private Sub MonthYearClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SCHEDULE_DATA(True)
    End Sub
    Private Sub Day_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FORM_LOADING = False
        ' False queries only the clicked day and rebinds the grid, but leaves the calendar entries
        ' untouched. FORM_LOADING is held False meanwhile so a collection-type change event raised
        ' during the call does not start a second reload.
        SCHEDULE_DATA(False)
        FORM_LOADING = True
    End Sub
    Private Sub Day_COMMENT_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FORM_LOADING = False
        ' Redraws calendar entries from whatever rows the grid currently holds, such as a single
        ' day's rows after a day click, without querying again.
        Call DataGridView_DISP(1)
        FORM_LOADING = True
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles BT_화면재생성.Click
        SCHEDULE_DATA(True)
    End Sub

    ''' <summary>
    ''' OleDb parameters are positional: each "?" in the SQL takes the next list value in order.
    ''' Callers must therefore add values in the same order the placeholders appear, and Nothing is
    ''' sent as an empty string. The adapter must be an OleDbDataAdapter or the DirectCast throws.
    ''' </summary>
    Private Sub ADD_PARAMS(ByVal DATA_ADAPTER As System.Data.Common.DbDataAdapter, ByVal PARAM_LIST As List(Of String))
        Dim SELECT_COMMAND As OleDb.OleDbCommand = DirectCast(DATA_ADAPTER, OleDb.OleDbDataAdapter).SelectCommand
        For Each PARAM_VALUE As String In PARAM_LIST
            SELECT_COMMAND.Parameters.AddWithValue("?", If(PARAM_VALUE, ""))
        Next
    End Sub

    ''' <summary>
    ''' Loads one month of shipment (출고), sales (매출) and collection rows, plus per-order unshipped
    ''' quantities and amounts, into the grid. The month is taken from the calendar's first
    ''' displayed date.
    ''' </summary>
    Private Sub 계약_매출(Optional ByVal 재생성 As Boolean = False)
        Dim sql As String
        Dim DAY_YY As String
        Dim DAY_MM As String
        Dim DAY_YYMM As String
        Dim DAY_YY_END As String

        Dim DB_TABLE As DataTable
        Dim DATA_ADAPTER As System.Data.Common.DbDataAdapter
        Dim DATA_TABLE As New DataTable
        Dim PARAM_LIST As New List(Of String)

        ' Back_First_Date is read as yyyyMMdd text; for example, "20240301" gives DAY_YY "24" and
        ' DAY_MM "03".
        DAY_YY = Mid(MyCalendar.Back_First_Date, 3, 2)
        DAY_MM = Mid(MyCalendar.Back_First_Date, 5, 2)
        DAY_YYMM = Mid(MyCalendar.Back_First_Date, 3, 4)

        DAY_YY_END = Mid(MyCalendar.Back_Last_Date, 3, 2)
        If DAY_YY = DAY_YY_END Then
            DAY_YY_END = ""
        End If

        ' Skips the query when the same two-digit year is already loaded and no rebuild was asked
        ' for, so a month change within one year does not reload here.
        If NOW_YY = DAY_YY And 재생성 = False Then
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            NOW_YY = DAY_YY
        End If

        sql = "SELECT * FROM ( (SELECT 주문서번호, " ''주문서에서 수주날짜만 
        sql = sql & vbCrLf & "(SELECT TOP 1 거래처명  FROM _CUST_T_E WHERE A.CUST_CODE = _CUST_T_E.CUST_CODE) AS 거래처명 ,"
        sql = sql & vbCrLf & "일자,수량,금액,REMARK"
        sql = sql & vbCrLf & ""
        sql = sql & vbCrLf & "FROM ("

        '' 출고, 매출, 수금

        sql = sql & vbCrLf & "		SELECT 출고일	AS 일자,	tr_cd as cust_code, 주문서번호,			convert(int,sum(출고수량)) as 수량,	convert(bigint,sum(출고금액)) as 금액, '출고' as remark FROM _ERP_출고_T group by 출고일, tr_cd,  주문서번호"
        sql = sql & vbCrLf & "		union all"
        sql = sql & vbCrLf & "		SELECT 전표일자	AS 일자,	cust_code,			주문서번호, 			convert(int,sum(수량)) as 수량,		convert(bigint,sum(공급가액)) as 금액, '매출' as remark FROM [_ERP_매출_T] group by 전표일자,cust_code,주문서번호"
        sql = sql & vbCrLf & "		union all"
        sql = sql & vbCrLf & "		SELECT 수금일	AS 일자,	cust_code,    		'' as 주문서번호,	0 as 수량,				convert(bigint,수금액)		  as 금액,					  수금종류		FROM _ERP_수금_T"

        sql = sql & vbCrLf & "		) AS A"

        sql = sql & vbCrLf & ")"
        sql = sql & vbCrLf & "UNION  "

        sql = sql & vbCrLf & "(SELECT 주문서번호, 거래처명,"
        ' Open-order rows take the order's requested delivery date (요청납기) as 일자, so they sort into
        ' the month of that date.
        sql = sql & vbCrLf & "( SELECT [요청납기] FROM [주문서] WHERE 주문서.주문서번호=A.주문서번호) AS 일자,"
        sql = sql & vbCrLf & "SUM(수량-출고) AS 미납수량, SUM((수량-출고)*금액) AS 미납금액,"
        ' Classifies each order line: shipped equals ordered gives 출고완료, partly shipped gives
        ' 일부출고, and nothing shipped gives 전체미납.
        sql = sql & vbCrLf & "CASE WHEN 수량=출고 THEN '출고완료' ELSE (CASE WHEN 출고 > 0 THEN '일부출고' ELSE '전체미납' END ) END AS REMARK"
        sql = sql & vbCrLf & "FROM (SELECT  DZICUBE.dbo.LSO_D.SO_NB AS 주문서번호,"
        sql = sql & vbCrLf & "( SELECT TOP 1 TR_NM FROM DZICUBE.dbo.STRADE WHERE DZICUBE.dbo.LSO.TR_CD  = DZICUBE.dbo.STRADE.TR_CD ) AS 거래처명,"
        sql = sql & vbCrLf & "SO_SQ AS 일련번호, "
        sql = sql & vbCrLf & "CONVERT(INT, SO_QT) AS 수량, "
        sql = sql & vbCrLf & "CASE WHEN ISU_QT IS NULL THEN 0 ELSE CONVERT(INT, ISU_QT) END AS 출고, "
        sql = sql & vbCrLf & "CONVERT(INT, SO_UM) AS 금액"
        sql = sql & vbCrLf & "FROM DZICUBE.dbo.LSO_D, DZICUBE.dbo.LSO"
        sql = sql & vbCrLf & "WHERE  (ISNUMERIC(DZICUBE.dbo.LSO.SO_NB) = 1) AND DZICUBE.dbo.LSO.SO_NB = DZICUBE.dbo.LSO_D.SO_NB"
        sql = sql & vbCrLf & ") AS A"
        sql = sql & vbCrLf & "GROUP BY 주문서번호, 거래처명 , CASE WHEN 수량=출고 THEN '출고완료' ELSE (CASE WHEN 출고 > 0 THEN '일부출고' ELSE '전체미납' END ) END"
        sql = sql & vbCrLf & ")) AS B"
        ' Compares the first six characters of 일자 to "20"+YY+MM. For example, "20240315" matches
        ' the parameter "202403", so 일자 must be stored as yyyyMMdd text.
        sql = sql & vbCrLf & "WHERE ? = LEFT(일자,6)"
        PARAM_LIST.Add("20" & DAY_YY & DAY_MM)
        If CB작성자.SelectedIndex > 0 Then
            ' Adds a second positional parameter, restricting rows to orders written by the chosen
            ' salesperson.
            sql = sql & vbCrLf & " AND 주문서번호 IN ( SELECT 주문서번호 FROM 주문서 WHERE 작성자 = ?)"
            PARAM_LIST.Add(CB작성자.Text)
        End If

        DB_TABLE = New DataTable
        DATA_ADAPTER = New OleDb.OleDbDataAdapter(sql, PROJECT_CNN())
        ADD_PARAMS(DATA_ADAPTER, PARAM_LIST)
        DB_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DB_TABLE.Clear()
        DATA_ADAPTER.Fill(DB_TABLE)
        DataGridView.DataSource = DB_TABLE
        Me.Cursor = Cursors.Arrow

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Public Sub SCHEDULE_DATA(Optional ByVal 재생성 As Boolean = False)
        Dim sql As String

        Dim DB_TABLE As DataTable
        Dim DATA_ADAPTER As System.Data.Common.DbDataAdapter
        Dim DATA_TABLE As New DataTable
        Dim PARAM_LIST As New List(Of String)


        ' Any failure below falls through to the next statement. The error is then reported once
        ' by the MsgBox at the end instead of stopping the method.
        On Error Resume Next
        Dim SELECT_DATE As String = MyCalendar.SELECT_CLICK_DAY
        If MyCalendar.SELECT_CLICK_DAY IsNot Nothing Then
            ' The clicked day arrives with dashes and is compared to dashless stored dates; for
            ' example, "2024-03-15" becomes "20240315".
            SELECT_DATE = SELECT_DATE.Replace("-", "")
        End If

        sql = "SELECT [수금번호],[수금일],[CUST_CODE],[거래처명],[수금종류],[구분],[정상수금], [어음발행일],[어음만기일]"
        sql = sql & vbCrLf & "FROM [DORRIVIO].[dbo].[_ERP_수금_CALANDER_T]"
        ' "받을어음발행" filters on the bill issue date, "받을어음만기" on the maturity date, and any other
        ' choice matches if the collection, issue or maturity date falls in the range.
        If CB_수금종류.Text = "받을어음발행" Then
            If 재생성 Then
                sql = sql & vbCrLf & "where ( ? <= [어음발행일] and [어음발행일] <= ? ) "
                PARAM_LIST.Add(MyCalendar.Back_First_Date)
                PARAM_LIST.Add(MyCalendar.Back_Last_Date)
            Else
                ' In single-day mode the same date fills both ends of the range, giving an
                ' exact-day match.
                sql = sql & vbCrLf & "where ( ? <= [어음발행일] and [어음발행일] <= ? ) "
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
            End If
        ElseIf CB_수금종류.Text = "받을어음만기" Then
            If 재생성 Then
                sql = sql & vbCrLf & "where ( ? <= [어음만기일] and [어음만기일] <= ? ) "
                PARAM_LIST.Add(MyCalendar.Back_First_Date)
                PARAM_LIST.Add(MyCalendar.Back_Last_Date)
            Else
                sql = sql & vbCrLf & "where ( ? <= [어음만기일] and [어음만기일] <= ? ) "
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
            End If
        Else
            ' The OR over three dates lets a bill appear in a month or on a day when it was
            ' collected, issued or matures.
            If 재생성 Then
                sql = sql & vbCrLf & "where ( ( ? <= [수금일] and [수금일] <= ?  ) or"
                sql = sql & vbCrLf & "	     ( ? <= [어음발행일] and [어음발행일] <= ? ) or"
                sql = sql & vbCrLf & "	     ( ? <= [어음만기일] and [어음만기일] <= ? )    )"
                PARAM_LIST.Add(MyCalendar.Back_First_Date)
                PARAM_LIST.Add(MyCalendar.Back_Last_Date)
                PARAM_LIST.Add(MyCalendar.Back_First_Date)
                PARAM_LIST.Add(MyCalendar.Back_Last_Date)
                PARAM_LIST.Add(MyCalendar.Back_First_Date)
                PARAM_LIST.Add(MyCalendar.Back_Last_Date)
            Else
                sql = sql & vbCrLf & "where ( ( ? <= [수금일] and [수금일] <= ?  ) or"
                sql = sql & vbCrLf & "	     ( ? <= [어음발행일] and [어음발행일] <= ? ) or"
                sql = sql & vbCrLf & "	     ( ? <= [어음만기일] and [어음만기일] <= ? )    )"
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
                PARAM_LIST.Add(SELECT_DATE)
            End If
        End If

        ' These parameters are added after the date values because their placeholders come after
        ' the date placeholders in the SQL.
        If CB작성자.SelectedIndex > 0 Then
            sql = sql & vbCrLf & " AND CUST_CODE IN ( SELECT ERP_NO FROM CUST_T WHERE 영업담당 = ?)"
            PARAM_LIST.Add(CB작성자.Text)
        End If
        If CB_수금종류.SelectedIndex > 0 Then
            ' Both bill modes pin the type to the literal '받을어음' with no parameter, so the list
            ' gains no entry here.
            If CB_수금종류.Text = "받을어음발행" Then
                sql = sql & vbCrLf & " AND 수금종류 = '받을어음'"
            ElseIf CB_수금종류.Text = "받을어음만기" Then
                sql = sql & vbCrLf & " AND 수금종류 = '받을어음'"
            Else
                sql = sql & vbCrLf & " AND 수금종류 = ?"
                PARAM_LIST.Add(CB_수금종류.Text)
            End If
        End If

        DB_TABLE = New DataTable
        DATA_ADAPTER = New OleDb.OleDbDataAdapter(sql, PROJECT_CNN())
        ADD_PARAMS(DATA_ADAPTER, PARAM_LIST)
        DB_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        DB_TABLE.Clear()
        DATA_ADAPTER.Fill(DB_TABLE)
        DataGridView.DataSource = DB_TABLE

        ' Only a full rebuild clears and redraws the calendar. A single-day query just refreshes
        ' the grid.
        If 재생성 Then
            MyCalendar.DATA_Schedule_Clear()
            DataGridView_DISP(0)
        End If

        Me.Cursor = Cursors.Arrow

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        ' Restores FORM_LOADING on every path, including after a reported error.
        FORM_LOADING = True
    End Sub
    ''' <summary>
    ''' Walks the grid rows and turns each into one or more calendar entries: description text, a
    ''' colour from FORE_COLOR, a comment and a key made of the customer name and type. Which dates
    ''' get an entry depends on the collection-type filter and whether the row is a bill (받을어음).
    ''' </summary>
    Public Sub DataGridView_DISP(Optional ByVal GUBUN As Integer = 0)
        Dim DT_BS As New DataTable
        Dim DT_AS As New DataTable
        Dim DT_RE As New DataTable

        Dim CELL_ID As String = " "

        Dim ST_DATE As String

        Dim CELL_INDEX, I As Integer

        Dim CUST_NAME As String
        Dim 수금번호_1 As String
        Dim 수금일_1 As String
        Dim 수금종류_1 As String
        Dim 구분_1 As String
        Dim 수금총액_1 As Double
        Dim 어음발행일_1 As String
        Dim 어음만기일_1 As String
        CELL_INDEX = Math.Floor(MyCalendar.GetDateCellNo(MyCalendar.Back_Last_Date) / 7)
        ' Today as yyyyMMdd text. String comparison with the maturity date works because both have
        ' the same digit format; for example, "20240315" > "20240301" marks that bill as matured.
        ST_DATE = Format(Now, "yyyyMMdd")

        ' Remembered so the loop can tell if a reentrant reload replaced the grid's data during
        ' DoEvents.
        Dim SRC_DATA As Object = DataGridView.DataSource
        For I = 0 To DataGridView.RowCount - 1
            ' DBNull cells become "" (or 0 for 정상수금) so the string comparisons below never see
            ' null.
            CUST_NAME = IIf(DataGridView.Item(DataGridView.Columns("거래처명").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("거래처명").Index, I).Value)
            수금번호_1 = IIf(DataGridView.Item(DataGridView.Columns("수금번호").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("수금번호").Index, I).Value)
            수금일_1 = IIf(DataGridView.Item(DataGridView.Columns("수금일").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("수금일").Index, I).Value)
            수금종류_1 = IIf(DataGridView.Item(DataGridView.Columns("수금종류").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("수금종류").Index, I).Value)
            구분_1 = IIf(DataGridView.Item(DataGridView.Columns("구분").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("구분").Index, I).Value)
            수금총액_1 = IIf(DataGridView.Item(DataGridView.Columns("정상수금").Index, I).Value Is System.DBNull.Value, 0, DataGridView.Item(DataGridView.Columns("정상수금").Index, I).Value)
            어음발행일_1 = IIf(DataGridView.Item(DataGridView.Columns("어음발행일").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("어음발행일").Index, I).Value)
            어음만기일_1 = IIf(DataGridView.Item(DataGridView.Columns("어음만기일").Index, I).Value Is System.DBNull.Value, "", DataGridView.Item(DataGridView.Columns("어음만기일").Index, I).Value)

            Dim SET_DESC As String = CUST_NAME
            SET_DESC = SET_DESC & vbCrLf & "수금번호:" & 수금번호_1
            SET_DESC = SET_DESC & vbCrLf & "수금액:" & Format(수금총액_1, "#,##0")
            SET_DESC = SET_DESC & vbCrLf & "수금종류:" & 수금종류_1
            SET_DESC = SET_DESC & vbCrLf & "구분:" & 구분_1

            Dim SET_COMMENT As String = "수금내용을 확인하세요"
            ' Bill issue and maturity dates go into the comment only when an issue date exists.
            ' Otherwise the fixed prompt text is used.
            If 어음발행일_1 <> "" Then
                SET_COMMENT = "어음발행일:" & 어음발행일_1
                SET_COMMENT = SET_COMMENT & vbCrLf & "어음만기일:" & 어음만기일_1
            End If
            ' COL_INDEX starts at 0 on every row, so a 수금종류 not listed below uses colour 0.
            Dim COL_INDEX As Integer = 0

            If 수금종류_1 = "대손세액공제" Then
                COL_INDEX = 0
            ElseIf 수금종류_1 = "제예금" Then
                COL_INDEX = 1
            ElseIf 수금종류_1 = "받을어음" Then
                COL_INDEX = 2
            ElseIf 수금종류_1 = "가계수표" Then
                COL_INDEX = 4
            ElseIf 수금종류_1 = "상계" Then
                COL_INDEX = 5
            End If
            Dim SET_INX As Integer


            If CB_수금종류.Text = "받을어음발행" Then
                ' In issue-date mode a bill goes on its issue date. If issue and maturity dates
                ' are equal, it goes on the maturity date instead, where it may be marked as
                ' matured.
                If (어음만기일_1 <> 어음발행일_1) Then
                    SET_INX = MyCalendar.GetDateCellNo(Mid(어음발행일_1, 1, 8))
                    MyCalendar.set_DATA_Schedule(어음발행일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
                Else
                    ' A maturity date before today rewrites the description with "(만기어음)" and
                    ' switches the colour to index 3 (Black).
                    If (ST_DATE > 어음만기일_1) Then
                        SET_DESC = CUST_NAME
                        SET_DESC = SET_DESC & vbCrLf & "수금번호:" & 수금번호_1
                        SET_DESC = SET_DESC & vbCrLf & "수금액:" & Format(수금총액_1, "#,##0")
                        SET_DESC = SET_DESC & vbCrLf & "수금종류:" & 수금종류_1 & "(만기어음)"
                        SET_DESC = SET_DESC & vbCrLf & "구분:" & 구분_1
                        COL_INDEX = 3
                    End If
                    SET_INX = MyCalendar.GetDateCellNo(Mid(어음만기일_1, 1, 8))
                    MyCalendar.set_DATA_Schedule(어음만기일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
                End If
            ElseIf CB_수금종류.Text = "받을어음만기" Then
                ' In maturity mode every row goes on its maturity date, marked as matured once
                ' that date has passed.
                If (ST_DATE > 어음만기일_1) Then
                    SET_DESC = CUST_NAME
                    SET_DESC = SET_DESC & vbCrLf & "수금번호:" & 수금번호_1
                    SET_DESC = SET_DESC & vbCrLf & "수금액:" & Format(수금총액_1, "#,##0")
                    SET_DESC = SET_DESC & vbCrLf & "수금종류:" & 수금종류_1 & "(만기어음)"
                    SET_DESC = SET_DESC & vbCrLf & "구분:" & 구분_1
                    COL_INDEX = 3
                End If
                SET_INX = MyCalendar.GetDateCellNo(Mid(어음만기일_1, 1, 8))
                MyCalendar.set_DATA_Schedule(어음만기일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
            ElseIf 수금종류_1 = "받을어음" Then
                ' With no date filter, a bill can appear up to three times: on the collection
                ' date, the issue date and the maturity date. An entry is skipped when its date
                ' equals one already placed.
                If (수금일_1 <> 어음발행일_1) Then '' 수금일과 어음발행일
                    SET_INX = MyCalendar.GetDateCellNo(Mid(수금일_1, 1, 8))
                    MyCalendar.set_DATA_Schedule(수금일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)

                    ''어음발행일자가 만기와 틀린경우 
                    If (어음만기일_1 <> 어음발행일_1) Then '' 어음발행일 만기일 
                        SET_INX = MyCalendar.GetDateCellNo(Mid(어음발행일_1, 1, 8))
                        MyCalendar.set_DATA_Schedule(어음발행일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)

                        If (ST_DATE > 어음만기일_1) Then
                            SET_DESC = CUST_NAME
                            SET_DESC = SET_DESC & vbCrLf & "수금번호:" & 수금번호_1
                            SET_DESC = SET_DESC & vbCrLf & "수금액:" & Format(수금총액_1, "#,##0")
                            SET_DESC = SET_DESC & vbCrLf & "수금종류:" & 수금종류_1 & "(만기어음)"
                            SET_DESC = SET_DESC & vbCrLf & "구분:" & 구분_1
                            COL_INDEX = 3
                        End If

                        SET_INX = MyCalendar.GetDateCellNo(Mid(어음만기일_1, 1, 8))
                        ' The maturity entry's key ends in "만기어음" rather than the collection type,
                        ' setting it apart from the issue-date entry for the same customer.
                        MyCalendar.set_DATA_Schedule(어음만기일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & "만기어음")
                    Else '' 어음발행일 만기일 같은경우
                        SET_INX = MyCalendar.GetDateCellNo(Mid(어음발행일_1, 1, 8))
                        MyCalendar.set_DATA_Schedule(어음발행일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
                    End If
                Else  ''수금일과 어음발행일 같은경우
                    ' The collection date equals the issue date here, so one entry covers both. It
                    ' is placed only when maturity differs; otherwise the maturity entry below
                    ' covers all three dates.
                    If (어음만기일_1 <> 어음발행일_1) Then '' 수금일 어음만기일 다른경우
                        SET_INX = MyCalendar.GetDateCellNo(Mid(수금일_1, 1, 8))
                        MyCalendar.set_DATA_Schedule(수금일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
                    End If

                    If (ST_DATE > 어음만기일_1) Then
                        SET_DESC = CUST_NAME
                        SET_DESC = SET_DESC & vbCrLf & "수금번호:" & 수금번호_1
                        SET_DESC = SET_DESC & vbCrLf & "수금액:" & Format(수금총액_1, "#,##0")
                        SET_DESC = SET_DESC & vbCrLf & "수금종류:" & 수금종류_1 & "(만기어음)"
                        SET_DESC = SET_DESC & vbCrLf & "구분:" & 구분_1
                        COL_INDEX = 3
                    End If
                    SET_INX = MyCalendar.GetDateCellNo(Mid(어음만기일_1, 1, 8))
                    MyCalendar.set_DATA_Schedule(어음만기일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & "만기어음")
                End If
            Else
                ' Non-bill collections appear only on their collection date.
                SET_INX = MyCalendar.GetDateCellNo(Mid(수금일_1, 1, 8))
                MyCalendar.set_DATA_Schedule(수금일_1, SET_DESC, FORE_COLOR(COL_INDEX).ToArgb, SET_COMMENT, CUST_NAME & "-" & 수금종류_1)
            End If
            ' Lets the form handle pending events between rows so the UI stays responsive, but a
            ' handler may reload the grid meanwhile.
            Application.DoEvents()
            ' Stops if a reload replaced the grid's data source or the grid now has fewer rows.
            ' The For bound was fixed at the start and would otherwise read stale or missing rows.
            If DataGridView.DataSource IsNot SRC_DATA OrElse I + 1 >= DataGridView.RowCount Then Exit For
        Next
    End Sub

    Private Sub CB_수금종류_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_수금종류.SelectedIndexChanged
        ' Ignored until Load completes and while a day-click handler is running.
        If FORM_LOADING = False Then
            Exit Sub
        Else
            SCHEDULE_DATA(True)
        End If
    End Sub

    Private Sub CB작성자_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB작성자.SelectedIndexChanged
        ' No FORM_LOADING check here, so every salesperson change triggers a full reload.
        SCHEDULE_DATA(True)
    End Sub
End Class
End Namespace
