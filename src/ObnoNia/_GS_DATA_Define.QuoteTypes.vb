Namespace ObnoNia
Partial Module _GS_DATA_Define
    '견적서 공종
    Public _견적서_공종_REC() As _견적서_공종
End Module
End Namespace
