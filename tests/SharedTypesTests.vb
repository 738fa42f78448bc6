''' <summary>
''' The AMCA calculation, through the program code that uses it.
''' </summary>
Public Class SharedTypesTests
    Implements IDisposable

    ' The AMCA tests set the program's module state; later tests find it as the program starts.
    Public Sub Dispose() Implements IDisposable.Dispose
        AMCA_성능_M = New AMCA_MASTER
        AMCA_소음_M = New AMCA_MASTER
        AMCA_SEARCH = Nothing
        AMCA_소음_D = Nothing
        DATA_CONVERSION_SET("")
    End Sub

    Private Sub SetTest(ByVal 시험날개경 As String)
        AMCA_성능_M = New AMCA_MASTER With {.AMCA_NO = "T1", .RPM = "1000", .InletArea_dia_mm = 시험날개경}
        AMCA_소음_M = New AMCA_MASTER With {.AMCA_NO = "T1", .RPM_SOUND = "1000", .InletArea_dia_mm = 시험날개경}
        AMCA_SEARCH = {New _AMCA_SEARCH With {.풍량 = 1, .정압 = 1000, .축동력 = 2000, .ETAT = 0.6, .ETAS = 0.55},
                       New _AMCA_SEARCH With {.풍량 = 2, .정압 = 800, .축동력 = 2500, .ETAT = 0.7, .ETAS = 0.6},
                       New _AMCA_SEARCH With {.풍량 = 3, .정압 = 500, .축동력 = 2800, .ETAT = 0.65, .ETAS = 0.5}}
        AMCA_소음_D = {New _AMCA_소음 With {.풍량 = 1, .lwa = 80, .S_1K = 70}, New _AMCA_소음 With {.풍량 = 3, .lwa = 90, .S_1K = 74}}
        CurFanInfo = New FanInfo With {.FanDetailName = "", .FanTypeName = "SIROCCO"}
        TempData.풍량지정 = 0
    End Sub

    <Fact> Public Sub AmcaPointsFollowTheFanLawsInTheSearch()
        SetTest("500")
        SearchSPLINE(0, 2000, 2, 1000, 0, 0, 500)
        ' Twice the speed: flow ×2 (m³/s → m³/min), pressure ×4 (Pa → mmAq), power ×8 (W → kW).
        Assert.Equal(120.0, VSplineData(0).풍량)
        Assert.Equal(407.9, VSplineData(0).정압)
        Assert.Equal(16.0, VSplineData(0).축동력)
        Assert.Equal(70.0, VSplineData(1).전압효율, 6)
        ' Twice the impeller as well: flow ×8, pressure ×4, power ×32 more.
        SearchSPLINE(0, 2000, 2, 1000, 0, 0, 1000)
        Assert.Equal(960.0, VSplineData(0).풍량)
        Assert.Equal(1631.5, VSplineData(0).정압)
        Assert.Equal(512.0, VSplineData(0).축동력)
    End Sub

    <Fact> Public Sub AmcaSoundIsTakenAtTheFlowAndScaledBySpeed()
        SetTest("500")
        TempData.풍량 = 240
        Dim SOUND() As Double = Nothing
        Assert.True(GET_AMCA_SOUND(-1, 2000, 500, SOUND))
        ' 240 m³/min at 2000 rpm is 2 m³/s at the test speed: halfway, 85 dB, +50·log10(2).
        Assert.Equal(85 + 50 * Math.Log10(2), SOUND(8), 6)
        Assert.Equal(72 + 50 * Math.Log10(2), SOUND(4), 6)
        AMCA_소음_M.AMCA_NO = ""
        Assert.False(GET_AMCA_SOUND(-1, 2000, 500, SOUND))
    End Sub

End Class
