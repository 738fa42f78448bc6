
Namespace ObnoNia
''' <summary>
''' 주문서검색: 다른 화면에서 주문서와 그 품목줄을 골라 돌려주는 대화상자
''' </summary>
Public Class frm_SA_주문서검색
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results read by the caller after the dialog closes. TB주문서번호 also seeds the search box when
    ''' the form loads.
    ''' </summary>
    Public TB주문서번호 As String = ""
    Public TB주문일련번호 As String = ""
    Public TB납품처 As String = ""
    ''' <summary>
    ''' Set only by a confirmed pick. 주문번호 and 영업담당 return "" while it is False.
    ''' </summary>
    Public SERA_OK As Boolean = False
    ''' <summary>
    ''' 이 화면을 연 화면: 고르면 그 화면의 TB주문서번호, TB주문일련번호, TB거래처 를 채운다.
    ''' </summary>
    Public frm_Parent As Object
    ''' <summary>
    ''' True by default, which hides cancelled orders. GUBUN_CHK_FALSE must run before the form
    ''' loads for the first search to include them.
    ''' </summary>
    Private GUBUN_CHK As Boolean = True
    Private 작성자 As String = ""
    Private 품명 As String = ""
    Private 출하일 As String = ""

    Friend WithEvents Cb발주처_검색 As New ComboBox
    Friend WithEvents TB_검색 As New TextBox
    Friend WithEvents BT_검색 As New Button
    Friend WithEvents GRID_주문서 As New DataGridView
    Friend WithEvents GRID_리스트 As New DataGridView
    Friend WithEvents BT_OK As New Button

    Public Sub New()
        Me.Text = "주문서검색"
        Me.Size = New Size(800, 560)
        Dim TOP_PANEL As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
        Cb발주처_검색.Width = 220
        TB_검색.Width = 220
        BT_검색.Text = "검색"
        BT_OK.Text = "선택"
        TOP_PANEL.Controls.AddRange(New Control() {Cb발주처_검색, TB_검색, BT_검색, BT_OK})
        For Each G As DataGridView In New DataGridView() {GRID_주문서, GRID_리스트}
            G.ReadOnly = True
            G.AllowUserToAddRows = False
            G.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Next
        GRID_리스트.Dock = DockStyle.Bottom
        GRID_리스트.Height = 200
        GRID_주문서.Dock = DockStyle.Fill
        Me.Controls.Add(GRID_주문서)
        Me.Controls.Add(GRID_리스트)
        Me.Controls.Add(TOP_PANEL)
    End Sub

    Public Sub GUBUN_CHK_FALSE()
        GUBUN_CHK = False
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The caller may preset the supplier text, so it is kept across the list reload and put
        ' back afterwards.
        Dim 발주처 As String = Cb발주처_검색.Text
        LOAD_거래처(Cb발주처_검색, False, False)
        Cb발주처_검색.Text = 발주처
        If TB주문서번호 <> "" Then TB_검색.Text = TB주문서번호
        ' Searches on open only when a supplier or search text is present.
        If TB_검색.Text <> "" Or Cb발주처_검색.Text <> "" Then 주문서_검색()
    End Sub

    ''' <summary>
    ''' 발주처와 (주문서번호 또는 현장명) 으로 찾는다. GUBUN_CHK 이면 주문취소된 주문서는 뺀다.
    ''' </summary>
    Private Sub 주문서_검색()
        Dim SQL As String = "SELECT [주문서번호], [발주처], [현장명], [작성자], [접수일], [납품장소] FROM [주문서] WHERE [발주처] LIKE ? AND ([주문서번호] LIKE ? OR [현장명] LIKE ?)"
        ' A null 주문취소 counts as not cancelled.
        If GUBUN_CHK Then SQL &= " AND ([주문취소] = 0 OR [주문취소] IS NULL)"
        Dim ADAPTER As New OleDbDataAdapter(SQL & " ORDER BY [주문서번호] DESC", PROJECT_CNN)
        ' OLE DB binds the ? marks by position, so the three values follow the marks in order. The
        ' search text is given twice, once for the order number and once for the site name. Empty
        ' boxes give "%%", which matches every non-null value.
        ADAPTER.SelectCommand.Parameters.AddWithValue("?", "%" & Cb발주처_검색.Text & "%")
        ADAPTER.SelectCommand.Parameters.AddWithValue("?", "%" & TB_검색.Text & "%")
        ADAPTER.SelectCommand.Parameters.AddWithValue("?", "%" & TB_검색.Text & "%")
        Dim TABLE As New DataTable
        ADAPTER.Fill(TABLE)
        GRID_주문서.DataSource = TABLE
    End Sub

    Private Sub BT_검색_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_검색.Click
        주문서_검색()
    End Sub

    Private Sub TB_검색_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TB_검색.KeyUp, Cb발주처_검색.KeyUp
        If e.KeyCode = Keys.Enter Then 주문서_검색()
    End Sub

    Private Sub GRID_주문서_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GRID_주문서.SelectionChanged
        ' Reloads the item lines of the current order each time the order row changes.
        If GRID_주문서.CurrentRow Is Nothing Then Exit Sub
        Dim ADAPTER As New OleDbDataAdapter("SELECT [일련번호], [NO], [품명], [수량], [출하일자] FROM [주문서리스트] WHERE [주문서번호] = ? ORDER BY [일련번호]", PROJECT_CNN)
        ADAPTER.SelectCommand.Parameters.AddWithValue("?", GRID_주문서.CurrentRow.Cells("주문서번호").Value.ToString)
        Dim TABLE As New DataTable
        ADAPTER.Fill(TABLE)
        GRID_리스트.DataSource = TABLE
    End Sub

    Private Sub BT_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_OK.Click, GRID_리스트.DoubleClick
        ' An order row is required; an item line is optional.
        If GRID_주문서.CurrentRow Is Nothing Then Exit Sub
        Dim ROW As DataGridViewRow = GRID_주문서.CurrentRow
        TB주문서번호 = ROW.Cells("주문서번호").Value.ToString
        TB납품처 = ROW.Cells("납품장소").Value.ToString
        작성자 = ROW.Cells("작성자").Value.ToString
        ' Line fields are reset first, so a pick without a line row does not return one from an
        ' earlier pick.
        TB주문일련번호 = "" : 품명 = "" : 출하일 = ""
        If GRID_리스트.CurrentRow IsNot Nothing Then
            ' The NO column, not 일련번호, becomes the line number.
            TB주문일련번호 = GRID_리스트.CurrentRow.Cells("NO").Value.ToString
            품명 = GRID_리스트.CurrentRow.Cells("품명").Value.ToString
            출하일 = GRID_리스트.CurrentRow.Cells("출하일자").Value.ToString
        End If
        SERA_OK = True
        ' frm_Parent is an Object, so these members are resolved at run time. The parent must have
        ' TB주문서번호, TB주문일련번호 and TB거래처 controls with a Text property.
        If frm_Parent IsNot Nothing Then
            frm_Parent.TB주문서번호.Text = TB주문서번호
            frm_Parent.TB주문일련번호.Text = TB주문일련번호
            frm_Parent.TB거래처.Text = ROW.Cells("발주처").Value.ToString
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' 고른 주문번호: True 이면 품목줄의 일련번호를 붙인다 (주문서번호-일련번호).
    ''' </summary>
    Public Function 주문번호(ByVal 일련번호포함 As Boolean) As String
        If Not SERA_OK Then Return ""
        ' With a line chosen, order X and NO 3 give "X-3". Otherwise the bare order number is
        ' returned.
        If 일련번호포함 And TB주문일련번호 <> "" Then Return TB주문서번호 & "-" & TB주문일련번호
        Return TB주문서번호
    End Function

    Public Function 영업담당(ByVal 선택 As Boolean) As String
        If Not SERA_OK Then Return ""
        Return 작성자
    End Function

    ''' <summary>
    ''' 제품명 and 출하일자 do not check SERA_OK, so they return "" until a confirmed pick fills them.
    ''' </summary>
    Public Function 제품명() As String
        Return 품명
    End Function

    Public Function 출하일자() As String
        Return 출하일
    End Function
End Class
End Namespace
