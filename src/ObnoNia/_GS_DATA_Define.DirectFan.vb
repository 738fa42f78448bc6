' Loads option records and graph grid-line settings from OLE DB tables into module-level arrays,
' narrows a set of candidate fan models, and reads the curve data for the chosen model. Each
' loader runs a COUNT query to size its array, then a SELECT * query whose rows fill that array in
' reader order through DATA_READ_DB. DIRECT_FAN_RECOMMAND filters a Boolean mask indexed like
' SearchData, applying one criterion per call and setting SelectedModelIndex. READ_CURVE_GOOD then
' uses SelectedModelIndex and CurFanInfo to build SplineData_Direct from SplineData after each
' GetBaseSPLINE_GOODS call.
Namespace ObnoNia
Partial Module _GS_DATA_Define
    '//개별 모델의 정보를 갖고 잇는 변수

    Public SplineData_Direct() As SplineInfo_Direct_curve

    ''' <summary>
    ''' One entry per FANOption row, in the order the reader returns them; a zero row count leaves
    ''' an empty array.
    ''' </summary>
    Public DEFAULT_OPTION_REC() As _OPTION_RECORD

    '환경설정 GRID LINE COLOR
    Public GRID_LINE_정압() As GRID_LINE_RECORD
    Public GRID_LINE_축동력() As GRID_LINE_RECORD
    Public GRID_LINE_풍량() As GRID_LINE_RECORD
    Public GRID_LINE_풍량_그래프() As GRID_LINE_RECORD

    ''' <summary>
    ''' The row count sizes DEFAULT_OPTION_REC before the second query fills it. If the second query
    ''' returns more rows than were counted, the index overflows, and On Error sends control to the
    ''' handler, which shows the error number and description in a message box.
    ''' </summary>
    Sub LOAD_DEFAULT_VALUE()
        On Error GoTo 에러
        Dim rs As OleDb.OleDbDataReader
        Dim i, k As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String = "SELECT count(*) as cnt  FROM FANOption "
        cmd = New OleDb.OleDbCommand(sql, CNN)
        rs = cmd.ExecuteReader
        While rs.Read
            i = rs("cnt")
            ' COUNT(*) yields a single row, so the loop stops after it. A count of 0 gives
            ' ReDim(-1), which is an empty array.
            ReDim DEFAULT_OPTION_REC(i - 1)
            Exit While
        End While
        rs.Close()

        sql = "SELECT *  FROM FANOption "
        cmd = New OleDb.OleDbCommand(sql, CNN)
        rs = cmd.ExecuteReader
        ' i is reused here as the row index into the array sized above.
        i = 0
        While rs.Read
            DATA_READ_DB(rs, "OPTION_NO", DEFAULT_OPTION_REC(i).OPTION_NO)
            DATA_READ_DB(rs, "OPTION_NAME", DEFAULT_OPTION_REC(i).OPTION_NAME)
            DATA_READ_DB(rs, "Damper_In", DEFAULT_OPTION_REC(i).Damper_In)
            DATA_READ_DB(rs, "Damper_Out", DEFAULT_OPTION_REC(i).Damper_Out)
            DATA_READ_DB(rs, "Joint", DEFAULT_OPTION_REC(i).Joint)
            DATA_READ_DB(rs, "Joint_Position", DEFAULT_OPTION_REC(i).Joint_Position)
            DATA_READ_DB(rs, "Silencer", DEFAULT_OPTION_REC(i).Silencer)
            DATA_READ_DB(rs, "Filter", DEFAULT_OPTION_REC(i).Filter)
            DATA_READ_DB(rs, "Packing", DEFAULT_OPTION_REC(i).Packing)
            DATA_READ_DB(rs, "CasingSplit", DEFAULT_OPTION_REC(i).CasingSplit)
            DATA_READ_DB(rs, "Material_Casing", DEFAULT_OPTION_REC(i).Material_Casing)
            DATA_READ_DB(rs, "Material_Wheel", DEFAULT_OPTION_REC(i).Material_Wheel)
            DATA_READ_DB(rs, "Material_Boss", DEFAULT_OPTION_REC(i).Material_Boss)
            DATA_READ_DB(rs, "Material_Shaft", DEFAULT_OPTION_REC(i).Material_Shaft)
            DATA_READ_DB(rs, "Material_BR_Base", DEFAULT_OPTION_REC(i).Material_BR_Base)
            DATA_READ_DB(rs, "Material_BR_Housing", DEFAULT_OPTION_REC(i).Material_BR_Housing)
            DATA_READ_DB(rs, "Material_Flexible", DEFAULT_OPTION_REC(i).Material_Flexible)
            DATA_READ_DB(rs, "Material_IsolatorBase", DEFAULT_OPTION_REC(i).Material_IsolatorBase)
            DATA_READ_DB(rs, "Material_isolator", DEFAULT_OPTION_REC(i).Material_isolator)
            DATA_READ_DB(rs, "Material_IsolPart", DEFAULT_OPTION_REC(i).Material_IsolPart)
            DATA_READ_DB(rs, "Material_IsolMaker", DEFAULT_OPTION_REC(i).Material_IsolMaker)
            DATA_READ_DB(rs, "Material_IsolDelta1", DEFAULT_OPTION_REC(i).Material_IsolDelta1)
            DATA_READ_DB(rs, "Material_IsolDelta2", DEFAULT_OPTION_REC(i).Material_IsolDelta2)
            DATA_READ_DB(rs, "Faninfo_No", DEFAULT_OPTION_REC(i).Faninfo_No)

            ' Faninfo_No is a comma-separated list; each piece passes through Val then CInt, so
            ' "3,12" gives {3,12} and a non-numeric piece gives 0. An empty string leaves
            ' Faninfo_No_ARRAY unassigned.
            If DEFAULT_OPTION_REC(i).Faninfo_No <> "" Then
                Dim datas() As String = DEFAULT_OPTION_REC(i).Faninfo_No.Split(",")
                ReDim DEFAULT_OPTION_REC(i).Faninfo_No_ARRAY(datas.GetUpperBound(0))
                For k = 0 To datas.GetUpperBound(0)
                    DEFAULT_OPTION_REC(i).Faninfo_No_ARRAY(k) = CInt(Val(datas(k)))
                Next
            End If
            i = i + 1
        End While
        rs.Close()

        Exit Sub
에러:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "LOAD_DEFAULT_VALUE")
        End If
    End Sub

    ''' <summary>
    ''' SELECT_MODEL is a mask indexed like SearchData. Each mode applies one filter to the entries
    ''' still True. The result is True when exactly one entry remains, or in the default mode as
    ''' soon as the highest efficiency is found; SelectedModelIndex is then set to that entry.
    ''' </summary>
    Function DIRECT_FAN_RECOMMAND(ByRef SELECT_MODEL() As Boolean, SELECT_MODE As Integer) As Boolean
        DIRECT_FAN_RECOMMAND = False

        Dim i, jj As Integer
        Dim cnt As Integer = 0
        Dim m As Double
        Dim AAA() As Double
        Dim FFF() As Double
        Dim max As Double

        ' Mode 0 overwrites the whole mask instead of narrowing it, so earlier selections are
        ' discarded. SelectedModelIndex ends at the last index whose 출구유속 is at least 4.
        If SELECT_MODE = 0 Then '//출구유속이 4m/s 이상이면 선정
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                SELECT_MODEL(i) = False
                If SearchData(i).출구유속 >= 4 Then
                    SELECT_MODEL(i) = True
                    SelectedModelIndex = i
                End If
            Next

            ' The fallback runs only if SelectedModelIndex was negative before the call, because
            ' this function never sets it negative. Afterwards every entry is selected and the
            ' index points at the last one.
            If SelectedModelIndex < 0 Then
                For i = 0 To SELECT_MODEL.GetUpperBound(0)
                    SELECT_MODEL(i) = True
                    SelectedModelIndex = i
                Next
            End If

        ElseIf SELECT_MODE = 1 Then
            ' For model 710, an RPM spread above 40 removes the entry; for example, 1450 against
            ' 1400 differs by 50. Exit For stops the scan at the first entry removed.
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                If SearchData(i).Model = 710 Then
                    If Math.Abs(SearchData(i).DIRECT_RPM(0) - SearchData(i).DIRECT_RPM(1)) > 40 Then
                        SELECT_MODEL(i) = False
                        Exit For
                    End If
                End If
            Next i
        ElseIf SELECT_MODE = 2 Then
            ' m starts at 999, so only motors below 999 kW can lower it. Matching uses exact
            ' Double equality: with kW values 5.5, 7.5 and 5.5, both 5.5 entries stay selected.
            m = 999
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                If m > SearchData(i).모터KW Then
                    m = SearchData(i).모터KW
                End If
            Next

            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                If m = SearchData(i).모터KW Then
                    SELECT_MODEL(i) = True
                Else
                    SELECT_MODEL(i) = False
                End If
            Next i

        ElseIf SELECT_MODE = 3 Then
            ' MotorP values are tried in the listed order. The first value found among selected
            ' entries keeps only entries with that value. If no value matches, the mask is
            ' unchanged. FFF and AAA refer to the same array.
            ReDim AAA(3)
            AAA(0) = 4
            AAA(1) = 6
            AAA(2) = 8
            AAA(3) = 2
            FFF = AAA

            For jj = 0 To FFF.GetUpperBound(0)
                cnt = 0
                For i = 0 To SELECT_MODEL.GetUpperBound(0)
                    If SELECT_MODEL(i) = False Then Continue For
                    If SearchData(i).MotorP = FFF(jj) Then
                        cnt = cnt + 1
                        SelectedModelIndex = i
                    End If
                Next
                If cnt >= 1 Then
                    For i = 0 To SELECT_MODEL.GetUpperBound(0)
                        If SELECT_MODEL(i) = False Then Continue For
                        If SearchData(i).MotorP <> FFF(jj) Then
                            SELECT_MODEL(i) = False
                        End If
                    Next

                    Exit For
                End If
            Next
        ElseIf SELECT_MODE = 4 Then
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                ' 날개각도 32 is kept only if at least one selected entry has it; otherwise the mask
                ' is left unchanged.
                If SearchData(i).날개각도 = 32 Then
                    cnt = cnt + 1
                End If
            Next
            If cnt > 0 Then
                For i = 0 To SELECT_MODEL.GetUpperBound(0)
                    If SELECT_MODEL(i) = False Then Continue For
                    If SearchData(i).날개각도 <> 32 Then
                        SELECT_MODEL(i) = False
                    End If
                Next
            End If
        ElseIf SELECT_MODE = 5 Then
            ' This uses the same first-match-wins pattern as mode 3, applied to 날개각도 in the order
            ' 27, 37, 22, 17.
            ReDim FFF(3)
            FFF(0) = 27
            FFF(1) = 37
            FFF(2) = 22
            FFF(3) = 17
            AAA = FFF

            For jj = 0 To AAA.GetUpperBound(0)
                cnt = 0
                For i = 0 To SELECT_MODEL.GetUpperBound(0)
                    If SELECT_MODEL(i) = False Then Continue For
                    If SearchData(i).날개각도 = AAA(jj) Then
                        cnt = cnt + 1
                    End If
                Next
                If cnt > 0 Then
                    ' This runs only when falling through to 17 with more than one match and index
                    ' 0 still selected; index 0 is then dropped first. With 17 at indices 0, 2 and
                    ' 5, only 2 and 5 remain. Both operands of And are Boolean, so both are
                    ' evaluated.
                    If AAA(jj) = 17 AndAlso (cnt > 1 And SELECT_MODEL(0)) Then
                        SELECT_MODEL(0) = False
                        cnt = cnt - 1
                    End If
                    For i = 0 To SELECT_MODEL.GetUpperBound(0)
                        If SELECT_MODEL(i) = False Then Continue For
                        If SearchData(i).날개각도 <> AAA(jj) Then
                            SELECT_MODEL(i) = False
                        End If
                    Next
                    Exit For
                End If
            Next

        Else
            ' The default mode picks the first selected entry with the highest 전압효율 and returns
            ' True at once, skipping the final count check. With nothing selected, no entry
            ' matches and the count check below returns False.
            max = 0
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                If SearchData(i).전압효율 > max Then
                    max = SearchData(i).전압효율
                End If
            Next

            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) = False Then Continue For
                If SearchData(i).전압효율 = max Then
                    DIRECT_FAN_RECOMMAND = True
                    SelectedModelIndex = i
                    Exit Function
                End If
            Next
        End If


        ' After modes 0 to 5 the result is True only if exactly one entry is left. With two or
        ' more left, it stays False and SelectedModelIndex keeps whatever the mode set.
        cnt = 0
        For i = 0 To SELECT_MODEL.GetUpperBound(0)
            If SELECT_MODEL(i) Then
                cnt = cnt + 1
            End If
        Next

        If cnt = 1 Then
            For i = 0 To SELECT_MODEL.GetUpperBound(0)
                If SELECT_MODEL(i) Then
                    DIRECT_FAN_RECOMMAND = True
                    SelectedModelIndex = i
                    Exit For
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Each listed character is removed, including spaces and apostrophes: "Fan A/B (2)" becomes
    ''' "FanAB2". Other characters pass through unchanged.
    ''' </summary>
    Function FILE_NAME_NAMING(ByVal FILE_NAME As String) As String
        FILE_NAME = FILE_NAME.Replace("'", "")
        FILE_NAME = FILE_NAME.Replace(" ", "")
        FILE_NAME = FILE_NAME.Replace("/", "")
        FILE_NAME = FILE_NAME.Replace("\", "")
        FILE_NAME = FILE_NAME.Replace(":", "")
        FILE_NAME = FILE_NAME.Replace("*", "")
        FILE_NAME = FILE_NAME.Replace("?", "")
        FILE_NAME = FILE_NAME.Replace(Chr(34), "")
        FILE_NAME = FILE_NAME.Replace("<", "")
        FILE_NAME = FILE_NAME.Replace(">", "")
        FILE_NAME = FILE_NAME.Replace("|", "")
        FILE_NAME = FILE_NAME.Replace("#", "")
        FILE_NAME = FILE_NAME.Replace("~", "")
        FILE_NAME = FILE_NAME.Replace("@", "")
        FILE_NAME = FILE_NAME.Replace("$", "")
        FILE_NAME = FILE_NAME.Replace("%", "")
        FILE_NAME = FILE_NAME.Replace("^", "")
        FILE_NAME = FILE_NAME.Replace("&", "")
        FILE_NAME = FILE_NAME.Replace(";", "")
        FILE_NAME = FILE_NAME.Replace("(", "")
        FILE_NAME = FILE_NAME.Replace(")", "")
        Return FILE_NAME
    End Function

    ''' <summary>
    ''' Reads the 풍량_그래프 rows, then refreshes the other three grid-line arrays. That refresh happens
    ''' only when the first count query returns a reader.
    ''' </summary>
    Sub GRID_LINE_풍량_풍량_그래프_READ()
        Dim rs As OleDb.OleDbDataReader
        Dim rc As Integer

        rs = SELECT_QUERY("SELECT COUNT(*) AS CNT from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '풍량_그래프'", 0, Nothing)
        GRID_LINE_풍량_그래프 = Nothing
        If Not rs Is Nothing Then
            While rs.Read
                ' The COUNT query returns one row, so this ReDim runs once; a count of 0 gives an
                ' empty array.
                ReDim GRID_LINE_풍량_그래프(rs("CNT") - 1)
            End While
            rs.Close()
            rs = SELECT_QUERY("SELECT * from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '풍량_그래프'", 0, Nothing)
            If Not rs Is Nothing Then
                rc = 0
                While rs.Read
                    DATA_READ_DB(rs, "MAX_VALUE", GRID_LINE_풍량_그래프(rc).MAX_VALUE)
                    DATA_READ_DB(rs, "LINE_CNT", GRID_LINE_풍량_그래프(rc).LINE_CNT)
                    DATA_READ_DB(rs, "LINE_VALUE", GRID_LINE_풍량_그래프(rc).LINE_VALUE)
                    rc = rc + 1
                End While
                rs.Close()
            End If
            ' These readers are reached only inside this branch, so a failed first count query
            ' leaves them unrefreshed.
            GRID_LINE_정압_READ()
            GRID_LINE_축동력_READ()
            GRID_LINE_풍량_READ()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same count-then-fill pattern, filtered on GUBUN 정압; rc follows the reader order.
    ''' </summary>
    Sub GRID_LINE_정압_READ()
        Dim rs As OleDb.OleDbDataReader
        Dim rc As Integer

        rs = SELECT_QUERY("SELECT COUNT(*) AS CNT from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '정압'", 0, Nothing)
        GRID_LINE_정압 = Nothing
        If Not rs Is Nothing Then
            While rs.Read
                ReDim GRID_LINE_정압(rs("CNT") - 1)
            End While
            rs.Close()
            rs = SELECT_QUERY("SELECT * from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '정압'", 0, Nothing)
            If Not rs Is Nothing Then
                rc = 0
                While rs.Read
                    DATA_READ_DB(rs, "MAX_VALUE", GRID_LINE_정압(rc).MAX_VALUE)
                    DATA_READ_DB(rs, "LINE_CNT", GRID_LINE_정압(rc).LINE_CNT)
                    DATA_READ_DB(rs, "LINE_VALUE", GRID_LINE_정압(rc).LINE_VALUE)
                    rc = rc + 1
                End While
                rs.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same count-then-fill pattern for 축동력 rows.
    ''' </summary>
    Sub GRID_LINE_축동력_READ()
        Dim rs As OleDb.OleDbDataReader
        Dim rc As Integer

        rs = SELECT_QUERY("SELECT COUNT(*) AS CNT from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '축동력'", 0, Nothing)
        GRID_LINE_축동력 = Nothing
        If Not rs Is Nothing Then
            While rs.Read
                ReDim GRID_LINE_축동력(rs("CNT") - 1)
            End While
            rs.Close()
            rs = SELECT_QUERY("SELECT * from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '축동력'", 0, Nothing)
            If Not rs Is Nothing Then
                rc = 0
                While rs.Read
                    DATA_READ_DB(rs, "MAX_VALUE", GRID_LINE_축동력(rc).MAX_VALUE)
                    DATA_READ_DB(rs, "LINE_CNT", GRID_LINE_축동력(rc).LINE_CNT)
                    DATA_READ_DB(rs, "LINE_VALUE", GRID_LINE_축동력(rc).LINE_VALUE)
                    rc = rc + 1
                End While
                rs.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same count-then-fill pattern for 풍량 rows.
    ''' </summary>
    Sub GRID_LINE_풍량_READ()
        Dim rs As OleDb.OleDbDataReader
        Dim rc As Integer

        rs = SELECT_QUERY("SELECT COUNT(*) AS CNT from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '풍량'", 0, Nothing)
        GRID_LINE_풍량 = Nothing
        If Not rs Is Nothing Then
            While rs.Read
                ReDim GRID_LINE_풍량(rs("CNT") - 1)
            End While
            rs.Close()
            rs = SELECT_QUERY("SELECT * from GRAPH_GRID_LINE_DEFINE_T where GUBUN = '풍량'", 0, Nothing)
            If Not rs Is Nothing Then
                rc = 0
                While rs.Read
                    DATA_READ_DB(rs, "MAX_VALUE", GRID_LINE_풍량(rc).MAX_VALUE)
                    DATA_READ_DB(rs, "LINE_CNT", GRID_LINE_풍량(rc).LINE_CNT)
                    DATA_READ_DB(rs, "LINE_VALUE", GRID_LINE_풍량(rc).LINE_VALUE)
                    rc = rc + 1
                End While
                rs.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires SelectedModelIndex to be a valid SearchData index and CurFanInfo to be set. The
    ''' returned kk is always 0; the result is left in SplineData_Direct, with one entry per
    ''' matching 정보목록 row that has 사용유무 = 1.
    ''' </summary>
    Function READ_CURVE_GOOD() As Double
        Dim kk As Double = 0
        Dim last_기종 As String = ""
        Dim last_제품 As String = ""


        SplineData_Direct = Nothing
        Dim k As Integer

        Dim rs As OleDb.OleDbDataReader
        Dim sql As String = "SELECT COUNT(*) AS CNT  FROM 정보목록   "
        ' FanNo and Model are concatenated into the SQL text as numbers, so the same filter must
        ' be repeated in the second query for the counts to match.
        sql = sql & "WHERE FanType = " & CurFanInfo.FanNo & " "
        sql = sql & "  AND 사용유무 = 1 AND MODEL = " & SearchData(SelectedModelIndex).Model
        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand(sql, CNN)
        rs = cmd.ExecuteReader
        Dim cnt As Integer = 0
        While rs.Read
            DATA_READ_DB(rs, "CNT", cnt)
        End While
        rs.Close()

        ' With no matching rows, SplineData_Direct stays Nothing.
        If cnt > 0 Then
            ReDim SplineData_Direct(cnt - 1)
            sql = "SELECT *  FROM 정보목록   "
            sql = sql & "WHERE FanType = " & CurFanInfo.FanNo & " "
            sql = sql & "  AND 사용유무 = 1 AND MODEL = " & SearchData(SelectedModelIndex).Model
            cmd = New OleDb.OleDbCommand(sql, CNN)
            rs = cmd.ExecuteReader
            ' Finally closes the reader even when reading a row throws. There is no Catch, so the
            ' exception still reaches the caller.
            Try
            cnt = 0
            While rs.Read
                Dim 날개각도 As Double
                Dim MODEL As Double
                Dim NO As Integer
                Dim 날개경 As Double
                Dim X As Double
                Dim Y As Double

                DATA_READ_DB(rs, "날개각도", 날개각도)
                DATA_READ_DB(rs, "MODEL", MODEL)
                DATA_READ_DB(rs, "NO", NO)
                DATA_READ_DB(rs, "날개경", 날개경)
                DATA_READ_DB(rs, "X", X)
                DATA_READ_DB(rs, "Y", Y)
                DATA_READ_DB(rs, "MODEL_NAME", SplineData_Direct(cnt).MODEL_NAME)
                Dim MaxIdx As Integer
                ' NO and MODEL from the current row choose which base curve is loaded. The loop
                ' below then reads SplineData, so this call must come first for each row.
                GetBaseSPLINE_GOODS(CurFanInfo.FanNo, NO, MaxIdx, "", MODEL)

                ' Each entry gets its own array sized to the current SplineData, and the fields
                ' are assigned one by one.
                ReDim SplineData_Direct(cnt).SplineData(SplineData.GetUpperBound(0))

                For k = 0 To SplineData.GetUpperBound(0)
                    SplineData_Direct(cnt).SplineData(k).축동력 = SplineData(k).축동력

                    ' When cbUnitPrint is nonzero, 풍량 and 정압 are multiplied by their unit ratios;
                    ' for example, 2.5 with a ratio of 2 gives 5. 축동력 is copied unscaled in both
                    ' branches.
                    If RESULTINFO.cbUnitPrint <> 0 Then
                        SplineData_Direct(cnt).SplineData(k).풍량 = SplineData(k).풍량 * 풍량단위비율(0)
                        SplineData_Direct(cnt).SplineData(k).정압 = SplineData(k).정압 * 정압단위비율
                    Else
                        SplineData_Direct(cnt).SplineData(k).풍량 = SplineData(k).풍량
                        SplineData_Direct(cnt).SplineData(k).정압 = SplineData(k).정압
                    End If
                Next

                cnt = cnt + 1
            End While
            Finally
            rs.Close()
            End Try
        End If
        Return kk
    End Function

End Module
End Namespace
