''' <summary>
''' Sales (parts SA1 and SA2): each job through its form as the menu or its opener makes it, with the
''' rows read back through the program's own connections.
''' </summary>
Public Class SalesTests
    Inherits FormTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this initializer runs once per test. The path
    ''' it returns is the root for the tests below: App_Path is pointed at Folder\app, chosen scan
    ''' files are written here, and exported workbooks are looked for under it.
    ''' </summary>
    Private ReadOnly Folder As String = UseFreshDatabase("sales")

#Region "helpers"

    ''' <summary>The sheet of the Excel stand-in that a form's export left open (the form keeps it in ExcelApp).</summary>
    Private Shared Function Sheet(ByVal F As Form, ByVal NAME As Object) As Object
        ' Reads the form's non-public instance field ExcelApp by reflection. If the form has no
        ' such field, GetField returns Nothing and the call throws. Everything after this is
        ' late-bound on Object, so NAME may be a sheet name or a number, and the tests use both.
        Dim EXCEL As Object = F.GetType.GetField("ExcelApp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
        ' The sheet is looked up in whatever workbook is active when this is called, so a test
        ' reads it only after pressing the form's export button.
        Return EXCEL.ActiveWorkbook.Sheets(NAME)
    End Function

#End Region

#Region "SA1"

    ''' <summary>
    ''' One quotation goes through register, search, overwrite, revise and delete in a single
    ''' session. The amount typed as "1,500,000" is read back from the table as "1500000", so the
    ''' separators are gone by the time it is saved.
    ''' </summary>
    <Fact> Public Sub QuotationIsSavedSearchedChangedRevisedAndDeleted()
        Dim F As New frm_SA_견적서관리
        Shown(F)
        Find(Of ComboBox)(F, "Cb거래처").Text = "견적상사"
        Find(Of TextBox)(F, "TB현장명").Text = "A현장"
        Find(Of TextBox)(F, "TB견적금액").Text = "1,500,000"
        Press(F, "BT신규등록")
        Dim SAVED As DataTable = Rows(PROJECT_CNN(), "SELECT * FROM [견적서관리] WHERE [거래처] = ?", "견적상사")
        Assert.Equal(1, SAVED.Rows.Count)
        Assert.Equal("A현장", SAVED.Rows(0)("현장명"))
        Assert.Equal("1500000", SAVED.Rows(0)("견적금액"))

        ' With the number box empty, the customer box alone narrows the search. The single hit is
        ' also loaded into the edit boxes, as the TB현장명 check shows.
        Find(Of TextBox)(F, "TB견적서번호검색").Text = ""
        Find(Of ComboBox)(F, "Cb거래처_검색").Text = "견적상사"
        Press(F, "bt검색")
        Assert.Equal(1, Find(Of DataGridView)(F, "DataGridView").RowCount)
        Assert.Equal("A현장", Find(Of TextBox)(F, "TB현장명").Text)

        Find(Of TextBox)(F, "TB현장명").Text = "B현장"
        ' DB등록 changes the loaded row rather than adding one: the revision query below finds only
        ' revisions 0 and 1 for this customer.
        Press(F, "DB등록")
        Assert.Equal("B현장", Rows(PROJECT_CNN(), "SELECT [현장명] FROM [견적서관리] WHERE [거래처] = ?", "견적상사").Rows(0)(0))

        ' BT수정등록 adds a row for the same quotation with Revision 1 beside the original 0. Both are
        ' compared as strings through ToString, in ORDER BY order.
        Press(F, "BT수정등록")
        Dim REVISIONS As DataTable = Rows(PROJECT_CNN(), "SELECT [Revision] FROM [견적서관리] WHERE [거래처] = ? ORDER BY [Revision]", "견적상사")
        Assert.Equal(New String() {"0", "1"}, REVISIONS.Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToArray)

        ' Deleting removes one of the two revisions and leaves one row for the customer.
        Press(F, "BTN_DELETE")
        Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [견적서관리] WHERE [거래처] = ?", "견적상사").Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub OrderWithItsLinesIsSavedSummedAndDeleted()
        Dim F As New frm_SA_주문서관리
        Shown(F)
        Find(Of ComboBox)(F, "TB발주처").Text = "주문상사"
        Find(Of TextBox)(F, "TB현장명").Text = "현장1"
        ' The item lines as typed into the list grid.
        Dim G As DataGridView = Find(Of DataGridView)(F, "DataGridViewList")
        ' Clone copies the grid table's columns without its rows, so Rows.Add below fills them by
        ' position. The fifth value (2 and 1) and the last value (1,000,000 and 500,000) are what
        ' the SUM query multiplies as quantity and price.
        Dim LINES As DataTable = CType(G.DataSource, DataTable).Clone
        LINES.Rows.Add("1", "SIROCCO-1", False, Nothing, 2.0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1000000.0)
        LINES.Rows.Add("2", "SIROCCO-2", False, Nothing, 1.0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 500000.0)
        G.DataSource = LINES
        Press(F, "BT신규등록")
        Dim ORDER As DataTable = Rows(PROJECT_CNN(), "SELECT [주문서번호], [현장명] FROM [주문서] WHERE [발주처] = ?", "주문상사")
        Assert.Equal(1, ORDER.Rows.Count)
        Dim NO As String = ORDER.Rows(0)(0)
        ' 2 × 1,000,000 + 1 × 500,000 = 2,500,000, summed in SQL over the saved lines carrying the
        ' new order's number.
        Assert.Equal(2500000.0, CDbl(Rows(PROJECT_CNN(), "SELECT SUM([수량] * [단가]) FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows(0)(0)))

        ' Deleting the order takes both its header in 주문서 and every line in 주문서리스트 under the same
        ' number.
        Press(F, "BT주문서삭제")
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [주문서] WHERE [주문서번호] = ?", NO).Rows.Count)
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub OrderLinesPutInThroughLineInsertShowAgainWhenTheOrderIsReopened()
        Dim F As New frm_SA_주문서관리
        Shown(F)
        F.TB발주처.Text = "줄상사"
        ' The empty list's new row clicked, 줄삽입, and two lines typed in.
        Dim G As DataGridView = F.DataGridViewList
        ' Making the empty grid's first row current gives 줄삽입 a row to act on. Afterwards rows 0
        ' and 1 both exist to be typed into.
        G.CurrentCell = G(0, 0)
        F.줄삽입ToolStripMenuItem.PerformClick()
        G("NO", 0).Value = "1" : G("품명", 0).Value = "SRF-0450" : G("수량", 0).Value = 2.0
        G("NO", 1).Value = "2" : G("품명", 1).Value = "AXF-0500" : G("수량", 1).Value = 1.0
        Press(F, "BT신규등록")
        ' The number the save assigned is read from the form's own number box, and it keys every
        ' later query.
        Dim NO As String = F.TB주문서번호.Text
        Assert.Equal(2, Rows(PROJECT_CNN(), "SELECT * FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Count)

        ' Found and opened again in the same session: both lines, and a change (the site) keeps them.
        F.TB주문서번호검색.Text = NO
        Press(F, "bt검색")
        Assert.Equal({"SRF-0450", "AXF-0500"}, G.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("품명").Value))
        F.TB현장명.Text = "현장2"
        ' A shipping date alone on a line moves its work order on to shipped.
        Execute(CNN(), "INSERT INTO [WORKING_ORDER_T] ([주문서번호], [NO], [작업진행]) VALUES (?, '1', 1)", NO)
        G("출하일자", 0).Value = "240301"
        ' A price on the first line goes into the order's receivables.
        G("단가", 0).Value = 1000.0
        ' A bare _수금_T row for the order is put in before the save. The 2,200 asserted below is
        ' 1.1 × (2 × 1,000): the first line's quantity times the price just typed.
        Execute(PROJECT_CNN(), "INSERT INTO [_수금_T] ([주문서번호]) VALUES (?)", NO)
        ' The order's sheet can't be written here (no template, as with the sheet held open in Excel).
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        Press(F, "BT수정등록")
        Assert.Equal("현장2", Rows(PROJECT_CNN(), "SELECT [현장명] FROM [주문서] WHERE [주문서번호] = ?", NO).Rows(0)(0))
        Assert.Equal({"240301", "3"}, Rows(CNN(), "SELECT [출하일자], [작업진행] FROM [WORKING_ORDER_T]").Rows(0).ItemArray.Select(Function(V) V.ToString))
        Assert.Equal(2, Rows(PROJECT_CNN(), "SELECT * FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Count)
        ' Message boxes are collected in Boxes. The failed sheet shows only as this message, while
        ' the checks around it confirm that the header, the work order and both lines were
        ' written.
        Assert.Contains(Boxes, Function(B) B.StartsWith("자료는 저장되었으나 엑셀작성에 실패하였습니다."))
        Assert.Equal(2200.0, CDbl(Rows(PROJECT_CNN(), "SELECT [계약금액] FROM [_수금_T] WHERE [주문서번호] = ?", NO).Rows(0)(0)), 6)

        ' The second line copied, then pasted into a line inserted above the first.
        G.CurrentCell = G(0, 1)
        ' 복사 takes the current row, the second line AXF-0500. 줄삽입후붙여넣기 on row 0 then puts the copy
        ' above the first line.
        F.복사ToolStripMenuItem.PerformClick()
        G.CurrentCell = G(0, 0)
        F.줄삽입후붙여넣기ToolStripMenuItem.PerformClick()
        Assert.Equal({"AXF-0500", "SRF-0450", "AXF-0500"}, G.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("품명").Value))
        ' The second line deleted twice over (줄삭제): the line that moved up goes too.
        G.CurrentCell = G(0, 1)
        ' The first 줄삭제 removes SRF-0450 at index 1. The third line then moves up to index 1, so
        ' deleting that index again removes it too, leaving only the first AXF-0500.
        F.줄삭제ToolStripMenuItem.PerformClick()
        G.CurrentCell = G(0, 1)
        F.줄삭제ToolStripMenuItem.PerformClick()
        Assert.Equal({"AXF-0500"}, G.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("품명").Value))

        ' A line the database refuses (as SQL Server refuses a name longer than its column): the saved lines stay.
        Dim SAVED As Object() = Rows(PROJECT_CNN(), "SELECT [품명] FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Cast(Of DataRow).Select(Function(R) R(0)).ToArray
        ' SAVED holds the two lines stored by the earlier save, not the single line now in the
        ' grid. The trigger, written in SQLite syntax, aborts any insert into 주문서리스트 whose 품명
        ' exceeds 50 characters, and the 60-letter name trips it. The lines read afterwards still
        ' match SAVED one for one.
        Execute(CNN(), "CREATE TRIGGER [품명길이] BEFORE INSERT ON [주문서리스트] WHEN LENGTH(NEW.[품명]) > 50 BEGIN SELECT RAISE(ABORT, 'String or binary data would be truncated.'); END")
        G("품명", 0).Value = New String("A"c, 60)
        Press(F, "DB등록")
        Assert.Equal(SAVED, Rows(PROJECT_CNN(), "SELECT [품명] FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Cast(Of DataRow).Select(Function(R) R(0)))
        F.Close()
    End Sub

    <Fact> Public Sub OrderForACustomerWithoutErpCodeOpensTheErpCheckOnIt()
        ' The program's customer has no ERP_NO, while the ERP table holds code 10200 under
        ' "(주)확인상사", a longer name containing it.
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('확인상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명]) VALUES ('10200', '(주)확인상사')")
        Dim F As New frm_SA_주문서관리
        Shown(F)
        F.TB발주처.Text = "확인상사"
        Dim SEARCHED As String = ""
        ' Dialog receives every form the save opens. Only an ERP check that already lists at least
        ' one row records its search text and first CUST_CODE, and each dialog is closed either
        ' way.
        Dialog = Sub(D As Form)
                     Dim CHECK = TryCast(D, frm_SA_ERP_거래처확인)
                     If CHECK IsNot Nothing AndAlso CHECK.DataGridView.RowCount > 0 Then SEARCHED = CHECK.거래처입력.Text & " " & CHECK.DataGridView("CUST_CODE", 0).Value.ToString
                     D.Close()
                 End Sub
        Press(F, "BT신규등록")
        ' "확인상사 10200" means the check opened with the bare customer name in its search box and
        ' was already listing the ERP entry.
        Assert.Equal("확인상사 10200", SEARCHED)
        F.Close()
    End Sub

    <Fact> Public Sub DeliverySheetNamesEveryLineByItsProductGroup()
        ' 사업자등록번호 is stored as ten bare digits and is expected on the sheet as 123-45-67890, split
        ' 3-2-5.
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명], [ERP_NO], [사업자등록번호]) VALUES ('납품표상사', '10300', '1234567890')")
        ' Group 1 maps the code before the dash to a name (SRF → 시로코팬, AXF → 축류팬), and group 4
        ' maps 450 to "#4.5". With 풍량 120 and 정압 50, the first line's detail reads "#4.5 - 120 CMM
        ' * 50 mmAq". For the AXF line, only the name cell is checked.
        Execute(PROJECT_CNN(), "INSERT INTO [_BOM_제품CODE_T] ([그룹번호], [SEQ_NO], [코드명칭], [CODE], [참고1]) VALUES (1, 1, '시로코팬', 'SRF', ''), (1, 2, '축류팬', 'AXF', ''), (4, 1, '#4.5', '450', '45')")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [접수일], [요청납기], [주문취소]) VALUES ('2401005', '납품표상사', '20240105', '20240220', 0)")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [풍량], [정압], [주문취소]) VALUES ('2401005', '1', 'SRF-0450', 2, '120', '50', 0), ('2401005', '2', 'AXF-0500', 1, '300', '30', 0)")
        ' 28 lines: the 28th opens the second page, 29 rows further down.
        For N As Integer = 3 To 28
            Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [주문취소]) VALUES ('2401005', ?, 'AXF-0500', ?, 0)", CStr(N), N)
        Next
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        Directory.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC")
        ' The delivery export is given an empty 거래명세표.xls under App_Path\DOC, beside the 납품장
        ' folder it writes into.
        File.WriteAllText(_GS_DATA_Define.App_Path & "\DOC\거래명세표.xls", "")
        Dim F As New frm_SA_주문서관리
        Shown(F)
        F.TB주문서번호검색.Text = "2401005"
        Press(F, "bt검색")
        ' The order is searched and saved again with BT수정등록 before the first delivery sheet kind
        ' (index 0) is chosen and written.
        Press(F, "BT수정등록")
        F.CB_납품표선택.SelectedIndex = 0
        Press(F, "BT_납품표")
        ' Filed under the customer, today's number: DOC\납품장\납품표상사\yyMMdd1.XLS.
        Assert.True(File.Exists(_GS_DATA_Define.App_Path & "\DOC\납품장\납품표상사\" & Format(Today, "yyMMdd") & "1.XLS"))
        Dim SHEET1 As Object = Sheet(F, "거래명세서(공급받는자)")
        Assert.Equal({"시로코팬", "#4.5 - 120 CMM * 50 mmAq", "축류팬"}, {SHEET1.Cells(9, 2).Value, SHEET1.Cells(9, 3).Value, SHEET1.Cells(10, 2).Value})
        Assert.Equal("123-45-67890", SHEET1.Cells(2, 3).Value)
        Assert.Equal(28.0, CDbl(SHEET1.Cells(9 + 29, 6).Value))
        F.Close()
    End Sub

    <Fact> Public Sub CustomerContactsConsultationAndWorkDiary()
        Dim F As New frm_SA_고객관리
        Shown(F)
        Find(Of TextBox)(F, "TB거래처명").Text = "고객상사"
        Find(Of TextBox)(F, "TB대표자").Text = "홍대표"
        ' Saving the customer also sets the search combo to its name, which the second assertion
        ' checks.
        Press(F, "BT거래처저장")
        Assert.Equal("홍대표", Rows(PROJECT_CNN(), "SELECT [대표자] FROM [CUST_T] WHERE [거래처명] = ?", "고객상사").Rows(0)(0))
        Assert.Equal("고객상사", Find(Of ComboBox)(F, "CB거래처_검색").Text)

        ' A contact typed into the contact grid.
        Dim G As DataGridView = Find(Of DataGridView)(F, "담당자Grid")
        Dim CONTACTS As DataTable = G.DataSource
        Dim ROW As DataRow = CONTACTS.NewRow
        ROW("담당자명") = "김과장"
        ROW("전화번호1") = "02-123-4567"
        CONTACTS.Rows.Add(ROW)
        ' Setting DataSource to Nothing and back makes the grid bind again to the table that now
        ' holds the added row.
        G.DataSource = Nothing
        G.DataSource = CONTACTS
        Press(F, "BT거래처담당저장")
        Assert.Equal("02-123-4567", Rows(PROJECT_CNN(), "SELECT [전화번호1] FROM [담당자] WHERE [거래처명] = ? AND [담당자명] = ?", "고객상사", "김과장").Rows(0)(0))

        Find(Of ComboBox)(F, "거래처담당").Text = "김과장"
        Find(Of TextBox)(F, "TB_상담내용").Text = "송풍기 견적 상담"
        ' The checkbox named TB_업무일지 marks the consultation for the work diary, where the query
        ' below finds it with 문서구분 10.
        Find(Of CheckBox)(F, "TB_업무일지").Checked = True
        Press(F, "BT상담일지_신규등록")
        Assert.Equal("송풍기 견적 상담", Rows(PROJECT_CNN(), "SELECT [상담내용] FROM [상담일지] WHERE [거래처] = ? AND [거래처담당] = ?", "고객상사", "김과장").Rows(0)(0))
        Assert.Equal(1, Find(Of DataGridView)(F, "상담일지Grid").RowCount)

        ' This week's work diary lists the consultation (document kind 10).
        Press(F, "BT_업무일지_금주")
        Dim DIARY As DataGridView = Find(Of DataGridView)(F, "업무일지Grid")
        Assert.Contains(DIARY.Rows.Cast(Of DataGridViewRow), Function(R) R.Cells("거래처").Value.ToString = "고객상사" And Val(R.Cells("문서구분").Value.ToString) = 10)
        F.Close()
    End Sub

    ''' <summary>The customer form (고객관리) with customer 거래처 searched, as its search box does.</summary>
    Private Function CustomerForm(ByVal 거래처 As String) As frm_SA_고객관리
        ' Shown returns the form it is given. 거래처_검색_DISP is then called directly, which loads the
        ' customer's contacts into 담당자Grid for the tests that index it.
        Dim F = Shown(New frm_SA_고객관리)
        F.CB거래처_검색.Text = 거래처
        F.거래처_검색_DISP()
        Return F
    End Function

    <Fact> Public Sub ContactIsMovedToAnotherCustomer()
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('원거래처'), ('새거래처')")
        Execute(PROJECT_CNN(), "INSERT INTO [담당자] ([거래처명], [담당자명], [HP], [퇴사]) VALUES ('원거래처', '이대리', '010-1111-2222', 0)")
        Dim F = CustomerForm("원거래처")
        ' Making row 0 current picks 이대리, the customer's only contact, as the one to move.
        F.담당자Grid.CurrentCell = F.담당자Grid("담당자명", 0)
        ' The copy dialog is filled with the target customer and confirmed with Button1, as a user
        ' would.
        Dialog = Sub(COPY As frm_담당자복사)
                     COPY.Cb발주처_검색.Text = "새거래처"
                     COPY.Button1.PerformClick()
                 End Sub
        F.담당자복사ToolStripMenuItem.PerformClick()
        ' The move writes the contact under 새거래처 with 퇴사 0, and keeps the old row under 원거래처 with
        ' 퇴사 set to true.
        Assert.Equal("010-1111-2222", Rows(PROJECT_CNN(), "SELECT [HP] FROM [담당자] WHERE [거래처명] = ? AND [퇴사] = 0", "새거래처").Rows(0)(0))
        Assert.Equal(True, CBool(Rows(PROJECT_CNN(), "SELECT [퇴사] FROM [담당자] WHERE [거래처명] = ?", "원거래처").Rows(0)(0)))
        F.Close()
    End Sub

    <Fact> Public Sub OrderWrittenFromTheCustomerFormKeepsTheChosenContact()
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('담당상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [담당자] ([거래처명], [담당자명], [직급], [퇴사]) VALUES ('담당상사', '정민수', '과장', 0), ('담당상사', '최지훈', '대리', 0)")
        Dim F = CustomerForm("담당상사")
        ' Row 1 is 최지훈, the second inserted contact. The order form opens as a separate window, so
        ' it is found afterwards as the last open frm_SA_주문서관리.
        F.담당자Grid.CurrentCell = F.담당자Grid("담당자명", 1)
        F.ToolStrip주문서작성.PerformClick()
        Dim ORDER As frm_SA_주문서관리 = Application.OpenForms.OfType(Of frm_SA_주문서관리).Last
        Assert.Equal({"담당상사", "최지훈"}, {ORDER.TB발주처.Text, ORDER.TB고객담당자.Text})
        ORDER.Close()
        F.Close()
    End Sub

    <Fact> Public Sub DoubleClickedCalendarDayOpensTheCustomerOfItsFollowUp()
        ' Day 20 exists in every month, so the date is valid whenever the test runs. The other
        ' follow-up lands on the 15th of the same month.
        Dim DAY As New Date(Today.Year, Today.Month, 20)
        Execute(PROJECT_CNN(), "INSERT INTO [상담일지] ([거래처], [상담내용], [일정체크], [차후일정]) VALUES ('앞상사', '견적', 1, ?), ('뒤상사', '납기', 1, ?)", Format(DAY.AddDays(-5), "yyyy-MM-dd"), Format(DAY, "yyyy-MM-dd"))
        Dim F As New frm_SA_고객관리
        Shown(F)
        ' The calendar is a private field read by reflection. GetDateCellNo turns a yyyyMMdd
        ' string into the index of that day's FlowLayoutPanel among the calendar's controls.
        Dim CALENDAR As SkyCalendar_NS.SkyCalendar = F.GetType.GetField("영업일지_Calendar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)
        Dim CELL As Control = CALENDAR.Controls.OfType(Of FlowLayoutPanel)()(CALENDAR.GetDateCellNo(Format(DAY, "yyyyMMdd")))
        ' A double-click's first press is a click: the cell keeps its window, or Mono never sees the second press as a double-click.
        Dim HANDLE As IntPtr = CELL.Handle
        ' OnClick and OnDoubleClick are protected, so both are invoked by reflection to raise the
        ' events without real mouse input.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CELL, {EventArgs.Empty})
        Assert.Equal(HANDLE, CELL.Handle)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(CELL, {EventArgs.Empty})
        ' Only the follow-up on the 20th names 뒤상사, so the double-click opened that day's entry
        ' and not the one on the 15th.
        Assert.Equal("뒤상사", F.CB거래처_검색.Text)
        Assert.Same(F.상담일지, F.TabMain.SelectedTab)
        F.Close()
    End Sub

    <Fact> Public Sub ZipCodeLookupFillsTheCustomerAddress()
        ' The row holds 구역번호 06236 and 우편번호 135-080. The customer's postcode box is expected to
        ' show 06236, the 구역번호.
        Execute(PROJECT_CNN(), "INSERT INTO [ssiCube].[dbo].[_ZIP_CODE_T] ([구역번호], [시도], [시군구], [도로명], [우편번호]) VALUES ('06236', '서울특별시', '강남구', '테헤란로', '135-080')")
        Dim F As New frm_SA_고객관리
        Shown(F)
        ' Dialog types 강남 into the district box, searches, makes row 0 current and confirms.
        Dialog = Sub(ZIP As frm_ZipSelect)
                     Find(Of TextBox)(ZIP, "TB_시군구").Text = "강남"
                     ZIP.BT_SEARCH_.PerformClick()
                     ZIP.DataGrid.CurrentCell = ZIP.DataGrid(0, 0)
                     ZIP.BT_OK.PerformClick()
                 End Sub
        Press(F, "BT_ZIP_CODE")
        Assert.Equal("06236", F.TB우편번호.Text)
        ' The address is expected to begin with 시도 and 시군구 joined by a space.
        Assert.StartsWith("서울특별시 강남구", F.TB주소.Text)
        F.Close()
    End Sub

    <Fact> Public Sub CustomerNameChangesInEveryTable()
        ' The customer appears in the customer, order, quotation and complaint tables. The last
        ' three share number 2401001 in their own key columns.
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('옛상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처]) VALUES ('2401001', '옛상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [견적서관리] ([견적서번호], [Revision], [거래처]) VALUES ('2401001', '0', '옛상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [고객불만_T] ([접수번호], [거래처]) VALUES ('2401001', '옛상사')")
        Dim F = CustomerForm("옛상사")
        Dialog = Sub(RENAME As frm_SA_거래처명변경)
                     RENAME.TB_NEW.Text = "새상사"
                     RENAME.BT_CHANGE.PerformClick()
                 End Sub
        ' After the rename, CUST_T holds the new name once, each table's 2401001 row carries 새상사,
        ' and the search box follows the new name.
        Press(F, "BT거래처명칭변경")
        Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [CUST_T] WHERE [거래처명] = ?", "새상사").Rows.Count)
        Assert.Equal("새상사", Rows(PROJECT_CNN(), "SELECT [발주처] FROM [주문서] WHERE [주문서번호] = '2401001'").Rows(0)(0))
        Assert.Equal("새상사", Rows(PROJECT_CNN(), "SELECT [거래처] FROM [견적서관리] WHERE [견적서번호] = '2401001'").Rows(0)(0))
        Assert.Equal("새상사", Rows(PROJECT_CNN(), "SELECT [거래처] FROM [고객불만_T] WHERE [접수번호] = '2401001'").Rows(0)(0))
        Assert.Equal("새상사", F.CB거래처_검색.Text)
        F.Close()
    End Sub

    <Fact> Public Sub CombinedOrderSearchShowsTheOrderAndItsSum()
        ' Two orders exist, one for each customer. 검색상사's total is 3 × 200,000 + 1 × 150,000 =
        ' 750,000, expected with thousands separators, and its single hit fills TB주문서번호.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [접수일], [요청납기], [주문취소]) VALUES ('2401001', '검색상사', 'A동', '20240105', '20240220', 0), ('2401002', '다른상사', 'B동', '20240106', '20240221', 0)")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [단가], [주문취소]) VALUES ('2401001', '1', 'FAN-1', 3, 200000, 0), ('2401001', '2', 'FAN-2', 1, 150000, 0)")
        Dim F As New frm_SA_주문서_종합검색
        Shown(F)
        F.Cb발주처_검색.Text = "검색상사"
        Press(F, "bt검색")
        Assert.Equal(1, F.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        Assert.Equal("2401001", F.TB주문서번호.Text)
        Assert.Equal("750,000", F.주문서_합계.Text)
        F.Close()
    End Sub

    <Fact> Public Sub OrderShowsItsShipmentsSalesAndTechnicalRequest()
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [작성자], [접수일], [요청납기], [주문취소]) VALUES ('2401009', 'ERP상사', 'F동', '홍길동', '20240105', '20240220', 0)")
        ' The shipment of 1 belongs to 2409999, a different order. Single fails if it is listed
        ' too, so only 2401009's 700,000 may appear in the grid.
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_출고_T] ([주문서번호], [출고일], [출고금액]) VALUES ('2401009', '20240210', 700000), ('2409999', '20240211', 1)")
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_매출_T] ([주문서번호], [전표일자], [공급가액]) VALUES ('2401009', '20240215', 700000)")
        Execute(PROJECT_CNN(), "INSERT INTO [__기술의뢰서_T] ([접수번호], [주문서번호]) VALUES ('T-001', '2401009')")
        Dim F As New frm_SA_주문서관리
        Shown(F)
        F.TB주문서번호검색.Text = "2401009"
        Press(F, "bt검색")
        ' The label names the technical request whose 주문서번호 is the searched order.
        Assert.Equal("기술의뢰서: T-001", F.기술의뢰서_LBL.Text)
        F.출고확인ToolStripMenuItem.PerformClick()
        Assert.Equal(700000.0, CDbl(F.GRID_출고.Rows.Cast(Of DataGridViewRow).Single(Function(R) Not R.IsNewRow).Cells("출고금액").Value))
        F.매출확인ToolStripMenuItem.PerformClick()
        Assert.Equal("20240215", F.GRID_매출.Rows(0).Cells("전표일자").Value)

        ' An order whose dates were never filled in opens with its lines.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [주문취소]) VALUES ('2401010', 'ERP상사', 0)")
        ' The second order has no 접수일 or 요청납기, yet its single line is still loaded into the list.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [수량], [주문취소]) VALUES ('2401010', '1', 'SRF-0450', 1, 0)")
        F.TB주문서번호검색.Text = "2401010"
        Press(F, "bt검색")
        Assert.Equal("SRF-0450", F.DataGridViewList("품명", 0).Value)
        ' Taken back from Excel before any export to it: the line stays.
        USER_INFO.DEPT_NAME = "영업부"
        ' DEPT_NAME is set to 영업부 before LIST_FROM_EXCEL. No workbook has been exported yet, and
        ' the grid keeps its line.
        Press(F, "LIST_FROM_EXCEL")
        Assert.Equal("SRF-0450", F.DataGridViewList("품명", 0).Value)
        F.Close()
    End Sub

    <Fact> Public Sub OrdersWithAMalformedDateAndQuotationsWithoutACustomerAreRefused()
        Dim F As New frm_SA_주문서관리
        Shown(F)
        F.TB발주처.Text = "날짜상사"
        Dim LINES As DataTable = CType(F.DataGridViewList.DataSource, DataTable).Clone
        Dim LINE As DataRow = LINES.NewRow
        ' 납품예정 is given four digits, "2403". The save is refused with the message below, and no
        ' 주문서 row is written at all.
        LINE("NO") = "1" : LINE("품명") = "FAN" : LINE("수량") = 1 : LINE("단가") = 100 : LINE("납품예정") = "2403"
        LINES.Rows.Add(LINE)
        F.DataGridViewList.DataSource = LINES
        Press(F, "BT신규등록")
        Assert.Contains("납품예정를 정확히 입력바랍니다.", Boxes)
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [주문서]").Rows.Count)
        F.Close()

        ' The same test then checks the quotation form: a site name without a customer draws 거래처를
        ' 입력하세요 and leaves 견적서관리 empty.
        Dim Q As New frm_SA_견적서관리
        Shown(Q)
        Q.TB현장명.Text = "거래처 없는 현장"
        Press(Q, "BT신규등록")
        Assert.Contains("거래처를 입력하세요.", Boxes)
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [견적서관리]").Rows.Count)
        Q.Close()
    End Sub

#End Region

#Region "SA2"

    <Fact> Public Sub CertifiedLetterIsSavedSearchedChangedAndDeleted()
        Dim F As New frm_SA_내용증명
        Shown(F)
        F.TB거래처.Text = "미수상사"
        F.TB담당자.Text = "박부장"
        F.TB_발행일.Text = "20240301"
        Press(F, "btADD")
        Dim NO As String = Rows(PROJECT_CNN(), "SELECT [등록번호] FROM [_내용증명_T] WHERE [거래처] = ?", "미수상사").Rows(0)(0)
        ' The first letter's number is the current yyyyMM followed by 001.
        Assert.Equal(Format(Now, "yyyyMM") & "001", NO)

        ' A partial name, 미수, is enough for the search to find the one letter.
        F.Cb발주처_검색.Text = "미수"
        Press(F, "bt검색")
        Assert.Equal(1, F._내용증명_T.RowCount)
        F.TB_비고.Text = "2차 발송"
        Press(F, "BT_UPDATE")
        Assert.Equal("2차 발송", Rows(PROJECT_CNN(), "SELECT [비고] FROM [_내용증명_T] WHERE [등록번호] = ?", NO).Rows(0)(0))
        ' The scanned letter is copied under the selected letter's number, whatever the number box holds.
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        FileToChoose = Path.Combine(Folder, "scan.pdf")
        File.WriteAllText(FileToChoose, "PDF")
        ' After the upload, the row's FILE_NAME becomes NO.pdf, and App_Path\DOC\내용증명\NO.pdf holds
        ' the "PDF" written into FileToChoose.
        F.TB_등록번호.Text = "999"
        Press(F, "BT_UPLOAD")
        Assert.Equal(NO & ".pdf", Rows(PROJECT_CNN(), "SELECT [FILE_NAME] FROM [_내용증명_T] WHERE [등록번호] = ?", NO).Rows(0)(0))
        Assert.Equal("PDF", File.ReadAllText(_GS_DATA_Define.App_Path & "\DOC\내용증명\" & NO & ".pdf"))
        ' Deleting removes the only letter and leaves _내용증명_T empty.
        Press(F, "BTN_DELETE")
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [_내용증명_T]").Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub GuaranteeBondIsSavedSearchedChangedAndDeleted()
        Dim F As New frm_SA_보증증권관리
        Shown(F)
        F.TB_거래처.Text = "보증상사"
        F.TB_주문서번호.Text = "2401001"
        F.TB_보증종류.Text = "하자"
        F.TB_계약금액.Text = "10000000"
        F.TB_요율.Text = "0.5"
        ' The premium typed in, 50,000, is 0.5 % of the 10,000,000 contract.
        F.TB_보험료.Text = "50000"
        Press(F, "btADD")
        Dim BOND As DataTable = Rows(PROJECT_CNN(), "SELECT [보증번호], [계약금액] FROM [_보증증권_T] WHERE [거래처] = ?", "보증상사")
        Assert.Equal(10000000.0, CDbl(BOND.Rows(0)("계약금액")))

        ' The search by order number lists the bond. Its type is then changed and checked by 보증번호,
        ' the key read back after the insert.
        F.TB주문서번호검색.Text = "2401001"
        Press(F, "bt검색")
        Assert.Equal(1, F._보증증권_T.RowCount)
        F.TB_보증종류.Text = "계약"
        Press(F, "BT_UPDATE")
        Assert.Equal("계약", Rows(PROJECT_CNN(), "SELECT [보증종류] FROM [_보증증권_T] WHERE [보증번호] = ?", BOND.Rows(0)(0)).Rows(0)(0))
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        FileToChoose = Path.Combine(Folder, "bond.pdf")
        File.WriteAllText(FileToChoose, "PDF")
        ' As with the certified letter, 999 in the number box does not decide the file name: the
        ' bond's own 보증번호 does.
        F.TB_보증번호.Text = "999"
        Press(F, "BT_UPLOAD")
        Assert.Equal(BOND.Rows(0)(0) & ".pdf", Rows(PROJECT_CNN(), "SELECT [FILE_NAME] FROM [_보증증권_T] WHERE [보증번호] = ?", BOND.Rows(0)(0)).Rows(0)(0))
        Press(F, "BTN_DELETE")
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [_보증증권_T]").Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub PersonalScheduleIsSavedSearchedChangedCopiedAndDeleted()
        Execute(PROJECT_CNN(), "INSERT INTO [담당자] ([거래처명], [담당자명], [직급], [전화번호1], [부서명]) VALUES ('일정상사', '이과장', '과장', '02-123-4567', '설비팀')")
        Dim F As New frm_담당자별_일정등록
        Shown(F)
        ' Choosing the customer brings up its contact with phone and department.
        F.CB거래처.Items.Add("일정상사")
        ' The customer is added to the list and selected, which fills contact, phone and
        ' department from its 담당자 row.
        F.CB거래처.SelectedItem = "일정상사"
        Assert.Equal({"이과장", "02-123-4567", "설비팀"}, {F.CB고객담당자.Text, F.TBTEL.Text, F.TB고객부서.Text})
        F.CB담당자.Text = "홍길동"
        F.TB날짜.Text = "20240315"
        F.TB업무내용.Text = "현장 방문"
        Press(F, "BT신규등록")
        Assert.Equal("현장 방문", Rows(PROJECT_CNN(), "SELECT [업무내용] FROM [담당자별_일정] WHERE [거래처] = ?", "일정상사").Rows(0)(0))

        F.Cb거래처_검색.Text = "일정"
        Press(F, "bt검색")
        Assert.Equal(1, F.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        ' Making a cell of row 0 current loads that schedule into the edit boxes before DB등록
        ' writes the changed content.
        F.DataGridView.CurrentCell = F.DataGridView(1, 0)
        F.TB업무내용.Text = "재방문"
        Press(F, "DB등록")
        ' 복사생성 adds a second row copying the changed one, so both rows read 재방문.
        Press(F, "복사생성")
        Assert.Equal({"재방문", "재방문"}, Rows(PROJECT_CNN(), "SELECT [업무내용] FROM [담당자별_일정]").Rows.Cast(Of DataRow).Select(Function(R) R(0)))
        F.DataGridView.CurrentCell = F.DataGridView(1, 0)
        Press(F, "BTN_DELETE")
        Assert.Equal(1, Rows(PROJECT_CNN(), "SELECT * FROM [담당자별_일정]").Rows.Count)
        ' The second delete takes the row left in the list, not the deleted one.
        F.DataGridView.CurrentCell = Nothing
        F.DataGridView.CurrentCell = F.DataGridView(1, 0)
        Press(F, "BTN_DELETE")
        Assert.Equal(0, F.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        F.Close()
    End Sub

    <Fact> Public Sub ScheduleTitleGivesThisMonthsAndThisYearsContractsAndSales()
        ' Both order numbers start with the current yyMM, and both 접수일 fall in this month, so they
        ' count for month and year alike. Line one is 2 × 500,000 = 1,000,000, delivered and
        ' invoiced on yyMM10. Line two is 300,000, neither. That gives contract 1,300,000, sales
        ' 1,000,000 and 미납 300,000.
        Dim YYMM As String = Format(Now, "yyMM")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [접수일], [부가세], [주문취소]) VALUES (?, ?, 0, 0), (?, ?, 0, 0)", YYMM & "001", Format(Now, "yyyyMM") & "01", YYMM & "002", Format(Now, "yyyyMM") & "02")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [수량], [단가], [납기완료], [계산서일자], [주문취소]) VALUES (?, 2, 500000, 1, ?, 0), (?, 1, 300000, 0, NULL, 0)", YYMM & "001", YYMM & "10", YYMM & "002")
        Dim F As New frm_담당자별_일정등록
        Shown(F)
        Assert.Equal("담당자별 일정관리 => 계약(1,300,000/1,300,000) 매출(1,000,000/1,000,000) 미납300,000(월/년누계)", F.Text)
    End Sub

    <Fact> Public Sub SalesActivityPlanIsSavedWithItsSteps()
        Dim F As New frm_SA_영업활동계획
        Shown(F)
        F.거래처.Text = "활동상사"
        F.담당자.Text = "홍길동"
        F.목표.Text = "신규 수주"
        F.활동장소.Text = "본사 회의실"
        Press(F, "BT신규등록")
        ' The first plan: number 1, saved and shown.
        Dim NO As Object = Rows(PROJECT_CNN(), "SELECT [DOC_NO] FROM [__SALES_ACTION_T] WHERE [거래처] = ?", "활동상사").Rows(0)(0)
        ' The first plan gets number 1, both in the table and in the DOC_NO box.
        Assert.Equal({"1", "1"}, {NO.ToString, F.DOC_NO.Text})

        ' A step typed into the detail grid, saved with the plan.
        Dim STEPS As DataTable = F.DataGridViewList.DataSource
        ' The step's values go in by position: date, time, content and an empty fourth column.
        STEPS.Rows.Add("20240401", "10:00", "제품 설명회", "")
        ' Setting DataSource to Nothing and back binds the grid again to the table holding the new
        ' step.
        F.DataGridViewList.DataSource = Nothing
        F.DataGridViewList.DataSource = STEPS
        F.목표.Text = "재수주"
        Press(F, "DB등록")
        Assert.Equal("제품 설명회", Rows(PROJECT_CNN(), "SELECT [내용] FROM [__SALES_ACTION_DETAIL_T] WHERE [DOC_NO] = ?", NO).Rows(0)(0))
        Assert.Equal("재수주", Rows(PROJECT_CNN(), "SELECT [목표] FROM [__SALES_ACTION_T] WHERE [DOC_NO] = ?", NO).Rows(0)(0))

        ' A copy is a new plan with the same steps; the search lists both.
        Press(F, "복사생성")
        Assert.Equal("2", F.DOC_NO.Text)
        Assert.Equal("제품 설명회", Rows(PROJECT_CNN(), "SELECT [내용] FROM [__SALES_ACTION_DETAIL_T] WHERE [DOC_NO] = ?", F.DOC_NO.Text).Rows(0)(0))
        F.Cb거래처_검색.Text = "활동"
        Press(F, "bt검색")
        Assert.Equal(2, F.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))

        ' The plan sheet is a copy of the DOC template, filled and saved under the plan's number.
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        Directory.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC")
        File.WriteAllText(_GS_DATA_Define.App_Path & "\DOC\영업활동계획.xls", "")
        ' Boxes is cleared so that Assert.Empty reflects only messages raised by the export.
        Boxes.Clear()
        Press(F, "bt_엑셀출력")
        Assert.Empty(Boxes)
        ' The sheet is saved as DOC\영업활동계획\<Mid(DOC_NO, 3, 4)>\<DOC_NO>.XLS and read back as text
        ' to find the title, the customer and the step.
        Dim SAVED As String = File.ReadAllText(_GS_DATA_Define.App_Path & "\DOC\영업활동계획\" & Mid(F.DOC_NO.Text, 3, 4) & "\" & F.DOC_NO.Text & ".XLS")
        Assert.Contains("[활동계획서]", SAVED)
        Assert.Contains("활동상사", SAVED)
        Assert.Contains("제품 설명회", SAVED)

        ' A plan registered after the screen is cleared keeps nothing of the one shown before.
        Press(F, "화면정리")
        F.거래처.Text = "새활동상사"
        F.담당자.Text = "홍길동"
        Press(F, "BT신규등록")
        ' The new plan's 활동장소 is stored as an empty string, not the earlier plan's 본사 회의실.
        Assert.Equal("", Rows(PROJECT_CNN(), "SELECT [활동장소] FROM [__SALES_ACTION_T] WHERE [거래처] = ?", "새활동상사").Rows(0)(0))
        F.Close()
    End Sub

    <Fact> Public Sub ContractAndSalesStatusSumsTheOrdersByMonth()
        ' 2401002 has 부가세 set, and 2402001 is cancelled. The rows carry no 접수일, and the months
        ' asserted below match the first four digits of each order number.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [부가세], [주문취소]) VALUES ('2401001', '계약상사', 0, 0), ('2401002', '계약상사', 1, 0), ('2402001', '취소상사', 0, 1), ('2403001', '다른상사', 0, 0)")
        ' January's contract is 2 × 100,000 plus 2401002's 110,000 counted as 100,000. March's
        ' sales of 200,000 is 2401001's line, delivered and invoiced 240315.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [수량], [단가], [납기완료], [계산서일자], [주문취소]) VALUES " & _
             "('2401001', 2, 100000, 1, '240315', 0), ('2401002', 1, 110000, 0, NULL, 0), ('2402001', 5, 100000, 0, NULL, 0), ('2403001', 1, 50000, 0, NULL, 0)")
        Dim F As New frm_SA_계약매출현황
        Shown(F)
        F.CBYEAR.Text = "24"
        Press(F, "Button2")
        Dim MONTHS = F.DataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).ToDictionary(Function(R) R.Cells("연월").Value.ToString, Function(R) R)
        ' January: 200,000 plus 110,000 without VAT (100,000); the cancelled order counts nothing.
        Assert.Equal(300000.0, CDbl(MONTHS("24-01").Cells("계약합계").Value), 3)
        Assert.Equal(200000.0, CDbl(MONTHS("24-03").Cells("매출합계").Value), 3)
        ' The only order of February is cancelled, so that month has no row at all.
        Assert.False(MONTHS.ContainsKey("24-02"))

        ' Each customer by month, all of them or those the search names, and the shown table to Excel.
        Press(F, "Button3")
        ' The customer grid lists 계약상사 and 다른상사; 취소상사, whose only order is cancelled, is not among
        ' them.
        Assert.Equal({"계약상사", "다른상사"}, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("거래처").Value))
        Dim CUSTOMER As DataGridViewRow = F.DataGridView1.Rows(0)
        ' The customer row's columns are named by month and kind, and each value is rounded before
        ' comparing.
        Assert.Equal({300000.0, 200000.0, 300000.0, 200000.0}, {"계약합계", "매출합계", "01계약", "03매출"}.Select(Function(C) Math.Round(CDbl(CUSTOMER.Cells(C).Value))))
        F.Cb발주처_검색.Text = "다른"
        ' Enter in the customer box searches (its button stays hidden).
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Cb발주처_검색, {New KeyEventArgs(Keys.Enter)})
        ' 다른상사's one line of 50,000 is its March contract, and it is the only row left after the
        ' search.
        Assert.Equal(50000.0, CDbl(F.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(R) Not R.IsNewRow).Cells("03계약").Value))
        Press(F, "Button1")
        ' On sheet 1, row 4 holds the first data row: the customer in column 1 and 50000 in column
        ' 8.
        Assert.Equal({"다른상사", "50000"}, {Sheet(F, 1).Cells(4, 1).Value.ToString, Sheet(F, 1).Cells(4, 8).Value.ToString})
        F.Close()
    End Sub

    <Fact> Public Sub YearlySalesReportAddsTheMonthsOfEachCustomer()
        ' Three 2013 ERP sales: 매출상사 has 1,000,000 in January and 500,000 in March, for a year
        ' total of 1,500,000. 다른상사's 700,000 is left out by the customer search.
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_매출_T] ([CUST_NAME], [전표일자], [품명], [공급가액], [부가세]) VALUES " & _
             "('매출상사', '20130110', 'FAN', 1000000, 100000), ('매출상사', '20130305', 'FAN', 500000, 50000), ('다른상사', '20130110', 'FAN', 700000, 70000)")
        ' The DZICUBE rows give 매출상사 a January close. Its 1,000,000 + 100,000 = 1,100,000 is the
        ' monthly grid's 합계 for MM_S through MM_E = 01.
        Execute(PROJECT_CNN(), "INSERT INTO [DZICUBE].[dbo].[STRADE] ([TR_CD], [TR_NM]) VALUES ('T1', '매출상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [DZICUBE].[dbo].[LSALECLS] ([CLS_NB], [CLS_DT], [TR_CD]) VALUES ('C1', '20130110', 'T1')")
        Execute(PROJECT_CNN(), "INSERT INTO [DZICUBE].[dbo].[LSALECLS_D] ([CLS_NB], [ITEM_CD], [CLSG_AM], [CLSV_AM]) VALUES ('C1', 'I1', 1000000, 100000)")
        Dim F As New frm_SA_년매출종합보고서
        Shown(F)
        ' The year box starts on the current year before 2013 is chosen.
        Assert.Equal(CStr(Now.Year), F.YEAR_COMBO.Text)
        F.YEAR_COMBO.SelectedItem = "2013"
        F.MM_S.SelectedItem = "01"
        F.MM_E.SelectedItem = "01"
        F.Cb거래처_검색.Text = "매출상사"
        Press(F, "bt검색")
        Dim YEAR As DataGridViewRow = F.DataGridView_년.Rows(0)
        Assert.Equal("매출상사", YEAR.Cells("CUST_NAME").Value)
        Assert.Equal(1500000.0, CDbl(YEAR.Cells("년매출").Value), 3)
        Assert.Equal(1000000.0, CDbl(YEAR.Cells("1월").Value), 3)
        Assert.Equal(500000.0, CDbl(YEAR.Cells("3월").Value), 3)
        Assert.Equal(1100000.0, CDbl(F.DataGridView_월.Rows(0).Cells("합계").Value), 3)
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        Press(F, "BT_EXCELL")
        ' Exactly one .xls is expected anywhere under Folder. Its text line reads rank 1, the
        ' customer, the year total, then January 1,000,000, February 0 and March 500,000.
        Dim SAVED As String = File.ReadAllText(Directory.GetFiles(Folder, "*.xls", SearchOption.AllDirectories).Single())
        Assert.Contains("1,매출상사,1500000,1000000,0,500000", SAVED)
        F.Close()
    End Sub

    <Fact> Public Sub DeliveryRecordsListTheFansDelivered()
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명], [제품그룹]) VALUES ('납품상사', '공조')")
        ' ERPCODE maps SRF to the product name 시로코팬 through 참고2, and size code 450 to 4.5 through
        ' 참고1.
        Execute(PROJECT_CNN(), "INSERT INTO [ERPCODE] ([코드그룹], [CODE], [코드명칭], [참고1], [참고2]) VALUES ('송풍기', 'SRF', '시로코', '', '시로코팬'), ('송풍기', 'AXF', '축류', '', '축류팬'), ('크기', '450', '', '4.5', '')")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [작성자], [주문취소]) VALUES ('2403001', '납품상사', 'D동', '홍길동', 0), ('2403002', '납품상사', 'E동', '홍길동', 0)")
        ' The two SRF-0450 lines merge into one row: 2 + 1 = 3 fans, and 3 × 300,000 = 900,000.
        ' MOTOR and AXF-0450 fall outside the SRF filter.
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [품명], [수량], [단가], [HP]) VALUES ('2403001', 'SRF-0450', 2, 300000, '5'), ('2403001', 'SRF-0450', 1, 300000, '5'), ('2403001', 'MOTOR', 1, 90000, '5'), ('2403002', 'AXF-0450', 1, 200000, '5')")
        Dim F As New frm_SA_납품실적서
        Shown(F)
        F.TB작성시작일.Text = "2403"
        F.TB작성종료일.Text = "2403"
        ' Only the sirocco fans, chosen from the product codes.
        F.품명_COMBO.Text = "SRF"
        ' 품명_ADD adds SRF from the combo to the product filter. BTN_QRY and BT_검색 then fill the
        ' list and the sum grid.
        Press(F, "품명_ADD")
        Press(F, "BTN_QRY")
        Press(F, "BT_검색")
        Dim LINE As DataGridViewRow = F.DataGridViewList.Rows(0)
        Assert.Equal("시로코팬", LINE.Cells("제품명").Value)
        Assert.Equal("4.5", LINE.Cells("크기").Value)
        Assert.Equal(3.0, CDbl(LINE.Cells("수량").Value))
        Assert.Equal(900000.0, CDbl(LINE.Cells("금액").Value))
        Assert.Equal(900000.0, CDbl(F.DataGridViewSUM.Rows(0).Cells("금액").Value))
        Assert.Equal(1, F.DataGridViewList.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        Press(F, "BTN_출력")
        ' On sheet 1, row 4's columns 5 to 7 carry the code, the product name and the size code of
        ' the merged line.
        Assert.Equal({"SRF", "시로코팬", "450"}, {5, 6, 7}.Select(Function(C) Sheet(F, 1).Cells(4, C).Value.ToString))
        ' Again without 풍량: the summary sheet is written too, its detail name from its own columns (no 호수).
        F.풍량.Checked = False
        Press(F, "BTN_QRY") : Press(F, "BT_검색") : Press(F, "BTN_출력")
        ' With 풍량 off, sheet 2's column 13 holds an Excel formula joining F4 and G4 with "-#".
        Assert.StartsWith("=CONCATENATE(F4, ""-#"",G4,", CStr(Sheet(F, 2).Cells(4, 13).Value))
        F.Close()
    End Sub

    <Fact> Public Sub CustomerCodeRegistrationGivesTheCustomerItsErpCode()
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('코드상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명], [대표자]) VALUES ('C100', '코드상사', '최대표')")
        ' The older copy of the ERP check (the order form opens frm_SA_ERP_거래처확인), made directly.
        Dim F As New _ObnoNia.frm_SA_거래처코드등록
        ' 거래처_명 is set before the form is shown. With "(주)" in front of the name, the search box
        ' shows just "코드상사".
        F.거래처_명 = "(주)코드상사"
        Shown(F)
        Assert.Equal("코드상사", F.거래처입력.Text)
        Press(F, "BT_등록")
        ' SAVE_OK turns true, and the customer's ERP_NO becomes C100, the code of the matching ERP
        ' entry.
        Assert.True(F.SAVE_OK)
        Assert.Equal("C100", Rows(PROJECT_CNN(), "SELECT [ERP_NO] FROM [CUST_T] WHERE [거래처명] = ?", "코드상사").Rows(0)(0))

        ' A customer the program lacks is taken over from the ERP as a new one.
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명], [대표자]) VALUES ('C200', '새코드상사', '한대표')")
        F = New _ObnoNia.frm_SA_거래처코드등록
        F.거래처_명 = "새코드상사"
        Shown(F)
        ' BT_신규추가 creates 새코드상사 in CUST_T with its ERP code C200 and its representative.
        Press(F, "BT_신규추가")
        Assert.Equal("한대표", Rows(PROJECT_CNN(), "SELECT [대표자] FROM [CUST_T] WHERE [거래처명] = '새코드상사' AND [ERP_NO] = 'C200'").Rows(0)(0))

        ' Spaces alone in the search box list every ERP customer.
        F = Shown(New _ObnoNia.frm_SA_거래처코드등록)
        ' At this point the ERP table holds C100 and C200, and both are listed.
        F.거래처입력.Text = "  "
        Press(F, "BT_SEARCH")
        Assert.Equal(2, F.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
    End Sub

    <Fact> Public Sub ErpCustomerCheckCopiesTheErpDetails()
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명]) VALUES ('확인상사')")
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명], [사업자등록번호], [주소]) VALUES ('E200', '확인상사', '123-45-67890', '부산 해운대구')")
        Dim F As New frm_SA_ERP_거래처확인
        Shown(F)
        F.거래처입력.Text = "확인"
        Press(F, "BT_SEARCH")
        ' The program's customers and the ERP customers are searched separately. The first program
        ' row is then selected for BT_등록, which writes the ERP code and address onto it.
        F.ERP_거래처.Text = "확인"
        Press(F, "ERP거래처검색")
        F.DataGridView_CUST_T.Rows(0).Selected = True
        Press(F, "BT_등록")
        Dim SAVED As DataTable = Rows(PROJECT_CNN(), "SELECT [ERP_NO], [사업자등록번호], [주소] FROM [CUST_T] WHERE [거래처명] = ?", "확인상사")
        Assert.Equal("E200", SAVED.Rows(0)("ERP_NO"))
        Assert.Equal("부산 해운대구", SAVED.Rows(0)("주소"))

        ' An ERP customer that the program lacks is added with its details.
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명], [주소]) VALUES ('E300', '신규상사', '울산 남구')")
        F.ERP_거래처.Text = "신규"
        Press(F, "ERP거래처검색")
        ' 신규상사 exists only in the ERP, and it is added to CUST_T from the listed ERP row with its
        ' address.
        Press(F, "BT_신규추가")
        Assert.Equal("울산 남구", Rows(PROJECT_CNN(), "SELECT [주소] FROM [CUST_T] WHERE [거래처명] = '신규상사' AND [ERP_NO] = 'E300'").Rows(0)(0))
        ' A second one gets a key of its own.
        Execute(PROJECT_CNN(), "INSERT INTO [_CUST_T_E] ([CUST_CODE], [거래처명], [주소]) VALUES ('E400', '신설상사', '울산 북구')")
        F.ERP_거래처.Text = "신설"
        Press(F, "ERP거래처검색")
        ' The second addition is checked by ERP_NO E400 alone, after the first addition has
        ' already created 신규상사.
        Press(F, "BT_신규추가")
        Assert.Equal("울산 북구", Rows(PROJECT_CNN(), "SELECT [주소] FROM [CUST_T] WHERE [ERP_NO] = 'E400'").Rows(0)(0))
        F.Close()
    End Sub

    ''' <summary>수금관리 searched for 수금상사, whose order 2401001 has a contract of 1,000,000 and nothing
    ''' collected, with the ERP receipts given as VALUES rows.</summary>
    Private Function CollectionForm(ByVal Receipts As String) As frm_SA_수금관리
        ' ERP_NO 10001 links 수금상사 to the receipts, whose CUST_CODE is 10001.
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명], [ERP_NO]) VALUES ('수금상사', '10001')")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [작성자]) VALUES ('2401001', '수금상사', 'E동', '홍길동')")
        Execute(PROJECT_CNN(), "INSERT INTO [_수금_T] ([주문서번호], [계약금액], [수금금액]) VALUES ('2401001', 1000000, 0)")
        ' Receipts is concatenated into the SQL as VALUES rows, in the order 수금번호, 수금일, CUST_CODE,
        ' CUST_NAME, 수금종류, 수금액.
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_수금_T] ([수금번호], [수금일], [CUST_CODE], [CUST_NAME], [수금종류], [수금액]) VALUES " & Receipts)
        Dim F As New frm_SA_수금관리
        Shown(F)
        F.Cb발주처_검색.Text = "수금상사"
        Press(F, "bt검색")
        Return F
    End Function

    <Fact> Public Sub CollectionIsAppliedToTheOrderAndItsReceipt()
        Dim F = CollectionForm("('R1', '20240210', '10001', '수금상사', '제예금', 600000)")
        ' R1's 600,000 shows as the amount to check, and the order's contract of 1,000,000 appears
        ' in the list.
        Assert.Equal(600000.0, CDbl(F.DataGridView.Rows(0).Cells("확인할금액").Value))
        Assert.Equal(1000000.0, CDbl(F.DataGridViewList.Rows(0).Cells("계약금액").Value))

        ' Up to the invoiced amount, or spread over the orders in turn, each up to what it still owes.
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_매출_T] ([주문서번호], [합계금액]) VALUES ('2401001', 440000)")
        ' The search runs again after the invoice row is added. BT_TAX_수금처리 applies up to the
        ' invoiced 440,000. BT_ORDER_SEQ_SAVE then fills up to the full 600,000, which is below
        ' the 1,000,000 still owed.
        Press(F, "bt검색")
        Press(F, "BT_TAX_수금처리")
        Assert.Equal(440000.0, CDbl(F.DataGridViewList.Rows(0).Cells("수금금액").Value))
        Press(F, "BT_ORDER_SEQ_SAVE")
        Assert.Equal(600000.0, CDbl(F.DataGridViewList.Rows(0).Cells("수금금액").Value))
        Assert.Equal("600,000", F.TB_총적용금액.Text)
        ' Confirming writes 600,000 three times over: to the order's 수금금액, to the history row for
        ' R1, and to R1's applied amount.
        Press(F, "BT_수금확인")
        Assert.Equal(600000.0, CDbl(Rows(PROJECT_CNN(), "SELECT [수금금액] FROM [_수금_T] WHERE [주문서번호] = '2401001'").Rows(0)(0)))
        Assert.Equal(600000.0, CDbl(Rows(PROJECT_CNN(), "SELECT [금액] FROM [_수금_H_T] WHERE [주문서번호] = '2401001' AND [수금번호] = 'R1'").Rows(0)(0)))
        Assert.Equal(600000.0, CDbl(Rows(PROJECT_CNN(), "SELECT [적용금액] FROM [_수금_ERP_T] WHERE [ERP_수금번호] = 'R1'").Rows(0)(0)))
        F.Close()
    End Sub

    <Fact> Public Sub CollectionBeyondAReceiptTakesOnlyTheRestFromTheNext()
        Dim F = CollectionForm("('R1', '20240210', '10001', '수금상사', '제예금', 600000), ('R2', '20240215', '10001', '수금상사', '제예금', 300000)")
        ' 800,000 exceeds R1's 600,000, so 200,000 is taken from R2 and R2's other 100,000 stays
        ' unapplied. Both sums come to 800,000, with no double entry.
        F.DataGridViewList.Rows(0).Cells("수금금액").Value = 800000
        Press(F, "BT_수금확인")
        ' All of one receipt and 200,000 of the other, applied and logged once.
        Assert.Equal(800000.0, CDbl(Rows(PROJECT_CNN(), "SELECT SUM([적용금액]) FROM [_수금_ERP_T]").Rows(0)(0)))
        Assert.Equal(800000.0, CDbl(Rows(PROJECT_CNN(), "SELECT SUM([금액]) FROM [_수금_H_T] WHERE [주문서번호] = '2401001'").Rows(0)(0)))
        F.Close()
    End Sub

    <Fact> Public Sub CollectionCalendarListsTheMonthsReceipts()
        ' The 15th of the current month. R2, dated 1999, falls outside it. R3 was received in
        ' 1999, but its bill falls due on this day.
        Dim DAY As String = Format(Today, "yyyyMM") & "15"
        Execute(PROJECT_CNN(), "INSERT INTO [DORRIVIO].[dbo].[_ERP_수금_CALANDER_T] ([수금번호], [수금일], [CUST_CODE], [거래처명], [수금종류], [구분], [정상수금], [어음발행일], [어음만기일]) VALUES " & _
             "('R1', ?, 'C1', '달력상사', '제예금', '정상', 300000, '', ''), ('R2', '19990101', 'C2', '옛상사', '제예금', '정상', 100, '', ''), " & _
             "('R3', '19990101', 'C3', '어음상사', '받을어음', '정상', 500000, '19990101', ?)", DAY, DAY)
        Dim F As New frm_SA_수금달력_ERP
        Shown(F)
        Dim LISTED = Find(Of DataGridView)(F, "DataGridView").Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).ToList
        ' The default list shows R1 by its receipt date and R3 by its due date.
        Assert.Equal({"달력상사", "어음상사"}, LISTED.Select(Function(R) R.Cells("거래처명").Value))
        ' The bills that fall due this month.
        Find(Of ComboBox)(F, "CB_수금종류").SelectedItem = "받을어음만기"
        LISTED = Find(Of DataGridView)(F, "DataGridView").Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).ToList
        Assert.Equal({"어음상사"}, LISTED.Select(Function(R) R.Cells("거래처명").Value))
        F.Close()
    End Sub

    <Fact> Public Sub MonthlyResultsCountTheQuotationsOfEachWriter()
        ' u1 is 홍길동 and u2 is 김철수. The quotations below name their writers by these ids.
        Execute(PROJECT_CNN(), "INSERT INTO [tbl_member] ([mem_id], [mem_name]) VALUES ('u1', '홍길동'), ('u2', '김철수')")
        Execute(PROJECT_CNN(), "INSERT INTO [견적서관리] ([견적서번호], [Revision], [거래처], [견적일], [견적금액], [수주여부], [작성자]) VALUES " & _
             "('2403001', '0', 'A상사', '20240305', '1,000,000', 0, 'u1'), ('2403002', '0', 'B상사', '20240310', '2,000,000', 1, 'u1'), " & _
             "('2403003', '0', 'C상사', '20240312', '500,000', 0, 'u2'), ('2402001', '0', 'D상사', '20240228', '9,000,000', 1, 'u1')")
        ' Contracts, sales, collections and deliveries of March and one contract of February, for the server's table function.
        Execute(PROJECT_CNN(), "INSERT INTO [CUST_T] ([거래처명], [제품그룹], [영업담당], [ERP_NO]) VALUES ('A상사', '공조', '홍길동', 'E1')")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [작성자], [접수일], [부가세], [주문취소]) VALUES ('2403001', 'A상사', '홍길동', '20240305', 0, 0), ('2402009', 'A상사', '홍길동', '20240228', 0, 0)")
        Execute(PROJECT_CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [수량], [단가], [주문취소]) VALUES ('2403001', 2, 500000, 0), ('2402009', 1, 999, 0)")
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_매출_T] ([주문서번호], [전표일자], [공급가액], [품목코드], [수량]) VALUES ('2403001', '20240320', 800000, 'SAF-100', '2')")
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_수금_T] ([수금일], [CUST_CODE], [수금액]) VALUES ('20240325', 'E1', 300000)")
        Execute(PROJECT_CNN(), "INSERT INTO [_ERP_출고_T] ([주문서번호], [출고일], [출고금액]) VALUES ('2403001', '20240318', 700000)")
        ' The program runs under the Korean culture, whose short dates the form reads as yyyy-MM-dd.
        Dim CULTURE As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched here and restored in Finally, even when an assertion fails, so
        ' later tests run under the culture they started with.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Try
            Dim F As New frm_SA_월간실적
            Shown(F)
            F.SDATE.Value = New Date(2024, 3, 1)
            F.EDATE.Value = New Date(2024, 3, 31)
            Press(F, "bt검색")
            ' Three quotations fall in March, while 2402001 falls in February. 홍길동 wrote 2403001
            ' and 2403002: 1,000,000 + 2,000,000 = 3,000,000, with the amounts stored including
            ' commas. One of them was won, worth 2,000,000.
            Assert.Equal(3, F.DataGridView_견적리스트.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            Dim WRITER As DataGridViewRow = F.DataGridView_담당자통계.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("작성자").Value.ToString = "홍길동")
            Assert.Equal(2L, CLng(WRITER.Cells("작성건수").Value))
            Assert.Equal(3000000L, CLng(WRITER.Cells("견적금액").Value))
            Assert.Equal(1L, CLng(WRITER.Cells("수주건수").Value))
            Assert.Equal(2000000L, CLng(WRITER.Cells("수주금액").Value))
            For Each TOTALS As DataGridViewRow In {F.DataGridView_주문_담당자통계.Rows(0), F.DataGridView_주문_업종구분통계.Rows(0)}
                ' March's totals are contract 2 × 500,000 = 1,000,000 (the February 999 is not
                ' counted), sales 800,000 and shipments 700,000. Collections are 300,000, received
                ' under CUST_CODE E1, which is A상사's ERP_NO. The by-person and by-industry grids
                ' give the same totals.
                Assert.Equal({"1000000", "800000", "300000", "700000"}, {"계약금액", "매출금액", "수금액", "출고금액"}.Select(Function(C) CLng(TOTALS.Cells(C).Value).ToString))
            Next
            Assert.Equal("홍길동", F.DataGridView_주문_담당자통계.Rows(0).Cells("담당자").Value)
            Assert.Equal("공조", F.DataGridView_주문_업종구분통계.Rows(0).Cells("업종").Value)
            ' The sales by product: the code's first three letters, the quantity and amount as numbers (CONVERT).
            Assert.Equal({"SAF", "2", "800000"}, {"제품", "수량", "매출액"}.Select(Function(C) F.DataGridView_주문_제품별통계.Rows(0).Cells(C).Value.ToString))
            ' Every grid goes to its own sheet: title, period, headers, rows.
            Press(F, "BT_EXCELL")
            ' On each sheet, row 2 holds the period, row 3 the headers and row 4 the first data
            ' row.
            Assert.Equal({"2024-03-01 ~ 2024-03-31", "담당자", "홍길동", "1000000"}, {Sheet(F, "주문_담당자통계").Cells(2, 1), Sheet(F, "주문_담당자통계").Cells(3, 1), Sheet(F, "주문_담당자통계").Cells(4, 1), Sheet(F, "주문_담당자통계").Cells(4, 2)}.Select(Function(C) C.Value.ToString))
            Assert.Equal("2403002", Sheet(F, "견적리스트").Cells(5, 1).Value)
            F.Close()
            ' A new period exported without a new search.
            F = Shown(New frm_SA_월간실적)
            F.SDATE.Value = New Date(2024, 4, 1)
            F.EDATE.Value = New Date(2024, 4, 15)
            Press(F, "BT_EXCELL")
            Assert.Equal("2024-04-01 ~ 2024-04-15", Sheet(F, "견적리스트").Cells(2, 1).Value)
            F.Close()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = CULTURE
        End Try
    End Sub

#End Region

End Class
