' Shows the receiving history of purchase orders. On load the form tries to create the history
' table, ignoring any failure, then fills two search combos with distinct values from __구매_거래처_T.
' The search button calls DISP_DATA, which builds a parameterized join over the history, master
' and list tables from whichever search boxes are filled and binds the result to the grid. The
' grid's row headers are painted with row numbers, and the Excel button hands the grid to
' 엑셀출력_GRID.
Namespace ObnoNia
Public Class frm_MA_발주서_입고_이력조회
    ''' <summary>
    ''' Replaced on every DISP_DATA call; it keeps the command from the last search.
    ''' </summary>
    Private d_Adapter As System.Data.Common.DbDataAdapter
    ''' <summary>
    ''' Rebuilt from scratch on each search and bound to DataGridView발주마스터.
    ''' </summary>
    Dim 발주마스터_table As DataTable
    Dim 발주리스트_table As DataTable
    Dim 주문서번호_OLD As String = ""
    Dim 납품처 As String = ""
    Dim 복사줄 As Integer = -1

    ''' <summary>
    ''' Called on every form load; any failure, including the table already existing, is swallowed,
    ''' so a repeated create does not stop the form from opening.
    ''' </summary>
    Sub ALTER_TABLE()
        ' Every error jumps to L0, where nothing is done with it.
        On Error GoTo L0
        Dim SQL As String = ""
        Dim cmd As OleDb.OleDbCommand

        SQL = "CREATE TABLE [dbo].[__구매_발주_입고_H_T](" &
                  "[발주번호] [nvarchar](50) NOT NULL," &
                  " [일련번호] [int] NULL," &
                  " [담당자] [nvarchar](250) NULL," &
                  " [입고일자] [nvarchar](250) NULL," &
                  "[입고수량] [int] NULL" &
                ") ON [PRIMARY]"
        cmd = New OleDb.OleDbCommand(SQL, CNN())
        cmd.ExecuteNonQuery()
