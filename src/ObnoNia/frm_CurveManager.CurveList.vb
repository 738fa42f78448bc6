' Lets the user search three sources of fan curves (test projects, standard models and AMCA
' entries) and collect chosen rows into the form-level array _CURVE_MANAGER_REC, with one LV_CURVE
' list item per record. Each add button checks the three conversion values, grows the array by one
' slot with ADD__CURVE_MANAGER_REC, fills that last slot from the grid and text boxes, then calls
' ADD_LV_CURVE to show it. Array index and list view index must stay equal, because selecting or
' editing a list item uses its index straight into the array. SelectCurve holds the index of the
' most recently selected item.
Namespace ObnoNia
Partial Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DataGridViewTest from Test_Project, filtering with a LIKE on each non-empty search
    ''' box. OleDb parameters are positional, so values are added to LIKE_PARAMS in the same order
    ''' their ? placeholders are appended to the SQL. For example, with only TB_Project1 = "A", the
    ''' query ends in "Where" followed by " Project_01 like ? " and "Order by 1", and the single
    ''' parameter is "%A%".
    ''' </summary>
    Public Sub DATA_DISP()
        Dim XCNT, i As Integer

        Dim DB_Build As Common.DbCommandBuilder
        Dim StrSql, tmp_Str As String
        Dim TEXT_DATA_2(2) As String
        Dim Project_No As String
        Dim LIKE_PARAMS As New List(Of String)

        Project_No = TB_Project_No.Text

        On Error GoTo Error_Renamed

        StrSql = "SELECT Project_No AS TEST_NO,  [Fan_00] as MODEL, [Fan_04] as RPM, " & _
                 "Project_00 AS CUSTOMER, Project_01 AS PROJECT, Project_02 AS LOCATION" & _
                " FROM Test_Project "

        XCNT = 0
        tmp_Str = ""
        ' XCNT counts the conditions added so far, so " and " is put only before the second and
        ' later conditions.
        If Project_No <> "" Then
            tmp_Str = tmp_Str & " Project_No like ?"
            LIKE_PARAMS.Add("%" & Trim(Project_No) & "%")
            XCNT = 1
        End If
        TEXT_DATA_2(0) = TB_Project0.Text
        TEXT_DATA_2(1) = TB_Project1.Text
        TEXT_DATA_2(2) = TB_Project2.Text

        For i = 0 To 2
            If TEXT_DATA_2(i) <> "" Then
                ' The column name is built from the loop index, so TEXT_DATA_2(i) must match
                ' column Project_0i.
                tmp_Str = tmp_Str & vbCrLf & IIf(XCNT >= 1, " and ", "") & " Project_0" & i & " like ? "
                LIKE_PARAMS.Add("%" & Trim(TEXT_DATA_2(i)) & "%")
                XCNT = XCNT + 1
            End If
        Next

        If tmp_Str <> "" Then tmp_Str = " Where " & tmp_Str
        ' Order by 1 sorts by the first selected column, TEST_NO.
        StrSql = StrSql & tmp_Str & " Order by 1"

        ' d_Adapter is a form field, so the adapter from the latest search replaces the previous
        ' one.
        d_Adapter = New OleDb.OleDbDataAdapter(StrSql, GS_금성외부만적용.PROJECT_CNN())
        DB_Build = New OleDb.OleDbCommandBuilder(d_Adapter)

        For Each LIKE_VALUE As String In LIKE_PARAMS
            CType(d_Adapter, OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", LIKE_VALUE)
        Next

        With Data_table_Test
            .Locale = System.Globalization.CultureInfo.InvariantCulture
            ' The table is cleared before Fill, so a new search replaces the previous rows instead
            ' of adding to them.
            .Clear()
        End With

        d_Adapter.Fill(Data_table_Test)
        With DataGridViewTest
            .DataSource = Data_table_Test

        End With

' Normal execution also falls through this label; Err.Number is 0 then, so a message appears only
' when an error jumped here.
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Runs on every row change and also when the selection is cleared, hence the row and
    ''' CurrentRow checks. Grid_Data is given the test-side text boxes and the MODEL and RPM column
    ''' names of the current row.
    ''' </summary>
    Private Sub DataGridViewTest_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewTest.SelectionChanged
        If DataGridViewTest.RowCount <= 0 Then Exit Sub
        If DataGridViewTest.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(TB_TEST_MODEL.Text, DataGridViewTest, "MODEL", -1)

        Grid_Data(TB_TEST_RPM.Text, DataGridViewTest, "RPM", -1)

    End Sub

    ''' <summary>
    ''' Same as the test grid, but for the standard grid, with the Model, RPM and 날개경 columns.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewStd.SelectionChanged
        If DataGridViewStd.RowCount <= 0 Then Exit Sub
        If DataGridViewStd.CurrentRow Is Nothing Then Exit Sub

        Grid_Data(TB_STD_MODEL.Text, DataGridViewStd, "Model", -1)

        Grid_Data(TB_STD_RPM.Text, DataGridViewStd, "RPM", -1)

        Grid_Data(TB_STD_IMPELLER.Text, DataGridViewStd, "날개경", -1)

    End Sub

    Private Sub DataGridViewAmca_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewAmca.SelectionChanged
        If DataGridViewAmca.RowCount <= 0 Then Exit Sub
        If DataGridViewAmca.CurrentRow Is Nothing Then Exit Sub

        ' AMCA_NO_성능 is refreshed here too, so the AMCA add button has the number of the selected
        ' row.
        Grid_Data(AMCA_NO_성능, DataGridViewAmca, "AMCA_NO", -1)

        Grid_Data(TB_AMCA_MODEL.Text, DataGridViewAmca, "FAN모델", -1)

        Grid_Data(TB_AMCA_RPM.Text, DataGridViewAmca, "RPM", -1)

        Grid_Data(TB_AMCA_IMPELLER.Text, DataGridViewAmca, "MM", -1)

    End Sub

    ''' <summary>
    ''' Removes the record at index NO and shifts every later record down by one. ReDim without
    ''' Preserve clears the array, so the records are first copied into tmp_CURVE_MANAGER_REC.
    ''' Example: upper bound 3 and NO = 1 give a new upper bound of 2, filled from temp indexes 0, 2
    ''' and 3.
    ''' </summary>
    Public Sub DEL__CURVE_MANAGER_REC(ByVal NO As Integer)
        Dim i As Integer = 0
        Dim tmp_CURVE_MANAGER_REC() As _CURVE_MANAGER_RECORD

        On Error GoTo Error_Renamed

        ' With one record left (upper bound 0), removal empties the array by setting it to
        ' Nothing, which is the state ADD__CURVE_MANAGER_REC checks for.
        If _CURVE_MANAGER_REC.GetUpperBound(0) < 1 Then
            _CURVE_MANAGER_REC = Nothing
            Exit Sub
        End If

        ReDim tmp_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0))
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            tmp_CURVE_MANAGER_REC(i) = _CURVE_MANAGER_REC(i)
        Next

        ReDim _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0) - 1)
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            If i >= NO Then
                _CURVE_MANAGER_REC(i) = tmp_CURVE_MANAGER_REC(i + 1)
            Else
                _CURVE_MANAGER_REC(i) = tmp_CURVE_MANAGER_REC(i)
            End If
        Next

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Appends one default record at the end. Callers then write to index GetUpperBound(0). Because
    ''' ReDim without Preserve clears the array, the old records go through a temp array one slot
    ''' larger and are copied back. Example: upper bound 2 becomes 3, with slots 0 to 2 restored and
    ''' slot 3 left blank.
    ''' </summary>
    Public Sub ADD__CURVE_MANAGER_REC()
        Dim i As Integer = 0
        Dim tmp_CURVE_MANAGER_REC() As frm_CurveManager._CURVE_MANAGER_RECORD

        On Error GoTo Error_Renamed

        If _CURVE_MANAGER_REC Is Nothing Then
            ReDim _CURVE_MANAGER_REC(0)
        Else
            ReDim tmp_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0) + 1)
            For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
                tmp_CURVE_MANAGER_REC(i) = _CURVE_MANAGER_REC(i)
            Next

            ReDim _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0) + 1)
            For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
                _CURVE_MANAGER_REC(i) = tmp_CURVE_MANAGER_REC(i)
            Next
        End If

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Shows the last record in the array as a new LV_CURVE item. Call it only after the last slot
    ''' is filled. Sub-items run model, RPM, RPM_EDIT, IMPELLER, IMPELLER_EDIT, DENSITY and COLOR,
    ''' which fixes the sub-item indexes BT_EDIT_CURVE_Click writes to.
    ''' </summary>
    Public Sub ADD_LV_CURVE()
        Dim LV_NO As Integer
        Dim LV_ITEM As ListViewItem

        LV_NO = _CURVE_MANAGER_REC.GetUpperBound(0)

        LV_ITEM = LV_CURVE.Items.Add(CURVE_TYPE_NAME(_CURVE_MANAGER_REC(LV_NO).CURVE_TYPE))
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).MODEL_NAME)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).RPM)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).RPM_EDIT)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).IMPELLER)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).IMPELLER_EDIT)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).DENSITY)
        LV_ITEM.SubItems.Add(_CURVE_MANAGER_REC(LV_NO).COLOR)
        ' Selecting by the array index assumes the list already had one item per earlier record.
        ' The selection raises SelectedIndexChanged, which loads the new record into the edit
        ' boxes.
        LV_CURVE.Items.Item(LV_NO).Selected = True
    End Sub

    ''' <summary>
    ''' Adds the selected AMCA row as a curve. Val turns text that is not numeric into 0, so blank
    ''' or non-numeric conversion fields fail the &gt; 0 checks and nothing is added.
    ''' </summary>
    Private Sub BT_AMCA_ADD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_AMCA_ADD.Click
        On Error GoTo Error_Renamed

        If DataGridViewAmca.RowCount <= 0 Then Exit Sub
        If DataGridViewAmca.CurrentRow Is Nothing Then Exit Sub

        ' The AMCA number is read again at click time instead of relying on the last selection
        ' event.
        Grid_Data(AMCA_NO_성능, DataGridViewAmca, "AMCA_NO", -1)

        If Val(TB_AMCA_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_AMCA_RPM_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_AMCA_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_AMCA_IMPELLER_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_AMCA_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_AMCA_DENSITY.Focus()
            Exit Sub
        End If

        ' The slot must exist before its fields are set, and ADD_LV_CURVE must come last because
        ' it reads those fields.
        Call ADD__CURVE_MANAGER_REC()
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE_구분.AMCA
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = AMCA_NO_성능
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel = 0
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_AMCA_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_AMCA_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_AMCA_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_AMCA_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_AMCA_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_AMCA_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_AMCA_COLOR.Text
        ADD_LV_CURVE()

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Adds the selected standard row as a curve. FanModel, Model_Size, DIA, X and Y are read from
    ''' the grid's NO, Model, DIA, X and Y columns into the new record.
    ''' </summary>
    Private Sub BT_STD_ADD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_STD_ADD.Click
        On Error GoTo Error_Renamed

        If DataGridViewStd.RowCount <= 0 Then Exit Sub
        If DataGridViewStd.CurrentRow Is Nothing Then Exit Sub

        If Val(TB_STD_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_STD_RPM_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_STD_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_STD_IMPELLER_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_STD_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_STD_DENSITY.Focus()
            Exit Sub
        End If

        Call ADD__CURVE_MANAGER_REC()
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE_구분.STD
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO = ""
        ' FanType comes from FanDNo at the combo's selected index, so a combo with no selection
        ' (index -1) raises an error and goes to the handler below.
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = FanDNo(cboFanDetail.SelectedIndex)

        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel, DataGridViewStd, "NO", -1)
        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Model_Size, DataGridViewStd, "Model", -1)
        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DIA, DataGridViewStd, "DIA", -1)
        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).X, DataGridViewStd, "X", -1)
        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Y, DataGridViewStd, "Y", -1)

        ' For the fan types in FAN_TYPE_STRING(5) and (6), a record with a positive DIA has X and
        ' Y set to 0.
        If cboFan.Text = FAN_TYPE_STRING(5) Or cboFan.Text = FAN_TYPE_STRING(6) Then
            If _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DIA > 0 Then
                _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).X = 0
                _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).Y = 0
            End If
        End If

        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_STD_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_STD_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_STD_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_STD_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_STD_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_STD_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_STD_COLOR.Text
        ADD_LV_CURVE()

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
            ' If the error happened after the slot was appended but before ADD_LV_CURVE ran, the
            ' array is one longer than the list. The extra last record is dropped to keep the
            ' indexes equal. Example: 2 list items and array length 3 remove index 2.
            If Not _CURVE_MANAGER_REC Is Nothing AndAlso _CURVE_MANAGER_REC.Length > LV_CURVE.Items.Count Then
                DEL__CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds the selected test-project row as a curve. TEST_NO is read from the grid, and the AMCA
    ''' and standard fields are left empty or 0.
    ''' </summary>
    Private Sub BT_TEST_ADD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_TEST_ADD.Click
        On Error GoTo Error_Renamed

        If DataGridViewTest.RowCount <= 0 Then Exit Sub
        If DataGridViewTest.CurrentRow Is Nothing Then Exit Sub

        If Val(TB_TEST_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_TEST_RPM_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_TEST_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_TEST_IMPELLER_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_TEST_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_TEST_DENSITY.Focus()
            Exit Sub
        End If

        Call ADD__CURVE_MANAGER_REC()
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).CURVE_TYPE = CURVE_TYPE_구분.TEST
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).AMCA_NO = ""
        Grid_Data(_CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).TEST_NO, DataGridViewTest, "TEST_NO", -1)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanType = ""
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).FanModel = 0
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).MODEL_NAME = TB_TEST_MODEL.Text
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM = Val(TB_TEST_RPM.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).RPM_EDIT = Val(TB_TEST_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER = Val(TB_TEST_IMPELLER.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).IMPELLER_EDIT = Val(TB_TEST_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).DENSITY = Val(TB_TEST_DENSITY.Text)
        _CURVE_MANAGER_REC(_CURVE_MANAGER_REC.GetUpperBound(0)).COLOR = TB_TEST_COLOR.Text
        ADD_LV_CURVE()

Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Loads the selected curve's editable values into the shared edit boxes and shows its grid
    ''' through DISP_GRID_CURVE. SelectedIndexChanged also fires when an item is deselected, so an
    ''' empty selection exits early.
    ''' </summary>
    Private Sub LV_CURVE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_CURVE.SelectedIndexChanged
        On Error GoTo Error_Renamed

        If LV_CURVE.Items.Count <= 0 Then Exit Sub

        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub

        ' The list index is used as the array index, which relies on the two staying equal.
        SelectCurve = LV_CURVE.SelectedItems.Item(0).Index

        TB_RPM_EDIT.Text = _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT
        TB_IMPELLER_EDIT.Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT
        TB_DENSITY.Text = _CURVE_MANAGER_REC(SelectCurve).DENSITY
        TB_COLOR.Text = _CURVE_MANAGER_REC(SelectCurve).COLOR
        DISP_GRID_CURVE(SelectCurve)
