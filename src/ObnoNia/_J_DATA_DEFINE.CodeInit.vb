' Loads lookup tables from the OleDb connection returned by CNN() into module-level arrays: the
' code table, efficiency curves by FEG, fan rotation options and motor HP. Most loaders run a
' COUNT query first, size the array from it, then fill it row by row; the FEG loader instead sizes
' from a fixed buffer. Other routines answer questions against that data: licence checks, the
' standard motor position for an outlet, and ERP customer codes. The module also exports a
' DataGridView to Excel through late-bound COM and builds file paths for quotation and
' purchase-order documents. Most routines report errors in a message box rather than passing them
' to the caller.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    '------- 견적관리에서 코드변환을 위해서 전역변수로 작업
    ' 송풍기_회전_T
    Public _송풍기_회전_REC() As _송풍기_회전_T_DEFINE
    ''' <summary>
    ''' One entry per distinct FEG value, in descending FEG order, each holding its DIA/EFF curve
    ''' points sorted by DIA.
    ''' </summary>
    Public QA_FEG_CURVE_REC() As QA_FEG_CURVE_T_DEFINE


    ''' <summary>
    ''' Holds every CODE_T row in IDX order; it stays Nothing until the first load, and
    ''' 출구별표준모터위치_SET scans it.
    ''' </summary>
    Public _CODE_REC() As _CODE_T_RECORD
    ''' <summary>
    ''' Builds the array in a local copy and assigns it to _CODE_REC only after every row has been
    ''' read, so an error leaves the previous cache untouched.
    ''' </summary>
    Public Sub _CODE_T_REC_INIT_READ(Optional ByVal MODE As Boolean = False)
        On Error GoTo ERROR_RTN
        ' The table is cached: once loaded, later calls return at once unless MODE is True, which
        ' forces a fresh read.
        If Not _CODE_REC Is Nothing And MODE = False Then
            Exit Sub
        End If

        Dim TEMP_CODE_REC() As _CODE_T_RECORD
        Dim RS As OleDbDataReader
        Dim STR_QUERY As String
        Dim I, SELECTED_CNT As Integer
        Dim CUR_NO As Integer

        STR_QUERY = "SELECT COUNT(*) FROM CODE_T "
        ' This two-slot array is kept if CODE_T is empty, so _CODE_REC then holds two default
        ' records instead of Nothing.
        ReDim TEMP_CODE_REC(1)

        Dim COMMAND As OleDbCommand
        COMMAND = New OleDbCommand(STR_QUERY, CNN())
        RS = COMMAND.ExecuteReader()
        If RS.Read() Then
            SELECTED_CNT = RS.GetValue(0)
            If SELECTED_CNT > 0 Then
                ReDim TEMP_CODE_REC(SELECTED_CNT - 1)
            End If
        End If
        RS.Close()

        '-------------------------------------------------------------------------
        STR_QUERY = "SELECT * FROM [CODE_T] ORDER BY [IDX]"
        COMMAND = New OleDbCommand(STR_QUERY, CNN())
        RS = COMMAND.ExecuteReader()
        CUR_NO = 0


        ' Each DBNull column becomes 0 or "", so the Replace calls below never see a null string.
        Do While RS.Read()
            If TypeOf RS.Item("IDX") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).CODE_IDX = 0
            Else
                TEMP_CODE_REC(CUR_NO).CODE_IDX = RS.Item("IDX")
            End If
            If TypeOf RS.Item("SEQ_NO") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).SEQ_NO = 0
            Else
                TEMP_CODE_REC(CUR_NO).SEQ_NO = RS.Item("SEQ_NO")
            End If

            If TypeOf RS.Item("USE_OK") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).USE_OK = 0
            Else
                TEMP_CODE_REC(CUR_NO).USE_OK = RS.Item("USE_OK")
            End If

            If TypeOf RS.Item("CODE_NAME") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).CODE_NAME = ""
            Else
                TEMP_CODE_REC(CUR_NO).CODE_NAME = RS.Item("CODE_NAME")
            End If

            If TypeOf RS.Item("SUB_NAME") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).SUB_NAME = ""
            Else
                TEMP_CODE_REC(CUR_NO).SUB_NAME = RS.Item("SUB_NAME")
            End If

            If TypeOf RS.Item("TITLE") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).TITLE = ""
            Else
                TEMP_CODE_REC(CUR_NO).TITLE = RS.Item("TITLE")
            End If

            If TypeOf RS.Item("REMARK") Is DBNull Then
                TEMP_CODE_REC(CUR_NO).REMARK = ""
            Else
                TEMP_CODE_REC(CUR_NO).REMARK = RS.Item("REMARK")
            End If

            ' VAL gets 31 slots (0 to 30), filled from columns VAL0 to VAL30; if any of these
            ' columns is missing, RS.Item throws and control jumps to ERROR_RTN.
            ReDim TEMP_CODE_REC(CUR_NO).VAL(30)
            For I = 0 To TEMP_CODE_REC(CUR_NO).VAL.GetUpperBound(0)
                STR_QUERY = "VAL" & I

                If TypeOf RS.Item(STR_QUERY) Is DBNull Then
                    TEMP_CODE_REC(CUR_NO).VAL(I) = ""
                Else
                    TEMP_CODE_REC(CUR_NO).VAL(I) = RS.Item(STR_QUERY)
                End If
            Next

            ' Backticks become apostrophes in CODE_NAME, SUB_NAME, REMARK and every VAL entry;
            ' TITLE is kept as it was read.
            TEMP_CODE_REC(CUR_NO).CODE_NAME = TEMP_CODE_REC(CUR_NO).CODE_NAME.Replace("`", "'")
            TEMP_CODE_REC(CUR_NO).SUB_NAME = TEMP_CODE_REC(CUR_NO).SUB_NAME.Replace("`", "'")
            TEMP_CODE_REC(CUR_NO).REMARK = TEMP_CODE_REC(CUR_NO).REMARK.Replace("`", "'")
            For I = 0 To TEMP_CODE_REC(CUR_NO).VAL.GetUpperBound(0)
                TEMP_CODE_REC(CUR_NO).VAL(I) = TEMP_CODE_REC(CUR_NO).VAL(I).Replace("`", "'")
            Next

            CUR_NO = CUR_NO + 1
        Loop
        RS.Close()
        _CODE_REC = TEMP_CODE_REC

        Exit Sub
