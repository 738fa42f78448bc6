' Marks the selected work orders in the grid as completed or shipped. Each button handler first
' lists the selected rows in a confirmation prompt, then walks the selection again and updates
' WORKING_ORDER_LIST_T by work order and release ledger number. It updates WORKING_ORDER_T once
' for each release number in the row's comma-separated list, then writes the new values back into
' the grid. Both handlers end by re-running the grid's selection-changed handler.
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the progress value to 완료 and the completion date to today or to a confirmed TB_DATE
    ''' value. The same date is used for every selected row.
    ''' </summary>
    Private Sub BT_작업완료_Click(sender As System.Object, e As System.EventArgs) Handles BT_작업완료.Click
        'WORKING_ORDER_LIST_T
        Dim 레코드 As WORKING_ORDER_RECORD
        ' When nothing fails, execution falls through to ERROR_PRO with Err.Number at 0, so no
        ' error box appears. If a failure happens midway, rows that were already processed stay
        ' updated.
        On Error GoTo ERROR_PRO
        If DataGridView.Rows.Count <= 0 Then Exit Sub

        Dim strSQL As String
        Dim Command As OleDbCommand
        Dim 출고번호들() As String
        Dim i As Integer, j As Integer

        ' The prompt text starts with a tab-separated header line, and each selected row adds a
        ' line with its work order number and release number.
        strSQL = "작업지시번호" & vbTab & "출고번호"
        For i = 0 To DataGridView.Rows.Count - 1
            If DataGridView.Rows(i).Selected = True Then
                Grid_Data(레코드.작업지시서번호, DataGridView, "작업지시서번호", i)
                Grid_Data(레코드.출고대장번호, DataGridView, "출고대장번호", i)
                If strSQL <> "" Then strSQL &= vbCrLf
                strSQL &= 레코드.작업지시서번호 & vbTab & 레코드.출고대장번호
            End If
        Next
        If MsgBox("선택한 작업지시서의 작업완료를 실행하시겠습니까?" & vbCrLf & strSQL, vbYesNo) = vbNo Then Exit Sub

        Dim date_temp As Date
        date_temp = DateTime.Now
        레코드.완료일자 = date_temp.ToString("yyyyMMdd")
        ' Only 8-character text that is a valid yyyyMMdd date is offered in place of today's
        ' date. Answering No keeps today's date.
        If TB_DATE.Text.Length = 8 AndAlso Date.TryParseExact(TB_DATE.Text, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, date_temp) Then
            If MsgBox("입력하신 날짜 " & TB_DATE.Text & "로 작업완료를 실행하시겠습니까?" & vbCrLf & strSQL, vbYesNo) = vbYes Then
                레코드.완료일자 = TB_DATE.Text
            End If
        End If
        레코드.작업진행 = WORKING_ORDER_SUB.e작업진행.완료
        ' Selection is read again here, so only rows that are still selected after the prompts are
        ' written.
        For i = 0 To DataGridView.Rows.Count - 1
            If DataGridView.Rows(i).Selected = True Then
                Grid_Data(레코드.작업지시서번호, DataGridView, "작업지시서번호", i)
                Grid_Data(레코드.출고대장번호, DataGridView, "출고대장번호", i)
                '* WORKING_ORDER_LIST_T 수정 -----------------------------------------------------
                strSQL = " UPDATE WORKING_ORDER_LIST_T SET "
                ' Only the last UPDATE_MAKE call for a statement passes True.
                UPDATE_MAKE(strSQL, "작업진행", 레코드.작업진행, False) : UPDATE_MAKE(strSQL, "완료일자", 레코드.완료일자, True)
                strSQL &= vbCrLf & " WHERE 작업지시서번호 = ? and 출고대장번호 = ?"
                ' Both values are bound as positional OleDb parameters, so they must be added in
                ' the same order as the two ? marks.
                Command = New OleDbCommand(strSQL, CNN())
                Command.Parameters.AddWithValue("@작업지시서번호", 레코드.작업지시서번호)
                Command.Parameters.AddWithValue("@출고대장번호", 레코드.출고대장번호)
                Command.ExecuteNonQuery()
                '* WORKING_ORDER_T 수정 -----------------------------------------------------
                Grid_Data(레코드.출고대장번호_LIST, DataGridView, "출고대장번호_LIST", i)
                ' With no list, the row's own release number is the only target. A list such as
                ' "X,Y" gives two WORKING_ORDER_T updates, one for X and one for Y.
                If 레코드.출고대장번호_LIST = "" Then 레코드.출고대장번호_LIST = 레코드.출고대장번호
                출고번호들 = 레코드.출고대장번호_LIST.Split(","c)
                For j = 0 To 출고번호들.GetUpperBound(0)
                    strSQL = " UPDATE WORKING_ORDER_T SET "
                    UPDATE_MAKE(strSQL, "작업진행", 레코드.작업진행, False) : UPDATE_MAKE(strSQL, "완료일자", 레코드.완료일자, True)
                    strSQL &= vbCrLf & " WHERE 출고대장번호 = ?"
                    Command = New OleDbCommand(strSQL, CNN())
                    Command.Parameters.AddWithValue("@출고대장번호", 출고번호들(j))
                    Command.ExecuteNonQuery()
                Next
                '변경사항 Grid 에 표시
                List_Grid_Set_Data(레코드.작업진행, DataGridView, "작업진행", i)
                ' The grid cells are updated directly from the record, so the grid is not reloaded
                ' from the database.
                List_Grid_Set_Data(레코드.완료일자, DataGridView, "완료일자", i)
                List_Grid_Set_Data("작업완료", DataGridView, "작업진행상태", i)
            End If
        Next
        MsgBox("작업완료가 등록되었습니다.")
        ' Runs once after all rows, which refreshes whatever depends on the current selection.
        DataGridView_SelectionChanged(Nothing, Nothing)
