Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace ObnoNia
Module Mod_DB_Process
    Dim GVar As _GS_DATA_Define.GraphControlVar
    Dim AxGVar As _GS_DATA_Define.GraphControlVar

    ''' <summary>
    ''' Off-screen picture box whose Height sets the vertical flip in 커브생성; only its Height is read
    ''' in this module.
    ''' </summary>
    Private pbGraph As New PictureBox
    ''' <summary>
    ''' Horizontal factor applied to every X in 커브생성; at 1, data X values are used unscaled before
    ''' the 120 offset.
    ''' </summary>
    Dim ScaleX As Double = 1
    Dim ScaleY As Double = 1
    ''' <summary>
    ''' One support-point list per plotted quantity; each list is passed to 커브생성, which empties and
    ''' refills it in X order.
    ''' </summary>
    Public _정압SupportPoints As New List(Of DrawPoint)
    Public _전압SupportPoints As New List(Of DrawPoint)
    Public _축동력SupportPoints As New List(Of DrawPoint)
    Public _정압효율SupportPoints As New List(Of DrawPoint)
    Public _전압효율SupportPoints As New List(Of DrawPoint)
    Public _소음SupportPoints As New List(Of DrawPoint)
    Public _SEARCHSupportPoints As New List(Of DrawPoint)

    ''' <summary>
    ''' With no AMCA_NO, every master row is loaded in AMCA_NO order; otherwise only the rows for
    ''' that number are loaded.
    ''' </summary>
    Public Sub AMCA_MASTER_OPEN(Optional ByVal AMCA_NO As String = "")
        ' Any error jumps to L0, which closes an open reader; this routine then ends without
        ' raising the error to its caller.
        On Error GoTo L0

        Dim RdrX As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim CNT As Integer = 0
        Dim I As Integer = 0

        ' Clearing first means that when no row matches, the array stays Nothing rather than
        ' keeping the previous results.
        _GS_DATA_Define.AMCA_마스터 = Nothing

        If AMCA_NO = "" Then
            SQL = "SELECT COUNT(*) FROM AMCA_MASTER_T "
        Else
            SQL = "SELECT COUNT(*) FROM AMCA_MASTER_T WHERE AMCA_NO = ?"
        End If
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        ' OleDb binds "?" placeholders by position, so the parameter name is only a label; the
        ' trimmed value fills the single placeholder.
        If AMCA_NO <> "" Then CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        If RdrX.Read Then
            ' The count sets the array bounds, so matching rows fill indexes 0 to CNT-1; for
            ' example, 3 rows give bounds 0 To 2.
            CNT = RdrX.GetValue(0)
            If CNT > 0 Then
                ReDim _GS_DATA_Define.AMCA_마스터(0 To CNT - 1)
            End If
        End If

        ' The count reader is closed before the next command reuses the shared connection.
        RdrX.Close()
        If AMCA_NO = "" Then
            SQL = "SELECT * FROM AMCA_MASTER_T ORDER BY AMCA_NO"
        Else
            SQL = "SELECT * FROM AMCA_MASTER_T WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        End If
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        If AMCA_NO <> "" Then CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        While RdrX.Read
            DATA_READ_DB(RdrX, "검사담당", _GS_DATA_Define.AMCA_마스터(I).검사담당)
            DATA_READ_DB(RdrX, "검사업체", _GS_DATA_Define.AMCA_마스터(I).검사업체)
            DATA_READ_DB(RdrX, "검사일", _GS_DATA_Define.AMCA_마스터(I).검사일)
            DATA_READ_DB(RdrX, "설치형식_소음", _GS_DATA_Define.AMCA_마스터(I).설치형식_소음)
            DATA_READ_DB(RdrX, "시작풍량", _GS_DATA_Define.AMCA_마스터(I).시작풍량)
            DATA_READ_DB(RdrX, "시험규격_성능", _GS_DATA_Define.AMCA_마스터(I).시험규격_성능)
            DATA_READ_DB(RdrX, "시험규격_소음", _GS_DATA_Define.AMCA_마스터(I).시험규격_소음)
            DATA_READ_DB(RdrX, "시험형식_성능", _GS_DATA_Define.AMCA_마스터(I).시험형식_성능)
            DATA_READ_DB(RdrX, "암카단위기준", _GS_DATA_Define.AMCA_마스터(I).암카단위기준)
            DATA_READ_DB(RdrX, "정압눈금갯수", _GS_DATA_Define.AMCA_마스터(I).정압눈금갯수)
            DATA_READ_DB(RdrX, "정압단위", _GS_DATA_Define.AMCA_마스터(I).정압단위)
            DATA_READ_DB(RdrX, "최대풍량", _GS_DATA_Define.AMCA_마스터(I).최대풍량)
            DATA_READ_DB(RdrX, "축동력눈금갯수", _GS_DATA_Define.AMCA_마스터(I).축동력눈금갯수)
            DATA_READ_DB(RdrX, "축동력단위", _GS_DATA_Define.AMCA_마스터(I).축동력단위)
            DATA_READ_DB(RdrX, "풍량눈금갯수", _GS_DATA_Define.AMCA_마스터(I).풍량눈금갯수)
            DATA_READ_DB(RdrX, "풍량단위", _GS_DATA_Define.AMCA_마스터(I).풍량단위)
            DATA_READ_DB(RdrX, "효율선갯수", _GS_DATA_Define.AMCA_마스터(I).효율선갯수)
            DATA_READ_DB(RdrX, "AMCA_NO", _GS_DATA_Define.AMCA_마스터(I).AMCA_NO)
            DATA_READ_DB(RdrX, "blade", _GS_DATA_Define.AMCA_마스터(I).blade)
            DATA_READ_DB(RdrX, "FAN모델", _GS_DATA_Define.AMCA_마스터(I).FAN모델)
            DATA_READ_DB(RdrX, "InletArea_dia_inch", _GS_DATA_Define.AMCA_마스터(I).InletArea_dia_inch)
            DATA_READ_DB(RdrX, "InletArea_dia_mm", _GS_DATA_Define.AMCA_마스터(I).InletArea_dia_mm)
            DATA_READ_DB(RdrX, "MODEL", _GS_DATA_Define.AMCA_마스터(I).MODEL)
            DATA_READ_DB(RdrX, "Pb", _GS_DATA_Define.AMCA_마스터(I).Pb)
            DATA_READ_DB(RdrX, "rho", _GS_DATA_Define.AMCA_마스터(I).rho)
            DATA_READ_DB(RdrX, "RPM", _GS_DATA_Define.AMCA_마스터(I).RPM)
            DATA_READ_DB(RdrX, "RPM_SOUND", _GS_DATA_Define.AMCA_마스터(I).RPM_SOUND)
            DATA_READ_DB(RdrX, "SHR", _GS_DATA_Define.AMCA_마스터(I).SHR)
            DATA_READ_DB(RdrX, "TESTNO_성능", _GS_DATA_Define.AMCA_마스터(I).TESTNO_성능)
            DATA_READ_DB(RdrX, "TESTNO_소음", _GS_DATA_Define.AMCA_마스터(I).TESTNO_소음)
            DATA_READ_DB(RdrX, "효율표시포인트", _GS_DATA_Define.AMCA_마스터(I).효율표시포인트)
            DATA_READ_DB(RdrX, "효율표시_PT", _GS_DATA_Define.AMCA_마스터(I).효율표시_PT)
            I += 1
        End While

        ' After a normal close, execution falls into L0; the IsClosed check there keeps the reader
        ' from being closed twice.
        RdrX.Close()

