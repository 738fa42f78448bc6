' Picks fan models for the duty entered on the form. It reads the flow, pressure, temperature and
' option inputs, then queries the model table for the current fan type. For each model it searches
' for the lowest rpm at which the scaled curve meets the required static pressure. Each hit is
' stored in the shared SearchData array, indexed by RecCount, with its curves, motor size, noise,
' efficiencies and AMCA data. Goods fans and listed direct-motor fans go to other search routines
' first, and duct fans without a 직결 image get a second pass that skips models already found. One
' record is then marked 추천 by rules chosen by the fan's selection kind, and the list view is
' filled.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb


Namespace ObnoNia
    Partial Public Class _frm_Main_GS
        Inherits System.Windows.Forms.Form


        ''' <summary>
        ''' Returns False only when its own search stores no record; the goods and direct-motor
        ''' branches return whatever their routine returns. The real results go to the shared
        ''' SearchData, RecCount, SelectedModelIndex, RESULTINFO and TempData, so callers read those
        ''' after a True result.
        ''' </summary>
        Public Function ModelSearch_() As Boolean
            Dim SQL As String
            Dim Model As Double
            Dim ModelNo As Integer
            Dim RecSet As OleDbDataReader
            Dim POLE_HZ_KW_RPM As String
            Dim MODEL_NAME As String
            Dim Noise As Double
            Dim NoiseRev As Double
            Dim PunchRate As Double
            Dim MaxStatic As Double
            Dim 날개경 As Double, 날개경1 As Double
            Dim 날개깃수 As Integer
            Dim 날개각도 As Double
            Dim 날개중량 As Double
            Dim 팬중량 As Double
            Dim 방진갯수 As Integer
            Dim 출구유속 As Double
            Dim Test_Tube As Double
            Dim X, Y As Double
            Dim TmpValue As Double
            Dim RPM_AIR_FOIL_AMCA As Double
            Dim VV1, vv2, vv3 As Double
            Dim DouSude As Boolean
            Dim SearchCount As Integer
            Dim SEARCH_성능 As Boolean
            Dim SearchData_Ok As Boolean
            Dim Twice_SearchOK As Boolean
            Dim NEW_MIN_RPM As Double
            Dim preRPM As Double
            Dim TEMP_RPM As Double
            Dim JUMP_RPM As Double
            Dim RPM_OLD As Double
            Dim VV As Object
            Dim DATA_MIN As Integer
            Dim 적용RPM As Double
            Dim 전압 As Double
            Dim NoiseCalc As Double
            Dim PreNoise As Double
            Dim PreNoiseRPM As Double
            Dim AMCA_SoundLevel() As Double
            Dim 축동력1 As Double, Max축동력 As Double
            Dim TMP_Q As Double
            Dim TempChk As Double
            Dim MaxEff As Double
            Dim AMCA_CALC As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
            Dim 정압차이 As Double
            Dim AMCA_NO_성능 As String
            Dim AMCA_NO_소음 As String
            Dim Mcount As Integer
            Dim I As Integer, J As Integer, K As Integer
            Dim DELETE_OK As Boolean
            Dim TMP_FANPRODUCTGB As Integer

            Dim SearchInfoMin As Double
            Dim AirSelect() As Double
            Dim QDiff() As Double, VDiff() As Double, TmpRange() As Double
            Dim FanSelect As String
            Dim ModelList() As String, ModelChk() As String
            Dim ModelCnt() As Integer
            Dim DirectOK() As Boolean
            Dim RPMDiff() As Double
            Dim DirectFind As Boolean
            Dim ModelKind As Integer
            Dim MinRPMDiff As Double
            Dim SelIndex As Integer

            ModelSearch_ = True

            ' Fan numbers from 1000 up are handed to ModelSearch_GOODS before any search state
            ' below is touched.
            If CurFanInfo.FanNo >= 1000 Then
                ModelSearch_ = ModelSearch_GOODS()
                Exit Function
            End If

            ' With NONE_AMCA set to 1, the loop below never reads the AMCA numbers, so they stay
            ' empty for every model.
            If cb_NONE_AMCA.Checked = True Then
                BASICINFO.NONE_AMCA = 1
            Else
                BASICINFO.NONE_AMCA = 0
            End If

            ' DELETE_OK with TMP_FANPRODUCTGB = 1 marks a duct fan whose image has no 직결 for two
            ' passes. After the first pass the found models are listed in DELETE_MODEL,
            ' TMP_FANPRODUCTGB becomes 2, and the query runs again with those models skipped.
            TMP_FANPRODUCTGB = 0
            DELETE_OK = False
            If CurFanInfo.FanTypeName.Contains("DUCT") And Not CurFanInfo.ImageName.Contains("직결") Then
                DELETE_OK = True
                TMP_FANPRODUCTGB = 1
            End If
            ' A 직결 fan whose number appears as a FanType in FAN_DIRECTION_MOTOR_REC is searched by
            ' ModelSearch_DirectMotor instead, and the table is loaded on first use. A 직결 fan not
            ' in the table carries on with the curve search below.
            If CurFanInfo.ImageName.Contains("직결") Then
                If FAN_DIRECTION_MOTOR_REC Is Nothing Then LOAD_FAN_DIRECTION_MOTOR()

                For I = 0 To FAN_DIRECTION_MOTOR_REC.GetUpperBound(0)
                    If CurFanInfo.FanNo = FAN_DIRECTION_MOTOR_REC(I).FanType Then
                        ModelSearch_ = ModelSearch_DirectMotor()
                        Exit Function
                    End If
                Next I
            End If

            MaxEff = 0
            ' VV = 1 is the coarse rpm step of the search loop. RPM_OLD (VV / 10) and its tenths,
            ' hundredths and thousandths are the finer steps, and the loop compares JUMP_RPM with
            ' them by equality to know which step is in use.
            VV = 1
            AMCA_NO_성능 = ""
            AMCA_NO_소음 = ""

            ' SearchData gets slots 0 to 100 with flow and the 추천 mark cleared, and RecCount is
            ' the next free slot. Retry_AF_DIR lies below this point, so a second pass keeps the
            ' first pass's records and appends after them.
            ReDim SearchData(100)
            For I = 0 To 100
                SearchData(I).풍량 = 0
                SearchData(I).추천 = ""
            Next I

            Mcount = 0
            RecCount = 0
            ' LIMIT_DISPLAY can be set only while all curves are shown; otherwise it is disabled
            ' and recorded as 0.
            If AllCurve.Checked = True Then
                RESULTINFO.AllCurve = 1
                LIMIT_DISPLAY.Enabled = True
                If LIMIT_DISPLAY.Checked Then
                    RESULTINFO.LIMIT_DISPLAY = 1
                Else
                    RESULTINFO.LIMIT_DISPLAY = 0
                End If
            Else
                RESULTINFO.AllCurve = 0
                RESULTINFO.LIMIT_DISPLAY = 0
                LIMIT_DISPLAY.Enabled = False
            End If

