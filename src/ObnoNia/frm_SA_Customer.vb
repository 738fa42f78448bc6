
Namespace ObnoNia
Partial Public Class frm_SA_고객관리

    '거래처정보: CUST_T 한 줄을 CUST_FIELD 이름의 입력칸에 표시 ("@@@@@@@@@@" 는 화면정리)
    Public Sub CUST_T_DISP(ByVal 거래처 As String)
        Dim INDEX As Integer
        Dim READER As OleDbDataReader
        Dim cmd As OleDbCommand
        ' An empty argument falls back to the name in the search combo, so callers can pass "" to
        ' redisplay the current customer.
        If 거래처 = "" Then 거래처 = CB거래처_검색.Text
        거래처_선택 = False
        cmd = New OleDbCommand("SELECT * FROM CUST_T WHERE [거래처명] = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", 거래처)
        READER = cmd.ExecuteReader
        ' Only the first matching row is read, and FOUND decides below whether each box gets that
        ' row's value or is blanked.
        Dim FOUND As Boolean = READER.Read
        For INDEX = 0 To CUST_FIELD.GetUpperBound(0)
            ' Fields with no matching control on the form are skipped rather than raising an
            ' error.
            Dim CTL As Control = CUST_CONTROL(CUST_FIELD(INDEX))
            If CTL Is Nothing Then Continue For
            If FOUND Then
                ' A DBNull column shows as an empty box instead of failing the conversion to text.
                CTL.Text = IIf(TypeOf READER(CUST_FIELD(INDEX)) Is DBNull, "", READER(CUST_FIELD(INDEX)))
            Else
                CTL.Text = ""
            End If
            CTL.ForeColor = Color.Black
        Next INDEX
        ' The reader is closed before anything else runs, so the shared PROJECT_CNN is free for
        ' the next command.
        READER.Close()
        ' 거래처명은 목록에만 있고 CUST_T 에 아직 없을 때도 보여 줌
        If Not FOUND And 거래처 <> "@@@@@@@@@@" Then TB거래처명.Text = 거래처
        CUST_T_EDIT = False
    End Sub

    ''' <summary>
    ''' Searches nested containers for a control named "TB" plus the field, then the bare field
    ''' name, and returns the first hit or Nothing.
    ''' </summary>
    Private Function CUST_CONTROL(ByVal FIELD As String) As Control
        Dim FOUND() As Control = Me.Controls.Find("TB" & FIELD, True)
        If FOUND.Length = 0 Then FOUND = Me.Controls.Find(FIELD, True)
        If FOUND.Length = 0 Then Return Nothing
        Return FOUND(0)
    End Function

    Public Sub 담당자_DISP(ByVal 거래처 As String)
        If 거래처 = "" Then 거래처 = CB거래처_검색.Text
        ' The d_Adapter field is replaced on each call, so it only ever holds the adapter of the
        ' latest query.
        d_Adapter = New OleDbDataAdapter("SELECT * FROM [담당자] WHERE [거래처명] = ? ORDER BY [담당자명]", PROJECT_CNN)
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", 거래처)
        담당자_table = New DataTable
        담당자_table.Locale = CultureInfo.InvariantCulture
        d_Adapter.Fill(담당자_table)
        담당자Grid.DataSource = 담당자_table
        ' The customer-name column is hidden because every row carries the same value that was
        ' used as the filter.
        If 담당자Grid.Columns.Contains("거래처명") Then 담당자Grid.Columns("거래처명").Visible = False
        거래처담당.Items.Clear()
        ' The phone list is only emptied here; nothing in this method refills it.
        TB_전화번호.Items.Clear()
        For Each ROW As DataRow In 담당자_table.Rows
            거래처담당.Items.Add(ROW("담당자명").ToString)
        Next
        담당자_EDIT = False
    End Sub

    '견적내역 (Tab거래처 1), 주문내역 (2), 고객불만내용 (3)
    Public Sub 견적서관리_DISP(ByVal 거래처 As String)
        If 거래처 = "" Then 거래처 = CB거래처_검색.Text
        FILL_GRID(견적Grid, 견적서_table, "SELECT * FROM [견적서관리] WHERE [거래처] = ? ORDER BY [견적서번호] DESC", 거래처)
    End Sub

    Public Sub 주문서_DISP(ByVal 거래처 As String)
        If 거래처 = "" Then 거래처 = CB거래처_검색.Text
        FILL_GRID(주문서Grid, 주문서_table, "SELECT * FROM [주문서] WHERE [발주처] = ? ORDER BY [주문서번호] DESC", 거래처)
        ' The detail grid is filled with the placeholder order number, so it shows the list
        ' columns with no rows until an order is chosen.
        FILL_GRID(주문서리스트Grid, 주문서리스트_table, "SELECT * FROM [주문서리스트] WHERE [주문서번호] = ?", "@@@@@@@@@@")
    End Sub

    Public Sub 고객불만_DISP(ByVal 거래처 As String)
        If 거래처 = "" Then 거래처 = CB거래처_검색.Text
        FILL_GRID(고객불만Grid, 고객불만_table, "SELECT * FROM [고객불만_T] WHERE [거래처] = ? ORDER BY [접수번호] DESC", 거래처)
    End Sub

    Public Sub 상담일지_DISP()
        FILL_GRID(상담일지Grid, 상담일지_table, "SELECT * FROM [상담일지] WHERE [거래처] = ? ORDER BY [상담일] DESC", CB거래처_검색.Text)
        If 상담일지Grid.Columns.Contains("IDX") Then 상담일지Grid.Columns("IDX").Visible = False
    End Sub

    ''' <summary>
    ''' TABLE is ByRef so the caller's field receives the new table; VALUES bind in order to the "?"
    ''' markers, because OleDb parameters are positional.
    ''' </summary>
    Private Sub FILL_GRID(ByVal GRID As DataGridView, ByRef TABLE As DataTable, ByVal SQL As String, ByVal ParamArray VALUES() As String)
        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN)
        For Each V As String In VALUES
            CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", V)
        Next
        TABLE = New DataTable
        TABLE.Locale = CultureInfo.InvariantCulture
        d_Adapter.Fill(TABLE)
        GRID.DataSource = TABLE
    End Sub

    '최근상담일지: CB전체보기 의 기간, 담당자, 업무일지/일정체크 조건
    Public Sub 최근상담일지_DISP()
        ' The start is the first day of this month; indices 1 to 4 go back 1, 2, 3 or 6 months, 5
        ' is the start of this year, 6 the start of last year, and any other index keeps this
        ' month. In March, index 4 starts at the first of September of the previous year.
        Dim 시작 As Date = New Date(Now.Year, Now.Month, 1)
        Select Case CB전체보기.SelectedIndex
            Case 1 : 시작 = 시작.AddMonths(-1)
            Case 2 : 시작 = 시작.AddMonths(-2)
            Case 3 : 시작 = 시작.AddMonths(-3)
            Case 4 : 시작 = 시작.AddMonths(-6)
            Case 5 : 시작 = New Date(Now.Year, 1, 1)
            Case 6 : 시작 = New Date(Now.Year - 1, 1, 1)
        End Select
        Dim SQL As String = "SELECT * FROM [상담일지] WHERE [상담일] >= ?"
        Dim VALUES As New List(Of String)
        VALUES.Add(Format(시작, "yyyy-MM-dd"))
        ' Index 0 applies no salesperson filter; any later choice adds a parameter after the date,
        ' matching the marker order.
        If CB_영업담당_최근상담일지.SelectedIndex > 0 Then
            SQL &= " AND [영업담당] = ?"
            VALUES.Add(CB_영업담당_최근상담일지.Text)
        End If
        ' These two conditions are literals with no marker, so they do not shift the parameter
        ' order.
        If CB업무일지.Checked Then SQL &= " AND [업무일지] = 1"
        If CB일정체크.Checked Then SQL &= " AND [일정체크] = 1"
        FILL_GRID(최근상담일지Grid, 최근상담일지_table, SQL & " ORDER BY [상담일] DESC", VALUES.ToArray)
    End Sub

    '일정체크: 날짜 = "" 이면 달력에 보이는 기간 전체를 달력에 표시, 아니면 그날 일정만 목록에
    Public Sub 일정체크_DISP(Optional ByVal 날짜 As String = "")
        ' Exits quietly until the calendar has been created.
        If 영업일지_Calendar Is Nothing Then Exit Sub
        Dim SQL As String = "SELECT * FROM [상담일지] WHERE [일정체크] = 1 AND [차후일정] >= ? AND [차후일정] <= ?"
        Dim VALUES As New List(Of String)
        If 날짜 = "" Then
            VALUES.Add(TO_DASH_DATE(영업일지_Calendar.Back_First_Date))
            ' Appending "9" to the upper bound lets text that starts with the last day and carries
            ' more characters, such as a time part, still compare as less than or equal.
            VALUES.Add(TO_DASH_DATE(영업일지_Calendar.Back_Last_Date) & "9")
        Else
            VALUES.Add(날짜)
            VALUES.Add(날짜 & "9")
        End If
        If CB_영업담당_일정체크.SelectedIndex > 0 Then
            SQL &= " AND [영업담당] = ?"
            VALUES.Add(CB_영업담당_일정체크.Text)
        End If
        If CB업무일지_일정체크.Checked Then SQL &= " AND [업무일지] = 1"
        FILL_GRID(일정체크Grid, 일정체크_table, SQL & " ORDER BY [차후일정]", VALUES.ToArray)
        ' A single-day query only refreshes the list; the calendar keeps the marks of the whole
        ' visible period.
        If 날짜 <> "" Then Exit Sub
        영업일지_Calendar.DATA_Schedule_Clear()
        For Each ROW As DataRow In 일정체크_table.Rows
            ' The first ten characters with dashes removed give the yyyyMMdd key the calendar
            ' uses.
            Dim DAY As String = Replace(Mid(ROW("차후일정").ToString, 1, 10), "-", "")
            영업일지_Calendar.set_DATA_Schedule(DAY, "거래처:" & ROW("거래처").ToString & vbCrLf & "담당:" & ROW("영업담당").ToString, _
                FORE_COLOR(0).ToArgb, ROW("상담내용").ToString, ROW("영업담당").ToString & "-" & ROW("거래처").ToString)
        Next
    End Sub

    ''' <summary>
    ''' Takes characters 1-4, 5-6 and 7-8 and joins them with dashes; input shorter than eight
    ''' characters gives shorter pieces.
    ''' </summary>
    Private Function TO_DASH_DATE(ByVal YYYYMMDD As String) As String
        Return Mid(YYYYMMDD, 1, 4) & "-" & Mid(YYYYMMDD, 5, 2) & "-" & Mid(YYYYMMDD, 7, 2)
    End Function

    '고객불만일지: 날짜 = "" 이면 보이는 기간 전체 (작성일 yyyyMMdd 또는 yyyy-MM-dd)
    Public Sub 고객불만DataGridView_DISP(ByVal 날짜 As String)
        If 고객불만_Calendar Is Nothing Then Exit Sub
        ' REPLACE strips the dashes so both stored forms compare as eight-digit text against
        ' yyyyMMdd bounds.
        Dim SQL As String = "SELECT * FROM [고객불만_T] WHERE REPLACE([작성일], '-', '') >= ? AND REPLACE([작성일], '-', '') <= ? ORDER BY [작성일]"
        If 날짜 = "" Then
            FILL_GRID(고객불만일지Grid, 고객불만일지_table, SQL, 고객불만_Calendar.Back_First_Date, 고객불만_Calendar.Back_Last_Date)
            고객불만_Calendar.DATA_Schedule_Clear()
            For Each ROW As DataRow In 고객불만일지_table.Rows
                고객불만_Calendar.set_DATA_Schedule(Replace(ROW("작성일").ToString, "-", ""), "거래처:" & ROW("거래처").ToString, _
                    FORE_COLOR(2).ToArgb, ROW("현장명").ToString, ROW("접수번호").ToString & "-" & ROW("거래처").ToString)
            Next
        Else
            ' One day is used as both bounds, with its dashes removed to match the stripped
            ' column.
            FILL_GRID(고객불만일지Grid, 고객불만일지_table, SQL, Replace(날짜, "-", ""), Replace(날짜, "-", ""))
        End If
    End Sub

    Private Sub Day_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        일정체크_DISP(영업일지_Calendar.SELECT_CLICK_DAY)
    End Sub
    '두 번 누른 날의 일정을 보이고 그 첫 일정의 거래처를 연다 (일정체크 줄을 두 번 누른 것과 같다)
    Private Sub Day_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        일정체크_DISP(영업일지_Calendar.SELECT_CLICK_DAY)
        ' Builds a double-click event on cell (0, 0) of the schedule grid and passes that grid as
        ' the sender.
        If 일정체크Grid.RowCount > 0 Then 최근상담일지Grid_CellDoubleClick(일정체크Grid, New DataGridViewCellEventArgs(0, 0))
    End Sub
    Private Sub MonthYearClick(ByVal sender As Object, ByVal e As System.EventArgs)
        일정체크_DISP()
    End Sub
    Private Sub Schedule_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        일정체크_DISP()
    End Sub
    Private Sub 고객불만Schedule_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call 고객불만DataGridView_DISP("")
    End Sub

    '업무일지 주차: WEEK_DATE(주, 0) 그 주 일요일, (주, 1) 다음 주 일요일, (주, 2) 그 다음 주 일요일 (yyyy-MM-dd)
    Public Sub MONTH_CALCULATION()
        ' Both year and month must be selected; otherwise WEEK_DATE is left unchanged.
        If CB_업무일지_YEAR.SelectedIndex < 0 Or CB_업무일지_MONTH.SelectedIndex < 0 Then Exit Sub
        Dim 첫날 As New Date(Val(CB_업무일지_YEAR.Text), CB_업무일지_MONTH.SelectedIndex + 1, 1)
        ' Subtracting DayOfWeek (Sunday is 0) moves back to the Sunday on or before the first day;
        ' a Wednesday first goes back 3 days.
        Dim 일요일 As Date = 첫날.AddDays(-첫날.DayOfWeek)
        Dim INDEX As Integer
        ' Each row holds its own Sunday plus the next two, so neighbouring rows overlap by two
        ' weeks.
        For INDEX = 0 To WEEK_DATE.GetUpperBound(0)
            WEEK_DATE(INDEX, 0) = Format(일요일.AddDays(INDEX * 7), "yyyy-MM-dd")
            WEEK_DATE(INDEX, 1) = Format(일요일.AddDays(INDEX * 7 + 7), "yyyy-MM-dd")
            WEEK_DATE(INDEX, 2) = Format(일요일.AddDays(INDEX * 7 + 14), "yyyy-MM-dd")
        Next
        If CB_업무일지_WEEK.SelectedIndex < 0 Then CB_업무일지_WEEK.SelectedIndex = 0
    End Sub

    Public Sub 업무일지_TODAY()
        ' Index 0 of the year list stands for 1997; a year past the end of the list makes the
        ' SelectedIndex assignment throw.
        CB_업무일지_YEAR.SelectedIndex = Now.Year - 1997
        CB_업무일지_MONTH.SelectedIndex = Now.Month - 1
        MONTH_CALCULATION()
        Dim 첫날 As New Date(Now.Year, Now.Month, 1)
        ' If the first is a Wednesday (3), day 10 gives (9 + 3) \ 7 = 1, the row whose Sunday is
        ' day 5.
        CB_업무일지_WEEK.SelectedIndex = (Now.Day - 1 + 첫날.DayOfWeek) \ 7
    End Sub

End Class
End Namespace