L0:
        If Err.Number <> 0 Then

        End If
    End Sub

    Private Sub frm_MA_발주서등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ALTER_TABLE()
        COMBO_INIT()
    End Sub
    ''' <summary>
    ''' Clears and refills both search combos; a DBNull value becomes an empty entry.
    ''' </summary>
    Sub COMBO_INIT()

        Dim cmd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        Dim SQL As String

        '--------------------------------------------------------------------
        CB_발주품목_검색.Items.Clear()
        SQL = "SELECT distinct [발주품목] "
        SQL = SQL + "FROM [__구매_거래처_T] "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        rd = cmd.ExecuteReader()
        Do While rd.Read
            CB_발주품목_검색.Items.Add(IIf(TypeOf rd.Item("발주품목") Is DBNull, "", rd.Item("발주품목")))
        Loop
        ' Closing the reader matters because the next command runs on a connection from the same
        ' PROJECT_CNN() call.
        rd.Close()
        '--------------------------------------------------------------------
        CB_거래처_검색.Items.Clear()
        SQL = "SELECT distinct [거래처] "
        SQL = SQL + "FROM [__구매_거래처_T] "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        rd = cmd.ExecuteReader()
        Do While rd.Read
            CB_거래처_검색.Items.Add(IIf(TypeOf rd.Item("거래처") Is DBNull, "", rd.Item("거래처")))
        Loop
        rd.Close()
    End Sub

    '데이터 새로고침
    Sub DISP_DATA(Optional ByVal 발주번호 As String = "")
        Dim ANDOR As String

        ' When cbAND검색 is checked, every condition must hold. Otherwise, any one condition is
        ' enough.
        If cbAND검색.Checked Then
            ANDOR = " and "
        Else
            ANDOR = " or "
        End If

        Dim rd As OleDb.OleDbDataReader
        Dim cmd As New OleDb.OleDbCommand
        Dim SQL As String = ""
        Dim SUB_SQL As String = ""
        Dim CNT As Integer
        SQL = "SELECT C.[주문서번호], A.[발주번호], A.[일련번호],B.[발주일자], B.[거래처], B.[발주품목], B.[담당자], "
        SQL = SQL + vbNewLine + "       A.[담당자] AS [입고담당], A.[입고일자], A.[입고수량], "
        SQL = SQL + vbNewLine + "	   C.[품목코드], C.[품명], C.[규격], C.[수량], C.[단가], C.[입고수량] AS [전체입고수량], C.[납기일자], C.[납품처], C.[비고]"
        SQL = SQL + vbNewLine + "FROM __구매_발주_입고_H_T AS A,"
        SQL = SQL + vbNewLine + "     __구매_발주_MASTER_T AS B,"
        SQL = SQL + vbNewLine + "     __구매_발주_LIST_T AS C"
        SQL = SQL + vbNewLine + "WHERE A.발주번호 = B.발주번호 AND A.발주번호 = C.발주번호"
        SQL = SQL + vbNewLine + "AND   B.REVISION = ''  AND   C.REVISION = '' "

        CNT = 0
        '주문서번호
        If TB_주문서번호_검색.Text <> "" Then
            ' CNT counts the conditions already added, so the connector is only placed between
            ' conditions, never before the first.
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            ' This is a prefix match on the entered order-sheet number.
            SUB_SQL = SUB_SQL + vbNewLine + " C.[주문서번호] LIKE ? + '%' "
            cmd.Parameters.AddWithValue("@주문서번호", TB_주문서번호_검색.Text)
            CNT = CNT + 1
        End If

        '발주번호
        If TB_발주시작일.Text <> "" And TB_발주종료일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            ' The range is compared as text on 발주번호, not on a date column.
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[발주번호] >= ? and " & " A.[발주번호] <= ? ) "
            cmd.Parameters.AddWithValue("@발주시작", TB_발주시작일.Text)
            ' Appending "9" widens the upper bound to keys that begin with the entered text. For
            ' example, "P100" becomes "P1009", so "P100-7" still passes because '-' sorts before
            ' '9'.
            cmd.Parameters.AddWithValue("@발주종료", TB_발주종료일.Text & "9")
            CNT = CNT + 1
        ElseIf TB_발주시작일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[발주번호] >= ? ) "
            cmd.Parameters.AddWithValue("@발주시작", TB_발주시작일.Text)
            CNT = CNT + 1
        ElseIf TB_발주종료일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[발주번호] <= ? ) "
            cmd.Parameters.AddWithValue("@발주종료", TB_발주종료일.Text & "9")
            CNT = CNT + 1
        End If

        '입고일자
        If TB_입고일자_시작일.Text <> "" And TB_입고일자_종료일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            ' This is a text range on 입고일자, with the same "9" suffix on the end value.
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[입고일자] >= ? and " & " A.[입고일자] <= ? ) "
            cmd.Parameters.AddWithValue("@입고시작", TB_입고일자_시작일.Text)
            cmd.Parameters.AddWithValue("@입고종료", TB_입고일자_종료일.Text & "9")
            CNT = CNT + 1
        ElseIf TB_입고일자_시작일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[입고일자] >= ? ) "
            cmd.Parameters.AddWithValue("@입고시작", TB_입고일자_시작일.Text)
            CNT = CNT + 1
        ElseIf TB_입고일자_종료일.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            SUB_SQL = SUB_SQL + vbNewLine + "( A.[입고일자] <= ? ) "
            cmd.Parameters.AddWithValue("@입고종료", TB_입고일자_종료일.Text & "9")
            CNT = CNT + 1
        End If


        If CB_발주품목_검색.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            ' This is a substring match. The column is unqualified, so it resolves to the master
            ' table's only 발주품목 column.
            SUB_SQL = SUB_SQL + vbNewLine + "[발주품목] like '%' + ? + '%' "
            cmd.Parameters.AddWithValue("@발주품목", CB_발주품목_검색.Text)
            CNT = CNT + 1
        End If
        '거래처
        If CB_거래처_검색.Text <> "" Then
            If CNT > 0 Then
                SUB_SQL = SUB_SQL + ANDOR
            End If
            SUB_SQL = SUB_SQL + vbNewLine + "[거래처] like '%' + ? + '%' "
            cmd.Parameters.AddWithValue("@거래처", CB_거래처_검색.Text)
            CNT = CNT + 1
        End If

        ' Wrapping SUB_SQL in parentheses keeps OR-joined conditions from escaping the fixed join
        ' and REVISION predicates.
        If CNT >= 1 Then
            SQL = SQL + vbNewLine + " AND " & "(" & SUB_SQL + " ) "
        Else
            ' With no filter at all, the query shows orders whose number is at or after the
            ' current yyMM prefix.
            SQL = SQL + vbNewLine + " AND ( A.[발주번호] >= '" & Format(Now(), "yyMM") & "' ) "
        End If

        ' Each history row is matched to its own list line by 일련번호 as well as by order number.
        SQL = SQL + vbNewLine + "AND   A.일련번호 = C.일련번호"
        ' If both boxes are checked, 미입고만 takes precedence.
        If CB_미입고만.Checked Then
            SQL = SQL + vbNewLine + "AND   C.수량 > C.입고수량"
        ElseIf CB_입고완료.Checked = True Then
            SQL = SQL + vbNewLine + "AND   C.수량 = C.입고수량"
        End If
        SQL = SQL + vbNewLine + "ORDER BY C.[주문서번호], A.[발주번호], A.[일련번호]"
        cmd.CommandText = SQL
        cmd.Connection = PROJECT_CNN()
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)

        발주마스터_table = New DataTable

        발주마스터_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        발주마스터_table.Clear() '
        ' A fresh table each time means earlier results are discarded, not merged.
        d_Adapter.Fill(발주마스터_table)
        DataGridView발주마스터.DataSource = 발주마스터_table
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        DISP_DATA()
    End Sub
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView발주마스터.CellPainting
        ' A negative ColumnIndex is the row header. Column headers, with RowIndex -1, keep the
        ' default painting.
        If e.ColumnIndex < 0 And e.RowIndex >= 0 Then
            '行ヘッダ
            '背景
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            '選択範囲
            Dim rct As Rectangle = e.CellBounds
            ' The text box is inset 2 pixels so the number does not touch the cell border.
            rct.Inflate(-2, -2)
            '文字列描画
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(),
                e.CellStyle.Font, rct, e.CellStyle.ForeColor,
                TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
            '描画が完了したことを知らせる
            e.Handled = True
        End If
    End Sub
    '엑셀로 보내기
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BT_EXCELL.Click
        엑셀출력_GRID("", Me.DataGridView발주마스터, Nothing)
    End Sub

End Class
End Namespace
