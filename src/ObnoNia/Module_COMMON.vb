Namespace ObnoNia
''' <summary>
''' Numbers of the production drawings in [제작도면].
''' </summary>
Module Module_COMMON

    ''' <summary>
    ''' With an empty number: the next production drawing number, yyMM and a four-digit counter
    ''' after the highest number of the month. With a drawing number: its next revision.
    ''' </summary>
    Public Function GET_도면번호(ByVal 도면번호 As String) As String
        Dim CMD As OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader
        Dim 년월 As String = Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00")

        If 도면번호 <> "" Then
            CMD = New OleDb.OleDbCommand("SELECT [REVISION] FROM [제작도면] WHERE [도면번호] = ?", PROJECT_CNN)
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            Dim REVISION As Integer = -1
            RS = CMD.ExecuteReader
            Do While RS.Read
                If Not IsDBNull(RS.Item(0)) AndAlso Val(RS.Item(0)) > REVISION Then REVISION = Val(RS.Item(0))
            Loop
            RS.Close()
            Return CStr(REVISION + 1)
        End If

        CMD = New OleDb.OleDbCommand("SELECT [도면번호] FROM [제작도면] WHERE [도면번호] > ? AND LEN([도면번호]) = 8 ORDER BY [도면번호] DESC", PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", 년월)
        RS = CMD.ExecuteReader
        GET_도면번호 = 년월 & "0001"
        If RS.Read AndAlso Mid(RS.Item(0).ToString, 1, 4) = 년월 Then
            GET_도면번호 = 년월 & Format((Val(Mid(RS.Item(0).ToString, 5)) + 1) Mod 10000, "0000")
        End If
        RS.Close()
    End Function

End Module
End Namespace
