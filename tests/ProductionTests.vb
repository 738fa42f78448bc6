''' <summary>
''' The purchasing, production and document forms (part MA): each made as its menu entry (or the form
''' that opens it) makes it, filled, clicked, and read back from the catalog files through the
''' program's own connections. Message boxes are answered Yes/OK.
''' </summary>
Public Class ProductionTests
    Inherits FormTests

    ''' <summary>
    ''' Two-digit year then two-digit month, both taken once when the class loads. For example, a
    ''' year ending in 5 in month 3 gives "0503". Purchase order numbers below are this prefix plus
    ''' a four-digit serial, and the order form's own numbering is expected to match it.
    ''' </summary>
    Private Shared ReadOnly 년월 As String = Format(Now.Year Mod 100, "00") & Format(Now.Month, "00")

    ''' <summary>
    ''' Field initializers run before the constructor body, so the fresh "ma" database exists and
    ''' its folder is known when New runs. Tests also put the files the file dialog should pick into
    ''' this folder.
    ''' </summary>
    Private ReadOnly Folder As String = UseFreshDatabase("ma")

    Public Sub New()
        ' The program's folder is built on that same folder, so paths the forms derive from
        ' App_Path resolve inside this test's own copy.
        UseFreshProgramFolder(Folder)
        ' These shared records are cleared so that each test's forms start without a record held
        ' over from an earlier test.
        WORK_ITEM_T_REC = Nothing
        WORK_STOCK_T_REC = Nothing
    End Sub

    ''' <summary>
    ''' Reads ITEM_STOCK from the first matching stock row. If the item has no stock row, Rows(0)
    ''' throws, so asserting through this also proves the row exists.
    ''' </summary>
    Private Shared Function Stock(ByVal ITEM_CODE As String) As Long
        Return CLng(Rows(CNN(), "SELECT [ITEM_STOCK] FROM [WORK_STOCK_T] WHERE [ITEM_CODE] = ?", ITEM_CODE).Rows(0)(0))
    End Function

    <Fact> Public Sub MaterialGetsItsFirstStockAndIsBookedInAndOut()
        Execute(CNN(), "INSERT INTO [WORK_STORE_T] ([STORE_CODE]) VALUES ('원자재창고')")
        Execute(CNN(), "INSERT INTO [WORK_ITEM_T] ([ITEM_CODE], [ITEM_NAME], [ITEM_PRICE]) VALUES ('M-001', '볼트', 100)")
        Dim ChildWin = Shown(New frm_자재입출고관리)
        ChildWin.TB_ITEM_CODE.Text = "M-001"
        ChildWin.TB_ITEM_STOCK.Text = "10"
        ChildWin.TB_ITEM_SAFE_QTY.Text = "3"
        ' Booking the first stock of 10 (safe quantity 3) creates the stock row and lists the item
        ' once in the out grid.
        ChildWin.BT_ADD_STOCK.PerformClick()
        Assert.Equal(10L, Stock("M-001"))
        Assert.Equal(1, ChildWin.DataGridViewOUT.RowCount)

        ' A positive QTY books goods in: 10 + 5 = 15.
        ChildWin.DataGridViewOUT.Item(ChildWin.DataGridViewOUT.Columns("QTY").Index, 0).Value = 5
        ChildWin.BT_SAVE.PerformClick()
        Assert.Equal(15L, Stock("M-001"))
        ' A negative QTY books goods out: 15 + (-12) = 3. After saving, the grid's 재고수량 column
        ' shows the new stock.
        ChildWin.DataGridViewOUT.Item(ChildWin.DataGridViewOUT.Columns("QTY").Index, 0).Value = -12
        ChildWin.BT_SAVE.PerformClick()
        Assert.Equal(3L, Stock("M-001"))
        Assert.Equal("3", ChildWin.DataGridViewOUT.Item(ChildWin.DataGridViewOUT.Columns("재고수량").Index, 0).Value.ToString)
    End Sub

    <Fact> Public Sub StockBoardBooksTheEnteredQuantityAndPrice()
        Execute(CNN(), "INSERT INTO [WORK_ITEM_T] ([ITEM_CODE], [ITEM_NAME], [ITEM_PRICE]) VALUES ('M-001', '볼트', 1500)")
        ' The group's row holds 'CODE' in VALUE_00 and the item code in VALUE_01. This is how the
        ' board finds which items belong to the group.
        Execute(CNN(), "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO], [VALUE_00], [VALUE_01]) VALUES ('철물', 1, 'CODE', 'M-001')")
        Execute(CNN(), "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO]) VALUES ('모터', 1)")
        Execute(CNN(), "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO]) VALUES ('도장', 1)")
        Dim ChildWin = Shown(New frm_재고현황판)
        ' Selecting the group by its index loads its items into the grid. In the grid, VALUE_00 is
        ' the stock and VALUE_02 is the item's price.
        ChildWin.TB_CODE_NAME.SelectedIndex = ChildWin.TB_CODE_NAME.Items.IndexOf("철물")
        Dim GRID = ChildWin.DataGridView
        ' A new item starts with a stock record of 0 in the group's store.
        Assert.Equal(0L, Stock("M-001"))
        Assert.Equal("0", GRID.Item(GRID.Columns("VALUE_00").Index, 0).Value.ToString)
        Assert.Equal("1500", GRID.Item(GRID.Columns("VALUE_02").Index, 0).Value.ToString)

        ' VALUE_01 takes the quantity to book and VALUE_02 a new price. Starting from 0, booking 7
        ' leaves a stock of 7.
        GRID.Item(GRID.Columns("VALUE_01").Index, 0).Value = "7"
        GRID.Item(GRID.Columns("VALUE_02").Index, 0).Value = "1600"
        ChildWin.BT_SAVE.PerformClick()
        Assert.Equal(7L, Stock("M-001"))
        Assert.Equal(1600.0, CDbl(Rows(CNN(), "SELECT [ITEM_PRICE] FROM [WORK_ITEM_T]").Rows(0)(0)))
        Assert.Equal("7", GRID.Item(GRID.Columns("VALUE_00").Index, 0).Value.ToString)
        ' VALUE_03 is stock times price after saving: 7 × 1600 = 11200.
        Assert.Equal(11200.0, Val(GRID.Item(GRID.Columns("VALUE_03").Index, 0).Value.ToString))
    End Sub

    <Fact> Public Sub StockBoardWithOneGroupOpensOnIt()
        Execute(CNN(), "INSERT INTO [WORK_ITEM_T] ([ITEM_CODE], [ITEM_NAME], [ITEM_PRICE]) VALUES ('M-001', '볼트', 1500)")
        Execute(CNN(), "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO], [VALUE_00], [VALUE_01]) VALUES ('철물', 1, 'CODE', 'M-001')")
        ' With one group only, the board opens on it without any selection, so the price is there
        ' at once.
        Dim GRID = Shown(New frm_재고현황판).DataGridView
        Assert.Equal("1500", GRID.Item(GRID.Columns("VALUE_02").Index, 0).Value.ToString)
    End Sub

    <Fact> Public Sub ShippingRegisterFindsItsRowsAndDeletesOne()
        ' Two entries at 작업진행 0 and one at 3. All three site names contain "현장", so only the
        ' progress filter can keep the third one out.
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [작업지시서번호], [NO], [현장명], [작업진행]) VALUES ('S-1', 'W-1', '1', '현장A', 0)")
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [작업지시서번호], [NO], [현장명], [작업진행]) VALUES ('S-2', 'W-2', '1', '현장B', 0)")
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [작업지시서번호], [NO], [현장명], [작업진행]) VALUES ('S-3', 'W-3', '1', '현장C', 3)")
        Dim ChildWin = Shown(New frm_출고대장관리)
        ChildWin.TB현장명검색.Text = "현장"
        ChildWin.bt검색.PerformClick()
        ' The progress filter starts on 출고대장입력, so the shipped row stays out.
        Assert.Equal(2, ChildWin.DataGridView.RowCount)
        ' Moving the current cell fills the detail boxes from that row.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal("S-1", ChildWin.출고대장번호.Text)
        Assert.Equal("현장A", ChildWin.현장명.Text)

        ' Delete removes the current entry from the table and from the grid. ORDER BY 1 sorts the
        ' two that remain, so S-2 comes first.
        ChildWin.BT_DELETE.PerformClick()
        Dim T = Rows(CNN(), "SELECT [출고대장번호] FROM [WORKING_ORDER_T] ORDER BY 1")
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal("S-2", T.Rows(0)(0))
        Assert.Equal(1, ChildWin.DataGridView.RowCount)
    End Sub

    <Fact> Public Sub ClassTreeShowsAndSavesTheCodesUnderTheirParents()
        ' A top class A at level 1, and its child 01 at level 2. COMBI_CODE joins the parent and
        ' child codes, and COMBI_NAME joins their names with a hyphen.
        Execute(CNN(), "INSERT INTO [분류코드] (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR) VALUES ('', 'A', '도면', 1, 'A', '도면', 'D1')")
        Execute(CNN(), "INSERT INTO [분류코드] (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR) VALUES ('A', '01', '조립도', 2, 'A01', '도면-조립도', 'D2')")
        Dim ChildWin = Shown(New frm_분류등록)
        Dim Root = ChildWin.TreeView.Nodes(0)
        ' The tree has a root tagged "@@". Each class below it shows "name ( code )" and is tagged
        ' with its COMBI_CODE.
        Assert.Equal("@@", Root.Tag)
        Assert.Equal("도면 ( A )", Root.Nodes(0).Text)
        Assert.Equal("A01", Root.Nodes(0).Nodes(0).Tag)

        ' Selecting class A puts its code in lbP_CODE and binds its children (only 01 here) to the
        ' grid.
        ChildWin.TreeView.SelectedNode = Root.Nodes(0)
        Assert.Equal("A", ChildWin.lbP_CODE.Text)
        Dim Codes = CType(ChildWin.TableGrid.DataSource, DataTable)
        Assert.Equal(1, Codes.Rows.Count)
        Assert.Equal("01", Codes.Rows(0)("분류코드"))
        ' The grid shows them too (Mono's grid, bound anew).
        Assert.Equal(1, DataRows(ChildWin.TableGrid))

        ' A new code (a row of the grid's table, as its new-row line adds one) and a property name are saved.
        Codes.Rows.Add("02", "배치도", "")
        ' DataRows leaves out the new-row line, so the added code brings the count from 1 to 2.
        Assert.Equal(2, DataRows(ChildWin.TableGrid))
        ChildWin.tbBOX01.Text = "작성자"
        ' Saving gives the new code 02 under A the COMBI_CODE "A" + "02" = "A02" and the
        ' COMBI_NAME "도면" + "-" + "배치도".
        ChildWin.btSAVE.PerformClick()
        Dim T = Rows(CNN(), "SELECT [C_CODE], [COMBI_CODE], [COMBI_NAME] FROM [분류코드] WHERE [P_CODE] = 'A' ORDER BY 1")
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal("A02", T.Rows(1)("COMBI_CODE"))
        Assert.Equal("도면-배치도", T.Rows(1)("COMBI_NAME"))
        ' Property names are kept per parent code in 폼목속성.
        Assert.Equal("작성자", Rows(CNN(), "SELECT [PROP1] FROM [폼목속성] WHERE [P_CODE] = 'A'").Rows(0)(0))
        ' A top class copies the names of the top level, stored under '-'.
        Execute(CNN(), "INSERT INTO [폼목속성] (P_CODE, PROP1) VALUES ('-', '분류자')")
        ' Button1 on a top class fills the property boxes from the names stored under '-'.
        ChildWin.TreeView.SelectedNode = ChildWin.TreeView.Nodes(0).Nodes(0)
        ChildWin.Button1.PerformClick()
        Assert.Equal("분류자", ChildWin.tbBOX01.Text)
    End Sub

    <Fact> Public Sub SupplierIsSavedWithItsContacts()
        ' Written where the form writes them (CNN); it reads them through PROJECT_CNN.
        Execute(CNN(), "INSERT INTO [__구매_거래처_T] ([거래처], [발주품목]) VALUES ('다라철강', '철판')")
        Execute(CNN(), "INSERT INTO [__구매_거래처_담당자_T] ([거래처], [담당자]) VALUES ('다라철강', '이과장')")
        Dim ChildWin = Shown(New _ObnoNia.frm_MA_발주거래처관리)
        ' Picking a supplier row loads that supplier's contacts into the lower grid.
        ChildWin.DataGridView거래처.CurrentCell = ChildWin.DataGridView거래처.Rows(0).Cells(0)
        Assert.Equal(1, DataRows(ChildWin.DataGridView담당자))
        Assert.Equal("이과장", ChildWin.DataGridView담당자.Item(ChildWin.DataGridView담당자.Columns("담당자").Index, 0).Value)

        ' A new supplier. (Mono's grid doesn't show a row added to its contacts' table, so none is typed here.)
        ChildWin.BT_CLEAR.PerformClick()
        ChildWin.TB_거래처.Text = "가나금속"
        ChildWin.TB_발주품목.Text = "모타"
        ChildWin.BT_SAVE.PerformClick()
        ' ORDER BY 1 sorts the new supplier before the existing one, so row 0 is the one just
        ' saved.
        Dim T = Rows(CNN(), "SELECT [거래처], [발주품목] FROM [__구매_거래처_T] ORDER BY 1")
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal("모타", T.Rows(0)("발주품목"))
        Assert.Equal(2, DataRows(ChildWin.DataGridView거래처))
        ' Each supplier picked shows its own contacts.
        ChildWin.DataGridView거래처.CurrentCell = ChildWin.DataGridView거래처.Rows(0).Cells(0)
        Assert.Equal(0, DataRows(ChildWin.DataGridView담당자))
        ChildWin.DataGridView거래처.CurrentCell = ChildWin.DataGridView거래처.Rows(1).Cells(0)
        Assert.Equal(1, DataRows(ChildWin.DataGridView담당자))
    End Sub


    ''' <summary>
    ''' Two open orders with an empty REVISION, written through PROJECT_CNN with parameters in the
    ''' order number, supplier, item. Only order 0001 gets a line: 10 ordered, 3 already received.
    ''' </summary>
    Private Shared Sub PurchaseOrders()
        Const 발주 As String = "INSERT INTO [__구매_발주_MASTER_T] (발주번호, REVISION, 거래처, 발주품목, 납기일자, 발주취소) VALUES (?, '', ?, ?, '20261220', 0)"
        Execute(PROJECT_CNN(), 발주, 년월 & "0001", "가나금속", "모타")
        Execute(PROJECT_CNN(), 발주, 년월 & "0002", "다라철강", "철판")
        Execute(PROJECT_CNN(), "INSERT INTO [__구매_발주_LIST_T] (발주번호, REVISION, 일련번호, 주문서번호, 품명, 수량, 입고수량) VALUES (?, '', 1, '2612001', '모터 7.5kW', 10, 3)", 년월 & "0001")
    End Sub

    Private Shared Function DataRows(ByVal GRID As DataGridView) As Integer
        ' Counts bound rows only. A grid that allows adding rows shows one new-row line even when
        ' its table is empty, so RowCount alone would report 1.
        Return GRID.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow)
    End Function

    <Fact> Public Sub PurchaseOrderIsFoundWithItsLinesAndCancelled()
        PurchaseOrders()
        ' The order's supplier has no contact.
        Execute(CNN(), "INSERT INTO [__구매_거래처_T] ([거래처], [발주품목]) VALUES ('가나금속', '모타')")
        Dim ChildWin = Shown(New frm_MA_발주서관리)
        ' In OR mode the working-copy clause narrows the filter too: the other supplier's order stays out.
        ChildWin.CB_거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, DataRows(ChildWin.DataGridView발주마스터))
        ChildWin.cbAND검색.Checked = True
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, DataRows(ChildWin.DataGridView발주마스터))
        ' Picking the order loads its number into TB_발주서번호 and its one line into the list grid.
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(0).Cells(0)
        Assert.Equal(년월 & "0001", ChildWin.TB_발주서번호.Text)
        Assert.Equal(1, DataRows(ChildWin.DataGridView발주리스트))

        ' Cancelling sets 발주취소 on the picked order only. ORDER BY 1 puts order 0001 first.
        ChildWin.BT_발주서취소.PerformClick()
        Dim T = Rows(PROJECT_CNN(), "SELECT [발주번호], [발주취소] FROM [__구매_발주_MASTER_T] ORDER BY 1")
        Assert.Equal(True, T.Rows(0)("발주취소"))
        Assert.Equal(False, T.Rows(1)("발주취소"))
        ' The cancelled order, found again, is refused a revision.
        ChildWin.bt검색.PerformClick()
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(0).Cells(0)
        ' A revision of a cancelled order adds no rows, so the master table still holds the two
        ' seeded orders.
        ChildWin.BT_REVISION_등록.PerformClick()
        Assert.Equal(2L, Rows(PROJECT_CNN(), "SELECT COUNT(*) FROM [__구매_발주_MASTER_T]").Rows(0)(0))
    End Sub

    <Fact> Public Sub GoodsReceivedAddUpAndShowInTheHistory()
        PurchaseOrders()
        Dim ChildWin = Shown(New frm_MA_발주서_입고관리)
        ChildWin.cbAND검색.Checked = True
        ChildWin.CB_거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(0).Cells(0)
        Dim LIST = ChildWin.DataGridView발주리스트
        ' 기입고수량 shows the 3 already received on the line.
        Assert.Equal("3", LIST.Item(LIST.Columns("기입고수량").Index, 0).Value.ToString)
        ' Receiving 5 more: the line's 입고수량 becomes 3 + 5 = 8, and the history row stores 5.
        LIST.Item(LIST.Columns("입고수량").Index, 0).Value = 5
        ChildWin.BT_등록.PerformClick()
        ' The line keeps the running total, the history the receipt itself.
        Assert.Equal(8.0, Val(Rows(PROJECT_CNN(), "SELECT [입고수량] FROM [__구매_발주_LIST_T]").Rows(0)(0).ToString))
        Assert.Equal(5.0, Val(Rows(PROJECT_CNN(), "SELECT [입고수량] FROM [__구매_발주_입고_H_T]").Rows(0)(0).ToString))

        Dim History = Shown(New frm_MA_발주서_입고_이력조회)
        ' The history form finds the single receipt and shows its own quantity, not the line's
        ' running total.
        History.bt검색.PerformClick()
        Assert.Equal(1, DataRows(History.DataGridView발주마스터))
        Assert.Equal("5", History.DataGridView발주마스터.Item(History.DataGridView발주마스터.Columns("입고수량").Index, 0).Value.ToString)
    End Sub


    <Fact> Public Sub GoodsReceiptFindsOrdersByDeliveryDateAndBooksEachLineByItsNumber()
        PurchaseOrders()
        ' The order's second line is numbered 3: line 2 was taken out of the order.
        Execute(PROJECT_CNN(), "INSERT INTO [__구매_발주_LIST_T] (발주번호, REVISION, 일련번호, 주문서번호, 품명, 수량, 입고수량) VALUES (?, '', 3, '2612001', '모터 11kW', 4, 0)", 년월 & "0001")
        Dim ChildWin = Shown(New frm_MA_발주서_입고관리)
        ChildWin.TB_납기일자_검색.Text = "20261220"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(2, DataRows(ChildWin.DataGridView발주마스터))
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(1).Cells(0)
        Dim LIST = ChildWin.DataGridView발주리스트
        LIST.Item(LIST.Columns("입고수량").Index, 1).Value = 2
        ChildWin.BT_등록.PerformClick()
        Assert.Equal(2.0, Val(Rows(PROJECT_CNN(), "SELECT [입고수량] FROM [__구매_발주_LIST_T] WHERE 일련번호 = 3").Rows(0)(0).ToString))
    End Sub

    <Fact> Public Sub WorkOrderIsFinishedAndShippedInTheListAndTheShippingRegister()
        ' The list entry and its register entry both start at 작업진행 1, tied together by their order
        ' numbers.
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_LIST_T] ([작업지시서번호], [출고대장번호], [NO], [현장명], [작업진행], [작성일]) VALUES ('W-1', 'S-1', '1', '현장A', 1, ?)", Format(Now, "yyyyMMdd") & "_01")
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [작업지시서번호], [NO], [현장명], [작업진행]) VALUES ('S-1', 'W-1', '1', '현장A', 1)")
        Dim ChildWin = Shown(New frm_작업지시서관리)
        ChildWin.bt검색.PerformClick()
        Assert.Equal(1, DataRows(ChildWin.DataGridView))
        ' Both the current cell and the row selection are set. The finish and ship buttons work on
        ' the grid's selected entry.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ChildWin.DataGridView.Rows(0).Selected = True

        ' Finishing sets 작업진행 to 2 in both tables. The register also gets today's 완료일자 as
        ' yyyyMMdd.
        ChildWin.BT_작업완료.PerformClick()
        ' 작업진행 2 is 작업완료 in Combo_Set.
        Assert.Equal(2L, CLng(Rows(CNN(), "SELECT [작업진행] FROM [WORKING_ORDER_LIST_T]").Rows(0)(0)))
        Dim T = Rows(CNN(), "SELECT [작업진행], [완료일자] FROM [WORKING_ORDER_T]")
        Assert.Equal(2L, CLng(T.Rows(0)("작업진행")))
        Assert.Equal(Format(Now, "yyyyMMdd"), T.Rows(0)("완료일자"))

        ' Shipping sets 3 and today's 출하일자 in both tables. UNION ALL returns one row from each
        ' table, hence 2 rows.
        ChildWin.BT_출고.PerformClick()
        ' 3 is 출하; the ship date is today, the finish date stays.
        T = Rows(CNN(), "SELECT [작업진행], [출하일자], [완료일자] FROM [WORKING_ORDER_LIST_T] UNION ALL SELECT [작업진행], [출하일자], [완료일자] FROM [WORKING_ORDER_T]")
        Assert.Equal(2, T.Rows.Count)
        For Each R As DataRow In T.Rows
            Assert.Equal(3L, CLng(R("작업진행")))
            Assert.Equal(Format(Now, "yyyyMMdd"), R("출하일자"))
        Next
    End Sub


    <Fact> Public Sub HomePageLibraryFileIsDownloaded()
        ' 자료그룹 lists the library's groups, separated by commas.
        Execute(CNN(), "INSERT INTO [CODE_T] ([CODE_NAME], [TITLE]) VALUES ('자료그룹', '카다로그,도면')")
        ' The home page's library is the IDC server's (CNN_IDC); nothing in the program writes it.
        Execute(CNN_IDC(), "INSERT INTO [HOME_PDS] (NO, 자료그룹, 자료명, 화일명, 등록일) VALUES (1, '카다로그', 'SIROCCO 카다로그', 'ma_test_sirocco.pdf', '20261201')")
        ' pds.example is this machine (README, .ci/run): it serves the file the library names.
        Dim Server As New Net.HttpListener
        ' Listens on port 80 under /UpLoad/ on any host name, which is where the download form
        ' sends its request.
        Server.Prefixes.Add("http://+:80/UpLoad/")
        Server.Start()
        ' Serves exactly one request. The body echoes the requested path, so the downloaded text
        ' proves which URL the form asked for.
        Dim Serving = Threading.Tasks.Task.Run(Sub()
                                                   Dim C = Server.GetContext()
                                                   Dim Body = Text.Encoding.UTF8.GetBytes("catalogue " & C.Request.Url.AbsolutePath)
                                                   C.Response.OutputStream.Write(Body, 0, Body.Length)
                                                   C.Response.Close()
                                               End Sub)
        ' Finally stops the listener even when an assertion fails, so the port is free for the
        ' next test.
        Try
            Dim ChildWin = Shown(New frm_US_홈페이지자료다운받기)
            Assert.Equal(1, DataRows(ChildWin.DataGridView))
            ' Making the 화일명 cell current copies the file name into the 화일명 box, which the
            ' download uses.
            ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Item(ChildWin.DataGridView.Columns("화일명").Index, 0)
            Assert.Equal("ma_test_sirocco.pdf", ChildWin.화일명.Text)
            ChildWin.BTN_DOWNLOAD.PerformClick()
            ' The file lands under App_Path\DOC\Download with the name the library gives, holding
            ' the served body.
            Assert.Equal("catalogue /UpLoad/ma_test_sirocco.pdf", IO.File.ReadAllText(App_Path & "\DOC\Download\ma_test_sirocco.pdf"))
        Finally
            Server.Stop()
        End Try
    End Sub


    <Fact> Public Sub SystemMessageIsWrittenListedAndShown()
        ' The main window is open before the message form, as when the form is reached from the
        ' main menu.
        Shown(New _frm_Main_GS)
        Dim ChildWin As New frm_SYSTEM_MSG
        ' 고객용 is set before Shown, so the form's load already sees it.
        ChildWin.고객용 = 0
        Shown(ChildWin)
        ChildWin.MSG_TITLE.Text = "서버 점검"
        ChildWin.DATE_START.Text = Format(Today, "yyyyMMdd")
        ChildWin.DATE_END.Text = Format(Today, "yyyyMMdd")
        ChildWin.MSG_CONTENTS.Text = "오후 6시부터 점검합니다."
        ChildWin.BT_ADD.PerformClick()
        Dim T = Rows(CNN(), "SELECT [MSG_NO], [MSG_TITLE], [BT_GSIN] FROM [___SYSTEM_MSG_T]")
        Assert.Equal(1, T.Rows.Count)
        ' The first message of the month is numbered yyyyMM of today followed by 0001.
        Assert.Equal(Format(Today, "yyyyMM") & "0001", T.Rows(0)("MSG_NO").ToString)
        Assert.Equal(1L, CLng(T.Rows(0)("BT_GSIN")))
        ' Written to the program's server and to the IDC server, listed once.
        Assert.Equal(1, Rows(CNN_IDC(), "SELECT * FROM [___SYSTEM_MSG_T]").Rows.Count)
        Assert.Equal(1, DataRows(ChildWin.DataGridView))

        ' BT_TEST opens a show window. Single also checks that exactly one opened. It goes into
        ' Opened with the test's other windows.
        ChildWin.BT_TEST.PerformClick()
        Dim Shows = Application.OpenForms.OfType(Of frm_SYSTEM_MSG_SHOW)().ToList()
        Opened.AddRange(Shows)
        Assert.Equal("서버 점검", Shows.Single().MSG_TITLE.Text)
        Assert.Equal("오후 6시부터 점검합니다.", Shows.Single().MSG_CONTENTS.Text)
        ' Deleted, the notice is left out of a search by its end date alone too.
        ChildWin.BT_DELETE.PerformClick()
        ' A search with no start date and today's end date must still leave out the deleted
        ' notice.
        ChildWin.DATE_START_SEARCH.Text = ""
        ChildWin.DATE_END_SEARCH.Text = Format(Today, "yyyyMMdd")
        ChildWin.bt검색.PerformClick()
        Assert.Equal(0, DataRows(ChildWin.DataGridView))
    End Sub


    <Fact> Public Sub WorkOrdersOfTheMonthAreCountedByFanType()
        Const 작업 As String = "INSERT INTO [WORKING_ORDER_LIST_T] ([작업지시서번호], [출고대장번호], [제품코드], [수량]) VALUES (?, ?, ?, ?)"
        Dim 오늘 As String = Format(Today, "yyyyMMdd")
        ' Three orders today and one dated in an earlier year. The earlier one's 9 must not reach
        ' the month's totals.
        Execute(CNN(), 작업, 오늘 & "01", "S-1", "SRCDS030SF100", 2)
        Execute(CNN(), 작업, 오늘 & "02", "S-2", "SRCDS035SF100", 1)
        Execute(CNN(), 작업, 오늘 & "03", "S-3", "TBODS030SF100", 4)
        Execute(CNN(), 작업, "20000101" & "01", "S-4", "TBODS030SF100", 9)
        Dim ChildWin = Shown(New frm_작업지시서통계)
        ChildWin.cbAND검색.Checked = True
        ChildWin.CB_송풍기종류.Checked = True
        ChildWin.bt검색.PerformClick()
        ' The month's orders only: SRC 2 + 1, TBO 4.
        Assert.Equal(3, DataRows(ChildWin.DataGridViewLIST))
        ' ToDictionary throws on a duplicate key, so this also checks that each fan type appears
        ' once in the sum table.
        Dim 합계 = CType(ChildWin.DataGridViewSUM.DataSource, DataTable).Rows.Cast(Of DataRow).ToDictionary(Function(R) R("송풍기종류").ToString, Function(R) CLng(R("수량")))
        Assert.Equal(3L, 합계("SRC"))
        Assert.Equal(4L, 합계("TBO"))
        ' To Excel: the listed orders numbered from 1, then the sums by fan type.
        ChildWin.BT_EXCELL.PerformClick()
        ' The CSV in DOC\엑셀출력 must be the only file there. Trailing commas are trimmed so empty
        ' cells at a line's end don't affect the matches.
        Dim Saved = IO.File.ReadAllLines(IO.Directory.GetFiles(App_Path & "\DOC\엑셀출력").Single).Select(Function(L) L.TrimEnd(","c))
        ' The third listed order, numbered 3, is the 4-unit TBO order from today.
        Assert.Contains(Saved, Function(L) L.StartsWith("3," & 오늘 & "03,S-3,") And L.Contains(",TBODS030SF100,,4,"))
        Assert.Equal({"1,SRC,3", "2,TBO,4"}, Saved.Where(Function(L) L.Contains(",SRC,") Or L.Contains(",TBO,")))
    End Sub

    ' The update forms send the file named LOCAL_FILE beside the program to /DORRIVIO/UPDATE_GS/<FILE_NAME>
    ' of ftp.vendor.example (this machine), stamp its row and log the run.
    Private Sub UploadUpdate(ByVal ChildWin As Form, ByVal User As String)
        ' The name matches LOCAL_FILE in the 업데이트 row, so the form picks up this file from beside
        ' the program.
        Dim Local As String = Application.StartupPath & "\ma_update.txt"
        IO.File.WriteAllText(Local, "new help text")
        ' The local Folder hides the class field. StartFtpServer fills it with the server's root,
        ' and the file is read back from there.
        Dim Folder As String = Nothing
        Try
            Using StartFtpServer(User, "<FTP_PASSWORD>", Folder)
                Shown(ChildWin)
                ' The update forms differ in type but share control names, so the controls are
                ' found by name. The 메일 box is unchecked before the upload.
                CType(ChildWin.Controls.Find("메일", True)(0), CheckBox).Checked = False
                ChildWin.Controls.Find("TB_UPDATE", True)(0).Text = "도움말 수정"
                ' The first row of the update grid is selected so the upload works on it.
                CType(ChildWin.Controls.Find("DataGrid", True)(0), DataGridView).Rows(0).Selected = True
                CType(ChildWin.Controls.Find("BTN_UPDATE", True)(0), Button).PerformClick()
            End Using
        Finally
            ' Finally removes the file beside the program even if the upload throws.
            IO.File.Delete(Local)
        End Try
        ' The file is stored under the row's FILE_NAME help.txt, not under its local name.
        Assert.Equal("new help text", IO.File.ReadAllText(IO.Path.Combine(Folder, "DORRIVIO", "UPDATE_GS", "help.txt")))
    End Sub

    ''' <summary>
    ''' One update row: IDX 7 sends the local ma_update.txt as help.txt. Each test inserts it into
    ''' the catalog its form reads.
    ''' </summary>
    Private Const 업데이트 As String = "INSERT INTO [___SYSTEM_UPDATE_T] ([IDX], [FILE_DIR], [LOCAL_FILE], [FILE_NAME]) VALUES (7, '', 'ma_update.txt', 'help.txt')"

    ''' <summary>
    ''' Both update forms stamp the row and write a log. Only the connection they use differs.
    ''' </summary>
    Private Shared Sub AssertStampedAndLogged(ByVal Connection As Common.DbConnection)
        Dim T = Rows(Connection, "SELECT [DATE], [UPDATE_] FROM [___SYSTEM_UPDATE_T]")
        Assert.Equal("도움말 수정", T.Rows(0)("UPDATE_"))
        ' Only the first 8 characters of DATE are compared: today's yyyyMMdd.
        Assert.Equal(Format(Now, "yyyyMMdd"), Left(T.Rows(0)("DATE").ToString, 8))
        T = Rows(Connection, "SELECT [FILE_NAME], [업데이트] FROM [___SYSTEM_UPDATE_LOG_T]")
        Assert.Equal("ma_update.txt", T.Rows(0)("FILE_NAME"))
        ' The log text is the typed description, a line break, then IDX=LOCAL_FILE:
        ' "7=ma_update.txt".
        Assert.Equal("도움말 수정" & vbCrLf & "7=ma_update.txt", T.Rows(0)("업데이트"))
    End Sub

    <Fact> Public Sub ProgramUpdateIsUploadedStampedAndLogged()
        Execute(CNN(), 업데이트)
        UploadUpdate(New frm_SE_SYSTEM_업데이트_New, "update_user")
        AssertStampedAndLogged(CNN())
    End Sub

    <Fact> Public Sub CustomersProgramUpdateIsUploadedToTheirCatalog()
        Execute(PROJECT_CNN(), 업데이트)
        UploadUpdate(New frm_SE_SYSTEM_업데이트_User, "<FTP_USER>")
        AssertStampedAndLogged(PROJECT_CNN())
        Assert.Equal(0, Rows(CNN(), "SELECT * FROM [___SYSTEM_UPDATE_LOG_T]").Rows.Count)
    End Sub

    <Fact> Public Sub WorkOrderIsWrittenFromTheShippingRegister()
        ' Two register entries for the same order and product with quantity 2, differing in number
        ' and site.
        Const 출고 As String = "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [주문서번호], [NO], [현장명], [제품코드], [수량], [납품예정], [작업진행]) VALUES (?, '2612001', '1', ?, 'SRCDS030SF100', 2, '20261220', 0)"
        Execute(CNN(), 출고, "S-1", "현장A")
        Execute(CNN(), 출고, "S-2", "현장B")
        Dim ChildWin = Shown(New frm_작업지시서작성)
        ChildWin.TB현장명검색.Text = "현장"
        ChildWin.bt검색.PerformClick()
        Assert.Equal(2, DataRows(ChildWin.DataGridView))
        ' Only the second entry is selected, so only S-2 goes into the work order.
        ChildWin.DataGridView.ClearSelection()
        ChildWin.DataGridView.Rows(1).Selected = True
        ' The work date picked: the day's first work order.
        ChildWin.CB요청납기_C.Value = New Date(2026, 12, 20)
        ChildWin.bt_Work_Add.PerformClick()
        Dim 번호 As String = "2026122001"
        Assert.Equal(번호, ChildWin.작업지시서번호.Text)

        ' Saving writes one list row carrying S-2's quantity 2, and sets the register entry's 작업진행
        ' to 1.
        ChildWin.BT_SAVE.PerformClick()
        Dim T = Rows(CNN(), "SELECT [작업지시서번호], [출고대장번호], [현장명], [수량], [작업진행] FROM [WORKING_ORDER_LIST_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(번호, T.Rows(0)("작업지시서번호"))
        Assert.Equal("S-2", T.Rows(0)("출고대장번호"))
        Assert.Equal(2L, CLng(T.Rows(0)("수량")))
        Assert.Equal(1L, CLng(Rows(CNN(), "SELECT [작업진행] FROM [WORKING_ORDER_T] WHERE [출고대장번호] = 'S-2'").Rows(0)(0)))
        ' The written entry leaves the register's list.
        Assert.Equal(1, DataRows(ChildWin.DataGridView))
    End Sub

    <Fact> Public Sub ShippingRegisterListsTheDrawingsOfItsOrders()
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [주문서번호], [NO], [현장명], [작업진행]) VALUES ('S-1', '2612001', '1', '현장A', 0)")
        ' The drawing belongs to the register entry through 주문서번호 and 주문일련번호, which matches the
        ' entry's NO '1'.
        Execute(CNN(), "INSERT INTO [제작도면] ([도면번호], [REVISION], [주문서번호], [주문일련번호]) VALUES ('ABCD1234', '1', '2612001', '1')")
        ' App_Path\DOC\DWG\<first 4>\<drawing>-R<revision>[_<part>].DWG, as the program writes the path.
        IO.Directory.CreateDirectory(App_Path & "\DOC\DWG\ABCD")
        ' Revision 1 appears in the file name as R01. Both the main file and the _C part file must
        ' be found.
        For Each F As String In {"ABCD1234-R01.DWG", "ABCD1234-R01_C.DWG"}
            IO.File.WriteAllText(App_Path & "\DOC\DWG\ABCD\" & F, "DWG")
        Next
        Dim ChildWin = Shown(New frm_출고대장관리)
        ChildWin.TB현장명검색.Text = "현장"
        ChildWin.bt검색.PerformClick()
        ' 도면출력 fills ListDwg in file order: the main file, then the part file.
        ChildWin.도면출력.PerformClick()
        Assert.Equal(2, ChildWin.ListDwg.Items.Count)
        Assert.EndsWith("ABCD1234-R01.DWG", ChildWin.ListDwg.Items(0).ToString)
        Assert.EndsWith("ABCD1234-R01_C.DWG", ChildWin.ListDwg.Items(1).ToString)
    End Sub

    <Fact> Public Sub ShippingRegisterListsEveryDrawingOfTheTypedOrder()
        ' Two drawings of one order, revisions 1 and 0. The revision 0 file has no -R part in its
        ' name.
        Execute(CNN(), "INSERT INTO [제작도면] ([도면번호], [REVISION], [주문서번호], [주문일련번호]) VALUES ('ABCD1234', '1', '2612001', '1'), ('ABCD5678', '0', '2612001', '2')")
        IO.Directory.CreateDirectory(App_Path & "\DOC\DWG\ABCD")
        For Each F As String In {"ABCD1234-R01.DWG", "ABCD5678.DWG"}
            IO.File.WriteAllText(App_Path & "\DOC\DWG\ABCD\" & F, "DWG")
        Next
        Dim ChildWin = Shown(New frm_출고대장관리)
        ' Not the whole list: only the order typed in.
        Reply = DialogResult.No
        ChildWin.주문서번호.Text = "2612001"
        ChildWin.도면출력.PerformClick()
        Assert.Equal(2, ChildWin.ListDwg.Items.Count)
    End Sub

    <Fact> Public Sub DocumentIsAddedToItsClassWithItsFileAndChanged()
        Execute(CNN(), "INSERT INTO [분류코드] (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR) VALUES ('', 'A', '도면', 1, 'A', '도면', 'D1')")
        Execute(CNN(), "INSERT INTO [분류코드] (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR) VALUES ('A', '01', '조립도', 2, 'A01', '도면-조립도', 'D2')")
        ' Two property names for A01, so exactly two property boxes show.
        Execute(CNN(), "INSERT INTO [폼목속성] (P_CODE, PROP1, PROP2) VALUES ('A01', '작성자', '도면번호')")
        ' FileToChoose is the file the form's file dialog returns when Button1 asks for one.
        FileToChoose = IO.Path.Combine(Folder, "ma_조립도.pdf")
        IO.File.WriteAllText(FileToChoose, "PDF")
        Dim ChildWin = Shown(New frm_문서관리)
        ' No root node here: the top class is the first node.
        ChildWin.TreeView.SelectedNode = ChildWin.TreeView.Nodes(0).Nodes(0)
        Assert.Equal("A01", ChildWin.lbP_CODE.Text)
        Assert.True(ChildWin.tbBOX02.Visible)
        Assert.False(ChildWin.tbBOX03.Visible)
        ChildWin.Button1.PerformClick()
        Assert.Equal(FileToChoose, ChildWin.tbFILE_NAME.Text)
        ChildWin.tbBOX01.Text = "김철수"
        ' Registering builds FILE_CODE from the class and its number, "A01" & "1" = "A011".
        ' FILE_NAME adds the upper-cased extension, and the file is copied to DOC\문서\A01.
        ChildWin.Button3.PerformClick()
        Dim T = Rows(CNN(), "SELECT [DOC_CODE], [SEQ_NO], [FILE_CODE], [FILE_NAME], [FILE_EXT], [PROP1] FROM [DOC_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("A011", T.Rows(0)("FILE_CODE"))
        Assert.Equal("A011.PDF", T.Rows(0)("FILE_NAME"))
        Assert.Equal("김철수", T.Rows(0)("PROP1"))
        Assert.Equal("PDF", IO.File.ReadAllText(App_Path & "\DOC\문서\A01\A011.PDF"))
        Assert.Equal(1, DataRows(ChildWin.DataGridView))

        ' A document of class A0 whose code and number also join to "A011" is left alone.
        Execute(CNN(), "INSERT INTO [DOC_T] (DOC_CODE, SEQ_NO, FILE_CODE, PROP1) VALUES ('A0', 11, 'A011', '박민수')")
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ChildWin.tbBOX01.Text = "이영희"
        ChildWin.Button2.PerformClick()
        Assert.Equal("이영희", Rows(CNN(), "SELECT [PROP1] FROM [DOC_T]").Rows(0)(0))
        Assert.Equal("박민수", Rows(CNN(), "SELECT [PROP1] FROM [DOC_T] WHERE [DOC_CODE] = 'A0'").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Seeds the same two-level tree into the named table. The table name is part of the SQL text,
    ''' not a parameter.
    ''' </summary>
    Private Shared Sub Classes(ByVal Table As String)
        Dim 분류 As String = "INSERT INTO [" & Table & "] (P_CODE, C_CODE, CODE_NAME, CODELEVEL, COMBI_CODE, COMBI_NAME, DIR) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Execute(CNN(), 분류, "", "A", "도면", 1, "A", "도면", "D1")
        Execute(CNN(), 분류, "A", "01", "조립도", 2, "A01", "도면-조립도", "D2")
    End Sub

    <Fact> Public Sub ClassTreeAddsAChildClassThroughTheCodeForm()
        Classes("DOC_C")
        Dim Tree = Shown(New frm_TREE_VIEW)
        Dim A As TreeNode = Tree.TreeView.Nodes(0).Nodes(0)
        ' The double-click handler is reached through the protected OnNodeMouseDoubleClick, with 2
        ' clicks on node A. It opens the code form for A's children.
        GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tree.TreeView, {New TreeNodeMouseClickEventArgs(A, MouseButtons.Left, 2, 0, 0)})
        ' Single fails unless exactly one code form is open.
        Dim ChildWin = Application.OpenForms.OfType(Of frm_TREE_CODE등록)().Single()
        Opened.Add(ChildWin)
        Assert.Equal(2, ChildWin.TableGrid.RowCount)
        ChildWin.TableGrid.CurrentCell = ChildWin.TableGrid.Item(0, 0)
        ' A line is inserted above row 0, and the new code and name are typed into it.
        ChildWin.줄삽입ToolStripMenuItem.PerformClick()
        ChildWin.TableGrid.Item(0, 0).Value = "02"
        ChildWin.TableGrid.Item(1, 0).Value = "배치도"
        ChildWin.btSAVE.PerformClick()
        Dim T = Rows(CNN(), "SELECT [C_CODE], [CODELEVEL], [COMBI_CODE], [COMBI_NAME] FROM [DOC_C] WHERE [P_CODE] = 'A' ORDER BY 1")
        Assert.Equal(2, T.Rows.Count)
        Assert.Equal("02", T.Rows(1)("C_CODE"))
        ' The saved child code's CODELEVEL is 1, and COMBI_CODE and COMBI_NAME join it to A as in
        ' frm_분류등록.
        Assert.Equal(1L, CLng(T.Rows(1)("CODELEVEL")))
        Assert.Equal("A02", T.Rows(1)("COMBI_CODE"))
        Assert.Equal("도면-배치도", T.Rows(1)("COMBI_NAME"))
        ' The tree is rebuilt after the save, and the new class is A's second child.
        Assert.Equal("배치도 ( A02 )", Tree.TreeView.Nodes(0).Nodes(0).Nodes(1).Text)
        ' A cleared code drops its own row only; the rows after it are saved again.
        A = Tree.TreeView.Nodes(0).Nodes(0)
        GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tree.TreeView, {New TreeNodeMouseClickEventArgs(A, MouseButtons.Left, 2, 0, 0)})
        ChildWin = Application.OpenForms.OfType(Of frm_TREE_CODE등록)().Single()
        Opened.Add(ChildWin)
        ' Clearing row 0's code (01) deletes that class only. 02 stays after it is saved again.
        ChildWin.TableGrid.Item(0, 0).Value = DBNull.Value
        ChildWin.btSAVE.PerformClick()
        Assert.Equal({"02"}, Rows(CNN(), "SELECT [C_CODE] FROM [DOC_C] WHERE [P_CODE] = 'A'").Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString))
    End Sub

    <Fact> Public Sub DocumentClassGetsItsPropertyNames()
        Classes("DOC_C")
        Dim ChildWin = Shown(New frm_TREE_VIEW)
        ' This tree has a root node, so A01 sits three levels down.
        ChildWin.TreeView.SelectedNode = ChildWin.TreeView.Nodes(0).Nodes(0).Nodes(0)
        Assert.Equal("A01", ChildWin.lbP_CODE.Text)
        ChildWin.tbBOX01.Text = "작성자"
        ChildWin.tbBOX02.Text = "도면번호"
        ChildWin.btSAVE.PerformClick()
        Dim T = Rows(CNN(), "SELECT [PROP1], [PROP2], [PROP3] FROM [DOC_P] WHERE [P_CODE] = 'A01'")
        Assert.Equal("작성자", T.Rows(0)("PROP1"))
        Assert.Equal("도면번호", T.Rows(0)("PROP2"))
        ' An empty third box is saved as an empty string, not as NULL.
        Assert.Equal("", T.Rows(0)("PROP3"))
    End Sub

    <Fact> Public Sub StandardDocumentIsRegisteredUnderItsClass()
        Classes("DOC_C")
        ' One property name, so only the first box shows.
        Execute(CNN(), "INSERT INTO [DOC_P] (P_CODE, PROP1) VALUES ('A01', '작성자')")
        FileToChoose = IO.Path.Combine(Folder, "ma_표준.doc")
        IO.File.WriteAllText(FileToChoose, "DOC")
        Dim ChildWin = Shown(New frm_TREE_VIEW_DOC)
        ChildWin.TreeView.SelectedNode = ChildWin.TreeView.Nodes(0).Nodes(0).Nodes(0)
        Assert.True(ChildWin.tbBOX01.Visible)
        Assert.False(ChildWin.tbBOX02.Visible)
        ChildWin.Button1.PerformClick()
        ChildWin.tbBOX01.Text = "김철수"
        ' The number continues the class's sequence from 1: "A01" & "1" gives A011.DOC, copied
        ' under DOC\문서\A01.
        ChildWin.Button3.PerformClick()
        Dim T = Rows(CNN(), "SELECT [DOC_CODE], [SEQ_NO], [FILE_NAME], [PROP1] FROM [DOC_T]")
        Assert.Equal("A01", T.Rows(0)("DOC_CODE"))
        Assert.Equal("A011.DOC", T.Rows(0)("FILE_NAME"))
        Assert.Equal("김철수", T.Rows(0)("PROP1"))
        Assert.Equal("DOC", IO.File.ReadAllText(App_Path & "\DOC\문서\A01\A011.DOC"))
        ' The grid lists the class's one registered document.
        Assert.Equal(1, DataRows(ChildWin.TableGrid))
    End Sub

    <Fact> Public Sub PurchaseOrderIsChangedAndPrinted()
        PurchaseOrders()
        Execute(PROJECT_CNN(), "INSERT INTO [__구매_거래처_T] ([거래처], [발주품목]) VALUES ('가나금속', '모타')")
        ' The supplier form writes its contacts through CNN; the order form and its print read them through PROJECT_CNN.
        Execute(CNN(), "INSERT INTO [__구매_거래처_담당자_T] ([거래처], [담당자], [전화번호]) VALUES ('가나금속', '김부장', '02-123-4567')")
        ' The order sheet is printed into a copy of the DOC\발주서.xls template (the Excel stand-in writes it as text).
        Dim ChildWin = Shown(New frm_MA_발주서관리)
        ChildWin.cbAND검색.Checked = True
        ChildWin.CB_거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(0).Cells(0)
        ' New delivery date, contact and note on the master, and a new quantity of 12 on its one
        ' line.
        ChildWin.TB_납기일자.Text = "20270115"
        ChildWin.CB_담당자.Text = "김부장"
        ChildWin.TB_특기사항.Text = "포장주의"
        Dim LIST = ChildWin.DataGridView발주리스트
        LIST.Item(LIST.Columns("수량").Index, 0).Value = 12
        ' The line is copied and pasted into a line inserted above it.
        LIST.CurrentCell = LIST.Rows(0).Cells(0)
        ChildWin.복사ToolStripMenuItem.PerformClick()
        ChildWin.줄삽입후붙여넣기ToolStripMenuItem.PerformClick()
        ChildWin.BT_등록.PerformClick()

        Dim T = Rows(PROJECT_CNN(), "SELECT [납기일자], [담당자], [특기사항] FROM [__구매_발주_MASTER_T] WHERE [발주번호] = ?", 년월 & "0001")
        Assert.Equal("20270115", T.Rows(0)("납기일자"))
        Assert.Equal("김부장", T.Rows(0)("담당자"))
        Assert.Equal("포장주의", T.Rows(0)("특기사항"))
        T = Rows(PROJECT_CNN(), "SELECT [수량], [납기일자], [품명] FROM [__구매_발주_LIST_T] ORDER BY [일련번호]")
        Assert.Equal(2, T.Rows.Count)
        For Each R As DataRow In T.Rows
            Assert.Equal(12L, CLng(R("수량")))
            Assert.Equal("20270115", R("납기일자"))
            Assert.Equal("모터 7.5kW", R("품명"))
        Next
        ' 발주서_FILE_ builds the sheet's path from the order number and the revision, which is empty
        ' for a working copy.
        Dim Sheet As String = IO.File.ReadAllText(_J_DATA_DEFINE.발주서_FILE_(년월 & "0001", ""))
        Assert.Contains("발주번호 : " & 년월 & "0001", Sheet)
        Assert.Contains("TEL ☎: 02-123-4567", Sheet)
        Assert.Contains("모터 7.5kW", Sheet)
        ' The delivery date is printed with dots: yyyy.MM.dd.
        Assert.Contains("납기일자 : 2027.01.15", Sheet)
    End Sub

    <Fact> Public Sub WorkOrderListIsPrintedToTheSheet()
        Dim 번호 As String = Format(Now, "yyyyMMdd") & "01"
        ' The first entry carries a list of three dispatch numbers, two of them sharing their
        ' first 7 characters.
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_LIST_T] ([작업지시서번호], [출고대장번호], [출고대장번호_LIST], [주문서번호], [NO], [현장명], [납품처], [품명], [수량], [작업진행], [작성일]) VALUES (?, 'S-1', 'S261201-1,S261201-2,S261202-1', '2612001', '1', '현장A', '가나건설', '시로코팬', 2, 1, ?)", 번호, Format(Now, "yyyyMMdd") & "_00")
        ' 200 entries fill eleven pages of 18 and go on to a twelfth.
        For i As Integer = 2 To 200
            Execute(CNN(), "INSERT INTO [WORKING_ORDER_LIST_T] ([작업지시서번호], [출고대장번호], [주문서번호], [현장명], [작업진행], [작성일]) VALUES (?, ?, ?, ?, 1, ?)", 번호, "S-" & i, CStr(2612000 + i), "현장" & i, Format(Now, "yyyyMMdd") & "_" & Format(i, "000"))
        Next
        Dim ChildWin = Shown(New frm_작업지시서관리)
        ChildWin.bt검색.PerformClick()
        ' Dispatch numbers are grouped by their first 7 characters; each group stays in the list.
        Assert.Equal("S261201" & vbCrLf & "1-2,S261202-1", Find(Of ListView)(ChildWin, "OUTPUT_EXCELL").Items(0).Text)
        ' The display given no list to fill shows nothing, and the form's list stays.
        _ObnoNia.ModListView.ORDER_LIST_VIEW_DISP(ChildWin.DataGridView, Nothing, True)
        Assert.Equal(200, Find(Of ListView)(ChildWin, "OUTPUT_EXCELL").Items.Count)
        ChildWin.BT_EXCELL.PerformClick()
        ' The sheet's path is DOC\작업지시서\yyyyMM\yyyyMMdd.XLS, both parts cut from the work order
        ' number.
        Dim Sheet As String = IO.File.ReadAllText(App_Path & "\DOC\작업지시서\" & Mid(번호, 1, 6) & "\" & Mid(번호, 1, 8) & ".XLS")
        Assert.Contains("현장A", Sheet)
        Assert.Contains("현장200", Sheet)
        Assert.Contains("가나건설", Sheet)
        Assert.Contains("시로코팬", Sheet)
        ' The sheet's date is the number's year, month and day, each followed by 년, 월 and 일.
        Assert.Contains(Mid(번호, 1, 4) & " 년 " & Mid(번호, 5, 2) & " 월 " & Mid(번호, 7, 2) & " 일", Sheet)
    End Sub

    <Fact> Public Sub PurchaseOrderRevisionKeepsTheOriginalAndPrintsTheRevision()
        PurchaseOrders()
        Execute(CNN(), "INSERT INTO [__구매_거래처_T] ([거래처], [발주품목]) VALUES ('가나금속', '모타')")
        Execute(CNN(), "INSERT INTO [__구매_거래처_담당자_T] ([거래처], [담당자]) VALUES ('가나금속', '김부장')")
        Dim 번호 As String = 년월 & "0001"
        Dim ChildWin = Shown(New frm_MA_발주서관리)
        ChildWin.cbAND검색.Checked = True
        ChildWin.CB_거래처_검색.Text = "가나"
        ChildWin.bt검색.PerformClick()
        ChildWin.DataGridView발주마스터.CurrentCell = ChildWin.DataGridView발주마스터.Rows(0).Cells(0)
        ' The first revision leaves three master rows: REVISION "" (the working copy), 00 (the
        ' original) and 01.
        ChildWin.BT_REVISION_등록.PerformClick()
        ' The first revision keeps the original as 00, stores 01 and a working copy of it.
        Dim T = Rows(PROJECT_CNN(), "SELECT [REVISION], [거래처], [발주품목] FROM [__구매_발주_MASTER_T] WHERE [발주번호] = ? ORDER BY 1", 번호)
        Assert.Equal({"", "00", "01"}, T.Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToArray)
        Assert.Equal("가나금속", T.Rows(0)("거래처"))
        Assert.Equal("모타", T.Rows(0)("발주품목"))
        ' The lines are copied the same way, and the working copy keeps the original item and
        ' quantity 10.
        T = Rows(CNN(), "SELECT [REVISION], [품명], [수량] FROM [__구매_발주_LIST_T] ORDER BY 1")
        Assert.Equal({"", "00", "01"}, T.Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToArray)
        Assert.Equal("모터 7.5kW", T.Rows(0)("품명"))
        Assert.Equal(10L, CLng(T.Rows(0)("수량")))
        ' The revision's sheet has its own file, and its header shows "number - 01".
        Assert.Contains("발주번호 : " & 번호 & " - 01", IO.File.ReadAllText(_J_DATA_DEFINE.발주서_FILE_(번호, "01")))
    End Sub

    <Fact> Public Sub WorkOrderIsChangedAndDeleted()
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_LIST_T] ([작업지시서번호], [출고대장번호], [NO], [현장명], [작업진행], [작성일]) VALUES ('W-1', 'S-1', '1', '현장A', 1, ?)", Format(Now, "yyyyMMdd") & "_00")
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([출고대장번호], [작업지시서번호], [NO], [현장명], [작업진행]) VALUES ('S-1', 'W-1', '1', '현장A', 1)")
        Dim ChildWin = Shown(New frm_작업지시서관리)
        ChildWin.bt검색.PerformClick()
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal("현장A", ChildWin.현장명.Text)
        ' BT_UPDATE writes 현장명 to the list table and 납품예정 to the register.
        ChildWin.현장명.Text = "현장B"
        ChildWin.납품예정.Text = "20270110"
        ChildWin.BT_UPDATE.PerformClick()
        Assert.Equal("현장B", Rows(CNN(), "SELECT [현장명] FROM [WORKING_ORDER_LIST_T]").Rows(0)(0))
        Assert.Equal("20270110", Rows(CNN(), "SELECT [납품예정] FROM [WORKING_ORDER_T]").Rows(0)(0))

        ' Deleting the work order hands its register entry back (작업진행 0).
        ChildWin.BT_DELETE.PerformClick()
        Assert.Equal(0, Rows(CNN(), "SELECT * FROM [WORKING_ORDER_LIST_T]").Rows.Count)
        Assert.Equal(0L, CLng(Rows(CNN(), "SELECT [작업진행] FROM [WORKING_ORDER_T]").Rows(0)(0)))
    End Sub

End Class