Error_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Writes the edit boxes back to the selected record and its list item. The conversion values
    ''' are checked before the selection, so a warning can appear even when no curve is selected.
    ''' </summary>
    Private Sub BT_EDIT_CURVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_EDIT_CURVE.Click
        If Val(TB_RPM_EDIT.Text) <= 0 Then
            MsgBox("환산 RPM을 입력하세요.")
            TB_RPM_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_IMPELLER_EDIT.Text) <= 0 Then
            MsgBox("환산 임펠러경을 입력하세요.")
            TB_IMPELLER_EDIT.Focus()
            Exit Sub
        End If

        If Val(TB_DENSITY.Text) <= 0 Then
            MsgBox("환산 밀도을 입력하세요.")
            TB_DENSITY.Focus()
            Exit Sub
        End If

        If LV_CURVE.Items.Count <= 0 Then Exit Sub

        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub

        SelectCurve = LV_CURVE.SelectedItems.Item(0).Index

        _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT = Val(TB_RPM_EDIT.Text)
        _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT = Val(TB_IMPELLER_EDIT.Text)
        _CURVE_MANAGER_REC(SelectCurve).DENSITY = Val(TB_DENSITY.Text)
        _CURVE_MANAGER_REC(SelectCurve).COLOR = TB_COLOR.Text

        ' Sub-items 3, 5, 6 and 7 are RPM_EDIT, IMPELLER_EDIT, DENSITY and COLOR in the order
        ' ADD_LV_CURVE added them. The original RPM and impeller columns are not changed.
        LV_CURVE.SelectedItems.Item(0).SubItems(3).Text = _CURVE_MANAGER_REC(SelectCurve).RPM_EDIT
        LV_CURVE.SelectedItems.Item(0).SubItems(5).Text = _CURVE_MANAGER_REC(SelectCurve).IMPELLER_EDIT
        LV_CURVE.SelectedItems.Item(0).SubItems(6).Text = _CURVE_MANAGER_REC(SelectCurve).DENSITY
        LV_CURVE.SelectedItems.Item(0).SubItems(7).Text = _CURVE_MANAGER_REC(SelectCurve).COLOR
    End Sub

End Class
End Namespace
