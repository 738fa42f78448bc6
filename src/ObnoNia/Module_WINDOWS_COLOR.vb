Namespace ObnoNia
''' <summary>
''' Windows 색 이름으로 고르는 콤보와 그 색의 RGB.
''' </summary>
Public Module Module_WINDOWS_COLOR
    Public Structure _WINDOWS_COLOR_RECORD
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer
    End Structure

    ''' <summary>색 이름(대소문자 무시, 예: "paleturquoise")의 RGB. 모르는 이름은 검정.</summary>
    Public Function SELECT_WINDOWS_COLOR_(ByVal 색이름 As String) As _WINDOWS_COLOR_RECORD
        Dim REC As New _WINDOWS_COLOR_RECORD
        For Each KC As KnownColor In [Enum].GetValues(GetType(KnownColor))
            If String.Equals(KC.ToString, Trim(색이름), StringComparison.OrdinalIgnoreCase) Then
                Dim C As Color = Color.FromKnownColor(KC)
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
