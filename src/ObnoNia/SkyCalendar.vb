Namespace SkyCalendar_NS
''' <summary>
''' 달력: 주어진 패널의 (X, Y) 에 Width x Height 로 놓입니다. 위쪽 TITLE_HEIGHT 픽셀에 년도(◀ ▶)와 1~12월
''' 단추가 있고, 그 아래 요일 줄과 6주 x 7일 칸이 있습니다. 칸마다 일정(set_DATA_Schedule)이
''' 색깔 글자로 쌓이며 DAY_LINES 줄이 넘으면 칸이 스크롤됩니다. 날짜는 yyyyMMdd 문자열입니다.
''' </summary>
Public Class SkyCalendar
    Inherits Panel

    Public Event Day_Click As EventHandler
    Public Event Day_DoubleClick As EventHandler
    Public Event Day_COMMENT_Click As EventHandler
    Public Event Schedule_Click As EventHandler
    Public Event MonthYearClick As EventHandler
    Public Event YEARCHANGE As EventHandler

    ''' <summary>마지막으로 누른 날(yyyy-MM-dd). 누른 적이 없으면 Nothing.</summary>
    Public SELECT_CLICK_DAY As String
    ''' <summary>
    ''' Back_First_Date holds cell 0 as yyyyMMdd, the Sunday on or before the 1st; Back_Last_Date
    ''' holds cell 41. Both are set by SET_MONTH, and GetDateCellNo counts days from the first.
    ''' </summary>
    Public Back_First_Date As String
    Public Back_Last_Date As String

    ''' <summary>
    ''' These bounds are checked only by YEAR_MOVE; month buttons stay within the year shown.
    ''' </summary>
    Private MIN_YEAR As Integer = 1900, MAX_YEAR As Integer = 9999
    ''' <summary>
    ''' Always the first day of the month shown.
    ''' </summary>
    Private NOW_MONTH As Date
    Private DAY_LINES As Integer
    Private LB_YEAR As New Label
    Private BT_MONTH(11) As Button
    ''' <summary>
    ''' Cell index is week×7 + weekday, with Sunday = 0. Control 0 of each cell is its day label,
    ''' and schedule labels follow it.
    ''' </summary>
    Private CELL(41) As FlowLayoutPanel
    Private CELL_DAY(41) As Label
    Private TIP As New ToolTip

    Public Sub New(ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer, ByVal DAY_LINES As Integer, ByVal TITLE_HEIGHT As Integer)
        Me.DAY_LINES = DAY_LINES
        SetBounds(X, Y, Width, Height)
        BackColor = Color.White
        Dim BT_PREV As New Button With {.Text = "◀", .Bounds = New Rectangle(0, 0, 30, TITLE_HEIGHT)}
        Dim BT_NEXT As New Button With {.Text = "▶", .Bounds = New Rectangle(100, 0, 30, TITLE_HEIGHT)}
        LB_YEAR.Bounds = New Rectangle(30, 0, 70, TITLE_HEIGHT)
        LB_YEAR.TextAlign = ContentAlignment.MiddleCenter
        AddHandler BT_PREV.Click, Sub() YEAR_MOVE(-1)
        AddHandler BT_NEXT.Click, Sub() YEAR_MOVE(1)
        Controls.AddRange(New Control() {BT_PREV, LB_YEAR, BT_NEXT})
        ' Month buttons start at x = 134, after the ◀, year and ▶ controls, which span 0 to 130,
        ' and share the remaining width with a minimum of 20. For example, Width 734 gives 600 \
        ' 12 = 50.
        Dim MONTH_WIDTH As Integer = Math.Max((Width - 134) \ 12, 20)
        For i As Integer = 0 To 11
            BT_MONTH(i) = New Button With {.Text = (i + 1) & "월", .Tag = i + 1, .Bounds = New Rectangle(134 + i * MONTH_WIDTH, 0, MONTH_WIDTH, TITLE_HEIGHT)}
            AddHandler BT_MONTH(i).Click, AddressOf Month_Click
            Controls.Add(BT_MONTH(i))
        Next
        Dim CELL_W As Integer = Width \ 7, HEAD_H As Integer = 20
        ' Six week rows share what is left below the title and weekday row. For example, Height
        ' 500 with a title of 30 and head of 20 gives 75.
        Dim CELL_H As Integer = (Height - TITLE_HEIGHT - HEAD_H) \ 6
        Dim WEEK() As String = {"일", "월", "화", "수", "목", "금", "토"}
        For i As Integer = 0 To 6
            Controls.Add(New Label With {.Text = WEEK(i), .TextAlign = ContentAlignment.MiddleCenter, .BackColor = Color.Gainsboro,
                                         .ForeColor = If(i = 0, Color.Red, If(i = 6, Color.Blue, Color.Black)),
                                         .Bounds = New Rectangle(i * CELL_W, TITLE_HEIGHT, CELL_W, HEAD_H)})
        Next
        For i As Integer = 0 To 41
            CELL(i) = New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True,
                                                .BorderStyle = BorderStyle.FixedSingle, .Tag = i,
                                                .Bounds = New Rectangle((i Mod 7) * CELL_W, TITLE_HEIGHT + HEAD_H + (i \ 7) * CELL_H, CELL_W, CELL_H)}
            ' Cell and day label both carry Tag i, so a click on either gives SELECT_CELL the same
            ' cell number.
            CELL_DAY(i) = New Label With {.AutoSize = True, .Tag = i, .Font = New Font(Font, FontStyle.Bold)}
            CELL(i).Controls.Add(CELL_DAY(i))
            AddHandler CELL(i).Click, AddressOf Cell_Click
            AddHandler CELL_DAY(i).Click, AddressOf Cell_Click
            AddHandler CELL(i).DoubleClick, AddressOf Cell_DoubleClick
            AddHandler CELL_DAY(i).DoubleClick, AddressOf Cell_DoubleClick
            Controls.Add(CELL(i))
        Next
        Parent.Controls.Add(Me)
        SET_MONTH(New Date(Now.Year, Now.Month, 1))
    End Sub

    Public Sub MIN_MAXYEAR(ByVal MIN_YEAR As Integer, ByVal MAX_YEAR As Integer)
        Me.MIN_YEAR = MIN_YEAR
        Me.MAX_YEAR = MAX_YEAR
    End Sub

    ''' <summary>DATE_(yyyyMMdd) 가 보이는 칸의 번호(0~41). 보이지 않거나 날짜가 아니면 -1.</summary>
    Public Function GetDateCellNo(ByVal DATE_ As String) As Integer
        Dim D As Date
        ' Dashes are removed and only the first 8 characters are read, so yyyy-MM-dd and strings
        ' with a time after the date also parse.
        If DATE_ Is Nothing OrElse Not Date.TryParseExact(Strings.Left(DATE_.Replace("-", ""), 8), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, D) Then Return -1
        ' N is the day offset from cell 0. When the 1st is a Wednesday, cell 0 is the Sunday three
        ' days earlier and the 1st is cell 3.
        Dim N As Integer = CInt((D - Date.ParseExact(Back_First_Date, "yyyyMMdd", Nothing)).TotalDays)
        Return If(N < 0 OrElse N > 41, -1, N)
    End Function

    ''' <summary>DATE_ 칸에 TITLE 을 COLOR_(ARGB) 로 적습니다. 마우스를 올리면 DESC 와 COMMENT 가 보입니다.</summary>
    Public Sub set_DATA_Schedule(ByVal DATE_ As String, ByVal DESC As String, ByVal COLOR_ As Integer, ByVal COMMENT As String, ByVal TITLE As String)
        Dim N As Integer = GetDateCellNo(DATE_)
        If N < 0 Then Exit Sub
        Dim ITEM As New Label With {.Text = TITLE, .AutoSize = False, .Height = Font.Height + 2, .Tag = DESC,
                                    .Width = CELL(N).ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 2,
                                    .ForeColor = Color.FromArgb(COLOR_), .Cursor = Cursors.Hand, .AutoEllipsis = True}
        TIP.SetToolTip(ITEM, DESC & vbCrLf & COMMENT)
        AddHandler ITEM.MouseClick, AddressOf Schedule_MouseClick
        CELL(N).Controls.Add(ITEM)
        ' Controls.Count includes the day label, so scrolling starts once there are more schedules
        ' than DAY_LINES. With DAY_LINES 3, the fourth schedule makes the count 5, which is
        ' greater than 4.
        CELL(N).AutoScroll = CELL(N).Controls.Count > DAY_LINES + 1
    End Sub

    Public Sub DATA_Schedule_Clear()
        For i As Integer = 0 To 41
            ' The loop runs backwards because Dispose removes each label from the collection; it
            ' stops at 1 so the day label survives.
            For j As Integer = CELL(i).Controls.Count - 1 To 1 Step -1
                CELL(i).Controls(j).Dispose()
            Next
        Next
    End Sub

    Private Sub SET_MONTH(ByVal FIRST As Date)
        NOW_MONTH = FIRST
        LB_YEAR.Text = FIRST.Year & "년"
        For i As Integer = 0 To 11
            BT_MONTH(i).BackColor = If(i + 1 = FIRST.Month, Color.LightSkyBlue, SystemColors.Control)
        Next
        ' DayOfWeek counts Sunday as 0, so START is the Sunday on or before the 1st. At most 6
        ' leading days plus 31 give 37, which always fits in 42 cells.
        Dim START As Date = FIRST.AddDays(-CInt(FIRST.DayOfWeek))
        Back_First_Date = START.ToString("yyyyMMdd")
        Back_Last_Date = START.AddDays(41).ToString("yyyyMMdd")
        ' Schedules are cleared on every month change; YEARCHANGE and MonthYearClick are raised
        ' only after this, so their handlers can add that month's schedules again.
        DATA_Schedule_Clear()
        For i As Integer = 0 To 41
            Dim D As Date = START.AddDays(i)
            CELL_DAY(i).Text = D.Day
            ' Days outside the shown month are grey; the Sunday column is red and the Saturday
            ' column is blue.
            CELL_DAY(i).ForeColor = If(D.Month <> FIRST.Month, Color.DarkGray, If(i Mod 7 = 0, Color.Red, If(i Mod 7 = 6, Color.Blue, Color.Black)))
            CELL(i).BackColor = If(D = Today, Color.LightYellow, Color.White)
        Next
    End Sub

    Private Sub YEAR_MOVE(ByVal STEP_ As Integer)
        Dim YEAR_ As Integer = NOW_MONTH.Year + STEP_
        ' A year outside MIN_YEAR to MAX_YEAR is ignored, and no event is raised.
        If YEAR_ < MIN_YEAR OrElse YEAR_ > MAX_YEAR Then Exit Sub
        SET_MONTH(New Date(YEAR_, NOW_MONTH.Month, 1))
        RaiseEvent YEARCHANGE(Me, EventArgs.Empty)
    End Sub

    Private Sub Month_Click(ByVal sender As Object, ByVal e As EventArgs)
        SET_MONTH(New Date(NOW_MONTH.Year, CInt(CType(sender, Button).Tag), 1))
        RaiseEvent MonthYearClick(Me, EventArgs.Empty)
    End Sub

    Private Sub SELECT_CELL(ByVal sender As Object)
        Dim N As Integer = CInt(CType(sender, Control).Tag)
        ' Stored as yyyy-MM-dd, unlike the yyyyMMdd used elsewhere in this class.
        SELECT_CLICK_DAY = Date.ParseExact(Back_First_Date, "yyyyMMdd", Nothing).AddDays(N).ToString("yyyy-MM-dd")
        For i As Integer = 0 To 41
            ' Only the day label of the chosen cell is highlighted; the cell background keeps
            ' today's colour.
            CELL_DAY(i).BackColor = If(i = N, Color.LightSkyBlue, Color.Empty)
        Next
    End Sub

    Private Sub Cell_Click(ByVal sender As Object, ByVal e As EventArgs)
        SELECT_CELL(sender)
        RaiseEvent Day_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub Cell_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        SELECT_CELL(sender)
        RaiseEvent Day_DoubleClick(Me, EventArgs.Empty)
    End Sub

    ''' <summary>일정 글자: 왼쪽 단추는 Schedule_Click, 오른쪽 단추는 그 날의 Day_COMMENT_Click.</summary>
    Private Sub Schedule_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The schedule label's Parent is its cell, whose Tag gives the day. These two events pass
        ' the schedule label as sender, while the day events pass the calendar.
        SELECT_CELL(CType(sender, Control).Parent)
        If e.Button = MouseButtons.Right Then
            RaiseEvent Day_COMMENT_Click(sender, EventArgs.Empty)
        Else
            RaiseEvent Schedule_Click(sender, EventArgs.Empty)
        End If
    End Sub
End Class
End Namespace
