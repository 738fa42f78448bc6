' Declares shared AMCA performance, noise, curve and catalog arrays; none is sized here.
Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public AMCA_성능() As _AMCA_성능
    Public AMCA_소음_D() As _AMCA_소음

    Public AMCA_CURVE() As _AMCA_CURVE
    Public AMCA_CATALOG() As _AMCA_CATALOG
End Module
End Namespace
