' Declares the public class frm_표준BOM관리 in namespace ObnoNia, with an empty body.
Namespace ObnoNia
Public Class frm_표준BOM관리

End Class
End Namespace
