''' <summary>
''' The quotation-based automatic drawing form (frm_DE_도면자동생성), made as its menu entry makes it with the
''' quotation given before it opens (the form has no search of its own that sets it), and the main window's
''' automatic run that makes the drawings it asks for, through the AutoCAD stand-in.
''' </summary>
Public Class AutoDrawingTests
    Inherits FormTests

    Public Sub New()
        _GS_DATA_Define.App_Path = UseFreshDatabase("autodwg") & "\app"
        CurFanInfo = Nothing : SelectedModelIndex = -1 : BASICINFO.ExitDirectionFig = 0 : DEFAULT_OPTION_REC = Nothing : 자동생성도면 = Nothing
    End Sub

    <Fact> Public Sub QuotationLineDrawingIsAskedForAgainAndMadeByTheAutomaticRun()
        SeedSiroccoModel()
        ' Its standard drawing, named by the only codes the company has.
        Execute(CNN(), "DELETE FROM ERPCODE")
        Execute(CNN(), "INSERT INTO ERPCODE (코드그룹, CODE, 코드명칭, 참고1, 참고2) VALUES ('송풍기', 'SRC', '시로코', '', 'SIROCCO'), ('크기', '050', '#5', '500', '')")
        Dim 표준도면 As String = App_Path & "\STD_DWG\SRC\050\SRC  050 00.DWG"
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(표준도면))
        IO.File.WriteAllText(표준도면, String.Join(vbLf, "AutoCAD stand-in drawing", "AcDbLine" & vbTab & "StartPoint=0,0,0" & vbTab & "EndPoint=400,0,0",
            "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=B", "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=C"))
        ' The quotation's fan picked in the main window (150 CMM at 50 mmAq) and saved as its project.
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
        ' Its line, drawing number given and drawing made once; the request of drawings for the quotation is done.
        Execute(CNN(), "INSERT INTO [견적서관리_자동검색_T] ([견적서번호], [Revision], [LINE_NO], [장비번호], [품명], [PrjNo], [토출], [모터], [도면번호], [자동생성], [표준도면코드]) VALUES ('Q2612001', '0', 1, 'EF-1', 'SIROCCO', ?, '1', 'L', '26120001', 0, 'SRC  050 00')", PrjNo)
        Execute(CNN(), "INSERT INTO [_AUTO_APPROVAL_DWG_T] ([견적서번호], [Revision], [자동생성], [DWG], [SHEET]) VALUES ('Q2612001', '0', 3, 1, 0)")

        Dim ChildWin As New frm_DE_도면자동생성
        ChildWin.TB견적서번호.Text = "Q2612001"
        ChildWin.TBRevision.Text = "0"
        Shown(ChildWin)
        Assert.Equal(1, ChildWin.DataGridViewList.RowCount)
        ChildWin.현재도면만_재생성하기MenuItem.PerformClick()
        Assert.Equal(1L, Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0))

        ' The main window's timer runs the requests through AutoCAD (its stand-in here).
        Main.RUNAutoDWG()
        Dim Saved() As String = IO.File.ReadAllLines(App_Path & "\DOC\DWG\2612\26120001.DWG")
        Assert.Contains(Saved, Function(L) L.Contains("TextString=150" & vbTab))
        Assert.Contains(Saved, Function(L) L.Contains("TextString=50.0" & vbTab))
        Assert.Equal(0L, Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0))
    End Sub

End Class