ERROR_PRO:
        If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Sets the progress value to 출하 and the shipping date to today for each selected row. The
    ''' grid's existing completion date decides whether completion is also stamped.
    ''' </summary>
    Private Sub BT_출고_Click(sender As System.Object, e As System.EventArgs) Handles BT_출고.Click
        'WORKING_ORDER_LIST_T
        Dim 레코드 As WORKING_ORDER_RECORD
        On Error GoTo ERROR_PRO
        If DataGridView.Rows.Count <= 0 Then Exit Sub

        Dim strSQL As String
        Dim Command As OleDbCommand
        Dim 출고번호들() As String
        Dim i As Integer, j As Integer

        strSQL = "작업지시번호" & vbTab & "출고번호"
        For i = 0 To DataGridView.Rows.Count - 1
            If DataGridView.Rows(i).Selected = True Then
                Grid_Data(레코드.작업지시서번호, DataGridView, "작업지시서번호", i)
                Grid_Data(레코드.출고대장번호, DataGridView, "출고대장번호", i)
                If strSQL <> "" Then strSQL &= vbCrLf
                strSQL &= 레코드.작업지시서번호 & vbTab & 레코드.출고대장번호
            End If
        Next
        If MsgBox("선택한 작업지시서의 출하를 실행하시겠습니까?" & vbCrLf & strSQL, vbYesNo) = vbNo Then Exit Sub

        Dim date_temp As Date
        date_temp = DateTime.Now
        레코드.출하일자 = date_temp.ToString("yyyyMMdd")
        레코드.작업진행 = WORKING_ORDER_SUB.e작업진행.출하
        For i = 0 To DataGridView.Rows.Count - 1
            If DataGridView.Rows(i).Selected = True Then
                Grid_Data(레코드.작업지시서번호, DataGridView, "작업지시서번호", i)
                Grid_Data(레코드.출고대장번호, DataGridView, "출고대장번호", i)
                ' The completion date comes from the grid row, not from a database read.
                Grid_Data(레코드.완료일자, DataGridView, "완료일자", i)
                '* WORKING_ORDER_LIST_T 수정 -----------------------------------------------------
                strSQL = " UPDATE WORKING_ORDER_LIST_T SET "
                ' An empty completion date is filled with today's shipping date, so a row shipped
                ' without a prior completion ends up with both dates equal.
                UPDATE_MAKE(strSQL, "작업진행", 레코드.작업진행, False) : If 레코드.완료일자 = "" Then UPDATE_MAKE(strSQL, "완료일자", 레코드.출하일자, False)
                UPDATE_MAKE(strSQL, "출하일자", 레코드.출하일자, True)
                strSQL &= vbCrLf & " WHERE 작업지시서번호 = ? and 출고대장번호 = ?"
                Command = New OleDbCommand(strSQL, CNN())
                Command.Parameters.AddWithValue("@작업지시서번호", 레코드.작업지시서번호)
                Command.Parameters.AddWithValue("@출고대장번호", 레코드.출고대장번호)
                Command.ExecuteNonQuery()
                '변경사항 Grid 에 표시
                List_Grid_Set_Data(레코드.작업진행, DataGridView, "작업진행", i)
                List_Grid_Set_Data(레코드.출하일자, DataGridView, "출하일자", i)
                ' The grid gets the same backfill only under the same empty-date test used in the
                ' UPDATE.
                If 레코드.완료일자 = "" Then List_Grid_Set_Data(레코드.출하일자, DataGridView, "완료일자", i)

                '* WORKING_ORDER_T 수정 -----------------------------------------------------
                Grid_Data(레코드.출고대장번호_LIST, DataGridView, "출고대장번호_LIST", i)
                ' The release list is expanded the same way as in completion, and each release
                ' number gets its own WORKING_ORDER_T update.
                If 레코드.출고대장번호_LIST = "" Then 레코드.출고대장번호_LIST = 레코드.출고대장번호
                출고번호들 = 레코드.출고대장번호_LIST.Split(","c)
                For j = 0 To 출고번호들.GetUpperBound(0)
                    strSQL = " UPDATE WORKING_ORDER_T SET "
                    UPDATE_MAKE(strSQL, "작업진행", 레코드.작업진행, False) : If 레코드.완료일자 = "" Then UPDATE_MAKE(strSQL, "완료일자", 레코드.출하일자, False)
                    UPDATE_MAKE(strSQL, "출하일자", 레코드.출하일자, True)
                    strSQL &= vbCrLf & " WHERE 출고대장번호 = ?"
                    Command = New OleDbCommand(strSQL, CNN())
                    Command.Parameters.AddWithValue("@출고대장번호", 출고번호들(j))
                    Command.ExecuteNonQuery()
                Next
            End If
        Next
        ' Reached only after every selected row has been updated without error.
        MsgBox("출하가 등록되었습니다.")
        DataGridView_SelectionChanged(Nothing, Nothing)
ERROR_PRO:
        If Err.Number Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

End Class
End Namespace
