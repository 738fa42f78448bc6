Namespace ObnoNia
Partial Class frm_QA_고객불만관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both bearing boxes appear in 필드목록 as 베아링1 and 베아링2, so 필드컨트롤 reaches them through its
    ''' bare-name fallback whenever no control named with a TB prefix exists.
    ''' </summary>
    Public WithEvents 베아링2 As Windows.Forms.ComboBox
    Public WithEvents 베아링1 As Windows.Forms.ComboBox

    ''' <summary>
    ''' SELECT Number FROM Bearing
    ''' </summary>
    Public Sub LoadBearingInfo()
        Dim QUERY_STRING As String
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        QUERY_STRING = "SELECT Number FROM Bearing"
        cmd = New OleDb.OleDbCommand(QUERY_STRING, CNN())
        ' The reader runs on the connection returned by CNN(). Each row's Number value is added as
        ' the raw object read, not converted to text.
        dr = cmd.ExecuteReader()

        ' Both lists are cleared before filling, so calling this again replaces the bearing
        ' numbers instead of appending duplicates.
        Me.베아링1.Items.Clear()
        Me.베아링2.Items.Clear()

        ' A single read pass fills both combo boxes, so they always hold the same items in the
        ' same order.
        Do While dr.Read()
            베아링1.Items.Add(dr("Number"))
            베아링2.Items.Add(dr("Number"))
        Loop
        dr.Close()
    End Sub
    Private Sub frm_AS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The upload panel is bound to the receipt number box under the "고객불만" key, so attached
        ' files follow whatever number that box holds.
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(Me.UploadPannel, "고객불만", Me.TB접수번호, Nothing, "")

        ' Bearing lists are filled before 화면정리 and the first grid load, so the bearing boxes
        ' already hold their items when a row is selected.
        LoadBearingInfo()
        표준시트 = "고객불만처리_T.xls"
        ' NOW_유상 alone decides paid or free mode, the title and whether the order-selection
        ' controls are shown.
        If NOW_유상 = True Then
            표준시트 = "유상및공사.xls"
            ' Setting Checked here raises RB유상처리_CheckedChanged, which sets NOW_유상 and the same
            ' three visibility flags again.
            RB유상처리.Checked = True
            Me.Text = "유상및공사접수관리 => " & 계약매출_SUM(0, "00", False)
            TB주문서선택1.Visible = True
            주문서_합계.Visible = True
            TB유상처리주문번호.Visible = True
        Else
            Me.Text = "AS접수관리 => " & 계약매출_SUM(0, "00", False)
            RB무상처리.Checked = True
            TB주문서선택1.Visible = False
            주문서_합계.Visible = False
            TB유상처리주문번호.Visible = False
        End If
        ' Both radio buttons are hidden in either mode, so the mode set above cannot be changed on
        ' this form.
        RB무상처리.Visible = False
        RB유상처리.Visible = False
        화면정리(False)

        LOAD_거래처(Cb거래처_검색, False, False)
        LOAD_거래처(TB거래처, False, False)
        LOAD_사내담당자(TB영업담당, True, _담당자구분.영업담당)

        ' DATA_DISP stays False unless CONNECT is 1, when the search box is pre-filled with
        ' CONNECT_번호검색 first.
        DATA_DISP = False
        If CONNECT = 1 Then
            TB접수번호검색.Text = CONNECT_번호검색
            DATA_DISP = True
        End If
        ' The grid is always loaded on open. With DATA_DISP False, only the [유상] filter applies,
        ' so every record of the current mode is listed.
        DATA_DISP_GRID()
        Call Cb거래처_검색.Focus()
        ' Enter-to-Tab handling is attached only to controls under Panel2 of SplitContainer1.
        Call AddKeyUpEvent(Me.SplitContainer1.Panel2)

    End Sub

    ''' <summary>
    ''' This handles TB거래처, not Cb거래처_검색. Changing the client reloads its contacts and selects the
    ''' first one, or leaves the list empty if there are none.
    ''' </summary>
    Private Sub Cb거래처_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TB거래처.SelectedIndexChanged
        LOAD_거래처담당자(TB거래처.Text, TB거래처담당자, 0)
        If TB거래처담당자.Items.Count > 0 Then TB거래처담당자.SelectedIndex = 0
    End Sub
    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        ' Turning DATA_DISP on makes DATA_DISP_GRID apply the search boxes as well as the mode
        ' filter.
        DATA_DISP = True
        DATA_DISP_GRID()
    End Sub

    ' 고객불만_T의 열 이름: 입력란은 "TB" & 열 이름(없으면 열 이름 그대로)
    Dim 필드목록() As String = {"접수번호", "작성일", "거래처", "거래처담당자", "직급", "TEL", "HP", "FAX", "메일", "고객부서", "작업자", "현장명", "현장담당자", "현장담당전화", "현장위치", "제품명", "수량", "주문번호", "출하일자", "작업시작일", "작업종료일", "영업담당", "고객불만내용", "작업내역", _
        "송풍기전체교체", "송풍기날개교체", "송풍기축교체", "송풍기베어링교체", "송풍기풀리교체", "송풍기벨트교체", "송풍기진동", "송풍기소음", "송풍기기타", "송풍기처리내용", "모터전체교체", "모터베아링교체", "모터풀리교체", "모터벨트교체", "모터진동", "모터소음", "모터기타", "모터처리내용", "베아링1", "베아링2", _
        "베아링조치전수직", "베아링조치전수평", "베아링조치전축방향", "베아링조치전소음", "베아링조치후수직", "베아링조치후수평", "베아링조치후축방향", "베아링조치후소음", "기타처리내용", "문제점발생요인", "고객의소리", "예방조치", "유상처리주문번호", _
        "자재비", "운행거리", "유류비용", "유류대", "통행료", "숙박비", "식대", "인건비", "외주비", "총금액", "처리완료", "처리완료시작일", "처리완료일"}

    ''' <summary>
    ''' Controls.Find with True searches nested containers too. The TB-prefixed name is tried first,
    ''' and the bare name is the fallback. An empty name or no match returns Nothing, and with
    ''' several matches the first one found is returned.
    ''' </summary>
    Function 필드컨트롤(ByVal 이름 As String) As Control
        If 이름 = "" Then Return Nothing
        Dim C() As Control = Me.Controls.Find("TB" & 이름, True)
        If C.Length = 0 Then C = Me.Controls.Find(이름, True)
        If C.Length = 0 Then Return Nothing
        Return C(0)
    End Function

    Sub DATA_DISP_GRID()
        Dim 문자열 As String = "[유상] = ?"
        ' The checkbox picks one connector for all search terms. For example, 거래처 "AB" and 현장명 "C"
        ' with AND checked give "[거래처] like ? and [현장명] like ? " with values "%AB%" and "%C%".
        Dim AND_or As String = IIf(cbAND검색.Checked, " and ", " or ")
        Dim 조건 As String = ""
        Dim 조건값 As New List(Of String)

        If DATA_DISP = True Then
            For Each 검색 As String() In New String()() {New String() {"거래처", Cb거래처_검색.Text}, New String() {"접수번호", TB접수번호검색.Text}, New String() {"현장명", TB현장명검색.Text}, New String() {"제품명", TB제품명검색.Text}}
                ' Empty search boxes add no term, so only filled boxes narrow the result.
                If 검색(1) <> "" Then
                    If 조건 <> "" Then 조건 = 조건 & AND_or
                    조건 = 조건 & "[" & 검색(0) & "] like ? "
                    조건값.Add("%" & 검색(1) & "%")
                End If
            Next
            If TB접수시작일.Text <> "" Then
                If 조건 <> "" Then 조건 = 조건 & AND_or
                조건 = 조건 & "[작성일] >= ? "
                조건값.Add(TB접수시작일.Text)
            End If
            If TB접수종료일.Text <> "" Then
                If 조건 <> "" Then 조건 = 조건 & AND_or
                조건 = 조건 & "[작성일] <= ? "
                조건값.Add(TB접수종료일.Text & "9")
            End If
            ' The terms are wrapped in parentheses so that OR terms stay inside the [유상] filter
            ' instead of bypassing it.
            If 조건 <> "" Then 문자열 = 문자열 & " and ( " & 조건 & ")"
        End If

        Dim oleAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM [고객불만_T] WHERE " & 문자열 & " ORDER BY [접수번호] desc", CNN())
        ' The mode value must be added first because [유상] = ? is the first mark in the WHERE text.
        ' The search values then follow in the order the terms were built.
        oleAdapter.SelectCommand.Parameters.AddWithValue("?", IIf(NOW_유상, 1, 0))
        For Each 값 As String In 조건값
            oleAdapter.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        ' A new table replaces MAIN_TABLE on every call, and the grid is rebound to it.
        MAIN_TABLE = New DataTable
        oleAdapter.Fill(MAIN_TABLE)
        DataGridView.DataSource = MAIN_TABLE
    End Sub

    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        ' Rows with no bound item are skipped, such as the new-row placeholder.
        If DataGridView.CurrentRow Is Nothing OrElse DataGridView.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        Dim ROW As DataRow = CType(DataGridView.CurrentRow.DataBoundItem, DataRowView).Row
        For Each 이름 As String In 필드목록
            Dim C As Control = 필드컨트롤(이름)
            ' Each name in 필드목록 must exist as a column in the loaded row, or this lookup fails.
            Dim 값 As Object = ROW(이름)
            If TypeOf 값 Is DBNull Then 값 = ""
            If TypeOf C Is CheckBox Then
                CType(C, CheckBox).Checked = (Val(값) <> 0)
            ElseIf TypeOf C Is DateTimePicker Then
                ' A value that is not a date leaves the picker showing its previous value.
                If IsDate(값) Then CType(C, DateTimePicker).Value = CDate(값)
            ElseIf C IsNot Nothing Then
                C.Text = 값
            End If
        Next
    End Sub

    ''' <summary>
    ''' This is the reverse of the selection handler. Checkboxes give 1 or 0, pickers give
    ''' yyyy-MM-dd text and other controls give their Text. Every name passed in must resolve to a
    ''' control, because the last line reads C.Text.
    ''' </summary>
    Function 필드값(ByVal 이름 As String) As Object
        Dim C As Control = 필드컨트롤(이름)
        If TypeOf C Is CheckBox Then Return IIf(CType(C, CheckBox).Checked, 1, 0)
        If TypeOf C Is DateTimePicker Then Return Format(CType(C, DateTimePicker).Value, "yyyy-MM-dd")
        Return C.Text
    End Function

    ' 신규 = True: 새 접수번호로 추가, False: 접수번호의 자료를 수정. 문서 = True: 처리 문서(엑셀)까지 작성
    Sub 불만처리_저장(ByVal 신규 As Boolean, ByVal 문서 As Boolean)
        On Error GoTo ERROR_PROCESS
        Dim SQL As String
        If 신규 Then
            ' The new number is put in the box before the parameters are built, so the 접수번호 field
            ' sent with the insert is the new one.
            TB접수번호.Text = GET_접수번호_NEW()
            ' The string of spaces has one space per field, and each space becomes ", ?". With
            ' three fields this gives "?, ?, ?, ?", one mark for [유상] plus one for each field.
            SQL = "INSERT INTO [고객불만_T] ([유상], [" & Join(필드목록, "], [") & "]) VALUES (?" & New String(" "c, 필드목록.Length).Replace(" ", ", ?") & ")"
        Else
            ' Joining with "] = ?, [" gives "[a] = ?, [b] = ?". The final mark belongs to the
            ' WHERE clause.
            SQL = "UPDATE [고객불만_T] SET [유상] = ?, [" & Join(필드목록, "] = ?, [") & "] = ? WHERE [접수번호] = ?"
        End If
        Dim CMD As New OleDb.OleDbCommand(SQL, CNN())
        ' Parameters are bound by position, so [유상] comes first, then 필드목록 in its order, then the
        ' WHERE value on updates.
        CMD.Parameters.AddWithValue("@유상", IIf(RB유상처리.Checked, 1, 0))
        For Each 이름 As String In 필드목록
            CMD.Parameters.AddWithValue("@" & 이름, 필드값(이름))
        Next
        If Not 신규 Then CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        CMD.ExecuteNonQuery()
        REG_고객전화번호(TB거래처.Text, TB거래처담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text, TB메일.Text, TB고객부서.Text)
        DATA_DISP_GRID()
        ' The grid is refreshed before the document is written, and the success message follows
        ' both steps.
        If 문서 Then 문서작성()
        MsgBox("정상등록되었습니다.")
        Exit Sub
ERROR_PROCESS:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ' 표준시트(DOC 폴더)를 접수번호의 문서로 복사(처음 한 번, 표준시트가 있을 때)하고 화면의 내용을 기록한다.
    Sub 문서작성()
        ' The folder is DOC\AS plus the first four characters of the receipt number. For example,
        ' number ABCD123 gives folder DOC\AS\ABCD and file ABCD123.XLS.
        TB_AS폴더 = App_Path & "\DOC\AS\" & Mid(TB접수번호.Text, 1, 4)
        TB_AS화일 = TB접수번호.Text & ".XLS"
        OPEN_AS화일 = TB_AS폴더 & "\" & TB_AS화일
        ' CreateDirectory does nothing when the folder already exists.
        FileIO.FileSystem.CreateDirectory(TB_AS폴더)
        ' The template is copied only when the document is missing, so an existing document keeps
        ' its earlier content.
        If FileIO.FileSystem.FileExists(OPEN_AS화일) = False And FileIO.FileSystem.FileExists(App_Path & "\DOC\" & 표준시트) Then FileIO.FileSystem.CopyFile(App_Path & "\DOC\" & 표준시트, OPEN_AS화일)
        ' EXCELL_OPEN takes no arguments and is called after the path fields above are set.
        If EXCELL_OPEN() = False Then MsgBox("문서를 작성하지 못했습니다." & vbCrLf & OPEN_AS화일)
    End Sub

    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        If MsgBox("신규로 등록하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        불만처리_저장(True, True)
    End Sub

    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        If TB접수번호.Text = "" Then
            MsgBox("리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If
        If MsgBox("수정등록 하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        불만처리_저장(False, True)
    End Sub

    Private Sub TB_DB_SAVE_Click(sender As Object, e As EventArgs) Handles TB_DB_SAVE.Click
        If MsgBox("DB에 등록하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        불만처리_저장(TB접수번호.Text = "", False)
    End Sub

    Private Sub BT문서열기_Click(sender As Object, e As EventArgs) Handles BT문서열기.Click
        If TB접수번호.Text = "" Then
            MsgBox("리스트에서 선택하신후에 문서를 여세요?")
            Exit Sub
        End If
        문서작성()
    End Sub

    Private Sub 삭제_btn_Click(sender As Object, e As EventArgs) Handles 삭제_btn.Click
        If TB접수번호.Text = "" Then
            MsgBox("리스트에서 선택하신후에 삭제하세요?")
            Exit Sub
        End If
        If MsgBox("접수번호 " & TB접수번호.Text & "를 삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        Dim CMD As New OleDb.OleDbCommand("DELETE FROM [고객불만_T] WHERE [접수번호] = ?", CNN())
        CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        CMD.ExecuteNonQuery()
        ' After deleting, the list is reloaded and the input fields are cleared, so the deleted
        ' number no longer sits in TB접수번호.
        DATA_DISP_GRID()
        화면정리(False)
    End Sub

    Private Sub 화면정리btn_Click(sender As Object, e As EventArgs) Handles 화면정리btn.Click
        화면정리(False)
    End Sub

    ' 결과만 = True: 처리결과(TabPage2)만 비운다.
    Sub 화면정리(ByVal 결과만 As Boolean)
        For Each 이름 As String In 필드목록
            Dim C As Control = 필드컨트롤(이름)
            ' Contains also matches controls nested deeper inside TabPage2.
            If 결과만 And Not TabPage2.Contains(C) Then Continue For
            If TypeOf C Is CheckBox Then
                CType(C, CheckBox).Checked = False
            ElseIf TypeOf C Is DateTimePicker Then
                CType(C, DateTimePicker).Value = Today
            ElseIf TypeOf C Is TextBox Or TypeOf C Is ComboBox Then
                C.Text = ""
            End If
        Next
        If 결과만 Then Exit Sub
        ' The contact boxes are reset to their label texts rather than to empty text, except 직급,
        ' which is emptied.
        TB직급.Text = "" : TB고객부서.Text = "고객부서" : TBTEL.Text = "TEL" : TBFAX.Text = "FAX" : TBHP.Text = "HP" : TB메일.Text = "메일주소"
    End Sub

    Private Sub RB유상처리_CheckedChanged(sender As Object, e As EventArgs) Handles RB유상처리.CheckedChanged
        ' Both radio buttons are hidden, so only code reaches this handler, such as the Checked
        ' assignment on load.
        NOW_유상 = RB유상처리.Checked
        TB주문서선택1.Visible = NOW_유상
        주문서_합계.Visible = NOW_유상
        TB유상처리주문번호.Visible = NOW_유상
    End Sub

    Private Sub TB거래처담당자_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TB거래처담당자.SelectedIndexChanged
        LOAD_고객담당전화번호(TB거래처.Text, TB거래처담당자.Text, TB직급.Text, TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub

    ' 유류대 = 운행거리(km) x Km당 가격, 총금액 = 자재비 + 유류대 + 통행료 + 숙박비 + 식대 + 인건비 + 외주비
    ' (computed once the form is up: the designer sets these boxes before all of them exist)
    Private Sub TB운행거리_TextChanged(sender As Object, e As EventArgs) Handles TB운행거리.TextChanged, TB유류비용.TextChanged
        If Not IsHandleCreated Then Exit Sub
        ' Commas are removed because Val stops at the first comma, so Val("1,500") is 1. For
        ' example, 운행거리 "120" and 유류비용 "1,500" give 180000. Writing TB유류대 then raises
        ' TB비용_TextChanged, which updates the total.
        TB유류대.Text = Val(TB운행거리.Text.Replace(",", "")) * Val(TB유류비용.Text.Replace(",", ""))
    End Sub

    Private Sub TB비용_TextChanged(sender As Object, e As EventArgs) Handles TB자재비.TextChanged, TB유류대.TextChanged, TB통행료.TextChanged, TB숙박비.TextChanged, TB식대.TextChanged, TB인건비.TextChanged, TB외주비.TextChanged
        If Not IsHandleCreated Then Exit Sub
        Dim 합계 As Double = 0
        For Each 이름 As String In New String() {"자재비", "유류대", "통행료", "숙박비", "식대", "인건비", "외주비"}
            합계 = 합계 + Val(필드컨트롤(이름).Text.Replace(",", ""))
        Next
        총금액.Text = Format(합계, "#,##0")
        SUM_운행거리 = Val(TB운행거리.Text.Replace(",", ""))
        For RD As Integer = 0 To 유무상구분코드.GetUpperBound(0)
            ' The code 운행거리 takes its amount from the 유류대 box, the fuel cost, not the distance.
            ' Codes with no matching control give 0. SUM_GROUP needs at least as many slots as
            ' 유무상구분코드.
            Dim C As Control = 필드컨트롤(IIf(유무상구분코드(RD) = "운행거리", "유류대", 유무상구분코드(RD) & ""))
            SUM_GROUP(RD) = If(C Is Nothing, 0, Val(C.Text.Replace(",", "")))
        Next
    End Sub

    Private Sub TB_GotFocus(sender As Object, e As EventArgs) Handles TB접수번호.GotFocus, TB제품명.GotFocus, TB현장담당자.GotFocus, TB현장명.GotFocus
        If CType(sender, TextBox).Text <> "" Then CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub TB주문서선택_Click(sender As Object, e As EventArgs) Handles TB주문서선택.Click
        Dim Frm_gc검색 As New frm_SA_주문서검색
        Frm_gc검색.GUBUN_CHK_FALSE()
        Frm_gc검색.Cb발주처_검색.Text = TB거래처.Text
        ' The dialog is modal, so the values below are read only after it closes.
        Frm_gc검색.ShowDialog()
        TB주문번호.Text = Frm_gc검색.주문번호(True)
        TB제품명.Text = Frm_gc검색.제품명()
        ' The ship date is applied only when the dialog returns a date.
        If IsDate(Frm_gc검색.출하일자()) Then TB출하일자.Value = CDate(Frm_gc검색.출하일자())
    End Sub

    Private Sub TB주문서선택1_Click(sender As Object, e As EventArgs) Handles TB주문서선택1.Click
        Dim Frm_gc검색 As New frm_SA_주문서검색
        Frm_gc검색.GUBUN_CHK_FALSE()
        Frm_gc검색.Cb발주처_검색.Text = TB거래처.Text
        Frm_gc검색.ShowDialog()
        ' In paid mode, only the paid-order number is filled from the selected order.
        TB유상처리주문번호.Text = Frm_gc검색.주문번호(True)
    End Sub

    Private Sub BT엑셀로_Click(sender As Object, e As EventArgs) Handles BT엑셀로.Click
        엑셀출력_GRID(Me.Text, DataGridView, Nothing)
    End Sub

    Private Sub AddKeyUpEvent(Parent As Control)
        ' Containers are searched recursively and get no handler themselves. Only leaf text boxes,
        ' combo boxes and checkboxes are hooked. Calling this twice would attach ControlKeyUp
        ' twice.
        For Each Item As Control In Parent.Controls
            If Item.Controls.Count > 0 Then
                AddKeyUpEvent(Item)
            ElseIf TypeOf Item Is TextBox Or TypeOf Item Is ComboBox Or TypeOf Item Is CheckBox Then
                AddHandler Item.KeyUp, AddressOf ControlKeyUp
            End If
        Next
    End Sub

    ' Enter는 다음 입력란으로(여러 줄 입력란은 줄바꿈)
    Private Sub ControlKeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If TypeOf sender Is TextBox AndAlso CType(sender, TextBox).Multiline Then Exit Sub
        ' Sending Tab moves focus to the next control in tab order.
        SendKeys.Send("{Tab}")
        e.Handled = True
    End Sub

End Class
End Namespace
