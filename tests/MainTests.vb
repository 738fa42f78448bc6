''' <summary>
''' The main window's jobs, through the window as a user drives it: fan selection on entered fan data, the curve, the data
''' sheet, the calculations, motor and isolator choice, and saving, opening and deleting projects.
''' </summary>
Public Class MainTests
    Inherits FormTests

    Private ReadOnly Main As _frm_Main_GS

    Public Sub New()
        UseFreshDatabase("main")
        ' No fan type, exit direction, test sheet or default options are chosen yet, and the user is an outside one, as this build
        ' starts: another class may have left these behind in the shared module state.
        CurFanInfo = Nothing : SelectedModelIndex = -1 : BASICINFO.ExitDirectionFig = 0 : AlvaVanUser = False : TestSheet = Nothing : DEFAULT_OPTION_REC = Nothing
        ' The sirocco model (SeedSiroccoModel), a larger standard motor, the shaft power scale of the graphs and an isolator maker.
        SeedSiroccoModel()
        Execute(CNN(), "UPDATE FANOption SET Material_IsolMaker = '명신산업'")
        Execute(CNN(), "INSERT INTO 모터P (KW, POLE, Hz) VALUES (7.5, 4, 60)")
        Execute(CNN(), "INSERT INTO 축동력배율 ([INDEX], [VALUE]) VALUES (10, 1), (50, 5)")
        Execute(CNN(), "INSERT INTO ISOLATION (업체명, 방진형식, 변위량, MODEL, 허용하중, 스프링상수) VALUES ('명신산업', '스프링마운트', 25, 'SMB-25', 100, 10), ('명신산업', '스프링마운트', 40, 'SMB-40', 200, 8)")
        Main = Shown(New _frm_Main_GS)
    End Sub

    ''' <summary>Enters the duty point 9000 CMH at 50 mmAq and picks the fan type, as a user does.</summary>
    Private Sub SelectFan()
        Main.tbPressDish.Text = "50"
        Main.tbCapacityH.Text = "9000"
        Main.cboFan.SelectedItem = "SIROCCO"
        Application.DoEvents()
    End Sub

    Private Sub PickModel()
        SelectFan()
        Main.lvModel.Items(0).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>Picks the model and saves it as equipment EquipNos of customer ACME's site Plant.</summary>
    Private Sub SaveEquipment(ParamArray EquipNos() As String)
        PickModel()
        Main.Controls.Find("tbCustomer", True)(0).Text = "ACME" : Main.tbPrjName.Text = "Plant"
        For Each EquipNo As String In EquipNos
            Main.tbEquipNo.Text = EquipNo
            Main.BT_SAVE.PerformClick()
        Next
    End Sub

    Private Function ProjectCount() As Integer
        Return CInt(Rows(PROJECT_CNN(), "SELECT COUNT(*) FROM _PrjInfo").Rows(0)(0))
    End Function

    <Fact> Public Sub FanSelectionListsTheFittingModelAndPickingItFillsTheResult()
        SelectFan()
        Assert.Equal(1, Main.lvModel.Items.Count)
        Assert.Equal("SR-500", Main.lvModel.Items(0).SubItems(1).Text)
        Main.lvModel.Items(0).Selected = True
        Application.DoEvents()
        Assert.Equal(0, SelectedModelIndex)
        Assert.Equal(150.0, RESULTINFO.풍량, 0)
        ' The lowest whole rpm at which the seeded curve (a natural spline through its points), scaled by the fan laws,
        ' still gives 50 mmAq at 150 CMM: P(150 x 3600 / N) x (N / 3600)² >= 50 holds down to 3541.
        Assert.Equal(3541, RESULTINFO.회전수)
        ' The speed and the critical speed (1.25 x 3541 = 4426.25) in their boxes; the data sheet prints the speed (회전수수정).
        Assert.Equal({"3541", "4426"}, {Main.tbRPM.Text, Main.tbRPMLimit.Text})
        Assert.Equal(3541, RESULTINFO.회전수수정)
    End Sub

    <Fact> Public Sub CurveOfThePickedModelIsDrawn()
        PickModel()
        ' A double click on the model, as the hidden test-sheet button does.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.lvModel, {EventArgs.Empty})
        Application.DoEvents()
        Dim Curve As frm_Graph_GS = Application.OpenForms.OfType(Of frm_Graph_GS).Single
        Assert.NotNull(Curve.pbGraph2.BackgroundImage)
        ' Its report (리포트): the curves, then the measurement table; the curves by frequency as a third page.
        For Each HZ As Boolean In {False, True}
            Curve.HZ_PRINT.Checked = HZ
            Dim Pages As New Drawing.Printing.PreviewPrintController
            Curve.PrintDocument1.PrintController = Pages
            Curve.PrintDocument1.Print()
            Assert.Equal(If(HZ, 3, 2), Pages.GetPreviewPageInfo().Length)
        Next
        ' Page 1's curves (blue) stand in the grid below the page's head, which fills its first third.
        Dim Page As Image = FirstPage(Curve.PrintDocument1)
        Dim Blue As List(Of Point) = Pixels(Page, Color.Blue)
        Assert.NotEmpty(Blue)
        Assert.True(Blue.Min(Function(P) P.Y) > Page.Height / 3)
    End Sub

    <Fact> Public Sub CurveWithNeitherTemperatureTickedIsStillDrawnOnItsScale()
        PickModel()
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.lvModel, {EventArgs.Empty})
        Application.DoEvents()
        Dim Curve As frm_Graph_GS = Application.OpenForms.OfType(Of frm_Graph_GS).Single
        Curve.CB_20.Checked = False : Curve.CB_AT.Checked = False
        Assert.NotEmpty(Pixels(FirstPage(Curve.PrintDocument1), Color.Blue))
    End Sub

    <Fact> Public Sub DataSheetOfThePickedModelIsPreviewed()
        PickModel()
        Main.cmdDataSheet.PerformClick()
        Application.DoEvents()
        Assert.True(Main.PrintPreviewDialog1.Visible)
        ' The previewed sheet printed to a file, as the preview's print button prints it (without its status window; PostScript, the
        ' text in brackets), gives the picked model's speed.
        Dim Sheet As Drawing.Printing.PrintDocument = Main.PrintPreviewDialog1.Document
        Sheet.PrinterSettings.PrintToFile = True
        Sheet.PrinterSettings.PrintFileName = IO.Path.GetTempFileName()
        Sheet.PrintController = New Drawing.Printing.StandardPrintController
        Sheet.Print()
        Dim Printed = Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(Sheet.PrinterSettings.PrintFileName), "\(([^)]*)\)")
        Assert.Contains("Fan Speed            : 3541 RPM", String.Concat(Printed.Cast(Of Text.RegularExpressions.Match).Select(Function(M) M.Groups(1).Value)))
    End Sub

    ''' <summary>The pixels of Img in colour C (a page of a print is drawn onto a plain bitmap first).</summary>
    Private Shared Function Pixels(ByVal Img As Image, ByVal C As Color) As List(Of Point)
        Dim B As New Bitmap(Img.Width, Img.Height)
        Using G As Graphics = Graphics.FromImage(B)
            G.Clear(Color.White)
            G.DrawImage(Img, 0, 0, Img.Width, Img.Height)
        End Using
        Dim Found As New List(Of Point)
        For Y As Integer = 0 To B.Height - 1
            For X As Integer = 0 To B.Width - 1
                If B.GetPixel(X, Y).ToArgb = C.ToArgb Then Found.Add(New Point(X, Y))
            Next
        Next
        Return Found
    End Function

    ''' <summary>The first page Document prints, as an image.</summary>
    Private Shared Function FirstPage(ByVal Document As Drawing.Printing.PrintDocument) As Image
        Dim Pages As New Drawing.Printing.PreviewPrintController
        Document.PrintController = Pages
        Document.Print()
        Return Pages.GetPreviewPageInfo()(0).Image
    End Function

    <Fact> Public Sub NoiseGivesTheOctaveBandsOfTheModelsAmcaSoundTest()
        ' The sound test at 3600 rpm on a 500 mm wheel, the same at each flow: the bands follow the model's speed (+50 log n2/n1).
        Execute(CNN(), "INSERT INTO AMCA_MASTER_T (AMCA_NO, RPM_SOUND, InletArea_dia_mm) VALUES ('S-500', '3600', '500')")
        For Each Q As Double In {1, 5}
            Execute(CNN(), "INSERT INTO AMCA_소음_T (AMCA_NO, 풍량, [63], [125], [250], [500], [1K], [2K], [4K], [8K], lwa) VALUES ('S-500', ?, 80, 82, 84, 83, 81, 78, 74, 69, 86)", Q)
        Next
        Execute(CNN(), "UPDATE 정보목록 SET AMCA_NO_소음 = 'S-500'")
        PickModel()
        Main.cmdNoise.PerformClick()
        ' At the picked speed, 3541 rpm: 50 log10(3541 / 3600) = -0.36 dB on each band and the total.
        Assert.Equal(79.64, SOUNDINFO.SOUND1(0), 2)
        Assert.Equal(68.64, SOUNDINFO.SOUND1(7), 2)
        Assert.Equal(85.64, SOUNDINFO.SOUND1(8), 2)
        Assert.Contains("8KHz:69", Main.ToolStripStatusLabel2.Text)
    End Sub

    <Fact> Public Sub NoiseWithoutASoundTestGivesOnlyTheListedLevel()
        PickModel()
        Main.cmdNoise.PerformClick()
        ' The Noise table's level: 40 + 10 log10(Q Pt²), Q 150 CMM, Pt = 50 + 9.57 mmAq (1.2 x 12.5² / 2 / 9.8 at the 500 x 400 outlet).
        Assert.Equal(97.26, SOUNDINFO.SOUND1(8), 2)
        Assert.Equal(0.0, SOUNDINFO.SOUND1(0))
        Assert.Contains("63Hz:  125Hz:", Main.ToolStripStatusLabel2.Text)
    End Sub

    <Fact> Public Sub ShaftSheetGivesTheShaftTheMotorTorqueNeeds()
        PickModel()
        Main.cmdShaft.PerformClick()
        Dim Sheet As frm_MA_축강도계산서 = Application.OpenForms.OfType(Of frm_MA_축강도계산서).Single
        ' The 3.64 kW shaft power x 1.15 takes the 5.5 kW motor; at 3541 rpm T = 97400 x 5.5 / 3541 = 151.28 kgf·cm,
        ' d = 10 (16 T / (π 400))^(1/3) = 12.44 mm.
        Assert.Equal(151.28, Sheet.토크, 2)
        Assert.Equal(12.44, Sheet.필요축경, 2)
    End Sub

    <Fact> Public Sub DustSheetWorksOutTheWindowsWeightsAndTheProjectKeepsIt()
        PickModel()
        Main.cbo_Model.SelectedItem = "스프링마운트" : Main.cbo_Maker.SelectedItem = "명신산업" : Main.cbo_Delta1.SelectedItem = "25"
        Main.tbFanWeight.Text = "180" : Main.tbDrvWeight.Text = "60"
        Main.cmdDust.PerformClick()
        Dim Sheet As frm_MA_방진계산서 = Application.OpenForms.OfType(Of frm_MA_방진계산서).Single
        Assert.Equal("240.0", Sheet.lbl_BOWT.Text)
        Sheet.txtBaseWeight.Text = "120" : Sheet.txtQty.Text = "6"
        ' 360 kg on 6 SMB-25: 60 kg each, 6 mm at 10 kg/mm, fn = 15.76 / √6 = 6.43 Hz; 3541 rpm is 59.02 Hz, so
        ' TR = 1 / ((59.02 / 6.434)² - 1) = 0.012: 98.8 %. The mount takes 100 kg, which 3 mounts (120 kg each) exceed.
        Assert.Equal({"60.0", "6.00", "6.43", "98.8"}, {Sheet.lbl_EAWT.Text, Sheet.lbl_d.Text, Sheet.lbl_fn.Text, Sheet.lbl_E.Text})
        Assert.True(Sheet.AntiVibLoadOK)
        Main.Controls.Find("tbCustomer", True)(0).Text = "ACME" : Main.tbPrjName.Text = "Plant" : Main.tbEquipNo.Text = "SF-1"
        Main.BT_SAVE.PerformClick()
        Assert.Equal("6 120", Rows(PROJECT_CNN(), "SELECT Count || ' ' || Base FROM _IsoInfo").Rows(0)(0))
        Sheet.txtQty.Text = "3"
        Assert.False(Sheet.AntiVibLoadOK)
    End Sub

    <Fact> Public Sub MotorPositionAndPowerGoIntoTheResult()
        PickModel()
        Main.btnMotorX.PerformClick()
        Assert.Equal("X", BASICINFO.MotorPosition)
        Main.cboMotorkw.SelectedItem = Main.cboMotorkw.Items.Cast(Of Object).Last
        Assert.Equal(7.5, Val(RESULTINFO.MotorKW))
        Assert.Equal(10.054, RESULTINFO.MotorHP, 3)
    End Sub

    <Fact> Public Sub LimitSpeedIsThatOfTheMotorAskedFor()
        ' No high-efficiency motor of that rating, so the exact rating and pole asked for decide, not those of the result.
        Execute(CNN(), "INSERT INTO 모터P (MOTORHP, POLE, RPM) VALUES (10, 4, 1750), (20, 2, 3550)")
        RESULTINFO.MotorHP = 10 : RESULTINFO.MotorP = 4
        Assert.Equal(3550.0, Get한계회전수(20, 2, "", 60))
    End Sub

    <Fact> Public Sub TotalQuantityAddsTheStandbyToEitherBoxChanged()
        Main.tbQty_Stanby.Text = "1"
        Main.tbQty.Text = "7"
        Assert.Equal(" = 8[EA]", Main._Label_TOT_QTY.Text)
    End Sub

    <Fact> Public Sub IsolatorChoiceNarrowsToTheMakersModels()
        PickModel()
        Main.cbo_Model.SelectedItem = "스프링마운트"
        Main.cbo_Maker.SelectedItem = "명신산업"
        Assert.Equal(New String() {"25", "40"}, Main.cbo_Delta1.Items.Cast(Of Object).Select(Function(I) I.ToString).ToArray)
        Main.cbo_Delta1.SelectedItem = "40"
        Assert.Equal("SMB-40", Main.cbo_delta2.Text)
        Assert.Equal("SMB-40", ISOINFO.ResultModel)
    End Sub

    <Fact> Public Sub InletAndOutletOfSizeZeroGetNoSpeed()
        PickModel()
        Main.tbDIASuct.Text = "0"
        Main.tbDimDish.Text = "0"
        Assert.Equal({"-", "-"}, {Main.tbSpeedSuct.Text, Main.tbSpeedArea.Text})
        Assert.Equal({0.0, 0.0}, {RESULTINFO.흡입구속도, RESULTINFO.출구속도})
    End Sub

    <Fact> Public Sub ProjectIsSavedOpenedAndDeleted()
        Main.dateRegist.Value = New Date(2026, 3, 2)
        PickModel()
        Main.Controls.Find("tbCustomer", True)(0).Text = "ACME" : Main.tbPrjName.Text = "Plant" : Main.tbEquipNo.Text = "SF-1"
        Main.cbFAN_TYPE2.Checked = True
        Main.cboMotorkw.SelectedItem = Main.cboMotorkw.Items.Cast(Of Object).Last
        Main.BT_SAVE.PerformClick()
        Assert.Equal(1, ProjectCount())
        ' The tree: customer, site, 장비용도 (FAN_TYPE 2), equipment.
        Assert.Equal("Return", Main.TreeView.Nodes(0).Nodes(0).Nodes(0).Text)
        Main.cboMotorkw.SelectedIndex = 0
        Dim Projects = Shown(New frm_MainProject)
        Assert.Equal(1, Projects.DataGridViewEQUIP.RowCount)
        ' Opened again from the project tree: a double click on the equipment.
        Main.lvModel.Items.Clear() : Main.dateRegist.Value = Today
        Main.TreeView.SelectedNode = Main.TreeView.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
        ModuleProject_Sql.prjNo = -1
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.TreeView, {EventArgs.Empty})
        ' The day's first project: yyMMdd and 001.
        Assert.Equal(CInt(Format(Today, "yyMMdd") & "001"), ModuleProject_Sql.prjNo)
        Assert.Equal("ACME", PROJECTINFO.Customer)
        Assert.Equal("SR-500", Main.lvModel.Items(0).SubItems(1).Text)
        Assert.Equal(New Date(2026, 3, 2), Main.dateRegist.Value.Date)
        Assert.Equal("7.5", Main.cboMotorkw.Text)
        ' Deleted from the project tree, on the project panel that this version keeps hidden.
        Main.HiddenPanel.Visible = True
        Main.TreeView.SelectedNode = Main.TreeView.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
        Main.BT_장비삭제.PerformClick()
        Assert.Equal(0, ProjectCount())
    End Sub

    <Fact> Public Sub SystemAnalysisDrawsTheSystemCurveThroughTheDutyPoint()
        PickModel()
        Main.BT_시스템분석.PerformClick()
        Dim Graph As Bitmap = Application.OpenForms.OfType(Of frm_Graph_GS).Single.pbGraph2.BackgroundImage
        ' The system resistance P = 50 mmAq x (Q / 150 CMM)² (dark violet) goes up out of the grid's top, where this window names it
        ' 설계시스템저항곡선 to its left (some 110 pixels; the curve window marks it ⑥ to its right, 20): dark violet in the top rows.
        Dim Top = (From X In Enumerable.Range(0, Graph.Width) From Y In Enumerable.Range(0, 40) Where (Graph.GetPixel(X, Y).ToArgb Or &HFF000000) = Color.DarkViolet.ToArgb Select X).ToList
        Assert.True(Top.Max - Top.Min > 60)
    End Sub

    <Fact> Public Sub FullCurveListsTheModelsItReachesAndMarksTheSearchRange()
        ' A second model whose search range (its SEARCH rows) stops short of the duty point, which its full curve (CURVE) reaches.
        Execute(CNN(), "INSERT INTO 정보목록 (FanType, NO, MODEL, MODEL_NAME, 사용유무, 날개경, 날개깃수, X, Y, 안전율, SearchRPM, 출구유속, Test_Tube, 검색시작풍량, 검색종료풍량, dia) VALUES (1, 2, 560, 'SR-560', 1, 560, 40, 560, 450, 1.15, 3600, 25, 560, 0, 1000, 500)")
        Dim Q() As Double = {0, 60, 120, 180, 240, 300, 360}, P() As Double = {75, 74, 71, 65, 55, 40, 20}
        For I As Integer = 0 To Q.Length - 1
            Execute(CNN(), "INSERT INTO CURVE (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 2, 560, ?, ?, ?)", Q(I), P(I), 2.8 + I * 0.6)
            If Q(I) >= 240 Then Execute(CNN(), "INSERT INTO SEARCH (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 2, 560, ?, ?, ?)", Q(I), P(I), 2.8 + I * 0.6)
        Next
        Execute(CNN(), "INSERT INTO FAN_AIR_SELECT_T (정압, 출구_MIN, 출구_MAX) VALUES (1000, 5, 20)")
        FAN_AIR_SELECT_REC_INIT()
        Execute(CNN(), "UPDATE 정보목록 SET 검색시작풍량 = 50, 검색종료풍량 = 250")
        SelectFan()
        Assert.Equal(1, Main.lvModel.Items.Count)
        Main.AllCurve.Checked = True
        Assert.Equal({"SR-500", "SR-560"}, Main.lvModel.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text).ToArray)
        ' Its limit points (dark cyan) on the curve, only when LIMIT is ticked.
        For Each LIMIT As Boolean In {False, True}
            Main.LIMIT_DISPLAY.Checked = LIMIT
            Main.lvModel.Items(0).Selected = True
            Application.DoEvents()
            Dim Curve As frm_Graph_GS = Main.CURVE_FORM()
            Curve.Show()
            Assert.Equal(LIMIT, Pixels(Curve.pbGraph2.BackgroundImage, Color.DarkCyan).Count > 20)
            Curve.Close()
        Next
    End Sub

    <Fact> Public Sub DirectDrivePolesFollowTheWindowsCycle()
        For Each Case_ As Object() In {New Object() {"50", 1600, "2"}, New Object() {"60", 1600, "4"}, New Object() {"50", 700, "8"}}
            Main.cboMotorCycle.Text = Case_(0)
            Main.DIRECT_FAN_RPM_MOTOR_POLE(Case_(1))
            Assert.Equal(Case_(2), Main.cboMotorP.Text)
        Next
    End Sub

    <Fact> Public Sub FanTypesOfTheChosenArrangementFillTheTypeBox()
        Execute(CNN(), "UPDATE FANInfo SET Fan_DType = 'B, D, B1'")
        _FAN_INFO_REC_INIT()
        SelectFan()
        Assert.Equal("B", Main.tbFan_DType.Text)
        Assert.Equal("B", RESULTINFO.Fan_DType)
        Assert.Equal({"B", "D", "B1"}, Main.tbFan_DType.AutoCompleteCustomSource.Cast(Of String).ToArray)
    End Sub

    <Fact> Public Sub FanNoOptionListsTakesTheOptionOfTheFirstDoubleInletFan()
        ' The one option lists only the double-inlet fan (DISP_SEQ 2, the second fan record), not the sirocco fan (1).
        Execute(CNN(), "INSERT INTO FANInfo (FanNo, DISP_SEQ, FanName, FanDNo, FanDName, FanAsmNo, FanAsmName, ShaftNo, USE_OK) VALUES (2, 2, 'AIRFOIL', 2, '양흡입', 1, '전동기분리형', 1, 1)")
        Execute(CNN(), "UPDATE FANOption SET Faninfo_No = '2', Material_Boss = 'SCM440'")
        _FAN_INFO_REC_INIT()
        SelectFan()
        Assert.Equal("SCM440", Main.tbMatlBoss.Text)
    End Sub

    <Fact> Public Sub OptionListingNoFanIsPassedOver()
        ' An option saved with no fan picked, ahead of the sirocco fan's.
        Execute(CNN(), "UPDATE FANOption SET Faninfo_No = NULL")
        Execute(CNN(), "INSERT INTO FANOption (Faninfo_No, Material_Boss) VALUES ('1', 'SCM440')")
        SelectFan()
        Assert.Equal("SCM440", Main.tbMatlBoss.Text)
    End Sub

    ''' <summary>A new main window with the catalogue fan WALL FAN (its models put in by ModelsSql) picked for 9000 CMH.</summary>
    Private Function CatalogueFanWindow(ByVal ModelsSql As String) As _frm_Main_GS
        Execute(CNN(), "INSERT INTO FANInfo (FanNo, DISP_SEQ, FanName, FanDNo, FanDName, FanAsmNo, FanAsmName, ShaftNo, USE_OK, TOCHUL, tooltip) VALUES (1001, 2, 'WALL FAN', 1, '벽부형', 1, '벽부형', 1, 1, 0, '벽부형 환풍기')")
        Execute(CNN(), ModelsSql)
        Dim Window = Shown(New _frm_Main_GS)
        Window.cboFan.SelectedItem = "WALL FAN"
        Window.tbCapacityH.Text = "9000"
        Application.DoEvents()
        Return Window
    End Function

    <Fact> Public Sub CatalogueFanListsEachModelWithItsOwnData()
        Dim Window = CatalogueFanWindow("INSERT INTO FANInfo_ETC (USE_OK, FanNo, Seq_No, Model_Name, Model, CMM, MMAQ, DB, RPM, HZ, POLE, WATT) VALUES (1, 1001, 1, 'WF-25', '25', 12, 6, 48, 1650, 60, 4, 90), (1, 1001, 2, 'WF-30', '30', 20, 8, 52, 1700, 60, 4, 180)")
        ' Name, flow, pressure, motor, speed and sound (columns 1, 5, 6, 9, 10, 12).
        Assert.Equal({"WF-30", "20.0", "8.0", "0.18", "1700", "52"}, (From C In {1, 5, 6, 9, 10, 12} Select Window.lvModel.Items(1).SubItems(C).Text).ToArray)
    End Sub

    <Fact> Public Sub CatalogueMotorsSavedGetTheHorsepowerOfTheMotorTableTheWindowReadsAtItsStart()
        Execute(CNN(), "INSERT INTO 모터HP (DATA, MODEL) VALUES (1, 0.75), (2, 1.5)")
        Dim Window = CatalogueFanWindow("INSERT INTO FANInfo_ETC (USE_OK, FanNo, Seq_No, Model_Name, Model, CMM, MMAQ, RPM, POLE, WATT) VALUES (1, 1001, 1, 'WF-25', '25', 12, 6, 1650, 4, 750), (1, 1001, 2, 'WF-30', '30', 20, 8, 1700, 4, 1500)")
        Window.Controls.Find("tbCustomer", True)(0).Text = "ACME" : Window.tbPrjName.Text = "Plant" : Window.tbEquipNo.Text = "WF-1"
        Window.BT_SAVE.PerformClick()
        ' The second line, which is not picked (a picked line takes the standard motor the window offers): 1.5 kW is 2 HP.
        Assert.Equal(2.0, CDbl(Rows(PROJECT_CNN(), "SELECT 모터HP FROM _ModelInfo WHERE SNo = 2").Rows(0)(0)))
    End Sub

    <Fact> Public Sub ExitDirectionIsPickedOnTheDirectionForm()
        Dialog = Sub(F As frm_ExitDir)
                     F.cmdCW90.PerformClick()
                     F.cmdOK.PerformClick()
                 End Sub
        Main.pbxExtDir.PerformClick()
        ' CW90 is the direction form's second button: figure 2.
        Assert.Equal("CW90", BASICINFO.ExitDirection)
        Assert.Equal(2, BASICINFO.ExitDirectionFig)
        Assert.Equal("CW90 - 2", Main.lblExDirect.Text)
    End Sub

    <Fact> Public Sub HelpMarksTheRegionOfTheChosenTopic()
        Execute(CNN(), "INSERT INTO HELP_MASTER_T (IDX, TITLE, IMAGE, FILE_SIZE, IDX_SEQ_NO) VALUES (1, '모델검색', '1.JPG', 0, 1)")
        Execute(CNN(), "INSERT INTO HELP_LIST_T (IDX, SEQ_NO, X, Y, W, H, SUBJECT, REMARK) VALUES (1, 1, 100, 50, 200, 40, '풍량입력', '시간당 풍량'), (1, 2, 100, 120, 200, 40, '정압입력', '출구 정압')")
        Dim Help = Shown(New frm_도움말)
        ' The picture dragged to 300 pixels high, half the 600 of the image the regions are given in.
        Help.SplitContainer2.SplitterDistance = 300
        Help.TreeView.SelectedNode = Help.TreeView.Nodes(0).Nodes(1)
        Application.DoEvents()
        Assert.Equal("정압입력", Help.SUBJECT.Text)
        Assert.True(Help.POS_Panel.Visible)
        Assert.Equal(New Rectangle(100, 60, 200, 20), Help.POS_Panel.Bounds)
    End Sub

    <Fact> Public Sub CasingSizeFollowsTheEnteredDimensions()
        Execute(CNN(), "INSERT INTO _분리형_기본자료_T (MODEL, FB, FLANGE, JANNEL_H, JANNEL_W) VALUES (4, 50, 100, 75, 75)")
        _분리형_기초자료_LST = Nothing
        Dim Size = Shown(New frm_외장_DWG_SIZE)
        Size.E_TEXT.Text = "100" : Size.D_TEXT.Text = "50" : Size.CNT_TEXT.Text = "2"
        Size.W_TEXT.Text = "1000"
        ' A = W / 2 + 30, B = A - FLANGE / 2 - 30 - E - D - JANNEL_W, C = FLANGE + B + 2 JANNEL_W, H = (C - 2 JANNEL_W) / CNT
        Assert.Equal("530", Size.A_TEXT.Text)
        Assert.Equal("225", Size.B_TEXT.Text)
        Assert.Equal("475", Size.C_TEXT.Text)
        Assert.Equal("475", Size.C_TEXT_1.Text)
        Assert.Equal("162.5", Size.H_TEXT.Text)
        Assert.Equal("20", Size.GAP.Text)
    End Sub

    <Fact> Public Sub AfterSalesComplaintIsRegistered()
        Dim Service = Shown(New frm_AS)
        Service.TB거래처.Text = "ACME" : Service.TB제품명.Text = "SR-500" : Service.TB현장명.Text = "Plant"
        Service.TB고객불만내용.Text = "소음 과다"
        Service.BT신규등록.PerformClick()
        Assert.Equal("SR-500", Rows(PROJECT_CNN(), "SELECT 제품명 FROM [고객불만처리] WHERE 거래처 = 'ACME'").Rows(0)(0))
    End Sub
    <Fact> Public Sub AfterSalesComplaintNotYetDoneShowsAsOpen()
        ' Not yet processed: no completion date, and a repair flag never set.
        Execute(PROJECT_CNN(), "INSERT INTO [고객불만처리] ([접수번호], [거래처], [접수일자], [출하일자], [처리예정일자], [처리일], [유상수리]) VALUES ('AS01', 'ACME', '20261201', '20261201', '20261210', NULL, NULL)")
        Dim Service = Shown(New frm_AS)
        Service.Cb거래처_검색.Text = "ACME"
        Service.bt검색.PerformClick()
        Service.DataGridView.CurrentCell = Service.DataGridView.Rows(0).Cells(0)
        Assert.Equal("AS01", Service.TB접수번호.Text)
        Assert.False(Service.TB유상수리.Checked)
        Assert.False(Service.처리완료.Checked)
    End Sub
    <Fact> Public Sub DrawingOfThePickedModelIsMadeFromItsStandardDrawing()
        App_Path = IO.Path.Combine(IO.Path.GetTempPath(), "main_" & Guid.NewGuid.ToString("N"))
        SeedStandardDrawing()
        ' Its paint notes' markers 7 and 8, 10 apart.
        For Each Marker In {"7,100", "8,90"}
            IO.File.AppendAllText(App_Path & "\STD_DWG\SRC\050\SRC  050 000.DWG", vbLf & "AcDbText" & vbTab & "Layer=PAINT" & vbTab & "TextString=" & Marker.Replace(",", vbTab & "InsertionPoint=10,") & ",0" & vbTab & "Height=2.5")
        Next
        PickModel()
        Main.BT_도면작성.PerformClick()
        ' Made under its drawing number in the month's folder: the duty point (150 CMM, 50 mmAq), the standard drawing's code, its picture.
        Dim Saved() As String = IO.File.ReadAllLines(App_Path & "\DOC\DWG\" & Mid(자동생성도면.도면번호, 1, 4) & "\" & 자동생성도면.도면번호 & ".DWG")
        Assert.Contains(Saved, Function(L) L.Contains("TextString=150" & vbTab))
        Assert.Contains(Saved, Function(L) L.Contains("TextString=50.0" & vbTab))
        Assert.Contains(Saved, Function(L) L.Contains("TextString=SRC  050 000" & vbTab))
        Assert.Contains(Saved, Function(L) L.StartsWith("Command" & vbTab & "_BMPOUT"))
        ' The notes go on below the markers at their pitch: shaft distance 80, belt cover 70, colour 60, quantity 50.
        Assert.Contains(Saved, Function(L) L.Contains("TextString=* 색상 : ") And L.Contains("InsertionPoint=10,60,0" & vbTab) And L.Contains("Layer=PAINT"))
        Assert.Contains(Saved, Function(L) L.Contains("TextString=* 수량 : ") And L.Contains("InsertionPoint=10,50,0" & vbTab))
        Assert.Equal(1L, Rows(PROJECT_CNN(), "SELECT COUNT(*) FROM [제작도면] WHERE [도면번호] = ?", 자동생성도면.도면번호).Rows(0)(0))
    End Sub

    <Fact> Public Sub BatchPrintSendsTheDataSheetCurveAndIsolatorSheetOfEachEquipmentOfTheSite()
        SaveEquipment("SF-1", "SF-2")
        ' Each document is taken at the printer's door, noted (the data sheet with the equipment and model that the window
        ' holds, the curve and isolator sheet opened for it by their form) and cancelled.
        Dim Printed As New List(Of String)
        AddHandler Main.PrintDocument1.BeginPrint, Sub(S, E)
                                                        Printed.Add(PROJECTINFO.EquipNo & " " & RESULTINFO.ModelName)
                                                        E.Cancel = True
                                                        Dim Sheets As New Dictionary(Of String, Drawing.Printing.PrintDocument) From {
                                                            {"curve", Application.OpenForms.OfType(Of frm_Graph_GS).Single.PrintDocument1},
                                                            {"isolator", Application.OpenForms.OfType(Of frm_MA_방진계산서).Single.PrintDocument1}}
                                                        For Each D In Sheets
                                                            AddHandler D.Value.BeginPrint, Sub(S2, E2)
                                                                                               Printed.Add(D.Key)
                                                                                               E2.Cancel = True
                                                                                           End Sub
                                                        Next
                                                    End Sub
        Main.TreeView.SelectedNode = Main.TreeView.Nodes(0).Nodes(0)
        Main.BT_일괄출력.PerformClick()
        Assert.Equal({"SF-1 SR-500", "curve", "isolator", "SF-2 SR-500", "curve", "isolator"}, Printed)
    End Sub

    <Fact> Public Sub ProjectIsFoundAndOpenedInTheProjectWindow()
        ' The day's projects 001 of AAA and 002 of ACME (listed first with no search); the search for AC finds the second.
        PickModel()
        For Each Customer As String In {"AAA", "ACME"}
            Main.Controls.Find("tbCustomer", True)(0).Text = Customer : Main.tbPrjName.Text = "Plant" : Main.tbEquipNo.Text = "SF-1"
            Main.BT_SAVE.PerformClick()
        Next
        Dialog = Sub(F As frm_Project_Manager)
                     F.tbCust.Text = "AC"
                     F.BT_SEARCH.PerformClick()
                     F.BT_PROJECT_OPEN.PerformClick()
                 End Sub
        ' The open button stands on the project panel that this version keeps hidden.
        Main.HiddenPanel.Visible = True
        Main.btnOpenPrj.PerformClick()
        Assert.Equal(CInt(Format(Today, "yyMMdd") & "002"), ModuleProject_Sql.prjNo)
    End Sub

    <Fact> Public Sub ProjectWindowShowsThePickedEquipmentAndClearsIt()
        Main.dateRegist.Value = New Date(2026, 3, 2)
        SaveEquipment("SF-1", "SF-2")
        Dim Projects = Shown(New frm_MainProject)
        Projects.DataGridViewEQUIP.CurrentCell = Projects.DataGridViewEQUIP.Rows(1).Cells("EquipNo")
        Assert.Equal("SF-2", Projects.EquipNo.Text)
        Assert.Equal(New Date(2026, 3, 2), Projects.C_DATE.Value.Date)
        Projects.BT_CLEAR.PerformClick()
        Assert.Equal("", Projects.EquipNo.Text)
    End Sub

    <Fact> Public Sub EquipmentListHasARowForEachEquipment()
        SaveEquipment("SF-1", "SF-2")
        ' The list's form (a real workbook; the Excel stand-in opens it as an empty one).
        App_Path = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "main_" & Guid.NewGuid.ToString("N"))).FullName
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EqupmentFan.xls"), App_Path & "\EqupmentFan.xls")
        Dim Projects = Shown(New frm_MainProject)
        Projects.BT_EQUIPMENT.PerformClick()
        ' From row 6: equipment number, units, ..., flow (CMM), static pressure, model.
        Dim Sheet As Object = COMMON_ExcelApp.ActiveSheet
        Assert.Equal({"SF-1", "SF-2"}, {CStr(Sheet.Range("A6").Value), CStr(Sheet.Range("A7").Value)})
        Assert.Equal(150.0, CDbl(Sheet.Range("F6").Value))
        Assert.Equal("SR-500", CStr(Sheet.Range("H7").Value))
    End Sub

    <Fact> Public Sub EquipmentListRowsKeepTheirOwnResultAndRemarkInAnyGridOrder()
        SaveEquipment("SF-1", "SF-2")
        Execute(PROJECT_CNN(), "UPDATE _ResultInfo SET 풍량 = 200 WHERE PrjNo = (SELECT PrjNo FROM _PrjInfo WHERE EquipNo = 'SF-2')")
        Execute(PROJECT_CNN(), "UPDATE _PrjInfo SET Remark = '옥상' WHERE EquipNo = 'SF-2'")
        App_Path = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "main_" & Guid.NewGuid.ToString("N"))).FullName
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EqupmentFan.xls"), App_Path & "\EqupmentFan.xls")
        Dim Projects = Shown(New frm_MainProject)
        ' Sorted by equipment number, last first, as a click on the column header sorts it.
        Projects.DataGridViewEQUIP.Sort(Projects.DataGridViewEQUIP.Columns("EquipNo"), ComponentModel.ListSortDirection.Descending)
        Projects.BT_EQUIPMENT.PerformClick()
        Dim Sheet As Object = COMMON_ExcelApp.ActiveSheet
        Assert.Equal({"SF-2", "200", "옥상"}, {CStr(Sheet.Range("A6").Value), CStr(Sheet.Range("F6").Value), CStr(Sheet.Range("L6").Value)})
    End Sub

    <Fact> Public Sub DrawingsAreRequestedForEveryListedProject()
        SaveEquipment("SF-1", "SF-2")
        Dim Projects = Shown(New frm_MainProject)
        Projects.BT_ALL_DWG.PerformClick()
        Assert.Equal(2L, Rows(PROJECT_CNN(), "SELECT COUNT(*) FROM _PrjInfo WHERE AUTO_DWG = 1").Rows(0)(0))
        ' The window then watches the requests: the workstation has made none yet.
        Dim Until As Date = Now.AddSeconds(5)
        Do While Projects.MSG_LABEL.Text = "도면작성상태" And Now < Until
            Application.DoEvents()
        Loop
        Assert.Contains("작성요청 : (2)", Projects.MSG_LABEL.Text)
    End Sub

    <Fact> Public Sub ProjectWindowFindsProjectsByFieldOrByMonth()
        SaveEquipment("SF-1", "SF-2")
        Dim Projects = Shown(New frm_MainProject)
        Projects.SEARCH_0.SelectedItem = "장비번호" : Projects.SEARCH_0_TEXT.Text = "-2"
        Projects.BT_SEARCH.PerformClick()
        Assert.Equal(1, Projects.DataGridViewEQUIP.RowCount)
        Assert.Equal("SF-2", Projects.EquipNo.Text)
        ' No text: the month's registrations, as the check box offers; one registered long ago is left out.
        Execute(PROJECT_CNN(), "UPDATE _PrjInfo SET [Date] = '2020-01-02' WHERE EquipNo = 'SF-1'")
        Projects.SEARCH_0_TEXT.Text = "" : Projects.CB_MONTH.Checked = True
        Projects.BT_SEARCH.PerformClick()
        Assert.Equal(1, Projects.DataGridViewEQUIP.RowCount)
        Assert.Equal("SF-2", Projects.EquipNo.Text)
    End Sub

    <Fact> Public Sub ProjectWindowUpdatesThePickedProject()
        SaveEquipment("SF-1", "SF-2")
        Dim Projects = Shown(New frm_MainProject)
        Projects.DataGridViewEQUIP.CurrentCell = Projects.DataGridViewEQUIP.Rows(1).Cells("EquipNo")
        Projects.EquipNo.Text = "SF-2A" : Projects.Remark.Text = "옥상"
        Projects.BT_PRJ_UPDATE.PerformClick()
        Assert.Equal("옥상 ACME", Rows(PROJECT_CNN(), "SELECT Remark || ' ' || Customer FROM _PrjInfo WHERE EquipNo = 'SF-2A'").Rows(0)(0))
    End Sub

    <Fact> Public Sub BackgroundColourPickedFromTheListPaintsTheWindow()
        Main.CB_COLOR.SelectedItem = "PaleGreen"
        Assert.Equal(Color.PaleGreen.ToArgb, Main.BackColor.ToArgb)
    End Sub

    <Fact> Public Sub TechnicalRequestSavedAfterTheStartShowsNoErrorBox()
        Dim Request = Shown(New frm_DE_기술의뢰서관리)
        Request.CB작성자.Text = "홍길동" : Request.Cb원청사.Text = "원청건설" : Request.TB요청일자.Text = "20261220"
        Request.BT_REVISION.PerformClick()
        Assert.Equal("원청건설", Rows(PROJECT_CNN(), "SELECT 업체명 FROM __기술의뢰서_T").Rows(0)(0))
        Assert.DoesNotContain(Boxes, Function(B) B.Contains("_E_MESSAGE_T_SETTING"))
    End Sub

End Class
