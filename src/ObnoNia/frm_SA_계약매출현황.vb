' Builds a yearly summary of contract and sales amounts from the order tables and shows it in one
' of two grids, with an export of the visible grid to a new Excel workbook. Every button, Enter
' key and year change sets Search and then calls 계약_매출. That method empties and refills the work
' table 계매수, and in modes 1 and 2 also 계매수거래처, before it queries them. On load, CBYEAR_ADD runs
' before the first query because the year text in CBYEAR sets every date filter.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data
Imports ModuleProject_Sql
Imports Module_영업관리

Namespace ObnoNia
Public Class frm_SA_계약매출현황
    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object
    ''' <summary>
    ''' Mode flag: 0 shows monthly totals in DataGridView, 1 shows all clients by month in
    ''' DataGridView1, and 2 does the same as 1 but filtered by the client combo text when it is not
    ''' empty. The export also reads it to choose the grid and the title.
    ''' </summary>
    Private Search As Integer
    Private FORM_LOADING As Boolean = False


    ''' <summary>
    ''' Sheet row 1 holds the title, row 2 today's date and row 3 the DataPropertyName of each
    ''' column. Data starts at row iX+1+I, so grid row 0 lands on sheet row 4. DBNull cells become
    ''' empty, True becomes "O" and False becomes empty.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView.RowCount <= 0 Then Exit Sub
        Dim SendGrid As System.Windows.Forms.DataGridView
        If Search = 0 Then
            SendGrid = DataGridView
        Else
            SendGrid = DataGridView1
        End If

        Dim I, J, iX As Integer
        ExcelApp = Module_영업관리.START_EXCELL()
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        iX = 3
        If Search = 0 Then
            mysheet.Cells(1, 1).Value = "계약,매출현황 ( 월별종합 )"
        ElseIf Search = 1 Then
            mysheet.Cells(1, 1).Value = "계약,매출현황 ( 전체거래처 )"
        ElseIf Search = 2 And Not Cb발주처_검색.Text = "" Then
            mysheet.Cells(1, 1).Value = "계약,매출현황 ( %" & Cb발주처_검색.Text & "% )"
        Else
            mysheet.Cells(1, 1).Value = "계약,매출현황 ( 전체거래처 )"
        End If
        mysheet.Cells(2, 1).Value = "기준일 : " & Today()

        For J = 0 To SendGrid.ColumnCount - 1
            mysheet.Cells(3, J + 1).Value = SendGrid.Columns(J).DataPropertyName
        Next
        For I = 0 To SendGrid.RowCount - 1
            For J = 0 To SendGrid.ColumnCount - 1
                If TypeOf SendGrid.Item(J, I).Value Is System.DBNull Then
                    mysheet.Cells(iX + 1 + I, J + 1).Value = ""
                ElseIf TypeOf SendGrid.Item(J, I).Value Is Boolean Then
                    If SendGrid.Item(J, I).Value = True Then
                        mysheet.Cells(iX + 1 + I, J + 1).Value = "O"
                    Else
                        mysheet.Cells(iX + 1 + I, J + 1).Value = ""
                    End If
                Else
                    mysheet.Cells(iX + 1 + I, J + 1).Value = SendGrid.Item(J, I).Value
                End If
            Next
        Next
        mysheet.Cells.EntireColumn.AutoFit()

        Me.Text = "견적서관리 => " & Module_영업관리.계약매출_SUM(0, "00", False)
    End Sub


    ''' <summary>
    ''' The client list and the year list are filled before the first query so that the default year
    ''' text is already set.
    ''' </summary>
    Private Sub frm_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Module_영업관리.LOAD_거래처(Cb발주처_검색, False, False)
        Search = 0

        CBYEAR_ADD()
        계약_매출()

    End Sub

    Private Sub 계약_매출()

        ' The four labels are read right after this call, which is made with the selected year.
        Call Module_영업관리.계약매출_SUM(1, CBYEAR.Text, False)
        LabY1.Text = 계약년
        LabY2.Text = 매출년
        LabM1.Text = 계약월
        LabM2.Text = 매출월


        Me.Cursor = Cursors.WaitCursor

        ' 데이타 그리드  
        Dim sqlYCmd As OleDbCommand
        Dim da As System.Data.Common.DbDataAdapter
        Dim dsTable As System.Data.DataTable
        Dim dsTable1 As System.Data.DataTable = New System.Data.DataTable()

        Dim i As Integer
        Dim sqlstr, myear, mmonth As String

        ' The work table is cleared on every run, so rows from an earlier year or mode never add
        ' into the new totals.
        sqlstr = "DELETE FROM [계매수]"
        sqlYCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
        sqlYCmd.ExecuteNonQuery()

        myear = CBYEAR.Text.Replace("'", "''")
        mmonth = System.DateTime.Now.ToString("MM")

        ' Contract rows are grouped by the first four characters of the order number and by
        ' client. A line counts as quantity times price, divided by 1.1 when 부가세 is 1; for example
        ' 10 × 11,000 gives 110,000/1.1 = 100,000. With year "24", the string bounds > "2400" and
        ' < "2413" keep 2401 through 2412. Cancelled headers or lines and non-positive sums are
        ' dropped.
        sqlstr = "INSERT INTO 계매수 ( YM, 거래처, 계약 )"
        sqlstr = sqlstr & " SELECT Left([주문서].[주문서번호],4) AS YM, 주문서.발주처 AS 거래처, Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 계약"
        sqlstr = sqlstr & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        sqlstr = sqlstr & " WHERE(((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"
        sqlstr = sqlstr & " GROUP BY Left([주문서].[주문서번호],4), 주문서.발주처"
        sqlstr = sqlstr & " HAVING ((Left([주문서].[주문서번호], 4)) > '" & myear & "00') and ((Left([주문서].[주문서번호], 4)) < '" & myear & "13') And ((Sum([수량] * [단가] / (case when [부가세]=1 then 1.1 else 1 end ))) > 0)"
        sqlstr = sqlstr & " ORDER BY 1, 2;"

        sqlYCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
        sqlYCmd.ExecuteNonQuery()

        ' Sales use the same arithmetic, keyed on the first four characters of the invoice date.
        ' Only delivered lines that have an invoice date are counted. Each inserted row fills only
        ' 계약 or only 매출, and the later Sum calls skip the empty side.
        sqlstr = "INSERT INTO 계매수 ( YM, 거래처,  매출 )"
        sqlstr = sqlstr & " SELECT Left([주문서리스트].[계산서일자],4) AS YM, 주문서.발주처 AS 거래처, Sum([수량]*[단가]/(case when [부가세]=1 then 1.1 else 1 end )) AS 매출"
        sqlstr = sqlstr & " FROM 주문서 INNER JOIN 주문서리스트 ON 주문서.주문서번호 = 주문서리스트.주문서번호"
        sqlstr = sqlstr & " WHERE(((주문서리스트.납기완료) = 1) And ((주문서리스트.계산서일자) Is Not Null) And ((주문서.주문취소) = 0) And ((주문서리스트.주문취소) = 0))"
        sqlstr = sqlstr & " GROUP BY Left([주문서리스트].[계산서일자],4), 주문서.발주처"
        sqlstr = sqlstr & " HAVING((Left([주문서리스트].[계산서일자], 4)) > '" & myear & "00') and ((Left([주문서리스트].[계산서일자], 4)) < '" & myear & "13') And ((Sum([수량] * [단가] / (case when [부가세]=1 then 1.1 else 1 end ))) > 0)"
        sqlstr = sqlstr & " ORDER BY 1,2;"

        sqlYCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
        sqlYCmd.ExecuteNonQuery()


        'SearchData

        '1: 월별 계약 합계
        If Search = 0 Then
            ' Groups per YM and formats "2403" as "24-03", giving exactly three columns.
            sqlstr = "SELECT Left([YM],2) + '-' + SUBSTRING([YM],3,2) AS 연월, Sum(계약) AS 계약합계, Sum(매출) AS [매출합계]"
            sqlstr = sqlstr & " FROM 계매수"
            sqlstr = sqlstr & " GROUP BY [YM]"
            sqlstr = sqlstr & " ORDER BY YM"

        Else
            sqlstr = "DELETE FROM [계매수거래처]"
            sqlYCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
            sqlYCmd.ExecuteNonQuery()

            ' Pivots per client into 24 month columns: [MM계약] and [MM매출] take the sums when YM
            ' equals year+MM, and 0 otherwise. Grouping by client and YM means each inserted row
            ' fills at most one month pair.
            sqlstr = "INSERT INTO [계매수거래처] ( 거래처,  계약합계, 매출합계"
            For i = 1 To 12
                ' Months 1 to 9 are padded, so 3 becomes "03" and the column becomes [03계약].
                sqlstr = sqlstr & ", [" & IIf(i < 10, "0" & i.ToString, i) & "계약], [" & IIf(i < 10, "0" & i.ToString, i) & "매출] "
            Next i
            sqlstr = sqlstr & " ) "

            sqlstr = sqlstr & "SELECT [거래처], Sum(계약) AS 계약합계, Sum(매출) AS [매출합계], "
            For i = 1 To 12
                Dim MM As String
                MM = IIf(i < 10, "0" & i.ToString, i)
                sqlstr = sqlstr & " case when [YM] = '" & myear & MM & "' THEN Sum([계약]) ELSE Sum(0) END  AS [" & MM & "계약], "
                sqlstr = sqlstr & " case when [YM] = '" & myear & MM & "' THEN Sum([매출]) ELSE Sum(0) END  AS [" & MM & "매출] "
                ' A comma goes between month pairs but not after month 12, since FROM follows
                ' directly.
                If i < 12 Then sqlstr = sqlstr & ", "
            Next i
            sqlstr = sqlstr & " FROM 계매수"
            sqlstr = sqlstr & " GROUP BY 거래처,[YM]"
            sqlstr = sqlstr & " ORDER BY 거래처,[YM];"

            sqlYCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
            sqlYCmd.ExecuteNonQuery()


            ' Sums the per-month rows back into one row per client. A client with data in 2401 and
            ' 2403 has two rows in 계매수거래처 and comes out as one row with months 01 and 03 filled.
            sqlstr = "SELECT [거래처], Sum(계약합계) AS 계약합계, Sum(매출합계) AS [매출합계] "
            For i = 1 To 12
                Dim MM As String
                MM = IIf(i < 10, "0" & i.ToString, i)
                sqlstr = sqlstr & ", sum([" & MM & "계약]) AS [" & MM & "계약], sum([" & MM & "매출]) AS [" & MM & "매출] "
            Next i

            sqlstr = sqlstr & " FROM [계매수거래처]"
            sqlstr = sqlstr & " GROUP BY 거래처"
            ' The filter applies only in mode 2 with non-empty text. It is a substring match, with
            ' single quotes doubled.
            If Search = 2 And Not Cb발주처_검색.Text = "" Then
                sqlstr = sqlstr & " HAVING [거래처] Like '%" & Cb발주처_검색.Text.Replace("'", "''") & "%' "
            End If
            sqlstr = sqlstr & " ORDER BY 거래처;"

        End If

        dsTable = New System.Data.DataTable()
        da = New System.Data.OleDb.OleDbDataAdapter(sqlstr, PROJECT_CNN())
        da.Fill(dsTable)

        ' The fixed widths rely on the monthly query returning exactly three columns; the
        ' per-client grid keeps default sizing.
        If Search = 0 Then
            DataGridView1.Visible = False
            DataGridView.Visible = True
            DataGridView.DataSource = dsTable

            DataGridView.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGridView.Columns(0).Width = 150
            DataGridView.Columns(1).Width = 250
            DataGridView.Columns(2).Width = 250
        Else

            DataGridView.Visible = False
            DataGridView1.Visible = True
            DataGridView1.DataSource = dsTable
        End If

        Me.Cursor = Cursors.Arrow

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly)

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Search = 0
        계약_매출()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Search = 1
        계약_매출()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Search = 2
        계약_매출()
    End Sub

    ''' <summary>
    ''' Enter in the client box switches to the filtered per-client mode.
    ''' </summary>
    Private Sub Cb발주처_검색_KeyUp(sender As Object, e As KeyEventArgs) Handles Cb발주처_검색.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search = 2
            계약_매출()
        End If


    End Sub

    ''' <summary>
    ''' Fills the year list with the distinct first two characters of order numbers in ascending
    ''' order, then sets the text to the current two-digit year even if that year is not in the
    ''' list.
    ''' </summary>
    Private Sub CBYEAR_ADD()
        Dim sqlCmd As OleDbCommand
        Dim dtReader As OleDbDataReader
        Dim sqlstr As String

        sqlstr = "SELECT distinct Left([주문서번호],2) AS YM"
        sqlstr = sqlstr & " FROM 주문서 "
        sqlstr = sqlstr & " ORDER BY 1;"

        sqlCmd = New OleDbCommand(sqlstr, PROJECT_CNN())
        dtReader = sqlCmd.ExecuteReader()
        While dtReader.Read()
            CBYEAR.Items.Add(dtReader.GetValue(dtReader.GetOrdinal("YM")))
        End While
        dtReader.Close()
        CBYEAR.Text = System.DateTime.Now.ToString("yy")

    End Sub

    ''' <summary>
    ''' Enter in the year box returns to the monthly mode for the typed year.
    ''' </summary>
    Private Sub CBYEAR_KeyUp(sender As Object, e As KeyEventArgs) Handles CBYEAR.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search = 0
            계약_매출()
        End If

    End Sub

    ''' <summary>
    ''' Picking a year from the list also returns to the monthly mode.
    ''' </summary>
    Private Sub CBYEAR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBYEAR.SelectedIndexChanged
        Search = 0
        계약_매출()
    End Sub
End Class
End Namespace
