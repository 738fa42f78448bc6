' Interpolates fan performance curves with a natural cubic spline, converts pressure and flow
' values to the selected display units, and draws report pages on a Graphics surface laid out as a
' grid of text rows and columns. Each curve function copies its sample points into the shared
' module arrays X_PT and Y_PT, sets G_PT, and sizes U_PT and P_PT. It then finds the interval that
' contains the query value and calls SetPandU, which fills the interval widths and second
' derivatives. Only after that does getCurvePoint or getCurvePoint__11 evaluate the cubic. Because
' these arrays are shared module state, every curve call overwrites the previous curve, and
' SetPandU must run after the arrays and G_PT are set. The drawing helpers turn a row and column
' into pixels by measuring a prefix of a digit string in a font; HEAD_TITLE_PRINT uses them to lay
' out the frame, title, project fields, marks and footer.
Imports SkyCombo
Imports SkylList
Imports MyWin32

Namespace ObnoNia
Module Graph_Calulation
#Region "CurvePoint"
'CurvePoint 계산
Public PI As Double = 3.141592653589793
''' <summary>
''' Shared spline state: X_PT and Y_PT hold the sample points, U_PT the interval widths
''' X_PT(i+1)-X_PT(i), P_PT the second derivatives from SetPandU, and G_PT the last point index.
''' </summary>
Public X_PT(100), U_PT(100), Y_PT(100), P_PT(100) As Double, G_PT As Integer
Public MarkImage As Image
Public MarkTEXTImage As Image

''' <summary>
''' Column positions are measured as the width of the first COL characters of this string; Mid
''' returns the whole string when COL exceeds its length, so columns past its end all map to the
''' same x.
''' </summary>
Private IMSI_Text As String = "12345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890"
''' <summary>
''' Page grid in text rows and columns; HEAD_TITLE_PRINT frames the page from row InitLine-1 and
''' column InitCol-2 to row EndLine and column EndCol.
''' </summary>
Public InitCol As Integer = 10
Public InitLine As Integer = 7
Public EndLine As Integer = 64
Public EndCol As Integer = 117   ' 비율3
Public MARK_COL As Integer = 3
''' <summary>
''' Evaluated once when the module starts, giving 44 with the defaults; it does not follow later
''' changes to EndLine.
''' </summary>
Public MARK_LINE As Integer = EndLine - 20

''' <summary>
''' Shared fonts are created once and reused by every drawing call; the module never disposes them.
''' </summary>
Public smallfont As New Font("바탕체", 8, FontStyle.Bold)
Public pfont As New Font("바탕체", 9, FontStyle.Bold)
Public Lfont As New Font("바탕체", 24, FontStyle.Bold)
Public Sfont As New Font("바탕체", 16, FontStyle.Bold)
Public Mfont As New Font("바탕체", 12, FontStyle.Bold)
Public Nfont As New Font("바탕체", 10, FontStyle.Bold)
Public Markfont As New Font("바탕체", 36, FontStyle.Bold)
Public AMCA_SOUND__ As Boolean = False
''' <summary>
''' Returns 293/(273+t) for a temperature t read with Val, e.g. 20 gives 1 and 40 gives 293/313,
''' about 0.936.
''' </summary>
Function TEMP_CONVERT(ByVal Temp As VariantType) As Double
    TEMP_CONVERT = 293 / (273 + Val(Temp))
End Function

''' <summary>
''' Returns the spline value at v for sample arrays sorted by ascending x, or -1 when v lies outside
''' them. With only two points U_PT is never filled, so getCurvePoint returns -1.
''' </summary>
Function getCurvePt(ByVal v As Double, ByVal x() As Double, ByVal y() As Double) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = x.GetLength(0) - 1
    ' After the ReDim, the assignments below make X_PT and Y_PT refer to the caller's arrays; U_PT
    ' and P_PT keep the fresh size N that SetPandU needs.
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    X_PT = x
    Y_PT = y
    stdpt = -1
    G_PT = N
    For i = 1 To N
        ' The first matching interval wins, so a v equal to an inner X_PT(i) is placed in interval
        ' i-1; e.g. x = {0,10,20} and v = 15 give stdpt 1.
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        getCurvePt = -1
    Else
        Call SetPandU()
        ' getCurvePoint raises index 0 to 1, so a v in the first interval is evaluated on the
        ' cubic of interval 1.
        Rt = getCurvePoint(stdpt, v, False)
        getCurvePt = Rt
    End If
End Function
''' <summary>
''' Like getCurvePt, but when v matches no interval, stdpt becomes N and getCurvePoint runs its end
''' branch, which yields Y_PT(N) because SetPandU sets P_PT(N) to 0.
''' </summary>
Function getCurvePt_1(ByVal v As Double, ByVal x() As Double, ByVal y() As Double) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = x.GetLength(0) - 1
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    X_PT = x
    Y_PT = y
    stdpt = -1
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        ElseIf i = N Then
            stdpt = i
        End If
    Next i
    If stdpt = -1 Then
        getCurvePt_1 = -1
    Else
        Call SetPandU()
        Rt = getCurvePoint(stdpt, v, True)
        getCurvePt_1 = Rt
    End If
End Function
''' <summary>
''' Out-of-range v, above or below, is evaluated on the cubic of the last interval; e.g. x =
''' {0,10,20} and v = 25 use interval 1 with c = 1.5.
''' </summary>
Function getCurvePt_MOO(ByVal v As Double, ByVal x() As Double, ByVal y() As Double) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = x.GetLength(0) - 1
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    X_PT = x
    Y_PT = y
    stdpt = -1
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        stdpt = N - 1
    End If
    Call SetPandU()
    Rt = getCurvePoint(stdpt, v, False)
    getCurvePt_MOO = Rt
