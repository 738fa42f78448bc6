' Loads fan performance curves (flow, static pressure, shaft power) from the OLE DB database or
' from AMCA data into module-level arrays, rescales them to another speed with the fan laws, and
' checks whether a required duty point can be met. GetBaseSPLINE_SIZE fills SplineData and
' GetBaseFullSPLINE fills FSplineData. OffsetSpline and OffsetFullSpline then derive VSplineData
' and VFSplineData with total pressure and efficiencies, and the FRP variants recompute only power
' and efficiency on those already-derived arrays. Target flow and static pressure come from
' TempData, which several routines read and some write results back into. The loaders must run
' first, because the later routines index the filled arrays by the count they return.
Imports System.Data.OleDb


Namespace ObnoNia
Partial Module _GS_DATA_Define



    ''' <summary>
    ''' Full-range curve filled by GetBaseFullSPLINE and read by OffsetFullSpline and
    ''' OffsetFullSplineFRP.
    ''' </summary>
    Public FSplineData() As SplineInfo
    ''' <summary>
    ''' Shared working record: 풍량지정 and 정압지정 hold the required duty point, while SearchSPLINE_GOODS
    ''' and OffsetFullSplineFRP write the found flow, pressure and power back into it.
    ''' </summary>
    Public TempData As 임시자료
    ''' <summary>
    ''' Speed-scaled copy of SplineData, rebuilt by OffsetSpline or SearchSPLINE_GOODS and updated
    ''' in place by OffsetSplineFRP.
    ''' </summary>
    Public VSplineData() As 베지어스플라인정보
    ''' <summary>
    ''' Speed-scaled copy of FSplineData, rebuilt by OffsetFullSpline and updated in place by
    ''' OffsetFullSplineFRP.
    ''' </summary>
    Public VFSplineData() As 베지어스플라인정보


    ''' <summary>
    ''' Passed together with AMCA_성능_M to each AMCA_성능_CACULATION built in CURVE_LEFT_RIGHT_CHECK.
    ''' </summary>
    Public AMCA_소음_M As AMCA_MASTER

    ''' <summary>
    ''' Returns True when the required static pressure at the required flow lies between the
    ''' pressures traced by the curve's first point and its last point as speed sweeps from 0 to
    ''' 10000 rpm. On any runtime error it shows a message box and returns False.
    ''' </summary>
    Public Function CURVE_LEFT_RIGHT_CHECK(SEARCHRPM As Double, AMCA_NO_성능 As String, Optional 날개경 As Double = 0) As Boolean
        On Error GoTo ErrorProc

        Dim ll, j, Max_Spline As Integer
        Dim i As Integer
        Dim Max_Q As Integer = 100

        CURVE_LEFT_RIGHT_CHECK = False

        ' Curves are stored from index 1. Index 0 keeps its default 0, so each curve handed to
        ' getCurvePt starts at the origin.
        Dim LQ(Max_Q + 1) As Double
        Dim lPs(Max_Q + 1) As Double
        Dim RPt(1) As Double
        Dim 전압(Max_Q + 1) As Double
        Dim RPM(Max_Q) As Double

        ' 101 speeds, 0, 100, … 10000 rpm.
        For j = 0 To RPM.GetUpperBound(0)
            RPM(j) = j * 100
        Next

        Dim AMCA_성능 As AMCA_성능_CACULATION
        Dim AMCA_소음 As AMCA_소음_CACULATION
        If AMCA_NO_성능 = "" Then
            For j = 0 To RPM.GetUpperBound(0)
                ' Fan laws on the first curve point: flow scales with the speed ratio and pressure
                ' with its square. Example: with SEARCHRPM 1000 and RPM 500, flow 100 becomes 50
                ' and pressure 40 becomes 10.
                LQ(j + 1) = SplineData(0).풍량 * (RPM(j) / SEARCHRPM)
                lPs(j + 1) = SplineData(0).정압 * (RPM(j) / SEARCHRPM) ^ 2

                ' For the double-suction detail with image number 0 or 1, flow is doubled and 3 is
                ' added to pressure.
                If CurFanInfo.FanDetailName = "양흡입x2" And CurFanInfo.FanImageNo <= 1 Then
                    LQ(j + 1) = LQ(j + 1) * 2
                    lPs(j + 1) = lPs(j + 1) + 3
                End If
            Next
        Else
            For j = 0 To RPM.GetUpperBound(0)
                ' The last argument 0 selects the first AMCA point. Q is multiplied by 60, Ps by
                ' 0.1019716, and both are rounded to one decimal.
                AMCA_성능 = New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, RPM(j), 날개경, 0)
                LQ(j + 1) = Math.Round(AMCA_성능.Q * 60, 1)
                lPs(j + 1) = Math.Round(AMCA_성능.Ps * 0.1019716, 1)

                If CurFanInfo.FanDetailName = "양흡입x2" And CurFanInfo.FanImageNo <= 1 Then
                    LQ(j + 1) = LQ(j + 1) * 2
                    lPs(j + 1) = lPs(j + 1) + 3
                End If
            Next
        End If

        ' RPt(0) is the pressure on the left-end locus at the required flow.
        RPt(0) = Graph_Calulation.getCurvePt(TempData.풍량지정, LQ, lPs)

        If AMCA_NO_성능 = "" Then
            For j = 0 To RPM.GetUpperBound(0)
                ' The same sweep using the last curve point, which gives the right-end locus.
                LQ(j + 1) = SplineData(SplineData.GetUpperBound(0)).풍량 * (RPM(j) / SEARCHRPM)
                lPs(j + 1) = SplineData(SplineData.GetUpperBound(0)).정압 * (RPM(j) / SEARCHRPM) ^ 2

                If CurFanInfo.FanDetailName = "양흡입x2" And CurFanInfo.FanImageNo <= 1 Then
                    LQ(j + 1) = LQ(j + 1) * 2
                    lPs(j + 1) = lPs(j + 1) + 3
                End If
            Next
        Else
            For j = 0 To RPM.GetUpperBound(0)
                ' AMCA_SEARCH's upper bound is the index used for the right end. It matches the
                ' count GetBaseSPLINE_SIZE uses for AMCA data.
                AMCA_성능 = New AMCA_성능_CACULATION(AMCA_성능_M, AMCA_소음_M, RPM(j), 날개경, AMCA_SEARCH.GetUpperBound(0))
                LQ(j + 1) = Math.Round(AMCA_성능.Q * 60, 1)
                lPs(j + 1) = Math.Round(AMCA_성능.Ps * 0.1019716, 1)

                If CurFanInfo.FanDetailName = "양흡입x2" And CurFanInfo.FanImageNo <= 1 Then
                    LQ(j + 1) = LQ(j + 1) * 2
                    lPs(j + 1) = lPs(j + 1) + 3
                End If
            Next

        End If


        RPt(1) = Graph_Calulation.getCurvePt(TempData.풍량지정, LQ, lPs)

        ' Example: if the loci give 20 on the right and 60 on the left at the required flow, a
        ' required pressure of 45 returns True and 70 returns False.
        If RPt(1) <= TempData.정압지정 And TempData.정압지정 <= RPt(0) Then CURVE_LEFT_RIGHT_CHECK = True

