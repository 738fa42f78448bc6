Imports System

Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' Downloads szURL to szFileName, in the shape of urlmon's URLDownloadToFileA (which this platform
    ''' lacks); it returns zero when the download succeeds.
    ''' </summary>
    Public Function URLDownloadToFile(ByVal pCaller As IntPtr, ByVal szURL As String, ByVal szFileName As String, ByVal dwResv As UInt32, ByVal lpfnCB As IntPtr) As Integer
        Try
            Using W As New System.Net.WebClient
                W.DownloadFile(szURL, szFileName)
            End Using
            Return 0
        Catch
            Return 1
        End Try
    End Function

End Module
End Namespace
