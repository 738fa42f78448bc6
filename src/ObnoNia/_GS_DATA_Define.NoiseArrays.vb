' Shared noise table, sized 12 by 11, a 101-entry string array and motor kW values.
Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public Noise_Array(11, 10) As Double
    Public NonNameValue(100) As String
    Public MotorKW() As Double

End Module
End Namespace
