''' <summary>
''' The curve and unit calculations that fan selection and the data sheets rest on.
''' </summary>
Public Class CoreTests

    <Fact> Public Sub SplineGoesThroughItsKnotsAndIsStraightOnALine()
        Dim X() As Double = {0, 10, 20, 30, 40}
        Assert.Equal(400.0, getCurvePt(20, X, New Double() {0, 100, 400, 900, 1600}), 3)
        Assert.Equal(35.0, getCurvePt(15, X, New Double() {5, 25, 45, 65, 85}), 3)
        Assert.Equal(-1.0, getCurvePt(50, X, New Double() {5, 25, 45, 65, 85}))
        ' A longer table after a shorter one; past the last knot the end-point curve gives the last value.
        Assert.Equal(35.0, getCurvePt(15, New Double() {0, 10, 20}, New Double() {5, 25, 45}), 3)
        Assert.Equal(35.0, getCurveSYSPt(15, X, New Double() {5, 25, 45, 65, 85}), 3)
        Assert.Equal(85.0, getCurvePt_1(50, X, New Double() {5, 25, 45, 65, 85}), 3)
        ' The search's own spline (GetCPoint, 1-based, index 0 unused) is straight on a line too.
        Assert.Equal(35.0, GetCPoint(2, 15, New Double() {0, 0, 10, 20, 30, 40}, New Double() {0, 5, 25, 45, 65, 85}), 6)
    End Sub

    <Fact> Public Sub PressureAndFlowFollowTheChosenUnits()
        BASICINFO.cbommAq = "pa"
        Assert.Equal(98.0665, 정압_CON(10), 2)
        BASICINFO.cbommAq = "㎜Aq"
        Assert.Equal(10.0, 정압_CON(10))
        BASICINFO.cboCMH = "CMH"
        Assert.Equal(600.0, 풍량_CON(10, True))
        BASICINFO.cboCMH = "CMM"
        Assert.Equal(166.667, 풍량_CON(10), 3)
    End Sub

End Class
