Namespace ObnoNia
''' <summary>
''' An empty value type in ObnoNia that declares no fields or methods.
''' </summary>
Public Structure _IsoDATA
End Structure
End Namespace