L0:
        If RdrX IsNot Nothing AndAlso Not RdrX.IsClosed Then RdrX.Close()
        ' The check is empty here, so the error is cleared when the routine ends.
        If Err.Number Then
        End If
    End Sub

    ''' <summary>
    ''' Loads the performance rows of one AMCA_NO into AMCA_성능 using the same count-then-read
    ''' pattern; errors are re-raised to the caller after the reader is closed.
    ''' </summary>
    Public Sub AMCA_성능_OPEN(ByVal AMCA_NO As String)
        On Error GoTo L0

        Dim RdrX As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim CNT As Integer = 0
        Dim I As Integer = 0

        _GS_DATA_Define.AMCA_성능 = Nothing

        SQL = "SELECT COUNT(*) FROM AMCA_성능_T WHERE AMCA_NO = ? "
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        If RdrX.Read Then
            CNT = RdrX.GetValue(0)
            If CNT > 0 Then
                ReDim _GS_DATA_Define.AMCA_성능(0 To CNT - 1)
            End If
        End If

        RdrX.Close()
        SQL = "SELECT * FROM AMCA_성능_T WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        While RdrX.Read
            DATA_READ_DB(RdrX, "AMCA_NO", _GS_DATA_Define.AMCA_성능(I).AMCA_NO)
            DATA_READ_DB(RdrX, "etas", _GS_DATA_Define.AMCA_성능(I).etas)
            DATA_READ_DB(RdrX, "etat", _GS_DATA_Define.AMCA_성능(I).etat)
            DATA_READ_DB(RdrX, "H", _GS_DATA_Define.AMCA_성능(I).H)
            DATA_READ_DB(RdrX, "Kp", _GS_DATA_Define.AMCA_성능(I).Kp)
            DATA_READ_DB(RdrX, "NO", _GS_DATA_Define.AMCA_성능(I).NO)
            DATA_READ_DB(RdrX, "Ps", _GS_DATA_Define.AMCA_성능(I).Ps)
            DATA_READ_DB(RdrX, "Pt", _GS_DATA_Define.AMCA_성능(I).Pt)
            DATA_READ_DB(RdrX, "Pv", _GS_DATA_Define.AMCA_성능(I).Pv)
            DATA_READ_DB(RdrX, "Q", _GS_DATA_Define.AMCA_성능(I).Q)

            I += 1
        End While

        RdrX.Close()

