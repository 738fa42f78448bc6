Namespace ObnoNia
Partial Module _GS_DATA_Define
    '오디오하물

End Module
End Namespace
