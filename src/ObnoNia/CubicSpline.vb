Namespace ObnoNia
Public Class CubicSpline
End Class
End Namespace
