' Loads the selected model's test spline points, builds a temperature-corrected copy of them and
' draws fan performance curves on a picture box or on a print graphics surface. The Load handler
' sets Set_Temp from BASICINFO, fills T_VGraphData and then triggers drawing and display.
' DrawGraph chooses the target box and origin, draws the grid only on the first call (No = 0),
' then hands off to CurveProcess. ScaleX, ScaleY, OrgX, GVar and graphic are shared fields passed
' to both grid and curve drawing.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents CB_AT As System.Windows.Forms.CheckBox

#Region "Variable Define"

    Dim 정보목록_table As New DataTable
    Public SetRPM(1) As Double
    Public penCuves(5) As Pen
    Public Set_Temp As Double
    Public printGRP As Graphics
    Dim Print_Mode As Boolean
    Dim VGraphData() As 베지어스플라인정보
    ''' <summary>
    ''' First index selects a curve set (0 to 5) and second a point, so each set holds at most 31
    ''' points.
    ''' </summary>
    Dim T_VGraphData(5, 30) As 베지어스플라인정보
    Dim P_VGraphData(3, 30) As 베지어스플라인정보
    Dim PT_MAX As Integer
    Dim ScaleX As Double = 1
    Dim ScaleY As Double = 1
    Dim OrgX As Double = 0
    Dim graphic As Graphics
    Dim GX, GY As Single
    Dim GVar As GraphControlVar
    Dim color1, color2, color3, color4, color5 As Color
    Dim CHK(4) As Integer
    Dim FORM_INIT As Boolean = False
    Dim Test_RPM(30) As Integer
    Dim Test_VOLT(30) As Double
    Dim LOAD_FORM_CHK As Boolean = False
    Dim GASU_PT(9) As Double
    Dim TITLE_STR(2) As String
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frm_Grahp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GASU_PT(0) = 0.1
        GASU_PT(1) = 0.05
        GASU_PT(2) = -0.05
        GASU_PT(3) = 0.04
        GASU_PT(4) = 0.02
        GASU_PT(5) = 0.01
        GASU_PT(6) = 0.03
        GASU_PT(7) = -0.04
        GASU_PT(8) = 0
        GASU_PT(9) = 0.05

        ' A custom temperature is used only when TempCheck is "At", the value is not "20" and it
        ' is numeric. For example, "At" with "35" gives 35 and a checked box, while "At" with
        ' "abc" falls back to 20.
        If BASICINFO.TempCheck = "At" And BASICINFO.Temperature <> "20" Then
            If IsNumeric(BASICINFO.Temperature) Then
                Set_Temp = BASICINFO.Temperature
                CB_AT.Checked = True
            Else
                Set_Temp = 20
                CB_AT.Checked = False
            End If
        Else

            Set_Temp = 20
            CB_AT.Checked = False
        End If

        VSplineData = SearchData(SelectedModelIndex).VTSplineData

        PT_MAX = VSplineData.Length

        ' The upper bound PT_MAX gives PT_MAX + 1 elements, so CurveProcess's Math.Min against
        ' Length still yields PT_MAX - 1 as the last index.
        ReDim VGraphData(PT_MAX)

        DATA_LOAD()

        pbGraph.Dock = DockStyle.Fill
        pbGraph2.Visible = False

        Print_Mode = False


        ' Slots 0, 4 and 5 keep the raw spline points, while slot 1 is recomputed with static
        ' pressure and shaft power scaled by the same TEMP_CONVERT factor.
        For Num As Integer = 0 To PT_MAX - 1
            T_VGraphData(0, Num) = VSplineData(Num)
            T_VGraphData(4, Num) = VSplineData(Num)
            T_VGraphData(5, Num) = VSplineData(Num)
            T_VGraphData(1, Num) = T_VGraphData(0, Num)
            T_VGraphData(1, Num).정압 = T_VGraphData(1, Num).정압 * TEMP_CONVERT(Set_Temp)
            T_VGraphData(1, Num).축동력 = T_VGraphData(1, Num).축동력 * TEMP_CONVERT(Set_Temp)
            ' Dynamic pressure is rebuilt from flow and the test tube value, and total pressure is
            ' static plus dynamic.
            T_VGraphData(1, Num).동압 = CalcDynamicPress(T_VGraphData(1, Num).풍량, Val(TestTube.Text), 0)
            T_VGraphData(1, Num).전압 = T_VGraphData(1, Num).정압 + T_VGraphData(1, Num).동압
            ' Efficiency is air power over shaft power. For example, flow 612 and pressure 10 give
            ' 6120 / 6120 = 1, and with shaft power 2 that is 50 percent. Zero shaft power yields
            ' Infinity or NaN rather than an exception.
            T_VGraphData(1, Num).전압효율 = (T_VGraphData(1, Num).풍량 * T_VGraphData(1, Num).전압) / (102 * 60) / (T_VGraphData(1, Num).축동력) * 100
            T_VGraphData(1, Num).정압효율 = (T_VGraphData(1, Num).풍량 * T_VGraphData(1, Num).정압) / (102 * 60) / (T_VGraphData(1, Num).축동력) * 100
            T_VGraphData(1, Num).공기동력전압 = (T_VGraphData(1, Num).풍량 * T_VGraphData(1, Num).전압) / (102 * 60)
            T_VGraphData(1, Num).공기동력정압 = (T_VGraphData(1, Num).풍량 * T_VGraphData(1, Num).정압) / (102 * 60)
        Next
        color1 = Color.Yellow
        color2 = Color.Cyan
        color3 = Color.White
        color4 = Color.Red
        color5 = Color.Coral



        penCuves(0) = New Pen(color1)
        penCuves(1) = New Pen(color2)
        penCuves(2) = New Pen(color3)
        penCuves(3) = New Pen(color4)
        penCuves(4) = New Pen(color5)

        FORM_INIT = True
        DrawGraph_ALL()
        LOAD_FORM_CHK = True
        GET_RPM_EDIT()
        DATA_DISP()

    End Sub

    Public Sub DrawGraph(ByVal pBox_Name As String, ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer, Optional ByVal No As Integer = 0, Optional ByVal EFF_ONLY As Boolean = False)

        Dim TotPT As Integer = PT_MAX


        Dim pbGR As New PictureBox
        If pBox_Name = "pbGraph" Then pbGR = pbGraph Else pbGR = pbGraph2

        GX = 120
        ' GY sits 40 pixels above the bottom of pbGraph even when drawing into pbGraph2. In print
        ' mode it is fixed at 510 and drawing goes to printGRP.
        GY = pbGraph.Height - 40

        If Print_Mode Then
            GY = 510
            graphic = printGRP
        End If

        If pbGR.Name = "pbGraph" Then
            ' The grid is drawn only for No = 0, so later calls with other numbers overlay their
            ' curves on the existing grid.
            If No = 0 Then
                DrawCurveGrid(graphic, Print_Mode, pbGR, GVar, ScaleX, ScaleY, OrgX, GX, GY, "20 [℃] 설계온도조건")
            End If
            CurveProcess(PrintMode, COLOR_NO, LineType, EFF_ONLY)

        Else

            If No = 0 Then
                DrawCurveGrid(graphic, Print_Mode, pbGR, GVar, ScaleX, ScaleY, 0, GX, GY, "20 [℃] 설계온도조건")
            End If
            CurveProcess(PrintMode, COLOR_NO, LineType, EFF_ONLY)
        End If

    End Sub
    ' 시험점(VGraphData, PT_MAX개)의 정압, 전압, 축동력, 정압효율 곡선. EFF_ONLY이면 효율 곡선만.
    Sub CurveProcess(ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer, ByVal EFF_ONLY As Boolean)
        ' Points of one flow only give no flow scale: nothing to draw.
        If Double.IsInfinity(ScaleX) OrElse Double.IsNaN(OrgX) Then Exit Sub
        Dim N As Integer = Math.Min(PT_MAX, VGraphData.Length) - 1
        If N < 1 Then Exit Sub
        Dim pts()() As PointF = frm_QA_시험성적서_실테스트.곡선점(VGraphData, N, ScaleX, ScaleY, GVar)
        Dim aPen As New Pen(COLOR_NO)
        ' k runs from 0 to 3, giving four curves. EFF_ONLY starts at 3, so only the last curve is
        ' drawn.
        For k As Integer = IIf(EFF_ONLY, 3, 0) To 3
            DrawCurve(pts(k), aPen, graphic, PrintMode, GX, GY, OrgX, k, LineType)
        Next
    End Sub

    ' 시험점의 회전수(Test_RPM)를 풍량에 따라 그림 아래쪽 40%에 그린다.
    Sub RPMCurv()
        Dim N As Integer = PT_MAX - 1
        If N < 1 Then Exit Sub
        Dim MAX_RPM As Double = 0, MIN_RPM As Double = Double.MaxValue
        For i As Integer = 0 To N
            MAX_RPM = Math.Max(MAX_RPM, Test_RPM(i))
            MIN_RPM = Math.Min(MIN_RPM, Test_RPM(i))
        Next
        ' Equal maximum and minimum would divide by zero below, so nothing is drawn in that case.
        If MAX_RPM <= MIN_RPM Then Exit Sub
        Dim pts(N) As PointF
        For i As Integer = 0 To N
            ' RPM is normalised into the lower 40 percent of the box height. For example, with a
            ' range of 1700 to 1800, 1750 maps to 0.5 × 0.4 = 0.2 of the height. X uses the raw
            ' flow from slot 0.
            pts(i) = New PointF(T_VGraphData(0, i).풍량 * ScaleX, (Test_RPM(i) - MIN_RPM) / (MAX_RPM - MIN_RPM) * pbGraph.Height * 0.4)
        Next
        DrawCurve(pts, New Pen(Color.Blue), graphic, Print_Mode, GX, GY, OrgX, 4, 1)
    End Sub

End Class
End Namespace
