' Fan performance curves are searched for a duty point, and motor size, kW and pole data are
' looked up for the selected fan. In the search functions, a stored base curve (SplineData) is
' scaled from SEARCHRPM to NEWRPM, or a fresh curve is built from the AMCA calculation when
' AMCA_성능_M.AMCA_NO is non-empty. The requested 풍량지정 is located on that curve, and the matching
' pressure and power go into TempData while VSplineData gets the curve itself. CalcSpline then
' adds dynamic pressure and efficiencies to each point. The motor helpers query the 모터P and 모터HP
' tables through GS_금성외부만적용.CNN() and write their results into RESULTINFO and controls on M_Frm.
Imports System.Data.OleDb
Imports _Gs설정
Namespace ObnoNia
Partial Module _GS_DATA_Define


    '전동기

    '도면용 리포트 자동작성을위한 변수

    Public Function SearchSPLINE(ByVal FanTypeNo As Integer, ByVal NEWRPM As Double, ByVal SEARCHCOUNT As Integer, ByVal SEARCHRPM As Integer, ByVal X As Double, ByVal Y As Double, Optional ByVal 날개경 As Double = 0) As Boolean
        ' Any runtime error jumps to the handler at the end, which shows a message box and returns
        ' whatever m_boolSearch holds at that moment.
        On Error GoTo SearchSPLINE_Error
        Dim Point As Integer
        Dim 풍량() As Double
        Dim 정압() As Double
        Dim 축동력() As Double
        Dim 풍량S() As Double
        Dim pSolution As Double, qSolution As Double, psolution2 As Double
        Dim MULTI As Integer
        Dim m_boolSearch As Boolean = False '해를구할때만 True 아닐때 false

        If SEARCHCOUNT <= 0 Then
            SearchSPLINE = m_boolSearch
            Exit Function
        End If
        ' The curve arrays are 1-based: slots 1..SEARCHCOUNT hold points, and slot 0 stays 0.
        ReDim 풍량(SEARCHCOUNT)
        ReDim 정압(SEARCHCOUNT)
        ReDim 축동력(SEARCHCOUNT)
        ReDim 풍량S(1)
        ReDim VSplineData(SEARCHCOUNT - 1)
        MULTI = 1
        m_boolSearch = False
        If AMCA_성능_M.AMCA_NO = "" Then

            ' Pre-check against the flow limits, scaled by the RPM ratio. For example,
            ' LIMIT_풍량(0,0)=100 at SEARCHRPM 1000 and NEWRPM 1200 gives 풍량S(0)=120.
            If TempData.LIMIT_풍량 IsNot Nothing Then
                '계산된 RPM에서의 최대 한계 풍량 
                풍량S(0) = TempData.LIMIT_풍량(0, 0) * (NEWRPM / SEARCHRPM)
                풍량S(1) = TempData.LIMIT_풍량(1, 0) * (NEWRPM / SEARCHRPM)
                ' The limit check is skipped when CB유속 is checked. Otherwise a requested flow
                ' outside the limits returns False and marks TempData.정압: -1 below the lower
                ' limit, 0 above the upper limit.
                If (TempData.풍량지정 < 풍량S(0) Or TempData.풍량지정 > 풍량S(1)) And M_Frm.CB유속.Checked = False Then
                    If TempData.풍량지정 < 풍량S(0) Then
                        TempData.정압 = -1
                        '날개고정
                        Exit Function
                    ElseIf TempData.풍량지정 > 풍량S(1) Then
                        TempData.정압 = 0
                    End If
                    Exit Function
                End If
            End If


            ' Fan-law scaling with r = NEWRPM/SEARCHRPM: flow times r, pressure times r², power
            ' times r³. With r=1.2, a point of 100 / 50 / 10 becomes 120 / 72 / 17.28.
            For Point = 0 To SEARCHCOUNT - 1 '기존 데이타로드 초기화
                풍량(Point + 1) = SplineData(Point).풍량 * (NEWRPM / SEARCHRPM)
                정압(Point + 1) = SplineData(Point).정압 * ((NEWRPM / SEARCHRPM) ^ 2)
                축동력(Point + 1) = SplineData(Point).축동력 * ((NEWRPM / SEARCHRPM) ^ 3)
                ' For the "양흡입x2" detail with FanImageNo ≤ 1, flow and power are doubled and 3 is
                ' added to pressure. MULTI becomes 2 for every image number of that detail.
                If CurFanInfo.FanDetailName = "양흡입x2" Then
                    If CurFanInfo.FanImageNo <= 1 Then
                        풍량(Point + 1) *= 2
                        축동력(Point + 1) *= 2
                        정압(Point + 1) += 3
                    End If
                    MULTI = 2
                End If
                VSplineData(Point).풍량 = 풍량(Point + 1)
                VSplineData(Point).정압 = 정압(Point + 1)
                VSplineData(Point).축동력 = 축동력(Point + 1)

            Next
        Else
            ' AMCA path: points come from AMCA_성능_CACULATION at NEWRPM. Flow is Q*60, and pressure
            ' is Ps times a fixed factor, rounded to 1 decimal; power is rounded to 3 decimals.
            ReDim SplineData(AMCA_SEARCH.GetUpperBound(0) - 1)
            For Point = 0 To AMCA_SEARCH.GetUpperBound(0) - 1
                Dim amca_성능 As New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, NEWRPM, 날개경, Point)
                풍량(Point + 1) = Math.Round(amca_성능.Q * 60, 1)
                정압(Point + 1) = Math.Round(amca_성능.Ps * 0.1019716, 1)
                축동력(Point + 1) = Math.Round(amca_성능.BKw, 3)
                If CurFanInfo.FanDetailName = "양흡입x2" Then
                    If CurFanInfo.FanImageNo <= 1 Then
                        풍량(Point + 1) *= 2
                        축동력(Point + 1) *= 2
                        정압(Point + 1) += 3
                    End If
                    MULTI = 2
                End If
                VSplineData(Point).풍량 = 풍량(Point + 1)
                VSplineData(Point).정압 = 정압(Point + 1)
                VSplineData(Point).축동력 = 축동력(Point + 1)
                VSplineData(Point).전압효율 = amca_성능.전압효율
                VSplineData(Point).정압효율 = amca_성능.정압효율

                '######################################
                SplineData(Point).풍량 = 풍량(Point + 1) * NEWRPM / Val(AMCA_성능_M.RPM)
                SplineData(Point).정압 = 정압(Point + 1) * (NEWRPM / Val(AMCA_성능_M.RPM)) ^ 2
            Next
        End If
        qSolution = -1
        pSolution = -1
        psolution2 = TempData.풍량지정 * MULTI   '외부에서 변환된 풍량이 들어옴

        ' The requested flow must lie between the first and the last curve flows. Those two points
        ' are treated as the curve's lower and upper ends. If it falls outside, the function
        ' returns False without touching TempData.
        If (풍량(1) <= TempData.풍량지정) And (풍량(SEARCHCOUNT) >= TempData.풍량지정) Then
            pSolution = getCurvePt(TempData.풍량지정, 풍량, 정압)
            TempData.풍량 = TempData.풍량지정
            TempData.정압 = pSolution
            TempData.축동력 = getCurvePt(TempData.풍량지정, 풍량, 축동력)
            ' VSplineData gains total pressure and efficiencies only when the flow falls on the
            ' curve.
            Call CalcSpline(VSplineData, X, Y)
            ' For RPM_ONLY or DUCT fans, a pressure up to 2 below 정압지정 is accepted. It counts as a
            ' match only on the AMCA path, but it always updates the closest-RPM record.
            If CurFanInfo.RPM_ONLY Or CurFanInfo.FanTypeName.Contains("DUCT") Then
                If (pSolution >= TempData.정압지정 - 2 And pSolution <= TempData.정압지정) Then
                    ' LAST_DIF and LAST_RPM persist in TempData across calls, so repeated calls at
                    ' different NEWRPM keep the RPM whose pressure came closest to the target.
                    If TempData.LAST_DIF > Math.Abs(pSolution - TempData.정압지정) Then
                        TempData.LAST_DIF = Math.Abs(pSolution - TempData.정압지정)
                        TempData.LAST_RPM = NEWRPM
                    End If
                    If (AMCA_성능_M.AMCA_NO = "") = False Then
                        m_boolSearch = True
                    End If
                End If

            End If
            ' For every fan type, a pressure within 0.05 of 정압지정 counts as a match.
            If Math.Abs(pSolution - TempData.정압지정) <= 0.05 Then
                If (AMCA_성능_M.AMCA_NO = "") = False Then
                    m_boolSearch = True
                End If
                m_boolSearch = True
                If TempData.LAST_DIF > Math.Abs(pSolution - TempData.정압지정) Then
                    TempData.LAST_DIF = Math.Abs(pSolution - TempData.정압지정)
                    TempData.LAST_RPM = NEWRPM
                End If
            End If
            If m_boolSearch Then
                ' On a match on the non-AMCA path, the pressure at each of the two scaled limit
                ' flows is stored in column 1 of LIMIT_풍량.
                If (AMCA_성능_M.AMCA_NO = "") And (TempData.LIMIT_풍량 Is Nothing) = False Then
                    For Point = 0 To 1 '무조건 0과 1은 최대, 최소
                        qSolution = TempData.LIMIT_풍량(Point, 0) * (NEWRPM / SEARCHRPM)
                        TempData.LIMIT_풍량(Point, 1) = getCurvePt(qSolution, 풍량, 정압)
                    Next
                    SearchSPLINE = m_boolSearch
                    Exit Function
                Else

                    SearchSPLINE = m_boolSearch
                    Exit Function

                End If
            End If

        Else
            SearchSPLINE = False
            Exit Function
        End If
        SearchSPLINE = m_boolSearch
        Exit Function
