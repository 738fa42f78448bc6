Namespace SKYENcomponents.Controls
Public Class SKYENList
    Inherits ListView
End Class
End Namespace
