' Draws the fixed grid, scale labels and unit captions of a fan performance chart onto a
' caller-supplied Graphics surface, and resamples curve points before passing them to
' DrawCurve_OLD for plotting. Chart values become pixels by the rule pixel = origin + value ×
' scale, with GX and GY as the zero-flow column and zero-value row. Every drawn coordinate is
' offset by the module-wide X_SHIFT and Y_SHIFT. Both routines also read module state such as
' SystemPrintSTS, RESULTINFO and BASICINFO, and report runtime errors in a message box instead of
' raising them.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing

Namespace ObnoNia
Partial Module _GS_DATA_Define

    ''' <summary>
    ''' Draws in a fixed order: dotted horizontal lines, pressure labels, flow labels with vertical
    ''' lines, solid-pen scale columns, separators, captions, the specification marker, and the
    ''' outer frame. OrgX shifts the flow axis left. In print mode the passed size is replaced by
    ''' 700×550. A TempString of "000" suppresses the marker.
    ''' </summary>
    Public Sub DrawCurveGrid_축동력표시배율(ByVal graphic As System.Drawing.Graphics, ByVal PRTMode As Boolean, ByVal pbGraph_Height As Integer, ByVal pbGraph_Width As Integer, ByVal GVar As GraphControlVar, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")
        ' Any runtime error jumps to the handler at the end, so drawing stops partway and later
        ' elements stay undrawn, while the pens and font are still disposed there.
        On Error GoTo Err_Renamed
        Dim Font_B_9 As New Font("바탕체", 9)
        Dim Pen_대림 As Pen = New Pen(Drawing.Color.Blue)
        Dim Brush_WHITE As Brush = New SolidBrush(System.Drawing.Color.White)

        If PRTMode Then
            pbGraph_Height = 550                       '출력용으로 사용할때
            pbGraph_Width = 700
        End If

        ' Replacing the pen's brush overrides the blue colour, so the grid lines come out black.
        Pen_대림.Brush = Brushes.Black
        Brush_WHITE.Dispose()
        Brush_WHITE = Brushes.Black
        Pen_대림.DashStyle = DashStyle.Dot
        Pen_대림.DashPattern = New Single() {2.0F, 1.0F, 2.0F, 1.0F}
        Pen_대림.Width = 0.002
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality


        Dim RS_I As Double : Dim i As Integer
        Dim RS_X As Integer
        Dim RS_Y As Integer
        Dim RS_SDATA As String
        Dim RS_DATA As Double
        Dim RS_SNDATA As String
        RS_X = 0
        RS_Y = 0

        Dim PenW As Single

        If PRTMode And GS_금성외부만적용.AlvaVanUser Then Alvavan_User_WaterMark()

        ' A checked CB_MARK turns the watermark off, and the mark is drawn only when printing.
        If Mod_Upgrade.M_Frm.CB_MARK.Checked Then WATER_MARK = False Else WATER_MARK = True
        If PRTMode And WATER_MARK Then
            ' Centres the mark image, 26×27 scaled by MARK_Biyool, across the plot area right of
            ' GX and vertically within the height above the 38-pixel label band.
            graphic.DrawImage(MarkTEXTImage, CSng((((pbGraph_Width - GX) / 2) - (26 * MARK_Biyool) / 2) + X_SHIFT + GX), CSng(((pbGraph_Height - 38) / 2 - (27 * MARK_Biyool) / 2) + Y_SHIFT), CSng(26 * MARK_Biyool), CSng(27 * MARK_Biyool))

        End If

        ' Sixteen grid lines every 10 chart units up from GY; with ScaleY 3 they fall at GY-30,
        ' GY-60 … GY-480. RS_Y is an Integer, so fractional rows are rounded.
        For i = 1 To 16
            RS_Y = GY - i * 10 * ScaleY
            graphic.DrawLine(Pen_대림, GX + X_SHIFT, RS_Y + Y_SHIFT, pbGraph_Width + X_SHIFT, RS_Y + Y_SHIFT)
        Next
        ' Ticks every 20 units on the x=120 column; i from 1 to 7 get labels, and the eighth tick
        ' is left unlabelled.
        For i = 1 To 8  '정압측 숫자

            RS_Y = GY - i * 20 * ScaleY
            graphic.DrawLine(Pen_대림, 118 + X_SHIFT, RS_Y + Y_SHIFT, 120 + X_SHIFT, RS_Y + Y_SHIFT)
            If i < 8 Then
                ' With cbUnitPrint 1 the multiple is scaled by 정압단위비율 and rounded, to two decimals
                ' for ratios below 1 and otherwise to an integer, then cut to five characters.
                ' Example: 정압표시 50, i 3, ratio 9.80665 gives 1470.9975, printed as "1471".
                RS_SNDATA = GVar.정압표시 * i
                If RESULTINFO.cbUnitPrint = 1 Then
                    RS_SNDATA = RS_SNDATA * 정압단위비율
                    If 정압단위비율 < 1 Then
                        RS_SNDATA = Format(Val(RS_SNDATA), "0.##")
                    Else
                        RS_SNDATA = Format(Val(RS_SNDATA), "0")
                    End If
                    If RS_SNDATA.Length > 5 Then
                        RS_SNDATA = Mid(RS_SNDATA, 1, 5)
                    End If
                End If
                ' Right-aligns the label near x=112 by assuming about 6 pixels per character;
                ' "1471" starts at 88.
                RS_X = 112 - 6 * RS_SNDATA.Length
                RS_Y = RS_Y - Font_B_9.Height \ 2
                graphic.DrawString(RS_SNDATA, Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            End If
        Next  '정압측 숫자

        Dim RS_CMM As Double
        Dim RS_SCMM As String
        RS_CMM = (GVar.풍량표시)

        If OrgX > 0 Then
        End If

        Dim RS_CMMLen As Integer : Dim RS_CMMSize As SizeF
        RS_CMMSize = graphic.MeasureString((Trim("CMM")), Font_B_9)
        RS_CMMLen = RS_CMMSize.Width
        ' Up to 30 flow steps, each with two labels stacked below the plot, the 풍량표시 multiple and
        ' that value times 60. Each label is centred on its grid line and drawn only if it lies
        ' right of GX and ends at least 40 pixels before the right edge.
        For i = 1 To 30   '풍량
            RS_SCMM = RS_CMM * i
            If RESULTINFO.cbUnitPrint = 1 Then
                If 풍량단위비율(1) = 1 Then
                Else
                    ' 풍량단위비율(1) converts the first label and 풍량단위비율(0) the ×60 label; a ratio of
                    ' exactly 1 skips the multiplication, but the integer rounding still applies.
                    RS_SCMM = Val(RS_SCMM * 풍량단위비율(1))
                End If
                RS_SCMM = Format(Val(RS_SCMM), "0")
            End If
            RS_CMMSize = graphic.MeasureString((Trim(RS_SCMM)), Font_B_9)
            RS_X = (GX + RS_CMM * i * ScaleX) - RS_CMMSize.Width / 2
            RS_X = RS_X - OrgX

            ' When SystemPrintSTS is set, the label band moves down by two font heights.
            RS_Y = pbGraph_Height - 38 + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2
            If (RS_X + RS_CMMSize.Width <= pbGraph_Width - 40) And (RS_X > GX) Then
                graphic.DrawString(RS_SCMM, Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            End If

            RS_SCMM = RS_CMM * i * 60
            If RESULTINFO.cbUnitPrint = 1 Then
                If 풍량단위비율(0) = 1 Then
                Else
                    RS_SCMM = Val(RS_SCMM * 풍량단위비율(0))
                End If
                RS_SCMM = Format(Val(RS_SCMM), "0")
            End If
            RS_CMMSize = graphic.MeasureString((Trim(RS_SCMM)), Font_B_9)
            RS_X = (GX + RS_CMM * i * ScaleX) - RS_CMMSize.Width / 2
            RS_X = RS_X - OrgX

            RS_Y = pbGraph_Height - 38 + Font_B_9.Height + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2
            If (RS_X + RS_CMMSize.Width <= pbGraph_Width - 40) And (RS_X > GX) Then
                graphic.DrawString(RS_SCMM, Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            End If

            RS_X = GX + (RS_CMM * i * ScaleX)
            RS_X = RS_X - OrgX
            ' The loop ends at the first line past the right edge. Lines at or left of GX after
            ' the OrgX shift are skipped, but the loop continues, so a shifted chart still reaches
            ' its visible lines.
            If RS_X > pbGraph_Width Then Exit For
            If (RS_X > GX) Then
                graphic.DrawLine(Pen_대림, RS_X + X_SHIFT, 0 + Y_SHIFT, RS_X + X_SHIFT, GY + Y_SHIFT)
            End If
        Next  '풍량
        Pen_대림.DashStyle = DashStyle.Solid


        ' The x=40 column is labelled 10 to 100 on the same rows as the horizontal grid. X is 32
        ' minus font size times digit count, so "100" starts at 5.
        For i = 1 To 10  '축동력측 숫자

            RS_Y = GY - i * 10 * ScaleY
            '출력
            graphic.DrawLine(Pen_대림, 38 + X_SHIFT, RS_Y + Y_SHIFT, 40 + X_SHIFT, RS_Y + Y_SHIFT)
            RS_X = 32 - Font_B_9.Size * CStr(i * 10).Length
            RS_Y = RS_Y - (Font_B_9.Height \ 2 + 1)
            graphic.DrawString(CStr(i * 10), Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        Next  '축동력측 숫자
        ' Finds the most decimal places among the eight shaft-power labels so that all of them
        ' share one format. For example, a step of 0.25 gives 0.25 to 2.00 and the format "0.00".
        ' The digits are counted from the invariant-culture string form of each product.
        Dim RS_ShaftPowerDotCount As Integer : RS_ShaftPowerDotCount = 0
        For i = 1 To 8
            RS_SNDATA = (i * GVar.축동력표시).ToString(System.Globalization.CultureInfo.InvariantCulture)
            If InStr(RS_SNDATA, ".") > 0 Then
                RS_SNDATA = Mid(RS_SNDATA, InStr(RS_SNDATA, ".") + 1, RS_SNDATA.Length)
                If RS_ShaftPowerDotCount < RS_SNDATA.Length Then
                    RS_ShaftPowerDotCount = RS_SNDATA.Length
                End If
            End If
        Next
        ' With no fractional digits the format "#0" prints whole numbers only.
        If RS_ShaftPowerDotCount > 0 Then
            RS_SDATA = "0."
            For i = 0 To RS_ShaftPowerDotCount - 1
                RS_SDATA = RS_SDATA & "0"
            Next
        Else
            RS_SDATA = "#0"
        End If
        For i = 1 To 8                         'Y축(동력측)표시숫자 출력
            ' Rows are measured from pbGraph_Height-40. With SystemPrintSTS every label moves down
            ' one step, so with height 550 and ScaleY 3, i=1 sits at 510 rather than 480.
            RS_Y = pbGraph_Height - 40 - (((i - IIf(SystemPrintSTS, 1, 0)) * 10) * ScaleY)
            graphic.DrawLine(Pen_대림, 78 + X_SHIFT, RS_Y + Y_SHIFT, 80 + X_SHIFT, RS_Y + Y_SHIFT)
            RS_X = 78 - Font_B_9.Size * CStr(i * GVar.축동력표시).Length
            RS_X = 40
            RS_Y = RS_Y - (Font_B_9.Height \ 2)
            graphic.DrawString(StrConvert((Format(i * GVar.축동력표시, RS_SDATA)), 5), Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        Next                                         'Y축(동력측)표시숫자 출력

        ' The three separators at x=40, 80 and 120 divide the left scale columns. With
        ' SystemPrintSTS they extend below the height by two font heights, less the fixed offsets.
        graphic.DrawLine(Pen_대림, 40 + X_SHIFT, 0 + Y_SHIFT, 40 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(Pen_대림, 80 + X_SHIFT, 0 + Y_SHIFT, 80 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(Pen_대림, 120 + X_SHIFT, 0 + Y_SHIFT, 120 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height - 2, 0) * 2 - 8)
        graphic.DrawLine(Pen_대림, 0 + X_SHIFT, GY + Y_SHIFT, pbGraph_Width + X_SHIFT, GY + Y_SHIFT)

        ' The caption row shares the first flow-label row and names the columns "Effc.", "Sh.Pow"
        ' and "Press.", with the flow unit at the right. The unit row follows one font height
        ' lower.
        RS_Y = pbGraph_Height - 38 + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2
        RS_X = 5
        graphic.DrawString("Effc.", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        RS_X = 38
        graphic.DrawString("Sh.Pow", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        RS_X = 80
        graphic.DrawString("Press.", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        RS_X = pbGraph_Width - 40
        If RESULTINFO.cbUnitPrint = 1 Then
            RS_X = pbGraph_Width - 50
            graphic.DrawString(BASICINFO.cboCMM, Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        Else
            graphic.DrawString("[CMM]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        End If

        RS_X = 5 : RS_Y = RS_Y + Font_B_9.Height
        graphic.DrawString("[%]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        RS_X = 45
        If SystemPrintSTS = True Then
            ' The legend line sits just under the frame and appears only when SystemPrintSTS is
            ' set.
            graphic.DrawString("① 송풍기정압     ② 변경후정압     ③ 동력커브     ④ 송풍기효율", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2 - 5)
        End If
        graphic.DrawString("[Kw]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        RS_X = 80

        If RESULTINFO.cbUnitPrint = 1 Then
            graphic.DrawString("[" & BASICINFO.cbommAq & "]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            RS_X = pbGraph_Width - 50
            graphic.DrawString("[" & BASICINFO.cboCMH & "]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        Else
            graphic.DrawString("[㎜Aq]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            RS_X = pbGraph_Width - 40
            graphic.DrawString("[㎥/hr]", Font_B_9, Brush_WHITE, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
        End If
        '사양점표시  
        Pen_대림.Brush = IIf(PRTMode, Brushes.Black, Brushes.Red)
        Pen_대림.DashStyle = DashStyle.Solid
        Pen_대림.Width = 1
        If TempString <> "000" Then
            ' The marker column uses the same value-to-pixel rule as the flow grid lines, applied
            ' to RESULTINFO.풍량사양점.
            RS_X = GX + (RESULTINFO.풍량사양점 * ScaleX)
            RS_X = RS_X - OrgX
            RS_Y = GY - CDbl(GVar.PressSet * ScaleY * GVar.정압배율)
            If CurFanInfo.FanDetailName = "양흡입x2" Then
                RS_Y = GY - CDbl(GVar.PressSet * ScaleY * GVar.정압배율)
            End If
            ' Draws an L that runs left and down from the point, then six diagonal strokes (i = 1,
            ' 3 … 11) that fill an arrowhead in the corner.
            graphic.DrawLine(Pen_대림, (RS_X - 25) + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            graphic.DrawLine(Pen_대림, RS_X + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, (RS_Y + 25) + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(Pen_대림, (RS_X - i) + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, (RS_Y + i) + Y_SHIFT)
            Next
            ' A second marker at RESULTINFO.축동력MAX, scaled by 축동력배율, mirrors the first to the
            ' right and upward on the same column.
            RS_Y = GY - CDbl((RESULTINFO.축동력MAX) * ScaleY * GVar.축동력배율)
            graphic.DrawLine(Pen_대림, (RS_X + 25) + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, RS_Y + Y_SHIFT)
            graphic.DrawLine(Pen_대림, (RS_X) + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, (RS_Y - 25) + Y_SHIFT)
            For i = 1 To 11 Step 2
                graphic.DrawLine(Pen_대림, (RS_X + i) + X_SHIFT, RS_Y + Y_SHIFT, RS_X + X_SHIFT, (RS_Y - i) + Y_SHIFT)
            Next
        End If

        ' The frame uses its own 1-pixel black pen. Its bottom edge has the same SystemPrintSTS
        ' extension as the separators.
        Dim aPen As Pen
        aPen = New Pen(Drawing.Color.Black)
        Pen_대림.DashStyle = DashStyle.Solid
        Pen_대림.Width = 2
        graphic.DrawLine(aPen, 0 + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT)
        graphic.DrawLine(aPen, 0 + X_SHIFT, 0 + Y_SHIFT, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2 - 8)
        graphic.DrawLine(aPen, 0 + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2 - 8, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2 - 8)
        graphic.DrawLine(aPen, pbGraph_Width + X_SHIFT, 0 + Y_SHIFT, pbGraph_Width + X_SHIFT, pbGraph_Height + Y_SHIFT + IIf(SystemPrintSTS, Font_B_9.Height, 0) * 2 - 8)
' Both normal completion and errors reach this label; a nonzero Err.Number tells them apart.
Err_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "그래프 Drawing Error")
        End If
        ' aPen is still Nothing when an error happened before it was created, hence the check.
        If aPen IsNot Nothing Then aPen.Dispose()
        Pen_대림.Dispose()
        Font_B_9.Dispose()
    End Sub

    ''' <summary>
    ''' When END_PT is positive the points are cut to START_PT..END_PT, and a leading point is
    ''' dropped when the first two both have X 0. Fewer than 200 points are resampled on an even X
    ''' grid through getCurvePt; the result goes to DrawCurve_OLD.
    ''' </summary>
    Public Sub DrawCurve(ByVal pts() As PointF, ByVal aPen As System.Drawing.Pen, ByVal graphic As System.Drawing.Graphics, ByVal PRTMode As Boolean, ByVal GX As Integer, ByVal GY As Integer, ByVal OrgX As Integer, ByVal CurveType As Integer, Optional ByVal LineType As Integer = 0, Optional ByVal START_PT As Integer = -1, Optional ByVal END_PT As Integer = -1)
        On Error GoTo Err_Renamed
        Dim P_SIZE As Integer = 550
        Dim interValue As Double, VXARR() As PointF
        Dim xx() As Double
        Dim yy() As Double

        ' xx and yy hold one-based copies of the points (index 0 unused), which is the layout
        ' getCurvePt is given below.
        ReDim xx(pts.Length)                       'X축  백업
        ReDim yy(pts.Length)                       'Y축  백업
        '-----출력 POINT 정리
        Dim i As Double, TEMP_VXARR() As PointF
        If END_PT > 0 Then
            ' The slice keeps END_PT-START_PT+1 points; START_PT 2 and END_PT 5 copy pts(2..5)
            ' into indices 0..3.
            ReDim TEMP_VXARR(END_PT - START_PT)
            For i = 0 To pts.GetUpperBound(0)
                If i >= START_PT And i <= END_PT Then
                    TEMP_VXARR(i - START_PT).X = pts(i).X
                    TEMP_VXARR(i - START_PT).Y = pts(i).Y
                End If
            Next
            pts = TEMP_VXARR
            ' The backup arrays are resized to match the trimmed length before being filled.
            ReDim xx(pts.Length)                       'X축  백업
            ReDim yy(pts.Length)                       'Y축  백업
        End If
        '20 과 80 값이 같으면 출력 포인트를 제거
        If pts(0).X = 0 And pts(1).X = 0 Then
            ReDim TEMP_VXARR(pts.Length - 2)
            For i = 1 To pts.Length - 1
                TEMP_VXARR(i - 1).X = pts(i).X
                TEMP_VXARR(i - 1).Y = pts(i).Y
            Next
            ReDim pts(pts.Length - 2)
            For i = 0 To pts.Length - 1
                pts(i).X = TEMP_VXARR(i).X
                pts(i).Y = TEMP_VXARR(i).Y
            Next
        End If

        For i = 0 To pts.Length - 1
            xx(i + 1) = pts(i).X
            yy(i + 1) = pts(i).Y
        Next

        If pts.Length < 200 Then
            ' The segment count is the X span × 1.5 converted to Integer; X from 10 to 110 gives
            ' 150 segments, 151 points and a spacing of about 0.667.
            P_SIZE = (pts(pts.Length - 1).X - pts(0).X) * 1.5
            ReDim VXARR(P_SIZE)

            interValue = (pts(pts.Length - 1).X - pts(0).X) / (P_SIZE) '물리적인 CMM값에 따라 간격조정
            'X축의 간격 재설정
            VXARR(0).X = pts(0).X
            VXARR(0).Y = pts(0).Y
            VXARR(P_SIZE).X = pts(pts.Length - 1).X
            VXARR(P_SIZE).Y = pts(pts.Length - 1).Y
            For i = 1 To P_SIZE  '출력 포인트 재설정
                VXARR(i).X = pts(0).X + i * interValue
                ' Each resampled Y comes from getCurvePt at the new X, using the backed-up
                ' original points.
                VXARR(i).Y = getCurvePt(VXARR(i).X, xx, yy)
            Next
        Else
            ' Curves with 200 or more points are passed on unchanged as a copied array.
            ReDim VXARR(pts.Length - 1)
            For i = 0 To pts.Length - 1
                VXARR(i) = pts(i)
            Next
        End If

        ' START_PT and END_PT are not forwarded, because the trimming has already been applied to
        ' VXARR.
        DrawCurve_OLD(VXARR, aPen, graphic, PRTMode, GX, GY, OrgX, CurveType, LineType)
Err_Renamed:
        ' The error is shown and then cleared, so the caller continues as if drawing had finished.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            Err.Clear()
        End If
    End Sub

End Module
End Namespace
