Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public _DESIGN_FAN_REC As _DESIGN_FAN_RECORD
    ''' <summary>
    ''' Unsized arrays; they stay Nothing until ReDim gives them bounds.
    ''' </summary>
End Module
End Namespace
