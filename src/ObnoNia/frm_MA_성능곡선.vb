Namespace ObnoNia
''' <summary>
''' The performance curve sheet that goes with the approval documents (a quotation's, an order line's): the selected model's
''' curve (its base points, read as the search reads them) brought from BaseRPM to SettingRPM by the fan laws (Q ~ n, P ~ n²,
''' kW ~ n³), drawn as the program draws its curves: the grid with its efficiency, shaft power, pressure and flow scales
''' (ScalePreset, DrawCurveGrid), then the static pressure, shaft power and static efficiency (DrawCurve); printed through
''' PrintDocument1.
''' </summary>
Public Class frm_MA_성능곡선
    Inherits System.Windows.Forms.Form

    Public BaseRPM As Double
    Public SettingRPM As Double
    Friend WithEvents PrintDocument1 As New Drawing.Printing.PrintDocument

    Public Sub New()
        Me.Size = New Size(760, 640)
    End Sub

    ''' <summary>The sheet with its top left at (LEFT, TOP): the title, then the curves in a W x H area (the report's 700 x 550 when
    ''' PRT), moved there by X_SHIFT / Y_SHIFT as the report moves its curves.</summary>
    Private Sub DrawSheet(ByVal G As Graphics, ByVal LEFT As Integer, ByVal TOP As Integer, ByVal W As Integer, ByVal H As Integer, ByVal PRT As Boolean)
        G.DrawString(Me.Text & "  " & RESULTINFO.ModelName & "  " & SettingRPM & " rpm", New Font("Arial", 10), Brushes.Black, LEFT, TOP)
        If SelectedModelIndex < 0 OrElse SelectedModelIndex > SearchData.GetUpperBound(0) Then Exit Sub
        Dim D As 검색정보 = SearchData(SelectedModelIndex), CNT As Integer
        GetBaseSPLINE(CurFanInfo.FanNo, D.Modelno, CNT, "FULL", IIf(D.날개각도 > 0, -1, D.Model))
        If SplineData Is Nothing OrElse SplineData.Length < 2 Then Exit Sub
        Dim N As Double = IIf(BaseRPM > 0 And SettingRPM > 0, SettingRPM / BaseRPM, 1)
        Dim V(SplineData.Length - 1) As 베지어스플라인정보, MAXQ, MAXP, MAXK As Double
        For I As Integer = 0 To V.Length - 1
            V(I).풍량 = SplineData(I).풍량 * N : V(I).정압 = SplineData(I).정압 * N ^ 2 : V(I).축동력 = SplineData(I).축동력 * N ^ 3
            If V(I).축동력 > 0 Then V(I).정압효율 = V(I).풍량 * V(I).정압 / 6120 / V(I).축동력 * 100
            MAXQ = Math.Max(MAXQ, V(I).풍량) : MAXP = Math.Max(MAXP, V(I).정압) : MAXK = Math.Max(MAXK, V(I).축동력)
        Next
        If MAXQ <= 0 Then Exit Sub
        ' The scales of the curve window and its report (frm_Graph_GS.DrawGraph_ALL).
        Dim ScaleX As Double = (W - 120) / (MAXQ * 1.1), ScaleY As Double = (H - 50) / 170
        If PRT Then H = 550 : ScaleX = 600 / (MAXQ * 1.1) : ScaleY = 2500 / 850
        Dim GVar As GraphControlVar = ScalePreset(MAXQ, MAXP, MAXK, False, False, False, -1)
        X_SHIFT = LEFT : Y_SHIFT = TOP + 20
        DrawCurveGrid(G, PRT, H, W, GVar, ScaleX, ScaleY, 0, 120, H - 40)
        Dim pts()() As PointF = frm_QA_시험성적서_실테스트.곡선점(V, V.Length - 1, ScaleX, ScaleY, GVar)
        DrawCurve(pts(0), New Pen(Color.Blue, 2), G, PRT, 120, H - 40, 0, 31)
        DrawCurve(pts(2), New Pen(Color.Red, 2), G, PRT, 120, H - 40, 0, 34)
        DrawCurve(pts(3), New Pen(Color.Green, 2), G, PRT, 120, H - 40, 0, 33)
        X_SHIFT = 0 : Y_SHIFT = 0
    End Sub

    Private Sub frm_MA_성능곡선_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        DrawSheet(e.Graphics, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height - 20, False)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawSheet(e.Graphics, e.MarginBounds.Left \ 2, e.MarginBounds.Top, 700, 550, True)
    End Sub
End Class
End Namespace