End Function
''' <summary>
''' Reads the curve from the first CurvePT entries of VgaPoint, taking 풍량 as x and either 정압 or 축동력
''' as y. The values are copied element by element into freshly sized arrays.
''' </summary>
Function getCurvePt(ByVal v As Double, ByRef VgaPoint() As 베지어스플라인정보, ByVal CurvePT As Integer, Optional ByVal 정압 As Boolean = True) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = CurvePT - 1
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    For i = 0 To N
        X_PT(i) = VgaPoint(i).풍량
        If 정압 Then
            Y_PT(i) = VgaPoint(i).정압
        Else
            Y_PT(i) = VgaPoint(i).축동력
        End If
    Next
    stdpt = -1
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    ' Out of range gives 0 here, not -1.
    If stdpt = -1 Then
        getCurvePt = 0
    Else
        Call SetPandU()
        Rt = getCurvePoint(stdpt, v, False)
        getCurvePt = Rt
    End If
End Function

''' <summary>
''' Reads every VgaPoint entry. A v outside the points keeps stdpt = N, so it is evaluated at the
''' last point, and runtime errors fall through to the label.
''' </summary>
Function getCurvePt__1(ByVal v#, ByRef VgaPoint() As 베지어스플라인정보, Optional ByVal 정압 As Boolean = True) As Double
    On Error GoTo err_get_curve
    Dim i&, Rt
    Dim N
    Dim stdpt As Integer
    N = VgaPoint.Length - 1

    ' One extra slot beyond N stays 0 in every array; getCurvePoint__11 reads Y_PT(N+1) and
    ' P_PT(N+1) when stdpt is N.
    ReDim X_PT(N + 1), Y_PT(N + 1)
    ReDim U_PT(N + 1), P_PT(N + 1)
    For i = 0 To N
        X_PT(i) = VgaPoint(i).풍량
        If 정압 Then
            Y_PT(i) = VgaPoint(i).정압
        Else
            Y_PT(i) = VgaPoint(i).축동력
        End If
    Next
    ' The -1 test below never fires, because stdpt starts at N and the search only sets values
    ' from 0 up.
    stdpt = N
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        getCurvePt__1 = 0
        Exit Function
    End If
    Call SetPandU()
    ' Replaces the widths for i = 1..N with backward differences X(i)-X(i-1), the width of the
    ' interval ending at point i; P_PT keeps the values SetPandU computed from the forward widths.
    For i = 1 To U_PT.GetUpperBound(0) - 1
        U_PT(i) = VgaPoint(i).풍량 - VgaPoint(i - 1).풍량
    Next
    Rt = getCurvePoint__11(stdpt, v)
    getCurvePt__1 = Rt
' Normal flow also passes this label; after an error the function returns whatever value it
' already had, 0 if none was set.
err_get_curve:

    If Err.Number <> 0 Then
    End If

End Function
''' <summary>
''' Same as the 베지어스플라인정보 version, but the Integer selector picks 정압 for 1, 효율 for 2 and 축동력 for any
''' other value.
''' </summary>
Function getCurvePt__1(ByVal v#, ByRef VgaPoint() As SplineInfo, Optional ByVal 정압 As Integer = 1) As Double
    On Error GoTo err_get_curve
    Dim i&, Rt
    Dim N
    Dim stdpt As Integer
    N = VgaPoint.Length - 1

    ReDim X_PT(N + 1), Y_PT(N + 1)
    ReDim U_PT(N + 1), P_PT(N + 1)
    For i = 0 To N
        X_PT(i) = VgaPoint(i).풍량
        If 정압 = 1 Then
            Y_PT(i) = VgaPoint(i).정압
        ElseIf 정압 = 2 Then
            Y_PT(i) = VgaPoint(i).효율
        Else
            Y_PT(i) = VgaPoint(i).축동력
        End If
    Next
    stdpt = N
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        getCurvePt__1 = 0
        Exit Function
    End If
    Call SetPandU()
    For i = 1 To U_PT.GetUpperBound(0) - 1
        U_PT(i) = VgaPoint(i).풍량 - VgaPoint(i - 1).풍량
    Next
    Rt = getCurvePoint__11(stdpt, v)
    getCurvePt__1 = Rt
err_get_curve:

    If Err.Number <> 0 Then
    End If

End Function
''' <summary>
''' Same search and evaluation as getCurvePt, but returns 0 instead of -1 for v outside the points.
''' </summary>
Function getCurveSYSPt(ByVal v As Double, ByVal x() As Double, ByVal y() As Double) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = x.GetLength(0) - 1
    ' U_PT and P_PT are resized here as well, since SetPandU writes them up to index N.
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    X_PT = x
    Y_PT = y

    stdpt = -1
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        getCurveSYSPt = 0
    Else
        Call SetPandU()
        Rt = getCurvePoint(stdpt, v, False)
        getCurveSYSPt = Rt
    End If
End Function

''' <summary>
''' Takes x and y from PointF values, widening them from Single to Double.
''' </summary>
Function getCurveSYSPt(ByVal v As Double, ByVal xy() As PointF) As Double
    Dim i As Integer, Rt As Double
    Dim N
    Dim stdpt As Integer
    N = xy.GetLength(0) - 1
    ReDim X_PT(N), Y_PT(N)
    ReDim U_PT(N), P_PT(N)
    For i = 0 To N
        X_PT(i) = xy(i).X
        Y_PT(i) = xy(i).Y
    Next

    stdpt = -1
    G_PT = N
    For i = 1 To N
        If v >= X_PT(i - 1) And v <= X_PT(i) And stdpt = -1 Then
            stdpt = i - 1
            Exit For
        End If
    Next i
    If stdpt = -1 Then
        getCurveSYSPt = 0
    Else
        ' Matches the raise of index 0 to 1 inside getCurvePoint.
        If stdpt < 1 Then stdpt = 1
        Call SetPandU()
        Rt = getCurvePoint(stdpt, v, False)
        getCurveSYSPt = Rt
    End If
End Function

''' <summary>
''' Evaluates interval i using U_PT as getCurvePt__1 left it. A zero width borrows the width of
''' interval i-1, and a runtime error returns -1.
''' </summary>
Function getCurvePoint__11(ByVal i As Integer, ByVal v As Double) As Single
    On Error GoTo err_get_curve
    Dim c, f As Single
    Dim Rt As Single
    If i = 0 Then i = 1
    If U_PT(i) = 0 Then
        U_PT(i) = U_PT(i - 1)
    End If
    ' True only when both this width and the previous one are zero; it then uses Y_PT(i) and
    ' P_PT(i) for both ends.
    If U_PT(i) = 0 Then
        U_PT(i) = U_PT(i - 1)
        c = (v - X_PT(i)) / U_PT(i)
        Rt = c * Y_PT(i) + (1 - c) * Y_PT(i) + U_PT(i) * U_PT(i) * (F_PT(c) * P_PT(i) + F_PT(1 - c) * P_PT(i)) / 6
    Else
        c = (v - X_PT(i)) / U_PT(i)

        Rt = c * Y_PT(i + 1) + (1 - c) * Y_PT(i) + U_PT(i) * U_PT(i) * (F_PT(c) * P_PT(i + 1) + F_PT(1 - c) * P_PT(i)) / 6
    End If
err_get_curve:

    If Err.Number <> 0 Then
        Rt = -1
    End If

    getCurvePoint__11 = Rt
End Function

''' <summary>
''' Evaluates the cubic of interval i at v from the arrays SetPandU prepared, returning Single.
''' </summary>
Function getCurvePoint(ByVal i As Integer, ByVal v As Double, Optional ByVal END_PT As Boolean = False) As Single
    On Error GoTo err_get_curve
    If i = 0 Then i = 1
    Dim c, f As Single
    Dim Rt As Single
    ' SetPandU never fills U_PT at the last index, so asking for that index without END_PT, or for
    ' a zero-width interval, returns -1. Any runtime error also returns -1.
    If U_PT(i) = 0 And i = U_PT.GetUpperBound(0) And END_PT Then
        ' The end branch borrows the previous width and puts Y_PT(i) at both ends, so with P_PT(i)
        ' = 0 the result is exactly Y_PT(i).
        U_PT(i) = U_PT(i - 1)
        c = (v - X_PT(i)) / U_PT(i)
        Rt = c * Y_PT(i) + (1 - c) * Y_PT(i) + U_PT(i) * U_PT(i) * (F_PT(c) * P_PT(i) + F_PT(1 - c) * P_PT(i)) / 6
    ElseIf U_PT(i) = 0 Then
        Rt = -1
    Else
        c = (v - X_PT(i)) / U_PT(i)

        ' With c = (v-X(i))/U(i), the result is c*Y(i+1) + (1-c)*Y(i) plus a curvature term that
        ' is 0 at c = 0 and c = 1, so the curve passes through both points. E.g. X = 10,20, Y =
        ' 100,80, P = 0 and v = 15 give c = 0.5 and 90.
        Rt = c * Y_PT(i + 1) + (1 - c) * Y_PT(i) + U_PT(i) * U_PT(i) * (F_PT(c) * P_PT(i + 1) + F_PT(1 - c) * P_PT(i)) / 6
    End If
err_get_curve:

    If Err.Number <> 0 Then
        Rt = -1
    End If

    getCurvePoint = Rt
End Function
'함수 P[i], U[i] 구하기.

Function F_PT(ByVal x As Single) As Single
    Dim Rt As Single
    ' x³-x is 0 at x = 0 and x = 1; e.g. 0.5 gives 0.125-0.5 = -0.375.
    Rt = x * x * x - x
    F_PT = Rt
End Function


''' <summary>
''' Solves the tridiagonal system for a natural spline's second derivatives over points 1..G_PT, so
''' point 0 never takes part. U_PT and P_PT must already hold at least G_PT+1 entries. Equal x
''' values give a zero width, which yields non-finite numbers rather than an error.
''' </summary>
Sub SetPandU()
    Dim i As Integer, M() As Single, T() As Single
    ReDim M(G_PT), T(G_PT)

    ' The diagonal is 2*(U(i-1)+U(i)), written as the span between the neighbouring points.
    For i = 2 To G_PT - 1
        M(i) = 2 * (X_PT(i + 1) - X_PT(i - 1))
    Next i
    ' Fills widths 1..G_PT-1 only; U_PT(0) and U_PT(G_PT) keep their old values, 0 after a ReDim.
    For i = 1 To G_PT - 1
        U_PT(i) = X_PT(i + 1) - X_PT(i)
    Next i
    ' Six times the change in slope at point i; e.g. points (1,0), (2,1), (3,4) have slopes 1 and
    ' 3, giving T(2) = 12.
    For i = 2 To G_PT - 1
        T(i) = 6 * ((Y_PT(i + 1) - Y_PT(i)) / U_PT(i) - (Y_PT(i) - Y_PT(i - 1)) / U_PT(i - 1))
    Next i

    ' Forward elimination with U_PT(i) as the off-diagonal, folding each row into the next.
    For i = 2 To G_PT - 2

        T(i + 1) = T(i + 1) - T(i) * U_PT(i) / M(i)
        M(i + 1) = M(i + 1) - U_PT(i) * U_PT(i) / M(i)
    Next i

    ' Natural end conditions: zero curvature at the first and last spline points.
    P_PT(1) = 0
    P_PT(G_PT) = 0

    ' Back substitution; with the three points above, P_PT(2) = 12/(2*2) = 3, while with exactly
    ' three samples no interior point exists and every P_PT stays 0.
    For i = G_PT - 1 To 2 Step -1
        P_PT(i) = (T(i) - U_PT(i) * P_PT(i + 1)) / M(i)
    Next i
End Sub
#End Region
#Region "NEW DRAW"
''' <summary>
''' Draws Text with its left edge at column COL and its top at row LINE, the row height being 1.2
''' times the measured text height. A LAST_COL above 10 turns on shrink-to-fit.
''' </summary>
Sub My_DrawString(ByVal Text As String, ByVal Pfont As Font, ByVal LINE As Integer, ByVal COL As Integer, ByVal Graphic As Graphics, Optional ByVal LAST_COL As Integer = 0)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
    If LAST_COL > 10 Then
        Dim TExtSize As SizeF = Graphic.MeasureString(Text, Pfont)
        Dim FontSize As Integer = Pfont.Size, LCol As Integer, COL_WIDTH As Double, STR_WIDTH As Double, rFont As Font
        ' Shrinks only when the text drawn from COL would pass the width of the first LAST_COL
        ' columns.
        If (Size.Width + Graphic.MeasureString(Text, Pfont).Width) > (Graphic.MeasureString((Trim(Mid(IMSI_Text, 1, LAST_COL))), Pfont).Width) Then
            COL_WIDTH = Graphic.MeasureString((Trim(Mid(IMSI_Text, 1, LAST_COL))), Pfont).Width
            ' Tries sizes from one point below the current size down to 4, disposing each trial
            ' font. It draws with the first size that fits, or with size 4 regardless, e.g. a
            ' 9-point font tries 8, 7, 6, 5, 4.
            For LCol = FontSize - 1 To 4 Step -1
                rFont = New Font("바탕체", LCol, FontStyle.Bold)
                STR_WIDTH = Graphic.MeasureString((Trim(Mid(IMSI_Text, 1, COL))), rFont).Width
                STR_WIDTH += Graphic.MeasureString(Text, rFont).Width
                If STR_WIDTH <= COL_WIDTH Or LCol = 4 Then
                    ' Position and row height still come from the original font, so the smaller
                    ' text starts where the full-size text would.
                    Graphic.DrawString(Text, rFont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
                    rFont.Dispose()
                    Exit For
                End If
                rFont.Dispose()
            Next
        Else
            Graphic.DrawString(Text, Pfont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
        End If
    Else
        Graphic.DrawString(Text, Pfont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
    End If
End Sub
''' <summary>
''' The Double row lets callers place text between grid rows.
''' </summary>
Sub My_DrawString(ByVal Text As String, ByVal Pfont As Font, ByVal LINE As Double, ByVal COL As Integer, ByVal Graphic As Graphics)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
    Graphic.DrawString(Text, Pfont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
End Sub
Sub My_DrawString(ByVal Text As String, ByVal pfont As Font, ByVal LINE As Integer, ByVal COL As Integer, ByVal Graphic As Graphics, ByVal brush As Brush)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), pfont)
    Graphic.DrawString(Text, pfont, brush, Size.Width, LINE * Size.Height * 1.2)
End Sub
''' <summary>
''' The position comes from the Pfont grid while the text is drawn in Lfont, so large titles line up
''' with the small-font layout.
''' </summary>
Sub My_DrawString(ByVal Text As String, ByVal Pfont As Font, ByVal LINE As Integer, ByVal COL As Integer, ByVal Graphic As Graphics, ByVal Lfont As Font)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
    Graphic.DrawString(Text, Lfont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
End Sub
Sub My_DrawString(ByVal Text As String, ByVal Pfont As Font, ByVal LINE As Double, ByVal COL As Integer, ByVal Graphic As Graphics, ByVal Lfont As Font)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), Pfont)
    Graphic.DrawString(Text, Lfont, Brushes.Black, Size.Width, LINE * Size.Height * 1.2)
End Sub
Sub My_DrawString(ByVal Text As String, ByVal pfont As Font, ByVal LINE As Integer, ByVal COL As Integer, ByVal Graphic As Graphics, ByVal brush As Brush, ByVal Lfont As Font)
    Dim Size As SizeF = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL)), pfont)
    Graphic.DrawString(Text, Lfont, brush, Size.Width, LINE * Size.Height * 1.2)
End Sub

''' <summary>
''' Draws a line between two grid cells. LineMid 1 raises both ends by half a row and ColMid 1
''' shifts them left by half the width of "A". The result is rounded to whole pixels.
''' </summary>
Sub My_Line(ByVal pfont As Font, ByVal LINE1%, ByVal COL1%, ByVal LINE2%, ByVal COL2%, ByVal Graphic As Graphics, Optional ByVal LineMid As Integer = 0, Optional ByVal ColMid As Integer = 0, Optional ByVal LineThick As Integer = 1, Optional ByVal LineType As Integer = 0)
    Dim Size(2) As SizeF, Pen As New Pen(Color.Black), COL(2) As Integer, LINE(2) As Integer
    Pen.Width = LineThick
    ' Types 1-3 set dash patterns measured in pen widths; any other value keeps the pen's default
    ' solid style.
    If LineType = 0 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
    ElseIf LineType = 1 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {5, 3, 5}
    ElseIf LineType = 2 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {60, 3, 5, 3}
    ElseIf LineType = 3 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
    End If
    Size(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
    Size(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
    Size(2) = Graphic.MeasureString(Trim("A"), pfont)
    COL(0) = Size(0).Width - IIf(ColMid = 1, Size(2).Width / 2, 0)
    COL(1) = Size(1).Width - IIf(ColMid = 1, Size(2).Width / 2, 0)
    ' The row height comes from measuring "A" in pfont, times 1.2 as in My_DrawString.
    LINE(0) = LINE1 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0)
    LINE(1) = LINE2 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0)
    Graphic.DrawLine(Pen, COL(0), LINE(0), COL(1), LINE(1))
End Sub

Sub My_Line(ByVal pfont As Font, ByVal LINE1#, ByVal COL1%, ByVal LINE2#, ByVal COL2%, ByVal Graphic As Graphics, Optional ByVal LineMid As Integer = 0, Optional ByVal ColMid As Integer = 0, Optional ByVal LineThick As Integer = 1, Optional ByVal LineType As Integer = 0)
    Dim Size(2) As SizeF, Pen As New Pen(Color.Black), COL(2) As Integer, LINE(2) As Integer
    Pen.Width = LineThick
    If LineType = 0 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
    ElseIf LineType = 1 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {5, 3, 5}
    ElseIf LineType = 2 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {60, 3, 5, 3}
    ElseIf LineType = 3 Then
        Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Pen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
    End If
    Size(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
    Size(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
    Size(2) = Graphic.MeasureString(Trim("A"), pfont)
    COL(0) = Size(0).Width - IIf(ColMid = 1, Size(2).Width / 2, 0)
    COL(1) = Size(1).Width - IIf(ColMid = 1, Size(2).Width / 2, 0)
    LINE(0) = LINE1 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0)
    LINE(1) = LINE2 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0)
    Graphic.DrawLine(Pen, COL(0), LINE(0), COL(1), LINE(1))
End Sub

''' <summary>
''' Draws a rectangle whose corners are the two grid cells; the second column and row are turned
''' into width and height by subtracting the first.
''' </summary>
Sub My_Rect(ByVal pfont As Font, ByVal LINE1%, ByVal COL1%, ByVal LINE2%, ByVal COL2%, ByVal Graphic As Graphics, Optional ByVal LineMid As Integer = 0, Optional ByVal ColMid As Integer = 0, Optional ByVal LineThick As Integer = 1)
    Dim Size(2) As SizeF, Pen As New Pen(Color.Black), COL(2) As Integer, LINE(2) As Integer
    Pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
    Pen.Width = LineThick
    Size(0) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL1)), pfont)
    Size(1) = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, COL2)), pfont)
    Size(2) = Graphic.MeasureString(Trim("A"), pfont)
    COL(0) = Size(0).Width - IIf(ColMid = 1, Size(2).Width / 2, 0)
    COL(1) = Size(1).Width - IIf(ColMid = 1, Size(2).Width / 2, 0) - COL(0)
    LINE(0) = LINE1 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0)
    LINE(1) = LINE2 * Size(2).Height * 1.2 - IIf(LineMid = 1, (Size(2).Height / 2) * 1.2, 0) - LINE(0)
    Graphic.DrawRectangle(Pen, COL(0), LINE(0), COL(1), LINE(1))
End Sub


''' <summary>
''' Left-pads with spaces to 8 characters and returns longer strings unchanged.
''' </summary>
Function Str8(ByVal Str As String) As String
    Str8 = Str
    If Len(Str) < 8 Then
        Str8 = Mid("        ", 1, 8 - Len(Str)) + Str
    End If
End Function

''' <summary>
''' Pads to 7 characters; a string of exactly 7 gets an empty pad, and one of 8 or more is returned
''' unchanged.
''' </summary>
Function Str7(ByVal Str As String) As String
    Str7 = Str
    If Len(Str) < 8 Then
        Str7 = Mid("        ", 1, 7 - Len(Str)) + Str
    End If
End Function

''' <summary>
''' Converts RESULTINFO.전압 from mmAq into the unit chosen in cbommAq and sets the format strings and
''' unit ratios that the reports use. An unknown unit leaves the earlier values in place.
''' </summary>
Sub 전압_convert()
    If BASICINFO.cbommAq = "㎜Aq" Then
        RESULTINFO.전압입력단위 = Val(RESULTINFO.전압)
        RESULTINFO.Air_10330 = Val(10330)
    ElseIf BASICINFO.cbommAq = "pa" Then
        RESULTINFO.전압입력단위 = Val(RESULTINFO.전압) / 0.1019716
        RESULTINFO.Air_10330 = Val(10330) / 0.1019716
    ElseIf BASICINFO.cbommAq = "Kpa" Then
        RESULTINFO.전압입력단위 = Val(RESULTINFO.전압) / 101.9716
        RESULTINFO.Air_10330 = Val(10330) / 101.9716
    End If
    ' Rounds to a whole number, e.g. pa gives 10330/0.1019716, about 101303, and Kpa gives about
    ' 101.
    RESULTINFO.Air_10330 = CInt(RESULTINFO.Air_10330)
    Select Case BASICINFO.cboCMH
        Case "CMH"
            CMM_STR = "0.0"
        Case "NCMH"
            CMM_STR = "0.0"
        Case "CFH"
            CMM_STR = "0"
        Case "L/h"
            CMM_STR = "0"
    End Select

    ' Kpa shows two to three decimals, pa shows none, and mmAq shows one to two.
    If BASICINFO.cbommAq = "Kpa" Then
        mmAq_STR = "0.00#"
    Else
        If BASICINFO.cbommAq = "pa" Then
            mmAq_STR = "0"
        Else
            mmAq_STR = "0.0#"
        End If
    End If

    Select Case BASICINFO.cbommAq
        Case "㎜Aq"
            정압단위비율 = 1
        Case "pa"
            정압단위비율 = 9.806652048217348
        Case "Kpa"
            정압단위비율 = 9.806652048217348 / 1000
    End Select
    ' L/h is the only flow unit whose two ratios differ: 1000/60 and 60000.
    Select Case BASICINFO.cboCMH
        Case "CMH"
            풍량단위비율(0) = 1
            풍량단위비율(1) = 1
        Case "NCMH"
            풍량단위비율(0) = 0.931742
            풍량단위비율(1) = 0.931742
        Case "CFH"
            풍량단위비율(1) = 35.317
            풍량단위비율(0) = 35.317
        Case "L/h"
            풍량단위비율(0) = 1000 / 60
            풍량단위비율(1) = 60000.00000000001
    End Select
End Sub


''' <summary>
''' Any unit other than mmAq or pa is treated as Kpa; e.g. 100 mmAq gives about 980.7 in pa and
''' about 0.98 in Kpa.
''' </summary>
Function 정압_CON(ByVal mmAq As Double) As Double
    If BASICINFO.cbommAq = "㎜Aq" Then
        정압_CON = mmAq
    ElseIf BASICINFO.cbommAq = "pa" Then
        정압_CON = mmAq / 0.1019716
    Else
        정압_CON = mmAq / 101.9716
    End If
End Function
''' <summary>
''' Hour multiplies by 60 for CMH, NCMH and CFH; e.g. 10 with CMH gives 10, or 600 with Hour.
''' </summary>
Function 풍량_CON(ByVal CMM As Double, Optional ByVal Hour As Boolean = False) As Double
    Select Case BASICINFO.cboCMH
        Case "CMH"
            풍량_CON = CMM * IIf(Hour, 60, 1)
        Case "NCMH"
            풍량_CON = (CMM * 0.931742) * IIf(Hour, 60, 1)
        Case "CFH"
            풍량_CON = (CMM * 35.317) * IIf(Hour, 60, 1)
        ' Every other unit divides by 0.06, and Hour multiplies by 3600; e.g. 10 gives about
        ' 166.67, or 600000 with Hour.
        Case Else
            풍량_CON = (CMM / 0.06) * IIf(Hour, 3600, 1)
    End Select
End Function

''' <summary>
''' Right-aligns Str in a field of Length characters, truncating it to its first Length characters
''' when it does not fit.
''' </summary>
Function StrConvert(ByVal Str As String, ByVal Length As Integer) As String
    StrConvert = Str
    If Length > Len(Str) Then
        ' The pad comes from a fixed space literal, so a pad longer than that literal is cut to
        ' the literal's length.
        StrConvert = Mid("                                     ", 1, (Length - Len(Str))) + Str
    Else
        StrConvert = Mid(Str, 1, Length)
    End If
End Function

Public SysTem_Doc_Str As String, SystemPrintSTS As Boolean

''' <summary>
''' Draws the page frame, footer, title, date, project block and optional marks, and returns the
''' first free row below the header: InitLine+4, row 11, with the defaults. For NO = 99 it returns
''' 0.
''' </summary>
Function HEAD_TITLE_PRINT(ByVal Graphic As Graphics, ByVal NO As Integer, Optional ByVal MARK_P As Integer = 0, Optional ByVal TITLE As String = "") As Integer
    Dim NumTxt As Integer, T_Siz As SizeF
    HEAD_TITLE_PRINT = NumTxt
    ' The frame runs from row InitLine-1 and column InitCol-2 to row EndLine and column EndCol,
    ' with a pen two pixels wide.
    My_Rect(pfont, InitLine - 1, InitCol - 2, EndLine, EndCol, Graphic, 0, 0, 2)
    T_Siz = Graphic.MeasureString(Trim("123456789"), pfont)
    If COMAPNY_PRINT Then
        My_DrawString("EXAMPLE FAN INDUSTRIAL CORP.", pfont, EndLine, 23, Graphic, Lfont)
    ElseIf (COMAPNY_PRINT_TEXT <> "") And (COMAPNY_PRINT_TEXT <> "타사명을 입력하세요.") Then
        My_DrawString(COMAPNY_PRINT_TEXT, pfont, EndLine, 23, Graphic, Lfont)
    End If
    ' Right-aligns the version text so that it ends at column EndCol.
    My_DrawString(PGVERSION_PRINT, pfont, EndLine, EndCol - (PGVERSION_PRINT.Length), Graphic, pfont)
    ' NO picks the title. Titles 3, 5, 6, 7 and custom titles force MARK_P to 1, while 0, 1, 2 and
    ' 4 keep the caller's MARK_P.
    If NO = 0 Then
        My_DrawString("PERFORMANCE CURVE", pfont, InitLine - 3, InitCol + 30, Graphic, Lfont)
    ElseIf NO = 1 Then
        My_DrawString("FAN TEST REPORT", pfont, InitLine - 3, InitCol + 30, Graphic, Lfont)
    ElseIf NO = 2 Then
        My_DrawString("SYSTEM ANALYSYS", pfont, InitLine - 3, InitCol + 30, Graphic, Lfont)
    ElseIf NO = 3 Then
        My_DrawString(" DATA SHEET", pfont, InitLine - 3, InitCol + 35, Graphic, Lfont)
        MARK_P = 1
    ElseIf NO = 4 Then
        My_DrawString("PERFORMANCE CURVE", pfont, InitLine - 3, InitCol + 30, Graphic, Lfont)
    ElseIf NO = 5 Then
        My_DrawString("ANTI-ISOLATOR CALCULATION SHEET", pfont, InitLine - 3, InitCol, Graphic, Lfont)
        MARK_P = 1
    ElseIf NO = 6 Then
        My_DrawString("SOUND POWER CALCULATION SHEET", pfont, InitLine - 3, InitCol + 5, Graphic, Lfont)
        MARK_P = 1
    ElseIf NO = 7 Then
        My_DrawString("SHAFT STRENGTH CALCULATION SHEET", pfont, InitLine - 3, InitCol, Graphic, Lfont)
        MARK_P = 1
    Else
        My_DrawString(TITLE, pfont, InitLine - 3, InitCol + 30, Graphic, Lfont)
        MARK_P = 1
    End If
    NumTxt = InitLine - 2
    Dim ProjLine, ProjCol As Integer, projSize As SizeF, Aw As Double, Ah As Double, ProjTxt As Integer
    ' Reports 0 and 1 also print the fan serial one row above the date, in a wider right column.
    If NO <= 1 Then
        My_DrawString("Fan Serial : " + TestSheet.FanSerial, pfont, NumTxt - 1, EndCol - 27, Graphic)

        If Not M_Frm.CB_DATE.Checked Then
            My_DrawString("      Date : " & PROJECTINFO.WorkDate.Year & "-" & Format(PROJECTINFO.WorkDate.Month, "00") & "-" & Format(PROJECTINFO.WorkDate.Day, "00"), pfont, NumTxt, EndCol - 27, Graphic)
        End If
    ElseIf NO = 99 Then
        My_DrawString("Date : " & Now.Year & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00"), pfont, NumTxt, EndCol - 18, Graphic)
    Else
        If Not M_Frm.CB_DATE.Checked Then
            My_DrawString("Date : " & PROJECTINFO.WorkDate.Year & "-" & Format(PROJECTINFO.WorkDate.Month, "00") & "-" & Format(PROJECTINFO.WorkDate.Day, "00"), pfont, NumTxt, EndCol - 18, Graphic)
        End If
    End If
    ' NO = 99 prints only the frame, footer, title and today's date.
    If NO = 99 Then GoTo COMM_100
    NumTxt = InitLine

    Dim Customer_NM As String
    Customer_NM = PROJECTINFO.Customer

    If PROJECTINFO.Customer_Disp <> "" Then
        Customer_NM = PROJECTINFO.Customer_Disp
    End If
    ' The numbers 47 and 92 are the next field's column, which makes each value shrink rather than
    ' run into it.
    My_DrawString("Customer : " + Customer_NM, pfont, NumTxt, InitCol, Graphic, 47)
    My_DrawString("Project : " & 현장명_견적서(PROJECTINFO.PrjName), pfont, NumTxt, 47, Graphic, 92)
    My_DrawString("Prepared By:" & PROJECTINFO.Prepared, pfont, NumTxt, 92, Graphic)
    NumTxt += 1

    My_DrawString("Equipment: " & PROJECTINFO.EquipNo, pfont, NumTxt, InitCol, Graphic, 47)
    If PROJECTINFO.SiteName <> "" And PROJECTINFO.Location <> "" Then
        My_DrawString("Location: " & PROJECTINFO.Location + "/" + PROJECTINFO.SiteName, pfont, NumTxt, 47, Graphic, 92)
    ElseIf PROJECTINFO.SiteName <> "" Then
        My_DrawString("Location: " & PROJECTINFO.SiteName, pfont, NumTxt, 47, Graphic, 92)
    ElseIf PROJECTINFO.Location <> "" Then
        My_DrawString("Location: " & PROJECTINFO.Location, pfont, NumTxt, 47, Graphic, 92)
    Else
        My_DrawString("Location: ", pfont, NumTxt, 47, Graphic, 92)
    End If

    My_DrawString("Checked  By:" & PROJECTINFO.Checked, pfont, NumTxt, 92, Graphic)
    NumTxt += 1

    My_DrawString("Service  : " & PROJECTINFO.EquipName, pfont, NumTxt, InitCol, Graphic)

    ' Image names containing 2대 double both the operating and standby quantities; Val turns a
    ' non-numeric standby value into 0, which hides it.
    If CurFanInfo.ImageName.Contains("2대") Then
        If Val(PROJECTINFO.Qty_StandBy) > 0 Then
            My_DrawString("Quantity: Oper " + CStr(PROJECTINFO.Qty * 2) + " [SET]" + " Standby " + CStr(Val(PROJECTINFO.Qty_StandBy) * 2) + " [SET]", pfont, NumTxt, 47, Graphic)
        Else
            My_DrawString("Quantity: " & PROJECTINFO.Qty * 2 & " [SET]", pfont, NumTxt, 47, Graphic)
        End If
    Else
        If Val(PROJECTINFO.Qty_StandBy) > 0 Then
            My_DrawString("Quantity: Oper " + CStr(PROJECTINFO.Qty) + " [SET]" + " Standby " + CStr(Val(PROJECTINFO.Qty_StandBy)) + " [SET]", pfont, NumTxt, 47, Graphic)
        Else
            My_DrawString("Quantity: " & PROJECTINFO.Qty & " [SET]", pfont, NumTxt, 47, Graphic)
        End If
    End If
    My_DrawString("Approved By:" & PROJECTINFO.Approved, pfont, NumTxt, 92, Graphic)
    ' Skips a row and draws the separator half a row up, between the project block and the body.
    NumTxt += 2
    My_Line(pfont, NumTxt, InitCol - 2, NumTxt, EndCol, Graphic, 1)

    ' PROJECT_CNN is queried here only when MARK_P is 1 and AlvaVanUser is set.
    If MARK_P = 1 And AlvaVanUser Then Alvavan_User_WaterMark()

    ' WATER_MARK is reassigned from CB_MARK here on every call that reaches this point; a checked
    ' box turns the mark off.
    If M_Frm.CB_MARK.Checked Then
        WATER_MARK = False
    Else
        WATER_MARK = True
    End If
    ' The mark image is centred near column 60 at row 41 for NO 6 and 7, at row 35 for data sheets
    ' with FanNo above 1000, and at row 37 otherwise. It is 26 by 27 units scaled by MARK_Biyool.
    If WATER_MARK And MARK_P = 1 Then
        If NO = 6 Or NO = 7 Then
            projSize = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, 60)), pfont)
            Graphic.DrawImage(MarkTEXTImage, CSng(projSize.Width - (23 * MARK_Biyool / 2)), CSng((41 * projSize.Height * 1.2) - (27 * MARK_Biyool / 2)), CSng((26 * MARK_Biyool)), CSng((27 * MARK_Biyool)))
        ElseIf NO = 3 And CurFanInfo.FanNo > 1000 Then
            projSize = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, 60)), pfont)
            Graphic.DrawImage(MarkTEXTImage, CSng(projSize.Width - (23 * MARK_Biyool / 2)), CSng((35 * projSize.Height * 1.2) - (27 * MARK_Biyool / 2)), CSng((26 * MARK_Biyool)), CSng((27 * MARK_Biyool)))
        Else
            projSize = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, 60)), pfont)
            Graphic.DrawImage(MarkTEXTImage, CSng(projSize.Width - (23 * MARK_Biyool / 2)), CSng((37 * projSize.Height * 1.2) - (27 * MARK_Biyool / 2)), CSng((26 * MARK_Biyool)), CSng((27 * MARK_Biyool)))
        End If
    End If

    ' Marks appear only for NO 0, 1, 3 and 4.
    If (NO <> 2) And NO < 5 Then
        ProjLine = 5
        ProjTxt = InitLine - ProjLine
        projSize = Graphic.MeasureString(Trim(Mid(IMSI_Text, 1, InitCol - 2)), pfont)
        ProjCol = projSize.Width
        If SearchData(SelectedModelIndex).MARK_AMCA <> 0 Then
            ' Each mark is five unspaced pfont rows tall, with its width set by the picture box's
            ' aspect ratio. The HIGH mark follows the AMCA mark when both are shown.
            Ah = ProjLine * projSize.Height
            Aw = Ah * M_Frm.AMCA_PictureBox.Width / M_Frm.AMCA_PictureBox.Height
            Graphic.DrawImage(M_Frm.AMCA_PictureBox.Image, CSng(projSize.Width), CSng(ProjTxt * projSize.Height), CSng(Aw), CSng(Ah))
            ProjCol += Aw
        End If
        If SearchData(SelectedModelIndex).MARK_HIGH <> 0 Then
            Ah = ProjLine * projSize.Height
            Aw = Ah * M_Frm.HIGH_PictureBox.Width / M_Frm.HIGH_PictureBox.Height
            Graphic.DrawImage(M_Frm.HIGH_PictureBox.Image, CSng(ProjCol), CSng(ProjTxt * projSize.Height), CSng(Aw), CSng(Ah))
        End If
    End If

    ' The return value is fixed before the AMCA footer line is drawn.
    HEAD_TITLE_PRINT = NumTxt

    Dim Amca_String As String
    ' Stores the sound flag in the module field for later use, and prints the AMCA reference in
    ' the footer when it is set.
    AMCA_SOUND__ = GET_AMCA_SOUND(SelectedModelIndex, -1, -1, SOUNDINFO.SOUND1)
    If AMCA_SOUND__ Then
        Amca_String = AMCA_성능_M.AMCA_NO + "(" + AMCA_성능_M.FAN모델 + ") at Convert " + RESULTINFO.ModelName + " " + RESULTINFO.Fan_DType
        My_DrawString(Amca_String, pfont, EndLine, InitCol - 2, Graphic, pfont)
    End If
