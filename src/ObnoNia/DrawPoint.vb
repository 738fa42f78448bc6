Namespace ObnoNia
Public Class DrawPoint
    Public Event LocationChanged(ByVal Sender As DrawPoint)
    Public Event VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)
End Class
End Namespace
