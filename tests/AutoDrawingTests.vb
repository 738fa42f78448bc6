''' <summary>
''' The automatic drawing runs of the main window (its menu entry and its timer) through the AutoCAD stand-in: the quotation
''' lines asked for in frm_DE_도면자동생성 and the order lines asked for from the technical request, each drawn with its own
''' flow and pressure.
''' </summary>
Public Class AutoDrawingTests
    Inherits FormTests

    Public Sub New()
        _GS_DATA_Define.App_Path = UseFreshDatabase("autodwg") & "\app"
        FreshStart()
        SeedSiroccoModel()
        ' The larger model, its curve and the standard drawings of both sizes.
        Execute(CNN(), "INSERT INTO 정보목록 (FanType, NO, MODEL, MODEL_NAME, 사용유무, 날개경, 날개깃수, X, Y, 안전율, SearchRPM, 출구유속, Test_Tube, 검색시작풍량, 검색종료풍량, dia) VALUES (1, 2, 560, 'SR-560', 1, 560, 40, 560, 450, 1.15, 3600, 25, 560, 0, 1400, 500)")
        For I As Integer = 0 To 6
            Execute(CNN(), "INSERT INTO SEARCH (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 2, 560, ?, ?, ?)", I * 70, 75 - I * I * 1.5, 3 + I)
            Execute(CNN(), "INSERT INTO CURVE (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 2, 560, ?, ?, ?)", I * 70, 75 - I * I * 1.5, 3 + I)
        Next
        Execute(CNN(), "INSERT INTO FAN_AIR_SELECT_T (정압, 출구_MIN, 출구_MAX) VALUES (1000, 5, 15)")
        SeedStandardDrawing()
        Execute(CNN(), "INSERT INTO ERPCODE (코드그룹, CODE, 코드명칭, 참고1, 참고2) VALUES ('크기', '056', '#5.6', '560', '')")
        IO.Directory.CreateDirectory(App_Path & "\STD_DWG\SRC\056")
        IO.File.Copy(App_Path & "\STD_DWG\SRC\050\SRC  050 000.DWG", App_Path & "\STD_DWG\SRC\056\SRC  056 000.DWG")
    End Sub

    ''' <summary>The module state a new start of the program has (no fan picked, no drawing made).</summary>
    Private Shared Sub FreshStart()
        CurFanInfo = Nothing : SelectedModelIndex = -1 : BASICINFO.ExitDirectionFig = 0 : DEFAULT_OPTION_REC = Nothing : 자동생성도면 = Nothing
    End Sub

    Private Shared Function Drawn(ByVal 도면번호 As String) As String()
        Return IO.File.ReadAllLines(App_Path & "\DOC\DWG\" & 도면번호.Substring(0, 4) & "\" & 도면번호 & ".DWG")
    End Function

    <Fact> Public Sub QuotationLinesFoundByCustomerAreAskedForAndDrawnFromAFreshStart()
        ' The quotation's fan picked in the main window (150 CMM at 50 mmAq) and saved as its project; then no fan is picked, as at a start.
        Dim Main = Shown(New _frm_Main_GS)
        Main.tbPressDish.Text = "50"
        Main.tbCapacityH.Text = "9000"
        Main.cboFan.SelectedItem = "SIROCCO"
        Application.DoEvents()
        Main.lvModel.Items(0).Selected = True
        Application.DoEvents()
        Main.Controls.Find("tbCustomer", True)(0).Text = "가나상사" : Main.tbPrjName.Text = "현장A" : Main.tbEquipNo.Text = "EF-1"
        Main.BT_SAVE.PerformClick()
        Dim PrjNo As Object = Rows(PROJECT_CNN(), "SELECT MAX(PrjNo) FROM _PrjInfo").Rows(0)(0)
        Main.cboFan.SelectedIndex = -1 : FreshStart()
        ' The quotation (its motor protection single-phase IP44, three-phase IP55) and its automatically searched line (motor
        ' position Z), with no drawing number yet and nothing asked.
        Execute(CNN(), "INSERT INTO [견적서관리] ([견적서번호], [Revision], [거래처], [현장명], [보호방식1], [보호방식3]) VALUES ('Q2612001', '0', '가나상사', '현장A', 'IP44', 'IP55'), ('Q2612002', '0', '다라상사', '현장B', '', '')")
        Execute(CNN(), "INSERT INTO [견적서관리_자동검색_T] ([견적서번호], [Revision], [LINE_NO], [장비번호], [품명], [PrjNo], [토출], [모터], [표준도면코드], [자동생성]) VALUES ('Q2612001', '0', 1, 'EF-1', 'SIROCCO', ?, '1', 'Z', 'SRC  050 000', 0), ('Q2612002', '0', 1, 'EF-9', 'SIROCCO', ?, '1', 'L', 'SRC  050 000', 0)", PrjNo, PrjNo)

        Dim ChildWin = Shown(New frm_DE_도면자동생성)
        ChildWin.TB_업체명검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal("Q2612001", ChildWin.TB견적서번호.Text)
        Assert.Equal(1, ChildWin.DataGridViewList.RowCount)
        ' A drawing of the main window, which an outside user's build numbers by the time, counts no register number.
        Execute(PROJECT_CNN(), "INSERT INTO [제작도면] ([도면번호]) VALUES (?)", Format(Today, "yyMMdd") & "235959")
        ChildWin.BT_자동생성요청.PerformClick()
        ' The month's first drawing number, on the line and in the list.
        Dim 도면번호 As String = Format(Today, "yyMM") & "0001"
        Assert.Equal(도면번호, Rows(CNN(), "SELECT [도면번호] FROM [견적서관리_자동검색_T] WHERE [견적서번호] = 'Q2612001'").Rows(0)(0))
        Assert.Equal(도면번호, ChildWin.DataGridViewList.Rows(0).Cells("도면번호").Value)

        ' Drawn (its content as MainTests reads the main window's drawing) with the line's motor position and the quotation's
        ' three-phase protection.
        Main.도면자동생성실행개발ToolStripMenuItem.PerformClick()
        Assert.NotEmpty(Drawn(도면번호))
        Assert.Equal("Z IP55", Rows(PROJECT_CNN(), "SELECT [MOTOR_DIR] || ' ' || [IP등급] FROM [제작도면] WHERE [도면번호] = ?", 도면번호).Rows(0)(0))
        Assert.Equal(3L, Rows(CNN(), "SELECT [자동생성] FROM [_AUTO_APPROVAL_DWG_T] WHERE [견적서번호] = 'Q2612001'").Rows(0)(0))
        Main.TimerAutoDWG.Enabled = False
    End Sub

    <Fact> Public Sub OrderLinesAskedForFromTheTechnicalRequestAreDrawnByTheTimerWithTheirOwnFlowAndSize()
        ' An order with two lines (150 CMM at 50 mmAq of size 560, which SR-500 also meets; 120 CMM at 40 mmAq of size 500), registered for its drawings
        ' and approval sheets.
        Execute(CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [접수일], [요청납기]) VALUES ('26120010', '가나상사', '현장A', '20261201', '20261231')")
        Execute(CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [풍량], [정압], [온도], [P], [V], [HZ], [단가], [주문취소]) VALUES ('26120010', '1', 'SIROCCO', 1, '150', '50', '20', '3', '380', '60', 1000000, 0), ('26120010', '2', 'SIROCCO', 1, '120', '40', '20', '3', '380', '60', 1000000, 0)")
        Execute(CNN(), "INSERT INTO [_AUTO_주문서_DWG_MASTER_T] ([주문서번호], [설계담당자], [작성일], [도면수량], [자동생성], [시트생성]) VALUES ('26120010', '김설계', '20261201', 2, 0, 1)")
        For Each 라인 As String() In {New String() {"1", "26120001", "SRC  056 000"}, New String() {"2", "26120002", "SRC  050 000"}}
            Execute(CNN(), "INSERT INTO [_AUTO_주문서_DWG_LIST_T] ([주문서번호], [NO], [도면번호], [장비번호], [표준도면], [자동생성], [FanName], [FanDName], [FanAsmName], [FAN_NO]) VALUES ('26120010', ?, ?, 'EF-' || ?, ?, 0, 'SIROCCO', '편흡입', '전동기분리형', 0)", 라인(0), 라인(1), 라인(0), 라인(2))
        Next
        Dim Main = Shown(New _frm_Main_GS)
        ' The approval data sheets are taken at the printer's door, noted with the customer, site and equipment they print, and cancelled.
        Dim Printed As New List(Of String)
        AddHandler Main.PrintDocument1.BeginPrint, Sub(S, E)
                                                        Printed.Add(Main.PrintDocument1.DocumentName & " " & PROJECTINFO.Customer & " " & PROJECTINFO.PrjName & " " & PROJECTINFO.EquipNo)
                                                        E.Cancel = True
                                                    End Sub
        Main.TimerAutoDWG.Enabled = True

        ' The order's technical request, opened from the order, asks for the order's drawings.
        Dim Order = Shown(New frm_SA_주문서관리)
        Order.PRE_SQL_EXCUTE("26120010")
        Order.기술의뢰서작성_BTN.PerformClick()
        Dim Request = Application.OpenForms.OfType(Of frm_DE_기술의뢰서관리)().Single()
        Opened.Add(Request)
        Assert.Equal("26120010", Request.TB_주문서번호.Text)
        Request.BT_자동생성요청.PerformClick()

        Dim Until As Date = Now.AddSeconds(30)
        Do While Rows(CNN(), "SELECT [자동생성] FROM [_AUTO_주문서_DWG_MASTER_T]").Rows(0)(0) <> 2 And Now < Until
            Application.DoEvents()
        Loop
        Main.TimerAutoDWG.Enabled = False
        Assert.Contains(Drawn("26120001"), Function(L) L.Contains("TextString=150" & vbTab))
        Assert.Contains(Drawn("26120001"), Function(L) L.Contains("TextString=50.0" & vbTab))
        Assert.Contains(Drawn("26120002"), Function(L) L.Contains("TextString=120" & vbTab))
        Assert.Contains(Drawn("26120002"), Function(L) L.Contains("TextString=40.0" & vbTab))
        Dim 모델 = Rows(PROJECT_CNN(), "SELECT [도면번호], [규격] FROM [제작도면] ORDER BY [도면번호]").Rows.Cast(Of DataRow)().Select(Function(R) R(0) & "=" & R(1))
        Assert.Equal(New String() {"26120001=SR-560", "26120002=SR-500"}, 모델.ToArray())
        ' Each line's approval sheet under its equipment number, kept in the order's folder.
        Assert.Equal({"EF-1_DATA_SHEET.PDF 가나상사 현장A EF-1", "EF-2_DATA_SHEET.PDF 가나상사 현장A EF-2"}, Printed)
        Assert.True(IO.Directory.Exists(App_Path & "\DOC\승인서류\26120010"))
    End Sub

    <Fact> Public Sub DrawingsQueuedForTheDrawingThreadAreMadeAndOneWithoutItsStandardDrawingIsReported()
        Dim Main = Shown(New _frm_Main_GS)
        ' Its duty point on the standard drawing of size 050; then one of a size that has no standard drawing.
        For Each 도면 As String() In {New String() {"26120001", "050"}, New String() {"26120002", "063"}}
            자동생성도면.도면번호 = 도면(0) : 자동생성도면.저장폴더 = "2612" : 자동생성도면.표준도면명 = "SRC\" & 도면(1) & "\SRC  " & 도면(1) & " 000.DWG"
            도면내용변환내용.B = "150" : 도면내용변환내용.C = "50"
            DWG_THREAD_START()
            Dim Until As Date = Now.AddSeconds(30)
            Do While THREAD_PROCESS = 1 And Now < Until
                Application.DoEvents()
            Loop
        Next
        Assert.Contains(Drawn("26120001"), Function(L) L.Contains("TextString=150" & vbTab))
        Assert.Equal({"SRC\063\SRC  063 000.DWG 도면생성오류"}, Boxes)
    End Sub

    <Fact> Public Sub ProjectsQueuedFromTheProjectWindowAreEachTriedUnderTheirOwnUser()
        Dim Main = Shown(New _frm_Main_GS), User As String = USER_INFO.USER_ID
        ' The first project was saved with no user id, the second by kim.
        Execute(PROJECT_CNN(), "INSERT INTO _PrjInfo (PrjNo, USER_ID, DWG_STD_FILE_NAME, AUTO_DWG) VALUES (7, '', 'SRC\050\SRC  050 000', 1), (8, 'kim', 'SRC\050\SRC  050 000', 1)")
        Main.RUNAutoDWG_USER()
        USER_INFO.USER_ID = User
        Assert.Equal(0L, Rows(PROJECT_CNN(), "SELECT COUNT(*) FROM _PrjInfo WHERE AUTO_DWG = 1").Rows(0)(0))
    End Sub

End Class
