Namespace ObnoNia
''' <summary>
''' Declares no members, so an instance has only what Object provides.
''' </summary>
Public Class ControlCaption
End Class
End Namespace
