' Holds module-wide state for fan price tables, option names and fan auto-search keywords, and
' fills it from OleDb tables or from a DataGridView. __COST_REC_INIT and _COST_OPTION_REC_INIT
' each size a global array from a COUNT(*) query and then fill it row by row from a second query
' on the same table, so the count and the read must agree. GET_COST_REC_FROM_GRID rebuilds
' _COST_REC_EDIT from grid columns named after the table fields, and _COST_REC_EDIT_ADD appends
' one record to it. Each database routine uses On Error GoTo: a failure closes an open reader,
' shows a message box and leaves whatever was already filled in place.
Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    Public _기술의뢰서_REC As _기술의뢰서_T_DEFINE
    ''' <summary>
    ''' Filled by _COST_OPTION_REC_INIT in FanName, FanDName, FanAsmName order; each entry's OPTION_
    ''' holds 31 option names, indices 0 to 30.
    ''' </summary>
    Public _COST_OPTION_REC() As _FanCost_OPTION_NAME_DEFINE
    ''' <summary>
    ''' Filled by __COST_REC_INIT with the rows of one 단가구분 only; 금액(0) is the 견적가 and 금액(1) the
    ''' 실행가.
    ''' </summary>
    Public _COST_REC() As _FanCost_T_DEFINE
    ''' <summary>
    ''' Same layout as _COST_REC, but built from the grid or grown one record at a time by
    ''' _COST_REC_EDIT_ADD.
    ''' </summary>
    Public _COST_REC_EDIT() As _FanCost_T_DEFINE
    Public FANINFO_GOOD_DEATIL() As _FANINFO_GOOD_DEATIL_DEFINE
    'TECHINFO.MDB
    'PARA = _CODE_REC(X).CODE_NAME = 표준도면코드
    'PARA = _CODE_REC(X).SUB_NAME = FAN_TYPE
    '도면확인_표준도면코드 = 측판1EA이다
    Public 도면확인_표준도면코드 As String
    '도면확인_적용도면코드 = 사용자가 선택한 도면 측판1EA_그레이
    Public 도면확인_적용도면코드 As String

    '도면확인_오류내역
    Public 도면확인_오류내용 As String

    ''' <summary>
    ''' Parallel to 송풍기자동검색_검색어: both are sized together in 송풍기자동검색_INIT and hold upper-cased
    ''' values, so index i pairs an entry with its search word.
    ''' </summary>
    Public 송풍기자동검색_LIST() As String
    Public 송풍기자동검색_검색어() As String

    ' 송풍기 회전비율
    ' 송풍기 효율 커브
    'TECHINFO.MDB
    Public FAN_REC As _FAN_TYPE_DEFINE
    'TECHINFO.MDB
    '기타 FAN (케양식)
    ' 상업용 견적가 입력용 변수
    Public _견적서일괄_REC() As _견적서일괄등록_
    Public _견적서일괄_테스트_REC() As _견적서일괄등록_테스트

    Public _견적서_자동검색_REC_AUTO() As _견적서_자동검색
    Public _견적서_자동검색_REC_AUTO_NOW_NO As Integer
    Public _견적서_자동검색_REC_AUTO_CUSTOMER As String
    Public _주문서_자동생성_REC() As _주문서_자동생성

    Public FTP_FILE_PATH As Boolean = False

    ''' <summary>
    ''' Default material names held in public variables rather than constants, so other code can
    ''' reassign them at run time.
    ''' </summary>
    Public 표준재질_CASING As String = "SPHC"
    Public 표준재질_BOSS As String = "GC200"
    Public 표준재질_SHAFT As String = "SM45C"
    Public 표준재질_BR_HOUSING As String = "GC200"


    ''' <summary>
    ''' 31 rows by 2 columns (indices 0..30 and 0..1).
    ''' </summary>
    Public Motor_KW_HP(30, 1) As Double

    ''' <summary>
    ''' Evaluated once, when the module's shared fields are initialised, so a later host name change
    ''' is not seen.
    ''' </summary>
    Public CUMPUTER_NAME As String = UCase(Net.Dns.GetHostName())


    ''' <summary>
    ''' Returns True on success and on an empty grid, and False after any read error, when
    ''' _COST_REC_EDIT may be only partly rebuilt. A missing column makes Columns(name) return
    ''' Nothing, so reading .Index raises and control lands in ERROR_PROC.
    ''' </summary>
    Public Function GET_COST_REC_FROM_GRID(ByVal DataGridViewList As DataGridView) As Boolean

        On Error GoTo ERROR_PROC


        ' Set first so the early exit below on an empty grid still reports success.
        GET_COST_REC_FROM_GRID = True
        Dim i As Integer = 0

        ' With no rows the previous _COST_REC_EDIT is kept as it was.
        If DataGridViewList.RowCount - 1 < 0 Then Exit Function

        ' ReDim without Preserve drops any earlier edit records; a grid of 3 rows gives upper
        ' bound 2, so entries 0 to 2.
        ReDim _COST_REC_EDIT(DataGridViewList.RowCount - 1)

        For i = 0 To _COST_REC_EDIT.GetUpperBound(0)

            ' IIf always evaluates both branches; both branches only read the cell, so a DBNull
            ' cell simply becomes "" for text fields or 0 for numbers.
            _COST_REC_EDIT(i).단가구분 = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("단가구분").Index, i).Value) Is DBNull, "", DataGridViewList(DataGridViewList.Columns("단가구분").Index, i).Value)
            _COST_REC_EDIT(i).FanName = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("FanName").Index, i).Value) Is DBNull, "", DataGridViewList(DataGridViewList.Columns("FanName").Index, i).Value)
            _COST_REC_EDIT(i).FanDName = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("FanDName").Index, i).Value) Is DBNull, "", DataGridViewList(DataGridViewList.Columns("FanDName").Index, i).Value)
            _COST_REC_EDIT(i).FanAsmName = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, i).Value) Is DBNull, "", DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, i).Value)
            _COST_REC_EDIT(i).사이즈 = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("사이즈").Index, i).Value) Is DBNull, 0, DataGridViewList(DataGridViewList.Columns("사이즈").Index, i).Value)

            ReDim _COST_REC_EDIT(i).금액(1)
            _COST_REC_EDIT(i).금액(0) = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("견적가").Index, i).Value) Is DBNull, 0, DataGridViewList(DataGridViewList.Columns("견적가").Index, i).Value)
            _COST_REC_EDIT(i).금액(1) = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("실행가").Index, i).Value) Is DBNull, 0, DataGridViewList(DataGridViewList.Columns("실행가").Index, i).Value)

            ' Row 0 takes OPTION_견적_0..30 and row 1 takes OPTION_실행_0..30, so the grid needs all
            ' 62 of these columns.
            ReDim _COST_REC_EDIT(i).OPTION_(1, 30)

            For j As Integer = 0 To 30
                _COST_REC_EDIT(i).OPTION_(0, j) = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("OPTION_견적_" & j).Index, i).Value) Is DBNull, 0, DataGridViewList(DataGridViewList.Columns("OPTION_견적_" & j).Index, i).Value)
                _COST_REC_EDIT(i).OPTION_(1, j) = IIf(TypeOf (DataGridViewList(DataGridViewList.Columns("OPTION_실행_" & j).Index, i).Value) Is DBNull, 0, DataGridViewList(DataGridViewList.Columns("OPTION_실행_" & j).Index, i).Value)
            Next
        Next i
