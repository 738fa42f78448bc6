
Namespace ObnoNia
Partial Public Class frm_SA_고객관리

#Region "거래처정보, 담당자"

    ''' <summary>
    ''' Saves the customer whose key is the text in TB거래처명. An empty name stops here, before any
    ''' query runs. Otherwise the row is updated when a CUST_T row with that name already exists,
    ''' and inserted when it does not.
    ''' </summary>
    Private Sub BT거래처저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT거래처저장.Click
        If TB거래처명.Text = "" Then
            MsgBox("거래처명을 입력하세요.")
            Exit Sub
        End If
        ' FIELDS and 값 are filled together from CUST_FIELD, so the column list and the value list
        ' keep the same order. A field whose CUST_CONTROL entry is Nothing is left out of both.
        Dim FIELDS As New List(Of String)
        Dim 값 As New List(Of String)
        For Each F As String In CUST_FIELD
            Dim CTL As Control = CUST_CONTROL(F)
            If CTL Is Nothing Then Continue For
            FIELDS.Add(F) : 값.Add(CTL.Text)
        Next
        ' OLE DB markers are positional, so the "?" names given to AddWithValue are ignored here
        ' and below. Only the order of the AddWithValue calls has to match the order of the
        ' markers.
        Dim CMD As New OleDbCommand("SELECT COUNT(*) FROM CUST_T WHERE [거래처명] = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", TB거래처명.Text)
        Dim SQL As String
        ' Any count above zero takes the update path, so the name acts as the unique key for the
        ' row.
        If CInt(CMD.ExecuteScalar) > 0 Then
            ' For FIELDS {a, b} the join yields "UPDATE CUST_T SET [a] = ?, [b] = ? WHERE [거래처명] =
            ' ?". The name appended to 값 on the next line fills the last marker, the one in the
            ' WHERE clause.
            SQL = "UPDATE CUST_T SET [" & String.Join("] = ?, [", FIELDS.ToArray) & "] = ? WHERE [거래처명] = ?"
            값.Add(TB거래처명.Text)
        Else
            ' One marker per field, so three fields give "VALUES (?, ?, ?)", matching the three
            ' values in 값.
            Dim MARKS As New List(Of String)
            For Each F As String In FIELDS
                MARKS.Add("?")
            Next
            SQL = "INSERT INTO CUST_T ([" & String.Join("], [", FIELDS.ToArray) & "]) VALUES (" & String.Join(", ", MARKS.ToArray) & ")"
        End If
        ' A new command is made instead of reusing the COUNT command, so its single parameter does
        ' not carry over ahead of the field values.
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        For Each V As String In 값
            CMD.Parameters.AddWithValue("?", V)
        Next
        CMD.ExecuteNonQuery()
        Dim 거래처 As String = TB거래처명.Text
        ' The search list is reloaded only when the saved name is not already in it. The combo is
        ' then pointed at the name and the customer is redisplayed.
        If CB거래처_검색.Items.Contains(거래처) = False Then 거래처_검색()
        CB거래처_검색.Text = 거래처
        거래처_검색_DISP()
        MsgBox("거래처정보를 저장하였습니다.")
    End Sub

    ''' <summary>
    ''' 담당자Grid 의 줄을 거래처의 담당자로 저장 (거래처의 담당자를 모두 다시 쓴다)
    ''' </summary>
    Private Sub BT거래처담당저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT거래처담당저장.Click
        ' The key is the search combo's text, not TB거래처명. With no customer selected, nothing is
        ' deleted or written.
        Dim 거래처 As String = CB거래처_검색.Text
        If 거래처 = "" Then Exit Sub
        담당자Grid.EndEdit()
        ' Every stored contact of the customer is deleted first, and each remaining grid row is
        ' then inserted again, so the stored list comes to mirror 담당자_table. The statements run
        ' one by one, so an insert that fails leaves only the rows written before it.
        Dim CMD As New OleDbCommand("DELETE FROM [담당자] WHERE [거래처명] = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", 거래처)
        CMD.ExecuteNonQuery()
        For Each ROW As DataRow In 담당자_table.Rows
            ' Rows marked Deleted are skipped, because reading their fields throws.
            If ROW.RowState = DataRowState.Deleted Then Continue For
            ' Rows without a 담당자명 are not written, so blank lines in the grid vanish on save.
            If IsDBNull(ROW("담당자명")) OrElse ROW("담당자명").ToString = "" Then Continue For
            Dim FIELDS As New List(Of String)
            Dim MARKS As New List(Of String)
            For Each COL As DataColumn In 담당자_table.Columns
                ' IDX is never written by this insert. A row copied with the paste menu, which
                ' carries the IDX of the row it came from, is therefore still inserted.
                If COL.ColumnName = "IDX" Then Continue For
                FIELDS.Add(COL.ColumnName) : MARKS.Add("?")
            Next
            CMD = New OleDbCommand("INSERT INTO [담당자] ([" & String.Join("], [", FIELDS.ToArray) & "]) VALUES (" & String.Join(", ", MARKS.ToArray) & ")", PROJECT_CNN)
            For Each F As String In FIELDS
                ' 거래처명 is always set to the selected customer, whatever the row holds. IIf
                ' evaluates both branches, so ROW(F) is read for that column as well.
                CMD.Parameters.AddWithValue("?", IIf(F = "거래처명", 거래처, ROW(F)))
            Next
            CMD.ExecuteNonQuery()
        Next
        담당자_DISP("")
        MsgBox("담당자를 저장하였습니다.")
    End Sub

    Private Sub BT거래처명칭변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT거래처명칭변경.Click
        ' 변경거래처 stays "" unless the dialog ran a rename. The list is reloaded and switched to the
        ' new name only after an actual change.
        Dim FORM As New frm_SA_거래처명변경
        FORM.TB_ORIGINAL_text(CB거래처_검색.Text)
        FORM.ShowDialog()
        If FORM.변경거래처 <> "" Then
            거래처_검색()
            CB거래처_검색.Text = FORM.변경거래처
            거래처_검색_DISP()
        End If
    End Sub

    Private Sub BT화면REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT화면REFRESH.Click
        ' LOAD_ETC runs before the redisplay, so the current customer is shown again with the
        ' reloaded data.
        LOAD_ETC()
        거래처_검색_DISP()
    End Sub

    Private Sub BT_ZIP_CODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ZIP_CODE.Click
        Dim FORM As New frm_ZipSelect
        FORM.ShowDialog()
        ' Cancelling the zip dialog leaves ZIP_CODE empty, and the current postcode and address
        ' are kept.
        If FORM.ZIP_CODE <> "" Then
            TB우편번호.Text = FORM.ZIP_CODE
            TB주소.Text = FORM.ADDR_TOT
        End If
    End Sub

    Private Sub TB은행_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB은행.SelectedIndexChanged
        For Each 계좌 As String In TB결재계좌.Items
            ' Selects the first account entry whose text contains the bank text. For example, with
            ' bank "AB", the first account string containing "AB" is chosen. An empty bank text
            ' matches every entry, because Contains("") is true, so the first item is picked.
            If 계좌.Contains(TB은행.Text) Then
                TB결재계좌.Text = 계좌
                Exit For
            End If
        Next
    End Sub

    Private Sub Tab거래처_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab거래처.SelectedIndexChanged
        ' Nothing loads until a customer is selected.
        If 거래처_선택 = False Or Tab거래처.SelectedIndex < 0 Then Exit Sub
        ' CUST_DISP works as a loaded-once flag per tab index. While a tab's flag is True,
        ' selecting that tab again does not requery. Tabs 1 to 3 load their lists; any other index
        ' only sets its flag.
        If CUST_DISP(Tab거래처.SelectedIndex) Then Exit Sub
        Select Case Tab거래처.SelectedIndex
            Case 1 : 견적서관리_DISP("")
            Case 2 : 주문서_DISP("")
            Case 3 : 고객불만_DISP("")
        End Select
        CUST_DISP(Tab거래처.SelectedIndex) = True
    End Sub

    Private Sub TabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabMain.SelectedIndexChanged
        ' LODING_CHK suppresses loading while the form is still loading.
        If LODING_CHK Then Exit Sub
        ' The recent log reloads on every visit. The schedule check loads only while 일정체크_FIRST is
        ' False and then sets it. The complaint log uses the opposite sense: it loads while
        ' 고객불만일지_FIRST is True and then clears it.
        If TabMain.SelectedTab Is 최근상담일지 Then
            최근상담일지_DISP()
        ElseIf TabMain.SelectedTab Is 일정체크 And 일정체크_FIRST = False Then
            일정체크_DISP()
            일정체크_FIRST = True
        ElseIf TabMain.SelectedTab Is Tab고객불만 And 고객불만일지_FIRST Then
            고객불만DataGridView_DISP("")
            고객불만일지_FIRST = False
        End If
    End Sub

    Private Sub 담당자Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 담당자Grid.CellClick, 담당자Grid.CellContentClick
        ' Indexes outside 담당자_table are ignored, so 복사줄 names an existing table row at the time of
        ' the click. Both click events are handled, so one click on cell content can run this
        ' twice with the same result.
        If e.RowIndex < 0 Or e.RowIndex >= 담당자_table.Rows.Count Then Exit Sub
        복사줄 = e.RowIndex
        거래처담당.Text = 담당자Grid("담당자명", e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' 선택한 담당자를 다른 거래처로 옮긴다 (frm_담당자복사)
    ''' </summary>
    Private Sub 담당자복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 담당자복사ToolStripMenuItem.Click
        ' The dialog receives the customer and the contact name. The contact grid is reloaded
        ' whatever the dialog did.
        If 담당자Grid.CurrentRow Is Nothing Then Exit Sub
        Dim FORM As New frm_담당자복사
        FORM.거래처명 = CB거래처_검색.Text
        FORM.담당자명 = 담당자Grid("담당자명", 담당자Grid.CurrentRow.Index).Value.ToString
        FORM.ShowDialog()
        담당자_DISP("")
    End Sub

    ''' <summary>
    ''' 복사한 담당자 줄 (복사줄) 을 새 줄로 붙여 넣는다.
    ''' </summary>
    Private Sub 줄삽입후붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄삽입후붙여넣기ToolStripMenuItem.Click
        ' 복사줄 is checked again because rows may have been removed since it was set.
        If 복사줄 < 0 Or 복사줄 >= 담당자_table.Rows.Count Then Exit Sub
        Dim ROW As DataRow = 담당자_table.NewRow
        ' ItemArray copies every column, IDX and 거래처명 included. The save handler ignores the
        ' copied IDX and overwrites 거래처명.
        ROW.ItemArray = 담당자_table.Rows(복사줄).ItemArray
        담당자_table.Rows.InsertAt(ROW, 복사줄 + 1)
        담당자_EDIT = True
    End Sub

    Private Sub 거래처담당_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 거래처담당.SelectedIndexChanged
        ' The phone list is rebuilt from every contact row whose name equals the selected name, so
        ' contacts that share a name pool their numbers. Empty numbers are skipped.
        TB_전화번호.Items.Clear()
        For Each ROW As DataRow In 담당자_table.Rows
            If ROW("담당자명").ToString <> 거래처담당.Text Then Continue For
            For Each F As String In New String() {"전화번호1", "전화번호2", "전화번호3", "HP"}
                If ROW(F).ToString <> "" Then TB_전화번호.Items.Add(ROW(F).ToString)
            Next
        Next
        ' Selecting the first number also fires 상담일지_변경, which marks TB_전화번호 red.
        If TB_전화번호.Items.Count > 0 Then TB_전화번호.SelectedIndex = 0
    End Sub

#End Region

#Region "상담일지"

    Private Sub 상담일지_변경(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_상담결과.TextChanged, TB_상담내용.TextChanged, _
            TB_상담장소.SelectedIndexChanged, TB_영업담당.SelectedIndexChanged, TB_전화번호.SelectedIndexChanged, TB_진행상태.SelectedIndexChanged
        ' A changed input turns red, which marks it as edited since the log entry was loaded.
        ' 상담일지Grid_CellClick sets these controls back to black.
        CType(sender, Control).ForeColor = Color.Red
    End Sub

    Private Sub TB_일정체크_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_일정체크.CheckedChanged
        ' While the box is unchecked, 상담일지_값 stores "" as the follow-up date instead of the
        ' picker's value.
        TB_차후일정.Enabled = TB_일정체크.Checked
    End Sub

    ''' <summary>
    ''' 상담일지 입력칸의 값 (상담일지_FIELD 순서)
    ''' </summary>
    Private Function 상담일지_값() As Object()
        ' Insert and update pair these values with 상담일지_FIELD by position, so this order must
        ' match that list exactly. The two check boxes are stored as 1 or 0.
        Return New Object() {CB거래처_검색.Text, Format(TB_상담일.Value, "yyyy-MM-dd"), TB_영업담당.Text, 거래처담당.Text, TB_진행상태.Text, TB_상담장소.Text, _
                             TB_전화번호.Text, TB_상담내용.Text, TB_상담결과.Text, IIf(TB_일정체크.Checked, 1, 0), _
                             IIf(TB_일정체크.Checked, Format(TB_차후일정.Value, "yyyy-MM-dd"), ""), IIf(TB_업무일지.Checked, 1, 0)}
    End Function

    Private Sub BT상담일지_신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT상담일지_신규등록.Click
        ' A new entry is tied to the combo's customer, so one must be selected first.
        If 거래처_선택 = False Then
            MsgBox("거래처를 선택하세요.")
            Exit Sub
        End If
        Dim MARKS As New List(Of String)
        For Each F As String In 상담일지_FIELD
            MARKS.Add("?")
        Next
        Dim CMD As New OleDbCommand("INSERT INTO [상담일지] ([" & String.Join("], [", 상담일지_FIELD) & "]) VALUES (" & String.Join(", ", MARKS.ToArray) & ")", PROJECT_CNN)
        For Each V As Object In 상담일지_값()
            CMD.Parameters.AddWithValue("?", V)
        Next
        CMD.ExecuteNonQuery()
        상담일지_DISP()
    End Sub

    Private Sub BT상담일지_수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT상담일지_수정등록.Click
        If 상담일지Grid.CurrentRow Is Nothing Then Exit Sub
        ' The SET list is built the same way as the customer update. The current row's IDX is
        ' appended last to fill the WHERE marker. The 거래처 value written is whatever the search
        ' combo shows.
        Dim CMD As New OleDbCommand("UPDATE [상담일지] SET [" & String.Join("] = ?, [", 상담일지_FIELD) & "] = ? WHERE [IDX] = ?", PROJECT_CNN)
        For Each V As Object In 상담일지_값()
            CMD.Parameters.AddWithValue("?", V)
        Next
        CMD.Parameters.AddWithValue("?", 상담일지Grid("IDX", 상담일지Grid.CurrentRow.Index).Value)
        CMD.ExecuteNonQuery()
        상담일지_DISP()
    End Sub

    Private Sub 상담일지삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 상담일지삭제.Click
        If 상담일지Grid.CurrentRow Is Nothing Then Exit Sub
        ' Deletion needs a Yes; No leaves the row unchanged.
        If MsgBox("상담일지를 삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        Dim CMD As New OleDbCommand("DELETE FROM [상담일지] WHERE [IDX] = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("?", 상담일지Grid("IDX", 상담일지Grid.CurrentRow.Index).Value)
        CMD.ExecuteNonQuery()
        상담일지_DISP()
    End Sub

    ''' <summary>
    ''' 선택한 상담일지를 입력칸에 표시
    ''' </summary>
    Private Sub 상담일지Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 상담일지Grid.CellClick, 상담일지Grid.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim ROW As DataGridViewRow = 상담일지Grid.Rows(e.RowIndex)
        Dim 날짜 As Date
        ' A date cell that does not parse leaves the picker at its previous value. The follow-up
        ' date below is handled the same way.
        If Date.TryParse(ROW.Cells("상담일").Value.ToString, 날짜) Then TB_상담일.Value = 날짜
        TB_영업담당.Text = ROW.Cells("영업담당").Value.ToString
        거래처담당.Text = ROW.Cells("거래처담당").Value.ToString
        TB_진행상태.Text = ROW.Cells("진행상태").Value.ToString
        TB_상담장소.Text = ROW.Cells("상담장소").Value.ToString
        TB_전화번호.Text = ROW.Cells("전화번호").Value.ToString
        TB_상담내용.Text = ROW.Cells("상담내용").Value.ToString
        TB_상담결과.Text = ROW.Cells("상담결과").Value.ToString
        ' Both number and Boolean storage are accepted. "1" checks the box through Val. "True" has
        ' a Val of 0, so it needs the second test.
        TB_일정체크.Checked = Val(ROW.Cells("일정체크").Value.ToString) <> 0 Or ROW.Cells("일정체크").Value.ToString = "True"
        If Date.TryParse(ROW.Cells("차후일정").Value.ToString, 날짜) Then TB_차후일정.Value = 날짜
        TB_업무일지.Checked = Val(ROW.Cells("업무일지").Value.ToString) <> 0 Or ROW.Cells("업무일지").Value.ToString = "True"
        ' Clearing the red marks after loading means only edits made after this point show as
        ' changed.
        For Each CTL As Control In New Control() {TB_영업담당, TB_진행상태, TB_상담장소, TB_전화번호, TB_상담내용, TB_상담결과}
            CTL.ForeColor = Color.Black
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        최근상담일지_DISP()
    End Sub

    ''' <summary>
    ''' 최근상담일지, 일정체크의 줄을 두 번 누르면 그 거래처를 연다.
    ''' </summary>
    Private Sub 최근상담일지Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 최근상담일지Grid.CellDoubleClick, 일정체크Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' The handler is shared by both grids, so the sender decides which grid's "거래처" column is
        ' read. Both grids need that column.
        Dim GRID As DataGridView = sender
        CB거래처_검색.Text = GRID("거래처", e.RowIndex).Value.ToString
        거래처_검색_DISP()
        TabMain.SelectedTab = 상담일지
    End Sub

#End Region

#Region "일정체크, 업무일지, 고객불만일정"

    Private Sub BT일정체크_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT일정체크.Click
        일정체크_DISP()
    End Sub

    Private Sub B고객불만T일정체크_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B고객불만T일정체크.Click
        고객불만DataGridView_DISP("")
    End Sub

    Private Sub CB_업무일지_YEAR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_업무일지_YEAR.SelectedIndexChanged, CB_업무일지_MONTH.SelectedIndexChanged
        MONTH_CALCULATION()
    End Sub

    Private Sub CB_업무일지_WEEK_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_업무일지_WEEK.SelectedIndexChanged
        ' An index of -1 occurs when the selection is cleared. The guard keeps WEEK_DATE from
        ' being indexed with -1.
        If CB_업무일지_WEEK.SelectedIndex < 0 Then Exit Sub
        Label_업무일지_기간()
    End Sub

    Private Sub Label_업무일지_기간()
        ' The tooltip shows the values in columns 0 and 2 of the selected week's WEEK_DATE row,
        ' joined as "first ~ last".
        ToolTip1.SetToolTip(CB_업무일지_WEEK, WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 0) & " ~ " & WEEK_DATE(CB_업무일지_WEEK.SelectedIndex, 2))
    End Sub

    Private Sub BT_업무일지_금주_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_업무일지_금주.Click
        업무일지_TODAY()
        ' After 업무일지_TODAY, PerformClick runs the generate button's Click handler.
        BT업무일지_생성.PerformClick()
    End Sub

    ''' <summary>
    ''' 업무일지 줄의 문서 (10 상담, 20 견적, 30 주문, 40 고객불만) 를 연다.
    ''' </summary>
    Private Sub 업무일지Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 업무일지Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Val reads the type code even with surrounding spaces, and any code other than 10 to 40
        ' does nothing. Code 10 opens by the row's customer rather than by the trimmed document
        ' number.
        Dim 문서번호 As String = Trim(업무일지Grid("문서번호", e.RowIndex).Value.ToString)
        Select Case Val(업무일지Grid("문서구분", e.RowIndex).Value.ToString)
            Case 10
                CB거래처_검색.Text = 업무일지Grid("거래처", e.RowIndex).Value.ToString
                거래처_검색_DISP()
                TabMain.SelectedTab = 상담일지
            Case 20 : 견적서_열기(문서번호)
            Case 30 : 주문서_열기(문서번호)
            Case 40 : 고객불만_열기(문서번호)
        End Select
    End Sub

#End Region

#Region "견적, 주문, 고객불만 열기"

    Private Sub 견적서_열기(ByVal 견적서번호 As String)
        ' This form is filled after Show, so its Load has already run before the search number is
        ' set. The order and complaint openers instead set CONNECT before Show, and the order
        ' form's Load reads it.
        Dim F As New frm_SA_견적서관리
        F.Show()
        F.TB견적서번호검색.Text = 견적서번호
        F.견적서검색()
    End Sub

    Private Sub 주문서_열기(ByVal 주문서번호 As String)
        Dim F As New frm_SA_주문서관리
        F.CONNECT = 1
        F.CONNECT_번호검색 = 주문서번호
        F.Show()
    End Sub

    Private Sub 고객불만_열기(ByVal 접수번호 As String)
        Dim F As New frm_QA_고객불만관리
        F.CONNECT = 1
        F.CONNECT_번호검색 = 접수번호
        F.Show()
    End Sub

    Private Sub 견적Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 견적Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        견적서_열기(견적Grid("견적서번호", e.RowIndex).Value.ToString)
    End Sub

    Private Sub 주문서Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 주문서Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        주문서_열기(주문서Grid("주문서번호", e.RowIndex).Value.ToString)
    End Sub

    Private Sub 고객불만Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 고객불만Grid.CellDoubleClick, 고객불만일지Grid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        고객불만_열기(CType(sender, DataGridView)("접수번호", e.RowIndex).Value.ToString)
    End Sub

    Private Sub 고객불만일지Grid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 고객불만일지Grid.CellContentClick
        ' While 고객불만_Calendar is Nothing, a content click only does what the grid does by default.
        If e.RowIndex < 0 Or 고객불만_Calendar Is Nothing Then Exit Sub
        고객불만일지Grid.Rows(e.RowIndex).Selected = True
    End Sub

    ''' <summary>
    ''' 선택한 주문서의 품목을 주문서리스트Grid 에 표시
    ''' </summary>
    Private Sub 주문서Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 주문서Grid.CellClick, 주문서Grid.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ' The order's items are loaded with the order number as the only query parameter.
        FILL_GRID(주문서리스트Grid, 주문서리스트_table, "SELECT * FROM [주문서리스트] WHERE [주문서번호] = ? ORDER BY [일련번호]", 주문서Grid("주문서번호", e.RowIndex).Value.ToString)
    End Sub

    Private Sub 주문서Grid_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles 주문서Grid.KeyUp
        If 주문서Grid.CurrentRow Is Nothing Then Exit Sub
        ' Arrow keys move the current row without raising CellClick, so the click handler is
        ' re-run for the new row. Column 0 is passed, but the handler reads only the row index.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then 주문서Grid_CellClick(sender, New DataGridViewCellEventArgs(0, 주문서Grid.CurrentRow.Index))
    End Sub

    Private Function 선택담당자() As String
        ' With no current contact row, the contact combo's text is used instead.
        If 담당자Grid.CurrentRow Is Nothing Then Return 거래처담당.Text
        Return 담당자Grid("담당자명", 담당자Grid.CurrentRow.Index).Value.ToString
    End Function

    Private Sub ToolStrip견적서작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip견적서작성.Click
        Dim F As New frm_SA_견적서관리
        F.Show()
        ' The fields are set after Show, so they overwrite whatever the quote form's Load put in
        ' them.
        F.Cb거래처.Text = CB거래처_검색.Text
        F.CB고객담당자.Text = 선택담당자()
    End Sub

    Private Sub ToolStrip주문서작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip주문서작성.Click
        Dim F As New frm_SA_주문서관리
        ' CONNECT_거래처 is set before Show, so the order form's Load fills the customer and contact
        ' itself.
        F.CONNECT_거래처 = CB거래처_검색.Text
        F.CONNECT_고객담당자 = 선택담당자()
        F.Show()
    End Sub

    Private Sub ToolStrip고객불만작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip고객불만작성.Click
        Dim F As New frm_QA_고객불만관리
        F.Show()
    End Sub

    Private Sub ToolStrip납품일정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip납품일정.Click
        Dim F As New frm_담당자별_일정등록
        F.CONNECT_거래처 = CB거래처_검색.Text
        F.CONNECT_고객담당자 = 선택담당자()
        F.Show()
    End Sub

#End Region

End Class
End Namespace