SearchSPLINE_Error:

        If Err.Number <> 0 Then
            If Err.Number <> 0 Then
                MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description() & "]", , "SearchSPLINE")
            End If
        End If
        SearchSPLINE = m_boolSearch

    End Function


    ''' <summary>
    ''' Final-pass variant of SearchSPLINE. It has no limit pre-check and no error handler, needs a
    ''' match within 0.01, and rounds the stored pressure to 2 decimals.
    ''' </summary>
    Public Function SearchSPLINE_LAST(ByVal FanTypeNo As Integer, ByVal NEWRPM As Double, ByVal SEARCHCOUNT As Integer, ByVal SEARCHRPM As Integer, ByVal X As Double, ByVal Y As Double, Optional ByVal 날개경 As Double = 0) As Boolean
        Dim Point As Integer
        Dim 풍량(SEARCHCOUNT) As Double
        Dim 정압(SEARCHCOUNT) As Double
        Dim 축동력(SEARCHCOUNT) As Double


        Dim pSolution As Double, qSolution As Double, psolution2 As Double
        Dim MULTI As Integer

        ReDim VSplineData(SEARCHCOUNT - 1)
        MULTI = 1
        If AMCA_성능_M.AMCA_NO = "" Then


            ' Returns False at once when no base curve is loaded.
            If SplineData Is Nothing Then SearchSPLINE_LAST = False : Exit Function
            For Point = 0 To SEARCHCOUNT - 1 '기존 데이타로드 초기화
                풍량(Point + 1) = SplineData(Point).풍량 * (NEWRPM / SEARCHRPM)
                정압(Point + 1) = SplineData(Point).정압 * (NEWRPM / SEARCHRPM) ^ 2
                축동력(Point + 1) = SplineData(Point).축동력 * (NEWRPM / SEARCHRPM) ^ 3
                If CurFanInfo.FanDetailName = "양흡입x2" Then
                    If CurFanInfo.FanImageNo <= 1 Then
                        풍량(Point + 1) *= 2
                        축동력(Point + 1) *= 2
                        정압(Point + 1) += 3
                    End If
                    MULTI = 2
                End If
                VSplineData(Point).풍량 = 풍량(Point + 1)
                VSplineData(Point).정압 = 정압(Point + 1)
                VSplineData(Point).축동력 = 축동력(Point + 1)

            Next
        Else
            For Point = 0 To AMCA_SEARCH.GetUpperBound(0) - 1
                Dim amca_성능 As New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, NEWRPM, 날개경, Point, 1, -1, True)
                풍량(Point + 1) = Math.Round(amca_성능.Q * 60, 1)
                정압(Point + 1) = Math.Round(amca_성능.Ps * 0.1019716, 1)
                축동력(Point + 1) = Math.Round(amca_성능.BKw, 3)


                ' AMCA total and dynamic pressures are doubled for the "양흡입x2" case. CalcSpline
                ' later overwrites 전압 and both efficiencies whenever the flow falls on the curve.
                VSplineData(Point).전압 = Math.Round(amca_성능.Pt * 0.1019716, 1)
                VSplineData(Point).동압 = Math.Round(amca_성능.Pv * 0.1019716, 1)

                If CurFanInfo.FanDetailName = "양흡입x2" Then
                    If CurFanInfo.FanImageNo <= 1 Then
                        풍량(Point + 1) *= 2
                        축동력(Point + 1) *= 2
                        정압(Point + 1) += 3
                        VSplineData(Point).전압 = Math.Round(amca_성능.Pt * 0.1019716, 1) * 2
                        VSplineData(Point).동압 = Math.Round(amca_성능.Pv * 0.1019716, 1) * 2
                    End If
                    MULTI = 2
                End If
                VSplineData(Point).풍량 = 풍량(Point + 1)
                VSplineData(Point).정압 = 정압(Point + 1)
                VSplineData(Point).축동력 = 축동력(Point + 1)
                VSplineData(Point).전압효율 = amca_성능.전압효율
                VSplineData(Point).정압효율 = amca_성능.정압효율
            Next

        End If
        qSolution = -1
        pSolution = -1
        psolution2 = TempData.풍량지정 * MULTI   '외부에서 변환된 풍량이 들어옴
        If 풍량(1) <= TempData.풍량지정 And 풍량(SEARCHCOUNT) >= TempData.풍량지정 Then
            pSolution = getCurvePt(TempData.풍량지정, 풍량, 정압)
            TempData.풍량 = TempData.풍량지정
            TempData.정압 = MY_ROUND(pSolution, 2)
            TempData.축동력 = getCurvePt(TempData.풍량지정, 풍량, 축동력)
            Call CalcSpline(VSplineData, X, Y)
            ' Only an exact-enough pressure match returns True; every other path falls through to
            ' False.
            If Math.Abs(pSolution - TempData.정압지정) <= 0.01 Then
                SearchSPLINE_LAST = True
                Exit Function
            End If
        End If
        SearchSPLINE_LAST = False
    End Function
    ''' <summary>
    ''' Returns NEWRPM if the scaled curve passes through the BASICINFO duty point, otherwise 0. The
    ''' curve is built from SplineData alone, with no AMCA branch.
    ''' </summary>
    Public Function SearchNormalRPM(ByVal FanTypeNo As Integer, ByVal NEWRPM As Double, ByVal SEARCHCOUNT As Integer, ByVal SEARCHRPM As Integer, ByVal X As Double, ByVal Y As Double) As Double
        Dim Point As Integer
        Dim 풍량() As Double
        Dim 정압() As Double
        Dim MULTI As Integer


        ReDim 풍량(SEARCHCOUNT)
        ReDim 정압(SEARCHCOUNT)
        MULTI = 1
        For Point = 0 To SEARCHCOUNT - 1 '기존 데이타로드 초기화

            풍량(Point + 1) = SplineData(Point).풍량 * (NEWRPM / SEARCHRPM)
            정압(Point + 1) = SplineData(Point).정압 * ((NEWRPM / SEARCHRPM) ^ 2)
            If CurFanInfo.FanDetailName = "양흡입x2" Then
                If CurFanInfo.FanImageNo <= 1 Then
                    풍량(Point + 1) *= 2
                    정압(Point + 1) += 3
                End If
                MULTI = 2
            End If

        Next

        Dim 풍량_Solution As Double, 정압_Solution As Double
        풍량_Solution = -1
        정압_Solution = -1
        ' The target flow is Capacity times MULTI. MULTI is already set by the loop above, so a
        ' capacity of 300 becomes 600 for "양흡입x2".
        Dim PSolution As Double = BASICINFO.Capacity * MULTI
        ' The target pressure is the sum of discharge pressure and suction pressure.
        Dim PDSolution As Double = BASICINFO.PressureDish + BASICINFO.PressureSuct
        With BASICINFO
            ' Each segment that brackets the target flow is scanned in steps of 0.1 flow. A hit
            ' needs a flow within [target, target+2] and a pressure from GetCPoint within [target
            ' pressure, target pressure+0.5].
            For Point = 1 To SEARCHCOUNT - 1
                If (PSolution >= 풍량(Point) And PSolution <= 풍량(Point + 1)) Then
                    For 풍량_Solution = 풍량(Point) To 풍량(Point + 1) Step 0.1
                        If (풍량_Solution >= PSolution And 풍량_Solution <= PSolution + 2) Then

                            정압_Solution = GetCPoint(Point, 풍량_Solution, 풍량, 정압)
                            If (정압_Solution >= PDSolution And 정압_Solution <= PDSolution + 0.5) Then

                                SearchNormalRPM = NEWRPM
                                Exit Function
                            End If
                        End If
                    Next
                End If
            Next
        End With
        SearchNormalRPM = 0
    End Function

    ''' <summary>
    ''' X and Y are in mm. Y ≤ 0 means a round outlet of diameter X; otherwise the outlet is an X by
    ''' Y rectangle. For example, X=500 and Y=0 give Q1=11.775, so Q=117.75 gives velocity 10 and a
    ''' result of about 6.12.
    ''' </summary>
    Public Function CalcDynamicPress(ByVal Q As Double, ByVal X As Double, ByVal Y As Double) As Double
        Dim Q1 As Double, Q2 As Double
        CalcDynamicPress = 0

        With CurFanInfo
            If Y <= 0 Then
                Q1 = 0.785 * ((X / 1000) ^ 2) * 60 'm3/min
            Else
                Q1 = X / 1000 * (Y / 1000) * 60 'm3/min
            End If
            ' Q divided by area×60 gives the outlet velocity, which is then squared after division
            ' by a fixed constant.
            Q2 = Q / Q1
            CalcDynamicPress = (Q2 / 4.0414) ^ 2

        End With
    End Function
    ''' <summary>
    ''' Same formula as above, with the outlet area given directly in m².
    ''' </summary>
    Public Function CalcDynamicPress(ByVal Q As Double, ByVal area As Double) As Double
        Dim Q1 As Double, Q2 As Double
        CalcDynamicPress = 0


        Q1 = area * 60 'm3/min
        Q2 = Q / Q1
        CalcDynamicPress = (Q2 / 4.0414) ^ 2


    End Function


    ''' <summary>
    ''' Updates VSpline in place. Total pressure is static plus dynamic at each point's flow. Both
    ''' efficiencies are percentages of flow×pressure/6120 over shaft power, so a zero 축동력 gives
    ''' Infinity or NaN rather than an error.
    ''' </summary>
    Sub CalcSpline(ByRef VSpline() As 베지어스플라인정보, ByVal X As Double, ByVal Y As Double)
        Dim i As Integer
        Dim CNT As Integer
        Dim DynamicPress As Double
        CNT = VSpline.Length



        For i = 0 To CNT - 1
            DynamicPress = CalcDynamicPress(VSpline(i).풍량, X, Y)
            VSpline(i).전압 = VSpline(i).정압 + DynamicPress
            VSpline(i).전압효율 = (VSpline(i).풍량 * VSpline(i).전압 / 6120 / VSpline(i).축동력) * 100
            VSpline(i).정압효율 = (VSpline(i).풍량 * VSpline(i).정압 / 6120 / VSpline(i).축동력) * 100
        Next


    End Sub


    ''' <summary>
    ''' Looks up the curve parameters for FanType and Model, with 날개각도 as an extra filter when
    ''' given. It then loads the base curve and offsets it to newRPM, with an additional offset at
    ''' 1.03×newRPM for FRP impellers.
    ''' </summary>
    Public Function GetGraphData(ByVal FanNo As Integer, ByVal Model As Double, ByVal 풍량 As Double, ByVal 정압 As Double, ByVal newRPM As Integer, Optional ByVal GraphOption As String = "", Optional ByVal 날개각도 As String = "") As Integer
        GetGraphData = -1
        Dim INSERT_SQL As String
        Dim OleDbCommand As OleDbCommand
        Dim OleDbDataReader As System.Data.OleDb.OleDbDataReader

        INSERT_SQL = "SELECT SEARCHCOUNT, SEARCHRPM, X, Y, RPMMin, [No] FROM 정보목록 where FanType = ? AND Model = ?"
        If 날개각도 <> "" Then INSERT_SQL &= " AND 날개각도 =  ?"
        OleDbCommand = New OleDbCommand(INSERT_SQL, GS_금성외부만적용.CNN())
        OleDbCommand.Parameters.AddWithValue("@FanType", FanNo)
        OleDbCommand.Parameters.AddWithValue("@Model", Model)
        If 날개각도 <> "" Then OleDbCommand.Parameters.AddWithValue("@날개각도", Val(날개각도))
        OleDbDataReader = OleDbCommand.ExecuteReader
        Dim SEARCHCOUNT As Double, R_Spline_No As Integer
        Dim SEARCHRPM As Double, X As Double, Y As Double
        Dim RPMMin As Double

        ' Only the first matching row is read. With no row, every value stays 0 and is still
        ' passed to the loaders, and the function returns 0.
        If OleDbDataReader.Read() Then
            SEARCHCOUNT = OleDbDataReader.Item("SEARCHCOUNT")
            SEARCHRPM = OleDbDataReader.Item("SEARCHRPM")
            X = OleDbDataReader.Item("X")
            Y = OleDbDataReader.Item("Y")
            RPMMin = OleDbDataReader.Item("RPMMin")
            R_Spline_No = OleDbDataReader.Item("No")
        End If
        OleDbDataReader.Close()
        Call GetBaseSPLINE(FanNo, R_Spline_No, SEARCHCOUNT, GraphOption, -1)

        Call OffsetSpline(FanNo, newRPM, SEARCHCOUNT, SEARCHRPM, X, Y)
        If RESULTINFO.Impeller = "FRP" Then
            OffsetSplineFRP(FanNo, newRPM * 1.03, SEARCHCOUNT, SEARCHRPM)

        End If
        Return SEARCHCOUNT
    End Function

    ''' <summary>
    ''' Full-curve counterpart of GetGraphData. It reads fields through Val, takes no GraphOption,
    ''' and calls the Full loaders and offsets.
    ''' </summary>
    Public Function GetFullGraphData(ByVal FanNo As Integer, ByVal Model As Double, ByVal 풍량 As Double, ByVal 정압 As Double, ByVal newRPM As Integer, Optional ByVal 날개각도 As String = "") As Integer
        GetFullGraphData = -1
        Dim INSERT_SQL As String
        Dim OleDbCommand As OleDbCommand
        Dim OleDbDataReader As System.Data.OleDb.OleDbDataReader

        INSERT_SQL = "SELECT SEARCHCOUNT, SEARCHRPM, X, Y, RPMMin, [No] FROM 정보목록 where FanType = ? AND Model = ?"
        If 날개각도 <> "" Then INSERT_SQL &= " AND 날개각도 =  ?"
        OleDbCommand = New OleDbCommand(INSERT_SQL, GS_금성외부만적용.CNN())
        OleDbCommand.Parameters.AddWithValue("@FanType", FanNo)
        OleDbCommand.Parameters.AddWithValue("@Model", Model)
        If 날개각도 <> "" Then OleDbCommand.Parameters.AddWithValue("@날개각도", Val(날개각도))
        OleDbDataReader = OleDbCommand.ExecuteReader
        Dim SEARCHCOUNT As Double, R_Spline_No As Integer
        Dim SEARCHRPM As Double, X As Double, Y As Double
        Dim RPMMin As Double

        With OleDbDataReader
            If OleDbDataReader.Read() Then
                SEARCHCOUNT = Val(OleDbDataReader.Item("SEARCHCOUNT"))
                SEARCHRPM = Val(OleDbDataReader.Item("SEARCHRPM"))
                X = Val(OleDbDataReader.Item("X"))
                Y = Val(OleDbDataReader.Item("Y"))
                RPMMin = Val(OleDbDataReader.Item("RPMMin"))
                R_Spline_No = OleDbDataReader.Item("No")
            End If
        End With
        OleDbDataReader.Close()

        Call GetBaseFullSPLINE(FanNo, R_Spline_No, SEARCHCOUNT)

        Call OffsetFullSpline(FanNo, newRPM, SEARCHCOUNT, SEARCHRPM, X, Y)
        If RESULTINFO.Impeller = "FRP" Then
            OffsetFullSplineFRP(FanNo, newRPM * 1.03, SEARCHCOUNT, SEARCHRPM)

        End If
        Return SEARCHCOUNT
    End Function




    ''' <summary>
    ''' First tries the largest KW for any motor HP up to RESULTINFO.MotorHP with matching pole,
    ''' maker, Hz and 고효율. A null or 0 result falls back to an exact HP and pole match, and 0 is
    ''' returned when that finds nothing either.
    ''' </summary>
    Public Function GetKWData() As Double
        Dim SQL_STRING As String, SQL_CMD As OleDbCommand
        Dim OLEDBDATA As System.Data.OleDb.OleDbDataReader
        Dim KW As Double
        SQL_STRING = "SELECT max(KW) FROM 모터P WHERE MOTORHP <= ? AND POLE = ?"
        SQL_STRING &= " AND 업체명 = ? " & " AND  Hz = ?"
        SQL_STRING &= " AND 고효율  = ?"
        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())
        SQL_CMD.Parameters.AddWithValue("@MOTORHP", RESULTINFO.MotorHP)
        SQL_CMD.Parameters.AddWithValue("@POLE", RESULTINFO.MotorP)
        SQL_CMD.Parameters.AddWithValue("@업체명", If(RESULTINFO.모터제조업체, ""))
        SQL_CMD.Parameters.AddWithValue("@Hz", RESULTINFO.Cycle)
        SQL_CMD.Parameters.AddWithValue("@고효율", If(RESULTINFO.모터효율, ""))
        OLEDBDATA = SQL_CMD.ExecuteReader
        KW = 0
        With OLEDBDATA
            If .Read Then
                ' MAX over no rows yields DBNull, which is mapped to 0 so the fallback query runs.
                KW = IIf(TypeOf .GetValue(0) Is System.DBNull, 0, .GetValue(0))
                OLEDBDATA.Close()
                If KW <> 0 Then Return KW  '있으면 결과값을 넘기고
            End If
        End With
        SQL_STRING = "SELECT KW FROM 모터P WHERE MOTORHP = ? AND POLE = ?"
        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())
        SQL_CMD.Parameters.AddWithValue("@MOTORHP", RESULTINFO.MotorHP)
        SQL_CMD.Parameters.AddWithValue("@POLE", RESULTINFO.MotorP)
        OLEDBDATA = SQL_CMD.ExecuteReader
        KW = 0

        With OLEDBDATA
            If .Read Then
                KW = .GetValue(0)
            End If
        End With
        OLEDBDATA.Close()

        Return KW
    End Function

    ''' <summary>
    ''' Same two-step lookup as GetKWData but for RPM. The efficiency filter is fixed to 'HIGH', and
    ''' the inputs come from parameters rather than RESULTINFO.
    ''' </summary>
    Public Function Get한계회전수(ByVal MotorHP As Double, ByVal MotorP As Integer, ByVal 모터제조업체 As String, ByVal Cycle As Integer) As Double
        Dim SQL_STRING As String, SQL_CMD As OleDbCommand
        Dim OLEDBDATA As System.Data.OleDb.OleDbDataReader
        Dim RPM As Double
        SQL_STRING = "SELECT max(RPM) FROM 모터P WHERE MOTORHP <= ? AND POLE = ? AND 업체명 = ? " & " AND  Hz = ? AND 고효율  = 'HIGH'"
        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())
        SQL_CMD.Parameters.AddWithValue("@MOTORHP", MotorHP)
        SQL_CMD.Parameters.AddWithValue("@POLE", MotorP)
        SQL_CMD.Parameters.AddWithValue("@업체명", If(모터제조업체, ""))
        SQL_CMD.Parameters.AddWithValue("@Hz", Cycle)
        OLEDBDATA = SQL_CMD.ExecuteReader
        RPM = 0
        With OLEDBDATA
            If .Read Then
                RPM = IIf(TypeOf .GetValue(0) Is System.DBNull, 0, .GetValue(0))
                OLEDBDATA.Close()
                If RPM <> 0 Then Return RPM  '있으면 결과값을 넘기고
            End If
        End With
        SQL_STRING = "SELECT RPM FROM 모터P WHERE MOTORHP = ? AND POLE = ?"
        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())
        SQL_CMD.Parameters.AddWithValue("@MOTORHP", MotorHP)
        SQL_CMD.Parameters.AddWithValue("@POLE", MotorP)
        OLEDBDATA = SQL_CMD.ExecuteReader
        RPM = 0

        With OLEDBDATA
            If .Read Then
                RPM = .GetValue(0)
            End If
        End With
        OLEDBDATA.Close()

        Return RPM
    End Function
    ''' <summary>
    ''' Picks the motor HP from the 모터HP rows whose DATA equals the current MotorHP. It then sets
    ''' the pole count from the rotation speed and writes both into RESULTINFO.
    ''' </summary>
    Public Sub HPSelect()
        Dim SQL_STRING As String
        Dim SQL_CMD As OleDbCommand
        Dim OLEDBDATA As System.Data.OleDb.OleDbDataReader
        SQL_STRING = "SELECT MODEL, KW, DATA FROM 모터HP where DATA = ?"
        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())
        SQL_CMD.Parameters.AddWithValue("@DATA", RESULTINFO.MotorHP)
        OLEDBDATA = SQL_CMD.ExecuteReader


        '모터 축동력이 전동기에 p당 축마력보다 작은면
        Dim THP, RHP As Double
        Dim ReturnHP As Double
        THP = RESULTINFO.축동력
        If CurFanInfo.FanDetailName = "양흡입x2" And CurFanInfo.FanImageNo <= 1 Then
            THP = THP * 2
        End If
        ' The required value is shaft power (doubled for "양흡입x2" with image ≤ 1) times the current
        ' MotorHP.
        RHP = THP * RESULTINFO.MotorHP


        With OLEDBDATA
            ' Each row whose MODEL value does not exceed RHP replaces RHP with that row's DATA,
            ' and the first larger MODEL stops the loop. Rows come in provider order, because the
            ' query has no ORDER BY.
            Do While .Read
                ReturnHP = .GetValue(2)

                If RHP < .GetValue(0) Then
                    Exit Do
                End If
                RHP = ReturnHP
            Loop
        End With
        OLEDBDATA.Close()
        RESULTINFO.MotorHP = RHP


        '밀폐로터는 p가 6
        If CurFanInfo.ImageName.Contains("커플링") And CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then
            ' For coupling images of FAN_TYPE_STRING(2): up to 1160 RPM gives pole 6 (with 0.25 HP
            ' raised to 0.5), up to 1760 gives 4, and anything above gives 2. So 1500 RPM selects
            ' 4.
            If RESULTINFO.회전수 <= 1160 Then
                If RESULTINFO.MotorHP = 0.25 Then
                    RESULTINFO.MotorHP = 0.5
                End If
                RESULTINFO.MotorP = 6
            ElseIf RESULTINFO.회전수 <= 1760 Then
                RESULTINFO.MotorP = 4
            Else
                RESULTINFO.MotorP = 2
            End If
        Else
            '나머지는 페라이트 P
            RESULTINFO.MotorP = 4
            ' Other fans default to pole 4, with 8 up to 200 RPM and 6 up to 400 RPM. Only these
            ' two cases also update cboMotorP on the form.
            If RESULTINFO.회전수 <= 200 Then
                M_Frm.cboMotorP.Text = 8
                RESULTINFO.MotorP = 8
            ElseIf RESULTINFO.회전수 <= 400 Then
                M_Frm.cboMotorP.Text = 6
                RESULTINFO.MotorP = 6
            End If
        End If


    End Sub

    '축동력을 변환한다
    Public Function HPSelect(ByVal HP As Double, ByVal KW As Double, Optional ByVal TO_HP As Boolean = True) As Double
        Dim ReturnHP As Double
        ' HP and KW are multiplied first, and the product is then converted in the direction set
        ' by TO_HP.
        ReturnHP = HP_KW_CONVERT(KW * HP, TO_HP)

        Return ReturnHP
    End Function

    ''' <summary>
    ''' kW to HP when TO_HP, else HP to kW (1 HP = 0.746 kW).
    ''' </summary>
    Public Function HP_KW_CONVERT(ByVal VALUE As Double, Optional ByVal TO_HP As Boolean = True) As Double
        If TO_HP Then Return VALUE / 0.746
        Return VALUE * 0.746
    End Function


    ''' <summary>
    ''' Fills cboMotorkw with the distinct KW values in ascending order. It leaves the combo
    ''' untouched when MotorHP ≤ 0, when the connection is closed, or when the form is Nothing.
    ''' </summary>
    Public Sub LoadHPCombo()

        If RESULTINFO.MotorHP <= 0 Then Exit Sub

        Dim SQL_STRING As String
        Dim SQL_CMD As OleDbCommand
        Dim OLEDBDATA As System.Data.OleDb.OleDbDataReader
        SQL_STRING = "SELECT distinct KW FROM 모터P order by KW  "


        SQL_CMD = New OleDbCommand(SQL_STRING, GS_금성외부만적용.CNN())


        If SQL_CMD.Connection.State = ConnectionState.Closed Then
            Exit Sub
        End If

        OLEDBDATA = SQL_CMD.ExecuteReader
        If M_Frm Is Nothing Then OLEDBDATA.Close() : Exit Sub
        M_Frm.cboMotorkw.Items.Clear()
        With OLEDBDATA
            Do While .Read
                M_Frm.cboMotorkw.Items.Add(.GetValue(0))
            Loop
        End With
        OLEDBDATA.Close()

        ' After loading, the combo text is set to 10 whatever the list holds.
        M_Frm.cboMotorkw.Text = 10

    End Sub

End Module
End Namespace
