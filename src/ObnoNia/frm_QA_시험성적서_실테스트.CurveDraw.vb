' Turns the rows of a list view into fan performance curves and draws them, either on screen or on
' a second picture box for printing. DrawGraph_ALL converts each row into a measured data point
' and a temperature-corrected one. It then picks one of the two sets, finds the axis ranges, sets
' the shared scale variables and hands off to DrawGraph and RPMCurv. Nothing is drawn until
' FORM_INIT is True, and fewer than three rows stop it before drawing. Two helpers copy a template
' workbook to a timestamped file and read a list cell by its column header.
Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Friend WithEvents 출력정압 As System.Windows.Forms.ComboBox
    Friend WithEvents 출력풍량 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Holds one entry per list-view row with the values as measured, and is resized on every
    ''' redraw.
    ''' </summary>
    Dim T_VGraphData() As 베지어스플라인정보
    ''' <summary>
    ''' Holds the same points as T_VGraphData, with pressures and powers multiplied by the ratio
    ''' (273+Test_Temp)/(273+Set_Temp). Flow and the 소음 field are copied unchanged.
    ''' </summary>
    Dim P_VGraphData() As 베지어스플라인정보
    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double
    ''' <summary>
    ''' MAX_RPM and MIN_RPM are filled from the 소음 field, not from any other column.
    ''' </summary>
    Dim MAX_RPM As Double
    Dim MIN_RPM As Double
    Dim PRINT_SAVE_FILE As String
    Dim PRINT_OPEN_FILE As String
    Dim PRINT_OPTION As Integer
    ''' <summary>
    ''' Must be True or DrawGraph_ALL returns at once, before PRINT_OPTION is stored.
    ''' </summary>
    Dim FORM_INIT As Boolean

    ''' <summary>
    ''' Header texts by column index, used by GET_LIST.
    ''' </summary>
    Public COL_STR() As String

    ''' <summary>
    ''' PRINT 0 draws into pbGraph and hides pbGraph2. Any other value draws on a white pbGraph2,
    ''' and PRINT 1 also writes the bitmap to disk.
    ''' </summary>
    Sub DrawGraph_ALL(Optional ByVal PRINT As Integer = 0)
        Dim TotRows As Integer = lvModel.Items.Count
        Dim i As Integer
        Dim myBitmap As Bitmap = Nothing
        If FORM_INIT = False Then Exit Sub
        PRINT_OPTION = PRINT
        Dim Glist_CtrlName As String = "pbGraph2"
        If PRINT = 0 Then
            myBitmap = New Bitmap(pbGraph.Width, pbGraph.Height)
            ' The old Graphics is disposed before a new one is made. The old background image is
            ' disposed only after it has been replaced, so the box never shows a disposed image.
            If graphic IsNot Nothing Then graphic.Dispose()
            graphic = Graphics.FromImage(myBitmap)
            myBitmap.SetResolution(pbGraph.Height, pbGraph.Width)
            Dim oldImage As Image = pbGraph.BackgroundImage
            pbGraph.BackgroundImage = myBitmap
            If oldImage IsNot Nothing Then oldImage.Dispose()
            Glist_CtrlName = "pbGraph"
            pbGraph2.Visible = False
        Else
            myBitmap = New Bitmap(pbGraph2.Width, pbGraph2.Height)
            graphic = Graphics.FromImage(myBitmap)
            myBitmap.SetResolution(pbGraph2.Height, pbGraph2.Width)
            pbGraph2.BackgroundImage = myBitmap
            Glist_CtrlName = "pbGraph2"
            graphic.Clear(Color.White)
        End If
        graphic.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        Test_Temp = Val(Fan(12).Text)
        Set_Temp = Val(Fan(20).Text)
        ' 1.2 is scaled by 293/(273+T). At T=20 it stays 1.2, and at T=40 it becomes about 1.123.
        Air_Bijung = (293 / (273 + Test_Temp)) * 1.2
        ReDim T_VGraphData(lvModel.Items.Count - 1)
        ReDim P_VGraphData(lvModel.Items.Count - 1)

        ' Column 0 is flow, 1 is static pressure, 2 is the 소음 value and 4 is dynamic pressure.
        ' Shaft power always comes from the last column.
        For i = 0 To T_VGraphData.GetUpperBound(0)
            T_VGraphData(i).풍량 = Val(lvModel.Items(i).SubItems(0).Text)
            T_VGraphData(i).정압 = Val(lvModel.Items(i).SubItems(1).Text)
            T_VGraphData(i).축동력 = Val(lvModel.Items(i).SubItems(lvModel.Columns.Count - 1).Text)
            T_VGraphData(i).동압 = Val(lvModel.Items(i).SubItems(4).Text)
            T_VGraphData(i).전압 = T_VGraphData(i).정압 + T_VGraphData(i).동압
            ' Zero shaft power gives zero efficiencies instead of dividing by zero.
            If T_VGraphData(i).축동력 = 0 Then
                T_VGraphData(i).정압효율 = 0
                T_VGraphData(i).전압효율 = 0
            Else
                ' Example: flow 600, static 50 and power 10 give 600*50/6120 = 4.90, and
                ' 4.90/10*100 = 49.0%.
                T_VGraphData(i).정압효율 = ((T_VGraphData(i).풍량 * T_VGraphData(i).정압) / 6120) / T_VGraphData(i).축동력 * 100
                T_VGraphData(i).전압효율 = ((T_VGraphData(i).풍량 * T_VGraphData(i).전압) / 6120) / T_VGraphData(i).축동력 * 100
            End If
            T_VGraphData(i).공기동력정압 = (T_VGraphData(i).풍량 * T_VGraphData(i).정압) / 6120
            T_VGraphData(i).공기동력전압 = (T_VGraphData(i).풍량 * T_VGraphData(i).전압) / 6120
            T_VGraphData(i).소음 = Val(lvModel.Items(i).SubItems(2).Text)

            P_VGraphData(i).소음 = Val(lvModel.Items(i).SubItems(2).Text)

            P_VGraphData(i).풍량 = T_VGraphData(i).풍량
            ' With a test temperature of 30 and a set temperature of 20, every pressure is
            ' multiplied by 303/293, about 1.034.
            P_VGraphData(i).정압 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).정압
            P_VGraphData(i).전압 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).전압
            P_VGraphData(i).동압 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).동압
            P_VGraphData(i).축동력 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).축동력
            If T_VGraphData(i).축동력 = 0 Then
                P_VGraphData(i).정압효율 = 0
                P_VGraphData(i).전압효율 = 0
            Else
                P_VGraphData(i).정압효율 = ((P_VGraphData(i).풍량 * P_VGraphData(i).정압) / 6120) / P_VGraphData(i).축동력 * 100
                P_VGraphData(i).전압효율 = ((P_VGraphData(i).풍량 * P_VGraphData(i).전압) / 6120) / P_VGraphData(i).축동력 * 100
            End If
            P_VGraphData(i).공기동력정압 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).공기동력정압
            P_VGraphData(i).공기동력전압 = ((273 + Test_Temp) / (273 + Set_Temp)) * T_VGraphData(i).공기동력전압
        Next
        ' Both arrays are filled even when there are fewer than three rows, but drawing and the
        ' unit changes below are skipped.
        If TotRows < 3 Then Exit Sub

        ' Only a choice other than CMH with mmAq changes the unit info. The ratios are forced to
        ' 1.0, and cbUnitPrint is reset at the end.
        If 출력풍량.Text = "CMH" And 출력정압.Text = "mmAq" Then
        Else
            RESULTINFO.cbUnitPrint = 1
            Select Case 출력풍량.Text
                Case "CMH"
                    BASICINFO.cboCMH = "CMH"
                    BASICINFO.cboCMM = "CMM"
                Case "NCMH"
                    BASICINFO.cboCMH = "NCMH"
                    BASICINFO.cboCMM = "NCMM"
                Case "CFH"
                    BASICINFO.cboCMH = "CFH"
                    BASICINFO.cboCMM = "CFM"
                Case "L/h"
                    BASICINFO.cboCMH = "L/h"
                    BASICINFO.cboCMM = "L/s"
            End Select
            BASICINFO.cbommAq = 출력정압.Text
            풍량단위비율(0) = 1.0
            풍량단위비율(1) = 1.0
            정압단위비율 = 1.0
        End If

        ' Val returns 0 for non-numeric text.
        Duct_Area = Val(Fan(11).Text)
        graphic.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        If CB_TEMP_SELECT.Checked = True Then
            VGraphData = P_VGraphData
        Else
            VGraphData = T_VGraphData
        End If
        ' The maximum flow and pressure seeds are replaced by the spec values Fan(2) and Fan(3)
        ' when those are larger, so the spec point stays inside the axes. A minimum flow above
        ' 10000 stays at 10000.
        MAX풍량 = 0
        MIN풍량 = 10000
        MAX정압 = 0
        MAX축동력 = 0
        MIN축동력 = 1000
        MAX_RPM = 0
        MIN_RPM = 10000

        If Val(Fan(2).Text) > MAX풍량 Then MAX풍량 = Val(Fan(2).Text)
        If Val(Fan(3).Text) > MAX정압 Then MAX정압 = Val(Fan(3).Text)

        For i = 0 To VGraphData.GetUpperBound(0)
            If VGraphData(i).풍량 > MAX풍량 Then MAX풍량 = VGraphData(i).풍량
            If VGraphData(i).풍량 < MIN풍량 Then MIN풍량 = VGraphData(i).풍량
            If VGraphData(i).정압 > MAX정압 Then MAX정압 = VGraphData(i).정압
            If VGraphData(i).전압 > MAX정압 Then MAX정압 = VGraphData(i).전압
            If VGraphData(i).축동력 > MAX축동력 Then MAX축동력 = VGraphData(i).축동력
            If VGraphData(i).축동력 < MIN축동력 Then MIN축동력 = VGraphData(i).축동력
            If VGraphData(i).소음 > MAX_RPM Then MAX_RPM = VGraphData(i).소음
            If VGraphData(i).소음 < MIN_RPM Then MIN_RPM = VGraphData(i).소음
        Next
        If PRINT = 0 Then
            ' Width minus a 120 px margin is divided by the flow span plus 10%. Width 720 with
            ' flows from 100 to 600 gives 600/550, about 1.09 px per unit. The vertical range is
            ' fixed at 170 units.
            ScaleX = (pbGraph.Width - 120) / ((MAX풍량 - MIN풍량) * 1.1)
            ScaleY = (pbGraph.Height - 50) / (170)
            OrgX = ScaleX * MIN풍량
        Else
            ScaleX = (pbGraph2.Width - 120) / ((MAX풍량 - MIN풍량) * 1.1)
            ScaleY = (pbGraph2.Height - 50) / (170)
            OrgX = ScaleX * MIN풍량
        End If
        ' Takes the maximum flow, the maximum pressure and the midpoint of the shaft power range.
        GVar = ScalePreset(MAX풍량, MAX정압, ((MAX축동력 + MIN축동력) / 2), True, False, False, -1)
        Dim TMP_DBL_1 As Double
        Dim TMP_DBL_2 As Double
        ' The current RESULTINFO values are saved here, replaced by the Fan(2) and Motor(1) spec
        ' values for DrawGraph, and restored right after it.
        TMP_DBL_1 = RESULTINFO.축동력MAX
        TMP_DBL_2 = RESULTINFO.풍량사양점
        RESULTINFO.풍량사양점 = Val(Fan(2).Text)
        RESULTINFO.축동력MAX = Val(Motor(1).Text)
        GVar.PressSet = Val(Fan(3).Text)

        If PRINT = 0 Then
            GY = pbGraph.Height - 40
        Else
            GY = pbGraph2.Height - 40
        End If

        Call DrawGraph(Glist_CtrlName, False, Color.Black, 0, 0, False)
        RESULTINFO.축동력MAX = TMP_DBL_1
        RESULTINFO.풍량사양점 = TMP_DBL_2
        Call RPMCurv(PRINT)
        ' Overwrites TEST\curve.bmp under App_Path on each print.
        If PRINT = 1 Then myBitmap.Save(App_Path & "\TEST\curve.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
        RESULTINFO.cbUnitPrint = 0
    End Sub

    ''' <summary>
    ''' Every resize redraws the on-screen graph.
    ''' </summary>
    Private Sub pbGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGraph.Resize
        DrawGraph_ALL(0)
    End Sub

    ''' <summary>
    ''' Builds the name yyyyMMdd-&lt;Project(0)&gt;-HHmmss.xls in TEST. It copies the template only
    ''' when that file does not exist yet, and shows any error in a message box.
    ''' </summary>
    Public Sub PRINT_EXCELL_MAKE()
        On Error GoTo L0
        PRINT_SAVE_FILE = App_Path & "\TEST\" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "-" & Project(0).Text & "-" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00") & ".xls"
        If FileIO.FileSystem.GetFileInfo(PRINT_SAVE_FILE).Exists = False Then
            FileIO.FileSystem.CopyFile(PRINT_OPEN_FILE, PRINT_SAVE_FILE, True)
        End If
        GoTo 끝
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
끝:
    End Sub

    ''' <summary>
    ''' Spaces are removed from both the header and NAME, so "Air Flow" matches "AirFlow". The first
    ''' matching column wins, and the result is 0 when no header matches.
    ''' </summary>
    Public Function GET_LIST(ByVal No As Integer, ByVal NAME As String) As Double
        GET_LIST = 0
        Dim i As Integer
        NAME = NAME.Replace(" ", "")
        For i = 0 To COL_STR.GetUpperBound(0)
            Dim TMP As String = COL_STR(i)
            TMP = TMP.Replace(" ", "")
            If TMP = NAME Then
                GET_LIST = Val(lvModel.Items(No).SubItems(i).Text)
                Exit For
            End If
        Next
    End Function
End Class
End Namespace
