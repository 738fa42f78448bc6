Namespace ObnoNia
Public Class clsFTP
End Class
End Namespace
