' Loads, edits and displays one fan test sheet record on this form. DATA_LOAD first fills the test
' tube choices through SetTest_Tube. It then copies the shared TestSheet record into the voltage
' and RPM arrays and the input controls, and GET_RPM_EDIT copies the edited voltages, RPMs and
' temperature back into TestSheet. Data_Display builds the header labels from the RESULTINFO,
' BASICINFO, CurFanInfo and SHAFTINFO records, then rebuilds lvData1 from the P_VGraphData curve
' points and those arrays. DATA_DISP binds the whole history table to the grid.
Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RPM shown in the header row of the second curve block in lvData1; SettingRPM수정 labels the
    ''' fan speed and the first block instead.
    ''' </summary>
    Public SettingRPM As Double

    ''' <summary>
    ''' Motor, belt, pulley and noise inputs that DATA_LOAD fills from the TestSheet fields of the
    ''' same names; MotorEfficeincy and PowerFactor also feed the current row of lvData1.
    ''' </summary>
    Friend WithEvents FanNoise2 As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise1 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Data_Display empties and refills this list with one row per quantity and one subitem per
    ''' curve point.
    ''' </summary>
    Public WithEvents lvData1 As System.Windows.Forms.ListView
    Friend WithEvents Coupling As System.Windows.Forms.TextBox
    Friend WithEvents BeltSize As System.Windows.Forms.TextBox
    Friend WithEvents MotorPulley As System.Windows.Forms.TextBox
    Friend WithEvents FanPulley As System.Windows.Forms.TextBox
    Friend WithEvents BeltType As System.Windows.Forms.TextBox
    Friend WithEvents BeltYeul As System.Windows.Forms.TextBox
    Friend WithEvents MotorManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents MortorSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents RatedAmpare1 As System.Windows.Forms.TextBox
    Friend WithEvents RatedAmpare As System.Windows.Forms.TextBox
    Friend WithEvents VoltETC1 As System.Windows.Forms.TextBox
    Friend WithEvents VoltETC As System.Windows.Forms.TextBox
    Friend WithEvents Phase As System.Windows.Forms.Label
    Friend WithEvents Pole As System.Windows.Forms.Label
    Friend WithEvents RatedOutput As System.Windows.Forms.Label
    Friend WithEvents Efficiency As System.Windows.Forms.Label
    Friend WithEvents MotorEff As System.Windows.Forms.Label
    Friend WithEvents Cycle As System.Windows.Forms.ComboBox
    Friend WithEvents MotorType As System.Windows.Forms.Label
    Friend WithEvents PowerFactor As System.Windows.Forms.TextBox
    Friend WithEvents MotorEfficeincy As System.Windows.Forms.TextBox
    Friend WithEvents Insulation As System.Windows.Forms.Label
    Friend WithEvents PulleyNoise4 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise4 As System.Windows.Forms.TextBox
    Friend WithEvents NoiseLevel As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise3 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise3 As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DATA_DISP binds this grid to 정보목록_table, so it shows whatever columns the history table
    ''' holds.
    ''' </summary>
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView

    Sub Data_Display()
        ' Hands this form's own labels, inputs, arrays and curve data to the shared overload, so
        ' the list layout is built in one place.
        Data_Display(Fan_Model, Capacity, stPress, FanSpeed, FanBearing, SpGravity, BaPress, TubeArea, TestTube, DisCharge, TestTemp, MotorType, RatedOutput, Pole, Phase, _
                     MotorEff, Insulation, lvData1, TestVolt, MotorEfficeincy, PowerFactor, tB_RPM, SettingRPM수정, SettingRPM, Set_Temp, CHK, Test_RPM, Test_VOLT, P_VGraphData, PRINT_MAX)
    End Sub
    ''' <summary>Data_Display on the labels, list and values handed in: frm_Graph_GS shows its own through it too.</summary>
    Friend Shared Sub Data_Display(ByVal Fan_Model As Control, ByVal Capacity As Label, ByVal stPress As Label, ByVal FanSpeed As Label, ByVal FanBearing As Label, ByVal SpGravity As Label, _
            ByVal BaPress As Label, ByVal TubeArea As Label, ByVal TestTube As ComboBox, ByVal DisCharge As Label, ByVal TestTemp As Label, ByVal MotorType As Label, ByVal RatedOutput As Label, _
            ByVal Pole As Label, ByVal Phase As Label, ByVal MotorEff As Label, ByVal Insulation As Label, ByVal lvData1 As ListView, ByVal TestVolt As ComboBox, ByVal MotorEfficeincy As TextBox, _
            ByVal PowerFactor As TextBox, ByVal tB_RPM As TextBox, ByVal SettingRPM수정 As Double, ByVal SettingRPM As Double, ByVal Set_Temp As Double, ByVal CHK() As Integer, _
            ByVal Test_RPM() As Integer, ByVal Test_VOLT() As Double, ByVal P_VGraphData(,) As 베지어스플라인정보, ByVal PRINT_MAX As Integer)
        ' The model line combines the result's model name with the fan type name, then appends the
        ' inlet kind and a closing bracket.
        Fan_Model.Text = "Fan Model : " & RESULTINFO.ModelName
        Fan_Model.Text &= " [" & CurFanInfo.FanTypeName & "-"
        ' A detail name that contains 양 is labelled Double Inlet; any other name, including an
        ' empty one, is labelled Single Inlet.
        If InStr(CurFanInfo.FanDetailName, "양") > 0 Then
            Fan_Model.Text &= "Double Inlet]"
        Else
            Fan_Model.Text &= "Single Inlet]"
        End If
        ' With cbUnitPrint = 1, both flow figures pass through 풍량_CON and use the chosen unit
        ' labels. Otherwise the spec point is taken as m³/min and multiplied by 60, so 100 shows
        ' as 6000 [m³/hr] and 100.0 [m³/min].
        If RESULTINFO.cbUnitPrint = 1 Then
            Capacity.Text = "Capacity : " & Format(풍량_CON(Val(RESULTINFO.풍량사양점), True), "0") & "[" & BASICINFO.cboCMH & "] " & Format(풍량_CON(RESULTINFO.풍량사양점, False), CMM_STR) & "[" & BASICINFO.cboCMM & "]"
        Else
            Capacity.Text = "Capacity : " & Format(Val(RESULTINFO.풍량사양점) * 60, "0") & "[m³/hr] " & Format(RESULTINFO.풍량사양점, "0.0#") & "[m³/min]"
        End If
        If RESULTINFO.cbUnitPrint = 1 Then
            ' The bracketed figure appears only when 정압변환 is set; it shows the converted 정압 beside
            ' the entered pressure.
            If RESULTINFO.정압변환 = True Then
                stPress.Text = "St. Pressure : " & Format(RESULTINFO.정압입력(2), mmAq_STR) & " (" & Format(정압_CON(RESULTINFO.정압), mmAq_STR) & ") [" & BASICINFO.cbommAq & "]"
            Else
                stPress.Text = "St. Pressure : " & Format(RESULTINFO.정압입력(2), mmAq_STR) & " [" & BASICINFO.cbommAq & "]"
            End If
        Else
            If RESULTINFO.정압변환 = True Then
                ' Outside unit printing, the static pressure shown is discharge plus suction
                ' pressure, so 30 + 20 shows 50.0 [mmAq].
                stPress.Text = "St. Pressure " & Format(BASICINFO.tbPressDish + BASICINFO.tbPressSUCT, "0.0#") & " (" & Format(RESULTINFO.정압, "0.0#") & ") [mmAq]"
            Else
                stPress.Text = "St. Pressure " & Format(BASICINFO.tbPressDish + BASICINFO.tbPressSUCT, "0.0#") & " [mmAq]"
            End If
        End If

        FanSpeed.Text = "Fan Speed : " & SettingRPM수정 & " [RPM]"
        ' The centre bearing and its ampersand are added only when CenterBearingNumber is not
        ' empty.
        FanBearing.Text = "Fan Bearing : Unload : " & SHAFTINFO.HalfBearingNumber & IIf(SHAFTINFO.CenterBearingNumber = "", "", " & " & SHAFTINFO.CenterBearingNumber) & ", Load : " & SHAFTINFO.BearingNumber
        SpGravity.Text = "Sp' Gravity : 1.205 [Kg/㎥]"
        If RESULTINFO.cbUnitPrint = 1 Then
            BaPress.Text = "Ba Press' : " & RESULTINFO.Air_10330 & " [" & BASICINFO.cbommAq & "]"
        Else
            BaPress.Text = "Ba Press' : 10330 [mmAq]"
        End If
        ' Reads the test tube entry as a diameter in mm. π·D²/4 divided by 10^6 gives m², so 300
        ' shows 0.071, and a non-numeric entry shows 0.000.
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

        ' The upper bound is fixed when the loop starts, so removing the first item once per
        ' original item empties the list before new rows go in.
        For i As Integer = 1 To lvData1.Items.Count
            lvData1.Items(0).Remove()
        Next

        ' The first header row takes its temperature from TestSheet.Test_Temp, not from the
        ' Test_Temp box, so it shows whatever value was last stored there, for example by
        ' GET_RPM_EDIT.
        item = lvData1.Items.Add(TestSheet.Test_Temp & " [℃]    " & SettingRPM수정 & " - RPM")
        item.BackColor = Color.Yellow
        item = lvData1.Items.Add("Total Pre'[Pt] mmAq")
        ' Every data row adds PRINT_MAX + 1 subitems, one per point j. P_VGraphData, Test_RPM and
        ' Test_VOLT must therefore have indexes up to PRINT_MAX, and index 0 of P_VGraphData is
        ' the first block's curve set.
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
            item.SubItems.Add(Format(P_VGraphData(0, j).풍량 * 60, "0.0"))
        Next

        ' Air power in kW is flow in m³/min times pressure in mmAq divided by 6120, so 100 CMM at
        ' 50 mmAq gives 0.817.
        item = lvData1.Items.Add("Air power [Ps] [A] kw")
        For j = 0 To PRINT_MAX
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

        ' Section header row only; it carries no subitems.
        item = lvData1.Items.Add("Motor")
        item.BackColor = Color.Yellow

        item = lvData1.Items.Add("Amperer [I] Amp")
        For j = 0 To PRINT_MAX
            ' Three-phase current from shaft power: power / (√3 · V · eff/100 · pf/100 / 1000). A
            ' power of 10 at 380 V, 90 and 85 gives 10 / 0.5035 = 19.861. An empty or zero
            ' voltage, efficiency or power factor makes the divisor 0, and the Double division
            ' then gives an infinite value instead of raising an error.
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

        ' The second block uses curve set 1 of P_VGraphData, with Set_Temp and SettingRPM in its
        ' header row.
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


        ' The third block, curve set 2 at the RPM typed in tB_RPM, is filled only when CHK(3) is
        ' 1. Otherwise the same four rows are added without values, so the list always has the
        ' same row count.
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
            item = lvData1.Items.Add("    [℃]     - RPM")
            item.BackColor = Color.Yellow
            item = lvData1.Items.Add("Static Press mmAq")
            item = lvData1.Items.Add("Capacity CMM")
            item = lvData1.Items.Add("Shaft Power - LB")
        End If

    End Sub

    ''' <summary>
    ''' Passes the form's load flag, the voltage/RPM group box, both arrays and the temperature box
    ''' to the shared overload.
    ''' </summary>
    Sub GET_RPM_EDIT()
        GET_RPM_EDIT(LOAD_FORM_CHK, GroupBox1, Test_VOLT, Test_RPM, Test_Temp)
    End Sub
    Friend Shared Sub GET_RPM_EDIT(ByVal LOAD_FORM_CHK As Boolean, ByVal GroupBox1 As GroupBox, ByVal Test_VOLT() As Double, ByVal Test_RPM() As Integer, ByVal Test_Temp As TextBox)
        Dim c As Control
        ' Returns at once while LOAD_FORM_CHK is False, leaving both arrays and TestSheet
        ' unchanged.
        If LOAD_FORM_CHK = False Then Exit Sub
        For Each c In GroupBox1.Controls
            ' Only TextBoxes with a numeric Tag are read, and the Tag picks the slot. Tags 0 to 9
            ' index Test_VOLT directly; tags 10 and up index Test_RPM at tag − 10, so tag 13
            ' writes Test_RPM(3). Each Tag must stay within the arrays' bounds, and text that is
            ' not numeric is stored as 0.
            If c.Tag <> Nothing AndAlso (IsNumeric(c.Tag.ToString) And c.GetType.Name = "TextBox") Then
                If Val(c.Tag.ToString) <= 9 Then Test_VOLT(Val(c.Tag.ToString)) = IIf(IsNumeric(c.Text), Val(c.Text), 0)
                If Val(c.Tag.ToString) >= 10 Then Test_RPM(Val(c.Tag.ToString) - 10) = IIf(IsNumeric(c.Text), Val(c.Text), 0)
            End If
        Next

        ' Copies the temperature and slots 0 to 9 of both arrays into TestSheet one field at a
        ' time, the reverse of what DATA_LOAD does.
        TestSheet.Test_Temp = Test_Temp.Text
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

    Sub DATA_LOAD()  '(시트번호) : 최우선 이력관리 Data 가져온다...
        ' Fills the tube choices before TestTube.Text is assigned below, so the saved value can
        ' match a listed item.
        SetTest_Tube()

        Test_Temp.Text = TestSheet.Test_Temp
        ' Restores the ten RPM and ten voltage slots from TestSheet; Data_Display's RPM and
        ' voltage rows read these arrays.
        Test_RPM(0) = TestSheet.Test_RPM0 : Test_RPM(1) = TestSheet.Test_RPM1
        Test_RPM(2) = TestSheet.Test_RPM2 : Test_RPM(3) = TestSheet.Test_RPM3
        Test_RPM(4) = TestSheet.Test_RPM4 : Test_RPM(5) = TestSheet.Test_RPM5
        Test_RPM(6) = TestSheet.Test_RPM6 : Test_RPM(7) = TestSheet.Test_RPM7
        Test_RPM(8) = TestSheet.Test_RPM8 : Test_RPM(9) = TestSheet.Test_RPM9


        Test_VOLT(0) = TestSheet.Test_VOLT0 : Test_VOLT(1) = TestSheet.Test_VOLT1
        Test_VOLT(2) = TestSheet.Test_VOLT2 : Test_VOLT(3) = TestSheet.Test_VOLT3
        Test_VOLT(4) = TestSheet.Test_VOLT4 : Test_VOLT(5) = TestSheet.Test_VOLT5
        Test_VOLT(6) = TestSheet.Test_VOLT6 : Test_VOLT(7) = TestSheet.Test_VOLT7
        Test_VOLT(8) = TestSheet.Test_VOLT8 : Test_VOLT(9) = TestSheet.Test_VOLT9

        ' The remaining inputs are copied straight from the TestSheet fields of the same names,
        ' and the CB_20, CB_AT and CB_RPM check states come from there too.
        FanSerial.Text = TestSheet.FanSerial : TestTube.Text = TestSheet.TestTube
        VoltETC.Text = TestSheet.VoltETC : VoltETC1.Text = TestSheet.VoltETC1
        RatedAmpare.Text = TestSheet.RatedAmpare : RatedAmpare1.Text = TestSheet.RatedAmpare1
        Cycle.Text = TestSheet.Cycle : MortorSerialNo.Text = TestSheet.MortorSerialNo
        MotorEfficeincy.Text = TestSheet.MotorEfficeincy : PowerFactor.Text = TestSheet.PowerFactor
        MotorManufacturer.Text = TestSheet.MotorManufacturer : BeltYeul.Text = TestSheet.BeltYeul
        BeltType.Text = TestSheet.BeltType : FanPulley.Text = TestSheet.FanPulley
        MotorPulley.Text = TestSheet.MotorPulley : BeltSize.Text = TestSheet.BeltSize : Coupling.Text = TestSheet.Coupling
        FanNoise1.Text = TestSheet.FanNoise1 : FanNoise2.Text = TestSheet.FanNoise2
        FanNoise3.Text = TestSheet.FanNoise3 : PulleyNoise1.Text = TestSheet.PulleyNoise1
        PulleyNoise2.Text = TestSheet.PulleyNoise2 : PulleyNoise3.Text = TestSheet.PulleyNoise3
        NoiseLevel.Text = TestSheet.NoiseLevel
        FanNoise4.Text = TestSheet.FanNoise4 : PulleyNoise4.Text = TestSheet.PulleyNoise4

        tbCMM.Text = TestSheet.tbCMM : tbmmAq.Text = TestSheet.tbmmAq : tbKW.Text = TestSheet.tbKW
        tbSet_Temp.Text = TestSheet.tbSet_Temp : tB_DRPM.Text = TestSheet.tB_DRPM : tB_RPM.Text = TestSheet.tB_RPM
        CB_20.Checked = TestSheet.CB_20 : CB_AT.Checked = TestSheet.CB_AT : CB_RPM.Checked = TestSheet.CB_RPM

        ' TestVolt supplies the voltage used in Data_Display's current row.
        TestVolt.Text = TestSheet.TestVolt
    End Sub

    Sub SetTest_Tube()
        ' DISTINCT is applied before the values are formatted, so stored values of 300 and 300.4
        ' can both be listed as 300.
        Dim sql As String = "SELECT distinct Test_Tube FROM 정보목록 "
        Dim cmd As Data.OleDb.OleDbCommand = New Data.OleDb.OleDbCommand(sql, PROJECT_CNN())
        Dim dr As Data.OleDb.OleDbDataReader = cmd.ExecuteReader()

        ' Clears the choices first so that repeated calls don't add duplicate entries.
        TestTube.Items.Clear()
        Do While dr.Read

            TestTube.Items.Add(Format(dr.GetValue(0), "0"))
        Loop
        ' The reader is closed once every row has been read.
        dr.Close()
    End Sub

    Sub DATA_DISP()

        Dim i As Integer = 0, sql As String, rs As Data.Common.DbDataAdapter
        sql = "SELECT *  FROM [_TestSheetInfo_History] "

        '빈테이블 생성
        정보목록_table = New DataTable
        ' Each call replaces 정보목록_table with a new table, which Fill loads with every row of
        ' _TestSheetInfo_History.
        rs = New Data.OleDb.OleDbDataAdapter(sql, PROJECT_CNN())
        '로케일을 인베리언트
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        '테이블을 깨끗하게 비우고
        정보목록_table.Clear()
        '테이블에 조회한 데이터를 붙인다.
        rs.Fill(정보목록_table)
        '정보목록 테이블과 지정된 콘트롤 연결
        DataGridView.DataSource = 정보목록_table

    End Sub

End Class
End Namespace
