Namespace _ObnoNia
Partial Module _GS_DATA_Define
    '오디오하물
    Private SOUND_IDX_CHECK As Integer

End Module
End Namespace
