Namespace _ObnoNia
Partial Module _GS_DATA_Define
    '환경설정 GRID LINE COLOR
    Public GRID_LINE_정압() As GRID_LINE_RECORD
    ''' <summary>
    ''' Like GRID_LINE_정압, these stay Nothing until sized with ReDim.
    ''' </summary>
    Public GRID_LINE_축동력() As GRID_LINE_RECORD
    Public GRID_LINE_풍량() As GRID_LINE_RECORD
    Public GRID_LINE_풍량_그래프() As GRID_LINE_RECORD
End Module
End Namespace
