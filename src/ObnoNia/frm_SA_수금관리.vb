' Matches customer payments recorded in the ERP against outstanding orders, and writes the applied
' amounts back to the order, history and receipt tables. DATA_DISP is the hub. It mirrors new ERP
' receipts into _수금_ERP_T, fills the upper grid with receipts that still have an unapplied
' remainder, and fills the lower grid with orders whose 계약금액 exceeds what has been collected,
' leaving the receipts' total in 확인할금액. The allocation buttons write nothing to the database: they
' only fill the editable 수금금액 column of the lower grid from that total and call 확인할금액_COLOR to
' mark and sum the pending rows. BT_수금확인 stores those amounts, charging them against the receipts
' in grid order, and then calls DATA_DISP again. The form-level amount fields are scratch values
' that every handler reloads from the grid row it is working on.
Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_SA_수금관리
    ''' <summary>
    ''' ERP customer code of the customer in Cb발주처_검색, read from CUST_T by DATA_DISP; it stays an
    ''' empty string when the customer has none, and the order query then looks for erp_no equal to
    ''' that empty string.
    ''' </summary>
    Dim ERP_NO As String
    ''' <summary>
    ''' Backs the upper grid of receipts with a positive unapplied remainder and is rebuilt on each
    ''' DATA_DISP call.
    ''' </summary>
    Dim 정보목록_table As New DataTable
    ''' <summary>
    ''' Reused for both fills in DATA_DISP, so only the adapter of the second fill is kept
    ''' afterwards.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    ''' <summary>
    ''' Backs the lower grid of outstanding orders; its 수금금액 column starts at 0 on each load and is
    ''' the only column left editable.
    ''' </summary>
    Dim LIST_table As New DataTable
    ''' <summary>
    ''' Sum of the upper grid's 확인할금액 column as last loaded by DATA_DISP. The fill buttons
    ''' distribute it as a pool, and BT_수금확인 compares the entered total against it; editing grid
    ''' cells does not change it.
    ''' </summary>
    Dim 확인할금액 As Double = 0
    Dim 계약금액 As Double
    ''' <summary>
    ''' For the row being processed, the order's summed ERP sales amount, which DATA_DISP turns into
    ''' 0 when the order has no sales rows.
    ''' </summary>
    Dim 계산서금액 As Double
    Dim 기수금액 As Double
    Dim 수금금액 As Double
    ''' <summary>
    ''' CUST_CODE for each entry of TB_ERP_CUST_CODE at the same index, filled by LOAD_CUST_CODE.
    ''' </summary>
    Dim ERP_NO_LIST() As String

    ''' <summary>
    ''' Hides the ERP customer picker and the bulk balance button, then fills the staff list; a
    ''' staff selection there cascades into the customer list and from there into DATA_DISP.
    ''' </summary>
    Private Sub frm_SA_수금확인_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BT_미수금처리.Visible = False
        Label4.Visible = False
        TB_ERP_CUST_CODE.Visible = False
        BT_ERP_CUST.Visible = False
        담당자_INIT()
        Call LOAD_CUST_CODE()
    End Sub
    ''' <summary>
    ''' Lists '전체' first, then each non-empty distinct 작성자 from 주문서, and preselects the name
    ''' returned by GET_성명.
    ''' </summary>
    Sub 담당자_INIT()
        Dim RS As OleDbDataReader
        Me.CB_담당자.Items.Clear()
        Dim CMD As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT DISTINCT 작성자 FROM 주문서 ORDER BY 1", PROJECT_CNN)
        RS = CMD.ExecuteReader
        Dim 작성자 As String = ""
        Me.CB_담당자.Items.Add("전체")
        Do While RS.Read
            작성자 = CStr(RS("작성자"))
            If 작성자 <> "" Then
                Me.CB_담당자.Items.Add(작성자)
            End If
        Loop
        RS.Close()

        작성자 = GET_성명(False)
        ' When the name matches an item, the resulting selection change runs
        ' CB_담당자_SelectedIndexChanged. If the name is not among the items, the selection falls
        ' back to index 0, the '전체' entry.
        If 작성자 <> "" Then
            Me.CB_담당자.Text = 작성자
            If Me.CB_담당자.Text <> 작성자 Then Me.CB_담당자.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' The customer is taken from Cb발주처_검색.Text throughout. The steps run in a fixed order: receipt
    ''' mirroring and the ERP_NO backfill come before the ERP_NO lookup, and the order query depends
    ''' on that lookup.
    ''' </summary>
    Sub DATA_DISP(ByVal 발주처 As String)
        Dim RS As OleDbDataReader
        Dim J As Integer = 0
        Dim I As Integer = 0
        Dim SQL As String
        Dim CMD As OleDbCommand
        Dim FRM As frm_SA_거래처코드등록

        ERP_NO = ""
        ' A customer without an ERP code is sent to the registration dialog; if nothing is saved
        ' there, both grids keep their old contents and ERP_NO stays empty.
        If NON_EXIST_ERP_CUST_CODE(Me.Cb발주처_검색.Text) Then
            FRM = New frm_SA_거래처코드등록
            FRM.거래처_명 = Me.Cb발주처_검색.Text
            FRM.ShowDialog()
            If FRM.SAVE_OK = False Then Exit Sub
        End If

        ' Copies each ERP receipt not yet present in _수금_ERP_T, with 적용금액 0. The NOT IN test means
        ' repeated calls add each receipt only once, so the 적용금액 built up by earlier confirmations
        ' is kept.
        SQL = "INSERT INTO [_수금_ERP_T] ([ERP_수금번호],[CUST_CODE],[수금액],[적용금액]) "
        SQL += " SELECT [수금번호], [CUST_CODE], [수금액], 0 FROM [_ERP_수금_T]"
        SQL += " WHERE [수금번호] NOT IN ( SELECT DISTINCT [ERP_수금번호] FROM [_수금_ERP_T] )"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()

        ' Backfills a missing ERP_NO on customers by linking the customer name to orders that
        ' appear in _ERP_주문서_T; rows that already hold a code are not touched.
        SQL = "   UPDATE [CUST_T]"
        SQL += "  SET ERP_NO = ( SELECT DISTINCT CUST_CODE  FROM _ERP_주문서_T  AS A, 주문서 AS B"
        SQL += "                 WHERE A.주문서번호 = B.주문서번호 AND B.발주처 = 거래처명 )"
        SQL += "      WHERE ERP_NO IS NULL OR ERP_NO = ''"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.ExecuteNonQuery()

        SQL = "SELECT ERP_NO FROM CUST_T WHERE 거래처명 = ?"
        CMD = New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@거래처명", Me.Cb발주처_검색.Text)
        RS = CMD.ExecuteReader
        ' Both cases, no matching row and a NULL code, leave ERP_NO as the empty string set above.
        If RS.Read Then
            If TypeOf (RS("ERP_NO")) Is DBNull Then
                GoTo NEXT_TMP
            Else
                ERP_NO = CStr(RS("ERP_NO"))
            End If
        End If
NEXT_TMP:
        RS.Close()

        ' 확인할금액 is each receipt's remainder (수금액 - 적용금액), and only receipts with a positive
        ' remainder are listed; the customer is matched through its CUST_T ERP_NO.
        SQL = "  SELECT B.[CUST_NAME] AS 거래처명, B.[수금번호], B.[수금일], B.[CUST_CODE], B.[수금종류], B.[RCPMG_DC] AS [수금내용], B.[수금액], A.[적용금액] AS 기확인금액, A.[수금액] - A.[적용금액] AS 확인할금액"
        SQL += " FROM [_수금_ERP_T] AS A, [_ERP_수금_T] AS B"
        SQL += " WHERE A.[수금액] > A.[적용금액] "
        SQL += " AND   B.[수금번호] = A.[ERP_수금번호]"
        SQL += " AND   B.[CUST_CODE] = (SELECT distinct ERP_NO FROM CUST_T WHERE 거래처명 = ?)"
        정보목록_table = New DataTable
        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN)
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@거래처명", Me.Cb발주처_검색.Text)
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()
        d_Adapter.Fill(정보목록_table)
        Me.DataGridView.DataSource = 정보목록_table

        확인할금액 = 0
        ' Adds up each listed remainder; for example, remainders of 300,000 and 500,000 give 확인할금액
        ' = 800,000, shown as '800,000'.
        For I = 0 To DataGridView.RowCount - 1
            확인할금액 += DataGridView(DataGridView.Columns("확인할금액").Index, I).Value
        Next
        Me.TB_총금액.Text = Format(확인할금액, "#,##0")


        Me.DataGridView.Columns("거래처명").HeaderText = "ERP 거래처명"

        Me.DataGridView.Columns("수금액").DefaultCellStyle.Format = "###,###,###,##0"
        Me.DataGridView.Columns("수금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGridView.Columns("기확인금액").DefaultCellStyle.Format = "###,###,###,##0"
        Me.DataGridView.Columns("기확인금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGridView.Columns("확인할금액").DefaultCellStyle.Format = "###,###,###,##0"
        Me.DataGridView.Columns("확인할금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Selects outstanding orders of every customer name that shares this ERP_NO, so one ERP
        ' code can pull in orders filed under several 발주처 names. 계산서금액 sums the order's ERP sales
        ' rows, 기수금액 is the amount _수금_T already records as collected, and 수금금액 starts at 0 as the
        ' input column. Orders whose 계약금액 is not above 수금금액 are left out.
        SQL = "  SELECT a.[주문서번호], b.[현장명], b.[고객담당자], b.[고객관리번호] AS [고객발주번호], b.[납품장소], [계약금액], "
        SQL += "  (SELECT SUM (합계금액) FROM _ERP_매출_T AS C WHERE a.[주문서번호] = C.[주문서번호]) AS [계산서금액], "
        SQL += "   [수금금액] as [기수금액], 0 as [수금금액], ' ' AS 처리내역   "
        SQL += "   FROM [_수금_T] as a, [주문서] as b"
        SQL += "  where A.[주문서번호] in ( select [주문서번호] from [주문서] "
        SQL += "                          where 발주처 in  ( select 거래처명 FROM [CUST_T] where erp_no = ?))"
        SQL += "  and [계약금액] > [수금금액] "
        SQL += "  and a.[주문서번호] = b.[주문서번호] order by a.[주문서번호]"
        LIST_table = New DataTable
        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN)
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@erp_no", ERP_NO)
        LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST_table.Clear()
        d_Adapter.Fill(LIST_table)
        Me.DataGridViewList.DataSource = LIST_table

        ' Replaces DBNull with 0 in every amount column except 수금금액 (for example 계산서금액 of an order
        ' with no sales rows), so the later CDbl reads in the handlers get a number.
        For I = 0 To DataGridViewList.Columns.Count - 1
            If DataGridViewList.Columns(I).Name <> "수금금액" Then
                If DataGridViewList.Columns(I).Name.Contains("금액") Then
                    For J = 0 To DataGridViewList.RowCount - 1
                        If TypeOf (DataGridViewList(I, J).Value) Is DBNull Then
                            DataGridViewList(I, J).Value = 0
                        End If
                    Next
                End If
            End If
        Next

        ' Locks every column except 수금금액, which leaves 수금금액 as the only field a user can type
        ' into.
        For I = 0 To DataGridViewList.Columns.Count - 1
            If DataGridViewList.Columns(I).Name <> "수금금액" Then
                If DataGridViewList.Columns(I).Name = "기수금액" Then
                    DataGridViewList.Columns(I).HeaderText = "기" & vbCrLf & "수금액"
                End If
                DataGridViewList.Columns(I).ReadOnly = True
                If DataGridViewList.Columns(I).Name.Contains("금액") Then
                    Me.DataGridViewList.Columns(I).CellTemplate.Style.Format = "###,###,###,###"
                    Me.DataGridViewList.Columns(I).CellTemplate.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
        Next
        ' These formats end in 0, so a zero amount displays as '0' rather than as an empty cell.
        DataGridViewList.Columns("계약금액").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridViewList.Columns("기수금액").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridViewList.Columns("수금금액").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridViewList.Columns("계산서금액").DefaultCellStyle.Format = "###,###,###,##0"

        DataGridViewList.Columns("계약금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewList.Columns("기수금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewList.Columns("수금금액").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        DATA_DISP(Cb발주처_검색.Text)
    End Sub

    ''' <summary>
    ''' Looks up the order's 발주처 and loads that customer; an unknown order number, or one with an
    ''' empty 발주처, stops with a message.
    ''' </summary>
    Private Sub BT_주문서검색_Click(sender As System.Object, e As System.EventArgs) Handles BT_주문서검색.Click
        Dim RS As OleDbDataReader
        Dim CMD As OleDb.OleDbCommand
        Dim 발주처 As String

        CMD = New OleDb.OleDbCommand("SELECT 발주처 FROM 주문서 WHERE 주문서번호 = ?", PROJECT_CNN)
        CMD.Parameters.AddWithValue("@주문서번호", Me.TB_주문서번호.Text)
        RS = CMD.ExecuteReader
        발주처 = ""
        If RS.Read Then 발주처 = CStr(RS("발주처"))
        RS.Close()

        If 발주처 = "" Then
            MsgBox("주문서번호가 없습니다.")
            Exit Sub
        End If
        ' When the name matches a list item, setting Text can also fire
        ' Cb발주처_검색_SelectedIndexChanged, so DATA_DISP may run twice.
        Me.Cb발주처_검색.Text = 발주처
        DATA_DISP(발주처)

    End Sub

    ''' <summary>
    ''' Spreads 확인할금액 over the orders from the top, giving each one its contract balance (계약금액 -
    ''' 기수금액) until the pool runs out; rows after that keep their previous 수금금액. For example, a pool
    ''' of 1,000,000 with balances of 600,000 and 700,000 gives 600,000 and then 400,000.
    ''' </summary>
    Private Sub BT_ORDER_SEQ_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_ORDER_SEQ_SAVE.Click
        Dim I As Integer
        Dim 결제금액 As Double

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        결제금액 = 확인할금액
        For I = 0 To DataGridViewList.RowCount - 1
            계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
            계산서금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계산서금액").Index, I).Value)
            기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
            수금금액 = 계약금액 - 기수금액
            ' Clamps the amount to what is left of the pool; when the pool is 0, the first row
            ' gets 0 and the loop stops right after it.
            If 수금금액 >= 결제금액 Then
                수금금액 = 결제금액
            End If
            DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 수금금액
            결제금액 -= 수금금액
            If 결제금액 <= 0 Then Exit For
        Next
        확인할금액_COLOR()

    End Sub

    ''' <summary>
    ''' Stores the lower grid's 수금금액 entries, working through the upper grid's receipts in order,
    ''' starting with the first.
    ''' </summary>
    Private Sub BT_수금확인_Click(sender As System.Object, e As System.EventArgs) Handles BT_수금확인.Click
        Dim I As Integer
        Dim SQL As String
        Dim CMD As OleDbCommand
        Dim 초과수금 As Boolean = False
        Dim DataGridView_index As Integer
        Dim 수금번호 As String
        Dim 수금가능금액 As Double
        Dim CUR_수금금액 As Double
        Dim 주문서번호 As String
        Dim S_SUM As Double = 0
        Dim REMAIN_ERP_수금금액 As Double


        If DataGridViewList.RowCount <= 0 Then Exit Sub


        '수금액 합계 금액 체크
        For I = 0 To DataGridViewList.RowCount - 1
            수금금액 = CDbl(DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value)
            계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
            기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
            ' Each row must keep 기수금액 + 수금금액 within 계약금액. The first row that breaks this is
            ' selected and scrolled into view, and nothing is written.
            If 계약금액 < 기수금액 + 수금금액 Then
                MsgBox("수금처리할 금액이 계약금액보다 큽니다." & vbCrLf & "다시 확인 하시기 바랍니다.")
                DataGridViewList.Rows(I).Selected = True
                DataGridViewList.FirstDisplayedScrollingRowIndex = I
                Exit Sub
            End If
            S_SUM += 수금금액
        Next
        ' A total above the receipts' remainder is only a warning: answering Yes carries on with
        ' the overrun.
        If S_SUM > 확인할금액 Then
            If MsgBox("수금처리할 금액이 넘었습니다." & vbCrLf & "다시 확인 하시기 바랍니다." & vbCrLf & "강제로 처리할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
            초과수금 = True
        End If
        '수금액 합계 금액 체크

        DataGridView_index = 0
        ' Starts with the first listed receipt; its remainder is what the first rows may draw on.
        If DataGridView.RowCount > 0 Then
            수금번호 = CStr(DataGridView(DataGridView.Columns("수금번호").Index, DataGridView_index).Value)
        Else
            수금번호 = ""
        End If
        If DataGridView.RowCount > 0 Then
            수금가능금액 = CDbl(DataGridView(DataGridView.Columns("확인할금액").Index, DataGridView_index).Value)
        Else
            수금가능금액 = 0
        End If
        REMAIN_ERP_수금금액 = 수금가능금액
        ' The upper grid lists only receipts with a positive remainder, so 0 here means no receipt
        ' was listed. The entered total then becomes the available amount, the history rows get an
        ' empty 수금번호, and the 적용금액 updates are skipped.
        If 수금가능금액 = 0 Then
            REMAIN_ERP_수금금액 = S_SUM
            수금가능금액 = S_SUM
        End If
        SQL = ""
        For I = 0 To DataGridViewList.RowCount - 1
            주문서번호 = CStr(DataGridViewList(DataGridViewList.Columns("주문서번호").Index, I).Value)
            계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
            기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
            수금금액 = CDbl(DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value)
            기수금액 = 수금금액 + 기수금액
            ' Rows with zero are skipped. The order's new cumulative amount is stored before the
            ' receipt split is worked out, so it records the full row amount even when the loop
            ' ends early below.
            If 수금금액 > 0 Then
                SQL = "UPDATE  [_수금_T] SET [수금금액] = " & 기수금액 & " WHERE 주문서번호 = ?"
                CMD = New OleDbCommand(SQL, PROJECT_CNN)
                CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                CMD.ExecuteNonQuery()

                ' The current receipt covers the whole row, so there is one history row for the
                ' full amount, and the receipt's 적용금액 grows by the same amount.
                If 수금가능금액 >= 수금금액 Then
                    SQL = "INSERT INTO [_수금_H_T] ( [주문서번호],[수금번호],[수금일],[금액] )"
                    SQL += "VALUES ( ?, ?, '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "', " & 수금금액 & ")"
                    CMD = New OleDbCommand(SQL, PROJECT_CNN)
                    CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                    CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                    CMD.ExecuteNonQuery()
                    If 수금번호 <> "" Then
                        SQL = " UPDATE [_수금_ERP_T] SET [적용금액] = [적용금액] + " & 수금금액 & " WHERE ERP_수금번호 = ?"
                        CMD = New OleDbCommand(SQL, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                        CMD.ExecuteNonQuery()
                    End If
                Else
                    ' The row exceeds the current receipt, so the receipt's whole remainder is
                    ' booked first and the rest (sum) goes to the next receipt. For example, a
                    ' remainder of 100,000 and a row of 400,000 book 100,000 on this receipt and
                    ' 300,000 on the next; if the next receipt has 500,000 left, 200,000 stays
                    ' available for later rows.
                    SQL = "INSERT INTO [_수금_H_T] ( [주문서번호],[수금번호],[수금일],[금액] )"
                    SQL += "VALUES ( ?, ?, '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "', " & 수금가능금액 & ")"
                    CMD = New OleDbCommand(SQL, PROJECT_CNN)
                    CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                    CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                    CMD.ExecuteNonQuery()
                    If 수금번호 <> "" Then
                        SQL = " UPDATE [_수금_ERP_T] SET [적용금액] = [적용금액] + " & 수금가능금액 & " WHERE ERP_수금번호 = ?"
                        CMD = New OleDbCommand(SQL, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                        CMD.ExecuteNonQuery()
                    End If
                    DataGridView_index += 1
                    ' With no further receipt listed, the loop ends here, and the rows after this
                    ' one are not written at all.
                    If DataGridView.RowCount <= DataGridView_index And 수금번호 <> "" Then Exit For
                    ' sum is the part of this row left after the current receipt; in this code a
                    ' row is split across at most two receipts.
                    Dim sum As Double = 수금금액 - 수금가능금액
                    If 수금번호 <> "" Then
                        수금번호 = CStr(DataGridView(DataGridView.Columns("수금번호").Index, DataGridView_index).Value)
                        수금가능금액 = CDbl(DataGridView(DataGridView.Columns("확인할금액").Index, DataGridView_index).Value)
                        SQL = " UPDATE [_수금_ERP_T] SET [적용금액] = [적용금액] + " & sum & " WHERE ERP_수금번호 = ?"
                        CMD = New OleDbCommand(SQL, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                        CMD.ExecuteNonQuery()
                    End If
                    REMAIN_ERP_수금금액 = 수금가능금액
                    SQL = "INSERT INTO [_수금_H_T] ( [주문서번호],[수금번호],[수금일],[금액] )"
                    SQL += "VALUES ( ?, ?, '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "', " & sum & ")"
                    CMD = New OleDbCommand(SQL, PROJECT_CNN)
                    CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                    CMD.Parameters.AddWithValue("@수금번호", 수금번호)
                    CMD.ExecuteNonQuery()
                    수금금액 = sum
                End If
                수금가능금액 = 수금가능금액 - 수금금액
            End If
        Next
        MsgBox("수금처리를 완료하였습니다")
        ' Reloading resets 수금금액 to 0 and drops orders that are now fully collected.
        DATA_DISP(Me.Cb발주처_검색.Text)

    End Sub

    ''' <summary>
    ''' Uses the same distribution as BT_ORDER_SEQ_SAVE_Click, but each row's need is its invoiced
    ''' balance (계산서금액 - 기수금액), so orders are filled only up to what has been invoiced.
    ''' </summary>
    Private Sub BT_TAX_수금처리_Click(sender As System.Object, e As System.EventArgs) Handles BT_TAX_수금처리.Click
        Dim I As Integer
        Dim 결제금액 As Double

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        결제금액 = 확인할금액
        For I = 0 To DataGridViewList.RowCount - 1
            계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
            계산서금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계산서금액").Index, I).Value)
            기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
            수금금액 = 계산서금액 - 기수금액
            If 수금금액 >= 결제금액 Then
                수금금액 = 결제금액
            End If
            DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 수금금액
            결제금액 -= 수금금액
            If 결제금액 <= 0 Then Exit For
        Next
        확인할금액_COLOR()
    End Sub

    ''' <summary>
    ''' Fills only the selected row with its contract balance, capped by 확인할금액.
    ''' </summary>
    Private Sub BT_현재줄수금처리_Click(sender As System.Object, e As System.EventArgs) Handles BT_현재줄수금처리.Click
        Dim I As Integer
        Dim 결제금액 As Double

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        결제금액 = 확인할금액

        I = DataGridViewList.CurrentCell.RowIndex
        계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
        계산서금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계산서금액").Index, I).Value)
        기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
        수금금액 = 계약금액 - 기수금액
        ' When 확인할금액 is 0, the user may still book the full balance after confirming; a positive
        ' pool just caps the row. Each press starts again from the full 확인할금액, because the pool is
        ' read fresh and nothing reduces it between presses.
        If 수금금액 >= 결제금액 Then
            If 결제금액 = 0 AndAlso MsgBox("수금처리할 금액이 확인할 금액보다 많습니다." & vbCrLf & "잔액을 처리할까요?" & vbCrLf & "처리할금액 = " & Format(수금금액, "###,###,###"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            Else
                If 결제금액 > 0 Then 수금금액 = 결제금액
            End If
        End If
        DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 수금금액
        결제금액 -= 수금금액

        확인할금액_COLOR()
    End Sub
    ''' <summary>
    ''' Replaces a DBNull 수금금액 with 0. Rows with a positive amount get a yellow cell and a red '수금처리
    ''' DB 등록 필요' note, other rows are reset to white, and the sum of the positive amounts goes to
    ''' TB_총적용금액. Only the display changes here.
    ''' </summary>
    Sub 확인할금액_COLOR()
        Dim I As Integer
        Dim 수금금액_SUM As Double = 0
        For I = 0 To DataGridViewList.RowCount - 1
            If TypeOf DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value Is DBNull Then
                DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 0
                DataGridViewList(DataGridViewList.Columns("처리내역").Index, I).Value = ""
            Else
                ' The cell value is compared late-bound; zero or negative amounts take the white
                ' branch and are not added to the total.
                If DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value > 0 Then
                    DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Style.BackColor = Color.Yellow
                    DataGridViewList(DataGridViewList.Columns("처리내역").Index, I).Style.ForeColor = Color.Red
                    DataGridViewList(DataGridViewList.Columns("처리내역").Index, I).Value = "수금처리 DB 등록 필요"
                    수금금액_SUM += CDbl(DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value)
                Else
                    DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Style.BackColor = Color.White
                    DataGridViewList(DataGridViewList.Columns("처리내역").Index, I).Value = ""
                End If
            End If
        Next
        ' The '#,###' format leaves the box empty when the total is 0.
        TB_총적용금액.Text = Format(수금금액_SUM, "#,###")
    End Sub

    ''' <summary>
    ''' Works on the selected row only, giving it its invoiced balance (계산서금액 - 기수금액) capped by
    ''' 확인할금액. For example, invoiced 2,000,000, collected 1,500,000 and a pool of 300,000 give
    ''' 300,000.
    ''' </summary>
    Private Sub BT_계산서차액수금_Click(sender As System.Object, e As System.EventArgs) Handles BT_계산서차액수금.Click
        Dim I As Integer
        Dim 결제금액 As Double

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        결제금액 = 확인할금액

        I = DataGridViewList.CurrentCell.RowIndex
        계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
        계산서금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계산서금액").Index, I).Value)
        기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
        수금금액 = 계산서금액 - 기수금액
        If 수금금액 >= 결제금액 Then
            수금금액 = 결제금액
        End If
        DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 수금금액
        확인할금액_COLOR()

    End Sub

    Private Sub BT_ERP_CUST_Click(sender As System.Object, e As System.EventArgs) Handles BT_ERP_CUST.Click
    End Sub

    ''' <summary>
    ''' Fills every row with its contract balance and draws down 확인할금액 in grid order. Once the pool
    ''' is used up, each further row asks before booking its full balance, and confirming drives the
    ''' pool below zero. For example, a pool of 500,000 with balances of 300,000, 400,000 and
    ''' 200,000 gives 300,000, then 200,000, then a prompt for the third row.
    ''' </summary>
    Private Sub BT_전체줄수금처리_Click(sender As System.Object, e As System.EventArgs) Handles BT_전체줄수금처리.Click
        Dim I As Integer
        Dim 결제금액 As Double

        If DataGridViewList.RowCount <= 0 Then Exit Sub

        결제금액 = 확인할금액

        I = DataGridViewList.CurrentCell.RowIndex
        For I = 0 To DataGridViewList.RowCount - 1
            계약금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계약금액").Index, I).Value)
            계산서금액 = CDbl(DataGridViewList(DataGridViewList.Columns("계산서금액").Index, I).Value)
            기수금액 = CDbl(DataGridViewList(DataGridViewList.Columns("기수금액").Index, I).Value)
            수금금액 = 계약금액 - 기수금액
            If 수금금액 > 결제금액 Then
                ' Answering No returns at once: rows filled so far keep their values, and
                ' 확인할금액_COLOR is not run for this press.
                If 결제금액 <= 0 AndAlso MsgBox("수금처리할 금액이 확인할 금액보다 많습니다." & vbCrLf & "잔액을 처리할까요?" & vbCrLf & "처리할금액 = " & Format(수금금액, "###,###,###"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                Else
                    If 결제금액 > 0 Then 수금금액 = 결제금액
                End If
            End If
            DataGridViewList(DataGridViewList.Columns("수금금액").Index, I).Value = 수금금액
            결제금액 -= 수금금액
        Next
        확인할금액_COLOR()

    End Sub
    ''' <summary>
    ''' Fills the hidden TB_ERP_CUST_CODE list with ERP customers that have receipts in _ERP_수금_T.
    ''' </summary>
    Sub LOAD_CUST_CODE()
        Dim RS As OleDbDataReader
        Dim CMD As OleDb.OleDbCommand
        Dim I As Integer

        CMD = New OleDb.OleDbCommand("SELECT COUNT(*) AS CNT FROM _CUST_T_E WHERE CUST_CODE IN ( SELECT CUST_CODE FROM _ERP_수금_T )", PROJECT_CNN)
        RS = CMD.ExecuteReader
        If RS.Read Then
            ' CNT is used as the upper bound, so the array has one slot more than the rows read
            ' below.
            ReDim ERP_NO_LIST(CInt(RS("CNT")))
        Else
            ReDim ERP_NO_LIST(0)
        End If
        RS.Close()

        CMD = New OleDb.OleDbCommand("SELECT 거래처명, CUST_CODE FROM _CUST_T_E WHERE CUST_CODE IN ( SELECT CUST_CODE FROM _ERP_수금_T ) order by 거래처명", PROJECT_CNN)
        RS = CMD.ExecuteReader
        TB_ERP_CUST_CODE.Items.Clear()
        I = 0
        Do While RS.Read
            TB_ERP_CUST_CODE.Items.Add(RS("거래처명"))
            ERP_NO_LIST(I) = CStr(RS("CUST_CODE"))
            I += 1
        Loop
        RS.Close()
        If TB_ERP_CUST_CODE.Items.Count > 0 Then TB_ERP_CUST_CODE.SelectedIndex = 0
    End Sub
    Private Sub CUST_CODE_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TB_ERP_CUST_CODE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Settles each balance in _수금_미수_T against that ERP customer's invoiced order amounts, newest
    ''' invoice first. The newest amounts absorb the open balance, and everything after that is
    ''' booked as collected under '일괄등록'.
    ''' </summary>
    Private Sub BT_미수금처리_Click(sender As System.Object, e As System.EventArgs) Handles BT_미수금처리.Click
        Dim 미수_ERP_NO(1) As String
        Dim RS As OleDbDataReader
        Dim sql As String
        Dim I As Integer
        Dim CMD As OleDb.OleDbCommand
        Dim ERP_ID As String
        Dim 계산서일자 As String
        Dim 금액 As Integer
        Dim 미수금액(1) As Double
        Dim 미수금 As Double
        Dim 발주처 As String
        Dim 부가세 As Integer
        Dim 주문서번호 As String
        CMD = New OleDb.OleDbCommand("SELECT COUNT(*) AS CNT FROM _수금_미수_T", PROJECT_CNN)
        RS = CMD.ExecuteReader
        If RS.Read Then
            ' ReDim takes an upper bound, so both arrays get CNT + 1 slots; the last slot is
            ' never filled and is left out of the settlement loop.
            ReDim 미수_ERP_NO(CInt(RS("CNT")))
            ReDim 미수금액(CInt(RS("CNT")))
        End If
        RS.Close()

        '미수금 금액 있는 ERP ID
        CMD = New OleDb.OleDbCommand("SELECT * FROM _수금_미수_T ORDER BY ERP_NO", PROJECT_CNN)
        RS = CMD.ExecuteReader
        I = 0
        ' Per ERP_NO, keeps what is still unsettled: 미수잔액 minus the 처리금액 already applied.
        Do While RS.Read
            미수_ERP_NO(I) = CStr(RS("ERP_NO"))
            미수금액(I) = CDbl(RS("미수잔액") - RS("처리금액"))
            I = I + 1
        Loop
        RS.Close()

        미수금 = 0
        For I = 0 To 미수금액.GetUpperBound(0) - 1
            ' Totals quantity times price per order and invoice date, over uncancelled lines with
            ' positive quantity and price, for customers mapped to this ERP_NO. The result is
            ' sorted by 계산서일자 descending, so the newest invoices meet the balance first.
            sql = " select c.erp_no, a.계산서일자, b.발주처, a.주문서번호,  b.부가세, sum (a.수량 * a.단가) as 금액"
            sql += vbCrLf & " from 주문서리스트 as a, 주문서 as b, cust_t as c"
            sql += vbCrLf & " where a.주문서번호 = b.주문서번호 "
            sql += vbCrLf & " and   a.수량 > 0 and  a.단가 > 0 "
            sql += vbCrLf & " and   a.주문취소 = 0"
            sql += vbCrLf & " and   b.주문취소 = 0"
            sql += vbCrLf & " and   b.발주처 = c. 거래처명 "
            sql += vbCrLf & " and   c.erp_no = ?"
            sql += vbCrLf & " and   a.계산서일자 > '070'"
            sql += vbCrLf & " group by c.erp_no, a.계산서일자, b.발주처, a.주문서번호,  b.부가세"
            sql += vbCrLf & " order by c.erp_no, a.계산서일자 desc"


            CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
            CMD.Parameters.AddWithValue("@erp_no", If(미수_ERP_NO(I), ""))
            RS = CMD.ExecuteReader

            미수금 = 미수금액(I)

            Do While RS.Read

                ERP_ID = CStr(RS("erp_no"))
                계산서일자 = CStr(RS("계산서일자"))
                주문서번호 = CStr(RS("주문서번호"))
                발주처 = CStr(RS("발주처"))
                부가세 = CInt(RS("부가세"))
                금액 = CInt(RS("금액"))
                ' Amounts with 부가세 = 1 are taken as they are; the others get 10% added and CInt
                ' rounds the result, so 100,000 becomes 110,000.
                If 부가세 = 1 Then
                    금액 = CInt(RS("금액"))
                Else
                    금액 = CInt(RS("금액") * 1.1)
                End If
                ' With no balance left, the whole amount is booked as collected and logged under
                ' 수금번호 '일괄등록'.
                If 미수금 = 0 Then
                    sql = "UPDATE _수금_T set [수금금액] = [수금금액] + " & 금액 & " where 주문서번호 = ?"
                    CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                    CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                    CMD.ExecuteNonQuery()

                    sql = "INSERT INTO [_수금_H_T] ( [주문서번호],[수금번호],[수금일],[금액] )"
                    sql += "VALUES ( ?, '일괄등록', '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "', " & 금액 & ")"
                    CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                    CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                    CMD.ExecuteNonQuery()

                Else
                    ' An amount smaller than the balance is absorbed into 처리금액, and the order gets
                    ' no collection.
                    If 미수금 > 금액 Then
                        미수금 -= 금액
                        sql = "UPDATE _수금_미수_T set [처리금액] = [처리금액] + " & 금액 & " where ERP_NO = ?"
                        CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@ERP_NO", If(미수_ERP_NO(I), ""))
                        CMD.ExecuteNonQuery()
                    Else
                        금액 = 금액 - 미수금
                        ' The amount reaches the balance, so only the excess is booked as
                        ' collected and the balance is closed. For example, a balance of 1,500,000
                        ' with newest amounts of 1,000,000 then 800,000: the first only adds
                        ' 1,000,000 to 처리금액, and the second books 300,000 and adds 500,000 to
                        ' 처리금액.
                        sql = "UPDATE _수금_T set [수금금액] = [수금금액] + " & 금액 & " where 주문서번호 = ?"
                        CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                        CMD.ExecuteNonQuery()

                        sql = "INSERT INTO [_수금_H_T] ( [주문서번호],[수금번호],[수금일],[금액] )"
                        sql += "VALUES ( ?, '일괄등록', '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "', " & 금액 & ")"
                        CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@주문서번호", 주문서번호)
                        CMD.ExecuteNonQuery()

                        sql = "UPDATE _수금_미수_T set [처리금액] = [처리금액] + " & 미수금 & " where ERP_NO = ?"
                        CMD = New OleDb.OleDbCommand(sql, PROJECT_CNN)
                        CMD.Parameters.AddWithValue("@ERP_NO", If(미수_ERP_NO(I), ""))
                        CMD.ExecuteNonQuery()
                        미수금 = 0
                    End If

                End If
            Loop
            RS.Close()

        Next


    End Sub

    ''' <summary>
    ''' Reloads the customer list for the chosen staff member; when selecting the first entry
    ''' changes the selection, Cb발주처_검색_SelectedIndexChanged runs and with it DATA_DISP.
    ''' </summary>
    Private Sub CB_담당자_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_담당자.SelectedIndexChanged
        Call LOAD_거래처_주문서(Cb발주처_검색, CB_담당자.Text)
        If Cb발주처_검색.Items.Count > 0 Then Cb발주처_검색.SelectedIndex = 0
    End Sub

    Private Sub Cb발주처_검색_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cb발주처_검색.SelectedIndexChanged
        DATA_DISP(Cb발주처_검색.Text)
    End Sub

    ''' <summary>
    ''' Refreshes the highlighting and TB_총적용금액 after a manual 수금금액 edit; 확인할금액 itself is not
    ''' recalculated.
    ''' </summary>
    Private Sub DataGridViewList_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellEndEdit
        확인할금액_COLOR()
    End Sub
End Class
End Namespace
