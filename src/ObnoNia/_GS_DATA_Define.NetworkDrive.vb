Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Namespace ObnoNia
Partial Module _GS_DATA_Define

    Public AMCA_마스터() As AMCA_MASTER


    ''' <summary>
    ''' Builds a curve for each other blade angle of the selected model, scaled by the fan laws to
    ''' the motor RPM matched for that angle. Returns the peak found only on a curve whose ANGLE
    ''' equals the selected angle. When INCLUDE_ANGLE is False, that angle is filtered out at both
    ''' the SQL and the row level, so the result is 0.
    ''' </summary>
    Public Function READ_CURVE_OTHER_ANGLE(Optional ByVal INCLUDE_ANGLE As Boolean = False) As Double
        Dim 축동력단위비율 As Double
        Dim ETAT As Double = 0
        Dim OP_Q, OP_Ps, OP_Rpm, OP_ETAT As Double
        Dim AmcaNo, MotorAmcaNo As String
        Dim 날개각도 As String
        AmcaNo = ""
        MotorAmcaNo = ""

        ' Cleared first, so a zero count leaves Nothing rather than the previous curves.
        SplineData_Direct = Nothing
        Dim FanNo As Integer
        Dim MODEL_NO As Integer

        Dim LDR As System.Data.OleDb.OleDbDataReader
        Dim SPNo As Integer
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim SQL As String
        ' The COUNT query and the row query below must keep identical WHERE clauses and
        ' parameters. The count sizes SplineData_Direct, so a row query that returns more rows
        ' than counted would index past the end of the array.
        SQL = "SELECT COUNT(*) AS CNT " & " FROM 정보목록   "
        SQL = SQL & "WHERE FanType = ? "
        SQL = SQL & "  AND (사용유무 = 1 or AMCA_NO_성능 <> '')  "
        SQL = SQL & "  AND MODEL = ?"
        ' OLE DB parameters bind by position to the ? marks, not by name. The angle parameter must
        ' be added under the same condition as this filter.
        If INCLUDE_ANGLE = False Then SQL = SQL & "  AND 날개각도 <> ?"
        cmd = New System.Data.OleDb.OleDbCommand(SQL, CNN)
        cmd.Parameters.AddWithValue("@FanType", CurFanInfo.FanNo)
        cmd.Parameters.AddWithValue("@Model", SearchData(SelectedModelIndex).Model)
        If INCLUDE_ANGLE = False Then cmd.Parameters.AddWithValue("@Angle", SearchData(SelectedModelIndex).날개각도)
        LDR = cmd.ExecuteReader
        SPNo = 0
        Do Until LDR.Read = False
            DATA_READ_DB(LDR, "CNT", SPNo)
        Loop
        LDR.Close()

        If SPNo > 0 Then
            ' Rows skipped through NextRec do not advance SPNo, so trailing slots can stay at
            ' their default with no SplineData. Callers must tolerate those empty entries.
            ReDim SplineData_Direct(0 To SPNo - 1)

            SQL = "SELECT * " & " FROM 정보목록   "
            SQL = SQL & "WHERE FanType = ? "
            SQL = SQL & "  AND (사용유무 = 1 or AMCA_NO_성능 <> '')  "
            SQL = SQL & "  AND MODEL = ?"
            If INCLUDE_ANGLE = False Then SQL = SQL & "  AND 날개각도 <> ?"
            ' Rows come back by ascending angle, so filled slots follow that order.
            SQL = SQL & "  ORDER BY [MODEL],날개각도 "
            cmd = New System.Data.OleDb.OleDbCommand(SQL, CNN)
            cmd.Parameters.AddWithValue("@FanType", CurFanInfo.FanNo)
            cmd.Parameters.AddWithValue("@Model", SearchData(SelectedModelIndex).Model)
            If INCLUDE_ANGLE = False Then cmd.Parameters.AddWithValue("@Angle", SearchData(SelectedModelIndex).날개각도)
            LDR = cmd.ExecuteReader
            SPNo = 0
            Dim InputAngle, BladeWidth, SearchRPM, SearchModelNo As Double
            Do Until LDR.Read = False
                DATA_READ_DB(LDR, "날개각도", InputAngle)
                If SearchData(SelectedModelIndex).날개각도 = InputAngle And INCLUDE_ANGLE = False Then GoTo NextRec

                DATA_READ_DB(LDR, "MODEL", SearchModelNo)
                DATA_READ_DB(LDR, "NO", FanNo)
                DATA_READ_DB(LDR, "날개경", BladeWidth)
                DATA_READ_DB(LDR, "X", OP_Q)
                DATA_READ_DB(LDR, "Y", OP_Ps)
                DATA_READ_DB(LDR, "SearchRPM", SearchRPM)
                AmcaNo = ""
                MotorAmcaNo = ""
                If BASICINFO.NONE_AMCA = 0 Then
                    DATA_READ_DB(LDR, "AMCA_NO_성능", AmcaNo)
                    If AmcaNo <> "" Then

                        AMCA_MASTER_OPEN(AmcaNo)
                        ' The AMCA master RPM replaces the database SearchRPM as the base speed
                        ' for scaling.
                        SearchRPM = Val(AMCA_마스터(0).RPM)
                        AMCA_성능_M.AMCA_NO = AmcaNo
                    Else
                        AMCA_성능_M.AMCA_NO = ""
                    End If
                End If
                If InputAngle = 30 Then
                    InputAngle = InputAngle
                End If
                ' Holds the RPM of the matching FAN_DIRECTION_MOTOR_REC entry, not an angle. -1
                ' means no entry matched, and the row is then skipped.
                Dim AMCA_ANGLE As Double = -1
                ' An entry matches on fan type, model, the Hz in cboMotorCycle, pole count and
                ' blade angle. The first match wins.
                For II = 0 To FAN_DIRECTION_MOTOR_REC.GetUpperBound(0)
                    If FAN_DIRECTION_MOTOR_REC(II).FanType = CurFanInfo.FanNo Then
                        If FAN_DIRECTION_MOTOR_REC(II).Model <> SearchData(SelectedModelIndex).Model Then GoTo NEXTFOR
                        If FAN_DIRECTION_MOTOR_REC(II).HZ <> Val(M_Frm.cboMotorCycle.Text) Then GoTo NEXTFOR
                        If FAN_DIRECTION_MOTOR_REC(II).POLE = SearchData(SelectedModelIndex).MotorP Then
                            If FAN_DIRECTION_MOTOR_REC(II).날개각도 <> InputAngle Then GoTo NEXTFOR
                            AMCA_ANGLE = FAN_DIRECTION_MOTOR_REC(II).RPM
                            SplineData_Direct(SPNo).MotorP = FAN_DIRECTION_MOTOR_REC(II).POLE
                            SplineData_Direct(SPNo).RPM = FAN_DIRECTION_MOTOR_REC(II).RPM
                            SplineData_Direct(SPNo).ANGLE = InputAngle
                            Exit For
                        End If
                    End If