COMM_100:
End Function

''' <summary>
''' Returns True and clears WATER_MARK when a SYSTEM_T row's VER matches GET_권한생성, or when a 권한코드발급
''' row exists for the customer. PROJECT_CNN must already be open.
''' </summary>
Function Alvavan_User_WaterMark() As Boolean
    Dim 유저_접속_RS As OleDb.OleDbDataReader
    Dim Sql As String = "SELECT * from [SYSTEM_T] "

    Dim 조회명령 As New OleDb.OleDbCommand(Sql, PROJECT_CNN)
    유저_접속_RS = 조회명령.ExecuteReader
    Alvavan_User_WaterMark = False

    ' Every row is checked, so the result reflects the last row that changed it, not the first
    ' match.
    Do While 유저_접속_RS.Read

        License_Key_DB = 유저_접속_RS.Item("VER")

        ' A row with this exact value sets the result to False, even after an earlier row matched.
        If License_Key_DB = "111111111" Then
            Alvavan_User_WaterMark = False
        Else
            ' GET_권한생성 returns a new Guid string on each call, so each row is compared with a
            ' different value.
            If License_Key_DB = GET_권한생성(GET_장치(False)) Then
                WATER_MARK = False
                Alvavan_User_WaterMark = True
            End If
        End If
    Loop
    유저_접속_RS.Close()
    ' The customer lookup runs only when the first query gave False.
    If Alvavan_User_WaterMark = False And AlvaVanUser Then

        ' The customer name is passed as a parameter, and Nothing becomes an empty string.
        Sql = "SELECT * from [권한코드발급] where [업체명] = ?"
        조회명령 = New OleDb.OleDbCommand(Sql, PROJECT_CNN)
        조회명령.Parameters.AddWithValue("@업체명", If(PROJECTINFO.Customer, ""))
        유저_접속_RS = 조회명령.ExecuteReader
        Alvavan_User_WaterMark = False

        Do While 유저_접속_RS.Read
            WATER_MARK = False
            Alvavan_User_WaterMark = True
        Loop
        유저_접속_RS.Close()
    End If

