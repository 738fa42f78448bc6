''' <summary>
''' The curve, standard data and AMCA forms (part CURVE): each made as its menu entry makes it, filled,
''' clicked, and read back from the catalog files through the program's own connections. Message boxes
''' get the answer in Reply (Yes unless a test says otherwise).
''' </summary>
Public Class CurveTests
    Inherits FormTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts on its own fresh "curve"
    ''' database. QA_FEG_CURVE_REC is cleared so no FEG curve record is left over from a test run
    ''' earlier in the same process.
    ''' </summary>
    Public Sub New()
        UseFreshDatabase("curve")
        QA_FEG_CURVE_REC = Nothing
    End Sub

    ' Types a row into the grid's new-row line, cell by cell, as a user enters it.
    Private Shared Sub TypeRow(ByVal Grid As DataGridView, ParamArray Values() As Object)
        ' Column C of the grid's new-row line gets Values(C), so values must be given in column
        ' order starting at column 0. An empty ParamArray types nothing.
        Front(Grid)
        Dim R As Integer = Grid.NewRowIndex
        For C As Integer = 0 To Values.GetUpperBound(0)
            Grid.CurrentCell = Grid.Item(C, R)
            ' BeginEdit(True) selects the cell's text, so setting the editing control's Text
            ' replaces it. EndEdit then commits the cell the way leaving it would.
            Grid.BeginEdit(True)
            Grid.EditingControl.Text = CStr(Values(C))
            Grid.EndEdit()
        Next
        ' Once a row is typed, the new-row line moves down by one. Moving the current cell onto it
        ' leaves the typed row, so the next TypeRow call starts on a fresh line.
        Grid.CurrentCell = Grid.Item(0, Grid.NewRowIndex)
    End Sub

    ' A fan type "TEST FAN / 편흡입" (FanNo 7) with model No 1: 날개경 500, a test curve at 1000 RPM.
    Private Shared Sub SeedStandardModel()
        ' FanNo 7 is the FanType that 정보목록 and CURVE use below, and No 1 is the MODEL that the
        ' curve points use. The three points are (100 CMM, 80 mmAq, 3 kW), (200, 60, 4) and (300,
        ' 30, 4.5).
        Execute(PROJECT_CNN(), "INSERT INTO FANInfo (FanName, FanID, FanDName, FanNo, FanDNo) VALUES ('TEST FAN', 1, '편흡입', 7, 1)")
        Execute(PROJECT_CNN(), "INSERT INTO 정보목록 (FanType, No, Model, SEARCHRPM, 날개경, DIA, X, Y) VALUES (7, 1, 500, 1000, 500, 0, 400, 300)")
        For Each P As Double() In {New Double() {100, 80, 3}, New Double() {200, 60, 4}, New Double() {300, 30, 4.5}}
            Execute(PROJECT_CNN(), "INSERT INTO CURVE (FANTYPE, MODEL, 풍량, 정압, 축동력) VALUES (7, 1, ?, ?, ?)", P(0), P(1), P(2))
        Next
    End Sub

    ' AMCA test record 2026010101 at 1000 RPM: airflow (CMM), static pressure (mmAq), power (kW) and a sound curve.
    Private Shared Sub SeedAmcaRecord()
        ' RPM and RPM_SOUND are both 1000, so the tests compare speeds against this one base. The
        ' sound rows are numbered by airflow / 100, which gives NO 0, 1 and 2.
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_MASTER_T (AMCA_NO, MODEL, FAN모델, RPM, RPM_SOUND, InletArea_dia_mm, 암카단위기준) VALUES ('2026010101', 'AF-500', 'AF500', '1000', '1000', '500', 'SI')")
        For Each P As Double() In {New Double() {0, 100, 2}, New Double() {100, 80, 3}, New Double() {200, 40, 4}}
            Execute(PROJECT_CNN(), "INSERT INTO AMCA_SEARCH_GRAPH_T (AMCA_NO, 풍량, 정압, 축동력, ETAT) VALUES ('2026010101', ?, ?, ?, 0.7)", P(0), P(1), P(2))
            Execute(PROJECT_CNN(), "INSERT INTO AMCA_소음_T (AMCA_NO, NO, 풍량, 정압, LWA) VALUES ('2026010101', ?, ?, ?, 90)", P(0) / 100, P(0), P(1))
        Next
    End Sub

    ''' <summary>
    ''' The grid row shows model 1's three curve points. A changed point saved under model number
    ''' 630 must give new CURVE and SEARCH rows under MODEL 2 and a new 정보목록 row.
    ''' </summary>
    <Fact> Public Sub StandardCurveIsSavedWithItsSearchTableAndModel()
        SeedStandardModel()
        Dim F = Shown(New frm_DB_표준커브관리)
        ' The cell is cleared first, so putting it on row 0 is a change of cell and the row's
        ' points are loaded.
        F.DataGridView.CurrentCell = Nothing
        F.DataGridView.CurrentCell = F.DataGridView.Rows(0).Cells("Model")
        ' Model 1's points are shown for editing; the 200 CMM point is raised to 70 mmAq and saved as a new model.
        Assert.Equal(300.0, CDbl(F.CurveDataGrid.Item(0, 2).Value))
        F.CurveDataGrid.Item(1, 1).Value = 70.0
        F.TB_MODEL_NO.Text = "630"
        ' With these bounds, the search table's 31 rows run from 100 to 300 CMM in steps of 200 /
        ' 30 = 6.667. Row 15 is therefore 100 + 15 × 6.667 = 200 CMM, the raised knot.
        F.tbBOX14.Text = "100" : F.tbBOX15.Text = "300"
        Press(F.BT_MODEL_ADD)

        Dim C = Rows(PROJECT_CNN(), "SELECT 풍량, 정압 FROM CURVE WHERE FANTYPE = 7 AND MODEL = 2 ORDER BY 풍량")
        ' Ordered by airflow, the pressures are 80, 70 and 30, so only the 200 CMM point changed.
        Assert.Equal({80.0, 70.0, 30.0}, C.Rows.Cast(Of DataRow).Select(Function(R) CDbl(R(1))).ToArray)
        Dim S = Rows(PROJECT_CNN(), "SELECT 풍량, 정압 FROM SEARCH WHERE FANTYPE = 7 AND MODEL = 2 ORDER BY 풍량")
        Assert.Equal(31, S.Rows.Count)
        Assert.Equal(200.0, CDbl(S.Rows(15)(0)), 3)
        Assert.Equal(70.0, CDbl(S.Rows(15)(1)), 3)
        Assert.Equal(630.0, CDbl(Rows(PROJECT_CNN(), "SELECT Model FROM 정보목록 WHERE FanType = 7 AND NO = 2").Rows(0)(0)))
        Assert.NotNull(F.pbGraph.BackgroundImage)
    End Sub

    ''' <summary>The curve manager with the standard model's curve added at 2000 rpm (impeller 500, density 1.2).</summary>
    Private Function StandardCurveAt2000() As frm_CurveManager
        ' Same impeller and twice the test curve's 1000 RPM, so only the speed ratio of 2 scales
        ' the curve.
        SeedStandardModel()
        Dim F = Shown(New frm_CurveManager)
        Front(F.DataGridViewStd)
        F.DataGridViewStd.CurrentCell = F.DataGridViewStd.Rows(0).Cells("NO")
        F.TB_STD_RPM_EDIT.Text = "2000"
        F.TB_STD_IMPELLER_EDIT.Text = "500"
        F.TB_STD_DENSITY.Text = "1.2"
        Press(F.BT_STD_ADD)
        Return F
    End Function

    ''' <summary>
    ''' Fan laws at ratio 2 on the first point (100 CMM, 80 mmAq, 3 kW): Q = 100 × 2 = 200, Ps = 80
    ''' × 4 = 320 and power = 3 × 8 = 24.
    ''' </summary>
    <Fact> Public Sub ComparedCurveFollowsTheFanLaws()
        Dim F = StandardCurveAt2000()
        Press(F.BT_CURVE_DISP)

        ' Twice the speed: airflow x2, pressure x4, power x8 (columns Pt Pv Ps Q H Nt Ns).
        Assert.Equal(3, F.DataCurve.Items.Count)
        Assert.Equal("200.00", F.DataCurve.Items(0).SubItems(3).Text)
        Assert.Equal("320.00", F.DataCurve.Items(0).SubItems(2).Text)
        Assert.Equal("24.00", F.DataCurve.Items(0).SubItems(4).Text)
        Assert.NotNull(F.pbGraph.BackgroundImage)
    End Sub

    <Fact> Public Sub ComparedCurvesAreShownInExcel()
        Dim F = StandardCurveAt2000()
        Dim Book As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel", "Book1")
        ' The file is deleted first, so the sheet read below can only come from this press.
        File.Delete(Book)
        ' Excel is shown before the sheet is filled; the stand-in writes what it holds once the program is idle.
        Press(F.BT_EXCELL)
        Application.RaiseIdle(EventArgs.Empty)
        Dim Sheet As String = File.ReadAllText(Book)
        Assert.Contains("C-NO,CURVE TYPE,INDEX,RPM,변환RPM", Sheet)
        ' The original and converted speeds sit next to each other in one row: 1000 from the test
        ' curve, 2000 from the added curve.
        Assert.Contains(",1000,2000,", Sheet)
    End Sub

    <Fact> Public Sub CurveMadeFromPointsIsSavedAndReadBack()
        ' Four points of curve 'AF-500' at 1450 RPM, ordered by airflow.
        For Each P As Double() In {New Double() {0, 75, 2}, New Double() {20, 50, 5}, New Double() {50, 30, 6}, New Double() {80, 20, 4}}
            Execute(PROJECT_CNN(), "INSERT INTO CURVE_IMSI (CURVE_NAME, RPM, 풍량, 정압, 축동력) VALUES ('AF-500', 1450, ?, ?, ?)", P(0), P(1), P(2))
        Next
        Dim F = Shown(New frm_Curve생성2)
        ' The saved curve is read back into the grid, then saved again under a new name and speed.
        F.CB_CURVE_NAME.SelectedIndex = F.CB_CURVE_NAME.Items.IndexOf("AF-500")
        ' Picking the name loads the saved curve, including its speed, into the form.
        Assert.Equal("1450", F.TB_RPM.Text)
        F.CB_CURVE_NAME.Text = "AF-500 2"
        F.TB_RPM.Text = "1600"
        ' The first save, under a name that does not exist yet, asks nothing.
        Press(F.BT_SAVE)
        ' Saved again under the same name, after the box asks, the curve's rows are replaced.
        F.TB_RPM.Text = "1750"
        ' The second save under "AF-500 2" hits the existing name. The Yes in Reply answers the
        ' re-save question, so the saved rows are replaced rather than added.
        Press(F.BT_SAVE)

        Dim T = Rows(PROJECT_CNN(), "SELECT RPM, 풍량, 정압, 축동력 FROM CURVE_IMSI WHERE CURVE_NAME = 'AF-500 2' ORDER BY 풍량")
        ' The result is four rows, not eight, so the 1600 RPM rows are gone. Every row now carries
        ' 1750.
        Assert.Equal(4, T.Rows.Count)
        Assert.Equal("이미 커브명칭이 있습니다." & vbCrLf & "재저장하시겠습니까?", Boxes.Last)
        Assert.Equal(1750.0, CDbl(T.Rows(0)(0)))
        ' Row 2, ordered by airflow, is the 50 CMM point, and column 2 is its pressure, 30.
        Assert.Equal(30.0, CDbl(T.Rows(2)(2)))
    End Sub

    <Fact> Public Sub FineAdjustmentPutsAPointAddedOnTheGraphIntoTheCurve()
        Dim F = Shown(New frm_Curve생성2)
        Press(F.Button1)
        F.btBezierPathPoints.Checked = True
        ' A click at pixel (300, 150) adds a point at X 30.56, Y 56.67 (calibration 80..800 = 0..100, 320..20 = 0..100).
        Dim Raise = Sub(Name As String, Button As MouseButtons) GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.pbGraph, {New MouseEventArgs(Button, 1, 300, 150, 0)})
        Raise("OnMouseMove", MouseButtons.None)
        ' Worked calibration: X = (300 − 80) / (800 − 80) × 100 = 30.5556 and Y = (320 − 150) /
        ' (320 − 20) × 100 = 56.6667.
        Raise("OnMouseDown", MouseButtons.Left)
        ' The path-points curve shows the Bezier spline's path through the five points: each point and two control points between.
        Dim Curve = Function(Name As String) CType(GetType(frm_Curve생성2).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), Polygon).DrawPath
        ' Five points with two control points in each of the four gaps give 5 + 4 × 2 = 13 path
        ' points.
        Assert.Equal(13, Curve("_BezierPathPoints").PointCount)
        Assert.Equal(Curve("_BezierSpline").PathPoints, Curve("_BezierPathPoints").PathPoints)
        Press(F.BT_미세조정)

        Dim Points = F.DataGrid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CDbl(R.Cells(0).Value) & "/" & CDbl(R.Cells(1).Value)).ToArray
        ' The added point lands between the 20 and 50 CMM points, ordered by airflow, and the four
        ' starting points are unchanged.
        Assert.Equal({"0/75", "20/50", "30.5556/56.6667", "50/30", "80/20"}, Points)
    End Sub

    <Fact> Public Sub PointsOutOfOrderAreSortedByAirflow()
        Dim F = Shown(New frm_Curve생성2)
        ' The form starts with the points at 0, 20, 50 and 80 CMM. Turning the first one into 90
        ' puts it out of order.
        F.DataGrid.Item(0, 0).Value = 90
        Press(F.Button1)
        Press(F.BT_미세조정)
        Assert.DoesNotContain(Boxes, Function(B) B.Contains("에러"))
        ' After fine adjustment the 90 point has moved to the end, and no error box was shown.
        Assert.Equal({20.0, 50.0, 80.0, 90.0}, F.DataGrid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CDbl(R.Cells(0).Value)).ToArray)
    End Sub

    <Fact> Public Sub PointsPastedFromTheGridMenuReplaceTheGridsPoints()
        Dim F = Shown(New frm_Curve생성2)
        ' Three rows of airflow, pressure and power, with cells split by tabs and rows by line
        ' feeds.
        Clipboard.SetText("10" & vbTab & "70" & vbTab & "3" & vbLf & "30" & vbTab & "50" & vbTab & "4" & vbLf & "60" & vbTab & "25" & vbTab & "5")
        F.붙여넣기ToolStripMenuItem.PerformClick()
        Assert.DoesNotContain(Boxes, Function(B) B.Contains("에러"))
        ' The table the grid shows holds the pasted points alone (Mono's grid shows one row fewer after its table was emptied).
        Assert.Equal({"10/70", "30/50", "60/25"}, CType(F.DataGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(R) CDbl(R(0)) & "/" & CDbl(R(1))).ToArray)
    End Sub

    <Fact> Public Sub ProductSpecShowsTheOutlineImageOfThePickedFan()
        ' The first fan has an image file name and the second has none, so picking each shows the
        ' case with an image and the case without.
        Execute(CNN(), "INSERT INTO FANInfo (DISP_SEQ, FanNo, FanName, ImageName) VALUES (1001, 7, 'TEST FAN', '1001_outline.png'), (1002, 8, 'SR FAN', '')")
        IO.Directory.CreateDirectory(APP_PATH_FAN_IMAGE)
        ' An 8 × 8 PNG placed in the fan image folder under the name the first fan's row holds.
        Using Outline As New Bitmap(8, 8), File = IO.File.Create(APP_PATH_FAN_IMAGE & "\1001_outline.png")
            Outline.Save(File, Imaging.ImageFormat.Png)
        End Using
        Dim F = Shown(New Frm_GoodSpec_Manager)
        ' Row 1, which has no image, is picked first. That leaves the picture empty, and makes
        ' picking row 0 a change of row.
        F.DataGridView.CurrentCell = F.DataGridView.Rows(1).Cells(0)
        Assert.Null(F.IMAGE_FILE_PIC.BackgroundImage)
        F.DataGridView.CurrentCell = F.DataGridView.Rows(0).Cells(0)
        ' IMAGENAME holds the full path: the image folder joined with the stored file name.
        Assert.Equal(APP_PATH_FAN_IMAGE & "\1001_outline.png", F.IMAGENAME.Text)
        Assert.NotNull(F.IMAGE_FILE_PIC.BackgroundImage)
    End Sub

    <Fact> Public Sub ProductSpecImageIsUploadedAndFetchedBackWhenNotCached()
        Execute(CNN(), "INSERT INTO FANInfo (DISP_SEQ, FanNo, FanName, ImageName) VALUES (1001, 7, 'TEST FAN', ''), (1002, 8, 'SR FAN', '')")
        ' A drawing file whose name has no extension.
        Dim Picked As String = IO.Path.Combine(IO.Path.GetTempPath(), "outline" & Guid.NewGuid.ToString("N"))
        Using Outline As New Bitmap(8, 8)
            Outline.Save(Picked, Imaging.ImageFormat.Png)
        End Using
        Dim Served As String = Nothing
        ' The FTP server stays up only inside this Using block, so both the upload and the
        ' fetch-back happen while it runs.
        Using StartFtpServer("<FTP_USER>", "<FTP_PASSWORD>", Served)
            Dim F = Shown(New Frm_GoodSpec_Manager)
            F.IMAGENAME.Text = Picked
            Press(F, "BT_IMAGE_SAVE")
            ' The cached copy is gone, so picking the fan again fetches the uploaded one from the server.
            IO.File.Delete(F.IMAGENAME.Text)
            F.DataGridView.CurrentCell = F.DataGridView.Rows(1).Cells(0)
            ' Moving to row 1 and back to row 0 makes the form load row 0's image again.
            F.DataGridView.CurrentCell = F.DataGridView.Rows(0).Cells(0)
            Assert.NotNull(F.IMAGE_FILE_PIC.BackgroundImage)
        End Using
        Assert.DoesNotContain(Boxes, Function(B) B.Contains("에러"))
    End Sub

    <Fact> Public Sub AmcaCurveEfficienciesAreShownInPercent()
        ' The AMCA record has a single performance point, with its efficiencies stored as
        ' fractions.
        Execute(CNN(), "INSERT INTO AMCA_MASTER_T (AMCA_NO, FAN모델, RPM, InletArea_dia_mm) VALUES ('2026010101', 'AF500', '1000', '500')")
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_성능_T (AMCA_NO, NO, Pt, Pv, Ps, Q, H, etat, etas) VALUES ('2026010101', 1, 85, 5, 80, 100, 3, 0.72, 0.68)")
        Dim F = Shown(New frm_CurveManager)
        Front(F.DataGridViewAmca)
        F.DataGridViewAmca.CurrentCell = F.DataGridViewAmca.Rows(0).Cells(0)
        F.TB_AMCA_RPM_EDIT.Text = "1000"
        F.TB_AMCA_IMPELLER_EDIT.Text = "500"
        ' The speed and impeller equal the record's own, so the point is shown unscaled and only
        ' the percent conversion changes it.
        Press(F.BT_AMCA_ADD)
        Press(F.BT_CURVE_DISP)

        ' Columns Pt Pv Ps Q H ηt ηs: the fractions 0.72 and 0.68 on the same 0-100 axis as the other curves.
        Assert.Equal("72.0", F.DataCurve.Items(0).SubItems(5).Text)
        Assert.Equal("68.0", F.DataCurve.Items(0).SubItems(6).Text)
    End Sub

    <Fact> Public Sub ReferenceTableRowIsEditedInTheGrid()
        Execute(PROJECT_CNN(), "INSERT INTO FAN (FanType, Name, TYPENAME) VALUES (5, 'AIR FOIL', 'AF')")
        Dim F = Shown(New frm_TableEdit)
        Dim TableBox = Find(Of ComboBox)(F, "cboTableName")
        TableBox.SelectedIndex = TableBox.Items.IndexOf("FAN")
        Dim Grid = Find(Of DataGridView)(F, "TableGrid")
        Front(Grid)
        ' Column 1 of row 0 is edited through the editing control, the same way the typed rows in
        ' TypeRow are.
        Grid.CurrentCell = Grid.Item(1, 0)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = "SIROCCO"
        Grid.EndEdit()
        Find(Of TextBox)(F, "NonName").Text = "FAN 수정"
        ' After the save the table still has one row, now renamed, so the edit did not add a
        ' second row.
        Press(F, "Button4")

        Dim T = Rows(PROJECT_CNN(), "SELECT FanType, Name FROM FAN")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("SIROCCO", T.Rows(0)("Name"))
    End Sub

    <Fact> Public Sub ReferenceTableKeepsItsRowsWhenTheSheetHasABadKey()
        Execute(PROJECT_CNN(), "INSERT INTO FAN (FanType, Name, TYPENAME) VALUES (5, 'AIR FOIL', 'AF'), (6, 'SIROCCO', 'SR')")
        Dim F = Shown(New frm_TableEdit)
        Dim TableBox = Find(Of ComboBox)(F, "cboTableName")
        TableBox.SelectedIndex = TableBox.Items.IndexOf("FAN")
        Press(F, "TOEXCELL")
        ' ExcelApp is a private field, so it is reached by reflection to change the exported sheet
        ' the way a user would.
        Dim Excel As Object = F.GetType.GetField("ExcelApp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
        ' Writes "X" into the first column of row 3 of the exported sheet.
        Excel.ActiveWorkbook.Sheets(1).Cells(3, 1).Value = "X"
        Press(F, "FROMEXCELL")
        ' Both rows are still in the table after the import with the bad value.
        Assert.Equal(2, Rows(PROJECT_CNN(), "SELECT * FROM FAN").Rows.Count)
    End Sub

    <Fact> Public Sub InformationListModelIsAdded()
        ' Its FanNo 7 is the FanType the new model is saved under.
        Execute(PROJECT_CNN(), "INSERT INTO FANInfo (FanName, FanID, FanDName, FanNo, FanDNo) VALUES ('TEST FAN', 1, '편흡입', 7, 1)")
        Dim F = Shown(New frm_DB_정보목록관리)
        F.TB_NO.Text = "3"
        F.TB_MODEL.Text = "630"
        F.TB_날개경.Text = "630"
        Press(F.BT_ADD)

        Dim T = Rows(PROJECT_CNN(), "SELECT Model, 날개경, FanName FROM 정보목록 WHERE FanType = 7 AND No = 3")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(630.0, CDbl(T.Rows(0)("Model")))
        ' FanName is built from FANInfo's FanName and FanDName joined by a hyphen.
        Assert.Equal("TEST FAN-편흡입", T.Rows(0)("FanName"))
    End Sub

    <Fact> Public Sub ProductSpecLinesAreSavedForTheModel()
        Execute(CNN(), "INSERT INTO FANInfo (DISP_SEQ, FanNo, FanName, FanDName) VALUES (1001, 7, 'TEST FAN', '편흡입')")
        Execute(CNN(), "INSERT INTO 정보목록 (FanType, Model, MODEL_NAME) VALUES (7, 500, 'AF-500')")
        Dim F = Shown(New Frm_GoodSpec_Manager)
        Dim Spec = Find(Of DataGridView)(F, "DataGridViewGood")
        ' Each TypeRow call enters a title and a description as one spec line.
        TypeRow(Spec, "풍량", "100 CMM")
        TypeRow(Spec, "정압", "80 mmAq")
        Press(F, "BT_SAVE")

        Dim T = Rows(MY_CON, "SELECT SEQ_NO, SPEC_TITLE, SPEC_DESC FROM FANInfo_Good_Deatil WHERE FanNo = 7 AND model = 500 ORDER BY SEQ_NO")
        ' Two lines are saved, numbered in the order they were typed, so the second one, 정압, comes
        ' back as row 1.
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal("정압", T.Rows(1)("SPEC_TITLE"))
    End Sub

    <Fact> Public Sub PartAndMaterialOptionIsAdded()
        Dim F = Shown(New _ObnoNia.frm_FanPartMaterial_Option)
        Find(Of Control)(F, "OPTION_NO").Text = "OPT-9"
        Find(Of Control)(F, "OPTION_NAME").Text = "SUS 사양"
        Find(Of Control)(F, "Material_Casing").Text = "SUS304"
        Find(Of Control)(F, "Material_IsolatorBase").Text = "STS304"
        Press(F, "BT_ADD")

        Dim T = Rows(CNN(), "SELECT OPTION_NAME, Material_Casing FROM FANOption WHERE OPTION_NO = 'OPT-9'")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("SUS304", T.Rows(0)("Material_Casing"))
        ' The IDC server gets its own copy; the list shows the row once.
        Assert.Equal(1, Rows(CNN_IDC(), "SELECT * FROM FANOption").Rows.Count)
        Assert.Equal(1, Find(Of DataGridView)(F, "DataGridView").Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        ' Chosen again while Common is shown, the saved Sole isolator keeps its own base.
        Dim Grid = Find(Of DataGridView)(F, "DataGridView")
        ' Material_isolator is set to Common before the saved row is picked again.
        Find(Of ComboBox)(F, "Material_isolator").Text = "Common"
        ' Clearing the current cell makes the next assignment a change of row, so the saved option
        ' is loaded.
        Grid.CurrentCell = Nothing
        Grid.CurrentCell = Grid.Rows(0).Cells("OPTION_NO")
        ' The base stays the saved STS304 even though Common was showing.
        Assert.Equal("STS304", Find(Of Control)(F, "Material_IsolatorBase").Text)
    End Sub

    <Fact> Public Sub AmcaTestRecordIsSavedWithItsSearchTables()
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_MASTER_T (AMCA_NO, MODEL, RPM, Pb, SHR, 암카단위기준) VALUES ('2026010101', 'AF-500', '1000', '29.92', '1.4', 'SI')")
        ' Each array holds NO, Pt, Pv, Ps, Q, H, etat and etas for one tested point, and every
        ' point has Kp 1.
        For Each P As Double() In {New Double() {1, 85, 5, 80, 100, 3, 0.72, 0.68}, New Double() {2, 60, 10, 50, 150, 3.5, 0.7, 0.6}, New Double() {3, 45, 20, 25, 200, 4, 0.6, 0.55}}
            Execute(PROJECT_CNN(), "INSERT INTO AMCA_성능_T (AMCA_NO, NO, Pt, Pv, Ps, Q, H, Kp, etat, etas) VALUES ('2026010101', ?, ?, ?, ?, ?, ?, 1, ?, ?)", P(0), P(1), P(2), P(3), P(4), P(5), P(6), P(7))
        Next
        Dim F = Shown(New frm_QA_암카_TEST_Data)
        ' The form opens on the seeded record.
        Assert.Equal("2026010101", F.TBAMCA_NO.Text)
        F.TBMODEL.Text = "AF-500B"
        Press(F.Button1)

        Assert.Equal("AF-500B", Rows(PROJECT_CNN(), "SELECT MODEL FROM AMCA_MASTER_T WHERE AMCA_NO = '2026010101'").Rows(0)(0))
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT * FROM AMCA_성능_T WHERE AMCA_NO = '2026010101'").Rows.Count)
        ' The search table holds the tested points, the graph table 31 points over the tested range.
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT * FROM AMCA_SEARCH_T WHERE AMCA_NO = '2026010101'").Rows.Count)
        ' The search table holds only the three tested points, while the graph table is filled
        ' with 31 points across the tested range.
        Assert.Equal(31, Rows(PROJECT_CNN(), "SELECT * FROM AMCA_SEARCH_GRAPH_T WHERE AMCA_NO = '2026010101'").Rows.Count)
        Assert.NotNull(F.pbGraph.BackgroundImage)
    End Sub

    <Fact> Public Sub AmcaPointsAreKeptWhenAnUpdateFails()
        SeedAmcaRecord()
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_성능_T (AMCA_NO, NO, Pt, Pv, Ps, Q, H, Kp, etat, etas) VALUES ('2026010101', 1, 85, 5, 80, 100, 3, 1, 0.72, 0.68), ('2026010101', 2, 60, 10, 50, 150, 3.5, 1, 0.7, 0.6)")
        Dim F = Shown(New frm_QA_암카_TEST_Data)
        ' A cleared point number does not fit the record's number column: the update stops with an error box, and the points stay.
        F.TB풍량시작_PT.Text = ""
        Press(F.Button1)
        Assert.StartsWith("[에러번호]", Boxes.Last)
        ' Both seeded points are still there after the error.
        Assert.Equal(2, Rows(PROJECT_CNN(), "SELECT * FROM AMCA_성능_T WHERE AMCA_NO = '2026010101'").Rows.Count)
    End Sub

    <Fact> Public Sub AmcaRecordWithOnePointOpensAndShowsIt()
        SeedAmcaRecord()
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_성능_T (AMCA_NO, NO, Pt, Pv, Ps, Q, H, Kp, etat, etas) VALUES ('2026010101', 1, 85, 5, 80, 100, 3, 1, 0.72, 0.68)")
        Dim F = Shown(New frm_QA_암카_TEST_Data)
        ' Opening a record with one point shows no box at all.
        Assert.Empty(Boxes)
        ' LBL_MAX_PT gives the point count, which here is 1.
        Assert.Equal("1", F.LBL_MAX_PT.Text)
        Assert.NotNull(F.pbGraph.BackgroundImage)
    End Sub

    <Fact> Public Sub AmcaRecordWithoutPointsIsSavedWithoutErrorBox()
        Dim F = Shown(New frm_QA_암카_TEST_Data)
        F.TBMODEL.Text = "AF-700"
        F.TBRPM.Text = "1000"
        Press(F.btADD)
        ' Only the question; no error box once the master row is written.
        Assert.Equal({"추가등록 하시겠습니까?"}, Boxes)
        Assert.Equal("1000", Rows(PROJECT_CNN(), "SELECT RPM FROM AMCA_MASTER_T WHERE MODEL = 'AF-700'").Rows(0)(0))
    End Sub

    <Fact> Public Sub CatalogueTableGivesTheSpeedThroughEachPoint()
        SeedAmcaRecord()
        Dim F = Shown(New frm_QA_암카카다로그생성)
        F.TB_AMCA_CURVE.SelectedIndex = 0
        F.TB_AMCA_DBA.SelectedIndex = 0
        F.TB_FANMODEL.Text = "AF-500"
        ' Two duty points: (100 CMM, 80 mmAq) and (200 CMM, 320 mmAq).
        F.TB_LIST_CMM.Text = "100,200"
        F.TB_LIST_MMAQ.Text = "80,320"
        Press(F.BT_SAVE_INSERT)
        ' The catalogue is saved as number 1, and the table below is read under that number.
        Assert.Equal("1", F.TB_CAT_NO.Text)

        F.TB_G_CMM_S.Text = "0" : F.TB_G_CMM_E.Text = "400" : F.TB_G_CMM_Q.Text = "4"
        F.TB_G_MMAQ_S.Text = "0" : F.TB_G_MMAQ_E.Text = "400"
        F.TB_G_DBA_START.Text = "60" : F.TB_G_DBA_END.Text = "110"
        ' The performance table is built over these airflow, pressure and dBA ranges.
        Press(F.BT_PERFORM)

        ' (100 CMM, 80 mmAq) lies on the test curve at 1000 RPM; (200, 320) on the same system line at 2000 RPM.
        Dim T = Rows(PROJECT_CNN(), "SELECT CMM, MMAQ, RPM, MMAQ_REAL, BHP FROM AMCA_성능표_T WHERE CAT_NO = 1 AND ((CMM = 100 AND MMAQ = 80) OR (CMM = 200 AND MMAQ = 320)) ORDER BY CMM")
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal(1000.0, CDbl(T.Rows(0)("RPM")))
        Assert.Equal(2000.0, CDbl(T.Rows(1)("RPM")))
        Assert.Equal(320.0, CDbl(T.Rows(1)("MMAQ_REAL")), 1)
        Assert.Equal(24.0, CDbl(T.Rows(1)("BHP")), 2)
    End Sub

    <Fact> Public Sub OldCatalogueShowsItsAmcaDataAndOutlet()
        SeedAmcaRecord()
        ' The old catalogue row takes both its performance and its sound data from the AMCA record
        ' and lists two speeds.
        Execute(PROJECT_CNN(), "INSERT INTO AMCA_CATALOG_T (CAT_NO, 송풍기종류, 흡입방법, 호수, 성능자료, 소음자료, 날개경, 토출X, 토출Y, RPM) VALUES (1, 'AIR FOIL', '편흡입', '5', '2026010101', '2026010101', '500', '400', '300', '1000,1200')")
        Dim F = Shown(New frm_QA_암카카다로그생성_OLD)
        F.CATGRID_T.CurrentCell = Nothing
        ' The cell is cleared first so that picking row 0 is a change and the row's data loads.
        F.CATGRID_T.CurrentCell = F.CATGRID_T.Rows(0).Cells("CAT_NO")
        ' DoEvents lets the work queued by the selection run before the form's boxes are checked.
        Application.DoEvents()

        Assert.Equal("2026010101", F.TB성능자료.Text)
        ' The grid's new-row line is left out of the count when the grid allows adding rows.
        Assert.Equal(3, F.CurveDataGrid.RowCount - IIf(F.CurveDataGrid.AllowUserToAddRows, 1, 0))
        Assert.Equal("1000,1200", F.TBRPM.Text)
    End Sub

    <Fact> Public Sub FanEfficiencyGradeIsWorkedOutAndSaved()
        ' Each grade has a needed efficiency at 300 mm and at 1000 mm wheel diameter.
        For Each G As Object() In {New Object() {"FEG85", 300, 60}, New Object() {"FEG85", 1000, 70}, New Object() {"FEG80", 300, 55}, New Object() {"FEG80", 1000, 65}}
            Execute(CNN(), "INSERT INTO QA_FEG_CURVE_T (FEG, DIA, EFF) VALUES (?, ?, ?)", G)
        Next
        Dim F = Shown(New _ObnoNia.frm_QA_FEG_관리)
        Find(Of Control)(F, "CUSTOMER").Text = "가나상사"
        Find(Of Control)(F, "WHEEL_DIA").Text = "650"
        Find(Of Control)(F, "PT_EFF").Text = "63"
        ' Answering No fills the grade from the two boxes only: at 650 mm FEG85 asks 65 %, FEG80 60 %.
        Reply = DialogResult.No
        Press(F, "BT_AUTOCAL")
        Assert.Equal("FEG80", Find(Of Control)(F, "FEG").Text)

        Reply = DialogResult.Yes
        ' Reply is set back to Yes so the add question is answered Yes and the row is saved.
        Press(F, "btADD")
        Dim T = Rows(PROJECT_CNN(), "SELECT CUSTOMER, FEG FROM QA_FEG_T")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("FEG80", T.Rows(0)("FEG"))
    End Sub

End Class