NEXTFOR:
                Next II

                If AMCA_ANGLE = -1 Then GoTo NextRec
                ' SplineData is read right after this call and sized from it, so GetBaseSPLINE
                ' must leave it filled.
                GetBaseSPLINE(CurFanInfo.FanNo, FanNo, MODEL_NO, "", -1)
                ReDim SplineData_Direct(SPNo).SplineData(SplineData.GetUpperBound(0))
                Dim R As Integer
                ' When NONE_AMCA is nonzero, AMCA_성능_M.AMCA_NO is not touched in this loop, so
                ' this test sees whatever value was left from earlier.
                If AMCA_성능_M.AMCA_NO <> "" Then
                    For R = 0 To SplineData.GetUpperBound(0)
                        ' Rounding happens before the fan-law scaling, so scaled values carry the
                        ' rounding error. For example, a 정압 of 1000 becomes Round(101.9716, 1) =
                        ' 102.0.
                        SplineData(R).풍량 = Math.Round(SplineData(R).풍량 * 60, 1)
                        SplineData(R).정압 = Math.Round(SplineData(R).정압 * 0.1019716, 1)
                        SplineData(R).축동력 = Math.Round(SplineData(R).축동력 / 1000, 1)
                        ' Applied after rounding: flow is doubled and 3 is added to pressure, but
                        ' only for "양흡입x2" with FanImageNo of 1 or less.
                        If CurFanInfo.FanDetailName = "양흡입x2" Then
                            If CurFanInfo.FanImageNo <= 1 Then
                                SplineData(R).풍량 = SplineData(R).풍량 * 2
                                SplineData(R).정압 = SplineData(R).정압 + 3
                            End If
                        End If
                    Next R
                End If
                For R = 0 To SplineData.GetUpperBound(0)
                    ' These are the fan laws with ratio = AMCA_ANGLE / SearchRPM: flow scales by
                    ' the ratio, pressure by its square and power by its cube. For example, 1800 /
                    ' 1200 = 1.5 gives flow x1.5, pressure x2.25 and power x3.375. A SearchRPM of
                    ' 0 gives Infinity or NaN, not an error.
                    SplineData_Direct(SPNo).SplineData(R).축동력 = SplineData(R).축동력 * (AMCA_ANGLE / SearchRPM) ^ 3
                    ' The unit ratios apply to flow and pressure only; power is never rescaled.
                    ' Only element 0 of 풍량단위비율 is used.
                    If RESULTINFO.cbUnitPrint Then
                        SplineData_Direct(SPNo).SplineData(R).풍량 = SplineData(R).풍량 * (AMCA_ANGLE / SearchRPM) * 풍량단위비율(0)
                        SplineData_Direct(SPNo).SplineData(R).정압 = SplineData(R).정압 * (AMCA_ANGLE / SearchRPM) ^ 2 * 정압단위비율

                    Else
                        SplineData_Direct(SPNo).SplineData(R).풍량 = SplineData(R).풍량 * (AMCA_ANGLE / SearchRPM)
                        SplineData_Direct(SPNo).SplineData(R).정압 = SplineData(R).정압 * (AMCA_ANGLE / SearchRPM) ^ 2
                    End If

                Next R

                Dim ePT As Double
                If SplineData_Direct(SPNo).ANGLE = SearchData(SelectedModelIndex).날개각도 Then
                    ETAT = getCurvePt__1(RESULTINFO.풍량, SplineData_Direct(SPNo).SplineData, 0)
                    ETAT = 0
                    ' Samples the curve every 0.5 flow units from the first point to the last. If
                    ' the first flow exceeds the last, the loop does not run and ETAT stays 0.
                    For I As Double = SplineData_Direct(SPNo).SplineData(0).풍량 To SplineData_Direct(SPNo).SplineData(SplineData_Direct(SPNo).SplineData.GetUpperBound(0)).풍량 Step 0.5
                        ePT = getCurvePt__1(I, SplineData_Direct(SPNo).SplineData, 0)
                        If ETAT < ePT Then ETAT = ePT
                    Next
                End If
                SPNo = SPNo + 1
