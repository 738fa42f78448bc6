Imports System.Data.OleDb
Namespace ObnoNia
Public Module Module_COMMON
    ''' <summary>
    ''' 도면번호가 비었으면 새 도면번호(년월 yyMM + 4자리 순번, 예: 26120013)를, 있으면 그 도면의 다음
    ''' REVISION 을 [제작도면] 에서 구합니다.
    ''' </summary>
    Public Function GET_도면번호(ByVal 도면번호 As String) As String
        Dim CMD As OleDbCommand
        If 도면번호 <> "" Then
            CMD = New OleDbCommand("SELECT MAX([REVISION]) FROM [제작도면] WHERE [도면번호] = ?", PROJECT_CNN)
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            Dim REV As Object = CMD.ExecuteScalar()
            If REV Is Nothing OrElse IsDBNull(REV) Then Return "0"
            Return CStr(Val(REV.ToString) + 1)
        End If
        Dim 앞자리 As String = Format(Now, "yyMM")
        CMD = New OleDbCommand("SELECT MAX([도면번호]) FROM [제작도면] WHERE [도면번호] LIKE ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", 앞자리 & "%")
        Dim LAST As Object = CMD.ExecuteScalar()
        Dim 순번 As Integer = 1
        If LAST IsNot Nothing AndAlso Not IsDBNull(LAST) Then 순번 = Val(Mid(LAST.ToString, 5, 5)) + 1
        Return 앞자리 & Format(순번, "0000")
    End Function

    Public Structure _WINDOWS_COLOR_RECORD
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer
    End Structure

    ''' <summary>색 이름(대소문자 무시, 예: "paleturquoise")의 RGB. 모르는 이름은 검정.</summary>
    Public Function SELECT_WINDOWS_COLOR_(ByVal 색이름 As String) As _WINDOWS_COLOR_RECORD
        Dim REC As New _WINDOWS_COLOR_RECORD
        For Each NAME As String In [Enum].GetNames(GetType(KnownColor))
            If String.Equals(NAME, Trim(색이름), StringComparison.OrdinalIgnoreCase) Then
                Dim C As Color = Color.FromKnownColor(CType([Enum].Parse(GetType(KnownColor), NAME), KnownColor))
                REC.R = C.R : REC.G = C.G : REC.B = C.B
            End If
        Next
        Return REC
    End Function

    ''' <summary>콤보에 Windows 색 이름들(시스템 색 제외)을 채웁니다.</summary>
    Public Sub _WINDOWS_COLOR_T_INIT(ByVal CB As ComboBox)
        CB.Items.Clear()
        For Each KC As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim C As Color = Color.FromKnownColor(KC)
            If Not C.IsSystemColor AndAlso C.A = 255 Then CB.Items.Add(C.Name)
        Next
    End Sub
End Module
End Namespace
