' Fills an Excel nonconformance report from the form's fields, reopens a saved report, searches
' the corrective-action table, and shows the chosen corrective action with its recommendations.
' BT_출력_Click copies a template into a per-number file the first time, writes each field into
' fixed cells, then saves. SSEARCH_DATA_GRID_시정조치 builds a parameterized SELECT and fills
' Master_table_시정조치, which is bound to DataGridView시정조치. Changing the selection in that grid calls
' DISP_T_시정조치. It copies the current row into the detail controls, then loads the matching
' recommendation rows into a second grid.
Imports System.Data.OleDb
Imports System.Security.AccessControl
Imports System.Drawing.Printing
Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form


    Private Sub BT_출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_출력.Click
        ' Any runtime error jumps to ERROR_PRO, which shows the error number and description. A
        ' successful run also falls through to that label, but Err.Number is 0 there, so nothing
        ' extra is shown.
        On Error GoTo ERROR_PRO
        If DataGridView부적합.RowCount <= 0 Then
            Exit Sub
        End If
        ' The first four characters of 부적합번호 name the year-month folder. For example, number
        ' "240315-01" gives "\DOC\부적합보고서\2403\부적합_240315-01.xls".
        OPEN화일 = App_Path & "\DOC\부적합보고서\" & Mid(부적합번호.Text, 1, 4) & "\부적합_" & 부적합번호.Text & ".xls"

        ' A report that already exists is reopened and its cells are overwritten. Only a missing
        ' file is created from the template, and if that copy fails the method stops before Excel
        ' is started.
        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = False Then
            If MY_COPY_DOC_FILE("부적합보고서.xls", OPEN화일) = False Then
                MsgBox(App_Path & "\DOC\부적합보고서.xls" & vbCrLf & "를 찾을수 없습니다." & vbCrLf & "확인 바랍니다")
                Exit Sub
            End If
        End If


        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN화일)
        xlBook = ExcelApp.Workbooks
        ExcelApp.Sheets("부적합품보고서").Select()
        mysheet = ExcelApp.ActiveSheet
            ' The shared COMMON_ references are pointed at this workbook and sheet before any cell
            ' writes begin.
            COMMON_ExcelApp = ExcelApp
            COMMON_xlBook = xlBook
            COMMON_mysheet = mysheet

            Call EXCELL_CELL_EDIT("I", 4, 부적합번호.Text)
            ' The issue date is built from the first six characters of the number, read as YYMMDD.
            ' With "240315-01", cell U4 receives "2024.03.15".
            Call EXCELL_CELL_EDIT("U", 4, "20" & Mid(부적합번호.Text, 1, 2) & "." & Mid(부적합번호.Text, 3, 2) & "." & Mid(부적합번호.Text, 5, 2))
            Call EXCELL_CELL_EDIT("F", 5, 품명.Text)
            Call EXCELL_CELL_EDIT("T", 5, 제작지시번호.Text)
            Call EXCELL_CELL_EDIT("F", 6, 고객명.Text)
            Call EXCELL_CELL_EDIT("T", 6, 수량.Text)
            Call EXCELL_CELL_EDIT("F", 7, 발생공정.Text)
            Call EXCELL_CELL_EDIT("T", 7, 불량수.Text)

            Call EXCELL_CELL_EDIT("B", 9, 부적합내용_내용.Text)
            Call EXCELL_CELL_EDIT("Y", 9, 부적합내용_부서명.Text)
            Call EXCELL_CELL_EDIT("Y", 10, 부적합내용_작성일.Text)
            Call EXCELL_CELL_EDIT("Y", 11, 부적합내용_작성자.Text)
            Call EXCELL_CELL_EDIT("Y", 12, 부적합내용_검토자.Text)
            Call EXCELL_CELL_EDIT("Y", 13, 부적합내용_승인자.Text)
            ' Only one box is filled, and the checks run in the order 재작업, 수리, 특채. If none of
            ' those three is checked, 폐기 is marked.
            If 부적합발생_재작업.Checked = True Then
                Call EXCELL_CELL_EDIT("M", 14, "(■  재작업 □  수리 □  특채 □  폐기 )")
            ElseIf 부적합발생_수리.Checked = True Then
                Call EXCELL_CELL_EDIT("M", 14, "(□  재작업 ■  수리 □  특채 □  폐기 )")
            ElseIf 부적합발생_특채.Checked = True Then
                Call EXCELL_CELL_EDIT("M", 14, "(□  재작업 □  수리 ■  특채 □  폐기 )")
            Else
                Call EXCELL_CELL_EDIT("M", 14, "(□  재작업 □  수리 □  특채 ■  폐기 )")
            End If
            Call EXCELL_CELL_EDIT("B", 15, 부적합발생_내용.Text)
            Call EXCELL_CELL_EDIT("Y", 15, 부적합발생_부서명.Text)
            Call EXCELL_CELL_EDIT("Y", 16, 부적합발생_작성일.Text)
            Call EXCELL_CELL_EDIT("Y", 17, 부적합발생_작성자.Text)
            Call EXCELL_CELL_EDIT("Y", 18, 부적합발생_검토자.Text)
            Call EXCELL_CELL_EDIT("Y", 19, 부적합발생_승인자.Text)
            If 부적합조치_재작업.Checked = True Then
                Call EXCELL_CELL_EDIT("I", 20, "(■  재작업 □  수리 □  특채 □  폐기 )")
            ElseIf 부적합조치_수리.Checked = True Then
                Call EXCELL_CELL_EDIT("I", 20, "(□  재작업 ■  수리 □  특채 □  폐기 )")
            ElseIf 부적합조치_특채.Checked = True Then
                Call EXCELL_CELL_EDIT("I", 20, "(□  재작업 □  수리 ■  특채 □  폐기 )")
            Else
                Call EXCELL_CELL_EDIT("I", 20, "(□  재작업 □  수리 □  특채 ■  폐기 )")
            End If
            Call EXCELL_CELL_EDIT("B", 21, 부적합조치_내용.Text)
            Call EXCELL_CELL_EDIT("Y", 21, 부적합조치_부서명.Text)
            Call EXCELL_CELL_EDIT("Y", 22, 부적합조치_작성일.Text)
            Call EXCELL_CELL_EDIT("Y", 23, 부적합조치_작성자.Text)
            Call EXCELL_CELL_EDIT("Y", 24, 부적합조치_검토자.Text)
            Call EXCELL_CELL_EDIT("Y", 25, 부적합조치_승인자.Text)
            ' If 재검사_합격 is not checked, 불합격 is marked, so there is no "neither" state in the
            ' printed report.
            If 재검사_합격.Checked = True Then
                Call EXCELL_CELL_EDIT("G", 26, " ( ■ 합격 □ 불합격 )")
            Else
                Call EXCELL_CELL_EDIT("G", 26, " ( □ 합격 ■ 불합격 )")
            End If
            Call EXCELL_CELL_EDIT("B", 27, 재검사_내용.Text)
            Call EXCELL_CELL_EDIT("Y", 27, 재검사_부서명.Text)
            Call EXCELL_CELL_EDIT("Y", 28, 재검사_작성일.Text)
            Call EXCELL_CELL_EDIT("Y", 29, 재검사_작성자.Text)
            Call EXCELL_CELL_EDIT("Y", 30, 재검사_검토자.Text)
            Call EXCELL_CELL_EDIT("Y", 31, 재검사_승인자.Text)
            ' Saving writes the filled values into the per-number file, so later runs and
            ' BT_OPEN_Click see them. Excel is left open and visible for the user.
            ExcelApp.ActiveWorkbook.Save()
            MsgBox("부적합품보고서 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")