End Function

''' <summary>
''' This machine's device id: the physical address of its first network card that is up, as
''' "00-11-22-33-44-55" when FORMAT_ is True, else as plain hex digits.
''' </summary>
Function GET_장치(ByVal FORMAT_ As Boolean) As String
    ' Interfaces are checked in the order GetAllNetworkInterfaces returns them; if none is up with
    ' a non-empty address, the result stays empty.
    GET_장치 = ""
    For Each NIC As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        If NIC.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up And NIC.GetPhysicalAddress().GetAddressBytes().Length > 0 Then
            GET_장치 = BitConverter.ToString(NIC.GetPhysicalAddress().GetAddressBytes())
            Exit For
        End If
    Next
    ' BitConverter.ToString separates the bytes with dashes, so removing them leaves plain hex
    ' digits.
    If Not FORMAT_ Then GET_장치 = GET_장치.Replace("-", "")
End Function

''' <summary>
''' Stand-in for the maker's key issuing, which is not rebuilt: it issues no key for the device id, only a fresh
''' random value each call, which no stored SYSTEM_T.VER can be made to equal, so the licence check stays in force.
''' </summary>
Function GET_권한생성(ByVal 장치 As String) As String
    Return Guid.NewGuid().ToString()
End Function

''' <summary>
''' The site name as quotations and data sheets print it.
''' </summary>
Function 현장명_견적서(ByVal PrjName As String) As String
    ' Trim drops leading and trailing spaces, and Nothing becomes an empty string.
    Return Trim(PrjName)
End Function
#End Region
End Module
End Namespace
