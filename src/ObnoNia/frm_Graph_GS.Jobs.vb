
Namespace ObnoNia
Partial Public Class frm_Graph_GS

    ' The curve form's routines that its other pieces call and that no piece holds. Data_Display and
    ' GET_RPM_EDIT follow the same routines of the test-sheet form, which repeats this form's controls.

    Sub Data_Display()
        Fan_Model.Text = "Fan Model : " & RESULTINFO.ModelName
        Fan_Model.Text &= " [" & CurFanInfo.FanTypeName & "-"
        ' A detail name containing "양" is shown as double inlet; every other name is single inlet.
        If InStr(CurFanInfo.FanDetailName, "양") > 0 Then
            Fan_Model.Text &= "Double Inlet]"
        Else
            Fan_Model.Text &= "Single Inlet]"
        End If
        If RESULTINFO.cbUnitPrint = 1 Then
            Capacity.Text = "Capacity : " & Format(풍량_CON(Val(RESULTINFO.풍량사양점), True), "0") & "[" & BASICINFO.cboCMH & "] " & Format(풍량_CON(RESULTINFO.풍량사양점, False), CMM_STR) & "[" & BASICINFO.cboCMM & "]"
        Else
            ' m³/hr = m³/min × 60. For example, 150 CMM is 9000 CMH.
            Capacity.Text = "Capacity : " & Format(Val(RESULTINFO.풍량사양점) * 60, "0") & "[m³/hr] " & Format(RESULTINFO.풍량사양점, "0.0#") & "[m³/min]"
        End If
        If RESULTINFO.cbUnitPrint = 1 Then
            If RESULTINFO.정압변환 = True Then
                stPress.Text = "St. Pressure : " & Format(RESULTINFO.정압입력(2), mmAq_STR) & " (" & Format(정압_CON(RESULTINFO.정압), mmAq_STR) & ") [" & BASICINFO.cbommAq & "]"
            Else
                stPress.Text = "St. Pressure : " & Format(RESULTINFO.정압입력(2), mmAq_STR) & " [" & BASICINFO.cbommAq & "]"
            End If
        Else
            If RESULTINFO.정압변환 = True Then
                ' The entered pressure shown here is the sum of the discharge and suction
                ' pressures. The converted value follows in brackets.
                stPress.Text = "St. Pressure " & Format(BASICINFO.tbPressDish + BASICINFO.tbPressSUCT, "0.0#") & " (" & Format(RESULTINFO.정압, "0.0#") & ") [mmAq]"
            Else
                stPress.Text = "St. Pressure " & Format(BASICINFO.tbPressDish + BASICINFO.tbPressSUCT, "0.0#") & " [mmAq]"
            End If
        End If

        FanSpeed.Text = "Fan Speed : " & SettingRPM수정 & " [RPM]"
        ' The center bearing is appended only when its number is not empty.
        FanBearing.Text = "Fan Bearing : Unload : " & SHAFTINFO.HalfBearingNumber & IIf(SHAFTINFO.CenterBearingNumber = "", "", " & " & SHAFTINFO.CenterBearingNumber) & ", Load : " & SHAFTINFO.BearingNumber
        ' Density and barometric pressure are fixed values and do not follow the entered test
        ' temperature.
        SpGravity.Text = "Sp' Gravity : 1.205 [Kg/㎥]"
        If RESULTINFO.cbUnitPrint = 1 Then
            BaPress.Text = "Ba Press' : " & RESULTINFO.Air_10330 & " [" & BASICINFO.cbommAq & "]"
        Else
            BaPress.Text = "Ba Press' : 10330 [mmAq]"
        End If
        ' Area = π·D²/4 with D in mm, divided by 10⁶ for m². For example, D = 500 gives 0.196 ㎡.
        TubeArea.Text = "Test Tube Area : " & Format(PI * Math.Pow(Val(TestTube.Text), 2) / 4 / 1000 / 1000, "0.000") & " ㎡"
        DisCharge.Text = "Disch Dim' : " & RESULTINFO.tbDimDish & "         Suction Dim' : " & RESULTINFO.tbDIASuct & " mm"
        TestTemp.Text = "Test Temp. :            ℃       "
        MotorType.Text = "Motor Type : " & RESULTINFO.DriverDataType1 & "-" & RESULTINFO.DriverDataType2 & "-" & RESULTINFO.DriverDataType3 '기준 Pole
        RatedOutput.Text = "Rated Output : " & RESULTINFO.축동력MAX & " [KW] (" & RESULTINFO.MotorHP & " HP)"
        Pole.Text = "Pole : " & RESULTINFO.MotorP & " [p]"
        Phase.Text = "Phase: " & RESULTINFO.Phase & " [Φ]"
        MotorEff.Text = "Motor Efficiency : " & RESULTINFO.모터효율
        Insulation.Text = "Insulation : " & RESULTINFO.Insulation & " Class" & "  Temp.Rise : " & RESULTINFO.TempRise
        Dim j As Integer = 0, item As ListViewItem

        ' Count is read once before the loop, and removing the first item each pass empties the
        ' list.
        For i As Integer = 1 To lvData1.Items.Count
            lvData1.Items(0).Remove()
        Next

        item = lvData1.Items.Add(TestSheet.Test_Temp & " [℃]    " & SettingRPM수정 & " - RPM")
        item.BackColor = Color.Yellow
        ' First index of P_VGraphData: 0 is the measured block at the test temperature and
        ' SettingRPM수정, 1 is the block at Set_Temp and SettingRPM, and 2 is the block at tB_RPM.
        item = lvData1.Items.Add("Total Pre'[Pt] mmAq")
        ' Every row loop runs 0 To PRINT_MAX inclusive, so P_VGraphData, Test_RPM and Test_VOLT
        ' must each hold PRINT_MAX + 1 points.
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).전압, "0.0"))
        Next

        item = lvData1.Items.Add("Static Pre'[Ps] mmAq")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).정압, "0.0"))
        Next

        item = lvData1.Items.Add("Dyn'Pre' [Pd] mmAq")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).동압, "0.00"))
        Next

        item = lvData1.Items.Add("Capacity [Q] CMM")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).풍량, "0.0"))
        Next

        item = lvData1.Items.Add("Capacity [Q] CMH")
        For j = 0 To PRINT_MAX
            ' CMH is derived from the CMM column, not stored separately.
            item.SubItems.Add(Format(P_VGraphData(0, j).풍량 * 60, "0.0"))
        Next

        item = lvData1.Items.Add("Air power [Ps] [A] kw")
        For j = 0 To PRINT_MAX
            ' Air power in kW = Q[m³/min] · P[mmAq] / 6120, where 6120 = 60 s · 102 kgf·m/s per
            ' kW. For example, Q = 100 and Ps = 50 give 0.817 kW.
            item.SubItems.Add(Format(P_VGraphData(0, j).풍량 * P_VGraphData(0, j).정압 / 6120, "0.000"))
        Next

        item = lvData1.Items.Add("Air power [Pt] [A] kw")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).풍량 * P_VGraphData(0, j).전압 / 6120, "0.000"))
        Next

        item = lvData1.Items.Add("Ps Efficiency")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).정압효율, "0.0"))
        Next

        item = lvData1.Items.Add("Pt Efficiency")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).전압효율, "0.0"))
        Next

        item = lvData1.Items.Add("RPM")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(Test_RPM(j), "0"))
        Next

        item = lvData1.Items.Add("Motor")
        item.BackColor = Color.Yellow

        item = lvData1.Items.Add("Amperer [I] Amp")
        For j = 0 To PRINT_MAX
            ' I = P·1000 / (√3·V·η·pf), with shaft power in kW and efficiency and power factor
            ' given in percent. For example, 10 kW at 380 V, 90 % and 85 % gives 10000 / 503.5 ≈
            ' 19.86 A. Voltage, efficiency and power factor must all be non-zero or the divisor is
            ' zero.
            item.SubItems.Add(Format(P_VGraphData(0, j).축동력 / (1.7320508075688772 * Val(TestVolt.Text) * Val(MotorEfficeincy.Text) / 100 * Val(PowerFactor.Text) / 100 / 1000), "0.000"))
        Next

        item = lvData1.Items.Add("Shaft Power - LB")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Format(P_VGraphData(0, j).축동력, "0.0"))
        Next

        item = lvData1.Items.Add("Voltage")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Str8(Format(Test_VOLT(j), "0.0")))
        Next

        item = lvData1.Items.Add(Set_Temp & " [℃]    " & SettingRPM & " - RPM")
        item.BackColor = Color.Yellow
        item = lvData1.Items.Add("Static Press mmAq")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Str8(Format(P_VGraphData(1, j).정압, "0.0")))
        Next

        item = lvData1.Items.Add("Capacity CMM")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Str8(Format(P_VGraphData(1, j).풍량, "0.0")))
        Next

        item = lvData1.Items.Add("Shaft Power - LB")
        For j = 0 To PRINT_MAX
            item.SubItems.Add(Str8(Format(P_VGraphData(1, j).축동력, "0.00")))
        Next


        ' The third block is filled only when CHK(3) = 1.
        If CHK(3) = 1 Then
            item = lvData1.Items.Add(Set_Temp & " [℃]    " & tB_RPM.Text & " - RPM")
            item.BackColor = Color.Yellow
            item = lvData1.Items.Add("Static Press mmAq")
            For j = 0 To PRINT_MAX
                item.SubItems.Add(Str8(Format(P_VGraphData(2, j).정압, "0.0")))
            Next

            item = lvData1.Items.Add("Capacity CMM")
            For j = 0 To PRINT_MAX
                item.SubItems.Add(Str8(Format(P_VGraphData(2, j).풍량, "0.0")))
            Next

            item = lvData1.Items.Add("Shaft Power - LB")
            For j = 0 To PRINT_MAX
                item.SubItems.Add(Str8(Format(P_VGraphData(2, j).축동력, "0.00")))
            Next
        Else
            ' Heading and label rows are still added without values, so the list keeps the same
            ' row layout either way.
            item = lvData1.Items.Add("    [℃]     - RPM")
            item.BackColor = Color.Yellow
            item = lvData1.Items.Add("Static Press mmAq")
            item = lvData1.Items.Add("Capacity CMM")
            item = lvData1.Items.Add("Shaft Power - LB")
        End If

    End Sub

    Sub GET_RPM_EDIT()
        Dim c As Control
        ' Nothing is copied until LOAD_FORM_CHK is set, so the arrays and TestSheet keep their
        ' loaded values while the form is still filling.
        If LOAD_FORM_CHK = False Then Exit Sub
        For Each c In GroupBox1.Controls
            ' Only boxes sitting directly in GroupBox1 are scanned. The type-name test matches
            ' TextBox exactly, so controls derived from TextBox are skipped.
            If c.Tag <> Nothing AndAlso (IsNumeric(c.Tag.ToString) And c.GetType.Name = "TextBox") Then
                ' Tags 0 to 9 index Test_VOLT directly and tags 10 and up index Test_RPM after
                ' subtracting 10. For example, tag 13 writes Test_RPM(3). Tags must stay within 0
                ' to 19, because both arrays are read at indexes 0 to 9. Non-numeric text is
                ' stored as 0.
                If Val(c.Tag.ToString) <= 9 Then Test_VOLT(Val(c.Tag.ToString)) = IIf(IsNumeric(c.Text), Val(c.Text), 0)
                If Val(c.Tag.ToString) >= 10 Then Test_RPM(Val(c.Tag.ToString) - 10) = IIf(IsNumeric(c.Text), Val(c.Text), 0)
            End If
        Next

        TestSheet.Test_Temp = Test_Temp.Text
        ' TestSheet holds ten separate fields per quantity, so each index is copied by hand.
        ' DATA_LOAD does the reverse copy and must change with this block.
        TestSheet.Test_RPM0 = Test_RPM(0) : TestSheet.Test_RPM1 = Test_RPM(1)
        TestSheet.Test_RPM2 = Test_RPM(2) : TestSheet.Test_RPM3 = Test_RPM(3)
        TestSheet.Test_RPM4 = Test_RPM(4) : TestSheet.Test_RPM5 = Test_RPM(5)
        TestSheet.Test_RPM6 = Test_RPM(6) : TestSheet.Test_RPM7 = Test_RPM(7)
        TestSheet.Test_RPM8 = Test_RPM(8) : TestSheet.Test_RPM9 = Test_RPM(9)
        'Test_VOLT 변수에 담고 입력된 값은 단순 계산만 Frm_QA_시험성적서 참조!
        TestSheet.Test_VOLT0 = Test_VOLT(0) : TestSheet.Test_VOLT1 = Test_VOLT(1)
        TestSheet.Test_VOLT2 = Test_VOLT(2) : TestSheet.Test_VOLT3 = Test_VOLT(3)
        TestSheet.Test_VOLT4 = Test_VOLT(4) : TestSheet.Test_VOLT5 = Test_VOLT(5)
        TestSheet.Test_VOLT6 = Test_VOLT(6) : TestSheet.Test_VOLT7 = Test_VOLT(7)
        TestSheet.Test_VOLT8 = Test_VOLT(8) : TestSheet.Test_VOLT9 = Test_VOLT(9)

    End Sub

    ''' <summary>Fills the test speed and voltage boxes of every point with tB_DRPM and TestVolt; with 전체 False only the empty ones.</summary>
    Sub Setting_RMP_VOLT(ByVal 전체 As Boolean)
        For Each c As Control In GroupBox1.Controls
            If c.Tag Is Nothing OrElse Not IsNumeric(c.Tag.ToString) OrElse c.GetType.Name <> "TextBox" Then Continue For
            If Not 전체 And c.Text <> "" Then Continue For
            If Val(c.Tag.ToString) <= 9 Then c.Text = TestVolt.Text Else c.Text = tB_DRPM.Text
        Next
        GET_RPM_EDIT()
    End Sub

    ''' <summary>Rows 1 and 2 of P_VGraphData from the measured row 0 by the fan laws: row 1 at Set_Temp and SettingRPM,
    ''' row 2 at the user speed tB_RPM (row 1 again when none is entered).</summary>
    Sub RPMCurv()
        Dim 온도비 As Double = TEMP_CONVERT(Val(tbSet_Temp.Text)) / TEMP_CONVERT(Val(TestSheet.Test_Temp))
        Dim N1 As Double = 1, N2 As Double = 1
        If Val(SettingRPM수정) > 0 Then N1 = Val(SettingRPM) / Val(SettingRPM수정)
        N2 = N1
        If IsNumeric(tB_RPM.Text) And Val(SettingRPM수정) > 0 Then N2 = Val(tB_RPM.Text) / Val(SettingRPM수정)
        For pt As Integer = 0 To PRINT_MAX
            For n As Integer = 1 To 2
                Dim NR As Double = IIf(n = 1, N1, N2)
                P_VGraphData(n, pt) = P_VGraphData(0, pt)
                P_VGraphData(n, pt).풍량 = P_VGraphData(0, pt).풍량 * NR
                P_VGraphData(n, pt).정압 = P_VGraphData(0, pt).정압 * NR ^ 2 * 온도비
                P_VGraphData(n, pt).동압 = P_VGraphData(0, pt).동압 * NR ^ 2 * 온도비
                P_VGraphData(n, pt).전압 = P_VGraphData(n, pt).정압 + P_VGraphData(n, pt).동압
                P_VGraphData(n, pt).축동력 = P_VGraphData(0, pt).축동력 * NR ^ 3 * 온도비
                P_VGraphData(n, pt).공기동력전압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).전압 / 6120
                P_VGraphData(n, pt).공기동력정압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).정압 / 6120
            Next
        Next
    End Sub

    ''' <summary>Keeps the entered test sheet with the project (ModuleProject_Sql.UpdateTestSheet).</summary>
    Sub DATA_SAVE()
        GET_RPM_EDIT()
        TestSheet.tB_DRPM = tB_DRPM.Text
        TestSheet.TestVolt = TestVolt.Text
        TestSheet.HZ_EDIT = HZ_EDIT.Text
        If ModuleProject_Sql.prjNo > 0 Then UpdateTestSheet()
    End Sub

    ''' <summary>The first rated voltage is the result's voltage.</summary>
    Sub VoltETC_Change()
        RESULTINFO.Voltage = Val(VoltETC.Text)
    End Sub

    ''' <summary>The current at the second voltage follows from the first: the same power, I2 = I1 x V1 / V2.</summary>
    Sub VoltETC1_Change()
        If Val(VoltETC1.Text) > 0 And Val(VoltETC.Text) > 0 And Val(RatedAmpare.Text) > 0 Then
            RatedAmpare1.Text = Format(Val(RatedAmpare.Text) * Val(VoltETC.Text) / Val(VoltETC1.Text), "0.0")
        Else
            RatedAmpare1.Text = ""
        End If
    End Sub

    ''' <summary>Draws VGraphData into the named picture box (or the print surface): the grid with the first curve (No = 0),
    ''' then pressure, shaft power and, unless EFF_ONLY, efficiency as lines of COLOR_NO; CurveName labels the curve.</summary>
    Public Sub DrawGraph(ByVal pBox_Name As String, ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer,
                         Optional ByVal No As Integer = 0, Optional ByVal EFF_ONLY As Boolean = False, Optional ByVal HZ_PRINT As Boolean = False, Optional ByVal CurveName As String = "")
        Dim pbGR As PictureBox = IIf(pBox_Name = "pbGraph", pbGraph, pbGraph2)
        GX = 120
        GY = pbGR.Height - 40
        If PrintMode Then GY = 510
        If graphic Is Nothing Or PT_MAX < 2 Then Exit Sub
        If No = 0 Then DrawCurveGrid(graphic, PrintMode, pbGR.Height, pbGR.Width, GVar, ScaleX, ScaleY, IIf(pBox_Name = "pbGraph", OrgX, 0), GX, GY)
        Dim pen As New Pen(COLOR_NO, 2)
        pen.DashStyle = CType(LineType Mod 5, Drawing2D.DashStyle)
        Dim 정압(PT_MAX - 1), 축동력(PT_MAX - 1), 효율(PT_MAX - 1) As PointF
        For pt As Integer = 0 To PT_MAX - 1
            Dim X As Single = GX + (VGraphData(pt).풍량 - IIf(pBox_Name = "pbGraph", OrgX, 0)) * ScaleX
            정압(pt) = New PointF(X, GY - VGraphData(pt).정압 / GVar.정압표시 * 20 * ScaleY)
            축동력(pt) = New PointF(X, GY - VGraphData(pt).축동력 / IIf(GVar.축동력표시 = 0, 1, GVar.축동력표시) * 20 * ScaleY)
            효율(pt) = New PointF(X, GY - VGraphData(pt).전압효율 / 10 * 20 * ScaleY)
        Next
        If Not EFF_ONLY Then
            graphic.DrawLines(pen, 정압)
            graphic.DrawLines(pen, 축동력)
        End If
        graphic.DrawLines(pen, 효율)
        If CurveName <> "" Then graphic.DrawString(CurveName, Me.Font, New SolidBrush(COLOR_NO), 정압(0).X, 정압(0).Y - 14)
    End Sub

    ''' <summary>Takes the selected model's curve, brought from BaseRPM (the search speed) to SettingRPM수정 by the fan laws,
    ''' as the design data T_VGraphData(4), loads the project's test sheet and draws.</summary>
    Private Sub frm_Graph_GS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim COLORS() As Color = {Color.Blue, Color.Red, Color.Green, Color.Magenta, Color.Orange, Color.Brown, Color.Purple, Color.Teal, Color.Olive, Color.Navy, Color.Gray}
        For I As Integer = 0 To penCuves.GetUpperBound(0)
            penCuves(I) = New Pen(COLORS(I), 2)
        Next
        If SettingRPM수정 <= 0 Then SettingRPM수정 = SettingRPM
        PT_MAX = 0
        If SelectedModelIndex >= 0 AndAlso SelectedModelIndex <= SearchData.GetUpperBound(0) AndAlso SearchData(SelectedModelIndex).VSplineData IsNot Nothing Then
            Dim V() As 베지어스플라인정보 = SearchData(SelectedModelIndex).VSplineData
            Dim N As Double = IIf(BaseRPM > 0 And SettingRPM수정 > 0, SettingRPM수정 / BaseRPM, 1)
            PT_MAX = Math.Min(V.Length, T_VGraphData.GetUpperBound(1) + 1)
            For pt As Integer = 0 To PT_MAX - 1
                T_VGraphData(4, pt) = V(pt)
                T_VGraphData(4, pt).풍량 = V(pt).풍량 * N
                T_VGraphData(4, pt).정압 = V(pt).정압 * N ^ 2
                T_VGraphData(4, pt).축동력 = V(pt).축동력 * N ^ 3
            Next
            MAX풍량 = T_VGraphData(4, PT_MAX - 1).풍량 : MIN풍량 = T_VGraphData(4, 0).풍량
        End If
        ReDim VGraphData(Math.Max(PT_MAX - 1, 0))
        DATA_LOAD()
        Dim HISTORY As New DataTable
        Call New OleDbDataAdapter("SELECT * FROM [_TestSheetInfo_History]", PROJECT_CNN()).Fill(HISTORY)
        DataGridView.DataSource = HISTORY
        LOAD_FORM_CHK = True
        FORM_INIT = True
        DrawGraph_ALL()
    End Sub

    Private Sub frm_Graph_GS_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If FORM_INIT And Me.WindowState <> FormWindowState.Minimized Then DrawGraph_ALL()
    End Sub

    ''' <summary>A history row shows the screen image that was kept when that sheet was printed.</summary>
    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick
        If e.RowIndex < 0 OrElse Not DataGridView.Columns.Contains("화면이미지") Then Exit Sub
        Dim FILE As String = DataGridView.Rows(e.RowIndex).Cells("화면이미지").Value.ToString
        If IO.File.Exists(FILE) Then pbGraph2.BackgroundImage = Image.FromFile(FILE)
    End Sub


End Class
End Namespace