NextRec:
            Loop

            LDR.Close()
        End If
        Return ETAT

    End Function
    ''' <summary>
    ''' Uses only the first row for the selected angle. It builds three curves at 90%, 100% and 110%
    ''' of the selected speed and returns the peak of index 0 on the middle one.
    ''' </summary>
    Public Function READ_CURVE_AIRFOIL_SIROCO(Optional ByVal INCLUDE_ANGLE As Boolean = False) As Double
        Dim 축동력단위비율 As Double
        Dim ETAT As Double = 0
        Dim OP_Q, OP_Ps, OP_Rpm, OP_ETAT As Double
        Dim AmcaNo, MotorAmcaNo As String
        Dim 날개각도 As String
        AmcaNo = ""
        MotorAmcaNo = ""

        SplineData_Direct = Nothing
        Dim FanNo As Integer
        Dim MODEL_NO As Integer

        Dim LDR As System.Data.OleDb.OleDbDataReader
        Dim SPNo As Integer
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim SQL As String
        SQL = "SELECT COUNT(*) AS CNT " & " FROM 정보목록   "
        SQL = SQL & "WHERE FanType = ? "
        SQL = SQL & "  AND (사용유무 = 1 or AMCA_NO_성능 <> '')  "
        SQL = SQL & "  AND MODEL = ?"
        SQL = SQL & "  and 날개각도 = ?"
        cmd = New System.Data.OleDb.OleDbCommand(SQL, CNN)
        cmd.Parameters.AddWithValue("@FanType", CurFanInfo.FanNo)
        cmd.Parameters.AddWithValue("@Model", SearchData(SelectedModelIndex).Model)
        cmd.Parameters.AddWithValue("@Angle", SearchData(SelectedModelIndex).날개각도)
        LDR = cmd.ExecuteReader
        SPNo = 0
        Do Until LDR.Read = False
            DATA_READ_DB(LDR, "CNT", SPNo)
        Loop
        LDR.Close()

        If SPNo > 0 Then
            ReDim SplineData_Direct(0 To SPNo - 1)

            SQL = "SELECT * " & " FROM 정보목록   "
            SQL = SQL & "WHERE FanType = ? "
            SQL = SQL & "  AND (사용유무 = 1 or AMCA_NO_성능 <> '')  "
            SQL = SQL & "  AND MODEL = ?"
            SQL = SQL & "  and 날개각도 = ?"
            SQL = SQL & "  ORDER BY [MODEL]"
            cmd = New System.Data.OleDb.OleDbCommand(SQL, CNN)
            cmd.Parameters.AddWithValue("@FanType", CurFanInfo.FanNo)
            cmd.Parameters.AddWithValue("@Model", SearchData(SelectedModelIndex).Model)
            cmd.Parameters.AddWithValue("@Angle", SearchData(SelectedModelIndex).날개각도)
            LDR = cmd.ExecuteReader
            SPNo = 1
            Dim InputAngle, BladeWidth, SearchRPM, SearchModelNo As Double
            ' Exactly three slots are used whatever the count, which replaces the sizing above.
            ReDim SplineData_Direct(0 To 2)
            If LDR.Read Then

                DATA_READ_DB(LDR, "MODEL", SearchModelNo)
                DATA_READ_DB(LDR, "NO", FanNo)
                DATA_READ_DB(LDR, "날개경", BladeWidth)
                DATA_READ_DB(LDR, "X", OP_Q)
                DATA_READ_DB(LDR, "Y", OP_Ps)
                DATA_READ_DB(LDR, "SearchRPM", SearchRPM)
                AmcaNo = ""
                MotorAmcaNo = ""
                If BASICINFO.NONE_AMCA = 0 Then
                    DATA_READ_DB(LDR, "AMCA_NO_성능", AmcaNo)
                    If AmcaNo <> "" Then

                        AMCA_MASTER_OPEN(AmcaNo)
                        AMCA_성능_M = AMCA_마스터(0)
                        SearchRPM = Val(AMCA_성능_M.RPM)

                        AMCA_SEARCH_OPEN(AmcaNo)
                    Else

                        AMCA_성능_M.AMCA_NO = ""
                    End If
                End If
                GetBaseSPLINE(CurFanInfo.FanNo, FanNo, MODEL_NO, "", -1)

                ReDim SplineData_Direct(0).SplineData(SplineData.GetUpperBound(0))
                ReDim SplineData_Direct(1).SplineData(SplineData.GetUpperBound(0))
                ReDim SplineData_Direct(2).SplineData(SplineData.GetUpperBound(0))
                ''실제 출력하는 디비상에 특정 날개각도와 회전수로 출력은 RPM을 검색 하여 보간
                Dim APP_TMP_RPM(2), AMCA_CALC_EFF As Double
                Dim AMCA_CAL As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
                ' With 회전수 = 1750, the speeds are 1575, 1750 and 1925.
                APP_TMP_RPM(0) = _J_DATA_DEFINE.MY_ROUND(SearchData(SelectedModelIndex).회전수 * 0.9, 0)
                APP_TMP_RPM(1) = SearchData(SelectedModelIndex).회전수
                APP_TMP_RPM(2) = _J_DATA_DEFINE.MY_ROUND(SearchData(SelectedModelIndex).회전수 * 1.1, 0)
                Dim DynamicHead As Double
                ' SplineData is rewritten on every pass of I, so after this branch it holds the
                ' 110% curve.
                If AmcaNo <> "" Then
                    For I = 0 To 2
                        SplineData_Direct(I).RPM = APP_TMP_RPM(I)
                        ' Each of the three curves gets the same marker lists from the master
                        ' record. Splitting an empty string gives one empty element.
                        SplineData_Direct(I).효율표시포인트 = AMCA_성능_M.효율표시포인트.Split(",")
                        SplineData_Direct(I).효율표시_PT = AMCA_성능_M.효율표시_PT.Split(",")
                        For R = 0 To SplineData.GetUpperBound(0)
                            AMCA_CAL = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, APP_TMP_RPM(I), BladeWidth, R)
                            SplineData(R).풍량 = Math.Round(AMCA_CAL.Q * 60, 1)
                            SplineData(R).정압 = Math.Round(AMCA_CAL.Ps * 0.1019716, 1)
                            SplineData(R).축동력 = Math.Round(AMCA_CAL.BKw, 3)
                            SplineData(R).효율 = Math.Round(AMCA_CAL.etat, 2)

                            SplineData_Direct(I).SplineData(R).풍량 = SplineData(R).풍량
                            SplineData_Direct(I).SplineData(R).정압 = SplineData(R).정압
                            SplineData_Direct(I).SplineData(R).축동력 = SplineData(R).축동력
                            SplineData_Direct(I).SplineData(R).효율 = SplineData(R).효율
                            ' Conversion happens after copying, so SplineData keeps unconverted
                            ' values.
                            If RESULTINFO.cbUnitPrint Then
                                SplineData_Direct(I).SplineData(R).풍량 = SplineData(R).풍량 * 풍량단위비율(0)
                                SplineData_Direct(I).SplineData(R).정압 = SplineData(R).정압 * 정압단위비율
                            End If
                        Next
                    Next

                Else
                    ' This first rescales the base curve from SearchRPM to the selected speed.
                    ' Efficiency is Q x head / 6120 / power x 100; for example, 600 x 61.2 / 6120
                    ' / 10 x 100 = 60. Zero power gives Infinity or NaN.
                    For R = 0 To SplineData.GetUpperBound(0)
                        SplineData(R).풍량 = SplineData(R).풍량 * SearchData(SelectedModelIndex).회전수 / SearchRPM
                        SplineData(R).정압 = SplineData(R).정압 * (SearchData(SelectedModelIndex).회전수 / SearchRPM) ^ 2
                        SplineData(R).축동력 = SplineData(R).축동력 * (SearchData(SelectedModelIndex).회전수 / SearchRPM) ^ 3

                        DynamicHead = SplineData(R).정압 + CalcDynamicPress(SplineData(R).풍량, OP_Q, OP_Ps)
                        SplineData(R).효율 = SplineData(R).풍량 * DynamicHead / 6120 / SplineData(R).축동력 * 100
                    Next
                    AMCA_CALC_EFF = 0
                    Dim MAX_ETA_PTR As Double

                    ' Finds the flow MAX_ETA_PTR where index 2 peaks, sampled every 0.1 and
                    ' rounded to one digit. If no sample exceeds 0, MAX_ETA_PTR stays 0.
                    For Q = SplineData(0).풍량 To SplineData(SplineData.GetUpperBound(0)).풍량 Step 0.1
                        DynamicHead = getCurvePt__1(Q, SplineData, 2)
                        If AMCA_CALC_EFF < DynamicHead Then AMCA_CALC_EFF = DynamicHead : MAX_ETA_PTR = _J_DATA_DEFINE.MY_ROUND(Q, 1)
                    Next
                    For I = 0 To 2
                        SplineData_Direct(I).RPM = APP_TMP_RPM(I)
                        SplineData_Direct(I).효율표시_PT = Nothing
                        For R = 0 To SplineData.GetUpperBound(0)
                            ' For I = 1 the ratio is 1, so the middle curve equals the
                            ' selected-speed curve.
                            SplineData_Direct(I).SplineData(R).풍량 = SplineData(R).풍량 * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수)
                            SplineData_Direct(I).SplineData(R).정압 = SplineData(R).정압 * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수) ^ 2
                            SplineData_Direct(I).SplineData(R).축동력 = SplineData(R).축동력 * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수) ^ 3
                            DynamicHead = SplineData_Direct(I).SplineData(R).정압 + CalcDynamicPress(SplineData_Direct(I).SplineData(R).풍량, OP_Q, OP_Ps)
                            SplineData(R).효율 = SplineData_Direct(I).SplineData(R).풍량 * DynamicHead / 6120 / SplineData_Direct(I).SplineData(R).축동력 * 100
                            SplineData_Direct(I).SplineData(R).효율 = SplineData(R).효율
                            ' Efficiency is computed before this conversion, so it always uses
                            ' unconverted flow and pressure.
                            If RESULTINFO.cbUnitPrint Then
                                SplineData_Direct(I).SplineData(R).풍량 = SplineData_Direct(I).SplineData(R).풍량 * 풍량단위비율(0)
                                SplineData_Direct(I).SplineData(R).정압 = SplineData_Direct(I).SplineData(R).정압 * 정압단위비율
                            End If
                        Next
                        ' There are four markers: start, midway between start and the scaled peak,
                        ' the scaled peak, and end. For example, with start 100, peak 300, end 600
                        ' and ratio 1, they are 100, 200, 300 and 600.
                        ReDim SplineData_Direct(I).효율표시포인트(0 To 3)
                        ReDim SplineData_Direct(I).효율표시_PT_DISP(0 To 3)
                        SplineData_Direct(I).효율표시포인트(0) = SplineData_Direct(I).SplineData(0).풍량
                        SplineData_Direct(I).효율표시포인트(1) = (SplineData_Direct(I).SplineData(0).풍량 + MAX_ETA_PTR * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수)) / 2
                        SplineData_Direct(I).효율표시포인트(2) = MAX_ETA_PTR * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수)
                        SplineData_Direct(I).효율표시포인트(3) = SplineData_Direct(I).SplineData(SplineData_Direct(I).SplineData.GetUpperBound(0)).풍량
                        ' If 1.6 times the left gap is less than the right gap, five markers
                        ' replace the peak marker, with two points at thirds between the midpoint
                        ' and the end. In the example, 160 < 300, giving 100, 200, 333.33, 466.67
                        ' and 600.
                        If (CDbl(SplineData_Direct(I).효율표시포인트(1)) - CDbl(SplineData_Direct(I).효율표시포인트(0))) * 1.6 < CDbl(SplineData_Direct(I).효율표시포인트(3)) - CDbl(SplineData_Direct(I).효율표시포인트(2)) Then
                            ReDim SplineData_Direct(I).효율표시포인트(0 To 4)
                            ReDim SplineData_Direct(I).효율표시_PT_DISP(0 To 4)
                            SplineData_Direct(I).효율표시포인트(0) = SplineData_Direct(I).SplineData(0).풍량
                            SplineData_Direct(I).효율표시포인트(1) = (SplineData_Direct(I).SplineData(0).풍량 + MAX_ETA_PTR * (APP_TMP_RPM(I) / SearchData(SelectedModelIndex).회전수)) / 2
                            SplineData_Direct(I).효율표시포인트(4) = SplineData_Direct(I).SplineData(SplineData_Direct(I).SplineData.GetUpperBound(0)).풍량
                            SplineData_Direct(I).효율표시포인트(2) = CDbl(SplineData_Direct(I).효율표시포인트(4) - CDbl(SplineData_Direct(I).효율표시포인트(1))) / 3 + CDbl(SplineData_Direct(I).효율표시포인트(1))
                            SplineData_Direct(I).효율표시포인트(3) = CDbl(SplineData_Direct(I).효율표시포인트(4) - CDbl(SplineData_Direct(I).효율표시포인트(1))) * 2 / 3 + CDbl(SplineData_Direct(I).효율표시포인트(1))

                        End If
                        ' The bound comes from 효율표시_PT_DISP, so it and 효율표시포인트 must always be
                        ' resized together. The first marker goes through MY_ROUND_UP and the last
                        ' through MY_ROUND_DOWN.
                        For R = 0 To SplineData_Direct(I).효율표시_PT_DISP.GetUpperBound(0)
                            If R = 0 Then
                                SplineData_Direct(I).효율표시포인트(R) = _J_DATA_DEFINE.MY_ROUND_UP(SplineData_Direct(I).효율표시포인트(R), 2)
                            ElseIf R = SplineData_Direct(I).효율표시_PT_DISP.GetUpperBound(0) Then
                                SplineData_Direct(I).효율표시포인트(R) = _J_DATA_DEFINE.MY_ROUND_DOWN(SplineData_Direct(I).효율표시포인트(R), 2)
                            Else
                                SplineData_Direct(I).효율표시포인트(R) = _J_DATA_DEFINE.MY_ROUND(SplineData_Direct(I).효율표시포인트(R), 2)
                            End If
                            ' The displayed value is the index-2 curve value at the marker flow,
                            ' rounded to one digit.
                            SplineData_Direct(I).효율표시_PT_DISP(R) = _J_DATA_DEFINE.MY_ROUND(getCurvePt__1(SplineData_Direct(I).효율표시포인트(R), SplineData_Direct(I).SplineData, 2), 1)
                        Next
                    Next
                End If

                ' The result is taken from the middle curve, at the selected speed.
                SPNo = 1
                For Q = SplineData_Direct(SPNo).SplineData(0).풍량 To SplineData_Direct(SPNo).SplineData(SplineData_Direct(SPNo).SplineData.GetUpperBound(0)).풍량 Step 0.1
                    Dim PT As Double
                    PT = getCurvePt__1(Q, SplineData_Direct(SPNo).SplineData, 0)
                    If ETAT < PT Then ETAT = PT

                Next

            End If

            ' The reader is opened only when the count is above 0, so it is closed only here.
            LDR.Close()
        End If
        Return ETAT


    End Function

    Public Class NetworkDrive

        ''' <summary>
        ''' This structure holds
        ''' the network information.
        ''' </summary>
        ''' <remarks>
        ''' The fields in this structure match those specified by
        ''' Microsoft within the MS Platform SDK tools for the
        ''' WNetAddConnection2A method.
        ''' </remarks>     
        Private Structure structNetResource

            Public iScope As Integer
            Public iType As Integer
            Public iDisplayType As Integer
            Public iUsage As Integer
            Public sLocalName As String
            Public sRemoteName As String
            Public sComment As String
            Public sProvider As String

        End Structure

        ''' <summary>
        ''' This DllImport is required to begin the process
        ''' of adding a Network connection to the system.
        ''' </summary>     
        <DllImport("mpr.dll", EntryPoint:="WNetAddConnection2A")>
        Private Shared Function WNetAddConnection2A(ByRef pstNetRes As structNetResource,
                                                    ByVal psPassword As String,
                                                    ByVal psUsername As String,
                                                    ByVal piFlags As Integer) As Integer
        End Function

        ''' <summary>
        ''' This DllImport is required to remove a
        ''' Network connection from the system.
        ''' </summary>
        <DllImport("mpr.dll", EntryPoint:="WNetCancelConnection2A")>
        Private Shared Function WNetCancelConnection2A(ByVal psName As String,
                                                       ByVal piFlags As Integer,
                                                       ByVal pfForce As Integer) As Integer
        End Function

        ''' <summary>
        ''' This DllImport is required to display the
        ''' user-interface dialog box for working with
        ''' Network connections.
        ''' </summary>
        <DllImport("mpr.dll", EntryPoint:="WNetConnectionDialog")>
        Private Shared Function WNetConnectionDialog(ByVal phWnd As Integer,
                                                     ByVal piType As Integer) As Integer
        End Function

        ''' <summary>
        ''' This DllImport is required to display the
        ''' user-interface dialog box for removing
        ''' Network connections.
        ''' </summary>
        <DllImport("mpr.dll", EntryPoint:="WNetDisconnectDialog")>
        Private Shared Function WNetDisconnectDialog(ByVal phWnd As Integer,
                                                     ByVal piType As Integer) As Integer
        End Function

        ''' <summary>
        ''' This DllImport is required to restore previously
        ''' failed Network connections to the system.
        ''' </summary>
        <DllImport("mpr.dll", EntryPoint:="WNetRestoreConnectionW")>
        Private Shared Function WNetRestoreConnectionW(ByVal phWnd As Integer,
                                                       ByVal psLocalDrive As String) As Integer
        End Function

#Region "  Enums  "

        ' Network Resource Scope
        Private Const RESOURCETYPE_DISK As Integer = 1

        ' Display dialog type.
        Private Const CONNECT_INTERACTIVE As Integer = 8
        Private Const CONNECT_PROMPT As Integer = 16

        ' Network connection options
        Private Const CONNECT_UPDATE_PROFILE As Integer = 1
        Private Const CONNECT_REDIRECT As Integer = 128
        Private Const CONNECT_COMMANDLINE As Integer = 2048
        Private Const CONNECT_CMD_SAVECRED As Integer = 4096

#End Region

#Region "  Properties  "

        ''' <summary>
        ''' Gets or sets a property stating that
        ''' credentials should be saved.
        ''' </summary>
        ''' <remarks>
        ''' PLEASE NOTE that if you are getting *restore* errors
        ''' when the machine is restarted then you need to ensure
        ''' that this is set to false (the default).
        ''' </remarks>
        Public Property SaveCredentials As Boolean
            Get
                Return lf_SaveCredentials
            End Get
            Set(value As Boolean)
                lf_SaveCredentials = value
            End Set
        End Property
        Private lf_SaveCredentials As Boolean = False

        ''' <summary>
        ''' Gets or sets a property stating if the 
        ''' Network drive should persist.  Set it to True 
        ''' for a permanent Network drive.
        ''' </summary>
        Public Property Persistent As Boolean
            Get
                Return lf_Persistent
            End Get
            Set(value As Boolean)
                lf_Persistent = value
            End Set
        End Property
        Private lf_Persistent As Boolean = False

        ''' <summary>
        ''' Gets or sets a property stating if, upon
        ''' connecting the Network connection, if an
        ''' existing Network connection should be disconnected.
        ''' </summary>
        Public Property Force As Boolean
            Get
                Return lf_Force
            End Get
            Set(value As Boolean)
                lf_Force = value
            End Set
        End Property
        Private lf_Force As Boolean = False

        ''' <summary>
        ''' Gets or sets a property that determines if
        ''' the Network should be created with prompting.
        ''' </summary>
        Public Property PromptForCredentials As Boolean
            Get
                Return ls_PromptForCredentials
            End Get
            Set(value As Boolean)
                ls_PromptForCredentials = value
            End Set
        End Property
        Private ls_PromptForCredentials As Boolean = False

        ''' <summary>
        ''' Gets or sets the drive letter for the connection.
        ''' </summary>
        Public Property LocalDrive As String
            Get
                Return ls_Drive
            End Get
            Set(value As String)
                ' Only the first character is kept: "Z:\share" becomes "Z:" and "" stays "".
                ' Nothing throws on .Length.
                If value.Length >= 1 Then
                    ls_Drive = value.Substring(0, 1) & ":"
                Else
                    ls_Drive = ""
                End If
            End Set
        End Property
        Private ls_Drive As String = "s:"

        ''' <summary>
        ''' Gets or sets the UNC of the share.
        ''' </summary>
        Public Property ShareName As String
            Get
                Return ls_ShareName
            End Get
            Set(value As String)
                ls_ShareName = value
            End Set
        End Property
        Private ls_ShareName As String = "\\Computer\C$"

