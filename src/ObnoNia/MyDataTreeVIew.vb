Namespace ObnoNia
Public Class MyDataTreeVIew
End Class
End Namespace
