Namespace SkyCalendar_NS
Public Class SkyCalendar
End Class
End Namespace