ERROR_RTN:
        MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", "", "_AHU_CODE_REC_INIT_READ error")
    End Sub


    ''' <summary>
    ''' Sets MARK_HIGH to 1 when QA_LICENCE_T has a row for the current fan type, detail name and
    ''' size MODEL whose licence period covers today; otherwise it sets 0.
    ''' </summary>
    Public Sub HIGH_MARK_OK_CHECK(ByVal MODEL As Double, ByRef MARK_HIGH As Integer)
        On Error GoTo HIGH_MARK_OK_CHECK_ERR

        Dim STR As String
        Dim TEMP_DATE As String
        Dim RS As OleDbDataReader
        Dim COMMAND As OleDbCommand

        ' Builds today as eight zero-padded digits, year then month then day (month 3 becomes
        ' "03"). Because the width is fixed, the text comparisons below work as a date range
        ' check, provided the licence columns hold the same format.
        TEMP_DATE = Format(Now.Year, "0000") & _
                Format(Now.Month, "00") & _
                Format(Now.Day, "00")

        STR = " SELECT * FROM QA_LICENCE_T WHERE FanName = ?" & _
                " AND FanDName = ? " & _
                " and  SIZE = ?" & _
                " AND LICENCE_DATE <= ?" & _
                " AND LICENCE_END_DATE >= ?"

        COMMAND = New OleDbCommand(STR, CNN())
        COMMAND.Parameters.AddWithValue("@FanName", If(CurFanInfo.FanTypeName, ""))
        COMMAND.Parameters.AddWithValue("@FanDName", If(CurFanInfo.FanDetailName, ""))
        ' MODEL is sent as text for the SQL match; the loop then checks it again numerically with
        ' Val.
        COMMAND.Parameters.AddWithValue("@SIZE", CStr(MODEL))
        COMMAND.Parameters.AddWithValue("@LICENCE_DATE", TEMP_DATE)
        COMMAND.Parameters.AddWithValue("@LICENCE_END_DATE", TEMP_DATE)
        RS = COMMAND.ExecuteReader()
        ' MARK_HIGH is reset only after the query has run, so an error before this point leaves
        ' the caller's value unchanged.
        MARK_HIGH = 0
        Do While RS.Read()
            STR = RS.Item("SIZE")
            If VB.Val(STR) = MODEL Then
                MARK_HIGH = 1
                Exit Do
            End If
        Loop
        RS.Close()

        Exit Sub
