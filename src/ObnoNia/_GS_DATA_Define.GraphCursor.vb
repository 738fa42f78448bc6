' Builds the axis scales for a fan performance graph and finds points on its curves from pixel
' positions. ScalePreset turns the duty flow, static pressure and shaft power into rounded axis
' values and the multipliers 정압배율 and 축동력배율. The cursor routines read those multipliers back from
' the same GraphControlVar to convert between pixels and values. GetSYSPT and the cursor routines
' map an x pixel to a flow as (x - 120 + OrgX) / ScaleX and measure y up from a baseline 40 pixels
' above the bottom edge, so 120 and 40 are plot margins they all share. The routines that compute
' values report runtime errors in a message box and return whatever they had filled in by then.
#Region "Imports"

Imports SkylList

#End Region

Namespace ObnoNia
Partial Module _GS_DATA_Define

#Region "Data Type 정의"

#End Region

#Region "IDT 관련 데이터"
#End Region

#Region "Data Control"
    ''' <summary>
    ''' Fills a GraphControlVar field by field: the flow, static pressure and shaft power axis
    ''' values, the multipliers derived from them, the selected model's pressure and an optional
    ''' three-value RPM band. When 축동력MAX is False, the power scale comes from the 축동력배율 lookup
    ''' table rather than from the 축동력 argument, and 임의의축동력 only matters in that case.
    ''' </summary>
    Public Function ScalePreset(ByVal 풍량 As Double, ByVal 정압 As Double, ByVal 축동력 As Double, Optional ByVal 축동력MAX As Boolean = False, Optional ByVal 임의의축동력 As Boolean = False, Optional ByVal RPM_DISP As Boolean = False, Optional ByVal RPM_ As Double = -1) As GraphControlVar
        ' Any runtime error jumps to ERR_Sub, so the caller gets a partly filled result after a
        ' message box rather than an exception.
        On Error GoTo ERR_Sub
        Dim i As Integer
        Dim ACTCAP As Double

        ' Math.Round uses banker's rounding, so halves go to the even neighbour. Example: 풍량 = 100
        ' gives 14.29, which rounds to 14 and falls in the 10–20 band; 14/4 = 3.5 rounds to 4, so
        ' 풍량표시 = 16. Results below 1 become 0.5, and results from 1 to 5 are kept as they are.
        ScalePreset.풍량표시 = Math.Round(풍량 / 7)
        If ScalePreset.풍량표시 < 1 Then
            ScalePreset.풍량표시 = 0.5
        ElseIf ScalePreset.풍량표시 <= 5 Then
        ElseIf ScalePreset.풍량표시 <= 10 Then
            ScalePreset.풍량표시 = Math.Round(ScalePreset.풍량표시 / 2) * 2
        ElseIf ScalePreset.풍량표시 <= 20 Then
            ScalePreset.풍량표시 = Math.Round(ScalePreset.풍량표시 / 4) * 4
        ElseIf ScalePreset.풍량표시 <= 50 Then
            ScalePreset.풍량표시 = Math.Round(ScalePreset.풍량표시 / 5) * 5
        ElseIf ScalePreset.풍량표시 <= 100 Then
            ScalePreset.풍량표시 = Math.Round(ScalePreset.풍량표시 / 10) * 10
        Else
            ' Above 100 the value is recomputed from 풍량/10 instead of /7 and rounded to a multiple
            ' of 50, then to a multiple of ceil(v/10). Example: 풍량 = 20000 gives 2000, and 2000/50
            ' = 40 keeps 2000; then ceil(2000/10) = 200 and 2000/200 = 10, which leaves 2000.
            ScalePreset.풍량표시 = Math.Round(Math.Round(풍량 / 10) / 50) * 50
            ScalePreset.풍량표시 = Math.Round(ScalePreset.풍량표시 / Math.Ceiling(ScalePreset.풍량표시 / 10)) * Math.Ceiling(ScalePreset.풍량표시 / 10)
        End If
        ' Fan types whose name contains "SIRO" get 20% headroom on the pressure axis; a missing
        ' type name is handled like any other type.
        If (Not CurFanInfo.FanTypeName Is Nothing) Then
            If CurFanInfo.FanTypeName.Contains("SIRO") Then
                ScalePreset.정압표시 = Math.Round(정압 * 1.2 / 7)
            Else
                ScalePreset.정압표시 = Math.Round(정압 / 7)
            End If
        Else
            ScalePreset.정압표시 = Math.Round(정압 / 7)
        End If
        ' Above 5 the value is rounded up to a step that widens band by band (2, 5, 10, 20, 30,
        ' 40, 50, 100, 200, 300); above 4000 it stays as rounded. Example: 정압 = 2000 gives 286, in
        ' the 200–400 band, so ceil(14.3) * 20 = 300.
        If ScalePreset.정압표시 < 1 Then
            ScalePreset.정압표시 = 0.5
        ElseIf ScalePreset.정압표시 <= 5 Then
            ' In the 1–5 band the value is rebuilt from 정압/7 in half steps, without the SIRO
            ' factor. It is bumped up half a step if rounding fell below the true value, so the
            ' axis does not cut off the duty pressure, and a result of 5.5 is pulled back to 5.
            ' Example: 정압 = 25 gives 3.571, which rounds to 3.5; that is below 3.571, so the value
            ' becomes 4.0.
            ScalePreset.정압표시 = (Math.Round(정압 / 7 * 2)) / 2
            If 정압 / 7 > ScalePreset.정압표시 Then
                ScalePreset.정압표시 = ScalePreset.정압표시 + 0.5
            ElseIf ScalePreset.정압표시 = 5.5 Then
                ScalePreset.정압표시 = 5
            End If
        ElseIf ScalePreset.정압표시 <= 10 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 2) * 2
        ElseIf ScalePreset.정압표시 <= 100 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 5) * 5
        ElseIf ScalePreset.정압표시 <= 200 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 10) * 10
        ElseIf ScalePreset.정압표시 <= 400 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 20) * 20
        ElseIf ScalePreset.정압표시 <= 500 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 30) * 30
        ElseIf ScalePreset.정압표시 <= 700 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 40) * 40
        ElseIf ScalePreset.정압표시 <= 1000 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 50) * 50
        ElseIf ScalePreset.정압표시 <= 2000 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 100) * 100
        ElseIf ScalePreset.정압표시 <= 3000 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 200) * 200
        ElseIf ScalePreset.정압표시 <= 4000 Then
            ScalePreset.정압표시 = Math.Ceiling(ScalePreset.정압표시 / 300) * 300
        End If
        ' Every branch above leaves a positive value. With 정압표시 = 4, 정압배율 is 5; the cursor
        ' routines multiply it by ScaleY to turn pressure into pixels.
        ScalePreset.정압배율 = 20 / ScalePreset.정압표시
        If 축동력MAX = False Then
            ' Takes the first row, in table order, whose first column is at least the motor rating
            ' (or the given 축동력 when 임의의축동력 is set), and uses that row's second column as the axis
            ' value. 축동력배율MAX is the last row index searched.
            Dim 검색축동력MAX As Double = RESULTINFO.MotorHP
            If 임의의축동력 Then 검색축동력MAX = 축동력
            For i = 0 To 축동력배율MAX
                If 축동력배율(i, 0) >= 검색축동력MAX Then
                    ScalePreset.축동력표시 = 축동력배율(i, 1)
                    Exit For
                End If
            Next
            ScalePreset.축동력배율 = 10 / ScalePreset.축동력표시
        Else
            ScalePreset.축동력표시 = 축동력
            ' In this path the value is worked in hundredths: 축동력/2.5*100 is stepped up, then
            ' divided by 100 near the end.
            ScalePreset.축동력표시 = 축동력 / 2.5 * 100
            ' Zero power is forced to 1 hundredth, so the axis ends at 0.01 and 축동력배율 becomes
            ' 1000.
            If 축동력 = 0.0# Then
                ScalePreset.축동력표시 = 1
            ElseIf ScalePreset.축동력표시 <= 1 Then
                ScalePreset.축동력표시 = 축동력 / 2.5 * 100
                If ScalePreset.축동력표시 <= 0.25 Then
                    ScalePreset.축동력표시 = 0.25
                ElseIf ScalePreset.축동력표시 <= 0.5 Then
                    ScalePreset.축동력표시 = 0.5
                ElseIf ScalePreset.축동력표시 <= 0.75 Then
                    ScalePreset.축동력표시 = 0.75
                Else
                    ScalePreset.축동력표시 = 1
                End If
            ElseIf ScalePreset.축동력표시 <= 10 Then
                ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 2) * 2
            ElseIf ScalePreset.축동력표시 <= 100 Then
                ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 5) * 5
            Else
                ' Above 100 hundredths (축동력 over 2.5) the value is taken in whole units as
                ' 축동력/2.5, stepped up (twentieths up to 5, then wider steps) and multiplied back
                ' by 100, so the common division below still applies. Example: 축동력 = 10 gives 4,
                ' and ceil(80)/20 = 4, so 400 becomes 4 again and 축동력배율 = 2.5.
                ScalePreset.축동력표시 = Math.Round(축동력 / 2.5)
                If 축동력MAX = False Then
                    ScalePreset.축동력표시 = RESULTINFO.축동력MAX / 4
                Else
                    ScalePreset.축동력표시 = 축동력 / 2.5
                End If
                If ScalePreset.축동력표시 <= 1 Then
                    ScalePreset.축동력표시 = 축동력 / 2.5 * 100
                    If 축동력MAX = False Then
                        ScalePreset.축동력표시 = RESULTINFO.축동력MAX / 4 * 100
                    Else
                        ScalePreset.축동력표시 = 축동력 / 2.5 * 100
                    End If
                    If ScalePreset.축동력표시 <= 0.25 Then
                        ScalePreset.축동력표시 = 0.25
                    ElseIf ScalePreset.축동력표시 <= 0.5 Then
                        ScalePreset.축동력표시 = 0.5
                    ElseIf ScalePreset.축동력표시 <= 0.75 Then
                        ScalePreset.축동력표시 = 0.75
                    Else
                        ScalePreset.축동력표시 = 1
                    End If
                ElseIf ScalePreset.축동력표시 <= 5 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 * 20) / 20
                ElseIf ScalePreset.축동력표시 <= 10 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 2) * 2
                ElseIf ScalePreset.축동력표시 <= 100 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 5) * 5
                ElseIf ScalePreset.축동력표시 <= 200 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 10) * 10
                ElseIf ScalePreset.축동력표시 <= 400 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 20) * 20
                ElseIf ScalePreset.축동력표시 <= 500 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 30) * 30
                ElseIf ScalePreset.축동력표시 <= 700 Then
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 40) * 40
                Else
                    ScalePreset.축동력표시 = Math.Ceiling(ScalePreset.축동력표시 / 50) * 50
                End If
                ScalePreset.축동력표시 = ScalePreset.축동력표시 * 100
            End If
            ' Converts back from hundredths and snaps small results to quarter steps. Example: 축동력
            ' = 0.5 gives 20 hundredths, which stays 20 after stepping; that becomes 0.2, snaps to
            ' 0.25, and gives 축동력배율 = 40.
            ScalePreset.축동력표시 = ScalePreset.축동력표시 / 100
            If ScalePreset.축동력표시 = 0.2 Or ScalePreset.축동력표시 = 0.3 Then
                ScalePreset.축동력표시 = 0.25
            ElseIf ScalePreset.축동력표시 >= 0.45 And ScalePreset.축동력표시 < 0.65 Then
                ScalePreset.축동력표시 = 0.5
            ElseIf ScalePreset.축동력표시 >= 0.65 And ScalePreset.축동력표시 <= 0.8 Then
                ScalePreset.축동력표시 = 0.75
            ElseIf ScalePreset.축동력표시 > 0.8 And ScalePreset.축동력표시 <= 1 Then
                ScalePreset.축동력표시 = 1
            End If
            ScalePreset.축동력배율 = 10 / ScalePreset.축동력표시
        End If
        ' With a model selected, PressSet ends up as the selected search row's 정압.
        If SelectedModelIndex >= 0 Then
            ScalePreset.PressSet = BASICINFO.PressureDish + BASICINFO.PressureSuct
            ScalePreset.PressSet = SearchData(SelectedModelIndex).정압
        End If

        ' The RPM band is built only when a positive RPM is passed and display is requested. The
        ' centre comes from MY_ROUND_UP(RPM_, -1) and the outer entries sit 30 below and 30 above
        ' it, so a centre of 1450 gives 1420, 1450 and 1480. Otherwise RPM_ON is False and
        ' RPM_DISP is left unset.
        If RPM_ > 0 And RPM_DISP Then
            ScalePreset.RPM_CENTER = _J_DATA_DEFINE.MY_ROUND_UP(RPM_, -1)
            ReDim ScalePreset.RPM_DISP(2)
            ScalePreset.RPM_DISP(1) = ScalePreset.RPM_CENTER
            ScalePreset.RPM_DISP(0) = ScalePreset.RPM_DISP(1) - 30
            ScalePreset.RPM_DISP(2) = ScalePreset.RPM_DISP(1) + 30
            ScalePreset.RPM_ON = True
        Else
            ScalePreset.RPM_ON = False
        End If