' Normal completion also falls through here; Err.Number is then 0, which If treats as False, so no
' message appears.
ERROR_PROC:
        If Err.Number Then
            GET_COST_REC_FROM_GRID = False
            MsgBox("그리드값 읽기 오류")
        End If
    End Function

    ''' <summary>
    ''' Lists every distinct 단가구분 in __J_COST_T so the user can pick the price set that
    ''' __COST_REC_INIT later loads.
    ''' </summary>
    Public Sub LOAD_견적적용(ByVal 견적적용 As System.Windows.Forms.ComboBox)
        On Error GoTo ERROR_PROC


        Dim mySQL As String = "SELECT DISTINCT 단가구분 FROM __J_COST_T  "
        Dim myCmd = New OleDb.OleDbCommand(mySQL, CNN())

        Dim DR_RESULT As OleDb.OleDbDataReader = myCmd.ExecuteReader()

        견적적용.Items.Clear()
        ' Items are cleared only after the reader has opened, so a failed query leaves the
        ' previous list in the combo box.
        While DR_RESULT.Read()
            견적적용.Items.Add(DR_RESULT("단가구분"))
        End While
        DR_RESULT.Close()
ERROR_PROC:
        Const METHOD_NAME As String = "ETC_FAN_DATA_INIT"
        If Err.Number Then
            If DR_RESULT IsNot Nothing AndAlso Not DR_RESULT.IsClosed Then DR_RESULT.Close()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , METHOD_NAME)
        End If
    End Sub


    ''' <summary>
    ''' An empty CUSTOMER falls back to 공조표준단가, so the standard price set is loaded when no customer
    ''' is given.
    ''' </summary>
    Public Sub __COST_REC_INIT(Optional ByVal CUSTOMER As String = "")
        On Error GoTo ERROR_PROC
        Dim mySQL As String
        Dim myCmd As OleDb.OleDbCommand
        Dim DR_RESULT As OleDb.OleDbDataReader

        mySQL = "SELECT COUNT(*) AS CNT FROM __J_COST_T  "

        If CUSTOMER = "" Then CUSTOMER = "공조표준단가"

        ' OleDb binds ? placeholders by position, so the parameter name added below does not have
        ' to match anything in the SQL.
        mySQL = mySQL & " WHERE 단가구분 = ?"

        myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        myCmd.Parameters.AddWithValue("@단가구분", CUSTOMER)

        DR_RESULT = myCmd.ExecuteReader()

        ' COUNT(*) returns one row even when no rows match; a count of 5 gives ReDim(4), entries 0
        ' to 4, and a count of 0 gives an empty array.
        If DR_RESULT.Read() Then
            ReDim _COST_REC(DR_RESULT("CNT") - 1)
        Else
            ' Reached only if the count query yields no row; callers then see Nothing rather than
            ' an empty array.
            _COST_REC = Nothing
            Exit Sub
        End If
        DR_RESULT.Close()
        Dim i As Integer = 0

        mySQL = "SELECT * FROM __J_COST_T "
        mySQL = mySQL & " WHERE 단가구분 = ?"
        myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        myCmd.Parameters.AddWithValue("@단가구분", CUSTOMER)
        DR_RESULT = myCmd.ExecuteReader()
        ' Fills by a running index, so it relies on no matching rows being added between the two
        ' queries; an extra row would overrun the array and jump to ERROR_PROC.
        While DR_RESULT.Read()
            _COST_REC(i).단가구분 = IIf(TypeOf (DR_RESULT("단가구분")) Is DBNull, "", DR_RESULT("단가구분"))
            _COST_REC(i).FanName = IIf(TypeOf (DR_RESULT("FanName")) Is DBNull, "", DR_RESULT("FanName"))
            _COST_REC(i).FanDName = IIf(TypeOf (DR_RESULT("FanDName")) Is DBNull, "", DR_RESULT("FanDName"))
            _COST_REC(i).FanAsmName = IIf(TypeOf (DR_RESULT("FanAsmName")) Is DBNull, "", DR_RESULT("FanAsmName"))
            _COST_REC(i).사이즈 = IIf(TypeOf (DR_RESULT("사이즈")) Is DBNull, 0, DR_RESULT("사이즈"))
            ReDim _COST_REC(i).금액(1)
            _COST_REC(i).금액(0) = IIf(TypeOf (DR_RESULT("견적가")) Is DBNull, 0, DR_RESULT("견적가"))
            _COST_REC(i).금액(1) = IIf(TypeOf (DR_RESULT("실행가")) Is DBNull, 0, DR_RESULT("실행가"))
            ReDim _COST_REC(i).OPTION_(1, 30)
            For j As Integer = 0 To 30
                _COST_REC(i).OPTION_(0, j) = IIf(TypeOf (DR_RESULT("OPTION_견적_" & j)) Is DBNull, 0, DR_RESULT("OPTION_견적_" & j))
                _COST_REC(i).OPTION_(1, j) = IIf(TypeOf (DR_RESULT("OPTION_실행_" & j)) Is DBNull, 0, DR_RESULT("OPTION_실행_" & j))
            Next
            i = i + 1
        End While
        DR_RESULT.Close()
