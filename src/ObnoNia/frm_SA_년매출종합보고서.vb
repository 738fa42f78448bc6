' Shows yearly and monthly sales summaries and exports them to Excel. A search runs two
' parameterized OleDb queries over PROJECT_CNN: one totals sales per slip date and customer for
' the chosen month span from the DZICUBE sales tables, and one spreads the chosen year's supply
' amounts into twelve month columns per customer from [_ERP_매출_T]. Each result fills a reused
' DataTable field that is bound to its grid. The Excel button reads the two grids, not the
' database, so it reflects only the last search.
Imports _GS_DATA_Define

Namespace ObnoNia
Public Class frm_SA_년매출종합보고서
    ''' <summary>
    ''' Holds whichever adapter filled a table most recently; each search replaces it with a new
    ''' adapter.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    ''' <summary>
    ''' Yearly pivot result, kept across searches and cleared before each fill so that rows never
    ''' pile up.
    ''' </summary>
    Dim LIST__년 As New DataTable
    ''' <summary>
    ''' Per-date, per-customer result for the month span, cleared and refilled on each search like
    ''' the yearly table.
    ''' </summary>
    Dim LIST__월 As New DataTable

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        ' Any runtime error jumps to ERROR_RTN, skips the remaining queries and formatting, and
        ' shows one generic message; a run without errors falls through to the same label with
        ' Err.Number 0.
        On Error GoTo ERROR_RTN


        Dim SQL_Sub As String = ""
        SQL_Sub = "SELECT [전표일자], [CUST_NAME] "
        SQL_Sub = SQL_Sub & vbCrLf & ",( SELECT TOP 1 [품명] FROM [_ERP_매출_T] AS B WHERE A.[전표일자] = B.[전표일자] AND A.[CUST_NAME] = B.[CUST_NAME] ) AS [품명] "
        SQL_Sub = SQL_Sub & vbCrLf & ",SUM ([공급가액]) AS [공급가액]"
        SQL_Sub = SQL_Sub & vbCrLf & ",SUM ([부가세]) AS   [부가세]"
        SQL_Sub = SQL_Sub & vbCrLf & ",SUM ([공급가액]+[부가세]) AS   [합계]"
        SQL_Sub = SQL_Sub & vbCrLf & "FROM [_ERP_매출_T]  AS A "
        If MM_S.Text = MM_E.Text Or Val(MM_S.Text) >= Val(MM_E.Text) Then
            SQL_Sub = SQL_Sub & vbCrLf & " WHERE SUBSTRING([전표일자] ,1,6) = '" & YEAR_COMBO.Text & MM_S.Text & "'"
        Else
            SQL_Sub = SQL_Sub & vbCrLf & " WHERE SUBSTRING([전표일자] ,1,6) >= '" & YEAR_COMBO.Text & MM_S.Text & "'"
            SQL_Sub = SQL_Sub & vbCrLf & " AND   SUBSTRING([전표일자] ,1,6) <= '" & YEAR_COMBO.Text & MM_E.Text & "'"
        End If

        If Cb거래처_검색.Text <> "" Then
            SQL_Sub = SQL_Sub & vbCrLf & " AND   CUST_NAME LIKE '%" & Cb거래처_검색.Text & "%'"
        End If
        SQL_Sub = SQL_Sub & vbCrLf & "GROUP BY [전표일자], [CUST_NAME] "


        Dim SQL1 As String = ""
        SQL1 = "SELECT  "
        SQL1 = SQL1 & vbCrLf & "A.CLS_DT AS 전표일자,"
        SQL1 = SQL1 & vbCrLf & "A.TR_CD AS CUST_CODE,"
        ' Name and item come from TOP 1 lookups: the first STRADE name for the customer code, and
        ' the item of the first detail line of any slip for that customer on that date. The row
        ' therefore shows one sample item, not every item sold.
        SQL1 = SQL1 & vbCrLf & "(SELECT  TOP (1) TR_NM FROM DZICUBE.dbo.STRADE AS AA WHERE  (A.TR_CD = AA.TR_CD)) AS CUST_NAME,"
        SQL1 = SQL1 & vbCrLf & "(SELECT TOP (1) ITEM_NM FROM DZICUBE.dbo.SITEM AS SS "
        SQL1 = SQL1 & vbCrLf & "   WHERE ITEM_CD = "
        SQL1 = SQL1 & vbCrLf & "       ( select top 1 a1.item_cd "
        SQL1 = SQL1 & vbCrLf & "           from DZICUBE.dbo.LSALECLS_D as a1, "
        SQL1 = SQL1 & vbCrLf & "                   DZICUBE.dbo.LSALECLS as a2 "
        SQL1 = SQL1 & vbCrLf & "           where(A1.cls_nb = A2.cls_nb)"
        SQL1 = SQL1 & vbCrLf & "           and A2.TR_CD = A.TR_CD "
        SQL1 = SQL1 & vbCrLf & "       and A.CLS_DT = A2.CLS_DT) )AS 품명,"
        SQL1 = SQL1 & vbCrLf & "SUM(B.CLSG_AM) AS 공급가액, "
        SQL1 = SQL1 & vbCrLf & "SUM(B.CLSV_AM) AS 부가세, "
        SQL1 = SQL1 & vbCrLf & "SUM(B.CLSG_AM+B.CLSV_AM) AS 합계"
        SQL1 = SQL1 & vbCrLf & "FROM"
        SQL1 = SQL1 & vbCrLf & "DZICUBE.dbo.LSALECLS AS A, "
        SQL1 = SQL1 & vbCrLf & "DZICUBE.dbo.LSALECLS_D AS B "
        SQL1 = SQL1 & vbCrLf & "WHERE(A.CLS_NB = B.CLS_NB)"

        ' Equal months, or a start month after the end month, query one month only. For example,
        ' year 2024 with 03 to 05 matches '202403' to '202405' on the first six characters of
        ' CLS_DT, while 07 to 02 matches only '202407'.
        If MM_S.Text = MM_E.Text Or Val(MM_S.Text) >= Val(MM_E.Text) Then
            SQL1 = SQL1 & vbCrLf & " AND SUBSTRING(A.CLS_DT ,1,6) = ?"
        Else
            SQL1 = SQL1 & vbCrLf & " AND SUBSTRING(A.CLS_DT ,1,6) >= ?"
            SQL1 = SQL1 & vbCrLf & " AND  SUBSTRING(A.CLS_DT ,1,6) <= ?"
        End If

        If Cb거래처_검색.Text <> "" Then
            ' The typed text matches customer names, not codes, so a partial name can select
            ' several TR_CD values.
            SQL1 = SQL1 & vbCrLf & " AND A.TR_CD IN (  SELECT  TR_CD FROM DZICUBE.dbo.STRADE WHERE TR_NM  LIKE ?)"
        End If
        SQL1 = SQL1 & vbCrLf & "GROUP BY A.CLS_DT, A.TR_CD "
        ' Sorting by date keeps each month's rows together, which the Excel export needs to start
        ' one sheet per month.
        SQL1 = SQL1 & vbCrLf & "ORDER BY A.CLS_DT, A.TR_CD "

        Dim Adapter_월 As New System.Data.OleDb.OleDbDataAdapter(SQL1, PROJECT_CNN)
        ' OleDb parameters are positional, so they are added in the same order as the ? marks:
        ' start month, then end month if the range applies, then the LIKE pattern.
        If MM_S.Text = MM_E.Text Or Val(MM_S.Text) >= Val(MM_E.Text) Then
            Adapter_월.SelectCommand.Parameters.AddWithValue("?", YEAR_COMBO.Text & MM_S.Text)
        Else
            Adapter_월.SelectCommand.Parameters.AddWithValue("?", YEAR_COMBO.Text & MM_S.Text)
            Adapter_월.SelectCommand.Parameters.AddWithValue("?", YEAR_COMBO.Text & MM_E.Text)
        End If
        If Cb거래처_검색.Text <> "" Then
            Adapter_월.SelectCommand.Parameters.AddWithValue("?", "%" & Cb거래처_검색.Text & "%")
        End If
        d_Adapter = Adapter_월
        ' Invariant culture keeps the DataTable's string comparison and sorting independent of the
        ' user's regional settings.
        LIST__월.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST__월.Clear()
        ' Lets the form repaint before the blocking Fill runs.
        Application.DoEvents()
        d_Adapter.Fill(LIST__월)

        DataGridView_월.DataSource = LIST__월

        DataGridView_월.Columns("공급가액").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_월.Columns("부가세").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_월.Columns("합계").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_월.Columns("부가세").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Application.DoEvents()


        Dim SQL2 As String = ""
        ' The yearly total is the sum of the twelve month columns, so it covers only supply amount
        ' without VAT.
        SQL2 = "SELECT [CUST_NAME], SUM([1월]+[2월]+[3월]+[4월]+[5월]+[6월]+[7월]+[8월]+[9월]+[10월]+[11월]+[12월]) AS [년매출],"
        SQL2 = SQL2 & vbCrLf & "SUM([1월]) AS [1월], SUM([2월])AS [2월], SUM([3월])AS [3월], SUM([4월])AS [4월], SUM([5월])AS [5월], SUM([6월])AS [6월], SUM([7월])AS [7월], SUM([8월])AS [8월], SUM([9월])AS [9월], SUM([10월])AS [10월], SUM([11월])AS [11월], SUM([12월])AS [12월]"
        SQL2 = SQL2 & vbCrLf & "FROM "
        SQL2 = SQL2 & vbCrLf & "(SELECT [CUST_NAME]"
        ' The inner query groups by customer and month, so in each inner row only the CASE arm for
        ' that row's month is non-zero. For example, March sales of 500 give [3월]=500 and 0 in
        ' every other column, and the outer SUM merges these rows into one line per customer.
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '01' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [1월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '02' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [2월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '03' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [3월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '04' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [4월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '05' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [5월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '06' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [6월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '07' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [7월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '08' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [8월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '09' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [9월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '10' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [10월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '11' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [11월]"
        SQL2 = SQL2 & vbCrLf & ",(CASE WHEN SUBSTRING([전표일자] ,5,2) = '12' THEN SUM ([공급가액]) ELSE SUM(0) END ) AS [12월]"
        SQL2 = SQL2 & vbCrLf & "FROM [_ERP_매출_T]  AS A "

        ' Only the year filters this query; the month span on the form has no effect on the yearly
        ' grid.
        SQL2 = SQL2 & vbCrLf & "WHERE SUBSTRING([전표일자] ,1,4) = ?"


        If Cb거래처_검색.Text <> "" Then
            SQL2 = SQL2 & vbCrLf & " AND   CUST_NAME LIKE ?"
        End If
        SQL2 = SQL2 & vbCrLf & "GROUP BY [CUST_NAME], SUBSTRING([전표일자] ,5,2)) AS B"
        SQL2 = SQL2 & vbCrLf & "GROUP BY [CUST_NAME]"

        Dim Adapter_년 As New System.Data.OleDb.OleDbDataAdapter(SQL2, PROJECT_CNN)
        ' The year comes first and the LIKE pattern second, matching the order of the ? marks in
        ' SQL2.
        Adapter_년.SelectCommand.Parameters.AddWithValue("?", YEAR_COMBO.Text)
        If Cb거래처_검색.Text <> "" Then
            Adapter_년.SelectCommand.Parameters.AddWithValue("?", "%" & Cb거래처_검색.Text & "%")
        End If
        d_Adapter = Adapter_년
        LIST__년.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST__년.Clear()
        Application.DoEvents()
        d_Adapter.Fill(LIST__년)

        DataGridView_년.DataSource = LIST__년
        DataGridView_년.Columns("년매출").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("1월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("2월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("3월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("4월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("5월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("6월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("7월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("8월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("9월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("10월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("11월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("12월").DefaultCellStyle.Format = "###,###,###,##0"
        DataGridView_년.Columns("년매출").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("1월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("2월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("3월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("4월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("5월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("6월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("7월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("8월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("9월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("10월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("11월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView_년.Columns("12월").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
' Reached both after an error and after normal completion, so the message depends on Err.Number.
ERROR_RTN:
        If Err.Number <> 0 Then
            MsgBox("검색 오류 발생.")
        End If
    End Sub
    Private Sub frm_SA_년매출종합보고서_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Autocomplete suggests from the combo's own items, which LOAD_거래처 is expected to have
        ' filled just before.
        Call LOAD_거래처(Cb거래처_검색, False, False)
        With Cb거래처_검색
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
        ' The fixed list ends with an early year: the years after it, up to this one, are added.
        For 년도 As Integer = CInt(YEAR_COMBO.Items(YEAR_COMBO.Items.Count - 1)) + 1 To Now.Year
            YEAR_COMBO.Items.Add(CStr(년도))
        Next
        ' Months use two digits, such as 03, because the queries append them directly to the year
        ' to form YYYYMM values.
        YEAR_COMBO.Text = Now.Year
        MM_S.Text = Format(Now.Month, "00")
        MM_E.Text = Format(Now.Month, "00")

    End Sub

    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click
        On Error GoTo ERROR_RTM

        ' Nothing is exported until a search has filled the yearly grid.
        If DataGridView_년.RowCount <= 0 Then Exit Sub

        Dim EXCEL_FileName As String '파일 대화상자에서 입력된 FileName
        ' Timestamped to the minute, for example 20240305_1407.xls, so two exports within the same
        ' minute target the same file name.
        EXCEL_FileName = App_Path & "\DOC\엑셀출력\" & Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & ".xls"
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\엑셀출력")

        Dim objExcel As Object
        ' Excel is late-bound through COM, so the members used below are resolved only at run time
        ' and a missing Excel raises an error into ERROR_RTM.
        objExcel = CreateObject("Excel.Application")
        objExcel.visible = True

        Dim objWorkBook As Object
        objWorkBook = objExcel.Workbooks.Add
        Dim objWorkSheet As Object
        objWorkSheet = objExcel.Worksheets(1) 'Sheet 번호 1부터 시작함

        Dim i As Integer '행

        i = 1
        ' Each sheet has a title in row 1 and headers in row 2, with "No." in column A and the
        ' grid columns shifted one to the right; data starts at row 3.
        objWorkSheet.Cells(i, 1).Value = YEAR_COMBO.Text & "년도 년간 매출 집계"
        i = 2
        objWorkSheet.Cells(i, 1).Value = "No."
        For K As Integer = 0 To DataGridView_년.Columns.Count - 1
            objWorkSheet.Cells(i, K + 2).Value = DataGridView_년.Columns(K).Name
        Next

        '그리드랑, 엑셀 행과 같이 올라간다
        i = 3
        For J As Integer = 0 To DataGridView_년.RowCount - 1
            objWorkSheet.Cells(i, 1).Value = J + 1
            For K As Integer = 0 To DataGridView_년.Columns.Count - 1
                ' DBNull cells are written as empty strings so that Excel receives a plain value.
                objWorkSheet.Cells(i, K + 2).Value = IIf(TypeOf (DataGridView_년.Item(K, J).Value) Is DBNull, "", DataGridView_년.Item(K, J).Value)
            Next
            i = i + 1
        Next
        '결과 여기에 같이 쓰면 안되고, 다른 쉬트에 써야한다. 그리드1 다음 그리드2로 써야 한다.
        Dim MM_TEMP As String = ""
        Dim MM_TEMP2 As String = ""
        Dim J1 As Integer = 0

        ' The monthly grid is sorted by slip date, so a change in month marks the start of a new
        ' group. MM_TEMP2 starts empty, so the first row always opens a new sheet.
        For J As Integer = 0 To DataGridView_월.RowCount - 1
            MM_TEMP = IIf(TypeOf (DataGridView_월.Item(0, J).Value) Is DBNull, "", DataGridView_월.Item(0, J).Value)
            ' Zero-based characters 4 and 5 of a YYYYMMDD date are the month, for example 20240315
            ' gives 03.
            MM_TEMP = MM_TEMP.Substring(4, 2)
            If MM_TEMP <> MM_TEMP2 Then
                '첫줄이 아닌 경우 끝나면 여기 들어온다.
                objWorkSheet.Cells.EntireColumn.AutoFit() '열 넓이 자동 주정

                ' Autofits the finished sheet, then adds a new sheet, which Excel makes the active
                ' sheet, so ActiveSheet below is the sheet just added.
                objExcel.Sheets.add()
                objWorkBook = objExcel.Workbooks
                objWorkSheet = objExcel.ActiveSheet

                '쉬트가 바뀌면서 인덱스 다시 돌린다.
                i = 1
                objWorkSheet.Cells(i, 1).Value = YEAR_COMBO.Text & "년도" & MM_TEMP & "월 매출 집계"
                i = 2
                objWorkSheet.Cells(i, 1).Value = "No."
                For K As Integer = 0 To DataGridView_월.Columns.Count - 1
                    objWorkSheet.Cells(i, K + 2).Value = DataGridView_월.Columns(K).Name
                Next

                i = 3
                MM_TEMP2 = MM_TEMP
                ' Row numbering restarts at 1 on each month's sheet, while J keeps indexing the
                ' whole grid.
                J1 = 0
            End If
            objWorkSheet.Cells(i, 1).Value = J1 + 1
            For K As Integer = 0 To DataGridView_월.Columns.Count - 1
                objWorkSheet.Cells(i, K + 2).Value = IIf(TypeOf (DataGridView_월.Item(K, J).Value) Is DBNull, "", DataGridView_월.Item(K, J).Value)
            Next
            J1 = J1 + 1
            i = i + 1
        Next

        objWorkSheet.Cells.EntireColumn.AutoFit() '열 넓이 자동 주정

        ' Chooses Excel's legacy .xls format constant for the running version (56 from version 12
        ' on, -4143 before that) so the saved file matches its .xls name.
        objExcel.ActiveWorkbook.SaveAs(FileName:=EXCEL_FileName, FileFormat:=IIf(Val(objExcel.Version) >= 12, 56, -4143))

        MsgBox(" 출력이 완료되었습니다." & vbNewLine & "확인 바랍니다")

' A failure anywhere, including Excel being unavailable or the save being refused, ends up here
' with the error message instead of the completion message.
ERROR_RTM:
        If Err.Number <> 0 Then
            MsgBox(" 출력 오류 발생." & vbNewLine & "엑셀을 확인 바랍니다.", MsgBoxStyle.OkOnly, "엑셀오류")
        Else
            objExcel.visible = True
        End If

    End Sub

End Class
End Namespace
