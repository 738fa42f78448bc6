Imports System.Data.OleDb
Namespace ObnoNia
''' <summary>
''' 주문서 찾기 창: 발주처와 주문서번호로 [주문서] 를 찾고, 고른 주문서의 [주문서리스트] 줄(NO, 품명, 수량)
''' 에서 한 줄을 고릅니다(선택 단추 또는 더블클릭). 고르면 SERA_OK 가 True 이고 주문번호(), 제품명(),
''' 출하일자(), 영업담당(), TB주문서번호, TB납품처 로 읽습니다. frm_Parent 를 주면 그 폼의 TB주문서번호,
''' TB주문일련번호, TB거래처, TB모델 칸을 채웁니다. "출하전 주문만" 은 처음에 켜져 있으며
''' GUBUN_CHK_FALSE 로 끕니다.
''' </summary>
Public Class frm_SA_주문서검색
    Inherits Form

    Friend WithEvents Cb발주처_검색 As New ComboBox
    Private WithEvents TB번호_검색 As New TextBox
    Private WithEvents CB_GUBUN As New CheckBox With {.Text = "출하전 주문만", .Checked = True, .AutoSize = True}
    Private WithEvents BT검색 As New Button With {.Text = "검색"}
    Private WithEvents BT선택 As New Button With {.Text = "선택"}
    Private WithEvents GRID_주문서 As New DataGridView
    Private WithEvents GRID_리스트 As New DataGridView

    Public SERA_OK As Boolean
    Public TB주문서번호 As String = ""
    Public TB주문일련번호 As String = ""
    Public TB납품처 As String = ""
    Public frm_Parent As Form
    Private 주문_ROW As DataRow
    Private 리스트_ROW As DataRow

    Public Sub New()
        Text = "주문서 검색"
        Size = New Size(900, 600)
        StartPosition = FormStartPosition.CenterParent
        Dim TOP_PANEL As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        TOP_PANEL.Controls.AddRange(New Control() {New Label With {.Text = "발주처", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, Cb발주처_검색,
                                                   New Label With {.Text = "주문서번호", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, TB번호_검색,
                                                   CB_GUBUN, BT검색, BT선택})
        Cb발주처_검색.Width = 200
        For Each GRID As DataGridView In {GRID_주문서, GRID_리스트}
            GRID.ReadOnly = True : GRID.AllowUserToAddRows = False
            GRID.SelectionMode = DataGridViewSelectionMode.FullRowSelect : GRID.MultiSelect = False
            GRID.Dock = DockStyle.Fill
        Next
        Dim SPLIT As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
        SPLIT.Panel1.Controls.Add(GRID_주문서)
        SPLIT.Panel2.Controls.Add(GRID_리스트)
        Controls.Add(SPLIT)
        Controls.Add(TOP_PANEL)
        AcceptButton = BT검색
    End Sub

    ''' <summary>출하된 주문도 보이게 합니다.</summary>
    Public Sub GUBUN_CHK_FALSE()
        CB_GUBUN.Checked = False
    End Sub

    Private Sub frm_SA_주문서검색_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim 발주처 As String = Cb발주처_검색.Text
        LOAD_거래처(Cb발주처_검색)
        Cb발주처_검색.Text = 발주처
        TB번호_검색.Text = TB주문서번호
        주문서_DISP()
    End Sub

    Public Sub 주문서_DISP()
        Dim SQL As String = "SELECT [주문서번호], [발주처], [현장명], [작성자], [접수일], [요청납기], [출하일자] FROM [주문서] WHERE 1 = 1"
        Dim PARAMS As New List(Of String)
        If Cb발주처_검색.Text.Trim <> "" Then SQL &= " AND [발주처] LIKE ?" : PARAMS.Add("%" & Cb발주처_검색.Text.Trim & "%")
        If TB번호_검색.Text.Trim <> "" Then SQL &= " AND [주문서번호] LIKE ?" : PARAMS.Add(TB번호_검색.Text.Trim & "%")
        If CB_GUBUN.Checked Then SQL &= " AND ([출하일자] IS NULL OR [출하일자] = '')"
        SQL &= " ORDER BY [주문서번호] DESC"
        Dim ADAPTER As New OleDbDataAdapter(SQL, PROJECT_CNN)
        For Each P As String In PARAMS
            ADAPTER.SelectCommand.Parameters.AddWithValue("?", P)
        Next
        Dim TABLE As New DataTable
        TABLE.Locale = Globalization.CultureInfo.InvariantCulture
        ADAPTER.Fill(TABLE)
        GRID_주문서.DataSource = TABLE
    End Sub

    Private Sub 리스트_DISP()
        Dim TABLE As New DataTable
        TABLE.Locale = Globalization.CultureInfo.InvariantCulture
        If 주문_ROW IsNot Nothing Then
            Dim ADAPTER As New OleDbDataAdapter("SELECT [NO], [품명], [수량] FROM [주문서리스트] WHERE [주문서번호] = ? ORDER BY [NO]", PROJECT_CNN)
            ADAPTER.SelectCommand.Parameters.AddWithValue("?", 주문_ROW("주문서번호").ToString)
            ADAPTER.Fill(TABLE)
        End If
        GRID_리스트.DataSource = TABLE
        If TB주문일련번호 <> "" Then
            For Each ROW As DataGridViewRow In GRID_리스트.Rows
                If Val(ROW.Cells("NO").Value.ToString) = Val(TB주문일련번호) Then ROW.Selected = True : GRID_리스트.CurrentCell = ROW.Cells(0)
            Next
        End If
    End Sub

    Private Sub BT검색_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT검색.Click, CB_GUBUN.CheckedChanged
        If Visible Then 주문서_DISP()
    End Sub

    Private Sub GRID_주문서_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GRID_주문서.SelectionChanged
        주문_ROW = Nothing
        If GRID_주문서.CurrentRow IsNot Nothing Then 주문_ROW = CType(GRID_주문서.CurrentRow.DataBoundItem, DataRowView).Row
        리스트_DISP()
    End Sub

    Private Sub GRID_리스트_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GRID_리스트.SelectionChanged
        리스트_ROW = Nothing
        If GRID_리스트.CurrentRow IsNot Nothing Then 리스트_ROW = CType(GRID_리스트.CurrentRow.DataBoundItem, DataRowView).Row
    End Sub

    Private Sub BT선택_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT선택.Click, GRID_리스트.CellDoubleClick, GRID_주문서.CellDoubleClick
        If 주문_ROW Is Nothing Then MsgBox("주문서를 선택하세요.") : Exit Sub
        SERA_OK = True
        TB주문서번호 = 주문_ROW("주문서번호").ToString
        TB납품처 = 주문_ROW("발주처").ToString
        TB주문일련번호 = If(리스트_ROW Is Nothing, "", Format(Val(리스트_ROW("NO").ToString), "00"))
        If frm_Parent IsNot Nothing Then
            SET_PARENT("TB주문서번호", TB주문서번호)
            SET_PARENT("TB주문일련번호", TB주문일련번호)
            SET_PARENT("TB거래처", TB납품처)
            SET_PARENT("TB모델", 제품명())
        End If
        Close()
    End Sub

    Private Sub SET_PARENT(ByVal NAME As String, ByVal VALUE As String)
        Dim Found() As Control = frm_Parent.Controls.Find(NAME, True)
        If Found.Length > 0 Then Found(0).Text = VALUE
    End Sub

    ''' <summary>주문서번호, 일련번호포함이면 "주문서번호-NO"(예: 2412001-01).</summary>
    Public Function 주문번호(Optional ByVal 일련번호포함 As Boolean = False) As String
        If Not SERA_OK Then Return ""
        If 일련번호포함 AndAlso TB주문일련번호 <> "" Then Return TB주문서번호 & "-" & TB주문일련번호
        Return TB주문서번호
    End Function

    Public Function 제품명() As String
        If Not SERA_OK OrElse 리스트_ROW Is Nothing Then Return ""
        Return 리스트_ROW("품명").ToString
    End Function

    Public Function 출하일자() As String
        If Not SERA_OK Then Return ""
        Return 주문_ROW("출하일자").ToString
    End Function

    ''' <summary>주문서의 작성자. 성명이면 사용자 ID 를 __USER_T 의 이름으로 바꿉니다.</summary>
    Public Function 영업담당(Optional ByVal 성명 As Boolean = False) As String
        If Not SERA_OK Then Return ""
        Dim 작성자 As String = 주문_ROW("작성자").ToString
        If 성명 Then
            Dim CMD As New OleDbCommand("SELECT USER_NAME FROM __USER_T WHERE USER_ID = ?", GS_금성외부만적용.CNN())
            CMD.Parameters.AddWithValue("?", 작성자)
            Dim NAME As Object = CMD.ExecuteScalar()
            If NAME IsNot Nothing AndAlso Not IsDBNull(NAME) Then Return NAME.ToString
        End If
        Return 작성자
    End Function
End Class
End Namespace
