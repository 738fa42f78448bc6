' Registers a new order by stamping the form's dates and a fresh order number, inserting the
' header row into [주문서], and, when 주문서리스트_등록 succeeds, copying a spreadsheet template into a
' per-order folder, opening it through EXCELL_OPEN and refreshing the grid. It then seeds a
' [_수금_T] row with a contract amount summed from the order's list rows. Control passes through the
' two error labels, so the collection insert runs after success, after a list-registration failure
' and after spreadsheet errors. The header insert must come first because the collection query
' joins on that row.
Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

#Region "필드명"

#End Region

#Region "컨트롤"
#End Region

#Region "리스트 추가 등록"
    Public Sub 주문서_추가등록()
        ' These text-to-date conversions run before any error handler is set, so text that is not
        ' a date raises straight out to the caller and nothing is written. Each date becomes an
        ' eight-digit string of a four-digit year and a two-digit month and day, so month 3
        ' becomes "03".
        Dim 주문일자 As Date
        주문일자 = CB접수일_C.Text : TB접수일 = Format(주문일자.Year, "0000") & Format(주문일자.Month, "00") & Format(주문일자.Day, "00")
        주문일자 = CB요청납기_C.Text : TB요청납기 = Format(주문일자.Year, "0000") & Format(주문일자.Month, "00") & Format(주문일자.Day, "00")

        ' This number is the key for every later query and also names the spreadsheet file.
        TB주문서번호.Text = GET_주문서번호()

        ' Mid is 1-based, so the first four characters name the subfolder, and a shorter number
        ' gives the whole number.
        TB_주문서폴더 = Mid(TB주문서번호.Text, 1, 4)
        TB_주문서화일 = TB_주문서폴더 & "\" & TB주문서번호.Text & ".XLS"
        ' This records the machine's host name, not the signed-in user.
        TB사내담당자.Text = System.Net.Dns.GetHostName()

        ' A runtime error in the database steps jumps straight to ERROR_화일등록. That skips every
        ' later step, while the rows already written stay in the database.
        On Error GoTo ERROR_화일등록

        Dim INSERT쿼리문 As String

        ' The column list and the value list below must stay in the same order, so a new column
        ' needs its value at the matching position.
        INSERT쿼리문 = "INSERT INTO [주문서] ( [주문서번호],[발주처],[현장명],[작성자],[접수일],[고객관리번호],[납품장소],[결재조건],[결재조건1],[용도],"
        INSERT쿼리문 = INSERT쿼리문 & " [요청납기],[특이사항],[고객담당자],[인수자], [인수전화번호], [모터구매],[사급모터],[출하일자], [주문취소],[부가세] "
        INSERT쿼리문 = INSERT쿼리문 & " ,운송,증권,계산서담당자,입회검사유무,ITP,[공정사진요청], [완성사진요청], [공정사진저장], [완성사진저장], [사진발송],[검사완료],[성적서발송],[모터사급], 검사일,검사업체, 검사이메일, 검사담당자, 검사연락처, 팬색상, 커버색상, 포장방법, 방진업체, 하도, 중도, 상도, 모터대리점, 모터대리점TEL "
        INSERT쿼리문 = INSERT쿼리문 & " ,고객요청사항,검수결과"
        INSERT쿼리문 = INSERT쿼리문 & " , [예상금액],[주문변경사항]) Values  ("

        ' Each text value doubles its single quotes, so an apostrophe stays inside the SQL
        ' literal.
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB주문서번호.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB발주처.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB현장명.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & CB작성자.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB접수일 & "', "

        INSERT쿼리문 = INSERT쿼리문 & " '" & TB고객관리번호.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB납품장소.Text.Replace("'", "''") & "', "

        INSERT쿼리문 = INSERT쿼리문 & " '" & TB결재조건.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB결재조건1.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB용도.Text.Replace("'", "''") & "', "

        INSERT쿼리문 = INSERT쿼리문 & " '" & TB요청납기 & "', "    '순수숫자로만 한다.
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB특이사항.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB고객담당자.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB인수자.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TBTEL1.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB모터구매.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB사급모터.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & " '" & TB출하일.Text.Replace("'", "''") & "',"

        ' The cancel flag and the VAT value go in as bare numbers, and the VAT value is the
        ' dropdown's index, which the collection query later compares with 1.
        INSERT쿼리문 = INSERT쿼리문 & "  " & IIf(TB주문취소.Checked = True, 1, 0) & ","

        INSERT쿼리문 = INSERT쿼리문 & "  " & TB부가세.SelectedIndex & ","

        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB운송.Text.Replace("'", "''") & "', "

        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB증권.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB계산서담당자.Text.Replace("'", "''") & "', "
        ' Unlike the cancel flag, these checkbox flags are sent as quoted '1' or '0' strings.
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(CB입회검사유무.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(CBITP.Checked, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(공정사진요청.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(완성사진요청.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(공정사진저장.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(완성사진저장.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(사진발송.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(검사완료.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(TB_성적서발송.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & IIf(모터사급.Checked = True, 1, 0) & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB검사일.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB검사업체.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB검사이메일.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB검사담당자.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB검사연락처.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB팬색상.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB커버색상.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB포장방법.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB방진업체.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB하도.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB중도.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & CB상도.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB모터대리점.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & TB모터대리점TEL.Text.Replace("'", "''") & "', "

        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & 고객요청사항.Text.Replace("'", "''") & "', "
        INSERT쿼리문 = INSERT쿼리문 & "  " & "'" & 검수결과.Text.Replace("'", "''") & "', "

        INSERT쿼리문 = INSERT쿼리문 & " '" & 예상금액.Text.Replace("'", "''") & "',"
        ' When the box still shows its placeholder text, an empty string is stored instead.
        INSERT쿼리문 = INSERT쿼리문 & " '" & IIf(TB주문변경사항.Text = "주문변경사항", "", TB주문변경사항.Text.Replace("'", "''")) & "'  )"

        Dim Command As New OleDb.OleDbCommand(INSERT쿼리문, PROJECT_CNN())

        Command.ExecuteNonQuery()

        ' This builds the full path App_Path\DOC\주문서\folder\number.XLS.
        OPEN_주문서화일 = App_Path & "\DOC\" & "주문서\" & TB_주문서화일

        If 주문서리스트_등록() = True Then
            MsgBox("정상등록되었습니다." & vbCrLf & "문서를 작성하세요")

            ' From here on, errors jump to ERROR_엑셀작성, so a spreadsheet failure still lets the
            ' collection row be written.
            On Error GoTo ERROR_엑셀작성

            ' CreateDirectory does nothing for a folder that already exists, and the three calls
            ' build each level in turn.
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\" & "주문서")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\" & "주문서\" & TB_주문서폴더)

            ' Any old file is removed first, so the CopyFile overload used below, which does not
            ' overwrite, can succeed.
            If FileIO.FileSystem.GetFileInfo(OPEN_주문서화일).Exists = True Then
                FileIO.FileSystem.DeleteFile(OPEN_주문서화일)
            End If

            ' Templates are tried in this order: the author-specific name with an underscore, then
            ' with a hyphen, then the shared template.
            If FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls").Exists = True Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls", OPEN_주문서화일)
            ElseIf FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls").Exists = True Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls", OPEN_주문서화일)
            Else
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913.xls", OPEN_주문서화일)
            End If

            If Not EXCELL_OPEN() Then
                MsgBox("자료는 저장되었으나 엑셀작성에 실패하였습니다." & vbCrLf & _
                        "엑셀화일을 정상적으로 작성하시려면 엑셀을 종료하시고 수정등록 하시기 바랍니다.")
            End If

            UPDATE_GRID(-1)
        Else
            MsgBox("주문서 리스트등록을 하지 못하였습니다." & vbCrLf & "검색부터 다시 시도하시기 바랍니다.")
        End If

ERROR_엑셀작성:
        ' This label is also reached by plain fall-through from both branches, where Err.Number is
        ' zero and no message is shown.
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        ' GoTo -1 clears the active error so that the next On Error can trap again, and without it
        ' an error in the collection insert would not reach ERROR_화일등록.
        On Error GoTo -1
        On Error GoTo ERROR_화일등록

        INSERT쿼리문 = "INSERT INTO [_수금_T] ([주문서번호],[계약금액],[수금금액],[계산서금액])"
        ' Each list row adds quantity times price, kept as is when the VAT index is 1 and
        ' otherwise raised by 10%, so quantity 2 at price 1000 gives 2000 or 2200. With no list
        ' rows the grouped SELECT returns nothing and no row is inserted.
        INSERT쿼리문 = INSERT쿼리문 & " SELECT A.[주문서번호], SUM ([수량] * [단가] * CASE WHEN B.[부가세] = 1 THEN 1 ELSE 1.1 END) AS 계약금액, 0, 0"
        INSERT쿼리문 = INSERT쿼리문 & " FROM [주문서리스트] AS A, [주문서] AS B "
        INSERT쿼리문 = INSERT쿼리문 & " WHERE A.[주문서번호] = B.[주문서번호]"
        INSERT쿼리문 = INSERT쿼리문 & " AND A.[주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "'"
        INSERT쿼리문 = INSERT쿼리문 & "GROUP BY A.[주문서번호]"

        Command = New OleDb.OleDbCommand(INSERT쿼리문, PROJECT_CNN)

        Command.ExecuteNonQuery()

' Normal completion also ends here, and an error at this point only shows a message while the rows
' already written are kept.
ERROR_화일등록:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

#End Region

End Class
End Namespace
