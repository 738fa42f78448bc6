
Namespace ObnoNia
''' <summary>
''' 주문서 품목줄의 제품코드 선택: 지금까지 주문서리스트에 쓰인 품명, 방향, HP, P, 케이싱 중에서 고른다.
''' 선택하지 않고 닫으면 제품코드는 "" 이다.
''' </summary>
Public Class frm__제품코드선택
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller's value seeds the search box on load and is then cleared, so it stays "" unless a
    ''' row is chosen.
    ''' </summary>
    Public 제품코드 As String = ""
    ''' <summary>
    ''' These fields are filled from the 방향, HP, P and 케이싱 cells of the chosen row.
    ''' </summary>
    Public DIRECTION As String = ""
    Public HP As String = ""
    Public POLE As String = ""
    Public 재질 As String = ""

    Friend WithEvents TB검색 As New TextBox
    Friend WithEvents GRID As New DataGridView
    Friend WithEvents BT선택 As New Button

    Public Sub New()
        Me.Text = "제품코드선택"
        Me.Size = New Size(640, 420)
        TB검색.Dock = DockStyle.Top
        BT선택.Text = "선택"
        BT선택.Dock = DockStyle.Bottom
        GRID.Dock = DockStyle.Fill
        GRID.ReadOnly = True
        ' Without the new-row placeholder, CurrentRow is always a data row.
        GRID.AllowUserToAddRows = False
        GRID.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' GRID is added first so the later top- and bottom-docked controls take their edges and
        ' the grid fills the rest.
        Me.Controls.Add(GRID)
        Me.Controls.Add(TB검색)
        Me.Controls.Add(BT선택)
    End Sub

    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TB검색.Text = 제품코드
        제품코드_검색()
        제품코드 = ""
    End Sub

    Private Sub 제품코드_검색()
        ' OLE DB parameters are positional, so the name passed to AddWithValue is ignored. The %
        ' on both sides matches the text anywhere in 품명, and an empty box lists every distinct
        ' row.
        Dim ADAPTER As New OleDbDataAdapter("SELECT DISTINCT [품명], [방향], [HP], [P], [케이싱] FROM [주문서리스트] WHERE [품명] LIKE ? ORDER BY [품명]", PROJECT_CNN)
        ADAPTER.SelectCommand.Parameters.AddWithValue("?", "%" & TB검색.Text & "%")
        Dim TABLE As New DataTable
        ADAPTER.Fill(TABLE)
        GRID.DataSource = TABLE
    End Sub

    Private Sub TB검색_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TB검색.KeyUp
        If e.KeyCode = Keys.Enter Then 제품코드_검색()
    End Sub

    ''' <summary>
    ''' The button and a grid double-click share this handler; the caller reads the public fields
    ''' after Close.
    ''' </summary>
    Private Sub BT선택_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT선택.Click, GRID.DoubleClick
        If GRID.CurrentRow Is Nothing Then Exit Sub
        Dim ROW As DataGridViewRow = GRID.CurrentRow
        제품코드 = ROW.Cells("품명").Value.ToString
        DIRECTION = ROW.Cells("방향").Value.ToString
        HP = ROW.Cells("HP").Value.ToString
        POLE = ROW.Cells("P").Value.ToString
        재질 = ROW.Cells("케이싱").Value.ToString
        Me.Close()
    End Sub
End Class
End Namespace
