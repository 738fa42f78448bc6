' Lists quotations found by customer name, shows the lines of the picked quotation from
' [견적서관리_자동검색_T], and marks lines or whole quotations for drawing regeneration by writing [자동생성] =
' 1 and related flags to the database. A search fills the upper grid. Picking a row copies its
' number and revision into TB견적서번호 and TBRevision and reloads the line grid. Every update handler
' reads those two text boxes as its key, so they act as the state shared across the form, and a
' quotation has to be picked before regenerating or requesting. Moving through the line grid shows
' or hides the exterior size form for the current line.
Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_DE_도면자동생성
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the customer display text that 발주처출력변경 writes to every project linked to the picked
    ''' quotation.
    ''' </summary>
    Public WithEvents TB_Customer_DISP As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Flags only the current line for regeneration. The line must already have a numeric drawing
    ''' number and a non-empty 자동생성 value. For example, Val("0123") gives 123 and passes, while
    ''' Val("D-12") gives 0 and shows the message.
    ''' </summary>
    Private Sub 현재도면만_재생성하기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 현재도면만_재생성하기MenuItem.Click
        ' Any runtime error jumps to ERR_ROW. A normal run also falls through to that label, where
        ' Err.Number is 0, so only the cursor is reset.
        On Error GoTo ERR_ROW

        Dim sSql As String
        Dim oCmd

        ' A DBNull drawing-number cell cannot convert to String, so it raises an error that is
        ' reported at ERR_ROW.
        Dim 도면번호 As String = DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, DataGridViewList.CurrentRow.Index).Value
        If Val(도면번호) <= 0 Then
            MsgBox("도면번호가 없습니다." & vbCrLf & "버튼 '자동생성요청으로 도면을 생성하세요.")
            Exit Sub
        End If

        ' A null or empty flag ends the handler silently. A False flag converts to "False" through
        ' CStr and still goes on.
        If TypeOf (DataGridViewList.Item(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value) Is DBNull Then
            Exit Sub
        End If

        If CStr(DataGridViewList.Item(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then
            Exit Sub
        End If

        ' The wait cursor is set only after the silent exits above, so those exits never leave it
        ' on.
        Me.Cursor = Cursors.WaitCursor
        Dim 라인번호 As String = DataGridViewList.Item(DataGridViewList.Columns("LINE_NO").Index, DataGridViewList.CurrentRow.Index).Value
        ' OLE DB binds ? placeholders by position and ignores parameter names, so the three
        ' parameters must be added in the same order as the WHERE clause.
        sSql = "UPDATE [견적서관리_자동검색_T] SET [자동생성] = 1"
        sSql = sSql & " where [견적서번호] = ?" &
            " AND [Revision] = ?" &
            " and [LINE_NO] = ?"

        ' The grid cell is marked directly, without reloading the whole line list.
        DataGridViewList.Item(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value = True


        oCmd = New OleDbCommand(sSql, PROJECT_CNN)
        oCmd.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
        oCmd.Parameters.AddWithValue("@Revision", TBRevision.Text)
        oCmd.Parameters.AddWithValue("@LINE_NO", 라인번호)
        oCmd.ExecuteNonQuery()

ERR_ROW:

        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "현재도면만_재생성하기")
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the approval row picked by IDX with the drawing count and output flags.
    ''' </summary>
    Private Sub 전체도면_재생성하기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 전체도면_재생성하기MenuItem.Click
        On Error GoTo ERR_ROW

        ' Any answer other than Yes leaves the row unchanged.
        If MsgBox("전체도면 및 승인서류를 재생성 하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
        Dim sSql As String
        Dim oCmd



        sSql = "UPDATE  [_AUTO_APPROVAL_DWG_T] SET  "
        sSql = sSql & " [자동생성] = 1, [도면수량] = ?"

        ' 도면자동등록 is only ever set to 1 here and never cleared, while SHEET and DWG are always
        ' written as 1 or 0.
        If CB_도면자동등록.Checked = True Then
            sSql = sSql & ", [도면자동등록] = 1 "
        End If

        If SHEET_CHECK.Checked = True Then
            sSql = sSql & ", [SHEET] = 1 "
        Else
            sSql = sSql & ", [SHEET] = 0 "
        End If

        If DWG_CHECK.Checked = True Then
            sSql = sSql & ", [DWG] = 1 "
        Else
            sSql = sSql & ", [DWG] = 0 "
        End If

        ' With SHEET checked and DWG unchecked, the text reads "[자동생성] = 1, [도면수량] = ?, [SHEET] =
        ' 1 , [DWG] = 0  where [IDX ] = " followed by IDX.
        sSql = sSql & " where [IDX ] = " & IDX

        oCmd = New OleDbCommand(sSql, PROJECT_CNN)
        ' 도면수량 is the only placeholder, and it receives the text box text unchanged.
        oCmd.Parameters.AddWithValue("@도면수량", TB_도면수량.Text)
        oCmd.ExecuteNonQuery()

ERR_ROW:

        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "전체도면_재생성하기")
        End If
    End Sub

    ''' <summary>
    ''' Stores the grid's current 토출 and 모터 values with [자동생성] = 1 for every line whose 자동생성 does
    ''' not read False. Each line is updated as it is reached.
    ''' </summary>
    Private Sub 자동생성체크한내용만도면재생성하기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 자동생성체크한내용만도면재생성하기ToolStripMenuItem.Click
        On Error GoTo ERR_ROW

        Dim 도면번호 As String
        Dim 자동생성 As String
        Dim 모터 As String
        Dim 토출 As String
        Dim 라인번호 As String


        If MsgBox("자동생성 체크한 내용만 도면 및 승인서류를 재생성 하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
        Dim sSql As String
        Dim oCmd As OleDbCommand


        ' The drawing-number check runs before the False skip. So any line without a number stops
        ' the whole run, including unflagged lines, and the lines before it stay updated.
        For i = 0 To DataGridViewList.RowCount - 1
            도면번호 = DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, i).Value
            자동생성 = DataGridViewList.Item(DataGridViewList.Columns("자동생성").Index, i).Value
            If Val(도면번호) <= 0 Then
                MsgBox("도면번호가 없습니다." & vbCrLf & "버튼 '자동생성요청으로 도면을 생성하세요.")
                Exit Sub
            End If
            모터 = Convert.ToString(DataGridViewList.Item(DataGridViewList.Columns("모터").Index, i).Value)
            토출 = Convert.ToString(DataGridViewList.Item(DataGridViewList.Columns("토출").Index, i).Value)
            ' UCase makes the test case-insensitive. A flag cell holding DBNull has already raised
            ' an error when it was assigned to a String.
            If UCase(자동생성) = "FALSE" Then Continue For
            라인번호 = DataGridViewList.Item(DataGridViewList.Columns("LINE_NO").Index, i).Value
            sSql = "UPDATE [견적서관리_자동검색_T] SET [자동생성] = 1,"

            sSql = sSql & "[토출] = ?, "
            sSql = sSql & "[모터] = ? "
            sSql = sSql & " where [견적서번호] = ?" &
                " AND [Revision] = ?" &
                " and [LINE_NO] = ?"

            ' The parameters are added in placeholder order: 토출, 모터, 견적서번호, Revision, LINE_NO.
            oCmd = New OleDbCommand(sSql, PROJECT_CNN)
            oCmd.Parameters.AddWithValue("@토출", If(토출, ""))
            oCmd.Parameters.AddWithValue("@모터", If(모터, ""))
            oCmd.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            oCmd.Parameters.AddWithValue("@Revision", TBRevision.Text)
            oCmd.Parameters.AddWithValue("@LINE_NO", 라인번호)
            oCmd.ExecuteNonQuery()
        Next

        ' Reloads the lines so the grid shows the stored values. An early Exit Sub or an error
        ' skips this reload.
        DataGridViewList_DISP()