#End Region

#Region "  Public Methods  "

        ''' <summary>
        ''' Maps the LocalDrive as a Network drive to the ShareName
        ''' using the default credentials of the user currently logged
        ''' on to the system.
        ''' </summary>
        Public Sub MapDrive()
            zMapDrive(Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Maps the LocalDrive as a Network drive to the ShareName
        ''' using the default credentials of the user currently logged
        ''' on to the system and connects with the default password
        ''' supplied in the Password parameter.  Empty or Null passwords
        ''' will use the stored password, if it exists.
        ''' </summary>
        Public Sub MapDrive(ByVal Password As String)
            zMapDrive(Nothing, Password)
        End Sub

        ''' <summary>
        ''' Maps the LocalDrive as a Network drive to the ShareName
        ''' using the Username and Password
        ''' supplied in the Password parameters.  Empty or Null passwords
        ''' will use the stored password, if it exists.
        ''' </summary>
        Public Sub MapDrive(ByVal Username As String, ByVal Password As String)
            zMapDrive(Username, Password)
        End Sub

        ''' <summary>
        ''' Disconnects the LocalDrive from the specified ShareName.
        ''' </summary>
        Public Sub UnMapDrive()
            ' The Force setting decides whether open files block the disconnect.
            zUnMapDrive(lf_Force)
        End Sub

        ''' <summary>
        ''' Reconnects mapped drives.
        ''' </summary>
        Public Sub RestoreDrives()
            zRestoreDrive()
        End Sub

        ''' <summary>
        ''' Shows the Connect dialog boxes for Network drives.
        ''' </summary>
        Public Sub ShowConnectDialog(ByVal ParentForm As Form)
            zDisplayDialog(ParentForm, 1)
        End Sub

        ''' <summary>
        ''' Shows the Disconnect dialog boxes for Network drives.
        ''' </summary>
        Public Sub ShowDisconnectDialog(ByVal ParentForm As Form)
            zDisplayDialog(ParentForm, 2)
        End Sub

