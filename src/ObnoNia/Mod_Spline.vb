Namespace ObnoNia
''' <summary>
''' 서포트 포인트를 차례로 지나는 베지어 스플라인. 구간마다 앞뒤 점의 방향으로 조절점을 잡습니다.
''' </summary>
Public Class Mod_Spline
    Inherits Polygon

    Protected Overrides Sub MakePath(ByVal Points As PointF())
        Dim N As Integer = Points.Length
        ' N points form N-1 segments of three Bezier points each, plus the start point, giving
        ' 3(N-1)+1 entries.
        Dim Bezier(3 * (N - 1)) As PointF
        Bezier(0) = Points(0)
        For i As Integer = 0 To N - 2
            Dim P0 As PointF = Points(Math.Max(i - 1, 0)), P1 As PointF = Points(i)
            Dim P2 As PointF = Points(i + 1), P3 As PointF = Points(Math.Min(i + 2, N - 1))
            ' Each control point moves one sixth of the neighbour-to-neighbour vector; at the ends
            ' the endpoint stands in for the missing neighbour. With P0=(0,0) and P2=(6,0), the
            ' first control point lies 1 unit right of P1.
            Bezier(3 * i + 1) = New PointF(P1.X + (P2.X - P0.X) / 6, P1.Y + (P2.Y - P0.Y) / 6)
            Bezier(3 * i + 2) = New PointF(P2.X - (P3.X - P1.X) / 6, P2.Y - (P3.Y - P1.Y) / 6)
            Bezier(3 * i + 3) = P2
        Next
        _Path.AddBeziers(Bezier)
    End Sub
End Class
End Namespace