Retry_AF_DIR:

            ' Joins each model row with its noise row by FanType and returns rows with 사용유무 = 1 or
            ' a non-empty AMCA_NO_성능, ordered by model and then 날개각도. The order matters because
            ' each model's starting rpm and noise estimate build on the record found before it.
            SQL = "SELECT 정보목록.*, Noise.* "
            SQL = SQL & " FROM (정보목록 INNER JOIN Noise ON 정보목록.FanType = Noise.FanType) "
            SQL = SQL & " WHERE 정보목록.FanType = ? AND (정보목록.사용유무 = 1 or AMCA_NO_성능 <> '') "
            ' Duct and roof fans are limited to rows with 날개각도 32.
            If CurFanInfo.FanTypeName.Contains("DUCT") Or CurFanInfo.FanTypeName.Contains("ROOF") Then
                SQL = SQL & " AND 날개각도 = 32 "
            End If

            SQL = SQL & " ORDER BY [MODEL],날개각도 "

            ' OleDb binds ? placeholders by position, so the parameter name given here has no
            ' effect. A new command is built on each pass through Retry_AF_DIR and is disposed in
            ' the Finally block together with the reader.
            Dim CMD As New OleDbCommand(SQL, CNN())
            CMD.Parameters.AddWithValue("?", CurFanInfo.FanNo)

            RecSet = CMD.ExecuteReader
            Try

            ' CDbl throws on empty or non-numeric text. tbTemp.Text is converted below only
            ' when rbTempAt is checked.
            RESULTINFO.풍량입력 = CDbl(tbCapacityM.Text)
            ' Val gives 0 for text that is not a number, whereas CDbl above throws. An empty
            ' capacity box therefore raises an error, but an empty air pressure box yields 0.
            RESULTINFO.공기압력 = Val(tb공기압력.Text)
            RESULTINFO.cbo공기 = cbo공기.Text
            If rbTempAt.Checked = True AndAlso CDbl(tbTemp.Text) <> 20 Then
                RESULTINFO.SpGravty = 1.2047 * TEMP_CONVERT(Val(tbTemp.Text))
                RESULTINFO.정압변환 = True
            Else
                RESULTINFO.SpGravty = 1.2047
                RESULTINFO.정압변환 = False
            End If

            ' Discharge and suction pressures fall back to 0 when they are not numeric. Index 2
            ' holds their sum, which is used later as the entered total pressure.
            If IsNumeric(tbPressDish.Text) Then RESULTINFO.정압입력(0) = CDbl(tbPressDish.Text) Else RESULTINFO.정압입력(0) = 0
            If IsNumeric(tbPressSuct.Text) Then RESULTINFO.정압입력(1) = CDbl(tbPressSuct.Text) Else RESULTINFO.정압입력(1) = 0
            RESULTINFO.정압입력(2) = RESULTINFO.정압입력(0) + RESULTINFO.정압입력(1)

            ' The " %" suffix is removed before Val, so a combo text of "10 %" gives 10.
            BASICINFO.IGPercent = Val(cboIG.Text.Replace(" %", ""))
            RESULTINFO.Direct = tbDirect.Text

            NEW_MIN_RPM = 3600
            preRPM = -1
            RPM_OLD = VV / 10
            ' Each row is one model and blade angle. A row ends in one of three ways: at 다음Model
            ' without touching the failure count, through Model_Check, or by ending the whole loop
            ' there.
            Do While RecSet.Read = True
                NEW_MIN_RPM = 3600
                ' Each model starts at 3600 rpm, or at 1.3 times the rpm recorded for the previous
                ' hit, and the search walks down from there. A previous hit at 1000 rpm makes the
                ' next model start at 1300.
                If preRPM <> -1 Then NEW_MIN_RPM = preRPM * 1.3

                AMCA_NO_성능 = ""
                AMCA_NO_소음 = ""
                ' With AMCA in use both numbers are read. An empty noise number later takes the
                ' performance number whenever the performance number is present.
                If BASICINFO.NONE_AMCA = 0 Then
                    DATA_READ_DB(RecSet, "AMCA_NO_성능", AMCA_NO_성능)
                    DATA_READ_DB(RecSet, "AMCA_NO_소음", AMCA_NO_소음)
                End If
                DATA_READ_DB(RecSet, "POLE_HZ_KW_RPM", POLE_HZ_KW_RPM)
                DATA_READ_DB(RecSet, "MODEL_NAME", MODEL_NAME)

                ' AMCA masters and data are reset for each row, so a model without AMCA numbers
                ' does not keep the previous model's values.
                AMCA_성능_M = Nothing
                AMCA_성능_M.AMCA_NO = ""
                AMCA_소음_M = Nothing

                AMCA_성능 = Nothing
                AMCA_소음_D = Nothing
                DATA_READ_DB(RecSet, "MODEL", Model)
                ' On the second duct pass, models found in the first pass are skipped. The scan of
                ' DELETE_MODEL stops at its first empty entry.
                If TMP_FANPRODUCTGB = 2 Then
                    For J = 0 To DELETE_MODEL.GetUpperBound(0)
                        If DELETE_MODEL(J) = "" Then Exit For
                        If Model = DELETE_MODEL(J) Then GoTo 다음Model
                    Next J
                End If

                ' NO identifies the model row for GetBaseSPLINE and is stored with the record as
                ' Modelno.
                DATA_READ_DB(RecSet, "NO", ModelNo)

                DATA_READ_DB(RecSet, "날개경", 날개경)
                DATA_READ_DB(RecSet, "날개깃수", 날개깃수)
                DATA_READ_DB(RecSet, "X", X)
                DATA_READ_DB(RecSet, "Y", Y)

                ' Duct, roof and turbo fans use AMCA data when a number exists, but still search
                ' models that have none.
                If CurFanInfo.FanTypeName.Contains("DUCT") Or CurFanInfo.FanTypeName.Contains("ROOF") Or CurFanInfo.FanTypeName.Contains("TURBO") Then
                    If AMCA_NO_성능 <> "" Then
                        ' The copy from AMCA_마스터(0) relies on AMCA_MASTER_OPEN having just run for
                        ' this number, so the two calls must stay in this order.
                        AMCA_MASTER_OPEN(AMCA_NO_성능)
                        AMCA_성능_M = AMCA_마스터(0)
                        If AMCA_NO_소음 = "" Then AMCA_NO_소음 = AMCA_NO_성능
                    End If

                    If AMCA_NO_소음 <> "" Then
                        AMCA_MASTER_OPEN(AMCA_NO_소음)
                        AMCA_소음_M = AMCA_마스터(0)

                        ' The unit basis is read from the performance master even when this block
                        ' was entered through a noise number alone.
                        DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)
                        AMCA_소음_OPEN(AMCA_NO_소음)
                    End If

                ElseIf CurFanInfo.FanTypeName.Contains("SIR") Then
                    ' For SIR fans the AMCA numbers and master numbers are cleared when NONE_AMCA
                    ' is set, before the same open sequence as the branch above.
                    If BASICINFO.NONE_AMCA <> 0 Then
                        AMCA_NO_성능 = "" : AMCA_NO_소음 = ""
                        AMCA_성능_M.AMCA_NO = ""
                        AMCA_소음_M.AMCA_NO = ""
                    End If

                    If AMCA_NO_성능 <> "" Then
                        AMCA_MASTER_OPEN(AMCA_NO_성능)
                        AMCA_성능_M = AMCA_마스터(0)
                        If AMCA_NO_소음 = "" Then AMCA_NO_소음 = AMCA_NO_성능
                    End If

                    If AMCA_NO_소음 <> "" Then
                        AMCA_MASTER_OPEN(AMCA_NO_소음)
                        AMCA_소음_M = AMCA_마스터(0)

                        DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)
                        AMCA_소음_OPEN(AMCA_NO_소음)
                    End If
                Else
                    If (BASICINFO.NONE_AMCA And AMCA_NO_성능 <> "") Then GoTo 다음Model
                    ' For fan types outside the branches above, with AMCA in use, only models that
                    ' have a performance number are searched. Skipped models bypass Model_Check
                    ' and do not count as failures.
                    If BASICINFO.NONE_AMCA = 0 And AMCA_NO_성능 = "" Then GoTo 다음Model

                    If AMCA_NO_성능 <> "" Then
                        AMCA_MASTER_OPEN(AMCA_NO_성능)
                        AMCA_성능_M = AMCA_마스터(0)

                        If AMCA_NO_소음 = "" Then AMCA_NO_소음 = AMCA_NO_성능

                    End If

                    If AMCA_NO_소음 <> "" Then
                        AMCA_MASTER_OPEN(AMCA_NO_소음)
                        AMCA_소음_M = AMCA_마스터(0)

                        DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)
                        AMCA_소음_OPEN(AMCA_NO_소음)
                    End If

                End If
                ' Flow and pressure conversion factors are set to 1 after the AMCA setup, so the
                ' curve search below works on unconverted values.
                AMCA_CONVERSION_UNIT.풍량_변환 = 1
                AMCA_CONVERSION_UNIT.압력_변환 = 1

                DATA_READ_DB(RecSet, "안전율", PunchRate)
                ' Format rounds the safety factor to at most two decimals, and the text is
                ' converted back to Double; for example, 1.156 becomes 1.16.
                PunchRate = Format(PunchRate, "0.0#")

                DATA_READ_DB(RecSet, "SearchRPM", SearchRPM)

                DATA_READ_DB(RecSet, "Noise", Noise)
                DATA_READ_DB(RecSet, "NoiseRev", NoiseRev)

                DATA_READ_DB(RecSet, "날개중량", 날개중량)
                DATA_READ_DB(RecSet, "팬중량", 팬중량)
                DATA_READ_DB(RecSet, "날개각도", 날개각도)

                MaxStatic = 0
                DATA_READ_DB(RecSet, "출구유속", 출구유속)
                DATA_READ_DB(RecSet, "Test_Tube", Test_Tube)
                ' GD2 and the mount count are written straight into the slot at RecCount. If this
                ' model gives no hit, the next model reuses and overwrites that slot.
                DATA_READ_DB(RecSet, "GD2", SearchData(RecCount).GD)
                DATA_READ_DB(RecSet, "방진갯수", 방진갯수)
                SearchData(RecCount).방진갯수 = 방진갯수

                ' Both limit arrays are re-dimensioned to 2 by 2 for each model, which clears
                ' them. Column 0 receives the start and end search flows, and LIMIT_PT is rescaled
                ' by rpm once a hit is found.
                ReDim TempData.LIMIT_풍량(0 To 1, 0 To 1)
                ReDim SearchData(RecCount).LIMIT_PT(0 To 1, 0 To 1)
                DATA_READ_DB(RecSet, "검색시작풍량", TempData.LIMIT_풍량(0, 0))
                DATA_READ_DB(RecSet, "검색종료풍량", TempData.LIMIT_풍량(1, 0))

                DATA_READ_DB(RecSet, "검색시작풍량", SearchData(RecCount).LIMIT_PT(0, 0))
                DATA_READ_DB(RecSet, "검색종료풍량", SearchData(RecCount).LIMIT_PT(1, 0))

                TmpValue = CalcDynamicPress(TempData.풍량지정, X, Y)

                ' The outlet velocity is capacity divided by 60 and by the outlet area in square
                ' metres, from X and Y in millimetres. Double-suction x2 fans halve the capacity,
                ' and FAN_TYPE_STRING(3) divides it by the plenum count. For example, capacity 600
                ' through 500 by 400 gives 600 / (0.2 × 60) = 50.
                If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                    RPM_AIR_FOIL_AMCA = BASICINFO.Capacity / 2 / ((X / 1000) * (Y / 1000) * 60)
                ElseIf cboFan.Text = FAN_TYPE_STRING(3) Then
                    RPM_AIR_FOIL_AMCA = BASICINFO.Capacity / Val(BASICINFO.PLENUM_QTY) / ((X / 1000) * (Y / 1000) * 60)
                Else
                    ' A Y of 0 or less means a round outlet of diameter X: with X = 1000 the area
                    ' term is 0.785, and capacity 471 gives 471 / 47.1 = 10.
                    If Y > 0 Then
                        RPM_AIR_FOIL_AMCA = BASICINFO.Capacity / ((X / 1000) * (Y / 1000) * 60)
                    Else
                        RPM_AIR_FOIL_AMCA = BASICINFO.Capacity / (0.785 * (X / 1000) ^ 2 * 60)
                    End If

                End If

                ' The dynamic pressure is the square of the velocity divided by 4.0414; a velocity
                ' of 8.0828 gives 4. It is stored as 동압 and added to the static pressure to give
                ' 전압.
                TmpValue = (RPM_AIR_FOIL_AMCA / 4.0414) ^ 2

                ' MaxStatic is zeroed just above, so a model is rejected when its velocity reaches
                ' its 출구유속 limit or is not positive, unless CB유속 lifts the limit. Rejected models
                ' go to Model_Check and can count as failures.
                If (MaxStatic >= RPM_AIR_FOIL_AMCA Or RPM_AIR_FOIL_AMCA >= 출구유속) And Not CB유속.Checked Then
                    SearchData_Ok = False
                    GoTo Model_Check
                End If

                ' Inlet guide vane loss applies only to double-suction fans. x2 fans always get
                ' it; other double-suction fans get it only when an IG entry other than the first
                ' is chosen, and all other fans get 0.
                If CurFanInfo.FanDetailName.Contains("양흡입") Then
                    If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                        SearchData(RecCount).IGGane = SearchIGData(RPM_AIR_FOIL_AMCA, BASICINFO.IGPercent)
                    Else
                        If cboIG.SelectedIndex <> 0 Then SearchData(RecCount).IGGane = SearchIGData(RPM_AIR_FOIL_AMCA, BASICINFO.IGPercent)
                    End If

                Else
                    SearchData(RecCount).IGGane = 0
                End If

                ' Vane loss is looked up from the outlet velocity, and only while cbVane is
                ' checked.
                If cbVane.Checked = True Then
                    SearchData(RecCount).Vane = SearchVane(RPM_AIR_FOIL_AMCA)
                Else
                    SearchData(RecCount).Vane = 0
                End If

                VV1 = BASICINFO.PressureDish + BASICINFO.PressureSuct
                vv2 = SearchData(RecCount).Vane
                vv3 = SearchData(RecCount).IGGane

                ' The target static pressure is the sum of discharge, suction, vane and IG losses,
                ' scaled by 1.2047 over the entered air pressure. It is then divided by
                ' TEMP_CONVERT when a temperature other than 20 is entered. A sum of 100 at air
                ' pressure 1.2047 and 20 degrees gives a target of 100.
                TempData.정압지정 = (VV1 + vv2 + vv3) * (1.2047 / RESULTINFO.공기압력)
                If rbTempAt.Checked = True AndAlso CDbl(tbTemp.Text) <> 20 Then
                    TempData.정압지정 = TempData.정압지정 / TEMP_CONVERT(Val(tbTemp.Text))
                End If

                ' RPM_ONLY mirrors DouSude; when set, it also triggers the pressure shift of the
                ' stored curves further down.
                CurFanInfo.RPM_ONLY = DouSude

                ' A positive blade angle loads the base curve with -1 as the last argument, and
                ' angle 0 passes the model itself; the same choice is repeated for the FULL curve
                ' after a hit. If SearchCount is 0 or less afterwards, the model is skipped
                ' without reaching Model_Check.
                If 날개각도 > 0 Then
                    GetBaseSPLINE(CurFanInfo.FanNo, ModelNo, SearchCount, "", -1)
                Else
                    GetBaseSPLINE(CurFanInfo.FanNo, ModelNo, SearchCount, "", Model)
                End If

                If (SearchCount <= 0) Then GoTo 다음Model
                SearchData(RecCount).회전수1 = 0

                TempData.Max출구유속 = 출구유속

                DATA_MIN = 0
                ' The rpm search runs only when the velocity is under the model limit or CB유속 is
                ' checked. The status bar update, list refresh and DoEvents let the form repaint
                ' while each model is searched.
                If RPM_AIR_FOIL_AMCA < TempData.Max출구유속 Or CB유속.Checked Then
                    ToolStripStatusLabel1.Text = "모델 " & Model & " 검색중..."
                    StatusStrip1.Refresh()

                    Call lvModel.Refresh()
                    Call System.Windows.Forms.Application.DoEvents()

                    ' Per-model search state: JUMP_RPM is the current step, and SearchData_Ok
                    ' turns True at the first rpm that meets the target. TEMP_RPM holds the lowest
                    ' passing rpm, Twice_SearchOK marks the final confirming probe, and LAST_DIF
                    ' is primed with a large value.
                    JUMP_RPM = VV
                    SearchData_Ok = False
                    Twice_SearchOK = False
                    TempData.LAST_DIF = 99999

                    ' Rpm walks down in steps of 1 while the curve meets the target. On the first
                    ' miss it goes back one step and continues with steps of 0.1, then 0.01, 0.001
                    ' and 0.0001, closing in on the lowest passing rpm. Passes down to 1200 with a
                    ' miss at 1199 lead to probes at 1199.9, then 1199.99, and so on. The loop
                    ' also ends once rpm reaches 0.
                    Do While NEW_MIN_RPM > 0
                        TempData.정압 = 0
                        ' TempData.정압 is zeroed first, so a positive value after the call can only
                        ' come from this evaluation.
                        SEARCH_성능 = SearchSPLINE(CurFanInfo.FanNo, NEW_MIN_RPM, SearchCount, SearchRPM, X, Y, 날개경)

                        If 0 < (TempData.정압) And SEARCH_성능 Then
                            ' A hit is stored only on the confirming probe, or at once when
                            ' DouSude is set. Earlier passes only record the rpm and keep stepping
                            ' down.
                            If (Twice_SearchOK) Or (DouSude = True) Then
                                ' The stored rpm is TempData.LAST_RPM rounded to a whole number.
                                ' The curve is rebuilt at that rpm by SearchSPLINE_LAST before
                                ' anything is copied.
                                NEW_MIN_RPM = MY_ROUND(TempData.LAST_RPM, 0)
                                SearchSPLINE_LAST(CurFanInfo.FanNo, NEW_MIN_RPM, SearchCount, SearchRPM, X, Y, 날개경)
                                SearchData(RecCount).SEARCHCount = SearchCount
                                ' The slot's curve array is sized to the point count of the final
                                ' search.
                                ReDim SearchData(RecCount).VSplineData(0 To SearchData(RecCount).SEARCHCount - 1)
                                SearchData(RecCount).POLE_HZ_KW_RPM = POLE_HZ_KW_RPM
                                ' The vane loss was included in the target, so it is taken off the
                                ' operating point and every curve point to report the fan's own
                                ' static pressure.
                                If vv2 > 0 Then
                                    TempData.정압 = TempData.정압 - vv2
                                    For I = 0 To SearchCount - 1
                                        VSplineData(I).정압 = VSplineData(I).정압 - vv2
                                    Next
                                End If

                                ' FRP wheels report 3 % more rpm and 1.124864 times the shaft
                                ' power, on the operating point and on every curve point. 한계회전수
                                ' keeps the unscaled rpm until it is replaced further down.
                                If tbMatlWheel.Text.ToUpper.Contains("FRP") Then
                                    적용RPM = NEW_MIN_RPM * 1.03
                                    TempData.축동력 = TempData.축동력 * 1.124864
                                    For I = 0 To SearchCount - 1
                                        VSplineData(I).축동력 = VSplineData(I).축동력 * 1.124864
                                    Next
                                    SearchData(RecCount).회전수 = 적용RPM
                                Else
                                    SearchData(RecCount).회전수 = NEW_MIN_RPM
                                End If
                                SearchData(RecCount).한계회전수 = NEW_MIN_RPM
                                ' CalcSpline runs on the curve with the outlet X and Y before the
                                ' curve is stored.
                                CalcSpline(VSplineData, X, Y)
                                SearchData(RecCount).VSplineData = VSplineData
                                SearchData(RecCount).풍량 = TempData.풍량
                                ' The stored static pressure ends up as the target 정압지정, except
                                ' with a vane, where the operating pressure after the vane
                                ' deduction is kept.
                                SearchData(RecCount).정압 = TempData.정압
                                SearchData(RecCount).정압 = TempData.정압지정
                                If vv2 > 0 Then
                                    SearchData(RecCount).정압 = TempData.정압
                                End If
                                SearchData(RecCount).축동력 = TempData.축동력
                                SearchData(RecCount).동압 = TmpValue
                                전압 = SearchData(RecCount).정압 + SearchData(RecCount).동압
                                SearchData(RecCount).전압 = 전압

                                ' Noise is chained from the previous record. The same 날개경 adds
                                ' 50·log10 of the rpm ratio, the same rpm adds 70·log10 of the
                                ' diameter ratio, and otherwise both are added; 1000 to 1200 rpm
                                ' at the same diameter adds about 3.96. The first record starts
                                ' from table Noise plus 10·log10(flow × 전압²). RecCount is not
                                ' reset, so a second duct pass keeps chaining.
                                If RecCount <> 0 Then
                                    If 날개경 = 날개경1 Then
                                        NoiseCalc = PreNoise + 50 * Math.Log(NEW_MIN_RPM / PreNoiseRPM) / Math.Log(10)
                                    ElseIf NEW_MIN_RPM = PreNoiseRPM Then
                                        NoiseCalc = PreNoise + 70 * Math.Log(날개경 / 날개경1) / Math.Log(10)
                                    Else
                                        NoiseCalc = PreNoise + 70 * Math.Log(날개경 / 날개경1) / Math.Log(10) + 50 * Math.Log(NEW_MIN_RPM / PreNoiseRPM) / Math.Log(10)
                                    End If
                                Else
                                    NoiseCalc = Noise + 10 * (Math.Log(TempData.풍량 * 전압 ^ 2) / Math.Log(10))
                                End If
                                ' PreNoise keeps the formula value, so the AMCA override below
                                ' does not feed into the next model's estimate.
                                PreNoise = NoiseCalc
                                날개경1 = 날개경

                                ' With an AMCA performance number, element 8 of the levels from
                                ' GET_AMCA_SOUND replaces the estimate whenever an array comes
                                ' back.
                                If AMCA_NO_성능 <> "" Then
                                    GET_AMCA_SOUND(-1, NEW_MIN_RPM, 날개경, AMCA_SoundLevel)
                                    If AMCA_SoundLevel IsNot Nothing Then
                                        NoiseCalc = AMCA_SoundLevel(8)
                                    End If
                                End If

                                SearchData(RecCount).MODEL_NAME = MODEL_NAME
                                SearchData(RecCount).Model = Model
                                SearchData(RecCount).FanType = CurFanInfo.FanNo
                                SearchData(RecCount).풍량입력 = RESULTINFO.풍량입력
                                RESULTINFO.축동력 = SearchData(RecCount).축동력
                                SearchData(RecCount).축동력표시 = SearchData(RecCount).축동력

                                ' Double-suction x2 fans driven by one motor, under either image
                                ' name, report twice the flow and shaft power of the single curve.
                                If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                                    RESULTINFO.축동력 = SearchData(RecCount).축동력 * 2
                                    SearchData(RecCount).풍량 = SearchData(RecCount).풍량 * 2
                                    SearchData(RecCount).축동력 = SearchData(RecCount).축동력 * 2
                                    SearchData(RecCount).축동력표시 = SearchData(RecCount).축동력
                                End If

                                ' For FAN_TYPE_STRING(1) and turbo combos, HPSelect sizes the
                                ' motor from the operating shaft power and PunchRate, and KW is
                                ' derived from that HP. Other fans are sized on the largest power
                                ' along the curve.
                                If cboFan.Text = FAN_TYPE_STRING(1) Or cboFan.Text.Contains("TUR") Then
                                    SearchData(RecCount).모터HP = HPSelect(PunchRate, SearchData(RecCount).축동력, True)
                                    SearchData(RecCount).모터KW = HPSelect(1, SearchData(RecCount).모터HP, False)
                                Else
                                    축동력1 = 0
                                    ' Max축동력 takes the largest getCurvePt__1 value while flow
                                    ' steps by 0.1 from the first to the last curve point.
                                    Max축동력 = 0
                                    For TMP_Q = VSplineData(0).풍량 To VSplineData(VSplineData.GetUpperBound(0)).풍량 Step 0.1
                                        축동력1 = getCurvePt__1(TMP_Q, VSplineData, False)
                                        If 축동력1 > Max축동력 Then
                                            Max축동력 = 축동력1
                                            If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                                                Max축동력 = 축동력1 * 2
                                            End If
                                        End If
                                    Next
                                    SearchData(RecCount).모터HP = HPSelect(PunchRate, Max축동력, True)
                                    SearchData(RecCount).모터KW = HPSelect(1, SearchData(RecCount).모터HP, False)
                                End If

                                ' Efficiency is flow × pressure / 6120 / shaft power × 100; flow
                                ' 612, pressure 100 and power 20 give 50. The x2 doubling of both
                                ' flow and power above leaves the ratio unchanged.
                                SearchData(RecCount).전압효율 = SearchData(RecCount).풍량 * SearchData(RecCount).전압 / 6120 / SearchData(RecCount).축동력 * 100
                                SearchData(RecCount).정압효율 = SearchData(RecCount).풍량 * SearchData(RecCount).정압 / 6120 / SearchData(RecCount).축동력 * 100
                                RESULTINFO.MotorHP = SearchData(RecCount).모터HP
                                RESULTINFO.MotorKW = SearchData(RecCount).모터KW
                                SearchData(RecCount).소음 = NoiseCalc
                                SearchData(RecCount).소음보정 = NoiseRev
                                SearchData(RecCount).X = X
                                SearchData(RecCount).Y = Y
                                SearchData(RecCount).SEARCHRPM = SearchRPM
                                SearchData(RecCount).날개중량 = 날개중량
                                SearchData(RecCount).팬중량 = 팬중량
                                SearchData(RecCount).날개경 = 날개경
                                SearchData(RecCount).날개깃수 = 날개깃수
                                SearchData(RecCount).Test_Tube = Test_Tube
                                SearchData(RecCount).날개각도 = 날개각도
                                SearchData(RecCount).출구유속 = RPM_AIR_FOIL_AMCA

                                ' MaxEff keeps the highest static efficiency for
                                ' FAN_TYPE_STRING(2) types and the highest total efficiency
                                ' otherwise, across stored records. It is handed to
                                ' ListupModelItem.
                                If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
                                    TempChk = SearchData(RecCount).정압효율
                                Else
                                    TempChk = SearchData(RecCount).전압효율
                                End If
                                If MaxEff <= TempChk Then MaxEff = TempChk

                                ' The FULL base curve is evaluated again at the final rpm to give
                                ' the wider curve. Vane and FRP adjustments are repeated because
                                ' the search recomputes VSplineData.
                                If 날개각도 > 0 Then
                                    GetBaseSPLINE(CurFanInfo.FanNo, ModelNo, SearchCount, "FULL", -1)
                                Else
                                    GetBaseSPLINE(CurFanInfo.FanNo, ModelNo, SearchCount, "FULL", Model)
                                End If
                                SearchData(RecCount).CurveCount = SearchCount
                                SearchSPLINE(CurFanInfo.FanNo, NEW_MIN_RPM, SearchCount, SearchRPM, X, Y, 날개경)
                                If vv2 > 0 Then
                                    For I = 0 To SearchData(RecCount).CurveCount - 1
                                        VSplineData(I).정압 = VSplineData(I).정압 - vv2
                                    Next
                                End If
                                If tbMatlWheel.Text.ToUpper.Contains("FRP") Then
                                    For I = 0 To SearchData(RecCount).CurveCount - 1
                                        VSplineData(I).축동력 = VSplineData(I).축동력 * 1.124864
                                    Next
                                End If
                                CalcSpline(VSplineData, X, Y)

                                ' With an AMCA performance number, the wide curve comes from the
                                ' AMCA curve instead. Each point is copied to AMCA_SEARCH and
                                ' converted through AMCA_성능_CACULATION at the final rpm and
                                ' diameter.
                                If AMCA_NO_성능 <> "" Then
                                    AMCA_CURVE_OPEN(AMCA_NO_성능, True)
                                    ReDim AMCA_SEARCH(AMCA_CURVE.GetUpperBound(0))
                                    For I = 0 To AMCA_CURVE.GetUpperBound(0)
                                        AMCA_SEARCH(I).AMCA_NO = AMCA_CURVE(I).AMCA_NO
                                        AMCA_SEARCH(I).풍량 = AMCA_CURVE(I).풍량
                                        AMCA_SEARCH(I).정압 = AMCA_CURVE(I).정압
                                        AMCA_SEARCH(I).축동력 = AMCA_CURVE(I).축동력
                                        AMCA_SEARCH(I).전압 = AMCA_CURVE(I).전압
                                        AMCA_SEARCH(I).동압 = AMCA_CURVE(I).동압
                                        AMCA_SEARCH(I).KP = AMCA_CURVE(I).KP
                                        AMCA_SEARCH(I).ETAT = AMCA_CURVE(I).ETAT
                                        AMCA_SEARCH(I).ETAS = AMCA_CURVE(I).ETAS
                                        AMCA_SEARCH(I).X = AMCA_CURVE(I).X
                                        AMCA_SEARCH(I).Z = AMCA_CURVE(I).Z
                                    Next

                                    ' Q × 60 is rounded to one decimal, Ps × 0.1019716 to one
                                    ' decimal, and BKw to three.
                                    ReDim VFSplineData(AMCA_CURVE.GetUpperBound(0))
                                    For I = 0 To AMCA_CURVE.GetUpperBound(0)
                                        AMCA_CALC = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, NEW_MIN_RPM, 날개경, I)
                                        VFSplineData(I).풍량 = Math.Round(AMCA_CALC.Q * 60, 1)
                                        VFSplineData(I).정압 = Math.Round(AMCA_CALC.Ps * 0.1019716, 1)
                                        VFSplineData(I).축동력 = Math.Round(AMCA_CALC.BKw, 3)

                                        ' This test needs FanDetailName to be exactly 양흡입x2 and
                                        ' FanImageNo to be 1 or less. It doubles flow and power
                                        ' and adds 3 to the pressure of each AMCA point.
                                        If CurFanInfo.FanDetailName = "양흡입x2" AndAlso CurFanInfo.FanImageNo <= 1 Then
                                            VFSplineData(I).풍량 = VFSplineData(I).풍량 * 2
                                            VFSplineData(I).축동력 = VFSplineData(I).축동력 * 2
                                            VFSplineData(I).정압 = VFSplineData(I).정압 + 3
                                        End If
                                        VFSplineData(I).전압효율 = AMCA_CALC.전압효율
                                        VFSplineData(I).정압효율 = AMCA_CALC.정압효율
                                    Next
                                    SearchData(RecCount).VTSplineData = VFSplineData
                                Else
                                    ' Without AMCA data, the FULL curve from the search becomes
                                    ' VTSplineData after CalcSpline.
                                    SearchData(RecCount).VTSplineData = VSplineData
                                    CalcSpline(VSplineData, X, Y)
                                    SearchData(RecCount).VTSplineData = VSplineData
                                End If

                                ' For x2 single-motor fans, both stored curves get flow and power
                                ' doubled to match the doubled operating point.
                                If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                                    For I = 0 To SearchData(RecCount).VSplineData.Length - 1
                                        SearchData(RecCount).VSplineData(I).풍량 = SearchData(RecCount).VSplineData(I).풍량 * 2
                                        SearchData(RecCount).VSplineData(I).축동력 = SearchData(RecCount).VSplineData(I).축동력 * 2
                                    Next
                                    For I = 0 To SearchData(RecCount).VTSplineData.Length - 1
                                        SearchData(RecCount).VTSplineData(I).풍량 = SearchData(RecCount).VTSplineData(I).풍량 * 2
                                        SearchData(RecCount).VTSplineData(I).축동력 = SearchData(RecCount).VTSplineData(I).축동력 * 2
                                    Next
                                End If

                                SearchData(RecCount).Modelno = ModelNo
                                SearchData(RecCount).정압입력 = RESULTINFO.정압입력(2)
                                ' CInt rounds to the nearest whole rpm with halves going to the
                                ' even number, so 1234.5 becomes 1234.
                                SearchData(RecCount).회전수 = CInt(SearchData(RecCount).회전수)

                                ' For 직결 fans and two-pass duct fans, DIRECT_FAN_RPM_MOTOR_POLE
                                ' runs for the rpm. A motor of 6 poles or more under 0.75 kW drops
                                ' the hit: the loop exits without advancing RecCount or preRPM, so
                                ' the next model reuses the slot.
                                If CurFanInfo.ImageName.Contains("직결") Or DELETE_OK Then
                                    DIRECT_FAN_RPM_MOTOR_POLE(NEW_MIN_RPM)
                                    If RESULTINFO.MotorP >= 6 And SearchData(RecCount).모터KW < 0.75 Then Exit Do
                                End If

                                ' The pole count comes from rpm: up to 200 gives 8, up to 400
                                ' gives 6, and above that 4, so 350 rpm gives 6. It replaces the
                                ' RESULTINFO.MotorP read just above.
                                If NEW_MIN_RPM <= 200 Then
                                    SearchData(RecCount).MotorP = 8
                                ElseIf NEW_MIN_RPM <= 400 Then
                                    SearchData(RecCount).MotorP = 6
                                Else
                                    SearchData(RecCount).MotorP = 4
                                End If
                                RESULTINFO.MotorP = SearchData(RecCount).MotorP

                                ' For RPM_ONLY or duct fans, the stored curves are shifted by the
                                ' gap between the entered total and the operating pressure. The
                                ' entry is used as it is unless the unit is KPA or PA. Those units
                                ' multiply it by 101.9716 or 0.1019716 and also overwrite the
                                ' stored 정압.
                                If CurFanInfo.RPM_ONLY Or CurFanInfo.FanTypeName.Contains("DUCT") Then
                                    정압차이 = RESULTINFO.정압입력(2) - TempData.정압
                                    ' KPA is tested before PA because "KPA" also contains "PA".
                                    If UCase(cbommAq.Text).Contains("KPA") Then
                                        정압차이 = RESULTINFO.정압입력(2) * 101.9716 - TempData.정압
                                        SearchData(RecCount).정압 = RESULTINFO.정압입력(2) * 101.9716
                                    ElseIf UCase(cbommAq.Text).Contains("PA") Then
                                        정압차이 = RESULTINFO.정압입력(2) * 0.1019716 - TempData.정압
                                        SearchData(RecCount).정압 = RESULTINFO.정압입력(2) * 0.1019716
                                    End If
                                    For I = 0 To SearchData(RecCount).VSplineData.GetUpperBound(0)
                                        SearchData(RecCount).VSplineData(I).정압 = SearchData(RecCount).VSplineData(I).정압 + 정압차이
                                        SearchData(RecCount).VSplineData(I).전압 = SearchData(RecCount).VSplineData(I).전압 + 정압차이
                                    Next
                                    For I = 0 To SearchData(RecCount).VTSplineData.GetUpperBound(0)
                                        SearchData(RecCount).VTSplineData(I).전압 = SearchData(RecCount).VTSplineData(I).전압 + 정압차이
                                        SearchData(RecCount).VTSplineData(I).정압 = SearchData(RecCount).VTSplineData(I).정압 + 정압차이
                                    Next
                                End If

                                SearchData(RecCount).AMCA_성능 = AMCA_NO_성능
                                SearchData(RecCount).AMCA_소음 = AMCA_NO_소음
                                ' Search flow limits scale with rpm over SearchRPM: limits 100 and
                                ' 300 at SearchRPM 1000 become 120 and 360 at 1200 rpm. The second
                                ' column is copied from TempData unscaled.
                                SearchData(RecCount).LIMIT_PT(0, 0) = TempData.LIMIT_풍량(0, 0) * (NEW_MIN_RPM / SearchRPM)
                                SearchData(RecCount).LIMIT_PT(1, 0) = TempData.LIMIT_풍량(1, 0) * (NEW_MIN_RPM / SearchRPM)
                                SearchData(RecCount).LIMIT_PT(0, 1) = TempData.LIMIT_풍량(0, 1)
                                SearchData(RecCount).LIMIT_PT(1, 1) = TempData.LIMIT_풍량(1, 1)
                                SearchData(RecCount).직결RPM = 0

                                ' 직결RPM is 1 for a 직결 fan with a positive blade angle, unless the
                                ' detail is CIRCULAR or the model is 710. Any other fan is decided
                                ' by the data sheet type of its fan info.
                                If CurFanInfo.ImageName.Contains("직결") And 날개각도 > 0 Then
                                    If CurFanInfo.FanDetailName <> "CIRCULAR" Then
                                        If Model <> 710 Then SearchData(RecCount).직결RPM = 1
                                    End If
                                ElseIf _FAN_INFO_REC(CurFanInfo.FANINFO_NO).DATA_SHEET_TYPE <> 0 Then
                                    SearchData(RecCount).직결RPM = 1
                                End If

                                If SearchData(RecCount).AMCA_성능 <> "" Then
                                    SearchData(RecCount).MARK_AMCA = 1
                                Else
                                    SearchData(RecCount).MARK_AMCA = 0
                                End If
                                ' MARK_AMCA and MARK_HIGH are what the certificate tiers of the
                                ' selection below test.
                                HIGH_MARK_OK_CHECK(Model, SearchData(RecCount).MARK_HIGH)
                                ' 한계회전수 is finally taken from motor HP, pole, motor product and
                                ' cycle. CInt throws if the cycle text is not numeric.
                                SearchData(RecCount).한계회전수 = Get한계회전수(SearchData(RecCount).모터HP, SearchData(RecCount).MotorP, cboMotorProd.Text, CInt(cboMotorCycle.Text))
                                ' Advancing RecCount commits the record. preRPM and PreNoiseRPM
                                ' set the next model's starting rpm and the base of its noise
                                ' chain.
                                RecCount = RecCount + 1
                                preRPM = NEW_MIN_RPM
                                PreNoiseRPM = NEW_MIN_RPM
                                Exit Do
                            End If

                            ' The first passing rpm becomes preRPM while the hit is still being
                            ' refined.
                            If Not SearchData_Ok Then preRPM = NEW_MIN_RPM
                            SearchData_Ok = True
                            TEMP_RPM = NEW_MIN_RPM
                        ElseIf SearchData_Ok Then
                            ' After a pass has been seen, a miss undoes the last step and switches
                            ' to the next finer step. preRPM follows only the first undo.
                            If JUMP_RPM = VV Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD
                                preRPM = NEW_MIN_RPM
                            ElseIf JUMP_RPM = RPM_OLD Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 10
                            ElseIf JUMP_RPM = RPM_OLD / 10 Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 100
                            ElseIf JUMP_RPM = RPM_OLD / 100 Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 1000
                            ElseIf Not Twice_SearchOK Then
                                ' A miss at the finest step sends one last probe just above
                                ' TEMP_RPM with Twice_SearchOK set, so a pass there stores the
                                ' record.
                                NEW_MIN_RPM = TEMP_RPM + JUMP_RPM * 2
                                Twice_SearchOK = True
                            End If
                        ElseIf Not SearchData_Ok And TempData.정압 < TempData.정압지정 And TempData.정압 > 0 Then
                            ' Before any pass, a pressure above 0 but below the target nudges rpm
                            ' up by 0.9, 0.09, 0.009 and 0.0009 in turn. After that the model is
                            ' given up.
                            If JUMP_RPM = VV Then
                                NEW_MIN_RPM += VV
                                TEMP_RPM = NEW_MIN_RPM
                                JUMP_RPM = RPM_OLD
                            ElseIf JUMP_RPM = RPM_OLD Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 10
                            ElseIf JUMP_RPM = RPM_OLD / 10 Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 100
                            ElseIf JUMP_RPM = RPM_OLD / 100 Then
                                NEW_MIN_RPM += JUMP_RPM
                                JUMP_RPM = RPM_OLD / 1000
                            Else
                                Exit Do
                            End If
                        End If

                        ' Every iteration ends by stepping down by the current step. Other misses
                        ' before any pass, such as a zero pressure, simply continue downward.
                        NEW_MIN_RPM -= JUMP_RPM
                        ' With DouSude set, the search stops after two evaluations.
                        If DouSude Then
                            DATA_MIN = DATA_MIN + 1
                            If DouSude And DATA_MIN > 1 Then Exit Do
                        End If
                    Loop
                End If

