' Saves technical request records in the [__기술의뢰서_T] table through OleDb commands built from the
' form's control text, then shows the saved values in the DataGridView. _추가등록 inserts a row,
' taking a new 접수번호 from GET___기술의뢰서_T unless REVISION_ is set, and reloads the grid for that
' number. _수정등록 updates the row keyed by 접수번호 plus REVISION, then copies the edited values into
' the current grid row through UPDATE_GRID. Each text value has its single quotes doubled before
' it goes into SQL. The other handlers clear the form, move focus on Enter, copy text, set
' tooltips and open a mail draft.
Imports ICSharpCode.SharpZipLib.Zip

Namespace ObnoNia
Partial Public Class frm_DE_기술의뢰서관리
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' When 접수자수정 is True only the 담당자 column is set; otherwise every editable column is rewritten.
    ''' The row is matched on the 접수번호 and REVISION boxes, which the SET list also writes back, so a
    ''' row changes only if those boxes hold an existing key.
    ''' </summary>
    Public Sub _수정등록(Optional ByVal 접수자수정 As Boolean = False)
        ' Any runtime error below jumps to ERR_Renamed, skipping the success message and the grid
        ' refresh.
        On Error GoTo ERR_Renamed
        Dim MyCommand As Object
        Dim SQL As String

        SQL = "UPDATE  [__기술의뢰서_T] SET  " 'UPDATE 절
        If 접수자수정 Then
            ' No trailing comma here because this is the only SET item and the WHERE clause from
            ' below follows directly.
            SQL += " [담당자] = '" + TB담당자.Text.Replace("'", "''") + "'  "
        Else
            SQL += " [접수번호] = '" + TB접수번호.Text.Replace("'", "''") + "', "
            SQL += " [REVISION] = '" + TB_REVISION.Text.Replace("'", "''") + "', "
            SQL += " [작성일자] = '" + TB작성일자.Text.Replace("'", "''") + "', "
            SQL += " [작성자] = '" + CB작성자.Text.Replace("'", "''") + "', "
            SQL += " [요청일자] = '" + TB요청일자.Text.Replace("'", "''") + "', "
            SQL += " [발주처] = '" + Cb발주처.Text.Replace("'", "''") + "', "
            SQL += " [접수자] = '" + TB접수자.Text.Replace("'", "''") + "', "
            ' IIf turns each checkbox into 1 or 0, written unquoted as a numeric value.
            SQL += " [견적용] = " & IIf(견적용.Checked, 1, 0) & ", "
            SQL += " [승인용] = " & IIf(승인용.Checked, 1, 0) & ", "
            SQL += " [참고용] = " & IIf(참고용.Checked, 1, 0) & ", "
            SQL += " [승인접수] = " & IIf(승인접수.Checked, 1, 0) & ", "
            SQL += " [고객명] = '" + CB고객명.Text.Replace("'", "''") + "', "
            SQL += " [현장명] = '" + TB현장명.Text.Replace("'", "''") + "', "
            SQL += " [고객이메일] = '" + TB고객이메일.Text.Replace("'", "''") + "', "
            SQL += " [고객연락처] = '" + TB고객연락처.Text.Replace("'", "''") + "', "
            SQL += " [업체명] = '" + Cb원청사.Text.Replace("'", "''") + "', "
            SQL += " [고객명_원청] = '" + Cb고객명_원청.Text.Replace("'", "''") + "', "
            SQL += " [고객이메일_원청] = '" + TB고객이메일_원청.Text.Replace("'", "''") + "', "
            SQL += " [고객연락처_원청] = '" + TB고객연락처_원청.Text.Replace("'", "''") + "', "
            SQL += " [첨부서류] = '" + TB첨부서류.Text.Replace("'", "''") + "', "
            SQL += " [접수일자] = '" + TB접수일자.Text.Replace("'", "''") + "', "
            SQL += " [담당자] = '" + TB담당자.Text.Replace("'", "''") + "', "
            SQL += " [처리완료일자] = '" + TB처리완료일자.Text.Replace("'", "''") + "', "
            SQL += " [구분] = '" + cb구분.Text.Replace("'", "''") + "', "
            SQL += " [업무구분] = '" + CB_업무구분.Text.Replace("'", "''") + "', "
            SQL += " [특기사항] = '" + TB특기사항.Text.Replace("'", "''") + "', "
            SQL += " [도면번호] = '" + TB도면번호.Text.Replace("'", "''") + "', "
            SQL += " [기타사항] = '" + TB기타사항.Text.Replace("'", "''") + "', "
            SQL += " [주문서번호] = '" + TB_주문서번호.Text.Replace("'", "''") + "', "
            ' The last assignment has no comma, so the WHERE clause can be appended without a
            ' syntax error.
            SQL += " [견적서번호] = '" + TB견적서번호.Text.Replace("'", "''") + "' "
        End If

        SQL += " where [접수번호] = '" & TB접수번호.Text.Replace("'", "''") & "'  and [REVISION] = '" & TB_REVISION.Text.Replace("'", "''") & "' "

        MyCommand = New System.Data.OleDb.OleDbCommand(SQL, PROJECT_CNN())  'Connection 
        MyCommand.ExecuteNonQuery() 'EXCUTE
        MsgBox("정상등록되었습니다.")
        ' Called with the default NO = 0, so the grid's current row is patched from the controls
        ' rather than requeried.
        UPDATE_GRID() '리스트 갱신
' The label is also reached after a successful run; Err.Number is 0 then, so no error box appears.
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Public Sub _추가등록()

        Dim MyCommand As Object
        Dim SQL As String
        ' Builds an eight-digit year-month-day string with month and day zero-padded, e.g. month 3
        ' becomes "03".
        TB작성일자.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")
        ' For a new request a fresh number is fetched; for a revision the number already in the
        ' box is kept, so the insert adds another REVISION under the same 접수번호.
        If REVISION_ = False Then
            TB접수번호.Text = GET___기술의뢰서_T()
        End If

        ' The error handler starts only here, so an error while setting the date or fetching the
        ' number is not trapped by it.
        On Error GoTo ERR_Renamed
        ' 저장하기  
        SQL = "INSERT INTO [__기술의뢰서_T] ( 접수번호, [REVISION], 작성자, 작성일자, 요청일자, 발주처, 접수자, 견적용, 승인용, 참고용, 승인접수, 업체명, 현장명, 고객명, "
        SQL += " 고객명_원청, 고객이메일_원청, 고객연락처_원청, "
        SQL += " 고객연락처, 고객이메일, 첨부서류, 담당자, 접수일자, 처리완료일자, 업무구분, 구분, 특기사항, 도면번호, 기타사항, 견적서번호, 주문서번호"
        SQL += " )"
        SQL += " Values "
        SQL += " ("
        SQL += " '" + TB접수번호.Text.Replace("'", "''") + "', "
        SQL += " '" + TB_REVISION.Text.Replace("'", "''") + "', "
        ' 작성자 comes from GET_성명(False) rather than CB작성자, which is the value the UPDATE path
        ' writes.
        SQL += " '" + GET_성명(False) + "', "
        SQL += " '" + TB작성일자.Text.Replace("'", "''") + "', "
        SQL += " '" + TB요청일자.Text.Replace("'", "''") + "', "
        SQL += " '" + Cb발주처.Text.Replace("'", "''") + "', "
        SQL += " '" + TB접수자.Text.Replace("'", "''") + "', "
        SQL += " " & " " & IIf(견적용.Checked, 1, 0) & " , "
        SQL += " " & " " & IIf(승인용.Checked, 1, 0) & " , "
        SQL += " " & " " & IIf(참고용.Checked, 1, 0) & " , "
        SQL += " " & " " & IIf(승인접수.Checked, 1, 0) & " , "
        ' VALUES must follow the column list order above (업체명, 현장명, 고객명, …), which differs from
        ' the field order in _수정등록, so keep both lists aligned when adding a column.
        SQL += " '" + Cb원청사.Text.Replace("'", "''") + "', "
        SQL += " '" + TB현장명.Text.Replace("'", "''") + "', "
        SQL += " '" + CB고객명.Text.Replace("'", "''") + "', "
        SQL += " '" + Cb고객명_원청.Text.Replace("'", "''") + "', "
        SQL += " '" + TB고객이메일_원청.Text.Replace("'", "''") + "', "
        SQL += " '" + TB고객연락처_원청.Text.Replace("'", "''") + "', "
        SQL += " '" + TB고객연락처.Text.Replace("'", "''") + "', "
        SQL += " '" + TB고객이메일.Text.Replace("'", "''") + "', "
        ' For a revision these boxes are reset before the remaining values are read. The two date
        ' fields are therefore saved empty, but 접수자 was already appended above, so the old value
        ' is stored and the fixed name only appears on the form.
        If REVISION_ = True Then
            TB접수자.Text = "홍길동"
            TB처리완료일자.Text = ""
            TB접수일자.Text = ""
        End If
        SQL += " '" + TB첨부서류.Text.Replace("'", "''") + "', "
        SQL += " '" + TB담당자.Text.Replace("'", "''") + "', "
        SQL += " '" + TB접수일자.Text.Replace("'", "''") + "', "
        SQL += " '" + TB처리완료일자.Text.Replace("'", "''") + "', "
        SQL += " '" + CB_업무구분.Text.Replace("'", "''") + "', "
        SQL += " '" + cb구분.Text.Replace("'", "''") + "', "
        SQL += " '" + TB특기사항.Text.Replace("'", "''") + "', "
        SQL += " '" + TB도면번호.Text.Replace("'", "''") + "', "
        SQL += " '" + TB기타사항.Text.Replace("'", "''") + "', "
        SQL += " '" + TB견적서번호.Text.Replace("'", "''") + "', "
        SQL += " '" + TB_주문서번호.Text.Replace("'", "''") + "' "
        SQL += "  )"

        MyCommand = New System.Data.OleDb.OleDbCommand(SQL, PROJECT_CNN())  'Connection 
        MyCommand.ExecuteNonQuery() 'EXCUTE

        ' Reached only after ExecuteNonQuery succeeds, since a failing insert jumps to the error
        ' label first.
        _J_DATA_DEFINE._E_MESSAGE_T_SETTING("기술의뢰서", TB접수번호.Text, "", 1)

        ' Revisions are saved without the confirmation box.
        If REVISION_ = False Then
            MsgBox("정상등록되었습니다.")
        End If

        ' A nonzero argument makes UPDATE_GRID requery the table instead of patching the current
        ' row.
        UPDATE_GRID(-1) '리스트 갱신
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' NO = 0 copies control values into the grid's current row; any other value rebinds the grid
    ''' to a fresh query filtered by 접수번호.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)

        Dim MyCommand As Object
        Dim 정보목록SQL As String
        Dim 정보목록_DataAdapter As Common.DbDataAdapter

        On Error GoTo ERR_Renamed
        If NO = 0 Then
            ' Needs a current row; if the grid has none, the resulting error is reported through
            ' ERR_Renamed.
            NO = DataGridView.CurrentRow.Index
        Else
            '선택한 사용자 정보 로드==============================================
            정보목록SQL = SELECT_STR
            정보목록SQL += "  where [접수번호] = '" & TB접수번호.Text.Replace("'", "''") & "' ORDER BY 접수번호 DESC, REVISION DESC"
            정보목록_table = New DataTable
            정보목록_DataAdapter = New System.Data.OleDb.OleDbDataAdapter(정보목록SQL, PROJECT_CNN)
            정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            정보목록_table.Clear()
            정보목록_DataAdapter.Fill(정보목록_table) 'DB시트를 DATA GRID에 채운다.
            ' The grid is rebound to only this 접수번호's rows, newest REVISION first, and 정보목록_table
            ' is replaced with the new table.
            DataGridView.DataSource = 정보목록_table 'DATA GRID와 DB시트를 연결
            '=====================================================================
            Exit Sub
        End If

        ' Each call writes one control value into the named column of the grid row; the column
        ' names must match those produced by SELECT_STR.
        Grid_Set_Data(TB접수번호.Text, DataGridView, "접수번호", -1)
        Grid_Set_Data(CB작성자.Text, DataGridView, "작성자", -1)
        Grid_Set_Data(TB작성일자.Text, DataGridView, "작성일자", -1)
        Grid_Set_Data(TB요청일자.Text, DataGridView, "요청일자", -1)
        Grid_Set_Data(Cb원청사.Text, DataGridView, "업체명", -1)
        Grid_Set_Data(Cb발주처.Text, DataGridView, "발주처", -1)
        Grid_Set_Data(TB접수자.Text, DataGridView, "접수자", -1)
        ' The four checkboxes are passed as controls rather than as text.
        Grid_Set_Data(견적용, DataGridView, "견적용", -1)
        Grid_Set_Data(승인용, DataGridView, "승인용", -1)
        Grid_Set_Data(참고용, DataGridView, "참고용", -1)
        Grid_Set_Data(승인접수, DataGridView, "승인접수", -1)
        Grid_Set_Data(TB현장명.Text, DataGridView, "현장명", -1)
        Grid_Set_Data(CB고객명.Text, DataGridView, "고객명", -1)
        Grid_Set_Data(Cb고객명_원청.Text, DataGridView, "고객명_원청", -1)
        Grid_Set_Data(TB고객이메일_원청.Text, DataGridView, "고객이메일_원청", -1)
        Grid_Set_Data(TB고객연락처_원청.Text, DataGridView, "고객연락처_원청", -1)
        Grid_Set_Data(TB고객연락처.Text, DataGridView, "고객연락처", -1)
        Grid_Set_Data(TB고객이메일.Text, DataGridView, "고객이메일", -1)
        Grid_Set_Data(TB첨부서류.Text, DataGridView, "첨부서류", -1)
        Grid_Set_Data(TB담당자.Text, DataGridView, "담당자", -1)
        Grid_Set_Data(TB접수일자.Text, DataGridView, "접수일자", -1)
        Grid_Set_Data(TB처리완료일자.Text, DataGridView, "처리완료일자", -1)
        Grid_Set_Data(cb구분.Text, DataGridView, "구분", -1)
        Grid_Set_Data(TB특기사항.Text, DataGridView, "특기사항", -1)
        Grid_Set_Data(TB도면번호.Text, DataGridView, "도면번호", -1)
        Grid_Set_Data(TB기타사항.Text, DataGridView, "기타사항", -1)
        Grid_Set_Data(TB견적서번호.Text, DataGridView, "견적서번호", -1)
        Grid_Set_Data(TB_주문서번호.Text, DataGridView, "주문서번호", -1)
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole text when it is not empty, so the next typing replaces it.
    ''' </summary>
    Private Sub TB_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        If tb.Text <> "" Then tb.SelectAll()
    End Sub
    ''' <summary>
    ''' Some boxes are cleared twice, and both dates are reset to today in the same eight-digit
    ''' form. The checkboxes, TB_REVISION, CB_업무구분 and the 원청 contact boxes keep their values.
    ''' </summary>
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        TB접수번호.Text = ""
        Cb발주처.Text = ""
        TB접수자.Text = ""
        Cb원청사.Text = ""
        TB현장명.Text = ""
        CB작성자.Text = ""
        CB고객명.Text = ""
        TB고객연락처.Text = ""
        TBHP.Text = ""
        TBFAX.Text = ""
        TB기타사항.Text = ""
        TB접수번호.Text = ""
        CB작성자.Text = ""
        TB작성일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        TB요청일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        Cb원청사.Text = ""
        TB현장명.Text = ""
        CB고객명.Text = ""
        TB고객연락처.Text = ""
        TB고객이메일.Text = ""
        TB첨부서류.Text = ""
        TB담당자.Text = ""
        TB접수일자.Text = ""
        TB처리완료일자.Text = ""
        cb구분.Text = ""
        TB특기사항.Text = ""
        TB도면번호.Text = ""
        TB기타사항.Text = ""
        TB견적서번호.Text = ""
        TB_주문서번호.Text = ""
    End Sub
    ''' <summary>
    ''' On Enter, focus moves to the next control by sending Tab, unless the active control is a
    ''' multiline TextBox that needs the newline. e.Handled stops the Enter from being processed
    ''' further.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cb발주처.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox Then
                If (CType(Me.ActiveControl, TextBox)).Multiline = True Then
                    Exit Sub
                End If
            End If
            SendKeys.Send("{Tab}")
            e.Handled = True '입력된 Enter키 값을 무시
        End If
    End Sub
    ''' <summary>
    ''' Fills TB영업직급 from the name in CB작성자.
    ''' </summary>
    Private Sub CB담당자_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TB영업직급.Text = Load영업직급(CB작성자.Text)
    End Sub
    ''' <summary>
    ''' Looks up the author in the 담당자 table under a fixed 거래처명 and builds a mailto URI. The subject
    ''' and body are percent-encoded with Uri.EscapeDataString, while the address is added as typed.
    ''' Process.Start then hands the URI to the system's mail handler.
    ''' </summary>
    Private Sub TB메일_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim 홈페이지주소 As String
        Dim 제목, 내용, 전화번호1, 전화번호2, HP, FAX, 메일주소, 부서명, 직급 As String

        Dim SQL As String
        Dim rs As System.Data.OleDb.OleDbDataReader
        Dim mycommand As System.Data.OleDb.OleDbCommand

        ' With no address there is nothing to send, so no query runs.
        If TB고객이메일.Text = "" Then Exit Sub

        SQL = "SELECT   [전화번호1], [전화번호2], [HP], [FAX],[메일주소],[부서명], [직급] "
        SQL += "FROM [담당자] "
        SQL += "WHERE [거래처명] = '(주)soldanor' and [담당자명] = '" + CB작성자.Text.Replace("'", "''") + "' "
        mycommand = New System.Data.OleDb.OleDbCommand(SQL, PROJECT_CNN())
        rs = mycommand.ExecuteReader()
        직급 = ""
        If rs.Read = True Then
            전화번호1 = IIf(IsDBNull(rs("전화번호1")), "", rs("전화번호1"))
            전화번호2 = IIf(IsDBNull(rs("전화번호2")), "", rs("전화번호2"))
            ' A second phone number, if present, is joined to the first with a comma.
            If 전화번호2 <> "" Then
                전화번호1 &= "," & 전화번호2
            End If
            HP = IIf(IsDBNull(rs("HP")), "", rs("HP"))
            FAX = IIf(IsDBNull(rs("FAX")), "", rs("FAX"))
            메일주소 = IIf(IsDBNull(rs("메일주소")), "", rs("메일주소"))
            부서명 = IIf(IsDBNull(rs("부서명")), "", rs("부서명"))
            직급 = IIf(IsDBNull(rs("직급")), "", rs("직급"))
        End If
        ' The reader is closed before the mail client opens.
        rs.Close()
        내용 = "(주)soldanor 담당자 " & CB작성자.Text & 직급 & "입니다."
        If TB현장명.Text <> "" Then
            제목 = "[견적서] ㈜soldanor <" & TB현장명.Text & " 현장 송풍기 견적을 보내드립니다.>"
        Else
            제목 = "[견적서] ㈜soldanor <송풍기 견적을 보내드립니다.>"
        End If

        홈페이지주소 = "mailto:" & TB고객이메일.Text & "?subject=" & Uri.EscapeDataString(제목 & ".") & "&body=" & Uri.EscapeDataString(내용)
        Process.Start(홈페이지주소)
    End Sub
    ''' <summary>
    ''' Shared by several controls; only the control named TB메일 gets the double-click mail hint.
    ''' When the text becomes empty the old tooltip stays.
    ''' </summary>
    Private Sub TB메일_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tb As Control

        tb = CType(sender, Control)
        If tb.Text <> "" Then
            If tb.Name = "TB메일" Then
                ToolTip1.SetToolTip(tb, "클릭하시면 Copy됩니다" & vbCrLf & tb.Text & vbCrLf & "더블클릭하시면 메일보내기가 실행됩니다.")
            Else
                ToolTip1.SetToolTip(tb, "클릭하시면 Copy됩니다" & vbCrLf & tb.Text)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clipboard.SetText throws on an empty string, hence the check.
    ''' </summary>
    Private Sub TBTEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tb As Control
        tb = CType(sender, Control)
        If tb.Text <> "" Then
            Clipboard.SetText(tb.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns the cell's value as an upper-cased string, with Nothing turned into "" so callers
    ''' never get Nothing.
    ''' </summary>
    Function CELL_VALUE(ByVal LINE As Integer, ByVal COL As Integer) As String
        CELL_VALUE = mysheet.Cells(LINE, COL).Value
        If CELL_VALUE Is Nothing Then CELL_VALUE = ""
        CELL_VALUE = UCase(CELL_VALUE)
    End Function
End Class
End Namespace