ERROR_PROC:
        Const METHOD_NAME As String = "ETC_FAN_DATA_INIT"
        If Err.Number Then
            If DR_RESULT IsNot Nothing AndAlso Not DR_RESULT.IsClosed Then DR_RESULT.Close()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , METHOD_NAME)
        End If
    End Sub

    ''' <summary>
    ''' The parameter name hides the module-level _COST_REC inside this method, so the assignment at
    ''' the end stores the argument.
    ''' </summary>
    Public Sub _COST_REC_EDIT_ADD(ByVal _COST_REC As _FanCost_T_DEFINE)
        Dim i As Integer
        Dim M As Integer
        Dim T_REC() As _FanCost_T_DEFINE

        If _COST_REC_EDIT Is Nothing Then
            M = 0
            ReDim _COST_REC_EDIT(0)
        Else
            ' With 3 existing records (upper bound 2), M becomes 3, the array grows to upper bound
            ' 3 and the new record goes into slot 3.
            M = _COST_REC_EDIT.GetUpperBound(0) + 1
            ReDim T_REC(M)

            For i = 0 To _COST_REC_EDIT.GetUpperBound(0)
                T_REC(i) = _COST_REC_EDIT(i)
            Next

            ' ReDim without Preserve clears the array, which is why the old records were first
            ' copied to T_REC and are copied back below.
            ReDim _COST_REC_EDIT(M)

            For i = 0 To M - 1
                _COST_REC_EDIT(i) = T_REC(i)
            Next
        End If

        _COST_REC_EDIT(M) = _COST_REC
    End Sub

    Public Sub _COST_OPTION_REC_INIT()
        On Error GoTo ERROR_PROC
        Dim mySQL As String
        Dim myCmd As OleDb.OleDbCommand
        Dim DR_RESULT As OleDb.OleDbDataReader
        mySQL = "SELECT COUNT(*) AS CNT FROM __J_COST_OPTION_T "
        myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        ' The count query uses the same connection choice as the data query below, so the array is
        ' sized from the same table that is then read.
        If GS_금성외부만적용.AlvaVanUser Then
            myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        Else
            myCmd = New OleDb.OleDbCommand(mySQL, HOME_CON)
        End If


        DR_RESULT = myCmd.ExecuteReader()
        If DR_RESULT.Read() Then
            ' Sized to the full table, since neither query filters rows.
            ReDim _COST_OPTION_REC(DR_RESULT("CNT") - 1)
        End If
        DR_RESULT.Close()
        Dim i As Integer = 0
        ' The array keeps this sort order, grouping option names by FanName, then FanDName, then
        ' FanAsmName.
        mySQL = "SELECT * FROM __J_COST_OPTION_T  ORDER BY FanName, FanDName, FanAsmName"

        ' AlvaVanUser reads from CNN(), and every other user reads from HOME_CON.
        If GS_금성외부만적용.AlvaVanUser Then
            myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        Else
            myCmd = New OleDb.OleDbCommand(mySQL, HOME_CON)
        End If
        DR_RESULT = myCmd.ExecuteReader()
        While DR_RESULT.Read()
            _COST_OPTION_REC(i).FanName = IIf(TypeOf (DR_RESULT("FanName")) Is DBNull, "", DR_RESULT("FanName"))
            _COST_OPTION_REC(i).FanDName = IIf(TypeOf (DR_RESULT("FanDName")) Is DBNull, "", DR_RESULT("FanDName"))
            _COST_OPTION_REC(i).FanAsmName = IIf(TypeOf (DR_RESULT("FanAsmName")) Is DBNull, "", DR_RESULT("FanAsmName"))
            ReDim _COST_OPTION_REC(i).OPTION_(30)
            For j As Integer = 0 To 30
                _COST_OPTION_REC(i).OPTION_(j) = IIf(TypeOf (DR_RESULT("OPTION_" & j)) Is DBNull, "", DR_RESULT("OPTION_" & j))
            Next
            i = i + 1
        End While
        DR_RESULT.Close()
