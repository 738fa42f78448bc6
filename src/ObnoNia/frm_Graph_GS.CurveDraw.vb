' Rebuilds a fan's performance curves from the raw points in row 4 of T_VGraphData, draws the
' selected curves and marks the operating point. It then reduces the result to a nine-point table.
' Row 0 gets frequency and multiplier scaling, row 1 the user-temperature correction, row 5 the
' test-temperature correction, and rows 2 and 3 the RPM scaling of rows 0 and 1. P_VGraphData rows
' 0–2 gather the curves for the operating-point insert and the table; they are reassigned in a
' fixed order, so the last assignment wins. CHK, the scales, PT_MAX_CHK, PRINT_MAX and PT_POSITION
' are all set here before DrawGraph, RPMCurv, Data_Display and DATA_SAVE are called.
Namespace ObnoNia
Partial Public Class frm_Graph_GS
    Inherits Form

    ''' <summary>
    ''' Runs only once FORM_INIT is True, and needs row 4 of T_VGraphData and PT_MAX already filled.
    ''' It returns before drawing anything when PT_MAX is 0 or pageCount is 3.
    ''' </summary>
    Sub DrawGraph_ALL()
        ' Any runtime error jumps to err_, which shows its description; the remaining drawing,
        ' labels and DATA_SAVE are skipped.
        On Error GoTo err_
        Dim pt, n, pt1 As Integer
        Dim TX, TY, TX_SPEC As Double
        Dim PX, PY As Integer
        Dim drawPen1 As Pen
        Dim N_FAN, N_MAN, N_KW, N_RPM As Double
        Dim img1 As Bitmap
        Dim gstr As String
        Dim n_RPM1 As Double
        ' Three slots each, indexed like P_VGraphData rows 0–2.
        Dim ReturnValue(2), getCurveRPM(2) As Double
        Dim dataX(), dataY(), dataY1(), tempPx() As Double
        If FORM_INIT = False Then Exit Sub
        ' CHK(0)–CHK(3) flag the design-temperature, user-temperature, design-RPM and user-RPM
        ' curves. CHK(2) and CHK(3) are set only inside their temperature checks, so an RPM flag
        ' never appears without its temperature flag.
        For n = 0 To 3
            CHK(n) = 0
        Next
        If CB_20.Checked = True Then
            CHK(0) = 1  '설계온도
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(2) = 1   '설계온도 운전RPM
            End If
        End If

        If CB_AT.Checked = True Then
            CHK(1) = 1   '유저온도
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(3) = 1   '유저온도 운전RPM
            End If
        End If
        GET_RPM_EDIT()
        ' Row 5 below is corrected with this test temperature.
        TestSheet.Test_Temp = Test_Temp.Text    ''''' 그래프 계산시 온도로 계산한다.

        ' 실제 그리는 PictureBox 설정
        gstr = "pbGraph2"
        ' In print mode the drawing surface is kept as it is and gstr stays "pbGraph2". graphic
        ' must therefore already exist, or the next property access raises an error and the
        ' handler ends the run.
        If Print_Mode = False Then
            If Button1.Text = "축소" Then
                pbGraph.Visible = True
                pbGraph2.Visible = False
                If graphic IsNot Nothing Then graphic.Dispose()
                ' Both branches render into a bitmap sized from pbGraph2 and hung on pbGraph2;
                ' only the visible box and gstr differ. The old Graphics and background image are
                ' disposed before they are replaced on each redraw.
                img1 = New Bitmap(pbGraph2.Width, pbGraph2.Height)
                graphic = Graphics.FromImage(img1)
                img1.SetResolution(pbGraph2.Height, pbGraph2.Width)
                If pbGraph2.BackgroundImage IsNot Nothing Then pbGraph2.BackgroundImage.Dispose()
                pbGraph2.BackgroundImage = img1
                gstr = "pbGraph"
            Else
                pbGraph.Visible = False
                pbGraph2.Visible = True
                If graphic IsNot Nothing Then graphic.Dispose()
                img1 = New Bitmap(pbGraph2.Width, pbGraph2.Height)
                graphic = Graphics.FromImage(img1)
                img1.SetResolution(pbGraph2.Height, pbGraph2.Width)
                If pbGraph2.BackgroundImage IsNot Nothing Then pbGraph2.BackgroundImage.Dispose()
                pbGraph2.BackgroundImage = img1
                gstr = "pbGraph2"
            End If
        End If

        graphic.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
        N_FAN = 1 ' 단수

        N_MAN = 1
        N_KW = 1
        ' Each multiplier stays 1 unless its box holds a number.
        If IsNumeric(tbCMM.Text) Then N_FAN = Val(tbCMM.Text)
        If IsNumeric(tbmmAq.Text) Then N_MAN = Val(tbmmAq.Text)
        If IsNumeric(tbKW.Text) Then N_KW = Val(tbKW.Text)
        Dim NCT As Integer
        NCT = 0
        ' The warning tests the HZ_N left over from the previous run. Example: with 60 Hz the
        ' divisor is 120*60/4*0.96 = 1728, so a design RPM of 1440 gives HZ_N = 0.8333. A
        ' non-numeric design RPM gives 0 through Val.
        If IsNumeric(HZ_EDIT.Text) Then
            If HZ_N = 1 Then MsgBox("TEST RPM을 확인하세요.")

            HZ_N = Val(tB_DRPM.Text) / (120 * Val(HZ_EDIT.Text) / 4 * 0.96) '(동기속도)*0.96(슬립) = 설계RPM 
        Else
            ' A factor of 1 turns the frequency scaling off.
            HZ_N = 1
        End If
        'RPM계수 구하기
        N_RPM = 1
        If IsNumeric(tB_RPM.Text) Then
            ' Example: an RPM of 1500 against a SettingRPM수정 of 1000 gives N_RPM = 1.5. That value
            ' is used by rows 2 and 3 only.
            N_RPM = Val(tB_RPM.Text) / SettingRPM수정
        ElseIf IsNumeric(HZ_EDIT.Text) Then
            HZ_N = Val(tB_DRPM.Text) / (120 * Val(HZ_EDIT.Text) / 4 * 0.96) '(동기속도)*0.96(슬립) = 설계RPM 
        End If

        If PT_MAX = 0 Then Exit Sub
        ' Set_Temp is read only while the user-temperature curve is on, and otherwise keeps its
        ' earlier value. Text that is not a number resets both the field and the box to 0.
        If IsNumeric(tbSet_Temp.Text) Then
            If CHK(1) = 1 Then Set_Temp = Val(tbSet_Temp.Text)
        Else
            Set_Temp = 0
            tbSet_Temp.Text = "0"
        End If
        If pageCount = 3 Then Exit Sub

        ' Each point is rebuilt from the raw row 4 on every call, so repeated redraws never
        ' compound the scaling.
        For pt = 0 To PT_MAX - 1
            T_VGraphData(0, pt) = T_VGraphData(4, pt) ' 복사
            ''HZ계산-----------------------------------------------
            T_VGraphData(0, pt).풍량 = T_VGraphData(0, pt).풍량 * HZ_N ' 풍량변환
            ' These follow the fan affinity laws: flow goes with speed, pressure with its square,
            ' and power with its cube. Example: HZ_N = 0.8 scales flow by 0.8, pressure by 0.64
            ' and power by 0.512.
            T_VGraphData(0, pt).정압 = T_VGraphData(0, pt).정압 * Math.Pow(HZ_N, 2) '정압 변환 수정 2014.05.09 정압^2이어야 한다.
            T_VGraphData(0, pt).축동력 = T_VGraphData(0, pt).축동력 * Math.Pow(HZ_N, 3) '축동력 변환 수정 2014.05.09 축동력^3이어야 한다.
            '----------------------------------------------
            T_VGraphData(0, pt).풍량 = T_VGraphData(0, pt).풍량 * N_FAN ' 풍량변환
            T_VGraphData(0, pt).정압 = T_VGraphData(0, pt).정압 * N_MAN '정압 변환
            T_VGraphData(0, pt).축동력 = T_VGraphData(0, pt).축동력 * N_KW '축동력 변환
            T_VGraphData(0, pt).동압 = CalcDynamicPress(T_VGraphData(0, pt).풍량, Val(TestTube.Text), 0)
            T_VGraphData(0, pt).전압 = T_VGraphData(0, pt).정압 + T_VGraphData(0, pt).동압
            ' Efficiency is air power, Q·P/6120, divided by shaft power, as a percentage. Example:
            ' 풍량 100, 전압 612 and 축동력 20 give an air power of 10 and an efficiency of 50.
            T_VGraphData(0, pt).전압효율 = T_VGraphData(0, pt).풍량 * T_VGraphData(0, pt).전압 / 6120 / T_VGraphData(0, pt).축동력 * 100
            T_VGraphData(0, pt).정압효율 = T_VGraphData(0, pt).풍량 * T_VGraphData(0, pt).정압 / 6120 / T_VGraphData(0, pt).축동력 * 100
            T_VGraphData(0, pt).공기동력전압 = T_VGraphData(0, pt).풍량 * T_VGraphData(0, pt).전압 / 6120
            T_VGraphData(0, pt).공기동력정압 = T_VGraphData(0, pt).풍량 * T_VGraphData(0, pt).정압 / 6120

            ' This value is replaced later in the same pass by row 5, so P row 0 finally holds the
            ' test-temperature curve.
            P_VGraphData(0, pt) = T_VGraphData(4, pt) '원시 데이타 복사 2020.03.09

            '----------------------------------------------
            P_VGraphData(1, pt) = T_VGraphData(0, pt) ' 설계온도 데이타 복사
            '----------------------------------------------
            T_VGraphData(1, pt) = T_VGraphData(0, pt) ' 설계온도 데이타 복사
            ' The temperature factor scales static pressure, shaft power and dynamic pressure but
            ' leaves flow unchanged. Set_Temp is rounded by CInt before the lookup.
            T_VGraphData(1, pt).정압 = T_VGraphData(1, pt).정압 * TEMP_CONVERT(CInt(Set_Temp)) '온도변환
            T_VGraphData(1, pt).축동력 = T_VGraphData(1, pt).축동력 * TEMP_CONVERT(CInt(Set_Temp)) '온도변환
            T_VGraphData(1, pt).동압 = CalcDynamicPress(T_VGraphData(1, pt).풍량, Val(TestTube.Text), 0) * TEMP_CONVERT(CInt(Set_Temp)) '온도변환
            T_VGraphData(1, pt).전압 = T_VGraphData(1, pt).정압 + T_VGraphData(1, pt).동압
            T_VGraphData(1, pt).전압효율 = T_VGraphData(1, pt).풍량 * T_VGraphData(1, pt).전압 / 6120 / T_VGraphData(1, pt).축동력 * 100
            T_VGraphData(1, pt).정압효율 = T_VGraphData(1, pt).풍량 * T_VGraphData(1, pt).정압 / 6120 / T_VGraphData(1, pt).축동력 * 100
            T_VGraphData(1, pt).공기동력전압 = T_VGraphData(1, pt).풍량 * T_VGraphData(1, pt).전압 / 6120
            T_VGraphData(1, pt).공기동력정압 = T_VGraphData(1, pt).풍량 * T_VGraphData(1, pt).정압 / 6120

            '----------------------------------------------
            P_VGraphData(2, pt) = T_VGraphData(1, pt) ' 설계온도 데이타 복사

            '----------------------------------------------
            T_VGraphData(5, pt) = T_VGraphData(0, pt) ' 설계온도 데이타 복사
            ' Row 5 is corrected to the test temperature, and its dynamic pressure carries an
            ' extra ×1.2 factor that the nine-point table below keeps for row 0.
            T_VGraphData(5, pt).정압 = T_VGraphData(5, pt).정압 * TEMP_CONVERT(Val(TestSheet.Test_Temp)) '온도변환
            T_VGraphData(5, pt).축동력 = T_VGraphData(5, pt).축동력 * TEMP_CONVERT(TestSheet.Test_Temp) '온도변환
            T_VGraphData(5, pt).동압 = CalcDynamicPress(T_VGraphData(5, pt).풍량, Val(TestTube.Text), 0) * TEMP_CONVERT(TestSheet.Test_Temp) * 1.2 '온도변환
            T_VGraphData(5, pt).전압 = T_VGraphData(5, pt).정압 + T_VGraphData(5, pt).동압
            T_VGraphData(5, pt).전압효율 = T_VGraphData(5, pt).풍량 * T_VGraphData(5, pt).전압 / 6120 / T_VGraphData(5, pt).축동력 * 100
            T_VGraphData(5, pt).정압효율 = T_VGraphData(5, pt).풍량 * T_VGraphData(5, pt).정압 / 6120 / T_VGraphData(5, pt).축동력 * 100
            T_VGraphData(5, pt).공기동력전압 = T_VGraphData(5, pt).풍량 * T_VGraphData(5, pt).전압 / 6120
            T_VGraphData(5, pt).공기동력정압 = T_VGraphData(5, pt).풍량 * T_VGraphData(5, pt).정압 / 6120
            P_VGraphData(0, pt) = T_VGraphData(5, pt) ' 설계온도 데이타 복사
            '----------------------------------------------'
        Next
        graphic.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
        If PT_MAX = 0 Then Exit Sub
        TITLE_STR(0) = TestSheet.Test_Temp & " [℃]"
        TITLE_STR(1) = ""
        TITLE_STR(2) = ""
        ' The second title appears only when the test ran at a temperature other than 20 ℃.
        If TestSheet.Test_Temp <> 20 Then TITLE_STR(1) = "20 [℃]"

        If CB_20.Checked = True Then
            CHK(0) = 1  '설계온도
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(2) = 1   '설계온도 운전RPM
                TITLE_STR(2) = "20 [℃]" & "    " & tB_RPM.Text & " [RPM]"
                ' Row 2 is row 0 scaled to the entered RPM with the same affinity exponents. It
                ' also becomes P row 2 unless the user-temperature block below overwrites it.
                For pt = 0 To PT_MAX - 1
                    T_VGraphData(2, pt).풍량 = T_VGraphData(0, pt).풍량 * N_RPM
                    T_VGraphData(2, pt).정압 = T_VGraphData(0, pt).정압 * Math.Pow(N_RPM, 2)
                    T_VGraphData(2, pt).축동력 = T_VGraphData(0, pt).축동력 * Math.Pow(N_RPM, 3)
                    T_VGraphData(2, pt).동압 = CalcDynamicPress(T_VGraphData(2, pt).풍량, Val(TestTube.Text), 0)
                    T_VGraphData(2, pt).전압 = T_VGraphData(2, pt).정압 + T_VGraphData(2, pt).동압
                    T_VGraphData(2, pt).전압효율 = T_VGraphData(2, pt).풍량 * T_VGraphData(2, pt).전압 / 6120 / T_VGraphData(2, pt).축동력 * 100
                    T_VGraphData(2, pt).정압효율 = T_VGraphData(2, pt).풍량 * T_VGraphData(2, pt).정압 / 6120 / T_VGraphData(2, pt).축동력 * 100
                    T_VGraphData(2, pt).공기동력전압 = T_VGraphData(2, pt).풍량 * T_VGraphData(2, pt).전압 / 6120
                    T_VGraphData(2, pt).공기동력정압 = T_VGraphData(2, pt).풍량 * T_VGraphData(2, pt).정압 / 6120
                    P_VGraphData(2, pt) = T_VGraphData(2, pt) ' 설계온도 데이타 복사
                Next
            End If
        End If

        ' When both boxes are checked, this block replaces TITLE_STR(2) and P row 2. P row 2 then
        ' holds the user-temperature curve, with RPM scaling applied when that option is on.
        If CB_AT.Checked = True Then
            CHK(1) = 1   '유저온도
            TITLE_STR(2) = tbSet_Temp.Text & " [℃]"
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                TITLE_STR(2) = tbSet_Temp.Text & " [℃]" & "    " & tB_RPM.Text & " [RPM]"
                CHK(3) = 1   '유저온도 운전RPM
                For pt = 0 To PT_MAX - 1
                    T_VGraphData(3, pt).풍량 = T_VGraphData(1, pt).풍량 * N_RPM
                    T_VGraphData(3, pt).정압 = T_VGraphData(1, pt).정압 * Math.Pow(N_RPM, 2)
                    T_VGraphData(3, pt).축동력 = T_VGraphData(1, pt).축동력 * Math.Pow(N_RPM, 3)
                    ' Unlike row 2, the dynamic pressure here is recalculated and multiplied by
                    ' the user-temperature factor again.
                    T_VGraphData(3, pt).동압 = CalcDynamicPress(T_VGraphData(3, pt).풍량, Val(TestTube.Text), 0) * TEMP_CONVERT(CInt(Set_Temp)) '온도변환
                    T_VGraphData(3, pt).전압 = T_VGraphData(3, pt).정압 + T_VGraphData(3, pt).동압
                    T_VGraphData(3, pt).전압효율 = T_VGraphData(3, pt).풍량 * T_VGraphData(3, pt).전압 / 6120 / T_VGraphData(3, pt).축동력 * 100
                    T_VGraphData(3, pt).정압효율 = T_VGraphData(3, pt).풍량 * T_VGraphData(3, pt).정압 / 6120 / T_VGraphData(3, pt).축동력 * 100
                    T_VGraphData(3, pt).공기동력전압 = T_VGraphData(3, pt).풍량 * T_VGraphData(3, pt).전압 / 6120
                    T_VGraphData(3, pt).공기동력정압 = T_VGraphData(3, pt).풍량 * T_VGraphData(3, pt).정압 / 6120
                    P_VGraphData(2, pt) = T_VGraphData(3, pt) ' 설계온도 데이타 복사
                Next
            Else
                ' Without RPM scaling, P row 2 is set back to the plain user-temperature curve.
                For pt = 0 To PT_MAX - 1
                    P_VGraphData(2, pt) = T_VGraphData(1, pt) ' 설계온도 데이타 복사
                Next
            End If
        End If
        '최대값을 구한다.
        MAX풍량 = 0
        ' MIN풍량 and MIN축동력 start at 10000 and 1000, so any smaller value replaces them; they stay
        ' at those values if nothing included is smaller.
        MIN풍량 = 10000
        MAX정압 = 0
        MAX축동력 = 0
        MIN축동력 = 1000
        For pt = 0 To PT_MAX - 1
            For n = 0 To 3
                ' Row 0 also counts whenever the user-temperature curve is off, even when CB_20 is
                ' unchecked, because row 0 is still drawn in that case.
                If CHK(n) = 1 Or (n = 0 And CHK(1) = 0) Then
                    If T_VGraphData(n, pt).풍량 > MAX풍량 Then MAX풍량 = T_VGraphData(n, pt).풍량
                    If T_VGraphData(n, pt).풍량 < MIN풍량 Then MIN풍량 = T_VGraphData(n, pt).풍량
                    If T_VGraphData(n, pt).정압 > MAX정압 Then MAX정압 = T_VGraphData(n, pt).정압
                    ' Total pressure is included so that the 전압 curve also fits under the pressure
                    ' axis.
                    If T_VGraphData(n, pt).전압 > MAX정압 Then MAX정압 = T_VGraphData(n, pt).전압
                    If T_VGraphData(n, pt).축동력 > MAX축동력 Then MAX축동력 = T_VGraphData(n, pt).축동력
                    If T_VGraphData(n, pt).축동력 < MIN축동력 Then MIN축동력 = T_VGraphData(n, pt).축동력
                End If
            Next
        Next

        If Print_Mode = False Then
            If gstr = "pbGraph" Then
                ' On pbGraph the x axis starts at the minimum flow. Example: width 720, MAX 200
                ' and MIN 50 give ScaleX = 600/165 ≈ 3.64 and OrgX ≈ 182 px.
                ScaleX = (pbGraph2.Width - 120) / ((MAX풍량 - MIN풍량) * 1.1)
                ScaleY = (pbGraph2.Height - 50) / 170
                OrgX = ScaleX * MIN풍량
            Else
                ' On pbGraph2 the x axis starts at zero flow.
                ScaleX = (pbGraph2.Width - 120) / (MAX풍량 * 1.1)
                ScaleY = (pbGraph2.Height - 50) / 170
                OrgX = 0
            End If
        Else
            If gstr = "pbGraph" Then
                ' Print layout uses a fixed 600-unit plot width, narrowed to 570 for a direct
                ' image.
                ScaleX = 600 / ((MAX풍량 - MIN풍량) * 1.1)
                ScaleY = 2500 / 850
                OrgX = ScaleX * MIN풍량
            Else
                ScaleX = 600 / (MAX풍량 * 1.1)
                ScaleY = 2500 / 850
                OrgX = 0
                If PRINT_DIRECT_IMAGE Then
                    ScaleX = 570 / (MAX풍량 * 1.1)
                End If
            End If
        End If
        '
        GVar = ScalePreset(MAX풍량, MAX정압, (MAX축동력 + MIN축동력) / 2, False, False, False, -1)
        ' n counts the curves drawn so far and is passed to each DrawGraph call as its position.
        n = 0
        '설계온도 데이터 
        For pt = 0 To PT_MAX - 1
            ' VGraphData is the single buffer DrawGraph works on, so it must be reloaded before
            ' each call. SelectedCurveName ends up naming the last curve drawn.
            VGraphData(pt) = T_VGraphData(0, pt)
        Next
        If CB_20.Checked = True Then
            Call DrawGraph(gstr, Print_Mode, penCuves(0).Color, 0, n, False, False, "") '설계 온도
            SelectedCurveName = "20℃ 특성"
            n = n + 1
            '설계온도/사양RPM
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                For pt = 0 To PT_MAX - 1
                    VGraphData(pt) = T_VGraphData(2, pt)
                Next
                Call DrawGraph(gstr, Print_Mode, penCuves(1).Color, 1, n, False, False, "") '설계온도 운전RPM
                n = n + 1
                SelectedCurveName = "20℃ (" & Val(tB_RPM.Text) & " RPM) 특성"
            End If
        Else
            ' With the design-temperature box unchecked, row 0 is still drawn, but with the sixth
            ' argument set to True.
            Call DrawGraph(gstr, Print_Mode, penCuves(0).Color, 0, n, True, False, "")  '설계온도
        End If
        '----------------------------------------------유저 온도
        If CB_AT.Checked = True Then
            For pt = 0 To PT_MAX - 1
                VGraphData(pt) = T_VGraphData(1, pt)
            Next
            Call DrawGraph(gstr, Print_Mode, penCuves(2).Color, 2, n, False, False, "") '사용자온도
            SelectedCurveName = Set_Temp & "℃  특성"
            n = n + 1
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                For pt = 0 To PT_MAX - 1
                    VGraphData(pt) = T_VGraphData(3, pt)
                Next
                Call DrawGraph(gstr, Print_Mode, penCuves(3).Color, 3, n, False, False, "") '사용자온도 운전RPM
                n = n + 1
                SelectedCurveName = Set_Temp & "℃ (" & Val(tB_RPM.Text) & " RPM) 특성"
            End If
        End If
        ' With TEST_SETTING on, the operating point is matched on static pressure against P row 1.
        ' Otherwise it is matched on flow.
        If TEST_SETTING.Checked = True Then
            '''''''구해진후 입력에 변경 사항이 있을경우 
            pt = 0
            TX = RESULTINFO.풍량
            n_RPM1 = 1
            Dim find_data As Boolean
            find_data = True
            For pt = 0 To PT_MAX - 1
                PT_POSITION = pt
                ' Values are compared after rounding to whole numbers. For example, 152.4 and
                ' 151.6 both round to 152 and count as a match.
                If Math.Round(RESULTINFO.정압, 0) = Math.Round(P_VGraphData(1, pt).정압, 0) Then
                    If CHK(1) = 1 Then '사용자온도일때만 표시
                        drawPen1 = New Pen(Color.Red)
                        ' The marker's x comes from 풍량사양점 and its y from P row 2 at the matched
                        ' index. Print mode adds X_SHIFT and Y_SHIFT.
                        PX = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode = True, X_SHIFT, 0)
                        PY = GY - P_VGraphData(2, pt).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode = True, Y_SHIFT, 0)
                        graphic.DrawEllipse(drawPen1, PX - 3, PY - 3, 6, 6)
                        drawPen1.Dispose()
                    End If ' 사용자온도
                    PT_MAX_CHK = 0
                    TX_SPEC = RESULTINFO.풍량사양점
                    find_data = False
                    Exit For
                End If
            Next
            ' With no rounded match, the code looks for the flow on P row 1 whose interpolated
            ' static pressure comes closest to the result's static pressure.
            If find_data Then
                TX = RESULTINFO.풍량
                TY = 0
                Dim TY1, TY2 As Double
                TY1 = 0
                TY2 = 0
                pt1 = 1  ' 계산온도
                For pt = 0 To PT_MAX - 1
                    VGraphData(pt) = P_VGraphData(pt1, pt) ' 사용자온도
                Next
                TY2 = getCurvePt(TX, VGraphData, PT_MAX, True)

                TY = getCurvePt(TX, VGraphData, PT_MAX, True)

                TX = TX + n_RPM1
                Dim ZeroX(1) As Double
                Dim tx1(1) As Double
                Dim find_min As Double
                ZeroX(0) = -1 ' +
                ZeroX(1) = -1 ' -

                find_min = 1000
                ' The forward scan moves in 0.01 steps and stops as soon as the gap stops
                ' shrinking, so it finds the nearest local minimum, not the global one. A scan
                ' with an empty range leaves its ZeroX at -1 and its tx1 at 0.
                For TX = RESULTINFO.풍량 To P_VGraphData(pt1, PT_MAX - 1).풍량 Step 0.01
                    TY1 = getCurvePt(TX, VGraphData, PT_MAX, True)
                    If Math.Abs(TY1 - RESULTINFO.정압) < find_min Then
                        find_min = Math.Abs(TY1 - RESULTINFO.정압)
                        ZeroX(0) = TY1
                        tx1(0) = TX
                    Else
                        Exit For
                    End If
                Next

                find_min = 1000
                ' The backward scan applies the same rule toward the first point's flow.
                For TX = RESULTINFO.풍량 To P_VGraphData(pt1, 0).풍량 Step -0.01
                    TY1 = getCurvePt(TX, VGraphData, PT_MAX, True)
                    If Math.Abs(TY1 - RESULTINFO.정압) < find_min Then
                        find_min = Math.Abs(TY1 - RESULTINFO.정압)
                        ZeroX(1) = TY1
                        tx1(1) = TX
                    Else
                        Exit For
                    End If
                Next
                ' Cleared before searching; set to 1 only when a point is inserted.
                PT_MAX_CHK = 0
                ' ZeroX holds the pressures found by each scan. The closer one wins, and on a tie
                ' the forward result is used.
                If Math.Abs(ZeroX(0) - RESULTINFO.정압) > Math.Abs(ZeroX(1) - RESULTINFO.정압) Then
                    TX = tx1(1)
                Else
                    TX = tx1(0)
                End If
                ' The new point goes before the first point whose row 1 flow exceeds TX. If no
                ' point exceeds it, nothing is inserted and PT_MAX_CHK stays 0.
                For pt = 0 To PT_MAX - 1
                    PT_POSITION = pt
                    If TX < P_VGraphData(1, pt).풍량 Then
                        For n = 0 To 2
                            For pt1 = 0 To PT_MAX - 1
                                VGraphData(pt1) = P_VGraphData(n, pt1)
                            Next
                            ' The True and False results are stored below as 정압 and 축동력 of the
                            ' inserted point.
                            ReturnValue(n) = getCurvePt(TX, VGraphData, PT_MAX, True)
                            getCurveRPM(n) = getCurvePt(TX, VGraphData, PT_MAX, False)
                        Next
                        PT_MAX_CHK = 1
                        ' Points are shifted from the top down so that none is overwritten. The
                        ' shift writes index PT_MAX, so the arrays need an upper bound of at least
                        ' PT_MAX.
                        For pt1 = PT_MAX To pt + 1 Step -1
                            P_VGraphData(0, pt1) = P_VGraphData(0, pt1 - 1)
                            P_VGraphData(1, pt1) = P_VGraphData(1, pt1 - 1)
                            P_VGraphData(2, pt1) = P_VGraphData(2, pt1 - 1)
                        Next

                        For n = 0 To 2
                            P_VGraphData(n, pt).풍량 = TX
                            P_VGraphData(n, pt).정압 = ReturnValue(n)
                            P_VGraphData(n, pt).축동력 = getCurveRPM(n)
                            ' The inserted point's dynamic pressure carries no temperature factor
                            ' in any row.
                            P_VGraphData(n, pt).동압 = CalcDynamicPress(TX, Val(TestTube.Text), 0)
                            P_VGraphData(n, pt).전압 = ReturnValue(n) + P_VGraphData(n, pt).동압
                            P_VGraphData(n, pt).전압효율 = TX * P_VGraphData(n, pt).전압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                            P_VGraphData(n, pt).정압효율 = TX * P_VGraphData(n, pt).정압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                            P_VGraphData(n, pt).공기동력전압 = TX * P_VGraphData(n, pt).전압 / 6120
                            P_VGraphData(n, pt).공기동력정압 = TX * P_VGraphData(n, pt).정압 / 6120
                        Next

                        If CHK(1) = 1 Then '사용자온도일때만 표시
                            drawPen1 = New Pen(Color.Red)
                            PX = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode = True, X_SHIFT, 0)
                            PY = GY - P_VGraphData(2, pt).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode = True, Y_SHIFT, 0)
                            graphic.DrawEllipse(drawPen1, PX - 3, PY - 3, 6, 6)
                            drawPen1.Dispose()
                        End If
                        PT_MAX_CHK = 1

                        Exit For
                    End If
                Next
                ' TX_SPEC passes the found flow on to the nine-point table.
                TX_SPEC = TX
            End If
        Else
            For pt = 0 To PT_MAX - 1
                PT_POSITION = pt
                ' This branch matches on flow rounded to whole numbers.
                If Math.Round(RESULTINFO.풍량, 0) = Math.Round(P_VGraphData(1, pt).풍량, 0) Then
                    If CHK(1) = 1 Then '사용자온도일때만 표시
                        drawPen1 = New Pen(Color.Red)
                        PX = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode = True, X_SHIFT, 0)
                        PY = GY - P_VGraphData(2, pt).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode = True, Y_SHIFT, 0)
                        graphic.DrawEllipse(drawPen1, PX - 3, PY - 3, 6, 6)
                        drawPen1.Dispose()
                    End If ' 사용자온도
                    PT_MAX_CHK = 0
                    Exit For
                Else
                    ' The insert position assumes flows rise with pt. RESULTINFO.풍량 itself becomes
                    ' the new point's flow in rows 0–2.
                    If RESULTINFO.풍량 < P_VGraphData(1, pt).풍량 Then
                        TX = RESULTINFO.풍량
                        For n = 0 To 2
                            For pt1 = 0 To PT_MAX - 1
                                VGraphData(pt1) = P_VGraphData(n, pt1)
                            Next
                            ReturnValue(n) = getCurvePt(TX, VGraphData, PT_MAX, True) '보간식으로 정압을 구한다.
                            getCurveRPM(n) = getCurvePt(TX, VGraphData, PT_MAX, False)
                        Next
                        PT_MAX_CHK = 1

                        ' This is the same top-down shift, which also writes index PT_MAX.
                        For pt1 = PT_MAX To pt + 1 Step -1
                            P_VGraphData(0, pt1) = P_VGraphData(0, pt1 - 1)
                            P_VGraphData(1, pt1) = P_VGraphData(1, pt1 - 1)
                            P_VGraphData(2, pt1) = P_VGraphData(2, pt1 - 1)
                        Next

                        For n = 0 To 2
                            P_VGraphData(n, pt).풍량 = RESULTINFO.풍량
                            P_VGraphData(n, pt).정압 = ReturnValue(n)
                            P_VGraphData(n, pt).축동력 = getCurveRPM(n)
                            P_VGraphData(n, pt).동압 = CalcDynamicPress(RESULTINFO.풍량, Val(TestTube.Text), 0)
                            P_VGraphData(n, pt).전압 = ReturnValue(n) + P_VGraphData(n, pt).동압
                            P_VGraphData(n, pt).전압효율 = TX * P_VGraphData(n, pt).전압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                            P_VGraphData(n, pt).정압효율 = TX * P_VGraphData(n, pt).정압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                            P_VGraphData(n, pt).공기동력전압 = TX * P_VGraphData(n, pt).전압 / 6120
                            P_VGraphData(n, pt).공기동력정압 = TX * P_VGraphData(n, pt).정압 / 6120
                        Next

                        If CHK(1) = 1 Then '사용자온도일때만 표시
                            drawPen1 = New Pen(Color.Red)
                            PX = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode = True, X_SHIFT, 0)
                            PY = GY - P_VGraphData(2, pt).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode = True, Y_SHIFT, 0)
                            graphic.DrawEllipse(drawPen1, PX - 3, PY - 3, 6, 6)
                            drawPen1.Dispose()
                        End If
                        PT_MAX_CHK = 1
                        Exit For
                    End If
                End If

            Next
        End If

        ' PRINT_MAX is the last valid index. Example: 12 points plus one insert give 12.
        PRINT_MAX = PT_MAX + PT_MAX_CHK - 1
        ' Only curves with 10 or more points are resampled into the nine-point table.
        If PRINT_MAX >= 9 Then
            ReDim dataX(PRINT_MAX + 1)
            ReDim dataY(PRINT_MAX + 1)
            ReDim dataY1(PRINT_MAX + 1)
            ReDim tempPx(9)
            TX = RESULTINFO.풍량
            If TEST_SETTING.Checked = True Then
                TX = TX_SPEC
            End If
            '측정/설계 풍량 간격추가 2017.06.12
            CHK(0) = -1
            ' The index is clamped so the reads below stay inside P_VGraphData.
            If PRINT_MAX > P_VGraphData.GetUpperBound(1) Then
                PRINT_MAX = P_VGraphData.GetUpperBound(1)
            End If
            For pt = 0 To 8
                ' The nine flows are spaced evenly from the first to the last point, each
                ' stretched by 1+GASU_PT(pt). Example: with a range of 0–160 and GASU_PT all 0,
                ' they are 0, 20, …, 160.
                tempPx(pt) = P_VGraphData(0, 0).풍량 + (P_VGraphData(0, PRINT_MAX).풍량 - P_VGraphData(0, 0).풍량) * pt / 8 * (1 + GASU_PT(pt))
                ' CHK(0) is reused here and ends as the last sample at or below the result flow.
                ' If sample 0 qualifies but sample 1 does not, it moves to 1, so the first sample
                ' is never replaced. Example: with a result of 75 on 0, 20, …, 160, the sample at
                ' 60 (index 3) is chosen.
                If tempPx(pt) <= RESULTINFO.풍량 Then
                    CHK(0) = pt
                    TX = System.Math.Abs(RESULTINFO.풍량 - tempPx(pt))
                ElseIf CHK(0) = 0 Then
                    CHK(0) = 1
                End If
            Next
            ' Moving 8 to 7 keeps the final sample at the curve's end.
            If CHK(0) = 8 Then CHK(0) = 7
            ' The chosen sample is replaced by the operating flow, so the table always contains
            ' the operating point.
            tempPx(CHK(0)) = RESULTINFO.풍량
            If TEST_SETTING.Checked = True Then
                tempPx(CHK(0)) = TX_SPEC
            End If
            PT_POSITION = CHK(0)
            ' Each row is first copied into 1-based arrays, with slot 0 left at 0. Its first nine
            ' entries are then overwritten with values interpolated from that copy, so the rows
            ' never mix.
            For n = 0 To 2
                For pt = 0 To PRINT_MAX
                    dataX(pt + 1) = P_VGraphData(n, pt).풍량
                    dataY(pt + 1) = P_VGraphData(n, pt).정압
                    dataY1(pt + 1) = P_VGraphData(n, pt).축동력
                Next
                For pt = 0 To 8
                    P_VGraphData(n, pt).풍량 = tempPx(pt)
                    P_VGraphData(n, pt).정압 = getCurvePt(tempPx(pt), dataX, dataY)
                    P_VGraphData(n, pt).축동력 = getCurvePt(tempPx(pt), dataX, dataY1)
                    ' Each row keeps the temperature factor of its source curve: row 0 the test
                    ' temperature and ×1.2, as row 5 does.
                    P_VGraphData(n, pt).동압 = CalcDynamicPress(P_VGraphData(n, pt).풍량, Val(TestTube.Text), 0) * IIf(n = 0, TEMP_CONVERT(TestSheet.Test_Temp) * 1.2, IIf(n = 1 Or (CHK(2) = 1 And CHK(1) = 0), 1, TEMP_CONVERT(CInt(Set_Temp)))) '온도변환
                    P_VGraphData(n, pt).전압 = P_VGraphData(n, pt).정압 + P_VGraphData(n, pt).동압
                    P_VGraphData(n, pt).전압효율 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).전압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                    P_VGraphData(n, pt).정압효율 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).정압 / 6120 / P_VGraphData(n, pt).축동력 * 100
                    P_VGraphData(n, pt).공기동력전압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).전압 / 6120
                    P_VGraphData(n, pt).공기동력정압 = P_VGraphData(n, pt).풍량 * P_VGraphData(n, pt).정압 / 6120
                Next

            Next
            ' After resampling, the table holds exactly nine points, indices 0–8.
            PRINT_MAX = 8
        End If
        ' These calls run only after P_VGraphData, PRINT_MAX and PT_POSITION are final.
        Call Setting_RMP_VOLT(False)
        RPMCurv()
        Data_Display()

        color_1.Text = "Design Temp.(20'C) Design RPM(" & SettingRPM수정 & ")"
        ' An empty RPM box leaves the parentheses out of the legend.
        color_2.Text = "Design Temp.(20'C) User RPM" & IIf(tB_RPM.Text = "", "", "(" & tB_RPM.Text & ")") & ""
        color_3.Text = "User   Temp.(" & tbSet_Temp.Text & "'C) Design RPM(" & SettingRPM수정 & ")"
        color_4.Text = "User   Temp.(" & tbSet_Temp.Text & "'C) User   RPM" & IIf(tB_RPM.Text = "", "", "(" & tB_RPM.Text & ")") & ""
        Me.Refresh()
        DATA_SAVE()
' Normal completion falls through to this label too, and then Err.Number is 0, so no message
' appears.
err_:
        If Err.Number <> 0 Then
            MsgBox(Err.Description)
        End If
    End Sub
End Class
End Namespace
