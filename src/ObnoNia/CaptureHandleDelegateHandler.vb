' Declares a delegate type for functions that turn an IntPtr handle into a Bitmap.
Namespace ObnoNia
    Public Delegate Function CaptureHandleDelegateHandler(ByVal handle As IntPtr) As Bitmap
End Namespace