L0:
        If RdrX IsNot Nothing AndAlso Not RdrX.IsClosed Then RdrX.Close()
        If Err.Number Then
            ' Re-raises with the original number, source and description so the caller sees the
            ' same error that occurred inside.
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' Loads the sound rows of one AMCA_NO into AMCA_소음_D. Static pressure and airflow are
    ''' converted with the current unit factors as they are read.
    ''' </summary>
    Public Sub AMCA_소음_OPEN(ByVal AMCA_NO As String)
        On Error GoTo L0

        Dim RdrX As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim CNT As Integer = 0
        Dim I As Integer = 0

        _GS_DATA_Define.AMCA_소음_D = Nothing

        SQL = "SELECT COUNT(*) FROM AMCA_소음_T WHERE AMCA_NO = ? "
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        If RdrX.Read Then
            CNT = RdrX.GetValue(0)
            If CNT > 0 Then
                ReDim _GS_DATA_Define.AMCA_소음_D(0 To CNT - 1)
            End If
        End If

        RdrX.Close()
        SQL = "SELECT * FROM AMCA_소음_T WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        While RdrX.Read
            DATA_READ_DB(RdrX, "정압", _GS_DATA_Define.AMCA_소음_D(I).정압)
            DATA_READ_DB(RdrX, "풍량", _GS_DATA_Define.AMCA_소음_D(I).풍량)
            ' Conversion happens right after each read, using whatever factors
            ' AMCA_CONVERSION_UNIT holds at this moment; for example, a 풍량 of 100 with a factor of
            ' 60 is stored as 6000.
            _GS_DATA_Define.AMCA_소음_D(I).정압 = _GS_DATA_Define.AMCA_소음_D(I).정압 * AMCA_CONVERSION_UNIT.압력_변환
            _GS_DATA_Define.AMCA_소음_D(I).풍량 = _GS_DATA_Define.AMCA_소음_D(I).풍량 * AMCA_CONVERSION_UNIT.풍량_변환

            DATA_READ_DB(RdrX, "AMCA_NO", _GS_DATA_Define.AMCA_소음_D(I).AMCA_NO)
            DATA_READ_DB(RdrX, "lwa", _GS_DATA_Define.AMCA_소음_D(I).lwa)
            DATA_READ_DB(RdrX, "NO", _GS_DATA_Define.AMCA_소음_D(I).NO)
            ' The columns are named by band ("125", "1K" and so on), which cannot be member names,
            ' so the fields carry an S_ prefix; read order does not matter because lookup is by
            ' name.
            DATA_READ_DB(RdrX, "125", _GS_DATA_Define.AMCA_소음_D(I).S_125)
            DATA_READ_DB(RdrX, "1K", _GS_DATA_Define.AMCA_소음_D(I).S_1K)
            DATA_READ_DB(RdrX, "250", _GS_DATA_Define.AMCA_소음_D(I).S_250)
            DATA_READ_DB(RdrX, "2K", _GS_DATA_Define.AMCA_소음_D(I).S_2K)
            DATA_READ_DB(RdrX, "4K", _GS_DATA_Define.AMCA_소음_D(I).S_4K)
            DATA_READ_DB(RdrX, "500", _GS_DATA_Define.AMCA_소음_D(I).S_500)
            DATA_READ_DB(RdrX, "63", _GS_DATA_Define.AMCA_소음_D(I).S_63)
            DATA_READ_DB(RdrX, "8K", _GS_DATA_Define.AMCA_소음_D(I).S_8K)


            I += 1
        End While

        RdrX.Close()

