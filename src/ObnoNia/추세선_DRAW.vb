' Draws a smooth Bézier curve through screen points. The three-argument constructor filters the
' points, and DRWA_CURVE flattens them into x,y pairs. Bezier2D then samples the curve with
' Bernstein weights taken from a precomputed factorial table, and the samples are joined by line
' segments. When 카다로그_DWG_ is set, the samples are also passed to DWG_P_LINE_WRITE. ptList
' accumulates coordinates and is never cleared.
Imports System.Windows.Forms
Imports System.Drawing


Namespace ObnoNia
Public Class 추세선_DRAW
    Private ptList As New List(Of Double)()
    Protected Graph_Panel As PictureBox
    Private px As Pen = New Pen(Brushes.Red)
    Private newpx As Pen = New Pen(Brushes.Black)
    Private GRAPH As Graphics
    Private FactorialLookup() As Double
    ''' <summary>
    ''' This is the highest n in the factorial table, so a curve allows at most MAX_PT + 1 control
    ''' points; the table is not resized if this value changes later.
    ''' </summary>
    Public MAX_PT As Integer = 60
    ''' <summary>
    ''' This constructor builds no factorial table, so Bezier2D fails on an instance made this way.
    ''' </summary>
    Sub New(ByVal GRAPH As Graphics)
        Me.GRAPH = GRAPH
    End Sub
    Sub New(ByVal GRAPH As Graphics, ByVal PT As PointF(), ByVal PEN As Pen)
        Me.GRAPH = GRAPH

        CreateFactorialTable()

        newpx = PEN

        Dim PT0(PT.GetUpperBound(0)) As PointF
        Dim SkipCount As Integer = 0
        PT0(0) = PT(0)

        For K As Integer = 1 To PT.GetUpperBound(0)
            ' A point is dropped when it lies more than 3 to the left of the previous input point.
            ' For example, with a previous X of 10, a current X of 6 is dropped (10 <= 9 fails),
            ' while a current X of 8 is kept.
            If PT(K - 1).X <= PT(K).X + 3 Then
                SkipCount += 1
                PT0(SkipCount) = PT(K)
            End If
        Next

        Dim PT1(SkipCount) As PointF

        For K As Integer = 0 To PT1.GetUpperBound(0)
            PT1(K) = PT0(K)
        Next

        DRWA_CURVE(PT1)
    End Sub

    Sub New()
        CreateFactorialTable()
    End Sub

    Private Function factorial(ByVal n As Integer) As Double
        If n < 0 Then Throw New Exception("n is less than 0")
        If n > MAX_PT Then Throw New Exception("n is greater than " + CStr(MAX_PT))

        Return FactorialLookup(n)
    End Function

    Private Sub CreateFactorialTable()
        ' create a table up the maximum possible value (MAX_PT)
        ReDim FactorialLookup(MAX_PT)
        FactorialLookup(0) = 1
        Dim i As Integer
        For i = 1 To MAX_PT
            FactorialLookup(i) = FactorialLookup(i - 1) * i
        Next i
    End Sub

    Private Function Ni(ByVal n As Integer, ByVal i As Integer) As Double
        Dim ft_n As Double = factorial(n)
        Dim ft_i As Double = factorial(i)
        Dim ft_n_minus_i As Double = factorial(n - i)

        ' This is n choose i; for example, n = 3 and i = 1 give 6 / (1 * 2) = 3.
        Ni = ft_n / (ft_i * ft_n_minus_i)
    End Function

    Private Function Bernstein(ByVal n As Integer, ByVal i As Integer, ByVal t As Double) As Double
        Dim basis As Double

        ' special case fix
        Dim ti As Double ' this is to handle 0^0 which is indeterminate or 1 in our case.
        If t = 0 AndAlso i = 0 Then
            ti = 1
        Else
            ti = t ^ i
        End If

        Dim nmit As Double
        ' The same 0^0 case arises for the last basis at t = 1.
        If n = i AndAlso t = 1 Then
            nmit = 1
        Else
            nmit = (1 - t) ^ (n - i)
        End If


        basis = Ni(n, i) * ti * nmit

        Return basis
    End Function

    ''' <summary>
    ''' b holds the control points as x,y pairs, and p receives cpts - 1 sampled x,y pairs, so p
    ''' needs 2 * (cpts - 1) slots. t starts at 0 and steps by 1 / (cpts - 1).
    ''' </summary>
    Public Sub Bezier2D(ByVal b() As Double, ByVal cpts As Integer, ByRef p() As Double)
        Dim i As Integer
        Dim k As Integer            ' control point (k = 0 is the first control point)
        Dim ctrlpts As Integer      ' number of 2-d control pts in the b vector (since the vector is x1,y1,x2,y2,....)
        Dim pt_idx As Integer       ' point index (where we are populating the p array)
        Dim ctrlpt_idx As Integer   ' control point index (where in the b array our control points are coming from)
        Dim t As Double
        Dim tinc As Double

        ctrlpts = b.Length / 2


        pt_idx = 0

        tinc = 1.0# / (cpts - 1)
        For i = 1 To cpts - 1
            If 1.0# - t < 0.000005 Then
                t = 1.0#
            End If

            ctrlpt_idx = 0
            p(pt_idx) = 0.0#
            p(pt_idx + 1) = 0.0#

            For k = 0 To ctrlpts - 1
                Dim basis As Double
                basis = Bernstein(ctrlpts - 1, k, t)

                p(pt_idx) = p(pt_idx) + (basis * b(ctrlpt_idx))
                p(pt_idx + 1) = p(pt_idx + 1) + (basis * b(ctrlpt_idx + 1))

                ctrlpt_idx = ctrlpt_idx + 2
            Next
            pt_idx = pt_idx + 2
            t = t + tinc
        Next
    End Sub

    Private Sub PointDraw(ByVal PT As PointF)
        ptList.Add(PT.X)
        ptList.Add(PT.Y)

        GRAPH.DrawRectangle(px, New Rectangle(PT.X, PT.Y, 1, 1))
    End Sub

    Private Sub DRWA_CURVE(ByVal PT As PointF())
        Dim K As Integer
        Dim T As Double()
        Dim C(((PT.GetUpperBound(0) + 1) * 2) - 1) As Double

        For K = 0 To PT.GetUpperBound(0)
            ptList.Add(PT(K).X)
            ptList.Add(PT(K).Y)
        Next

        ' C is sized for this call's points only, so ptList must be empty beforehand or CopyTo
        ' throws. T then gets 99 samples, stored in T(0) through T(197).
        ptList.CopyTo(C, 0)
        ReDim T(200)
        Bezier2D(C, 100, T)

        Dim X() As String
        Dim Y() As String

        Dim HP_() As PointF

        ReDim X(1)
        ReDim Y(1)

        X(0) = "" : Y(0) = ""
        For K = 2 To 197 Step 2
            ' The unfilled slots of T are zero, so a zero coordinate ends the drawing; a sample
            ' lying exactly on x = 0 or y = 0 stops it too.
            If T(K) = 0 Or T(K + 1) = 0 Then Exit For

            GRAPH.DrawLine(newpx, CSng(T(K)), CSng(T(K + 1)), CSng(T(K - 2)), CSng(T(K - 1)))
            If 카다로그_DWG_ Then
                If K = 2 Then
                    X(0) = CType(T(K - 2), Single)
                    Y(0) = CType(T(K - 1), Single)
                End If
                If X(0) <> "" Then
                    X(0) += ";"
                    Y(0) += ";"
                End If
                X(0) &= CType(T(K), Single)
                Y(0) &= CType(T(K + 1), Single)
            End If
            ' Lets the window process messages between segments.
            Application.DoEvents()
        Next K

        ' The samples stop short of t = 1, so this line closes the curve to the last input point.
        ' After a full loop K is 198, which makes T(196) and T(197) the last sample.
        GRAPH.DrawLine(newpx, (PT(PT.GetUpperBound(0)).X), (PT(PT.GetUpperBound(0)).Y), CSng(T(K - 2)), CSng(T(K - 1)))

        If 카다로그_DWG_ Then
            If X(0) <> "" Then
                X(0) += ";"
                Y(0) += ";"
            End If
            X(0) &= PT(PT.GetUpperBound(0)).X
            Y(0) &= PT(PT.GetUpperBound(0)).Y
        End If

        If 카다로그_DWG_ Then
            ' Coordinates were joined with semicolons above and are split back into points here.
            Dim hXS() As String = X(0).Split(";"c)
            Dim hYS() As String = Y(0).Split(";"c)
            ReDim HP_(hXS.GetUpperBound(0))

            For K = 0 To HP_.GetUpperBound(0)
                HP_(K).X = hXS(K)
                HP_(K).Y = hYS(K)
            Next K
            Call DWG_P_LINE_WRITE(HP_, newpx.Color, "Continuous", True)
        End If

    End Sub

End Class
End Namespace