ERR_ROW:

        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "자동생성체크한내용만도면재생성하기")
        End If
    End Sub

    ''' <summary>
    ''' Sets Customer_Disp on every project whose PrjNo appears among the picked quotation's
    ''' searched lines.
    ''' </summary>
    Private Sub 발주처출력변경_Click(sender As Object, e As EventArgs) Handles 발주처출력변경.Click
        On Error GoTo ERR_ROW
        Dim 검색문구 As String
        ' With no lines shown, nothing is asked or written.
        If DataGridViewList.RowCount <= 0 Then Exit Sub

        If MsgBox("발주처출력변경을 하시겠습니까?", vbYesNo) = vbYes Then

            검색문구 = " UPDATE _PrjInfo SET Customer_Disp = ?"
            검색문구 = 검색문구 & vbCrLf & "where PrjNo in ( "
            검색문구 = 검색문구 & vbCrLf & "SELECT PrjNo FROM [DORRIVIO].[dbo].[견적서관리_자동검색_T]"
            검색문구 = 검색문구 & vbCrLf & "where [견적서번호] = ? and [Revision] = ? )"

            ' The parameter order follows the text: the display value first, then the subquery's
            ' number and revision.
            Dim oCmd = New OleDbCommand(검색문구, PROJECT_CNN)
            oCmd.Parameters.AddWithValue("@Customer_Disp", Me.TB_Customer_DISP.Text)
            oCmd.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            oCmd.Parameters.AddWithValue("@Revision", TBRevision.Text)
            oCmd.ExecuteNonQuery()
            MsgBox("발주처출력변경을 완료하였습니다.")
        End If

