Namespace SkyComboBox_
''' <summary>
''' Subclasses ComboBox without adding members, so it behaves exactly like ComboBox.
''' </summary>
Public Class SkyComboBox
    Inherits ComboBox
End Class
End Namespace
