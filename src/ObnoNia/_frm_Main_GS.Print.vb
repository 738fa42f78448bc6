' Renders a fan datasheet as one printed page from the PrintPage event of PrintDocument1. It reads
' the current selection from shared structures, chiefly CurFanInfo, BASICINFO, RESULTINFO,
' SearchData(SelectedModelIndex) and SHAFTINFO, and from the form's own controls. After zeroing
' the margins it prints a header and a CONDITIONS block. It then picks one of three layouts: a
' FanNo of 1000 or more lists FANINFO_GOOD_DEATIL rows beside a curve, a 직결RPM of 0 prints the
' full two-column datasheet, and anything else prints a compact sheet with a curve. Every path
' then draws an octave-band sound table, a remark area and the closing column rules. A running row
' value, nline, is passed to My_DrawString and My_Line and advanced between rows, and several
' shared fields are written back while the page is drawn.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Private Sub pdoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' i keeps 19 only until a layout branch sets it. The full and compact layouts set it to
        ' the row of their ACCESSORY or MATERIAL header, and FanNo ≥ 1000 fixes it at 40. The
        ' column rules at the end start from i.
        Dim i As Integer = 19
        Dim j As Integer
        Dim Sound1_Ratio() As Double
        Dim LINECOUNT As Double
        Dim FOUNDATIONPAPAR As Integer
        Dim Rect_Bandwith As Integer
        Dim graphichar As SizeF
        Dim nline As Integer
        Dim intheight As Integer
        Dim intwidth As Integer
        Dim LeftMargins As Integer
        Dim TopMargins As Integer
        Dim FanStageNo As String
        Dim lasty As Integer
        ' linecount1 is reassigned to the first row of the sound table, and every octave label,
        ' value and the remark are placed relative to it.
        Dim linecount1 As Integer = 19
        Dim SpecRatio() As Double
        ' These nine slots hold labels only until the ReDim before the sound table replaces the
        ' array with ten fresh slots, so the printed table uses the later labels.
        Dim SOUNDARRAY(8) As String
        Dim AMCA_SOUND As Boolean

        ' SplineData_Direct is cleared at the start, so the check in the remark block sees Nothing
        ' unless something assigns it after this point during the page.
        SplineData_Direct = Nothing
        '사운드 주파수 설정
        If CurFanInfo.FanNo < 1000 Then

            ' The nine slots, indices 0 to 8, match the j ≤ 8 reads of SOUND1 in the table loop.
            ' Index 8 also feeds the distance-corrected column at j = 9.
            ReDim SOUNDINFO.SOUND1(8)

            SoundSet()
            SOUNDARRAY(0) = "  60Hz"
            SOUNDARRAY(1) = " 125Hz"
            SOUNDARRAY(2) = " 250Hz"
            SOUNDARRAY(3) = " 500Hz"
            SOUNDARRAY(4) = " 1KHz"

            SOUNDARRAY(5) = " 2KHz"
            SOUNDARRAY(6) = " 4KHz"
            ' cbUnitPrint = 1 is the switch used throughout the page: it chooses the synthe'
            ' labels and the pressures in the selected unit instead of Total and raw mmAq.
            If RESULTINFO.cbUnitPrint = 1 Then
                SOUNDARRAY(7) = " synthe'"
            Else
                SOUNDARRAY(7) = " Total"
            End If

        End If

        Dim ptext As String
        Dim PressureDish As Double
        Dim PressureSuct As Double
        Dim compoint As Integer

        Dim x5pos As Single
        Dim y5pos As Single
        Dim ysize As Single
        Dim xsize As Single

        Dim x7pos As Single

        Dim y2xpos As Double

        Dim Npos As Integer

        Dim Sound3 As Double

        ' The zero margins are written into PrintDocument1.DefaultPageSettings, so they stay in
        ' force for later prints as well as this one.
        Dim pdoc As System.Drawing.Printing.PrintDocument = PrintDocument1
        Dim myPage As System.Drawing.Printing.PageSettings = pdoc.DefaultPageSettings
        myPage.Margins.Left = 0
        myPage.Margins.Top = 0
        myPage.Margins.Right = 0
        myPage.Margins.Bottom = 0

        LeftMargins = myPage.Margins.Left
        TopMargins = myPage.Margins.Top

        ' PaperSize is measured in hundredths of an inch. With all margins zero these values equal
        ' the paper size, for example 827 wide by 1169 high for A4 portrait.
        intheight = myPage.PaperSize.Height - myPage.Margins.Top - myPage.Margins.Bottom
        intwidth = myPage.PaperSize.Width - myPage.Margins.Left - myPage.Margins.Right


        ' Width and height are swapped for landscape, using nline as a temporary, so A4 becomes
        ' 1169 wide by 827 high. Borrowing nline is harmless because HEAD_TITLE_PRINT assigns it
        ' afresh before any row is drawn.
        If pdoc.DefaultPageSettings.Landscape Then
            nline = intheight
            intheight = intwidth
            intwidth = nline
        End If
        ' FOUNDATIONPAPAR is the number of font rows that fit the height; CInt rounds a .5 result
        ' to the even integer. The variable is later reused as the column pitch of the sound
        ' table.
        FOUNDATIONPAPAR = CInt(intheight / pfont.Height)
        e.HasMorePages = False
        graphic = e.Graphics

        graphichar = graphic.MeasureString(Trim("1"), pfont)

        '-----------------------------------
        ' 첫번째 페이지
        '----------------------------------

        nline = HEAD_TITLE_PRINT(graphic, 3, 0, "")

        My_DrawString("CONDITIONS", pfont, nline, InitCol + 10, graphic, Sfont)
        My_DrawString("Specification", pfont, nline, InitCol + 50, graphic, Mfont)
        My_DrawString("Design", pfont, nline, 88, graphic, Mfont)

        ' A pattern repeated through the file: a section title sits at row n, a rule is drawn at n
        ' + 2, and the first data row uses that same n + 2 value.
        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)
        ptext = "Gas Handled   : AIR"
        ptext = "Gas Handled   : "
        ' This is an exact floating-point match. Only a stored 1.2047 prints AIR, while a value
        ' such as 1.205 prints the converted cbo공기 text followed by "/ AIR".
        If 1.2047 = RESULTINFO.공기압력 Then

            ptext = ptext & "AIR"
        Else
            ptext = ptext & StrConvert(RESULTINFO.cbo공기, 5) & "/ AIR"
        End If

        My_DrawString(ptext, pfont, nline, InitCol, graphic)
        My_DrawString("Capacity   : ", pfont, nline, 47, graphic)
        ptext = Format(BASICINFO.tbCapacityH, "0") & " [" & BASICINFO.cboCMH & "], " & BASICINFO.tbCapacityM & "[" & BASICINFO.cboCMM & "]"

        My_DrawString(ptext, pfont, nline, 60, graphic)

        ' For FanNo ≥ 1000 the design column comes from tbCapacityM: "100" prints "6000 [㎥/hr],
        ' 100 [㎥/min]". The same text is copied into RESULTINFO.풍량 and 풍량사양점, so later reads of 풍량
        ' in this handler see it.
        If CurFanInfo.FanNo >= 1000 Then
            ptext = Format(Val(BASICINFO.tbCapacityM) * 60, "0") & " [㎥/hr], " & Format(BASICINFO.tbCapacityM, "0.#") & " [㎥/min]"
            RESULTINFO.풍량 = BASICINFO.tbCapacityM

            RESULTINFO.풍량사양점 = BASICINFO.tbCapacityM
        Else
            ptext = Format(Val(RESULTINFO.풍량) * 60, "0") & " [㎥/hr], " & Format(RESULTINFO.풍량, "0.#") & " [㎥/min]"
        End If

        My_DrawString(ptext, pfont, nline, 88, graphic)

        nline = nline + 1
        ptext = "              : "
        My_DrawString(ptext, pfont, nline, InitCol, graphic)
        ptext = "Sp' Gravity     "


        ' The same exact 1.2047 test chooses between printing SpGravty to three decimals and
        ' printing 공기압력 against the fixed "/1.205" reference.
        If 1.2047 = RESULTINFO.공기압력 Then


            ptext = ptext & Format(RESULTINFO.SpGravty, "0.000") & " [Kg/㎥]"
        Else
            ptext = ptext & StrConvert(RESULTINFO.공기압력, 5) & "/1.205 [Kg/㎥]"
        End If

        My_DrawString(ptext, pfont, nline, InitCol, graphic)

        If rbTempAt.Checked Then
            ptext = "Temperature : " & "(At) " & tbTemp.Text & " [℃]"
        Else
            ptext = "Temperature : (Max) "
            ptext = ptext & tbTemp.Text & " [℃]"
        End If

        My_DrawString(ptext, pfont, nline, 47, graphic)

        ' The design column always states 20 ℃, whatever temperature the specification column
        ' shows.
        ptext = "(At) 20 [℃]"
        My_DrawString(ptext, pfont, nline, 88, graphic)

        nline = nline + 1
        My_DrawString("Operation     : CONTINUOUS", pfont, nline, InitCol, graphic)
        ' This test compares the text with "20" as a string, so "20.0" counts as different here.
        ' The later tests compare tbTemp.Text with the number 20 under Option Strict Off, where
        ' "20.0" is equal and non-numeric text throws InvalidCastException.
        If rbTempAt.Checked And tbTemp.Text <> "20" Then

            ptext = "St. Pressure (Disch') : " & StrConvert(Format(RESULTINFO.정압입력(0), mmAq_STR), 5) & " / " & StrConvert(Format(RESULTINFO.정압입력(0) / _
                TEMP_CONVERT(CInt(BASICINFO.Temperature)), mmAq_STR), 5) & " [" & BASICINFO.cbommAq & "]"

        Else
            ptext = "St. Pressure (Disch') : " & StrConvert(Format(RESULTINFO.정압입력(0), mmAq_STR), 5) & " [" & BASICINFO.cbommAq & "]"
        End If

        ptext = "St. Pressure (Disch') : " & StrConvert(Format(RESULTINFO.정압입력(0), mmAq_STR), 5) & " [" & BASICINFO.cbommAq & "]"

        My_DrawString(ptext, pfont, nline, 47, graphic)
        ' The design discharge pressure is PressureDish × 1.2047 / 공기압력, further divided by
        ' TEMP_CONVERT when the temperature is not 20. For example, 100 with 공기압력 1.0 at 20 ℃
        ' gives 120.47, printed as "120.5 [mmAq]".
        If rbTempAt.Checked And tbTemp.Text <> 20 Then

            TempData.정압지정 = TempData.정압지정 / TEMP_CONVERT(Val(tbTemp.Text))
            ptext = StrConvert(Format(BASICINFO.PressureDish * (1.2047 / RESULTINFO.공기압력) / TEMP_CONVERT(Val(tbTemp.Text)), "0.0"), 5) & " [mmAq]"
        Else
            ptext = StrConvert(Format(BASICINFO.PressureDish * (1.2047 / RESULTINFO.공기압력), "0.0"), 5) & " [mmAq]"
        End If


        My_DrawString(ptext, pfont, nline, 88, graphic)

        nline = nline + 1
        My_DrawString("Installation  : " & IIf(rbLocationIn.Checked = True, "INDOOR", "OUTDOOR"), pfont, nline, InitCol, graphic)

        ' When the suction input 정압입력(1) is zero, the suction row prints only its label and the
        ' design column for that row is drawn as an empty string.
        If RESULTINFO.정압입력(1) <> 0 Then
            ptext = "             (Suct')  : " & StrConvert(Format(RESULTINFO.정압입력(1), mmAq_STR), 5) & " [" & BASICINFO.cbommAq & "]"
        Else
            ptext = "             (Suct')  : "
        End If

        My_DrawString(ptext, pfont, nline, 47, graphic)

        If RESULTINFO.정압입력(1) <> 0 Then

            If rbTempAt.Checked And tbTemp.Text <> 20 Then

                ptext = StrConvert(Format(BASICINFO.PressureSuct * (1.2047 / RESULTINFO.공기압력) / TEMP_CONVERT(Val(tbTemp.Text)), "0.0"), 5) & " [mmAq]"
            Else

                ptext = StrConvert(Format(BASICINFO.PressureSuct * (1.2047 / RESULTINFO.공기압력), "0.0"), 5) & " [mmAq]"
            End If

        Else
            ptext = ""
        End If

        My_DrawString(ptext, pfont, nline, 88, graphic)

        nline = nline + 1
        My_DrawString("Primary Mover : MOTOR DRIVER", pfont, nline, InitCol, graphic)
        ' The total is the plain sum of discharge and suction inputs. The design column applies
        ' the same density and temperature scaling to PressureDish + PressureSuct, so 100 + 20 at
        ' 공기압력 1.2047 and 20 ℃ prints 120.0.
        ptext = "Total Static Pressure : " & StrConvert(Format(RESULTINFO.정압입력(0) + RESULTINFO.정압입력(1), mmAq_STR), 5) & " [" & BASICINFO.cbommAq & "]"


        My_DrawString(ptext, pfont, nline, 47, graphic)
        If rbTempAt.Checked And tbTemp.Text <> 20 Then

            ptext = StrConvert(Format((BASICINFO.PressureDish + BASICINFO.PressureSuct) * (1.2047 / RESULTINFO.공기압력) / TEMP_CONVERT(Val(tbTemp.Text)), "0.0"), 4) & " [mmAq]"
        Else
            ptext = StrConvert(Format((BASICINFO.PressureDish + BASICINFO.PressureSuct) * (1.2047 / RESULTINFO.공기압력), "0.0"), 5) & " [mmAq]"
        End If


        My_DrawString(ptext, pfont, nline, 88, graphic)

        nline = nline + 1
        My_DrawString("Humidity      : 65 %", pfont, nline, InitCol, graphic)

        ' With cbUnitPrint = 1, Vane and IGGane are multiplied by a factor chosen from the
        ' pressure-unit text. The match is exact and case-sensitive on "pa" and "Kpa"; any other
        ' unit prints the raw values. Example: Vane 2.0 with "pa" prints 19.61 when mmAq_STR
        ' shows two decimals.
        If RESULTINFO.cbUnitPrint = 1 Then
            PressureDish = RESULTINFO.Vane
            PressureSuct = RESULTINFO.IGGane


            Select Case BASICINFO.cbommAq
                Case "pa"
                    PressureDish = RESULTINFO.Vane * 9.80665
                    PressureSuct = RESULTINFO.IGGane * 9.80665

                Case "Kpa"
                    PressureDish = RESULTINFO.Vane * 0.00980665
                    PressureSuct = RESULTINFO.IGGane * 0.00980665
            End Select

            ' When Vane is checked, the IG row goes on the next row. Otherwise IG takes the row
            ' the Vane text would have used. IG needs IGTRUE, a cboIG index above 0, and a value
            ' above 0.01.
            If cbVane.Checked Then

                ptext = "System Effect Pressre : Vane " & Format(PressureDish, mmAq_STR) & " [" & BASICINFO.cbommAq & "]"

                My_DrawString(ptext, pfont, nline, 65, graphic)
            End If

            If cbVane.Checked Then

                If BASICINFO.IGTRUE = True And cboIG.SelectedIndex > 0 And RESULTINFO.IGGane > 0.01 Then
                    nline = nline + 1
                    ptext = "                      : IG " & Format(BASICINFO.IGPercent, "0") & " [%] " & Format(PressureSuct, mmAq_STR) & " [" & BASICINFO.cbommAq & "]"

                    My_DrawString(ptext, pfont, nline, 65, graphic)
                End If
            Else
                ' Without Vane, this branch tests the converted PressureSuct instead of raw
                ' IGGane. IGGane 0.005 with "pa" becomes 0.049 and prints, while IGGane 1 with
                ' "Kpa" becomes about 0.0098 and is left out.
                If BASICINFO.IGTRUE = True And cboIG.SelectedIndex > 0 And PressureSuct > 0.01 Then
                    ptext = "System Effect Pressre : IG " & Format(BASICINFO.IGPercent, "0") & " [%] " & Format(PressureSuct, mmAq_STR) & " [" & BASICINFO.cbommAq & "]"

                    My_DrawString(ptext, pfont, nline, 65, graphic)
                End If
            End If

        Else
            ' The raw branch always labels mmAq and formats with "0.0#": 2.5 prints "2.5" and 2.25
            ' prints "2.25".
            If cbVane.Checked Then
                ptext = "System Effect Pressre : Vane " & Format(RESULTINFO.Vane, "0.0#") & " [mmAq]"

                My_DrawString(ptext, pfont, nline, 65, graphic)

            End If

            If cbVane.Checked Then
                If BASICINFO.IGTRUE = True And cboIG.SelectedIndex > 0 And RESULTINFO.IGGane > 0.01 Then

                    nline = nline + 1

                    ptext = "                      : IG " & Format(BASICINFO.IGPercent, "0") & " [%] " & Format(RESULTINFO.IGGane, "0.0#") & " [mmAq]"

                    My_DrawString(ptext, pfont, nline, 65, graphic)

                End If
            Else
                If BASICINFO.IGTRUE = True And cboIG.SelectedIndex > 0 And RESULTINFO.IGGane > 0.01 Then
                    ptext = "System Effect Pressre : IG " & Format(BASICINFO.IGPercent, "0") & " [%] " & Format(RESULTINFO.IGGane, "0.0#") & " [mmAq]"

                    My_DrawString(ptext, pfont, nline, 65, graphic)

                End If

            End If
        End If

        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)

        My_DrawString("CONSTRUCTION FEATURES", pfont, nline, InitCol + 35, graphic, Sfont)

        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)

        Dim MY_Y As Double

        If CurFanInfo.FanNo >= 1000 Then
            ' The loops below read FANINFO_GOOD_DEATIL straight after this call, so the array must
            ' be filled by then; GetUpperBound on Nothing throws NullReferenceException.
            GET_FANINFO_GOOD_DEATIL(CurFanInfo.FanNo, SearchData(SelectedModelIndex).Model)
            i = nline + 1
            Dim n3 As Integer, n1 As Integer
            Dim sngMAX As Integer, sngSetup As String, ValMax As Boolean, ValEnd As Boolean
            ' This digit string is a measuring ruler. Its prefixes are measured in the page font
            ' to turn the widest title width into a character count that can serve as a column
            ' offset.
            sngSetup = "12345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890123456789012345678901234567890"


            ' n3 ends as the widest SPEC_TITLE width. It is declared Integer, so each Double width
            ' is rounded on assignment.
            For j = 0 To FANINFO_GOOD_DEATIL.GetUpperBound(0)

                MY_Y = graphic.MeasureString(FANINFO_GOOD_DEATIL(j).SPEC_TITLE, pfont).Width

                If n3 < MY_Y Then
                    n3 = MY_Y
                End If


            Next

            ' n1 becomes the first prefix length whose measured width exceeds n3. For example, if
            ' n3 is 52 and the 8-digit prefix is the first wider one, descriptions start at
            ' InitCol + 8. If no prefix is wider, n1 stays 0.
            For j = 1 To sngSetup.Length - 1
                Dim xmin As Single = n3
                Dim y1 As Single = graphic.MeasureString(Trim(Mid(sngSetup, 1, j)), pfont).Width
                If xmin < y1 Then

                    n1 = j
                    Exit For
                End If
            Next

            ' The first pass prints only titles that match none of ALPHABET(1) to ALPHABET(26).
            ' The GoTo acts as Continue For, empty titles are skipped without advancing the row,
            ' and ValEnd remembers whether any title matched.
            For j = 0 To FANINFO_GOOD_DEATIL.GetUpperBound(0)

                If FANINFO_GOOD_DEATIL(j).SPEC_TITLE <> "" Then
                    ValMax = False
                    For sngMAX = 1 To 26
                        If FANINFO_GOOD_DEATIL(j).SPEC_TITLE = ALPHABET(sngMAX) Then
                            ValMax = True
                            ValEnd = True
                            Exit For
                        End If

                    Next
                    If ValMax = True Then

                        GoTo END_AA3
                    End If

                    nline = nline + 1
                    My_DrawString(FANINFO_GOOD_DEATIL(j).SPEC_TITLE, pfont, nline, InitCol, graphic, 0)


                    My_DrawString(" : " & FANINFO_GOOD_DEATIL(j).SPEC_DESC, pfont, nline, InitCol + n1, graphic, 0)


                End If

