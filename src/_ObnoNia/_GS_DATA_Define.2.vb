Imports System

Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' ANSI entry point of the urlmon download call; it returns zero when the download succeeds.
    ''' </summary>
    Public Declare Function URLDownloadToFile Lib "urlmon" Alias "URLDownloadToFileA" (ByVal pCaller As IntPtr, ByVal szURL As String, ByVal szFileName As String, ByVal dwResv As UInt32, ByVal lpfnCB As IntPtr) As Integer

End Module
End Namespace
