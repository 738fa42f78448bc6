Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-level statement buffer shared by both partial files. DATA_SAVE_부적합 and DATA_SAVE_시정조치
    ''' each reset and build their SQL here, so its contents are valid only within one save call.
    ''' </summary>
    Dim SQL As String

    ''' <summary>
    ''' These hold the radio-button choices as text. DATA_SAVE_부적합 sets them from the buttons before
    ''' saving, and DISP_T_부적합 fills them from the grid and then sets the buttons from them.
    ''' </summary>
    Dim 부적합발생_구분 As String
    Dim 부적합조치_구분 As String
    Dim 재검사_구분 As String

    ''' <summary>
    ''' Text box for the 발생공정 column; the insert, update, grid refresh and display code all read or
    ''' write it.
    ''' </summary>
    Friend WithEvents 발생공정 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Saves one nonconformance report. The radio groups are turned into text and the user
    ''' confirms. Then one INSERT with a new 부적합번호, or one UPDATE keyed by the box's number, runs,
    ''' and the list grid is refreshed. Nothing is written if the user answers No.
    ''' </summary>
    Public Sub DATA_SAVE_부적합(ByVal INSERT_BOOL As Boolean)
        ' Any runtime error jumps to ERR_Renamed, which shows the module name from strPRO; a
        ' statement already executed stays done.
        On Error GoTo ERR_Renamed
        Dim strPRO As String = "DATA_SAVE"

        ' When none of the first three buttons is checked, the cause type is 폐기.
        If 부적합발생_재작업.Checked = True Then
            부적합발생_구분 = "재작업"
        ElseIf 부적합발생_수리.Checked = True Then
            부적합발생_구분 = "수리"
        ElseIf 부적합발생_특채.Checked = True Then
            부적합발생_구분 = "특채"
        Else
            부적합발생_구분 = "폐기"
        End If

        ' The action type uses the same mapping and again falls back to 폐기.
        If 부적합조치_재작업.Checked = True Then
            부적합조치_구분 = "재작업"
        ElseIf 부적합조치_수리.Checked = True Then
            부적합조치_구분 = "수리"
        ElseIf 부적합조치_수리.Checked = True Then
            부적합조치_구분 = "수리"
        ElseIf 부적합조치_특채.Checked = True Then
            부적합조치_구분 = "특채"
        Else
            부적합조치_구분 = "폐기"
        End If

        ' Any state other than 재검사_합격 checked saves as 불합격.
        If 재검사_합격.Checked = True Then
            재검사_구분 = "합격"
        Else
            재검사_구분 = "불합격"
        End If

        Dim cmdTemp As OleDbCommand

        If INSERT_BOOL = True Then
            ' Answering No exits before the number is assigned. On Yes the new number is placed in
            ' 부적합번호 first, so both the INSERT and the later display use it.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = vbNo Then Exit Sub
            부적합번호.Text = GET_일련번호(TABLE_NAME, "부적합번호")

            ' Sql_1 gathers the column list and SQL the values, and they are concatenated after
            ' the last column. Every call passes False except the final one, which passes True, so
            ' a new column must be added before 재검사_구분 or take over that True.
            Dim Sql_1 As String = "INSERT INTO [" & TABLE_NAME & "] ("
            SQL = ""

            INSERT_MAKE(Sql_1, SQL, "부적합번호", 부적합번호.Text, False)
            INSERT_MAKE(Sql_1, SQL, "발생일", 발생일.Text, False)
            INSERT_MAKE(Sql_1, SQL, "품명", 품명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "제작지시번호", 제작지시번호.Text, False)
            INSERT_MAKE(Sql_1, SQL, "고객명", 고객명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "발생공정", 발생공정.Text, False)
            INSERT_MAKE(Sql_1, SQL, "수량", 수량.Text, False)
            INSERT_MAKE(Sql_1, SQL, "불량수", 불량수.Text, False)

            INSERT_MAKE(Sql_1, SQL, "부적합내용_부서명", 부적합내용_부서명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합내용_작성일", 부적합내용_작성일.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합내용_작성자", 부적합내용_작성자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합내용_검토자", 부적합내용_검토자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합내용_승인자", 부적합내용_승인자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합내용_내용", 부적합내용_내용.Text, False)

            INSERT_MAKE(Sql_1, SQL, "부적합발생_부서명", 부적합발생_부서명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_작성일", 부적합발생_작성일.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_작성자", 부적합발생_작성자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_검토자", 부적합발생_검토자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_승인자", 부적합발생_승인자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_내용", 부적합발생_내용.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합발생_구분", 부적합발생_구분, False)

            INSERT_MAKE(Sql_1, SQL, "부적합조치_부서명", 부적합조치_부서명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_작성일", 부적합조치_작성일.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_작성자", 부적합조치_작성자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_검토자", 부적합조치_검토자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_승인자", 부적합조치_승인자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_내용", 부적합조치_내용.Text, False)
            INSERT_MAKE(Sql_1, SQL, "부적합조치_구분", 부적합조치_구분, False)

            INSERT_MAKE(Sql_1, SQL, "재검사_부서명", 재검사_부서명.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_작성일", 재검사_작성일.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_작성자", 재검사_작성자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_검토자", 재검사_검토자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_승인자", 재검사_승인자.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_내용", 재검사_내용.Text, False)
            INSERT_MAKE(Sql_1, SQL, "재검사_구분", 재검사_구분, True)


            SQL = Sql_1 + SQL

        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = vbNo Then Exit Sub
            ' Unlike the corrective-action update, the key 부적합번호 is in the SET list. The WHERE
            ' clause uses the same box text, so the row matched is the one whose stored number
            ' equals what the box shows.
            SQL = " UPDATE " + TABLE_NAME + " SET "

            UPDATE_MAKE(SQL, "부적합번호", 부적합번호.Text, False)
            UPDATE_MAKE(SQL, "발생일", 발생일.Text, False)
            UPDATE_MAKE(SQL, "품명", 품명.Text, False)
            UPDATE_MAKE(SQL, "제작지시번호", 제작지시번호.Text, False)
            UPDATE_MAKE(SQL, "고객명", 고객명.Text, False)
            UPDATE_MAKE(SQL, "발생공정", 발생공정.Text, False)
            UPDATE_MAKE(SQL, "수량", 수량.Text, False)
            UPDATE_MAKE(SQL, "불량수", 불량수.Text, False)

            UPDATE_MAKE(SQL, "부적합내용_부서명", 부적합내용_부서명.Text, False)
            UPDATE_MAKE(SQL, "부적합내용_작성일", 부적합내용_작성일.Text, False)
            UPDATE_MAKE(SQL, "부적합내용_작성자", 부적합내용_작성자.Text, False)
            UPDATE_MAKE(SQL, "부적합내용_검토자", 부적합내용_검토자.Text, False)
            UPDATE_MAKE(SQL, "부적합내용_승인자", 부적합내용_승인자.Text, False)
            UPDATE_MAKE(SQL, "부적합내용_내용", 부적합내용_내용.Text, False)

            UPDATE_MAKE(SQL, "부적합발생_부서명", 부적합발생_부서명.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_작성일", 부적합발생_작성일.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_작성자", 부적합발생_작성자.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_검토자", 부적합발생_검토자.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_승인자", 부적합발생_승인자.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_내용", 부적합발생_내용.Text, False)
            UPDATE_MAKE(SQL, "부적합발생_구분", 부적합발생_구분, False)

            UPDATE_MAKE(SQL, "부적합조치_부서명", 부적합조치_부서명.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_작성일", 부적합조치_작성일.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_작성자", 부적합조치_작성자.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_검토자", 부적합조치_검토자.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_승인자", 부적합조치_승인자.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_내용", 부적합조치_내용.Text, False)
            UPDATE_MAKE(SQL, "부적합조치_구분", 부적합조치_구분, False)

            UPDATE_MAKE(SQL, "재검사_부서명", 재검사_부서명.Text, False)
            UPDATE_MAKE(SQL, "재검사_작성일", 재검사_작성일.Text, False)
            UPDATE_MAKE(SQL, "재검사_작성자", 재검사_작성자.Text, False)
            UPDATE_MAKE(SQL, "재검사_검토자", 재검사_검토자.Text, False)
            UPDATE_MAKE(SQL, "재검사_승인자", 재검사_승인자.Text, False)
            UPDATE_MAKE(SQL, "재검사_내용", 재검사_내용.Text, False)
            UPDATE_MAKE(SQL, "재검사_구분", 재검사_구분, True)

            ' Quotes in the number are doubled, so O'1 is sent as 'O''1'.
            SQL = SQL + ControlChars.NewLine + " WHERE 부적합번호 = '" + Replace(부적합번호.Text, "'", "''") + "'"
        End If

        cmdTemp = New OleDbCommand(SQL, PROJECT_CNN)
        cmdTemp.ExecuteNonQuery()

        ' An insert reloads the grid through SSEARCH_DATA_GRID_부적합("") using the current search
        ' boxes, so the new row shows only if it meets them. An update instead copies each value
        ' into DataGridView부적합 by column name, passing -1 on every call.
        If INSERT_BOOL = True Then
            SSEARCH_DATA_GRID_부적합("")
        Else
            Grid_Set_Data(DataGridView부적합, 부적합번호.Text, "부적합번호", -1)
            Grid_Set_Data(DataGridView부적합, 발생일.Text, "발생일", -1)
            Grid_Set_Data(DataGridView부적합, 품명.Text, "품명", -1)
            Grid_Set_Data(DataGridView부적합, 제작지시번호.Text, "제작지시번호", -1)
            Grid_Set_Data(DataGridView부적합, 고객명.Text, "고객명", -1)
            Grid_Set_Data(DataGridView부적합, 발생공정.Text, "발생공정", -1)
            Grid_Set_Data(DataGridView부적합, 수량.Text, "수량", -1)
            Grid_Set_Data(DataGridView부적합, 불량수.Text, "불량수", -1)

            Grid_Set_Data(DataGridView부적합, 부적합내용_부서명.Text, "부적합내용_부서명", -1)
            Grid_Set_Data(DataGridView부적합, 부적합내용_작성일.Text, "부적합내용_작성일", -1)
            Grid_Set_Data(DataGridView부적합, 부적합내용_작성자.Text, "부적합내용_작성자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합내용_검토자.Text, "부적합내용_검토자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합내용_승인자.Text, "부적합내용_승인자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합내용_내용.Text, "부적합내용_내용", -1)

            Grid_Set_Data(DataGridView부적합, 부적합발생_부서명.Text, "부적합발생_부서명", -1)
            Grid_Set_Data(DataGridView부적합, 부적합발생_작성일.Text, "부적합발생_작성일", -1)
            Grid_Set_Data(DataGridView부적합, 부적합발생_작성자.Text, "부적합발생_작성자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합발생_검토자.Text, "부적합발생_검토자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합발생_승인자.Text, "부적합발생_승인자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합발생_내용.Text, "부적합발생_내용", -1)
            ' The cause, action and recheck types go into the grid as the text values set at the
            ' top, not as the radio buttons.
            Grid_Set_Data(DataGridView부적합, 부적합발생_구분, "부적합발생_구분", -1)

            Grid_Set_Data(DataGridView부적합, 부적합조치_부서명.Text, "부적합조치_부서명", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_작성일.Text, "부적합조치_작성일", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_작성자.Text, "부적합조치_작성자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_검토자.Text, "부적합조치_검토자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_승인자.Text, "부적합조치_승인자", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_내용.Text, "부적합조치_내용", -1)
            Grid_Set_Data(DataGridView부적합, 부적합조치_구분, "부적합조치_구분", -1)

            Grid_Set_Data(DataGridView부적합, 재검사_부서명.Text, "재검사_부서명", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_작성일.Text, "재검사_작성일", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_작성자.Text, "재검사_작성자", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_검토자.Text, "재검사_검토자", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_승인자.Text, "재검사_승인자", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_내용.Text, "재검사_내용", -1)
            Grid_Set_Data(DataGridView부적합, 재검사_구분, "재검사_구분", -1)
        End If

        MsgBox("정상등록되었습니다.")
        ' Exit Sub keeps a successful save from falling into the error handler below.
        Exit Sub
ERR_Renamed:
        ' The handler shows only the module name, not the error text, and then leaves.
        MY_MSGBOX("Error Modul Name" & ControlChars.NewLine & strPRO, "", "")
        Exit Sub
    End Sub

    Private Sub btADD_Click_부적합(ByVal sender As Object, ByVal e As System.EventArgs) Handles btADD.Click
        DATA_SAVE_부적합(True)
    End Sub

    Private Sub BT_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE_부적합(False)
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        ' Both calls after Then belong to the single-line If, so the list reload and the redisplay
        ' run only when the delete returns True. The redisplay follows the reload, so it reads the
        ' refreshed grid's current row.
        If DELETE_일련번호(TABLE_NAME, "부적합번호 = '" + Replace(부적합번호.Text, "'", "''") + "'", True) Then Call SSEARCH_DATA_GRID_부적합() : Call DISP_T_부적합()
    End Sub
    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        엑셀출력_GRID("", DataGridView부적합, Nothing)
    End Sub

End Class
End Namespace
