Namespace ObnoNia
''' <summary>
''' 서포트 포인트를 지나는 자연 3차 스플라인(X 가 커지는 순서). 1 픽셀마다 점을 찍어 경로를 만듭니다.
''' </summary>
Public Class CubicSpline
    Inherits Polygon

    ''' <summary>
    ''' Sorts the points by X and keeps distinct X values, then samples the spline at steps of 1
    ''' from the first X to the last and adds the samples to _Path as connected lines.
    ''' </summary>
    Protected Overrides Sub MakePath(ByVal Points As PointF())
        Dim X As New List(Of Double), Y As New List(Of Double)
        For Each P As PointF In Points.OrderBy(Function(Q) Q.X)
            ' 같은 X 의 점은 처음 것만 씁니다.
            If X.Count = 0 OrElse P.X > X(X.Count - 1) Then X.Add(P.X) : Y.Add(P.Y)
        Next
        ' With fewer than two distinct X values there is no interval to interpolate, so the path
        ' is left unchanged.
        If X.Count < 2 Then Exit Sub
        Dim M As Double() = SecondDerivatives(X.ToArray(), Y.ToArray())
        Dim Curve As New List(Of PointF)
        Dim K As Integer = 0
        Dim PX As Double = X(0)
        Do
            ' The final step is clamped to the last X so the curve ends exactly on the last point;
            ' for X from 0 to 2.5 the samples are 0, 1, 2 and 2.5.
            If PX > X(X.Count - 1) Then PX = X(X.Count - 1)
            ' PX only rises, so K only moves forward; it stops at Count-2, which keeps K+1 a valid
            ' index for Evaluate.
            Do While K < X.Count - 2 AndAlso PX > X(K + 1)
                K += 1
            Loop
            Curve.Add(New PointF(CSng(PX), CSng(Evaluate(X, Y, M, K, PX))))
            If PX >= X(X.Count - 1) Then Exit Do
            PX += 1
        Loop
        If Curve.Count > 1 Then _Path.AddLines(Curve.ToArray())
    End Sub

    ''' <summary>자연 스플라인의 2차 미분값(양 끝은 0). 삼중대각 방정식을 풉니다.</summary>
    Public Shared Function SecondDerivatives(ByVal X As Double(), ByVal Y As Double()) As Double()
        Dim N As Integer = X.Length
        Dim M(N - 1) As Double, U(N - 1) As Double
        For i As Integer = 1 To N - 2
            ' The forward sweep of the tridiagonal solve; M temporarily holds the elimination
            ' factors and U holds the reduced right-hand side.
            Dim Sig As Double = (X(i) - X(i - 1)) / (X(i + 1) - X(i - 1))
            Dim P As Double = Sig * M(i - 1) + 2
            M(i) = (Sig - 1) / P
            U(i) = (Y(i + 1) - Y(i)) / (X(i + 1) - X(i)) - (Y(i) - Y(i - 1)) / (X(i) - X(i - 1))
            U(i) = (6 * U(i) / (X(i + 1) - X(i - 1)) - Sig * U(i - 1)) / P
        Next
        ' M(0) stays 0 because the forward loop starts at 1, and back-substitution gives
        ' M(0)*M(1)+U(0) = 0, so both ends have zero curvature.
        M(N - 1) = 0
        For i As Integer = N - 2 To 0 Step -1
            M(i) = M(i) * M(i + 1) + U(i)
        Next
        Return M
    End Function

    Private Shared Function Evaluate(ByVal X As List(Of Double), ByVal Y As List(Of Double), ByVal M As Double(), ByVal K As Integer, ByVal PX As Double) As Double
        Dim H As Double = X(K + 1) - X(K)
        ' A falls from 1 to 0 and B rises from 0 to 1 across the interval; at PX = X(K), A is 1
        ' and B is 0, so the result is exactly Y(K).
        Dim A As Double = (X(K + 1) - PX) / H, B As Double = (PX - X(K)) / H
        Return A * Y(K) + B * Y(K + 1) + ((A ^ 3 - A) * M(K) + (B ^ 3 - B) * M(K + 1)) * H * H / 6
    End Function
End Class
End Namespace