HIGH_MARK_OK_CHECK_ERR:
        MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", "", "HIGH_MARK_OK_CHECK error")
    End Sub

    ''' <summary>
    ''' Runs in two phases: first it collects the distinct FEG values, then for each one it reads
    ''' that FEG's points into a 51-slot buffer and copies them into a curve array sized exactly to
    ''' the point count.
    ''' </summary>
    Public Sub QA_FEG_CURVE_REC_INIT()

        Dim STR_QUERY As String
        Dim I, SELECTED_CNT, CUR_NO As Integer
        Dim RS As OleDbDataReader
        Dim COMMAND As OleDbCommand
        Dim TEMP_CURVE_REC() As QA_FEG_CURVE_DEFINE
        Dim FEG(50) As String 'FEG 종류가 50가지 미만이라 가정
        On Error GoTo QA_FEG_CURVE_REC_INIT_Error

        STR_QUERY = "SELECT DISTINCT FEG FROM QA_FEG_CURVE_T ORDER BY FEG DESC"

        ' Lets the UI process pending messages before the queries block it.
        Application.DoEvents()

        COMMAND = New OleDbCommand(STR_QUERY, CNN())
        RS = COMMAND.ExecuteReader()
        CUR_NO = 0      'FEG 전체 레코드 갯수

        Do While RS.Read()
            FEG(CUR_NO) = RS.Item("FEG")
            CUR_NO = CUR_NO + 1
        Loop
        RS.Close()

        ' With no FEG rows, CUR_NO - 1 is -1, which gives an empty array, so the loop below does
        ' nothing.
        ReDim QA_FEG_CURVE_REC(CUR_NO - 1)

        For I = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            QA_FEG_CURVE_REC(I).FEG = FEG(I)
            STR_QUERY = "SELECT * FROM QA_FEG_CURVE_T WHERE feg = ? order by dia"

            COMMAND = New OleDbCommand(STR_QUERY, CNN())
            COMMAND.Parameters.AddWithValue("@FEG", FEG(I))
            RS = COMMAND.ExecuteReader()
            ' CUR_NO is reused here as the point count for the current FEG only.
            ReDim TEMP_CURVE_REC(50)
            CUR_NO = 0      '"CURVE" 전체 레코드 갯수
            Do While RS.Read()
                TEMP_CURVE_REC(CUR_NO).DIA = RS.Item("DIA")
                TEMP_CURVE_REC(CUR_NO).EFF = RS.Item("EFF")
                CUR_NO = CUR_NO + 1
            Loop
            ' Sizes the curve to the rows actually read; for example, 7 rows give _CURVE(6).
            ReDim QA_FEG_CURVE_REC(I)._CURVE(CUR_NO - 1)        'Redim At Run-Time!!
            For SELECTED_CNT = 0 To QA_FEG_CURVE_REC(I)._CURVE.GetUpperBound(0)
                QA_FEG_CURVE_REC(I)._CURVE(SELECTED_CNT).DIA = TEMP_CURVE_REC(SELECTED_CNT).DIA
                QA_FEG_CURVE_REC(I)._CURVE(SELECTED_CNT).EFF = TEMP_CURVE_REC(SELECTED_CNT).EFF
            Next
            RS.Close()
        Next
        Exit Sub
QA_FEG_CURVE_REC_INIT_Error:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", , "QA_FEG_CURVE_REC_INIT")

    End Sub


    ''' <summary>
    ''' Sizes _송풍기_회전_REC from a row count, then fills it ordered by outlet direction and then motor
    ''' direction. Each record gets five alternatives taken from columns 출구0-4, 모터0-4 and REM0-4.
    ''' </summary>
    Public Sub _송풍기_회전_REC_INIT()
        On Error GoTo ERROR_RTN
        Dim RS As OleDbDataReader
        Dim STR As String
        Dim I As Integer
        Dim COMMAND As OleDbCommand
        Dim CUR_NO As Integer

        STR = "SELECT COUNT(*) AS CNT FROM _송풍기_회전_T"

        Application.DoEvents()

        COMMAND = New OleDbCommand(STR, CNN())
        RS = COMMAND.ExecuteReader()
        ' The COUNT query returns a single row, so this ReDim runs once; a zero count gives an
        ' empty array.
        Do While RS.Read()
            ReDim _송풍기_회전_REC(RS.Item("CNT") - 1)
        Loop
        RS.Close()
        STR = "SELECT * FROM _송풍기_회전_T ORDER BY 출구방향, 모터방향"
        COMMAND = New OleDbCommand(STR, CNN())
        RS = COMMAND.ExecuteReader()
        CUR_NO = 0
        Do While RS.Read()
            DATA_READ_DB(RS, "출구방향", _송풍기_회전_REC(CUR_NO).출구방향)
            DATA_READ_DB(RS, "모터방향", _송풍기_회전_REC(CUR_NO).모터방향)

            ReDim _송풍기_회전_REC(CUR_NO).모터방향_변경(4)
            ReDim _송풍기_회전_REC(CUR_NO).출구방향_변경(4)
            ReDim _송풍기_회전_REC(CUR_NO).REMARK(4)

            For I = 0 To 4
                STR = "출구" & I
                DATA_READ_DB(RS, STR, _송풍기_회전_REC(CUR_NO).출구방향_변경(I))
                STR = "모터" & I
                DATA_READ_DB(RS, STR, _송풍기_회전_REC(CUR_NO).모터방향_변경(I))
                STR = "REM" & I
                DATA_READ_DB(RS, STR, _송풍기_회전_REC(CUR_NO).REMARK(I))
            Next I
            CUR_NO = CUR_NO + 1
        Loop
        RS.Close()
        Exit Sub
ERROR_RTN:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]", , "_송풍기_회전_REC_INIT")
    End Sub

    ''' <summary>
    ''' Returns the uppercase text after the comma in a VAL entry such as "7,b" from the 출구별표준모터위치
    ''' code row. Val reads the entry up to the comma, which is 7, and compares it with the outlet
    ''' number, so the result is "B". It returns "X" when nothing matches or when _CODE_REC has not
    ''' been loaded, since the error handler leaves the default in place.
    ''' </summary>
    Public Function 출구별표준모터위치_SET(ByVal tochul_no As Integer) As String
        On Error GoTo ERROR_RTN
        Dim I_NO, N_NO As Integer
        Dim STR() As String
        Dim FIND_STR As String

        출구별표준모터위치_SET = "X"
        ' Outlet numbers above 16 are clamped to 16, and zero or negative numbers are treated as
        ' 5.
        If tochul_no > 16 Then
            tochul_no = 16
        ElseIf tochul_no <= 0 Then
            tochul_no = 5
        End If
        For I_NO = 0 To _CODE_REC.GetUpperBound(0)
            If _CODE_REC(I_NO).CODE_NAME = "출구별표준모터위치" Then
                For N_NO = 0 To 30
                    If VB.Val((_CODE_REC(I_NO).VAL(N_NO))) = tochul_no Then
                        FIND_STR = CStr(_CODE_REC(I_NO).VAL(N_NO))
                        STR = FIND_STR.Split(",")

                        ' Only entries with exactly one comma are accepted; others are skipped and
                        ' the search goes on.
                        If STR.GetUpperBound(0) = 1 Then
                            출구별표준모터위치_SET = UCase(STR(1))
                            Exit Function
                        End If
                    End If
                Next
            End If
        Next
        Exit Function
ERROR_RTN:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]", , "출구별표준모터위치_SET")
    End Function

    ''' <summary>
    ''' Sends a DataGridView to a new Excel workbook through late binding. Row 1 holds the column
    ''' Name values, and grid cell (column c, row r) goes to Excel cell (r+2, c+1), because Excel
    ''' counts from 1 and row 1 is the header. So the first data cell lands in A2.
    ''' </summary>
    Public Sub TOEXCELL_GRID(ByVal GRIDVIEW As DataGridView)
        On Error GoTo ERROR_RTN
        Cursor.Current = Cursors.WaitCursor
        Dim ExcelApp As Object
        Dim xlBook As Object
        Dim mysheet As Object
        Dim R_I, C_I As Integer

        ExcelApp = CreateObject("Excel.Application")
        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        '--------------헤드...
        For C_I = 0 To GRIDVIEW.Columns.Count - 1
            mysheet.Cells(1, C_I + 1).Value = GRIDVIEW.Columns(C_I).Name
        Next
        ' RowCount includes the empty new-row placeholder when the grid allows adding rows.
        For R_I = 0 To GRIDVIEW.RowCount - 1
            For C_I = 0 To GRIDVIEW.Columns.Count - 1
                mysheet.Cells(R_I + 2, C_I + 1).Value = GRIDVIEW(C_I, R_I).Value
            Next
        Next
        mysheet.Cells.EntireColumn.AutoFit()

        '엑셀을 Visible 한다.
        ExcelApp.Visible = True
