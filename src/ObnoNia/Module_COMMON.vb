Imports System.Data.OleDb

Namespace ObnoNia
''' <summary>
''' Numbers for the drawing register [제작도면]: a new drawing number, or the next revision of one.
''' </summary>
Module Module_COMMON

    ''' <summary>
    ''' With an empty number, returns the next free drawing number yyMM and four digits (the
    ''' month's highest plus one, 0001 for the first). With a number, returns its next revision
    ''' (highest REVISION plus one, "0" when the number has none yet).
    ''' </summary>
    Public Function GET_도면번호(ByVal 도면번호 As String) As String
        Dim CMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim RESULT As String = ""
        If 도면번호 <> "" Then
            CMD = New OleDbCommand("SELECT MAX([REVISION]) AS REV FROM [제작도면] WHERE [도면번호] = ?", PROJECT_CNN())
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            DR = CMD.ExecuteReader
            RESULT = "0"
            If DR.Read Then
                If Not IsDBNull(DR("REV")) Then RESULT = CStr(Val(DR("REV")) + 1)
            End If
            DR.Close()
            Return RESULT
        End If
        Dim 앞자리 As String = Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00")
        CMD = New OleDbCommand("SELECT MAX([도면번호]) AS NO FROM [제작도면] WHERE [도면번호] LIKE ?", PROJECT_CNN())
        CMD.Parameters.AddWithValue("@도면번호", 앞자리 & "____")
        DR = CMD.ExecuteReader
        RESULT = 앞자리 & "0001"
        If DR.Read Then
            If Not IsDBNull(DR("NO")) Then RESULT = 앞자리 & Format((Val(Mid(DR("NO"), 5, 4)) + 1) Mod 10000, "0000")
        End If
        DR.Close()
        Return RESULT
    End Function

End Module
End Namespace
