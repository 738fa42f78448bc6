''' <summary>
''' The quality forms (part QA): each made as its menu entry makes it, filled, clicked, and read back
''' from the catalog files through the program's own connections. Message boxes are answered Yes/OK.
''' </summary>
Public Class QaTests
    Inherits FormTests

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so each test starts from its own database named
    ''' "qa" and a program folder made from what that call returns; nothing saved by one test is
    ''' seen by another.
    ''' </summary>
    Public Sub New()
        UseFreshProgramFolder(UseFreshDatabase("qa"))
    End Sub

    ''' <summary>
    ''' 유상 is set before the form is shown, so the paid mode is already in place when the cost boxes
    ''' are filled.
    ''' </summary>
    <Fact> Public Sub PaidServiceIsSavedWithItsCostSums()
        Dim ChildWin As New frm_QA_고객불만관리
        ChildWin.NOW_유상 = True
        Shown(ChildWin)
        ChildWin.TB거래처.Text = "가나상사"
        ChildWin.TB현장명.Text = "현장A"
        ChildWin.TB자재비.Text = "1,000"
        ChildWin.TB유류비용.Text = "200"
        ChildWin.TB운행거리.Text = "100"
        ChildWin.TB통행료.Text = "5000"
        ChildWin.TB식대.Text = "12000"
        ' The fuel cost is the fuel price times the distance: 200 x 100 = 20000. It is written
        ' without a thousands separator, unlike the total.
        Assert.Equal("20000", ChildWin.TB유류대.Text)
        ' The total adds materials, fuel, tolls and meals: 1,000 + 20000 + 5000 + 12000 = 38,000.
        ' The comma in "1,000" must be read as a separator for this sum to hold.
        Assert.Equal("38,000", ChildWin.총금액.Text)

        Press(ChildWin.TB_DB_SAVE)
        ' The receipt number only exists once the save has filled 접수번호, so the lookup must come
        ' after Press. The ? placeholder takes that number as its parameter.
        Dim T = Rows(CNN(), "SELECT [유상], [유류대], [총금액], [거래처] FROM [고객불만_T] WHERE [접수번호] = ?", ChildWin.TB접수번호.Text)
        Assert.Equal(1, T.Rows.Count)
        ' The flag is read back as a number and must be exactly 1. A Boolean True converted with
        ' CLng would give -1 and fail here.
        Assert.Equal(1L, CLng(T.Rows(0)("유상")))
        Assert.Equal("20000", T.Rows(0)("유류대"))
        Assert.Equal("38,000", T.Rows(0)("총금액"))

        Press(ChildWin.BT문서열기)
        ' The sheet goes into a subfolder named by the first four characters of the receipt
        ' number, under DOC\AS, in a file named by the whole number with an .XLS extension.
        Dim 문서 As String = App_Path & "\DOC\AS\" & Mid(ChildWin.TB접수번호.Text, 1, 4) & "\" & ChildWin.TB접수번호.Text & ".XLS"
        Assert.Contains("38,000", IO.File.ReadAllText(문서))
    End Sub

    <Fact> Public Sub ComplaintIsFoundChangedAndDeleted()
        Dim ChildWin = Shown(New frm_QA_고객불만관리)
        ChildWin.TB거래처.Text = "다라상사"
        ChildWin.TB현장명.Text = "현장B"
        ChildWin.TB고객불만내용.Text = "소음"
        Press(ChildWin.TB_DB_SAVE)
        Dim 접수번호 = ChildWin.TB접수번호.Text

        ' After 화면정리btn the fields must be empty, so the values that come back later can only come
        ' from the search and the row selection.
        Press(ChildWin.화면정리btn)
        Assert.Equal("", ChildWin.TB현장명.Text)
        ChildWin.TB현장명검색.Text = "현장B"
        Press(ChildWin.bt검색)
        ' The new-row placeholder a DataGridView may show is left out, so exactly one found
        ' complaint is counted.
        Assert.Equal(1, ChildWin.DataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        ' Moving the current cell is what loads the row back into the text boxes; the asserts that
        ' follow depend on it.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal(접수번호, ChildWin.TB접수번호.Text)
        Assert.Equal("소음", ChildWin.TB고객불만내용.Text)

        ChildWin.TB고객불만내용.Text = "진동"
        Press(ChildWin.TB_DB_SAVE)
        Assert.Equal("진동", Rows(CNN(), "SELECT [고객불만내용] FROM [고객불만_T] WHERE [접수번호] = ?", 접수번호).Rows(0)(0))
        ' Saving a number that already exists updates its row: the table still holds a single
        ' complaint after the second save.
        Assert.Equal(1, Rows(CNN(), "SELECT * FROM [고객불만_T]").Rows.Count)

        Press(ChildWin.삭제_btn)
        ' The delete removes the shown complaint, which leaves the table with no rows.
        Assert.Equal(0, Rows(CNN(), "SELECT * FROM [고객불만_T]").Rows.Count)
    End Sub

    <Fact> Public Sub AuditChecklistIsAddedWithoutAnAuditResult()
        Dim ChildWin = Shown(New frm_QA_내부감사)
        ' Front is called on the checklist's add button before that button's controls are filled.
        Front(ChildWin.BT_추가등록_체크리스트)
        ChildWin.감사체크리스트_년도.Text = "2026"
        ChildWin.체크리스트_대상부서.Text = "생산팀"
        ChildWin.체크리스트_감사원.Text = "홍길동"
        Press(ChildWin.BT_추가등록_체크리스트)
        Dim T = Rows(PROJECT_CNN(), "SELECT [페이지], [대상부서] FROM [_QA_내부감사_체크리스트_MASTER_T] WHERE [년도] = '2026'")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("생산팀", T.Rows(0)("대상부서"))
        ' Adding a checklist must not also write an audit result.
        Assert.Equal(0, Rows(PROJECT_CNN(), "SELECT * FROM [_QA_내부감사_결과_MASTER_T]").Rows.Count)
    End Sub

    <Fact> Public Sub AuditResultIsChangedWithItsNewDate()
        Dim ChildWin = Shown(New frm_QA_내부감사)
        Front(ChildWin.BT_추가등록_감사결과)
        ' Index 0 takes the first year that the list offers.
        ChildWin.감사결과_년도.SelectedIndex = 0
        ChildWin.감사결과_감사일자.Text = "2026-03-05"
        ChildWin.감사범위.Text = "전 부서"
        ChildWin.체크리스트_감사일자.Text = "2026-01-20"
        Press(ChildWin.BT_추가등록_감사결과)
        ' The first result saved in this fresh database gets the number 1.
        Assert.Equal("1", ChildWin.감사결과번호.Text)

        ' The user changes the date of the shown result and saves it with the update button.
        ChildWin.감사결과_감사일자.Text = "2026-04-10"
        Press(ChildWin.BT_수정등록_감사결과)
        ' The update must rewrite the existing result in place. One row is left, with the new date
        ' and the scope it had before.
        Dim T = Rows(PROJECT_CNN(), "SELECT [감사일자], [감사범위] FROM [_QA_내부감사_결과_MASTER_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("2026-04-10", T.Rows(0)("감사일자"))
        Assert.Equal("전 부서", T.Rows(0)("감사범위"))

        ' The report is printed with three recommendations, then again after the last was removed.
        Dim 권고 = CType(ChildWin.DataGridView감사결과_LIST.DataSource, DataTable).Clone
        권고.Rows.Add("교육 기록 보완", "260630", "", 0, 1)
        권고.Rows.Add("계측기 교정", "260731", "", 0, 0)
        권고.Rows.Add("문서 폐기 절차", "260831", "", 1, 1)
        ' Clone copies the grid table's columns but none of its rows, so the five values per row
        ' follow that column order. The grid is then pointed at the new table.
        ChildWin.DataGridView감사결과_LIST.DataSource = 권고
        Press(ChildWin.BT_감사결과출력)
        ' The report is written into a workbook named by the selected year, in the DOC\감사절차서
        ' folder.
        Dim 문서 As String = App_Path & "\DOC\감사절차서\" & ChildWin.감사결과_년도.Text & ".xls"
        Assert.Contains("문서 폐기 절차", IO.File.ReadAllText(문서))
        권고.Rows(2).Delete()
        ' Delete on the grid's table only marks the third row deleted. The second print must leave
        ' it out and also clear the line the first print wrote.
        Press(ChildWin.BT_감사결과출력)
        Dim Sheet = IO.File.ReadAllLines(문서)
        ' The workbook reads back as text lines: a sheet's name in brackets, then its rows as
        ' comma-separated cells.
        Dim Top = Array.IndexOf(Sheet, "[감사보고서_1]")
        ' Thirteen lines below the sheet header, the second recommendation's line starts with its
        ' number 2.
        Assert.StartsWith("2,계측기 교정,", Sheet(Top + 13))
        Assert.DoesNotContain("문서 폐기 절차", String.Join(vbLf, Sheet))
    End Sub

    <Fact> Public Sub ComplaintLooksUpTheOrderLinePickedInTheOrderSearch()
        ' Order 2601005 belongs to 가나공조, the customer typed on the form, and is not cancelled
        ' (주문취소 = 0).
        Execute(CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명], [작성자], [납품장소], [주문취소]) VALUES ('2601005', '가나공조', '서울병원', '김영업', '서울', 0)")
        ' A line of the other order 2512001 is also stored, so the search has to keep to the lines
        ' of 2601005.
        Execute(CNN(), "INSERT INTO [주문서리스트] ([주문서번호], [NO], [품명], [방향]) VALUES ('2512001', '1', 'OLD', 'LH'), ('2601005', '1', 'SIROCCO #3', 'LH'), ('2601005', '2', 'SIROCCO #4', 'RH')")
        Dim ChildWin = Shown(New frm_QA_고객불만관리)
        ChildWin.TB거래처.Text = "가나공조"
        ' The user picks the order's second line in the search dialog and chooses it.
        Dialog = Sub(D As Form)
                     Dim Search As frm_SA_주문서검색 = D
                     ' Column 0, row 1 is the second line of the order, SIROCCO #4 RH.
                     Search.GRID_리스트.CurrentCell = Search.GRID_리스트(0, 1)
                     Search.BT_OK.PerformClick()
                 End Sub
        ' The button opens the search form, and the handler above picks the line and clicks OK.
        Press(ChildWin.TB주문서선택)
        ' The order number and the line number are joined by a hyphen: 2601005 and 2 give
        ' 2601005-2.
        Assert.Equal("2601005-2", ChildWin.TB주문번호.Text)
        ' The product name loses its space and is followed by the direction in brackets: "SIROCCO
        ' #4" and "RH" give SIROCCO#4방향(RH).
        Assert.Equal("SIROCCO#4방향(RH)", ChildWin.장비번호.Text)
    End Sub

    <Fact> Public Sub AuditPlanIsPrefilledAndSavedForEveryTeam()
        ' Three members in three teams. The plan grid lists the teams in the order they were
        ' inserted.
        Execute(PROJECT_CNN(), "INSERT INTO [tbl_member] ([mem_id], [mem_name], [mem_part]) VALUES ('kim', '김철수', '영업팀'), ('lee', '이영희', '품질팀'), ('park', '박민수', '설계팀')")
        Dim ChildWin = Shown(New frm_QA_내부감사)
        ChildWin.감사계획서_년도.SelectedIndex = 0
        Dim Grid = ChildWin.DataGridView감사년도
        Assert.Equal({"영업팀", "품질팀", "설계팀"}, Grid.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells("팀명").Value)).ToArray)
        ' Row 1 is 품질팀, the only team marked for March.
        Grid.Item(Grid.Columns("_3월").Index, 1).Value = 1
        Press(ChildWin.감사계획_SAVE)
        ' Every team is saved, marked or not. Sorting on _3월 descending puts the one marked team
        ' first.
        Dim T = Rows(PROJECT_CNN(), "SELECT [팀명], [_3월] FROM [_QA_내부감사_MASTER_T] ORDER BY [_3월] DESC")
        Assert.Equal(3, T.Rows.Count)
        Assert.Equal("품질팀", T.Rows(0)("팀명"))
    End Sub

    <Fact> Public Sub AuditPlanIsPrintedWithItsTeamsAndNotes()
        Execute(PROJECT_CNN(), "INSERT INTO [_QA_내부감사_MASTER_T] ([년도], [팀명], [_3월], [감사적용]) VALUES ('2025', '영업팀', 1, '정기감사'), ('2025', '품질팀', 0, ''), ('2025', '설계팀', 0, '수시감사')")
        Dim 문서 As String = App_Path & "\DOC\감사절차서\2025.xls"
        Dim ChildWin = Shown(New frm_QA_내부감사)
        ' The year is chosen by its text, since its position in the list is not fixed.
        ChildWin.감사계획서_년도.SelectedIndex = ChildWin.감사계획서_년도.Items.IndexOf("2025")
        Press(ChildWin.BT_감사계획출력)
        ' Each team takes two sheet rows from row 6: its name in column A, its note in column N.
        Dim Sheet = IO.File.ReadAllLines(문서)
        Dim Top = Array.IndexOf(Sheet, "[감사계획서]")
        ' Row 6 below the sheet header holds the first team, with its note as the last cell.
        Assert.StartsWith("영업팀,", Sheet(Top + 6))
        Assert.EndsWith(",정기감사", Sheet(Top + 6))
        Assert.StartsWith("품질팀,", Sheet(Top + 8))
        Assert.StartsWith("설계팀,", Sheet(Top + 10))

        ' The user removes the last team and prints the year again into the same workbook.
        CType(ChildWin.DataGridView감사년도.DataSource, DataTable).Rows(2).Delete()
        ' Printing again into the same workbook must rewrite the plan and leave out the row marked
        ' deleted.
        Press(ChildWin.BT_감사계획출력)
        Sheet = IO.File.ReadAllLines(문서)
        ' 품질팀 keeps its row at offset 8. The removed team's name and its note 수시감사 must both be
        ' gone from the sheet.
        Assert.StartsWith("품질팀,", Sheet(Top + 8))
        Assert.DoesNotContain("설계팀", String.Join(vbLf, Sheet))
        Assert.DoesNotContain("수시감사", String.Join(vbLf, Sheet))
    End Sub

    <Fact> Public Sub ErrorRegisterEntryKeepsItsCostsAsNumbers()
        Dim ChildWin = Shown(New frm_QA_오류대장관리)
        ChildWin.TB_오류현황.Text = "도면 치수 오류"
        ' The separator is read as a thousands comma, so the cost is stored as the number 1500 and
        ' not as text.
        ChildWin.TB_인건비.Text = "1,500"
        ChildWin.TB_자재비.Text = "2,000"
        Press(ChildWin.btADD)
        Dim T = Rows(PROJECT_CNN(), "SELECT [ERROR_TEXT], [ERROR_COST_MAN], [ERROR_COST_MATERIAL] FROM [_J_QA_ERROR_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal(1500.0, CDbl(T.Rows(0)("ERROR_COST_MAN")))
        Assert.Equal(2000.0, CDbl(T.Rows(0)("ERROR_COST_MATERIAL")))
    End Sub

    <Fact> Public Sub InspectionScheduleIsWrittenToTheOrder()
        ' The order is inserted through Rows, which here serves only to run the statement.
        Rows(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명]) VALUES ('2612001', '가나상사', '현장C')")
        Dim ChildWin = Shown(New frm_QA_검수일정등록)
        ChildWin.TB주문서번호검색.Text = "2612001"
        Press(ChildWin.bt검색)
        ' Selecting the found order's row is what makes the next save write to 2612001.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        ChildWin.TB검사업체.Text = "검사소"
        ChildWin.TB검사일.Text = "2026-12-20"
        Press(ChildWin.DB등록)
        Dim T = Rows(PROJECT_CNN(), "SELECT [검사업체], [검사일] FROM [주문서] WHERE [주문서번호] = '2612001'")
        Assert.Equal("검사소", T.Rows(0)("검사업체"))
        ' The inspection date is stored exactly as it was typed.
        Assert.Equal("2026-12-20", T.Rows(0)("검사일"))
    End Sub

    <Fact> Public Sub InspectionRequestStaysWithItsOrder()
        Rows(PROJECT_CNN(), "INSERT INTO [주문서] ([주문서번호], [발주처], [현장명]) VALUES ('2612001', '가나상사', '현장C'), ('2612002', '다라상사', '현장D')")
        Dim ChildWin = Shown(New frm_QA_검수일정등록)
        ' "26120" finds both orders. The grid lists 2612002 first, so row 1 is 2612001.
        ChildWin.TB주문서번호검색.Text = "26120"
        Press(ChildWin.bt검색)
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(1).Cells(0)
        ChildWin.고객요청사항.Text = "도장 색상 확인"
        Press(ChildWin.DB등록)

        ' The next order shows its own (empty) request, and a save keeps the first order's text out of it.
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(0).Cells(0)
        Assert.Equal("2612002", ChildWin.TB주문서번호.Text)
        Assert.Equal("", ChildWin.고객요청사항.Text)
        Press(ChildWin.DB등록)
        Dim T = Rows(PROJECT_CNN(), "SELECT [주문서번호], [고객요청사항] FROM [주문서] ORDER BY [주문서번호]")
        ' The query sorts the numbers ascending, so row 0 is 2612001 with the request and row 1 is
        ' 2612002 without one.
        Assert.Equal("도장 색상 확인", T.Rows(0)("고객요청사항"))
        Assert.Equal("", T.Rows(1)("고객요청사항"))
        ChildWin.DataGridView.CurrentCell = ChildWin.DataGridView.Rows(1).Cells(0)
        ' Going back to 2612001 shows its saved request again.
        Assert.Equal("도장 색상 확인", ChildWin.고객요청사항.Text)
    End Sub

    <Fact> Public Sub ResearchProjectIsAdded()
        Dim ChildWin = Shown(New frm_QA_연구소과제관리)
        ChildWin.과제명.Text = "저소음 날개"
        ChildWin.진행율.Text = "40"
        Press(ChildWin.btADD)
        Dim T = Rows(PROJECT_CNN(), "SELECT [관리번호], [과제명] FROM [_QA_RND_T]")
        ' The number is today's date in yyMMdd followed by a two-digit counter, so the first
        ' project of the day ends in 01.
        Assert.Equal(1, T.Rows.Count)
        ' The day's first number: yyMMdd and 01.
        Assert.Equal(Format(Today, "yyMMdd") & "01", T.Rows(0)("관리번호"))
    End Sub

    <Fact> Public Sub DeletedResearchProjectLeavesTheList()
        Dim ChildWin = Shown(New frm_QA_연구소과제관리)
        ChildWin.과제명.Text = "저소음 날개"
        Press(ChildWin.btADD)
        ChildWin.과제명.Text = "고효율 팬"
        Press(ChildWin.btADD)
        ' The grid keeps the adding order, so row 0 is the first project, 저소음 날개.
        ChildWin.GridViewList.CurrentCell = ChildWin.GridViewList.Rows(0).Cells(0)
        Press(ChildWin.BTN_DELETE)
        Assert.Equal({"고효율 팬"}, ChildWin.GridViewList.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells("과제명").Value)))
        ' After the delete, the form shows the project that is left.
        Assert.Equal("고효율 팬", ChildWin.과제명.Text)
    End Sub

    <Fact> Public Sub TestReportShipmentGetsTheMonthsFirstNumber()
        Dim ChildWin = Shown(New frm_QA_성적서출하대장)
        ChildWin.TB_납품처.Text = "가나상사"
        Press(ChildWin.btADD)
        Dim T = Rows(PROJECT_CNN(), "SELECT [성적서번호], [납품처] FROM [_QA_성적서관리_T]")
        Assert.Equal(1, T.Rows.Count)
        ' The number is the year and month in yyyyMM followed by a three-digit counter, so the
        ' month's first report ends in 001.
        Assert.Equal(Format(Now, "yyyyMM") & "001", T.Rows(0)("성적서번호"))
    End Sub

    <Fact> Public Sub NonConformanceReportAndItsCorrectiveAction()
        Dim ChildWin = Shown(New frm_QA_부적합보고서관리)
        ChildWin.품명.Text = "SIROCCO #3"
        ChildWin.부적합발생_수리.Checked = True
        Press(ChildWin.btADD)
        Dim T = Rows(PROJECT_CNN(), "SELECT [부적합번호], [품명], [부적합발생_구분] FROM [_QA_부적합보고서_T]")
        Assert.Equal(1, T.Rows.Count)
        ' The checked 수리 box is stored as the text 수리 in the category column.
        Assert.Equal("수리", T.Rows(0)("부적합발생_구분"))

        Front(ChildWin.btADD_시정조치)
        ' The corrective action refers to the report by copying the number that the report's save
        ' produced.
        ChildWin.시정_부적합번호.Text = T.Rows(0)("부적합번호")
        ChildWin.제목.Text = "용접 불량"
        Press(ChildWin.btADD_시정조치)
        Dim A = Rows(PROJECT_CNN(), "SELECT [부적합번호], [제목] FROM [_QA_시정조치_T]")
        Assert.Equal(1, A.Rows.Count)
        Assert.Equal(T.Rows(0)("부적합번호"), A.Rows(0)("부적합번호"))
    End Sub

    <Fact> Public Sub DeletedNonConformanceReportLeavesTheList()
        Dim ChildWin = Shown(New frm_QA_부적합보고서관리)
        ChildWin.품명.Text = "SIROCCO #3"
        Press(ChildWin.btADD)
        ChildWin.품명.Text = "TURBO #5"
        Press(ChildWin.btADD)
        ChildWin.DataGridView부적합.CurrentCell = ChildWin.DataGridView부적합.Rows(0).Cells(0)
        Press(ChildWin.BTN_DELETE)
        Assert.Equal({"TURBO #5"}, ChildWin.DataGridView부적합.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells("품명").Value)))
    End Sub

    ''' <summary>A corrective action for report 2512001 added on the form, while the report tab shows another report.</summary>
    Private Function CorrectiveAction(ByVal 제목 As String) As frm_QA_부적합보고서관리
        Dim ChildWin = Shown(New frm_QA_부적합보고서관리)
        ChildWin.품명.Text = "SIROCCO #3"
        Press(ChildWin.btADD)
        Front(ChildWin.btADD_시정조치)
        ' The action is tied to a report number other than the one the report tab is showing.
        ChildWin.시정_부적합번호.Text = "2512001"
        ChildWin.제목.Text = 제목
        Press(ChildWin.btADD_시정조치)
        Return ChildWin
    End Function

    <Fact> Public Sub UpdatedCorrectiveActionKeepsItsReportNumberInTheList()
        Dim ChildWin = CorrectiveAction("용접 불량")
        ChildWin.DataGridView시정조치.CurrentCell = ChildWin.DataGridView시정조치.Rows(0).Cells(0)
        ChildWin.제목.Text = "용접 불량 재발"
        Press(ChildWin.BT_UPDATE_시정조치)
        ' After the update, the list row must still carry 2512001 and not the number of the report
        ' on the other tab.
        Assert.Equal("2512001", ChildWin.DataGridView시정조치.Rows(0).Cells("부적합번호").Value)
    End Sub

    <Fact> Public Sub CorrectiveActionsAreExportedAndDeletedFromTheList()
        Dim ChildWin = CorrectiveAction("용접 불량")
        ChildWin.시정_부적합번호.Text = "2512002"
        ChildWin.제목.Text = "도장 불량"
        Press(ChildWin.btADD_시정조치)
        ' The export must write exactly one file into DOC\엑셀출력; Single fails if there are none or
        ' several.
        Press(ChildWin.BT_EXCELL_시정조치)
        ' The title appears between commas, as a cell of its own in the exported text.
        Assert.Contains(",용접 불량,", IO.File.ReadAllText(IO.Directory.GetFiles(App_Path & "\DOC\엑셀출력").Single))

        ' Row 0 is the first action added, 용접 불량, so the action left after the delete is 도장 불량.
        ChildWin.DataGridView시정조치.CurrentCell = ChildWin.DataGridView시정조치.Rows(0).Cells(0)
        Press(ChildWin.BTN_DELETE_시정조치)
        Assert.Equal({"도장 불량"}, ChildWin.DataGridView시정조치.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells("제목").Value)))
    End Sub

    <Fact> Public Sub CertificateIsRegistered()
        _FAN_INFO_REC_INIT()
        Dim ChildWin = Shown(New _ObnoNia.frm_QA_인증서관리대장)
        ' The licence type is chosen by its text.
        ChildWin.CB_LICENCE_TYPE.SelectedIndex = ChildWin.CB_LICENCE_TYPE.Items.IndexOf("KARSE")
        ChildWin.TB_LICENCE_NO.Text = "L-100"
        Press(ChildWin.btADD)
        Dim T = Rows(PROJECT_CNN(), "SELECT [LICENCE_TYPE], [LICENCE_NO], [UPLOAD] FROM [QA_LICENCE_T]")
        Assert.Equal(1, T.Rows.Count)
        Assert.Equal("KARSE", T.Rows(0)("LICENCE_TYPE"))
        Assert.Equal("L-100", T.Rows(0)("LICENCE_NO"))

        ' Its scan, uploaded and then gone from this machine's folder: opening it is told of, not a crash.
        FileToChoose = IO.Path.GetTempFileName()
        ' The upload takes the temporary file named in FileToChoose.
        Press(ChildWin.BT_UPLOAD)
        ' The uploaded copy is found under DOC\인증서 by the FILE_NAME saved in the table, and it is
        ' deleted before the open.
        IO.File.Delete(App_Path & "\DOC\인증서\" & Rows(PROJECT_CNN(), "SELECT [FILE_NAME] FROM [QA_LICENCE_T]").Rows(0)(0))
        Press(ChildWin.BT_인증서열기)
        ' The open must end in a message box whose text starts with [에러번호], and Boxes.Last is that
        ' last box.
        Assert.StartsWith("[에러번호]", Boxes.Last)
    End Sub

    ''' <summary>The live test form for 가나상사 (FAN_08 1.2, FAN_11 0.5, FAN_12 20, FAN_20 as given, shaft power logic
    ''' EFF_TYPE), each measurement (측정값_01, _04, _07) added with its 추가 button.</summary>
    Private Function MeasuredLiveTest(ByVal FAN_20 As String, ByVal EFF_TYPE As Integer, ByVal Points()() As String) As frm_QA_시험성적서_실테스트
        Dim ChildWin = Shown(New frm_QA_시험성적서_실테스트)
        Find(Of TextBox)(ChildWin, "PROJECT_00").Text = "가나상사"
        Find(Of TextBox)(ChildWin, "FAN_08").Text = "1.2"
        Find(Of TextBox)(ChildWin, "FAN_11").Text = "0.5"
        Find(Of TextBox)(ChildWin, "FAN_12").Text = "20"
        Find(Of TextBox)(ChildWin, "FAN_20").Text = FAN_20
        ChildWin.EFF_TYPE.SelectedIndex = EFF_TYPE
        ' Each point supplies three measurements, and each press of 추가 adds one row to lvModel.
        For Each P As String() In Points
            Find(Of TextBox)(ChildWin, "측정값_01").Text = P(0)
            Find(Of TextBox)(ChildWin, "측정값_04").Text = P(1)
            Find(Of TextBox)(ChildWin, "측정값_07").Text = P(2)
            Press(ChildWin.BTN_추가)
        Next
        Return ChildWin
    End Function

    <Fact> Public Sub LiveTestPointsAreCalculatedSavedAndOpened()
        Dim ChildWin = MeasuredLiveTest("20", 3, {New String() {"50", "10", "5"}, New String() {"40", "14", "5.5"}, New String() {"25", "18", "6"}})
        ' One list item for each of the three added points.
        Assert.Equal(3, ChildWin.lvModel.Items.Count)
        ' 60 x 0.5 x sqrt(2 x 9.8 / 1.2) x sqrt(10) = 383.4 CMM; SHP x 0.95 = 4.75 kW
        Assert.Equal("383.41", ChildWin.lvModel.Items(0).SubItems(0).Text)
        ' Subitem 55 holds the shaft power, as worked out in the comment above.
        Assert.Equal("4.75", ChildWin.lvModel.Items(0).SubItems(55).Text)

        ' Button2 saves the test. It fills TestNo with today's date in yyyyMMdd followed by a
        ' two-digit counter, so the first test of the day ends in 01.
        Press(ChildWin.Button2)
        Dim No = ChildWin.TestNo.Text
        Assert.Equal(Format(Now, "yyyyMMdd") & "01", No)
        ' Both tables are keyed by the test number and hold one row per point: three each.
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT * FROM [Test_Fan_Data] WHERE [Project_No] = ?", No).Rows.Count)
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT * FROM [Test_CURVE] WHERE [Project_No] = ?", No).Rows.Count)

        Dim Reopened = Shown(New frm_QA_시험성적서_실테스트)
        Reopened.TestNo.Text = No
        ' With TestNo set, PROJECT_OPEN_PROCESS reloads the saved fields, the EFF_TYPE choice and
        ' the points list.
        Reopened.PROJECT_OPEN_PROCESS()
        Assert.Equal("가나상사", Find(Of TextBox)(Reopened, "PROJECT_00").Text)
        Assert.Equal(3, Reopened.EFF_TYPE.SelectedIndex)
        Assert.Equal("383.41", Reopened.lvModel.Items(0).SubItems(0).Text)
    End Sub

    <Fact> Public Sub LiveTestCurveIsKeptWhenItsRewriteFails()
        Dim ChildWin = MeasuredLiveTest("20", 3, {New String() {"50", "10", "5"}, New String() {"40", "14", "5.5"}, New String() {"25", "18", "6"}})
        Press(ChildWin.Button2)
        ' A fan value of 0 leaves no shaft power to write: the curve saved before stays whole.
        Find(Of TextBox)(ChildWin, "FAN_08").Text = "0"
        ' The second save uses the same test number as the first.
        Press(ChildWin.Button2)
        ' The curve still has exactly three rows, so the failed rewrite neither removed nor
        ' doubled the saved curve.
        Assert.Equal(3, Rows(PROJECT_CNN(), "SELECT * FROM [Test_CURVE] WHERE [Project_No] = ?", ChildWin.TestNo.Text).Rows.Count)
    End Sub

    <Fact> Public Sub TwoPointReportFillsItsDataSheet()
        ' The form's own shaft power logic (SHP계산, index 0 from its Load).
        Dim ChildWin = MeasuredLiveTest("40", 0, {New String() {"50", "10", "5"}, New String() {"40", "14", "5.5"}})
        ' Printing writes a workbook into the TEST folder whose name contains -가나상사-.
        Press(ChildWin.BTN_검사서인쇄)

        ' The print must run without showing any message box.
        Assert.Empty(Boxes)
        Dim Sheet() As String = File.ReadAllLines(Directory.GetFiles(Path.Combine(App_Path, "TEST"), "*-가나상사-*.xls").Single())
        Dim DataSheet As Integer = Array.IndexOf(Sheet, "[Data_Sheet]")
        ' Row 17 the static pressures as measured, row 30 at the 40 °C design temperature: 50 x 293 / 313 = 46.81, 40 x 293 / 313 = 37.44.
        Assert.StartsWith(",,50,40,", Sheet(DataSheet + 17))
        ' The first two cells of the row are empty, so Skip(2) starts at the first point, just as
        ' row 17 starts with ",,50,40,".
        Assert.Equal({46.81, 37.44}, Sheet(DataSheet + 30).Split(","c).Skip(2).Take(2).Select(Function(V) Math.Round(CDbl(V), 2)))
    End Sub

    <Fact> Public Sub LiveTestGraphIsRedrawnWithAnEmptyDuctArea()
        Dim ChildWin = MeasuredLiveTest("20", 3, {New String() {"50", "10", "5"}, New String() {"40", "14", "5.5"}, New String() {"25", "18", "6"}})
        ' With the area box emptied, pressing 추가 must still leave three points and not add a
        ' fourth.
        Find(Of TextBox)(ChildWin, "FAN_11").Text = ""
        Press(ChildWin.BTN_추가)
        Assert.Equal(3, ChildWin.lvModel.Items.Count)
    End Sub

End Class
