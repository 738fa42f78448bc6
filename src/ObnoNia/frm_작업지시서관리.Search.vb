' Builds a search over WORKING_ORDER_LIST_T from the form's filter fields, shows the result in the
' grid and mirrors it into the OUTPUT_EXCELL list. The load handler fills the combos, sets a
' default status filter and can run a search at once. Each condition is added to the WHERE text
' and its value to 조건값 in the same step, so the two stay in the same order. After the fill, each
' row is decorated, with Select_Str reused to hold the cell values that Grid_Data returns.
Option Explicit On


Namespace ObnoNia
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    Private WithEvents OUTPUT_EXCELL As SKYENcomponents.Controls.SKYENList

    Private Sub frm_작업지시서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Module_영업관리.LOAD_거래처(Cb납품처_검색, False, False)

        COMBO_INIT(CB_WORK, Combo_Set, True)
        COMBO_INIT(작업진행, Combo_Set, False)

        ' Index 2 makes the status filter 작업진행 = 1 on the first search, because the search uses
        ' SelectedIndex - 1.
        CB_WORK.SelectedIndex = 2

        ' A preset number is put into the order-number field rather than the work-order field, and
        ' the search runs at once.
        If (PRE_작업지시서번호 <> "") Then
            TB주문서번호번호검색.Text = PRE_작업지시서번호
            작업지시서검색()
        End If

        OUTPUT_EXCELL.AllowMultiselect = True
    End Sub
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        작업지시서검색()
    End Sub

    Sub 작업지시서검색()

        Dim And_OR As String
        Dim i As Integer
        Dim Select_Str As String
        Dim 조건값 As New List(Of String)

        Select_Str = " SELECT * FROM WORKING_ORDER_LIST_T "

        Dim t_Str As String

        t_Str = ""

        ' This joiner links the text and date conditions only; the status filter is always joined
        ' with AND further down.
        If cbAND검색.Checked Then
            And_OR = " and "
        Else
            And_OR = " or "
        End If

        If Cb납품처_검색.Text <> "" Then
            t_Str = "납품처 like ? "
            조건값.Add("%" & Cb납품처_검색.Text & "%")
        End If

        If TB_작업지시서번호_검색.Text <> "" Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If

            ' "A,B" becomes "(작업지시서번호 like ? or 작업지시서번호 like ? )" with the values "%A%" and "%B%".
            ' The pieces are not trimmed, so "A, B" searches for "% B%".
            If (TB_작업지시서번호_검색.Text.Contains(",")) Then
                Dim S_Index() As String = TB_작업지시서번호_검색.Text.Split(",")

                t_Str = t_Str & "("
                For i = 0 To S_Index.GetUpperBound(0)
                    If (i > 0) Then t_Str = t_Str & " or "
                    t_Str = t_Str & "작업지시서번호 like ? "
                    조건값.Add("%" & S_Index(i) & "%")
                Next
                t_Str = t_Str & ")"
            Else
                t_Str = t_Str & "작업지시서번호 like ? "
                조건값.Add("%" & TB_작업지시서번호_검색.Text & "%")
            End If
        End If

        ' The comma test runs before the empty test here, so any comma, even with nothing else,
        ' adds one OR-group, with a like term for each piece.
        If (TB주문서번호번호검색.Text.Contains(",")) Then
            Dim S_Index() As String = TB주문서번호번호검색.Text.Split(",")
            If t_Str <> "" Then '처음조건이 아니면
                t_Str = t_Str & And_OR
            End If
            t_Str = t_Str & "("
            For i = 0 To S_Index.GetUpperBound(0)
                If (i > 0) Then t_Str = t_Str & " OR "
                t_Str = t_Str & "주문서번호 like ? "
                조건값.Add("%" & S_Index(i) & "%")
            Next
            t_Str = t_Str & " ) "
        ElseIf (TB주문서번호번호검색.Text <> "") Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If
            t_Str = t_Str & "주문서번호 like ? "
            조건값.Add("%" & TB주문서번호번호검색.Text & "%")
        End If

        If TB현장명검색.Text <> "" Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If
            t_Str = t_Str & "[현장명] like ? "
            조건값.Add("%" & TB현장명검색.Text & "%")
        End If

        ' The end value gets "9" appended, so stored text that starts with the end value and goes
        ' on with a lower character still passes <=.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If
            t_Str = t_Str & "( 납품예정 >= ? and  납품예정 <= ? ) "
            조건값.Add(TB작성시작일.Text)
            조건값.Add(TB작성종료일.Text & "9")
        ElseIf TB작성시작일.Text <> "" Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If
            t_Str = t_Str & "( 납품예정 >= ? ) "
            조건값.Add(TB작성시작일.Text)
        ElseIf TB작성종료일.Text <> "" Then
            If t_Str <> "" Then : t_Str = t_Str & And_OR : End If
            t_Str = t_Str & "( 납품예정 <= ? ) "
            조건값.Add(TB작성종료일.Text & "9")
        End If

        ' Index 0 means no status filter; index n filters on 작업진행 = n - 1. The earlier conditions
        ' are wrapped in brackets so their OR joins cannot bypass this AND.
        If CB_WORK.SelectedIndex > 0 Then '전체가 아니면 
            If (t_Str <> "") Then
                t_Str = "(" & t_Str & ") AND "
            End If
            t_Str = t_Str & "( 작업진행 = " & CB_WORK.SelectedIndex - 1 & " )"
        End If

        If t_Str <> "" Then
            t_Str = " WHERE (" & t_Str & ") "
        Else
            ' With no filters at all, only rows whose 작성일 text sorts at or after the current
            ' yyyyMM are shown.
            t_Str = " WHERE 작성일 >= '" & Format(Now, "yyyyMM") & "' "
        End If

        Select_Str = Select_Str & t_Str & " ORDER BY 작업지시서번호, 작성일, 출고대장번호"

        Dim 테이블 As New System.Data.DataTable
        Dim 어댑터 As New System.Data.OleDb.OleDbDataAdapter(Select_Str, GS_금성외부만적용.CNN())
        ' OleDb binds ? placeholders by position, so the order of this list must match the order
        ' of the WHERE text.
        For Each 값 As String In 조건값
            어댑터.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        테이블 = New System.Data.DataTable
        테이블.Locale = System.Globalization.CultureInfo.InvariantCulture
        테이블.Clear()
        어댑터.Fill(테이블)
        DataGridView.DataSource = 테이블


        DataGridView.Columns("출고대장번호").ReadOnly = True
        DataGridView.Columns("주문서번호").ReadOnly = True
        DataGridView.Columns("NO").ReadOnly = True
        DataGridView.Columns("현장명").ReadOnly = True
        DataGridView.Columns("납품처").ReadOnly = True
        DataGridView.Columns("제품코드").ReadOnly = True
        DataGridView.Columns("품명").ReadOnly = True
        DataGridView.Columns("수량").ReadOnly = True
        DataGridView.Columns("발주일").ReadOnly = True
        DataGridView.Columns("납품예정").ReadOnly = True


        DataGridView.Columns("출하일자").Visible = False
        DataGridView.Columns("작업진행").Visible = False

        Dim COL_1 As New DataGridViewTextBoxColumn

        ' FIRST_DISP makes sure the status-text column is inserted only once, right after the
        ' hidden 작업진행. Later searches reuse it.
        If (FIRST_DISP = True) Then
            DataGridView.Columns.Insert(DataGridView.Columns("작업진행").Index + 1, COL_1)
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).Name = "작업진행상태"
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).HeaderText = "작업진행상태"
            DataGridView.Columns(DataGridView.Columns("작업진행").Index + 1).Width = 100
            FIRST_DISP = False
        End If
        DataGridView.Columns("작업진행상태").ReadOnly = True

        ' For each row, the numeric 작업진행 becomes its label from Combo_Set. 비표준 is marked red when
        ' it holds "비표준", and 도면 is marked red unless it is "제작도완료".
        For i = 0 To DataGridView.RowCount - 1
            Grid_Data(Select_Str, DataGridView, "작업진행", i)
            DataGridView(DataGridView.Columns("작업진행상태").Index, i).Value = Combo_Set(CInt(Val(Select_Str)), 0)

            Grid_Data(Select_Str, DataGridView, "비표준", i)
            If Select_Str = "비표준" Then DataGridView(DataGridView.Columns("비표준").Index, i).Style.BackColor = Color.Red
            Grid_Data(Select_Str, DataGridView, "도면", i)
            If Select_Str <> "제작도완료" Then DataGridView(DataGridView.Columns("도면").Index, i).Style.BackColor = Color.Red

        Next

        UPDATE_DATA = False
        ' An empty result clears the list. Otherwise the list is filled, its first item is
        ' selected, and OUTPUT_EXCELL_SELECT runs for that selection.
        If (DataGridView.RowCount <= 0) Then
            OUTPUT_EXCELL.Clear()
        Else

            ModListView.ORDER_LIST_VIEW_DISP(DataGridView, OUTPUT_EXCELL, True, -1)

            If OUTPUT_EXCELL.Items.Count > 0 Then
                OUTPUT_EXCELL.Items(0).Selected = True
            End If
            OUTPUT_EXCELL_SELECT()
        End If

    End Sub

End Class
End Namespace