L0:
        If RdrX IsNot Nothing AndAlso Not RdrX.IsClosed Then RdrX.Close()
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Loads the search table of one AMCA_NO into AMCA_SEARCH, sorted by airflow, with errors
    ''' re-raised after cleanup.
    ''' </summary>
    Public Sub AMCA_SEARCH_OPEN(ByVal AMCA_NO As String)
        On Error GoTo L0

        Dim RdrX As OleDbDataReader
        Dim RdrY As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim CNT As Integer = 0
        Dim I As Integer = 0

        _GS_DATA_Define.AMCA_SEARCH = Nothing

        SQL = "SELECT COUNT(*) FROM AMCA_SEARCH_T WHERE AMCA_NO = ? "
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrY = CMD.ExecuteReader()

        If RdrY.Read Then
            CNT = RdrY.GetValue(0)
            If CNT > 0 Then
                ReDim _GS_DATA_Define.AMCA_SEARCH(0 To CNT - 1)
            End If
        End If
        RdrY.Close()


        ' Sorting by 풍량 within the single AMCA_NO puts the array in ascending airflow order.
        SQL = "SELECT * FROM AMCA_SEARCH_T WHERE AMCA_NO = ? ORDER BY AMCA_NO, 풍량"
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        While RdrX.Read

            DATA_READ_DB(RdrX, "동압", _GS_DATA_Define.AMCA_SEARCH(I).동압)
            DATA_READ_DB(RdrX, "전압", _GS_DATA_Define.AMCA_SEARCH(I).전압)
            DATA_READ_DB(RdrX, "정압", _GS_DATA_Define.AMCA_SEARCH(I).정압)
            DATA_READ_DB(RdrX, "축동력", _GS_DATA_Define.AMCA_SEARCH(I).축동력)
            DATA_READ_DB(RdrX, "풍량", _GS_DATA_Define.AMCA_SEARCH(I).풍량)
            DATA_READ_DB(RdrX, "AMCA_NO", _GS_DATA_Define.AMCA_SEARCH(I).AMCA_NO)
            DATA_READ_DB(RdrX, "ETAS", _GS_DATA_Define.AMCA_SEARCH(I).ETAS)
            DATA_READ_DB(RdrX, "ETAT", _GS_DATA_Define.AMCA_SEARCH(I).ETAT)
            DATA_READ_DB(RdrX, "KP", _GS_DATA_Define.AMCA_SEARCH(I).KP)
            DATA_READ_DB(RdrX, "X", _GS_DATA_Define.AMCA_SEARCH(I).X)
            DATA_READ_DB(RdrX, "Z", _GS_DATA_Define.AMCA_SEARCH(I).Z)


            I += 1
        End While

        RdrX.Close()

