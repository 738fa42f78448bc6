Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves one corrective-action record and its recommendation rows. With INSERT_BOOL True it
    ''' assigns a new number and inserts; otherwise it updates the row whose 시정조치번호 matches the box.
    ''' It then replaces the detail rows, refreshes the grid and reports success. Nothing is written
    ''' if the user answers No to the confirmation.
    ''' </summary>
    Sub DATA_SAVE_시정조치(ByVal INSERT_BOOL As Boolean)

        ' Any runtime error jumps to ERROR_MESSAGE and skips the remaining statements; statements
        ' already executed, such as the main insert, are not undone.
        On Error GoTo ERROR_MESSAGE

        Dim Save_Field_Name As String
        Const PROG_NAME As String = "DATA_SAVE"

        ' The issue-trigger radio buttons collapse into one text value; when neither of the first
        ' two is checked the value is 기타.
        If 동기_품질검사.Checked = True Then
            발행동기 = "품질검사"
        ElseIf 동기_현장감시.Checked = True Then
            발행동기 = "현장감시"
        Else
            발행동기 = "기타"
        End If

        ' Any state other than 결과_만족 checked, including none checked, saves as 불만족.
        If 결과_만족.Checked = True Then
            확인결과 = "만족"
        Else
            확인결과 = "불만족"
        End If

        Save_Field_Name = ""
        If INSERT_BOOL = True Then
            ' Answering No leaves before a number is fetched or any SQL runs.
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then Exit Sub

            '자동 관리번호 부여..**************
            시정조치번호.Text = GET_일련번호(TABLE_NAME_시정조치, "시정조치번호")

            ' Column names collect in Save_Field_Name and values in SQL, and the two are joined
            ' once every column is added. Only the last call passes True, so any new column must
            ' go before it.
            Save_Field_Name = "INSERT INTO [" & TABLE_NAME_시정조치 & "] ("
            SQL = ""
            Call INSERT_MAKE(Save_Field_Name, SQL, "시정조치번호", 시정조치번호.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "부적합번호", 시정_부적합번호.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "제목", 제목.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "책임부서", 책임부서.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "조치기한", 조치기한.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_메뉴얼", 적용_메뉴얼.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_절차서", 적용_절차서.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_규격", 적용_규격.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_표준", 적용_표준.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_시방서", 적용_시방서.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "적용_기타", 적용_기타.Checked)
            Call INSERT_MAKE(Save_Field_Name, SQL, "지적내용", 지적내용.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "완료내용", 완료내용.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "작성일자", 작성일자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "작성자", 작성자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "회신부서명", 회신부서명.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "회신일자", 회신일자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "확인일자", 확인일자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "확인부서", 확인부서.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "승인일자", 승인일자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "승인자", 승인자.Text)
            Call INSERT_MAKE(Save_Field_Name, SQL, "발행동기", 발행동기)
            Call INSERT_MAKE(Save_Field_Name, SQL, "확인결과", 확인결과, True)

            SQL = Save_Field_Name & SQL
        Else
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then Exit Sub

            ' The key column 시정조치번호 is not in the SET list, so an update never changes the number;
            ' the number only selects the row in the WHERE clause.
            SQL = " UPDATE " & TABLE_NAME_시정조치 & " SET "

            Call UPDATE_MAKE(SQL, "부적합번호", 시정_부적합번호.Text)
            Call UPDATE_MAKE(SQL, "제목", 제목.Text)
            Call UPDATE_MAKE(SQL, "책임부서", 책임부서.Text)
            Call UPDATE_MAKE(SQL, "조치기한", 조치기한.Text)
            Call UPDATE_MAKE(SQL, "적용_메뉴얼", 적용_메뉴얼.Checked)
            Call UPDATE_MAKE(SQL, "적용_절차서", 적용_절차서.Checked)
            Call UPDATE_MAKE(SQL, "적용_규격", 적용_규격.Checked)
            Call UPDATE_MAKE(SQL, "적용_표준", 적용_표준.Checked)
            Call UPDATE_MAKE(SQL, "적용_시방서", 적용_시방서.Checked)
            Call UPDATE_MAKE(SQL, "적용_기타", 적용_기타.Checked)
            Call UPDATE_MAKE(SQL, "지적내용", 지적내용.Text)
            Call UPDATE_MAKE(SQL, "완료내용", 완료내용.Text)
            Call UPDATE_MAKE(SQL, "작성일자", 작성일자.Text)
            Call UPDATE_MAKE(SQL, "작성자", 작성자.Text)
            Call UPDATE_MAKE(SQL, "회신부서명", 회신부서명.Text)
            Call UPDATE_MAKE(SQL, "회신일자", 회신일자.Text)
            Call UPDATE_MAKE(SQL, "확인일자", 확인일자.Text)
            Call UPDATE_MAKE(SQL, "확인부서", 확인부서.Text)
            Call UPDATE_MAKE(SQL, "승인일자", 승인일자.Text)
            Call UPDATE_MAKE(SQL, "승인자", 승인자.Text)
            Call UPDATE_MAKE(SQL, "발행동기", 발행동기)
            Call UPDATE_MAKE(SQL, "확인결과", 확인결과, True)

            ' Single quotes in the number are doubled so the literal stays closed; for example O'1
            ' becomes 'O''1'.
            SQL = SQL & vbCrLf & " WHERE 시정조치번호 = '" & Replace(시정조치번호.Text, "'", "''") & "'"
        End If

        Dim cmd As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        cmd.ExecuteNonQuery()

        '----------------------------------------------------------------------------------
        '보고서 상세내역 DB에 저장
        '----------------------------------------------------------------------------------
        If DELETE_일련번호(TABLE_NAME_시정조치_권고사항, "시정조치번호 = '" & Replace(시정조치번호.Text, "'", "''") & "'") Then

            ' The detail rows are replaced wholesale. All rows for this number are deleted first,
            ' and the grid rows are inserted again only if DELETE_일련번호 returns True, so a failed
            ' delete leaves the old detail rows and inserts none.
            Dim k As Integer

            '* 그리드 내용 DB 삽입
            For k = 0 To DataGridView시정조치_LIST.RowCount - 2

                ' The loop stops at RowCount - 2, leaving out the grid's last row; with 4 rows, k
                ' runs 0 to 2. SEQ_NO takes k, so the saved order matches the grid order and
                ' restarts at 0 on every save.
                Save_Field_Name = "INSERT INTO [" & TABLE_NAME_시정조치_권고사항 & "] ("
                SQL = ""
                Call INSERT_MAKE(Save_Field_Name, SQL, "시정조치번호", 시정조치번호.Text)
                Call INSERT_MAKE(Save_Field_Name, SQL, "SEQ_NO", k)

                ' Each cell is found by column name, so the grid columns must keep these names
                ' even if they are reordered.
                Call INSERT_MAKE(Save_Field_Name, SQL, "권고사항", DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고사항").Index, k).Value)
                Call INSERT_MAKE(Save_Field_Name, SQL, "담당자", DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("담당자").Index, k).Value)
                Call INSERT_MAKE(Save_Field_Name, SQL, "권고일자", DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고일자").Index, k).Value)
                Call INSERT_MAKE(Save_Field_Name, SQL, "부서장", DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("부서장").Index, k).Value)
                Call INSERT_MAKE(Save_Field_Name, SQL, "권고승인일자", DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고승인일자").Index, k).Value, True)

                SQL = Save_Field_Name & SQL
                Dim cmd_PUR1 As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
                cmd_PUR1.ExecuteNonQuery()

            Next
            '----------------------------------------------------
        End If

        ' A new record needs a full reload to appear in the list. An edit instead copies the saved
        ' values into DataGridView시정조치 under each column name without querying again.
        If INSERT_BOOL = True Then
            Call SSEARCH_DATA_GRID_시정조치()
        Else
            Call Grid_Set_Data(DataGridView시정조치, 시정조치번호.Text, "시정조치번호")
            Call Grid_Set_Data(DataGridView시정조치, 시정_부적합번호.Text, "부적합번호")
            Call Grid_Set_Data(DataGridView시정조치, 제목.Text, "제목")
            Call Grid_Set_Data(DataGridView시정조치, 책임부서.Text, "책임부서")
            Call Grid_Set_Data(DataGridView시정조치, 조치기한.Text, "조치기한")
            Call Grid_Set_Data(DataGridView시정조치, 적용_메뉴얼.Checked, "적용_메뉴얼")
            Call Grid_Set_Data(DataGridView시정조치, 적용_절차서.Checked, "적용_절차서")
            Call Grid_Set_Data(DataGridView시정조치, 적용_규격.Checked, "적용_규격")
            Call Grid_Set_Data(DataGridView시정조치, 적용_표준.Checked, "적용_표준")
            Call Grid_Set_Data(DataGridView시정조치, 적용_시방서.Checked, "적용_시방서")
            Call Grid_Set_Data(DataGridView시정조치, 적용_기타.Checked, "적용_기타")
            Call Grid_Set_Data(DataGridView시정조치, 지적내용.Text, "지적내용")
            Call Grid_Set_Data(DataGridView시정조치, 완료내용.Text, "완료내용")
            Call Grid_Set_Data(DataGridView시정조치, 작성일자.Text, "작성일자")
            Call Grid_Set_Data(DataGridView시정조치, 작성자.Text, "작성자")
            Call Grid_Set_Data(DataGridView시정조치, 회신부서명.Text, "회신부서명")
            Call Grid_Set_Data(DataGridView시정조치, 회신일자.Text, "회신일자")
            Call Grid_Set_Data(DataGridView시정조치, 확인일자.Text, "확인일자")
            Call Grid_Set_Data(DataGridView시정조치, 확인부서.Text, "확인부서")
            Call Grid_Set_Data(DataGridView시정조치, 승인일자.Text, "승인일자")
            Call Grid_Set_Data(DataGridView시정조치, 승인자.Text, "승인자")
            Call Grid_Set_Data(DataGridView시정조치, 발행동기, "발행동기")
            Call Grid_Set_Data(DataGridView시정조치, 확인결과, "확인결과")
        End If

        ' Reached only when no error occurred.
        MsgBox("정상등록되었습니다.")

' Normal completion also falls through to this label; Err.Number is 0 then, so no error box
' appears.
ERROR_MESSAGE:
        If Err.Number <> 0 Then Call MY_MSGBOX("Error Modul Name" & vbCrLf & PROG_NAME)
    End Sub

    Private Sub btADD_Click_시정조치(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD_시정조치.Click
        Call DATA_SAVE_시정조치(True)
    End Sub

    Private Sub BT_UPDATE_Click_시정조치(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE_시정조치.Click
        Call DATA_SAVE_시정조치(False)
    End Sub

    ''' <summary>
    ''' The row is deleted by the number in the box. On success the list is reloaded before
    ''' DISP_T_시정조치 runs, so that call reads the refreshed grid.
    ''' </summary>
    Private Sub BTN_DELETE_Click_시정조치(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE_시정조치.Click
        If DELETE_일련번호(TABLE_NAME_시정조치, "시정조치번호 = '" & Replace(시정조치번호.Text, "'", "''") & "'", True) = True Then
            Call SSEARCH_DATA_GRID_시정조치()
            Call DISP_T_시정조치()
        End If
    End Sub

    Private Sub BT_EXCELL_Click_시정조치(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL_시정조치.Click
        Call 엑셀출력_GRID("", DataGridView시정조치, Nothing)
    End Sub

    Private Sub DataGridView부적합_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView부적합.CellContentClick

    End Sub

End Class
End Namespace