' Reached on the normal path as well as after an error; Err.Number is nonzero only after an error,
' so the message box appears only on failure.
ERR_Sub:


        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
    End Function


#End Region

#Region "Graph Related Global (2018)"

    ''' <summary>
    ''' Finds where the fan's static pressure curve meets a system curve dP = SYSTEM_A * Q². It
    ''' walks screen columns from x = 121 to the box width, converts each to a flow and interpolates
    ''' the curves there with GetCPoint. A sign change in (fan pressure - dP) between consecutive
    ''' samples marks the crossing, and the sample of the two with the smaller gap is returned. If
    ''' no crossing lies in the visible range, every returned field is 0.
    ''' </summary>
    Public Function GetSYSPT(ByVal Picture As PictureBox, ByVal cntGraphPoint As Integer, ByVal per_RPM As Double, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal VGraphData() As 베지어스플라인정보, ByVal GVar As GraphControlVar, ByVal SYSTEM_A As Double) As 베지어스플라인정보
        Dim i, j As Integer
        Dim pX, pY As Double
        Dim dP, RAD As Double
        Dim FAN1 As New 베지어스플라인정보
        Dim pC_New As Pen
        Dim BZPT() As Double
        Dim z(), y(), z1(), z2(), y1(), y2() As Double

        On Error GoTo ERR_Sub

        Dim flag As Integer
        Dim intYpos As Double = 0
        Dim intXpos As Integer = 0

        ReDim BZPT(1)
        ' The curve arrays are 1-based: slot 0 stays 0 and point i of VGraphData goes to slot i+1,
        ' so cntGraphPoint must not exceed the number of points in VGraphData.
        ReDim z(cntGraphPoint)
        ReDim y(cntGraphPoint)
        ReDim z1(cntGraphPoint)
        ReDim z2(cntGraphPoint)
        ReDim y1(cntGraphPoint)
        ReDim y2(cntGraphPoint)

        pC_New = New Pen(Color.Red)
        Dim bmp As New Bitmap(Picture.Width, Picture.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Nothing is drawn here, so the PictureBox keeps what it was showing and these objects
        ' are released straight away.
        g.Dispose()
        bmp.Dispose()
        pC_New.Dispose()
        ' The curve data is copied once before scanning, because the column loop reads these
        ' arrays for every pixel.
        For i = 0 To cntGraphPoint - 1
            z(i + 1) = VGraphData(i).풍량
            y(i + 1) = VGraphData(i).정압
            z1(i + 1) = VGraphData(i).정압효율
            z2(i + 1) = VGraphData(i).전압
            y1(i + 1) = VGraphData(i).전압효율
            y2(i + 1) = VGraphData(i).축동력
        Next
        ' -99999 marks that there is no previous sample yet, so the first sample cannot trigger a
        ' crossing.
        BZPT(1) = -99999
        flag = 0
        For i = 121 To Picture.Width
            ' Example: with OrgX = 0 and ScaleX = 2, column 320 maps to flow (320 - 120) / 2 =
            ' 100.
            pX = (i - 120 + OrgX) / ScaleX
            ' Only a segment whose flow range contains pX is interpolated; columns beyond the
            ' curve's first or last flow produce no sample.
            For j = 1 To cntGraphPoint - 1
                If z(j) <= pX And z(j + 1) >= pX Then
                    intYpos = GetCPoint(j, pX, z, y)
                    GetSYSPT.전압 = GetCPoint(j, pX, z, z2)
                    GetSYSPT.전압효율 = GetCPoint(j, pX, z, y1)
                    GetSYSPT.정압효율 = GetCPoint(j, pX, z, z1)
                    GetSYSPT.축동력 = GetCPoint(j, pX, z, y2)
                    GetSYSPT.풍량 = pX
                    ' 정압 passes through intYpos at full precision.
                    GetSYSPT.정압 = intYpos
                    '//교차점
                    dP = SYSTEM_A * (pX ^ 2)
                    ' Example: SYSTEM_A = 0.01 at pX = 100 gives dP = 100, so a fan pressure of
                    ' 120 leaves a gap of 20.
                    BZPT(0) = GetSYSPT.정압 - dP
                    ' A product of zero or less means the gap changed sign, or reached zero, since
                    ' the previous sample. Exit For leaves only the segment loop, so flag carries
                    ' the stop out to the column loop.
                    If BZPT(0) * BZPT(1) <= 0.0# And BZPT(1) <> -99999 Then
                        flag = 1
                        Exit For
                    Else
                        ' Otherwise the current gap and sample become the previous ones for the
                        ' next column.
                        BZPT(1) = BZPT(0)
                        FAN1 = GetSYSPT
                    End If
                End If
            Next
            If flag = 1 Then Exit For
        Next
        ' The two gaps have opposite signs, so negating the negative one gives both magnitudes.
        ' Example: a previous gap of 20 and a current gap of -5 become 20 and 5, so the current
        ' sample stands; had the current gap been -30, FAN1 would be returned instead.
        If flag = 1 Then
            If BZPT(0) < 0 Then
                BZPT(0) = -1 * BZPT(0)
            ElseIf BZPT(1) < 0 Then
                BZPT(1) = -1 * BZPT(1)
            End If
            If BZPT(0) > BZPT(1) Then
                GetSYSPT.풍량 = FAN1.풍량
                GetSYSPT.정압 = FAN1.정압
                GetSYSPT.전압 = FAN1.전압
                GetSYSPT.전압효율 = FAN1.전압효율
                GetSYSPT.정압효율 = FAN1.정압효율
                GetSYSPT.축동력 = FAN1.축동력
            End If
        Else
            GetSYSPT.풍량 = 0
            GetSYSPT.정압 = 0
            GetSYSPT.전압 = 0
            GetSYSPT.전압효율 = 0
            GetSYSPT.정압효율 = 0
            GetSYSPT.축동력 = 0
        End If

ERR_Sub:

        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

    'Graph상의 마우스 Clicking Point
    Public Function DrawCursor_정압(ByVal Picture As PictureBox, _
                               ByVal pX As Double, _
                               ByVal pY As Double, _
                               ByVal cntGraphPoint As Integer, _
                               ByVal per_RPM As Double, _
                               ByVal ScaleX As Double, _
                               ByVal ScaleY As Double, _
                               ByVal OrgX As Double, _
                               ByVal VGraphData() As 베지어스플라인정보, _
                               ByVal GVar As GraphControlVar, _
                               Optional ByVal CURSOR_VISIBLE As Boolean = True, _
                               Optional ByVal 축동력 As Integer = 0) As 베지어스플라인정보
        ' Replaces the PictureBox image with a new blank bitmap of the same size and, when
        ' CURSOR_VISIBLE is set, draws a red 2-pixel crosshair on it. With 축동력 = 0 the returned 정압
        ' is the clicked height converted through 정압배율, not the curve value. Otherwise the
        ' returned values come from the curves, and 축동력 = 1 takes 정압 from getCurvePt_1. The
        ' horizontal line is drawn at the returned 정압.
        Dim i As Integer
        Dim MX, MY As Integer
        Dim pC As Pen
        Dim g As Graphics
        Dim bmp As Bitmap
        Dim z(), y(), z1(), z2(), y1(), y2() As Double
        Dim LX As Double = 0
        Dim LY As Double = 0

        On Error GoTo ERR_Sub

        ReDim z(cntGraphPoint)
        ReDim y(cntGraphPoint)
        ReDim z1(cntGraphPoint)
        ReDim z2(cntGraphPoint)
        ReDim y1(cntGraphPoint)
        ReDim y2(cntGraphPoint)

        pC = New Pen(Color.Red)

        bmp = New Bitmap(Picture.Width, Picture.Height)

        g = Graphics.FromImage(bmp)
        ' The old image is disposed before the swap; the new bitmap is not disposed here because
        ' the PictureBox now holds it.
        If Not Picture.Image Is Nothing Then Picture.Image.Dispose()
        Picture.Image = bmp
        For i = 0 To cntGraphPoint - 1
            z(i + 1) = VGraphData(i).풍량
            y(i + 1) = VGraphData(i).정압
            z1(i + 1) = VGraphData(i).정압효율
            z2(i + 1) = VGraphData(i).전압
            y1(i + 1) = VGraphData(i).전압효율
            y2(i + 1) = VGraphData(i).축동력
        Next

        ' The click's x is turned into a flow with the same margin formula GetSYSPT uses; y is
        ' measured up from MY, the baseline 40 pixels above the bottom edge.
        pX = (pX - 120 + OrgX) / ScaleX
        DrawCursor_정압.풍량 = pX
        DrawCursor_정압.정압 = Graph_Calulation.getCurvePt(pX, z, y)
        DrawCursor_정압.축동력 = Graph_Calulation.getCurvePt_1(pX, z, y2)
        MY = Picture.Height - 40
        LY = DrawCursor_정압.정압
        If 축동력 = 0 Then    '정압측 커서
            ' Example: a height of 400 gives MY = 360, so a click at y = 160 with ScaleY = 10 and
            ' 정압배율 = 5 reads as (360 - 160) / 50 = 4.
            pY = (MY - pY) / (ScaleY * GVar.정압배율)
            DrawCursor_정압.정압 = pY
        Else                  '축동력측 커서
            pY = (MY - pY) / (ScaleY * GVar.축동력배율)
            DrawCursor_정압.축동력 = pY
        End If
        DrawCursor_정압.전압 = Graph_Calulation.getCurvePt(pX, z, z2)
        DrawCursor_정압.전압효율 = Graph_Calulation.getCurvePt(pX, z, y1)
        DrawCursor_정압.정압효율 = Graph_Calulation.getCurvePt(pX, z, z1)
        DrawCursor_정압.축동력 = Graph_Calulation.getCurvePt_1(pX, z, y2)

        If 축동력 = 1 Then '정압커서일때 X값만 보정한다
            DrawCursor_정압.정압 = Graph_Calulation.getCurvePt_1(pX, z, y)
        End If
        ' Converts back to pixels with the inverse of the mappings above, so the crosshair passes
        ' through the returned flow and 정압; with 정압 = 4 in the example above the line lands at y =
        ' 160.
        LX = CInt(120 - OrgX + pX * ScaleX)
        LY = DrawCursor_정압.정압
        LY = CInt(Picture.Height - 40 - LY * ScaleY * GVar.정압배율)

        pC.Width = 2
        If CURSOR_VISIBLE Then
            g.DrawLine(pC, CSng(LX), 0, CSng(LX), Picture.Height - 40)
            g.DrawLine(pC, 120, CSng(LY), Picture.Width, CSng(LY))
        End If

ERR_Sub:

        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
        ' Runs on every exit path; the bitmap is left alone because the PictureBox owns it.
        If Not g Is Nothing Then g.Dispose()
        If Not pC Is Nothing Then pC.Dispose()
    End Function

    ''' <summary>
    ''' Interpolates the static pressure curve, or the total pressure curve when 전압 is True, at flow
    ''' pX using every point in VGraphData, copied into 1-based arrays for getCurvePt. After an
    ''' error it returns 0 once the message box has been shown.
    ''' </summary>
    Public Function Get_MMAQ(ByVal pX As Double, ByVal VGraphData() As 베지어스플라인정보, Optional ByVal 전압 As Boolean = False) As Double
        Dim i As Integer
        Dim DTX() As Double
        Dim DTY() As Double
        Dim LX As Double = 0
        Dim LY As Double = 0

        On Error GoTo ERR_Sub

        ReDim DTX(VGraphData.GetUpperBound(0) + 1)
        ReDim DTY(VGraphData.GetUpperBound(0) + 1)

        For i = 0 To VGraphData.GetUpperBound(0)
            DTX(i + 1) = VGraphData(i).풍량
            If 전압 Then
                DTY(i + 1) = VGraphData(i).전압
            Else
                DTY(i + 1) = VGraphData(i).정압
            End If
        Next

        Get_MMAQ = Graph_Calulation.getCurvePt(pX, DTX, DTY)