' The normal path falls through into this label as well, so the cursor is restored either way;
' Err.Number tells the failure case apart.
ERROR_RTN:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("그리드의 내용을 엑셀로 보내기 실패하였습니다.")
        End If
    End Sub
    ''' <summary>
    ''' Same export, but it hands the Excel application, workbook and sheet back through ByRef so
    ''' the caller can keep working with them. After a failure they hold whatever was created before
    ''' the error.
    ''' </summary>
    Public Sub TOEXCELL_GRID(ByVal GRIDVIEW As DataGridView, ByRef ExcelApp As Object, ByRef xlBook As Object, ByRef mysheet As Object)
        On Error GoTo ERROR_RTN
        Cursor.Current = Cursors.WaitCursor
        Dim R_I, C_I As Integer


        ExcelApp = CreateObject("Excel.Application")
        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        '--------------헤드...
        For C_I = 0 To GRIDVIEW.Columns.Count - 1
            mysheet.Cells(1, C_I + 1).Value = GRIDVIEW.Columns(C_I).Name
        Next
        For R_I = 0 To GRIDVIEW.RowCount - 1
            For C_I = 0 To GRIDVIEW.Columns.Count - 1
                mysheet.Cells(R_I + 2, C_I + 1).Value = GRIDVIEW(C_I, R_I).Value
            Next
        Next
        mysheet.Cells.EntireColumn.AutoFit()

        '엑셀을 Visible 한다.
        ExcelApp.Visible = True
ERROR_RTN:
        Cursor.Current = Cursors.Default

        If Err.Number <> 0 Then
            MsgBox("그리드의 내용을 엑셀로 보내기 실패하였습니다.")
        End If

    End Sub


    '------------------ 모터 건 하나?
    Public Sub 모터P_INIT()
        Dim I As Integer
        Dim RS As OleDbDataReader
        Dim COMMAND As OleDbCommand

        ' Fills Motor_KW_HP as a two-column table, with DATA in column 0 and MODEL in column 1,
        ' sorted by DATA. There is no error handler, so exceptions reach the caller.
        COMMAND = New OleDbCommand("SELECT count(*) as CNT FROM 모터HP", CNN())
        RS = COMMAND.ExecuteReader()
        If RS.Read Then
            ' The upper bound is the count minus one; for example, 12 rows give Motor_KW_HP(11,
            ' 1).
            ReDim Motor_KW_HP(VB.Val(RS!CNT - 1), 1)
        End If
        RS.Close()

        COMMAND = New OleDbCommand("SELECT DATA, MODEL FROM 모터HP order by data", CNN())
        RS = COMMAND.ExecuteReader()
        I = 0
        Do While RS.Read()
            Motor_KW_HP(I, 0) = VB.Val(RS.Item("DATA"))
            Motor_KW_HP(I, 1) = VB.Val(RS.Item("MODEL"))
            I = I + 1
        Loop
        RS.Close()
    End Sub

    ''' <summary>
    ''' Returns False only when the first CUST_T row with this name has an ERP_NO whose numeric
    ''' value is 10000 or more. A missing row, a null ERP_NO or a smaller number all return True.
    ''' </summary>
    Public Function NON_EXIST_ERP_CUST_CODE(ByVal CUST_NAME As String) As Boolean
        Dim RS As OleDbDataReader
        Dim COMMAND As OleDbCommand
        NON_EXIST_ERP_CUST_CODE = True
        COMMAND = New OleDbCommand("SELECT * FROM CUST_T WHERE 거래처명 = ?", CNN())
        COMMAND.Parameters.AddWithValue("@거래처명", If(CUST_NAME, ""))
        RS = COMMAND.ExecuteReader()
        If RS.Read Then
            If Not TypeOf RS.Item("ERP_NO") Is DBNull Then
                If VB.Val(RS.Item("ERP_NO")) >= 10000 Then
                    NON_EXIST_ERP_CUST_CODE = False
                End If
            End If
        End If
        RS.Close()
    End Function

    ''' <summary>
    ''' Builds a quotation file path under a folder named after the first four characters of the
    ''' number, creating that folder when it is absent. A missing dot is added to the extension, so
    ''' "xlsx" becomes ".xlsx".
    ''' </summary>
    Public Function 견적서_FILE_(ByVal 견적서번호 As String, ByVal REVISION As String, Optional ByVal EXTEND As String = ".XLSX") As String
        On Error GoTo ERROR_
        Dim STR As String

        If EXTEND.Contains(".") = False Then
            EXTEND = "." & EXTEND
        End If
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\견적서\" & VB.Mid(견적서번호, 1, 4))

        ' A revision with a numeric value above zero adds a "-REVISION" suffix; "0" or text that
        ' is not a number gives the bare number.
        If VB.Val(REVISION) > 0 Then
            STR = App_Path & "\DOC\견적서\" & VB.Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & REVISION & EXTEND
        Else
            STR = App_Path & "\DOC\견적서\" & VB.Mid(견적서번호, 1, 4) & "\" & 견적서번호 & EXTEND
        End If


        ' If the file with the literal revision text is missing, it falls back to the numeric
        ' form, so "02" becomes "-2". This fallback path is not checked for existence.
        If FileIO.FileSystem.GetFileInfo(STR).Exists = False Then
            If VB.Val(REVISION) > 0 Then
                STR = App_Path & "\DOC\견적서\" & VB.Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & VB.Val(REVISION) & EXTEND
            End If
        End If


