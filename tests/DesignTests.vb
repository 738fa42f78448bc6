''' <summary>
''' The design forms (part DE): each made as its menu entry makes it, filled, clicked, and read back
''' from the catalog files through the program's own connections. Message boxes are answered Yes/OK.
''' </summary>
Public Class DesignTests
    Implements IDisposable

    Private WithEvents Answerer As New Timer With {.Interval = 50}
    Private ReadOnly Opened As New List(Of Form)
    Private Shared ReadOnly 년월 As String = Format(Now.Year Mod 100, "00") & Format(Now.Month, "00")
    Private ReadOnly Folder As String

    Public Sub New()
        Folder = UseFreshDatabase("de")
        _GS_DATA_Define.App_Path = Folder & "\app"
        Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        For Each F As Form In Opened
            F.Dispose()
        Next
    End Sub

    ' A modal box (MsgBox, a dialog) gets the answer a user gives to go on: Yes, else OK; a file or
    ' folder dialog (Mono's CommonDialog form) is closed with OK on the path it was given.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If F.Modal Then F.DialogResult = If(F.GetType().Name = "DialogForm", DialogResult.OK, DialogResult.Yes)
        Next
    End Sub

    ' The download page's web server (python3's http.server on port 80 of this machine, where the
    ' program's host names resolve), serving Site.
    Private Shared Function StartHttpServer(ByVal Site As String) As Diagnostics.Process
        Dim Server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("/usr/bin/python3",
            String.Format("-m http.server 80 --bind 127.0.0.1 --directory ""{0}""", Site)) With {.UseShellExecute = False})
        For Attempt As Integer = 1 To 50
            Try
                Using Probe As New Net.Sockets.TcpClient("127.0.0.1", 80)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return Server
    End Function

    ' Through the program's own connection (CNN, PROJECT_CNN), named by its base type: the test project sees
    ' System.Data's OleDb types beside the stand-in's.
    Private Shared Function Command(ByVal Connection As Common.DbConnection, ByVal SQL As String, ByVal Values() As Object) As Common.DbCommand
        Dim CMD As Common.DbCommand = Connection.CreateCommand()
        CMD.CommandText = SQL
        For Each V As Object In Values
            Dim P As Common.DbParameter = CMD.CreateParameter()
            P.Value = V
            CMD.Parameters.Add(P)
        Next
        Return CMD
    End Function

    Private Shared Function Rows(ByVal Connection As Common.DbConnection, ByVal SQL As String, ParamArray Values() As Object) As DataTable
        Dim T As New DataTable
        T.Load(Command(Connection, SQL, Values).ExecuteReader())
        Return T
    End Function

    Private Shared Sub Execute(ByVal Connection As Common.DbConnection, ByVal SQL As String, ParamArray Values() As Object)
        Command(Connection, SQL, Values).ExecuteNonQuery()
    End Sub

    Private Function Shown(Of T As Form)(ByVal F As T) As T
        Opened.Add(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    <Fact> Public Sub DrawingRegisterFindsChangesAndDeletesDrawings()
        ' As 신규등록 (ADD_DWG) writes them: every part drawing flag is set.
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, 0, 0, 1, 0, 0, 0, 0, 0)"
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "다라상사", "TURBO")
        Dim ChildWin = Shown(New frm_DE_도면관리)
        Assert.Equal(2, ChildWin.DataGridView.RowCount)

        ChildWin.TB거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal(년월 & "0001", ChildWin.TB도면번호.Text)
        Assert.Equal("SIROCCO", ChildWin.TB모델.Text)
        Assert.True(ChildWin.TB케이싱도면.Checked)

        ChildWin.TB규격.Text = "#3"
        ChildWin.BT수정등록.PerformClick()
        Assert.Equal("#3", Rows(PROJECT_CNN(), "SELECT [규격] FROM [제작도면] WHERE [도면번호] = ?", 년월 & "0001").Rows(0)(0))

        ChildWin.BT도면삭제.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [도면번호] FROM [제작도면]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(년월 & "0001", T.Rows(0)(0))
    End Sub

    <Fact> Public Sub DrawingSearchShowsThisMonthAndFindsByEveryCondition()
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [규격], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, ?, 0, 0, 1, 0, 0, 0, 0, 0)"
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO", "#3")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "다라상사", "TURBO", "#3")
        Execute(PROJECT_CNN(), 도면, "99010001", "가나상사", "TURBO", "#5")
        ' Opened by no menu entry or form: made as the register's own form is.
        Dim ChildWin = Shown(New frm_DE_도면검색)
        Assert.Equal(2, ChildWin.DataGridView.RowCount)

        ChildWin.TB거래처_검색.Text = "가나"
        ChildWin.TB모델검색.Text = "TURBO"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(3, ChildWin.DataGridView.RowCount)
        ChildWin.cbAND검색.Checked = True
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        Assert.Equal("99010001", ChildWin.DataGridView.Item(0, 0).Value)
        Assert.True(ChildWin.REVISION_ADD_SAVE.Enabled)
    End Sub

    <Fact> Public Sub StandardDrawingsGoUpAsOneZipAndComeBackUnpacked()
        ' STD_DWG\<fan type>\<size>\*.dwg, the tree the automatic drawings read.
        Directory.CreateDirectory(App_Path & "\STD_DWG\AFD\030")
        File.WriteAllText(App_Path & "\STD_DWG\AFD\030\afds030s.dwg", "AutoCAD stand-in drawing")
        Dim Served As String = Nothing
        Using StartFtpServer("upload_user", "<FTP_PASSWORD>", Served)
            Dim Upload = Shown(New frm_DE_표준도면업로드)
            Upload.ListBoxFan.SelectedIndex = 0
            Upload.CMD_DOWN.PerformClick()
        End Using
        Dim Zip As String = Path.Combine(Served, "DORRIVIO", "_STD_DWG", "GS_DWG_AF.ZIP")
        Assert.True(File.Exists(Zip))

        ' The download page serves that archive; the drawings come back unpacked into the same tree.
        Directory.Delete(App_Path & "\STD_DWG", True)
        Dim Site As String = Path.Combine(Folder, "www")
        Directory.CreateDirectory(Path.Combine(Site, "PGSystem"))
        File.Copy(Zip, Path.Combine(Site, "PGSystem", "GS_DWG_AF.ZIP"))
        Dim Http = StartHttpServer(Site)
        Try
            ' Opened by no menu entry (표준도면다운받기 opens the download page in a browser).
            Dim Download = Shown(New frm_CO_표준도면다운로드)
            Download.ListBoxFan.SetSelected(0, True)
            Download.CMD_DOWN.PerformClick()
        Finally
            Http.Kill()
            Http.WaitForExit()
        End Try
        Assert.Equal("AutoCAD stand-in drawing", File.ReadAllText(App_Path & "\STD_DWG\AFD\030\AFDS030S.DWG"))
    End Sub

    <Fact> Public Sub StandardDrawingFolderIsRegisteredUploadedAndDownloaded()
        ' A standard drawing's name is its codes: fan SRC, drive D, make S, size 020, material S,
        ' frame F100, outlet 03, motor side L, isolator 1.
        _GS_DATA_Define.Application_Dir = Folder & "\picked"
        Directory.CreateDirectory(Application_Dir & "\SRC")
        File.WriteAllText(Application_Dir & "\SRC\srcds020sf10003l1.dwg", "AutoCAD stand-in drawing")
        Dim Served As String = Nothing
        Using StartFtpServer("drawing_user", "<FTP_PASSWORD>", Served)
            Dim ChildWin = Shown(New frm_DE_표준도면등록)
            ChildWin.App_Path_STD_DWG = Folder & "\library"
            ChildWin.FAN_TYPE_SEARCH.Text = "SRC"
            ChildWin.BT_STD_DWG_UPLOAD_FOLDER.PerformClick()
            Assert.True(File.Exists(Path.Combine(Served, "DORRIVIO", "STD_DWG", "SRCDS020SF10003L1.ZIP")))
            Assert.True(File.Exists(Folder & "\library\SRC\020\SRCDS020SF10003L1.DWG"))
            Dim T = Rows(CNN_IDC(), "SELECT [송풍기], [크기], [출구방향], [방진재종류] FROM [FAN_STD_DWG_T] WHERE [STD_DWG_NAME] = 'SRCDS020SF10003L1.DWG'")
            Assert.Equal(New Object() {"SRC", "020", "03", "1"}, T.Rows(0).ItemArray)
            ' (The IDC server's catalog and the program's own are one file here: the row is written twice.)
            Assert.Equal("SRCDS020SF10003L1.DWG", ChildWin.GRID_DATA_T.Rows(0).Cells("STD_DWG_NAME").Value)

            ChildWin.GRID_DATA_T.Rows(0).Selected = True
            ChildWin.BT_STD_DWG_DOWNLOAD.PerformClick()
        End Using
        Dim Downloaded = Directory.GetFiles(App_Path & "\STD_DWG", "SRCDS020SF10003L1.DWG", SearchOption.AllDirectories)
        Assert.Equal("AutoCAD stand-in drawing", File.ReadAllText(Downloaded.Single()))
    End Sub

    <Fact> Public Sub DrawingContentIsCopiedAsANewRowWithTheNextNumber()
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [규격], [풍량], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, ?, '300', 1, 0, 1, 0, 0, 0, 0, 0)"
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO", "#3")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "가나상사", "TURBO", "#5")
        Execute(PROJECT_CNN(), "INSERT INTO [번호관리] ([구분], [접두], [번호]) VALUES ('2', 'P', 5)")
        ' Opened from the drawing register's button.
        Shown(New frm_DE_도면관리).BT_DWG_COPY.PerformClick()
        Dim ChildWin = Application.OpenForms.OfType(Of frm_DE_도면내용복사)().Single()
        Opened.Add(ChildWin)
        ChildWin.TB거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(2, ChildWin.DataGridViewOrg.RowCount)
        ChildWin.CB_PROJECT.Checked = True
        ChildWin.DataGridViewOrg.CurrentCell = ChildWin.DataGridViewOrg.Rows(1).Cells(0) ' newest first: 0001

        ChildWin.BT_COPY_DWG.PerformClick()
        Assert.Equal(3, ChildWin.DataGridViewOrg.RowCount)
        Dim T = Rows(PROJECT_CNN(), "SELECT [거래처], [모델], [규격], [풍량], [방진] FROM [제작도면] WHERE [도면번호] IS NULL")
        Assert.Equal(New Object() {"가나상사", "SIROCCO", "#3", "300", 1L}, T.Rows(0).ItemArray)
        Assert.Equal(6.0, Rows(PROJECT_CNN(), "SELECT [번호] FROM [번호관리]").Rows(0)(0))
    End Sub

    <Fact> Public Sub NsDesignTakesTheCurveOfItsSpecificSpeedAndIsRegistered()
        Execute(CNN(), "INSERT INTO [NS_CURVE_T] (NS_CURVE_TYPE, NS_MIN, NS_MAX, PSI, EFF, 안전율) VALUES ('NS-LOW', 0, 50, 0.9, 0.6, 1.1)")
        Execute(CNN(), "INSERT INTO [NS_CURVE_T] (NS_CURVE_TYPE, NS_MIN, NS_MAX, PSI, EFF, 안전율) VALUES ('NS-HIGH', 50, 100000, 1.0, 0.7, 1.15)")
        Dim ChildWin = Shown(New frm_DE_NS_DESIGN)
        ChildWin.거래처.Text = "가나상사"
        ChildWin.현장명.Text = "현장A"
        ChildWin.FAN_TYPE.SelectedIndex = 0
        ChildWin.풍량.Text = "300"
        ChildWin.정압.Text = "100"
        ChildWin.온도.Text = "20"
        ChildWin.토출구_가로.Text = "500"
        ChildWin.토출구_세로.Text = "500"
        ChildWin.회전수.Text = "1750"
        ChildWin.수량.Text = "1"
        ChildWin.흡입구.Text = "450"
        ChildWin.안전율.Text = "1.1"
        ChildWin.모터_POLE.Text = "4"
        ChildWin.모터_HZ.Text = "60"
        ChildWin.모터_VOLT.Text = "380"
        ChildWin.BT출력.PerformClick()
        ' Ns = 1750 x sqrt(300 / 60) / Ht^0.75, far above 50: only the high curve fits.
        Assert.Equal("NS-HIGH", ChildWin.NS_CURVE_TYPE.Text)
        Assert.Equal(0.7, _DESIGN_FAN_REC.I36)
        Assert.Equal(1.15, _DESIGN_FAN_REC.안전율)

        ChildWin.BT신규등록.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [거래처], [NS_CURVE_TYPE], [NS_CURVE_TYPE_LIST] FROM [_NS_DESIGN_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("가나상사", T.Rows(0)("거래처"))
        Assert.Equal("NS-HIGH", T.Rows(0)("NS_CURVE_TYPE"))
    End Sub

    <Fact> Public Sub TechnicalRequestIsFinishedAndAsksForItsDrawings()
        Execute(PROJECT_CNN(), "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [발주처], [현장명], [견적서번호]) VALUES ('26120101', '00', '가나상사', '현장A', '2612')")
        Execute(CNN(), "INSERT INTO [견적서관리_자동검색_T] ([견적서번호], [Revision], [LINE_NO], [자동생성]) VALUES ('2612', '', 1, 0)")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ChildWin.TB접수번호.Text = "26120101"
        ChildWin.TB_REVISION.Text = "00"
        ChildWin.Cb발주처.Text = "가나상사"
        ChildWin.TB현장명.Text = "현장A"
        ChildWin.TB견적서번호.Text = "2612"

        ChildWin.BT_처리완료.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [처리완료일자], [발주처] FROM [__기술의뢰서_T] WHERE [접수번호] = '26120101'")
        Assert.Equal(Format(Today, "yyyyMMdd"), T.Rows(0)("처리완료일자"))

        ' "2612-01" is revision 01 of quotation 2612, which has no searched lines: nothing is asked.
        ChildWin.TB견적서번호.Text = "2612-01"
        ChildWin.BT_자동생성요청.PerformClick()
        Assert.Equal(0L, CLng(Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0)))
        ChildWin.TB견적서번호.Text = "2612"
        ChildWin.BT_자동생성요청.PerformClick()
        Assert.Equal(1L, CLng(Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0)))
    End Sub

    <Fact> Public Sub LoadListIsRegisteredWithItsSheetColumns()
        Dim ChildWin = Shown(New frm_DE_LOAD_LIST)
        ChildWin.Cb발주처.Text = "가나상사"
        ChildWin.CB현장명.Text = "현장A"
        ChildWin.BT신규등록.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [접수번호], [발주처], [EXCELL_PROPERTY] FROM [__LOAD_LIST_MASTER_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("가나상사", T.Rows(0)("발주처"))
        Assert.Equal("EQUIPNO,A,Model,B,ModelName,C,풍량,D,정압,E", T.Rows(0)("EXCELL_PROPERTY"))
    End Sub

End Class
