''' <summary>
''' The design forms (part DE): each made as its menu entry makes it, filled, clicked, and read back
''' from the catalog files through the program's own connections. Message boxes are answered Yes/OK.
''' </summary>
Public Class DesignTests
    Inherits FormTests

    ''' <summary>
    ''' Two-digit year and two-digit month of the current date, so drawing numbers built from it
    ''' fall in the current month, the month the drawing search and register list when they open.
    ''' Being Shared, it is worked out once for all tests of the class.
    ''' </summary>
    Private Shared ReadOnly 년월 As String = Format(Now.Year Mod 100, "00") & Format(Now.Month, "00")
    Private ReadOnly Folder As String

    ''' <summary>
    ''' Every test gets its own instance, so each one starts on an empty database folder and cannot
    ''' see rows or files left by another test.
    ''' </summary>
    Public Sub New()
        Folder = UseFreshDatabase("de")
        ' Pointing App_Path inside that folder keeps every file the forms write (attachments,
        ' standard drawings) under the test's own folder.
        _GS_DATA_Define.App_Path = Folder & "\app"
    End Sub

    ''' <summary>
    ''' Two drawings of this month are written straight into the table, then the register lists,
    ''' edits, refuses an edit, deletes and pre-registers drawings.
    ''' </summary>
    <Fact> Public Sub DrawingRegisterFindsChangesAndDeletesDrawings()
        ' As 신규등록 (ADD_DWG) writes them: every part drawing flag is set.
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, 0, 0, 1, 0, 0, 0, 0, 0)"
        ' The ? markers are filled in order: the drawing number, then the customer, then the
        ' model.
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "다라상사", "TURBO")
        ' Listed through the drawing search's GRID_DISP (its test, below), newest first.
        Dim ChildWin = Shown(New frm_DE_도면관리)
        ' Row 1 holds the older drawing 0001, because the list is newest first and 0002 is at row
        ' 0. Moving the current cell fills the boxes from that row.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(1).Cells(0)
        Assert.Equal(년월 & "0001", ChildWin.TB도면번호.Text)
        Assert.Equal("SIROCCO", ChildWin.TB모델.Text)
        Assert.True(ChildWin.TB케이싱도면.Checked)

        ' The edit is saved against the drawing number and revision in the boxes, so only row
        ' 0001, revision 0, gets the new size.
        ChildWin.TB규격.Text = "#3"
        ChildWin.BT수정등록.PerformClick()
        Assert.Equal("#3", Rows(PROJECT_CNN(), "SELECT [규격] FROM [제작도면] WHERE [도면번호] = ?", 년월 & "0001").Rows(0)(0))
        ' A revision that no row has (as a failed 신규등록 leaves it in its box) saves nothing, and says so.
        ChildWin.TBREVISION.Text = "1"
        ChildWin.TB규격.Text = "#4"
        ChildWin.BT수정등록.PerformClick()
        Assert.Contains("저장하지 못했습니다", Boxes.Last)
        Assert.Equal("#3", Rows(PROJECT_CNN(), "SELECT [규격] FROM [제작도면] WHERE [도면번호] = ?", 년월 & "0001").Rows(0)(0))
        ' Revision 0 is put back so the delete below acts on a row that exists.
        ChildWin.TBREVISION.Text = "0"

        ' After the delete, one drawing is left, and it is 0001.
        ChildWin.BT도면삭제.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [도면번호] FROM [제작도면]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(년월 & "0001", T.Rows(0)(0))

        ' 도면선등록: the next two drawing numbers are registered ahead.
        ChildWin.TB도면선등록.Text = "2"
        ' One drawing plus two registered ahead gives three rows.
        ChildWin.도면선등록.PerformClick()
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT [도면번호] FROM [제작도면]").Rows.Count)
    End Sub

    ''' <summary>
    ''' The copy step, not the pick, fails here, and the row must not outlive that failure.
    ''' </summary>
    <Fact> Public Sub DrawingWhoseFileCannotBeCopiedIsNotRegistered()
        ' The picked file is gone by the time 신규등록 copies it: no row is kept.
        Dim Picked As String = Path.Combine(Folder, "picked.dwg")
        File.WriteAllText(Picked, "AutoCAD stand-in drawing")
        ' FileToChoose is set before TB도면선택 is clicked, so the pick finds the file; it is deleted
        ' only afterwards, so only the later copy fails.
        FileToChoose = Picked
        Dim ChildWin = Shown(New frm_DE_도면관리)
        ChildWin.TB도면선택.PerformClick()
        File.Delete(Picked)
        ChildWin.BT신규등록.PerformClick()
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [제작도면]").Rows.Count)
    End Sub

    ''' <summary>
    ''' Two drawings are of this month and one is numbered 9901..., outside it, so the opening list
    ''' and a search list different rows.
    ''' </summary>
    <Fact> Public Sub DrawingSearchShowsThisMonthAndFindsByEveryCondition()
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [규격], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, ?, 0, 0, 1, 0, 0, 0, 0, 0)"
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO", "#3")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "다라상사", "TURBO", "#3")
        Execute(PROJECT_CNN(), 도면, "99010001", "가나상사", "TURBO", "#5")
        ' Opened by no menu entry or form: made as the register's own form is.
        Dim ChildWin = Shown(New frm_DE_도면검색)
        ' Only this month's two drawings are listed when the form opens.
        Assert.Equal(2, ChildWin.DataGridView.RowCount)

        ChildWin.TB거래처_검색.Text = "가나"
        ChildWin.TB모델검색.Text = "TURBO"
        ' Without AND the conditions are ORed. Customer 가나 matches 0001 and 99010001, and model
        ' TURBO matches 0002 and 99010001, which gives three distinct rows.
        ChildWin.bt검색.PerformClick()
        Assert.Equal(3, ChildWin.DataGridView.RowCount)
        ChildWin.cbAND검색.Checked = True
        ' With AND, only 99010001 has both the customer and the model.
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        Assert.Equal("99010001", ChildWin.DataGridView.Item(0, 0).Value)
        Assert.True(ChildWin.REVISION_ADD_SAVE.Enabled)
        ' 도면등록 hands the picked drawing's number to the caller and closes.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ' Setting CurrentCell raises no CellContentClick, so the grid's protected
        ' OnCellContentClick is invoked by reflection, as a user's click on cell (0, 0) would
        ' raise it.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ChildWin.DataGridView, {New DataGridViewCellEventArgs(0, 0)})
        ChildWin.도면등록.PerformClick()
        Assert.Equal("99010001", ChildWin.Result_DWGNO)
        ' After 도면등록 the form is hidden, and Result_DWGNO stays readable.
        Assert.False(ChildWin.Visible)
    End Sub

    <Fact> Public Sub StandardDrawingsGoUpAsOneZipAndComeBackUnpacked()
        ' STD_DWG\<fan type>\<size>\*.dwg, the tree the automatic drawings read.
        Directory.CreateDirectory(App_Path & "\STD_DWG\AFD\030")
        ' Named in upper case, as the standard drawing register files them.
        File.WriteAllText(App_Path & "\STD_DWG\AFD\030\AFDS030S.DWG", "AutoCAD stand-in drawing")
        ' Served receives the FTP server's root folder, so the test can find what the upload
        ' wrote.
        Dim Served As String = Nothing
        ' The Using block stops the FTP server when the upload is done, before the download half
        ' needs only the web server.
        Using StartFtpServer("upload_user", "<FTP_PASSWORD>", Served)
            Dim Upload = Shown(New frm_DE_표준도면업로드)
            Upload.ListBoxFan.SelectedIndex = 0
            ' Picking the first fan type and clicking CMD_DOWN uploads that type's tree as one
            ' archive.
            Upload.CMD_DOWN.PerformClick()
        End Using
        Dim Zip As String = Path.Combine(Served, "DORRIVIO", "_STD_DWG", "GS_DWG_AF.ZIP")
        Assert.True(File.Exists(Zip))

        ' The download page serves that archive; the drawings come back unpacked into the same tree.
        Directory.Delete(App_Path & "\STD_DWG", True)
        Dim Site As String = Path.Combine(Folder, "www")
        Directory.CreateDirectory(Path.Combine(Site, "PGSystem"))
        ' The archive is copied to the place under the web root where the download page serves it.
        File.Copy(Zip, Path.Combine(Site, "PGSystem", "GS_DWG_AF.ZIP"))
        ' The download page's web server: python3's http.server on port 80 of this machine, where the program's host names resolve.
        Dim Http = StartServer(String.Format("-m http.server 80 --bind 127.0.0.1 --directory ""{0}""", Site), 80)
        ' Try/Finally kills the web server even when an assertion fails, so port 80 is free for
        ' the next test that needs it.
        Try
            ' Opened by no menu entry (표준도면다운받기 opens the download page in a browser).
            Dim Download = Shown(New frm_CO_표준도면다운로드)
            Download.ListBoxFan.SetSelected(0, True)
            ' The second folder of the list, D:\(주)샘플산업\STD_DWG, leaves the program's folder alone.
            Download.ListBoxDIR.SelectedIndex = 1
            Download.CMD_DOWN.PerformClick()
            ' The download into the second folder must not recreate the tree beside the program.
            Assert.False(Directory.Exists(App_Path & "\STD_DWG"))
            Download.ListBoxDIR.SelectedIndex = 0
            ' Index 0 is the program's own folder; this second download is the one the last
            ' assertion reads.
            Download.CMD_DOWN.PerformClick()
        Finally
            Http.Kill()
            Http.WaitForExit()
        End Try
        ' The same text after upload, archive and unpack shows that the round trip loses nothing.
        Assert.Equal("AutoCAD stand-in drawing", File.ReadAllText(App_Path & "\STD_DWG\AFD\030\AFDS030S.DWG"))
    End Sub

    <Fact> Public Sub StandardDrawingDownloadWithNoFanTypeChosenAsksNothing()
        ' With no fan type selected, CMD_DOWN must return without raising any message box; Boxes
        ' collects every box shown.
        Press(Shown(New frm_CO_표준도면다운로드), "CMD_DOWN")
        Assert.Empty(Boxes)
    End Sub

    <Fact> Public Sub StandardDrawingFolderIsRegisteredUploadedAndDownloaded()
        ' A standard drawing's name is its codes: fan SRC, drive D, make S, size 020, material S,
        ' frame F100, outlet 03, motor side L, isolator 1.
        _GS_DATA_Define.Application_Dir = Folder & "\picked"
        ' Application_Dir is the folder the register reads drawings from, with one subfolder per
        ' fan type.
        Directory.CreateDirectory(Application_Dir & "\SRC")
        ' The file is named in lower case; the register stores and uploads it under its upper-case
        ' name.
        File.WriteAllText(Application_Dir & "\SRC\srcds020sf10003l1.DWG", "AutoCAD stand-in drawing")
        Dim Served As String = Nothing
        Using StartFtpServer("drawing_user", "<FTP_PASSWORD>", Served)
            Dim ChildWin = Shown(New frm_DE_표준도면등록)
            ' The library folder is set after the form is shown, so the copy lands under the test
            ' folder.
            ChildWin.App_Path_STD_DWG = Folder & "\library"
            ChildWin.FAN_TYPE_SEARCH.Text = "SRC"
            ' The folder upload zips each drawing, sends it to the FTP server, copies it into the
            ' library and records its codes.
            ChildWin.BT_STD_DWG_UPLOAD_FOLDER.PerformClick()
            ' A real ZIP of the drawing (its local file header).
            Assert.Equal("PK", File.ReadAllText(Path.Combine(Served, "DORRIVIO", "STD_DWG", "SRCDS020SF10003L1.ZIP")).Substring(0, 2))
            ' Inside the library the drawing is filed as fan type, then size (SRC, then 020), and
            ' its name is in upper case.
            Assert.True(File.Exists(Folder & "\library\SRC\020\SRCDS020SF10003L1.DWG"))
            Dim T = Rows(CNN_IDC(), "SELECT [송풍기], [크기], [출구방향], [방진재종류] FROM [FAN_STD_DWG_T] WHERE [STD_DWG_NAME] = 'SRCDS020SF10003L1.DWG'")
            ' Fan, size, outlet and isolator come back as the codes read from the name: SRC, 020,
            ' 03 and 1.
            Assert.Equal(New Object() {"SRC", "020", "03", "1"}, T.Rows(0).ItemArray)
            ' Written to the IDC server and to the program's own, listed (from the IDC server) once.
            Assert.Equal(1, ChildWin.GRID_DATA_T.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            Assert.Equal("SRCDS020SF10003L1.DWG", ChildWin.GRID_DATA_T.Rows(0).Cells("STD_DWG_NAME").Value)

            ' The download acts on the selected grid row, not on the current cell.
            ChildWin.GRID_DATA_T.Rows(0).Selected = True
            ChildWin.BT_STD_DWG_DOWNLOAD.PerformClick()
        End Using
        ' Searching all subfolders keeps the test independent of the folder layout the download
        ' picks. Single() also fails if the drawing was written twice.
        Dim Downloaded = Directory.GetFiles(App_Path & "\STD_DWG", "SRCDS020SF10003L1.DWG", SearchOption.AllDirectories)
        Assert.Equal("AutoCAD stand-in drawing", File.ReadAllText(Downloaded.Single()))
    End Sub

    ''' <summary>
    ''' The copy form takes a registered drawing's content into a new drawing row with a fresh
    ''' number.
    ''' </summary>
    <Fact> Public Sub DrawingContentIsCopiedAsANewRowWithTheNextNumber()
        Const 도면 As String = "INSERT INTO [제작도면] ([도면번호], [REVISION], [거래처], [모델], [규격], [풍량], [방진], [IVD], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면]) VALUES (?, 0, ?, ?, ?, '300', 1, 0, 1, 0, 0, 0, 0, 0)"
        Execute(PROJECT_CNN(), 도면, 년월 & "0001", "가나상사", "SIROCCO", "#3")
        Execute(PROJECT_CNN(), 도면, 년월 & "0002", "가나상사", "TURBO", "#5")
        ' The numbering table starts at 5 for kind '2', prefix 'P'; the copy must move that
        ' counter on by one.
        Execute(PROJECT_CNN(), "INSERT INTO [번호관리] ([구분], [접두], [번호]) VALUES ('2', 'P', 5)")
        ' Opened from the drawing register's button.
        Dim Register = Shown(New frm_DE_도면관리)
        ' The button opens the copy form itself and returns no reference to it, so the form is
        ' found among the open forms.
        Register.BT_DWG_COPY.PerformClick()
        Dim ChildWin = Application.OpenForms.OfType(Of frm_DE_도면내용복사)().Single()
        ' Added to Opened so it is tracked like the forms opened through Shown.
        Opened.Add(ChildWin)
        ChildWin.TB거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(2, ChildWin.DataGridViewOrg.RowCount)
        ' With CB_PROJECT checked, the copy goes into the project drawing table the register
        ' reads.
        ChildWin.CB_PROJECT.Checked = True
        ChildWin.DataGridViewOrg.CurrentCell = ChildWin.DataGridViewOrg.Rows(1).Cells(0) ' newest first: 0001

        ' The grid grows from two to three rows, since the copy is listed with the originals.
        ChildWin.BT_COPY_DWG.PerformClick()
        Assert.Equal(3, ChildWin.DataGridViewOrg.RowCount)
        ' A new drawing: the register's next number, revision 0, listed by the register.
        Dim T = Rows(PROJECT_CNN(), "SELECT [거래처], [모델], [규격], [풍량], [방진] FROM [제작도면] WHERE [도면번호] = ? AND [REVISION] = 0", 년월 & "0003")
        ' The copy is numbered 0003, one past the two drawings already in this month. It carries
        ' the source's customer, model, size, air volume and isolator; the isolator reads back as
        ' a Long, hence 1L.
        Assert.Equal(New Object() {"가나상사", "SIROCCO", "#3", "300", 1L}, T.Rows(0).ItemArray)
        ' The counter reads back as a Double, so 5 becomes 6.0.
        Assert.Equal(6.0, Rows(PROJECT_CNN(), "SELECT [번호] FROM [번호관리]").Rows(0)(0))
        Register.bt검색.PerformClick()
        ' A fresh search on the register also lists the copy, so it was written where the register
        ' looks.
        Assert.Equal(3, Register.DataGridView.RowCount)
    End Sub

    <Fact> Public Sub TechnicalRequestIsRegisteredUnderANewNumberAndFoundBySearch()
        Execute(PROJECT_CNN(), "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [발주처], [현장명]) VALUES ('26120101', '00', '다라상사', '현장B')")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        ' Clicking 신규등록 with the boxes still empty saves nothing, and the table keeps its one row.
        ChildWin.BT신규등록.PerformClick()
        Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [__기술의뢰서_T]").Rows.Count)
        ' A request shown before (its revision 03) is registered as a new one.
        ChildWin.TB_REVISION.Text = "03"
        ChildWin.CB작성자.Text = "김영업"
        ChildWin.Cb발주처.Text = "가나상사"
        ChildWin.Cb원청사.Text = "가나상사"
        ChildWin.TB현장명.Text = "현장A"
        ChildWin.BT신규등록.PerformClick()
        ' A new request number begins with today's yyMMdd.
        Assert.StartsWith(Format(Today, "yyMMdd"), ChildWin.TB접수번호.Text)
        ' No contact picked: the contact's phone and e-mail stay empty.
        Dim T = Rows(PROJECT_CNN(), "SELECT [REVISION], [발주처], [고객연락처], [고객이메일_원청] FROM [__기술의뢰서_T] WHERE [접수번호] = ?", ChildWin.TB접수번호.Text)
        ' The revision is reset to "00" although the box held "03". Contact phone and e-mail are
        ' saved as empty strings, not as nulls.
        Assert.Equal(New Object() {"00", "가나상사", "", ""}, T.Rows(0).ItemArray)

        ChildWin.Cb거래처_검색.Text = "가나"
        ' Only the customer condition is filled, so only the new request (가나상사) is found.
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        Assert.Equal("가나상사", ChildWin.DataGridView.Rows(0).Cells("발주처").Value)
        ChildWin.TB현장명검색.Text = "현장B"
        ' The conditions are ORed: the customer finds the new request and the site 현장B finds the
        ' seeded one, two rows in all.
        ChildWin.bt검색.PerformClick()
        Assert.Equal(2, ChildWin.DataGridView.RowCount)
        ChildWin.cbAND검색.Checked = True
        ' With AND, no request has both that customer and that site.
        ChildWin.bt검색.PerformClick()
        Assert.Equal(0, ChildWin.DataGridView.RowCount)

        ' 화면정리 empties the entry boxes, including the request number that decides whether a save
        ' updates or adds.
        ChildWin.화면정리.PerformClick()
        Assert.Equal("", ChildWin.TB접수번호.Text)
        Assert.Equal("", ChildWin.TB현장명.Text)
    End Sub

    ''' <summary>
    ''' An attachment is first listed as pending, then saved into a folder per request, then deleted
    ''' from disk, list and table.
    ''' </summary>
    <Fact> Public Sub TechnicalRequestAttachmentsAreAddedSavedAndDeleted()
        Execute(PROJECT_CNN(), "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [발주처], [현장명]) VALUES ('26120101', '00', '가나상사', '현장A')")
        Dim Attached As String = Path.Combine(Folder, "사양서.txt")
        File.WriteAllText(Attached, "사양")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        ' A click on the request's row, as the grid raises it.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ' Setting CurrentCell raises no CellClick, so the protected OnCellClick is invoked by
        ' reflection, and the boxes are filled from row 0.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ChildWin.DataGridView, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal("26120101", ChildWin.TB접수번호.Text)
        Assert.Equal("현장A", ChildWin.TB현장명.Text)

        FileToChoose = Attached
        ChildWin.BT_첨부화일추가.PerformClick()
        ' Until saved, a file is listed with its position and a "New File =>" marker in front of
        ' its name.
        Assert.Equal("1 New File => 사양서.txt", ChildWin.LB_첨부화일.Items(0))
        ChildWin.BT_첨부화일저장.PerformClick()
        ' The folder is DOC\기술의뢰서, then the first four characters of the request number, then the
        ' number and revision joined by an underscore.
        Dim Saved As String = App_Path & "\DOC\기술의뢰서\2612\26120101_00\사양서.txt"
        Assert.Equal("사양", File.ReadAllText(Saved))
        ' After the save, the entry shows only the file name and has one row in the attachment
        ' table.
        Assert.Equal("사양서.txt", ChildWin.LB_첨부화일.Items(0))
        Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [__기술의뢰서_FILE_T] WHERE [접수번호] = '26120101'").Rows.Count)

        ChildWin.LB_첨부화일.SelectedIndex = 0
        ' Deleting the selected entry removes the stored file, the list entry and the table row
        ' together.
        ChildWin.BT_첨부화일삭제.PerformClick()
        Assert.False(File.Exists(Saved))
        Assert.Equal(0, ChildWin.LB_첨부화일.Items.Count)
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [__기술의뢰서_FILE_T]").Rows.Count)
    End Sub

    <Fact> Public Sub TechnicalRequestOpensItsQuotationAndItsOrder()
        ' Orders go through CNN(), not PROJECT_CNN(), because the order form reads them from
        ' there.
        Execute(CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [접수일], [요청납기]) VALUES ('26120005', '가나상사', '현장A', '20261201', '20261231')")
        Execute(CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [접수일], [요청납기]) VALUES ('26120006', '다라상사', '현장B', '20261202', '20261231')")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        ChildWin.TB견적서번호.Text = "2612"
        ' The quotation form is opened with the typed number already in its search box.
        ChildWin.BT_견적서열기.PerformClick()
        Dim Quotation = Application.OpenForms.OfType(Of frm_SA_견적서관리)().Single()
        Opened.Add(Quotation)
        Assert.Equal("2612", Quotation.TB견적서번호검색.Text)

        ChildWin.TB_주문서번호.Text = "26120006"
        ' The order form opens with the given order number searched, so only that order is listed.
        ChildWin.BT_주문서열기.PerformClick()
        Dim Order = Application.OpenForms.OfType(Of frm_SA_주문서관리)().Single()
        Opened.Add(Order)
        Assert.Equal(1, Order.DataGridView.RowCount)
        Assert.Equal("다라상사", Order.DataGridView.Rows(0).Cells("발주처").Value)
    End Sub

    ''' <summary>
    ''' Choosing the prime contractor fills its contact list and copies the chosen contact's details
    ''' into the boxes.
    ''' </summary>
    <Fact> Public Sub TechnicalRequestShowsThePrimeContractorsContact()
        For Each 거래처 As String In {"대한공조", "한빛건설"}
            ' Customers are offered from the project info rows of the current user; the & "" turns
            ' a missing user ID into an empty string.
            Execute(PROJECT_CNN(), "INSERT INTO [_PrjInfo] ([USER_ID], [Customer]) VALUES (?, ?)", USER_INFO.USER_ID & "", 거래처)
        Next
        Execute(CNN(), "INSERT INTO [담당자] ([거래처명], [담당자명], [직급], [부서명], [전화번호1], [HP], [메일주소]) VALUES ('대한공조', '최원청', '과장', '설비팀', '02-555-1234', '010-1111-2222', 'choi@daehan.example')")
        Execute(CNN(), "INSERT INTO [담당자] ([거래처명], [담당자명], [직급]) VALUES ('한빛건설', '박발주', '부장')")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        ChildWin.Cb원청사.SelectedItem = "대한공조"
        ' Only the contractor's own contact is offered, not the other customer's.
        Assert.Equal({"최원청"}, ChildWin.Cb고객명_원청.Items.Cast(Of String)())
        Assert.Equal({"02-555-1234", "010-1111-2222", "choi@daehan.example", "설비팀", "과장"},
                     {ChildWin.TB고객연락처_원청.Text, ChildWin.TBHP_원청.Text, ChildWin.TB고객이메일_원청.Text, ChildWin.TB고객부서_원청.Text, ChildWin.TB직급_원청.Text})
    End Sub

    <Fact> Public Sub WeeklyReportListsLastWeeksDrawingsAndCountsThemByDesigner()
        Dim ChildWin = Shown(New frm_DE_주간업무)
        ' The search range is built from the reference day: that day, six days later and thirteen
        ' days later, each as yyyyMMdd.
        ChildWin.GIJUN_DATE.Value = New Date(2026, 11, 30)
        Assert.Equal("20261130 - 20261206 - 20261213", ChildWin.SEARCH_DATE.Text)
        Const 의뢰 As String = "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [담당자], [작성일자], [발주처], [현장명], [구분], [도면번호]) VALUES (?, '00', ?, ?, '가나상사', '현장A', '승인도', ?)"
        ' Five requests are written: on days 0 and 2 for the first designer, on days 6 and 7 for
        ' the second, and on day 3 for the third, which has no drawing number.
        Execute(PROJECT_CNN(), 의뢰, "26113001", "김설계", "20261130", "26110001")
        Execute(PROJECT_CNN(), 의뢰, "26120201", "김설계", "20261202", "26120001")
        Execute(PROJECT_CNN(), 의뢰, "26120601", "이설계", "20261206", "26120002")
        Execute(PROJECT_CNN(), 의뢰, "26120701", "이설계", "20261207", "26120003")
        Execute(PROJECT_CNN(), 의뢰, "26120301", "박설계", "20261203", "")

        ChildWin.bt검색.PerformClick()
        ' The drawings of days 0, 2 and 6 are listed. Day 7 lies past the first week, and the
        ' day-3 request has an empty drawing number.
        Assert.Equal(3, ChildWin.DataGridView_DWG.RowCount)
        Dim 건수 = ChildWin.DataGridView_DWG_SUM.Rows.Cast(Of DataGridViewRow)().Select(Function(R) R.Cells("담당자").Value & "=" & R.Cells("건수").Value)
        ' The sums count the listed drawings per designer, 2 and 1, in that order; the designer
        ' with no drawing gets no row.
        Assert.Equal(New String() {"김설계=2", "이설계=1"}, 건수.ToArray())
    End Sub

    ''' <summary>
    ''' Four requests fall on days 0, 2, 8 and 15 from the reference day; only the day-0 one has a
    ''' finish date.
    ''' </summary>
    <Fact> Public Sub WeeklyReportExportsTheTechnicalRequestsOfLastAndThisWeek()
        Dim ChildWin = Shown(New frm_DE_주간업무)
        ChildWin.GIJUN_DATE.Value = New Date(2026, 11, 30)
        Const 의뢰 As String = "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [작성자], [담당자], [작성일자], [업체명], [현장명], [구분], [처리완료일자]) VALUES (?, '00', ?, ?, ?, ?, ?, '승인도', ?)"
        Execute(PROJECT_CNN(), 의뢰, "26113001", "김영업", "이설계", "20261130", "가나상사", "현장A", "20261201")
        Execute(PROJECT_CNN(), 의뢰, "26120201", "김영업", "이설계", "20261202", "다라상사", "현장B", "")
        Execute(PROJECT_CNN(), 의뢰, "26120801", "최영업", "박설계", "20261208", "마바상사", "현장C", "")
        Execute(PROJECT_CNN(), 의뢰, "26121501", "최영업", "박설계", "20261215", "사아상사", "현장D", "")

        ChildWin.bt검색.PerformClick()
        ' Days 0, 2 and 8 fall within the two weeks up to day 13, and day 15 falls outside.
        Assert.Equal(3, ChildWin.DELVELOPE_LIST.RowCount)
        ChildWin.BT_EXCELL.PerformClick()
        ' The exported workbook is reached through the form's private ExcelApp field. Reading it
        ' as Object makes every Sheets and Cells call below late-bound.
        Dim Book As Object = ChildWin.GetType.GetField("ExcelApp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ChildWin).ActiveWorkbook
        ' Last week's by person with kind and date, this week's by person.
        Assert.Equal({"이설계", "[승인도] [11/30] 가나상사[현장A]", "[승인도] [12/02] 다라상사[현장B]"}, {Book.Sheets("요약").Cells(3, 2).Value, Book.Sheets("요약").Cells(4, 3).Value, Book.Sheets("요약").Cells(5, 3).Value})
        ' This week's entries show only the company and site, with no kind or date.
        Assert.Equal({"박설계", "마바상사[현장C]"}, {Book.Sheets("요약").Cells(11, 2).Value, Book.Sheets("요약").Cells(12, 3).Value})
        ' The list sheet gives the day-8 request's date as yyMMdd in its fourth column.
        Assert.Equal("261208", Book.Sheets("전주-금주 리스트").Cells(3, 4).Value)
        ' By salesperson: last week's requests, those done, this week's, last week's not done.
        Dim 현황 As Object = Book.Sheets("기술의뢰서 현황")
        ' The first salesperson had two requests last week, one of them done, none this week, and
        ' one still open.
        Assert.Equal({"김영업", "2", "1", "0", "1"}, Enumerable.Range(1, 5).Select(Function(C) 현황.Cells(5, C).Value.ToString))
        ' The second salesperson had only the day-8 request, so just the this-week count is 1; the
        ' day-15 one lies outside the range.
        Assert.Equal({"최영업", "0", "0", "1", "0"}, Enumerable.Range(1, 5).Select(Function(C) 현황.Cells(6, C).Value.ToString))
    End Sub

    <Fact> Public Sub OrderDrawingIsAskedForAgain()
        ' An order with one line (150 CMM at 50 mmAq), its drawing number given and its drawing made once.
        Execute(CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [작성자], [접수일], [요청납기]) VALUES ('26120010', '가나상사', '현장A', '김영업', '20261201', '20261231')")
        Execute(CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [풍량], [정압], [온도], [P], [V], [HZ], [단가], [주문취소]) VALUES ('26120010', '1', 'SIROCCO', 1, '150', '50', '20', '3', '380', '60', 1000000, 0)")
        ' The master row starts with 자동생성 at 2, so a change to 1 can only come from the menu item.
        Execute(CNN(), "INSERT INTO [_AUTO_주문서_DWG_MASTER_T] ([주문서번호], [설계담당자], [작성일], [도면수량], [자동생성], [시트생성]) VALUES ('26120010', '김설계', '20261201', 1, 2, 0)")
        Execute(CNN(), "INSERT INTO [_AUTO_주문서_DWG_LIST_T] ([주문서번호], [NO], [도면번호], [장비번호], [표준도면], [자동생성], [FanName], [FanDName], [FanAsmName], [FAN_NO]) VALUES ('26120010', '1', '26120001', 'EF-1', 'SRC  050 000', 0, 'SIROCCO', '편흡입', '전동기분리형', 1)")

        Dim ChildWin = Shown(New _ObnoNia.frm_DE_도면자동생성_주문서)
        ' Part of the author's name finds the order.
        ChildWin.Cb담당자검색_1.Text = "영업"
        ' Searching on part of the author's name is enough to load the order.
        ChildWin.BT_자동생성검색.PerformClick()
        Assert.Equal("26120010", ChildWin.LA_주문서번호.Text)
        ChildWin.TB주문서번호검색_1.Text = "26120010"
        ' Searching by the full order number loads the same order.
        ChildWin.BT_자동생성검색.PerformClick()
        Assert.Equal("26120010", ChildWin.LA_주문서번호.Text)
        ChildWin.전체도면_재생성하기MenuItem.PerformClick()
        ' Asked for again: the main window's automatic run (AutoDrawingTests) takes it up.
        Assert.Equal(1L, Rows(CNN(), "SELECT [자동생성] FROM [_AUTO_주문서_DWG_MASTER_T]").Rows(0)(0))
    End Sub

    <Fact> Public Sub OrderDrawingWindowClosesWithAnOrderListed()
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처]) VALUES ('26120005', '가나상사')")
        Dim ChildWin = Shown(New _ObnoNia.frm_DE_도면자동생성_주문서)
        ' The second tab holds the order search and its grid.
        ChildWin.TabList.SelectedIndex = 1
        ChildWin.TB주문서번호검색.Text = "26120005"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ' Closing disposes the window and its grids (under Mono an exception there reaches only the message loop).
        ChildWin.Dispose()
    End Sub

    <Fact> Public Sub StandardDrawingsAreMovedToTheOriginAndGetTheirLimitsOnce()
        ' The library on this PC: STD_DWG beside the program.
        Dim Library As String = Application.StartupPath & "\STD_DWG"
        Dim Drawing As String = Library & "\SRC\050\SRC  050 00.DWG"
        Directory.CreateDirectory(Path.GetDirectoryName(Drawing))
        Try
            ' Two line records are written; together they span from (100,50) to (400,250).
            File.WriteAllText(Drawing, String.Join(vbLf, "AutoCAD stand-in drawing",
                "AcDbLine" & vbTab & "StartPoint=100,50,0" & vbTab & "EndPoint=400,250,0", "AcDbLine" & vbTab & "StartPoint=150,60,0" & vbTab & "EndPoint=200,80,0"))
            Dim ChildWin = Shown(New frm_DE_표준도면관리)
            ChildWin.CB_NOW_PC.Checked = True
            ChildWin.DWG_OPEN.PerformClick()
            Dim Saved() As String = File.ReadAllLines(Drawing)
            ' Moving by the lower corner brings it to the origin, so the extent becomes 300 by 200
            ' and the limits are set to 0,0 and 300,200.
            Assert.Contains(Saved, Function(L) L.Contains("MOVE all  100,50 0,0"))
            Assert.Contains(Saved, Function(L) L.Contains("LIMITS 0,0 300,200"))
            ' Each processed drawing is recorded with its full path; a null ERR_TEXT means it went
            ' through without error.
            Dim Done = Rows(PROJECT_CNN(), "SELECT [도면명], [ERR_TEXT] FROM [__LIMIT_PROCESS]")
            Assert.Equal(Path.GetFullPath(Drawing), Path.GetFullPath(Done.Rows(0)(0)))
            Assert.Equal(DBNull.Value, Done.Rows(0)(1))

            ' The next run (the list of drawings done is read when the form opens) leaves it alone.
            Dim NextRun = Shown(New frm_DE_표준도면관리)
            NextRun.CB_NOW_PC.Checked = True
            NextRun.DWG_OPEN.PerformClick()
            ' Because the second form read the record when it opened, the drawing is skipped, and
            ' there is still one row.
            Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [__LIMIT_PROCESS]").Rows.Count)
        Finally
            Directory.Delete(Library, True)
        End Try
    End Sub

    <Fact> Public Sub NsDesignTakesTheCurveOfItsSpecificSpeedAndIsRegistered()
        ' Two curve rows split specific speed at 50, and each carries its own head factor,
        ' efficiency and safety factor.
        Execute(CNN(), "INSERT INTO [NS_CURVE_T] (NS_CURVE_TYPE, NS_MIN, NS_MAX, PSI, EFF, 안전율) VALUES ('NS-LOW', 0, 50, 0.9, 0.6, 1.1)")
        Execute(CNN(), "INSERT INTO [NS_CURVE_T] (NS_CURVE_TYPE, NS_MIN, NS_MAX, PSI, EFF, 안전율) VALUES ('NS-HIGH', 50, 100000, 1.0, 0.7, 1.15)")
        ' The motor table has one row, 11 kW, and the chosen motor comes from it.
        Execute(CNN(), "INSERT INTO [모터HP] (DATA, MODEL, KW) VALUES (15, 11, 11)")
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
        ' BT출력 works out the design and stores its values in _DESIGN_FAN_REC, which the assertions
        ' below read.
        ChildWin.BT출력.PerformClick()
        ' Ns = 1750 x sqrt(300 / 60) / Ht^0.75, far above 50: only the high curve fits.
        Assert.Equal("NS-HIGH", ChildWin.NS_CURVE_TYPE.Text)
        Assert.Equal(0.7, _DESIGN_FAN_REC.I36)
        ' The chosen curve's safety factor 1.15 replaces the 1.1 typed in the box.
        Assert.Equal(1.15, _DESIGN_FAN_REC.안전율)
        ' Shaft power 300 x 100 / 6120 / 0.7 x 1.15 = 8.05 kW: the first motor rating above it.
        Assert.Equal(11.0, _DESIGN_FAN_REC.KW)

        ChildWin.BT신규등록.PerformClick()
        ' Saving writes one design row that carries the chosen curve type.
        Dim T = Rows(PROJECT_CNN(), "SELECT [거래처], [NS_CURVE_TYPE], [NS_CURVE_TYPE_LIST] FROM [_NS_DESIGN_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("가나상사", T.Rows(0)("거래처"))
        Assert.Equal("NS-HIGH", T.Rows(0)("NS_CURVE_TYPE"))
    End Sub

    <Fact> Public Sub NsDesignSheetWithEmptyBoxesIsListedAndFoundAgain()
        Dim ChildWin = Shown(New frm_DE_NS_DESIGN)
        ChildWin.거래처.Text = "가나상사"
        ChildWin.현장명.Text = "현장A"
        ChildWin.풍량.Text = ""
        ' The air volume box is left empty, and the sheet must still save.
        ChildWin.BT신규등록.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ChildWin.화면정리.PerformClick()
        ChildWin.Cb거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        ' After 화면정리, a search by part of the customer name finds the saved sheet and fills the
        ' boxes from it.
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        Assert.Equal("현장A", ChildWin.현장명.Text)
        ' The empty air volume comes back as 0.
        Assert.Equal("0", ChildWin.풍량.Text)
    End Sub

    <Fact> Public Sub TechnicalRequestIsFinishedAndAsksForItsDrawings()
        Execute(PROJECT_CNN(), "INSERT INTO [__기술의뢰서_T] ([접수번호], [REVISION], [발주처], [현장명], [견적서번호]) VALUES ('26120101', '00', '가나상사', '현장A', '2612')")
        Execute(CNN(), "INSERT INTO [견적서관리_자동검색_T] ([견적서번호], [Revision], [LINE_NO], [자동생성]) VALUES ('2612', '0', 1, 0)")
        Dim ChildWin = Shown(New frm_DE_기술의뢰서관리)
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ChildWin.TB접수번호.Text = "26120101"
        ChildWin.TB_REVISION.Text = "00"
        ChildWin.Cb발주처.Text = "가나상사"
        ChildWin.TB현장명.Text = "현장A"
        ChildWin.TB견적서번호.Text = "2612"

        ' Finishing stamps today's date, as yyyyMMdd, on the request with the number in the box.
        ChildWin.BT_처리완료.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [처리완료일자], [발주처] FROM [__기술의뢰서_T] WHERE [접수번호] = '26120101'")
        Assert.Equal(Format(Today, "yyyyMMdd"), T.Rows(0)("처리완료일자"))

        ' "2612-01" is revision 01 of quotation 2612, which has no searched lines: nothing is asked; "2612" is its revision 0.
        ChildWin.TB견적서번호.Text = "2612-01"
        ' The quotation number is split at the dash into number and revision, and the seeded
        ' search row is revision 0.
        ChildWin.BT_자동생성요청.PerformClick()
        Assert.Equal(0L, CLng(Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0)))
        ChildWin.TB견적서번호.Text = "2612"
        ChildWin.BT_자동생성요청.PerformClick()
        ' With no dash the revision is 0, so the row matches and its flag is set to 1. CLng evens
        ' out the column's numeric type.
        Assert.Equal(1L, CLng(Rows(CNN(), "SELECT [자동생성] FROM [견적서관리_자동검색_T]").Rows(0)(0)))
    End Sub

    <Fact> Public Sub LoadListIsRegisteredWithItsSheetColumnsAndFoundByItsCustomer()
        Dim ChildWin = Shown(New frm_DE_LOAD_LIST)
        ChildWin.Cb발주처.Text = "가나상사"
        ChildWin.CB현장명.Text = "현장A"
        ' Registering with only customer and site saves one list row along with a default column
        ' map.
        ChildWin.BT신규등록.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [접수번호], [발주처], [EXCELL_PROPERTY] FROM [__LOAD_LIST_MASTER_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("가나상사", T.Rows(0)("발주처"))
        ' The map pairs each field with its sheet column, from EQUIPNO in A to 정압 in E.
        Assert.Equal("EQUIPNO,A,Model,B,ModelName,C,풍량,D,정압,E", T.Rows(0)("EXCELL_PROPERTY"))
        ChildWin.Cb거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)

        ' Site names separated by a comma and a space find only those sites.
        Const 목록 As String = "INSERT INTO [__LOAD_LIST_MASTER_T] ([접수번호], [발주처], [현장명]) VALUES (?, ?, ?)"
        Execute(PROJECT_CNN(), 목록, "26120001", "가나상사", "현장A")
        Execute(PROJECT_CNN(), 목록, "26120002", "다라상사", "현장B")
        ' The customer box is emptied, so only the list of sites decides the search, and one row
        ' is shown.
        ChildWin.Cb거래처_검색.Text = ""
        ChildWin.TB현장명검색.Text = "현장A, 현장C"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
    End Sub

End Class
