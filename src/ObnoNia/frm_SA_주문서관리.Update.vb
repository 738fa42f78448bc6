Imports System.Data.OleDb


Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form


    Public Sub 주문서_수정등록(Optional ByVal DB등록_CHK As Boolean = False)
        Dim TEMP_DATE As Date
        TEMP_DATE = CB접수일_C.Text
        ' Builds an 8-digit year-month-day string with zero-padded month and day, so month 3
        ' becomes "03". EXCELL_OPEN slices this string with Mid at fixed offsets.
        TB접수일 = Format(TEMP_DATE.Year, "0000") & Format(TEMP_DATE.Month, "00") & Format(TEMP_DATE.Day, "00")
        TEMP_DATE = CB요청납기_C.Text
        TB요청납기 = Format(TEMP_DATE.Year, "0000") & Format(TEMP_DATE.Month, "00") & Format(TEMP_DATE.Day, "00")
        ' The folder is the first four characters of the order number, and the file is that folder
        ' plus the order number with ".XLS".
        TB_주문서폴더 = Mid(TB주문서번호.Text, 1, 4)
        TB_주문서화일 = TB_주문서폴더 & "\" & TB주문서번호.Text & ".XLS"

        On Error GoTo L0
        Dim CMD As Object
        Dim SQL As String = "UPDATE  [주문서] SET  "
        ' Replaces the text assigned on the line above, so only this form of the statement is
        ' used.
        SQL = " UPDATE 주문서 SET "
        UPDATE_MAKE(SQL, "주문서번호", TB주문서번호.Text, False)
        UPDATE_MAKE(SQL, "발주처", TB발주처.Text, False)
        UPDATE_MAKE(SQL, "현장명", TB현장명.Text, False)
        UPDATE_MAKE(SQL, "작성자", CB작성자.Text, False)
        UPDATE_MAKE(SQL, "접수일", TB접수일, False)
        UPDATE_MAKE(SQL, "고객관리번호", TB고객관리번호.Text, False)
        UPDATE_MAKE(SQL, "납품장소", TB납품장소.Text, False)
        UPDATE_MAKE(SQL, "결재조건", TB결재조건.Text, False)
        UPDATE_MAKE(SQL, "결재조건1", TB결재조건1.Text, False)
        UPDATE_MAKE(SQL, "용도", TB용도.Text, False)
        UPDATE_MAKE(SQL, "요청납기", TB요청납기, False)
        UPDATE_MAKE(SQL, "특이사항", TB특이사항.Text, False)
        UPDATE_MAKE(SQL, "고객요청사항", 고객요청사항.Text, False)
        UPDATE_MAKE(SQL, "검수결과", 검수결과.Text, False)
        UPDATE_MAKE(SQL, "검사예정일", 검사예정일.Text, False)
        UPDATE_MAKE(SQL, "고객담당자", TB고객담당자.Text, False)
        UPDATE_MAKE(SQL, "인수자", TB인수자.Text, False)
        UPDATE_MAKE(SQL, "인수전화번호", TBTEL1.Text, False)
        UPDATE_MAKE(SQL, "모터구매", TB모터구매.Text, False)
        UPDATE_MAKE(SQL, "사급모터", TB사급모터.Text, False)
        UPDATE_MAKE(SQL, "예상금액", 예상금액.Text, False)
        UPDATE_MAKE(SQL, "운송", CB운송.Text, False)
        UPDATE_MAKE(SQL, "증권", TB증권.Text, False)
        UPDATE_MAKE(SQL, "계산서담당자", TB계산서담당자.Text, False)
        UPDATE_MAKE(SQL, "입회검사유무", _
                 IIf(CB입회검사유무.Checked, 1, 0))
        UPDATE_MAKE(SQL, "ITP", _
                IIf(CBITP.Checked, 1, 0))
        UPDATE_MAKE(SQL, "공정사진요청", _
               IIf(공정사진요청.Checked, 1, 0))
        UPDATE_MAKE(SQL, "완성사진요청", _
            IIf(완성사진요청.Checked, 1, 0))

        UPDATE_MAKE(SQL, "공정사진저장", _
                  IIf(공정사진저장.Checked, 1, 0))
        UPDATE_MAKE(SQL, "완성사진저장", _
                              IIf(완성사진저장.Checked, 1, 0))
        UPDATE_MAKE(SQL, "사진발송", _
                 IIf(사진발송.Checked, 1, 0))
        UPDATE_MAKE(SQL, "검사완료", _
       IIf(검사완료.Checked, 1, 0))

        UPDATE_MAKE(SQL, "성적서발송", _
 IIf(TB_성적서발송.Checked, 1, 0))
        UPDATE_MAKE(SQL, "모터사급", _
                   IIf(모터사급.Checked, 1, 0))
        UPDATE_MAKE(SQL, "검사일", TB검사일.Text, False)
        UPDATE_MAKE(SQL, "검사업체", TB검사업체.Text, False)
        UPDATE_MAKE(SQL, "검사이메일", TB검사이메일.Text, False)
        UPDATE_MAKE(SQL, "검사담당자", TB검사담당자.Text, False)
        UPDATE_MAKE(SQL, "검사연락처", TB검사연락처.Text, False)
        UPDATE_MAKE(SQL, "팬색상", CB팬색상.Text, False)
        UPDATE_MAKE(SQL, "하도", CB하도.Text, False)
        UPDATE_MAKE(SQL, "중도", CB중도.Text, False)
        UPDATE_MAKE(SQL, "상도", CB상도.Text, False)
        UPDATE_MAKE(SQL, "커버색상", CB커버색상.Text, False)
        UPDATE_MAKE(SQL, "포장방법", CB포장방법.Text, False)
        UPDATE_MAKE(SQL, "방진업체", CB방진업체.Text, False)
        UPDATE_MAKE(SQL, "모터대리점", TB모터대리점.Text, False)
        UPDATE_MAKE(SQL, "모터대리점TEL", TB모터대리점TEL.Text, False)
        UPDATE_MAKE(SQL, "주문취소", _
                     IIf(TB주문취소.Checked, 1, 0))
        UPDATE_MAKE(SQL, "부가세", _
               TB부가세.SelectedIndex, False)
        ' When the box holds only the label text "주문변경사항", an empty string is stored instead.
        UPDATE_MAKE(SQL, "주문변경사항", _
           IIf(TB주문변경사항.Text = "주문변경사항", "", TB주문변경사항.Text))

        ' Only this last call passes True.
        UPDATE_MAKE(SQL, "출하일자", TB출하일.Text, True)
        ' Only the WHERE value is bound as a parameter.
        SQL = SQL & " where 주문서번호 = ? "
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        CMD.ExecuteNonQuery()
        _E_MESSAGE_T_SETTING("주문서", TB주문서번호.Text, "", 0)

        '주문서와 주문서리스트가 함께 등록된다.

        주문서리스트_등록()
        ' With DB등록_CHK True, no sheet file is made, and only the success message is shown.
        If DB등록_CHK = False Then
            OPEN_주문서화일 = App_Path & "\DOC\주문서\" & TB_주문서화일
            ' CreateDirectory does nothing for a folder that already exists, so these calls can
            ' run on every save.
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\주문서")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\주문서\" & TB_주문서폴더)

            ' A sheet that can't be replaced (still open in Excel) gets the failure message below, and
            ' the receivables totals are still updated.
            On Error Resume Next
            ' Deleting first lets the template be copied to the same path. Here CopyFile is given
            ' no overwrite flag.
            If FileIO.FileSystem.GetFileInfo(OPEN_주문서화일).Exists = True Then
                FileIO.FileSystem.DeleteFile(OPEN_주문서화일)
            End If

            ' A template named for the writer is preferred, first with "_" before the name, then
            ' with "-". The shared template is the fallback.
            If FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls").Exists = True Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls", OPEN_주문서화일)
            ElseIf FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls").Exists = True Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls", OPEN_주문서화일)
            Else
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913.xls", OPEN_주문서화일)
            End If
            ' OrElse skips EXCELL_OPEN when the delete or copy raised an error.
            If Err.Number <> 0 OrElse EXCELL_OPEN() = False Then
                Dim MSGBOX_STRING As String = ""
                MSGBOX_STRING = "자료는 저장되었으나 엑셀작성에 실패하였습니다." & Chr(13) & Chr(10)
                MSGBOX_STRING = MSGBOX_STRING & "엑셀화일을 정상적으로 작성하시려면 엑셀을 종료하시고 수정등록 하시기 바랍니다."

                MsgBox(MSGBOX_STRING)
            Else
                Dim MSGBOX_STRING As String = ""
                MSGBOX_STRING = "정상등록되었습니다." & Chr(13) & Chr(10)
                MSGBOX_STRING = MSGBOX_STRING & "문서를 작성하세요"

                MsgBox(MSGBOX_STRING)
            End If
            Me.Activate()
            ' Puts back the jump to L0 for the receivables update below.
            On Error GoTo L0
        Else
            MsgBox("정상등록되었습니다.")
        End If

        ' 계약금액 sums quantity times unit price over the order's list rows. It multiplies by 1.1
        ' unless 부가세 is 1. Since 부가세 stores the combo box's SelectedIndex, index 1 adds no VAT.
        ' For example, 3 × 150000 with 부가세 0 gives 495000.
        SQL = "  UPDATE [_수금_T]"
        SQL = SQL & " SET [계약금액] = "
        SQL = SQL & " (SELECT SUM ([수량] * [단가] * CASE WHEN B.[부가세] = 1 THEN 1 ELSE 1.1 END) AS 계약금액 "
        SQL = SQL & " FROM [주문서리스트] AS A, [주문서] AS B"
        SQL = SQL & " WHERE A.[주문서번호] = B.[주문서번호]"
        SQL = SQL & " AND A.[주문서번호] = ?),"
        ' With no sales rows for the order, this subquery yields NULL. The next statement handles
        ' that case.
        SQL = SQL & " [계산서금액] = (SELECT sum([합계금액]) FROM _ERP_매출_T "
        SQL = SQL & " WHERE [주문서번호] = ? GROUP BY [주문서번호] )"
        SQL = SQL & " WHERE [주문서번호] = ?"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@주문서번호1", TB주문서번호.Text)
        CMD.Parameters.AddWithValue("@주문서번호2", TB주문서번호.Text)
        CMD.Parameters.AddWithValue("@주문서번호3", TB주문서번호.Text)
        CMD.ExecuteNonQuery()
        ' This statement has no order filter, so it turns every NULL 계산서금액 in the table into 0.
        SQL = "  UPDATE [_수금_T] SET [계산서금액] = 0 WHERE 계산서금액 IS NULL"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()


' Also reached on success, when Err.Number is 0 and no message is shown.
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & Chr(13) & Chr(10) & "[에러내용]:" & "[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