L0:
        If RdrX IsNot Nothing AndAlso Not RdrX.IsClosed Then RdrX.Close()
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Sub

    ''' <summary>
    ''' Loads the curve table of one AMCA_NO into AMCA_CURVE. When Q_SORT is True the rows are also
    ''' ordered by airflow.
    ''' </summary>
    Public Sub AMCA_CURVE_OPEN(ByVal AMCA_NO As String, Optional ByVal Q_SORT As Boolean = False)
        On Error GoTo L0

        Dim RdrX As OleDbDataReader
        Dim RdrY As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim CNT As Integer = 0
        Dim I As Integer = 0

        _GS_DATA_Define.AMCA_CURVE = Nothing

        SQL = "SELECT COUNT(*) FROM AMCA_CURVE_T WHERE AMCA_NO = ? "
        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrY = CMD.ExecuteReader()

        If RdrY.Read Then
            CNT = RdrY.GetValue(0)
            If CNT > 0 Then
                ReDim _GS_DATA_Define.AMCA_CURVE(0 To CNT - 1)
            End If
        End If
        RdrY.Close()

        SQL = "SELECT * FROM AMCA_CURVE_T WHERE AMCA_NO = ? ORDER BY AMCA_NO"
        ' Appends a second sort key, so the statement ends "ORDER BY AMCA_NO ,풍량"; with False the
        ' order within one AMCA_NO is left to the database.
        If Q_SORT = True Then SQL = SQL & " ,풍량"

        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        CMD.Parameters.AddWithValue("@AMCA_NO", Trim(AMCA_NO))
        RdrX = CMD.ExecuteReader()

        While RdrX.Read

            DATA_READ_DB(RdrX, "동압", _GS_DATA_Define.AMCA_CURVE(I).동압)
            DATA_READ_DB(RdrX, "전압", _GS_DATA_Define.AMCA_CURVE(I).전압)
            DATA_READ_DB(RdrX, "정압", _GS_DATA_Define.AMCA_CURVE(I).정압)
            DATA_READ_DB(RdrX, "축동력", _GS_DATA_Define.AMCA_CURVE(I).축동력)
            DATA_READ_DB(RdrX, "풍량", _GS_DATA_Define.AMCA_CURVE(I).풍량)
            DATA_READ_DB(RdrX, "AMCA_NO", _GS_DATA_Define.AMCA_CURVE(I).AMCA_NO)
            DATA_READ_DB(RdrX, "ETAS", _GS_DATA_Define.AMCA_CURVE(I).ETAS)
            DATA_READ_DB(RdrX, "ETAT", _GS_DATA_Define.AMCA_CURVE(I).ETAT)
            DATA_READ_DB(RdrX, "KP", _GS_DATA_Define.AMCA_CURVE(I).KP)
            DATA_READ_DB(RdrX, "X", _GS_DATA_Define.AMCA_CURVE(I).X)
            DATA_READ_DB(RdrX, "Z", _GS_DATA_Define.AMCA_CURVE(I).Z)

            I += 1
        End While

        RdrX.Close()

