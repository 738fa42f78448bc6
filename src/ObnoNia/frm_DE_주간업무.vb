' Builds a two-week report of drawings and technical requests from a base date, then exports it to
' Excel. Picking a date in GIJUN_DATE sets four yyyyMMdd strings that bound a first and a second
' week. The search button runs the queries with those strings, fills the grids, and loads the
' request rows into arrays: PRE_REC groups the first week per person, THIS_REC the second week,
' and SUMAARY holds per-writer counts. The Excel button writes those arrays and the drawing grids
' into a new workbook, so a search has to run first; otherwise the first array read fails and the
' error message box is shown.
Imports System.Data.Common
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_DE_주간업무
    ''' <summary>
    ''' Late-bound Excel objects shared with EXCELL_OPEN: ExcelApp is the application, xlBook its
    ''' Workbooks collection, and mysheet is re-pointed at each sheet as it is written.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    Dim OPEN_FILENAME As String
    ''' <summary>
    ''' yyyyMMdd strings set by GIJUN_DATE_ValueChanged: S_DATE is the base date, E_DATE six days
    ''' later, E_DATE_ seven days later and EE_DATE thirteen days later, so S_DATE..E_DATE is the
    ''' first week and E_DATE_..EE_DATE the second.
    ''' </summary>
    Dim S_DATE As String
    Dim E_DATE As String
    Dim E_DATE_ As String
    Dim EE_DATE As String
    ''' <summary>
    ''' Query results are kept here so the grids and the export read the same rows; each search
    ''' replaces them with new tables.
    ''' </summary>
    Dim table_도면작성_리스트 As New DataTable
    Dim table_도면작성_건수 As New DataTable
    Dim table_기술의뢰서_리스트 As New DataTable
    Dim table_기술의뢰서_통계 As New DataTable

    ''' <summary>
    ''' One element per row of the request list query, kept in its order (담당자, 작성일자, 접수번호); 일자 is
    ''' the yyMMdd cut of 작성일자.
    ''' </summary>
    Public 기술의뢰서_LIST_REC() As 기술의뢰서_LIST
    Structure 기술의뢰서_LIST
        Dim 담당자 As String
        Dim 구분 As String
        Dim 접수번호 As String
        Dim 일자 As String
        Dim 업체명 As String
        Dim 현장명 As String
        Dim 처리구분 As String
    End Structure
    ''' <summary>
    ''' PRE_REC holds the first week grouped by person and THIS_REC the second week; both are built
    ''' through ADD_기술의뢰서_통계, which always writes into PRE_REC.
    ''' </summary>
    Public PRE_REC() As 기술의뢰서_통계
    Public THIS_REC() As 기술의뢰서_통계
    ''' <summary>
    ''' NAME is the 담당자; SUB_DATA has at least one entry from the moment the person is added.
    ''' </summary>
    Structure 기술의뢰서_통계
        Dim NAME As String
        Dim SUB_DATA() As 기술의뢰서_통계_SUB
    End Structure
    ''' <summary>
    ''' One group of a person's requests sharing 구분 and 날짜; 업체명 accumulates every company of the
    ''' group as "company[site]", joined by commas.
    ''' </summary>
    Structure 기술의뢰서_통계_SUB
        Dim 구분 As String
        Dim 날짜 As String
        Dim 업체명 As String
    End Structure
    ''' <summary>
    ''' One row per 작성자 from the statistics query; 접수건수 always equals 전주실천건수 plus 미실천건수, because
    ''' both split the first-week rows on whether 처리완료일자 is empty or null.
    ''' </summary>
    Public SUMAARY() As 기술의뢰서_통계_SUM
    Structure 기술의뢰서_통계_SUM
        Dim 영업담당자 As String
        Dim 접수건수 As Integer
        Dim 전주실천건수 As Integer
        Dim 금주처리요청건수 As Integer
        Dim 미실천건수 As Integer
    End Structure

    Private Sub frm_DE_주간업무_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DATE_INIT()
    End Sub

    ''' <summary>
    ''' Goes back from today to the Monday of the previous Monday-to-Sunday week: Monday steps back
    ''' 7 days and each later weekday one day more, up to 13 on Sunday. Example: on a Thursday, 10
    ''' days back is the Monday of the week before.
    ''' </summary>
    Public Sub DATE_INIT()
        ' This local Date shadows the String field S_DATE; the field itself is filled only by the
        ' ValueChanged handler.
        Dim S_DATE As Date = Now

        If S_DATE.DayOfWeek = System.DayOfWeek.Monday Then
            S_DATE = S_DATE.AddDays(-7)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Tuesday Then
            S_DATE = S_DATE.AddDays(-8)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Wednesday Then
            S_DATE = S_DATE.AddDays(-9)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Thursday Then
            S_DATE = S_DATE.AddDays(-10)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Friday Then
            S_DATE = S_DATE.AddDays(-11)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Saturday Then
            S_DATE = S_DATE.AddDays(-12)
        ElseIf S_DATE.DayOfWeek = System.DayOfWeek.Sunday Then
            S_DATE = S_DATE.AddDays(-13)
        End If
        ' Assigning the picker raises GIJUN_DATE_ValueChanged when the value differs, and that
        ' handler writes the date string fields.
        GIJUN_DATE.Value = S_DATE
    End Sub

    Private Sub GIJUN_DATE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GIJUN_DATE.ValueChanged
        Dim SS_DATE As Date

        ' Converts the picker's displayed text back to a Date through implicit conversion, so the
        ' text format must be one the current culture can parse.
        SS_DATE = GIJUN_DATE.Text
        ' "0000" and "00" zero-pad each part into an 8-character yyyyMMdd string whose text order
        ' matches date order, which the SQL BETWEEN and the >= and <= comparisons in the search
        ' depend on.
        S_DATE = Format(SS_DATE.Year, "0000") & Format(SS_DATE.Month, "00") & Format(SS_DATE.Day, "00")

        ' For a Monday base, six days on is the Sunday that closes the first week.
        SS_DATE = SS_DATE.AddDays(6)
        E_DATE = Format(SS_DATE.Year, "0000") & Format(SS_DATE.Month, "00") & Format(SS_DATE.Day, "00")

        ' One more day (seven in total) is the Monday that opens the second week.
        SS_DATE = SS_DATE.AddDays(1)
        E_DATE_ = Format(SS_DATE.Year, "0000") & Format(SS_DATE.Month, "00") & Format(SS_DATE.Day, "00")

        ' Six more days (thirteen in total) is the Sunday that closes the second week.
        SS_DATE = SS_DATE.AddDays(6)
        EE_DATE = Format(SS_DATE.Year, "0000") & Format(SS_DATE.Month, "00") & Format(SS_DATE.Day, "00")

        ' Shows the first-week start, first-week end and second-week end; E_DATE_ is not
        ' displayed.
        SEARCH_DATE.Text = S_DATE & " - " & E_DATE & " - " & EE_DATE

    End Sub

    ''' <summary>
    ''' Runs four queries in order: drawing list, drawing counts, request list and request
    ''' statistics. It then copies the request rows into 기술의뢰서_LIST_REC, groups them into THIS_REC
    ''' and PRE_REC, and copies the statistics into SUMAARY for the export.
    ''' </summary>
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click

        Dim sSql As String
        Dim dataAdapter As DbDataAdapter


        '도면작성 리스트
        sSql = "SELECT	담당자 ,"
        sSql = sSql & vbCrLf & "		작성일,"
        sSql = sSql & vbCrLf & "		거래처,"
        sSql = sSql & vbCrLf & "		현장명,"
        sSql = sSql & vbCrLf & "		구분,"
        sSql = sSql & vbCrLf & "		도면번호"
        ' The drawing function is called with two positional placeholders, bound below to S_DATE
        ' and E_DATE, so only the first week is listed.
        sSql = sSql & vbCrLf & "FROM	_DEVELOP_CALENDAR_DWG ( ?, ? ) AS A"
        sSql = sSql & vbCrLf & "ORDER BY 담당자"
        table_도면작성_리스트 = New DataTable
        dataAdapter = New OleDb.OleDbDataAdapter(sSql, PROJECT_CNN)
        ' OleDb binds parameters by the order they are added and ignores the names, so these two
        ' have to stay in placeholder order.
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@S_DATE", S_DATE)
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@E_DATE", E_DATE)
        ' Invariant culture governs how this table compares and sorts its strings.
        table_도면작성_리스트.Locale = System.Globalization.CultureInfo.InvariantCulture
        table_도면작성_리스트.Clear()
        dataAdapter.Fill(table_도면작성_리스트)
        DataGridView_DWG.DataSource = table_도면작성_리스트

        '도면작성 통계: 담당자별 건수
        table_도면작성_건수 = New DataTable
        ' Same function and range as the list, grouped to give one row per 담당자 with that person's
        ' drawing count.
        dataAdapter = New OleDb.OleDbDataAdapter("SELECT 담당자, COUNT(*) AS 건수 FROM _DEVELOP_CALENDAR_DWG ( ?, ? ) AS A GROUP BY 담당자 ORDER BY 담당자", PROJECT_CNN)
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@S_DATE", S_DATE)
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@E_DATE", E_DATE)
        dataAdapter.Fill(table_도면작성_건수)
        DataGridView_DWG_SUM.DataSource = table_도면작성_건수

        '기술의뢰서 리스트: the requests written last week and this week, dated yyMMdd as the summary cuts them
        table_기술의뢰서_리스트 = New DataTable
        ' SUBSTRING is 1-based, so from position 3 for 6 characters turns yyyyMMdd into yyMMdd.
        ' The range covers both weeks, and the sort keeps each person's rows together in date
        ' order, which the grouping below follows.
        dataAdapter = New OleDb.OleDbDataAdapter("SELECT [담당자], [구분], [접수번호], SUBSTRING([작성일자], 3, 6) AS [일자], [업체명], [현장명], [업무구분] AS [처리구분] FROM [__기술의뢰서_T] WHERE [작성일자] BETWEEN ? AND ? ORDER BY [담당자], [작성일자], [접수번호]", PROJECT_CNN)
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@S_DATE", S_DATE)
        CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@EE_DATE", EE_DATE)
        dataAdapter.Fill(table_기술의뢰서_리스트)
        DELVELOPE_LIST.DataSource = table_기술의뢰서_리스트
        ' With no rows this ReDim gives an empty array whose upper bound is -1, so every loop over
        ' it here and in the export runs zero times.
        ReDim 기술의뢰서_LIST_REC(table_기술의뢰서_리스트.Rows.Count - 1)
        For ii As Integer = 0 To 기술의뢰서_LIST_REC.GetUpperBound(0)
            With table_기술의뢰서_리스트.Rows(ii)
                기술의뢰서_LIST_REC(ii).담당자 = .Item("담당자").ToString
                기술의뢰서_LIST_REC(ii).구분 = .Item("구분").ToString
                기술의뢰서_LIST_REC(ii).접수번호 = .Item("접수번호").ToString
                기술의뢰서_LIST_REC(ii).일자 = .Item("일자").ToString
                기술의뢰서_LIST_REC(ii).업체명 = .Item("업체명").ToString
                기술의뢰서_LIST_REC(ii).현장명 = .Item("현장명").ToString
                기술의뢰서_LIST_REC(ii).처리구분 = .Item("처리구분").ToString
            End With
        Next
        ' ADD_기술의뢰서_통계 fills PRE_REC: this week's requests go in first and are kept as THIS_REC,
        ' then last week's fill PRE_REC.
        PRE_REC = Nothing
        ' Second-week rows: the yyMMdd 일자 is compared as text with E_DATE_ minus its first two
        ' century digits, so both sides have the same six-character form.
        For ii As Integer = 0 To 기술의뢰서_LIST_REC.GetUpperBound(0)
            If 기술의뢰서_LIST_REC(ii).일자 >= E_DATE_.Substring(2) Then ADD_기술의뢰서_통계(ii)
        Next
        ' PRE_REC stays Nothing when no row qualified; an empty array takes its place so the
        ' export loops run zero times instead of failing.
        THIS_REC = If(PRE_REC, New 기술의뢰서_통계() {})
        ' Reset so the first week builds its own groups instead of adding into the second week's,
        ' which THIS_REC now holds.
        PRE_REC = Nothing
        For ii As Integer = 0 To 기술의뢰서_LIST_REC.GetUpperBound(0)
            ' The query already starts at S_DATE, so an upper bound of E_DATE alone selects the
            ' first week.
            If 기술의뢰서_LIST_REC(ii).일자 <= E_DATE.Substring(2) Then ADD_기술의뢰서_통계(ii)
        Next
        If PRE_REC Is Nothing Then PRE_REC = New 기술의뢰서_통계() {}

        '기술의뢰서 통계: per salesperson (작성자), last week's requests, those done, this week's, those of last week not done
        sSql = "SELECT [작성자] AS [영업담당자], SUM(CASE WHEN [작성일자] <= ? THEN 1 ELSE 0 END) AS [접수건수],"
        sSql = sSql & " SUM(CASE WHEN [작성일자] <= ? AND ISNULL([처리완료일자], '') <> '' THEN 1 ELSE 0 END) AS [전주실천건수],"
        sSql = sSql & " SUM(CASE WHEN [작성일자] >= ? THEN 1 ELSE 0 END) AS [금주처리요청건수],"
        sSql = sSql & " SUM(CASE WHEN [작성일자] <= ? AND ISNULL([처리완료일자], '') = '' THEN 1 ELSE 0 END) AS [미실천건수]"
        sSql = sSql & " FROM [__기술의뢰서_T] WHERE [작성일자] BETWEEN ? AND ? GROUP BY [작성자] ORDER BY [작성자]"
        table_기술의뢰서_통계 = New DataTable
        dataAdapter = New OleDb.OleDbDataAdapter(sSql, PROJECT_CNN)
        ' Values go in placeholder order: E_DATE for the first two sums, E_DATE_ for the
        ' second-week sum, E_DATE for the undone sum, then S_DATE and EE_DATE for BETWEEN.
        ' Example: a writer with three first-week rows, two of them with 처리완료일자, and one
        ' second-week row gets 3, 2, 1 and 1.
        For Each 날짜 As String In New String() {E_DATE, E_DATE, E_DATE_, E_DATE, S_DATE, EE_DATE}
            CType(dataAdapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", 날짜)
        Next
        dataAdapter.Fill(table_기술의뢰서_통계)
        DELVELOPE_LIST_SUM.DataSource = table_기술의뢰서_통계
        ' Same empty-result behavior as the list array above.
        ReDim SUMAARY(table_기술의뢰서_통계.Rows.Count - 1)
        For ii As Integer = 0 To SUMAARY.GetUpperBound(0)
            With table_기술의뢰서_통계.Rows(ii)
                SUMAARY(ii).영업담당자 = .Item("영업담당자").ToString
                ' Val turns the count text into a number, giving 0 for non-numeric text, and the
                ' result is narrowed into the Integer field.
                SUMAARY(ii).접수건수 = Val(.Item("접수건수").ToString)
                SUMAARY(ii).전주실천건수 = Val(.Item("전주실천건수").ToString)
                SUMAARY(ii).금주처리요청건수 = Val(.Item("금주처리요청건수").ToString)
                SUMAARY(ii).미실천건수 = Val(.Item("미실천건수").ToString)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Adds list row ii to PRE_REC: it finds the person by 담당자, then an entry with the same 구분 and
    ''' 날짜 (only 날짜 when ADD_현장명 is False). A match gets ",company[site]" appended; otherwise a new
    ''' entry or a new person is added at the end. Example: A's rows (X, d, P, S1), (X, d, Q, S2),
    ''' (Y, d, R, S3) give A the entries X/d "P[S1],Q[S2]" and Y/d "R[S3]".
    ''' </summary>
    Public Sub ADD_기술의뢰서_통계(ByVal ii As Integer, Optional ByVal ADD_현장명 As Boolean = True)
        Dim i As Integer
        ' The first row added to an empty PRE_REC creates the person with one entry.
        If PRE_REC Is Nothing Then
            ReDim PRE_REC(0)
            i = PRE_REC.GetUpperBound(0)
            ReDim PRE_REC(i).SUB_DATA(0)
            PRE_REC(i).NAME = 기술의뢰서_LIST_REC(ii).담당자
            PRE_REC(i).SUB_DATA(0).구분 = 기술의뢰서_LIST_REC(ii).구분
            PRE_REC(i).SUB_DATA(0).날짜 = 기술의뢰서_LIST_REC(ii).일자

            If ADD_현장명 Then
                PRE_REC(i).SUB_DATA(0).업체명 = 기술의뢰서_LIST_REC(ii).업체명 & "[" & 기술의뢰서_LIST_REC(ii).현장명 & "]"
            Else
                PRE_REC(i).SUB_DATA(0).업체명 = 기술의뢰서_LIST_REC(ii).업체명
            End If


        Else
            Dim j As Integer
            ' Every branch that writes also exits the sub, so each call changes at most one person
            ' or entry.
            For i = 0 To PRE_REC.GetUpperBound(0)
                If PRE_REC(i).NAME = 기술의뢰서_LIST_REC(ii).담당자 Then
                    ' Since each person is created with one entry, this loop always reaches either
                    ' a match or its last index, and both exit the sub.
                    For j = 0 To PRE_REC(i).SUB_DATA.GetUpperBound(0)
                        If ADD_현장명 Then
                            If PRE_REC(i).SUB_DATA(j).구분 = 기술의뢰서_LIST_REC(ii).구분 And PRE_REC(i).SUB_DATA(j).날짜 = 기술의뢰서_LIST_REC(ii).일자 Then

                                PRE_REC(i).SUB_DATA(j).업체명 = PRE_REC(i).SUB_DATA(j).업체명 & "," & 기술의뢰서_LIST_REC(ii).업체명 & "[" & 기술의뢰서_LIST_REC(ii).현장명 & "]"
                                Exit Sub
                            ElseIf j = PRE_REC(i).SUB_DATA.GetUpperBound(0) Then
                                Dim SUB_DATA() As 기술의뢰서_통계_SUB
                                ' ReDim without Preserve returns a fresh array of default
                                ' structures, so the entries are copied out first and copied back
                                ' after reallocating. Example: two entries are copied, the array
                                ' becomes three long, slots 0 and 1 are restored and the new entry
                                ' goes in slot 2.
                                ReDim SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0) + 1)
                                Dim q As Integer
                                For q = 0 To PRE_REC(i).SUB_DATA.GetUpperBound(0)
                                    SUB_DATA(q) = PRE_REC(i).SUB_DATA(q)
                                Next
                                ReDim PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0) + 1)
                                For q = 0 To PRE_REC(i).SUB_DATA.GetUpperBound(0) - 1
                                    PRE_REC(i).SUB_DATA(q) = SUB_DATA(q)
                                Next
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).구분 = 기술의뢰서_LIST_REC(ii).구분
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).날짜 = 기술의뢰서_LIST_REC(ii).일자
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).업체명 = 기술의뢰서_LIST_REC(ii).업체명 & "[" & 기술의뢰서_LIST_REC(ii).현장명 & "]"
                                Exit Sub
                            End If
                        Else
                            ' Without sites the match ignores 구분, so rows with different 구분 on the
                            ' same day merge, and the entry keeps the 구분 of its first row.
                            If PRE_REC(i).SUB_DATA(j).날짜 = 기술의뢰서_LIST_REC(ii).일자 Then
                                PRE_REC(i).SUB_DATA(j).업체명 = PRE_REC(i).SUB_DATA(j).업체명 & "," & 기술의뢰서_LIST_REC(ii).업체명
                                Exit Sub
                            ElseIf j = PRE_REC(i).SUB_DATA.GetUpperBound(0) Then
                                Dim SUB_DATA() As 기술의뢰서_통계_SUB
                                ReDim SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0) + 1)
                                Dim q As Integer
                                For q = 0 To PRE_REC(i).SUB_DATA.GetUpperBound(0)
                                    SUB_DATA(q) = PRE_REC(i).SUB_DATA(q)
                                Next
                                ReDim PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0) + 1)
                                For q = 0 To PRE_REC(i).SUB_DATA.GetUpperBound(0) - 1
                                    PRE_REC(i).SUB_DATA(q) = SUB_DATA(q)
                                Next
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).구분 = 기술의뢰서_LIST_REC(ii).구분
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).날짜 = 기술의뢰서_LIST_REC(ii).일자
                                PRE_REC(i).SUB_DATA(PRE_REC(i).SUB_DATA.GetUpperBound(0)).업체명 = 기술의뢰서_LIST_REC(ii).업체명
                                Exit Sub
                            End If
                        End If
                    Next
                Else
                    ' A new person is appended only after the last person has failed to match;
                    ' earlier mismatches just continue the loop.
                    If i = PRE_REC.GetUpperBound(0) Then
                        Dim ARRAY_REC() As 기술의뢰서_통계
                        ' Same copy-out and copy-back growth as for SUB_DATA, here applied to the
                        ' person array.
                        ReDim ARRAY_REC(PRE_REC.GetUpperBound(0) + 1)
                        For j = 0 To PRE_REC.GetUpperBound(0)
                            ARRAY_REC(j) = PRE_REC(j)
                        Next
                        ReDim PRE_REC(PRE_REC.GetUpperBound(0) + 1)
                        For j = 0 To PRE_REC.GetUpperBound(0) - 1
                            PRE_REC(j) = ARRAY_REC(j)
                        Next
                        i = PRE_REC.GetUpperBound(0)
                        ReDim PRE_REC(i).SUB_DATA(0)
                        PRE_REC(i).NAME = 기술의뢰서_LIST_REC(ii).담당자
                        PRE_REC(i).SUB_DATA(0).구분 = 기술의뢰서_LIST_REC(ii).구분
                        PRE_REC(i).SUB_DATA(0).날짜 = 기술의뢰서_LIST_REC(ii).일자

                        If ADD_현장명 Then
                            PRE_REC(i).SUB_DATA(0).업체명 = 기술의뢰서_LIST_REC(ii).업체명 & "[" & 기술의뢰서_LIST_REC(ii).현장명 & "]"
                            Exit Sub
                        Else
                            PRE_REC(i).SUB_DATA(0).업체명 = 기술의뢰서_LIST_REC(ii).업체명
                            Exit Sub
                        End If
                    End If

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Opens a visible Excel instance through late binding and writes five sheets: first-week and
    ''' second-week summary, request list, request status, drawing list and drawing counts. Any
    ''' runtime error jumps to L0, which shows the error number and description; whatever was
    ''' written before the error stays in the open workbook. The function returns True on both
    ''' paths.
    ''' </summary>
    Public Function EXCELL_OPEN() As Boolean
        EXCELL_OPEN = True
        ' The handler covers every late-bound call below, including sheet lookups by name.
        On Error GoTo L0

        ExcelApp = CreateObject("Excel.Application")
        ExcelApp.visible = True

        xlBook = ExcelApp.Workbooks
        ' Adds a new workbook; its active first sheet becomes the summary sheet.
        xlBook.Add()

        mysheet = ExcelApp.ActiveSheet
        ExcelApp.ActiveSheet.NAME = "요약"

        Dim i As Integer
        Dim ii As Integer
        Dim j As Integer

        i = 1
        Dim BUSEO As String = ""
        Dim DATE_ As String
        Dim SAGUN As String

        Dim buf As String
        Dim buf1 As String

        ' i is the next row to write. With this title in A1 and i at 2, the first person's name
        ' lands in B3 after a blank row and their entries start at C4.
        Call EXCELL_CELL_EDIT("A", i, "1. 요약<전주>", ExcelApp, mysheet)

        i = i + 1

        ' Names in PRE_REC are unique, so every person gets a blank row and then a name row.
        For ii = 0 To PRE_REC.GetUpperBound(0)
            If BUSEO <> PRE_REC(ii).NAME Then
                i = i + 1
                BUSEO = PRE_REC(ii).NAME
                Call EXCELL_CELL_EDIT("B", i, BUSEO, ExcelApp, mysheet)
                i = i + 1
            End If

            For j = 0 To PRE_REC(ii).SUB_DATA.GetUpperBound(0)
                ' Each line reads "[구분] [MM/dd] companies": 날짜 is yyMMdd, so Substring(2,2) is the
                ' month and Substring(4,2) the day; a 날짜 shorter than six characters raises an
                ' error and ends at L0.
                buf = "[" & PRE_REC(ii).SUB_DATA(j).구분 & "] "
                DATE_ = PRE_REC(ii).SUB_DATA(j).날짜
                SAGUN = PRE_REC(ii).SUB_DATA(j).업체명
                DATE_ = "[" & DATE_.Substring(2, 2) & "/" & DATE_.Substring(4, 2) & "] "

                ' Line breaks are removed so each entry stays on a single row: the CR LF pair
                ' first, then any lone CR or LF.
                SAGUN = SAGUN.Replace(vbCrLf, "")
                SAGUN = SAGUN.Replace(Chr(13), "")
                SAGUN = SAGUN.Replace(Chr(10), "")

                Call EXCELL_CELL_EDIT("C", i, buf & DATE_ & SAGUN, ExcelApp, mysheet)
                i = i + 1
            Next
        Next
        ' Leaves three blank rows before the second-week section.
        i = i + 3

        BUSEO = ""
        Call EXCELL_CELL_EDIT("A", i, "2. 요약 <금주>", ExcelApp, mysheet)
        i = i + 1

        For ii = 0 To THIS_REC.GetUpperBound(0)
            If BUSEO <> THIS_REC(ii).NAME Then
                i = i + 1
                BUSEO = THIS_REC(ii).NAME
                Call EXCELL_CELL_EDIT("B", i, BUSEO, ExcelApp, mysheet)
                i = i + 1
            End If

            ' Second-week lines carry only the companies and sites, without the 구분 and date
            ' prefix.
            For j = 0 To THIS_REC(ii).SUB_DATA.GetUpperBound(0)
                SAGUN = THIS_REC(ii).SUB_DATA(j).업체명

                SAGUN = SAGUN.Replace(vbCrLf, "")
                SAGUN = SAGUN.Replace(Chr(13), "")
                SAGUN = SAGUN.Replace(Chr(10), "")

                Call EXCELL_CELL_EDIT("C", i, SAGUN, ExcelApp, mysheet)
                i = i + 1
            Next
        Next


        ' Depends on the new workbook having a sheet named "Sheet2" (and "Sheet3" below); if it
        ' does not, the lookup fails and L0 ends the export.
        ExcelApp.Sheets("Sheet2").Select()
        mysheet = ExcelApp.ActiveSheet
        ExcelApp.ActiveSheet.NAME = "전주-금주 리스트"

        '기술의뢰서 리스트 출력
        Call EXCELL_CELL_EDIT("A", 1, "기술의뢰서 전주/금주 리스트", ExcelApp, mysheet)

        Call EXCELL_CELL_EDIT("A", 2, "담당자", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("B", 2, "구분", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("C", 2, "접수번호", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", 2, "일자", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("E", 2, "업체명", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("F", 2, "현장명", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("G", 2, "처리구분", ExcelApp, mysheet)

        ' Data starts at row 3, one row per list element in query order, with 일자 written in its
        ' yyMMdd form.
        For ii = 0 To 기술의뢰서_LIST_REC.GetUpperBound(0)
            Call EXCELL_CELL_EDIT("A", 3 + ii, 기술의뢰서_LIST_REC(ii).담당자, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("B", 3 + ii, 기술의뢰서_LIST_REC(ii).구분, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("C", 3 + ii, 기술의뢰서_LIST_REC(ii).접수번호, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D", 3 + ii, 기술의뢰서_LIST_REC(ii).일자, ExcelApp, mysheet)
            SAGUN = 기술의뢰서_LIST_REC(ii).업체명
            SAGUN = SAGUN.Replace(vbCrLf, "")
            SAGUN = SAGUN.Replace(Chr(13), "")
            SAGUN = SAGUN.Replace(Chr(10), "")
            Call EXCELL_CELL_EDIT("E", 3 + ii, SAGUN, ExcelApp, mysheet)

            SAGUN = 기술의뢰서_LIST_REC(ii).현장명
            SAGUN = SAGUN.Replace(vbCrLf, "")
            SAGUN = SAGUN.Replace(Chr(13), "")
            SAGUN = SAGUN.Replace(Chr(10), "")
            Call EXCELL_CELL_EDIT("F", 3 + ii, SAGUN, ExcelApp, mysheet)
            SAGUN = 기술의뢰서_LIST_REC(ii).처리구분
            SAGUN = SAGUN.Replace(vbCrLf, "")
            SAGUN = SAGUN.Replace(Chr(13), "")
            SAGUN = SAGUN.Replace(Chr(10), "")
            Call EXCELL_CELL_EDIT("G", 3 + ii, SAGUN, ExcelApp, mysheet)
        Next

        mysheet.Cells.EntireColumn.AutoFit()
        mysheet.Cells.EntireRow.AutoFit()

        ExcelApp.Sheets("Sheet3").Select()
        mysheet = ExcelApp.ActiveSheet

        ExcelApp.ActiveSheet.NAME = "기술의뢰서 현황"

        ' Layout: title in row 1, a two-row header in rows 3 and 4, salesperson rows from 5, and a
        ' totals row after the last one.
        i = 1
        '기술의뢰서 현황 출력
        Call EXCELL_CELL_EDIT("A", i, "기술의뢰서 현황", ExcelApp, mysheet)

        i = i + 2
        Call EXCELL_CELL_EDIT("A", i, "영업담당자", ExcelApp, mysheet)
        ' The embedded line break makes this header a two-line cell.
        Call EXCELL_CELL_EDIT("B", i, "지난 주" & vbCrLf & "접수건수", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("C", i, "실천건수", ExcelApp, mysheet)
        ' From yyyyMMdd, Substring(4,2) is the month and Substring(6,2) the day, so C4 shows the
        ' first week as "(MM/dd~MM/dd)" and D4 the second week; column D has no row-3 header of
        ' its own because C3:D3 is merged below.
        buf1 = "(" & S_DATE.Substring(4, 2) & "/" & S_DATE.Substring(6, 2) & "~" & E_DATE.Substring(4, 2) & "/" & E_DATE.Substring(6, 2) & ")"
        Call EXCELL_CELL_EDIT("C", i + 1, buf1, ExcelApp, mysheet)
        buf1 = "(" & E_DATE_.Substring(4, 2) & "/" & E_DATE_.Substring(6, 2) & "~" & EE_DATE.Substring(4, 2) & "/" & EE_DATE.Substring(6, 2) & ")"
        Call EXCELL_CELL_EDIT("D", i + 1, buf1, ExcelApp, mysheet)

        Call EXCELL_CELL_EDIT("E", i, "미실천건수", ExcelApp, mysheet)

        ' Skips the second header row, so data begins at row 5.
        i = i + 2

        ' SUM(3) declares four elements, indexes 0 to 3, one per count column.
        Dim SUM(3) As Integer

        For ii = 0 To SUMAARY.GetUpperBound(0)
            Call EXCELL_CELL_EDIT("A", i, SUMAARY(ii).영업담당자, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("B", i, SUMAARY(ii).접수건수, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("C", i, SUMAARY(ii).전주실천건수, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D", i, SUMAARY(ii).금주처리요청건수, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("E", i, SUMAARY(ii).미실천건수, ExcelApp, mysheet)

            SUM(0) = SUM(0) + SUMAARY(ii).접수건수
            SUM(1) = SUM(1) + SUMAARY(ii).전주실천건수
            SUM(2) = SUM(2) + SUMAARY(ii).금주처리요청건수
            SUM(3) = SUM(3) + SUMAARY(ii).미실천건수
            i = i + 1
        Next

        ' After the loop, i is the row below the last salesperson; with two salespeople the data
        ' fills rows 5 and 6 and the totals go in row 7.
        Call EXCELL_CELL_EDIT("A", i, "합계", ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("B", i, SUM(0), ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("C", i, SUM(1), ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("D", i, SUM(2), ExcelApp, mysheet)
        Call EXCELL_CELL_EDIT("E", i, SUM(3), ExcelApp, mysheet)

        ' The title block A1:E2 is centered, merged and set in 20-point type.
        ExcelApp.Range("A1:E2").Select()

        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
            .MergeCells = False
        End With

        ExcelApp.Selection.Merge()

        With ExcelApp.Selection.Font
            .Name = "맑은 고딕"
            .Size = 20
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = _GS_DATA_Define.xlUnderlineStyleNone
            .ThemeColor = 2
            .TintAndShade = 0
            .ThemeFont = 2
        End With


        ' Header cells are merged vertically, except C3:D3, which is merged across so "실천건수" spans
        ' both week ranges in row 4.
        ExcelApp.Range("A3:A4").Select()
        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
            .MergeCells = False
        End With

        ExcelApp.Selection.Merge()


        ExcelApp.Range("B3:B4").Select()
        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
            .MergeCells = False
        End With

        ExcelApp.Selection.Merge()

        ExcelApp.Range("C3:D3").Select()
        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
            .MergeCells = False
        End With

        ExcelApp.Selection.Merge()

        ExcelApp.Range("E3:E4").Select()
        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
            .MergeCells = False
        End With

        ExcelApp.Selection.Merge()

        ' Thin borders on every edge and inner line from the header to the totals row, for example
        ' A3:E7 with two salespeople.
        ExcelApp.Range("A3:E" & i).Select()

        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlDiagonalDown)
            .LineStyle = _GS_DATA_Define.xlNone
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlDiagonalUp)
            .LineStyle = _GS_DATA_Define.xlNone
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlEdgeLeft)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlEdgeTop)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlEdgeBottom)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlEdgeRight)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlInsideVertical)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With
        With ExcelApp.Selection.Borders(_GS_DATA_Define.xlInsideHorizontal)
            .LineStyle = _GS_DATA_Define.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = _GS_DATA_Define.xlThin
        End With


        ' Selecting all cells makes the alignment below apply to the whole sheet; columns are
        ' fitted again afterward.
        mysheet.Cells.Select()
        mysheet.Cells.EntireColumn.AutoFit()
        mysheet.Cells.EntireRow.AutoFit()

        With ExcelApp.Selection
            .HorizontalAlignment = _GS_DATA_Define.xlCenter
            .VerticalAlignment = _GS_DATA_Define.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = _GS_DATA_Define.xlContext
        End With

        mysheet.Cells.EntireColumn.AutoFit()
        mysheet.Cells.EntireRow.AutoFit()

        ' Each new sheet is appended after the last one, so the drawing sheets follow the three
        ' renamed ones.
        ExcelApp.Sheets.Add(After:=ExcelApp.Sheets(ExcelApp.Sheets.Count))

        mysheet = ExcelApp.ActiveSheet
        ExcelApp.ActiveSheet.NAME = "도면작성리스트"

        Call EXCELL_CELL_EDIT("A", 1, "도면작성리스트", ExcelApp, mysheet)
        ' Headers go in row 2, taken from the grid's column headers; here the column is passed as
        ' the number ii + 1, so 1 is column A.
        For ii = 0 To DataGridView_DWG.ColumnCount - 1
            Call EXCELL_CELL_EDIT(ii + 1, 2, DataGridView_DWG.Columns(ii).HeaderText, ExcelApp, mysheet)
        Next

        For j = 0 To DataGridView_DWG.RowCount - 1
            For ii = 0 To DataGridView_DWG.ColumnCount - 1
                ' Each cell is fetched by column header text and row index j through Grid_Data
                ' into SAGUN, stripped of line breaks and written from row 3 down.
                Call Grid_Data(SAGUN, DataGridView_DWG, DataGridView_DWG.Columns(ii).HeaderText, j)
                SAGUN = SAGUN.Replace(vbCrLf, "")
                SAGUN = SAGUN.Replace(Chr(13), "")
                SAGUN = SAGUN.Replace(Chr(10), "")
                Call EXCELL_CELL_EDIT(ii + 1, j + 3, SAGUN, ExcelApp, mysheet)

            Next
        Next

        mysheet.Cells.EntireColumn.AutoFit()
        mysheet.Cells.EntireRow.AutoFit()

        ExcelApp.Sheets.Add(After:=ExcelApp.Sheets(ExcelApp.Sheets.Count))

        mysheet = ExcelApp.ActiveSheet
        ExcelApp.ActiveSheet.NAME = "도면작성통계"

        Call EXCELL_CELL_EDIT("A", 1, "도면작성통계", ExcelApp, mysheet)
        For ii = 0 To DataGridView_DWG_SUM.ColumnCount - 1
            Call EXCELL_CELL_EDIT(ii + 1, 2, DataGridView_DWG_SUM.Columns(ii).HeaderText, ExcelApp, mysheet)
        Next

        For j = 0 To DataGridView_DWG_SUM.RowCount - 1
            For ii = 0 To DataGridView_DWG_SUM.ColumnCount - 1
                Call Grid_Data(SAGUN, DataGridView_DWG_SUM, DataGridView_DWG_SUM.Columns(ii).HeaderText, j)
                SAGUN = SAGUN.Replace(vbCrLf, "")
                SAGUN = SAGUN.Replace(Chr(13), "")
                SAGUN = SAGUN.Replace(Chr(10), "")
                Call EXCELL_CELL_EDIT(ii + 1, j + 3, SAGUN, ExcelApp, mysheet)

            Next
        Next
        mysheet.Cells.EntireColumn.AutoFit()
        mysheet.Cells.EntireRow.AutoFit()

        ' Leaves before L0 so the normal path does not run the error handler.
        Exit Function
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Function

    ''' <summary>
    ''' The return value is not used; errors are reported inside EXCELL_OPEN.
    ''' </summary>
    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        EXCELL_OPEN()
    End Sub

End Class
End Namespace
