' Sets up a customer-management form: on load it fills lookup combo boxes from the 담당자 and CODE_T
' tables, builds two calendars and wires their events. The filter combos and the field search box
' each build a WHERE clause, which 거래처_검색 appends to a query on CUST_ALL_T to refill CB거래처_검색.
' Choosing an entry there runs 거래처_검색_DISP to show that customer, and an empty result runs
' 거래처_검색_DISP_CLEAR instead. LODING_CHK makes the filter handlers return without searching while
' it is True. 거래처_선택 gates the edit-tracking and Enter-to-Tab handlers so they act only while a
' customer is displayed.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_SA_고객관리

    ''' <summary>
    ''' The order matters: LOAD_ETC assigns SelectedIndex on the filter combos, which raises their
    ''' SelectedIndexChanged handlers. LODING_CHK is cleared only afterwards, and while it is True
    ''' those handlers return without searching.
    ''' </summary>
    Private Sub Frm_영업관리_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        LOAD_견적적용(견적적용)
        My_UPLOAD_OCX = New MyUPLOAD_FILE_OCX(Me.UploadPannel, "CUSTOMER", TB거래처명, Nothing, "")

        ' Joins the current time to the second, in yyyy.MM.dd_HHmmss form, with an underscore and
        ' the machine's DNS host name. Two sessions on different hosts started in the same second
        ' therefore still get different keys.
        TEMP_IDX = Date.Now.ToString("yyyy.MM.dd_HHmmss") & "_" & System.Net.Dns.GetHostName()
        Call LOAD_거래처(CB거래처_검색, False, False)

        LOAD_ETC()
        거래처_검색_DISP_CLEAR()
        LODING_CHK = False

        영업일지_Calendar = New SkyCalendar_NS.SkyCalendar(Me.SkyCalendar.Panel1, 2, 30, 805, 475, 4, 35)
        '캘린더 최소, 최대 년도 설정
        영업일지_Calendar.MIN_MAXYEAR(2007, Now.Year + 5)

        '캘린더 항목 클릭 이벤트
        AddHandler 영업일지_Calendar.Day_Click, AddressOf Day_Click
        AddHandler 영업일지_Calendar.Day_DoubleClick, AddressOf Day_DoubleClick
        '캘린더 년도, 월 이동 클릭 이벤트
        AddHandler 영업일지_Calendar.MonthYearClick, AddressOf MonthYearClick
        AddHandler 영업일지_Calendar.Schedule_Click, AddressOf Schedule_Click
        ' A year change goes to the same handler as a month/year click, so both refresh the view
        ' the same way.
        AddHandler 영업일지_Calendar.YEARCHANGE, AddressOf MonthYearClick

        고객불만_Calendar = New SkyCalendar_NS.SkyCalendar(Me.SplitContainer고객불만.Panel1, 2, 30, 805, 475, 4, 35)
        '캘린더 최소, 최대 년도 설정
        고객불만_Calendar.MIN_MAXYEAR(2007, Now.Year + 5)

        '캘린더 항목 클릭 이벤트
        AddHandler 고객불만_Calendar.Day_Click, AddressOf 고객불만Day_Click
        AddHandler 고객불만_Calendar.Day_DoubleClick, AddressOf 고객불만Day_DoubleClick
        '캘린더 년도, 월 이동 클릭 이벤트
        AddHandler 고객불만_Calendar.MonthYearClick, AddressOf 고객불만MonthYearClick
        AddHandler 고객불만_Calendar.Schedule_Click, AddressOf 고객불만Schedule_Click
        AddHandler 고객불만_Calendar.YEARCHANGE, AddressOf 고객불만MonthYearClick

    End Sub
    ''' <summary>
    ''' Fills every lookup list on the form from the database, then sets default selections and the
    ''' work-log year/month pickers.
    ''' </summary>
    Public Sub LOAD_ETC()
        Dim INDEX As Integer
        Dim MyArr() As String
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim 퇴사 As Boolean

        SQL = "SELECT *"
        SQL = SQL & " FROM 담당자"
        SQL = SQL & " WHERE [거래처명] = '(주)soldanor' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        READER = cmd.ExecuteReader
        TB영업담당.Items.Clear()
        CB_영업담당.Items.Clear()
        TB_영업담당.Items.Clear()
        CB_영업담당_최근상담일지.Items.Clear()

        ' Index 0 of CB_영업담당 is a placeholder. CB_영업담당_SelectedIndexChanged treats index 0 as no
        ' filter.
        CB_영업담당.Items.Add("담당자명")
        CB_영업담당_최근상담일지.Items.Add("전체보기")
        CB_영업담당_최근상담일지.Text = "전체보기"
        CB_영업담당_일정체크.Items.Add("전체보기")
        CB_영업담당_일정체크.Text = "전체보기"
        CB_영업담당_업무일지.Items.Add("전체보기")
        CB_영업담당_업무일지.Text = "전체보기"

        CB_업무일지_구분.SelectedIndex = 0


        Do Until READER.Read = False
            퇴사 = IIf(TypeOf READER("퇴사") Is DBNull, False, READER("퇴사"))
            CB_영업담당.Items.Add(READER("담당자명"))
            If 퇴사 = False Then
                TB영업담당.Items.Add(READER("담당자명"))
                TB_영업담당.Items.Add(READER("담당자명"))
                CB_영업담당_최근상담일지.Items.Add(READER("담당자명"))
                CB_영업담당_일정체크.Items.Add(READER("담당자명"))
                CB_영업담당_업무일지.Items.Add(READER("담당자명"))
            End If
        Loop
        READER.Close()
        SQL = "SELECT *"
        SQL = SQL & " FROM CODE_T"
        SQL = SQL & " WHERE [CODE_NAME] = '거래처' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        READER = cmd.ExecuteReader

        Do Until READER.Read = False
            ' Each CODE_T row's TITLE holds a comma-separated list, and SUB_NAME picks the combo
            ' that receives it. For example, TITLE "A,B" adds items A and B. Rows with any other
            ' SUB_NAME are ignored.
            If READER("SUB_NAME") = "제품그룹" Then
                CB_제품그룹.Items.Clear()
                TB제품그룹.Items.Clear()
                MyArr = Split(READER("TITLE"), ",")
                ' Because of this placeholder, item i of CB_제품그룹 matches item i-1 of TB제품그룹.
                ' CB_제품그룹_SelectedIndexChanged relies on that offset.
                CB_제품그룹.Items.Add("제품그룹")
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    CB_제품그룹.Items.Add(MyArr(INDEX))
                    TB제품그룹.Items.Add(MyArr(INDEX))
                Next INDEX

            ElseIf READER("SUB_NAME") = "관리등급" Then

                MyArr = Split(READER("TITLE"), ",")
                TB관리등급.Items.Clear()
                CB_관리등급.Items.Clear()
                CB_관리등급.Items.Add("관리등급")
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    CB_관리등급.Items.Add(MyArr(INDEX))
                    TB관리등급.Items.Add(MyArr(INDEX))
                Next INDEX
            ElseIf READER("SUB_NAME") = "결재방법" Then
                MyArr = Split(READER("TITLE"), ",")
                결재방법.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    결재방법.Items.Add(MyArr(INDEX))
                Next INDEX

            ElseIf READER("SUB_NAME") = "결재월" Then
                MyArr = Split(READER("TITLE"), ",")
                TB결재월.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    TB결재월.Items.Add(MyArr(INDEX))
                Next INDEX

            ElseIf READER("SUB_NAME") = "계산서마감" Then
                MyArr = Split(READER("TITLE"), ",")
                TB계산서.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    ' Only this list trims spaces around each entry. The other lists keep entries
                    ' exactly as split.
                    TB계산서.Items.Add(Trim(MyArr(INDEX)))
                Next INDEX
            ElseIf READER("SUB_NAME") = "진행상태" Then
                MyArr = Split(READER("TITLE"), ",")
                TB_진행상태.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    TB_진행상태.Items.Add(MyArr(INDEX))
                Next INDEX
            ElseIf READER("SUB_NAME") = "상담장소" Then
                MyArr = Split(READER("TITLE"), ",")
                TB_상담장소.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    TB_상담장소.Items.Add(MyArr(INDEX))
                Next INDEX
            ElseIf READER("SUB_NAME") = "은행" Then
                MyArr = Split(READER("TITLE"), ",")
                TB은행.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    TB은행.Items.Add(MyArr(INDEX))
                Next INDEX

            ElseIf READER("SUB_NAME") = "결재계좌" Then
                MyArr = Split(READER("TITLE"), ",")
                TB결재계좌.Items.Clear()
                For INDEX = 0 To MyArr.GetUpperBound(0)
                    TB결재계좌.Items.Add(MyArr(INDEX))
                Next INDEX
            End If
        Loop
        READER.Close()


        CB_FIELD.Items.Clear()

        CB_FIELD.Items.Add("상세검색")
        ' FIELD_NAME is two-dimensional. Column 0 is the label shown here, and column 1 names a
        ' source table or a 담당자 column. CB_FIELD item i maps to FIELD_NAME row i-1 because of the
        ' "상세검색" placeholder at index 0.
        For INDEX = 0 To FIELD_NAME.GetUpperBound(0)
            CB_FIELD.Items.Add(FIELD_NAME(INDEX, 0))
        Next INDEX

        CB_영업담당.SelectedIndex = 0
        CB_제품그룹.SelectedIndex = 0
        CB_관리등급.SelectedIndex = 0
        CB_FIELD.SelectedIndex = 1
        CB전체보기.SelectedIndex = 0

        CB_업무일지_YEAR.Items.Clear()
        ' If the current year is Y, the loop runs from 0 to Y-1996 and lists the years 1997
        ' through Y+1. Index Y-1997 then selects year Y itself.
        For INDEX = 0 To Now.Year - 1997 + 1
            CB_업무일지_YEAR.Items.Add(INDEX + 1997 & " 년")
        Next
        CB_업무일지_YEAR.SelectedIndex = Now.Year - 1997
        CB_업무일지_MONTH.SelectedIndex = Now.Month - 1
        업무일지_FIRST = True
        고객불만일지_FIRST = True
        MONTH_CALCULATION()

        업무일지_TODAY()
        TB_FIELD.Focus()
        ' This overrides the SelectedIndex = 0 set earlier, so CB_업무일지_구분 must hold at least seven
        ' items.
        CB_업무일지_구분.SelectedIndex = 6
    End Sub

    Private Sub CB_관리등급_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_관리등급.SelectedIndexChanged
        If LODING_CHK = True Then Exit Sub
        Dim WHERE As String
        ' Index 0 is the "관리등급" placeholder, so it means no filter. Otherwise apostrophes are
        ' doubled for the SQL literal; for example, A'B becomes A''B.
        If CB_관리등급.SelectedIndex = 0 Then
            WHERE = ""
        Else
            WHERE = " WHERE 거래처 IN (SELECT 거래처명 FROM CUST_T WHERE [관리등급] = '" & Replace(CB_관리등급.Text, "'", "''") & "')"
        End If
        거래처_검색(WHERE)
    End Sub
    Private Sub CB_제품그룹_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_제품그룹.SelectedIndexChanged
        If LODING_CHK = True Then Exit Sub
        Dim WHERE As String
        If CB_제품그룹.SelectedIndex = 0 Then
            WHERE = ""
        Else
            ' Keeps the detail combo TB제품그룹 on the same group, using the one-item offset described
            ' in LOAD_ETC.
            TB제품그룹.SelectedIndex = CB_제품그룹.SelectedIndex - 1
            WHERE = " WHERE 거래처 IN (SELECT 거래처명 FROM CUST_T WHERE [제품그룹] = '" & Replace(CB_제품그룹.Text, "'", "''") & "')"
        End If
        거래처_검색(WHERE)
    End Sub
    Private Sub CB_영업담당_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_영업담당.SelectedIndexChanged
        If LODING_CHK = True Then Exit Sub
        Dim WHERE As String
        If CB_영업담당.SelectedIndex = 0 Then

            WHERE = ""

        Else

            WHERE = " WHERE 거래처 IN (SELECT 거래처명 FROM CUST_T WHERE [영업담당] = '" & Replace(CB_영업담당.Text, "'", "''") & "')"

        End If
        거래처_검색(WHERE)

    End Sub
    Private Sub TB_FIELD_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_FIELD.KeyUp
        Dim WHERE As String
        If LODING_CHK = True Then Exit Sub
        ' Only Enter (key code 13) starts a search. Index 0, the "상세검색" placeholder, searches with
        ' no filter.
        If e.KeyCode <> 13 Then Exit Sub
        WHERE = ""
        If CB_FIELD.SelectedIndex = 0 Then
            거래처_검색(WHERE)
        Else

            WHERE = " WHERE [영업담당] = '" & CB_영업담당.Text & "'"
            Dim FieldName As String
            ' For a label of the form "X (...)", FieldName is the text before the first space, so
            ' here "X". Column 1 of the matching FIELD_NAME row then picks the table, and each
            ' subquery maps its matches back to a customer name.
            If CB_FIELD.Text.Contains("(") Then
                FieldName = Mid(CB_FIELD.Text, 1, InStr(CB_FIELD.Text, " ") - 1)

                WHERE = "WHERE   ([거래처] IN "
                If FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1) = "CUST_T" Then
                    WHERE = "WHERE   ([거래처] IN (SELECT DISTINCT [거래처명] FROM CUST_T B WHERE B." + FieldName + " LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                    If FieldName = "거래처명" Then
                        ' A search on 거래처명 runs on CUST_ALL_T directly instead of CUST_T.
                        WHERE = "WHERE   ([거래처] IN (SELECT DISTINCT [거래처] FROM CUST_ALL_T B WHERE B.거래처 LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                    End If

                ElseIf FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1) = "주문서" Then
                    ' 주문서 rows are tied to a customer through their 발주처 column.
                    WHERE = "WHERE   ([거래처] IN (SELECT DISTINCT [발주처] FROM [주문서] B WHERE B." + FieldName + " LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                ElseIf FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1) = "견적서관리" Then
                    WHERE = "WHERE   ([거래처] IN (SELECT DISTINCT [거래처] FROM [견적서관리] B WHERE B." + FieldName + " LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                ElseIf FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1) = "고객불만처리" Then
                    WHERE = "WHERE   ([거래처] IN (SELECT DISTINCT [거래처] FROM [고객불만_T] B WHERE B." + FieldName + " LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                End If


            Else
                ' Labels without "(" search the 담당자 table. Column 1 is then used as the column
                ' name, except that any value containing 전화번호 is matched against 전화번호1.
                If FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1).Contains("전화번호") Then
                    WHERE = "WHERE ([거래처] IN (SELECT DISTINCT [거래처명] FROM [담당자] B WHERE B.전화번호1 LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%' or B.전화번호1 LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%' or B.전화번호1 LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                Else
                    WHERE = "WHERE ([거래처] IN (SELECT DISTINCT [거래처명] FROM [담당자] B WHERE B." + FIELD_NAME(CB_FIELD.SelectedIndex - 1, 1) + " LIKE '%" + Replace(Trim(TB_FIELD.Text), "'", "''") + "%'  ))"
                End If

            End If
            거래처_검색(WHERE)
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the customer picker from CUST_ALL_T, optionally filtered by a WHERE clause that the
    ''' caller supplies whole (starting with WHERE). The caller is responsible for escaping that
    ''' clause.
    ''' </summary>
    Public Sub 거래처_검색(Optional ByVal WHERE As String = "")
        Dim SQL As String
        Dim CNT As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader

        CB거래처_검색.Items.Clear()
        거래처검색중 = True
        CNT = 0
        SQL = "SELECT 거래처 FROM CUST_ALL_T " & WHERE

        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        READER = cmd.ExecuteReader

        Do Until READER.Read = False
            ' Rows whose 거래처 is null or empty are skipped and not counted, so CNT is the number of
            ' items actually added.
            If TypeOf READER("거래처") Is DBNull Then
            ElseIf READER("거래처") = "" Then
            Else
                CB거래처_검색.Items.Add(READER("거래처"))
                CNT = CNT + 1
            End If
        Loop
        READER.Close()
        ' With no matches, the prompt text is shown and the detail panes are cleared. Otherwise
        ' selecting index 0 raises CB거래처_검색_SelectedIndexChanged, which displays the first
        ' customer.
        If CNT = 0 Then
            CB거래처_검색.Text = "거래처를 선택하세요"
            거래처_검색_DISP_CLEAR()
        Else
            CB거래처_검색.SelectedIndex = 0
        End If

        CB거래처_검색.Focus()

        거래처검색중 = False
    End Sub


    ''' <summary>
    ''' Highlights the edited cell in yellow and sets 담당자_EDIT, which marks the contact grid as
    ''' changed.
    ''' </summary>
    Private Sub 담당자Grid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 담당자Grid.CellValueChanged
        담당자Grid.Item(담당자Grid.CurrentCell.ColumnIndex, 담당자Grid.CurrentCell.RowIndex).Style.BackColor = Color.Yellow
        담당자_EDIT = True
    End Sub
    ''' <summary>
    ''' Enter moves focus to the next control by sending a Tab key. This happens only while a
    ''' customer is displayed.
    ''' </summary>
    Private Sub TB_ENTERKEY_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB정기결재일.KeyUp, TB종업원수.KeyUp, TB매출액.KeyUp, TB종목.KeyUp, TB업태.KeyUp, TB모기업.KeyUp, TB홈페이지.KeyUp, TB팩스.KeyUp, TB전화.KeyUp, TB회사설립일.KeyUp, TB대표자.KeyUp, TB주소.KeyUp, TB우편번호.KeyUp, TB사업자등록번호.KeyUp, TB거래처명.KeyUp, TB관리등급.KeyUp, TB영업담당.KeyUp, TB제품그룹.KeyUp, TB결재월.KeyUp, TB은행.KeyUp, TB결재계좌.KeyUp, TB계산서.KeyUp, 결재방법.KeyUp
        If 거래처_선택 = False Then Exit Sub
        If e.KeyCode <> 13 Then Exit Sub
        SendKeys.Send("{Tab}")
        e.Handled = True

    End Sub

    Private Sub TB_CUST_TEXTBOX_TextChanged(sender As System.Object, e As System.EventArgs) Handles TB비고.TextChanged, TB정기결재일.TextChanged, TB종업원수.TextChanged, TB매출액.TextChanged, TB종목.TextChanged, TB업태.TextChanged, TB모기업.TextChanged, TB홈페이지.TextChanged, TB팩스.TextChanged, TB전화.TextChanged, TB회사설립일.TextChanged, TB대표자.TextChanged, TB주소.TextChanged, TB우편번호.TextChanged, TB사업자등록번호.TextChanged, TB거래처명.TextChanged, TB관리등급.TextChanged, TB영업담당.TextChanged, TB제품그룹.TextChanged, TB결재월.TextChanged, TB은행.TextChanged, TB결재계좌.TextChanged, TB계산서.TextChanged, 결재방법.TextChanged
        If 거래처_선택 = False Then Exit Sub
        ' CUST_T_EDIT is set even while the picker shows the prompt text, but the red text colour
        ' is applied only when a real customer is selected.
        CUST_T_EDIT = True
        If CB거래처_검색.Text = "거래처를 선택하세요" Then Exit Sub
        ' Any sender that is not a TextBox is cast to ComboBox; every control in the Handles list
        ' is one of those two.
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            Dim obj As System.Windows.Forms.TextBox
            obj = CType(sender, System.Windows.Forms.TextBox)
            obj.ForeColor = Color.Red
        Else
            Dim obj As System.Windows.Forms.ComboBox
            obj = CType(sender, System.Windows.Forms.ComboBox)
            obj.ForeColor = Color.Red
        End If

    End Sub

    Private Sub BT_거래처_Click(sender As System.Object, e As System.EventArgs) Handles BT_거래처.Click
        Call LOAD_거래처(CB거래처_검색, False, False)
    End Sub

    Private Sub CB거래처_검색_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CB거래처_검색.KeyUp

        ' Enter in the picker reloads the displayed customer, even if the selection did not
        ' change.
        If e.KeyCode <> 13 Then Exit Sub
        거래처_검색_DISP()
    End Sub
    '고객관리_to_상세
    Public Sub 거래처_검색_DISP()
        Dim INDEX As Integer
        ' Loads customer details, contacts, quotes and consultation logs for the name in CB거래처_검색,
        ' then switches to the first tab.
        Me.거래처별_RECORD_전체보기 = False
        Call CUST_T_DISP("")
        담당자_DISP("")

        Me.Tab거래처.SelectedIndex = 0
        Call 견적서관리_DISP("")
        Call 상담일지_DISP()
        ' The slot for the current tab, which is 0 after the switch above, is marked as shown, and
        ' every later slot is reset to False.
        CUST_DISP(Tab거래처.SelectedIndex) = True
        For INDEX = 1 To CUST_DISP.GetUpperBound(0)
            CUST_DISP(INDEX) = False
        Next INDEX
        거래처_선택 = True
    End Sub
    '고객관리_to_상세
    Public Sub 거래처_검색_DISP_CLEAR()
        ' The same fixed marker string is passed to the three display routines in place of a
        ' customer name. 상담일지 is not reloaded here, and 거래처_선택 is cleared afterwards.
        CUST_T_DISP("@@@@@@@@@@")
        Call 담당자_DISP("@@@@@@@@@@")
        Call 견적서관리_DISP("@@@@@@@@@@")
        거래처_선택 = False
    End Sub

    ''' <summary>
    ''' Fires for user picks and for the programmatic SelectedIndex = 0 in 거래처_검색, so every refill
    ''' that finds customers also displays the first one.
    ''' </summary>
    Private Sub CB거래처_검색_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB거래처_검색.SelectedIndexChanged
        거래처_검색_DISP()
    End Sub

End Class

End Namespace
