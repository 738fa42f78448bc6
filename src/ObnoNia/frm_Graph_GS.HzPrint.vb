' Builds one fan performance curve per frequency in HZ_ARRAY and hands each to DrawGraph for the
' printed graph. Every curve is the base curve in T_VGraphData row 4, scaled by a speed ratio and
' by the correction factors typed into the form. Derived pressures, efficiencies and air powers
' are then recomputed for each point. The minimum and maximum flow, pressure and power across all
' curves fix the shared axis scales. Each curve is then copied into VGraphData in turn, because
' DrawGraph reads its points from there.
Imports SkylList.ListFN

Namespace ObnoNia
Partial Public Class frm_Graph_GS
    Inherits System.Windows.Forms.Form

    Sub DrawGraph_ALL_HZ_PRINT()
        Dim i As Integer
        Dim Card As Integer
        Dim Arr_CNT As Integer


        Dim StyleStr As String

        Dim r As Double
        Dim s As Double
        Dim Bp As Double

        Dim d(2) As Double
        Dim z(2) As Double

        Dim RPM비율 As Double

        Dim DrV As Integer

        If FORM_INIT = False Then Exit Sub

        Dim DrV_MAX As Integer

        CHK(0) = 0
        CHK(1) = 0
        CHK(2) = 0
        CHK(3) = 0

        GET_RPM_EDIT()

        StyleStr = "pbGraph2"

        'Ensure high quality graphics.
        graphic.PixelOffsetMode =
           Drawing2D.PixelOffsetMode.HighQuality

        '실데이터 오프셋
        '//////////////////////////////////////
        Bp = 1.0#
        s = 1.0#
        r = 1.0#
        '//////////////////////////////////////
        If IsNumeric(tbCMM.Text) Then Bp = Val(tbCMM.Text)
        If IsNumeric(tbmmAq.Text) Then s = Val(tbmmAq.Text)
        If IsNumeric(tbKW.Text) Then r = Val(tbKW.Text)

        Card = 0

        If IsNumeric(tB_RPM.Text) = True Then
            DrV_MAX = 1     'Array값만 조절해서 여러곡선을 계산해본다
        Else
            DrV_MAX = 1
            RPM비율 = 1.0
        End If

        If PT_MAX = 0 Then Exit Sub

        ' Rows follow HZ_ARRAY. Columns run 0 to 30, so PT_MAX must not exceed 31.
        ReDim H_VGraphData(HZ_ARRAY.GetUpperBound(0), 30)

        '▤ RPM 밖으로 뺌..
        For DrV = 0 To HZ_ARRAY.GetUpperBound(0)

            ' The divisor for 60 Hz is 120*60/4*0.96 = 1728. A tB_DRPM value of 1728 therefore
            ' gives a ratio of 1.
            RPM비율 = Val(tB_DRPM.Text) / (120 * Val(HZ_ARRAY(DrV)) / 4 * 0.96)

            For i = 0 To PT_MAX - 1
                ' Flow scales by the ratio, pressure by its square and power by its cube. A ratio
                ' of 0.5 gives half the flow, a quarter of the pressure and an eighth of the
                ' power.
                H_VGraphData(DrV, i).풍량 = T_VGraphData(4, i).풍량 * Bp * RPM비율
                H_VGraphData(DrV, i).정압 = T_VGraphData(4, i).정압 * s * (RPM비율 ^ 2)
                H_VGraphData(DrV, i).축동력 = T_VGraphData(4, i).축동력 * r * (RPM비율 ^ 3)

                H_VGraphData(DrV, i).동압 = CalcDynamicPress(H_VGraphData(DrV, i).풍량, Val(TestTube.Text), 0.0#)
                H_VGraphData(DrV, i).전압 = H_VGraphData(DrV, i).정압 + H_VGraphData(DrV, i).동압

                ' Zero shaft power yields Infinity or NaN here, since this is Double division.
                H_VGraphData(DrV, i).전압효율 = (H_VGraphData(DrV, i).풍량 * H_VGraphData(DrV, i).전압) / 6120 / H_VGraphData(DrV, i).축동력 * 100
                H_VGraphData(DrV, i).정압효율 = (H_VGraphData(DrV, i).풍량 * H_VGraphData(DrV, i).정압) / 6120 / H_VGraphData(DrV, i).축동력 * 100
                H_VGraphData(DrV, i).공기동력전압 = (H_VGraphData(DrV, i).풍량 * H_VGraphData(DrV, i).전압) / 6120
                H_VGraphData(DrV, i).공기동력정압 = (H_VGraphData(DrV, i).풍량 * H_VGraphData(DrV, i).정압) / 6120
            Next i
        Next DrV


        'Ensure high quality graphics.
        graphic.PixelOffsetMode =
           Drawing2D.PixelOffsetMode.HighQuality

        '----Calculate scale
        If PT_MAX = 0 Then Exit Sub

        MAX풍량 = 0
        ' The minimums start at fixed values. If every flow exceeds 10000, MIN풍량 stays at 10000.
        MIN풍량 = 10000
        MAX정압 = 0
        MAX축동력 = 0
        MIN축동력 = 1000

        '▤ 여러곡선..
        For i = 0 To PT_MAX - 1
            For DrV = 0 To HZ_ARRAY.GetUpperBound(0)
                MAX풍량 = Math.Max(MAX풍량, H_VGraphData(DrV, i).풍량)
                MIN풍량 = Math.Min(MIN풍량, H_VGraphData(DrV, i).풍량)
                MAX정압 = Math.Max(MAX정압, H_VGraphData(DrV, i).정압)
                MAX축동력 = Math.Max(MAX축동력, H_VGraphData(DrV, i).축동력)
                MIN축동력 = Math.Min(MIN축동력, H_VGraphData(DrV, i).축동력)
            Next
        Next i

        If StyleStr = "pbGraph" Then
            ScaleX = 600 / ((MAX풍량 - MIN풍량) * 1.1)
            ScaleY = 600 / 204
            OrgX = ScaleX * MIN풍량
        Else
            ' The x axis starts at zero and maps 1.1 times the maximum flow onto 600 units. A
            ' maximum of 100 gives a ScaleX of about 5.45.
            ScaleX = 600 / ((MAX풍량 - 0) * 1.1)
            ScaleY = 600 / 204
            OrgX = 0

            If PRINT_DIRECT_IMAGE Then
                ScaleX = 570 / ((MAX풍량 - 0) * 1.1)
            End If
        End If

        GVar = ScalePreset(MAX풍량, MAX정압, (MAX축동력 + MIN축동력) / 2, False, False, False, -1.0#)

        '▩ Now draw curve for each selected Tube--------------
        Arr_CNT = 0

        For DrV = 0 To HZ_ARRAY.GetUpperBound(0)
            SelectedCurveName = HZ_ARRAY(DrV) & " Hz"
            For i = 0 To PT_MAX - 1
                VGraphData(i) = H_VGraphData(DrV, i)
            Next

            ' Arr_CNT and penCuves(DrV) give each frequency its own index and colour.
            DrawGraph(StyleStr, Print_Mode, penCuves(DrV).Color, 1, Arr_CNT, False, True, SelectedCurveName)

            Arr_CNT = Arr_CNT + 1
        Next DrV

    End Sub

End Class
End Namespace