END_AA3:
            Next
            ' The second group starts at a fixed row whatever the first list's length: the heading
            ' goes at row 44 when ValEnd is set, and the matched entries go from row 45.
            nline = 44

            If ValEnd = True Then


                My_DrawString("외형도 사이즈", pfont, nline, InitCol, graphic, 0)

            End If


            ' This pass mirrors the first with the test inverted, so each non-empty title prints
            ' in exactly one of the two groups.
            For j = 0 To FANINFO_GOOD_DEATIL.GetUpperBound(0)

                If FANINFO_GOOD_DEATIL(j).SPEC_TITLE <> "" Then
                    ValMax = False
                    For sngMAX = 1 To 26
                        If FANINFO_GOOD_DEATIL(j).SPEC_TITLE = ALPHABET(sngMAX) Then
                            ValMax = True
                            Exit For
                        End If

                    Next

                    If ValMax = False Then
                        GoTo END_AA4
                    End If

                    nline = nline + 1
                    My_DrawString(FANINFO_GOOD_DEATIL(j).SPEC_TITLE, pfont, nline, InitCol, graphic, 0)


                    My_DrawString(" : " & FANINFO_GOOD_DEATIL(j).SPEC_DESC, pfont, nline, InitCol + n1, graphic, 0)


                End If
