Imports System.io
Imports System.Data
Imports System.Data.OleDb
Imports System.text
Imports System.Globalization

Namespace ObnoNia
''' <summary>
''' Builds blower delivery-record reports from order data in two steps. The query button assembles a
''' detailed SQL statement and a per-order summary statement from the filter controls and writes
''' them into two text boxes. The search button runs whatever text those boxes hold into two grids,
''' and the print button copies both grids into the first two sheets of a new Excel workbook. The
''' product-name filter is kept as a raw SQL fragment in a text box, which the add button grows one
''' OR term at a time. The module-level command and reader fields are reused by each query, and
''' every reader is closed before the next command runs on the same connection.
''' </summary>
Public Class frm_SA_납품실적서
    ''' <summary>
    ''' Shared by the load and query-building handlers. The query handler overwrites it for each of
    ''' its two statements, so only the text boxes keep the finished SQL.
    ''' </summary>
    Dim SQL As String
    Dim qry As OleDbCommand
    Dim dr_read As OleDbDataReader
    ''' <summary>
    ''' Late-bound Excel automation objects, so member calls on them are resolved at run time.
    ''' </summary>
    Dim ExcelApp As Object, xlBook As Object, mysheet As Object
    Dim d_Adapter As System.Data.Common.DbDataAdapter

    Private Sub frm_납품실적서_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FORM_INIT()
    End Sub

    Sub FORM_INIT()
        Dim i As Integer

        Call LOAD_사내담당자(Cb담당자검색, False, _담당자구분.전체)

        ' Inserting "전체" at index 0 lets the default selection mean no person filter, because the
        ' query handler turns "전체" into an empty string.
        Cb담당자검색.Items.Insert(0, "전체")

        SQL = "SELECT *"
        SQL += " FROM CODE_T"
        SQL += " WHERE [CODE_NAME] = '거래처' AND SUB_NAME = '제품그룹'"
        qry = New OleDbCommand(SQL, PROJECT_CNN)
        dr_read = qry.ExecuteReader
        CB_제품그룹.Items.Clear()
        CB_제품그룹.Items.Add("전체")
        ' Only the first matching code row is read. Its TITLE holds the product groups as one
        ' comma-separated list, so "A,B" adds two entries after "전체".
        If dr_read.Read Then
            Dim arr() As String = Split(dr_read("TITLE"), ",")
            For i = 0 To arr.GetUpperBound(0)
                CB_제품그룹.Items.Add(arr(i))
            Next
        End If
        dr_read.Close()

        Cb담당자검색.SelectedIndex = 0
        CB_제품그룹.SelectedIndex = 0

        ' Codes of group 송풍기 become the product-code choices. The same group also limits the
        ' detail query when no product name is picked.
        SQL = "SELECT [CODE]  FROM [ERPCODE] WHERE 코드그룹 = '송풍기' ORDER BY [CODE]"
        qry = New OleDbCommand(SQL, PROJECT_CNN)
        dr_read = qry.ExecuteReader
        품명_COMBO.Items.Clear()
        품명_COMBO.Items.Add("전체")
        Do Until dr_read.Read = False
            품명_COMBO.Items.Add(dr_read("CODE"))
        Loop
        dr_read.Close()
        품명_COMBO.Text = "품명선택"
    End Sub

    ''' <summary>
    ''' Only builds the two SQL statements and writes them to TB_QRY and TB_QRY_SUM. Nothing is
    ''' executed until the search button is pressed.
    ''' </summary>
    Private Sub BTN_QRY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_QRY.Click
        '0. 담당자
        Dim 담당자 As String = Cb담당자검색.Text
        '1. 주문번호 시작
        Dim ORDER_NO_FR As String = TB작성시작일.Text.Replace("'", "''")
        '2. 주문번호 끝
        Dim ORDER_NO_TO As String = TB작성종료일.Text.Replace("'", "''")
        '3. 제품구분
        Dim 제품구분 As String = CB_제품그룹.Text
        '4. 제품명
        Dim 제품명 As String = TB_품명.Text.Replace("))", ")")
        '5. 현장명
        Dim 현장명 As String = TB_현장명.Text.Replace("'", "''")
        '6. 거래처명
        Dim 거래처 As String = TB_거래처.Text.Replace("'", "''")

        If 담당자 = "전체" Then 담당자 = ""
        If 제품구분 = "전체" Then 제품구분 = ""

        ' Any fragment containing "전체" drops the product-name filter entirely, which is how the
        ' "전체" choice in 품명_ADD takes effect.
        If 제품명.Contains("전체") Then
            제품명 = ""
        End If

        ' In the detail rows, the first four characters of the order number serve as 출하년월.
        ' Characters 1-3 of 품명 serve as the product code and characters 6-8 as 호수, and each is
        ' looked up in ERPCODE.
        SQL = "SELECT LEFT(B.주문서번호,4) AS 출하년월, 거래처명, 현장명, 제품그룹, LEFT(품명,3) AS 제품코드, "
        SQL += vbCrLf & " ( SELECT TOP 1 [참고2] FROM [ERPCODE] WHERE 코드그룹 = '송풍기' AND LEFT(품명,3) = CODE ) AS 제품명, "
        SQL += vbCrLf & " ( SELECT TOP 1 [코드명칭] FROM [ERPCODE] WHERE 코드그룹 = '송풍기' AND LEFT(품명,3) = CODE ) AS 제품명칭, "
        SQL += vbCrLf & "SUBSTRING(품명,6,3) AS 호수,"
        SQL += vbCrLf & "( SELECT TOP 1 [참고1] FROM [ERPCODE] WHERE 코드그룹 = '크기'"
        SQL += vbCrLf & "  AND SUBSTRING(품명,6,3) = CODE ) AS 크기 "
        ' An optional column is selected when its box is ticked or its filter has text. The GROUP
        ' BY below repeats the same tests, so every selected non-aggregate column is also grouped.
        If 풍량.Checked Or 풍량_TEXT.Text <> "" Then
            SQL += ", 풍량"
        End If
        If 정압.Checked Or 정압_TEXT.Text <> "" Then
            SQL += ", 정압"
        End If
        If HP.Checked Or HP_TEXT.Text <> "" Then
            SQL += ", HP"
        End If
        If 재질.Checked Or 재질_TEXT.Text <> "" Then
            SQL += ", 케이싱 AS 재질"
        End If

        If TEMP.Checked Or TEMP_TEXT.Text <> "" Then
            SQL += ", 온도 AS 온도"
        End If

        SQL += vbCrLf & ", SUM(수량) AS 수량, SUM(단가 * 수량) AS 금액"
        ' The tables are joined through the WHERE clause. Lines whose unit price is zero or less,
        ' and cancelled orders, are excluded.
        SQL += vbCrLf & vbCrLf & "FROM [주문서리스트] A, [주문서] B, CUST_T C"
        SQL += vbCrLf & vbCrLf & "WHERE(A.주문서번호 = B.주문서번호)"
        SQL += vbCrLf & "AND B.발주처 = C.거래처명 "
        SQL += vbCrLf & " AND A.단가 > 0  AND B.주문취소 = 0"
        If 담당자 <> "" Then
            SQL += vbCrLf & "AND (작성자 LIKE '%" & 담당자 & "%' )"
        End If
        If 제품구분 <> "" Then
            SQL += vbCrLf & "AND (제품그룹 LIKE '%" & UCase(제품구분) & "%' )"
        End If
        ' Bounds are inclusive and compared as strings against the four-character order-number
        ' prefix, so they must have that same form. Either bound may be given alone.
        If ORDER_NO_FR <> "" And ORDER_NO_TO <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) >= '" & ORDER_NO_FR & "' AND LEFT(B.주문서번호,4) <= '" & ORDER_NO_TO & "'"
        ElseIf ORDER_NO_FR <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) >= '" & ORDER_NO_FR & "' "
        ElseIf ORDER_NO_TO <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) <= '" & ORDER_NO_TO & "' "
        End If
        If 현장명 <> "" Then
            SQL += vbCrLf & "AND 현장명 LIKE '%" & 현장명 & "%' "
        End If
        If 거래처 <> "" Then
            SQL += vbCrLf & "AND 거래처명 LIKE '%" & 거래처 & "%' "
        End If

        ' With no product fragment, rows are limited to 송풍기 codes. Otherwise the text-box fragment
        ' is appended as is after AND.
        If 제품명 = "" Then
            SQL += vbCrLf & "AND LEFT(품명,3) IN ( SELECT [CODE]  FROM [ERPCODE] WHERE 코드그룹 = '송풍기' )"
        ElseIf 제품명 <> "" Then
            SQL += vbCrLf & "AND " & 제품명
        End If

        ' 풍량, 정압 and HP must equal the entered text exactly, while 재질 and 온도 below match any value
        ' that contains it.
        If 풍량_TEXT.Text <> "" Then
            SQL += vbCrLf & "AND 풍량 = '" & 풍량_TEXT.Text.Replace("'", "''") & "' "
        End If
        If 정압_TEXT.Text <> "" Then
            SQL += vbCrLf & "AND 정압 = '" & 정압_TEXT.Text.Replace("'", "''") & "' "
        End If
        If HP_TEXT.Text <> "" Then
            SQL += vbCrLf & "AND HP   = '" & HP_TEXT.Text.Replace("'", "''") & "' "
        End If


        If 재질_TEXT.Text <> "" Then
            SQL += vbCrLf & "AND 케이싱 LIKE '%" & 재질_TEXT.Text.Replace("'", "''") & "%' "
        End If

        If TEMP_TEXT.Text <> "" Then
            SQL += vbCrLf & "AND 온도 LIKE '%" & TEMP_TEXT.Text.Replace("'", "''") & "%' "
        End If


        ' Grouping uses the same expressions as the select list, so the sums give one row per
        ' period, customer, site, group, product code and size, plus any optional columns.
        SQL += vbCrLf & vbCrLf & "GROUP BY LEFT(B.주문서번호,4), 거래처명, 현장명, 제품그룹, LEFT(품명,3), SUBSTRING(품명,6,3)"
        If 풍량.Checked Or 풍량_TEXT.Text <> "" Then
            SQL += ", 풍량"
        End If
        If 정압.Checked Or 정압_TEXT.Text <> "" Then
            SQL += ", 정압"
        End If
        If HP.Checked Or HP_TEXT.Text <> "" Then
            SQL += ", HP"
        End If
        If 재질.Checked Or 재질_TEXT.Text <> "" Then
            SQL += ", 케이싱"
        End If

        If TEMP.Checked Or TEMP_TEXT.Text <> "" Then
            SQL += ", 온도"
        End If

        ' The ordinals refer to 출하년월, 거래처명, 현장명 and 제품그룹.
        SQL += vbCrLf & "ORDER BY 1,2,3,4"
        TB_QRY.Text = SQL

        ' The summary has one row per order number. Its descriptive fields come from that order's
        ' highest-HP line, picked through TOP 1 … ORDER BY HP DESC subqueries. Only the
        ' order-number range and the 송풍기 code filter apply here.
        SQL = "SELECT LEFT(B.주문서번호,4) AS 출하년월, "
        SQL += vbCrLf & " ( SELECT TOP 1 발주처   FROM 주문서 D WHERE B.주문서번호 = D.주문서번호 ) AS 거래처명, "
        SQL += vbCrLf & " ( SELECT TOP 1 현장명   FROM 주문서 D WHERE B.주문서번호 = D.주문서번호 ) AS 현장명,"
        SQL += vbCrLf & " ( SELECT TOP 1 제품그룹 FROM CUST_T E WHERE B.발주처 =   E.거래처명 ) AS 제품그룹,"
        SQL += vbCrLf & " ( SELECT TOP 1 LEFT(품명,3) FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS 제품코드,"
        SQL += vbCrLf & " ( SELECT TOP 1 [참고2] FROM [ERPCODE] C WHERE 코드그룹 = '송풍기' "
        SQL += vbCrLf & "        AND CODE = ( SELECT TOP 1 LEFT(품명,3) FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC )) AS 제품명, "
        SQL += vbCrLf & " ( SELECT TOP 1 [코드명칭] FROM [ERPCODE] WHERE 코드그룹 = '송풍기' "
        SQL += vbCrLf & " " & vbTab & vbTab & "AND CODE = ( SELECT TOP 1 LEFT(품명,3) FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC )) AS 제품명칭, "
        SQL += vbCrLf & " ( SELECT TOP 1 [참고1] FROM [ERPCODE] C WHERE 코드그룹 = '크기' "
        SQL += vbCrLf & "        AND CODE = ( SELECT TOP 1 SUBSTRING(품명,6,3) FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC )) AS 크기, "

        If 풍량.Checked Or 풍량_TEXT.Text <> "" Then
            SQL += vbCrLf & " ( SELECT TOP 1 풍량 FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS 풍량,"
        End If
        If 정압.Checked Or 정압_TEXT.Text <> "" Then
            SQL += vbCrLf & " ( SELECT TOP 1 정압 FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS 정압,"
        End If
        If HP.Checked Or HP_TEXT.Text <> "" Then
            SQL += vbCrLf & " ( SELECT TOP 1 HP FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS HP,"
        End If
        If 재질.Checked Or 재질_TEXT.Text <> "" Then
            SQL += vbCrLf & " ( SELECT TOP 1 케이싱 FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS 재질,"
        End If


        ' 수량 is the quantity of the highest-HP line and 총수량 is the order total. The print handler
        ' uses this pair to write text such as "2 외 3".
        SQL += vbCrLf & " ( SELECT TOP 1 수량 FROM 주문서리스트 C WHERE B.주문서번호 =   C.주문서번호 ORDER BY HP DESC ) AS 수량,"

        SQL += vbCrLf & "  SUM(수량) AS 총수량, SUM(단가 * 수량) AS 금액"

        ' No customer table is joined here, so 거래처명 and 제품그룹 come from the correlated subqueries
        ' above.
        SQL += vbCrLf & " FROM [주문서리스트] A, [주문서] B"
        SQL += vbCrLf & " WHERE(A.주문서번호 = B.주문서번호)"
        SQL += vbCrLf & " AND A.단가 > 0  AND B.주문취소 = 0"

        If ORDER_NO_FR <> "" And ORDER_NO_TO <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) >= '" & ORDER_NO_FR & "' AND LEFT(B.주문서번호,4) <= '" & ORDER_NO_TO & "'"
        ElseIf ORDER_NO_FR <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) >= '" & ORDER_NO_FR & "' "
        ElseIf ORDER_NO_TO <> "" Then
            SQL += vbCrLf & "AND LEFT(B.주문서번호,4) <= '" & ORDER_NO_TO & "' "
        End If


        SQL += vbCrLf & " AND LEFT(품명,3) IN ( SELECT [CODE]  FROM [ERPCODE] WHERE 코드그룹 = '송풍기' )"
        SQL += vbCrLf & " GROUP BY B.주문서번호, 발주처"

        SQL += vbCrLf & " ORDER BY 1,2,3,4"
        TB_QRY_SUM.Text = SQL

    End Sub

    ''' <summary>
    ''' Runs the two statements exactly as they stand in the text boxes, so manual edits there
    ''' change what is queried. The detail result goes to DataGridViewList and the summary to
    ''' DataGridViewSUM.
    ''' </summary>
    Private Sub BT_검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_검색.Click
        On Error GoTo L0
        ' Only the detail box is checked, because the query button fills both boxes together.
        If TB_QRY.Text = "" Then
            MsgBox("쿼리생성을 하신후에 가능합니다.")
            Exit Sub
        End If

        Dim SQL_TABLE As New DataTable

        '실행

        SQL_TABLE = New DataTable
        d_Adapter = New OleDb.OleDbDataAdapter(TB_QRY.Text, PROJECT_CNN)

        SQL_TABLE.Locale = CultureInfo.InvariantCulture
        SQL_TABLE.Clear()
        d_Adapter.Fill(SQL_TABLE)

        DataGridViewList.DataSource = SQL_TABLE

        ' 금액 is always in the detail select list, so this column lookup finds it. The format adds
        ' thousands separators.
        DataGridViewList.Columns("금액").DefaultCellStyle.Format = "###,###,###,##0"

        Dim SQL_TABLE_SUM As New DataTable

        '실행

        d_Adapter = New OleDb.OleDbDataAdapter(TB_QRY_SUM.Text, PROJECT_CNN)

        SQL_TABLE_SUM.Locale = CultureInfo.InvariantCulture
        SQL_TABLE_SUM.Clear()
        d_Adapter.Fill(SQL_TABLE_SUM)

        DataGridViewSUM.DataSource = SQL_TABLE_SUM

        If DataGridViewList.RowCount <= 0 Then
            MsgBox("검색이 완료되었습니다.검색조건을 다시확인하세요.")
        Else
            MsgBox("검색이 완료되었습니다.")
        End If
' Reached after success as well as after a run-time error. Err.Number is 0 on the success path, so
' only failures show this message.
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
            & "생성된 쿼리에 문제가 있습니다." & vbCrLf _
                    & "쿼리를 다시 작성하세요.")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes the detail grid to sheet 1 and the summary grid to sheet 2: a title in row 1, today's
    ''' date in row 2, headers in row 3 and data from row 4. A last column holds an Excel formula
    ''' that builds a product description from other cells in the same row.
    ''' </summary>
    Private Sub BTN_출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_출력.Click
        On Error GoTo L0

        ' Nothing is printed until a search has filled the detail grid.
        If DataGridViewList.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks.Add

        Dim 라인 As String
        Dim 행시작 As Integer
        mysheet = xlBook.Worksheets(1)
        행시작 = 3 + 1
        mysheet.Cells(1, 1).Value = "납품실적서"
        mysheet.Cells(2, 1).Value = "기준일 : " & Today

        Dim fm_ing As New frm_DATA_PROCESS
        Dim i As Integer
        Dim j As Integer
        Dim 행 As Integer
        Dim m As Integer
        Dim Print_NO As Integer
        Dim 제품구분 As String
        행 = 3
        j = 0
        ' j counts written columns while i walks the grid columns, so skipped columns leave no
        ' gaps in the sheet.
        For i = 0 To DataGridViewList.ColumnCount - 1
            If DataGridViewList.Columns(i).Name = "제품명칭" Then
                mysheet.Cells(행, i + 1).Value = DataGridViewList.Columns(i).Name
            Else
                mysheet.Cells(행, j + 1).Value = DataGridViewList.Columns(i).Name
                j = j + 1
            End If
        Next
        mysheet.Cells(행, j + 1).Value = "제품상세명"


        행 = 4
        fm_ing.SET_PROCESSING("납품실적서 출력 처리중...", "자료 처리중 0 / " & DataGridViewList.RowCount, 0)
        fm_ing.Show()
        ' Gives about 50 progress updates per run, because Integer assignment rounds RowCount /
        ' 50. For example, 1000 rows gives 20, with updates at rows 0, 20 and 40. Twenty-five rows
        ' or fewer round to 0, and the next line raises that to 1 so Mod never divides by zero.
        Print_NO = (DataGridViewList.RowCount / 50)
        If Print_NO = 0 Then Print_NO = 1
        For m = 0 To DataGridViewList.RowCount - 1
            If (m Mod Print_NO) = 0 Then
                fm_ing.SET_PROCESSING("납품실적서 출력 처리중...", "자료 처리중 " & m + 1 & " / " & DataGridViewList.RowCount, ((m + 1) / DataGridViewList.RowCount) * 100)
            End If

            j = 0
            'SQL 조건에 일치하는 데이터베이스 레코드 이기 때문에
            '날아오는 값은 필드 순서대로 값임
            If m = 526 Then j = 0
            ' 제품명칭 is not copied to the sheet; it only decides the line code below.
            For i = 0 To DataGridViewList.ColumnCount - 1
                If DataGridViewList.Columns(i).Name = "제품명칭" Then
                    Continue For
                End If
                If TypeOf (DataGridViewList.Item(i, m).Value) Is System.DBNull Then
                    mysheet.Cells(행 + m, j + 1).Value = ""
                Else
                    mysheet.Cells(행 + m, j + 1).Value = DataGridViewList.Item(i, m).Value
                End If
                j = j + 1
            Next

            '라인 
            If TypeOf (DataGridViewList.Item(DataGridViewList.Columns("제품명칭").Index, m).Value) Is System.DBNull Then
                라인 = "SS"
            Else
                ' A null 제품명칭 gives SS. Names containing 양흡입 or "Turbo  GD" (with two spaces) give
                ' DS, and all others give SS.
                If CStr(DataGridViewList.Item(DataGridViewList.Columns("제품명칭").Index, m).Value).Contains("양흡입") Then
                    라인 = "DS"
                ElseIf CStr(DataGridViewList.Item(DataGridViewList.Columns("제품명칭").Index, m).Value).Contains("Turbo  GD") Then
                    라인 = "DS"
                Else
                    라인 = "SS"
                End If
            End If

            제품구분 = "CMH"
            ' The airflow unit is blank when 풍량 was not selected or is null. It is CMM for numeric
            ' values below 2200, such as 1800, and otherwise CMH, such as for 3000 or a
            ' non-numeric value.
            If Not DataGridViewList.Columns.Contains("풍량") OrElse TypeOf (DataGridViewList.Item(DataGridViewList.Columns("풍량").Index, m).Value) Is System.DBNull Then
                제품구분 = ""
            Else
                If IsNumeric(DataGridViewList.Item(DataGridViewList.Columns("풍량").Index, m).Value) Then
                    If Val(DataGridViewList.Item(DataGridViewList.Columns("풍량").Index, m).Value) < 2200 Then
                        제품구분 = "CMM"
                    End If
                End If
            End If

            ' The formula row 4 + m matches the data row 행 + m. The fixed letters assume 제품명칭 is
            ' dropped and 풍량, 정압 and HP are selected: F 제품명, H 크기, I 풍량, J 정압, K HP. With those
            ' values the result reads like F's value followed by "-#500SS-1800CMM X 100mmAq-10HP".
            mysheet.Cells(행 + m, j + 1).Value = "=CONCATENATE(F" & 4 + m & ", ""-#""" & ",H" & 4 + m & ",""" & 라인 & "-""" & ",I" & 4 + m & ", """ & 제품구분 & " X """ & ", J" & 4 + m & ", ""mmAq-"", K" & 4 + m & ", ""HP"")"
        Next

        ' The summary goes on a second sheet, which the new workbook is expected to have.
        xlBook.Worksheets(2).SELECT()
        mysheet = xlBook.Worksheets(2)
        mysheet.Cells(1, 1).Value = "납품실적서"
        mysheet.Cells(2, 1).Value = "기준일 : " & Today

        행시작 = 3 + 1
        행 = 3
        j = 0
        ' The 총수량 header is skipped while its data is written, so the order totals end up under
        ' the 수량 heading.
        For i = 0 To DataGridViewSUM.ColumnCount - 1
            If DataGridViewSUM.Columns(i).Name = "제품명칭" Then
                mysheet.Cells(행, i + 1).Value = DataGridViewSUM.Columns(i).Name
            Else
                If DataGridViewSUM.Columns(i).Name = "총수량" Then
                    Continue For
                Else
                    mysheet.Cells(행, j + 1).Value = DataGridViewSUM.Columns(i).Name
                End If
                j = j + 1
            End If
        Next
        mysheet.Cells(행, j + 1).Value = "제품상세명"

        행 = 4
        fm_ing.SET_PROCESSING("납품실적서 합계 처리중...", "자료 처리중 0 / " & DataGridViewSUM.RowCount, 0)
        fm_ing.Show()
        Print_NO = (DataGridViewSUM.RowCount / 50)
        If Print_NO = 0 Then Print_NO = 1
        For m = 0 To DataGridViewSUM.RowCount - 1
            If (m Mod Print_NO) = 0 Then
                fm_ing.SET_PROCESSING("납품실적서 출력 처리중...", "자료 처리중 " & m + 1 & " / " & DataGridViewSUM.RowCount, ((m + 1) / DataGridViewSUM.RowCount) * 100)
            End If

            j = 0
            'SQL 조건에 일치하는 데이터베이스 레코드 이기 때문에
            '날아오는 값은 필드 순서대로 값임
            If m = 526 Then j = 0
            For i = 0 To DataGridViewSUM.ColumnCount - 1
                If DataGridViewSUM.Columns(i).Name = "제품명칭" Then
                    Continue For
                End If
                ' The highest-HP line's quantity is used only inside the 총수량 cell below.
                If DataGridViewSUM.Columns(i).Name = "수량" Then
                    Continue For
                End If

                If DataGridViewSUM.Columns(i).Name = "총수량" Then
                    If TypeOf (DataGridViewSUM.Item(i, m).Value) Is System.DBNull Then
                        mysheet.Cells(행 + m, j + 1).Value = ""
                    Else
                        ' Equal values mean the highest-HP line holds the whole total, which is
                        ' written as is. Otherwise the cell shows that line's quantity and the
                        ' remainder, so 수량 2 and 총수량 5 give "2 외 3".
                        If DataGridViewSUM.Item(i, m).Value = DataGridViewSUM.Item(DataGridViewSUM.Columns("수량").Index, m).Value Then
                            mysheet.Cells(행 + m, j + 1).Value = DataGridViewSUM.Item(i, m).Value
                        Else
                            mysheet.Cells(행 + m, j + 1).Value = DataGridViewSUM.Item(DataGridViewSUM.Columns("수량").Index, m).Value & " 외 " & DataGridViewSUM.Item(i, m).Value - DataGridViewSUM.Item(DataGridViewSUM.Columns("수량").Index, m).Value
                        End If
                    End If
                    j = j + 1
                Else

                    If TypeOf (DataGridViewSUM.Item(i, m).Value) Is System.DBNull Then
                        mysheet.Cells(행 + m, j + 1).Value = ""
                    Else

                        mysheet.Cells(행 + m, j + 1).Value = DataGridViewSUM.Item(i, m).Value
                    End If

                    j = j + 1
                End If
            Next

            '라인 
            If TypeOf (DataGridViewSUM.Item(DataGridViewSUM.Columns("제품명칭").Index, m).Value) Is System.DBNull Then
                라인 = "SS"
            Else
                If CStr(DataGridViewSUM.Item(DataGridViewSUM.Columns("제품명칭").Index, m).Value).Contains("양흡입") Then
                    라인 = "DS"
                ElseIf CStr(DataGridViewSUM.Item(DataGridViewSUM.Columns("제품명칭").Index, m).Value).Contains("Turbo  GD") Then
                    라인 = "DS"
                Else
                    라인 = "SS"
                End If
            End If

            제품구분 = "CMH"
            If Not DataGridViewSUM.Columns.Contains("풍량") OrElse TypeOf (DataGridViewSUM.Item(DataGridViewSUM.Columns("풍량").Index, m).Value) Is System.DBNull Then
                제품구분 = ""
            Else
                If IsNumeric(DataGridViewSUM.Item(DataGridViewSUM.Columns("풍량").Index, m).Value) Then
                    If Val(DataGridViewSUM.Item(DataGridViewSUM.Columns("풍량").Index, m).Value) < 2200 Then
                        제품구분 = "CMM"
                    End If
                End If
            End If


            ' The letters sit one column left of sheet 1 because the summary has no 호수 column: F
            ' 제품명, G 크기, H 풍량, I 정압, J HP.
            mysheet.Cells(행 + m, j + 1).Value = "=CONCATENATE(F" & 4 + m & ", ""-#""" & ",G" & 4 + m & ",""" & 라인 & "-""" & ",H" & 4 + m & ", """ & 제품구분 & " X """ & ", I" & 4 + m & ", ""mmAq-"", J" & 4 + m & ", ""HP"")"
        Next


