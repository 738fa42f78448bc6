' Draws the static frame of a fan performance chart onto a Graphics surface, either on screen or
' on a printed page. Print mode fixes the page size first. A dotted grid follows, then pressure
' labels, then two rows of flow labels with vertical grid lines. After that come the efficiency
' and shaft-power scales, the three axis columns, titles and unit labels, set-point markers chosen
' by TempString, and a black border. Every coordinate is offset by the shared X_SHIFT and Y_SHIFT.
' SystemPrintSTS pushes the bottom rows down by two font heights to make room for a legend.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' Recomputed on every DrawCurveGrid call from M_Frm.CB_MARK: it is True only when the box is
    ''' unchecked.
    ''' </summary>
    Public WATER_MARK As Boolean
    '프로그램의 영역이나, 화면을 제어하기 위한 변수................................................

    Public 정압단위비율 As Double
    ''' <summary>
    ''' GX and GY are the pixel origin of the plot: GX is its left edge and GY is its baseline.
    ''' ScaleX and ScaleY convert data units to pixels, and OrgX is subtracted from every flow x.
    ''' TempString selects the markers: "TEST_CURVE" draws markers plus guide lines, "000" draws
    ''' none, and any other value draws markers only.
    ''' </summary>
    Public Sub DrawCurveGrid(ByVal graphic As System.Drawing.Graphics, ByVal PRTMode As Boolean, ByVal pbGraph_Height As Integer, ByVal pbGraph_Width As Integer, ByVal GVar As GraphControlVar, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")
        ' Any runtime error jumps to ErrorHandler. Whatever was already drawn stays on the
        ' surface.
        On Error GoTo ErrorHandler

        Dim nX, nY As Integer
        Dim i As Integer
        Dim sLabel, AA As String
        Dim KK As Integer
        Dim MdX As Double
        Dim tmpLGY1 As Integer
        Dim fntArial9 As New System.Drawing.Font("바탕체", 9)
        Dim DrawPenLine, BlackPen As System.Drawing.Pen
        Dim aBrush As System.Drawing.Brush
        Dim sSize As System.Drawing.SizeF
        Dim nWidth As Integer

        ' In print mode the caller's sizes are ignored in favour of a fixed 700 by 550 area, or
        ' 670 wide when PRINT_DIRECT_IMAGE is set.
        If PRTMode = True Then
            pbGraph_Height = 550
            pbGraph_Width = 700
            If PRINT_DIRECT_IMAGE = True Then
                pbGraph_Width = 670
            End If
        End If

        DrawPenLine = New System.Drawing.Pen(System.Drawing.Color.Blue)
        aBrush = New System.Drawing.SolidBrush(System.Drawing.Color.White)
        ' Replacing the brush overrides the blue colour, so grid lines come out black.
        DrawPenLine.Brush = System.Drawing.Brushes.Black
        aBrush.Dispose()
        ' Labels use the shared system black brush, which is why the brush is not disposed at the
        ' end.
        aBrush = System.Drawing.Brushes.Black
        DrawPenLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        DrawPenLine.DashPattern = New Single() {2, 1, 2, 1}
        ' GDI+ draws a pen narrower than one unit as the thinnest possible line.
        DrawPenLine.Width = 0.002
        graphic.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        nX = 0 : nY = 0
        If PRTMode And AlvaVanUser = True Then Call Alvavan_User_WaterMark()
        If M_Frm.CB_MARK.Checked = True Then
            WATER_MARK = False
        Else
            WATER_MARK = True
        End If
        If PRTMode And WATER_MARK = True Then
            ' Centres the 26 by 27 image, scaled by MARK_Biyool, over the plot area right of GX.
            ' With a width of 700, GX 120 and MARK_Biyool 2, x = 580 / 2 - 26 + 120 = 384 before
            ' X_SHIFT.
            graphic.DrawImage(MarkTEXTImage, CSng((pbGraph_Width - GX) / 2 - 26 * MARK_Biyool / 2 + X_SHIFT + GX), CSng((pbGraph_Height - 38) / 2 - 27 * MARK_Biyool / 2 + Y_SHIFT), CSng(26 * MARK_Biyool), CSng(27 * MARK_Biyool))
        End If
        For i = 1 To 16
            ' Sixteen dotted rows every 10 data units above GY. With GY 500 and ScaleY 3 they fall
            ' at 470, 440 and so on up to 20.
            nY = GY - i * 10 * ScaleY
            graphic.DrawLine(DrawPenLine, GX + X_SHIFT, nY + Y_SHIFT, pbGraph_Width + X_SHIFT, nY + Y_SHIFT)
        Next
    
        '-------------------- 정압 표시 문자
        For i = 1 To 8
            ' Pressure ticks every 20 units. All eight ticks are drawn, but only the first seven
            ' get a label.
            nY = GY - i * 20 * ScaleY
            graphic.DrawLine(DrawPenLine, 118 + X_SHIFT, nY + Y_SHIFT, 120 + X_SHIFT, nY + Y_SHIFT)
            If i < 8 Then
                sLabel = GVar.정압표시 * i
                If RESULTINFO.cbUnitPrint = 1 Then
                    ' When the unit option is on, the label is rescaled. A ratio below 1 keeps up
                    ' to two decimals and any other ratio rounds to an integer. The result is cut
                    ' to five characters, so "123456" becomes "12345".
                    sLabel = sLabel * 정압단위비율

                    If 정압단위비율 < 1 Then
                        sLabel = VB.Format(Val(sLabel), "0.##")
                    Else
                        sLabel = VB.Format(Val(sLabel), "0")
                    End If
                    If sLabel.Length > 5 Then
                        sLabel = Mid(sLabel, 1, 5)
                    End If

                End If

                ' Right-aligns the label near x 112, assuming about 6 pixels per character. For
                ' example, "150" starts at x 94.
                nX = 112 - 6 * Len(sLabel)
                ' Centres the text vertically on its tick.
                nY = nY - fntArial9.Height \ 2
                graphic.DrawString(sLabel, fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
            End If
        Next

        MdX = GVar.풍량표시


        sSize = graphic.MeasureString(VB.Trim("CMM"), fntArial9)
        nWidth = sSize.Width
        For i = 1 To 30
            sLabel = MdX * i
            If RESULTINFO.cbUnitPrint = 1 Then
                If 풍량단위비율(0) <> 1 Then
                    sLabel = Val(sLabel * 풍량단위비율(0))
                End If
                sLabel = VB.Format(Val(sLabel), "0")
            End If

            sSize = graphic.MeasureString(VB.Trim(sLabel), fntArial9)
            ' Centres the label under its grid line at GX + MdX*i*ScaleX - OrgX. With GX 120, MdX
            ' 10, ScaleX 2, OrgX 0, i 3 and a 20-pixel text, it starts at x 170.
            nX = GX + MdX * i * ScaleX - sSize.Width / 2
            nX = nX - OrgX
            ' The first flow row sits 38 pixels above the bottom. SystemPrintSTS moves it down by
            ' two font heights.
            nY = pbGraph_Height - 38 + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2)
            ' A label is skipped unless it ends at least 40 pixels before the right edge and
            ' starts right of GX. The loop continues either way.
            If nX + sSize.Width <= pbGraph_Width - 40 And nX > GX Then graphic.DrawString(sLabel, fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)


            ' The second row is the same flow times 60, matching the "[㎥/hr]" unit drawn under
            ' "[CMM]". Both rows use the same 풍량단위비율(0) when the unit option is on.
            sLabel = MdX * i * 60
            If RESULTINFO.cbUnitPrint = 1 Then
                If 풍량단위비율(0) <> 1 Then
                    sLabel = Val(sLabel * 풍량단위비율(0))
                End If
                sLabel = VB.Format(Val(sLabel), "0")
            End If

            sSize = graphic.MeasureString(VB.Trim(sLabel), fntArial9)
            nX = GX + MdX * i * ScaleX - sSize.Width / 2
            nX = nX - OrgX
            nY = pbGraph_Height - 38 + fntArial9.Height + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2)
            If nX + sSize.Width <= pbGraph_Width - 40 And nX > GX Then graphic.DrawString(sLabel, fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)

            nX = GX + MdX * i * ScaleX
            nX = nX - OrgX
            ' Stops at the first grid position past the right edge. Both labels for that step were
            ' already tested, and the bounds check keeps them from being drawn.
            If nX > pbGraph_Width Then Exit For
            ' Vertical dotted line from the top of the plot down to GY, drawn only right of GX.
            If nX > GX Then graphic.DrawLine(DrawPenLine, nX + X_SHIFT, 0 + Y_SHIFT, nX + X_SHIFT, GY + Y_SHIFT)
        Next

        DrawPenLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        '------------------- 축동력 및 측정치 
        For i = 1 To 10
            ' Efficiency scale from 10 to 100 at steps of 10 units, matching the "[%]" unit. Its
            ' ticks sit on the axis at x 40.
            nY = GY - i * 10 * ScaleY
            graphic.DrawLine(DrawPenLine, 38 + X_SHIFT, nY + Y_SHIFT, 40 + X_SHIFT, nY + Y_SHIFT)
            ' Right-aligns by the font's point size per digit. With size 9, "100" starts at x 32 -
            ' 27 = 5.
            nX = 32 - fntArial9.Size * Len(CStr(10 * i))
            nY = nY - (fntArial9.Height \ 2 + 1)
            graphic.DrawString(CStr(i * 10), fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        Next

        tmpLGY1 = 0
        For i = 1 To 4
            ' InvariantCulture guarantees "." as the decimal separator, so the fraction search
            ' below works in any locale.
            AA = (i * GVar.축동력표시).ToString(System.Globalization.CultureInfo.InvariantCulture)

            If InStr(AA, ".") > 0 Then
                AA = Mid(AA, InStr(AA, ".") + 1, Len(AA))
                If tmpLGY1 < AA.Length Then tmpLGY1 = AA.Length
            End If
        Next

        ' Builds a fixed-decimal format from the longest fraction among the four values. For a
        ' step of 0.25 the values are 0.25, 0.5, 0.75 and 1, so the format is "0.00". Whole-number
        ' steps use "#0".
        If tmpLGY1 > 0 Then
            sLabel = "0."

            For i = 0 To tmpLGY1 - 1
                sLabel = sLabel & "0"
            Next
        Else
            sLabel = "#0"
        End If

        For i = 1 To 4
            ' Shaft-power ticks count up from 40 pixels above the bottom, not from GY. With
            ' SystemPrintSTS the index shifts down one, so the first tick lands on that line.
            nY = (pbGraph_Height - 40) - (i - (VB.IIf(SystemPrintSTS, 1, 0))) * 10 * ScaleY
            graphic.DrawLine(DrawPenLine, 78 + X_SHIFT, nY + Y_SHIFT, 80 + X_SHIFT, nY + Y_SHIFT)
            nX = 78 - fntArial9.Size * Len(CStr(i * GVar.축동력표시))
            ' Labels are placed left-aligned at the x 40 column line rather than right-aligned
            ' like the other scales.
            nX = 40
            nY = nY - fntArial9.Height \ 2
            graphic.DrawString(Graph_Calulation.StrConvert(VB.Format(i * GVar.축동력표시, sLabel), 5), fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        Next


        ' Column lines at x 40, 80 and 120 bound the efficiency, shaft-power and pressure scales.
        ' They extend further down when SystemPrintSTS adds the lower rows.
        graphic.DrawLine(DrawPenLine, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height - 2, 0)) * 2) - 8)
        graphic.DrawLine(DrawPenLine, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height - 2, 0)) * 2) - 8)
        graphic.DrawLine(DrawPenLine, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height - 2, 0)) * 2) - 8)

        '-------------------------------------------- Sample_가로라인
        graphic.DrawLine(DrawPenLine, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)

        '--------------------------------------- X축 / Y축 제목문자 
        nY = pbGraph_Height - 38 + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2)
        nX = 5
        graphic.DrawString("Effc.", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        nX = 38
        graphic.DrawString("Sh.Pow", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        nX = 80
        graphic.DrawString("Press.", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)


        '------------------ 단위 문자
        nX = pbGraph_Width - 40 + 0
        ' With the unit option on, the flow unit comes from BASICINFO and shifts 10 pixels left to
        ' fit a longer name.
        If RESULTINFO.cbUnitPrint = 1 Then
            nX = pbGraph_Width - 50 + 0
            graphic.DrawString(BASICINFO.cboCMM, fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        Else
            graphic.DrawString("[CMM]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        End If

        nX = 5
        nY = nY + fntArial9.Height
        graphic.DrawString("[%]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        nX = 45
        If SystemPrintSTS = True Then
            ' The numbered legend is drawn only when SystemPrintSTS is set, below the unit rows in
            ' the space that flag reserves.
            graphic.DrawString("① 송풍기정압     ② 변경후정압     ③ 동력커브     ④ 송풍기효율", fntArial9, aBrush, nX + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2) - 5)
        End If

        graphic.DrawString("[Kw]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        nX = 80
        If RESULTINFO.cbUnitPrint = 1 Then
            graphic.DrawString("[" & BASICINFO.cbommAq & "]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
            nX = pbGraph_Width - 50 + 0
            graphic.DrawString("[" & BASICINFO.cboCMH & "]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        Else
            graphic.DrawString("[㎜Aq]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
            nX = pbGraph_Width - 40 + 0
            graphic.DrawString("[㎥/hr]", fntArial9, aBrush, nX + X_SHIFT, nY + Y_SHIFT)
        End If

        ' Markers are black when printed and red on screen.
        DrawPenLine.Brush = VB.IIf(PRTMode = True, System.Drawing.Brushes.Black, System.Drawing.Brushes.Red)
        DrawPenLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        DrawPenLine.Width = 1

      
        
        ' Both markers share the x of RESULTINFO.풍량사양점. The pressure marker is an arm 25 pixels
        ' left and 25 down, with its corner filled by diagonal strokes at offsets 1, 3 … 11.
        If TempString = "TEST_CURVE" Then
            nX = GX + RESULTINFO.풍량사양점 * ScaleX
            nX = nX - OrgX
            nY = GY - GVar.PressSet * ScaleY * GVar.정압배율
            ' KK keeps the pressure marker's y because nY is reused for the power marker. The
            ' dotted guide lines below need both values.
            KK = nY
            graphic.DrawLine(DrawPenLine, nX - 25 + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, nX + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + 25 + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(DrawPenLine, nX - i + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + i + Y_SHIFT)
            Next

            nY = GY - RESULTINFO.축동력MAX * ScaleY * GVar.축동력배율
            ' The power marker mirrors the pressure marker, with arms to the right and up, so the
            ' two cannot be confused.
            graphic.DrawLine(DrawPenLine, nX + 25 + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, nX + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY - 25 + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(DrawPenLine, nX + i + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY - i + Y_SHIFT)
            Next

            DrawPenLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            ' Dotted guides run from each marker to the GX axis, plus one down from the pressure
            ' marker to the baseline.
            graphic.DrawLine(DrawPenLine, GX + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, GX + X_SHIFT, KK + Y_SHIFT, nX + X_SHIFT, KK + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, nX + X_SHIFT, GY + Y_SHIFT, nX + X_SHIFT, KK + Y_SHIFT)

        ElseIf TempString <> "000" Then

            nX = GX + RESULTINFO.풍량사양점 * ScaleX
            If CurFanInfo.FanTypeName = "DUCT IN LINE" Then
                If Val(BASICINFO.PLENUM_QTY) > 1 Then
                    ' For "DUCT IN LINE" fans with more than one plenum, the marker sits at half
                    ' the specified flow.
                    nX = GX + RESULTINFO.풍량사양점 / 2 * ScaleX
                End If
            End If

            '여기가 중요한곳.... 기준풍량 사양점을 포인트 선정
            nX = nX - OrgX
            nY = GY - GVar.PressSet * ScaleY * GVar.정압배율
            If CurFanInfo.FanDetailName = "양흡입x2" Then nY = GY - GVar.PressSet * ScaleY * GVar.정압배율
            graphic.DrawLine(DrawPenLine, nX - 25 + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, nX + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + 25 + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(DrawPenLine, nX - i + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + i + Y_SHIFT)
            Next

            nY = GY - RESULTINFO.축동력MAX * ScaleY * GVar.축동력배율
            graphic.DrawLine(DrawPenLine, nX + 25 + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY + Y_SHIFT)
            graphic.DrawLine(DrawPenLine, nX + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY - 25 + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(DrawPenLine, nX + i + X_SHIFT, nY + Y_SHIFT, nX + X_SHIFT, nY - i + Y_SHIFT)
            Next

        End If

        ' The border uses its own 1-pixel solid pen, so it is unaffected by the marker pen's
        ' colour and style.
        BlackPen = New System.Drawing.Pen(System.Drawing.Color.Black)

        DrawPenLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        DrawPenLine.Width = 2
        graphic.DrawLine(BlackPen, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(BlackPen, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2) - 8)
        ' The bottom edge follows the same SystemPrintSTS extension as the axis lines, so the
        ' legend stays inside the frame.
        graphic.DrawLine(BlackPen, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2) - 8, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2) - 8)
        graphic.DrawLine(BlackPen, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + ((VB.IIf(SystemPrintSTS, fntArial9.Height, 0)) * 2) - 8)
        BlackPen.Dispose()
        DrawPenLine.Dispose()
        fntArial9.Dispose()
        Exit Sub
ErrorHandler:
        ' BlackPen stays Nothing if the error happened before it was created, hence the check.
        If Not BlackPen Is Nothing Then BlackPen.Dispose()
        If Not DrawPenLine Is Nothing Then DrawPenLine.Dispose()
        fntArial9.Dispose()
        ' Reports the error number and text in a message box instead of letting the drawing call
        ' fail.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "그래프 Drawing Error")
        End If
    End Sub


End Module
End Namespace
