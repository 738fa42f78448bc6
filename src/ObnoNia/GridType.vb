' Enumerates two grid kinds as Integer values: Prpperty_Grid is 0 and Doc_Grid is 1.
Namespace ObnoNia
    Public Enum GridType As Integer
        Prpperty_Grid = 0
        Doc_Grid = 1
    End Enum
End Namespace
