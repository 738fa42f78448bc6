Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' Declared in a module, so one shared instance serves all code that uses it.
    ''' </summary>
    Public _DESIGN_FAN_REC As _DESIGN_FAN_RECORD
End Module
End Namespace
