
Namespace ObnoNia
Partial Public Class frm_Graph_GS

    ' The curve form's routines that its other pieces call and that no piece holds. Data_Display and
    ' GET_RPM_EDIT are the test-sheet form's own, run on this form's controls, which repeat that form's.

    Sub Data_Display()
        frm_QA_시험성적서_이력관리.Data_Display(Fan_Model, Capacity, stPress, FanSpeed, FanBearing, SpGravity, BaPress, TubeArea, TestTube, DisCharge, TestTemp, MotorType, RatedOutput, Pole, Phase, _
                     MotorEff, Insulation, lvData1, TestVolt, MotorEfficeincy, PowerFactor, tB_RPM, SettingRPM수정, SettingRPM, Set_Temp, CHK, Test_RPM, Test_VOLT, P_VGraphData, PRINT_MAX)
    End Sub

    Sub GET_RPM_EDIT()
        frm_QA_시험성적서_이력관리.GET_RPM_EDIT(LOAD_FORM_CHK, GroupBox1, Test_VOLT, Test_RPM, Test_Temp)
    End Sub

    ''' <summary>Fills the test speed and voltage boxes of every point with tB_DRPM and TestVolt; with 전체 False only the empty ones.</summary>
    Sub Setting_RMP_VOLT(ByVal 전체 As Boolean)
        For Each c As Control In GroupBox1.Controls
            If c.Tag Is Nothing OrElse Not IsNumeric(c.Tag.ToString) OrElse c.GetType.Name <> "TextBox" Then Continue For
            If Not 전체 And c.Text <> "" Then Continue For
            If Val(c.Tag.ToString) <= 9 Then c.Text = TestVolt.Text Else c.Text = tB_DRPM.Text
        Next
        GET_RPM_EDIT()
    End Sub

    ''' <summary>Rows 1 and 2 of P_VGraphData from the measured row 0 by the fan laws: row 1 at Set_Temp and SettingRPM,
    ''' row 2 at the user speed tB_RPM (row 1 again when none is entered).</summary>
    Sub RPMCurv()
        Dim 온도비 As Double = TEMP_CONVERT(Val(tbSet_Temp.Text)) / TEMP_CONVERT(Val(TestSheet.Test_Temp))
        Dim N1 As Double = 1, N2 As Double = 1
        If Val(SettingRPM수정) > 0 Then N1 = Val(SettingRPM) / Val(SettingRPM수정)
        N2 = N1
        If IsNumeric(tB_RPM.Text) And Val(SettingRPM수정) > 0 Then N2 = Val(tB_RPM.Text) / Val(SettingRPM수정)
        For pt As Integer = 0 To PRINT_MAX
            For n As Integer = 1 To 2
                Dim NR As Double = IIf(n = 1, N1, N2)
                P_VGraphData(n, pt) = P_VGraphData(0, pt)
                P_VGraphData(n, pt).풍량 = P_VGraphData(0, pt).풍량 * NR
                P_VGraphData(n, pt).정압 = P_VGraphData(0, pt).정압 * NR ^ 2 * 온도비
                P_VGraphData(n, pt).동압 = P_VGraphData(0, pt).동압 * NR ^ 2 * 온도비
                P_VGraphData(n, pt).전압 = P_VGraphData(n, pt).정압 + P_VGraphData(n, pt).동압
                P_VGraphData(n, pt).축동력 = P_VGraphData(0, pt).축동력 * NR ^ 3 * 온도비
                P_VGraphData(n, pt).공기동력전압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).전압 / 6120
                P_VGraphData(n, pt).공기동력정압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).정압 / 6120
            Next
        Next
    End Sub

    ''' <summary>Keeps the entered test sheet with the project (ModuleProject_Sql.UpdateTestSheet).</summary>
    Sub DATA_SAVE()
        GET_RPM_EDIT()
        TestSheet.tB_DRPM = tB_DRPM.Text
        TestSheet.TestVolt = TestVolt.Text
        TestSheet.HZ_EDIT = HZ_EDIT.Text
        If ModuleProject_Sql.prjNo > 0 Then UpdateTestSheet()
    End Sub

    ''' <summary>The first rated voltage is the result's voltage.</summary>
    Sub VoltETC_Change()
        RESULTINFO.Voltage = Val(VoltETC.Text)
    End Sub

    ''' <summary>The current at the second voltage follows from the first: the same power, I2 = I1 x V1 / V2.</summary>
    Sub VoltETC1_Change()
        If Val(VoltETC1.Text) > 0 And Val(VoltETC.Text) > 0 And Val(RatedAmpare.Text) > 0 Then
            RatedAmpare1.Text = Format(Val(RatedAmpare.Text) * Val(VoltETC.Text) / Val(VoltETC1.Text), "0.0")
        Else
            RatedAmpare1.Text = ""
        End If
    End Sub

    ''' <summary>Draws VGraphData into the named picture box (or the print surface): the grid with the first curve (No = 0), then
    ''' the curves the report's legend numbers, each in COLOR_NO through DrawCurve, which moves them with the grid by X_SHIFT /
    ''' Y_SHIFT (set by the report's page): ① total and ② static pressure, ③ total and ④ static efficiency, ⑤ shaft power, and with
    ''' the first curve ⑥ the system curve through the duty point (P ~ Q², ptTSystem); only the efficiencies with EFF_ONLY. The
    ''' system analysis (SystemPrintSTS) draws what its legend names instead: the fan's static pressure (design, then changed), the
    ''' power on its scale one step lower, the efficiency and the design system resistance. When the full curve's limit points
    ''' are asked for (RESULTINFO.LIMIT_DISPLAY) the first curve marks the model's search range. CurveName labels the curve.</summary>
    Public Sub DrawGraph(ByVal pBox_Name As String, ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer,
                         Optional ByVal No As Integer = 0, Optional ByVal EFF_ONLY As Boolean = False, Optional ByVal HZ_PRINT As Boolean = False, Optional ByVal CurveName As String = "")
        Dim pbGR As PictureBox = IIf(pBox_Name = "pbGraph", pbGraph, pbGraph2)
        Dim ORG As Double = IIf(pBox_Name = "pbGraph", OrgX, 0)
        GX = 120
        GY = pbGR.Height - 40
        If PrintMode Then GY = 510
        If graphic Is Nothing Or PT_MAX < 2 Then Exit Sub
        If No = 0 Then DrawCurveGrid(graphic, PrintMode, pbGR.Height, pbGR.Width, GVar, ScaleX, ScaleY, ORG, GX, GY)
        ' No curve checked gives no flow scale: nothing to draw.
        If Double.IsInfinity(ScaleX) Then Exit Sub
        Dim pts(4)() As PointF
        For k As Integer = 0 To 4
            ReDim pts(k)(PT_MAX - 1)
        Next
        For pt As Integer = 0 To PT_MAX - 1
            Dim D As 베지어스플라인정보 = VGraphData(pt), X As Single = D.풍량 * ScaleX
            pts(0)(pt) = New PointF(X, D.전압 * ScaleY * GVar.정압배율)
            pts(1)(pt) = New PointF(X, D.정압 * ScaleY * GVar.정압배율)
            pts(2)(pt) = New PointF(X, D.전압효율 * ScaleY)
            pts(3)(pt) = New PointF(X, D.정압효율 * ScaleY)
            pts(4)(pt) = New PointF(X, D.축동력 * ScaleY * GVar.축동력배율 - IIf(SystemPrintSTS, 10 * ScaleY, 0))
        Next
        Dim CurveType() As Integer = {0, 1, 2, 3, 4}
        If SystemPrintSTS Then CurveType = New Integer() {-1, IIf(No = 0, 10, 11), 13, -1, 12}
        For k As Integer = IIf(EFF_ONLY, 2, 0) To IIf(EFF_ONLY, 3, 4)
            If CurveType(k) >= 0 Then DrawCurve(pts(k), New Pen(COLOR_NO, 2), graphic, PrintMode, GX, GY, ORG, CurveType(k), LineType)
        Next
        If No = 0 And RESULTINFO.풍량 > 0 Then
            ReDim ptTSystem(20)
            For pt As Integer = 0 To 20
                Dim Q As Double = VGraphData(PT_MAX - 1).풍량 * pt / 20
                ptTSystem(pt) = New PointF(Q * ScaleX, RESULTINFO.정압 * (Q / RESULTINFO.풍량) ^ 2 * ScaleY * GVar.정압배율)
            Next
            DrawCurve(ptTSystem, New Pen(Color.DarkViolet, 2), graphic, PrintMode, GX, GY, ORG, IIf(SystemPrintSTS, 14, 5), 4)
        End If
        If RESULTINFO.LIMIT_DISPLAY = 1 And No = 0 And LIMIT풍량 IsNot Nothing Then
            For Each Q As Double In LIMIT풍량
                If Q < VGraphData(0).풍량 Or Q > VGraphData(PT_MAX - 1).풍량 Then Continue For
                DrawCurve_OLD({New PointF(Q * ScaleX, 0), New PointF(Q * ScaleX, getCurvePt(Q, VGraphData, PT_MAX, True) * ScaleY * GVar.정압배율)},
                              New Pen(Color.DarkCyan, 2), graphic, PrintMode, GX, GY, ORG, 89, 4)
            Next
        End If
        If CurveName <> "" Then graphic.DrawString(CurveName, Me.Font, New SolidBrush(COLOR_NO), GX + pts(1)(0).X - ORG + X_SHIFT, GY - pts(1)(0).Y - 14 + Y_SHIFT)
    End Sub

    ''' <summary>The picked model's search range (its LIMIT_PT flows) at the curve's speed, which the full curve marks.</summary>
    Private LIMIT풍량() As Double

    ''' <summary>Takes the selected model's curve, which the search found at the model's speed (회전수), brought to SettingRPM수정 by
    ''' the fan laws, as the design data T_VGraphData(4), with the model's search range (LIMIT_PT) at the same speed; loads the
    ''' project's test sheet and draws.</summary>
    Private Sub frm_Graph_GS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim COLORS() As Color = {Color.Blue, Color.Red, Color.Green, Color.Magenta, Color.Orange, Color.Brown, Color.Purple, Color.Teal, Color.Olive, Color.Navy, Color.Gray}
        For I As Integer = 0 To penCuves.GetUpperBound(0)
            penCuves(I) = New Pen(COLORS(I), 2)
        Next
        If SettingRPM수정 <= 0 Then SettingRPM수정 = SettingRPM
        PT_MAX = 0
        If SelectedModelIndex >= 0 AndAlso SelectedModelIndex <= SearchData.GetUpperBound(0) AndAlso SearchData(SelectedModelIndex).VSplineData IsNot Nothing Then
            Dim V() As 베지어스플라인정보 = SearchData(SelectedModelIndex).VSplineData
            Dim 회전수 As Double = SearchData(SelectedModelIndex).회전수
            Dim N As Double = IIf(회전수 > 0 And SettingRPM수정 > 0, SettingRPM수정 / 회전수, 1)
            If SearchData(SelectedModelIndex).LIMIT_PT IsNot Nothing Then LIMIT풍량 = {SearchData(SelectedModelIndex).LIMIT_PT(0, 0) * N, SearchData(SelectedModelIndex).LIMIT_PT(1, 0) * N}
            PT_MAX = Math.Min(V.Length, T_VGraphData.GetUpperBound(1) + 1)
            For pt As Integer = 0 To PT_MAX - 1
                T_VGraphData(4, pt) = V(pt)
                T_VGraphData(4, pt).풍량 = V(pt).풍량 * N
                T_VGraphData(4, pt).정압 = V(pt).정압 * N ^ 2
                T_VGraphData(4, pt).축동력 = V(pt).축동력 * N ^ 3
            Next
            MAX풍량 = T_VGraphData(4, PT_MAX - 1).풍량 : MIN풍량 = T_VGraphData(4, 0).풍량
        End If
        ReDim VGraphData(Math.Max(PT_MAX - 1, 0))
        DATA_LOAD()
        Dim HISTORY As New DataTable
        Call New OleDbDataAdapter("SELECT * FROM [_TestSheetInfo_History]", PROJECT_CNN()).Fill(HISTORY)
        DataGridView.DataSource = HISTORY
        LOAD_FORM_CHK = True
        FORM_INIT = True
        DrawGraph_ALL()
    End Sub

    Private Sub frm_Graph_GS_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If FORM_INIT And Me.WindowState <> FormWindowState.Minimized Then DrawGraph_ALL()
    End Sub

    ''' <summary>A history row shows the screen image that was kept when that sheet was printed.</summary>
    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick
        If e.RowIndex < 0 OrElse Not DataGridView.Columns.Contains("화면이미지") Then Exit Sub
        Dim FILE As String = DataGridView.Rows(e.RowIndex).Cells("화면이미지").Value.ToString
        If IO.File.Exists(FILE) Then pbGraph2.BackgroundImage = Image.FromFile(FILE)
    End Sub


    ''' <summary>The report: the curves, the measurement table, and the curves by frequency when HZ그래프출력 is checked.</summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private 리포트쪽 As Integer

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        리포트쪽 = 1
        HZ_ARRAY = TB_HZ.Text.Split(","c) ' the frequencies (변경HZ) the third page draws the curves at
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The curves are drawn on the form's graphic, which in print mode is to be the page.
        graphic = e.Graphics
        PRINT_PAGE(graphic, 리포트쪽)
        리포트쪽 += 1
        e.HasMorePages = 리포트쪽 = 2 Or (리포트쪽 = 3 And HZ_PRINT.Checked)
    End Sub

End Class
End Namespace