#End Region

#Region "  Helper Methods  "

        ''' <summary>
        ''' Attempts to map a Network Drive
        ''' </summary>
        ''' <remarks>
        ''' Effectively the MapDrive root.
        ''' </remarks>
        Private Sub zMapDrive(ByVal psUsername As String, ByVal psPassword As String)

            ' Any error, including the Win32Exception thrown below, lands at L1. L1 unmaps twice
            ' and retries once, and a failed retry raises a Win32Exception to the caller.
            On Error GoTo L1

            Dim loNetRes As structNetResource
            Dim liResult As Integer

            ' This structure specifies the type of resource
            ' to connect. We will work with Disk and Share
            ' objects exclusively. Not Printers or other
            ' objects supported by Network.

            With loNetRes
                .iScope = 2 ' RESOURCE_GLOBALNET
                .iType = 1 ' RESOURCETYPE_DISK
                .iDisplayType = 3 ' RESOURCEDISPLAYTYPE_DIRECTORY
                .iUsage = 1 ' RESOURCEUSAGE_CONNECTABLE
                .sRemoteName = ls_ShareName
                .sLocalName = ls_Drive
            End With

            ' liResult holds values indicating if the 
            ' Network was created (value is 0) or if the
            ' Network was not created (value greater than 0).        
            ' An error will be generated if the Network is
            ' not created, so trap for this condition.

            Dim liFlags As Integer = 0

            ' Each flag is a separate bit added at most once, so addition acts as Or. With all
            ' three options set, 4096 + 1 + 8 + 16 = 4121.
            If Me.lf_SaveCredentials Then
                liFlags += Me.CONNECT_CMD_SAVECRED
            End If

            If Me.lf_Persistent Then
                liFlags += Me.CONNECT_UPDATE_PROFILE
            End If

            If Me.ls_PromptForCredentials Then
                liFlags += Me.CONNECT_INTERACTIVE + Me.CONNECT_PROMPT
            End If

            ' "" = Nothing is True in VB, so both empty and Nothing strings reach the API as
            ' Nothing.
            If psUsername = "" Then
                psUsername = Nothing
            End If

            If psPassword = "" Then
                psPassword = Nothing
            End If

            If Me.lf_Force Then
                ' After this line L0 is the active handler, not L1, so a failed forced unmap is
                ' ignored.
                On Error GoTo L0
                Me.zUnMapDrive(True)
