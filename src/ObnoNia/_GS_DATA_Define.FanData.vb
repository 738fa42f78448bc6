' Fills the shared RESULTINFO and SHAFTINFO structures from lookup tables read over CNN, and
' writes noise results through PROJECT_CNN. MotorPData looks up a motor row by HP, pole, maker and
' frequency, and retries without the maker when nothing matches. The two ShaftData overloads read
' shaft rows keyed either by model or by the half-bearing number already held in SHAFTINFO.
' DimensionData turns inlet and outlet sizes into areas and velocities using BASICINFO.Capacity,
' and FanWeight scales SelectedData.팬중량 by a factor picked from the fan type and image.
' UpdateNoiseDB numbers its rows with the module counter SOUND_IDX_CHECK, clearing the project's
' old rows while that counter is 0.
Imports System.Data.OleDb
Imports System.Math

Namespace ObnoNia
Partial Module _GS_DATA_Define
#Region "FAN 관련 변수 정의"
    ''' <summary>
    ''' Read by FanWeight, which multiplies its 팬중량 into RESULTINFO.Fan.
    ''' </summary>
    Public SelectedData As 검색정보
#End Region
#Region "사용자 매뉴얼 변수 정의"

    ''' <summary>
    ''' PrjNo keys both the delete and the insert in UpdateNoiseDB.
    ''' </summary>
    Public PROJECTINFO As _ProjectInfo
    ''' <summary>
    ''' Written by MotorPData (Type, LowLength) and by both ShaftData overloads; the function
    ''' overload also reads HalfBearingNumber from here as its query key, so that value must be set
    ''' before calling it.
    ''' </summary>
    Public SHAFTINFO As _ShaftInfo
    ''' <summary>
    ''' UpdateNoiseDB copies 흡음재종류 and 케이싱재질 into the second and third AMCA row labels.
    ''' </summary>
    Public SOUNDINFO As _SoundInfo
    ''' <summary>
    ''' Its 합성소음레벨 and 날개고유주파수 are rounded and stored only with the 외부음압레벨 noise row.
    ''' </summary>
    Public SoundETCData As SoundETC
#End Region

#Region "팬/모터 정보"

    ''' <summary>
    ''' A non-zero Driver_Only updates only RESULTINFO.Driver from 중량 and leaves the other motor
    ''' fields as they were.
    ''' </summary>
    Public Sub MotorPData(Optional ByVal Driver_Only As Integer = 0)

        Dim tmpCmd As OleDbCommand
        Dim tmpReader As OleDbDataReader
        Dim cmdQuery As String
        Dim IndexCount As Integer = 0

        If M_Frm Is Nothing Then Exit Sub
        If M_Frm.DATA_LOAD = True Then Exit Sub
        If M_Frm.Loading_STS = True Then Exit Sub
        ' Each early exit leaves RESULTINFO unchanged; a MotorHP of zero or less means no motor is
        ' chosen yet.
        If RESULTINFO.MotorHP <= 0 Then Exit Sub

        'DB에서 모터P 값 읽어오기
        cmdQuery = ("SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM 모터P  " _
                   & "where MotorHP =  " & RESULTINFO.MotorHP & " AND POLE = " & RESULTINFO.MotorP _
                   & " AND 업체명 = '" & Replace(RESULTINFO.모터제조업체, "'", "''") & "'  AND [HZ] = " & RESULTINFO.Cycle)

        ' Single quotes in the maker name were doubled above so the name stays inside its SQL
        ' literal; HP, pole and Cycle go in as bare numbers.
        tmpCmd = New OleDbCommand(cmdQuery, CNN)

        ' A closed connection ends the routine before either query runs, so the fallback below is
        ' skipped as well.
        If tmpCmd.Connection.State = ConnectionState.Closed Then
            Exit Sub
        End If

        tmpReader = tmpCmd.ExecuteReader()

        ' 모터HP, POLE 이 같은 경우 중량 외에 업체명이 다르면 모터 특성이 다르다.
        ' 1차 업체명, HP, POLE까지 같은 경우 중량만 가져오게 한다.

        IndexCount = -1

        With tmpReader
            ' Only the first returned row is used; with no ORDER BY, which of several matching
            ' rows wins depends on the reader's order.
            If .Read() Then
                RESULTINFO.Driver = .GetValue(.GetOrdinal("중량"))
                IndexCount = 1
                ' IndexCount is set whenever a row is found, so the query without the maker
                ' filter below runs only when no row matches the selected maker.
                If Driver_Only = 0 Then
                    RESULTINFO.MotorRPM = .GetValue(.GetOrdinal("RPM"))
                    RESULTINFO.Motor효율 = .GetValue(.GetOrdinal("효율"))
                    RESULTINFO.Motor역률 = .GetValue(.GetOrdinal("역률"))
                    RESULTINFO.Motor풀리최소직경 = .GetValue(.GetOrdinal("풀리최소직경"))
                    RESULTINFO.Amphere220 = .GetValue(.GetOrdinal("V220"))
                    RESULTINFO.Amphere380 = .GetValue(.GetOrdinal("V380"))
                    RESULTINFO.Amphere440 = .GetValue(.GetOrdinal("V440"))
                    ' Any Voltage other than "440" or "380", including an empty string, takes the
                    ' V220 current; for example "380" picks V380.
                    If RESULTINFO.Voltage = "440" Then
                        RESULTINFO.Amphere = .GetValue(.GetOrdinal("V440"))
                    ElseIf RESULTINFO.Voltage = "380" Then
                        RESULTINFO.Amphere = .GetValue(.GetOrdinal("V380"))
                    Else
                        RESULTINFO.Amphere = .GetValue(.GetOrdinal("V220"))
                    End If

                    SHAFTINFO.Type = .GetValue(.GetOrdinal("벨트타입"))
                    SHAFTINFO.LowLength = .GetValue(.GetOrdinal("열수"))

                    RESULTINFO.축동력MAX = .GetValue(.GetOrdinal("KW"))
                    IndexCount = 1
                End If
            End If
        End With


        ' The first reader is closed before CNN is given the fallback command.
        tmpReader.Close()

        '업체명까지 같은 경우 데이터 가져 오지 못하면 업체명 제외 하고 다시 읽어 온다. (급기 HP 다르면...)

        If IndexCount = -1 Then

            ' Same columns without the 업체명 filter, so a maker with no row for, say, a given HP,
            ' pole and Hz borrows the first row of any maker with those values.
            cmdQuery = ("SELECT MotorHP, Pole, KW, RPM, V220, V380, V440, 효율, 역률, 중량, 벨트타입, 열수, 풀리최소직경 FROM 모터P  " _
                       & "where MotorHP =  " & RESULTINFO.MotorHP & " AND POLE = " & RESULTINFO.MotorP _
                       & " AND [HZ] = " & RESULTINFO.Cycle)

            tmpCmd = New OleDbCommand(cmdQuery, CNN)

            If tmpCmd.Connection.State = ConnectionState.Closed Then
                Exit Sub
            End If

            tmpReader = tmpCmd.ExecuteReader()

            With tmpReader
                ' If this query also returns no row, every RESULTINFO and SHAFTINFO field keeps
                ' its previous value.
                If .Read() Then
                    RESULTINFO.Driver = .GetValue(.GetOrdinal("중량"))
                    If Driver_Only = 0 Then
                        RESULTINFO.MotorRPM = .GetValue(.GetOrdinal("RPM"))
                        RESULTINFO.Motor효율 = .GetValue(.GetOrdinal("효율"))
                        RESULTINFO.Motor역률 = .GetValue(.GetOrdinal("역률"))
                        RESULTINFO.Motor풀리최소직경 = .GetValue(.GetOrdinal("풀리최소직경"))
                        RESULTINFO.Amphere220 = .GetValue(.GetOrdinal("V220"))
                        RESULTINFO.Amphere380 = .GetValue(.GetOrdinal("V380"))
                        RESULTINFO.Amphere440 = .GetValue(.GetOrdinal("V440"))
                        If RESULTINFO.Voltage = "440" Then
                            RESULTINFO.Amphere = .GetValue(.GetOrdinal("V440"))
                        ElseIf RESULTINFO.Voltage = "380" Then
                            RESULTINFO.Amphere = .GetValue(.GetOrdinal("V380"))
                        Else
                            RESULTINFO.Amphere = .GetValue(.GetOrdinal("V220"))
                        End If

                        SHAFTINFO.Type = .GetValue(.GetOrdinal("벨트타입"))
                        SHAFTINFO.LowLength = .GetValue(.GetOrdinal("열수"))

                        RESULTINFO.축동력MAX = .GetValue(.GetOrdinal("KW"))
                    End If
                End If
            End With

            tmpReader.Close()
        End If

    End Sub
    ''' <summary>
    ''' Looks up the shaft by CurFanInfo.ShaftIndex and RESULTINFO.Model. With RetriveSTS True the
    ''' bearing numbers already in SHAFTINFO are kept and only lengths and diameters refresh; with
    ''' no matching row, the three bearing numbers are blanked while lengths and diameters keep
    ''' their old values.
    ''' </summary>
    Public Sub ShaftData(ByVal RetriveSTS As Boolean)

        Dim tmpCmd As OleDbCommand
        Dim tmpReader As OleDbDataReader
        Dim cmdQuery As String

        If M_Frm.Loading_STS = True Then Exit Sub

        cmdQuery = "select * from shaft where FanType = " & CurFanInfo.ShaftIndex
        cmdQuery = cmdQuery & " and MotorNo =  " & RESULTINFO.Model

        tmpCmd = New OleDbCommand(cmdQuery, CNN)
        If tmpCmd.Connection.State = ConnectionState.Closed Then Exit Sub

        tmpReader = tmpCmd.ExecuteReader()
        If tmpReader.Read() Then

            If RetriveSTS = False Then
                ' IIf evaluates both branches, so the column is read even when it is DBNull; a
                ' null column becomes an empty string.
                SHAFTINFO.HalfBearingNumber = IIf(TypeOf tmpReader("반부하") Is DBNull, "", tmpReader("반부하"))
                SHAFTINFO.BearingNumber = IIf(TypeOf tmpReader("부하") Is DBNull, "", tmpReader("부하"))
                SHAFTINFO.CenterBearingNumber = IIf(TypeOf tmpReader("중앙") Is DBNull, "", tmpReader("중앙"))
            End If


            ' These five fields refresh whenever a row is found, whatever RetriveSTS is.
            SHAFTINFO.LengthA = IIf(TypeOf tmpReader("A") Is DBNull, "", tmpReader("A"))
            SHAFTINFO.LengthB = IIf(TypeOf tmpReader("B") Is DBNull, "", tmpReader("B"))
            SHAFTINFO.LengthC = IIf(TypeOf tmpReader("C") Is DBNull, "", tmpReader("C"))
            SHAFTINFO.평균직경 = IIf(TypeOf tmpReader("평균직경") Is DBNull, "", tmpReader("평균직경"))
            SHAFTINFO.풀리측직경 = IIf(TypeOf tmpReader("풀리측직경") Is DBNull, "", tmpReader("풀리측직경"))

        Else
            '샤프트 없어..
            SHAFTINFO.HalfBearingNumber = ""
            SHAFTINFO.BearingNumber = ""
            SHAFTINFO.CenterBearingNumber = ""
        End If
        tmpReader.Close()

    End Sub
    ''' <summary>
    ''' Returns True only when a shaft row matches CurFanInfo.ShaftIndex and the current
    ''' SHAFTINFO.HalfBearingNumber; otherwise SHAFTINFO is untouched. Values are copied with
    ''' GetValue directly, with no DBNull substitution as in the Sub overload.
    ''' </summary>
    Public Function ShaftData() As Boolean

        Dim tmpCmd As OleDbCommand
        Dim tmpReader As OleDbDataReader
        Dim cmdQuery As String

        ShaftData = False

        cmdQuery = "select * from shaft where FanType = " & CurFanInfo.ShaftIndex
        cmdQuery = cmdQuery & " and [반부하] =  '" & Replace(SHAFTINFO.HalfBearingNumber, "'", "''") & "'  "


        tmpCmd = New OleDbCommand(cmdQuery, CNN)
        If tmpCmd.Connection.State = ConnectionState.Closed Then Exit Function

        tmpReader = tmpCmd.ExecuteReader()

        With tmpReader
            If .Read = True Then
                SHAFTINFO.LengthA = .GetValue(.GetOrdinal("A"))
                SHAFTINFO.LengthB = .GetValue(.GetOrdinal("B"))
                SHAFTINFO.LengthC = .GetValue(.GetOrdinal("C"))
                SHAFTINFO.평균직경 = .GetValue(.GetOrdinal("평균직경"))
                SHAFTINFO.풀리측직경 = .GetValue(.GetOrdinal("풀리측직경"))

                ShaftData = True
            End If
        End With


        tmpReader.Close()

    End Function
