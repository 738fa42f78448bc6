Namespace ObnoNia
''' <summary>
''' The performance curve sheet that goes with a quotation's approval documents: the selected model's curve brought from
''' BaseRPM to SettingRPM by the fan laws (Q ~ n, P ~ n², kW ~ n³), printed through PrintDocument1.
''' </summary>
Public Class frm_MA_성능곡선
    Inherits System.Windows.Forms.Form

    Public BaseRPM As Double
    Public SettingRPM As Double
    Friend WithEvents PrintDocument1 As New Drawing.Printing.PrintDocument

    Public Sub New()
        Me.Size = New Size(700, 560)
    End Sub

    Private Sub DrawSheet(ByVal G As Graphics, ByVal R As Rectangle)
        G.DrawString(Me.Text & "  " & RESULTINFO.ModelName & "  " & SettingRPM & " rpm", New Font("Arial", 10), Brushes.Black, R.Left, R.Top)
        Dim BOX As New Rectangle(R.Left + 20, R.Top + 30, R.Width - 40, R.Height - 60)
        G.DrawRectangle(Pens.Black, BOX)
        If SplineData Is Nothing OrElse SplineData.Length < 2 Then Exit Sub
        Dim N As Double = IIf(BaseRPM > 0 And SettingRPM > 0, SettingRPM / BaseRPM, 1)
        Dim MAXQ, MAXP As Double
        For Each P As SplineInfo In SplineData
            MAXQ = Math.Max(MAXQ, P.풍량 * N) : MAXP = Math.Max(MAXP, P.정압 * N ^ 2)
        Next
        If MAXQ <= 0 Or MAXP <= 0 Then Exit Sub
        Dim PTS(SplineData.Length - 1) As PointF
        For I As Integer = 0 To SplineData.Length - 1
            PTS(I) = New PointF(BOX.Left + SplineData(I).풍량 * N / MAXQ / 1.1 * BOX.Width, BOX.Bottom - SplineData(I).정압 * N ^ 2 / MAXP / 1.1 * BOX.Height)
        Next
        G.DrawLines(New Pen(Color.Blue, 2), PTS)
    End Sub

    Private Sub frm_MA_성능곡선_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        DrawSheet(e.Graphics, Me.ClientRectangle)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        DrawSheet(e.Graphics, e.MarginBounds)
    End Sub
End Class
End Namespace
