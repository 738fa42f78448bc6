''' <summary>
''' The curve and unit calculations that fan selection and the data sheets rest on.
''' </summary>
Public Class CoreTests

    <Fact> Public Sub SplineGoesThroughItsKnotsAndIsStraightOnALine()
        Dim X() As Double = {0, 10, 20, 30, 40}
        Assert.Equal(400.0, getCurvePt(20, X, New Double() {0, 100, 400, 900, 1600}), 3)
        Assert.Equal(35.0, getCurvePt(15, X, New Double() {5, 25, 45, 65, 85}), 3)
        Assert.Equal(-1.0, getCurvePt(50, X, New Double() {5, 25, 45, 65, 85}))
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