#End Region
    ''' <summary>
    ''' Reads dia, X and Y for the current FanNo and Model from 정보목록 and derives RESULTINFO inlet
    ''' and outlet areas and velocities. Skipped only when Loading_STS and AlvaVanUser are both
    ''' True.
    ''' </summary>
    Public Sub DimensionData()
        Dim tmpCmd As OleDbCommand
        Dim tmpReader As OleDbDataReader
        Dim cmdQuery As String
        Dim Dia As Double

        Dim x As Double
        Dim y As Double
        Dim CounterVIV As Integer, fanindex As Integer

        If M_Frm.Loading_STS = True And AlvaVanUser = True Then
            Exit Sub
        End If


        With RESULTINFO
            cmdQuery = "select dia, x, y,날개경 from 정보목록 " &
                "where FanType = " & CurFanInfo.FanNo & " and Model = " & RESULTINFO.Model

            tmpCmd = New OleDbCommand(cmdQuery, CNN)
            If tmpCmd.Connection.State = ConnectionState.Closed Then Exit Sub

            tmpReader = tmpCmd.ExecuteReader()

            ' Zero defaults mean a missing row gives zero areas; the velocities guarded below are
            ' then not recomputed.
            Dia = 0
            x = 0
            y = 0
            With tmpReader
                If .Read = True Then
                    Dia = .GetValue(.GetOrdinal("dia"))
                    x = .GetValue(.GetOrdinal("X"))
                    y = .GetValue(.GetOrdinal("Y"))
                End If
            End With


            tmpReader.Close()

            fanindex = CurFanInfo.FanNo
            CounterVIV = CurFanInfo.FanDetailNo
            RESULTINFO.흡입구경 = Dia
            ' Circle area from the diameter after dividing by 1000; for example dia 500 gives
            ' PI*0.25/4 ≈ 0.196.
            RESULTINFO.흡입구단면적 = PI * ((Dia / 1000) ^ 2) / 4


            ' A Y of zero or less treats the outlet as round: X 400 gives 0.16*0.785 = 0.1256.
            ' Otherwise it is a rectangle: 400 by 300 gives 0.4*0.3 = 0.12.
            If y <= 0 Then
                RESULTINFO.출구단면적 = ((x / 1000) ^ 2) * 0.785
                RESULTINFO.출구치수 = x
            Else
                RESULTINFO.출구단면적 = (x / 1000) * ((y) / 1000)
                RESULTINFO.출구치수 = x & " x " & y
            End If
            RESULTINFO.출구X = x
            RESULTINFO.출구Y = y

            ' "전동기1대" images double the outlet area and mark the size text with "x2".
            If CurFanInfo.ImageName.Contains("전동기1대") Then
                RESULTINFO.출구단면적 = RESULTINFO.출구단면적 * 2
                RESULTINFO.출구치수 = x & "x" & y & "x2"
            End If

            ' The inlet velocity is recomputed unless FanNo is 1 or less and FanDetailNo is 0; in
            ' that case it keeps its previous value. Example: Capacity 600 over area 0.2 gives
            ' 600/0.2/60 = 50.
            If Not (fanindex <= 1 And CounterVIV = 0) Or fanindex = 4 Then
                If .흡입구단면적 > 0 Then
                    RESULTINFO.흡입구속도 = BASICINFO.Capacity / .흡입구단면적 / 60
                Else
                    RESULTINFO.흡입구속도 = 0
                End If

            End If


            ' The non-zero check avoids dividing by a zero area; "전동기2대" images then halve the
            ' outlet velocity.
            If IsNumeric(.출구단면적) = True And .출구단면적 <> 0 Then
                RESULTINFO.출구속도 = BASICINFO.Capacity / .출구단면적 / 60
                If CurFanInfo.ImageName.Contains("전동기2대") Then
                    RESULTINFO.출구속도 = RESULTINFO.출구속도 / 2
                End If
            End If


            ' "양흡입" halves the inlet velocity, and "양흡입x2" halves it again, for a quarter in all;
            ' this applies to whatever value 흡입구속도 holds at this point.
            If CurFanInfo.FanDetailName.Contains("양흡입") Then
                RESULTINFO.흡입구속도 = RESULTINFO.흡입구속도 / 2
                If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                    RESULTINFO.흡입구속도 = RESULTINFO.흡입구속도 / 2
                End If
            End If

        End With

    End Sub
    ''' <summary>
    ''' Chooses a multiplier from CurFanInfo and, outside data loading, stores SelectedData.팬중량
    ''' times that multiplier in RESULTINFO.Fan.
    ''' </summary>
    Public Sub FanWeight()

        Dim FanMutiply As Double

        FanMutiply = 1
        Select Case CurFanInfo.FanNo

            Case 0, 1, 2, 3
                ' For "x2" detail names, FanImageNo sets a first factor, but an exact ImageName
                ' match below overrides it.
                If CurFanInfo.FanDetailName.Contains("x2") Then

                    If CurFanInfo.FanImageNo = 0 Then
                        FanMutiply = 2.3
                    ElseIf CurFanInfo.FanImageNo = 2 Then

                        FanMutiply = 1
                    Else
                        FanMutiply = 2.6
                    End If

                    If CurFanInfo.ImageName = "전동기2대일체형" Then
                        FanMutiply = 1.0
                    ElseIf CurFanInfo.ImageName = "전동기2대분리형" Then
                        FanMutiply = 1.3
                    ElseIf CurFanInfo.ImageName = "전동기1대일체형" Then
                        FanMutiply = 2.2
                    ElseIf CurFanInfo.ImageName = "전동기1대분리형" Then
                        FanMutiply = 2.8600000000000003
                    End If
                Else
                    ' Without "x2": image 2 gives 1.0, image 4 keeps the starting 1, and every
                    ' other image number gives 1.3.
                    If CurFanInfo.FanImageNo = 2 Then
                        FanMutiply = 1.0
                    ElseIf CurFanInfo.FanImageNo = 1 Then
                        FanMutiply = 1.3
                    Else
                        If CurFanInfo.FanImageNo <> 4 Then
                            If CurFanInfo.FanImageNo <> 2 Then
                                FanMutiply = 1.3
                            End If
                        End If
                    End If

                End If

            ' 모터직결 gives 0.7, V-BELT 1.0, and any other image 1.5; Case Else applies the same
            ' mapping.
            Case 4, 5, 6, 7, 8, 9, 10
                If CurFanInfo.ImageName = "모터직결" Then
                    FanMutiply = 0.7
                ElseIf CurFanInfo.ImageName = "V-BELT" Then
                    FanMutiply = 1.0
                Else
                    FanMutiply = 1.5
                End If

            ' Image 0 keeps the starting factor of 1.
            Case 11, 12, 13
                If CurFanInfo.FanImageNo <> 0 Then
                    FanMutiply = 1.4
                End If

            Case Else
                If CurFanInfo.ImageName = "모터직결" Then
                    FanMutiply = 0.7
                ElseIf CurFanInfo.ImageName = "V-BELT" Then

                    FanMutiply = 1
                Else
                    FanMutiply = 1.5
                End If
        End Select

        ' CInt rounds to the nearest integer, so a weight of 500 with factor 1.3 stores 650; 100
        ' with 2.86 gives 286.00000000000003, stored as 286.
        If M_Frm.DATA_LOAD = False Then RESULTINFO.Fan = CInt(SelectedData.팬중량 * FanMutiply)

    End Sub
#Region "Noise"

    '오디오하물
    Private SOUND_IDX_CHECK As Integer

    ''' <summary>
    ''' Data needs at least nine values: eight bands then the combined value. With AMCA True the
    ''' Band argument is ignored and the row label is taken from CheckIndex at SOUND_IDX_CHECK, so
    ''' AMCA rows must be written in CheckIndex order.
    ''' </summary>
    Public Sub UpdateNoiseDB(ByVal Data() As Double, ByVal Band As String, Optional ByVal AMCA As Boolean = False)
        Dim X As Integer, Index As Integer
        Dim CheckIndex() As String
        Dim BandIndex() As String
        Dim Sql_COMMON_Bad, Sql_COMMON_GOOD As String
        Dim SND_BAND_KOR() As String
        Dim SND_BAND_KOR_LONG() As String
        Dim BandKor As String

        Dim tmpCmd As OleDbCommand

        ' Any runtime error jumps to L0, which skips the counter increment, so the next call
        ' reuses the same NO.
        On Error GoTo L0


        ' The delete runs only while the counter is 0, that is, before the first row of a sequence
        ' is inserted.
        If SOUND_IDX_CHECK = 0 Then
            Sql_COMMON_GOOD = "DELETE FROM [_NoiseResult] WHERE PRJNO = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()

            If AlvaVanUser = True Then
                tmpCmd = New OleDbCommand(Sql_COMMON_GOOD, PROJECT_CNN)
                tmpCmd.ExecuteNonQuery()
            Else
                ' A blank user id swaps the WHERE_ADD_USER_ID filter for the '@@@@@@' placeholder
                ' written by the insert below.
                If USER_INFO.USER_ID = "" Then
                    Sql_COMMON_GOOD = "DELETE FROM [_NoiseResult] WHERE PRJNO = " & PROJECTINFO.PrjNo & " and user_id = '@@@@@@'"
                End If
                tmpCmd = New OleDbCommand(Sql_COMMON_GOOD, PROJECT_CNN)
                tmpCmd.ExecuteNonQuery()
            End If

        End If


        ' The short and long band names are parallel arrays: a match at position X sets Index to X
        ' and BandKor to the long name at X.
        SND_BAND_KOR = {"중심주파수", "비소음음압도", "팬음압도", "팬음압레벨", "투과손실", "흡음률", "실정수", "감쇠치", "외부음압도", "청감보정", "외부음압레벨"}
        SND_BAND_KOR_LONG = {"중심주파수 (Hz)", "팬 비소음 음압도(Kw) dB", "팬 음압도(Lw) dB", "팬 음압레벨(Lw) dBA", "공조기 케이싱 투과손실", "흡음재 흡음률", "실 정 수", "실정수에 의한 감쇠치", "공조기 외부 음압도(dB)", "청감 보정 (A Type)", "공조기외부음압레벨 (dBA)"}

        ' CheckIndex and BandIndex are parallel, with fifteen entries each; an AMCA call made when
        ' the counter is 15 or more raises an index error that L0 reports.
        CheckIndex = {"중심주파수", "글라스울", "SS400", "공조기내부흡음력", "평균흡음률", "실정수", "실정수에의한 감음량", "송풍기 음향파워레벨", "공조기내 평균음압레벨", "투과손실", "공조기외부 음압레벨", "청감보정", "공조기외부음압레벨", "Correction Factor", "최종 룸 음압레벨"}
        BandIndex = {"중심주파수 (Hz)", "글라스 울(48K, 50mm)(αg)", "SS400(αs)", "공조기 내부 흡음력(A)(Sabien)", "평균흡음률(αa)" _
                           , "실정수(m2)", "실정수에의한 감음량(L(dB))", "송풍기 음향파워레벨(PWL(dB))", "공조기내 평균음압레벨(SPL(dB))" _
                           , "투과손실(TL(dB))", "공조기외부 음압레벨(SPL(dB))", "청감보정 A(A)", "공조기외부음압레벨(SPL(dB(A)))" _
                           , "Correction Factor", "최종 룸 음압레벨(SPL(dB(A)))"}
        BandIndex(1) = SOUNDINFO.흡음재종류
        BandIndex(2) = SOUNDINFO.케이싱재질
        BandKor = ""

        If AMCA = True Then
            Index = SOUND_IDX_CHECK
            Band = CheckIndex(Index)
            BandKor = BandIndex(Index)
        Else
            ' If no name matches, Index stays 0 and BandKor stays empty, so the values overwrite
            ' row 0 of Noise_Array.
            For X = 0 To 11
                If Band = SND_BAND_KOR(X) Then
                    Index = X
                    BandKor = SND_BAND_KOR_LONG(X)
                    Exit For
                End If
            Next X
        End If

        ' Noise_Array receives the unrounded value first. Then, for non-AMCA rows at Index 2 or
        ' above other than 9, Data is rounded to at most two decimals for the insert: 63.456
        ' becomes 63.46.
        For X = 0 To 8
            Noise_Array(Index, X) = Data(X)

            ' 2021-09-24 목 - AMCA새창 수정(핫스팟오류)
            If Index >= 2 And Not Index = 9 Then
                If AMCA = False Then
                    Data(X) = Val(Format(Data(X), "0.0#").ToString)
                End If

            End If


        Next X

        ' Sql_COMMON_Bad starts the column part of the statement and Sql_COMMON_GOOD collects the
        ' rest; both are passed to every INSERT_MAKE call, and only the last one, for prjNo,
        ' passes True.
        Sql_COMMON_Bad = "INSERT INTO [_NoiseResult] ("
        Sql_COMMON_GOOD = ""
        ' NO is the running counter, so rows are numbered 0, 1, 2 in the order they are inserted.
        INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "[NO]", SOUND_IDX_CHECK, False)

        INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "[Band]", Band, False)
        INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "BANDName", BandKor, False)
        ' Data(0) to Data(7) go to columns N1 to N8, and Data(8) goes to 합성.
        For X = 0 To 7
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "N" & X + 1, Data(X), False)
        Next


        INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "합성", Data(8), False)
        If Band = "외부음압레벨" Then

            '2019-09-04
            SoundETCData.합성소음레벨 = Format(SoundETCData.합성소음레벨, "0")   '2021-09-24 목 - AMCA새창 수정(핫스팟오류)
            SoundETCData.날개고유주파수 = Format(SoundETCData.날개고유주파수, "0.00")

            ' Both values were rounded through Format just above, so the row and Noise_Array hold
            ' the rounded figures.
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "LVL", SoundETCData.합성소음레벨, False)
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "HZ", SoundETCData.날개고유주파수, False)

            Noise_Array(Index, 8) = SoundETCData.합성소음레벨
            Noise_Array(Index, 9) = SoundETCData.날개고유주파수
        Else
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "LVL", 0, False)
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "HZ", 0, False)

            ' AMCA rows keep the column 8 value written in the loop above and leave column 9 as it
            ' was.
            If AMCA = False Then
                Noise_Array(Index, 8) = 0
                Noise_Array(Index, 9) = 0
            End If
        End If

        ' A blank user id outside AlvaVanUser is stored as '@@@@@@'. This matches the delete
        ' above, so such rows can be replaced later.
        If USER_INFO.USER_ID = "" And AlvaVanUser = False Then
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "USER_ID", "@@@@@@", False)
        Else
            INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "USER_ID", USER_INFO.USER_ID, False)
        End If

        INSERT_MAKE(Sql_COMMON_Bad, Sql_COMMON_GOOD, "prjNo", PROJECTINFO.PrjNo, True)


        tmpCmd = New OleDbCommand(Sql_COMMON_Bad & Sql_COMMON_GOOD, PROJECT_CNN)


        ' A zero row count shows a message but the counter still advances.
        If tmpCmd.ExecuteNonQuery() < 1 Then
            MsgBox("Noise 정보를 업데이트 하지 못하였습니다.", MsgBoxStyle.Critical, "Noise 정보 입력")
        End If

        ' Advances only when execution reaches here without an error.
        SOUND_IDX_CHECK = SOUND_IDX_CHECK + 1
