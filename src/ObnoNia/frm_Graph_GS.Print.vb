' Renders one page of a fan test report onto the given Graphics, placing text and lines on a grid
' where the Double sigradio is the current row and the next argument to My_DrawString or My_Line
' is the column. Pages 1 and 3 first draw a performance chart (DrawGraph_ALL or
' DrawGraph_ALL_HZ_PRINT) while Y_SHIFT, X_SHIFT and PRINT_Mode are temporarily set. They then
' print the shared header, the test code and a curve legend. Any other page number prints the same
' header followed by a measurement table built from P_VGraphData, Test_RPM and Test_VOLT, then
' vibration, weight and a capacity-formula remark. RESULTINFO.cbUnitPrint decides, row by row,
' whether values go through 정압_CON / 풍량_CON with BASICINFO unit labels or print raw with fixed
' mmAq/CMM/CMH labels.
Imports System.Drawing.Printing

Namespace ObnoNia
Partial Public Class frm_Graph_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pageCount picks the layout: 1 and 3 are chart pages, and every other value gives the table
    ''' page. All branches share the header rows printed before the final If.
    ''' </summary>
    Public Sub PRINT_PAGE(ByVal graphic As Graphics, ByVal pageCount As Integer)

        Dim sf As StringFormat

        ' Used only to size the vertical chart offset on pages 1 and 3. For example, InitLine 2
        ' gives InitRow 20.
        Dim InitRow As Integer = Graph_Calulation.InitLine + 18

        Dim PageJumpCount As Integer
        Dim i As Integer
        Dim col As Integer
        Dim temp As Integer

        Dim sigradio As Double

        Dim bitmap As Bitmap

        ' Holds the circled digits one to nine. Mid(testXX, i, 1) takes the i-th one to mark the
        ' PT_POSITION column in the Indication row.
        Dim testXX As String = "①②③④⑤⑥⑦⑧⑨"

        Dim pageSetting As System.Drawing.Printing.PageSettings = PrintDocument1.DefaultPageSettings

        ' The margins are zeroed first, so iLeftMargin and iTopMargin are 0 and MaxRow/MaxCol
        ' equal the full paper height and width in PaperSize units (hundredths of an inch).
        pageSetting.Margins.Left = 0
        pageSetting.Margins.Top = 0
        pageSetting.Margins.Right = 0
        pageSetting.Margins.Bottom = 0

        Dim iLeftMargin As Integer = pageSetting.Margins.Left
        Dim iTopMargin As Integer = pageSetting.Margins.Top
        Dim MaxRow As Integer = pageSetting.PaperSize.Height - pageSetting.Margins.Top - pageSetting.Margins.Bottom
        Dim MaxCol As Integer = pageSetting.PaperSize.Width - pageSetting.Margins.Left - pageSetting.Margins.Right

        pageSetting = Nothing



        ' PaperSize is always reported portrait, so landscape swaps the two extents. An A4 sheet
        ' of 827 × 1169 becomes MaxRow 1169 → 827 and MaxCol 827 → 1169.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            temp = MaxRow
            MaxRow = MaxCol
            MaxCol = temp
        End If

        PageJumpCount = MaxRow / pfont.Height


        Dim devBounds As System.Drawing.RectangleF

        devBounds = New RectangleF(iLeftMargin, iTopMargin, MaxCol, MaxRow)

        sf = New StringFormat(StringFormatFlags.LineLimit)

        ' Set before the branch. Every branch clears it again before any My_DrawString below runs,
        ' so the header text and table are always drawn with PRINT_Mode False.
        PRINT_Mode = True

        ' The width and height of nine digits in pfont set the chart offsets. The Y offset is in
        ' text-line heights, and the X offset is one nine-digit width plus 2.
        Dim testSize As SizeF = graphic.MeasureString(Trim("123456789"), pfont)
        If pageCount = 1 Then
            ' Worked example: a digit height of 15 with InitRow 20 gives Y_SHIFT = 15 × 20 × 1.2 =
            ' 360. The chart is drawn with these offsets in force, and they are reset to 0 right
            ' after HEAD_TITLE_PRINT.
            Y_SHIFT = testSize.Height * InitRow * 1.2
            X_SHIFT = testSize.Width + 2
            DrawGraph_ALL()
            ' The returned value becomes the row cursor for everything printed below the header.
            sigradio = HEAD_TITLE_PRINT(graphic, 0, 0, "")
            Y_SHIFT = 0
            X_SHIFT = 0
            PRINT_Mode = False
        ElseIf pageCount = 3 Then
            PRINT_Mode = True
            Y_SHIFT = testSize.Height * InitRow * 1.2
            X_SHIFT = testSize.Width + 2
            ' Page 3 differs from page 1 only in the chart routine it calls. The header call and
            ' the offset reset are identical.
            DrawGraph_ALL_HZ_PRINT()
            sigradio = HEAD_TITLE_PRINT(graphic, 0, 0, "")
            Y_SHIFT = 0
            X_SHIFT = 0
            PRINT_Mode = False
        Else
            ' The table page gets no chart and no offsets. HEAD_TITLE_PRINT is called with 1, 1
            ' instead of 0, 0 and still supplies the starting row.
            sigradio = HEAD_TITLE_PRINT(graphic, 1, 1, "")
            PRINT_Mode = False
        End If


        ' First header row: model at InitCol, capacity at column 54 and temperature at column 90.
        ' Each following group moves the cursor down a whole row.
        My_DrawString(Fan_Model.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString(Capacity.Text, pfont, sigradio, 54, graphic)
        Dim Strs As String
        ' When RESULTINFO.정압변환 is set, " (20)" is inserted before the unit. For example, "Temp :
        ' <check> 80 (20) ℃".
        If RESULTINFO.정압변환 Then
            Strs = "Temp : " & BASICINFO.TempCheck & " " & BASICINFO.Temperature & " (20) ℃"
        Else
            Strs = "Temp : " & BASICINFO.TempCheck & " " & BASICINFO.Temperature & " ℃"
        End If

        My_DrawString(Strs, pfont, sigradio, 90, graphic)
        sigradio = sigradio + 1.0#
        My_DrawString(stPress.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString(FanBearing.Text, pfont, sigradio, 50, graphic)
        sigradio = sigradio + 1.0#
        My_DrawString(FanSpeed.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString(SpGravity.Text, pfont, sigradio, 50, graphic)
        My_DrawString(BaPress.Text, pfont, sigradio, 80, graphic)
        sigradio = sigradio + 1.0#
        ' The separator spans from two columns left of InitCol to EndCol. The 0.5 step after it
        ' starts the motor block half a row below the line instead of a full row.
        My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 0, 0, 1, 0)
        sigradio = sigradio + 0.5#
        My_DrawString(MotorType.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString(RatedOutput.Text + "  " + Pole.Text + "  " + Phase.Text, pfont, sigradio, 50, graphic)
        sigradio = sigradio + 1.0#
        ' IIf evaluates both arms and returns Object, which & turns into text. VoltETC is shown
        ' unless Val reads it as 0 (blank or non-numeric), in which case TestVolt1 is used.
        ' VoltETC1 is appended only when non-zero, so "380" and "440" print "Voltage    : 380 /
        ' 440[V]".
        My_DrawString("Voltage    : " & IIf(Val(VoltETC.Text) = 0, TestVolt1.Text, VoltETC.Text) & IIf(Val(VoltETC1.Text) = 0, "", " / " & VoltETC1.Text) & "[V]", pfont, sigradio, InitCol, graphic)
        My_DrawString("Rated Ampare : " + RatedAmpare.Text & IIf(Val(RatedAmpare1.Text) = 0, "", " / " & RatedAmpare1.Text) & "[A]", pfont, sigradio, 80, graphic)
        ' A non-empty HZ_EDIT overrides the Cycle field in the printed frequency.
        If HZ_EDIT.Text = "" Then
            My_DrawString("Cycle : " & Cycle.Text & " Hz ", pfont, sigradio, 50, graphic)
        Else
            My_DrawString("Cycle : " & HZ_EDIT.Text & " Hz ", pfont, sigradio, 50, graphic)

        End If

        sigradio = sigradio + 1.0#
        My_DrawString(Insulation.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString("Efficiency : " + MotorEfficeincy.Text + " [%]", pfont, sigradio, 50, graphic)
        My_DrawString("Power Factor : " + PowerFactor.Text + " [%]", pfont, sigradio, 80, graphic)
        sigradio = sigradio + 1.0#
        My_DrawString(MotorEff.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString("Manufacturer : " + MotorManufacturer.Text, pfont, sigradio, 50, graphic)
        My_DrawString("Motor Serial : " + MortorSerialNo.Text, pfont, sigradio, 80, graphic)
        sigradio = sigradio + 1.0#
        My_DrawString("Drived : Type:" + BeltYeul.Text + "  Row:" + BeltType.Text + "  Fan Pulley:" + FanPulley.Text, pfont, sigradio, InitCol, graphic)
        My_DrawString("Motor Pulley:" + MotorPulley.Text, pfont, sigradio, 50, graphic)
        My_DrawString("Belt Size:" + BeltSize.Text, pfont, sigradio, 72, graphic)
        My_DrawString("Coupling:" + Coupling.Text, pfont, sigradio, 89, graphic)


        ' Moves down two rows to draw a separator, then steps back half a row, so the Test Tube
        ' line sits 1.5 rows below the drive line.
        sigradio = sigradio + 2.0#
        My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
        sigradio = sigradio - 0.5#
        My_DrawString("Test Tube  : " + TestTube.Text + " mm", pfont, sigradio, InitCol, graphic)
        My_DrawString(TubeArea.Text, pfont, sigradio, 50, graphic)
        My_DrawString("Test Voltage : " + TestVolt.Text + " [Volt]", pfont, sigradio, 85, graphic)
        sigradio = sigradio + 1.0#
        Dim St8 As String
        ' Val returns 0 for a non-numeric Test_Temp, so such a value prints as "Test Temp. : 0 ℃".
        St8 = "Test Temp. : " & Val(TestSheet.Test_Temp) & " ℃"
        My_DrawString(St8, pfont, sigradio, InitCol, graphic)
        St8 = "Disch Dim' : " + RESULTINFO.tbDimDish + " mm"
        My_DrawString(St8, pfont, sigradio, 50, graphic)
        St8 = "Suction Dim' : " + RESULTINFO.tbDIASuct + " mm"
        My_DrawString(St8, pfont, sigradio, 85, graphic)


        ' Only the chart pages print the test code and legend. Every other page number falls
        ' through to the full data table.
        If pageCount = 1 Or pageCount = 3 Then
            sigradio = sigradio + 2.0#
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)

            Dim bSnd As Boolean = False
            ' The AMCA query runs only for FanNo below 1000. Larger numbers leave bSnd False and
            ' always print KSB6311.
            If CurFanInfo.FanNo < 1000 Then
                bSnd = Module_AMCA_CALCULATION.GET_AMCA_SOUND(SelectedModelIndex, -1, -1, SOUNDINFO.SOUND1)
            End If


            If bSnd Then

                My_DrawString("Test Code : AMCA210", pfont, sigradio, InitCol, graphic, Sfont)
            Else
                My_DrawString("Test Code : KSB6311", pfont, sigradio, InitCol, graphic, Sfont)
            End If


            sigradio = sigradio + 2.0#
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)


            ' The legend row is absolute rather than relative to the cursor. It starts at row 60
            ' when PRINT_DIRECT_IMAGE is set and at row 58 otherwise, so the text above it does
            ' not move it.
            If PRINT_DIRECT_IMAGE Then
                sigradio = 60.0
            Else
                sigradio = 58.0
            End If

            My_DrawString("(1) Total Pressure     (2) Static Pressure     (3) Total Efficiency", pfont, sigradio, InitCol, graphic)
            sigradio = sigradio + 1.0#
            My_DrawString("(4) Static Efficiency  (5) Shaft Power         (6) System Curve", pfont, sigradio, InitCol, graphic)


            ' The curve key reuses the same starting row at columns 85–99, with labels at column
            ' 100. Each enabled curve adds one row, in the order design, CHK(2), CHK(1), CHK(3).
            ' The last My_Line argument is 0, 1, 2 or 3 for the respective entry.
            If PRINT_DIRECT_IMAGE Then
                sigradio = 60.0
            Else
                sigradio = 58.0
            End If

            My_Line(pfont, sigradio + 1, 85, sigradio + 1, 99, graphic, 1, 0, 1, 0)
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Design 20℃", pfont, sigradio, 100, graphic)
            Else
                My_DrawString("Design 20℃", pfont, sigradio, 100, graphic)
            End If

            ' CHK(2) and CHK(3) both label their key with tB_RPM. They are told apart only by the
            ' line drawn beside them.
            If CHK(2) = 1 Then
                sigradio = sigradio + 1
                My_Line(pfont, sigradio + 1, 85, sigradio + 1, 99, graphic, 1, 0, 1, 1)
                My_DrawString(tB_RPM.Text + "[RPM]", pfont, sigradio, 100, graphic)
            End If


            If CHK(1) = 1 Then
                sigradio = sigradio + 1
                My_Line(pfont, sigradio + 1, 85, sigradio + 1, 99, graphic, 1, 0, 1, 2)
                ' Only the caption word changes with cbUnitPrint; the temperature shown is
                ' Set_Temp in both cases.
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString("Operating" & Set_Temp & "℃", pfont, sigradio, 100, graphic)
                Else
                    My_DrawString("Driving  " & Set_Temp & "℃", pfont, sigradio, 100, graphic)
                End If

            End If

            If CHK(3) = 1 Then
                sigradio = sigradio + 1
                My_Line(pfont, sigradio + 1, 85, sigradio + 1, 99, graphic, 1, 0, 1, 3)
                My_DrawString(tB_RPM.Text + "[RPM]", pfont, sigradio, 100, graphic)
            End If

        Else
            sigradio = sigradio + 2.0#
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
            ' Converting to Integer rounds half to even, so a cursor of 22.5 stores 22 and 23.5
            ' stores 24. SIG is later the top end of the first vertical divider.
            Dim SIG As Integer = sigradio
            My_DrawString(" Indication  / Number ", pfont, sigradio, InitCol, graphic)
            ' Headings 1–9 sit 8 columns apart starting at InitCol + 32, the same columns the
            ' value loops use. The heading at PT_POSITION + 1 is replaced by its circled digit;
            ' for example, PT_POSITION 3 shows ④ in column four.
            For i = 1 To 9
                If i <> PT_POSITION + 1 Then
                    My_DrawString("    " & i, pfont, sigradio, InitCol + 32 + ((i - 1) * 8), graphic)
                Else
                    My_DrawString("    " & Mid(testXX, i, 1), pfont, sigradio, InitCol + 32 + ((i - 1) * 8), graphic)
                End If
            Next

            sigradio = sigradio + 2.0#
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
            ' TITLE_STR(0) captions the first block, whose rows all read series i = 0 of
            ' P_VGraphData.
            Dim St As String = TITLE_STR(0)

            My_DrawString(St, pfont, sigradio, InitCol, graphic)
            sigradio = sigradio + 1
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Total Pre'[Pt] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
            Else
                My_DrawString("Total Pre'[Pt] mmAq", pfont, sigradio, InitCol + 5, graphic)
            End If


            Dim LastCount As Integer
            ' Capped at 8 so the loops print at most nine columns (0–8), matching the nine
            ' headings. PRINT_MAX 3 prints columns 0–3. A negative PRINT_MAX prints labels with no
            ' values.
            LastCount = PRINT_MAX
            If LastCount > 8 Then LastCount = 8
            i = 0
            For col = 0 To LastCount
                ' With cbUnitPrint = 1 the stored pressure passes through 정압_CON, is formatted
                ' with mmAq_STR and labelled from BASICINFO. Otherwise the raw value prints with
                ' one decimal under a fixed mmAq label. The same pattern repeats for every
                ' pressure and capacity row below.
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString(Str8(Format((정압_CON(P_VGraphData(i, col).전압)), mmAq_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                Else
                    My_DrawString(Str8(Format((P_VGraphData(i, col).전압), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                End If
            Next
            sigradio = sigradio + 1
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Static Pre'[Ps] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
            Else
                My_DrawString("Static Pre'[Ps] mmAq", pfont, sigradio, InitCol + 5, graphic)
            End If


            For col = 0 To LastCount
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString(Str8(Format((정압_CON(P_VGraphData(i, col).정압)), mmAq_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                Else
                    My_DrawString(Str8(Format((P_VGraphData(i, col).정압), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                End If
            Next
            sigradio = sigradio + 1
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Dyn'Pre' [Pd] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
            Else
                My_DrawString("Dyn'Pre' [Pd] mmAq", pfont, sigradio, InitCol + 5, graphic)
            End If
            For col = 0 To LastCount

                If RESULTINFO.cbUnitPrint = 1 Then
                    ' Dynamic pressure is not stored. It is recomputed per column by
                    ' CalcDynamicPress from the 풍량 value and the numeric test tube diameter.
                    My_DrawString(Str8(Format((정압_CON(CalcDynamicPress(P_VGraphData(i, col).풍량, Val(TestTube.Text), 0))), mmAq_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                Else
                    My_DrawString(Str8(Format((CalcDynamicPress(P_VGraphData(i, col).풍량, Val(TestTube.Text), 0)), "0.00")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                End If
            Next
            sigradio = sigradio + 1
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Capacity [Q] " & BASICINFO.cboCMM, pfont, sigradio, InitCol + 5, graphic)
            Else
                My_DrawString("Capacity [Q] CMM", pfont, sigradio, InitCol + 5, graphic)
            End If

            For col = 0 To LastCount
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString(Str8(Format((풍량_CON(P_VGraphData(i, col).풍량, False)), CMM_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                Else
                    My_DrawString(Str8(Format((P_VGraphData(i, col).풍량), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                End If
            Next
            sigradio = sigradio + 1
            If RESULTINFO.cbUnitPrint = 1 Then
                ' For L/h the printed figures are divided by 10 in the loop below. The label
                ' carries "( * 10 )" so a reader multiplies back.
                If BASICINFO.cboCMH = "L/h" Then
                    My_DrawString("Capacity[Q]" & BASICINFO.cboCMH & "  ( * 10 )", pfont, sigradio, InitCol + 5, graphic)
                Else
                    My_DrawString("Capacity [Q] " & BASICINFO.cboCMH, pfont, sigradio, InitCol + 5, graphic)
                End If
            Else
                My_DrawString("Capacity [Q] CMH", pfont, sigradio, InitCol + 5, graphic)
            End If



            For col = 0 To LastCount
                If RESULTINFO.cbUnitPrint = 1 Then
                    If BASICINFO.cboCMH = "L/h" Then
                        ' Example: a converted value of 12340 prints as 1234 under the "( * 10 )"
                        ' label.
                        My_DrawString(Str8(Format((풍량_CON(P_VGraphData(i, col).풍량, True) / 10), "0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    Else
                        My_DrawString(Str8(Format((풍량_CON(P_VGraphData(i, col).풍량, True)), "0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    End If
                Else
                    ' Without unit conversion the hourly row is the stored per-minute 풍량 times 60.
                    ' For example, 12.5 prints as 750.
                    My_DrawString(Str8(Format((P_VGraphData(i, col).풍량 * 60), "0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                End If
            Next
            sigradio = sigradio + 1


            ' Both air power rows always use the raw stored values, whatever cbUnitPrint is.
            My_DrawString("Air power [Ps] [A] kw", pfont, sigradio, InitCol + 5, graphic)

            For col = 0 To LastCount
                ' The row computes 풍량 × 정압 / 6120. For example, 100 and 50 give 5000 / 6120 =
                ' 0.817. The next row uses 전압 in place of 정압.
                My_DrawString(Str8(Format((P_VGraphData(i, col).풍량 * P_VGraphData(i, col).정압 / (102.0 * 60.0)), "0.000")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
            Next
            sigradio = sigradio + 1
            My_DrawString("Air power [Pt] [A] kw", pfont, sigradio, InitCol + 5, graphic)

            For col = 0 To LastCount
                My_DrawString(Str8(Format((P_VGraphData(i, col).풍량 * P_VGraphData(i, col).전압 / (102.0 * 60.0)), "0.000")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1
            My_DrawString("Fan Speed [N] RPM", pfont, sigradio, InitCol + 5, graphic)

            For col = 0 To LastCount
                ' Speed and voltage come from the per-column Test_RPM and Test_VOLT arrays, not
                ' from P_VGraphData.
                My_DrawString(Str8(Format((Test_RPM(col)), "0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1


            My_DrawString("Ps Efficiency [%]", pfont, sigradio, InitCol + 5, graphic)
            For col = 0 To LastCount
                My_DrawString(Str8(Format((P_VGraphData(i, col).정압효율), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1
            My_DrawString("Pt Efficiency [%]", pfont, sigradio, InitCol + 5, graphic)
            For col = 0 To LastCount
                My_DrawString(Str8(Format((P_VGraphData(i, col).전압효율), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
            Next

            sigradio = sigradio + 2.0#
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
            Dim SIG1 As Integer = sigradio

            My_DrawString("Motor Ampare [A] Amp", pfont, sigradio, InitCol, graphic)
            For col = 0 To LastCount
                ' The constant is √3. With TestVolt 380, efficiency 90 and power factor 85, the
                ' divisor is 1.732 × 380 × 0.9 × 0.85 / 1000 ≈ 0.5035, so a shaft power of 5.5
                ' prints 10.923. A blank field makes the Double divisor 0, which yields Infinity
                ' rather than an exception.
                My_DrawString(Str8(Format(P_VGraphData(i, col).축동력 / (1.7320508075688772 * Val(TestVolt.Text) * Val(MotorEfficeincy.Text) / 100 * Val(PowerFactor.Text) / 100 / 1000), "0.000")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1
            '축동력 (PS) [A] kw
            My_DrawString("Shaft Power  [kW]", pfont, sigradio, InitCol + 5, graphic)

            For col = 0 To LastCount

                My_DrawString(Str8(Format((P_VGraphData(i, col).축동력), "0.00")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1
            My_DrawString("Voltage      [V]", pfont, sigradio, InitCol + 5, graphic)


            For col = 0 To LastCount
                My_DrawString(Str8(Format((Test_VOLT(col)), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

            Next
            sigradio = sigradio + 1
            ' The closing line of the main block is drawn one row below the Voltage row, without
            ' moving the cursor.
            My_Line(pfont, sigradio + 1, InitCol - 2, sigradio + 1, EndCol, graphic, 1, 0, 1, 0)

            ' When a second title exists, series i = 1 prints under a fixed "20 [℃]" caption. The
            ' Else branch advances the same four rows but prints labels only, so the blocks below
            ' land on the same rows either way.
            If TITLE_STR(1) <> "" Then
                i = 5

                i = 1
                sigradio = sigradio + 1
                My_DrawString("20 [℃]", pfont, sigradio, InitCol, graphic)
                sigradio = sigradio + 1
                ' In this block and the next, only static pressure, capacity and shaft power are
                ' repeated. They follow the same unit rule as the main block.
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString("Static Press[Ps] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((정압_CON(P_VGraphData(i, col).정압)), mmAq_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

                    Next
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] " & BASICINFO.cboCMM, pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((풍량_CON(P_VGraphData(i, col).풍량, False)), CMM_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    Next
                Else
                    My_DrawString("Static Press[Ps] mmAq", pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((P_VGraphData(i, col).정압), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

                    Next
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] CMM", pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((P_VGraphData(i, col).풍량), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    Next
                End If

                '축동력 (PS) [A] kw
                sigradio = sigradio + 1
                My_DrawString("Shaft Power [kW]", pfont, sigradio, InitCol + 5, graphic)

                For col = 0 To LastCount

                    My_DrawString(Str8(Format((P_VGraphData(i, col).축동력), "0.00")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

                Next

            Else
                ' Two single-row steps replace the caption row and the row after it, keeping the
                ' total advance equal to the filled branch.
                sigradio = sigradio + 1
                sigradio = sigradio + 1

                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString("Static Press[Ps] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] " & BASICINFO.cboCMM, pfont, sigradio, InitCol + 5, graphic)
                Else
                    My_DrawString("Static Press[Ps] mmAq", pfont, sigradio, InitCol + 5, graphic)
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] CMM", pfont, sigradio, InitCol + 5, graphic)

                End If

                sigradio = sigradio + 1
                My_DrawString("Shaft Power [kW]", pfont, sigradio, InitCol + 5, graphic)


            End If

            ' Series i = 2 prints under TITLE_STR(2) after its own separator. Both branches
            ' advance five rows in total: the filled one puts its caption on the separator row,
            ' and the empty one starts its labels a row below it.
            If TITLE_STR(2) <> "" Then

                sigradio = sigradio + 2.0#
                My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
                i = 2
                My_DrawString(TITLE_STR(2), pfont, sigradio, InitCol, graphic)
                sigradio = sigradio + 1
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString("Static Press [Ps] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((정압_CON(P_VGraphData(i, col).정압)), mmAq_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

                    Next
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] " & BASICINFO.cboCMM, pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((풍량_CON(P_VGraphData(i, col).풍량, False)), CMM_STR)), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    Next
                Else
                    My_DrawString("Static Press [Ps] mmAq", pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((P_VGraphData(i, col).정압), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                    Next
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] CMM", pfont, sigradio, InitCol + 5, graphic)
                    For col = 0 To LastCount
                        My_DrawString(Str8(Format((P_VGraphData(i, col).풍량), "0.0")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)

                    Next
                End If


                sigradio = sigradio + 1
                My_DrawString("Shaft Power [kW]", pfont, sigradio, InitCol + 5, graphic)
                For col = 0 To LastCount
                    My_DrawString(Str8(Format((P_VGraphData(i, col).축동력), "0.00")), pfont, sigradio, InitCol + 32 + (col * 8), graphic)
                Next
            Else
                sigradio = sigradio + 1
                sigradio = sigradio + 1

                My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 1, 0)
                sigradio = sigradio + 1
                If RESULTINFO.cbUnitPrint = 1 Then
                    My_DrawString("Static Press[Ps] " & BASICINFO.cbommAq, pfont, sigradio, InitCol + 5, graphic)
                    sigradio = sigradio + 1
                    My_DrawString("Capacity [Q] " & BASICINFO.cboCMM, pfont, sigradio, InitCol + 5, graphic)
                Else
                    My_DrawString("Static Press mmAq", pfont, sigradio, InitCol + 5, graphic)
                    sigradio = sigradio + 1
                    My_DrawString("Capacity CMM", pfont, sigradio, InitCol + 5, graphic)

                End If


                sigradio = sigradio + 1
                My_DrawString("Shaft Power [kW]", pfont, sigradio, InitCol + 5, graphic)

            End If


            ' The line above the vibration block is drawn one row ahead, and the header is then
            ' printed on that same row.
            sigradio = sigradio + 1
            My_Line(pfont, sigradio + 1, InitCol - 2, sigradio + 1, EndCol, graphic, 1, 0, 1, 0)
            sigradio = sigradio + 1
            My_DrawString("Vibration", pfont, sigradio, InitCol, graphic)
            ' The vibration grid uses 12-column steps from InitCol + 32: Vertical, Horizontal and
            ' Axial, then the noise caption, its value and its unit.
            My_DrawString("  Vertical", pfont, sigradio, InitCol + 32 + 0, graphic)
            My_DrawString("Horizontal", pfont, sigradio, InitCol + 32 + 12, graphic)
            My_DrawString("  Axial   ", pfont, sigradio, InitCol + 32 + 24, graphic)
            My_DrawString("Noise Level", pfont, sigradio, InitCol + 32 + 36, graphic)
            My_DrawString("   " + NoiseLevel.Text, pfont, sigradio, InitCol + 32 + 48, graphic)
            My_DrawString("  dB[A]   ", pfont, sigradio, InitCol + 32 + 60, graphic)
            sigradio = sigradio + 1

            ' Two lines are drawn on the same row and span, differing only in the sixth argument.
            ' The next row starts half a row lower.
            My_Line(pfont, sigradio, InitCol + 32, sigradio, EndCol, graphic, 0, 0, 1, 0)
            My_Line(pfont, sigradio, InitCol + 32, sigradio, EndCol, graphic, 0, 1, 1, 0)

            sigradio = sigradio + 0.5#
            My_DrawString("Fan     mm/sec", pfont, sigradio, InitCol + 8, graphic)

            ' The Fan row holds three vibration readings and the loaded B/R temperature. The
            ' Pulley row below mirrors it, with the unloaded temperature shifted two columns
            ' right.
            My_DrawString(Str8(FanNoise1.Text), pfont, sigradio, InitCol + 32 + 0, graphic)
            My_DrawString(Str8(FanNoise2.Text), pfont, sigradio, InitCol + 32 + 12, graphic)
            My_DrawString(Str8(FanNoise3.Text), pfont, sigradio, InitCol + 32 + 24, graphic)
            My_DrawString("B/R Temp", pfont, sigradio, InitCol + 32 + 36, graphic)
            My_DrawString("  Load", pfont, sigradio, InitCol + 32 + 48, graphic)
            My_DrawString("    " + FanNoise4.Text + " [℃]", pfont, sigradio, InitCol + 32 + 60, graphic)


            sigradio = sigradio + 1
            My_DrawString("Pulley  mm/sec", pfont, sigradio, InitCol + 8, graphic)
            My_DrawString(Str8(PulleyNoise1.Text), pfont, sigradio, InitCol + 32 + 0, graphic)
            My_DrawString(Str8(PulleyNoise2.Text), pfont, sigradio, InitCol + 32 + 12, graphic)
            My_DrawString(Str8(PulleyNoise3.Text), pfont, sigradio, InitCol + 32 + 24, graphic)
            My_DrawString("UnLoad", pfont, sigradio, InitCol + 32 + 48 + 2, graphic)
            My_DrawString("  " + PulleyNoise4.Text + " [℃]", pfont, sigradio, InitCol + 32 + 60 + 2, graphic)

            ' After this step the cursor is exactly four rows below the Vibration header (1 + 0.5
            ' + 1 + 1.5). The dividers below rely on that when they start at sigradio - 4.
            sigradio = sigradio + 1.5#

            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 1, 0, 2, 0)
            ' The first divider runs from SIG, the separator above the Indication row, down to the
            ' closing line, so it splits labels from values through the whole table. The others
            ' span only the vibration grid.
            My_Line(pfont, SIG, InitCol + 32, sigradio, InitCol + 32, graphic, 1, 1, 1, 0)
            My_Line(pfont, sigradio - 4, InitCol + 32 + 12, sigradio, InitCol + 32 + 12, graphic, 1, 1, 1, 0)

            My_Line(pfont, sigradio - 4, InitCol + 32 + 24, sigradio, InitCol + 32 + 24, graphic, 1, 1, 1, 0)
            My_Line(pfont, sigradio - 4, InitCol + 32 + 36 - 1, sigradio, InitCol + 32 + 36 - 1, graphic, 1, 1, 1, 0)

            My_Line(pfont, sigradio - 4, InitCol + 32 + 48 + 1, sigradio, InitCol + 32 + 48 + 1, graphic, 1, 1, 1, 0)

            Dim st23 As String

            ' The weight summary is printed on the same row as the line just drawn. Its parts are
            ' joined with both + and &, which behave the same here because every operand is a
            ' string.
            st23 = "Weight : Fan : " + RESULTINFO.tbFanWeight + " "
            st23 = st23 + "    Motor : " & RESULTINFO.tbDrvWeight + " "
            st23 = st23 + "    Total : " & RESULTINFO.tbTotalWeight + " "
            st23 = st23 + "    Dinamic Total : " + RESULTINFO.tbDinamicWeight + " Kg"

            My_DrawString(st23, pfont, sigradio, InitCol, graphic)


            sigradio = sigradio + 1
            ' The remark starts half a row below this line. Its three columns are the formula at
            ' InitCol + 8, then symbol definitions at +33 and +57.
            My_Line(pfont, sigradio, InitCol - 2, sigradio, EndCol, graphic, 0, 0, 2, 0)
            sigradio = sigradio + 0.5#
            My_DrawString("Remark", pfont, sigradio, InitCol, graphic)
            My_DrawString("Q = 60 x A x V", pfont, sigradio, InitCol + 8, graphic)

            ' The Q unit follows cboCMH: "L/h" shows L/s, while CMH, NCMH and CFH show ㎥/min. Any
            ' other cboCMH value draws no Q definition at all, because the Select has no Case
            ' Else.
            If RESULTINFO.cbUnitPrint = 1 Then
                Select Case BASICINFO.cboCMH
                    Case "CMH"
                        My_DrawString("Q : Capacity [㎥/min]", pfont, sigradio, InitCol + 8 + 33, graphic)
                    Case "NCMH"
                        My_DrawString("Q : Capacity [㎥/min]", pfont, sigradio, InitCol + 8 + 33, graphic)
                    Case "CFH"
                        My_DrawString("Q : Capacity [㎥/min]", pfont, sigradio, InitCol + 8 + 33, graphic)
                    Case "L/h"
                        My_DrawString("Q : Capacity [L/s]", pfont, sigradio, InitCol + 8 + 33, graphic)
                End Select
            Else
                My_DrawString("Q : Capacity [㎥/min]", pfont, sigradio, InitCol + 8 + 33, graphic)
            End If

            My_DrawString("r  : Weight Per Volume of Gas[kg/㎥]", pfont, sigradio, InitCol + 8 + 57, graphic)
            sigradio = sigradio + 1
            My_DrawString("  = 60 x A x √(2g/r)x √(Pd)", pfont, sigradio, InitCol + 8, graphic)
            My_DrawString("A : Test Tube Area[㎡]", pfont, sigradio, InitCol + 8 + 33, graphic)
            My_DrawString("V  : Test Tube Velocity [m/s]", pfont, sigradio, InitCol + 8 + 57, graphic)
            sigradio = sigradio + 1

            ' The tube area is π·D²/4 with D converted from mm to m, and the second factor is
            ' √(19.6 / SpGravty). D = 500 and SpGravty 1.2 print "0.196" and "4.041". A SpGravty
            ' of 0 makes the second factor infinite.
            My_DrawString("  = 60 x " + Format((PI * Val(TestTube.Text) ^ 2 / (1000 * 1000 * 4)), "0.00#") & " x " + Format((19.6 / RESULTINFO.SpGravty) ^ 0.5, "0.00#") + " x √(Pd)", pfont, sigradio, InitCol + 8, graphic)

            My_DrawString("g  : 9.8 [m/s]", pfont, sigradio, InitCol + 8 + 33, graphic)
            If RESULTINFO.cbUnitPrint = 1 Then
                My_DrawString("Pd : Dynamic Press [" + BASICINFO.cbommAq + "]", pfont, sigradio, InitCol + 8 + 57, graphic)
            Else
                My_DrawString("Pd : Dynamic Press [mmAq]", pfont, sigradio, InitCol + 8 + 57, graphic)
            End If
            sigradio = sigradio + 1
            ' The last line multiplies the full-precision factors rather than the rounded ones.
            ' With the same inputs, 60 × 0.19635 × 4.04145 prints "47.612".
            My_DrawString("  = " + Format((60 * (PI * Val(TestTube.Text) ^ 2 / (1000 * 1000 * 4))) * ((19.6 / RESULTINFO.SpGravty) ^ 0.5), "0.00#") + " x √(Pd)", pfont, sigradio, InitCol + 8, graphic)

        End If

    End Sub


End Class
End Namespace
