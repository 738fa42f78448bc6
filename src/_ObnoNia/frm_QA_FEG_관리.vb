' The form keeps the QA_FEG_T table shown in a grid and copies the current row into text boxes. It
' writes the boxes back as an insert or an update, deletes the current row, exports the grid to
' Excel, and can recompute the FEG column. The form-level fields SQL and IDX are shared by every
' handler. IDX holds the key of the row last loaded from the grid, and every UPDATE and DELETE
' uses it in its WHERE clause. After each write the grid is reloaded, and the reload refreshes the
' boxes and IDX. The module grades a wheel by comparing its efficiency with the curves in
' QA_FEG_CURVE_REC.
Namespace _ObnoNia
Public Class frm_QA_FEG_관리

    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim SQL As String
    Dim IDX As Integer

    Private Sub frm_AncaOrgData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' The curves are loaded before the first display, though FEG_CALCULATION also loads them
        ' itself when they are still Nothing.
        QA_FEG_CURVE_REC_INIT()

        Call QA_FEG_T_DISP()
    End Sub
    Private Sub QA_FEG_T_DISP()
        On Error GoTo 생산계획현황_T_DISP_Error

        ' The grid keeps this sort order, so the row indexes walked by BT_AUTOCAL and the Excel
        ' export follow it.
        SQL = "SELECT *  FROM  QA_FEG_T order by CUSTOMER, FAN_TYPE, SUCTION, WHEEL_DIA, MODEL_NAME"
        Dim DA As New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN) '데이타 집합
        commandbuilder = New OleDb.OleDbCommandBuilder(DA)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        ' Without this Clear, rows from earlier loads would stay in the table next to the newly
        ' filled ones.
        Master_table.Clear()

        DA.Fill(Master_table)

        QA_FEG_T.DataSource = Master_table '실제 출력

        ' After rebinding, this loads the boxes and IDX again from whatever row is now current.
        DISP_T()

        Exit Sub


