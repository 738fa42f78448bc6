' Declares a contract over IDisposable items: a generic Add that returns its item, a by-reference
' Exchange, DisposeAll and an IsDisposed flag.
Namespace ObnoNia
    Public Interface IDisposer
        Function Add(Of T As IDisposable)(ByVal Item As T) As T
        Sub Exchange(Of T As IDisposable)(ByRef Old As T, ByVal [New] As T)
        Sub DisposeAll()
        ReadOnly Property IsDisposed As Boolean
    End Interface
End Namespace