ErrorProc:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "CURVE_LEFT_RIGHT_CHECK")
        End If
    End Function

    ''' <summary>
    ''' Fills SplineData with the selection curve for one fan type and size, ordered by flow, and
    ''' returns the point count in SEARCHCOUNT. When an AMCA number is set, it copies from
    ''' AMCA_SEARCH instead.
    ''' </summary>
    Public Sub GetBaseSPLINE_SIZE(FanTypeNo As Integer, MODEL_SIZE As Double, ByRef SEARCHCOUNT As Integer, Optional GraphOption As String = "")
        Dim CMD As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim SQLSTR As String
        Dim i, j As Integer

        j = 0

        If AMCA_성능_M.AMCA_NO = "" Then

            ' Users of the non-standard spec query the _NON tables filtered by Non_Name first.
            ' FULL or AllCurve = 1 switches from the SEARCH tables to the CURVE tables.
            If RESULTINFO.Non_NameValue <> "표준사양" And AlvaVanUser = True Then
                SQLSTR = "SELECT distinct(풍량),  정압,  축동력 FROM SEARCH_NON where FanType = ? AND MODEL_SIZE = ? AND Non_Name = ? Order by 풍량"

                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQLSTR = "SELECT distinct(풍량),  정압,  축동력  FROM CURVE_NON where FanType = ? AND MODEL_SIZE = ? AND Non_Name = ? Order by 풍량"
                End If

                CMD = New OleDbCommand(SQLSTR, CNN())
                CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
                CMD.Parameters.AddWithValue("@MODEL_SIZE", MODEL_SIZE)
                CMD.Parameters.AddWithValue("@Non_Name", If(RESULTINFO.Non_NameValue, ""))
                READER = CMD.ExecuteReader()

                ' If the non-standard query found rows, its open reader is consumed at DataReadok.
                ' Otherwise it is closed and the standard table is queried instead.
                If READER.HasRows = True Then GoTo DataReadok

                READER.Close()

                SQLSTR = "SELECT distinct(풍량),  정압,  축동력  FROM SEARCH where FanType = ? AND MODEL_SIZE = ? Order by 풍량"

                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQLSTR = "SELECT distinct(풍량),  정압,  축동력  FROM CURVE where FanType = ? AND MODEL_SIZE = ? Order by 풍량"
                End If

                CMD = New OleDbCommand(SQLSTR, CNN())
                CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
                CMD.Parameters.AddWithValue("@MODEL_SIZE", MODEL_SIZE)
                READER = CMD.ExecuteReader()
            Else

                SQLSTR = "SELECT distinct(풍량) ,  정압,  축동력  FROM SEARCH where FanType = ? AND MODEL_SIZE = ? Order by 풍량"


                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQLSTR = "SELECT distinct(풍량) ,  정압,  축동력  FROM CURVE where FanType = ? AND MODEL_SIZE = ? Order by 풍량"
                End If

                CMD = New OleDbCommand(SQLSTR, CNN())
                CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
                CMD.Parameters.AddWithValue("@MODEL_SIZE", MODEL_SIZE)
                READER = CMD.ExecuteReader()
            End If
DataReadok:

            ' A local array that shadows the module-level TempData. It holds at most 51 rows
            ' (indices 0 to 50).
            Dim TempData(50) As SplineInfo
            With READER
                While .Read()
                    TempData(j).풍량 = .GetValue(.GetOrdinal("풍량"))
                    TempData(j).정압 = .GetValue(.GetOrdinal("정압"))
                    TempData(j).축동력 = .GetValue(.GetOrdinal("축동력"))
                    j = j + 1
                End While
                If j < 1 Then SEARCHCOUNT = 0

                ' With no rows, j is 0, so SplineData becomes an empty array and SEARCHCOUNT is 0.
                ReDim SplineData(j - 1)

                SEARCHCOUNT = j

                For i = 0 To j - 1
                    SplineData(i) = TempData(i)
                Next
            End With
            READER.Close()
        Else

            Call INSEART_CATALOG_SEARCH()

            ' The count is the upper bound of AMCA_SEARCH, and that many leading entries are
            ' copied.
            SEARCHCOUNT = AMCA_SEARCH.GetUpperBound(0)
            ReDim SplineData(SEARCHCOUNT - 1)

            For j = 0 To SEARCHCOUNT - 1
                SplineData(j).풍량 = AMCA_SEARCH(j).풍량
                SplineData(j).정압 = AMCA_SEARCH(j).정압
                SplineData(j).축동력 = AMCA_SEARCH(j).축동력
            Next

        End If


    End Sub
    ''' <summary>
    ''' Fills FSplineData with the full CURVE table for a fan type and model number, trying
    ''' CURVE_NON first for non-standard-spec users, and returns the count in SEARCHCOUNT.
    ''' </summary>
    Public Sub GetBaseFullSPLINE(FanTypeNo As Integer, MODELNO As Integer, ByRef SEARCHCOUNT As Integer)
        Dim CMD As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim SQLSTR As String
        Dim i, j As Integer

        j = 0

        If RESULTINFO.Non_NameValue <> "표준사양" And AlvaVanUser = True Then

            SQLSTR = "SELECT distinct(풍량), 정압, 축동력 FROM CURVE_NON where FanType = ? AND MODEL = ? AND Non_Name = ? Order by 풍량"

            CMD = New OleDbCommand(SQLSTR, CNN())
            CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
            CMD.Parameters.AddWithValue("@MODEL", MODELNO)
            CMD.Parameters.AddWithValue("@Non_Name", If(RESULTINFO.Non_NameValue, ""))
            READER = CMD.ExecuteReader()

            If READER.HasRows = True Then GoTo DataReadok

            READER.Close()

            SQLSTR = "SELECT distinct(풍량), 정압, 축동력 FROM CURVE where FanType = ? AND MODEL = ? Order by 풍량"

            CMD = New OleDbCommand(SQLSTR, CNN())
            CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
            CMD.Parameters.AddWithValue("@MODEL", MODELNO)
            READER = CMD.ExecuteReader()

        Else

            SQLSTR = "SELECT distinct(풍량), 정압, 축동력 FROM CURVE where FanType = ? AND MODEL = ? Order by 풍량"

            CMD = New OleDbCommand(SQLSTR, CNN())
            CMD.Parameters.AddWithValue("@FanType", FanTypeNo)
            CMD.Parameters.AddWithValue("@MODEL", MODELNO)
            READER = CMD.ExecuteReader()

        End If

DataReadok:

        ' Whichever command ran last is cloned with its parameters, given a fresh connection from
        ' CNN(), and executed again, so rows are always read from a new reader.
        READER.Close()
        CMD = CMD.Clone()
        CMD.Connection = CNN()
        READER = CMD.ExecuteReader()
        j = 0
        ' Local array that shadows the module field; room for 51 rows.
        Dim TempData(50) As SplineInfo
        With READER
            While .Read()
                TempData(j).풍량 = .GetValue(.GetOrdinal("풍량"))
                TempData(j).정압 = .GetValue(.GetOrdinal("정압"))
                TempData(j).축동력 = .GetValue(.GetOrdinal("축동력"))
                j = j + 1
            End While

            ReDim FSplineData(j - 1)

            SEARCHCOUNT = j

            For i = 0 To j - 1
                FSplineData(i) = TempData(i)
            Next
        End With
        READER.Close()

    End Sub


    ''' <summary>
    ''' Rescales SplineData from SEARCHRPM to NEWRPM into VSplineData and derives total pressure and
    ''' both efficiencies. VSplineData is sized from SEARCHCOUNT but the loop runs over SplineData,
    ''' so SEARCHCOUNT must be at least SplineData.Length.
    ''' </summary>
    Public Sub OffsetSpline(FanNo As Integer, NEWRPM As Double, SEARCHCOUNT As Integer, SEARCHRPM As Double,
                            X As Double, Y As Double)
        Dim i As Integer
        Dim 곱 As Double
        '정압효율로 변경
        ReDim VSplineData(SEARCHCOUNT - 1)

        For i = 0 To SplineData.Length - 1
            ' Example ratio 1.2: flow 100 becomes 120, pressure 50 becomes 72, and power 2 becomes
            ' 3.456.
            VSplineData(i).풍량 = SplineData(i).풍량 * (NEWRPM / SEARCHRPM)
            VSplineData(i).정압 = SplineData(i).정압 * (NEWRPM / SEARCHRPM) ^ 2
            VSplineData(i).축동력 = SplineData(i).축동력 * (NEWRPM / SEARCHRPM) ^ 3

            ' For the double-suction detail, 3 is subtracted from pressure. Flow and power are
            ' doubled only for image number 0 or 1.
            If CurFanInfo.FanDetailName = "양흡입x2" Then
                If CurFanInfo.FanImageNo <= 1 Then
                    VSplineData(i).풍량 = VSplineData(i).풍량 * 2
                    VSplineData(i).축동력 = VSplineData(i).축동력 * 2

                End If

                VSplineData(i).정압 = VSplineData(i).정압 - 3
            End If

            ' Y of 0 or less treats X as a diameter for a circular area (0.785·D²). Otherwise the
            ' area is the X by Y rectangle. Both use X and Y divided by 1000, and the area is
            ' multiplied by 60.
            If Y <= 0 Then
                곱 = 0.785 * (X / 1000) ^ 2 * 60
            Else
                곱 = (X / 1000 * (Y / 1000)) * 60
                ' The rectangular area is doubled when FanNo is 0 or 1 and the image number is 2.
                If FanNo <= 1 And CurFanInfo.FanImageNo = 2 Then 곱 = 곱 * 2
            End If

            곱 = VSplineData(i).풍량 / 곱
            ' The velocity term is flow divided by 곱. Example: X 500, Y 0 gives 곱 11.775; flow 120
            ' gives about 10.19, and total pressure = static + (10.19/4.0414)² ≈ static + 6.36.
            VSplineData(i).전압 = VSplineData(i).정압 + (곱 / 4.0414) ^ 2
            ' A zero shaft power yields an infinite or NaN efficiency rather than an exception,
            ' since these are Double divisions.
            VSplineData(i).전압효율 = (VSplineData(i).풍량 * VSplineData(i).전압 / 6120 / VSplineData(i).축동력) * 100
            VSplineData(i).정압효율 = (VSplineData(i).풍량 * VSplineData(i).정압 / 6120 / VSplineData(i).축동력) * 100
        Next
    End Sub

    ''' <summary>
    ''' Same calculation as OffsetSpline, applied to FSplineData and writing VFSplineData; here the
    ''' loop is bounded by SEARCHCOUNT.
    ''' </summary>
    Public Sub OffsetFullSpline(FanNo As Integer, NEWRPM As Double, SEARCHCOUNT As Integer, SEARCHRPM As Double,
                               X As Double, Y As Double)


        Dim i As Integer
        Dim 곱 As Double
        '정압효율로 변경
        ReDim VFSplineData(SEARCHCOUNT - 1)

        For i = 0 To SEARCHCOUNT - 1

            VFSplineData(i).풍량 = FSplineData(i).풍량 * (NEWRPM / SEARCHRPM)
            VFSplineData(i).정압 = FSplineData(i).정압 * (NEWRPM / SEARCHRPM) ^ 2
            VFSplineData(i).축동력 = FSplineData(i).축동력 * (NEWRPM / SEARCHRPM) ^ 3

            If CurFanInfo.FanDetailName = "양흡입x2" Then
                If CurFanInfo.FanImageNo <= 1 Then
                    VFSplineData(i).풍량 = VFSplineData(i).풍량 * 2
                    VFSplineData(i).축동력 = VFSplineData(i).축동력 * 2
                End If

                VFSplineData(i).정압 = VFSplineData(i).정압 - 3
            End If


            If Y <= 0 Then
                곱 = 0.785 * (X / 1000) ^ 2 * 60
            Else
                곱 = (X / 1000 * (Y / 1000)) * 60
                If FanNo <= 1 And CurFanInfo.FanImageNo = 2 Then 곱 = 곱 * 2
            End If

            곱 = VFSplineData(i).풍량 / 곱
            VFSplineData(i).전압 = VFSplineData(i).정압 + (곱 / 4.0414) ^ 2
            VFSplineData(i).전압효율 = (VFSplineData(i).풍량 * VFSplineData(i).전압 / 6120 / VFSplineData(i).축동력) * 100
            VFSplineData(i).정압효율 = (VFSplineData(i).풍량 * VFSplineData(i).정압 / 6120 / VFSplineData(i).축동력) * 100

        Next
    End Sub


    ''' <summary>
    ''' VFSplineData must already hold flow, static and total pressure from OffsetFullSpline; only
    ''' power and efficiencies are recomputed. It then searches the curve for the duty point and
    ''' writes the matching power into TempData.축동력.
    ''' </summary>
    Public Sub OffsetFullSplineFRP(FanNo As Integer, NEWRPM As Double, SEARCHCOUNT As Integer, SEARCHRPM As Integer)
        'FRP용
        Dim i, j, Keii As Integer
        ' 1-based copies for GetCPoint, which receives the segment index i.
        Dim XQ(SEARCHCOUNT), YQ(SEARCHCOUNT), TQ(SEARCHCOUNT) As Double
        Dim PX, TQQSE As Double
        '정압효율로 변경
        For j = 0 To SEARCHCOUNT - 1

            VFSplineData(j).축동력 = FSplineData(j).축동력 * (NEWRPM / SEARCHRPM) ^ 3
            VFSplineData(j).전압효율 = (VFSplineData(j).풍량 * VFSplineData(j).전압 / 6120 / VFSplineData(j).축동력) * 100
            VFSplineData(j).정압효율 = (VFSplineData(j).풍량 * VFSplineData(j).정압 / 6120 / VFSplineData(j).축동력) * 100

            XQ(j + 1) = VFSplineData(j).풍량
            YQ(j + 1) = VFSplineData(j).정압
            TQ(j + 1) = VFSplineData(j).축동력
        Next

        ' Keii doubles the required flow for the double-suction detail.
        Keii = CInt(IIf(CurFanInfo.FanDetailName = "양흡입x2", 2, 1))

        PX = -1
        TQQSE = -1

        For i = 1 To SEARCHCOUNT - 1
            ' Each segment is walked in 0.1 steps. Example: the segment from 100 to 120 is checked
            ' at 201 flows. A segment whose end is below its start is skipped.
            For PX = XQ(i) To XQ(i + 1) Step 0.1
                ' The flow window runs from the scaled required flow to 2 above it. The pressure
                ' window, checked next, runs from the required pressure to 0.5 above it. If no
                ' step fits both, TempData.축동력 is left unchanged.
                If PX >= TempData.풍량지정 * Keii And PX <= TempData.풍량지정 * Keii + 2 Then
                    TQQSE = GetCPoint(i, PX, XQ, YQ)
                    If TQQSE >= TempData.정압지정 And TQQSE <= TempData.정압지정 + 0.5 Then '보간법에 의한 계산
                        TempData.축동력 = GetCPoint(i, PX, XQ, TQ) '축동력
                        Exit Sub
                    End If
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Only power and efficiencies are recomputed on VSplineData. Its flow and pressures must
    ''' already be filled for the first SEARCHCOUNT points.
    ''' </summary>
    Public Sub OffsetSplineFRP(FanNo As Integer, NEWRPM As Double, SEARCHCOUNT As Integer, SEARCHRPM As Integer)
        'FRP용
        Dim i As Integer

        '정압효율로 변경
        For i = 0 To SEARCHCOUNT - 1

            ' Power is scaled by the cube of the speed ratio NEWRPM / SEARCHRPM.
            VSplineData(i).축동력 = SplineData(i).축동력 * (NEWRPM / SEARCHRPM) ^ 3

            VSplineData(i).전압효율 = (VSplineData(i).풍량 * VSplineData(i).전압 / 6120 / VSplineData(i).축동력) * 100
            VSplineData(i).정압효율 = (VSplineData(i).풍량 * VSplineData(i).정압 / 6120 / VSplineData(i).축동력) * 100
        Next

    End Sub



    ''' <summary>
    ''' Returns the pressure correction for outlet velocity Q, read from the first 13 rows of the
    ''' 정압보정 table in the order returned. Returns 0 when Q exceeds the 13th velocity.
    ''' </summary>
    Public Function SearchVane(Q As Double) As Double
        Dim CMD As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim SQLSTR As String
        Dim i, j As Integer
        Dim PX As Double

        Dim XQ(13), YQ(13) As Double

        SearchVane = 0
        SQLSTR = "SELECT 출구유속, 보정압 FROM 정압보정 "

        CMD = New OleDbCommand(SQLSTR, CNN())
        READER = CMD.ExecuteReader()

        ' Point 0 is the origin. The table rows occupy indices 1 to 13.
        XQ(0) = 0
        YQ(0) = 0

        With READER
            i = 0
            ' The return of Read is ignored, so the table must have at least 13 rows or GetValue
            ' raises an error.
            For j = 1 To 13
                .Read()
                XQ(j) = .GetValue(.GetOrdinal("출구유속"))
                YQ(j) = .GetValue(.GetOrdinal("보정압"))
            Next
        End With
        READER.Close()

        PX = -1

        For i = 1 To 12

            ' The first 0.01 step at or past Q is interpolated. A Q at or below the first velocity
            ' returns the value at XQ(1).
            For PX = XQ(i) To XQ(i + 1) Step 0.01
                If PX >= Q Then
                    SearchVane = GetCPoint(i, PX, XQ, YQ)
                    Exit Function
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Returns the static pressure loss from the IG table for the given rate at outlet velocity
    ''' QSpeed. Returns 0 for rate 75, for a speed at or below the first tabulated velocity, or
    ''' beyond the last one.
    ''' </summary>
    Public Function SearchIGData(QSpeed As Double, RateValue As Double) As Double
        Dim SQLSTR As String
        Dim CMD As OleDb.OleDbCommand
        Dim ap As OleDbDataAdapter
        Dim ds As DataSet
        Dim READER As OleDb.OleDbDataReader

        Dim li_cnt As Integer, i As Integer
        Dim XQ(), YQ(), k_Pt, K As Double

        SearchIGData = 0

        SQLSTR = " SELECT 출구유속, 정압손실 FROM [IG] WHERE IG = ?"

        If RateValue = 75 Then
            Exit Function
        End If

        CMD = New OleDbCommand(SQLSTR, CNN())
        CMD.Parameters.AddWithValue("@IG", RateValue)
        ap = New OleDbDataAdapter()
        ds = New DataSet
        ap.SelectCommand = CMD
        ' Fill is used only to count rows for sizing XQ/YQ. The same command is then executed
        ' again to read rows into indices 1..li_cnt. With no rows, XQ(1) does not exist and the
        ' check below raises an error.
        li_cnt = ap.Fill(ds)

        ReDim XQ(li_cnt) : ReDim YQ(li_cnt)

        i = 1
        READER = CMD.ExecuteReader()
        While READER.Read()
            XQ(i) = READER.GetValue(READER.GetOrdinal("출구유속"))
            YQ(i) = READER.GetValue(READER.GetOrdinal("정압손실"))
            i = i + 1
        End While
        READER.Close()

        If XQ(1) >= QSpeed Then
            Exit Function
        Else
            XQ(0) = 0
            YQ(0) = 0

            k_Pt = -1

            ' Walks each of the li_cnt − 1 segments in 0.01 steps and interpolates at the first
            ' step reaching QSpeed.
            For i = 1 To li_cnt - 1
                For K = XQ(i) To XQ(i + 1) Step 0.01
                    If K >= QSpeed Then
                        SearchIGData = GetCPoint(i, K, XQ, YQ)
                        Exit Function
                    End If
                Next
            Next
        End If
    End Function

    ''' <summary>
    ''' Copies SplineData unscaled into VSplineData (flow, pressure, power only). If the required
    ''' flow lies within the curve's flow range, it stores the curve's pressure and power at that
    ''' flow in TempData and returns True when that pressure meets the requirement.
    ''' </summary>
    Public Function SearchSPLINE_GOODS(FanTypeNo As Integer, SEARCHCOUNT As Integer, SEARCHRPM As Integer, X As Double, Y As Double,
                                  Optional 날개경 As Double = 0) As Boolean
        On Error GoTo ErrorProc

        Dim j, i As Integer
        Dim XQ(), YQ(), TQ(), VQ(2) As Double
        Dim PX, PY, Keii As Double

        SearchSPLINE_GOODS = False

        ' An empty curve returns False before any array is sized.
        If SEARCHCOUNT <= 0 Then Exit Function

        ReDim XQ(SEARCHCOUNT) : ReDim YQ(SEARCHCOUNT) : ReDim TQ(SEARCHCOUNT)

        ReDim VQ(1)
        ReDim VSplineData(SEARCHCOUNT - 1)

        Keii = 1
        SearchSPLINE_GOODS = False

        ' 1-based arrays for getCurvePt. SplineData is loaded ordered by flow, so XQ(1) and
        ' XQ(SEARCHCOUNT) are the minimum and maximum.
        For i = 0 To SEARCHCOUNT - 1
            XQ(i + 1) = SplineData(i).풍량
            YQ(i + 1) = SplineData(i).정압
            TQ(i + 1) = SplineData(i).축동력

            VSplineData(i).풍량 = XQ(i + 1)
            VSplineData(i).정압 = YQ(i + 1)
            VSplineData(i).축동력 = TQ(i + 1)

        Next i

        PX = -1
        PY = -1

        PX = TempData.풍량지정 * Keii

        If XQ(1) <= TempData.풍량지정 And XQ(SEARCHCOUNT) >= TempData.풍량지정 Then

            PY = Graph_Calulation.getCurvePt(TempData.풍량지정, XQ, YQ)

            TempData.풍량 = TempData.풍량지정
            TempData.정압 = PY
            TempData.축동력 = Graph_Calulation.getCurvePt(TempData.풍량지정, XQ, TQ)

            ' Example: the required pressure is 50 and the curve gives 52 at the required flow, so
            ' the result is True; 48 leaves it False while TempData still receives the values.
            If PY >= TempData.정압지정 Then
                SearchSPLINE_GOODS = True
            End If
        Else
            SearchSPLINE_GOODS = False
        End If

' Any runtime error above lands here, shows a message box titled SearchSPLINE, and returns the
' value set so far.
ErrorProc:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "SearchSPLINE")
        End If
    End Function

End Module
End Namespace