ERR_ROW:

        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "발주처출력변경")
        End If
    End Sub

    Private Sub DataGridViewList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewList.CellEnter
        외장_화면표시()
    End Sub

    Private Sub DataGridViewList_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridViewList.SelectionChanged
        외장_화면표시()
    End Sub

    ''' <summary>
    ''' Reads five exterior measurements from the current line and passes them to frm_외장_SIZE only
    ''' when all of them are positive. Otherwise the form is hidden.
    ''' </summary>
    Public Sub 외장_화면표시()

        If DataGridViewList.RowCount <= 0 Then Exit Sub
        Grid_Data(OUT_W, DataGridViewList, "OUT_W", -1)
        Grid_Data(OUT_E, DataGridViewList, "OUT_E", -1)
        Grid_Data(OUT_D, DataGridViewList, "OUT_D", -1)
        Grid_Data(OUT_H_CNT, DataGridViewList, "OUT_H_CNT", -1)
        Grid_Data(OUT_축간거리, DataGridViewList, "OUT_축간거리", -1)
        ' Val turns blank or non-numeric cells into 0, and any 0 then hides the form.
        OUT_W = Val(OUT_W)
        OUT_E = Val(OUT_E)
        OUT_D = Val(OUT_D)
        OUT_H_CNT = Val(OUT_H_CNT)
        OUT_축간거리 = Val(OUT_축간거리)

        If Val(OUT_W) > 0 And Val(OUT_E) > 0 And Val(OUT_D) > 0 And Val(OUT_H_CNT) > 0 And Val(OUT_축간거리) > 0 Then

            Dim 표준도면코드 As String = ""
            Grid_Data(표준도면코드, DataGridViewList, "표준도면코드", -1)
            표준도면코드 = Val(Mid(표준도면코드, 4, 3)) / 10

            frm_외장_SIZE.AUTO_SET_DATA(표준도면코드, OUT_W, OUT_E, OUT_D, OUT_H_CNT, OUT_축간거리)
            frm_외장_SIZE.Show()
        Else
            frm_외장_SIZE.Hide()

        End If


    End Sub



    ''' <summary>
    ''' Fills the staff and customer pickers, then lists lines for whatever key the two quotation
    ''' text boxes hold.
    ''' </summary>
    Private Sub frm_DE_도면자동생성_Load(sender As Object, e As EventArgs) Handles Me.Load
        Module_영업관리.LOAD_사내담당자(TB_설계담당자, False, Module_영업관리._담당자구분.기술담당)
        Module_영업관리.LOAD_사내담당자(TB_영업담당자, False, Module_영업관리._담당자구분.영업담당)
        Module_영업관리.LOAD_거래처(TB_업체명검색, False, False)
        DataGridViewList_DISP()
    End Sub

    ''' <summary>The quotations whose lines were searched automatically ([견적서관리_자동검색_T]), of the customer typed.</summary>
    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        ' DISTINCT collapses a quotation's many lines into one row per number and revision. The
        ' join is written in the WHERE clause.
        Dim 어댑터 As New OleDb.OleDbDataAdapter("SELECT DISTINCT A.[견적서번호], A.[Revision], B.[거래처], B.[현장명], B.[견적일] FROM [견적서관리_자동검색_T] AS A, [견적서관리] AS B" &
            " WHERE A.[견적서번호] = B.[견적서번호] AND A.[Revision] = B.[Revision] AND B.[거래처] LIKE ? ORDER BY A.[견적서번호] DESC, A.[Revision] DESC", CNN())
        어댑터.SelectCommand.Parameters.AddWithValue("@거래처", "%" & TB_업체명검색.Text & "%")
        ' A new table replaces the previous results on each search.
        MASTER_TABLE = New DataTable
        MASTER_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        어댑터.Fill(MASTER_TABLE)
        DataGridView.DataSource = MASTER_TABLE
    End Sub

    ''' <summary>The quotation picked in the list: its number, revision, customer and site, and its lines.</summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        ' CurrentRow is Nothing while the grid is being rebound or empty.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        TB견적서번호.Text = GRID_DATA_STR(DataGridView, "견적서번호")
        TBRevision.Text = GRID_DATA_STR(DataGridView, "Revision")
        TB_업체명.Text = GRID_DATA_STR(DataGridView, "거래처")
        TB_현장명.Text = GRID_DATA_STR(DataGridView, "현장명")
        TB견적일 = GRID_DATA_STR(DataGridView, "견적일")
        DataGridViewList_DISP()
    End Sub

    ''' <summary>Opens the quotation management on the picked quotation, as the technical request opens its quotation.</summary>
    Private Sub BT_견적서열기_Click(sender As Object, e As EventArgs) Handles BT_견적서열기.Click
        frm_DE_기술의뢰서관리.견적서열기(TB견적서번호.Text)
    End Sub

    ''' <summary>Asks for the drawings of every line of the picked quotation (자동생성요청), then shows the lines with their drawing numbers.</summary>
    Private Sub BT_자동생성요청_Click(sender As Object, e As EventArgs) Handles BT_자동생성요청.Click
        If TB견적서번호.Text = "" Then MsgBox("견적서를 선택하세요.") : Exit Sub
        If Not 자동생성요청(TB견적서번호.Text, TBRevision.Text) Then MsgBox("자동검색이 저장된 견적서가 아닙니다.") : Exit Sub
        ' Selects the second entry of TB_자동생성 before the reload.
        TB_자동생성.SelectedIndex = 1
        DataGridViewList_DISP()
        MsgBox("도면 자동생성을 요청하였습니다.")
    End Sub

    ''' <summary>
    ''' Asks the main window's automatic run for the drawings of a quotation's searched lines and leaves what the run reads:
    ''' the lines flagged, a line without a drawing number given the next one (entered in [제작도면] as 등록 does), and the
    ''' quotation's request in [_AUTO_APPROVAL_DWG_T] at 자동생성요청 (1) with its drawings (DWG). False when no line was searched.
    ''' </summary>
    Friend Shared Function 자동생성요청(ByVal 견적서번호 As String, ByVal Revision As String) As Boolean
        ' This update doubles as an existence check. Zero affected rows means the quotation has no
        ' searched lines, and nothing else is written.
        Dim CMD As New OleDbCommand("UPDATE [견적서관리_자동검색_T] SET [자동생성] = 1 WHERE [견적서번호] = ? AND [Revision] = ?", CNN())
        CMD.Parameters.AddWithValue("@견적서번호", 견적서번호)
        CMD.Parameters.AddWithValue("@Revision", Revision)
        If CMD.ExecuteNonQuery() = 0 Then Return False
        ' Only lines with a null or empty drawing number are numbered. A repeated call therefore
        ' keeps numbers already given.
        CMD = New OleDbCommand("SELECT [LINE_NO] FROM [견적서관리_자동검색_T] WHERE [견적서번호] = ? AND [Revision] = ? AND ([도면번호] IS NULL OR [도면번호] = '')", CNN())
        CMD.Parameters.AddWithValue("@견적서번호", 견적서번호)
        CMD.Parameters.AddWithValue("@Revision", Revision)
        For Each 라인번호 As String In 첫열(CMD)
            ' Each line gets its own number. It is recorded in [제작도면] through PROJECT_CNN, then
            ' written to the line through CNN().
            Dim 도면번호 As String = GET_도면번호("")
            CMD = New OleDbCommand("INSERT INTO [제작도면] ( [도면번호],[작성자] ) VALUES ( ?, '견적서자동생성' )", PROJECT_CNN())
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            CMD.ExecuteNonQuery()
            CMD = New OleDbCommand("UPDATE [견적서관리_자동검색_T] SET [도면번호] = ? WHERE [견적서번호] = ? AND [Revision] = ? AND [LINE_NO] = ?", CNN())
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            CMD.Parameters.AddWithValue("@견적서번호", 견적서번호)
            CMD.Parameters.AddWithValue("@Revision", Revision)
            ' LINE_NO is bound as a number by Val, unlike the text passed by the form's handlers.
            CMD.Parameters.AddWithValue("@LINE_NO", Val(라인번호))
            CMD.ExecuteNonQuery()
        Next
        ' Update first, and insert only if no row was changed. Exit For stops after the first
        ' statement that affects a row, so an existing request row is never duplicated.
        For Each SQL As String In {"UPDATE [_AUTO_APPROVAL_DWG_T] SET [자동생성] = 1, [DWG] = 1 WHERE [견적서번호] = ? AND [Revision] = ?",
                                   "INSERT INTO [_AUTO_APPROVAL_DWG_T] ([견적서번호], [Revision], [자동생성], [DWG]) VALUES (?, ?, 1, 1)"}
            CMD = New OleDbCommand(SQL, CNN())
            CMD.Parameters.AddWithValue("@견적서번호", 견적서번호)
            CMD.Parameters.AddWithValue("@Revision", Revision)
            If CMD.ExecuteNonQuery() > 0 Then Exit For
        Next
        ' Returns True even when every line already had a drawing number.
        Return True
    End Function

    ''' <summary>
    ''' Lists the lines of the quotation in TB견적서번호 and TBRevision from [견적서관리_자동검색_T], in
    ''' line order, each with its standard drawing check.
    ''' </summary>
    Public Sub DataGridViewList_DISP()
        Dim 어댑터 As New OleDb.OleDbDataAdapter("SELECT * FROM [견적서관리_자동검색_T] WHERE [견적서번호] = ? AND [Revision] = ? ORDER BY [LINE_NO]", CNN())
        어댑터.SelectCommand.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
        어댑터.SelectCommand.Parameters.AddWithValue("@Revision", TBRevision.Text)
        Dim 테이블 As New DataTable
        테이블.Locale = System.Globalization.CultureInfo.InvariantCulture
        어댑터.Fill(테이블)
        DataGridViewList.DataSource = 테이블
        ' The check runs per row after binding, so it sees the rows of the new table.
        For i As Integer = 0 To DataGridViewList.RowCount - 1
            표준도면체크(i)
        Next
    End Sub

End Class
End Namespace