L0:
        If RdrX IsNot Nothing AndAlso Not RdrX.IsClosed Then RdrX.Close()
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' AMCA_성능_M must already hold the selected record, because both its unit basis and its AMCA_NO
    ''' are read here.
    ''' </summary>
    Public Sub INSEART_CATALOG_SEARCH()


        ' Conversion is set before the loads so that any factor-dependent reading sees the units
        ' chosen for this record.
        DATA_CONVERSION_SET(_GS_DATA_Define.AMCA_성능_M.암카단위기준)

        AMCA_SEARCH_OPEN(_GS_DATA_Define.AMCA_성능_M.AMCA_NO)
        ' The curve table is requested in airflow order, matching the order of the search table
        ' loaded just before.
        AMCA_CURVE_OPEN(_GS_DATA_Define.AMCA_성능_M.AMCA_NO, True)


        If Err.Number Then
        End If

    End Sub
    ''' <summary>
    ''' Returns the Y of the polygon's curve at the given X, or -1 when the polygon yields no point
    ''' there.
    ''' </summary>
    Public Function GetPointOnCurve(ByVal _TempInterpolate As Polygon, ByVal X As Double) As Double
        Dim dPt As New DrawPoint
        Dim GetValue As Double = 0.0
        Dim returnpoint As PointF?

        returnpoint = _TempInterpolate.GetPointOnCurve(X)
        If returnpoint.HasValue Then
            ' The point is passed through a DrawPoint's Location, and Y is read back from that
            ' Location.
            Call dPt.Location(returnpoint.Value)
            GetValue = dPt.Location.Y
        Else
            GetValue = -1
        End If

        GetPointOnCurve = GetValue


    End Function

    ''' <summary>
    ''' Rebuilds one curve. The support list is emptied, each data point is scaled and offset into
    ''' graph coordinates and inserted in X order, and the first polygon of CURVE is then redrawn
    ''' from the list.
    ''' </summary>
    Public Sub 커브생성(ByVal pt_PT As PointF(), ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), Optional ByVal CAL As Boolean = True)
        Dim I As Integer
        Dim pt As PointF

        ' The loop bound is fixed at the starting Count, so removing index 0 that many times
        ' disposes and empties the whole list.
        For I = 0 To _SupportPoints.Count - 1
            _SupportPoints(0).Dispose()
            _SupportPoints.RemoveAt(0)
        Next


        For I = 0 To pt_PT.GetUpperBound(0)
            Dim DP As DrawPoint
            DP = New DrawPoint(COLOR_)
            With DP
                ' X is scaled by ScaleX and Y by the caller's 배율, so each curve can use its own
                ' vertical scale.
                Dim X As Double = pt_PT(I).X * ScaleX
                Dim Y As Double = pt_PT(I).Y * 배율


                ' Adds a 120-unit left margin and flips Y from the bottom with a 40-unit margin.
                ' For example, with Height 400, 배율 2 and data point (50, 10), the result is (170,
                ' 340).
                pt = New PointF(X + 120, pbGraph.Height - 40 - Y)

                If CAL = True Then
                    .Radius(2).HighLight(True).Location(pt)
                Else
                    .Radius(2).HighLight(True).Location(pt)
                End If

                ' The binary search relies on the list staying sorted by X, which each insert
                ' below preserves.
                Dim index As Integer = _SupportPoints.BinarySearch(DP, IComparableX.ToComparer(Of DrawPoint)(New Comparison(Of DrawPoint)(AddressOf DrawPointXComparison)))
                If index < 0 Then
                    ' A miss returns the bitwise complement of the insertion index, and Xor -1
                    ' undoes it; for example, -3 becomes 2. An equal X is inserted at the found
                    ' index, ahead of the existing match.
                    index = index Xor -1
                End If

                _SupportPoints.Insert(index, DP)


            End With


        Next
        ' Passes the last computed point's X; UpdateAll rebuilds from the whole list, so CURVE
        ' must contain at least one polygon.
        Call UpdateAll(pt.X, _SupportPoints, CURVE)

    End Sub
    Private Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        Dim I As Integer
        Dim pt_PT() As PointF

        ' An empty list gives bounds 0 To -1, an empty array, so the path is updated with no
        ' points.
        ReDim pt_PT(0 To _SupportPoints.Count - 1)
        For I = 0 To _SupportPoints.Count - 1
            pt_PT(I) = _SupportPoints(I).Location
        Next

        ' Only the first polygon in CURVE is updated, whatever the list's length.
        Call CURVE(0).UpdatePath(pt_PT)
    End Sub
    ' Orders two points by their X coordinate, for the sorted search of the point list.
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        Return DP1.Location.X.CompareTo(DP2.Location.X)
    End Function

    ''' <summary>
    ''' Returns True when at least one row in the item table has this item code.
    ''' </summary>
    Public Function ERP_품목코드_체크(ByVal 품목코드 As String) As Boolean
        Dim RdrY As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim SQL As String
        Dim BOOL As Boolean = False

        SQL = "SELECT COUNT(*) AS CNT " &
              "  FROM [DZICUBE].[dbo].[SITEM]" &
              " WHERE ITEM_CD = ?"

        CMD = New OleDbCommand(SQL, GS_금성외부만적용.CNN)
        ' A Nothing code is sent as an empty string, so the parameter always carries a string
        ' value.
        CMD.Parameters.AddWithValue("@ITEM_CD", If(품목코드, ""))
        RdrY = CMD.ExecuteReader()

        If RdrY.Read Then
            ' The count is read through its CNT alias; any positive count sets the result to True.
            If RdrY("CNT") > 0 Then BOOL = True
        End If
        RdrY.Close()

        Return BOOL
    End Function

End Module
End Namespace
