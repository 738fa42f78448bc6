' Renders the background of a curve chart with GDI+: dotted grid lines with numeric labels, axis
' lines, axis titles and an outer frame, plus a two-box variant placed by explicit corner
' positions. The public DrawCurveGrid takes a PictureBox and passes its height and width, with the
' other arguments unchanged, to one of three drawing routines chosen by two GraphControlVar flags.
' The grid routine maps axis values to pixels from the origin GX, GY and the scale factors, and
' offsets its coordinates by the shared X_SHIFT and Y_SHIFT values. Both drawing routines shown
' create their own pen and font and report errors in a message box instead of raising them.
Namespace ObnoNia
Partial Module _GS_DATA_Define

    ''' <summary>
    ''' Draws the full grid for one chart: horizontal lines with Y labels, vertical lines with X
    ''' labels, a label-only Y1 scale, axis lines, titles and a frame. A value v on the main Y scale
    ''' sits at GY - v*ScaleY, so GY is the baseline and larger values go up.
    ''' </summary>
    Sub DrawCurveGrid_(ByVal graphic As Graphics, ByVal PRTMode As Boolean, ByVal pbGraph_Height As Integer, ByVal pbGraph_Width As Integer, ByVal GVar As GraphControlVar, _
                ByVal ScaleX As Double, ByVal ScaleY As Double, _
                ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")

        Dim GridPen As Pen
        Dim GridBrush As Brush
        Dim i As Integer
        Dim LenX As Integer
        Dim LenY As Integer
        Dim LenTemp As SizeF

        Dim temp_str As String
        Dim G_ResultFont As System.Drawing.Font
        Dim xTitle As Double
        Dim pbGraph_polX As Integer
        Dim pbGraph_polY As Integer

        On Error GoTo ErrorHandler

        '설계출력모드는=PRTMode=True
        If PRTMode = True Then ' 설계 출력 일때는
            ' In print mode the passed-in size is ignored and a fixed 700 by 550 area is used,
            ' narrowed to 670 when PRINT_DIRECT_IMAGE is set, so printed output does not depend on
            ' the on-screen control size.
            pbGraph_Height = 550
            pbGraph_Width = 700
            If PRINT_DIRECT_IMAGE Then pbGraph_Width = 670
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------------

        G_ResultFont = New System.Drawing.Font("바탕체", 9, FontStyle.Regular)


        GridPen = New Pen(Color.Blue)
        GridBrush = New SolidBrush(Color.White)

        'Create a custom dotted/dashed style
        GridPen.Brush = Brushes.Black
        ' The SolidBrush is disposed and replaced by the shared black system brush; GridBrush is
        ' used only for text.
        GridBrush.Dispose()
        GridBrush = Brushes.Black


        ' Dot pattern of 2 units on and 1 off; the near-zero width gives a hairline.
        GridPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        GridPen.DashPattern = New Single() {2, 1, 2, 1}
        GridPen.Width = 0.002

        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        '--------------------
        'Draw Y Axis GRID line
        '--------------------

        LenX = 0
        LenY = 0
        For i = 1 To GVar.Y_눈금갯수

            ' Example: GY = 400, Y표시 = 10, ScaleY = 2 and i = 3 put the line at 400 - 60 = 340;
            ' assigning to an Integer rounds the Double result.
            LenY = GY - (i) * GVar.Y표시 * ScaleY

            LenX = 0

            ' Each horizontal line runs from GX to 5 pixels past the last X tick, which lies
            ' (X_눈금갯수 - 1) steps of X표시 times ScaleX to the right.
            graphic.DrawLine(GridPen, _
              CSng(GX + X_SHIFT), CSng(LenY + Y_SHIFT), CSng(GX + GVar.X표시 * (GVar.X_눈금갯수 - 1) * ScaleX + 5) + X_SHIFT, CSng(LenY + Y_SHIFT))

            ' Y_축보정 is added only to the text, so it shifts the printed values without moving the
            ' line.
            temp_str = CStr(GVar.Y표시 * (i) + GVar.Y_축보정)

            LenTemp = graphic.MeasureString(temp_str, G_ResultFont)
            ' Labels are right-aligned by allowing 6 pixels per character left of X_START; for
            ' "30" the text starts at X_START - 20.
            LenX = X_START - 8 - 6 * temp_str.Length
            ' Moving up half the font height centres the label on its grid line.
            LenY = LenY - G_ResultFont.Height \ 2

            graphic.DrawString(temp_str, G_ResultFont, GridBrush, LenX + X_SHIFT, LenY + Y_SHIFT)

        Next

        pbGraph_polX = GX
        pbGraph_polY = GY


        '--------------------
        'Draw X Axis GRID line
        '--------------------
        xTitle = GVar.X표시


        ' Tick 0 gets no line or label here, and the last tick matches the end of the horizontal
        ' lines.
        For i = 1 To GVar.X_눈금갯수 - 1
            temp_str = CStr(xTitle * i)
            LenTemp = graphic.MeasureString(Trim(temp_str), G_ResultFont)

            ' Example: GX = 40, X표시 = 5, ScaleX = 10, OrgX = 0 and i = 2 put the tick at 140; the
            ' label starts half its measured width to the left so it is centred under the tick.
            ' OrgX shifts the whole X scale left.
            LenX = GX + xTitle * i * (ScaleX) - (LenTemp.Width / 2)
            LenX = LenX - OrgX
            LenY = pbGraph_Height - 38

            ' As on the Y axis, X_축보정 changes only the printed number, not the tick position.
            graphic.DrawString(CStr(CDbl(temp_str) + GVar.X_축보정), G_ResultFont, GridBrush, LenX + X_SHIFT, LenY + Y_SHIFT)
            LenX = GX + xTitle * i * (ScaleX)
            LenX = LenX - OrgX

            ' Ticks at or left of GX after subtracting OrgX get no vertical line, though their
            ' label is still drawn.
            If LenX > GX Then
                graphic.DrawLine(GridPen, CSng(LenX + X_SHIFT), 0 + Y_SHIFT, CSng(LenX + X_SHIFT), CSng(GY + Y_SHIFT))
            End If
        Next

        GridPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        '--------------------
        'Draw Y_1 Axis '전력
        '--------------------
        For i = 1 To GVar.Y1_눈금갯수

            ' Y1 labels form a column 10 pixels right of the last X tick and have no grid lines.
            LenX = CSng(GX + GVar.X표시 * (GVar.X_눈금갯수 - 1) * ScaleX + 10)
            ' Y1 positions are measured up from pbGraph_Height - 40 with Y1_배율, not from GY with
            ' ScaleY, so this scale is independent of the main one; height 550, Y1표시 = 50, Y1_배율 =
            ' 1 and i = 2 give 410 before half the font height is subtracted.
            LenY = CInt(pbGraph_Height - 40 - (i) * GVar.Y1표시 * GVar.Y1_배율) - G_ResultFont.Height \ 2
            graphic.DrawString(CStr(i * GVar.Y1표시 + GVar.Y1_축보정), G_ResultFont, GridBrush, LenX + X_SHIFT, LenY + Y_SHIFT)
        Next



        '--------------------
        'Draw  X Y Axis line
        '--------------------

        graphic.DrawLine(GridPen, CSng(40 + X_SHIFT), 0 + Y_SHIFT, CSng(40 + X_SHIFT), pbGraph_Height + Y_SHIFT - 8) 'Y AXIS
        ' The X axis follows the baseline GY across the whole width, while the Y axis above is
        ' fixed 40 pixels from the left edge and ends 8 pixels above pbGraph_Height.
        graphic.DrawLine(GridPen, 0 + X_SHIFT, GY + Y_SHIFT, CSng(pbGraph_Width + X_SHIFT), GY + Y_SHIFT)        'XAXIS

        '-X,Y TITLE
        LenY = pbGraph_Height - 30
        LenX = 0
        graphic.DrawString("Y 축", G_ResultFont, GridBrush, LenX + X_SHIFT, LenY + Y_SHIFT)

        LenX = pbGraph_Width - 40
        graphic.DrawString("[X]", G_ResultFont, GridBrush, LenX + X_SHIFT, LenY + Y_SHIFT)
        ' IIf returns Object, converted to a Brush here: black in print mode, red on screen.
        GridPen.Brush = IIf(PRTMode = True, Brushes.Black, Brushes.Red)
        GridPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        GridPen.Width = 1


        '--------------------
        'Draw BOX LINE
        '--------------------
        Dim myPen As New Pen(Color.Black)
        GridPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        GridPen.Width = 2
        ' The frame uses its own black pen of default width; its bottom edge is 8 pixels above
        ' pbGraph_Height, level with the end of the Y axis.
        graphic.DrawLine(myPen, 0 + X_SHIFT, 0 + Y_SHIFT, CSng(pbGraph_Width + X_SHIFT), 0 + Y_SHIFT) 'UP
        graphic.DrawLine(myPen, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, CSng(pbGraph_Height + Y_SHIFT - 8)) 'LEFT
        graphic.DrawLine(myPen, 0 + X_SHIFT, CSng(pbGraph_Height + Y_SHIFT - 8), CSng(pbGraph_Width + X_SHIFT), CSng(pbGraph_Height + Y_SHIFT - 8)) 'BOTTOM

        graphic.DrawLine(myPen, CSng(pbGraph_Width + X_SHIFT), 0 + Y_SHIFT, CSng(pbGraph_Width + X_SHIFT), CSng(pbGraph_Height + Y_SHIFT - 8)) 'RIGHT

        myPen.Dispose()
        GridPen.Dispose()
        G_ResultFont.Dispose()

        Exit Sub
' A runtime error in any drawing step jumps here, shows its number and description and ends the
' routine without rethrowing, leaving what was already drawn.
ErrorHandler:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "그래프 Drawing Error")

    End Sub
    ''' <summary>
    ''' Draws two framed boxes sharing the X span X_POS(0) to X_POS(1), the first between the Y_POS
    ''' values and the second between the Y1_POS values. Index 0 is the bottom edge and index 1 the
    ''' top, so each height is positive only when index 0 is the larger position.
    ''' </summary>
    Sub DrawCurveGrid_BOX(ByVal graphic As Graphics, ByVal pbGraph_Height As Integer, ByVal pbGraph_Width As Integer, ByVal CurveGrid As GraphControlBox)

        Dim GridPen As Pen
        Dim GridBrush As Brush
        Dim LenTemp As SizeF

        Dim G_ResultFont As System.Drawing.Font

        On Error GoTo ErrorHandler

        G_ResultFont = New System.Drawing.Font("바탕체", 9, FontStyle.Regular)


        GridPen = New Pen(Color.Black)
        GridBrush = New SolidBrush(Color.Black)

        GridPen.Width = 0.002
        graphic.DrawRectangle(GridPen, CSng(CurveGrid.X_POS(0)), CSng(CurveGrid.Y_POS(1)), CSng((CurveGrid.X_POS(1) - CurveGrid.X_POS(0))), CSng((CurveGrid.Y_POS(0) - CurveGrid.Y_POS(1))))
        ' X end values have their top-left at the bottom corners, so they appear just below the
        ' box.
        graphic.DrawString(CStr(CurveGrid.X_VALUE(0)), G_ResultFont, GridBrush, CurveGrid.X_POS(0), CurveGrid.Y_POS(0))
        graphic.DrawString(CStr(CurveGrid.X_VALUE(1)), G_ResultFont, GridBrush, CurveGrid.X_POS(1), CurveGrid.Y_POS(0))
        LenTemp = graphic.MeasureString(CStr(CurveGrid.Y_VALUE(0)), G_ResultFont)
        ' The measured size right-aligns each Y value to the left of the box: the bottom value
        ' ends at the lower edge, the top value below starts at the upper edge.
        graphic.DrawString(CStr(CurveGrid.Y_VALUE(0)), G_ResultFont, GridBrush, CurveGrid.X_POS(0) - LenTemp.Width, CurveGrid.Y_POS(0) - LenTemp.Height)
        LenTemp = graphic.MeasureString(CStr(CurveGrid.Y_VALUE(1)), G_ResultFont)
        graphic.DrawString(CStr(CurveGrid.Y_VALUE(1)), G_ResultFont, GridBrush, CurveGrid.X_POS(0) - LenTemp.Width, CurveGrid.Y_POS(1))


        graphic.DrawRectangle(GridPen, CSng(CurveGrid.X_POS(0)), CSng(CurveGrid.Y1_POS(1)), CSng((CurveGrid.X_POS(1) - CurveGrid.X_POS(0))), CSng((CurveGrid.Y1_POS(0) - CurveGrid.Y1_POS(1))))

        LenTemp = graphic.MeasureString(CStr(CurveGrid.Y1_VALUE(0)), G_ResultFont)
        graphic.DrawString(CStr(CurveGrid.Y1_VALUE(0)), G_ResultFont, GridBrush, CurveGrid.X_POS(0) - LenTemp.Width, CurveGrid.Y1_POS(0) - LenTemp.Height)
        LenTemp = graphic.MeasureString(CStr(CurveGrid.Y1_VALUE(1)), G_ResultFont)
        graphic.DrawString(CStr(CurveGrid.Y1_VALUE(1)), G_ResultFont, GridBrush, CurveGrid.X_POS(0) - LenTemp.Width, CurveGrid.Y1_POS(1))

        GridPen.Dispose()
        GridBrush.Dispose()
        G_ResultFont.Dispose()

        Exit Sub
ErrorHandler:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "그래프 Drawing Error")

    End Sub
    ''' <summary>
    ''' Reads the PictureBox size and forwards every other argument unchanged; GVar.SETTING takes
    ''' precedence over 축동력표시배율, and when neither is set the DrawCurveGrid overload taking an
    ''' Integer height and width is called.
    ''' </summary>
    Public Sub DrawCurveGrid(ByVal graphic As Graphics, ByVal PRTMode As Boolean, ByVal pbGraph As PictureBox, ByVal GVar As GraphControlVar, _
                ByVal ScaleX As Double, ByVal ScaleY As Double, _
                ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")


        If GVar.SETTING = True Then
            Call DRAWCURVEGRID_SETTING(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
        Else
            If GVar.축동력표시배율 Then
                Call DrawCurveGrid_축동력표시배율(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
            Else
                Call DrawCurveGrid(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
            End If
        End If

    End Sub

End Module
End Namespace
