
Namespace ObnoNia
Partial Public Class frm_SA_주문서관리

    ''' <summary>
    ''' Load fills the combos first. It then picks one start mode: CONNECT = 1 searches one order
    ''' number, a non-empty CONNECT_거래처 presets customer and contact, and otherwise the default
    ''' search runs unless PRE_SQL_EXCUTE has already listed an order.
    ''' </summary>
    Private Sub frm_SA_주문서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_사내담당자(CB작성자, False, _담당자구분.영업담당)
        LOAD_거래처(Cb발주처_검색, False, False)
        LOAD_거래처(TB발주처, False, False)
        ' The product groups the delivery sheet (납품표) names the items by.
        _제품그룹코드_READ()
        화면정리_()
        If CONNECT = 1 Then
            TB주문서번호검색.Text = CONNECT_번호검색
            주문서검색()
        ElseIf CONNECT_거래처 <> "" Then
            TB발주처.Text = CONNECT_거래처
            LOAD_거래처담당자(CONNECT_거래처, TB고객담당자, 0)
            TB고객담당자.Text = CONNECT_고객담당자
        ElseIf Not PreSelectOrder Then
            주문서검색()
        End If
        If PreSelectOrder Then
            SHOW_CURRENT_LINE()
            ' PreSelectOrder is cleared after one use, so a later Load does the normal search.
            PreSelectOrder = False
        End If
    End Sub

    ''' <summary>Lists one order before the form is shown; its Load then shows that order's lines.</summary>
    Public Sub PRE_SQL_EXCUTE(ByVal PRE_주문서NO As String)
        ' Must run before the form loads. The flag makes Load skip its own search and show the
        ' current line instead.
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        주문서검색(PRE_주문서NO)
        PreSelectOrder = True
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        주문서검색()
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' SHOW_CURRENT_LINE is skipped while the form is disposing.
        If Not Disposing Then SHOW_CURRENT_LINE()
    End Sub

    Public Sub 주문서검색(Optional ByVal PRE_CONDITION As String = "")
        주문서검색(PRE_CONDITION, SELECT_STRING, cbAND검색, Cb발주처_검색, TB주문서번호검색, TB현장명검색, CB고객관리번호, Cb담당자검색, Cb고객담당자검색, _
                   TB작성시작일, TB작성종료일, TB요청시작일, TB요청종료일, DataGridView, d_Adapter, ERP_주문서번호, 정보목록_table)
        Me.Text = "수주사양서관리 => " + 계약매출_SUM(0, "00", False)
    End Sub

    ''' <summary>
    ''' PRE_CONDITION 이 비면 검색칸으로, 아니면 주문서번호 하나로 찾는다. 넘겨받은 칸과 그리드로 (frm_SA_주문서_종합검색 도 쓴다).
    ''' </summary>
    Friend Shared Sub 주문서검색(ByVal PRE_CONDITION As String, ByVal SELECT_STRING As String, ByVal cbAND검색 As CheckBox, ByVal Cb발주처_검색 As ComboBox, _
            ByVal TB주문서번호검색 As TextBox, ByVal TB현장명검색 As TextBox, ByVal CB고객관리번호 As TextBox, ByVal Cb담당자검색 As ComboBox, ByVal Cb고객담당자검색 As ComboBox, _
            ByVal TB작성시작일 As TextBox, ByVal TB작성종료일 As TextBox, ByVal TB요청시작일 As TextBox, ByVal TB요청종료일 As TextBox, ByVal DataGridView As DataGridView, _
            ByRef d_Adapter As Common.DbDataAdapter, ByRef ERP_주문서번호 As String, ByRef 정보목록_table As DataTable)
        Dim 조건 As New List(Of String)
        Dim 값 As New List(Of String)
        ' Every condition is joined with the same word: AND when the box is checked, OR otherwise.
        ' A lookup by order number forces AND.
        Dim 연결 As String = IIf(cbAND검색.Checked, " and ", " or ")
        If PRE_CONDITION <> "" Then
            조건.Add("[주문서번호] = ?") : 값.Add(PRE_CONDITION)
            연결 = " and "
        Else
            ' LIKE_열 and LIKE_BOX are parallel by index. Each non-empty box adds a "%text%" match.
            ' Cb담당자검색 matches [작성자].
            Dim LIKE_열() As String = {"[발주처]", "[주문서번호]", "[현장명]", "[고객관리번호]", "[작성자]", "[고객담당자]"}
            Dim LIKE_BOX() As Control = {Cb발주처_검색, TB주문서번호검색, TB현장명검색, CB고객관리번호, Cb담당자검색, Cb고객담당자검색}
            For I As Integer = 0 To LIKE_BOX.GetUpperBound(0)
                If LIKE_BOX(I).Text <> "" Then
                    조건.Add(LIKE_열(I) & " like ?") : 값.Add("%" & LIKE_BOX(I).Text & "%")
                End If
            Next
            If TB작성시작일.Text <> "" Then 조건.Add("[접수일] >= ?") : 값.Add(TB작성시작일.Text)
            ' The end values get "9" appended, so for end text "1234" the bound is "12349". That
            ' bound still keeps stored "1234" and "12345" in the result when compared as strings.
            If TB작성종료일.Text <> "" Then 조건.Add("[접수일] <= ?") : 값.Add(TB작성종료일.Text & "9")
            If TB요청시작일.Text <> "" Then 조건.Add("[요청납기] >= ?") : 값.Add(TB요청시작일.Text)
            If TB요청종료일.Text <> "" Then 조건.Add("[요청납기] <= ?") : 값.Add(TB요청종료일.Text & "9")
            ' With no criteria, only orders whose number is at least the current yyMM text are
            ' listed.
            If 조건.Count = 0 Then
                ' 조건이 없으면 올해 올달 (yyMM) 이후 주문서만
                조건.Add("[주문서번호] >= ?") : 값.Add(Format(Now, "yyMM"))
            End If
        End If
        ' SELECT_STRING supplies the column list. Newest order numbers come first.
        Dim listAdapter As New OleDbDataAdapter(SELECT_STRING & " FROM [주문서] WHERE " & String.Join(연결, 조건.ToArray) & " ORDER BY [주문서번호] desc", PROJECT_CNN)
        For Each V As String In 값
            listAdapter.SelectCommand.Parameters.AddWithValue("?", V)
        Next
        ' The ByRef outputs hand the new adapter and table back to the caller. ERP_주문서번호 is reset
        ' to "9999999" on every search.
        d_Adapter = listAdapter
        ERP_주문서번호 = "9999999"
        정보목록_table = New DataTable
        정보목록_table.Locale = CultureInfo.InvariantCulture
        d_Adapter.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
    End Sub

    ''' <summary>
    ''' 현재 주문서의 ERP 출고, 매출, 수금내역 과 발주처의 ERP 수금 전체를 표시
    ''' </summary>
    Public Sub ERP_GRID_DISP()
        ERP_GRID_DISP(GRID_출고, GRID_매출, GRID_수금, GRID_수금_ALL, TB발주처, TB주문서번호, ERP_table)
    End Sub
    Friend Shared Sub ERP_GRID_DISP(ByVal GRID_출고 As DataGridView, ByVal GRID_매출 As DataGridView, ByVal GRID_수금 As DataGridView, ByVal GRID_수금_ALL As DataGridView, _
            ByVal TB발주처 As ComboBox, ByVal TB주문서번호 As TextBox, ByVal ERP_table() As DataTable)
        ' SQL(K) and GRID(K) are paired by index. Query 3 matches by customer name through
        ' CUST_T's ERP_NO; the others match by order number. ERP_table needs at least four slots.
        Dim SQL() As String = {"SELECT * FROM [_ERP_출고_T] WHERE [주문서번호] = ? ORDER BY [출고일]", _
                               "SELECT * FROM [_ERP_매출_T] WHERE [주문서번호] = ? ORDER BY [전표일자]", _
                               "SELECT * FROM [_수금_H_T] WHERE [주문서번호] = ? ORDER BY [수금일]", _
                               "SELECT * FROM [_ERP_수금_T] WHERE [CUST_CODE] IN (SELECT [ERP_NO] FROM [CUST_T] WHERE [거래처명] = ?) ORDER BY [수금일]"}
        Dim GRID() As DataGridView = {GRID_출고, GRID_매출, GRID_수금, GRID_수금_ALL}
        For K As Integer = 0 To 3
            Dim ADAPTER As New OleDbDataAdapter(SQL(K), PROJECT_CNN)
            ADAPTER.SelectCommand.Parameters.AddWithValue("?", IIf(K = 3, TB발주처.Text, TB주문서번호.Text))
            ERP_table(K) = New DataTable
            ERP_table(K).Locale = CultureInfo.InvariantCulture
            ADAPTER.Fill(ERP_table(K))
            GRID(K).DataSource = ERP_table(K)
        Next
    End Sub

    Private Sub BT_ERP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ERP.Click, 출고매출확인ToolStripMenuItem.Click
        ERP_GRID_DISP()
    End Sub
    Private Sub 출고확인ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 출고확인ToolStripMenuItem.Click
        ERP_GRID_DISP()
        ' Tab 0 is shipments and tab 1 is sales, in the same order as the grids.
        ERP_영업TAB.SelectedIndex = 0
    End Sub
    Private Sub 매출확인ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 매출확인ToolStripMenuItem.Click
        ERP_GRID_DISP()
        ERP_영업TAB.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' 이 주문서로 작성된 기술의뢰서 (__기술의뢰서_T) 를 찾아 표시
    ''' </summary>
    Public Sub 기술의뢰서확인()
        기술의뢰서_LBL.Text = 기술의뢰서_접수번호("[주문서번호]", TB주문서번호.Text)
    End Sub

    Private Sub 기술의뢰서작성_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 기술의뢰서작성_BTN.Click
        Dim F As New frm_DE_기술의뢰서관리
        ' The link fields are filled only when an order is loaded. Otherwise the request form
        ' opens blank.
        If TB주문서번호.Text <> "" Then
            F.CONNECT = 1
            F.CONNECT_주문서번호검색 = TB주문서번호.Text
            F.CONNECT_거래처 = TB발주처.Text
            F.CONNECT_고객담당자 = TB고객담당자.Text
            F.CONNECT_작성자 = CB작성자.Text
            F.CONNECT_현장명 = TB현장명.Text
        End If
        F.Show()
        기술의뢰서확인()
    End Sub

    ''' <summary>
    ''' 주문서 리비전 (주문서번호-n) 이 있으면 그 번호를 표시
    ''' </summary>
    Public Sub _주문서_RIVISION_확인()
        _주문서_RIVISION_확인(TB주문서번호, LABEL_REVISION, BT_REVISON)
    End Sub
    Friend Shared Sub _주문서_RIVISION_확인(ByVal TB주문서번호 As TextBox, ByVal LABEL_REVISION As Label, ByVal BT_REVISON As Button)
        ' The pattern "number-%" finds revisions, so "A100" matches "A100-1" but not "A100"
        ' itself. The button turns yellow when any revision exists.
        Dim cmd As New OleDbCommand("SELECT [주문서번호] FROM [주문서] WHERE [주문서번호] LIKE ? ORDER BY [주문서번호]", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", TB주문서번호.Text & "-%")
        Dim LIST As List(Of String) = 첫열(cmd)
        LABEL_REVISION.Text = String.Join(", ", LIST.ToArray)
        BT_REVISON.BackColor = IIf(LIST.Count > 0, Color.Yellow, SystemColors.Control)
    End Sub

End Class

Friend Module SA_기술의뢰서
    ''' <summary>
    ''' 견적서번호 또는 주문서번호로 작성된 기술의뢰서의 접수번호들 ("" 이면 없음)
    ''' </summary>
    Public Function 기술의뢰서_접수번호(ByVal 필드 As String, ByVal 번호 As String) As String
        ' An empty number returns "" without a query. 필드 is spliced into the SQL text, so callers
        ' pass a bracketed column name such as "[주문서번호]".
        If 번호 = "" Then Return ""
        Dim cmd As New OleDbCommand("SELECT [접수번호] FROM [__기술의뢰서_T] WHERE " & 필드 & " = ? ORDER BY [접수번호]", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", 번호)
        Dim LIST As List(Of String) = 첫열(cmd)
        If LIST.Count = 0 Then Return ""
        Return "기술의뢰서: " & String.Join(", ", LIST.ToArray)
    End Function

    ''' <summary>cmd 가 돌려주는 행들의 첫 열</summary>
    Public Function 첫열(ByVal cmd As OleDbCommand) As List(Of String)
        ' The reader is closed once every row is read. ToString turns a null first column into "".
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        Dim LIST As New List(Of String)
        Do While rd.Read
            LIST.Add(rd(0).ToString)
        Loop
        rd.Close()
        Return LIST
    End Function
End Module
End Namespace
