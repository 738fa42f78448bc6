Imports SkyCombo
Imports System.IO.Ports
Imports System.ComponentModel
Imports SkylList

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Public Function Colum_NO(ByVal Col As Integer, ByVal Row As Integer) As String
        On Error GoTo L0
        ' Col must be 0 to 10 (C to M); any other value shows the error message and returns
        ' Nothing.
        Dim ArrayColum() As String = {"C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M"}
        Dim R_No As Integer
        ' Example: Col 2, Row 3 gives "E18".
        R_No = Row + 15
        Colum_NO = ArrayColum(Col) & R_No

L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

End Class
End Namespace
