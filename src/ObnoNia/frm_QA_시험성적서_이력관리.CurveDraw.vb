' Builds the chart of 풍량, 정압 and 축동력 curves and the point table that goes with it. DrawGraph_ALL
' reads the form's text boxes and check boxes and the shared arrays. T_VGraphData row 4 holds the
' source points, and rows 0–3 and 5 receive derived curves at the test temperature, 20°C, a user
' temperature and a user RPM. It must set ScaleX, ScaleY, OrgX and GVar before any DrawGraph call,
' because the curves and the duty-point marker are placed with them. It then fits the rated
' airflow into P_VGraphData rows 0–2, resamples those rows to nine points when there are ten or
' more, and finishes with RPMCurv and Data_Display.
Imports System.Drawing.Drawing2D
Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The design RPM: it is the denominator of the RPM ratio (user RPM ÷ this value) and is also
    ''' printed in the legend labels.
    ''' </summary>
    Public SettingRPM수정 As Double
    Public SelectedCurveName As String

    ''' <summary>
    ''' 1 when a duty point was inserted into the P_VGraphData rows, otherwise 0; PRINT_MAX adds it
    ''' to the point count.
    ''' </summary>
    Dim PT_MAX_CHK As Integer
    ''' <summary>
    ''' Ends as the index that holds the rated airflow: the insertion index, the resampled slot, or
    ''' PT_MAX - 1 if no point's airflow exceeded it.
    ''' </summary>
    Dim PT_POSITION As Integer

    ''' <summary>
    ''' Axis extents gathered over every curve whose CHK flag is 1. They are reset to 0, 10000, 0, 0
    ''' and 1000 on each call, so a minimum above its reset value is never recorded.
    ''' </summary>
    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double

    ''' <summary>
    ''' Last valid index of the P_VGraphData point table; it becomes 8 after resampling.
    ''' </summary>
    Dim PRINT_MAX As Integer

    ''' <summary>
    ''' Legend labels for pen indexes 0–3, rebuilt at the end of DrawGraph_ALL.
    ''' </summary>
    Friend WithEvents color_4 As System.Windows.Forms.Label
    Friend WithEvents color_3 As System.Windows.Forms.Label
    Friend WithEvents color_2 As System.Windows.Forms.Label
    Friend WithEvents color_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The caption "축소" selects the large pbGraph canvas with a MIN-to-MAX airflow axis; any other
    ''' caption selects pbGraph2 with an axis starting at zero.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CB_RPM As System.Windows.Forms.CheckBox
    Friend WithEvents CB_20 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Recomputes every curve from T_VGraphData row 4 and redraws. It returns early unless
    ''' FORM_INIT is set and PT_MAX is nonzero. Because it reshapes P_VGraphData, the rows are
    ''' rebuilt from the source on each call.
    ''' </summary>
    Public Sub DrawGraph_ALL()

        Dim jj, i, j, k As Integer
        Dim Ptr As Integer
        Dim Chartbitmap As Bitmap
        Dim A20Cx() As Double
        Dim A20Cy() As Double
        Dim 평균풍량 As Double
        Dim X As Integer, Y As Integer
        Dim ST1 As String
        Dim Chartbitmap1 As Bitmap

        ' For P rows 0–2, these hold the 정압 and 축동력 interpolated at the rated airflow.
        ReDim A20Cx(2)
        ReDim A20Cy(2)

        If FORM_INIT = False Then Exit Sub
        ' Flags: 0 = 20°C, 1 = user temperature, 2 = 20°C at user RPM, 3 = user temperature at
        ' user RPM. An RPM variant needs CB_RPM checked and a numeric tB_RPM.
        CHK(0) = 0
        CHK(1) = 0
        CHK(2) = 0
        CHK(3) = 0

        If CB_20.Checked Then
            CHK(0) = 1
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(2) = 1
            End If
        End If
        If CB_AT.Checked Then
            CHK(1) = 1

            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(3) = 1
            End If

        End If
        GET_RPM_EDIT()

        ' Copied first because the row 5 conversion and TITLE_STR(0) both read the test
        ' temperature.
        TestSheet.Test_Temp = Test_Temp.Text


        ST1 = "pbGraph2"
        ' In print mode no bitmap is made, so graphic must already point to the print surface. ST1
        ' also stays "pbGraph2", which selects the zero-based airflow axis.
        If Print_Mode = False Then

            If Button1.Text = "축소" Then
                pbGraph.Visible = True
                pbGraph2.Visible = False
                Chartbitmap = New Bitmap(pbGraph.Width, pbGraph.Height)
                ' The previous Graphics and background bitmap are disposed before being replaced,
                ' so GDI objects are released on every redraw.
                If graphic IsNot Nothing Then graphic.Dispose()
                graphic = Graphics.FromImage(Chartbitmap)
                Chartbitmap.SetResolution(pbGraph.Height, pbGraph.Width)
                If pbGraph.BackgroundImage IsNot Nothing Then pbGraph.BackgroundImage.Dispose()
                pbGraph.BackgroundImage = Chartbitmap
                ST1 = "pbGraph"
            Else
                pbGraph.Visible = False
                pbGraph2.Visible = True
                Chartbitmap = New Bitmap(pbGraph2.Width, pbGraph2.Height)
                If graphic IsNot Nothing Then graphic.Dispose()
                graphic = Graphics.FromImage(Chartbitmap)
                Chartbitmap.SetResolution(pbGraph2.Height, pbGraph2.Width)
                If pbGraph2.BackgroundImage IsNot Nothing Then pbGraph2.BackgroundImage.Dispose()
                pbGraph2.BackgroundImage = Chartbitmap

                ST1 = "pbGraph2"
            End If

        End If


        graphic.PixelOffsetMode = PixelOffsetMode.HighQuality

        ' Correction multipliers; a blank or non-numeric box leaves its factor at 1.
        Dim mmaq As Double = 1
        Dim cmm As Double = 1
        Dim kw As Double = 1
        If IsNumeric(tbCMM.Text) Then
            cmm = Val(tbCMM.Text)
        End If
        If IsNumeric(tbmmAq.Text) Then
            mmaq = Val(tbmmAq.Text)
        End If
        If IsNumeric(tbKW.Text) Then
            kw = Val(tbKW.Text)
        End If

        Ptr = 0

        Dim 선도RPM1 As Double

        ' Ratio used for affinity scaling below, e.g. 1800 / 1500 = 1.2; it is 1 when tB_RPM is
        ' not numeric.
        If (IsNumeric(tB_RPM.Text)) Then
            선도RPM1 = Val(tB_RPM.Text) / SettingRPM수정
        Else
            선도RPM1 = 1
        End If

        ' This check comes after the canvas was swapped, so with no points the picture box shows
        ' an empty bitmap.
        If PT_MAX = 0 Then
            Exit Sub
        End If

        ' A numeric entry is adopted only when the user-temperature curve is on; otherwise
        ' Set_Temp keeps its earlier value. Non-numeric input resets both the variable and the box
        ' to 0.
        If IsNumeric(tbSet_Temp.Text) = True Then
            If CHK(1) = 1 Then
                Set_Temp = Val(tbSet_Temp.Text)
            End If
        Else
            Set_Temp = 0
            tbSet_Temp.Text = "0"
        End If


        ' Row 0 is the corrected source, row 1 is row 0 at Set_Temp, and row 5 is row 0 at the
        ' test temperature. TEMP_CONVERT scales only 정압 and 축동력, so all three rows share the same
        ' 풍량.
        For i = 0 To PT_MAX - 1
            T_VGraphData(0, i) = T_VGraphData(4, i)
            T_VGraphData(0, i).풍량 = T_VGraphData(0, i).풍량 * cmm
            T_VGraphData(0, i).정압 = T_VGraphData(0, i).정압 * mmaq
            T_VGraphData(0, i).축동력 = T_VGraphData(0, i).축동력 * kw
            T_VGraphData(0, i).동압 = CalcDynamicPress(T_VGraphData(0, i).풍량, Val(TestTube.Text), 0)
            T_VGraphData(0, i).전압 = T_VGraphData(0, i).정압 + T_VGraphData(0, i).동압
            ' Example: 풍량 100, 전압 61.2 and 축동력 2 give 공기동력 100 × 61.2 / 6120 = 1 and an efficiency
            ' of 1 / 2 × 100 = 50. A zero 축동력 gives a non-finite Double rather than an exception.
            T_VGraphData(0, i).전압효율 = T_VGraphData(0, i).풍량 * T_VGraphData(0, i).전압 / 6120 / T_VGraphData(0, i).축동력 * 100
            T_VGraphData(0, i).정압효율 = T_VGraphData(0, i).풍량 * T_VGraphData(0, i).정압 / 6120 / T_VGraphData(0, i).축동력 * 100
            T_VGraphData(0, i).공기동력전압 = T_VGraphData(0, i).풍량 * T_VGraphData(0, i).전압 / 6120
            T_VGraphData(0, i).공기동력정압 = T_VGraphData(0, i).풍량 * T_VGraphData(0, i).정압 / 6120

            ' The row 4 copy placed in P row 0 is replaced by row 5 later in the same pass. P row
            ' 0 ends as the test-temperature curve, P row 1 as the corrected source, and P row 2
            ' as the Set_Temp curve.
            P_VGraphData(0, i) = T_VGraphData(4, i)
            P_VGraphData(1, i) = T_VGraphData(0, i)

            T_VGraphData(1, i) = T_VGraphData(0, i)
            T_VGraphData(1, i).정압 = T_VGraphData(1, i).정압 * TEMP_CONVERT(Set_Temp)
            T_VGraphData(1, i).축동력 = T_VGraphData(1, i).축동력 * TEMP_CONVERT(Set_Temp)
            T_VGraphData(1, i).동압 = CalcDynamicPress(T_VGraphData(1, i).풍량, Val(TestTube.Text), 0)
            T_VGraphData(1, i).전압 = T_VGraphData(1, i).정압 + T_VGraphData(1, i).동압
            T_VGraphData(1, i).전압효율 = T_VGraphData(1, i).풍량 * T_VGraphData(1, i).전압 / 6120 / T_VGraphData(1, i).축동력 * 100
            T_VGraphData(1, i).정압효율 = T_VGraphData(1, i).풍량 * T_VGraphData(1, i).정압 / 6120 / T_VGraphData(1, i).축동력 * 100
            T_VGraphData(1, i).공기동력전압 = T_VGraphData(1, i).풍량 * T_VGraphData(1, i).전압 / 6120
            T_VGraphData(1, i).공기동력정압 = T_VGraphData(1, i).풍량 * T_VGraphData(1, i).정압 / 6120
            P_VGraphData(2, i) = T_VGraphData(1, i)

            T_VGraphData(5, i) = T_VGraphData(0, i)
            T_VGraphData(5, i).정압 = T_VGraphData(5, i).정압 * TEMP_CONVERT(Val(TestSheet.Test_Temp))
            T_VGraphData(5, i).축동력 = T_VGraphData(5, i).축동력 * TEMP_CONVERT(TestSheet.Test_Temp)
            T_VGraphData(5, i).동압 = CalcDynamicPress(T_VGraphData(5, i).풍량, Val(TestTube.Text), 0)
            T_VGraphData(5, i).전압 = T_VGraphData(5, i).정압 + T_VGraphData(5, i).동압
            T_VGraphData(5, i).전압효율 = T_VGraphData(5, i).풍량 * T_VGraphData(5, i).전압 / 6120 / T_VGraphData(5, i).축동력 * 100
            T_VGraphData(5, i).정압효율 = T_VGraphData(5, i).풍량 * T_VGraphData(5, i).정압 / 6120 / T_VGraphData(5, i).축동력 * 100
            T_VGraphData(5, i).공기동력전압 = T_VGraphData(5, i).풍량 * T_VGraphData(5, i).전압 / 6120
            T_VGraphData(5, i).공기동력정압 = T_VGraphData(5, i).풍량 * T_VGraphData(5, i).정압 / 6120
            P_VGraphData(0, i) = T_VGraphData(5, i)
        Next

        graphic.PixelOffsetMode = PixelOffsetMode.HighQuality

        If PT_MAX = 0 Then
            Exit Sub
        End If



        TITLE_STR(0) = TestSheet.Test_Temp & " [℃]"
        TITLE_STR(1) = ""
        TITLE_STR(2) = ""

        ' TITLE_STR(1) stays empty when the test was already run at 20°C.
        If TestSheet.Test_Temp <> 20 Then TITLE_STR(1) = "20 [℃]"

        If CB_20.Checked Then
            CHK(0) = 1
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                CHK(2) = 1
                TITLE_STR(2) = tbSet_Temp.Text & " [℃]    " & tB_RPM.Text & " [RPM]"


                ' Affinity scaling: 풍량 × r, 정압 × r², 축동력 × r³. With r = 1.2, the values 100, 50
                ' and 2 become 120, 72 and 3.456. P row 2 takes this curve unless row 3 is built
                ' below and overwrites it.
                For i = 0 To PT_MAX - 1
                    T_VGraphData(2, i).풍량 = T_VGraphData(0, i).풍량 * 선도RPM1
                    T_VGraphData(2, i).정압 = T_VGraphData(0, i).정압 * (선도RPM1 ^ 2)
                    T_VGraphData(2, i).축동력 = T_VGraphData(0, i).축동력 * (선도RPM1 ^ 3)
                    T_VGraphData(2, i).동압 = CalcDynamicPress(T_VGraphData(2, i).풍량, Val(TestTube.Text), 0)
                    T_VGraphData(2, i).전압 = T_VGraphData(2, i).정압 + T_VGraphData(2, i).동압
                    T_VGraphData(2, i).전압효율 = T_VGraphData(2, i).풍량 * T_VGraphData(2, i).전압 / 6120 / T_VGraphData(2, i).축동력 * 100
                    T_VGraphData(2, i).정압효율 = T_VGraphData(2, i).풍량 * T_VGraphData(2, i).정압 / 6120 / T_VGraphData(2, i).축동력 * 100
                    T_VGraphData(2, i).공기동력전압 = T_VGraphData(2, i).풍량 * T_VGraphData(2, i).전압 / 6120
                    T_VGraphData(2, i).공기동력정압 = T_VGraphData(2, i).풍량 * T_VGraphData(2, i).정압 / 6120
                    P_VGraphData(2, i) = T_VGraphData(2, i)
                Next i
            End If

        End If


        If CB_AT.Checked Then
            CHK(1) = 1

            ' This replaces any 20°C RPM title set above, so with both curves on only the
            ' user-temperature title remains.
            TITLE_STR(2) = tbSet_Temp.Text & " [℃]"
            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                TITLE_STR(2) = tbSet_Temp.Text & " [℃]    " & tB_RPM.Text & " [RPM]"
                CHK(3) = 1

                For i = 0 To PT_MAX - 1
                    T_VGraphData(3, i).풍량 = T_VGraphData(1, i).풍량 * 선도RPM1
                    T_VGraphData(3, i).정압 = T_VGraphData(1, i).정압 * (선도RPM1 ^ 2)
                    T_VGraphData(3, i).축동력 = T_VGraphData(1, i).축동력 * (선도RPM1 ^ 3)
                    T_VGraphData(3, i).동압 = CalcDynamicPress(T_VGraphData(3, i).풍량, Val(TestTube.Text), 0)
                    T_VGraphData(3, i).전압 = T_VGraphData(3, i).정압 + T_VGraphData(3, i).동압
                    T_VGraphData(3, i).전압효율 = T_VGraphData(3, i).풍량 * T_VGraphData(3, i).전압 / 6120 / T_VGraphData(3, i).축동력 * 100
                    T_VGraphData(3, i).정압효율 = T_VGraphData(3, i).풍량 * T_VGraphData(3, i).정압 / 6120 / T_VGraphData(3, i).축동력 * 100
                    T_VGraphData(3, i).공기동력전압 = T_VGraphData(3, i).풍량 * T_VGraphData(3, i).전압 / 6120
                    T_VGraphData(3, i).공기동력정압 = T_VGraphData(3, i).풍량 * T_VGraphData(3, i).정압 / 6120
                    P_VGraphData(2, i) = T_VGraphData(3, i)
                Next i
            Else
                P_VGraphData(2, i) = T_VGraphData(1, i)
            End If

        End If


        MAX풍량 = 0
        MIN풍량 = 10000
        MAX정압 = 0
        MAX축동력 = 0
        MIN축동력 = 1000



        ' Rows 2 and 3 keep values from earlier calls when they are not rebuilt, so the CHK test
        ' keeps them out of the extents.
        For i = 0 To PT_MAX - 1
            For jj = 0 To 3
                If CHK(jj) = 1 Then

                    If T_VGraphData(jj, i).풍량 > MAX풍량 Then MAX풍량 = T_VGraphData(jj, i).풍량
                    If T_VGraphData(jj, i).풍량 < MIN풍량 Then MIN풍량 = T_VGraphData(jj, i).풍량
                    If T_VGraphData(jj, i).정압 > MAX정압 Then MAX정압 = T_VGraphData(jj, i).정압
                    ' 전압 is folded into MAX정압 so that total pressure also fits inside the vertical
                    ' range.
                    If T_VGraphData(jj, i).전압 > MAX정압 Then MAX정압 = T_VGraphData(jj, i).전압

                    If T_VGraphData(jj, i).축동력 > MAX축동력 Then MAX축동력 = T_VGraphData(jj, i).축동력
                    If T_VGraphData(jj, i).축동력 < MIN축동력 Then MIN축동력 = T_VGraphData(jj, i).축동력
                End If
            Next jj
        Next i


        If Print_Mode = False Then
            If ST1 = "pbGraph" Then

                ' Maps airflow from MIN to MAX with 10% headroom. Example: width 720, MIN 100, MAX
                ' 500 gives ScaleX = 600 / 440 ≈ 1.364 and OrgX ≈ 136.4. The vertical scale spans
                ' a fixed 170 units.
                ScaleX = (pbGraph.Width - 120) / ((MAX풍량 - MIN풍량) * 1.1)
                ScaleY = (pbGraph.Height - 50) / 170
                OrgX = ScaleX * MIN풍량
            Else

                ScaleX = (pbGraph.Width - 120) / (MAX풍량 * 1.1)
                ScaleY = (pbGraph.Height - 50) / 170
                OrgX = 0
            End If
        Else
            If ST1 = "pbGraph" Then

                ' Print mode uses a fixed 600-unit width and a fixed vertical scale instead of the
                ' control size.
                ScaleX = 600 / ((MAX풍량 - MIN풍량) * 1.1)
                ScaleY = 17 / (5.78 - 0)

                OrgX = ScaleX * MIN풍량
            Else

                ScaleX = 600 / (MAX풍량 * 1.1)
                ScaleY = 17 / (5.78 - 0)
                OrgX = 0
            End If

        End If

        ' GVar supplies 정압배율, which the duty marker below uses. ScalePreset is given the mean of
        ' the 축동력 extremes, e.g. (3 + 1) / 2 = 2.
        GVar = ScalePreset(MAX풍량, MAX정압, (MAX축동력 + MIN축동력) / 2, False, False, False, -1)

        Ptr = 0

        ' DrawGraph reads VGraphData, so each curve is copied in before its call. Ptr counts the
        ' curves drawn, and SelectedCurveName ends as the label of the last one.
        For i = 0 To PT_MAX - 1
            VGraphData(i) = T_VGraphData(0, i)
        Next i

        If CB_20.Checked Then
            DrawGraph(ST1, Print_Mode, penCuves(0).Color, 0, Ptr, False)
            SelectedCurveName = "20℃ 특성"

            Ptr = Ptr + 1

            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                For i = 0 To PT_MAX - 1
                    VGraphData(i) = T_VGraphData(2, i)
                Next i
                DrawGraph(ST1, Print_Mode, penCuves(1).Color, 1, Ptr, False)
                Ptr = Ptr + 1
                SelectedCurveName = "20℃ (" & Val(tB_RPM.Text) & " RPM) 특성"
            End If
        Else
            ' With CB_20 off, row 0 is still passed, but the last argument is True instead of
            ' False.
            DrawGraph(ST1, Print_Mode, penCuves(0).Color, 0, Ptr, True)
        End If

        If CB_AT.Checked Then
            For i = 0 To PT_MAX - 1
                VGraphData(i) = T_VGraphData(1, i)
            Next i
            DrawGraph(ST1, Print_Mode, penCuves(2).Color, 2, Ptr, False)
            SelectedCurveName = Set_Temp & "℃  특성"
            Ptr = Ptr + 1

            If CB_RPM.Checked And IsNumeric(tB_RPM.Text) Then
                For i = 0 To PT_MAX - 1
                    VGraphData(i) = T_VGraphData(3, i)
                Next i
                DrawGraph(ST1, Print_Mode, penCuves(3).Color, 3, Ptr, False)
                Ptr = Ptr + 1
                SelectedCurveName = Set_Temp & "℃ (" & Val(tB_RPM.Text) & " RPM) 특성"
            End If
        End If

        Dim X1 As Object


        ' Places the rated airflow among the calibrated points in P row 1. An exact match is
        ' marked as it is; otherwise the duty point is inserted before the first larger airflow.
        ' This keeps airflow order only if the points are already ascending. If the rated airflow
        ' exceeds every point, neither branch runs and PT_MAX_CHK stays 0.
        PT_MAX_CHK = 0
        For i = 0 To PT_MAX - 1
            ' PT_POSITION follows i, so it keeps the last scanned index when no branch matches.
            PT_POSITION = i
            If RESULTINFO.풍량 = P_VGraphData(1, i).풍량 Then
                If CHK(1) = 1 Then
                    X1 = New Pen(Color.Red)
                    ' The marker's X comes from 풍량사양점 while the match test uses 풍량. Y uses P row 2
                    ' 정압 scaled by ScaleY and 정압배율, and print mode adds the shift offsets.
                    X = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode, X_SHIFT, 0)
                    Y = GY - P_VGraphData(2, i).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode, Y_SHIFT, 0)
                    graphic.DrawEllipse(X1, X - 3, Y - 3, 6, 6)
                End If
                PT_MAX_CHK = 0
                GoTo TEST0
            ElseIf RESULTINFO.풍량 < P_VGraphData(1, i).풍량 Then


                For j = 0 To 2

                    평균풍량 = RESULTINFO.풍량

                    For k = 0 To PT_MAX - 1
                        VGraphData(k) = P_VGraphData(j, k)
                    Next k

                    ' For each P row, the True and False calls give the values stored below as 정압
                    ' and 축동력 at the rated airflow.
                    A20Cx(j) = getCurvePt(평균풍량, VGraphData, PT_MAX, True)
                    A20Cy(j) = getCurvePt(평균풍량, VGraphData, PT_MAX, False)

                Next j


                PT_MAX_CHK = 1

                ' Points shift up starting from the end, which writes index PT_MAX, so each P row
                ' needs room for PT_MAX + 1 points. Moving downward copies each point before it is
                ' overwritten.
                For jj = PT_MAX To i + 1 Step -1
                    P_VGraphData(0, jj) = P_VGraphData(0, jj - 1)
                    P_VGraphData(1, jj) = P_VGraphData(1, jj - 1)
                    P_VGraphData(2, jj) = P_VGraphData(2, jj - 1)

                Next jj

                ' The inserted point's 동압, 전압, efficiencies and air power are recomputed from
                ' RESULTINFO.풍량 and the interpolated values.
                For j = 0 To 2
                    P_VGraphData(j, i).풍량 = RESULTINFO.풍량
                    P_VGraphData(j, i).정압 = A20Cx(j)
                    P_VGraphData(j, i).축동력 = A20Cy(j)
                    P_VGraphData(j, i).동압 = CalcDynamicPress(RESULTINFO.풍량, Val(TestTube.Text), 0)
                    P_VGraphData(j, i).전압 = A20Cx(j) + P_VGraphData(j, i).동압
                    P_VGraphData(j, i).전압효율 = 평균풍량 * P_VGraphData(j, i).전압 / 6120 / P_VGraphData(j, i).축동력 * 100
                    P_VGraphData(j, i).정압효율 = 평균풍량 * P_VGraphData(j, i).정압 / 6120 / P_VGraphData(j, i).축동력 * 100
                    P_VGraphData(j, i).공기동력전압 = 평균풍량 * P_VGraphData(j, i).전압 / 6120
                    P_VGraphData(j, i).공기동력정압 = 평균풍량 * P_VGraphData(j, i).정압 / 6120
                Next j

                If CHK(1) = 1 Then

                    X1 = New Pen(Color.Red)
                    X = GX + RESULTINFO.풍량사양점 * ScaleX + IIf(Print_Mode, X_SHIFT, 0)
                    Y = GY - P_VGraphData(2, i).정압 * ScaleY * GVar.정압배율 + IIf(Print_Mode, Y_SHIFT, 0)
                    graphic.DrawEllipse(X1, X - 3, Y - 3, 6, 6)

                End If

                ' Leaving the loop after the first insertion means at most one point is added.
                GoTo TEST0

            End If
        Next i


