' Loads department and member names into the combo boxes of a nonconformance report form, searches
' the report table with a positional-parameter filter built from the search boxes, and copies the
' selected grid row into the detail controls. On load, one list of departments fills seven combos.
' Choosing a department in any of four sections reloads that section's three person combos. A
' search refills Master_table and binds it to DataGridView부적합, and each selection change in the
' grid pushes the current row's values back into the text boxes and radio buttons.
Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All seven combos are cleared before filling, so calling this again replaces the lists rather
    ''' than appending duplicates. The reader is opened before the Try, and the Finally closes it
    ''' even if an Add throws.
    ''' </summary>
    Public Sub 부서명_COMBO_()
        부적합내용_부서명.Items.Clear()
        부적합발생_부서명.Items.Clear()
        부적합조치_부서명.Items.Clear()
        재검사_부서명.Items.Clear()
        책임부서.Items.Clear()
        확인부서.Items.Clear()
        회신부서명.Items.Clear()
        Dim 임시KEY As String

        Dim MyRecordset As OleDb.OleDbDataReader
        Dim MyCommand As OleDb.OleDbCommand
        Dim SQL As String

        SQL = "SELECT DISTINCT mem_part FROM [tbl_member] "
        MyCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        MyRecordset = MyCommand.ExecuteReader
        Try

        Do While MyRecordset.Read

            임시KEY = MyRecordset.Item("mem_part")
            부적합내용_부서명.Items.Add(임시KEY)
            부적합발생_부서명.Items.Add(임시KEY)
            부적합조치_부서명.Items.Add(임시KEY)
            재검사_부서명.Items.Add(임시KEY)
            책임부서.Items.Add(임시KEY)
            확인부서.Items.Add(임시KEY)
            회신부서명.Items.Add(임시KEY)
        Loop

        Finally
        MyRecordset.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Any of the three combos may be Nothing and is then skipped, so callers can fill fewer than
    ''' three. Example: a department with two members leaves each non-null combo with those two
    ''' names, and the first one selected.
    ''' </summary>
    Public Sub 부서명_SELECT_COMBO_(ByVal 부서명 As String, ByVal COMBO0 As System.Windows.Forms.ComboBox, ByVal COMBO1 As System.Windows.Forms.ComboBox, ByVal COMBO2 As System.Windows.Forms.ComboBox)
        Dim COMBO(2) As System.Windows.Forms.ComboBox
        COMBO(0) = COMBO0
        COMBO(1) = COMBO1
        COMBO(2) = COMBO2
        Dim i As Integer

        For i = 0 To COMBO.GetUpperBound(0)
            If COMBO(i) IsNot Nothing Then
                COMBO(i).Items.Clear()
            End If
        Next

        Dim 임시KEY As String

        Dim MyRecordset As OleDb.OleDbDataReader
        Dim MyCommand As OleDb.OleDbCommand
        Dim SQL As String


        SQL = "SELECT DISTINCT mem_name FROM [tbl_member] WHERE mem_part = ?"
        MyCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        ' A Nothing department name is sent as an empty string, so the parameter always carries a
        ' string value.
        MyCommand.Parameters.AddWithValue("?", If(부서명, ""))
        MyRecordset = MyCommand.ExecuteReader
        Try

        Do While MyRecordset.Read

            임시KEY = MyRecordset.Item("mem_name")

            For i = 0 To COMBO.GetUpperBound(0)
                If COMBO(i) IsNot Nothing Then
                    COMBO(i).Items.Add(임시KEY)
                End If
            Next

        Loop

        Finally
        MyRecordset.Close()
        End Try

        ' SelectedIndex is set only when there are items, because assigning index 0 to an empty
        ' combo throws ArgumentOutOfRangeException.
        For i = 0 To COMBO.GetUpperBound(0)
            If COMBO(i) IsNot Nothing AndAlso COMBO(i).Items.Count > 0 Then
                COMBO(i).SelectedIndex = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each section handler passes its own department text and its 작성자, 검토자 and 승인자 combos, so the
    ''' three person lists always follow that section's department.
    ''' </summary>
    Private Sub 부적합내용_부서명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 부적합내용_부서명.SelectedIndexChanged
        부서명_SELECT_COMBO_(부적합내용_부서명.Text, 부적합내용_작성자, 부적합내용_검토자, 부적합내용_승인자)
    End Sub

    Private Sub 부적합발생_부서명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 부적합발생_부서명.SelectedIndexChanged
        부서명_SELECT_COMBO_(부적합발생_부서명.Text, 부적합발생_작성자, 부적합발생_검토자, 부적합발생_승인자)
    End Sub

    Private Sub 부적합조치_부서명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 부적합조치_부서명.SelectedIndexChanged
        부서명_SELECT_COMBO_(부적합조치_부서명.Text, 부적합조치_작성자, 부적합조치_검토자, 부적합조치_승인자)
    End Sub

    Private Sub 재검사_부서명_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 재검사_부서명.SelectedIndexChanged
        부서명_SELECT_COMBO_(재검사_부서명.Text, 재검사_작성자, 재검사_검토자, 재검사_승인자)
    End Sub

    ''' <summary>
    ''' Department combos are filled before the two upload controls are created, one for the 부적합
    ''' panel and one for the 시정조치 panel.
    ''' </summary>
    Private Sub frm_QA_부적합보고서관리_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        부서명_COMBO_()
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(UploadPannel, "부적합", 부적합번호, Nothing, "")
        My_UPLOAD_FILE1 = New MyUPLOAD_FILE_OCX(Panel1, "시정조치", 시정조치번호, Nothing, "")
    End Sub

    ''' <summary>
    ''' A non-empty SEARCH_TEXT overrides every search box and filters only on 부적합번호. Otherwise each
    ''' filled box adds one condition, joined by AND or OR according to AND_OR. Each condition
    ''' appends to PARAMS exactly as many values as it writes ? markers, in the same order, because
    ''' OleDb binds parameters by position. Example: 품명 "볼트" and 고객명 "A" with AND checked give "[품명]
    ''' LIKE ? AND [고객명] LIKE ?" with "%볼트%" and "%A%".
    ''' </summary>
    Sub SSEARCH_DATA_GRID_부적합(Optional ByVal SEARCH_TEXT As String = "")

        Dim DataAdapter As System.Data.Common.DbDataAdapter
        Dim SQL As String
        Dim SQL_AND As String
        Dim PARAMS As New List(Of String)
        SQL = "SELECT * "
        SQL = SQL & vbCrLf & "FROM  " & TABLE_NAME
        Dim WHERE_AND As String = ""

        ' The chosen connector goes only between conditions. The two bounds of the date range are
        ' always joined by AND inside their parentheses.
        If AND_OR.Checked = True Then SQL_AND = " AND " Else SQL_AND = " OR "
        If SEARCH_TEXT <> "" Then
            SQL = SQL & vbCrLf & "WHERE [부적합번호] LIKE ?"
            PARAMS.Add("%" & SEARCH_TEXT & "%")
        Else

            If 부적합번호_검색.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "[부적합번호] LIKE ?"
                PARAMS.Add("%" & 부적합번호_검색.Text & "%")
            End If

            If 품명_검색.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "[품명] LIKE ?"
                PARAMS.Add("%" & 품명_검색.Text & "%")
            End If

            If 발생공정_검색.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "[발생공정] LIKE ?"
                PARAMS.Add("%" & 발생공정_검색.Text & "%")
            End If

            If 고객명_검색.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "[고객명] LIKE ?"
                PARAMS.Add("%" & 고객명_검색.Text & "%")
            End If

            If 부적합내용_검색.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "[부적합내용] LIKE ?"
                PARAMS.Add("%" & 부적합내용_검색.Text & "%")
            End If


            '   - 날자 -
            If YYMM_START.Text <> "" And YYMM_END.Text <> "" And Val(YYMM_START.Text) <= Val(YYMM_END.Text) Then
                ' Both bounds are applied only when Val(start) <= Val(end). The two values are
                ' passed as strings and compared with 부적합번호 in the query itself.
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "( ? <= [부적합번호] " & " AND " & "[부적합번호] <= ? )"
                PARAMS.Add(YYMM_START.Text)
                PARAMS.Add(YYMM_END.Text)
            ElseIf YYMM_START.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= "? <= [부적합번호] " & " "
                PARAMS.Add(YYMM_START.Text)
            ElseIf YYMM_END.Text <> "" Then
                If WHERE_AND <> "" Then WHERE_AND &= vbCrLf & SQL_AND
                WHERE_AND &= " [부적합번호] <= ? "
                PARAMS.Add(YYMM_END.Text)
            End If

            ' WHERE is added only if at least one condition was built, so empty search boxes
            ' return the whole table.
            If WHERE_AND <> "" Then SQL &= " WHERE " & WHERE_AND

        End If

        DataAdapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN)
        ' Parameters are added in list order, matching the ? markers left to right.
        For Each PARAM As String In PARAMS
            DataAdapter.SelectCommand.Parameters.Add(New OleDb.OleDbParameter("?", PARAM))
        Next
        ' The builder is tied to this adapter's SELECT, so the insert, update and delete commands
        ' it generates follow the latest query.
        commandbuilder = New OleDb.OleDbCommandBuilder(DataAdapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing before Fill keeps rows from the previous search out of the results.
        Master_table.Clear()
        DataAdapter.Fill(Master_table)

        DataGridView부적합.DataSource = Master_table
    End Sub

    Private Sub BT_SEARCH_Click_부적합(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SEARCH.Click
        SSEARCH_DATA_GRID_부적합()
    End Sub

    ''' <summary>
    ''' Exits quietly when the grid has no rows or no current row. Any runtime error jumps to
    ''' ErrorHandle, and fields after the failing call keep their old values.
    ''' </summary>
    Public Sub DISP_T_부적합()
        On Error GoTo ErrorHandle
        If DataGridView부적합.RowCount <= 0 Or DataGridView부적합.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(DataGridView부적합, 부적합번호.Text, "부적합번호")           'key (정상)
        Grid_Data(DataGridView부적합, 발생일.Text, "발생일")
        Grid_Data(DataGridView부적합, 품명.Text, "품명")
        Grid_Data(DataGridView부적합, 제작지시번호.Text, "제작지시번호")
        Grid_Data(DataGridView부적합, 발생공정.Text, "발생공정")
        Grid_Data(DataGridView부적합, 고객명.Text, "고객명")
        Grid_Data(DataGridView부적합, 수량.Text, "수량")
        Grid_Data(DataGridView부적합, 불량수.Text, "불량수")

        '=== 부적합내용 ===
        Grid_Data(DataGridView부적합, 부적합내용_부서명.Text, "부적합내용_부서명")
        Grid_Data(DataGridView부적합, 부적합내용_작성일.Text, "부적합내용_작성일")
        Grid_Data(DataGridView부적합, 부적합내용_작성자.Text, "부적합내용_작성자")
        Grid_Data(DataGridView부적합, 부적합내용_검토자.Text, "부적합내용_검토자")
        Grid_Data(DataGridView부적합, 부적합내용_승인자.Text, "부적합내용_승인자")
        Grid_Data(DataGridView부적합, 부적합내용_내용.Text, "부적합내용_내용")

        '=== 부적합발생 원인 ===
        Grid_Data(DataGridView부적합, 부적합발생_부서명.Text, "부적합발생_부서명")
        Grid_Data(DataGridView부적합, 부적합발생_작성일.Text, "부적합발생_작성일")
        Grid_Data(DataGridView부적합, 부적합발생_작성자.Text, "부적합발생_작성자")
        Grid_Data(DataGridView부적합, 부적합발생_검토자.Text, "부적합발생_검토자")
        Grid_Data(DataGridView부적합, 부적합발생_승인자.Text, "부적합발생_승인자")
        Grid_Data(DataGridView부적합, 부적합발생_내용.Text, "부적합발생_내용")

        ' The three 구분 values are passed as fields, not control text. The radio button choices
        ' below read those fields after these calls.
        Grid_Data(DataGridView부적합, 부적합발생_구분, "부적합발생_구분")

        '=== 부적합조치 ===
        Grid_Data(DataGridView부적합, 부적합조치_부서명.Text, "부적합조치_부서명")
        Grid_Data(DataGridView부적합, 부적합조치_작성일.Text, "부적합조치_작성일")
        Grid_Data(DataGridView부적합, 부적합조치_작성자.Text, "부적합조치_작성자")
        Grid_Data(DataGridView부적합, 부적합조치_검토자.Text, "부적합조치_검토자")
        Grid_Data(DataGridView부적합, 부적합조치_승인자.Text, "부적합조치_승인자")
        Grid_Data(DataGridView부적합, 부적합조치_내용.Text, "부적합조치_내용")
        Grid_Data(DataGridView부적합, 부적합조치_구분, "부적합조치_구분")

        '===재검사 ===
        Grid_Data(DataGridView부적합, 재검사_부서명.Text, "재검사_부서명")
        Grid_Data(DataGridView부적합, 재검사_작성일.Text, "재검사_작성일")
        Grid_Data(DataGridView부적합, 재검사_작성자.Text, "재검사_작성자")
        Grid_Data(DataGridView부적합, 재검사_검토자.Text, "재검사_검토자")
        Grid_Data(DataGridView부적합, 재검사_승인자.Text, "재검사_승인자")
        Grid_Data(DataGridView부적합, 재검사_내용.Text, "재검사_내용")
        Grid_Data(DataGridView부적합, 재검사_구분, "재검사_구분")

        ' Any value other than 재작업, 수리 or 특채, including an empty one, checks 폐기.
        If 부적합발생_구분 = "재작업" Then
            부적합발생_재작업.Checked = True
        ElseIf 부적합발생_구분 = "수리" Then
            부적합발생_수리.Checked = True
        ElseIf 부적합발생_구분 = "특채" Then
            부적합발생_특채.Checked = True
        Else
            부적합발생_폐기.Checked = True
        End If

        ' As above, an unmatched or empty value falls through to 폐기.
        If 부적합조치_구분 = "재작업" Then
            부적합조치_재작업.Checked = True
        ElseIf 부적합조치_구분 = "수리" Then
            부적합조치_수리.Checked = True
        ElseIf 부적합조치_구분 = "수리" Then
            부적합조치_수리.Checked = True
        ElseIf 부적합조치_구분 = "특채" Then
            부적합조치_특채.Checked = True
        Else
            부적합조치_폐기.Checked = True
        End If


        ' Only the exact value 합격 checks the pass button. Anything else, empty included, checks
        ' 불합격.
        If 재검사_구분 = "합격" Then
            재검사_합격.Checked = True
        Else
            재검사_불합격.Checked = True
        End If

        Exit Sub
' Shows the error number and description in a message box. The test on Err.Number keeps a zero
' error from raising a box.
ErrorHandle:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    ''' <summary>
    ''' Each change of selection in the grid redisplays the current row's values in the detail
    ''' controls.
    ''' </summary>
    Private Sub GridViewList_SelectionChanged_부적합(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView부적합.SelectionChanged
        DISP_T_부적합()
    End Sub

End Class
End Namespace
