Namespace ObnoNia
Public Class Mod_Spline
End Class
End Namespace
