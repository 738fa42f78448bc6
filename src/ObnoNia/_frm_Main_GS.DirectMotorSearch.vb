Imports ObnoNia._PressureTemp_Converter
Imports ObnoNia.Main_DataModule
Imports ObnoNia.SvcToolModule.SvcToolModule
Imports ObnoNia.GS_금성외부만적용
Imports ObnoNia.__Db_Process_
Imports ObnoNia._J_DATA_DEFINE
Imports ObnoNia._frm_Main_GS
Imports ObnoNia._GS_DATA_Define
Imports ObnoNia._GS_DATA_Define._LIMIT_CURVE_DEFINE
Imports ObnoNia.SvcToolModule
Imports ObnoNia.Module_AMCA_CALCULATION
Imports ObnoNia.SvcToolModule.SvcToolModule.OBJECTTYPE
Imports ObnoNia.Mod_DB_Process
Imports ObnoNia.Graph_Calulation
Imports ObnoNia._S_DATA_DEFINE
Imports ICSharpCode.SharpZipLib.Zip
Imports ComboTreeBox
Imports ICSharpCode.SharpZipLib.Core
Imports ObnoNia.DIRECT_MOTOR_DATA
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns False only when no record was stored; otherwise the results are left in SearchData
    ''' with RecCount entries, SelectedModelIndex points at the recommended one, and the list view
    ''' has been filled.
    ''' </summary>
    Public Function ModelSearch_DirectMotor() As Boolean
        '=========================================================
        'DETAIL : 126  날개 외부형 모델검색
        '=========================================================
        Dim fanModel As Double
        ' The row's NO column; angled-blade rows look up their base curve by this number rather
        ' than by the MODEL value.
        Dim modelNo As Integer
        Dim curveCount As Integer

        Dim db As System.Data.OleDb.OleDbDataReader
        Dim SQL As String
        Dim DbCmd As System.Data.OleDb.OleDbCommand
        '=========================================================
        ' AMCA 검색 관련 임시 변수
        '=========================================================
        Dim amcano As String
        Dim noiseno As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' For angle-0 rows, once three records exist, counts rows that ended without a match; the
        ' second such row ends the read loop.
        Dim searchCount As Integer
        Dim direcCount_1 As Integer

        Dim modelName As String

        Dim currentLIMIT_VALUE As Double
        ' Holds a speed, not a flow: the first matching trial speed during the search and the
        ' motor speed of the last stored record.
        Dim currentMaxAirVolume As Double
        Dim lastModel As Double

        Dim tempMotorRPM() As String
        Dim tempMotorKW() As String
        Dim temp_MotorMp() As String
        Dim rpmList As String
        Dim poleList As String
        Dim kwList As String
        Dim MP As String
        Dim LimitRPM As Double
        ' Counts inner-loop passes in motor-speed-only mode, where the loop stops after two
        ' trials.
        Dim rpmTryCount As Integer
        ' Current decrement of the trial speed; it starts at STANDARD_DYNAMIC_PRESS (10) and is
        ' narrowed to MaxRpm (1), then 0.1, 0.01 and 0.001 as the search brackets the required
        ' pressure.
        Dim rpmStep As Double
        ' Last trial speed that met the pressure, used to restart the final fine pass.
        Dim saveRPM As Double
        Dim MaxRpm As Double
        Dim STANDARD_DYNAMIC_PRESS As Object
        ' When True the first spline match is stored as is, with no fine narrowing; it stays False
        ' unless the two-pass duct mode sets it.
        Dim VAL_MOTOR_RPM_ONLY As Boolean
        ' Set once a trial speed meets the pressure; only after that does a later miss step back
        ' up and narrow the step.
        Dim found As Boolean
        ' Set after the 0.001 step has also missed; the next match is then stored.
        Dim secondPass As Boolean
        Dim splineCount As Integer
        Dim splineOK As Boolean
        Dim lowRpm As Integer
        Dim highRpm As Integer
        ' Rounded speed from the spline, before it is matched to a motor speed.
        Dim lastRpm As Double
        Dim frpRpm As Double

        '팬 정보
        Dim 날개경 As Double
        Dim 날개깃수 As Integer
        Dim 날개중량 As Double
        Dim 팬중량 As Double
        Dim 날개각도 As Double
        Dim 안전율 As Double
        Dim 방진갯수 As Integer
        Dim sizeX As Double
        Dim sizeY As Double
        Dim testTube As Double
        Dim noise As Double
        Dim noiseRev As Double
        Dim 소음 As Double
        ' prevNoise, prevDia and prevRpm carry the last stored record's values into the next
        ' record's noise estimate.
        Dim prevNoise As Double
        Dim prevDia As Double
        Dim prevRpm As Double
        Dim amcaSound() As Double
        Dim max출구유속 As Double
        Dim 출구유속 As Double
        ' Lower outlet-velocity bound: 2.999 for angled blades and 0 otherwise, so a velocity must
        ' exceed this value to be searched.
        Dim FIRST_GAP As Double
        Dim dynamicPress As Double
        Dim totalPress As Double
        Dim efficiency As Double
        Dim igPress As Double
        Dim totalInputPress As Double
        Dim vanePress As Double

        ' Highest efficiency over all stored records, static or total depending on the fan type,
        ' passed to ListupModelItem.
        Dim maxEfficiency As Double = 0

        ' With 1, the AMCA numbers are never read from the rows, so every record is handled as a
        ' non-AMCA one.
        If cb_NONE_AMCA.Checked = True Then
            BASICINFO.NONE_AMCA = 1
        Else
            BASICINFO.NONE_AMCA = 0
        End If

        ' 0 means a single pass, 1 the first of two passes, 2 that the second pass has started.
        Dim CHECK_RPM_Direct_Motor As Integer = 0
        Dim TWO_MODEL_SEARCH_START As Boolean = False

        '#. 회전수 선택 : 모터회전수
        If CurFanInfo.FanTypeName.Contains("DUCT") And CurFanInfo.ImageName.Contains("직결") = False Then
            TWO_MODEL_SEARCH_START = True
            CHECK_RPM_Direct_Motor = 1
            VAL_MOTOR_RPM_ONLY = True 'rpm_only보다 선행으로 진행한다.
        End If

        ' Serves as the first speed step of 10 and, divided by 10, as MaxRpm of 1.
        STANDARD_DYNAMIC_PRESS = 10

        amcano = "" 'AMCA 번호
        noiseno = "" 'AMCA 소음번호

        ' Placeholders; the arrays are replaced by Split results for each row that has motors.
        ReDim tempMotorRPM(1)
        ReDim temp_MotorMp(1)
        ReDim tempMotorKW(1)

        'SearchData 레코드 초기화
        ReDim SearchData(100)
        For i = 0 To 100
            SearchData(i).풍량 = 0
            SearchData(i).추천 = ""
        Next

        Dim direcCount_0 As Integer
        searchCount = 0
        ' RecCount is cleared only here, before the outer loop, so a second pass appends after the
        ' first pass's records.
        RecCount = 0

        ' LIMIT_DISPLAY is enabled and honoured only while all-curve display is on; otherwise both
        ' flags are 0.
        If AllCurve.Checked = True Then
            RESULTINFO.AllCurve = 1
            LIMIT_DISPLAY.Enabled = True
            If LIMIT_DISPLAY.Checked = True Then
                RESULTINFO.LIMIT_DISPLAY = 1
            Else
                RESULTINFO.LIMIT_DISPLAY = 0
            End If
        Else
            RESULTINFO.AllCurve = 0
            RESULTINFO.LIMIT_DISPLAY = 0
            LIMIT_DISPLAY.Enabled = False
        End If


        ' Runs once, or a second time when the two-pass duct mode continues it at the end.
        Do

            ' 필터링 모델 
            SQL = "SELECT 정보목록.*, Noise.* "
            SQL = SQL & " FROM (정보목록 INNER JOIN Noise ON 정보목록.FanType = Noise.FanType) "

            SQL = SQL & " WHERE 정보목록.FanType = " & CurFanInfo.FanNo & " AND (정보목록.사용유무 = 1 or AMCA_NO_성능 <> '') "

            SQL = SQL & " ORDER BY [MODEL],날개각도 "

            '----------------------------------------------------------------------------------------
            ' 쿼리 실행
            '----------------------------------------------------------------------------------------
            DbCmd = New System.Data.OleDb.OleDbCommand(SQL, CNN)
            ' The reader stays open through the row loop and is closed after it, including when
            ' the loop is left by Exit While.
            db = DbCmd.ExecuteReader

            '----------------------------------------------------------------------------------------
            ' 검색 조건 설정
            '----------------------------------------------------------------------------------------
            RESULTINFO.풍량입력 = tbCapacityM.Text
            RESULTINFO.공기압력 = Val(tb공기압력.Text)
            RESULTINFO.cbo공기 = cbo공기.Text
            ' Away from 20 degrees the standard density 1.2047 is scaled by TEMP_CONVERT of the
            ' integer temperature and 정압변환 records that pressures are converted; at 20 degrees or
            ' with the other option the plain value is used.
            If rbTempAt.Checked = True And Val(tbTemp.Text) <> 20 Then
                RESULTINFO.SpGravty = 1.2047 / ((273 + Val(tbTemp.Text)) / 293)
                RESULTINFO.SpGravty = 1.2047 * TEMP_CONVERT(CInt(Val(tbTemp.Text)))
                RESULTINFO.정압변환 = True
            Else
                RESULTINFO.SpGravty = 1.2047
                RESULTINFO.정압변환 = False
            End If

            ' Non-numeric pressure text counts as 0, so the sum in index 2 still holds.
            If IsNumeric(tbPressDish.Text) = True Then
                RESULTINFO.정압입력(0) = tbPressDish.Text
            Else
                RESULTINFO.정압입력(0) = 0
            End If

            If IsNumeric(tbPressSuct.Text) = True Then
                RESULTINFO.정압입력(1) = tbPressSuct.Text
            Else
                RESULTINFO.정압입력(1) = 0
            End If
            RESULTINFO.정압입력(2) = RESULTINFO.정압입력(0) + RESULTINFO.정압입력(1)
            ' Combo text such as "5 %" loses its suffix, so Val reads 5.
            BASICINFO.IGPercent = Val(cboIG.Text.Replace(" %", ""))
            RESULTINFO.Direct = tbDirect.Text

            ' Starting values per pass; LimitRPM is reset to -1 for each row before the motor list
            ' is built, and MaxRpm becomes 10 / 10 = 1.
            LimitRPM = 3600
            currentMaxAirVolume = -1
            MaxRpm = STANDARD_DYNAMIC_PRESS / 10
            currentLIMIT_VALUE = 0

            '------------------------------------------------------------ 
            '#. 필터링된 데이타 각각 체크 
            '------------------------------------------------------------ 
            While db.Read()
                ' Cleared per row so the AMCA numbers of a previous row are not carried over when
                ' NONE_AMCA skips the reads.
                amcano = ""
                noiseno = ""
                If BASICINFO.NONE_AMCA = 0 Then
                    DATA_READ_DB(db, "AMCA_NO_성능", amcano)
                    DATA_READ_DB(db, "AMCA_NO_소음", noiseno)
                End If

                DATA_READ_DB(db, "POLE_HZ_KW_RPM", MP)
                DATA_READ_DB(db, "MODEL_NAME", modelName)

                '-----------------------------------------------------------------------------
                '#. Make AMCA Master Info
                '-----------------------------------------------------------------------------
                AMCA_성능_M = Nothing
                AMCA_성능_M.AMCA_NO = ""
                AMCA_소음_M = Nothing
                AMCA_성능 = Nothing
                AMCA_소음_D = Nothing

                DATA_READ_DB(db, "MODEL", fanModel)
                DATA_READ_DB(db, "NO", modelNo)

                DATA_READ_DB(db, "날개경", 날개경)
                DATA_READ_DB(db, "날개깃수", 날개깃수)
                DATA_READ_DB(db, "X", sizeX)
                DATA_READ_DB(db, "Y", sizeY)
                ' Base speed of the row's curve; replaced by the AMCA master speed when a
                ' performance number is present.
                DATA_READ_DB(db, "SearchRPM", SearchRPM)

                If amcano <> "" Then
                    '------------------------------------------------------------ 
                    '#. 성능
                    '------------------------------------------------------------ 
                    AMCA_MASTER_OPEN(amcano)
                    SearchRPM = AMCA_마스터(0).RPM
                    AMCA_성능_M = AMCA_마스터(0)
                    If noiseno = "" Then noiseno = amcano
                End If

                If noiseno <> "" Then '소음
                    ' Noise master and data are loaded after the unit basis of the performance
                    ' master is applied.
                    AMCA_MASTER_OPEN(noiseno)
                    AMCA_소음_M = AMCA_마스터(0)
                    DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)
                    AMCA_소음_OPEN(noiseno)
                End If

                ' Flow and pressure conversion factors are reset to 1 for the calculations that
                ' follow.
                AMCA_CONVERSION_UNIT.풍량_변환 = 1
                AMCA_CONVERSION_UNIT.압력_변환 = 1

                ' Rounded to at most two decimals through Format, so 1.234 becomes 1.23.
                DATA_READ_DB(db, "안전율", 안전율) : 안전율 = Format(안전율, "0.0#")
                DATA_READ_DB(db, "Noise", noise)
                DATA_READ_DB(db, "NoiseRev", noiseRev)
                DATA_READ_DB(db, "날개중량", 날개중량)
                DATA_READ_DB(db, "팬중량", 팬중량)
                DATA_READ_DB(db, "날개각도", 날개각도)

                ' Angled-blade rows need an outlet velocity above 2.999; among them, models above
                ' 250 with an angle of 17 or less are skipped before any further reading.
                If 날개각도 > 0 Then
                    FIRST_GAP = 2.999
                    If fanModel > 250 And 날개각도 <= 17 Then
                        Continue While
                    End If
                Else
                    FIRST_GAP = 0
                End If

                DATA_READ_DB(db, "출구유속", max출구유속)

                DATA_READ_DB(db, "Test_Tube", testTube)

                ' Read into the slot RecCount points at; if the row is rejected the next row
                ' overwrites the slot, since RecCount only advances when a record is stored.
                DATA_READ_DB(db, "GD2", SearchData(RecCount).GD)
                DATA_READ_DB(db, "방진갯수", 방진갯수)
                SearchData(RecCount).방진갯수 = 방진갯수

                ' 2 by 2 limit arrays: column 0 gets the start and end search flows, column 1
                ' keeps the 0 from the ReDim.
                ReDim TempData.LIMIT_풍량(1, 1)
                ReDim SearchData(RecCount).LIMIT_PT(1, 1)
                DATA_READ_DB(db, "검색시작풍량", TempData.LIMIT_풍량(0, 0))
                DATA_READ_DB(db, "검색종료풍량", TempData.LIMIT_풍량(1, 0))
                DATA_READ_DB(db, "검색시작풍량", SearchData(RecCount).LIMIT_PT(0, 0))
                DATA_READ_DB(db, "검색종료풍량", SearchData(RecCount).LIMIT_PT(1, 0))

                dynamicPress = CalcDynamicPress(TempData.풍량지정, sizeX, sizeY)

                '#. 출구유속
                If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                    출구유속 = BASICINFO.Capacity / 2 / (sizeX / 1000 * (sizeY / 1000) * 60)
                ElseIf cboFan.Text = FAN_TYPE_STRING(3) Then
                    출구유속 = BASICINFO.Capacity / Val(BASICINFO.PLENUM_QTY) / (sizeX / 1000 * (sizeY / 1000) * 60)
                ElseIf sizeY > 0 Then
                    출구유속 = BASICINFO.Capacity / (sizeX / 1000 * (sizeY / 1000) * 60)
                Else
                    출구유속 = BASICINFO.Capacity / (0.785 * (sizeX / 1000) ^ 2 * 60)
                End If
                ' Outlet velocity is the flow per minute over the outlet area, halved for 양흡입x2,
                ' divided by PLENUM_QTY when cboFan shows FAN_TYPE_STRING(3), and taken over
                ' 0.785·X² when Y is 0. Example: Capacity 300 through 500 by 500 mm gives 300 /
                ' (0.25 × 60) = 20 m/s, and this line turns that into (20 / 4.0414)² ≈ 24.49 as
                ' dynamic pressure.
                dynamicPress = (출구유속 / 4.0414) ^ 2

                ' Velocity must lie strictly between FIRST_GAP and the row's maximum; checking
                ' CB유속 bypasses both limits. Rows outside the window skip the search and go
                ' straight to the stop check after it.
                If (FIRST_GAP >= 출구유속 Or 출구유속 >= max출구유속) And CB유속.Checked = False Then
                    '유속 범위 밖
                Else
                    '---------------------------------------------------------------------
                    ' IG
                    '---------------------------------------------------------------------
                    If CurFanInfo.FanDetailName.Contains("양흡입") Then
                        If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                            SearchData(RecCount).IGGane = SearchIGData(출구유속, BASICINFO.IGPercent)
                        ElseIf cboIG.SelectedIndex <> 0 Then
                            SearchData(RecCount).IGGane = SearchIGData(출구유속, BASICINFO.IGPercent)
                        End If
                    Else
                        SearchData(RecCount).IGGane = 0
                    End If

                    ' Vane pressure is added only when the vane option is checked.
                    If cbVane.Checked Then
                        SearchData(RecCount).Vane = SearchVane(출구유속)
                    Else
                        SearchData(RecCount).Vane = 0
                    End If

                    ' Target static pressure is the inputs plus vane and IG, scaled by 1.2047 over
                    ' the entered air value and divided by TEMP_CONVERT away from 20 degrees.
                    ' Example: 50 + 10 + 5 + 0 with air 1.2047 at 20 degrees gives 65.
                    totalInputPress = BASICINFO.PressureDish + BASICINFO.PressureSuct
                    vanePress = SearchData(RecCount).Vane
                    igPress = SearchData(RecCount).IGGane
                    TempData.정압지정 = (totalInputPress + vanePress + igPress) * (1.2047 / RESULTINFO.공기압력)
                    If rbTempAt.Checked = True And Val(tbTemp.Text) <> 20 Then
                        TempData.정압지정 = TempData.정압지정 / TEMP_CONVERT(CInt(Val(tbTemp.Text)))
                    End If

                    ' The speed-only flag reaches the spline routines through CurFanInfo.
                    CurFanInfo.RPM_ONLY = VAL_MOTOR_RPM_ONLY
                    ' Angled rows load the base curve by modelNo with -1 as the model argument,
                    ' angle-0 rows pass fanModel; a row with no curve points is skipped.
                    If 날개각도 > 0 Then
                        GetBaseSPLINE(CurFanInfo.FanNo, modelNo, splineCount, "", -1)
                    Else
                        GetBaseSPLINE(CurFanInfo.FanNo, modelNo, splineCount, "", fanModel)
                    End If
                    If splineCount <= 0 Then
                        Continue While
                    End If

                    ' LimitRPM of -1 marks that no motor has been found yet for this row.
                    SearchData(RecCount).회전수1 = 0
                    TempData.Max출구유속 = max출구유속
                    LimitRPM = -1
                    rpmTryCount = 0

                    ' Repeats the upper velocity test, again bypassed by CB유속.
                    If 출구유속 < TempData.Max출구유속 Or CB유속.Checked Then
                        ' The status text and DoEvents keep the window painting during the search,
                        ' and also let other form events run before it continues.
                        ToolStripStatusLabel1.Text = "모델 " & fanModel & " 검색중..."
                        StatusStrip1.Refresh()
                        lvModel.Refresh()
                        Application.DoEvents()

                        ' Search state is reset for each row: first step 10, no match yet, and
                        ' LAST_DIF set high before the spline calls.
                        rpmStep = STANDARD_DYNAMIC_PRESS
                        found = False
                        secondPass = False
                        TempData.LAST_DIF = 99999
                        rpmList = ""
                        poleList = ""
                        kwList = ""

                        '#. 모델별 모터 목록
                        For i = 0 To FAN_DIRECTION_MOTOR_REC.GetUpperBound(0)
                            If FAN_DIRECTION_MOTOR_REC(i).FanType = CurFanInfo.FanNo Then
                                If FAN_DIRECTION_MOTOR_REC(i).Model <> fanModel Then
                                    Continue For
                                End If
                                If FAN_DIRECTION_MOTOR_REC(i).HZ <> Val(cboMotorCycle.Text) Then
                                    Continue For
                                End If
                                If FAN_DIRECTION_MOTOR_REC(i).날개각도 <> Val(날개각도) Then
                                    Continue For
                                End If
                                If rpmList <> "" Then
                                    rpmList &= ","
                                    poleList &= ","
                                    kwList &= ";"
                                End If
                                rpmList &= FAN_DIRECTION_MOTOR_REC(i).RPM.ToString()
                                poleList &= FAN_DIRECTION_MOTOR_REC(i).POLE.ToString()
                                kwList &= FAN_DIRECTION_MOTOR_REC(i).KW.ToString()
                                If FAN_DIRECTION_MOTOR_REC(i).RPM > LimitRPM Then
                                    LimitRPM = FAN_DIRECTION_MOTOR_REC(i).RPM
                                End If
                            End If
                        Next

                        ' No motor matched, so the row is skipped.
                        If LimitRPM = -1 Then
                            Continue While
                        End If

                        ' The three arrays share one index per motor.
                        tempMotorRPM = rpmList.Split(","c)
                        temp_MotorMp = poleList.Split(","c)
                        tempMotorKW = kwList.Split(";"c)

                        '#. 회전수 순서로 정렬
                        For i = 0 To tempMotorRPM.GetUpperBound(0) - 1
                            For j = i + 1 To tempMotorRPM.GetUpperBound(0)
                                If Val(tempMotorRPM(i)) > Val(tempMotorRPM(j)) Then
                                    rpmList = tempMotorRPM(j)
                                    tempMotorRPM(j) = tempMotorRPM(i)
                                    tempMotorRPM(i) = rpmList
                                    rpmList = temp_MotorMp(j)
                                    temp_MotorMp(j) = temp_MotorMp(i)
                                    temp_MotorMp(i) = rpmList
                                    rpmList = tempMotorKW(j)
                                    tempMotorKW(j) = tempMotorKW(i)
                                    tempMotorKW(i) = rpmList
                                End If
                            Next
                        Next

                        ' Speed search from the fastest motor downwards. Each pass evaluates the
                        ' curve at LimitRPM through SearchSPLINE, which sets TempData.정압 and
                        ' LAST_RPM, then either stores the record, steps back up after a miss, or
                        ' keeps stepping down. It ends when a record is stored, the speed drops to
                        ' 0 or below, the finest upward step fails, or the speed-only limit is
                        ' reached.
                        Do While LimitRPM > 0
                            TempData.정압 = 0
                            splineOK = SearchSPLINE(CurFanInfo.FanNo, LimitRPM, splineCount, CInt(SearchRPM), sizeX, sizeY, 날개경)

                            ' A positive pressure together with splineOK counts as a match at this
                            ' speed.
                            If 0 < TempData.정압 And splineOK Then
                                ' Stored immediately in speed-only mode, or in the normal search
                                ' once the fine narrowing has finished.
                                If secondPass Or VAL_MOTOR_RPM_ONLY Then
                                    ' A speed above the fastest motor cannot be driven by any
                                    ' listed motor, so the row ends without a record.
                                    TempData.LAST_RPM = MY_ROUND(TempData.LAST_RPM, 0)
                                    LimitRPM = TempData.LAST_RPM
                                    lastRpm = LimitRPM
                                    If lastRpm > Val(tempMotorRPM(tempMotorRPM.GetUpperBound(0))) Then
                                        Exit Do
                                    End If

                                    '#. 모터 회전수 선택
                                    LimitRPM = -1
                                    ' Takes the first motor, from slowest, whose band of 80 to 100
                                    ' percent of its RPM contains the speed. Example: motors 1450
                                    ' and 1750 with a speed of 1500: 1160..1450 fails, 1400..1750
                                    ' fits, so LimitRPM is 1750. i keeps that motor's index for
                                    ' the kW and pole below, so the loop variable must not be
                                    ' reused before them.
                                    For i = 0 To tempMotorRPM.GetUpperBound(0)
                                        lowRpm = CInt(Val(tempMotorRPM(i)) * 0.8)
                                        highRpm = CInt(Val(tempMotorRPM(i)))
                                        If lowRpm <= lastRpm And lastRpm <= highRpm Then
                                            LimitRPM = Val(tempMotorRPM(i))
                                            Exit For
                                        End If
                                    Next
                                    If LimitRPM = -1 Then
                                        Exit Do
                                    End If

                                    ' For angled rows a 710 model more than 40 rpm below its motor
                                    ' is dropped. The ratio of actual to motor speed, such as 1500
                                    ' / 1750 ≈ 0.857, is kept; when the previous stored record has
                                    ' the same model, a lower ratio drops this row and an equal or
                                    ' higher one takes over the previous slot, so one record per
                                    ' model remains.
                                    If 날개각도 > 0 Then
                                        If fanModel = 710 And LimitRPM - lastRpm > 40 Then
                                            Exit Do
                                        End If
                                        ReDim SearchData(RecCount).DIRECT_RPM(1)
                                        SearchData(RecCount).DIRECT_RPM(0) = lastRpm
                                        SearchData(RecCount).DIRECT_RPM(1) = LimitRPM
                                        SearchData(RecCount).DIRECT_RPM_BIYOOL = lastRpm / LimitRPM
                                        If RecCount > 0 AndAlso SearchData(RecCount - 1).Model = fanModel Then
                                            If SearchData(RecCount).DIRECT_RPM_BIYOOL < SearchData(RecCount - 1).DIRECT_RPM_BIYOOL Then
                                                Exit Do
                                            End If
                                            RecCount = RecCount - 1
                                            SearchData(RecCount).DIRECT_RPM(0) = lastRpm
                                            SearchData(RecCount).DIRECT_RPM(1) = LimitRPM
                                            SearchData(RecCount).DIRECT_RPM_BIYOOL = lastRpm / LimitRPM
                                        End If
                                    End If

                                    ' Motor HP comes from the kW text, then the motor kW is chosen
                                    ' by HPSelect from that HP; the pole comes from the same
                                    ' index.
                                    SearchData(RecCount).모터HP = HP_KW_CONVERT(tempMotorKW(i), True)
                                    SearchData(RecCount).모터KW = HPSelect(1, SearchData(RecCount).모터HP, False)
                                    RESULTINFO.MotorP = temp_MotorMp(i)
                                    SearchData(RecCount).MotorP = RESULTINFO.MotorP

                                    ' Evaluates the curve at the final speed into VSplineData and
                                    ' writes its point count to splineCount.
                                    SearchSPLINE_LAST(CurFanInfo.FanNo, TempData.LAST_RPM, splineCount, CInt(SearchRPM), sizeX, sizeY, 날개경)
                                    SearchData(RecCount).SEARCHCount = splineCount
                                    ReDim SearchData(RecCount).VSplineData(SearchData(RecCount).SEARCHCount - 1)
                                    ' 회전수 is the operating speed, 회전수1 the base speed of the curve
                                    ' and 한계회전수 the motor speed.
                                    SearchData(RecCount).회전수 = TempData.LAST_RPM
                                    SearchData(RecCount).회전수1 = SearchRPM
                                    SearchData(RecCount).POLE_HZ_KW_RPM = MP
                                    SearchData(RecCount).한계회전수 = LimitRPM

                                    ' Vane pressure was added into the target 정압지정, so it is taken
                                    ' back off the operating point and every curve point.
                                    If vanePress > 0 Then
                                        TempData.정압 = TempData.정압 - vanePress
                                        For i = 0 To splineCount - 1
                                            VSplineData(i).정압 = VSplineData(i).정압 - vanePress
                                        Next
                                    End If

                                    ' FRP wheels get speed raised by 3 percent and shaft power
                                    ' multiplied by 1.124864 on the point and the curve; 1450 rpm
                                    ' becomes 1493.5 and 10 kW about 11.25.
                                    If tbMatlWheel.Text.ToUpper().Contains("FRP") Then
                                        frpRpm = SearchData(RecCount).회전수 * 1.03
                                        TempData.축동력 = TempData.축동력 * 1.124864
                                        For i = 0 To splineCount - 1
                                            VSplineData(i).축동력 = VSplineData(i).축동력 * 1.124864
                                        Next
                                        SearchData(RecCount).회전수 = frpRpm
                                    End If

                                    ' The adjusted curve goes through CalcSpline with the outlet
                                    ' size before it is stored with the record.
                                    CalcSpline(VSplineData, sizeX, sizeY)
                                    SearchData(RecCount).VSplineData = VSplineData
                                    ' The stored static pressure ends as the target pressure,
                                    ' except with vane pressure, where the operating pressure
                                    ' after subtracting the vane is kept.
                                    SearchData(RecCount).풍량 = TempData.풍량
                                    SearchData(RecCount).정압 = TempData.정압
                                    SearchData(RecCount).정압 = TempData.정압지정
                                    If vanePress > 0 Then
                                        SearchData(RecCount).정압 = TempData.정압
                                    End If
                                    SearchData(RecCount).축동력 = TempData.축동력
                                    SearchData(RecCount).동압 = dynamicPress
                                    ' Total pressure is static plus dynamic; with 65 and 24.49 it
                                    ' is 89.49.
                                    totalPress = SearchData(RecCount).정압 + SearchData(RecCount).동압
                                    SearchData(RecCount).전압 = totalPress

                                    '#. 소음
                                    If RecCount <> 0 Then
                                        ' Later records are estimated from the previous one:
                                        ' +70·log10 of the diameter ratio and +50·log10 of the
                                        ' speed ratio. prevRpm holds the previous stored record's
                                        ' speed. Example: same diameter at 1750
                                        ' against 1450 adds about 4.1. The first record uses noise
                                        ' + 10·log10(flow × total pressure²); flow 100 and
                                        ' pressure 60 add about 55.6.
                                        If 날개경 = prevDia Then
                                            소음 = prevNoise + 50 * Math.Log(LimitRPM / prevRpm) / Math.Log(10)
                                        ElseIf LimitRPM = prevRpm Then
                                            소음 = prevNoise + 70 * Math.Log(날개경 / prevDia) / Math.Log(10)
                                        Else
                                            소음 = prevNoise + 70 * Math.Log(날개경 / prevDia) / Math.Log(10) + 50 * Math.Log(LimitRPM / prevRpm) / Math.Log(10)
                                        End If
                                    Else
                                        소음 = noise + 10 * (Math.Log(TempData.풍량 * totalPress ^ 2) / Math.Log(10))
                                    End If
                                    ' Kept for the next record's estimate.
                                    prevNoise = 소음
                                    prevDia = 날개경

                                    ' With AMCA data the estimate is replaced by entry 8 of the
                                    ' AMCA sound result when one is returned.
                                    If amcano <> "" Then
                                        GET_AMCA_SOUND(-1, LimitRPM, 날개경, amcaSound)
                                        If amcaSound IsNot Nothing Then
                                            소음 = amcaSound(8)
                                        End If
                                    End If

                                    SearchData(RecCount).MODEL_NAME = modelName
                                    SearchData(RecCount).Model = fanModel
                                    SearchData(RecCount).FanType = CurFanInfo.FanNo
                                    SearchData(RecCount).풍량입력 = RESULTINFO.풍량입력
                                    RESULTINFO.MotorHP = SearchData(RecCount).모터HP
                                    RESULTINFO.MotorKW = SearchData(RecCount).모터KW
                                    RESULTINFO.축동력 = SearchData(RecCount).축동력
                                    SearchData(RecCount).축동력표시 = SearchData(RecCount).축동력

                                    ' Two-wheel units with one motor show doubled flow and shaft
                                    ' power.
                                    If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                                        RESULTINFO.축동력 = SearchData(RecCount).축동력 * 2
                                        SearchData(RecCount).풍량 = SearchData(RecCount).풍량 * 2
                                        SearchData(RecCount).축동력 = SearchData(RecCount).축동력 * 2
                                        SearchData(RecCount).축동력표시 = SearchData(RecCount).축동력
                                    End If

                                    ' Efficiencies in percent from flow times pressure over 6120
                                    ' and shaft power. Example: flow 300, total 89.49, static 65
                                    ' and power 8 give about 54.8 and 39.8.
                                    SearchData(RecCount).전압효율 = SearchData(RecCount).풍량 * SearchData(RecCount).전압 / 6120 / SearchData(RecCount).축동력 * 100
                                    SearchData(RecCount).정압효율 = SearchData(RecCount).풍량 * SearchData(RecCount).정압 / 6120 / SearchData(RecCount).축동력 * 100
                                    SearchData(RecCount).소음 = 소음
                                    SearchData(RecCount).소음보정 = noiseRev
                                    SearchData(RecCount).X = sizeX
                                    SearchData(RecCount).Y = sizeY
                                    SearchData(RecCount).CurveCount = curveCount
                                    SearchData(RecCount).SEARCHRPM = SearchRPM
                                    SearchData(RecCount).날개중량 = 날개중량
                                    SearchData(RecCount).팬중량 = 팬중량
                                    SearchData(RecCount).날개경 = 날개경
                                    SearchData(RecCount).날개깃수 = 날개깃수
                                    SearchData(RecCount).Test_Tube = testTube
                                    SearchData(RecCount).날개각도 = 날개각도
                                    SearchData(RecCount).출구유속 = 출구유속
                                    lastModel = fanModel

                                    ' Fans of FAN_TYPE_STRING(2) are ranked by static efficiency,
                                    ' the others by total efficiency.
                                    If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                                        efficiency = SearchData(RecCount).정압효율
                                    Else
                                        efficiency = SearchData(RecCount).전압효율
                                    End If
                                    If maxEfficiency <= efficiency Then
                                        maxEfficiency = efficiency
                                    End If

                                    '#. 전체 곡선
                                    If SearchData(RecCount).날개각도 > 0 Then
                                        GetBaseSPLINE(CurFanInfo.FanNo, modelNo, SearchData(RecCount).CurveCount, "FULL", -1)
                                    Else
                                        GetBaseSPLINE_SIZE(CurFanInfo.FanNo, fanModel, SearchData(RecCount).CurveCount, "FULL")
                                    End If
                                    SearchSPLINE(CurFanInfo.FanNo, TempData.LAST_RPM, SearchData(RecCount).CurveCount, CInt(SearchRPM), sizeX, sizeY, 0)

                                    If vanePress > 0 Then
                                        For i = 0 To SearchData(RecCount).CurveCount - 1
                                            VSplineData(i).정압 = VSplineData(i).정압 - vanePress
                                        Next
                                    End If

                                    If tbMatlWheel.Text.ToUpper().Contains("FRP") Then
                                        For i = 0 To SearchData(RecCount).CurveCount - 1
                                            VSplineData(i).축동력 = VSplineData(i).축동력 * 1.124864
                                        Next
                                    End If

                                    CalcSpline(VSplineData, sizeX, sizeY)

                                    ' AMCA records without VTSplineData copy six columns point by
                                    ' point from the stored operating curve; other records take
                                    ' the full curve from VSplineData.
                                    If amcano <> "" And SearchData(RecCount).VTSplineData Is Nothing Then
                                        ReDim SearchData(RecCount).VTSplineData(SearchData(RecCount).VSplineData.GetUpperBound(0))
                                        For i = 0 To SearchData(RecCount).VSplineData.GetUpperBound(0)
                                            SearchData(RecCount).VTSplineData(i).풍량 = SearchData(RecCount).VSplineData(i).풍량
                                            SearchData(RecCount).VTSplineData(i).정압 = SearchData(RecCount).VSplineData(i).정압
                                            SearchData(RecCount).VTSplineData(i).정압효율 = SearchData(RecCount).VSplineData(i).정압효율
                                            SearchData(RecCount).VTSplineData(i).축동력 = SearchData(RecCount).VSplineData(i).축동력
                                            SearchData(RecCount).VTSplineData(i).전압 = SearchData(RecCount).VSplineData(i).전압
                                            SearchData(RecCount).VTSplineData(i).전압효율 = SearchData(RecCount).VSplineData(i).전압효율
                                        Next
                                    Else
                                        SearchData(RecCount).VTSplineData = VSplineData
                                        CalcSpline(VSplineData, sizeX, sizeY)
                                        SearchData(RecCount).VTSplineData = VSplineData
                                    End If

                                    ' Same doubling as the operating point, applied to every point
                                    ' of both stored curves.
                                    If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                                        For i = 0 To SearchData(RecCount).VSplineData.Length - 1
                                            SearchData(RecCount).VSplineData(i).풍량 = SearchData(RecCount).VSplineData(i).풍량 * 2
                                            SearchData(RecCount).VSplineData(i).축동력 = SearchData(RecCount).VSplineData(i).축동력 * 2
                                        Next
                                        For i = 0 To SearchData(RecCount).VTSplineData.Length - 1
                                            SearchData(RecCount).VTSplineData(i).풍량 = SearchData(RecCount).VTSplineData(i).풍량 * 2
                                            SearchData(RecCount).VTSplineData(i).축동력 = SearchData(RecCount).VTSplineData(i).축동력 * 2
                                        Next
                                    End If

                                    SearchData(RecCount).Modelno = modelNo
                                    SearchData(RecCount).정압입력 = RESULTINFO.정압입력(2)
                                    ' CInt rounds to the nearest integer with halves going to the
                                    ' even value, so 1493.5 becomes 1494.
                                    SearchData(RecCount).회전수 = CInt(SearchData(RecCount).회전수)
                                    SearchData(RecCount).AMCA_성능 = amcano
                                    SearchData(RecCount).AMCA_소음 = noiseno
                                    ' Limit flows scale with the motor-to-base speed ratio; a
                                    ' start flow of 100 at base 1450 with a 1750 motor becomes
                                    ' about 120.7. Column 1 values are copied unchanged.
                                    SearchData(RecCount).LIMIT_PT(0, 0) = TempData.LIMIT_풍량(0, 0) * (LimitRPM / SearchRPM)
                                    SearchData(RecCount).LIMIT_PT(1, 0) = TempData.LIMIT_풍량(1, 0) * (LimitRPM / SearchRPM)
                                    SearchData(RecCount).LIMIT_PT(0, 1) = TempData.LIMIT_풍량(0, 1)
                                    SearchData(RecCount).LIMIT_PT(1, 1) = TempData.LIMIT_풍량(1, 1)

                                    ' 직결RPM is 1 for angled 직결 fans other than CIRCULAR and model
                                    ' 710, or for fan types with a non-zero DATA_SHEET_TYPE;
                                    ' otherwise it stays 0.
                                    SearchData(RecCount).직결RPM = 0
                                    If CurFanInfo.ImageName.Contains("직결") And 날개각도 > 0 Then
                                        If CurFanInfo.FanDetailName = "CIRCULAR" Then
                                            SearchData(RecCount).직결RPM = 0
                                        ElseIf fanModel <> 710 Then
                                            SearchData(RecCount).직결RPM = 1
                                        End If
                                    ElseIf _FAN_INFO_REC(CurFanInfo.FANINFO_NO).DATA_SHEET_TYPE <> 0 Then
                                        SearchData(RecCount).직결RPM = 1
                                    End If

                                    ' MARK_AMCA follows whether a performance number is stored;
                                    ' MARK_HIGH is filled by HIGH_MARK_OK_CHECK for the model.
                                    If SearchData(RecCount).AMCA_성능 <> "" Then
                                        SearchData(RecCount).MARK_AMCA = 1
                                    Else
                                        SearchData(RecCount).MARK_AMCA = 0
                                    End If
                                    HIGH_MARK_OK_CHECK(fanModel, SearchData(RecCount).MARK_HIGH)

                                    ' The record is complete: RecCount advances and prevRpm keeps
                                    ' the motor speed for the next noise estimate before the inner
                                    ' loop ends.
                                    RecCount = RecCount + 1
                                    currentMaxAirVolume = LimitRPM
                                    prevRpm = LimitRPM
                                    currentLIMIT_VALUE = fanModel
                                    Exit Do
                                End If

                                ' On the first match the speed is remembered and the search keeps
                                ' stepping down to find where the pressure is lost.
                                If found = False Then
                                    currentMaxAirVolume = LimitRPM
                                End If
                                found = True
                                saveRPM = LimitRPM
                            ElseIf found Then
                                ' A miss after a match steps back up by the current step and
                                ' shrinks it (10, 1, 0.1, 0.01, 0.001), so with the decrement at
                                ' the end the next trial lies just below the last matching speed.
                                ' Example: match at 1740, miss at 1730: LimitRPM returns to 1740,
                                ' the step becomes 1 and the next trial is 1739. After 0.001 the
                                ' search restarts from saveRPM plus two steps, netting saveRPM +
                                ' 0.001, with secondPass set.
                                If rpmStep = STANDARD_DYNAMIC_PRESS Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm
                                    currentMaxAirVolume = LimitRPM
                                ElseIf rpmStep = MaxRpm Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 10
                                ElseIf rpmStep = MaxRpm / 10 Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 100
                                ElseIf rpmStep = MaxRpm / 100 Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 1000
                                ElseIf secondPass = False Then
                                    LimitRPM = saveRPM + rpmStep * 2
                                    secondPass = True
                                End If
                            ElseIf found = False And TempData.정압 < TempData.정압지정 And TempData.정압 > 0 Then
                                ' Before any match, a pressure that is positive but below target
                                ' moves the speed up: the add and the decrement at the end net +9,
                                ' then +0.9, +0.09 and +0.009, after which the row ends without a
                                ' record. A non-positive pressure takes neither branch and only
                                ' steps down.
                                If rpmStep = STANDARD_DYNAMIC_PRESS Then
                                    LimitRPM = LimitRPM + STANDARD_DYNAMIC_PRESS
                                    saveRPM = LimitRPM
                                    rpmStep = MaxRpm
                                ElseIf rpmStep = MaxRpm Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 10
                                ElseIf rpmStep = MaxRpm / 10 Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 100
                                ElseIf rpmStep = MaxRpm / 100 Then
                                    LimitRPM += rpmStep
                                    rpmStep = MaxRpm / 1000
                                Else
                                    Exit Do
                                End If
                            End If

                            ' Each pass ends one current step lower.
                            LimitRPM = LimitRPM - rpmStep

                            ' In speed-only mode at most two trial speeds are tried.
                            If VAL_MOTOR_RPM_ONLY Then
                                rpmTryCount = rpmTryCount + 1
                                If VAL_MOTOR_RPM_ONLY And rpmTryCount > 1 Then
                                    Exit Do
                                End If
                            End If
                        Loop
                    End If
                End If

                ' For angle-0 rows, once three records exist, the second row that ends without a
                ' match stops reading further rows.
                If RecCount >= 3 And found = False And 날개각도 = 0 Then
                    searchCount = searchCount + 1
                    If searchCount >= 2 Then
                        Exit While
                    End If
                End If
            End While

            db.Close()

            ' After the speed-only pass, each stored model number is written into the first empty
            ' DELETE_MODEL slot and the query runs again with the free speed search; setting the
            ' flag to 2 keeps this from repeating.
            If CHECK_RPM_Direct_Motor = 1 And TWO_MODEL_SEARCH_START = True Then
                CHECK_RPM_Direct_Motor = 2

                For direcCount_0 = 0 To RecCount - 1
                    For direcCount_1 = 0 To DELETE_MODEL.GetUpperBound(0)
                        If DELETE_MODEL(direcCount_1) = "" Then
                            DELETE_MODEL(direcCount_1) = SearchData(direcCount_0).Model
                            Exit For
                        End If
                    Next
                Next

                VAL_MOTOR_RPM_ONLY = False
                Continue Do
            End If

            Exit Do
        Loop


        ' A single record is taken as is; for angled blades (날개각도 as left by the last row read)
        ' DIRECT_FAN_RECOMMAND is tried with rule indices 0 to 5 until one returns True; otherwise
        ' the records are scored by how central their flow and velocity are.
        SelectedModelIndex = -1
        ' 모델이 하나일 경우
        If RecCount = 1 Then
            '선정모델 설정
            SearchData(0).추천 = "추천"
            SelectedModelIndex = 0
            ListupModelItem(maxEfficiency, -1)
            If SelectedModelIndex >= 0 Then lvModel.Items(SelectedModelIndex).Selected = True
        ElseIf RecCount > 1 And 날개각도 > 0 Then

            ' Six rule texts in priority order: outlet velocity of 4 m/s or more first, the 710
            ' models dropped when more than 40 rpm from motor synchronous speed, smaller motor
            ' capacity first, pole order 4, 6, 8 then 2, 32 degrees first among equal motor
            ' capacity, then angle order 27, 37, 22, 17.
            Dim DIRECT_GUIDE(5) As String
            DIRECT_GUIDE(0) = "1. 휀 출구 유속이 4m/s이상을 우선"
            DIRECT_GUIDE(1) = "2. GMF-710S, GMF-710C 모델은 현재 32도 한가지만 존재함으로 극수상관없이 모터 동기속도 대비 40rpm을 벗어나면 리스트 제외"
            DIRECT_GUIDE(2) = "3. 모터용량이 작은 순"
            DIRECT_GUIDE(3) = "4. 모터 극수는 4극, 6극, 8극우선, 2극 순으로"
            DIRECT_GUIDE(4) = "5. 모터 용량이 동일 한 모델이 여러 개 일 때, 선정모델 중 32도가 최우선"
            DIRECT_GUIDE(5) = "6. 32도이외 추천 시 첫번째 우선 순위는 27, 37, 22, 17, 17도보다 작은 모델은 선정 모델 중 가장 작은 크기일 경우에만 한정됨"

            ' One flag per stored record, handed to each rule call.
            Dim FIRST_DIRECT(RecCount - 1) As Boolean
            For i = 0 To 5
                If DIRECT_FAN_RECOMMAND(FIRST_DIRECT, i) = True Then
                    Exit For
                End If
            Next

            ' If SelectedModelIndex is still negative after the rule calls, the first record is
            ' recommended.
            If SelectedModelIndex >= 0 Then
                SearchData(SelectedModelIndex).추천 = "추천"
            Else
                SelectedModelIndex = 0
                SearchData(SelectedModelIndex).추천 = "추천"
            End If

            ListupModelItem(maxEfficiency, -1)
        ElseIf RecCount > 0 Then
            ' 모델이 2개 이상일 경우

            Dim cofmax As Double
            ' cofwork holds, in turn, the minimum, maximum, width and midpoint of a range.
            Dim cofwork(3) As Double
            Dim COND_POINT(3) As Double
            Dim AirSelect(RecCount - 1) As Double
            Dim tempAirSelect(RecCount - 1) As Double
            cofmax = 100

            ' COND_POINT is filled from the target pressure; entries 0 and 1 serve as the lower
            ' and upper outlet-velocity bounds below.
            FAN_AIR_SELECT_(TempData.정압지정, COND_POINT)
            ' Two scores per record, each the distance from a range midpoint in range widths.
            ' Flow: a curve from 200 to 400 with target 250 gives |300 − 250| / 200 = 0.25.
            ' Velocity: bounds 8 to 14 with 12 m/s gives |11 − 12| / 6 ≈ 0.17. Smaller is better.
            For i = 0 To RecCount - 1
                '#. 풍량 중앙 비교
                cofwork(0) = Math.Min(SearchData(i).VSplineData(SearchData(i).VSplineData.GetUpperBound(0)).풍량, SearchData(i).VSplineData(0).풍량)
                cofwork(1) = Math.Max(SearchData(i).VSplineData(SearchData(i).VSplineData.GetUpperBound(0)).풍량, SearchData(i).VSplineData(0).풍량)
                cofwork(2) = cofwork(1) - cofwork(0)
                cofwork(3) = cofwork(2) / 2 + cofwork(0)
                tempAirSelect(i) = Math.Abs((cofwork(3) - TempData.풍량지정) / cofwork(2))
                '#. 출구유속 중앙 비교
                cofwork(0) = COND_POINT(0)
                cofwork(1) = COND_POINT(1)
                cofwork(2) = cofwork(1) - cofwork(0)
                cofwork(3) = cofwork(2) / 2 + cofwork(0)
                AirSelect(i) = Math.Abs((cofwork(3) - SearchData(i).출구유속) / cofwork(2))
            Next

            ' The selection mode comes from Fan_Select of the fan type named in cboFan, defaulting
            ' to AIR FOIL; TEMP_CHARISTIC keeps the original value for the SIR test.
            Dim CONDITION_FAN_DECICION As String = "AIR FOIL"
            Dim TEMP_CHARISTIC As String = "AIR FOIL"

            For i = 0 To _FAN_INFO_REC.GetUpperBound(0)
                If _FAN_INFO_REC(i).FanName = cboFan.Text Then
                    CONDITION_FAN_DECICION = _FAN_INFO_REC(i).Fan_Select
                    Exit For
                End If
            Next


            TEMP_CHARISTIC = CONDITION_FAN_DECICION


            ' AIR FOIL: among records whose velocity lies in the COND_POINT window, those at 12
            ' m/s or more with a target of 120 or less, or above 13 m/s, are passed over; the
            ' smallest sum of both scores wins, falling back to CENTER when none qualify.
            If CONDITION_FAN_DECICION = "AIR FOIL" Then
                For i = 0 To RecCount - 1
                    If COND_POINT(0) <= SearchData(i).출구유속 And SearchData(i).출구유속 <= COND_POINT(1) Then
                        If TempData.정압지정 <= 120 And SearchData(i).출구유속 >= 12 Then
                            GoTo LSTNPASS
                        ElseIf SearchData(i).출구유속 > 13 Then
                            GoTo LSTNPASS
                        ElseIf cofmax > AirSelect(i) + tempAirSelect(i) Then
                            SelectedModelIndex = i
                            cofmax = Math.Abs(AirSelect(i) + tempAirSelect(i))
                        End If
LSTNPASS:
                    End If
                Next

                If SelectedModelIndex < 0 Then
                    CONDITION_FAN_DECICION = "CENTER"
                End If

            ElseIf CONDITION_FAN_DECICION = "DIRECT" Then
                '-- 리스트를 가져옴
                '-- 동일모델의 모터 정보를 동시에 비교해준다.
                ' 전 후 모델은 비교하지않는다.
                Dim modelList(RecCount - 1) As String
                Dim CountA(RecCount - 1) As Integer
                Dim CountB(RecCount - 1) As String 'Check :  1 존재   -1 제외
                Dim MotorCheck(RecCount - 1) As Boolean 'YES ok , NO
                Dim MotorGap(RecCount - 1) As Double
                Dim ResulT_Model As Boolean = False
                Dim countC As Integer = 0
                Dim countNum As Integer = -1


                Dim MotorGap_min As Double

                Dim count_model As Integer
                For i = 0 To modelList.GetUpperBound(0)
                    modelList(i) = ""
                    CountA(i) = 0
                    CountB(i) = 0
                    MotorCheck(i) = False
                    MotorGap(i) = 10000
                Next

                count_model = 0
                ' The first group starts at record 0; each change of Model opens the next group.
                modelList(0) = SearchData(0).Model
                CountA(0) = 0

                For j = 0 To RecCount - 1
                    If modelList(count_model) = CStr(SearchData(j).Model) Then
                        CountA(count_model) = CountA(count_model) + 1
                        If countC = 0 Then
                            countC = 1
                        End If
                    ElseIf modelList(count_model) <> CStr(SearchData(j).Model) Then
                        count_model = count_model + 1
                        modelList(count_model) = SearchData(j).Model
                        CountB(count_model) = -1
                        countC = count_model
                        CountA(count_model) = 1
                    End If
                Next


                ' Groups with more than one record first look for a 32-degree record whose speed
                ' falls inside the RPM range of a 4- to 6-pole Direct_FanRec entry, scoring it by
                ' distance from the range midpoint; range 1400..1500 and speed 1480 give 30. Only
                ' if none is found are all records of the group tested the same way regardless of
                ' angle. Single-record groups are skipped.
                For i = 0 To count_model
                    If CountA(i) <> 1 Then
                        For j = 0 To RecCount - 1

                            If Val(modelList(i)) = SearchData(j).Model And Val(SearchData(j).날개각도) = 32 Then

                                For k = 0 To Direct_FanRec.GetUpperBound(0)

                                    If Direct_FanRec(k).POLE < 4 Or Direct_FanRec(k).POLE > 6 Then
                                        Continue For
                                    End If

                                    If Direct_FanRec(k).RPM(0) <= SearchData(j).회전수 And SearchData(j).회전수 <= Direct_FanRec(k).RPM(1) Then
                                        CountB(i) = 1

                                        MotorCheck(j) = True
                                        MotorGap(j) = (Direct_FanRec(k).RPM(0) + Direct_FanRec(k).RPM(1)) / 2
                                        MotorGap(j) = Math.Abs(SearchData(j).회전수 - MotorGap(j))

                                        ResulT_Model = True
                                    End If
                                Next
                                If CountB(i) = 1 Then Exit For
                            End If

                        Next
                        If CountB(i) = 1 Then Continue For

                        ' 해당 모양이 없는경우
                        ' 데이타상 조건 갯수 제한 2가지 이상
                        '예로 4극, 6극
                        For j = 0 To RecCount - 1


                            If Val(modelList(i)) = SearchData(j).Model Then
                                For k = 0 To Direct_FanRec.GetUpperBound(0)

                                    If Direct_FanRec(k).POLE < 4 Or Direct_FanRec(k).POLE > 6 Then
                                        Continue For
                                    End If
                                    If Direct_FanRec(k).RPM(0) <= SearchData(j).회전수 And SearchData(j).회전수 <= Direct_FanRec(k).RPM(1) Then
                                        MotorCheck(j) = True
                                        MotorGap(j) = (Direct_FanRec(k).RPM(0) + Direct_FanRec(k).RPM(1)) / 2
                                        MotorGap(j) = Math.Abs(SearchData(j).회전수 - MotorGap(j))
                                        ResulT_Model = True
                                    End If
                                Next
                            End If

                        Next
                    End If
                Next

                CONDITION_FAN_DECICION = "SELECT_OK"

                ' The checked record with the smallest gap wins; if it has no AMCA number, the
                ' first checked record that has one replaces it.
                If ResulT_Model = True Then
                    MotorGap_min = 10000
                    For i = 0 To RecCount - 1
                        If MotorCheck(i) = True Then
                            If MotorGap_min > MotorGap(i) Then
                                countNum = i
                                MotorGap_min = MotorGap(i)
                            End If
                        End If
                    Next

                    If SearchData(countNum).AMCA_성능 = "" Then
                        For i = 0 To RecCount - 1
                            If MotorCheck(i) = True Then
                                If SearchData(i).AMCA_성능 <> "" Then
                                    countNum = i
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    If countNum >= 0 Then
                        CONDITION_FAN_DECICION = "SELECT_OK"
                        SelectedModelIndex = countNum
                    Else
                        SelectedModelIndex = 0
                    End If
                Else
                    '680 이하는 4극, 그 외는 6극만 비교
                    MotorGap_min = 10000
                    For j = 0 To RecCount - 1
                        MotorGap(j) = 10000
                        For k = 0 To Direct_FanRec.GetUpperBound(0)
                            If SearchData(j).Model <= 680 Then
                                If Direct_FanRec(k).POLE <> 4 Then Continue For
                            ElseIf Direct_FanRec(k).POLE = 6 Then
                            Else
                                Continue For
                            End If
                            If MotorGap(j) >= Math.Abs(SearchData(j).회전수 - (Direct_FanRec(k).RPM(0) + Direct_FanRec(k).RPM(1)) / 2) Then
                                MotorGap(j) = Math.Abs(SearchData(j).회전수 - (Direct_FanRec(k).RPM(0) + Direct_FanRec(k).RPM(1)) / 2)
                            End If
                            If MotorGap(j) <= MotorGap_min Then
                                countNum = j
                                MotorGap_min = MotorGap(j)
                                SelectedModelIndex = countNum
                            End If
                        Next
                    Next
                    If SelectedModelIndex < 0 Then
                        SelectedModelIndex = 0
                    End If
                End If

            Else
                'CENTER
                If TEMP_CHARISTIC.Contains("SIR") = True Then
                    CONDITION_FAN_DECICION = "SIR_CENTER"
                Else
                    CONDITION_FAN_DECICION = "CENTER"
                End If
            End If

            ' CENTER: the first AMCA record with angled blades is taken outright; until then the
            ' record with the smallest flow score is kept.
            If CONDITION_FAN_DECICION = "CENTER" Then
                cofmax = 100
                For i = 0 To RecCount - 1
                    If SearchData(i).AMCA_성능 <> "" And SearchData(i).날개각도 > 0 Then
                        SelectedModelIndex = i
                        Exit For
                    ElseIf cofmax > Math.Abs(tempAirSelect(i)) Then
                        SelectedModelIndex = i
                        cofmax = Math.Abs(tempAirSelect(i))
                    End If
                Next
            ElseIf CONDITION_FAN_DECICION = "SIR_CENTER" Then
                ' SIR_CENTER: with three records the middle one, with two the one with the smaller
                ' velocity score, otherwise the smallest flow score while skipping fast records at
                ' low target pressure (above 10.5 m/s at 30 or less, above 12 m/s at 40 or less).
                If RecCount = 3 Then
                    SelectedModelIndex = 1
                ElseIf RecCount = 2 Then
                    cofmax = 100
                    For i = 0 To RecCount - 1
                        If cofmax > Math.Abs(AirSelect(i)) Then
                            SelectedModelIndex = i
                            cofmax = Math.Abs(AirSelect(i))
                        End If
                    Next
                Else
                    cofmax = 100
                    For i = 0 To RecCount - 1
                        '#. 정압 30이하일 경우
                        If RecCount > 2 Then
                            If TempData.정압지정 <= 30 And SearchData(i).출구유속 > 10.5 Then
                                GoTo LstNPass_3
                            ElseIf TempData.정압지정 <= 40 And SearchData(i).출구유속 > 12 Then
                                GoTo LstNPass_3
                            End If
                        End If

                        If cofmax > Math.Abs(tempAirSelect(i)) Then
                            SelectedModelIndex = i
                            cofmax = Math.Abs(tempAirSelect(i))
                        End If
LstNPass_3:

                    Next
                End If
            End If

            ' The recommended record is marked, the list is filled, and the list row with the same
            ' index is selected.
            If SelectedModelIndex >= 0 Then SearchData(SelectedModelIndex).추천 = "추천"
            ListupModelItem(maxEfficiency, -1)
            If SelectedModelIndex >= 0 Then lvModel.Items(SelectedModelIndex).Selected = True
        Else
            ' No record was stored, so the search reports failure.
            Return False
        End If

        Return True


    End Function


End Class
End Namespace
