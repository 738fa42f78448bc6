Namespace ObnoNia
Partial Module _GS_DATA_Define
    '환경설정 GRID LINE COLOR
    ''' <summary>
    ''' Like GRID_LINE_정압, these stay Nothing until sized with ReDim.
    ''' </summary>
End Module
End Namespace
