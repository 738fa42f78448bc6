' Computes n factorial by multiplying 2 through n, and returns 1 for 0 and 1.
Namespace ObnoNia
Module Module_추세선
    Public Function fact(ByVal n)
        If n = 1 Or n = 0 Then
            fact = 1
        Else
            fact = 1
            For i As Integer = 2 To n
                fact = fact * i
            Next
        End If
    End Function
End Module
End Namespace
