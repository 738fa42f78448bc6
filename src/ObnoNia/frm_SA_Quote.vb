
Namespace ObnoNia
Partial Public Class frm_SA_견적서관리

    ''' <summary>
    ''' SELECT_STR 의 열 이름 (견적서관리) 과 같은 이름, 또는 TB/CB/Check 를 붙인 이름의 입력칸
    ''' </summary>
    Private Function 견적_CONTROL(ByVal FIELD As String) As Control
        ' Prefixes are tried in this order, and the first control found wins. Child containers are
        ' searched too, and a MonthCalendar with that name is passed over.
        For Each 앞 As String In New String() {"", "TB", "CB", "Check"}
            Dim FOUND() As Control = Me.Controls.Find(앞 & FIELD, True)
            If FOUND.Length > 0 AndAlso Not TypeOf FOUND(0) Is MonthCalendar Then Return FOUND(0)
        Next
        Return Nothing
    End Function

    Private Function 견적_FIELDS() As String()
        ' SELECT_STR must start with "SELECT " and contain " FROM ". Mid from position 7 up to "
        ' FROM " keeps the column list, so "SELECT [a], [b] FROM t" yields " [a], [b]". That text
        ' is then split on commas, trimmed and stripped of brackets into a and b.
        Dim 열 As String = Mid(SELECT_STR, 7, InStr(SELECT_STR, " FROM ") - 7)
        Dim LIST As New List(Of String)
        For Each F As String In Split(열, ",")
            F = Trim(F).Replace("[", "").Replace("]", "")
            If F <> "" Then LIST.Add(F)
        Next
        Return LIST.ToArray
    End Function

    Private Sub frm_SA_견적서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' FOAM_LODING is raised while the lists and inputs are filled and lowered at the end of
        ' loading.
        FOAM_LODING = True
        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_사내담당자(CB담당자, False, _담당자구분.영업담당)
        LOAD_거래처(Cb거래처_검색, False, False)
        LOAD_거래처(Cb거래처, False, False)
        LOAD_견적적용(견적적용)
        화면정리_()
        ' When the form is opened with CONNECT = 1, the number passed in becomes the search
        ' filter.
        If CONNECT = 1 Then TB견적서번호검색.Text = CONNECT_번호검색
        견적서검색()
        FOAM_LODING = False
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        견적서검색()
    End Sub

    Public Sub 견적서검색()
        Dim 조건 As New List(Of String)
        Dim 값 As New List(Of String)
        Dim LIKE_열() As String = {"[거래처]", "[견적서번호]", "[현장명]", "[담당자]", "[고객담당자]"}
        Dim LIKE_BOX() As Control = {Cb거래처_검색, TB견적서번호검색, TB현장명검색, Cb담당자검색, Cb고객담당자검색}
        ' Only filled boxes add a condition. Each one is paired with a %text% value in the same
        ' order as its ? mark.
        For I As Integer = 0 To LIKE_BOX.GetUpperBound(0)
            If LIKE_BOX(I).Text <> "" Then 조건.Add(LIKE_열(I) & " like ?") : 값.Add("%" & LIKE_BOX(I).Text & "%")
        Next
        If TB견적시작일.Text <> "" Then 조건.Add("[견적일] >= ?") : 값.Add(TB견적시작일.Text)
        ' "9" is appended so that string comparison keeps stored values beginning with the end
        ' date. An eight-digit end value D becomes D9, which sorts above D and above D followed by
        ' any lower digit.
        If TB견적종료일.Text <> "" Then 조건.Add("[견적일] <= ?") : 값.Add(TB견적종료일.Text & "9")
        ' This condition carries no value, so 값 still lines up with the ? marks.
        If CB중요견적검색.Checked Then 조건.Add("[중요견적] = 1")
        Dim WHERE As String = ""
        ' Conditions are joined with AND when cbAND검색 is checked and with OR otherwise; with no
        ' conditions, every row is returned. For example, 거래처 A and 현장명 B with OR give "[거래처] like
        ' ? or [현장명] like ?", bound to %A% and %B%.
        If 조건.Count > 0 Then WHERE = " WHERE " & String.Join(CStr(IIf(cbAND검색.Checked, " and ", " or ")), 조건.ToArray)
        Dim ADAPTER As New OleDbDataAdapter(SELECT_STR & WHERE & " ORDER BY [견적서번호] desc, [Revision] desc", PROJECT_CNN)
        For Each V As String In 값
            ADAPTER.SelectCommand.Parameters.AddWithValue("?", V)
        Next
        Dim TABLE As New DataTable
        TABLE.Locale = CultureInfo.InvariantCulture
        ADAPTER.Fill(TABLE)
        ' NOW_SEARCH stops the SelectionChanged handler from loading rows while the grid rebinds.
        ' SHOW_CURRENT_LINE then runs once, for the row that is current after binding.
        NOW_SEARCH = True
        DataGridView.DataSource = TABLE
        NOW_SEARCH = False
        중요견적표시()
        SHOW_CURRENT_LINE()
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        If Not NOW_SEARCH And Not Disposing Then SHOW_CURRENT_LINE()
    End Sub

    ''' <summary>
    ''' 선택한 줄을 입력칸에 표시
    ''' </summary>
    Public Sub SHOW_CURRENT_LINE()
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        NOW_SEARCH = True
        Dim ROW As DataGridViewRow = DataGridView.CurrentRow
        For Each F As String In 견적_FIELDS()
            ' Each SELECT_STR column exists in the grid, since the grid is bound to that query.
            Dim V As Object = ROW.Cells(F).Value
            Dim CTL As Control = 견적_CONTROL(F)
            ' Columns with no matching control are skipped.
            If CTL Is Nothing Then Continue For
            If TypeOf CTL Is CheckBox Then
                ' A DBNull value shows as unchecked.
                CType(CTL, CheckBox).Checked = Not IsDBNull(V) AndAlso CBool(V)
            Else
                CTL.Text = IIf(IsDBNull(V), "", V)
            End If
        Next
        ' TB견적일 is a string, not a control. An eight-digit yyyyMMdd value also moves the calendar;
        ' any other length leaves the calendar as it is.
        TB견적일 = IIf(IsDBNull(ROW.Cells("견적일").Value), "", ROW.Cells("견적일").Value)
        If TB견적일.Length = 8 Then TB견적일_C.SetDate(New Date(Val(Mid(TB견적일, 1, 4)), Val(Mid(TB견적일, 5, 2)), Val(Mid(TB견적일, 7, 2))))
        OPEN견적서화일 = 견적서_FILE_(TB견적서번호.Text, TBRevision.Text)
        기술의뢰서확인()
        NOW_SEARCH = False
    End Sub

    Public Sub 화면정리_()
        ' Clears every control matched to a SELECT_STR column, then applies the defaults for a new
        ' quote.
        For Each F As String In 견적_FIELDS()
            Dim CTL As Control = 견적_CONTROL(F)
            If CTL Is Nothing Then Continue For
            If TypeOf CTL Is CheckBox Then
                CType(CTL, CheckBox).Checked = False
            Else
                CTL.Text = ""
            End If
        Next
        TB견적일_C.SetDate(Today)
        TBRevision.Text = "0"
        TB작성자.Text = GET_성명()
        CB담당자.Text = GET_성명()
        견적비율.Text = "1"
    End Sub

    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        화면정리_()
    End Sub

    ''' <summary>
    ''' 입력칸의 견적서를 저장: 신규 이면 새 번호 (Revision 0), 아니면 같은 번호와 Revision 을 고친다.
    ''' </summary>
    Public Function 견적서_저장(ByVal 신규 As Boolean, Optional ByVal 새번호 As Boolean = True) As Boolean
        ' No database work happens when 거래처 is empty or when there is no number.
        If Cb거래처.Text = "" Then
            MsgBox("거래처를 입력하세요.")
            Return False
        End If
        ' The date is taken from the calendar selection, not from the grid.
        TB견적일 = Format(TB견적일_C.SelectionStart, "yyyyMMdd")
        ' Revision registration calls this with 신규 True and 새번호 False. It sets TBRevision
        ' beforehand and keeps the number.
        If 신규 And 새번호 Then
            TB견적서번호.Text = GET_견적서번호()
            TBRevision.Text = "0"
        End If
        If 신규 Then
            TB작성일.Text = Format(Today, "yyyyMMdd")
        End If
        If TB견적서번호.Text = "" Then
            MsgBox("견적서를 선택하세요.")
            Return False
        End If
        ' Thousands separators are removed so the amounts are saved as plain digits, for example
        ' 1,200,000 as 1200000.
        TB견적금액.Text = Replace(TB견적금액.Text, ",", "")
        TB네고금액.Text = Replace(TB네고금액.Text, ",", "")
        Dim FIELDS As New List(Of String)
        Dim 값 As New List(Of Object)
        For Each F As String In 견적_FIELDS()
            ' The key columns are left out here. INSERT puts them first, and UPDATE uses them only
            ' in WHERE.
            If F = "견적서번호" Or F = "Revision" Then Continue For
            ' Apart from 견적일 and 견적화일, a column without a matching control is left out of the
            ' statement entirely.
            Dim CTL As Control = 견적_CONTROL(F)
            If F = "견적일" Then
                FIELDS.Add(F) : 값.Add(TB견적일)
            ElseIf F = "견적화일" Then
                ' Builds the first four characters of the number, a backslash, the number,
                ' "-revision" when the revision is above 0, and then .XLSX. For example, number N
                ' with revision 2 gives Mid(N,1,4)\N-2.XLSX.
                FIELDS.Add(F) : 값.Add(Mid(TB견적서번호.Text, 1, 4) & "\" & TB견적서번호.Text & IIf(Val(TBRevision.Text) > 0, "-" & TBRevision.Text, "") & ".XLSX")
            ElseIf TypeOf CTL Is CheckBox Then
                FIELDS.Add(F) : 값.Add(IIf(CType(CTL, CheckBox).Checked, 1, 0))
            ElseIf CTL IsNot Nothing Then
                FIELDS.Add(F) : 값.Add(CTL.Text)
            End If
        Next
        Dim SQL As String
        If 신규 Then
            ' Inserting Revision and then 견적서번호 at index 0 leaves 견적서번호 first and Revision second.
            FIELDS.Insert(0, "Revision") : 값.Insert(0, TBRevision.Text)
            FIELDS.Insert(0, "견적서번호") : 값.Insert(0, TB견적서번호.Text)
            Dim MARKS As New List(Of String)
            For Each F As String In FIELDS
                MARKS.Add("?")
            Next
            SQL = "INSERT INTO [견적서관리] ([" & String.Join("], [", FIELDS.ToArray) & "]) VALUES (" & String.Join(", ", MARKS.ToArray) & ")"
        Else
            ' The join with "] = ?, [" gives n marks for n fields. The two key values appended
            ' below bind to the WHERE marks last.
            SQL = "UPDATE [견적서관리] SET [" & String.Join("] = ?, [", FIELDS.ToArray) & "] = ? WHERE [견적서번호] = ? AND [Revision] = ?"
            값.Add(TB견적서번호.Text) : 값.Add(TBRevision.Text)
        End If
        Dim CMD As New OleDbCommand(SQL, PROJECT_CNN)
        ' Values are added in the same order as the column names, since the ? marks bind by
        ' position.
        For Each V As Object In 값
            CMD.Parameters.AddWithValue("?", V)
        Next
        CMD.ExecuteNonQuery()
        Return True
    End Function

    Private Sub BT신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT신규등록.Click
        If MsgBox("신규로 등록하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        If 견적서_저장(True) Then
            TB견적서번호검색.Text = TB견적서번호.Text
            견적서검색()
        End If
    End Sub

    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        If 견적서_저장(False) Then
            Dim 번호 As String = TB견적서번호.Text
            견적서검색()
            MsgBox(번호 & " 견적서가 수정되었습니다.")
        End If
    End Sub

    ''' <summary>
    ''' REVISION등록: 입력칸의 견적서를 같은 견적서번호의 다음 Revision 으로 등록
    ''' </summary>
    Private Sub BT수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT수정등록.Click
        If TB견적서번호.Text = "" Then Exit Sub
        Dim CMD As New OleDbCommand("SELECT MAX([Revision]) FROM [견적서관리] WHERE [견적서번호] = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", TB견적서번호.Text)
        Dim MAX_REV As Object = CMD.ExecuteScalar
        Dim 번호 As String = TB견적서번호.Text
        ' The new revision is one above the highest stored for the number, so a highest of 2 gives
        ' 3. With no stored rows, MAX gives DBNull and the result is 1.
        TBRevision.Text = Val(IIf(IsDBNull(MAX_REV), 0, MAX_REV)) + 1
        Dim 새REV As String = TBRevision.Text
        ' 새번호 False keeps the number, so this inserts a new row under the same number.
        If 견적서_저장(True, False) Then
            TB견적서번호검색.Text = 번호
            견적서검색()
            MsgBox(번호 & "-" & 새REV & " 으로 등록되었습니다.")
        End If
    End Sub

    ''' <summary>
    ''' 복사생성: 입력칸의 견적서를 새 견적서번호로 등록
    ''' </summary>
    Private Sub 복사생성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사생성.Click
        If TB견적서번호.Text = "" Then Exit Sub
        ' The current inputs are inserted under a freshly generated number with revision 0.
        If 견적서_저장(True) Then
            TB견적서번호검색.Text = TB견적서번호.Text
            견적서검색()
        End If
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        If TB견적서번호.Text = "" Then Exit Sub
        If MsgBox(TB견적서번호.Text & "-" & TBRevision.Text & " 견적서를 삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        ' Only the shown revision is deleted; other revisions of the same number remain.
        Dim CMD As New OleDbCommand("DELETE FROM [견적서관리] WHERE [견적서번호] = ? AND [Revision] = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", TB견적서번호.Text)
        CMD.Parameters.AddWithValue("?", TBRevision.Text)
        CMD.ExecuteNonQuery()
        화면정리_()
        견적서검색()
    End Sub

    Private Sub BT견적서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT견적서열기.Click
        견적서_OPEN()
    End Sub

    ''' <summary>
    ''' 선택한 견적서의 엑셀화일 (DOC\견적서\yyMM\번호[-Rev].XLSX 또는 .XLS) 을 연다.
    ''' </summary>
    Public Function 견적서_OPEN() As Boolean
        If TB견적서번호.Text = "" Then Return False
        OPEN견적서화일 = 견적서_FILE_(TB견적서번호.Text, TBRevision.Text)
        ' Falls back to the .XLS name when no .XLSX file exists. The message below shows the last
        ' path tried.
        If Not IO.File.Exists(OPEN견적서화일) Then OPEN견적서화일 = 견적서_FILE_(TB견적서번호.Text, TBRevision.Text, ".XLS")
        If Not IO.File.Exists(OPEN견적서화일) Then
            MsgBox("견적서 화일이 없습니다." & vbCrLf & OPEN견적서화일)
            Return False
        End If
        Return EXCELL_OPEN()
    End Function

    ''' <summary>
    ''' 중요견적 줄을 굵게, 노란 바탕으로 표시
    ''' </summary>
    Public Sub 중요견적표시()
        ' Does nothing when the query has no 중요견적 column.
        If Not DataGridView.Columns.Contains("중요견적") Then Exit Sub
        For Each ROW As DataGridViewRow In DataGridView.Rows
            Dim V As Object = ROW.Cells("중요견적").Value
            If Not IsDBNull(V) AndAlso V IsNot Nothing AndAlso CBool(V) Then
                ROW.DefaultCellStyle.BackColor = Color.Yellow
            Else
                ' Other rows are set back to white explicitly, since this also runs after each
                ' sort.
                ROW.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub

    Public Sub 기술의뢰서확인()
        Dim 번호 As String = TB견적서번호.Text
        ' The revision is appended only when it is above 0. This matches the number form the 기술의뢰서
        ' button passes on.
        If Val(TBRevision.Text) > 0 Then 번호 = 번호 & "-" & TBRevision.Text
        Labe기술의뢰서.Text = 기술의뢰서_접수번호("[견적서번호]", 번호)
    End Sub

    ''' <summary>
    ''' 선택한 송풍기 모델의 AMCA 소음 (SOUNDINFO.SOUND1)
    ''' </summary>
    Private Sub SoundSet()
        ' Fills SOUNDINFO.SOUND1 for the model at SelectedModelIndex. 소음시트처리 reads that array
        ' right after calling this.
        Module_AMCA_CALCULATION.GET_AMCA_SOUND(SelectedModelIndex, -1, -1, SOUNDINFO.SOUND1)
    End Sub

End Class
End Namespace
