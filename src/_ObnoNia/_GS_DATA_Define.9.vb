Namespace _ObnoNia
Partial Module _GS_DATA_Define
    Public _DESIGN_FAN_REC As _DESIGN_FAN_RECORD
    Public USER_INFO As _GS_USER_INFO
    ''' <summary>
    ''' Unsized arrays; they stay Nothing until ReDim gives them bounds.
    ''' </summary>
    Public FAN_DIRECTION_MOTOR_REC() As FAN_DIRECTION_MOTOR_RECORD
    Public DEFAULT_OPTION_REC() As _OPTION_RECORD
End Module
End Namespace
