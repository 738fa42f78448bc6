Namespace ObnoNia
Public Module Module_AMCA_CALCULATION
    Public Structure _AMCA_PERFORM_STRUCT
    End Structure
    Public Structure _AMCA_CATALOG_MASTER_STRUCT
    End Structure
    Public Class AMCA_성능_CACULATION
    End Class
End Module
End Namespace
