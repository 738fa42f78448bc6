Imports SkyCombo
Imports System.IO.Ports
Imports System.ComponentModel
Imports SkylList

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a point index and a row offset into a cell address on the report sheet. Report_2Page
    ''' passes the test point as Col and the item number as Row, so each point gets its own column
    ''' and each quantity its own row starting at 16.
    ''' </summary>
    Public Function Colum_NO(ByVal Col As Integer, ByVal Row As Integer) As String
        On Error GoTo L0
        ' Col must be 0 to 10 (C to M); any other value shows the error message and returns
        ' Nothing.
        Dim ArrayColum() As String = {"C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M"}
        Dim R_No As Integer
        ' Example: Col 2, Row 3 gives "E18".
        R_No = Row + 15
        Colum_NO = ArrayColum(Col) & R_No

' Success also falls through to this label because there is no Exit Function before it, but
' Err.Number is then 0 and no message appears.
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Function

    Public T_CMM(), T_mmAq_S(), T_AIR_KW_S(), T_KW(), T_EFF_S() As Double

    ' 목록의 시험점마다 풍량, 정압, 공기동력, 축동력, 정압효율과 측정값을 배열로 옮긴다.
    ' 0부터는 시험온도, 15부터(토출)는 설계온도(Fan(20))로 환산한 값.
    Public Sub Calculation_CMM()
        Dim N As Integer = lvModel.Items.Count - 1
        ' Temperature correction factor: a 40 °C test with a 20 °C design temperature gives
        ' 313/293 ≈ 1.068.
        Dim 환산 As Double = (273 + Val(Fan(12).Text)) / (273 + Val(Fan(20).Text))
        ReDim T_CMM(N + 15), T_mmAq_S(N + 15), T_AIR_KW_S(N + 15), T_KW(N + 15), T_EFF_S(N + 15)
        ReDim T_RPM(N), T_AMP(N), T_VOLT(N), T_M_EFF(N), T_M_FOR(N)
        For i As Integer = 0 To N
            T_CMM(i) = Val(lvModel.Items(i).SubItems(0).Text)
            T_mmAq_S(i) = Val(lvModel.Items(i).SubItems(1).Text)
            T_KW(i) = Val(lvModel.Items(i).SubItems(lvModel.Columns.Count - 1).Text)
            ' The corrected values must be stored before the inner loop, which reads both halves
            ' of the arrays.
            T_CMM(i + 15) = T_CMM(i)
            T_mmAq_S(i + 15) = T_mmAq_S(i) * 환산
            T_KW(i + 15) = T_KW(i) * 환산
            ' Air power and efficiency are worked out once for the test-temperature slot and once
            ' for the corrected slot. Flow is unchanged while pressure and shaft power share the
            ' factor, so both slots get the same efficiency.
            For Each k As Integer In New Integer() {i, i + 15}
                T_AIR_KW_S(k) = T_CMM(k) * T_mmAq_S(k) / 6120
                ' If short-circuits, so a zero shaft power gives 0 with no division.
                T_EFF_S(k) = If(T_KW(k) = 0, 0, T_AIR_KW_S(k) / T_KW(k) * 100)
            Next
            ' These values are looked up by column title through COL_STR, and a missing column
            ' gives 0.
            T_RPM(i) = GET_LIST(i, "RPM")
            T_AMP(i) = GET_LIST(i, "전류평균")
            T_VOLT(i) = GET_LIST(i, "전압평균")
            ' Stored as a fraction; Report_2Page multiplies it back by 100 for the sheet.
            T_M_EFF(i) = GET_LIST(i, "모터효율") / 100
            T_M_FOR(i) = GET_LIST(i, "모터역율")
        Next
    End Sub

    ' 2, 3쪽(Data_Sheet, Curve_Sheet) 머리: 고객, 현장, 모델, 사양과 시험조건
    Public Sub Report_23Page_Head()
        ' Writes to whatever sheet xlSheet currently points to, so the caller must select it
        ' first.
        xlSheet.Range("B1").Value = Project(0).Text
        xlSheet.Range("B3").Value = Project(2).Text
        xlSheet.Range("B5").Value = Project(3).Text
        xlSheet.Range("E1").Value = Fan(0).Text
        xlSheet.Range("E3").Value = Fan(2).Text & " CMM / " & Fan(3).Text & " mmAq / " & Fan(4).Text & " RPM"
        xlSheet.Range("H1").Value = Fan(12).Text
        ' Val turns non-numeric text into 0, and "#0.####" keeps at most four decimals.
        xlSheet.Range("H3").Value = Format(Val(Fan(8).Text), "#0.####")
        xlSheet.Range("J2").Value = Fan(10).Text
        xlSheet.Range("J3").Value = Format(Val(Fan(11).Text), "##0.0##")
    End Sub

    ' 입력란(Pressure)의 측정값으로 풍량, 축동력을 계산해 목록에 한 줄 더한다.
    Public Sub ADD_LIST()
        If CALCULATE_CMM_1_POINT() = False Then Exit Sub
        ' Input box 0 becomes the item text and the rest become subitems in order, so the Pressure
        ' boxes must follow the list's column order.
        Dim Item As New ListViewItem(Pressure(0).Text)
        For i As Integer = 1 To Pressure.GetUpperBound(0)
            Item.SubItems.Add(Pressure(i).Text)
        Next
        lvModel.Items.Add(Item)
    End Sub

    Public Sub Project_Open()
        ' InputBox returns an empty string on Cancel, so cancelling leaves TestNo and the screen
        ' unchanged.
        Dim No As String = InputBox("Project No", "테스트 성적서 열기", TestNo.Text)
        If No = "" Then Exit Sub
        TestNo.Text = No
        PROJECT_OPEN_PROCESS()
    End Sub

    ' TestNo의 Test_Project, Test_Fan_Data를 화면(입력란, 목록)으로 읽는다. Project_Save의 반대.
    Public Sub PROJECT_OPEN_PROCESS()
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM [Test_Project] WHERE [Project_No] = ?", PROJECT_CNN())
        cmd.Parameters.AddWithValue("@Project_No", TestNo.Text)
        Dim rs As OleDb.OleDbDataReader = cmd.ExecuteReader
        ' A missing project stops here, before the list is cleared, so the previous rows and graph
        ' stay.
        If rs.Read = False Then
            rs.Close()
            MsgBox("Project No (" & TestNo.Text & ")가 없습니다.")
            Exit Sub
        End If
        ' Each pair is a column prefix and its TextBox array. Box i reads the field prefix plus a
        ' two-digit index, for example Fan(3) reads Fan_03, and DBNull becomes an empty string.
        For Each 배열 As Object() In New Object()() {New Object() {"Project_", Project}, New Object() {"Fan_", Fan}, New Object() {"Pulley_", Pulley}, New Object() {"Motor_", Motor}}
            Dim 칸() As TextBox = 배열(1)
            For i As Integer = 0 To 칸.GetUpperBound(0)
                칸(i).Text = IIf(TypeOf rs(배열(0) & Format(i, "00")) Is DBNull, "", rs(배열(0) & Format(i, "00")))
            Next
        Next
        Test_Date.Text = rs("Test_Date") & ""
        ' Val of an empty field is 0, which selects the first entry.
        FAN_TYPE.SelectedIndex = Val(rs("FAN_TYPE") & "")
        EFF_TYPE.SelectedIndex = Val(rs("EFF_TYPE") & "")
        INOUT.SelectedIndex = Val(rs("INOUT") & "")
        ' PeakPoint compares numerically, while Invertor compares the text with "1".
        PeakPoint.Checked = (Val(rs("PeakPoint") & "") = 1)
        PeakCMM.Text = rs("PeakCMM") & ""
        Invertor.Checked = (rs("Invertor") & "" = "1")
        rs.Close()

        cmd = New OleDb.OleDbCommand("SELECT * FROM [Test_Fan_Data] WHERE [Project_No] = ? ORDER BY [Seq_No]", PROJECT_CNN())
        cmd.Parameters.AddWithValue("@Project_No", TestNo.Text)
        rs = cmd.ExecuteReader
        lvModel.Items.Clear()
        Do While rs.Read
            Dim Item As New ListViewItem(CStr(rs("Pressure_00") & ""))
            ' Every list column i needs a matching Pressure_ field with a two-digit index. Rows
            ' arrive in Seq_No order.
            For i As Integer = 1 To lvModel.Columns.Count - 1
                Item.SubItems.Add(rs("Pressure_" & Format(i, "00")) & "")
            Next
            lvModel.Items.Add(Item)
        Loop
        rs.Close()
        DrawGraph_ALL(0)
    End Sub

    ' 시험점(VGraphData)의 정압, 전압, 축동력, 정압효율 곡선. EFF_ONLY이면 효율 곡선만.
    Sub CurveProcess(ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer, ByVal EFF_ONLY As Boolean)
        ' Points of one flow only give no flow scale: nothing to draw.
        If Double.IsInfinity(ScaleX) OrElse Double.IsNaN(OrgX) Then Exit Sub
        Dim pts()() As PointF = 곡선점(VGraphData, VGraphData.GetUpperBound(0), ScaleX, ScaleY, GVar)
        Dim aPen As New Pen(COLOR_NO)
        ' With EFF_ONLY the loop starts at 3 and draws only the efficiency curve. k also tells
        ' DrawCurve which curve it draws.
        For k As Integer = IIf(EFF_ONLY, 3, 0) To 3
            DrawCurve(pts(k), aPen, graphic, PrintMode, GX, GY, OrgX, k, LineType)
            POINT_DISPLAY(aPen, pts(k))
        Next
    End Sub

    ''' <summary>The points of curves 0 to N: static and total pressure, shaft power (each by its scale) and static efficiency.</summary>
    Friend Shared Function 곡선점(ByVal VGraphData() As 베지어스플라인정보, ByVal N As Integer, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal GVar As GraphControlVar) As PointF()()
        ' N is an upper bound, so each curve holds N + 1 points.
        Dim pts(3)() As PointF
        For k As Integer = 0 To 3
            ReDim pts(k)(N)
        Next
        For i As Integer = 0 To N
            ' X is not shifted by OrgX here because DrawCurve receives OrgX. Pressures and shaft
            ' power use their GVar multipliers, while efficiency uses ScaleY alone.
            Dim X As Single = VGraphData(i).풍량 * ScaleX
            pts(0)(i) = New PointF(X, VGraphData(i).정압 * ScaleY * GVar.정압배율)
            pts(1)(i) = New PointF(X, VGraphData(i).전압 * ScaleY * GVar.정압배율)
            pts(2)(i) = New PointF(X, VGraphData(i).축동력 * ScaleY * GVar.축동력배율)
            pts(3)(i) = New PointF(X, VGraphData(i).정압효율 * ScaleY)
        Next
        Return pts
    End Function

    ' 시험점의 회전수(목록 RPM 열, VGraphData.소음)를 MIN_RPM~MAX_RPM 눈금으로 그림 아래쪽 40%에 그린다.
    Sub RPMCurv(Optional ByVal PRINT As Integer = 0)
        ' MAX_RPM <= MIN_RPM covers all-equal or missing RPM readings and prevents a division by
        ' zero below.
        If VGraphData Is Nothing OrElse MAX_RPM <= MIN_RPM OrElse Double.IsInfinity(ScaleX) OrElse Double.IsNaN(OrgX) Then Exit Sub
        Dim 높이 As Single = IIf(PRINT = 0, pbGraph.Height, pbGraph2.Height) * 0.4
        Dim pts(VGraphData.GetUpperBound(0)) As PointF
        For i As Integer = 0 To pts.GetUpperBound(0)
            ' RPM is scaled into the band: with min 1000, max 1500 and a band of 200 px, a value
            ' of 1250 plots at 100.
            pts(i) = New PointF(VGraphData(i).풍량 * ScaleX, (VGraphData(i).소음 - MIN_RPM) / (MAX_RPM - MIN_RPM) * 높이)
        Next
        Dim aPen As New Pen(Color.Blue)
        ' Curve index 4 and line type 1 keep this curve apart from the four performance curves.
        DrawCurve(pts, aPen, graphic, PRINT = 1, GX, GY, OrgX, 4, 1)
        POINT_DISPLAY(aPen, pts)
        ' The label goes 15 px above the last point, with Y flipped against GY.
        graphic.DrawString("RPM " & MIN_RPM & "~" & MAX_RPM, Me.Font, Brushes.Blue, GX + pts(pts.GetUpperBound(0)).X - OrgX, GY - pts(pts.GetUpperBound(0)).Y - 15)
    End Sub

End Class
End Namespace