END_AA4:
            Next

            ' Preview and printer use different chart positions and sizes, chosen by
            ' PRINT_PRECIEW, which is cleared at the end of this handler.
            If PRINT_PRECIEW = True Then
                x5pos = 395
                y5pos = 420
                x7pos = 370

                xsize = 210
                ysize = 160

            Else
                x5pos = 390
                y5pos = 370
                x7pos = 390
                xsize = 190
                ysize = 130
            End If

            ' Shaft power and static pressure are copied from the selected SearchData row before
            ' the curve is read and drawn.
            RESULTINFO.축동력 = SearchData(SelectedModelIndex).축동력
            RESULTINFO.정압 = SearchData(SelectedModelIndex).정압입력


            READ_CURVE_GOOD()

            DrawCurve_DataSheet_GOODS(graphic, x5pos, y5pos, x7pos, xsize, ysize)

            ' The wall image is placed below the chart by moving y5pos down by xsize + ysize: 420
            ' + 210 + 160 = 790 in preview and 370 + 190 + 130 = 690 on paper. DrawImage takes x,
            ' y, width and height, so x7pos is the width and xsize the height.
            If Label_WALL.BackgroundImage IsNot Nothing Then

                y5pos += xsize + ysize
                If PRINT_PRECIEW = True Then
                    x5pos = 395
                    x7pos = 370

                    xsize = 240
                Else
                    x5pos = 390
                    x7pos = 390
                    xsize = 220
                End If


                graphic.DrawImage(Label_WALL.BackgroundImage, x5pos, y5pos, x7pos, xsize)

            End If

            'PERFORMANCE DATA
            nline = 53


        End If

        ' For FanNo ≥ 1000 neither this test nor the inner FanNo < 1000 test below passes, so that
        ' path goes straight to the sound section at row 53 + 2.
        If SearchData(SelectedModelIndex).직결RPM = 0 And CurFanInfo.FanNo < 1000 Then
            If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                ptext = "Fan Type        : " & CurFanInfo.FanTypeName & " " & CurFanInfo.FanDetailName & " - "
            Else
                ptext = "Fan Type        : " & CurFanInfo.FanTypeName & " - "
            End If


            ' A binary-compare InStr for "양" in FanDetailName decides between Double Inlet and
            ' Single Inlet.
            If InStr(CurFanInfo.FanDetailName, "양", vbBinaryCompare) > 0 Then
                ptext = ptext & "Double Inlet"
            Else
                ptext = ptext & "Single Inlet"
            End If

            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ' 전압_convert runs before 전압입력단위 is read. Types whose name contains FAN_TYPE_STRING(2)
            ' print static pressure instead of total pressure in both unit modes.
            If RESULTINFO.cbUnitPrint = 1 Then
                전압_convert()

                If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                    ptext = "Static Pressure      : " & Format(RESULTINFO.정압입력(2), mmAq_STR) & " [" & BASICINFO.cbommAq & "]"

                Else
                    ptext = "Total Pressure       : " & Format(RESULTINFO.전압입력단위, mmAq_STR) & " [" & BASICINFO.cbommAq & "]"

                End If
            Else
                If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                    ptext = "Static Pressure      : " & Format(RESULTINFO.정압, "0.0") & " [mmAq]"

                Else
                    ptext = "Total Pressure       : " & Format(RESULTINFO.전압, "0.0") & " [mmAq]"

                End If
            End If
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1

            If RESULTINFO.ModelName.Contains(RESULTINFO.Fan_DType) = True Then
                ptext = "Fan Model       : " & RESULTINFO.ModelName
            Else
                ptext = "Fan Model       : " & RESULTINFO.ModelName & " " & RESULTINFO.Fan_DType
            End If

            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                ' Air power here is 풍량 × 정압 / 6120. For example, 100 m³/min at 50 mmAq gives 0.817
                ' kW.
                ptext = "Air Power            : " & Format(RESULTINFO.풍량 * RESULTINFO.정압 / 6120, "0.000") & " kW"

            Else
                ' The result is stored in the shared RESULTINFO.공기동력. Example: capacity 100,
                ' outlet velocity 20 m/s and 정압 50 give (20 / 4.0414)² ≈ 24.49, then (24.49 + 50)
                ' × 100 / 6120 ≈ 1.217 kW.
                RESULTINFO.공기동력 = BASICINFO.tbCapacityM * ((RESULTINFO.출구속도 / 4.0414) ^ 2 + RESULTINFO.정압) / 6120

                ptext = "Air Power            : " & Format(RESULTINFO.공기동력, "0.000") & " kW"
            End If
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1

            FanStageNo = "ONE"

            ' TWO requires all three conditions: FanTypeNo ≤ 1, "양흡입x2" in the detail name and
            ' "전동기2대" in the image name. FanStageNo later switches the sound table's second row.
            If BASICINFO.FanTypeNo <= 1 And InStr(CurFanInfo.FanDetailName, "양흡입x2") > 0 And InStr(CurFanInfo.ImageName, "전동기2대") > 0 Then
                FanStageNo = "TWO"
            End If

            ptext = "No. of Stage    : " & FanStageNo
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "Shaft Power          : " & Format(RESULTINFO.축동력, "0.000") & " kW"
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ptext = "Casing Division : " & BASICINFO.제작옵션
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                ptext = "Static Pressure Eff' : " & Format(RESULTINFO.정압효율, "0.0") & " %"

            Else
                ptext = "Total Pressure Eff'  : " & Format(RESULTINFO.전압효율, "0.0") & " %"

            End If

            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ptext = "Bearing support : " & SHAFTINFO.BearingJiJiDae
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "Fan Speed            : " & Format(RESULTINFO.회전수수정, "0") & " RPM"
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ptext = "Wheel Type      : " & CurFanInfo.FanModelName
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "Vibration At Bearing : Max 4.0 ㎜/Sec"
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ptext = "Wheel Out Dia   : Φ " & RESULTINFO.날개경 & " mm"
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "Dynamic Balancing    : 2.5 G"

            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ' Tip speed is diameter in mm × PI × rpm / 60000. For example, 500 mm at 1750 RPM
            ' gives about 45.8 m/sec.
            ptext = "Wheel Tip Speed : " & Format(RESULTINFO.날개경 * PI * RESULTINFO.회전수수정 / 60000, "0.0#") & " m/sec"
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "Bearing Temperature  : Max 70 ℃"
            My_DrawString(ptext, pfont, nline, 75, graphic)

            ' For direct drive without coupling, the three SHAFTINFO bearing fields are
            ' overwritten with "None". The change stays in the shared structure after printing.
            If (RADIO_NOW.Text.Contains("직결") = True Or cboTrans.Text.Contains("직결")) And cboTrans.Text.Contains("커플링") = False Then
                SHAFTINFO.HalfBearingNumber = "None"
                SHAFTINFO.CenterBearingNumber = "None"
                SHAFTINFO.BearingNumber = "None"
            End If

            nline = nline + 1
            ptext = "Shaft Critical Speed : " & Format(RESULTINFO.한계회전수수정, "0") & " RPM"
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ' A blank CenterBearingNumber leaves only the half bearing; otherwise both print
            ' joined by " & ".
            ptext = ("Bearing No.   Unload : " & SHAFTINFO.HalfBearingNumber) & _
                    IIf(SHAFTINFO.CenterBearingNumber = "", "", " & " & SHAFTINFO.CenterBearingNumber)

            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1

            ptext = "Inlet Dia' : " & StrConvert("Φ " & RESULTINFO.tbDIASuct, 12) & _
                    " Area: " & StrConvert(RESULTINFO.tbAreaSuct & " ㎡", 6) & _
                    " Velocity: " & Str8(RESULTINFO.tbSpeedSuct & " m/s")

            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ptext = "                load : " & SHAFTINFO.BearingNumber
            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1

            ptext = "Outlet Dim': " & StrConvert(RESULTINFO.tbDimDish, 12) & _
                " Area: " & StrConvert(RESULTINFO.tbAreaDish & " ㎡", 6) & _
                " Velocity: " & Str8(RESULTINFO.tbSpeedArea & " m/s")

            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ' Motor-direct drives print no lubrication; all other drives show LubricationType and
            ' LubricationCooling joined by " - ".
            If RESULTINFO.cboTrans.Contains("모터직결") Or RADIO_NOW.Text.Contains("모터직결") Then
                ptext = "Bearing Lubrication  : None "

            Else
                ptext = "Bearing Lubrication  : " & RESULTINFO.LubricationType & " - " & _
                                                    RESULTINFO.LubricationCooling
            End If

            My_DrawString(ptext, pfont, nline, 75, graphic)

            nline = nline + 1
            ' AXIAL and DUCT types print only the rotation. The FAN_TYPE_STRING(3) type adds the
            ' motor position unless 모터직결. All other types also print the figure reference built
            ' from the two picture-box tags.
            If CurFanInfo.FanTypeName = "AXIAL" Or CurFanInfo.FanTypeName.Contains("DUCT") Then

                ptext = "Rotation Wheel(at Drive) :" & lblExDirect.Tag
            ElseIf CurFanInfo.FanTypeName = FAN_TYPE_STRING(3) Then
                If RESULTINFO.cboTrans = "모터직결" Then
                    ptext = "Rotation Wheel(at Drive) : " & lblExDirect.Text
                Else
                    ptext = "Rotation Wheel(at Drive) & Motor Position : " & lblExDirect.Text & " - " & pbxMotor.Tag

                End If
            Else
                ptext = "Rotation Discharged(at Drive) & Motor Position : " & lblExDirect.Tag & " - " & pbxMotor.Tag & " ( Fig " & pbxExtDir.Tag & " - " & pbxMotor.Tag & " )"

            End If

            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            nline = nline + 2
            My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)
            My_DrawString("ACCESSORY", pfont, nline, 20, graphic, Sfont)
            My_DrawString("MATERIAL", pfont, nline, InitCol + 50, graphic, Sfont)
            My_DrawString("LOADING DATA", pfont, nline, 92, graphic, Sfont)


            i = nline
            nline = nline + 2
            My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)
            ' With AUTODWG on a PLENUM selection, the shared drive fields are forced to
            ' motor-direct with INVERTER starting before the Power Transe text below is chosen.
            If AUTODWG = True And cboFan.Text = "PLENUM" Then
                BASICINFO.FanTypeImage = "모터직결"
                RESULTINFO.PowerTrans = "모터직결"
                RESULTINFO.Direct = "INVERTER"
            End If
            If RESULTINFO.PowerTrans.Contains("모터직결") Then
                ptext = "   Power Transe : Motor Direct"
            ElseIf RESULTINFO.PowerTrans.Contains("커플링") Then
                ptext = "   Power Transe : Coupling Direct"
            Else
                ptext = "   Power Transe : " & RESULTINFO.PowerTrans
            End If

            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "      Casing : " & RESULTINFO.Casing
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)

            ptext = "   Fan Weight :" & StrConvert(RESULTINFO.tbFanWeight & " Kg", 8)
            My_DrawString(ptext, pfont, nline, 90, graphic)

            nline = nline + 1
            ptext = "       Isolator : " & RESULTINFO.IsolatorType
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "    Impeller : " & RESULTINFO.Impeller
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)
            ptext = " Drive Weight :" & StrConvert(RESULTINFO.tbDrvWeight & " Kg", 8)
            My_DrawString(ptext, pfont, nline, 90, graphic)

            nline = nline + 1
            ptext = " Damper(In/Out) : " & RESULTINFO.DamperTypeIn & " / " & RESULTINFO.DamperTypeOut
            ptext = " Damper In - " & RESULTINFO.DamperIn & ", Out - " & RESULTINFO.DamperOut
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "        Boss : " & RESULTINFO.Boss
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)
            ptext = " Total Weight :" & StrConvert(RESULTINFO.tbTotalWeight & " Kg", 8)

            My_DrawString(ptext, pfont, nline, 90, graphic)

            nline = nline + 1
            ptext = "          Joint : " & RESULTINFO.Canvas
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "       Shaft : " & RESULTINFO.Shaft
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)
            ptext = "Dynamic Weight:" & StrConvert(RESULTINFO.tbDinamicWeight & " Kg", 8)
            My_DrawString(ptext, pfont, nline, 90, graphic)

            nline = nline + 1
            ptext = "                : " & RESULTINFO.ExpansionJoint
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = "    B/R Base : " & RESULTINFO.BasePlate
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)

            nline = nline + 1
            ptext = "       Silencer : " & RESULTINFO.Silencer
            My_DrawString(ptext, pfont, nline, InitCol, graphic)
            ptext = " B/R Housing : " & RESULTINFO.Housing
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)
            ' A short rule from column 87 opens the Painting sub-box. Its title sits at nline -
            ' 0.3, so fractional row values are accepted by these helpers.
            My_Line(pfont, nline, 87, nline, EndCol, graphic, 1, 0, 1, 0)

            My_DrawString("Painting", pfont, nline - 0.3, 90, graphic, Sfont)

            nline = nline + 1
            My_Line(pfont, nline + 0.5, 87, nline + 0.5, EndCol, graphic, 1, 0, 1, 0)


            ptext = "         Filter : " & RESULTINFO.SuctionFilter
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ptext = "       Joint : " & RESULTINFO.ExpansionJointMat
            My_DrawString(ptext, pfont, nline, InitCol + 47, graphic)

            ' With Paint set, Paint prints here and Paint_1 on the next row. With Paint empty,
            ' only Paint_1 prints here.
            If BASICINFO.Paint <> "" Then
                ptext = BASICINFO.Paint
            Else
                ptext = BASICINFO.Paint_1
            End If


            My_DrawString(ptext, pfont, nline + 0.5, 90, graphic)
            nline = nline + 1

            ptext = "        Packing : " & RESULTINFO.ShaftSeal
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ptext = "Isolator Base : " & RESULTINFO.IsolatorBase
            My_DrawString(ptext, pfont, nline, InitCol + 46, graphic)

            If BASICINFO.Paint <> "" Then
                ptext = BASICINFO.Paint_1
                My_DrawString(ptext, pfont, nline + 0.5, 90, graphic)
            End If

            nline = nline + 2

            My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)
            My_DrawString("DRIVER DATA (MOTOR)", pfont, nline, 20, graphic, Sfont)

            nline = nline + 2

            My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)


            ptext = "          Type : " & RESULTINFO.DriverDataType1 & "-" & RESULTINFO.DriverDataType2 & "-" & RESULTINFO.DriverDataType3
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ptext = "Rated Output : " & RESULTINFO.축동력MAX & " [kW] (" & RESULTINFO.MotorHP & " HP)"
            My_DrawString(ptext, pfont, nline, InitCol + 43, graphic)

            ptext = "Insulation: " & RESULTINFO.Insulation
            My_DrawString(ptext, pfont, nline, 90, graphic)
            nline = nline + 1

            ptext = "  Phase / Pole : " & RESULTINFO.Phase & "Φ / " & RESULTINFO.MotorP & " P"

            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ' A Voltage2 of 0 is omitted: 380 and 0 give "380 V, 60 Hz", while 220 and 380 give
            ' "220/380 V, 60 Hz".
            ptext = "Voltage/Freq.: " & RESULTINFO.Voltage & IIf(RESULTINFO.Voltage2 = 0, "", "/" & RESULTINFO.Voltage2) & " V, " & RESULTINFO.Cycle & " Hz"

            My_DrawString(ptext, pfont, nline, InitCol + 43, graphic)

            ptext = "Temp.Rise : " & RESULTINFO.TempRise
            My_DrawString(ptext, pfont, nline, 90, graphic)

            nline = nline + 1

            ptext = "Motor Efficiency : " & RESULTINFO.DriverDataType3


            ptext = "    Efficiency : " & RESULTINFO.모터효율
            My_DrawString(ptext, pfont, nline, InitCol, graphic)

            ptext = "Starting Type: " & RESULTINFO.Direct

            My_DrawString(ptext, pfont, nline, InitCol + 43, graphic)

            ptext = "Manufact' : " & RESULTINFO.모터제조업체
            My_DrawString(ptext, pfont, nline, 90, graphic)
        Else
            ' LINECOUNT saves the starting row of the compact layout for the vertical divider
            ' drawn after the motor block.
            If CurFanInfo.FanNo < 1000 Then

                LINECOUNT = nline

                ptext = "Fan Type            : " & CurFanInfo.FanTypeName & " - " & "Single Inlet"

                ' A positive blade angle prints the detail name instead of deciding between single
                ' and double inlet.
                If SearchData(SelectedModelIndex).날개각도 > 0 Then
                    ptext = "Fan Type        : " & CurFanInfo.FanTypeName & "-" & CurFanInfo.FanDetailName
                Else
                    ptext = "Fan Type        : " & CurFanInfo.FanTypeName & " - "

                    If InStr(CurFanInfo.FanDetailName, "양", vbBinaryCompare) > 0 Then
                        ptext = ptext & "Double Inlet"
                    Else
                        ptext = ptext & "Single Inlet"
                    End If

                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1


                ' The impeller type is chosen by substring: DUCT or ROOF gives Mixed flow, PLE
                ' with BP in the detail gives Backward, other PLE gives AIR FOIL, and anything
                ' else repeats the type name.
                If CurFanInfo.FanTypeName.Contains("DUCT") Or CurFanInfo.FanTypeName.Contains("ROOF") Then
                    ptext = "Impeller Type   : " & "Mixed flow"
                ElseIf UCase(CurFanInfo.FanTypeName).Contains("PLE") Then

                    If UCase(CurFanInfo.FanDetailName).Contains("BP") Then

                        ptext = "Impeller Type   : " & "Backward"

                    Else
                        ptext = "Impeller Type   : " & "AIR FOIL"

                    End If

                Else
                    ptext = "Impeller Type   : " & CurFanInfo.FanTypeName
                End If
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1


                Dim arySTRING() As String
                Dim NNN As Integer


                arySTRING = {"ONE", "TWO", "THREE", "FOUR", "FIVE", "SIX", "SEVEN", "EIGHT", "NINE", "TEN", "ELEVEN", "TWELVE", "THIRTEEN"}

                NNN = 0

                ' The "(angle)" text is removed from the model name and then appended after the
                ' outlet size. For example, "X(25)" with outlet 800 becomes "X-D800(25)", or
                ' "X-ㅁ800(25)" for SQUARE.
                If SearchData(SelectedModelIndex).날개각도 > 0 Then

                    ptext = RESULTINFO.ModelName.Replace("(" & SearchData(SelectedModelIndex).날개각도 & ")", "")


                    If BASICINFO.FanTypeDetail = "SQUARE" Then
                        ptext = ptext & "-" & "ㅁ" & Val(RESULTINFO.출구치수) & "(" & SearchData(SelectedModelIndex).날개각도 & ")"
                    Else
                        ptext = ptext & "-" & "D" & Val(RESULTINFO.출구치수) & "(" & SearchData(SelectedModelIndex).날개각도 & ")"
                    End If
                    ' The stage index is the plenum quantity minus one: a quantity of 2 prints
                    ' "TWO", and empty text gives Val 0, then -1, which the clamp below turns into
                    ' "ONE".
                    NNN = Val(CB_PLENUM_QTY.Text) - 1

                Else
                    ptext = RESULTINFO.ModelName
                    If InStr(CurFanInfo.FanDetailName, "양흡입x2") > 0 And InStr(CurFanInfo.ImageName, "전동기2대") > 0 Then
                        NNN = 1
                    Else
                        NNN = 0
                    End If

                End If

                ' NNN is clamped only from below. A value above 12 is out of range for arySTRING.
                If NNN < 0 Then NNN = 0

                ptext = "Fan Model       : " & ptext
                My_DrawString(ptext, pfont, nline, InitCol, graphic)


                nline = nline + 1
                ' In this layout FanStageNo stays "ONE" whatever NNN is, so the sound table's TWO
                ' handling is never used from here.
                FanStageNo = "ONE"


                ptext = "No. of Stage    : " & arySTRING(NNN)
                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1

                ' "플링" is tested before "직결", so a coupling-direct text prints Coupling Direct
                ' even though it may also contain 직결.
                If cboTrans.Text.Contains("플링") Then
                    ptext = "Drived Type     : " & "Coupling Direct"
                ElseIf cboTrans.Text.Contains("직결") Then
                    ptext = "Drived Type     : " & "Motor Direct"
                Else
                    ptext = "Drived Type     : " & "V-Belt"
                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1
                ptext = "Bearing support : " & SHAFTINFO.BearingJiJiDae

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1

                ' Motor-direct ROOF, DUCT and PLE types print the critical speed from SearchData.
                ' Every other case prints the corrected fan speed followed by "/ 125%".
                If CurFanInfo.ImageName.Contains("모터직결") Or cboTrans.Text.Contains("모터직결") Then
                    If CurFanInfo.FanTypeName.Contains("ROOF") Or CurFanInfo.FanTypeName.Contains("DUCT") Or CurFanInfo.FanTypeName.Contains("PLE") Then
                        ptext = "Fan speed / Critical speed : " & Format(SearchData(SelectedModelIndex).한계회전수, "0") & " RPM"
                    Else
                        ptext = "Fan speed / Critical speed : " & Format(RESULTINFO.회전수수정, "0") & " RPM / 125%"
                    End If
                Else
                    ptext = "Fan speed / Critical speed : " & Format(RESULTINFO.회전수수정, "0") & " RPM / 125%"
                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)


                nline = nline + 1
                ptext = "Wheel Dia / Tip Speed : D " & RESULTINFO.날개경 & " mm / " & Format(RESULTINFO.날개경 * PI * RESULTINFO.회전수수정 / 60000, "0.0#") & " m/sec"


                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1
                ' SQ details print the outlet dimension on both sides of the slash, and ROOF
                ' prints the suction diameter twice.
                If CurFanInfo.FanDetailName.Contains("SQ") Then
                    ptext = "In/Outlet Size  : " & RESULTINFO.tbDimDish & " / " & RESULTINFO.tbDimDish & " mm"
                ElseIf CurFanInfo.FanTypeName.Contains("ROOF") Then
                    ptext = "In/Outlet Size  : D " & RESULTINFO.tbDIASuct & " / D " & RESULTINFO.tbDIASuct & " mm"
                Else
                    ptext = "In/Outlet Size  : D " & RESULTINFO.tbDIASuct & " / " & RESULTINFO.tbDimDish & " mm"
                End If


                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1

                If CurFanInfo.FanDetailName.Contains("SQ") Then
                    ptext = "In/Outlet Velocity : " & Format(Val(RESULTINFO.tbSpeedArea), "#,##0.0##") & " / " & Format(Val(RESULTINFO.tbSpeedArea), "#,##0.0##") & " m/s"
                Else
                    ptext = "In/Outlet Velocity : " & Format(Val(RESULTINFO.tbSpeedSuct), "#,##0.0##") & " / " & Format(Val(RESULTINFO.tbSpeedArea), "#,##0.0##") & " m/s"
                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1
                ptext = "Pt Efficiency / Shaft Power : " & Format(RESULTINFO.전압효율, "0.#") & " % / " & Format(RESULTINFO.축동력, "0.0#") & " kW"

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1
                ' Unlike the full layout, direct drive here clears the bearing fields to empty
                ' strings and prints "None".
                If (RADIO_NOW.Text.Contains("직결") Or cboTrans.Text.Contains("직결")) And cboTrans.Text.Contains("커플링") = False Then
                    SHAFTINFO.HalfBearingNumber = ""
                    SHAFTINFO.CenterBearingNumber = ""
                    SHAFTINFO.BearingNumber = ""
                    ptext = "Bearing No. : None "
                Else
                    ptext = "Bearing No. :  " & ("Unload " & SHAFTINFO.HalfBearingNumber & _
                            IIf(SHAFTINFO.CenterBearingNumber = "", "", " & " & SHAFTINFO.CenterBearingNumber) & _
                            ", load " & SHAFTINFO.BearingNumber)
                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ptext = "Vibration : Max 4.0 ㎜/Sec, Balancing : 2.5 G"
                nline = nline + 1

                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ptext = "Bearing Temperature : Max 70 ℃"
                nline = nline + 1

                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1
                ptext = "Impeller Blade Q'ty : " & SearchData(SelectedModelIndex).날개깃수 & " ea"
                If SearchData(SelectedModelIndex).날개각도 > 0 Then
                    ptext = ptext & ", Pitch Angle : " & SearchData(SelectedModelIndex).날개각도 & "deg"
                End If
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1

                If CurFanInfo.FanTypeName = "AXIAL" Then
                    ptext = "Rotation Wheel(at Drive) : " & lblExDirect.Tag
                ElseIf CurFanInfo.FanTypeName.Contains("DUCT") Then
                    ptext = "Rotation Wheel(at Drive) : CCW"
                ElseIf UCase(CurFanInfo.FanTypeName).Contains("PLE") Then
                    ptext = "Rotation Wheel(at Drive) : CCW90-Z"
                ElseIf CurFanInfo.FanTypeName = FAN_TYPE_STRING(3) Then
                    If RESULTINFO.cboTrans = "모터직결" Then
                        ptext = "Rotation Wheel(at Drive) : CW" & lblExDirect.Text
                    Else
                        ptext = "Fan Rotation & Motor Position : CW-Z"
                    End If

                Else
                    ptext = "Fan Rotation & Motor Position : " & lblExDirect.Tag & " - " & pbxMotor.Tag

                End If

                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 1

                ptext = "Painting : " & tbPaint.Text & ", " & tbPaint_1.Text

                ' Both paint fields are joined by ", ", so an empty second field still prints the
                ' trailing comma.
                ptext = tbPaint.Text & ", " & tbPaint_1.Text
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 2


                '-----------------------------
                '재료
                '-------------------------
                My_Line(pfont, nline, InitCol - 2, nline, InitCol + 50, graphic, 1, 0, 1, 0)
                My_DrawString("MATERIAL", pfont, nline, 20, graphic, Sfont)

                ' i records the MATERIAL header row; the vertical rules at the end of the handler
                ' are drawn from it.
                i = nline
                nline = nline + 2
                My_Line(pfont, nline, InitCol - 2, nline, InitCol + 50, graphic, 1, 0, 1, 0)


                ptext = "Casing   : " & RESULTINFO.Casing
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ptext = "Boss : " & tbMatlBoss.Text
                My_DrawString(ptext, pfont, nline, InitCol + 28, graphic)


                nline = nline + 1
                ptext = "Impeller : " & RESULTINFO.Impeller
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ptext = "B/R Base : " & tbMatlBRBase.Text
                My_DrawString(ptext, pfont, nline, InitCol + 28, graphic)

                nline = nline + 1
                ptext = "Shaft    : " & tbMatlShaft.Text
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ptext = "B/R Housing : " & tbMatlBRHouse.Text
                My_DrawString(ptext, pfont, nline, InitCol + 28, graphic)

                nline = nline + 1
                If cboPartISO.Text = "Sole" Or cboPartISO.Text = "Common" Then
                    ptext = "Isolator Type  : " & cboPartISO1.Text

                Else
                    ptext = "Isolator Type  : " & cboPartISO.Text

                End If
                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                If cboPartISO.Text = "Sole" Then
                    ptext = "Isolator Base  : None"
                Else
                    ptext = "Isolator Base  : " & tbMatlISO.Text
                End If
                My_DrawString(ptext, pfont, nline, InitCol + 28, graphic)

                ' lasty marks the row where the right-hand DRIVER DATA block starts, level with
                ' the isolator row.
                lasty = nline
                nline = nline + 1
                ptext = "Flexble Joint  : " & tbMatlExp.Text
                If cboPartExp.Text <> "None" Then
                    ptext = "Flexble Joint  : " & tbMatlExp.Text & " - " & cboPartExp.Text
                End If
                My_DrawString(ptext, pfont, nline, InitCol, graphic)

                nline = nline + 2

                My_Line(pfont, nline, InitCol - 2, nline, InitCol + 50, graphic, 1, 0, 1, 0)
                My_DrawString("LOADING DATA", pfont, nline, 20, graphic, Sfont)

                nline = nline + 2

                My_Line(pfont, nline, InitCol - 2, nline, InitCol + 50, graphic, 1, 0, 1, 0)

                ptext = "Fan Weight          : " & StrConvert(RESULTINFO.tbFanWeight & " Kg", 8)
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1

                ptext = "Drive Weight        : " & StrConvert(RESULTINFO.tbDrvWeight & " Kg", 8)
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1

                ptext = "Total Weight        : " & StrConvert(RESULTINFO.tbTotalWeight & " Kg", 8)
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                nline = nline + 1

                ptext = "Dynamic Weight      : " & StrConvert(RESULTINFO.tbDinamicWeight & " Kg", 8)
                My_DrawString(ptext, pfont, nline, InitCol, graphic)
                ' y2xpos holds the last loading-data row. nline is restored from it after the
                ' motor block, so the following sections start below the longer left column.
                y2xpos = nline


                ' The right-hand motor block uses two fixed columns, InitCol + 51 and InitCol +
                ' 78.
                Rect_Bandwith = 78
                Npos = 51
                nline = lasty
                My_Line(pfont, nline, InitCol + 50, nline, EndCol, graphic, 1, 0, 1, 0)
                My_DrawString("DRIVER DATA (MOTOR)", pfont, nline, InitCol + Npos, graphic, Sfont)
                nline = nline + 2

                My_Line(pfont, nline, InitCol + 50, nline, EndCol, graphic, 1, 0, 1, 0)


                ptext = "Type" & vbTab & ": SQUIRREL CAGE"
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)


                ptext = "Explosion proof : " & cboMotorType3.Text


                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)

                nline = nline + 1
                ptext = "Rated Output : " & RESULTINFO.축동력MAX & " kW"
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Phase       : " & RESULTINFO.Phase & " ph"
                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)

                nline = nline + 1
                ptext = "Pole         : " & RESULTINFO.MotorP & " P"
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Frequency   : " & RESULTINFO.Cycle & " Hz"
                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)

                nline = nline + 1
                ptext = "Voltage      : " & RESULTINFO.Voltage & IIf(RESULTINFO.Voltage2 = 0, "", "/" & RESULTINFO.Voltage2) & " V"
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Insulation  : " & RESULTINFO.Insulation
                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)
                nline = nline + 1

                ptext = "Temp.Rise    : " & RESULTINFO.TempRise
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Starting : " & RESULTINFO.Direct


                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)

                nline = nline + 1
                ptext = "Efficiency   : " & RESULTINFO.모터효율
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Manufacturer : " & RESULTINFO.모터제조업체
                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)

                nline = nline + 1
                ptext = "Enclosure/Colling : " & RESULTINFO.DriverDataType1
                My_DrawString(ptext, pfont, nline, InitCol + Npos, graphic)
                ptext = "Protection   : " & RESULTINFO.DriverDataType2
                My_DrawString(ptext, pfont, nline, InitCol + Rect_Bandwith, graphic)
                nline = CInt(y2xpos)

                ' A vertical divider at InitCol + 50 runs from the saved start row to two rows
                ' past the loading data.
                My_Line(pfont, LINECOUNT, InitCol + 50, nline + 2, InitCol + 50, graphic, 1, 0, 1, 0)


                If PRINT_PRECIEW = True Then
                    x5pos = 395
                    y5pos = 420
                    x7pos = 370

                    xsize = 240
                    ysize = 190
                Else
                    x5pos = 390
                    y5pos = 370
                    x7pos = 390
                    xsize = 220
                    ysize = 160
                End If
                ' A direct-drive image with a positive blade angle reads the angle curves.
                ' Otherwise the airfoil/sirocco curves are read only when DATA_SHEET_TYPE is
                ' non-zero. The chart is drawn in both cases.
                If CurFanInfo.ImageName.Contains("직결") And SearchData(SelectedModelIndex).날개각도 > 0 Then
                    READ_CURVE_OTHER_ANGLE(True)
                Else
                    If _FAN_INFO_REC(CurFanInfo.FANINFO_NO).DATA_SHEET_TYPE <> 0 Then
                        READ_CURVE_AIRFOIL_SIROCO(True)
                    End If
                End If
                DrawCurve_DataSheet(graphic, x5pos, y5pos, x7pos, xsize, ysize)
            End If
        End If

        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)

        ' AMCA_SOUND can only become True for FanNo below 1000, and it changes the header layout
        ' and the note printed under the table.
        AMCA_SOUND = False
        If CurFanInfo.FanNo < 1000 Then
            AMCA_SOUND = GET_AMCA_SOUND(SelectedModelIndex, -1, -1, SOUNDINFO.SOUND1)

        End If


        If AMCA_SOUND = True Then
            My_DrawString("SOUND", pfont, nline, InitCol, graphic, Sfont)
            My_DrawString("(""A"" Scale Weighted)", pfont, nline + 0.5, InitCol + 10, graphic)
            My_DrawString("Unit:""A"" Scale & Hz", pfont, nline + 0.5, InitCol + 40, graphic)
        Else
            My_DrawString("SOUND", pfont, nline, 26, graphic, Sfont)
            My_DrawString("Unit:""A"" Scale & Hz", pfont, nline + 0.5, 40, graphic)
        End If
        My_DrawString("REMARK", pfont, nline, 83, graphic, Sfont)

        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, EndCol, graphic, 1, 0, 1, 0)

        ' Both lasty and linecount1 record the top row of the sound table, which all table cells
        ' and the remark are offset from.
        lasty = nline

        linecount1 = lasty


        ptext = "Octave"
        My_DrawString(ptext, pfont, linecount1 - 0.2, InitCol - 1, graphic)

        ptext = " (Hz)"

        My_DrawString(ptext, pfont, linecount1 + 0.8, InitCol - 1, graphic)

        ' With HIAIR the table has Inlet and Outlet rows at +2 and +3.5; otherwise a single Sound
        ' (dB) row is used.
        If CB_HIAIR.Checked And CurFanInfo.FanNo < 1000 Then
            ptext = "Inlet"
            My_DrawString(ptext, pfont, linecount1 + 2, InitCol - 1, graphic)

            ptext = "Outlet"
            My_DrawString(ptext, pfont, linecount1 + 3.5, InitCol - 1, graphic)

        Else

            ptext = "Sound"
            My_DrawString(ptext, pfont, linecount1 + 2 - 0.3, InitCol, graphic)

            ptext = "(dB)"
            My_DrawString(ptext, pfont, linecount1 + 2 + 0.3, InitCol, graphic)
        End If


        nline = nline + 2
        My_Line(pfont, nline, InitCol - 2, nline, 71, graphic, 1, 0, 1, 0)
        nline = nline + 2


        My_Line(pfont, nline - 1, InitCol - 2, nline - 1, 71, graphic, 0, 0, 1, 0)

        If CB_HIAIR.Checked And CurFanInfo.FanNo < 1000 Then

            ' CInt rounds halves to even: a row of 60 becomes 61.5 and then 62, while 61 becomes
            ' 62.5 and then also 62.
            nline = CInt(nline + 1.5)

            If SearchData(SelectedModelIndex).직결RPM = 0 Then
                My_Line(pfont, nline - 1.5, InitCol - 2, nline - 1.5, 71, graphic, 0, 0, 1, 0)
            Else
                My_Line(pfont, nline - 0.5, InitCol - 2, nline - 0.5, 71, graphic, 0, 0, 1, 0)
            End If

        End If

        Dim SPL_Ratio() As Double
        FOUNDATIONPAPAR = 6

        ' ReDim without Preserve makes ten new slots, 0 to 9. Columns 8 and 9 share the same label
        ' and differ only in the (PWL) and SPL captions below them.
        ReDim SOUNDARRAY(9)
        SOUNDARRAY(0) = " 63"
        SOUNDARRAY(1) = " 125"
        SOUNDARRAY(2) = " 250"
        SOUNDARRAY(3) = " 500"
        SOUNDARRAY(4) = " 1K"
        SOUNDARRAY(5) = " 2K"
        SOUNDARRAY(6) = " 4K"
        SOUNDARRAY(7) = " 8K"

        If RESULTINFO.cbUnitPrint = 1 Then
            SOUNDARRAY(8) = " synthe'"
            SOUNDARRAY(9) = " synthe'"

        Else
            SOUNDARRAY(8) = " Total"
            SOUNDARRAY(9) = " Total"
        End If

        ' The column pitch in use is 5; the 6 assigned above is overwritten before it is read.
        FOUNDATIONPAPAR = 5
        ReDim SPL_Ratio(10)

        ReDim SpecRatio(8)


        ' Each band value is added to SOUND1 to give SPL_Ratio, for example SOUND1(3) = 80 gives
        ' 84.
        SpecRatio(0) = 3
        SpecRatio(1) = 3
        SpecRatio(2) = 3
        SpecRatio(3) = 4
        SpecRatio(4) = 4
        SpecRatio(5) = 3
        SpecRatio(6) = 3
        SpecRatio(7) = 3
        SpecRatio(8) = 3

        ' Arrays are reference types, so Sound1_Ratio and SpecRatio name the same array.
        Sound1_Ratio = SpecRatio


        ' Column positions are InitCol + 6 + 5j, for example InitCol + 6 for j = 0 and InitCol +
        ' 41 for j = 7. The extra offsets make j = 8 fall at InitCol + 47 and j = 9 at InitCol +
        ' 54.
        For j = 0 To SOUNDARRAY.GetUpperBound(0)
            compoint = InitCol + 6 + FOUNDATIONPAPAR * j
            If j = 8 Then

                compoint = compoint + 1
                My_DrawString(SOUNDARRAY(j), pfont, linecount1 - 0.2, compoint - 1, graphic)
                My_DrawString("(PWL)", pfont, linecount1 + 0.8, compoint, graphic)


            ElseIf j = 9 Then
                compoint = compoint + 3
                My_DrawString(SOUNDARRAY(j), pfont, linecount1 - 0.2, compoint - 1, graphic)


                My_DrawString("SPL-" & Val(SPL_DIST.Text) & "m", pfont, linecount1 + 0.8, compoint, graphic, smallfont)

            Else
                My_DrawString(SOUNDARRAY(j), pfont, linecount1 + 0.2, compoint - 1, graphic)

            End If


            My_Line(pfont, linecount1, compoint, linecount1 + 3.5, compoint, graphic, 1, 0, 1, 0)

            ' The last column's vertical rule is extended to cover the extra rows: to +4.5 with
            ' HIAIR, or to +7 with an added horizontal rule to column 66 for TWO.
            If j = SOUNDARRAY.GetUpperBound(0) And (CB_HIAIR.Checked) Then
                My_Line(pfont, linecount1, compoint, linecount1 + 4.5, compoint, graphic, 0, 0, 1, 0)
            ElseIf j = SOUNDARRAY.GetUpperBound(0) And FanStageNo = "TWO" Then

                My_Line(pfont, linecount1 + 1, compoint, linecount1 + 7, compoint, graphic, 0, 0, 1, 0)
                My_Line(pfont, linecount1 + 7, compoint, linecount1 + 7, 66, graphic, 0, 0, 1, 0)

            ElseIf CB_HIAIR.Checked And CurFanInfo.FanNo < 1000 Then
                My_Line(pfont, linecount1, compoint, linecount1 + 4.5, compoint, graphic, 0, 0, 1, 0)
            Else

                My_Line(pfont, linecount1, compoint, linecount1 + 2, compoint, graphic, 0, 0, 1, 0)

            End If
            If CurFanInfo.FanNo < 1000 Then
                If j <= 8 Then
                    ptext = StrConvert(Format(SOUNDINFO.SOUND1(j), "0"), 5)

                    SPL_Ratio(j) = SOUNDINFO.SOUND1(j) + Sound1_Ratio(j)

                Else

                    Sound3 = 1.5

                    ' Column 9 adds 10·log10(2 / (4π·d²)) for the distance d in SPL_DIST. At d = 1
                    ' m this is about -8.0, so a value of 90 in SOUND1(8) prints 82.
                    ptext = StrConvert(Format(SOUNDINFO.SOUND1(8) + (10 * Math.Log(2 / (PI * 4 * Val(SPL_DIST.Text) ^ 2), 10)), "0"), 5)

                    ' SPL_Ratio(9) applies the same distance term to SPL_Ratio(8). The formatted
                    ' string is converted back to Double under Option Strict Off.
                    SPL_Ratio(j) = StrConvert(Format(SPL_Ratio(8) + (10 * Math.Log(2 / (PI * 4 * Val(SPL_DIST.Text) ^ 2), 10)), "0"), 5)
                End If
                My_DrawString(ptext, pfont, linecount1 + 2, compoint - 1, graphic)


            End If

            If CurFanInfo.FanNo < 1000 Then
                If (CB_HIAIR.Checked) Then
                    ptext = StrConvert(Format(SPL_Ratio(j), "0"), 5)

                    My_DrawString(ptext, pfont, linecount1 + 3.5, compoint - 1, graphic)

                ElseIf FanStageNo = "TWO" Then
                    ' For j = 9 ptext is not reassigned, so the TWO row repeats the
                    ' distance-corrected value set just above.
                    If j <= 8 Then ptext = StrConvert(Format(SOUNDINFO.SOUND1(j), "0"), 5)

                    My_DrawString(ptext, pfont, linecount1 + 3.5, compoint - 1, graphic)
                End If
            End If
        Next

        ' Only this exact remark text triggers the generated notes; any other text is printed as
        ' it stands at column 72.
        If PROJECTINFO.Remark = "특기사항" Then

            ptext = ""


            If SearchData(SelectedModelIndex).직결RPM <> 0 Then
                ' j is reused as a counter of items on the current remark line and reset to 0
                ' after each forced line break.
                j = 0

                If cboPartDI.Text <> "None" Then
                    ptext = "Damper(In) : " & cboPartDI.Text
                    j = j + 1
                End If

                If cboPartDO.Text <> "None" Then
                    If ptext <> "" Then
                        ptext = ptext & "   "
                    End If

                    ptext = ptext & "Damper(Out) : " & cboPartDO.Text
                    j = j + 1
                End If

                ' Items are joined by three spaces, with a line break after every two. For
                ' example, with In and Out dampers and a joint set, "Joint : …" starts the second
                ' line.
                If cboPartCanv.Text <> "None" Then
                    If ptext <> "" Then
                        If j = 2 Then
                            ptext = ptext & vbCrLf
                            j = 0
                        Else

                            ptext = ptext & "   "
                        End If

                    End If

                    ptext = ptext & "Joint : " & cboPartCanv.Text
                    j = j + 1
                End If
                If cboPartSil.Text <> "None" Then
                    If ptext <> "" Then

                        If j = 2 Then
                            ptext = ptext & vbCrLf
                            j = 0
                        Else
                            ptext = ptext & "   "
                        End If

                    End If

                    ptext = ptext & "Silencer : " & cboPartSil.Text
                    j = j + 1
                End If

                If cboPartFilter.Text <> "None" Then
                    If ptext <> "" Then

                        If j = 2 Then
                            ptext = ptext & vbCrLf
                            j = 0
                        Else

                            ptext = ptext & "   "
                        End If

                    End If

                    ptext = ptext & "Filter : " & cboPartFilter.Text
                    j = j + 1

                End If

                If cboPartPack.Text <> "None" Then
                    If ptext <> "" Then

                        If j = 2 Then
                            ptext = ptext & vbCrLf
                            j = 0
                        Else

                            ptext = ptext & "   "
                        End If

                    End If

                    ptext = ptext & "Packing : " & cboPartPack.Text
                    j = j + 1
                End If

                If cboPartCase.Text <> "None" Then
                    If ptext <> "" Then

                        If j = 2 Then
                            ptext = ptext & vbCrLf
                            j = 0
                        Else
                            ptext = ptext & "   "
                        End If

                    End If

                    ptext = ptext & "Casing Split : " & cboPartCase.Text

                    j = j + 1

                End If

            End If
            If (CurFanInfo.ImageName.Contains("모터직결") Or cboTrans.Text.Contains("모터직결")) And SelectedModelIndex >= 0 Then

                If ptext <> "" Then ptext = ptext & vbCrLf


                ' CInt on the combo text throws InvalidCastException when the text is not numeric.
                SearchData(SelectedModelIndex).MotorP = CInt(cboMotorP.Text)
                SearchData(SelectedModelIndex).MotorP = CInt(cboMotorP.Text)

                Dim dblHZ As Double = Get한계회전수(SearchData(SelectedModelIndex).모터HP,
                                                    SearchData(SelectedModelIndex).MotorP,
                                                    cboMotorProd.Text, CInt(cboMotorCycle.Text))


                Dim hapben As Double

                If CurFanInfo.FanTypeName.Contains("PLE") Then
                    ptext = ptext & "1.Fan Operating Speed : " & SearchData(SelectedModelIndex).회전수 & " RPM"
                    ' The inverter frequency is fan rpm / dblHZ × cycle, passed to MY_ROUND with
                    ' 1. For example, 1450 / 1750 × 60 ≈ 49.71.
                    ptext = ptext + (vbCrLf & "2.Inverter set Frequency : " & MY_ROUND(SearchData(SelectedModelIndex).회전수 / dblHZ * Val(cboMotorCycle.Text), 1) & " Hz")
                    ' Capacity is scaled by dblHZ / fan rpm. Example: 1750 / 1450 × 30000 ≈
                    ' 36206.9. Pressure scales 정압입력(0) + 정압입력(1) by the square of dblHZ / 회전수.
                    ptext = ptext + (vbCrLf & "3." & Val(cboMotorCycle.Text) & "Hz Fan Spec' : " & MY_ROUND(dblHZ / SearchData(SelectedModelIndex).회전수 * BASICINFO.tbCapacityH, 1) & " " & BASICINFO.cboCMH & ", " & MY_ROUND((dblHZ / SearchData(SelectedModelIndex).회전수) ^ 2 * (RESULTINFO.정압입력(0) + RESULTINFO.정압입력(1)), 1) & " " & BASICINFO.cbommAq)
                Else
                    If CurFanInfo.FanDetailName = "CIRCULAR" Then
                        READ_CURVE_OTHER_ANGLE(True)
                    End If


                    ' Only the first curve whose ANGLE equals the model's blade angle is used; the
                    ' Exit For statements leave the loop after it.
                    If SplineData_Direct Is Nothing = False Then
                        For j = 0 To SplineData_Direct.GetUpperBound(0)
                            If SearchData(SelectedModelIndex).날개각도 = SplineData_Direct(j).ANGLE Then
                                Dim sngNSP As Double = getCurvePt__1(RESULTINFO.풍량, SplineData_Direct(j).SplineData, 1)

                                If ptext <> "" Then ptext = ptext & vbCrLf

                                ptext = ptext & "Set blade " & Format(SearchData(SelectedModelIndex).풍량, "#,###,##0.0") & " CMM, " & Format(sngNSP, "#,##0.0") & " mmAq"
                                Dim sngGap As Double = 10000, XVAL As Double = 0
                                ' The flow is swept from the curve's first to last point in steps
                                ' of 0.1. The flow whose curve pressure is nearest the model's 정압
                                ' wins, and ties keep the earlier flow because the test is strict.
                                For NANMI As Double = SplineData_Direct(j).SplineData(0).풍량 To SplineData_Direct(j).SplineData(SplineData_Direct(j).SplineData.GetUpperBound(0)).풍량 Step 0.1


                                    hapben = getCurvePt__1(NANMI, SplineData_Direct(j).SplineData, 1)

                                    If Math.Abs(hapben - SearchData(SelectedModelIndex).정압) < sngGap Then
                                        sngGap = Math.Abs(hapben - SearchData(SelectedModelIndex).정압)
                                        XVAL = NANMI

                                    End If


                                Next
                                ' An XVAL still at 0 ends the search without adding the second Set
                                ' blade line.
                                If XVAL = 0 Then Exit For
                                ptext = ptext & vbCrLf & "Set blade " & Format(XVAL, "#,###,##0.0") & " CMM, " & Format(SearchData(SelectedModelIndex).정압, "#,##0.0") & " mmAq"
                                Exit For
                            End If
                        Next

                    End If
                End If
                My_DrawString(ptext, pfont, linecount1, 72, graphic)
            End If
        Else
            My_DrawString(PROJECTINFO.Remark, pfont, linecount1, 72, graphic)

        End If

        If FanStageNo = "TWO" Then

            compoint = InitCol + 3 + 42

            ptext = StrConvert(Format(SOUNDINFO.SOUND1(7) + 3, "0"), 5)
            If AMCA_SOUND = True Then

            End If

        End If
        ' The explanatory note is printed only when cbUnitPrint is not 1. The AMCA text is used
        ' when the model is marked or AMCA data was found; otherwise the Korean note is used, and
        ' both move up a row for direct-RPM models without HIAIR.
        If RESULTINFO.cbUnitPrint <> 1 Then

            If SearchData(SelectedModelIndex).MARK_AMCA Or AMCA_SOUND Then
                ptext = "The A-weighted sound ratings shown have been calculated per " & vbCrLf &
                        "AMCA standard 301. Values shown are for inlet Lwia sound power" & vbCrLf &
                        "levels for installation type B - free inlet, ducted outlet."

                If SearchData(SelectedModelIndex).직결RPM <> 0 Then


                    If CB_HIAIR.Checked Then
                        My_DrawString(ptext, smallfont, linecount1 + 12, InitCol, graphic, 0)
                    Else
                        My_DrawString(ptext, smallfont, linecount1 + 12 - 1, InitCol, graphic, 0)
                    End If

                Else

                    My_DrawString(ptext, smallfont, linecount1 + 12, InitCol, graphic, 0)
                End If

            Else
                ptext = "상기 소음치는 (사단)공기조화, 냉동공학회" & vbCrLf & "편람에 의거 계산된 것으로 실측치와는 차이가 있음."

                If SearchData(SelectedModelIndex).직결RPM <> 0 Then


                    If CB_HIAIR.Checked Then
                        My_DrawString(ptext, pfont, linecount1 + 4, InitCol - 1, graphic, 0)
                    Else
                        My_DrawString(ptext, pfont, linecount1 + 4 - 1, InitCol - 1, graphic, 0)
                    End If
                Else

                    My_DrawString(ptext, pfont, linecount1 + 4, InitCol - 1, graphic, 0)
                End If
            End If


        End If

        ' The final vertical rules separate the columns. In the full layout, columns InitCol + 42
        ' and 87 run 11 rows from i, and column 71 runs from i + 17, or from i + 15 in the other
        ' layouts, down to EndLine + 0.5.
        If CurFanInfo.FanNo < 1000 Then

            If SearchData(SelectedModelIndex).직결RPM = 0 Then
                My_Line(pfont, i + 17, 71, EndLine + 0.5, 71, graphic, 1, 0, 1, 0)
                My_Line(pfont, i, InitCol + 42, i + 11, InitCol + 42, graphic, 1, 0, 1, 0)
                My_Line(pfont, i, 87, i + 11, 87, graphic, 1, 0, 1, 0)

            Else
                My_Line(pfont, i + 15, 71, EndLine + 0.5, 71, graphic, 1, 0, 1, 0)
            End If
        Else
            ' FanNo ≥ 1000 uses a fixed start row of 40 for the column-71 rule, independent of
            ' where its detail lists ended.
            i = 40
            My_Line(pfont, i + 15, 71, EndLine + 0.5, 71, graphic, 1, 0, 1, 0)
        End If

        ' PRINT_PRECIEW works as a one-shot flag: after one rendering, the printer coordinates
        ' apply unless it is set again.
        If PRINT_PRECIEW = True Then PRINT_PRECIEW = False

    End Sub

End Class
End Namespace
