Namespace ObnoNia
''' <summary>
''' AMCA 시험자료로 성능과 소음을 구합니다. 시험자료(AMCA_SEARCH_T, AMCA_소음_T)는 SI 단위
''' (풍량 m³/s, 압력 Pa, 축동력 W)로 저장되며, 시험 회전수(AMCA_MASTER.RPM, 소음은 RPM_SOUND)와
''' 시험 날개경(AMCA_MASTER.InletArea_dia_mm, "Impeller Dia")에서 송풍기 상사법칙으로 옮깁니다:
''' 풍량 ∝ n·d³, 압력 ∝ n²·d², 축동력 ∝ n³·d⁵, 소음 +50·log(n2/n1) +70·log(d2/d1), 효율은 그대로.
''' </summary>
Module Module_AMCA_CALCULATION
    ''' <summary>시험 단위에서 SI 로 바꾸는 배율(DATA_CONVERSION_SET 이 정합니다).</summary>
    Public Structure _AMCA_CONVERSION_UNIT
        Dim 풍량_변환 As Double
        Dim 압력_변환 As Double
        Dim 축동력_변환 As Double
    End Structure
    Public AMCA_CONVERSION_UNIT As _AMCA_CONVERSION_UNIT = New _AMCA_CONVERSION_UNIT With {.풍량_변환 = 1, .압력_변환 = 1, .축동력_변환 = 1000}

    Public Structure _AMCA_PERFORM_STRUCT
        Dim CMM As Double
        Dim MMAQ As Double
        Dim PA As Double
        Dim RPM As Double
        Dim BHP As Double
        Dim ETAT As Double
        Dim PWL As Double
        Dim SPL As Double
        Dim VELOCITY As Double
    End Structure
    Public Structure _AMCA_CATALOG_MASTER_STRUCT
    End Structure

    ''' <summary>
    ''' 암카단위기준 "미국": CFM, in.wg, HP. 그 밖("국내"): m³/s, Pa, kW.
    ''' </summary>
    Public Sub DATA_CONVERSION_SET(ByVal 암카단위기준 As String)
        If 암카단위기준 = "미국" Then
            AMCA_CONVERSION_UNIT.풍량_변환 = 0.00047194745
            AMCA_CONVERSION_UNIT.압력_변환 = 249.08891
            AMCA_CONVERSION_UNIT.축동력_변환 = 745.69987
        Else
            AMCA_CONVERSION_UNIT.풍량_변환 = 1
            AMCA_CONVERSION_UNIT.압력_변환 = 1
            AMCA_CONVERSION_UNIT.축동력_변환 = 1000
        End If
    End Sub

    ''' <summary>"100,150,175" 를 숫자 배열로. 정렬이면 작은 것부터.</summary>
    Public Function STRING_SPLIT(ByVal TEXT As String, ByVal 정렬 As Boolean) As Double()
        Dim LIST As New List(Of Double)
        For Each ITEM As String In TEXT.Split(","c)
            If ITEM.Trim <> "" Then LIST.Add(Val(ITEM))
        Next
        If 정렬 Then LIST.Sort()
        Return LIST.ToArray()
    End Function

    ''' <summary>시험 날개경(mm) 대비 날개경 비. 어느 한쪽이 없으면 1.</summary>
    Private Function 날개경비(ByVal MASTER As AMCA_MASTER, ByVal 날개경 As Double) As Double
        Dim 시험날개경 As Double = Val(MASTER.InletArea_dia_mm)
        If 날개경 <= 0 OrElse 시험날개경 <= 0 Then Return 1
        Return 날개경 / 시험날개경
    End Function

    ''' <summary>
    ''' 선정된 모델(ModelIndex ≥ 0 이면 SearchData 의 회전수와 날개경) 또는 주어진 RPM, 날개경에서의
    ''' 소음(SOUND(0..7) 63Hz~8kHz, SOUND(8) LwA). AMCA 소음자료가 없으면 False 이고 SOUND 는 그대로입니다.
    ''' </summary>
    Public Function GET_AMCA_SOUND(ByVal ModelIndex As Integer, ByVal RPM As Double, ByVal 날개경 As Double, ByRef SOUND() As Double) As Boolean
        If AMCA_소음_M.AMCA_NO = "" OrElse AMCA_소음_D Is Nothing OrElse AMCA_소음_D.Length = 0 Then Return False
        Dim 풍량 As Double = TempData.풍량 / 60
        If ModelIndex >= 0 Then
            RPM = SearchData(ModelIndex).회전수
            날개경 = SearchData(ModelIndex).날개경
            풍량 = SearchData(ModelIndex).풍량 / 60
        End If
        If RPM <= 0 Then Return False
        SOUND = New AMCA_소음_CACULATION(AMCA_소음_M, AMCA_소음_D, 풍량, RPM, 날개경비(AMCA_소음_M, 날개경)).SOUND
        Return True
    End Function

    ''' <summary>
    ''' 소음 시험자료를 풍량으로 보간해 RPM, 날개경비에서의 옥타브 소음과 LwA 를 구합니다.
    ''' 풍량(m³/s)은 RPM, 날개경비에서의 값이며, 시험 회전수로 되돌려 자료와 맞춥니다.
    ''' </summary>
    Public Class AMCA_소음_CACULATION
        Public SOUND(8) As Double

        Public Sub New(ByVal MASTER As AMCA_MASTER, ByVal DATA() As _AMCA_소음, ByVal 풍량 As Double, ByVal RPM As Double, ByVal D비 As Double)
            If DATA Is Nothing OrElse DATA.Length = 0 Then Exit Sub
            Dim 시험RPM As Double = Val(MASTER.RPM_SOUND)
            If 시험RPM <= 0 Then 시험RPM = Val(MASTER.RPM)
            If 시험RPM <= 0 Then 시험RPM = RPM
            Dim N비 As Double = RPM / 시험RPM
            Dim 시험풍량 As Double = 풍량 / (N비 * D비 ^ 3)
            Dim SORTED() As _AMCA_소음 = DATA.OrderBy(Function(R) R.풍량).ToArray()
            Dim K As Integer = 0
            Do While K < SORTED.Length - 2 AndAlso 시험풍량 > SORTED(K + 1).풍량
                K += 1
            Loop
            Dim A As _AMCA_소음 = SORTED(K), B As _AMCA_소음 = SORTED(Math.Min(K + 1, SORTED.Length - 1))
            Dim T As Double = 0
            If B.풍량 <> A.풍량 Then T = Math.Min(Math.Max((시험풍량 - A.풍량) / (B.풍량 - A.풍량), 0), 1)
            Dim 보정 As Double = 50 * Math.Log10(N비) + 70 * Math.Log10(D비)
            Dim LA() As Double = {A.S_63, A.S_125, A.S_250, A.S_500, A.S_1K, A.S_2K, A.S_4K, A.S_8K, A.lwa}
            Dim LB() As Double = {B.S_63, B.S_125, B.S_250, B.S_500, B.S_1K, B.S_2K, B.S_4K, B.S_8K, B.lwa}
            For i As Integer = 0 To 8
                SOUND(i) = LA(i) + (LB(i) - LA(i)) * T + 보정
            Next
        End Sub
    End Class

    ''' <summary>
    ''' 시험점 하나를 RPM, 날개경에서의 성능으로 옮깁니다. Q m³/s, Ps/Pt/Pv Pa, BKw kW, etat/etas 전압/정압효율(비),
    ''' 전압효율/정압효율 %, dB 그 풍량에서의 LwA.
    ''' </summary>
    Public Class AMCA_성능_CACULATION
        Public RPM As Double
        Public Q As Double
        Public Ps As Double
        Public Pt As Double
        Public Pv As Double
        Public BKw As Double
        Public etat As Double
        Public etas As Double
        Public 전압효율 As Double
        Public 정압효율 As Double
        Public dB As Double

        ''' <summary>
        ''' 시험점은 AMCA_SEARCH(Point). 밀도비는 압력과 축동력에 곱하고, 소음_NO ≥ 0 이면 그 소음자료를
        ''' 보간 없이 씁니다. 전압계산이 아니면 Pt, Pv 는 0 입니다.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능 As AMCA_MASTER, ByVal AMCA_소음 As AMCA_MASTER, ByVal RPM As Double, ByVal 날개경 As Double, ByVal Point As Integer,
                       Optional ByVal 밀도비 As Double = 1, Optional ByVal 소음_NO As Integer = -1, Optional ByVal 전압계산 As Boolean = False)
            Dim P As _AMCA_SEARCH = AMCA_SEARCH(Point)
            CALCULATION(AMCA_성능, AMCA_소음, AMCA_소음_D, RPM, 날개경, P.풍량, P.정압, P.전압, P.동압, P.축동력, P.ETAT, P.ETAS, 밀도비, 소음_NO)
            If Not 전압계산 Then Pt = 0 : Pv = 0
        End Sub

        ''' <summary>
        ''' 시험점은 성능 격자의 ROW 행(풍량, 정압, 전압, 동압, 축동력, ETAT, ETAS 열), 소음자료는 소음 격자
        ''' (63 ~ 8K, 풍량, 정압, lwa 열)에서 읽습니다.
        ''' </summary>
        Public Sub New(ByVal AMCA_성능 As AMCA_MASTER, ByVal AMCA_소음 As AMCA_MASTER, ByVal RPM As Double, ByVal 날개경 As Double,
                       ByVal 성능_GRID As DataGridView, ByVal 소음_GRID As DataGridView, ByVal ROW As Integer)
            Dim 소음_D(소음_GRID.RowCount - 1) As _AMCA_소음
            Dim N As Integer = 0
            For i As Integer = 0 To 소음_GRID.RowCount - 1
                If 소음_GRID.Rows(i).IsNewRow Then Continue For
                소음_D(N).S_63 = CELL(소음_GRID, "63", i) : 소음_D(N).S_125 = CELL(소음_GRID, "125", i)
                소음_D(N).S_250 = CELL(소음_GRID, "250", i) : 소음_D(N).S_500 = CELL(소음_GRID, "500", i)
                소음_D(N).S_1K = CELL(소음_GRID, "1K", i) : 소음_D(N).S_2K = CELL(소음_GRID, "2K", i)
                소음_D(N).S_4K = CELL(소음_GRID, "4K", i) : 소음_D(N).S_8K = CELL(소음_GRID, "8K", i)
                소음_D(N).풍량 = CELL(소음_GRID, "풍량", i) : 소음_D(N).정압 = CELL(소음_GRID, "정압", i)
                소음_D(N).lwa = CELL(소음_GRID, "lwa", i)
                N += 1
            Next
            ReDim Preserve 소음_D(N - 1)
            CALCULATION(AMCA_성능, AMCA_소음, 소음_D, RPM, 날개경, CELL(성능_GRID, "풍량", ROW), CELL(성능_GRID, "정압", ROW),
                        CELL(성능_GRID, "전압", ROW), CELL(성능_GRID, "동압", ROW), CELL(성능_GRID, "축동력", ROW),
                        CELL(성능_GRID, "ETAT", ROW), CELL(성능_GRID, "ETAS", ROW), 1, -1)
        End Sub

        Private Shared Function CELL(ByVal GRID As DataGridView, ByVal COLUMN As String, ByVal ROW As Integer) As Double
            If Not GRID.Columns.Contains(COLUMN) Then Return 0
            Dim V As Object = GRID.Item(COLUMN, ROW).Value
            If V Is Nothing OrElse V Is DBNull.Value Then Return 0
            Return Val(V.ToString)
        End Function

        Private Sub CALCULATION(ByVal AMCA_성능 As AMCA_MASTER, ByVal AMCA_소음 As AMCA_MASTER, ByVal 소음_D() As _AMCA_소음, ByVal RPM As Double, ByVal 날개경 As Double,
                                ByVal 풍량 As Double, ByVal 정압 As Double, ByVal 전압 As Double, ByVal 동압 As Double, ByVal 축동력 As Double,
                                ByVal ETAT As Double, ByVal ETAS As Double, ByVal 밀도비 As Double, ByVal 소음_NO As Integer)
            Me.RPM = RPM
            Dim 시험RPM As Double = Val(AMCA_성능.RPM)
            Dim N As Double = If(시험RPM > 0, RPM / 시험RPM, 1)
            Dim D As Double = 날개경비(AMCA_성능, 날개경)
            Q = 풍량 * N * D ^ 3
            Ps = 정압 * N ^ 2 * D ^ 2 * 밀도비
            Pt = 전압 * N ^ 2 * D ^ 2 * 밀도비
            Pv = 동압 * N ^ 2 * D ^ 2 * 밀도비
            BKw = 축동력 * N ^ 3 * D ^ 5 * 밀도비 / 1000
            Me.etat = ETAT
            Me.etas = ETAS
            전압효율 = ETAT * 100
            정압효율 = ETAS * 100
            If 소음_D Is Nothing OrElse 소음_D.Length = 0 Then Exit Sub
            If 소음_NO >= 0 AndAlso 소음_NO < 소음_D.Length Then 소음_D = New _AMCA_소음() {소음_D(소음_NO)}
            dB = New AMCA_소음_CACULATION(AMCA_소음, 소음_D, Q, RPM, 날개경비(AMCA_소음, 날개경)).SOUND(8)
        End Sub
    End Class
End Module
End Namespace
