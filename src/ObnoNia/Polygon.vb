Namespace ObnoNia
Public Class Polygon
End Class
End Namespace
