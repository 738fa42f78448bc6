' Keeps a register of technical request sheets in a database and lets the form list, search, fill,
' revise and print them. A clicked grid row loads into the form's fields. _추가등록 and _수정등록 write
' the fields back. 기술의뢰서_OPEN copies an Excel template and writes the fields into fixed cells.
' Attachments live in a folder named from TB접수번호 and TB_REVISION and are recorded in
' [__기술의뢰서_FILE_T]. Files picked but not yet saved sit in the 첨부화일_FILE_NAME_ADD arrays, and their
' list entries carry their 1-based index, so a request must be selected or registered before it is
' printed or its attachments are handled.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_DE_기술의뢰서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False and does nothing else when the grid is empty or no receipt number is set.
    ''' Otherwise it returns True, whichever answer the user gives to the prompts. With OPEN True it
    ''' copies the template without asking. Without it, the user is asked first whether to rewrite
    ''' an existing file or to create a missing one.
    ''' </summary>
    Public Function 기술의뢰서_OPEN(Optional ByVal OPEN As Boolean = False) As Boolean
        기술의뢰서_OPEN = True
        ' Or evaluates both sides, but neither side can fail here. An empty number stops the
        ' function before Substring(0, 4) below, which needs a number of at least four characters.
        If DataGridView.RowCount <= 0 Or TB접수번호.Text = "" Then
            기술의뢰서_OPEN = False
            Exit Function
        End If
        '화일 저장
        If Val(TB_REVISION.Text) = 0 Then
            ' Val("00") and Val("") are both 0, so revision 00 or a blank revision names the file
            ' without a suffix. For example, number ABCD123 with revision 02 gives
            ' DOC\기술의뢰서\ABCD\ABCD123_02.XLS, while revision 00 gives ABCD\ABCD123.XLS.
            TB기술의뢰서화일 = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & ".XLS"
        Else
            TB기술의뢰서화일 = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & TB_REVISION.Text & ".XLS"
        End If
        Dim TEMP_FILE As String
        ' True means the workbook must be filled from the fields and saved. It stays False when
        ' the user only views an existing file or declines to create one, and then nothing is
        ' written.
        Dim temp_action As Boolean
        temp_action = False
        '화일 파일로 열기
        If OPEN Then
            TEMP_FILE = App_Path & "\DOC\기술의뢰서_160123.XLS"
            ' Opening with OPEN skips both prompts and always starts from the template copied to
            ' the request's file name.
            FileIO.FileSystem.CopyFile(TEMP_FILE, Me.TB기술의뢰서화일)
            temp_action = True
        Else
            If FileIO.FileSystem.GetFileInfo(TB기술의뢰서화일).Exists Then
                ' Yes refills the existing workbook in place without copying the template again.
                ' No only opens it for viewing and leaves temp_action False.
                If MsgBox("화일이 등록되어 있습니다." & vbCrLf & "다시 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    temp_action = True
                Else
                    '화일 오픈
                    ExcelApp = START_EXCELL()
                    ExcelApp.visible = True
                    ExcelApp.Workbooks.Open(Me.TB기술의뢰서화일)
                End If
            Else
                If MsgBox("화일이 등록되지 않았습니다" & vbCrLf & "작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    TEMP_FILE = App_Path & "\DOC\기술의뢰서_160123.XLS"
                    FileIO.FileSystem.CopyFile(TEMP_FILE, Me.TB기술의뢰서화일)
                    temp_action = True
                End If
            End If
        End If
        If temp_action = True Then
            ' ExcelApp, xlBook and mysheet are fields of the form. Every EXCELL_CELL_EDIT call
            ' below writes into whichever sheet is active once the workbook opens.
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(Me.TB기술의뢰서화일)
            xlBook = ExcelApp.Workbooks
            mysheet = ExcelApp.ActiveSheet
            If TB_REVISION.Text <> "" Then
                ' The check is only for an empty revision, so revision 00 still prints, for
                ' example, ABCD123-00 in B3.
                EXCELL_CELL_EDIT("B", 3, TB접수번호.Text & "-" & TB_REVISION.Text, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("B", 3, TB접수번호.Text, ExcelApp, mysheet)
            End If
            ' The three check boxes are written into B5 as one line, ■ for checked and □ for
            ' unchecked. For example, only 승인용 checked gives "□ 견적용  ■ 승인용   □ 참고용".
            Dim TEMP_STR As String = ""
            '견적용
            If 견적용.Checked = False Then
                TEMP_STR = "□ 견적용  "
            Else
                TEMP_STR = "■ 견적용  "
            End If
            '승인용
            If 승인용.Checked = False Then
                TEMP_STR = TEMP_STR & "□ 승인용   "
            Else
                TEMP_STR = TEMP_STR & "■ 승인용   "
            End If
            '참고용
            If 참고용.Checked = False Then
                TEMP_STR = TEMP_STR & "□ 참고용"
            Else
                TEMP_STR = TEMP_STR & "■ 참고용"
            End If
            EXCELL_CELL_EDIT("B", 5, TEMP_STR, ExcelApp, mysheet)
            '날자
            EXCELL_CELL_EDIT("L", 1, TB작성일자.Text.Substring(0, 4) & "/" & TB작성일자.Text.Substring(4, 2) & "/" & TB작성일자.Text.Substring(6, 2), ExcelApp, mysheet)
            '작성자
            EXCELL_CELL_EDIT("I", 1, CB작성자.Text, ExcelApp, mysheet)
            '요청일자
            If TB요청일자.Text.Length >= 8 Then
                ' An eight-digit text ABCDEFGH becomes ABCD/EF/GH. Shorter text leaves B7 as the
                ' template has it. The two date cells below follow the same rule.
                TEMP_STR = TB요청일자.Text.Substring(0, 4) & "/" & TB요청일자.Text.Substring(4, 2) & "/" & TB요청일자.Text.Substring(6, 2)
                EXCELL_CELL_EDIT("B", 7, TEMP_STR, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("B", 9, Cb발주처.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 12, Cb원청사.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 8, TB현장명.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 10, "성명:" & CB고객명.Text & " HP:" & TBHP.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 11, "e.mail:" & TB고객이메일.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 13, "성명:" & Cb고객명_원청.Text & " HP:" & TBHP_원청.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 14, "e.mail:" & TB고객이메일_원청.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 4, cb구분.Text, ExcelApp, mysheet)
            If TB접수일자.Text.Length >= 8 Then
                TEMP_STR = TB접수일자.Text.Substring(0, 4) & "/" & TB접수일자.Text.Substring(4, 2) & "/" & TB접수일자.Text.Substring(6, 2)
                EXCELL_CELL_EDIT("L", 2, TEMP_STR, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("I", 2, TB접수자.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("B", 15, TB담당자.Text, ExcelApp, mysheet)
            If TB처리완료일자.Text.Length >= 8 Then
                TEMP_STR = TB처리완료일자.Text.Substring(0, 4) & "/" & TB처리완료일자.Text.Substring(4, 2) & "/" & TB처리완료일자.Text.Substring(6, 2)
                EXCELL_CELL_EDIT("B", 16, TEMP_STR, ExcelApp, mysheet)
            End If

            ' D17 is written only when a quotation number exists. 생성 wins over 대기, and 대기 wins
            ' over 검색. With none of them checked, D17 gets "□검색□생성".
            If TB견적서번호.Text <> "" Then
                EXCELL_CELL_EDIT("B", 17, TB견적서번호.Text, ExcelApp, mysheet)
                If 생성.Checked = True Then
                    EXCELL_CELL_EDIT("D", 17, "■검색■생성", ExcelApp, mysheet)
                ElseIf 대기.Checked = True Then
                    EXCELL_CELL_EDIT("D", 17, "■검색■대기", ExcelApp, mysheet)
                ElseIf 검색.Checked = True Then
                    EXCELL_CELL_EDIT("D", 17, "■검색", ExcelApp, mysheet)
                Else
                    EXCELL_CELL_EDIT("D", 17, "□검색□생성", ExcelApp, mysheet)
                End If
            End If

            ' The approval mark in D18 is written only together with an order number in B18.
            If TB_주문서번호.Text <> "" Then
                EXCELL_CELL_EDIT("B", 18, TB_주문서번호.Text, ExcelApp, mysheet)
                If Me.승인접수.Checked = True Then
                    EXCELL_CELL_EDIT("D", 18, "■승인접수", ExcelApp, mysheet)
                Else
                    EXCELL_CELL_EDIT("D", 18, "□승인접수", ExcelApp, mysheet)
                End If
            End If
            EXCELL_CELL_EDIT("B", 19, "도면번호:" & TB도면번호.Text, ExcelApp, mysheet)

            Dim J_TEXT As String
            Dim ADD_TEXT As String = ""
            '첨부화일
            If TB첨부서류.Text <> "" Then
                ' The 첨부서류 text opens the F3 cell, followed by a line break. The bare label "견적서번호
                ' : " with nothing after it is dropped.
                J_TEXT = TB첨부서류.Text & Chr(13) & Chr(10)
                If TB첨부서류.Text = "견적서번호 : " Then J_TEXT = ""
            Else
                J_TEXT = ""
            End If
            ' The list is read from the upload control My_UPLOAD_FILE, not from the form's own
            ' LB_첨부화일. Items 0 to 5 are added to F3 and the rest go to J3, each joined by CR LF.
            ' For example, eight items put six names in F3 and two in J3. Item 0 follows the 첨부서류
            ' line directly.
            For i As Integer = 0 To My_UPLOAD_FILE.LB_첨부화일.Items.Count - 1
                If i >= 6 Then
                    If i > 6 Then ADD_TEXT = ADD_TEXT & Chr(13) & Chr(10)
                    ADD_TEXT = ADD_TEXT & My_UPLOAD_FILE.LB_첨부화일.Items(i).ToString
                Else
                    If i > 0 Then J_TEXT = J_TEXT & Chr(13) & Chr(10)
                    J_TEXT = J_TEXT & My_UPLOAD_FILE.LB_첨부화일.Items(i).ToString
                End If
            Next
            EXCELL_CELL_EDIT("F", 3, J_TEXT, ExcelApp, mysheet)
            ' J3 is touched only when there are more than six attachments, so a shorter list
            ' leaves the template's J3 as it is.
            If ADD_TEXT <> "" Then EXCELL_CELL_EDIT("J", 3, ADD_TEXT, ExcelApp, mysheet)
            '특기사항
            EXCELL_CELL_EDIT("F", 7, TB특기사항.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", 7, TB기타사항.Text, ExcelApp, mysheet)
            '화일 저장
            ExcelApp.ActiveWorkbook.Save()
        End If
        ' Shown whenever the first check passes, including when the user only viewed the file or
        ' declined to create it.
        MsgBox("기술의뢰서를 작성하였습니다." & vbCrLf & "확인바랍니다.")
    End Function

    Private Sub BT_접수등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_접수등록.Click
        ' The button's caption chooses the call. "접수등록" first stamps today into 접수일자 as yyyyMMdd,
        ' for example year 2 and month 3 padding to 00020301-style zero-filled digits, then calls
        ' _수정등록(False). Any other caption calls _수정등록(True) and keeps the stored date.
        If BT_접수등록.Text = "접수등록" Then
            TB접수일자.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
            _수정등록(False)
        Else
            _수정등록(True)
        End If
    End Sub

    Private Sub BT_처리완료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_처리완료.Click
        ' Today is written only when the field does not already hold eight characters, so an
        ' existing completion date survives a second click.
        If TB처리완료일자.Text.Length < 8 Then TB처리완료일자.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
        _수정등록(False)
    End Sub

    Private Sub BT출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT출력.Click
        ' Any error in the save or in the Excel calls ends here with its number and description.
        ' Answering No to the save prompt cancels the output as well.
        On Error GoTo ERROR_PROCESS
        If DataGridView.RowCount <= 0 Then Exit Sub

        If MsgBox("입력하신 내용을 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        _수정등록(False)
        기술의뢰서_OPEN()
        Exit Sub
ERROR_PROCESS:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_REVISION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_REVISION.Click
        On Error GoTo ERROR_PROCESS
        ' Confirmation is asked only when a receipt number is set. Without one, the request is
        ' registered through the same path.
        If Not 입력확인() Then
            Exit Sub
        ElseIf TB접수번호.Text <> "" Then
            If MsgBox("REVISION으로 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        Dim MyDataReader As OleDbDataReader
        Dim SQL, OLD_RE, NEW_RE As String
        ' OLD_RE keeps the revision that the attachment rows and folder are copied from after
        ' TB_REVISION has been advanced.
        OLD_RE = TB_REVISION.Text
        NEW_RE = TB_REVISION.Text
        SQL = "SELECT TOP 1 [REVISION] FROM [__기술의뢰서_T] " & _
              "WHERE 접수번호 = ? ORDER BY [REVISION] DESC "
        Dim MyCommand As OleDbCommand = New OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN)
        MyCommand.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        MyDataReader = MyCommand.ExecuteReader()
        If MyDataReader.Read Then
            ' The next revision is the highest stored one plus one, as two digits. For example, a
            ' stored 03 gives 04. With no stored row, the field's own value is used, so a blank
            ' field gives 01.
            NEW_RE = Format(Val(MyDataReader("REVISION")) + 1, "00")
        Else
            NEW_RE = Format(Val(TB_REVISION.Text) + 1, "00")
        End If
        Me.TB_REVISION.Text = NEW_RE
        MyDataReader.Close()

        ' REVISION_ is True only for the duration of the _추가등록 call.
        Me.REVISION_ = True
        _추가등록()
        Me.REVISION_ = False

        '화일복사
        If Me.LB_첨부화일.Items.Count > 0 Then
            ' Answering No ends the handler here, before the completion message.
            If MsgBox("첨부화일도 복사하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' OleDb placeholders are positional, so the three parameters must be added in the
            ' order the ? marks appear: new revision, number, old revision. The INSERT…SELECT
            ' copies every file row of the old revision under the new one, keeping each SEQ_NO and
            ' FILE_NAME.
            SQL = "INSERT INTO [__기술의뢰서_FILE_T] ([접수번호],[REVISION],[SEQ_NO],[FILE_NAME])"
            SQL = SQL & "SELECT [접수번호], ?, SEQ_NO, [FILE_NAME] FROM [__기술의뢰서_FILE_T] WHERE [접수번호] = ? AND [REVISION] = ?"
            MyCommand = New OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN)
            MyCommand.Parameters.AddWithValue("@NEW_RE", NEW_RE)
            MyCommand.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
            MyCommand.Parameters.AddWithValue("@OLD_RE", OLD_RE)
            MyCommand.ExecuteNonQuery()

            ' Both folders use the number_revision pattern of 첨부폴더. The copy overwrites files that
            ' already exist in the new folder.
            Dim NEW_PATH As String = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & NEW_RE
            Dim OLD_PATH As String = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & OLD_RE
            FileIO.FileSystem.CreateDirectory(NEW_PATH)
            FileIO.FileSystem.CopyDirectory(OLD_PATH, NEW_PATH, True)
            Exit Sub
        End If
        MsgBox("리비젼등록이 완료되었습니다.")
        Exit Sub
ERROR_PROCESS:
        ' Every error in this handler, including a failed revision lookup or registration, shows
        ' this same attachment message.
        If Err.Number <> 0 Then MsgBox("첨부화일 등록 오류")
    End Sub

    ''' <summary>
    ''' Registers the form's request as a new one, under a new number and revision 00, after the
    ''' checks BT_REVISION makes.
    ''' </summary>
    Private Sub BT신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT신규등록.Click
        If Not 입력확인() Then Exit Sub
        ' "00" makes Val return 0, so the sheet file gets no revision suffix and the attachment
        ' folder ends in _00.
        TB_REVISION.Text = "00"
        _추가등록()
    End Sub

    ''' <summary>The fields a request is registered with (author, main contractor, request date): False, after the box
    ''' and with the empty field in focus, where one is missing.</summary>
    Private Function 입력확인() As Boolean
        ' The fields are checked in order: author, then 원청사, then request date. Only the first
        ' empty one gets the message and the focus.
        If CB작성자.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            CB작성자.Focus()
            Return False
        ElseIf Cb원청사.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Cb원청사.Focus()
            Return False
        ElseIf TB요청일자.Text = "" Then
            MsgBox("요청일자를 등록하세요.")
            TB요청일자.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists the requests whose customer, quotation number, site, contact, author and person in
    ''' charge hold what the search boxes hold, joined by AND or OR, newest first.
    ''' </summary>
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        ' The check box decides whether all filled boxes must match (and) or any one of them may
        ' match (or).
        Dim AND_OR As String = IIf(cbAND검색.Checked, " and ", " or ")
        Dim WHERE_CDN As String = ""
        Dim CMD As New OleDbCommand("", PROJECT_CNN())
        ' The array holds pairs: each even index is a search box's text, and the next index is the
        ' column it is matched against.
        Dim 조건() As Object = {Cb거래처_검색.Text, "[발주처]", TB견적서번호검색.Text, "[견적서번호]", TB현장명검색.Text, "[현장명]",
            Cb고객명검색.Text, "[고객명]", Cb작성자검색.Text, "[작성자]", Cb담당자검색.Text, "[담당자]"}
        For i As Integer = 0 To 조건.GetUpperBound(0) Step 2
            ' Empty boxes add neither a condition nor a parameter. With every box empty, the WHERE
            ' is omitted and the whole register is listed.
            If 조건(i) = "" Then Continue For
            If WHERE_CDN <> "" Then WHERE_CDN = WHERE_CDN & AND_OR
            WHERE_CDN = WHERE_CDN & 조건(i + 1) & " like ? "
            ' Each condition adds its parameter right after its ? mark, which keeps the positional
            ' order. The text is wrapped in % for a contains match. For example, site A and author
            ' B with AND give "[현장명] like ? and [작성자] like ?" with the values %A% and %B%.
            CMD.Parameters.AddWithValue("?", "%" & 조건(i) & "%")
        Next
        If WHERE_CDN <> "" Then WHERE_CDN = " WHERE " & WHERE_CDN
        CMD.CommandText = SELECT_STR & WHERE_CDN & " ORDER BY 접수번호 DESC, REVISION DESC"
        정보목록_table = New DataTable
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        Dim ADP As New OleDbDataAdapter(CMD)
        ADP.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
    End Sub

    Private Sub LB_첨부화일_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_첨부화일.MouseDoubleClick
        ' Saved entries resolve to the request's attachment folder. Process.Start then opens the
        ' file with its associated program.
        If Me.LB_첨부화일.Items.Count <= 0 Then Exit Sub
        첨부화일_PATH = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & Me.TB_REVISION.Text & "\"
        첨부화일_FILE_NAME = 첨부화일_PATH & Me.LB_첨부화일.Text
        ' An unsaved entry begins with its 1-based number, which Val reads. For example, "3 New
        ' File => a.pdf" gives 3 and opens 첨부화일_FILE_NAME_ADD(2), the file's original path.
        If Me.LB_첨부화일.Text.Contains("New File =>") Then 첨부화일_FILE_NAME = 첨부화일_FILE_NAME_ADD(CInt(Val(Me.LB_첨부화일.Text)) - 1)
        Process.Start(첨부화일_FILE_NAME)
    End Sub

    Private Sub BT_전체열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_전체열기.Click
        If Me.LB_첨부화일.Items.Count <= 0 Then Exit Sub
        첨부화일_PATH = App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & Me.TB_REVISION.Text & "\"
        For i As Integer = 0 To Me.LB_첨부화일.Items.Count - 1
            첨부화일_FILE_NAME = 첨부화일_PATH & Me.LB_첨부화일.Items(i).ToString
            ' The same rule applies for each entry: the leading number minus one indexes the
            ' pending source paths. Saved names are opened from the folder.
            If Me.LB_첨부화일.Items(i).ToString.Contains("New File =>") Then 첨부화일_FILE_NAME = 첨부화일_FILE_NAME_ADD(CInt(Val(Me.LB_첨부화일.Items(i).ToString) - 1))
            Process.Start(첨부화일_FILE_NAME)
        Next
    End Sub

    ''' <summary>
    ''' Fills the lists and the register; opened from a quotation (CONNECT 2) or an order (CONNECT 1) it starts a new
    ''' request with that quotation's or order's number, customer, contact, author and site.
    ''' </summary>
    Private Sub frm_DE_기술의뢰서관리_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Author lists use _담당자구분.영업담당 staff and person-in-charge lists use _담당자구분.기술담당 staff. The
        ' search combos get the same sources as the entry combos.
        LOAD_사내담당자(CB작성자, True, _담당자구분.영업담당)
        LOAD_사내담당자(TB담당자, True, _담당자구분.기술담당)
        LOAD_거래처(Cb발주처, True, False)
        LOAD_거래처(Cb원청사, True, False)
        LOAD_거래처(Cb거래처_검색, True, False)
        LOAD_사내담당자(Cb작성자검색, True, _담당자구분.영업담당)
        LOAD_사내담당자(Cb담당자검색, True, _담당자구분.기술담당)
        ' Dates are kept as yyyyMMdd text, the form the Excel output and the length checks expect.
        ' The request date starts equal to the creation date.
        TB작성일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        TB요청일자.Text = TB작성일자.Text
        ' The upload panel is given TB접수번호, the same box that decides every attachment folder and
        ' query on this form.
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "기술의뢰서", TB접수번호, Nothing, "")
        If CONNECT = 1 Or CONNECT = 2 Then
            ' CONNECT 2 carries a quotation number and CONNECT 1 an order number. Both prefill the
            ' customer into 발주처 and 원청사 alike.
            If CONNECT = 2 Then TB견적서번호.Text = CONNECT_번호검색 Else TB_주문서번호.Text = CONNECT_주문서번호검색
            Cb발주처.Text = CONNECT_거래처
            Cb원청사.Text = CONNECT_거래처
            CB고객명.Text = CONNECT_고객담당자
            CB작성자.Text = CONNECT_작성자
            TB현장명.Text = CONNECT_현장명
            TB첨부서류.Text = CONNECT_견적자동생성
        End If
        정보목록_table = New DataTable
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The first list is unfiltered, newest receipt number first and highest revision first
        ' within a number.
        Dim ADP As New OleDbDataAdapter(SELECT_STR & " ORDER BY 접수번호 DESC, REVISION DESC", PROJECT_CNN())
        ADP.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
    End Sub

    Private Sub BT_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN.Click
        ' False here means the grid is empty or no request is selected or registered.
        If Not 기술의뢰서_OPEN() Then MsgBox("검색 또는 등록후 다시실행하세요")
    End Sub

    ''' <summary>Opens the quotation management on the request's quotation number.</summary>
    Private Sub BT_견적서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_견적서열기.Click
        견적서열기(TB견적서번호.Text)
    End Sub

    ''' <summary>Opens the quotation management on quotation 견적서번호 (nothing when it is empty).</summary>
    Friend Shared Sub 견적서열기(ByVal 견적서번호 As String)
        If 견적서번호 = "" Then Exit Sub
        Dim F As New frm_SA_견적서관리
        ' CONNECT and CONNECT_번호검색 are set before Show, so they are already in place when the
        ' quotation form's Load runs.
        F.CONNECT = 1
        F.CONNECT_번호검색 = 견적서번호
        F.Show()
    End Sub

    ''' <summary>
    ''' Opens the order management on the request's order number (shown first: its lists are laid out
    ''' at load, before the order's line is shown).
    ''' </summary>
    Private Sub BT_주문서열기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_주문서열기.Click
        If TB_주문서번호.Text = "" Then Exit Sub
        Dim FORM As New frm_SA_주문서관리
        FORM.Show()
        FORM.PRE_SQL_EXCUTE(TB_주문서번호.Text)
    End Sub

    ''' <summary>
    ''' Asks the automatic run for the drawings of the quotation's searched lines (frm_DE_도면자동생성.자동생성요청); a number
    ''' "no-rev" names the revision, a bare number revision 0. A request of an order alone asks for the order's drawings as 도면자동생성(주문서) registered them.
    ''' </summary>
    Private Sub BT_자동생성요청_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_자동생성요청.Click
        ' A request with only an order number flags the order's row for automatic generation. Zero
        ' updated rows means no such order is registered there.
        If TB견적서번호.Text = "" And TB_주문서번호.Text <> "" Then
            Dim 주문 As New OleDbCommand("UPDATE [_AUTO_주문서_DWG_MASTER_T] SET [자동생성] = 1 WHERE [주문서번호] = ?", CNN())
            주문.Parameters.AddWithValue("@주문서번호", TB_주문서번호.Text)
            If 주문.ExecuteNonQuery() = 0 Then MsgBox("도면자동생성(주문서)에 등록된 주문서가 아닙니다.") : Exit Sub
            자동생성여부.Text = "자동생성요청"
            MsgBox("도면 자동생성을 요청하였습니다.") : Exit Sub
        End If
        If TB견적서번호.Text = "" Then MsgBox("견적서번호를 등록하세요.") : Exit Sub
        ' The first part is the number and the last part the revision. For example, Q123-02 gives
        ' Q123 and 02, and Q123 gives Q123 and "0". With A-B-C, the middle part is ignored.
        Dim 번호() As String = TB견적서번호.Text.Split("-")
        If Not frm_DE_도면자동생성.자동생성요청(번호(0), IIf(번호.Length > 1, 번호(번호.Length - 1), "0")) Then
            MsgBox("자동검색이 저장된 견적서가 아닙니다.")
        Else
            자동생성여부.Text = "자동생성요청"
            MsgBox("도면 자동생성을 요청하였습니다.")
        End If
    End Sub

    Function 첨부폴더() As String
        ' The path is the same folder pattern as the revision copy and the double-click handler,
        ' without a trailing backslash. The number must have at least four characters.
        Return App_Path & "\DOC\기술의뢰서\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & "_" & Me.TB_REVISION.Text
    End Function

    Private Sub BT_첨부폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_첨부폴더.Click
        If TB접수번호.Text = "" Then Exit Sub
        ' The folder is created first so Explorer is always given a folder that exists.
        ' CreateDirectory leaves an existing folder untouched.
        FileIO.FileSystem.CreateDirectory(첨부폴더())
        Process.Start(첨부폴더())
    End Sub

    ''' <summary>
    ''' Adds the chosen files to the list as "n New File =&gt; name" (n counting from 1); they are
    ''' copied when the attachments are saved.
    ''' </summary>
    Private Sub BT_첨부화일추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_첨부화일추가.Click
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim N As Integer = 0
        ' Numbering continues after the files already pending, so a list entry's leading number
        ' stays equal to its array index plus one.
        If 첨부화일_FILE_NAME_ADD IsNot Nothing Then N = 첨부화일_FILE_NAME_ADD.Length
        ' Both arrays grow together and stay the same length. Index i holds the source path in one
        ' array and the bare file name in the other.
        ReDim Preserve 첨부화일_FILE_NAME_ADD(N + OpenFileDialog1.FileNames.Length - 1)
        ReDim Preserve 첨부화일_FILE_NAME_ADD_NAME(N + OpenFileDialog1.FileNames.Length - 1)
        For Each 화일 As String In OpenFileDialog1.FileNames
            첨부화일_FILE_NAME_ADD(N) = 화일
            첨부화일_FILE_NAME_ADD_NAME(N) = FileIO.FileSystem.GetName(화일)
            N = N + 1
            LB_첨부화일.Items.Add(N & " New File => " & FileIO.FileSystem.GetName(화일))
        Next
    End Sub

    ''' <summary>
    ''' Copies the added files into the request's folder and records each in
    ''' [__기술의뢰서_FILE_T] under the next SEQ_NO.
    ''' </summary>
    Private Sub BT_첨부화일저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_첨부화일저장.Click
        If TB접수번호.Text = "" Or 첨부화일_FILE_NAME_ADD Is Nothing Then Exit Sub
        FileIO.FileSystem.CreateDirectory(첨부폴더())
        Dim CMD As OleDbCommand
        ' The first new SEQ_NO is the list's item count at the moment of the click. Each pending
        ' file then takes the next number in array order.
        Dim SEQ As Integer = LB_첨부화일.Items.Count
        For i As Integer = 0 To 첨부화일_FILE_NAME_ADD.GetUpperBound(0)
            ' The copy overwrites a file of the same name already in the folder. The file name
            ' alone becomes FILE_NAME in the record.
            FileIO.FileSystem.CopyFile(첨부화일_FILE_NAME_ADD(i), 첨부폴더() & "\" & 첨부화일_FILE_NAME_ADD_NAME(i), True)
            CMD = New OleDbCommand("INSERT INTO [__기술의뢰서_FILE_T] ([접수번호],[REVISION],[SEQ_NO],[FILE_NAME]) VALUES (?, ?, ?, ?)", PROJECT_CNN())
            CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
            CMD.Parameters.AddWithValue("@REVISION", TB_REVISION.Text)
            CMD.Parameters.AddWithValue("@SEQ_NO", SEQ + i)
            CMD.Parameters.AddWithValue("@FILE_NAME", 첨부화일_FILE_NAME_ADD_NAME(i))
            CMD.ExecuteNonQuery()
        Next
        첨부화일_FILE_NAME_ADD = Nothing
        첨부화일_FILE_NAME_ADD_NAME = Nothing
        첨부화일_LOAD()
        MsgBox("첨부화일을 저장하였습니다.")
    End Sub

    ''' <summary>
    ''' Removes the selected attachment: a saved one loses its record and its file, an added one
    ''' only leaves the list.
    ''' </summary>
    Private Sub BT_첨부화일삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_첨부화일삭제.Click
        If LB_첨부화일.SelectedIndex < 0 Then Exit Sub
        If MsgBox(LB_첨부화일.Text & " 화일을 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' An unsaved entry has no record and no copied file, so it only leaves the list.
        If LB_첨부화일.Text.Contains("New File =>") Then
            LB_첨부화일.Items.RemoveAt(LB_첨부화일.SelectedIndex)
            Exit Sub
        End If
        ' The row is matched by number, revision and the exact list text. The file is deleted
        ' afterwards, and only if it exists.
        Dim CMD As New OleDbCommand("DELETE FROM [__기술의뢰서_FILE_T] WHERE [접수번호] = ? AND [REVISION] = ? AND [FILE_NAME] = ?", PROJECT_CNN())
        CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        CMD.Parameters.AddWithValue("@REVISION", TB_REVISION.Text)
        CMD.Parameters.AddWithValue("@FILE_NAME", LB_첨부화일.Text)
        CMD.ExecuteNonQuery()
        If FileIO.FileSystem.FileExists(첨부폴더() & "\" & LB_첨부화일.Text) Then FileIO.FileSystem.DeleteFile(첨부폴더() & "\" & LB_첨부화일.Text)
        첨부화일_LOAD()
    End Sub

    ''' <summary>
    ''' The request clicked in the list goes into the fields (the columns _수정등록 writes from them) and
    ''' its saved attachments into the list; the fields a quotation hands over at load stay.
    ''' </summary>
    Private Sub DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellClick
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' The two arrays are parallel: the control at index i takes the column at index i, so
        ' their order must match. For example, Cb원청사 reads the column 업체명.
        Dim 칸() As Control = {TB접수번호, TB_REVISION, TB작성일자, CB작성자, TB요청일자, Cb발주처, TB접수자, CB고객명, TB현장명, TB고객이메일, TB고객연락처, Cb원청사, Cb고객명_원청,
            TB고객이메일_원청, TB고객연락처_원청, TB첨부서류, TB접수일자, TB담당자, TB처리완료일자, cb구분, CB_업무구분, TB특기사항, TB도면번호, TB기타사항, TB_주문서번호, TB견적서번호}
        Dim 열() As String = {"접수번호", "REVISION", "작성일자", "작성자", "요청일자", "발주처", "접수자", "고객명", "현장명", "고객이메일", "고객연락처", "업체명", "고객명_원청",
            "고객이메일_원청", "고객연락처_원청", "첨부서류", "접수일자", "담당자", "처리완료일자", "구분", "업무구분", "특기사항", "도면번호", "기타사항", "주문서번호", "견적서번호"}
        Dim 값 As String = ""
        For I As Integer = 0 To 칸.GetUpperBound(0)
            ' Grid_Data is given 값, the column name and -1, and 값 then goes into the control.
            Grid_Data(값, DataGridView, 열(I), -1)
            칸(I).Text = 값
        Next
        Dim 표시() As CheckBox = {견적용, 승인용, 참고용, 승인접수}
        Dim 표시열() As String = {"견적용", "승인용", "참고용", "승인접수"}
        For I As Integer = 0 To 표시.GetUpperBound(0)
            Grid_Data(값, DataGridView, 표시열(I), -1)
            표시(I).Checked = Val(값) <> 0
        Next
        첨부화일_LOAD()
    End Sub

    ''' <summary>Lists the saved attachments of the request in SEQ_NO order.</summary>
    Sub 첨부화일_LOAD()
        ' Clearing first drops any unsaved "New File" entries from the list, along with the
        ' previous request's files.
        LB_첨부화일.Items.Clear()
        Dim CMD As New OleDbCommand("SELECT [FILE_NAME] FROM [__기술의뢰서_FILE_T] WHERE [접수번호] = ? AND [REVISION] = ? ORDER BY [SEQ_NO]", PROJECT_CNN())
        CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        CMD.Parameters.AddWithValue("@REVISION", TB_REVISION.Text)
        Dim DR As OleDbDataReader = CMD.ExecuteReader
        Do While DR.Read
            LB_첨부화일.Items.Add(DR("FILE_NAME").ToString)
        Loop
        DR.Close()
    End Sub

    ''' <summary>The customer's contacts fill the contact list.</summary>
    Private Sub Cb발주처_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb발주처.SelectedIndexChanged
        ' While the contact list is being loaded, a SelectedIndexChanged raised again on this
        ' combo returns at once instead of loading again.
        If 발주처처리중 Then Exit Sub
        발주처처리중 = True
        LOAD_거래처담당자(Cb발주처.Text, CB고객명)
        발주처처리중 = False
    End Sub

    ''' <summary>The prime contractor's contacts fill its contact list.</summary>
    Private Sub Cb원청사_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb원청사.SelectedIndexChanged
        LOAD_거래처담당자(Cb원청사.Text, Cb고객명_원청)
    End Sub

    ''' <summary>Shows the department, title, phones and mail of the prime contractor's contact.</summary>
    Private Sub Cb고객명_원청_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cb고객명_원청.SelectedIndexChanged
        ' The contact is looked up by company and name together. With no match, the fields keep
        ' whatever the previous contact showed.
        Dim CMD As New OleDbCommand("SELECT [전화번호1], [HP], [FAX], [메일주소], [부서명], [직급] FROM [담당자] WHERE [거래처명] = ? AND [담당자명] = ?", CNN())
        CMD.Parameters.AddWithValue("@거래처명", Cb원청사.Text)
        CMD.Parameters.AddWithValue("@담당자명", Cb고객명_원청.Text)
        Dim DR As OleDbDataReader = CMD.ExecuteReader
        If DR.Read Then
            TB고객연락처_원청.Text = DR("전화번호1").ToString
            TBHP_원청.Text = DR("HP").ToString
            TBFAX_원청.Text = DR("FAX").ToString
            TB고객이메일_원청.Text = DR("메일주소").ToString
            TB고객부서_원청.Text = DR("부서명").ToString
            TB직급_원청.Text = DR("직급").ToString
        End If
        DR.Close()
    End Sub

End Class
End Namespace
