Namespace ObnoNia
''' <summary>Comparison 을 IComparer 로 바꿔 List.BinarySearch 에 넘깁니다.</summary>
Public Module IComparableX
    Public Function ToComparer(Of T)(ByVal Compare As Comparison(Of T)) As IComparer(Of T)
        Return Comparer(Of T).Create(Compare)
    End Function
    ''' <summary>AddressOf 로 넘길 때(형식을 추론할 수 없으므로) 서포트 포인트 비교.</summary>
    Public Function ToComparer(ByVal Compare As Comparison(Of DrawPoint)) As IComparer(Of DrawPoint)
        Return Comparer(Of DrawPoint).Create(Compare)
    End Function
End Module

Public Module CollectionX
    Public Sub Swap(Of T)(ByVal List As IList(Of T), ByVal Index1 As Integer, ByVal Index2 As Integer)
        Dim Temp As T = List(Index1)
        List(Index1) = List(Index2)
        List(Index2) = Temp
    End Sub
End Module

Public Module DrawingX
    ''' <summary>Pt 를 Rect 안으로 옮깁니다.</summary>
    Public Function ClipIn(ByVal Pt As Point, ByVal Rect As Rectangle) As Point
        Return New Point(Math.Min(Math.Max(Pt.X, Rect.Left), Rect.Right - 1), Math.Min(Math.Max(Pt.Y, Rect.Top), Rect.Bottom - 1))
    End Function
End Module
End Namespace
