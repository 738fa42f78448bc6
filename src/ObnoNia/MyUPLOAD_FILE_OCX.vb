Namespace ObnoNia
Public Class MyUPLOAD_FILE_OCX
    Inherits UserControl
End Class
End Namespace