' Errors are swallowed here, and the function returns whatever STR holds at that point.
ERROR_:
        If Err.Number Then

        End If

        견적서_FILE_ = STR
    End Function

    ''' <summary>
    ''' Builds a purchase-order .XLS path with a "발주서_" prefix in a four-character folder. Unlike
    ''' quotations, any non-empty REVISION, including "0", is appended after an underscore.
    ''' </summary>
    Public Function 발주서_FILE_(ByVal 발주번호 As String, ByVal REVISION As String) As String
        On Error GoTo ERROR_
        Dim STR As String
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\발주서\" & VB.Mid(발주번호, 1, 4))
        STR = App_Path & "\DOC\발주서\" & VB.Mid(발주번호, 1, 4) & "\발주서_" & 발주번호 & ".XLS"
        If REVISION <> "" Then
            STR = App_Path & "\DOC\발주서\" & VB.Mid(발주번호, 1, 4) & "\발주서_" & 발주번호 & "_" & REVISION & ".XLS"
        End If

ERROR_:
        If Err.Number Then

        End If

        발주서_FILE_ = STR
    End Function

    ''' <summary>
    ''' Splits a "number-revision" string, for example "Q123-2" into "Q123" and "2". Only the first
    ''' two parts are used, and with no hyphen the revision is "0", which gives no suffix.
    ''' </summary>
    Public Function 견적서_FILE_(ByVal 견적서번호 As String) As String
        Dim REVISION As String = "0"
        Dim STR() As String
        STR = 견적서번호.Split("-")
        If STR.GetUpperBound(0) > 0 Then
            견적서번호 = STR(0)
            REVISION = STR(1)
        End If

        견적서_FILE_ = 견적서_FILE_(견적서번호, REVISION, ".XLSX")
    End Function

    ''' <summary>
    ''' Splits the number the same way as 견적서_FILE_, then forwards to the five-argument overload
    ''' with False and True.
    ''' </summary>
    Public Function 견적서_열기_FUNCTION(ByRef ExcelApp As Object, ByVal 견적서번호 As String) As Boolean
        Dim REVISION As String
        Dim STR() As String
        견적서_열기_FUNCTION = False
        REVISION = "0"
        STR = 견적서번호.Split("-")
        If STR.GetUpperBound(0) > 0 Then
            견적서번호 = STR(0)
            REVISION = STR(1)
        End If

        견적서_열기_FUNCTION = 견적서_열기_FUNCTION(ExcelApp, 견적서번호, REVISION, False, True)

    End Function
End Module
End Namespace