ERROR_PROC:
        Const METHOD_NAME As String = "ETC_FAN_DATA_INIT"
        If Err.Number Then
            If DR_RESULT IsNot Nothing AndAlso Not DR_RESULT.IsClosed Then DR_RESULT.Close()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , METHOD_NAME)
        End If
    End Sub

    ''' <summary>
    ''' Reads the CODE_T rows for 송풍기자동검색: the 송풍기 row fills 송풍기자동검색_LIST and the 검색어 row fills
    ''' 송풍기자동검색_검색어.
    ''' </summary>
    Public Sub 송풍기자동검색_INIT()
        On Error GoTo ERROR_PROC

        Dim mySQL As String
        Dim myCmd As OleDb.OleDbCommand
        Dim DR_RESULT As OleDb.OleDbDataReader
        Dim i As Integer
        mySQL = "SELECT * FROM CODE_T WHERE [CODE_NAME] = '송풍기자동검색' "
        myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        If GS_금성외부만적용.AlvaVanUser Then
            myCmd = New OleDb.OleDbCommand(mySQL, CNN())
        Else
            myCmd = New OleDb.OleDbCommand(mySQL, HOME_CON)
        End If


        DR_RESULT = myCmd.ExecuteReader()
        송풍기자동검색_LIST = Nothing
        While DR_RESULT.Read()
            If DR_RESULT("SUB_NAME") = "송풍기" Then
                If 송풍기자동검색_LIST Is Nothing Then
                    ' Counts VAL0..VAL9 up to the first empty one: if VAL0..VAL3 are filled and
                    ' VAL4 is empty, i is 4 and both arrays get upper bound 3. If all ten are
                    ' filled the loop ends with i = 10, giving upper bound 9. CStr of a DBNull
                    ' value raises, so a NULL column before the first empty one jumps to
                    ' ERROR_PROC.
                    For i = 0 To 9
                        If CStr(DR_RESULT("VAL" & i)) = "" Then
                            Exit For
                        End If
                    Next
                    ReDim 송풍기자동검색_LIST(i - 1)
                    ReDim 송풍기자동검색_검색어(i - 1)
                End If
                ' Whichever of the two rows is read first fixes the length, and the later row is
                ' read only up to that length, whatever its own empty columns.
                For i = 0 To 송풍기자동검색_LIST.GetUpperBound(0)
                    송풍기자동검색_LIST(i) = UCase(CStr(DR_RESULT("VAL" & i)))
                Next
            ElseIf DR_RESULT("SUB_NAME") = "검색어" Then
                If 송풍기자동검색_LIST Is Nothing Then
                    For i = 0 To 9
                        If CStr(DR_RESULT("VAL" & i)) = "" Then
                            Exit For
                        End If
                    Next
                    ReDim 송풍기자동검색_LIST(i - 1)
                    ReDim 송풍기자동검색_검색어(i - 1)
                End If
                For i = 0 To 송풍기자동검색_LIST.GetUpperBound(0)
                    송풍기자동검색_검색어(i) = UCase(CStr(DR_RESULT("VAL" & i)))
                Next
            End If
        End While

        DR_RESULT.Close()
        ' Runs only after the search words load without error, because any error jumps past this
        ' call to ERROR_PROC.
        ETC_FAN_DATA_INIT()
ERROR_PROC:
        Const METHOD_NAME As String = "송풍기자동검색_INIT"
        If Err.Number Then
            If DR_RESULT IsNot Nothing AndAlso Not DR_RESULT.IsClosed Then DR_RESULT.Close()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]", , METHOD_NAME)
        End If
    End Sub

End Module
End Namespace