ERR_Sub:

        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

    ''' <summary>
    ''' Does the same lookup on a curve first rescaled by the fan affinity laws: flow scales with
    ''' NEWRPM/SearchRPM and pressure with the square of that ratio. Example: NEWRPM 1800 and
    ''' SearchRPM 1200 give a ratio of 1.5, so the point (100, 50) becomes (150, 112.5).
    ''' </summary>
    Public Function Get_MMAQ(ByVal pX As Double, ByVal VGraphData() As SplineInfo, ByVal NEWRPM As Double, ByVal SearchRPM As Double) As Double
        Dim i As Integer
        Dim DTX() As Double
        Dim DTY() As Double
        Dim LX As Double = 0
        Dim LY As Double = 0

        On Error GoTo ERR_Sub

        ReDim DTX(VGraphData.GetUpperBound(0) + 1)
        ReDim DTY(VGraphData.GetUpperBound(0) + 1)

        For i = 0 To VGraphData.GetUpperBound(0)
            DTX(i + 1) = VGraphData(i).풍량 * (NEWRPM / SearchRPM)
            DTY(i + 1) = VGraphData(i).정압 * ((NEWRPM / SearchRPM) ^ 2)
        Next

        Get_MMAQ = Graph_Calulation.getCurvePt(pX, DTX, DTY)

ERR_Sub:

        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

    ''' <summary>
    ''' Works like DrawCursor_정압, but every returned value, 축동력 included, comes from getCurvePt at
    ''' the flow under pX. The horizontal line follows 정압, or 전압 when 전압커브 is set.
    ''' </summary>
    Public Function DrawCursor(ByVal Picture As PictureBox, _
                                ByVal pX As Double, _
                                ByVal cntGraphPoint As Integer, _
                                ByVal per_RPM As Double, _
                                ByVal ScaleX As Double, _
                                ByVal ScaleY As Double, _
                                ByVal OrgX As Double, _
                                ByVal VGraphData() As 베지어스플라인정보, _
                                ByVal GVar As GraphControlVar, _
                                Optional ByVal VISIBLE As Boolean = True, _
                                Optional ByVal 전압커브 As Boolean = False) As 베지어스플라인정보
        Dim i As Integer
        Dim MX, MY As Integer
        Dim pC As Pen
        Dim g As Graphics
        Dim bmp As Bitmap
        Dim z(), y(), z1(), z2(), y1(), y2() As Double
        Dim LX As Double = 0
        Dim LY As Double = 0

        On Error GoTo ERR_Sub

        ReDim z(cntGraphPoint)
        ReDim y(cntGraphPoint)
        ReDim z1(cntGraphPoint)
        ReDim z2(cntGraphPoint)
        ReDim y1(cntGraphPoint)
        ReDim y2(cntGraphPoint)

        pC = New Pen(Color.Red)
        bmp = New Bitmap(Picture.Width, Picture.Height)

        g = Graphics.FromImage(bmp)
        ' The image swap happens even when VISIBLE is False, so a hidden call still removes any
        ' cursor drawn earlier.
        If Not Picture.Image Is Nothing Then Picture.Image.Dispose()
        Picture.Image = bmp
        For i = 0 To cntGraphPoint - 1
            z(i + 1) = VGraphData(i).풍량
            y(i + 1) = VGraphData(i).정압
            z1(i + 1) = VGraphData(i).정압효율
            z2(i + 1) = VGraphData(i).전압
            y1(i + 1) = VGraphData(i).전압효율
            y2(i + 1) = VGraphData(i).축동력
        Next

        pX = (pX - 120 + OrgX) / ScaleX
        DrawCursor.풍량 = pX
        DrawCursor.정압 = Graph_Calulation.getCurvePt(pX, z, y)
        LY = DrawCursor.정압
        DrawCursor.전압 = Graph_Calulation.getCurvePt(pX, z, z2)
        DrawCursor.전압효율 = Graph_Calulation.getCurvePt(pX, z, y1)
        DrawCursor.정압효율 = Graph_Calulation.getCurvePt(pX, z, z1)
        DrawCursor.축동력 = Graph_Calulation.getCurvePt(pX, z, y2)

        ' With VISIBLE False the jump skips drawing; Err.Number is 0 at that point, so only the
        ' cleanup at the label runs.
        If (Not VISIBLE) Then GoTo ERR_Sub
        LX = CInt(120 - OrgX + pX * ScaleX)
        LY = CInt(Picture.Height - 40 - LY * ScaleY * GVar.정압배율)

        pC.Width = 2

        If VISIBLE Then
            If 전압커브 Then
                LY = DrawCursor.전압
                LY = CInt(Picture.Height - 40 - LY * ScaleY * GVar.정압배율)
            End If
            g.DrawLine(pC, CSng(LX), 0, CSng(LX), Picture.Height - 40)
            g.DrawLine(pC, 120, CSng(LY), Picture.Width, CSng(LY))
        End If

ERR_Sub:

        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If
        ' Disposes the graphics object and pen on every exit path, while bmp stays with the
        ' PictureBox.
        If Not g Is Nothing Then g.Dispose()
        If Not pC Is Nothing Then pC.Dispose()
    End Function

    Public Sub DrawCurveGrid_CATALOG(ByVal graphic As Graphics,
                               ByVal PRTMode As Boolean,
                               ByVal pbGraph As PictureBox, _
                               ByVal GVar As GraphControlVar, _
                               ByVal ScaleX As Double, _
                               ByVal ScaleY As Double, _
                               ByVal OrgX As Double, _
                               ByVal GX As Single, _
                               ByVal GY As Single, _
                       Optional ByVal TempString As String = "20 [℃]")
        Return
    End Sub
#End Region

End Module
End Namespace