L0:
        ' The normal path also passes through L0; Err.Number is then 0 and nothing is shown.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            Exit Sub
        End If


    End Sub
#End Region


    ''' <summary>
    ''' Fills the combo with each distinct MATERIAL; when SELECT_QUERY returns Nothing, four fixed
    ''' names are listed instead.
    ''' </summary>
    Public Sub SET_흡음률(ByVal COMBO_ As ComboBox)

        Dim tmpReader As OleDbDataReader
        Dim Sql_Common_Str As String
        Dim Sql_Common_Str_Name As String

        COMBO_.Items.Clear()
        Sql_Common_Str = "SELECT DISTINCT MATERIAL FROM Noise_Data_Mat_t "

        tmpReader = SELECT_QUERY(Sql_Common_Str, 0, CNN())


        If Not tmpReader Is Nothing Then
            Do While tmpReader.Read()
                DATA_READ_DB(tmpReader, "MATERIAL", Sql_Common_Str_Name)
                COMBO_.Items.Add(Sql_Common_Str_Name)
            Loop
            tmpReader.Close()
        Else
            COMBO_.Items.Add("그라스울")
            COMBO_.Items.Add("아티론")
            COMBO_.Items.Add("마스터폼")
            COMBO_.Items.Add("기타")
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as SET_흡음률, with a single fixed entry when no reader is returned.
    ''' </summary>
    Public Sub SET_CASING(ByVal COMBO_ As ComboBox)

        Dim tmpReader As OleDbDataReader
        Dim Sql_Common_Str As String
        Dim Sql_Common_Str_Name As String

        COMBO_.Items.Clear()
        Sql_Common_Str = "SELECT DISTINCT MATERIAL FROM Noise_Data_Casing_t "

        tmpReader = SELECT_QUERY(Sql_Common_Str, 0, CNN())

        If Not tmpReader Is Nothing Then
            Do While tmpReader.Read()
                DATA_READ_DB(tmpReader, "MATERIAL", Sql_Common_Str_Name)
                COMBO_.Items.Add(Sql_Common_Str_Name)
            Loop
            tmpReader.Close()
        Else
            COMBO_.Items.Add("SS400")
        End If
    End Sub

    ''' <summary>
    ''' CASING must have at least eight elements, one per octave band from 63 Hz to 8000 Hz.
    ''' Defaults and DENSITY 7850 are set first, so a missing row or a missing reader leaves them in
    ''' place.
    ''' </summary>
    Public Sub GET_CASING(ByVal MATERIAL As String, ByRef DENSITY As Double, ByRef CASING() As Double)

        Dim tmpReader As OleDbDataReader
        Dim Sql_Common_Str As String
        Dim I As Integer

        Sql_Common_Str = "SELECT * FROM Noise_Data_Casing_t WHERE MATERIAL = '" & Replace(MATERIAL, "'", "''") & "'"


        tmpReader = SELECT_QUERY(Sql_Common_Str, 0, CNN())

        CASING(0) = -26.2   '63Hz
        CASING(1) = -16.1   '125Hz
        CASING(2) = -8.6    '250Hz
        CASING(3) = -3.2    '500Hz
        CASING(4) = 0.0     '1000Hz
        CASING(5) = 1.2     '2000Hz
        CASING(6) = 1       '4000Hz
        CASING(7) = -1.1    '8000Hz
        DENSITY = 7850
        If Not tmpReader Is Nothing Then

            If tmpReader.Read() Then
                DATA_READ_DB(tmpReader, "DENSITY", DENSITY)
                DATA_READ_DB(tmpReader, "Hz63", CASING(0))
                DATA_READ_DB(tmpReader, "Hz125", CASING(1))
                DATA_READ_DB(tmpReader, "Hz250", CASING(2))
                DATA_READ_DB(tmpReader, "Hz500", CASING(3))
                DATA_READ_DB(tmpReader, "Hz1000", CASING(4))
                DATA_READ_DB(tmpReader, "Hz2000", CASING(5))
                DATA_READ_DB(tmpReader, "Hz4000", CASING(6))
                DATA_READ_DB(tmpReader, "Hz8000", CASING(7))
            End If
            tmpReader.Close()

        End If

        ' Format gives text with two decimals that is converted back to Double, so -26.2 passes
        ' through "-26.20" and stays -26.2.
        For I = 0 To 7
            CASING(I) = Format(CASING(I), "0.00")
        Next

    End Sub

#Region "사용자 매뉴얼"

    ''' <summary>
    ''' USER_ID decides which rows UpdateNoiseDB deletes and which user id it stores with each row.
    ''' </summary>
    Public USER_INFO As _GS_USER_INFO

#End Region
End Module
End Namespace
