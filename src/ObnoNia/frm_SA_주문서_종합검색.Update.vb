' Saves the edits made on this order-search form back to the database and optionally rebuilds the
' order's Excel file. 주문서_수정등록 first rewrites the [주문서] header row for the current order number
' from the form controls, then calls 주문서리스트_등록. Unless DB등록_CHK is True, it next copies an Excel
' template into the order's document folder and calls EXCELL_OPEN. Last, it recomputes the
' contract and invoice totals in [_수금_T] for the same order. Any runtime error after the date
' parsing jumps to L0, skipping the remaining steps.
Imports System.Data.OleDb
Imports System.io

Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DB등록_CHK True saves the data only and skips the file and Excel steps.
    ''' </summary>
    Public Sub 주문서_수정등록(Optional ByVal DB등록_CHK As Boolean = False)
        Dim 접수일 As Date
        Dim 요청납기 As Date

        접수일 = CType(Me.CB접수일_C.Text, Date)
        ' Year, month and day are zero-padded to 4, 2 and 2 digits, giving the eight-digit
        ' yyyymmdd text stored in [접수일].
        TB접수일 = Format(접수일.Year, "0000") & Format(접수일.Month, "00") & Format(접수일.Day, "00")

        요청납기 = CType(Me.CB요청납기_C.Text, Date)
        TB요청납기 = Format(요청납기.Year, "0000") & Format(요청납기.Month, "00") & Format(요청납기.Day, "00")

        ' The first four characters of the order number name the subfolder, so an order numbered
        ' "AB12-001" gets folder "AB12" and file "AB12\AB12-001.XLS".
        TB_주문서폴더 = Mid(TB주문서번호.Text, 1, 4)
        TB_주문서화일 = TB_주문서폴더 & "\" & TB주문서번호.Text & ".XLS"

        ' The date conversions above sit outside this handler, so an unparsable date raises to the
        ' caller instead of reaching L0.
        On Error GoTo L0

        Dim SQL As String

        Dim CMD1 As Object

        SQL = "UPDATE  [주문서] SET  "
        ' Every text value has its single quotes doubled so it stays inside its SQL literal.
        SQL += " [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "', "
        SQL += " [발주처] = '" & (TB발주처.Text.Replace("'", "''")) & "', "

        SQL += " [현장명] = '" & (TB현장명.Text.Replace("'", "''")) & "', "

        SQL += " [작성자] = '" & CB작성자.Text.Replace("'", "''") & "', "
        SQL += " [접수일] = '" & TB접수일 & "', "

        SQL += " [고객관리번호] = '" & TB고객관리번호.Text.Replace("'", "''") & "', "

        SQL += " [납품장소] = '" & (TB납품장소.Text.Replace("'", "''")) & "', "

        SQL += " [결재조건] = '" & (TB결재조건.Text.Replace("'", "''")) & "', "

        SQL += " [결재조건1] = '" & (TB결재조건1.Text.Replace("'", "''")) & "', "

        SQL += " [용도] = '" & (TB용도.Text.Replace("'", "''")) & "', "

        SQL += " [요청납기] = '" & TB요청납기 & "', "

        SQL += " [특이사항] = '" & (TB특이사항.Text.Replace("'", "''")) & "', "
        SQL += " [고객요청사항] = '" & (고객요청사항.Text.Replace("'", "''")) & "', "
        SQL += " [검수결과] = '" & (검수결과.Text.Replace("'", "''")) & "', "

        SQL += " [고객담당자] = '" & TB고객담당자.Text.Replace("'", "''") & "', "
        SQL += " [인수자] = '" & TB인수자.Text.Replace("'", "''") & "', "

        SQL += " [인수전화번호] = '" & TBTEL1.Text.Replace("'", "''") & "', "

        SQL += " [모터구매] = '" & TB모터구매.Text.Replace("'", "''") & "', "
        SQL += " [사급모터] = '" & TB사급모터.Text.Replace("'", "''") & "', "

        SQL += " [예상금액] = '" & 예상금액.Text.Replace("'", "''") & "', "

        SQL += " [운송] = '" & CB운송.Text.Replace("'", "''") & "', "
        SQL += " [증권] = '" & (TB증권.Text.Replace("'", "''")) & "', "

        SQL += " [계산서담당자] = '" & (TB계산서담당자.Text.Replace("'", "''")) & "', "

        ' Check boxes are written unquoted as 1 or 0.
        SQL += " [입회검사유무] = " & IIf(CB입회검사유무.Checked = True, 1, 0) & ", "
        SQL += " [ITP] = " & IIf(CBITP.Checked = True, 1, 0) & ", "

        SQL += " [공정사진요청] = " & IIf(공정사진요청.Checked = True, 1, 0) & ", "
        SQL += " [완성사진요청] = " & IIf(완성사진요청.Checked = True, 1, 0) & ", "

        SQL += " [공정사진저장] = " & IIf(공정사진저장.Checked = True, 1, 0) & ", "
        SQL += " [완성사진저장] = " & IIf(완성사진저장.Checked = True, 1, 0) & ", "
        SQL += " [사진발송] = " & IIf(사진발송.Checked = True, 1, 0) & ", "
        SQL += " [검사완료] = " & IIf(검사완료.Checked = True, 1, 0) & ", "
        SQL += " [성적서발송] = " & IIf(TB_성적서발송.Checked = True, 1, 0) & ", "
        SQL += " [모터사급] = " & IIf(모터사급.Checked = True, 1, 0) & ", "

        SQL += " [검사일] = '" & TB검사일.Text.Replace("'", "''") & "', "
        SQL += " [검사업체] = '" & TB검사업체.Text.Replace("'", "''") & "', "
        SQL += " [검사이메일] = '" & TB검사이메일.Text.Replace("'", "''") & "', "
        SQL += " [검사담당자] = '" & TB검사담당자.Text.Replace("'", "''") & "', "
        SQL += " [검사연락처] = '" & TB검사연락처.Text.Replace("'", "''") & "', "

        SQL += " [팬색상] = '" & CB팬색상.Text.Replace("'", "''") & "', "
        SQL += " [하도] = '" & CB하도.Text.Replace("'", "''") & "', "
        SQL += " [중도] = '" & CB중도.Text.Replace("'", "''") & "', "
        SQL += " [상도] = '" & CB상도.Text.Replace("'", "''") & "', "
        SQL += " [커버색상] = '" & CB커버색상.Text.Replace("'", "''") & "', "
        SQL += " [포장방법] = '" & CB포장방법.Text.Replace("'", "''") & "', "
        SQL += " [방진업체] = '" & CB방진업체.Text.Replace("'", "''") & "', "

        SQL += " [모터대리점] = '" & TB모터대리점.Text.Replace("'", "''") & "', "
        SQL += " [모터대리점TEL] = '" & TB모터대리점TEL.Text.Replace("'", "''") & "', "

        SQL += " [주문취소] = " & IIf(TB주문취소.Checked = True, 1, 0) & ", "

        ' The selected index is stored as is, so no selection writes -1; the totals query below
        ' treats only 1 as VAT-included.
        SQL += " [부가세] = " & TB부가세.SelectedIndex & ", "

        ' The control's placeholder text is stored as an empty string.
        SQL += " [주문변경사항] = '" & IIf(TB주문변경사항.Text = "주문변경사항", "", TB주문변경사항.Text.Replace("'", "''")) & "', "


        SQL += " [출하일자] = '" & TB출하일.Text.Replace("'", "''") & "'  "

        ' The row is matched on the same order number it sets, so that key value is rewritten
        ' unchanged.
        SQL += " where [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "' "

        '------------> 2단계 작업

        CMD1 = New OleDbCommand(SQL, PROJECT_CNN())
        CMD1.ExecuteNonQuery()

        '------------<

        주문서리스트_등록()

        If DB등록_CHK = False Then
            OPEN_주문서화일 = _GS_DATA_Define.App_Path & "\DOC\주문서\" & TB_주문서화일

            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC")
            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\주문서")
            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\주문서\" & TB_주문서폴더)

            ' The old file is deleted first because FileSystem.CopyFile without overwrite fails
            ' when the target exists.
            With New IO.FileInfo(OPEN_주문서화일)
                If .Exists = True Then
                    FileIO.FileSystem.DeleteFile(OPEN_주문서화일)
                End If
            End With

            ' Template lookup order: underscore plus author name, then hyphen plus author name,
            ' then the generic template.
            With New IO.FileInfo(_GS_DATA_Define.App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls")
                If .Exists = True Then
                    FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls", OPEN_주문서화일)
                Else
                    With New IO.FileInfo(_GS_DATA_Define.App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls")
                        If .Exists = True Then
                            FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls", OPEN_주문서화일)
                        Else
                            FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\주문서-공조건설용_120913.xls", OPEN_주문서화일)
                        End If
                    End With
                End If
            End With

            ' A False result still leaves the database changes in place; only the message differs.
            If EXCELL_OPEN() = False Then
                MsgBox("자료는 저장되었으나 엑셀작성에 실패하였습니다." & vbNewLine &
                       "엑셀화일을 정상적으로 작성하시려면 엑셀을 종료하시고 수정등록 하시기 바랍니다.")
            Else
                MsgBox("정상등록되었습니다." & vbNewLine &
                       "문서를 작성하세요")
            End If

            ' Brings this form back to the front after the message box.
            Activate()
        Else
            MsgBox("정상등록되었습니다.")
        End If

        SQL = "  UPDATE [_수금_T]"
        SQL += " SET [계약금액] = "
        ' Rows with [부가세] = 1 are summed as is, any other value adds 10%: quantity 2 at unit price
        ' 1000 with [부가세] 0 gives 2200.
        SQL += " (SELECT SUM ([수량] * [단가] * CASE WHEN B.[부가세] = 1 THEN 1 ELSE 1.1 END) AS 계약금액 "
        SQL += " FROM [주문서리스트] AS A, [주문서] AS B"
        SQL += " WHERE A.[주문서번호] = B.[주문서번호]"
        SQL += " AND A.[주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "'),"

        ' If the order has no sales rows this subquery yields NULL, which the next statement
        ' replaces.
        SQL += " [계산서금액] = (SELECT sum([합계금액]) FROM _ERP_매출_T "
        SQL += " WHERE [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "' GROUP BY [주문서번호] )"
        SQL += " WHERE [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "'"
        CMD1 = New OleDbCommand(SQL, PROJECT_CNN())
        CMD1.ExecuteNonQuery()

        ' This resets every NULL [계산서금액] in the table, not only the current order's.
        SQL = "  UPDATE [_수금_T] SET [계산서금액] = 0 WHERE 계산서금액 IS NULL"
        CMD1 = New OleDbCommand(SQL, PROJECT_CNN())
        CMD1.ExecuteNonQuery()
L0:
        ' The success path also falls through here, where Err.Number is zero and nothing is shown.
        If Err.Number Then
            MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbNewLine &
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
