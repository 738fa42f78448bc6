Namespace ObnoNia
''' <summary>
''' 서포트 포인트를 직선으로 잇는 곡선. CubicSpline 과 Mod_Spline 이 경로 만드는 법만 바꿉니다.
''' 좌표는 그림(Control)의 픽셀 좌표입니다.
''' </summary>
Public Class Polygon
    Protected _Path As New GraphicsPath
    Private _Flat As PointF() = New PointF() {}
    Private _Control As Control
    Private _Pen As Pen = Pens.Black
    Private _Visible As Boolean

    ''' <summary>곡선을 그릴 컨트롤을 정합니다. 없으면 그리지 않고 계산만 합니다.</summary>
    Public Function Control(Optional ByVal Target As Control = Nothing) As Polygon
        If _Control IsNot Nothing Then RemoveHandler _Control.Paint, AddressOf Control_Paint
        _Control = Target
        If _Control IsNot Nothing Then AddHandler _Control.Paint, AddressOf Control_Paint
        Return Me
    End Function

    Public Function Pen(ByVal P As Pen) As Polygon
        _Pen = P
        REDRAW()
        Return Me
    End Function

    Public Property Visible As Boolean
        Get
            Return _Visible
        End Get
        Set(value As Boolean)
            _Visible = value
            REDRAW()
        End Set
    End Property

    Public ReadOnly Property DrawPath As GraphicsPath
        Get
            Return _Path
        End Get
    End Property

    ''' <summary>서포트 포인트로 경로를 다시 만들고 다시 그립니다.</summary>
    Public Sub UpdatePath(ByVal Points As PointF())
        _Path.Reset()
        If Points IsNot Nothing AndAlso Points.Length > 1 Then MakePath(Points)
        If _Path.PointCount > 1 Then
            Using Flat As GraphicsPath = CType(_Path.Clone(), GraphicsPath)
                Flat.Flatten(Nothing, 0.25!)
                _Flat = Flat.PathPoints
            End Using
        Else
            _Flat = New PointF() {}
        End If
        REDRAW()
    End Sub

    Protected Overridable Sub MakePath(ByVal Points As PointF())
        _Path.AddLines(Points)
    End Sub

    ''' <summary>
    ''' 곡선 위에서 X 에 있는 점. 곡선이 X 를 지나지 않으면 Nothing 입니다.
    ''' </summary>
    Public Function GetPointOnCurve(ByVal X As Single) As PointF?
        For i As Integer = 0 To _Flat.Length - 2
            Dim P1 As PointF = _Flat(i), P2 As PointF = _Flat(i + 1)
            If (P1.X <= X AndAlso X <= P2.X) OrElse (P2.X <= X AndAlso X <= P1.X) Then
                If P1.X = P2.X Then Return New PointF(X, P1.Y)
                Return New PointF(X, P1.Y + (P2.Y - P1.Y) * (X - P1.X) / (P2.X - P1.X))
            End If
        Next
        Return Nothing
    End Function

    Public Sub REDRAW()
        If _Control IsNot Nothing Then _Control.Invalidate()
    End Sub

    Private Sub Control_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        If _Visible AndAlso _Path.PointCount > 1 Then e.Graphics.DrawPath(_Pen, _Path)
    End Sub
End Class
End Namespace
