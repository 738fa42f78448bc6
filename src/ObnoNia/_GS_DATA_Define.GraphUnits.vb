' Shared graph settings: unit strings and ratio, shift offsets, spline data, shaft power
' multipliers and limits, and a direct-print flag.
Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public CMM_STR As String
    Public mmAq_STR As String
    Public 풍량단위비율() As Double = New Double(1) {}
    Public 축동력_LOG(20) As Double '배속방식만 사용함 ''' 축동력 계산 배율 선택
    Public X_SHIFT As Single = 0
    Public Y_SHIFT As Single = 0
    Public DGraphData As 베지어스플라인정보
    ''' <summary>
    ''' Sized (1, 1), a 2 by 2 table.
    ''' </summary>
    Public 축동력배율(1, 1) As Double
    Public MARK_Biyool As Double = 7.5
    Public 축동력MAX_CATALOG As Double
    Public PRINT_DIRECT_IMAGE As Boolean = False
End Module
End Namespace
