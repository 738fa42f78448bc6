Namespace ObnoNia
''' <summary>
''' 그림(Control) 위의 서포트 포인트: 반지름 Radius 의 원으로 그려지고, 마우스가 올라가면 강조됩니다.
''' Location 은 픽셀 좌표, LogicalPT/SHAFT_PT/MMAQ_PT 는 그 점의 값(풍량, 축동력, 정압)입니다.
''' </summary>
Public Class DrawPoint
    Implements IDisposable

    ''' <summary>
    ''' Raised only after the stored location has actually changed, with the point itself as the
    ''' argument.
    ''' </summary>
    Public Event LocationChanged As EventHandlerEx(Of DrawPoint)
    Public Event VisibleChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public LogicalPT As PointF
    Public SHAFT_PT As PointF
    Public MMAQ_PT As PointF

    Private _Location As PointF
    Private _Radius As Integer = 3
    Private _HighLight As Boolean
    ''' <summary>
    ''' Starts False, so nothing is painted until Visible is set to True.
    ''' </summary>
    Private _Visible As Boolean
    Private _Color As Color = Color.Black
    ''' <summary>
    ''' Stays Nothing until CreatePen is called, and painting then falls back to Pens.Black; Dispose
    ''' disposes it.
    ''' </summary>
    Private _Pen As Pen
    Private _Control As Control

    Public Sub New()
    End Sub

    Public Sub New(ByVal COLOR_ As Color)
        _Color = COLOR_
    End Sub

    ''' <summary>
    ''' Moves the Paint subscription from the previous control to Target, and Nothing just detaches;
    ''' it returns Me so calls can be chained.
    ''' </summary>
    Public Function Control(ByVal Target As Control) As DrawPoint
        If _Control IsNot Nothing Then RemoveHandler _Control.Paint, AddressOf Control_Paint
        _Control = Target
        If _Control IsNot Nothing Then AddHandler _Control.Paint, AddressOf Control_Paint
        Return Me
    End Function

    Public Function CreatePen(ByVal COLOR_ As Color, ByVal Width As Single) As DrawPoint
        _Color = COLOR_
        _Pen = New Pen(COLOR_, Width)
        REDRAW()
        Return Me
    End Function

    Public Function Radius(ByVal Value As Integer) As DrawPoint
        _Radius = Value
        REDRAW()
        Return Me
    End Function

    ''' <summary>
    ''' Invalidates only when the value changes, so repeated hover tests do not cause repaints.
    ''' </summary>
    Public Function HighLight(ByVal Value As Boolean) As DrawPoint
        If _HighLight <> Value Then
            _HighLight = Value
            REDRAW()
        End If
        Return Me
    End Function

    ''' <summary>Pt 가 점 위에 있으면 강조하고 True, 아니면 강조를 풀고 False.</summary>
    Public Function TryHighLight(ByVal Pt As Point) As Boolean
        ' The hit radius is Radius+2. For a radius of 3 at (10,10), the cursor at (15,10) gives 25
        ' <= 25 and counts as a hit.
        Dim Hit As Boolean = (Pt.X - _Location.X) ^ 2 + (Pt.Y - _Location.Y) ^ 2 <= (_Radius + 2) ^ 2
        HighLight(Hit)
        Return Hit
    End Function

    Public Function Location() As PointF
        Return _Location
    End Function

    Public Function Location(ByVal Value As PointF) As DrawPoint
        If Value <> _Location Then
            ' The old bounds are invalidated before the move and the new bounds after it, so the
            ' old circle is erased and the new one is drawn.
            REDRAW()
            _Location = Value
            REDRAW()
            RaiseEvent LocationChanged(Me)
        End If
        Return Me
    End Function

    Public Property Visible As Boolean
        Get
            Return _Visible
        End Get
        Set(value As Boolean)
            ' VisibleChanged is raised only on a real change.
            If _Visible <> value Then
                _Visible = value
                REDRAW()
                RaiseEvent VisibleChanged(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private Function Bounds() As Rectangle
        ' The invalidated square extends 3 pixels beyond the radius; a radius of 3 at (10,10)
        ' gives a 13×13 rectangle at (4,4).
        Dim R As Integer = _Radius + 3
        Return New Rectangle(CInt(_Location.X) - R, CInt(_Location.Y) - R, 2 * R + 1, 2 * R + 1)
    End Function

    Private Sub REDRAW()
        If _Control IsNot Nothing Then _Control.Invalidate(Bounds())
    End Sub

    ''' <summary>
    ''' Hidden points draw nothing; a highlighted point is filled with _Color before its outline is
    ''' drawn.
    ''' </summary>
    Private Sub Control_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If Not _Visible Then Exit Sub
        Dim P As Pen = If(_Pen, Pens.Black)
        Dim R As Single = _Radius
        If _HighLight Then
            Using B As New SolidBrush(_Color)
                e.Graphics.FillEllipse(B, _Location.X - R, _Location.Y - R, 2 * R, 2 * R)
            End Using
        End If
        e.Graphics.DrawEllipse(P, _Location.X - R, _Location.Y - R, 2 * R, 2 * R)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Invalidates its area while still attached, so the control repaints without the point
        ' after it detaches.
        REDRAW()
        Control(Nothing)
        If _Pen IsNot Nothing Then _Pen.Dispose() : _Pen = Nothing
    End Sub
End Class
End Namespace
