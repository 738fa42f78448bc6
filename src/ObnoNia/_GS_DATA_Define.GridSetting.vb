' Draws the fixed background of a curve chart onto a GDI+ surface: a percentage column, a pressure
' column with horizontal grid lines, a shaft-power column, flow ticks with vertical grid lines,
' column headers and an outer border. A single routine does this in one fixed order, reading tick
' counts and step sizes from a GraphControlVar and offsetting every coordinate by X_SHIFT and
' Y_SHIFT. When SystemPrintSTS is set, the bottom labels and the vertical lines reach further
' down. Whether 소음표시 is positive decides the unit labels and adds a second row of values to the
' percentage column.
Option Explicit On
Namespace ObnoNia
Partial Module _GS_DATA_Define


#Region "DRAW_CURVE_GRID"

    ''' <summary>
    ''' GX is the x where the plot area starts and GY is the y of its baseline, so values grow
    ''' upward as y shrinks; ScaleX and ScaleY turn flow and pressure values into pixels, and a
    ''' positive OrgX moves the flow ticks left by that many pixels.
    ''' </summary>
    Public Sub DRAWCURVEGRID_SETTING(ByVal graphic As System.Drawing.Graphics, ByVal PRTMode As Boolean, ByVal pbGraph_Height As Integer, ByVal pbGraph_Width As Integer, ByVal GVar As GraphControlVar, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")
        ' Any runtime error jumps to the handler at the end, which reports it and releases the
        ' drawing objects.
        On Error GoTo ERR_DRAW_GRID
        Dim ITEMFONTSTR As New Font("바탕체", 9)
        Dim gPen As Pen
        Dim TempBrush As Brush
        gPen = New Pen(Color.Blue)
        TempBrush = New SolidBrush(Color.White)

#Region "에코브러쉬색상"
        Dim Coral_Bruash As Brush = New SolidBrush(Color.Cyan)
#End Region
        ' The white brush is disposed right away and replaced by the shared Brushes.Black, which
        ' is why TempBrush is never disposed later on.
        gPen.Brush = Brushes.Black : TempBrush.Dispose() : TempBrush = Brushes.Black
        gPen.DashStyle = Drawing2D.DashStyle.Dot
        gPen.DashPattern = New Single() {2, 1, 2, 1}
        ' A GDI+ pen narrower than one unit still draws one pixel wide, so this gives the thinnest
        ' dotted grid line.
        gPen.Width = 0.2 * 0.01
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        '/*========================= 정압 그리기1 ===============================*/

        Dim LPos As Integer, TPos As Integer, i As Integer, TPos2 As Integer

        LPos = 0 : TPos = 0
        For i = 1 To 9
            ' Places the 10 to 90 percent marks in even tenths of GY, measured up from the
            ' baseline; with GY = 300, i = 1 gives y 270 and i = 9 gives y 30.
            TPos = GY / 10 * (10 - i)
            graphic.DrawLine(gPen, 38 + X_SHIFT, TPos + Y_SHIFT, 40 + X_SHIFT, TPos + Y_SHIFT)
            ' Right-aligns the label by treating the font size as the width of one character: "10"
            ' gives 32 - 9 * 2 = 14.
            LPos = 32 - ITEMFONTSTR.Size * ((10 * i).ToString.Length)
            ' Moves the text up by half a line so that it is centred on the tick.
            TPos -= (ITEMFONTSTR.Height \ 2 + 1)
            graphic.DrawString(i * 10, ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
            If GVar.소음표시 > 0 Then
                ' The second value goes one text line lower; with 소음표시 = 5 the third mark shows
                ' 15.
                graphic.DrawString(Format(GVar.소음표시 * i, "0"), ITEMFONTSTR, Coral_Bruash, LPos + X_SHIFT, TPos + Y_SHIFT + ITEMFONTSTR.Height)
            End If
        Next

        '/*========================= 정압 단위 구분 ===============================*/

        For i = 1 To GVar.정압_눈금갯수
            ' With GY = 300, 정압표시 = 50, ScaleY = 0.5 and i = 2, the grid line is at y 250.
            TPos = GY - i * GVar.정압표시 * ScaleY
            graphic.DrawLine(gPen, GX + X_SHIFT - 2, TPos + Y_SHIFT, pbGraph_Width + X_SHIFT, TPos + Y_SHIFT)

            Dim TempStr As String = GVar.정압표시 * i
            If RESULTINFO.cbUnitPrint = 1 Then
                ' With a tick value of 100 and a ratio of 0.5, this gives "50"; ratios below 1
                ' keep up to two decimals, and other ratios are rounded to whole numbers.
                TempStr = CStr(CDbl(TempStr) * 정압단위비율)
                If 정압단위비율 < 1 Then
                    TempStr = Format(Val(TempStr), "0.##")
                Else
                    TempStr = Format(Val(TempStr), "0")
                End If
                ' Cuts long labels to five characters so that they fit left of the x-120 column
                ' line.
                If TempStr.Length > 5 Then TempStr = Mid(TempStr, 1, 5)
            End If

            ' Roughly right-aligns at x 112, counting 6 pixels per character: "3.94" starts at 88.
            LPos = 112 - 6 * (TempStr).Length
            TPos -= (ITEMFONTSTR.Height \ 2)
            graphic.DrawString(TempStr, ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)

            ' Only the last two pressure ticks get RPM text, RPM_DISP(0) on the second-to-last and
            ' RPM_DISP(2) on the last.
            If GVar.RPM_ON = True And i >= (GVar.정압_눈금갯수 - 1) Then
                LPos = 42
                If i = GVar.정압_눈금갯수 - 1 Then
                    graphic.DrawString(GVar.RPM_DISP(0), ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
                    ' TPos was moved up for the text, so it is computed again to put the tick mark
                    ' on the grid line itself.
                    TPos = GY - i * GVar.정압표시 * ScaleY
                    graphic.DrawLine(gPen, 78 + X_SHIFT, TPos + Y_SHIFT, 82 + X_SHIFT, TPos + Y_SHIFT)
                Else
                    graphic.DrawString(GVar.RPM_DISP(2), ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
                    TPos = GY - i * GVar.정압표시 * ScaleY
                    graphic.DrawLine(gPen, 78 + X_SHIFT, TPos + Y_SHIFT, 82 + X_SHIFT, TPos + Y_SHIFT)
                End If
            End If
        Next

        '/*========================= 풍량 눈금 ===============================*/
        Dim QVal As Double, StrWidth As Integer, drawWidth As Single, TempStr2 As String
        QVal = GVar.풍량표시
        If OrgX > 0 Then
        End If
        If GVar.소음표시 > 0 Then
            TempStr2 = "CFM"
        Else
            TempStr2 = "CMM"
        End If
        drawWidth = graphic.MeasureString(TempStr2, ITEMFONTSTR).Width : StrWidth = drawWidth
        ' In print mode the label row moves down by two font heights.
        TPos = (pbGraph_Height - 38) + System.Convert.ToInt32(IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2

        LPos = pbGraph_Width - drawWidth - 10
        graphic.DrawString(TempStr2, ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)


        ' Ticks 1 through 풍량_눈금갯수 - 1 each get a number and a full-height vertical line.
        For i = 1 To GVar.풍량_눈금갯수 - 1
            TempStr2 = GVar.풍량표시 * i
            drawWidth = graphic.MeasureString(TempStr2.Trim, ITEMFONTSTR).Width
            ' Centres the number on its line: GX = 120, QVal = 10, ScaleX = 4 and i = 3 give a
            ' line at x 240 and a label that starts half its width to the left.
            LPos = GX + QVal * i * ScaleX - drawWidth / 2
            If OrgX > 0 Then LPos = LPos - OrgX
            TPos = (pbGraph_Height - 38) + System.Convert.ToInt32(IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2

            graphic.DrawString(TempStr2, ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)

            LPos = GX + QVal * i * ScaleX
            If OrgX > 0 Then LPos = LPos - OrgX
            graphic.DrawLine(gPen, LPos + X_SHIFT, 0 + Y_SHIFT, LPos + X_SHIFT, GY + Y_SHIFT)
        Next

        '/*========================= 축동력 표시 ===============================*/
        gPen.DashStyle = Drawing2D.DashStyle.Solid
        Dim imax As Integer, TempDesign As String
        Dim LastStr As String

        imax = 0
        ' A step of zero would stack every shaft-power tick on the baseline, so 1 is used.
        If GVar.축동력표시 = 0 Then GVar.축동력표시 = 1

        ' All tick values are formatted with the largest decimal count found among them. For
        ' example, 축동력표시 = 0.25 with 4 ticks gives 0.25, 0.5, 0.75 and 1, so imax = 2 and every
        ' label uses "0.00". CStr follows the current culture, so that culture's decimal separator
        ' is searched for.
        Dim DecSep As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        For i = 1 To GVar.축동력_눈금갯수
            TempDesign = CStr(i * GVar.축동력표시)
            If InStr(TempDesign, DecSep) > 0 Then
                TempDesign = Mid(TempDesign, InStr(TempDesign, DecSep) + DecSep.Length, TempDesign.Length)

                If imax < TempDesign.Length Then imax = TempDesign.Length

            End If
        Next

        If imax > 0 Then
            LastStr = "0."
            For i = 0 To imax - 1
                LastStr = LastStr & "0"
            Next
        Else
            LastStr = "#0"
        End If

        ' 축동력배율 alone converts shaft-power values to pixels, with no ScaleY: a step of 0.5, a
        ' factor of 40 and i = 3 put the tick at GY - 60.
        If Val(GVar.축동력배율) <= 0 Then
            GVar.축동력배율 = 1
        End If

        For i = 1 To GVar.축동력_눈금갯수
            TPos = GY - i * GVar.축동력표시 * GVar.축동력배율
            graphic.DrawLine(gPen, 78 + X_SHIFT, TPos + Y_SHIFT, 80 + X_SHIFT, TPos + Y_SHIFT)
            LPos = 78 - ITEMFONTSTR.Size * ((i * GVar.축동력표시).ToString.Length)
            LPos = 40
            TPos -= ITEMFONTSTR.Height \ 2
            graphic.DrawString(StrConvert(Format(i * GVar.축동력표시, LastStr), 5), ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        Next

        gPen.Width = 1


        ' Separator lines at x 40, 80 and 120 bound the percentage, shaft-power and pressure
        ' columns.
        graphic.DrawLine(gPen, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height - 2, 0)) * 2 - 8)
        graphic.DrawLine(gPen, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height - 2, 0)) * 2 - 8)
        graphic.DrawLine(gPen, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height - 2, 0)) * 2 - 8)

        graphic.DrawLine(gPen, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)
        gPen.Color = Color.Black
        ' The headers share the flow-label row, and the unit row below is one text line lower.
        TPos = (pbGraph_Height - 38) + System.Convert.ToInt32(IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2
        LPos = 5
        graphic.DrawString("[%]", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        LPos = 38
        graphic.DrawString("Sh.Pow", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        LPos = 80
        graphic.DrawString("Press.", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        LPos = pbGraph_Width - 40
        LPos = 5
        TPos += (ITEMFONTSTR.Height)

        ' A positive 소음표시 selects the lwa, HP and in/Wg headers, in the same way that it selected
        ' CFM above; otherwise kW and mmAq are shown.
        If GVar.소음표시 > 0 Then

            graphic.DrawString("lwa", ITEMFONTSTR, Coral_Bruash, LPos + X_SHIFT, TPos + Y_SHIFT)
            LPos = 38
            graphic.DrawString(" HP", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
            LPos = 80
            graphic.DrawString("in/Wg", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        Else
            LPos = 45
            graphic.DrawString("[Kw]", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
            LPos = 80
            graphic.DrawString("[㎜Aq]", ITEMFONTSTR, TempBrush, LPos + X_SHIFT, TPos + Y_SHIFT)
        End If
        gPen.Brush = IIf(PRTMode, Brushes.Black, Brushes.Red)
        gPen.DashStyle = Drawing2D.DashStyle.Solid
        gPen.Width = 1

        Dim Pen_Black As Pen
        Pen_Black = New Drawing.Pen(Color.Black)

        gPen.DashStyle = Drawing2D.DashStyle.Solid
        gPen.Width = 2
        ' The border is drawn with its own one-pixel black pen, so that none of the dash or width
        ' settings made on gPen apply to it.
        graphic.DrawLine(Pen_Black, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(Pen_Black, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2 - 8)
        graphic.DrawLine(Pen_Black, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2 - 8, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2 - 8)
        graphic.DrawLine(Pen_Black, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + (IIf(SystemPrintSTS, ITEMFONTSTR.Height, 0)) * 2 - 8)
        ' Exit Sub keeps the normal path from running into the handler's second round of Dispose
        ' calls.
        Pen_Black.Dispose() : gPen.Dispose() : Coral_Bruash.Dispose() : ITEMFONTSTR.Dispose()
        Exit Sub

ERR_DRAW_GRID:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "그래프 Drawing Error")
        ' Objects declared further down the procedure can still be Nothing if the error came
        ' first, so each one is checked before it is released.
        If Pen_Black IsNot Nothing Then Pen_Black.Dispose()
        If Coral_Bruash IsNot Nothing Then Coral_Bruash.Dispose()
        If gPen IsNot Nothing Then gPen.Dispose()
        If ITEMFONTSTR IsNot Nothing Then ITEMFONTSTR.Dispose()
    End Sub


#End Region

End Module
End Namespace
