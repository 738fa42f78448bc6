Namespace ObnoNia
Public Module Mod_FtpNew
    Public Class FTPclient
    End Class
End Module
End Namespace