' Reached on success and on error. fm_ing is Nothing if the error came before it was created,
' which is why it is checked first.
L0:
        If fm_ing IsNot Nothing Then fm_ing.Close()

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , "납품실적서엑셀작업오류")
            Exit Sub
        End If

        MsgBox("납품실적서" & vbCrLf & _
                "엑셀작업 완료")

    End Sub

    ''' <summary>
    ''' Appends one product-code prefix to the SQL fragment in TB_품명, which the query handler places
    ''' after AND.
    ''' </summary>
    Private Sub 품명_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 품명_ADD.Click
        If 품명_COMBO.Text = "" Then Exit Sub

        ' "전체" replaces any collected terms, and the query handler treats any fragment containing
        ' it as no filter.
        If 품명_COMBO.Text = "전체" Then
            TB_품명.Text = "전체"
            Exit Sub
        End If


        If TB_품명.Text = "" Then
            ' The trailing "))" marks the end of the group. It is removed before each new OR term
            ' and becomes a single ")" when the query is built.
            TB_품명.Text += " ( LEFT(품명,3) LIKE  '" & UCase(품명_COMBO.Text) & "%' ))"
        Else
            TB_품명.Text = TB_품명.Text.Replace("))", "")
            TB_품명.Text += vbCrLf & "  OR LEFT(품명,3) LIKE  '" & UCase(품명_COMBO.Text) & "%' ))"
        End If
    End Sub

    ''' <summary>
    ''' With the fragment cleared, the detail query falls back to all 송풍기 codes.
    ''' </summary>
    Private Sub 품명_CLEAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 품명_CLEAR.Click
        TB_품명.Text = ""
    End Sub


End Class
End Namespace
