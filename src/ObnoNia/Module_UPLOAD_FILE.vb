Namespace ObnoNia
Public Module Module_UPLOAD_FILE
    Public Class My_UPLOAD_첨부화일
    End Class
End Module
End Namespace