L0:
                'Ignored.
                If Err.Number <> 0 Then
                End If
                On Error GoTo -1
                On Error GoTo L1
            End If

            ' The A entry point takes ANSI strings, which matches the default DllImport string
            ' marshalling.
            liResult = WNetAddConnection2A(loNetRes, psPassword, psUsername, liFlags)

            ' Raise an error if the connection failed.
            If liResult > 0 Then
                Throw New Win32Exception(liResult)
            End If

L1:
            If Err.Number <> 0 Then
                ' Unmap and try again.
                Me.zUnMapDrive(True)
                Me.zUnMapDrive(True)
                liResult = WNetAddConnection2A(loNetRes, psPassword, psUsername, liFlags)
                If liResult > 0 Then
                    Throw New Win32Exception(liResult)
                End If
            End If

        End Sub

        ''' <summary>
        ''' Disconnect the Network.
        ''' </summary>
        ''' <remarks>
        ''' Effectively, the UNMap drive root.
        ''' </remarks>
        Public Sub zUnMapDrive(ByVal pfForce As Boolean)
            Dim liResult As Integer
            Dim liFlags As Integer = 0
            If Me.lf_Persistent Then
                liFlags += Me.CONNECT_UPDATE_PROFILE
            End If
            ' Persistent also removes the mapping from the profile. Convert.ToInt32 turns True
            ' into 1. The result is ignored, so unmapping never raises.
            liResult = WNetCancelConnection2A(Me.ls_Drive, liFlags, System.Convert.ToInt32(pfForce))
            If liResult > 0 Then
            End If

        End Sub

        ''' <summary>
        ''' Restores previously failed Network connections to the system.
        ''' </summary>
        Private Sub zRestoreDrive()
            Dim liResult As Integer
            ' Only Nothing is passed for the drive, so no string goes to this wide-character entry
            ' point.
            liResult = WNetRestoreConnectionW(0, Nothing)
            If liResult > 0 Then
                Throw New Win32Exception(liResult)
            End If
        End Sub

        ''' <summary>
        ''' Shows one of the Network dialog boxes provided by the
        ''' operating system.
        ''' </summary>
        Private Sub zDisplayDialog(ByVal poParentForm As Form, ByVal piDialog As Integer)
            Dim liResult As Integer = -1
            Dim liHwnd As Integer = 0
            Dim liFlag As Integer = 0
            If poParentForm IsNot Nothing Then liHwnd = poParentForm.Handle.ToInt32()
            If piDialog = 1 Then
                liResult = WNetConnectionDialog(liHwnd, RESOURCETYPE_DISK)
            ElseIf piDialog = 2 Then
                liResult = WNetDisconnectDialog(liHwnd, RESOURCETYPE_DISK)
            End If
            ' Only positive results throw. A piDialog other than 1 or 2 leaves -1, so nothing is
            ' shown and nothing is raised.
            If liResult > 0 Then
                Throw New Win32Exception(liResult)
            End If
            ' Brings the parent back to the front after the system dialog closes.
            If poParentForm IsNot Nothing Then poParentForm.BringToFront()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Unsized arrays; they stay Nothing until ReDim gives them bounds.
    ''' </summary>
    Public FAN_DIRECTION_MOTOR_REC() As FAN_DIRECTION_MOTOR_RECORD
    Partial Public Class _LOAD_LIST_PROPERTY
        Public PROPERTY_LIST() As String
        Public PRO_LIST() As String
        Public PRO_FORMAT() As String

    End Class

    ''' <summary>
    ''' Sends a mail from FROM_ADDR through the SMTP server HOST:PORT. TO_ADDR and ATTACH are each
    ''' one string or an array of them (ATTACH may be Nothing); PASSWORD, when given, logs in as
    ''' FROM_ADDR. Returns "" when sent, else the error text.
    ''' </summary>
    Public Function Mail_Send(ByVal FROM_ADDR As String, ByVal TO_ADDR As Object, ByVal SUBJECT As String, ByVal BODY As String, ByVal ATTACH As Object, ByVal HOST As String, ByVal PORT As String, ByVal PASSWORD As String) As String
        Try
            Dim MAIL As New System.Net.Mail.MailMessage()
            MAIL.From = New System.Net.Mail.MailAddress(FROM_ADDR)
            For Each ADDR As String In If(TypeOf TO_ADDR Is String, New String() {TO_ADDR}, TO_ADDR)
                If ADDR <> "" Then MAIL.To.Add(ADDR)
            Next
            If ATTACH IsNot Nothing Then
                For Each FILE_NAME As String In If(TypeOf ATTACH Is String, New String() {ATTACH}, ATTACH)
                    MAIL.Attachments.Add(New System.Net.Mail.Attachment(FILE_NAME))
                Next
            End If
            MAIL.Subject = SUBJECT
            MAIL.Body = BODY
            Dim SMTP As New System.Net.Mail.SmtpClient(HOST, Val(PORT))
            If PASSWORD <> "" Then SMTP.Credentials = New System.Net.NetworkCredential(FROM_ADDR, PASSWORD)
            SMTP.Send(MAIL)
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Fills ERP_CODE with the rows of [ERPCODE], as _ERPCODE_REC_INIT reads them.
    ''' </summary>
    Public Sub ERP_CODE_READ(ByRef ERP_CODE() As _ERPCODE)
        _J_DATA_DEFINE._ERPCODE_REC_INIT()
        ERP_CODE = _ERPCODE_REC
    End Sub

    ''' <summary>
    ''' The staff member's name without the title that may follow it (GET_직급).
    ''' </summary>
    Public Function 담당자_성명(ByVal 담당자 As String) As String
        GET_직급(담당자)
        Return Trim(담당자)
    End Function

End Module


End Namespace