생산계획현황_T_DISP_Error:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub
    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click


        Call DATA_SAVE(True)

    End Sub

    ''' <summary>
    ''' True inserts the seven box values as a new row; False overwrites the row whose key is in
    ''' IDX. Answering No at the prompt returns with nothing written.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo BT_UPDATE_Click_Error

        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub

            SQL = "INSERT INTO QA_FEG_T (  "
            SQL += " [CUSTOMER], [FAN_TYPE], [SUCTION], [MODEL_NAME], [WHEEL_DIA], "
            SQL += " [PT_EFF], [FEG] ) VALUES ( "

            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?,"
            SQL += " ?  )"


        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub


            SQL = " UPDATE [QA_FEG_T] SET "
            SQL += " [CUSTOMER]     = ?,"
            SQL += " [FAN_TYPE]          = ?,"
            SQL += " [SUCTION]         = ?,"
            SQL += " [MODEL_NAME]             = ?,"
            SQL += " [WHEEL_DIA]             = ?,"
            SQL += " [PT_EFF]       = ?,"
            SQL += " [FEG]     = ? "

            SQL += " WHERE IDX = " & IDX
        End If

        ' OleDb fills the positional ? marks in the order the parameters are added and ignores
        ' their names, so these seven Adds must stay in the same column order as both SQL texts.
        ' Every value is passed as box text.
        Dim cmd As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        cmd.Parameters.AddWithValue("@CUSTOMER", CUSTOMER.Text)
        cmd.Parameters.AddWithValue("@FAN_TYPE", FAN_TYPE.Text)
        cmd.Parameters.AddWithValue("@SUCTION", SUCTION.Text)
        cmd.Parameters.AddWithValue("@MODEL_NAME", MODEL_NAME.Text)
        cmd.Parameters.AddWithValue("@WHEEL_DIA", WHEEL_DIA.Text)
        cmd.Parameters.AddWithValue("@PT_EFF", PT_EFF.Text)
        cmd.Parameters.AddWithValue("@FEG", FEG.Text)
        cmd.ExecuteNonQuery()

        Call QA_FEG_T_DISP()

        MsgBox("정상등록되었습니다.")
        Exit Sub


BT_UPDATE_Click_Error:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles QA_FEG_T.KeyUp
        Call DISP_T()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click
        Call DATA_SAVE(False)
    End Sub
    ''' <summary>
    ''' When the grid is empty or has no current row, this exits and leaves the boxes and IDX as
    ''' they were, so a later update still targets the previous IDX.
    ''' </summary>
    Sub DISP_T()
        On Error GoTo Label1_DblClick_Error
        If QA_FEG_T.RowCount <= 0 Or QA_FEG_T.CurrentRow Is Nothing = True Then Exit Sub

        Grid_Data(QA_FEG_T, CUSTOMER.Text, "CUSTOMER", -1)
        Grid_Data(QA_FEG_T, FAN_TYPE.Text, "FAN_TYPE", -1)
        Grid_Data(QA_FEG_T, SUCTION.Text, "SUCTION", -1)
        Grid_Data(QA_FEG_T, MODEL_NAME.Text, "MODEL_NAME", -1)

        Grid_Data(QA_FEG_T, WHEEL_DIA.Text, "WHEEL_DIA", -1)
        Grid_Data(QA_FEG_T, PT_EFF.Text, "PT_EFF", -1)
        Grid_Data(QA_FEG_T, FEG.Text, "FEG", -1)

        Grid_Data(QA_FEG_T, IDX, "IDX", -1)


        Exit Sub


Label1_DblClick_Error:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    Private Sub BT_AUTOCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_AUTOCAL.Click

        On Error GoTo Label1_DblClick_Error

        Dim K1 As Integer
        Dim K2 As Integer


        ' Any answer but Yes only computes the grade for the values in the boxes and saves
        ' nothing.
        If MsgBox("전체데이타를 갱신하시겠습니까?", MsgBoxStyle.YesNo) <> vbYes Then
            FEG.Text = FEG_CALCULATION(Val(WHEEL_DIA.Text), Val(PT_EFF.Text))
            Exit Sub
        End If

        ' Each pass loads row K1's WHEEL_DIA and PT_EFF into the boxes, grades them, and writes
        ' the result to that row's key. An empty box gives Val 0, and an efficiency of 0 always
        ' grades as "".
        For K1 = 0 To QA_FEG_T.RowCount - 1

            Grid_Data(QA_FEG_T, WHEEL_DIA.Text, "WHEEL_DIA", K1)
            Grid_Data(QA_FEG_T, PT_EFF.Text, "PT_EFF", K1)

            FEG.Text = ""
            FEG.Text = FEG_CALCULATION(Val(WHEEL_DIA.Text), Val(PT_EFF.Text))
            ' Rows where no curve qualifies are skipped, so their stored FEG stays unchanged.
            If FEG.Text <> "" Then
                Grid_Data(QA_FEG_T, IDX, "IDX", K1)

                SQL = " UPDATE [QA_FEG_T] SET "
                SQL += " [FEG]     = '" & FEG.Text & "' "
                SQL += " WHERE IDX = " & IDX
                Dim cmd As New OleDb.OleDbCommand(SQL, PROJECT_CNN) : cmd.ExecuteNonQuery()
            End If
        Next

        ' Until this reload, the boxes hold the last row's values rather than the selected row's.
        Call QA_FEG_T_DISP()

        MsgBox("완료되었습니다")

        Exit Sub


Label1_DblClick_Error:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BT_AUTOCAL")

    End Sub

    Private Sub AMCA_MASTER_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QA_FEG_T.Click
        Call DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click

        On Error GoTo Label1_DblClick_Error

        If QA_FEG_T.RowCount <= 0 Or QA_FEG_T.CurrentRow Is Nothing = True Then Exit Sub

        If MsgBox("선택한 자료를 삭제하시겠습니까?", MsgBoxStyle.YesNo, "삭제") <> vbYes Then Exit Sub

        ' The key is read fresh from the current row here, so the delete never relies on an older
        ' IDX.
        Grid_Data(QA_FEG_T, IDX, "IDX", -1)
        SQL = " DELETE FROM [QA_FEG_T] " & " WHERE IDX = " & IDX
        Dim cmd As New OleDb.OleDbCommand(SQL, PROJECT_CNN) : cmd.ExecuteNonQuery()
        Call QA_FEG_T_DISP()


        Exit Sub

Label1_DblClick_Error:

        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")

    End Sub

    '********************************************************************************************************
    '엑셀로 내리기
    '********************************************************************************************************
    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        Dim X1 As Object
        Dim X2 As Object
        Dim X3 As Integer
        Dim B As Object

        If QA_FEG_T.RowCount <= 0 Then Exit Sub

        ' The Excel objects are late-bound through Object.
        B = START_EXCELL()
        B.Visible = True

        X1 = B.Workbooks.Add

        X2 = X1.Worksheets(1)

        X2.Cells(1, 1).Value = "AMCA FEG 대장"

        Dim R As Integer
        Dim C As Integer

        ' Row 1 holds the title and the date in column 5, and row 2 holds the column names. Grid
        ' row X3 goes to sheet row R+1+X3, so grid row 0 lands on sheet row 3.
        R = 2

        For C = 0 To QA_FEG_T.ColumnCount - 1
            X2.Cells(R, C + 1).Value = QA_FEG_T.Columns(C).DataPropertyName
        Next

        X2.Cells(R - 1, 5).Value = "기준일 : " & Today

        For X3 = 0 To QA_FEG_T.RowCount - 1
            For C = 0 To QA_FEG_T.ColumnCount - 1
                If TypeOf QA_FEG_T.Item(C, X3).Value Is DBNull Then
                    X2.Cells(R + 1 + X3, C + 1).Value = ""
                ElseIf QA_FEG_T.Columns(C).DataPropertyName = "WHEEL_DIA" Or QA_FEG_T.Columns(C).DataPropertyName = "PT_EFF" Then
                    X2.Cells(R + 1 + X3, C + 1).Value = Format(Val(QA_FEG_T.Item(C, X3).Value), "0.0")
                Else
                    X2.Cells(R + 1 + X3, C + 1).Value = QA_FEG_T.Item(C, X3).Value
                End If
            Next
        Next

        X2.Columns("A:H").Select()
        X2.Columns("A:H").EntireColumn.AutoFit()
    End Sub
End Class
''' <summary>Fan efficiency grade of a wheel from the QA_FEG_CURVE_T curves that QA_FEG_CURVE_REC_INIT reads.</summary>
Public Module QA_FEG_CALCULATION
    ''' <summary>
    ''' The highest grade whose curve, read at the wheel diameter DIA (linear between its points,
    ''' held flat beyond its ends), lies at or below the peak total efficiency EFF; "" when none.
    ''' </summary>
    Public Function FEG_CALCULATION(ByVal DIA As Double, ByVal EFF As Double) As String
        FEG_CALCULATION = ""
        ' The curves are loaded only on first use, and again on later calls while they are still
        ' Nothing.
        If QA_FEG_CURVE_REC Is Nothing Then QA_FEG_CURVE_REC_INIT()
        If QA_FEG_CURVE_REC Is Nothing Or EFF <= 0 Then Exit Function
        ' BEST starts at -1, so the first curve whose limit is reached replaces it.
        Dim BEST As Double = -1, LIMIT As Double, k As Integer
        For Each G As QA_FEG_CURVE_T_DEFINE In QA_FEG_CURVE_REC
            If G._CURVE Is Nothing OrElse G._CURVE.Length = 0 Then Continue For
            With G
                If DIA <= ._CURVE(0).DIA Then
                    LIMIT = ._CURVE(0).EFF
                ElseIf DIA >= ._CURVE(._CURVE.GetUpperBound(0)).DIA Then
                    LIMIT = ._CURVE(._CURVE.GetUpperBound(0)).EFF
                Else
                    k = 1
                    ' This stops at the first point whose DIA is not below the input. The loop
                    ' always ends because this branch has the input below the last point, and it
                    ' assumes the points rise by DIA.
                    Do While ._CURVE(k).DIA < DIA : k += 1 : Loop
                    ' For example, with points (500, 60) and (600, 64), a DIA of 550 gives 60 + 4
                    ' × 50 / 100 = 62.
                    LIMIT = ._CURVE(k - 1).EFF + (._CURVE(k).EFF - ._CURVE(k - 1).EFF) * (DIA - ._CURVE(k - 1).DIA) / (._CURVE(k).DIA - ._CURVE(k - 1).DIA)
                End If
            End With
            ' For example, with EFF 63 and limits 62 and 65, only 62 qualifies. Because the test
            ' is a strict >, of two curves with the same limit the earlier one keeps the grade.
            If EFF >= LIMIT And LIMIT > BEST Then BEST = LIMIT : FEG_CALCULATION = G.FEG
        Next
    End Function
End Module
End Namespace

