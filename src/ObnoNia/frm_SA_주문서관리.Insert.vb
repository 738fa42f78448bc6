Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves a new order sheet from the form's controls, then prepares its Excel document. The
    ''' receipt and requested-delivery dates are turned into 8-digit text, and a new order number is
    ''' fetched, which gives the document's folder and file name. Each field is added through
    ''' INSERT_MAKE, and the joined SQL is run on PROJECT_CNN. Only when 주문서리스트_등록 succeeds is a
    ''' template copied to the document path, opened through EXCELL_OPEN and the grid refreshed. Any
    ''' runtime error jumps to ERR_RTN, which shows its number and description.
    ''' </summary>
    Public Sub 주문서_추가등록()

        Dim CMD As Object
        Dim SQL, INSERT_SQL, WHERE_SQL As String


        On Error GoTo ERR_RTN
        ' CDate on the combo text raises an error if the text is not a date, which goes to ERR_RTN
        ' before anything is saved. The result is year, month and day padded to 4, 2 and 2 digits,
        ' so month 3 becomes "03".
        With CDate(CB접수일_C.Text)
            TB접수일 = String.Format("{0:0000}", .Year) & _
                                    String.Format("{0:00}", .Month) & _
                                    String.Format("{0:00}", .Day)

        End With
        With CDate(CB요청납기_C.Text)
            TB요청납기 = String.Format("{0:0000}", .Year) & _
                                    String.Format("{0:00}", .Month) & _
                                    String.Format("{0:00}", .Day)

        End With

        ' The folder is the first four characters of the new number and the file sits inside it; a
        ' number "ABCD0012" gives folder "ABCD" and file "ABCD\ABCD0012.XLS".
        TB주문서번호.Text = GET_주문서번호()
        TB_주문서폴더 = Mid(TB주문서번호.Text, 1, 4)
        TB_주문서화일 = TB_주문서폴더 & "\" & TB주문서번호.Text & ".XLS"

        TB사내담당자.Text = System.Net.Dns.GetHostName
        On Error GoTo ERR_RTN
        INSERT_SQL = "INSERT INTO 주문서 ("
        WHERE_SQL = ""

        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "주문서번호", TB주문서번호.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "발주처", TB발주처.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "현장명", TB현장명.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "작성자", CB작성자.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "접수일", TB접수일, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "고객관리번호", TB고객관리번호.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "납품장소", TB납품장소.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "결재조건", TB결재조건.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "결재조건1", TB결재조건1.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "용도", TB용도.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "요청납기", TB요청납기, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "특이사항", TB특이사항.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "고객담당자", TB고객담당자.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "인수자", TB인수자.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "인수전화번호", TBTEL1.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "모터구매", TB모터구매.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "사급모터", TB사급모터.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "출하일자", TB출하일.Text, False)
        ' Checkbox states are stored as 1 or 0; these calls leave out the last argument, so its
        ' default applies.
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "주문취소", IIf(TB주문취소.Checked, 1, 0))
        ' The VAT column gets the list position, not the text, so reordering the combo items
        ' changes what is saved.
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "부가세", TB부가세.SelectedIndex, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "운송", CB운송.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "증권", TB증권.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "계산서담당자", TB계산서담당자.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "입회검사유무", IIf(CB입회검사유무.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "ITP", IIf(CBITP.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "공정사진요청", IIf(공정사진요청.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "완성사진요청", IIf(완성사진요청.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "공정사진저장", IIf(공정사진저장.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "완성사진저장", IIf(완성사진저장.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "사진발송", IIf(사진발송.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사완료", IIf(검사완료.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "성적서발송", IIf(TB_성적서발송.Checked, 1, 0))

        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "모터사급", IIf(모터사급.Checked, 1, 0))
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사일", TB검사일.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사업체", TB검사업체.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사이메일", TB검사이메일.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사담당자", TB검사담당자.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사연락처", TB검사연락처.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "팬색상", CB팬색상.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "커버색상", CB커버색상.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "포장방법", CB포장방법.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "방진업체", CB방진업체.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "하도", CB하도.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "중도", CB중도.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "상도", CB상도.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "모터대리점", TB모터대리점.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "모터대리점TEL", TB모터대리점TEL.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "고객요청사항", 고객요청사항.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검수결과", 검수결과.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "검사예정일", 검사예정일.Text, False)
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "예상금액", 예상금액.Text, False)

        ' The only call passing True comes last. If the box still holds its own caption text, an
        ' empty string is saved instead.
        Call INSERT_MAKE(INSERT_SQL, WHERE_SQL, "주문변경사항",
                         IIf(TB주문변경사항.Text = "주문변경사항", "", TB주문변경사항.Text), True)

        SQL = INSERT_SQL & WHERE_SQL
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        ' ExecuteNonQuery needs PROJECT_CNN to be open already; a failure here goes to ERR_RTN, so
        ' no list entry or file is made.
        CMD.ExecuteNonQuery()

        ' OPEN_주문서화일 is form-level state set here before EXCELL_OPEN, which is called without
        ' arguments.
        OPEN_주문서화일 = App_Path & "\DOC\주문서\" & TB_주문서화일
        If 주문서리스트_등록() Then
            MsgBox("정상등록되었습니다." & vbCrLf & "문서를 작성하세요")
            ' Each folder level is created in turn; calls for folders that already exist do not
            ' fail.
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\주문서")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\주문서" & "\" & TB_주문서폴더)

            ' CopyFile without an overwrite flag fails if the target exists, so an old file with
            ' the same number is removed first.
            If FileIO.FileSystem.GetFileInfo(OPEN_주문서화일).Exists Then FileIO.FileSystem.DeleteFile(OPEN_주문서화일)

            ' A template for the current writer is preferred, named with "_" and then with "-"
            ' before the writer; if neither exists, the shared template is used.
            If FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls").Exists Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913_" & CB작성자.Text & ".xls", OPEN_주문서화일)

            ElseIf FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls").Exists Then
                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913-" & CB작성자.Text & ".xls", OPEN_주문서화일)

            Else

                FileIO.FileSystem.CopyFile(App_Path & "\DOC\주문서-공조건설용_120913.xls", OPEN_주문서화일)

            End If
            ' The order is already saved at this point, so a failure only leaves the Excel file
            ' unfinished.
            If EXCELL_OPEN() = False Then
                MsgBox("자료는 저장되었으나 엑셀작성에 실패하였습니다." & vbCrLf & _
                        "엑셀화일을 정상적으로 작성하시려면 엑셀을 종료하시고 수정등록 하시기 바랍니다.")

            End If

            Call UPDATE_GRID(-1)

        Else
            MsgBox("주문서 리스트등록을 하지 못하였습니다." & vbCrLf & "검색부터 다시 시도하시기 바랍니다.")
        End If

        ' Runs after both the success and the list-failure branches, but is skipped when an error
        ' jumps to ERR_RTN.
        Call _J_DATA_DEFINE._E_MESSAGE_T_SETTING("주문서", TB주문서번호.Text, "", 1)

' Normal flow also falls through to this label; Err.Number is then 0, so no message appears.
ERR_RTN:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                                       "[에러내용]:[" & Err.Description & "]")
        On Error GoTo ERR_EXIT
ERR_EXIT:
        If Err.Number <> 0 Then

        End If
    End Sub


End Class
End Namespace
