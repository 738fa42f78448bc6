Namespace ObnoNia
''' <summary>
''' An empty window type that adds nothing to the Form it inherits.
''' </summary>
Public Class frmSearchHelp
    Inherits Form
End Class
End Namespace
