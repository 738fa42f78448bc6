' Declares a generic delegate for handlers that receive only a sender of type T0, with no event
' arguments.
Namespace ObnoNia
    Public Delegate Sub EventHandlerEx(Of T0)(ByVal Sender As T0)
End Namespace
