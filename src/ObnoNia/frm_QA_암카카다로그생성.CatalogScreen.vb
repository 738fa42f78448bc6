' Catalogue screen of the AMCA catalogue form: it checks the chart and range inputs, lists AMCA
' test records in two source combos, moves catalogue rows between CATGRID_T and the TB_ boxes, and
' scales the test curve with the fan laws to ranges, a chart and a stored performance table.
' Curves come from CurveDataGrid and DataGrid소음 through AMCA_CURVE_READ and are interpolated by
' AMCA_CURVE_AT. DrawGraph_GRAPH writes MIN_MAX_AMCA_REC, which the mouse-move handler reads back
' to turn pixels into CMM and mmAq. FORM_LOADING and FORM_EDITING are shared by the display and
' text-change handlers. A catalogue must have a CAT_NO before MAKE_GRID_CMM_MMAQ writes its rows
' to AMCA_성능표_T.
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The members follow the order of the five colour combos put into COLOR_COMBO at load, so a
    ''' member's value can index that array.
    ''' </summary>
    Public Enum _COLOR_NO
        정압 = 0
        축동력
        소음
        풍량구간
        효율
    End Enum


    ''' <summary>
    ''' Returns True only when every check of the named mode passes. A failed check writes a yellow
    ''' message and jumps to LINE_EXIT. A mode string matching neither branch passes straight to
    ''' True. The wait cursor is restored at LINE_EXIT on every path.
    ''' </summary>
    Public Function INPUT_CHEK(ByVal INIPUT_STR As String) As Boolean
        On Error GoTo LINE_EXIT
        INPUT_CHEK = False
        Me.Cursor = Cursors.WaitCursor

        ' Checks run in order and only the first failure is reported. Val gives 0 for blank text,
        ' so an empty CMM count fails the first check; a start of 100 with an end of 100 fails
        ' because start >= end.
        If INIPUT_STR = "DrawGraph_GRAPH" Then


            If Val(TB_G_CMM_Q.Text) < 4 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 갯수는 4 이상 입력하세요."
                GoTo LINE_EXIT

            ElseIf Val(TB_G_DBA_START.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 시작은 0보다 크게 입력하세요."
                GoTo LINE_EXIT

            ElseIf Val(TB_G_DBA_END.Text) <= 0 Or Val(TB_G_DBA_START.Text) >= Val(TB_G_DBA_END.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 종료는 0 이상, 소음 시작보다 크게 입력하세요."
                GoTo LINE_EXIT

            ElseIf Val(TB_G_CMM_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 시작은 0 이상을 입력하세요."
                GoTo LINE_EXIT
            ElseIf Val(TB_G_CMM_E.Text) <= 0 Or Val(TB_G_CMM_S.Text) >= Val(TB_G_CMM_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 종료는 0 이상, 시작풍량보다 크게 입력하세요."
                GoTo LINE_EXIT
            ElseIf Val(TB_G_MMAQ_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 시작은 0 이상을 입력하세요."
                GoTo LINE_EXIT
            ElseIf Val(TB_G_MMAQ_E.Text) <= 0 Or Val(TB_G_MMAQ_S.Text) >= Val(TB_G_MMAQ_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 종료는 0 이상, 시작mmAq보다 크게 입력하세요."
                GoTo LINE_EXIT
            End If

        ElseIf INIPUT_STR = "MIN_MAX_CALCULATION" Then
            ' In this branch the RPM list is tested first, then the sound grid. An empty
            ' performance grid or a blank efficiency list falls to the last message.
            If TB_G_LIST_RPM.Text = "" Or CurveDataGrid.RowCount <= 0 Or DataGrid소음.RowCount <= 0 Or TB_G_LIST_EFF.Text = "" Then
                LBL_MESSAGE.BackColor = Color.Yellow
                If TB_G_LIST_RPM.Text = "" Then
                    TB_G_LIST_RPM.Focus()
                    LBL_MESSAGE.Text = "RPM 리스트를 입력하세요."
                    GoTo LINE_EXIT
                ElseIf DataGrid소음.RowCount <= 0 Then
                    LBL_MESSAGE.Text = "소음데이타를 기본자료를 입력하세요."
                    TB_AMCA_DBA.Focus()
                    GoTo LINE_EXIT

                Else
                    LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                    TB_AMCA_CURVE.Focus()
                    GoTo LINE_EXIT
                End If

            ElseIf Val(TB_G_CMM_S.Text) = 0 And Val(TB_G_CMM_E.Text) = 0 And Val(TB_G_CMM_Q.Text) = 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                TB_AMCA_CURVE.Focus()
                GoTo LINE_EXIT
            End If

        End If

        ' Reached only when no check jumped to LINE_EXIT, so the message label is reset to its
        ' idle state.
        INPUT_CHEK = True
        LBL_MESSAGE.BackColor = Color.White
        LBL_MESSAGE.Text = "메세지"

LINE_EXIT:
        Me.Cursor = Cursors.Default
        ' A runtime error anywhere, even after the flag was set to True, arrives here through On
        ' Error with Err.Number set, and the result becomes False.
        If Err.Number <> 0 Then INPUT_CHEK = False
    End Function

    ''' <summary>
    ''' And evaluates both sides, so INPUT_CHEK runs on every move. The Nothing test keeps the
    ''' conversion off until DrawGraph_GRAPH has stored an axis.
    ''' </summary>
    Private Sub pbGraph_VIEW_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph_VIEW.MouseMove
        Dim mmAQ As Double
        Dim CMM As Double
        Dim VELO As Double


        If INPUT_CHEK("DrawGraph_GRAPH") And MIN_MAX_AMCA_REC.G_LIST_CMM IsNot Nothing Then
            ' Pixel to airflow: axis start plus the distance from the left margin over pixels per
            ' CMM. With margin 10, SCALEX 2 and start 0, e.X = 110 gives 50 CMM.
            CMM = MIN_MAX_AMCA_REC.G_LIST_CMM(0) + (e.X - (MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.MARGINE_LRLEFT)) / MIN_MAX_AMCA_REC.SCALEX
            ' Screen Y grows downward, so the distance is measured up from GY, the pixel row of
            ' the axis start. With GY 270, scale 1.25 and start 0, e.Y = 145 gives 100 mmAq.
            mmAQ = MIN_MAX_AMCA_REC.G_LIST_MMAQ(0) + (MIN_MAX_AMCA_REC.GY - e.Y) / MIN_MAX_AMCA_REC.SCALE_정압

            ' CMM / 60 is m³/s, and dividing by the outlet area in m² gives m/s. For example, 120
            ' CMM through 0.5 m² gives 4 m/s. A zero area gives a non-finite Double rather than an
            ' error.
            VELO = CMM / 60 / Val(TB_DIM_OUT_AREA.Text)
            GRAPH_PT_DISP.Text = "" & Format(CMM, "0.#") & " CMM " & Format(mmAQ, "0.#") & " mmAq " & Format(VELO, "0.0") & " m/s"
        End If
    End Sub

    ''' <summary>
    ''' Shows each catalogue row in turn and, if its chart inputs pass, rebuilds its table with
    ''' MAKE_GRID_CMM_MMAQ(False), so no message box stops the run. At the end the current row is
    ''' shown again.
    ''' </summary>
    Private Sub BT_성능전체작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_성능전체작성.Click
        Dim 최초_계산_카다로그 As String = TB_MMAQ_DIFF.Text '정합 카다로그에서 도표 작성후 다른 카다로그에 적용시 방지자료
        Dim 최초_계산_RPM As String = TB_RPM_STEP.Text      '정합 카다로그에서 도표 작성후 다른 카다로그에 적용시 방지자료
        Dim I As Integer

        If CATGRID_T.RowCount <= 0 Then
            MsgBox("카다로그 검색후 실행하세요.")
            Exit Sub
        End If

        If MsgBox("검색된 카다로그 전체의 성능도표를 작성하시겠습니까?" & vbNewLine & "시간이 많이 걸리므로 퇴근시나 점심시간을 이용하세요." & vbNewLine & "정압유효차이 와 RPM STEP을 입력하시면 전체 적용가능합니다.", vbYesNo) = vbNo Then Exit Sub
        For I = 0 To CATGRID_T.RowCount - 1
            CATALOG_DISP(I, False)
            If INPUT_CHEK("DrawGraph_GRAPH") Then
                ' CATALOG_DISP copies every grid column into the TB_ box of the same name. The
                ' values typed before the run are put back here, so each catalogue is built with
                ' them.
                TB_MMAQ_DIFF.Text = 최초_계산_카다로그
                TB_RPM_STEP.Text = 최초_계산_RPM
                ' Lets the form repaint, and handle input, between catalogues during the long
                ' loop.
                System.Windows.Forms.Application.DoEvents()
                MAKE_GRID_CMM_MMAQ(False)
            End If
        Next
        CATALOG_DISP(-1, False)
    End Sub

    ''' <summary>
    ''' Other option texts leave the checkbox as it is.
    ''' </summary>
    Private Sub CB_PRINT_OPTION_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_PRINT_OPTION.SelectedIndexChanged
        If CB_PRINT_OPTION.Text.Contains("DXF") Then
            CB_PRINT_DWG.Checked = True
        ElseIf CB_PRINT_OPTION.Text.Contains("도표만") Then
            CB_PRINT_DWG.Checked = False
        End If
    End Sub

#Region "카다로그 화면"
    ''' <summary>Axis values and scale of the last performance chart, read back by pbGraph_VIEW_MouseMove.</summary>
    Structure _MIN_MAX_AMCA_STRUCT
        ''' <summary>
        ''' Holds {start, end} of the airflow axis. It stays Nothing until the first chart, which is
        ''' what the mouse handler tests.
        ''' </summary>
        Dim G_LIST_CMM() As Double
        Dim G_LIST_MMAQ() As Double
        ''' <summary>
        ''' Left and right plot margin in pixels, at least 10. MARGINE_LRLEFT is set to 0 by
        ''' DrawGraph_GRAPH.
        ''' </summary>
        Dim MARGINE_LR As Single
        Dim MARGINE_LRLEFT As Single
        ''' <summary>
        ''' Pixels per CMM, per mmAq and per kW, as computed in DrawGraph_GRAPH.
        ''' </summary>
        Dim SCALEX As Double
        Dim SCALE_정압 As Double
        Dim SCALE_축동력 As Double
        ''' <summary>
        ''' Pixel row of the bottom axis, 30 pixels above the bitmap's bottom edge.
        ''' </summary>
        Dim GY As Single
    End Structure
    Dim MIN_MAX_AMCA_REC As _MIN_MAX_AMCA_STRUCT

    ''' <summary>
    ''' Lists the AMCA test records in both source combos (TB_AMCA_NO holds their numbers,
    ''' TB성능자료_NAME their fan models), hooks the combos to My_Control_Text_Change and shows the
    ''' catalogues.
    ''' </summary>
    Private Sub frm_QA_암카카다로그생성_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        Dim cmd As New OleDbCommand("SELECT AMCA_NO, FAN모델 FROM AMCA_MASTER_T ORDER BY AMCA_NO DESC", PROJECT_CNN)
        ' The reader is closed before any other command runs on PROJECT_CNN. Item i of both combos
        ' matches TB_AMCA_NO(i), which CATALOG_DISP relies on through Array.IndexOf.
        Dim dr As OleDbDataReader = cmd.ExecuteReader, NO As New List(Of String), NAME As New List(Of String)
        While dr.Read
            ' & "" turns a DBNull field into text, so a null model still yields an entry.
            NO.Add(dr.GetValue(0) & "") : NAME.Add(dr.GetValue(1) & "")
        End While
        dr.Close()
        TB_AMCA_NO = NO.ToArray : TB성능자료_NAME = NAME.ToArray
        TB_AMCA_CURVE.Items.Clear() : TB_AMCA_DBA.Items.Clear()
        For i As Integer = 0 To NO.Count - 1
            TB_AMCA_CURVE.Items.Add(NO(i) & " " & NAME(i)) : TB_AMCA_DBA.Items.Add(NO(i) & " " & NAME(i))
        Next
        AddHandler TB_AMCA_CURVE.SelectedIndexChanged, AddressOf My_Control_Text_Change
        AddHandler TB_AMCA_DBA.SelectedIndexChanged, AddressOf My_Control_Text_Change
        AddHandler TB_G_LIST_RPM.TextChanged, AddressOf My_Control_Text_Change
        COLOR_COMBO = New ComboBox() {TB_COLOR_MMAQ, TB_COLOR_KW, TB_COLOR_DBA, TB_COLOR_USE_RANGE, TB_COLOR_EFF}
        ' Recursive walk: TextBoxes and ComboBoxes get the KeyDown handler and any other control
        ' is searched for children. The lambda can call itself because the variable is assigned
        ' before the first call.
        Dim KEY_HOOK As Action(Of Control) = Sub(P As Control)
                                                 For Each C As Control In P.Controls
                                                     If TypeOf C Is TextBox Or TypeOf C Is ComboBox Then AddHandler C.KeyDown, AddressOf My_Ahu_Cntl_KeyDown Else KEY_HOOK(C)
                                                 Next
                                             End Sub
        KEY_HOOK(Me)
        Call _WINDOWS_COLOR_COMBO_INIT()
        Call QA_FEG_CURVE_REC_INIT()
        ' Eight digits: year, month, day.
        NOW_DATE = Format(Now, "yyyyMMdd")
        If SEARCH_TB_FANTYPE.Items.Count > 0 Then SEARCH_TB_FANTYPE.SelectedIndex = 0
        Call DATA_DISP()
        ' Set last, so the TextChanged handlers fired while loading do not mark the form as
        ' edited.
        FORM_LOADING = True
    End Sub

    ''' <summary>Next catalogue number: one more than the largest in AMCA_카다로그_T, 1 for the first.</summary>
    Function GET_AMCA_CATALOG_NO() As String
        Dim cmd As New OleDbCommand("SELECT MAX(CAT_NO) FROM AMCA_카다로그_T", PROJECT_CNN)
        ' The existing maximum plus one, as text; a maximum of 57 gives "58".
        Return CStr(Val(cmd.ExecuteScalar() & "") + 1)
    End Function

    ''' <summary>
    ''' Shows catalogue row ROW of CATGRID_T (-1: the current row) in the boxes, with its AMCA
    ''' sources and performance table. RELOAD searches the list again first, keeping the row's number.
    ''' </summary>
    Sub CATALOG_DISP(ByVal ROW As Integer, ByVal RELOAD As Boolean)
        ' DATA_DISP reloads the grid, so the shown number is kept and its row made current again.
        ' If the number is not found, the current cell stays where DATA_DISP left it.
        If RELOAD Then
            Dim CAT_NO As String = TB_CAT_NO.Text
            DATA_DISP()
            For i As Integer = 0 To CATGRID_T.RowCount - 1
                If CATGRID_T.Item("CAT_NO", i).Value & "" = CAT_NO Then CATGRID_T.CurrentCell = CATGRID_T.Item("CAT_NO", i)
            Next
        End If
        ' -1 means the current row. With no current row nothing is shown.
        If ROW < 0 Then
            If CATGRID_T.CurrentRow Is Nothing Then Exit Sub
            ROW = CATGRID_T.CurrentRow.Index
        End If
        If ROW >= CATGRID_T.RowCount Then Exit Sub
        ' Cleared while the boxes are filled so the text handlers leave FORM_EDITING alone. The
        ' loaded values then count as unedited.
        FORM_LOADING = False
        Dim V As String, C As Control
        For Each COL As DataGridViewColumn In CATGRID_T.Columns
            V = CATGRID_T.Item(COL.Index, ROW).Value & ""
            Select Case COL.Name
                ' IndexOf returns -1 for a number missing from the list, which clears the combo's
                ' selection.
                Case "AMCA_CURVE" : TB_AMCA_CURVE.SelectedIndex = Array.IndexOf(TB_AMCA_NO, V)
                Case "AMCA_DBA" : TB_AMCA_DBA.SelectedIndex = Array.IndexOf(TB_AMCA_NO, V)
                ' These two columns feed boxes whose names do not follow the TB_ plus column name
                ' pattern.
                Case "MIN_ETAS" : TB_MIN_ETAT.Text = V
                Case "MAX_ETAS" : TB_MAX_ETAT.Text = V
                Case Else
                    ' Find searches nested containers and only the first match is used. Columns
                    ' with no matching control are skipped.
                    Dim F() As Control = Me.Controls.Find("TB_" & COL.Name, True)
                    If F.Length > 0 Then C = F(0) : C.Text = V
            End Select
        Next
        FORM_LOADING = True
        FORM_EDITING = False
        VIEW_성능표_DISPLAY()
    End Sub

    Private Sub CATGRID_T_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles CATGRID_T.CellClick
        ' Header clicks have row index -1 and are ignored.
        If e.RowIndex >= 0 Then CATALOG_DISP(e.RowIndex, False)
    End Sub

    Private Sub BT_SAVE_INSERT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SAVE_INSERT.Click
        SAVE_CATALOG_DATA(True)
    End Sub

    Private Sub BT_SAVE_UPDATE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SAVE_UPDATE.Click
        ' Update needs an existing catalogue number; without one the click does nothing.
        If Val(TB_CAT_NO.Text) > 0 Then SAVE_CATALOG_DATA(False)
    End Sub

    ''' <summary>Deletes the shown catalogue and its performance table.</summary>
    Private Sub BT_SAVE_DELETE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SAVE_DELETE.Click
        If Val(TB_CAT_NO.Text) <= 0 Then Exit Sub
        If MsgBox("카다로그 " & TB_CAT_NO.Text & "를 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim cmd As OleDbCommand
        ' The performance rows are removed with the catalogue so none remain under its number.
        For Each T As String In New String() {"AMCA_카다로그_T", "AMCA_성능표_T"}
            cmd = New OleDbCommand("DELETE FROM " & T & " WHERE CAT_NO = ?", PROJECT_CNN)
            cmd.Parameters.AddWithValue("?", TB_CAT_NO.Text)
            cmd.ExecuteNonQuery()
        Next
        TB_CAT_NO.Text = ""
        DATA_DISP()
    End Sub

    ''' <summary>Outlet area in m2 from the outlet size in mm.</summary>
    Private Sub TB_DIM_OUT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_DIM_OUT_X.TextChanged, TB_DIM_OUT_Y.TextChanged
        ' mm × mm / 1,000,000 gives m². For example, 800 × 600 gives 0.48.
        TB_DIM_OUT_AREA.Text = Format(Val(TB_DIM_OUT_X.Text) * Val(TB_DIM_OUT_Y.Text) / 1000000, "0.0####")
        If FORM_LOADING Then FORM_EDITING = True
    End Sub

    ''' <summary>Tip speed per RPM (m/s) from the wheel diameter in mm, and the diameter back from a typed tip speed.</summary>
    Private Sub TB_WHEEL_DIA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_WHEEL_DIA.TextChanged, TB_TIP_SPEED.TextChanged
        ' Setting one box fires the other's TextChanged. The flag stops that second call from
        ' writing back.
        If TIP_SPEED_SETTING Then Exit Sub
        TIP_SPEED_SETTING = True
        If sender Is TB_WHEEL_DIA Then
            ' π·D in mm over 60000 gives m/s per RPM (/1000 for metres, /60 for seconds). For
            ' example, D = 1000 gives 0.05236.
            TB_TIP_SPEED.Text = Format(Val(TB_WHEEL_DIA.Text) * PI / 60000, "0.00000")
        ElseIf TB_TIP_SPEED.Focused Then
            TB_WHEEL_DIA.Text = Format(Val(TB_TIP_SPEED.Text) * 60000 / PI, "0.#")
        End If
        TIP_SPEED_SETTING = False
        If FORM_LOADING Then FORM_EDITING = True
    End Sub
    Dim TIP_SPEED_SETTING As Boolean = False

    ''' <summary>
    ''' The test curve bound to CurveDataGrid (풍량 CMM, 정압 mmAq, 축동력 kW, ETAT) and the sound curve
    ''' bound to DataGrid소음 (풍량, LWA), read from their tables into arrays ordered by airflow.
    ''' </summary>
    Private Function AMCA_CURVE_READ(ByVal GRID As DataGridView, ByVal COLS() As String) As Double()()
        Dim R As New List(Of Double())
        If TypeOf GRID.DataSource Is DataTable Then
            For Each ROW As DataRow In CType(GRID.DataSource, DataTable).Rows
                ' Deleted rows and rows whose first column is not numeric, such as a blank row,
                ' are skipped. Other blank cells become 0 through Val.
                If ROW.RowState = DataRowState.Deleted OrElse Not IsNumeric(ROW(COLS(0))) Then Continue For
                R.Add(COLS.Select(Function(C) Val(ROW(C) & "")).ToArray)
            Next
        End If
        ' Sorted by airflow so AMCA_CURVE_AT can scan neighbouring points. A grid not bound to a
        ' DataTable yields an empty array.
        Return R.OrderBy(Function(P) P(0)).ToArray
    End Function

    ''' <summary>Linear value of column COL at airflow Q on curve CV (column 0 is airflow); NaN outside it.</summary>
    Private Function AMCA_CURVE_AT(ByVal CV As Double()(), ByVal Q As Double, ByVal COL As Integer) As Double
        ' The first segment that holds Q wins, and zero-width segments are skipped. With points
        ' (100, 50) and (200, 30), Q = 150 gives 40. Fewer than two points give NaN.
        For k As Integer = 1 To CV.Length - 1
            If Q >= CV(k - 1)(0) And Q <= CV(k)(0) And CV(k)(0) > CV(k - 1)(0) Then
                Return CV(k - 1)(COL) + (CV(k)(COL) - CV(k - 1)(COL)) * (Q - CV(k - 1)(0)) / (CV(k)(0) - CV(k - 1)(0))
            End If
        Next
        Return Double.NaN
    End Function

    ''' <summary>
    ''' Fills the minimum and maximum airflow, pressure, power, sound and efficiency of the test
    ''' curve run at every RPM of TB_G_LIST_RPM (fan laws from the test RPM). AXIS also sets the
    ''' chart ranges from them.
    ''' </summary>
    Sub MIN_MAX_CALCULATION(ByVal AXIS As Boolean)
        If Not INPUT_CHEK("MIN_MAX_CALCULATION") Then Exit Sub
        Dim CV As Double()() = AMCA_CURVE_READ(CurveDataGrid, {"풍량", "정압", "축동력", "ETAT"}), SV As Double()() = AMCA_CURVE_READ(DataGrid소음, {"풍량", "LWA"})
        ' N0 is the test speed and NS the sound test speed, falling back to AMCA_소음.RPM.
        Dim N0 As Double = Val(AMCA_성능.RPM), NS As Double = Val(AMCA_소음.RPM_SOUND), R As Double, L As Double
        If CV.Length = 0 Or N0 <= 0 Then Exit Sub
        If NS <= 0 Then NS = Val(AMCA_소음.RPM)
        ' Index 0 is CMM, 1 mmAq, 2 kW, 3 dBA and 4 efficiency. Minimums start high and maximums
        ' at 0.
        Dim MN() As Double = {Double.MaxValue, Double.MaxValue, Double.MaxValue, Double.MaxValue, Double.MaxValue}, MX() As Double = {0, 0, 0, 0, 0}
        For Each N As Double In Module_AMCA_CALCULATION.STRING_SPLIT(TB_G_LIST_RPM.Text, True)
            If N <= 0 Then Continue For
            R = N / N0
            For Each P As Double() In CV
                ' Fan laws: airflow scales by R, pressure by R² and power by R³. Efficiency is
                ' unchanged, with fractions up to 1 turned into percent. At R = 1.2, the point 100
                ' CMM, 50 mmAq, 2 kW becomes 120, 72, 3.456.
                Dim V() As Double = {P(0) * R, P(1) * R ^ 2, P(2) * R ^ 3, Double.NaN, P(3) * IIf(P(3) <= 1, 100, 1)}
                ' Sound is read at the test airflow, then raised by 50·log10(N/NS) plus
                ' TB_DBA_ADD; twice the sound speed adds about 15.05 dB. Points outside the sound
                ' curve leave dBA as NaN.
                L = AMCA_CURVE_AT(SV, P(0), 1)
                If Not Double.IsNaN(L) And NS > 0 Then V(3) = L + 50 * Math.Log10(N / NS) + Val(TB_DBA_ADD.Text)
                For k As Integer = 0 To 4
                    If Double.IsNaN(V(k)) Then Continue For
                    MN(k) = Math.Min(MN(k), V(k)) : MX(k) = Math.Max(MX(k), V(k))
                Next
            Next
        Next
        Dim LB() As Label = {TB_MIN_CMM, TB_MIN_MMAQ, TB_MIN_KW, TB_MIN_DBA, TB_MIN_ETAT}, UB() As Label = {TB_MAX_CMM, TB_MAX_MMAQ, TB_MAX_KW, TB_MAX_DBA, TB_MAX_ETAT}
        For k As Integer = 0 To 4
            ' An index that recorded nothing keeps its labels' previous text.
            If MX(k) = 0 And MN(k) = Double.MaxValue Then Continue For
            LB(k).Text = Format(MN(k), "0.##") : UB(k).Text = Format(MX(k), "0.##")
        Next
        If Not AXIS Then Exit Sub
        ' Axes start at 0 and end at the maximum rounded up. The dBA range is reset only when some
        ' sound value was found.
        TB_G_CMM_S.Text = 0 : TB_G_CMM_E.Text = Math.Ceiling(MX(0))
        TB_G_MMAQ_S.Text = 0 : TB_G_MMAQ_E.Text = Math.Ceiling(MX(1))
        TB_G_KW_S.Text = 0 : TB_G_KW_E.Text = Math.Ceiling(MX(2))
        If MX(3) > 0 Then TB_G_DBA_START.Text = Math.Floor(MN(3)) : TB_G_DBA_END.Text = Math.Ceiling(MX(3))
    End Sub

    ''' <summary>
    ''' Draws the catalogue chart: the test curve's static pressure and shaft power at every RPM of
    ''' TB_G_LIST_RPM, over the axis ranges of the boxes, into pbGraph_VIEW (and pbGraph_PRINT for
    ''' printing).
    ''' </summary>
    Sub DrawGraph_GRAPH()
        If Not INPUT_CHEK("DrawGraph_GRAPH") Then Exit Sub
        Dim CV As Double()() = AMCA_CURVE_READ(CurveDataGrid, {"풍량", "정압", "축동력", "ETAT"}), N0 As Double = Val(AMCA_성능.RPM)
        ' PRINT_NOW selects the print picture box.
        Dim PB As PictureBox = IIf(PRINT_NOW, pbGraph_PRINT, pbGraph_VIEW)
        ' At least 200 pixels each way, so the scales are computed on a usable bitmap.
        Dim BMP As New Bitmap(Math.Max(PB.Width, 200), Math.Max(PB.Height, 200)), G As Graphics = Graphics.FromImage(BMP)
        With MIN_MAX_AMCA_REC
            .G_LIST_CMM = {Val(TB_G_CMM_S.Text), Val(TB_G_CMM_E.Text)} : .G_LIST_MMAQ = {Val(TB_G_MMAQ_S.Text), Val(TB_G_MMAQ_E.Text)}
            .MARGINE_LR = Math.Max(Val(MARGINE_LR.Text), 10) : .MARGINE_LRLEFT = 0 : .GY = BMP.Height - 30
            ' Plot width over the axis range. A width of 820 with margin 10 over 0 to 400 gives 2
            ' px per CMM. INPUT_CHEK has made the end larger than the start; the kW range is
            ' clamped to 0.0001 instead.
            .SCALEX = (BMP.Width - 2 * .MARGINE_LR) / (.G_LIST_CMM(1) - .G_LIST_CMM(0))
            ' The top 20 pixels are kept free, so the plot height is GY - 20.
            .SCALE_정압 = (.GY - 20) / (.G_LIST_MMAQ(1) - .G_LIST_MMAQ(0))
            .SCALE_축동력 = (.GY - 20) / Math.Max(Val(TB_G_KW_E.Text) - Val(TB_G_KW_S.Text), 0.0001)
            G.Clear(Color.White)
            ' Gridline i sits at fraction i/NQ of the width; NP is at least 4 divisions.
            Dim NQ As Integer = Math.Max(Val(TB_G_CMM_Q.Text), 1), NP As Integer = Math.Max(Val(TB_G_MMAQ_Q.Text), 4), i As Integer
            For i = 0 To NQ
                Dim X As Single = .MARGINE_LR + (BMP.Width - 2 * .MARGINE_LR) * i / NQ
                G.DrawLine(Pens.LightGray, X, 20, X, .GY)
                G.DrawString(Format(.G_LIST_CMM(0) + (.G_LIST_CMM(1) - .G_LIST_CMM(0)) * i / NQ, "0.#"), SystemFonts.DefaultFont, Brushes.Black, X - 10, .GY + 4)
            Next
            For i = 0 To NP
                Dim Y As Single = .GY - (.GY - 20) * i / NP
                G.DrawLine(Pens.LightGray, .MARGINE_LR, Y, BMP.Width - .MARGINE_LR, Y)
                G.DrawString(Format(.G_LIST_MMAQ(0) + (.G_LIST_MMAQ(1) - .G_LIST_MMAQ(0)) * i / NP, "0.#"), SystemFonts.DefaultFont, Brushes.Black, 0, Y - 6)
            Next
            Dim PEN_P As New Pen(Color.FromName(TB_COLOR_MMAQ.Text), 2), PEN_K As New Pen(Color.FromName(TB_COLOR_KW.Text), 1)
            ' Curves beyond the axis ranges are clipped to the plot area instead of drawing over
            ' the labels.
            G.SetClip(New RectangleF(.MARGINE_LR, 20, BMP.Width - 2 * .MARGINE_LR, .GY - 20))
            ' DrawLines needs at least two points.
            If N0 > 0 And CV.Length > 1 Then
                For Each N As Double In Module_AMCA_CALCULATION.STRING_SPLIT(TB_G_LIST_RPM.Text, True)
                    Dim R As Double = N / N0
                    Dim PP() As PointF = CV.Select(Function(P) New PointF(.MARGINE_LR + (P(0) * R - .G_LIST_CMM(0)) * .SCALEX, .GY - (P(1) * R ^ 2 - .G_LIST_MMAQ(0)) * .SCALE_정압)).ToArray
                    ' Same x mapping as the pressure curve, but power uses its own kW start and
                    ' scale.
                    Dim PK() As PointF = CV.Select(Function(P) New PointF(.MARGINE_LR + (P(0) * R - .G_LIST_CMM(0)) * .SCALEX, .GY - (P(2) * R ^ 3 - Val(TB_G_KW_S.Text)) * .SCALE_축동력)).ToArray
                    G.DrawLines(PEN_P, PP) : G.DrawLines(PEN_K, PK)
                    ' The label sits at the lowest-airflow point of the pressure curve.
                    G.DrawString(N & " RPM", SystemFonts.DefaultFont, Brushes.Black, PP(0))
                Next
            End If
        End With
        G.Dispose()
        PB.BackgroundImage = BMP
    End Sub

    ''' <summary>
    ''' Catalogue performance table: for every airflow of TB_LIST_CMM and pressure of TB_LIST_MMAQ,
    ''' the speed at which the test curve passes through that point (fan laws along the system line
    ''' P = k Q²), rounded up to TB_RPM_STEP, with the pressure really given at that speed
    ''' (MMAQ_REAL), power, sound power (PWL) and sound pressure at TB_SOUND_DIST m (SPL). The rows
    ''' replace AMCA_성능표_T of the catalogue and are shown with VIEW_성능표_DISPLAY; MSG reports it.
    ''' </summary>
    Sub MAKE_GRID_CMM_MMAQ(ByVal MSG As Boolean)
        ' Rows are keyed by CAT_NO, so the catalogue must be saved first.
        If Val(TB_CAT_NO.Text) <= 0 Then
            If MSG Then MsgBox("카다로그를 저장한 후 작성하세요.")
            Exit Sub
        End If
        Dim CV As Double()() = AMCA_CURVE_READ(CurveDataGrid, {"풍량", "정압", "축동력", "ETAT"}), SV As Double()() = AMCA_CURVE_READ(DataGrid소음, {"풍량", "LWA"})
        Dim N0 As Double = Val(AMCA_성능.RPM), NS As Double = Val(AMCA_소음.RPM_SOUND), STP As Double = Val(TB_RPM_STEP.Text), DIST As Double = Math.Max(Val(TB_SOUND_DIST.Text), 1)
        If NS <= 0 Then NS = N0
        ' Old rows are deleted before the curve checks, so an empty curve leaves the catalogue
        ' with no table.
        Dim cmd As New OleDbCommand("DELETE FROM AMCA_성능표_T WHERE CAT_NO = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", TB_CAT_NO.Text) : cmd.ExecuteNonQuery()
        If CV.Length < 2 Or N0 <= 0 Then Exit Sub
        Dim CNT As Integer = 0
        For Each CMM As Double In Module_AMCA_CALCULATION.STRING_SPLIT(TB_LIST_CMM.Text, True)
            For Each MMAQ As Double In Module_AMCA_CALCULATION.STRING_SPLIT(TB_LIST_MMAQ.Text, True)
                If CMM <= 0 Or MMAQ <= 0 Then Continue For
                ' K is the system line P = K·Q² through the target. A segment whose values P −
                ' K·Q² go from ≥ 0 to ≤ 0 holds the crossing, found linearly. For 120 CMM at 72
                ' mmAq, K = 0.005; with points (80, 60) and (120, 40), A = 28, B = -32 and QC =
                ' 98.67.
                Dim K As Double = MMAQ / CMM ^ 2, QC As Double = Double.NaN, k1 As Integer
                For k1 = 1 To CV.Length - 1
                    Dim A As Double = CV(k1 - 1)(1) - K * CV(k1 - 1)(0) ^ 2, B As Double = CV(k1)(1) - K * CV(k1)(0) ^ 2
                    If A >= 0 And B <= 0 And A <> B Then QC = CV(k1 - 1)(0) + (CV(k1)(0) - CV(k1 - 1)(0)) * A / (A - B) : Exit For
                Next
                If Double.IsNaN(QC) OrElse QC <= 0 Then Continue For
                ' Airflow scales with speed. In the example, N0 = 1000 gives 1216.2 RPM, and a
                ' step of 10 rounds it up to 1220.
                Dim N As Double = N0 * CMM / QC
                If STP > 0 Then N = Math.Ceiling(N / STP) * STP
                ' Q0 is the test airflow that scales to CMM at N. In the example R = 1.22, Q0 =
                ' 98.36, the curve gives 50.82 and PREAL = 75.64 mmAq, above 72 because the speed
                ' was rounded up.
                Dim R As Double = N / N0, Q0 As Double = CMM / R
                Dim PREAL As Double = AMCA_CURVE_AT(CV, Q0, 1) * R ^ 2, KW As Double = AMCA_CURVE_AT(CV, Q0, 2) * R ^ 3
                If Double.IsNaN(PREAL) Then Continue For
                ' Sound is read at the airflow that scales to CMM at the sound test speed.
                Dim PWL As Double = AMCA_CURVE_AT(SV, CMM * NS / N, 1)
                If Not Double.IsNaN(PWL) Then PWL = PWL + 50 * Math.Log10(N / NS) + Val(TB_DBA_ADD.Text)
                cmd = New OleDbCommand("INSERT INTO AMCA_성능표_T ( CAT_NO, CMM, MMAQ, MMAQ_REAL, BHP, RPM, PWL, SPL ) VALUES ( ?, ?, ?, ?, ?, ?, ?, ? )", PROJECT_CNN)
                cmd.Parameters.AddWithValue("?", TB_CAT_NO.Text) : cmd.Parameters.AddWithValue("?", CMM) : cmd.Parameters.AddWithValue("?", MMAQ)
                cmd.Parameters.AddWithValue("?", Math.Round(PREAL, 2)) : cmd.Parameters.AddWithValue("?", Math.Round(KW, 3)) : cmd.Parameters.AddWithValue("?", Math.Round(N))
                cmd.Parameters.AddWithValue("?", IIf(Double.IsNaN(PWL), DBNull.Value, Math.Round(PWL, 1)))
                ' SPL uses the free-field point-source relation Lp = Lw − 20·log10(r) − 11. At 1 m
                ' that is PWL − 11, at 10 m PWL − 31.
                cmd.Parameters.AddWithValue("?", IIf(Double.IsNaN(PWL), DBNull.Value, Math.Round(PWL - 20 * Math.Log10(DIST) - 11, 1)))
                cmd.ExecuteNonQuery()
                CNT += 1
            Next
        Next
        ' CNT counts only the rows inserted.
        VIEW_성능표_DISPLAY()
        If MSG Then MsgBox("성능도표 " & CNT & "점이 작성되었습니다.")
    End Sub
#End Region

End Class
End Namespace