Model_Check:
                ' Once three records exist, each blade-angle-0 model that ends without a pass adds
                ' to Mcount, and the second such miss stops reading further models. Later hits do
                ' not reset Mcount.
                If RecCount >= 3 And Not SearchData_Ok And 날개각도 = 0 Then
                    Mcount = Mcount + 1
                    If Mcount >= 2 Then Exit Do
                End If
다음Model:
            Loop
            Finally
            ' Reader and command are released even when reading the inputs or a model throws.
            RecSet.Close()
            CMD.Dispose()
            End Try

            ' After the first duct pass, each stored model number goes into the first empty
            ' DELETE_MODEL slot, and the search restarts at Retry_AF_DIR. TMP_FANPRODUCTGB = 2
            ' prevents a third pass.
            If DELETE_OK And TMP_FANPRODUCTGB = 1 Then
                TMP_FANPRODUCTGB = 2
                For I = 0 To RecCount - 1
                    For K = 0 To DELETE_MODEL.GetUpperBound(0)
                        If DELETE_MODEL(K) = "" Then
                            DELETE_MODEL(K) = CStr(SearchData(I).Model)
                            Exit For
                        End If
                    Next K
                Next I
                DouSude = False
                GoTo Retry_AF_DIR
            End If

            ' SelectedModelIndex is reset here, and the rules below set it.
            SelectedModelIndex = -1
            If RecCount = 1 Then
                SearchData(0).추천 = "추천"
                SelectedModelIndex = 0
                ListupModelItem(MaxEff, -1)
                If SelectedModelIndex >= 0 Then lvModel.Items(SelectedModelIndex).Selected = True
            ElseIf RecCount > 0 Then
                ' For each record, QDiff is the requested flow's distance from the middle of the
                ' curve's flow range, as a fraction of that range. A range of 100 to 300 with 250
                ' requested gives 0.25.
                ReDim QDiff(RecCount - 1)
                ReDim VDiff(RecCount - 1)
                ReDim TmpRange(3)
                SearchInfoMin = 100
                ReDim AirSelect(3)
                ' AirSelect receives the velocity window for the target pressure from
                ' FAN_AIR_SELECT_.
                FAN_AIR_SELECT_(TempData.정압지정, AirSelect)

                For I = 0 To RecCount - 1
                    TmpRange(0) = Math.Min(SearchData(I).VSplineData(SearchData(I).VSplineData.GetUpperBound(0)).풍량, SearchData(I).VSplineData(0).풍량)
                    TmpRange(1) = Math.Max(SearchData(I).VSplineData(SearchData(I).VSplineData.GetUpperBound(0)).풍량, SearchData(I).VSplineData(0).풍량)
                    TmpRange(2) = TmpRange(1) - TmpRange(0)
                    TmpRange(3) = TmpRange(2) / 2 + TmpRange(0)
                    QDiff(I) = Math.Abs((TmpRange(3) - TempData.풍량지정) / TmpRange(2))
                    ' VDiff is the same measure for the outlet velocity against the AirSelect
                    ' window: a window of 8 to 12 with velocity 11 gives 0.25.
                    TmpRange(0) = AirSelect(0)
                    TmpRange(1) = AirSelect(1)
                    TmpRange(2) = TmpRange(1) - TmpRange(0)
                    TmpRange(3) = TmpRange(2) / 2 + TmpRange(0)
                    VDiff(I) = Math.Abs((TmpRange(3) - SearchData(I).출구유속) / TmpRange(2))
                Next I

                ' The selection kind comes from the first _FAN_INFO_REC whose FanName equals the
                ' fan combo text, and defaults to AIR FOIL.
                FanSelect = "AIR FOIL"
                For I = 0 To _FAN_INFO_REC.GetUpperBound(0)
                    If _FAN_INFO_REC(I).FanName = cboFan.Text Then
                        FanSelect = _FAN_INFO_REC(I).Fan_Select
                        Exit For
                    End If
                Next I

                ' AIR FOIL ranks records inside the velocity window by QDiff + VDiff. Records with
                ' both AMCA and HIGH marks are tried first, then AMCA, then HIGH, then any; each
                ' tier runs only if the previous one chose nothing and its flag allows it.
                If FanSelect = "AIR FOIL" Then
                    If CERTI_AMCA And CERTI_HIGH Then
                        For I = 0 To RecCount - 1
                            If AirSelect(0) <= SearchData(I).출구유속 And SearchData(I).출구유속 <= AirSelect(1) Then
                                If SearchData(I).MARK_AMCA = 0 Or SearchData(I).MARK_HIGH = 0 Then Continue For
                                ' In every tier, velocities of 12 or more are excluded for targets
                                ' of 120 or less, and velocities above 13 are excluded outright.
                                If TempData.정압지정 <= 120 And SearchData(I).출구유속 >= 12 Then Continue For
                                If SearchData(I).출구유속 > 13 Then Continue For
                                If SearchInfoMin > QDiff(I) + VDiff(I) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I) + VDiff(I))
                                End If
                            End If
                        Next I
                    End If
                    If SelectedModelIndex = -1 AndAlso CERTI_AMCA Then
                        For I = 0 To RecCount - 1
                            If AirSelect(0) <= SearchData(I).출구유속 And SearchData(I).출구유속 <= AirSelect(1) AndAlso SearchData(I).MARK_AMCA <> 0 Then
                                If TempData.정압지정 <= 120 And SearchData(I).출구유속 >= 12 Then Continue For
                                If SearchData(I).출구유속 > 13 Then Continue For
                                If SearchInfoMin > QDiff(I) + VDiff(I) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I) + VDiff(I))
                                End If
                            End If
                        Next I
                    End If
                    If SelectedModelIndex = -1 AndAlso CERTI_HIGH Then
                        For I = 0 To RecCount - 1
                            If AirSelect(0) <= SearchData(I).출구유속 And SearchData(I).출구유속 <= AirSelect(1) AndAlso SearchData(I).MARK_HIGH <> 0 Then
                                If TempData.정압지정 <= 120 And SearchData(I).출구유속 >= 12 Then Continue For
                                If SearchData(I).출구유속 > 13 Then Continue For
                                If SearchInfoMin > QDiff(I) + VDiff(I) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I) + VDiff(I))
                                End If
                            End If
                        Next I
                    End If
                    If SelectedModelIndex = -1 Then
                        For I = 0 To RecCount - 1
                            If AirSelect(0) <= SearchData(I).출구유속 And SearchData(I).출구유속 <= AirSelect(1) Then
                                If TempData.정압지정 <= 120 And SearchData(I).출구유속 >= 12 Then Continue For
                                If SearchData(I).출구유속 > 13 Then Continue For
                                If SearchInfoMin > QDiff(I) + VDiff(I) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I) + VDiff(I))
                                End If
                            End If
                        Next I
                    End If
                    ' If no tier picks a record, the CENTER rule below decides.
                    If SelectedModelIndex < 0 Then FanSelect = "CENTER"

                ElseIf FanSelect = "DIRECT" Then
                    ' DIRECT groups records by consecutive equal model numbers. ModelCnt counts
                    ' each group, and ModelKind counts the groups.
                    ReDim ModelList(RecCount - 1)
                    ReDim ModelCnt(RecCount - 1)
                    ReDim ModelChk(RecCount - 1)
                    ReDim DirectOK(RecCount - 1)
                    ReDim RPMDiff(RecCount - 1)
                    DirectFind = False
                    ModelKind = 0
                    SelIndex = -1
                    For I = 0 To ModelList.GetUpperBound(0)
                        ModelList(I) = ""
                        ModelCnt(I) = 0
                        ModelChk(I) = CStr(0)
                        DirectOK(I) = False
                        RPMDiff(I) = 10000
                    Next I

                    K = 0
                    ModelList(0) = CStr(SearchData(0).Model)
                    ModelCnt(0) = 1
                    For I = 1 To RecCount - 1
                        If ModelList(K) = CStr(SearchData(I).Model) Then
                            ModelCnt(K) = ModelCnt(K) + 1
                            If ModelKind = 0 Then ModelKind = 1
                        ElseIf ModelList(K) <> CStr(SearchData(I).Model) Then
                            K = K + 1
                            ModelList(K) = CStr(SearchData(I).Model)
                            ModelChk(K) = CStr(-1)
                            ModelKind = K + 1
                            ModelCnt(K) = 1
                        End If
                    Next I

                    ' For models with more than one record, a 날개각도-32 record whose rpm falls in a
                    ' 4 to 6 pole range of Direct_FanRec is looked for first. Only if none is
                    ' found are all that model's records tried, and single-record models are not
                    ' checked. RPMDiff is the distance to the range midpoint: 1420 in 1400 to 1500
                    ' gives 30.
                    For K = 0 To ModelKind - 1
                        If ModelCnt(K) <> 1 Then
                            For I = 0 To RecCount - 1
                                If Val(ModelList(K)) = SearchData(I).Model And Val(SearchData(I).날개각도) = 32 Then
                                    For J = 0 To Direct_FanRec.GetUpperBound(0)
                                        If Direct_FanRec(J).POLE < 4 Or Direct_FanRec(J).POLE > 6 Then Continue For
                                        If Direct_FanRec(J).RPM(0) <= SearchData(I).회전수 And SearchData(I).회전수 <= Direct_FanRec(J).RPM(1) Then
                                            ModelChk(K) = CStr(1)
                                            DirectOK(I) = True
                                            RPMDiff(I) = (Direct_FanRec(J).RPM(0) + Direct_FanRec(J).RPM(1)) / 2
                                            RPMDiff(I) = Math.Abs(SearchData(I).회전수 - RPMDiff(I))
                                            DirectFind = True
                                        End If
                                    Next J
                                    If CDbl(ModelChk(K)) = 1 Then Exit For
                                End If
                            Next I
                            If CDbl(ModelChk(K)) = 1 Then Continue For

                            For I = 0 To RecCount - 1
                                If Val(ModelList(K)) = SearchData(I).Model Then
                                    For J = 0 To Direct_FanRec.GetUpperBound(0)
                                        If Direct_FanRec(J).POLE < 4 Or Direct_FanRec(J).POLE > 6 Then Continue For
                                        If Direct_FanRec(J).RPM(0) <= SearchData(I).회전수 And SearchData(I).회전수 <= Direct_FanRec(J).RPM(1) Then
                                            DirectOK(I) = True
                                            RPMDiff(I) = (Direct_FanRec(J).RPM(0) + Direct_FanRec(J).RPM(1)) / 2
                                            RPMDiff(I) = Math.Abs(SearchData(I).회전수 - RPMDiff(I))
                                            DirectFind = True
                                        End If
                                    Next J
                                End If
                            Next I
                        End If
                    Next K

                    FanSelect = "SELECT_OK"
                    ' The direct match with the smallest RPMDiff wins. If it has no AMCA
                    ' performance number, the first direct match that has one replaces it.
                    If DirectFind Then
                        MinRPMDiff = 10000
                        For I = 0 To RecCount - 1
                            If DirectOK(I) AndAlso MinRPMDiff > RPMDiff(I) Then
                                SelIndex = I
                                MinRPMDiff = RPMDiff(I)
                            End If
                        Next I
                        If SearchData(SelIndex).AMCA_성능 = "" Then
                            For I = 0 To RecCount - 1
                                If DirectOK(I) AndAlso SearchData(I).AMCA_성능 <> "" Then
                                    SelIndex = I
                                    Exit For
                                End If
                            Next I
                        End If
                        If SelIndex >= 0 Then
                            FanSelect = "SELECT_OK"
                            SelectedModelIndex = SelIndex
                        Else
                            SelectedModelIndex = 0
                        End If
                    Else
                        ' Without any direct match, each record is compared with 4-pole ranges
                        ' (model 680 or less) or 6-pole ranges (larger models). The smallest
                        ' midpoint distance wins, with ties going to the later record.
                        MinRPMDiff = 10000
                        For I = 0 To RecCount - 1
                            RPMDiff(I) = 10000
                            For J = 0 To Direct_FanRec.GetUpperBound(0)
                                If SearchData(I).Model <= 680 Then
                                    If Direct_FanRec(J).POLE <> 4 Then Continue For
                                Else
                                    If Direct_FanRec(J).POLE <> 6 Then Continue For
                                End If
                                If RPMDiff(I) >= Math.Abs(SearchData(I).회전수 - (Direct_FanRec(J).RPM(0) + Direct_FanRec(J).RPM(1)) / 2) Then
                                    RPMDiff(I) = Math.Abs(SearchData(I).회전수 - (Direct_FanRec(J).RPM(0) + Direct_FanRec(J).RPM(1)) / 2)
                                End If
                                If RPMDiff(I) <= MinRPMDiff Then
                                    SelIndex = I
                                    MinRPMDiff = RPMDiff(I)
                                    SelectedModelIndex = SelIndex
                                End If
                            Next J
                        Next I
                        If SelectedModelIndex < 0 Then SelectedModelIndex = 0
                    End If
                ElseIf FanSelect.Contains("SIR") Then
                    ' SIR selection kinds get their own rule, and every remaining kind uses
                    ' CENTER.
                    FanSelect = "SIR_CENTER"
                Else
                    FanSelect = "CENTER"
                End If

                ' CENTER takes the first record with an AMCA performance number and a positive
                ' blade angle outright, even over an earlier smaller QDiff. Otherwise the smallest
                ' QDiff wins.
                If FanSelect = "CENTER" Then
                    SearchInfoMin = 100
                    For I = 0 To RecCount - 1
                        If SearchData(I).AMCA_성능 <> "" And SearchData(I).날개각도 > 0 Then
                            SelectedModelIndex = I
                            Exit For
                        End If
                        If SearchInfoMin > Math.Abs(QDiff(I)) Then
                            SelectedModelIndex = I
                            SearchInfoMin = Math.Abs(QDiff(I))
                        End If
                    Next I
                ElseIf FanSelect = "SIR_CENTER" Then
                    ' With three SIR records, index 1 is taken when it passes the certificate
                    ' tier, otherwise the last qualifying record. With no qualifying record, index
                    ' 1 is used.
                    If RecCount = 3 Then
                        If CERTI_AMCA And CERTI_HIGH Then
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA = 0 Or SearchData(I).MARK_HIGH = 0 Then Continue For
                                SelectedModelIndex = I
                                If I = 1 Then Exit For
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_AMCA Then
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA <> 0 Then
                                    SelectedModelIndex = I
                                    If I = 1 Then Exit For
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_HIGH Then
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_HIGH <> 0 Then
                                    SelectedModelIndex = I
                                    If I = 1 Then Exit For
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 Then SelectedModelIndex = 1
                    ElseIf RecCount = 2 Then
                        If CERTI_AMCA And CERTI_HIGH Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA = 0 Or SearchData(I).MARK_HIGH = 0 Then Continue For
                                If SearchInfoMin > Math.Abs(VDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(VDiff(I))
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_AMCA Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA <> 0 AndAlso SearchInfoMin > Math.Abs(VDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(VDiff(I))
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_HIGH Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_HIGH <> 0 AndAlso SearchInfoMin > Math.Abs(VDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(VDiff(I))
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchInfoMin > Math.Abs(VDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(VDiff(I))
                                End If
                            Next I
                        End If
                    Else
                        ' With more SIR records, the smallest QDiff wins by certificate tier.
                        ' Velocities above 10.5 are left out for targets of 30 or less, and above
                        ' 12 for targets of 40 or less.
                        If CERTI_AMCA And CERTI_HIGH Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA = 0 Or SearchData(I).MARK_HIGH = 0 Then Continue For
                                If RecCount > 2 Then
                                    If TempData.정압지정 <= 30 AndAlso SearchData(I).출구유속 > 10.5 Then Continue For
                                    If TempData.정압지정 <= 40 AndAlso SearchData(I).출구유속 > 12 Then Continue For
                                End If
                                If SearchInfoMin > Math.Abs(QDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I))
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_AMCA Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_AMCA <> 0 Then
                                    If RecCount > 2 Then
                                        If TempData.정압지정 <= 30 AndAlso SearchData(I).출구유속 > 10.5 Then Continue For
                                        If TempData.정압지정 <= 40 AndAlso SearchData(I).출구유속 > 12 Then Continue For
                                    End If
                                    If SearchInfoMin > Math.Abs(QDiff(I)) Then
                                        SelectedModelIndex = I
                                        SearchInfoMin = Math.Abs(QDiff(I))
                                    End If
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 AndAlso CERTI_HIGH Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If SearchData(I).MARK_HIGH <> 0 Then
                                    If RecCount > 2 Then
                                        If TempData.정압지정 <= 30 AndAlso SearchData(I).출구유속 > 10.5 Then Continue For
                                        If TempData.정압지정 <= 40 AndAlso SearchData(I).출구유속 > 12 Then Continue For
                                    End If
                                    If SearchInfoMin > Math.Abs(QDiff(I)) Then
                                        SelectedModelIndex = I
                                        SearchInfoMin = Math.Abs(QDiff(I))
                                    End If
                                End If
                            Next I
                        End If
                        If SelectedModelIndex = -1 Then
                            SearchInfoMin = 100
                            For I = 0 To RecCount - 1
                                If RecCount > 2 Then
                                    If TempData.정압지정 <= 30 AndAlso SearchData(I).출구유속 > 10.5 Then Continue For
                                    If TempData.정압지정 <= 40 AndAlso SearchData(I).출구유속 > 12 Then Continue For
                                End If
                                If SearchInfoMin > Math.Abs(QDiff(I)) Then
                                    SelectedModelIndex = I
                                    SearchInfoMin = Math.Abs(QDiff(I))
                                End If
                            Next I
                        End If
                    End If
                End If

                ' The chosen record is marked 추천 before the list is filled, and the list view item
                ' with the same index is then selected.
                If SelectedModelIndex >= 0 Then SearchData(SelectedModelIndex).추천 = "추천"
                ListupModelItem(MaxEff, -1)
                If SelectedModelIndex >= 0 Then lvModel.Items(SelectedModelIndex).Selected = True
            Else
                ' No record was found, so the method reports failure.
                ModelSearch_ = False
            End If
        End Function

    End Class
End Namespace
