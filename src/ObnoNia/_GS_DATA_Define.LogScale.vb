' Fixed tick values for logarithmic graph axes and a min/max table, shared by the graph code.
Imports System
Imports System.IO 'Full Path, Directory, File Names
Imports System.Globalization 'ex) CultureInfo.InvariantCulture 
Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public GRAPH_TEXT As String = ""
    ''' <summary>
    ''' Rows 0 to 134, two Double columns each, for 135 rows in all.
    ''' </summary>
    Public MIN_MAX_정압_전압(,) As Double = New Double(134, 1) {}
    ''' <summary>
    ''' Holds 135 ascending values, the same count as the rows of MIN_MAX_정압_전압, with finer steps at
    ''' the low end, 0.05 below 0.8, widening to 500 above 4000.
    ''' </summary>
    Public LOG_ARRAY() As Double = New Double() {0.1, 0.15, 0.2, 0.25, 0.3, 0.35, 0.4, 0.45, 0.5, 0.55, 0.6, 0.65, 0.7, 0.75, 0.8, 0.9, 1, 1.1, 1.2, 1.3, 1.4, 1.5, 1.6, 1.7, 1.8, 1.9, 2, 2.2, 2.4, 2.6, 2.8, 3, 3.25, 3.5, 3.75, 4, 4.5, 5, 5.5, 6, 6.5, 7, 7.5, 8, 8.5, 9, 9.5, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 22, 24, 26, 28, 30, 35, 40, 45, 50, 55, 60, 65, 70, 75, 80, 85, 90, 95, 100, 120, 140, 160, 180, 200, 250, 300, 350, 400, 450, 500, 550, 600, 650, 700, 750, 800, 850, 900, 950, 1000, 1100, 1200, 1300, 1400, 1500, 1600, 1700, 1800, 1900, 2000, 2100, 2200, 2300, 2400, 2500, 2600, 2700, 2800, 2900, 3000, 3200, 3400, 3600, 3800, 4000, 4500, 5000, 5500, 6000, 6500, 7000, 7500, 8000, 8500, 9000, 9500, 10000}
    ''' <summary>
    ''' Holds 35 ascending values from 0.01 to 375.
    ''' </summary>
    Public LOG_ARRAY_축동력() As Double = New Double() {0.01, 0.05, 0.1, 0.15, 0.2, 0.3, 0.4, 0.5, 0.75, 1.1, 1.5, 2.2, 3.7, 5.5, 7.5, 11, 15, 18.5, 22, 30, 37, 45, 55, 75, 93, 110, 132, 200, 225, 250, 275, 300, 325, 360, 375}
    '
    Public X_START As Integer = 40

End Module
End Namespace