TEST0:

        ' Example: PT_MAX 10 with an insertion gives PRINT_MAX 10, which is 11 points.
        PRINT_MAX = PT_MAX - 1 + PT_MAX_CHK

        ' Ten or more points are resampled to nine slots along the P row 0 airflow range.
        If PRINT_MAX >= 9 Then

            Dim AXX() As Double
            Dim AXY() As Double
            Dim AXZ() As Double
            Dim AC() As Double

            ReDim AXX(PRINT_MAX + 1)
            ReDim AXY(PRINT_MAX + 1)
            ReDim AXZ(PRINT_MAX + 1)
            ReDim AC(9)

            평균풍량 = RESULTINFO.풍량
            '임시 조정 ............

            평균풍량 = 1000

            CHK(0) = -1

            For i = 0 To 8
                ' Example: first airflow 100, last 900 and GASU_PT(4) = 0 give AC(4) = 100 + 800 ×
                ' 4 / 8 = 500; a nonzero GASU_PT(i) stretches that slot's offset proportionally.
                AC(i) = P_VGraphData(0, 0).풍량 + (P_VGraphData(0, PRINT_MAX).풍량 - P_VGraphData(0, 0).풍량) * i / 8 * (1 + GASU_PT(i))
                ' 평균풍량 starts as a tolerance of 1000 and then becomes the best distance found.
                ' The nearest slot wins, even beyond 1000, and ties go to the later slot.
                If CHK(0) = -1 OrElse Math.Abs(RESULTINFO.풍량 - AC(i)) <= 평균풍량 Then
                    CHK(0) = i
                    평균풍량 = Math.Abs(RESULTINFO.풍량 - AC(i))
                End If
            Next i

            ' Slot 8 is never replaced, so the last sample keeps the end of the range, and a rated
            ' airflow nearest the end takes slot 7. CHK(0) now holds this slot index, not the 20°C
            ' flag.
            If CHK(0) = 8 Then CHK(0) = 7
            AC(CHK(0)) = RESULTINFO.풍량

            PT_POSITION = CHK(0)

            ' Each row is first copied into AXX, AXY and AXZ starting at index 1, because
            ' interpolating in place would read slots that were already overwritten.
            For j = 0 To 2

                For jj = 0 To PRINT_MAX
                    AXX(jj + 1) = P_VGraphData(j, jj).풍량
                    AXY(jj + 1) = P_VGraphData(j, jj).정압
                    AXZ(jj + 1) = P_VGraphData(j, jj).축동력
                Next jj

                For i = 0 To 8

                    P_VGraphData(j, i).풍량 = AC(i)
                    P_VGraphData(j, i).정압 = getCurvePt(AC(i), AXX, AXY)
                    P_VGraphData(j, i).축동력 = getCurvePt(AC(i), AXX, AXZ)
                    P_VGraphData(j, i).동압 = CalcDynamicPress(P_VGraphData(j, i).풍량, Val(TestTube.Text), 0)
                    P_VGraphData(j, i).전압 = P_VGraphData(j, i).정압 + P_VGraphData(j, i).동압
                    P_VGraphData(j, i).전압효율 = P_VGraphData(j, i).풍량 * P_VGraphData(j, i).전압 / 6120 / P_VGraphData(j, i).축동력 * 100
                    P_VGraphData(j, i).정압효율 = P_VGraphData(j, i).풍량 * P_VGraphData(j, i).정압 / 6120 / P_VGraphData(j, i).축동력 * 100
                    P_VGraphData(j, i).공기동력전압 = P_VGraphData(j, i).풍량 * P_VGraphData(j, i).전압 / 6120
                    P_VGraphData(j, i).공기동력정압 = P_VGraphData(j, i).풍량 * P_VGraphData(j, i).정압 / 6120

                Next i

            Next j


            PRINT_MAX = 8
        End If
        ' RPMCurv and Data_Display run only after the P rows and PRINT_MAX have their final
        ' values.
        RPMCurv()

        Data_Display()

        color_1.Text = "설계온도(20'C) 설   계RPM(" & Me.SettingRPM수정 & ")특성"
        ' An empty tB_RPM leaves out the parenthesized RPM in the legend.
        color_2.Text = "설계온도(20'C) 사용자RPM" & IIf(tB_RPM.Text = "", "", "(" & tB_RPM.Text & ")") & "특성"
        color_3.Text = "사용자온도(" & tbSet_Temp.Text & "'C) 설   계 RPM(" & Me.SettingRPM수정 & ")특성"
        color_4.Text = "사용자온도(" & tbSet_Temp.Text & "'C) 사용자 RPM" & IIf(tB_RPM.Text = "", "", "(" & tB_RPM.Text & ")") & "특성"
        ' Repaints the form so that the new background bitmap is shown.
        Me.Refresh()
    End Sub

End Class
End Namespace