ERROR_PRO:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub BT_OPEN_Click(sender As Object, e As EventArgs) Handles BT_OPEN.Click
        If DataGridView부적합.RowCount <= 0 Then
            Exit Sub
        End If

        OPEN화일 = App_Path & "\DOC\부적합보고서\" & Mid(부적합번호.Text, 1, 4) & "\\부적합_" & 부적합번호.Text & ".xls"
        ' Only an existing report is opened. If no report has been produced yet for this number,
        ' nothing happens and no message is shown.
        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN화일)
        End If
    End Sub


    ''' <summary>
    ''' When SEARCH_TEXT is given, it alone filters on 시정조치번호 and every search box on the form is
    ''' ignored. When it is empty, each non-empty box adds one condition.
    ''' </summary>
    Public Sub SSEARCH_DATA_GRID_시정조치(Optional SEARCH_TEXT As String = "")
        Dim myAdapter As OleDbDataAdapter
        Dim SQL As String
        Dim WHERESQL As String
        Dim SEARCH_STR As String
        Dim SEARCH_PARAMS As New List(Of String)
        SQL = "SELECT * "
        SQL = SQL & vbCrLf & "FROM  " & TABLE_NAME_시정조치
        WHERESQL = ""
        ' The AND_OR checkbox decides whether the box conditions must all match or any may match.
        ' This includes the 부적합번호 range, which is joined as a single condition.
        If AND_OR.Checked = True Then
            SEARCH_STR = " AND "
        Else
            SEARCH_STR = " OR "
        End If
        If SEARCH_TEXT <> "" Then
            SQL = SQL & vbCrLf & "WHERE [시정조치번호] LIKE ?"
            SEARCH_PARAMS.Add("%" & SEARCH_TEXT & "%")
        Else
            If 시정조치번호_검색.Text <> "" Then
                ' The joiner is added only after an earlier condition exists, so the WHERE text
                ' never starts with AND or OR.
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "[시정조치번호] LIKE ?"
                SEARCH_PARAMS.Add("%" & 시정조치번호_검색.Text & "%")
            End If

            If 품명_검색.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "[품명] LIKE ?"
                SEARCH_PARAMS.Add("%" & 품명_검색.Text & "%")
            End If

            If 발생공정_검색.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "[발생공정] LIKE ?"
                SEARCH_PARAMS.Add("%" & 발생공정_검색.Text & "%")
            End If

            If 고객명_검색.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "[고객명] LIKE ?"
                SEARCH_PARAMS.Add("%" & 고객명_검색.Text & "%")
            End If


            If 부적합내용_검색.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "[부적합내용] LIKE ?"
                SEARCH_PARAMS.Add("%" & 부적합내용_검색.Text & "%")
            End If

            ' Both range bounds are used only when Val(start) <= Val(end). For example, start
            ' "2405" and end "2403" fail that test and fall to the next branch. Only "? <=
            ' [부적합번호]" with "2405" is applied, and the end value is dropped.
            If YYMM_START_시정.Text <> "" And YYMM_END_시정.Text <> "" And Val(YYMM_START_시정.Text) <= Val(YYMM_END_시정.Text) Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "( ? <= [부적합번호]  AND [부적합번호] <= ? )"
                SEARCH_PARAMS.Add(YYMM_START_시정.Text)
                SEARCH_PARAMS.Add(YYMM_END_시정.Text)
            ElseIf YYMM_START_시정.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & "? <= [부적합번호]  "
                SEARCH_PARAMS.Add(YYMM_START_시정.Text)
            ElseIf YYMM_END_시정.Text <> "" Then
                If WHERESQL <> "" Then
                    WHERESQL = WHERESQL & vbCrLf & SEARCH_STR
                End If
                WHERESQL = WHERESQL & " [부적합번호] <= ? "
                SEARCH_PARAMS.Add(YYMM_END_시정.Text)
            End If
            ' With every box empty, no WHERE clause is added and the whole table is returned.
            If WHERESQL <> "" Then
                SQL = SQL & " WHERE " & WHERESQL
            End If
        End If

        myAdapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        ' OLE DB parameters are matched by position, not by name. They must be added in the same
        ' order their ? placeholders appear in SQL, which SEARCH_PARAMS keeps because each value
        ' is appended alongside its placeholder.
        For Each PARAM_VALUE As String In SEARCH_PARAMS
            myAdapter.SelectCommand.Parameters.AddWithValue("@P" & myAdapter.SelectCommand.Parameters.Count, PARAM_VALUE)
        Next
        commandbuilder = New OleDbCommandBuilder(myAdapter)
        Master_table_시정조치.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' The table is cleared before Fill, so a new search replaces the previous rows instead of
        ' adding to them.
        Master_table_시정조치.Clear()
        myAdapter.Fill(Master_table_시정조치)
        DataGridView시정조치.DataSource = Master_table_시정조치
    End Sub


    ''' <summary>
    ''' The call passes no argument, so SEARCH_TEXT is empty and the form's search boxes drive the
    ''' filter.
    ''' </summary>
    Private Sub BT_SEARCH_Click_시정조치(sender As Object, e As EventArgs) Handles BT_SEARCH_시정조치.Click
        Call SSEARCH_DATA_GRID_시정조치()
    End Sub

    Public Sub DISP_T_시정조치()
        Dim myAdapter As OleDbDataAdapter
        Dim SQL As String
        On Error GoTo ERROR_PRO
        ' Nothing is shown when the grid is empty or has no current row, which can happen while
        ' the grid is being rebound.
        If DataGridView시정조치.RowCount <= 0 Or DataGridView시정조치.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Call Grid_Data(DataGridView시정조치, 시정조치번호.Text, "시정조치번호")
        Call Grid_Data(DataGridView시정조치, 시정_부적합번호.Text, "부적합번호")
        Call Grid_Data(DataGridView시정조치, 제목.Text, "제목")
        Call Grid_Data(DataGridView시정조치, 책임부서.Text, "책임부서")
        Call Grid_Data(DataGridView시정조치, 조치기한.Text, "조치기한")
        Call Grid_Data(DataGridView시정조치, 적용_메뉴얼.Checked, "적용_메뉴얼")
        Call Grid_Data(DataGridView시정조치, 적용_절차서.Checked, "적용_절차서")
        Call Grid_Data(DataGridView시정조치, 적용_규격.Checked, "적용_규격")
        Call Grid_Data(DataGridView시정조치, 적용_표준.Checked, "적용_표준")
        Call Grid_Data(DataGridView시정조치, 적용_시방서.Checked, "적용_시방서")
        Call Grid_Data(DataGridView시정조치, 적용_기타.Checked, "적용_기타")
        Call Grid_Data(DataGridView시정조치, 지적내용.Text, "지적내용")
        Call Grid_Data(DataGridView시정조치, 완료내용.Text, "완료내용")
        Call Grid_Data(DataGridView시정조치, 작성일자.Text, "작성일자")
        Call Grid_Data(DataGridView시정조치, 작성자.Text, "작성자")
        Call Grid_Data(DataGridView시정조치, 회신부서명.Text, "회신부서명")
        Call Grid_Data(DataGridView시정조치, 회신일자.Text, "회신일자")
        Call Grid_Data(DataGridView시정조치, 확인일자.Text, "확인일자")
        Call Grid_Data(DataGridView시정조치, 확인부서.Text, "확인부서")
        Call Grid_Data(DataGridView시정조치, 승인일자.Text, "승인일자")
        Call Grid_Data(DataGridView시정조치, 승인자.Text, "승인자")
        ' 발행동기 and 확인결과 are read into variables rather than controls, and the radio buttons below
        ' are chosen from them.
        Call Grid_Data(DataGridView시정조치, 발행동기, "발행동기")
        Call Grid_Data(DataGridView시정조치, 확인결과, "확인결과")
        ' Any value other than "품질검사" or "현장감시", including an empty one, checks 동기_기타.
        If 발행동기 = "품질검사" Then
            동기_품질검사.Checked = True
        ElseIf 발행동기 = "현장감시" Then
            동기_현장감시.Checked = True
        Else
            동기_기타.Checked = True
        End If
        ' Only the exact text "만족" checks 결과_만족; every other value, including empty, checks
        ' 결과_불만족.
        If 확인결과 = "만족" Then
            결과_만족.Checked = True
        Else
            결과_불만족.Checked = True
        End If


        ' The recommendation query uses 시정조치번호.Text as it stands after the Grid_Data calls above,
        ' so it must stay after them to load rows for the selected record.
        SQL = "SELECT 권고사항, 담당자, 권고일자, 부서장, 권고승인일자 FROM  " & TABLE_NAME_시정조치_권고사항
        SQL = SQL & " WHERE [시정조치번호] = ?"
        myAdapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        myAdapter.SelectCommand.Parameters.AddWithValue("@시정조치번호", 시정조치번호.Text)
        commandbuilder = New OleDbCommandBuilder(myAdapter)
        시정조치_LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        시정조치_LIST_table.Clear()
        ' 시정조치_LIST_table is cleared first, so a record with no recommendations shows an empty
        ' list instead of the previous record's rows.
        myAdapter.Fill(시정조치_LIST_table)
        DataGridView시정조치_LIST.DataSource = 시정조치_LIST_table
ERROR_PRO:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Every change of the selected corrective action reloads the detail controls and its
    ''' recommendation list.
    ''' </summary>
    Private Sub GridViewList_SelectionChanged_시정조치(sender As Object, e As EventArgs) Handles DataGridView시정조치.SelectionChanged
        Call DISP_T_시정조치()
    End Sub

End Class
End Namespace
