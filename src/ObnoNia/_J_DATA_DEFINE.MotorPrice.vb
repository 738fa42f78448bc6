' Loads motor prices from __J_COST_MOTOR_T into the module-wide _모타금액_REC cache and prices an
' estimate record's motor from it. It also supplies late-bound Excel helpers, rounding helpers, a
' date formatter and a routine that writes message rows for subscribed users. GET_MOTOR_금액 fills
' the cache on first use through _모타금액_REC_INIT, and later lookups reuse it. The Excel helpers
' work through the selection. Reading a cell or checking a sheet moves the active selection in the
' workbook passed in, or in COMMON_ExcelApp and COMMON_mysheet when none is given.
Imports System.data.oledb
Namespace ObnoNia
Partial Module _J_DATA_DEFINE

    Public Structure QA_FEG_CURVE_DEFINE
        Dim DIA As Double
        Dim EFF As Double
    End Structure

    ''' <summary>
    ''' One FEG label with its array of DIA/EFF curve points.
    ''' </summary>
    Public Structure QA_FEG_CURVE_T_DEFINE
        Dim FEG As String
        Dim _CURVE() As QA_FEG_CURVE_DEFINE
    End Structure

    Public Structure _E_MESSAGE_TYPE_T_DEFINE
        Dim MESSAGE_TYPE As Integer
        Dim MESSAGE_NAME As String
    End Structure

    Public _견적서_자동검색_REC() As _견적서_자동검색
    ''' <summary>
    ''' Cache of __J_COST_MOTOR_T rows. It stays Nothing until GET_MOTOR_금액 first needs it, and
    ''' _모타금액_REC_INIT sets it back to Nothing when the table is empty.
    ''' </summary>
    Public _모타금액_REC() As _모타금액_RECORD

    Public Structure _CODE_T_RECORD
        Dim CODE_IDX As Integer
        Dim SEQ_NO As Integer
        Dim CODE_NAME As String
        Dim SUB_NAME As String
        Dim TITLE As String
        Dim VAL() As String
        Dim USE_OK As Integer
        Dim REMARK As String
        Dim OPTION_OK As String
    End Structure

    Public Structure _FAN_AIR_SELECT_T
        Dim 정압 As Double
        Dim 출구_MIN As Double
        Dim 출구_MAX As Double
    End Structure

    Public Structure _FANINFO_GOOD_DEATIL_DEFINE
        Dim SPEC_TITLE As String
        Dim SPEC_DESC As String
    End Structure

    ''' <summary>
    ''' Reads the cell at column ALPHABET(ALPHA) and row LINE as a number. It falls back to the
    ''' shared COMMON_ExcelApp and COMMON_mysheet objects when no application or sheet is passed.
    ''' </summary>
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As Double _
        , Optional ByVal ExcelApp_ As Object = Nothing, Optional mysheet_ As Object = Nothing)
        On Error GoTo ErrorPROC
        ALPHA = UCase(ALPHA)
        Dim ExcelApp
        If Not ExcelApp_ Is Nothing Then
            ExcelApp = ExcelApp_
        Else
            ExcelApp = COMMON_ExcelApp
        End If
        Dim mysheet
        If Not mysheet_ Is Nothing Then
            mysheet = mysheet_
        Else
            mysheet = COMMON_mysheet
        End If
        ' The value is read from ActiveCell, so the cell must be selected first, and the
        ' workbook's selection moves as a side effect.
        mysheet.Range(ALPHABET(ALPHA) & LINE).Select()
        Dim ret As String = ExcelApp.ActiveCell.VALUE
        ' An empty cell yields Nothing, which becomes 0. Thousands separators are stripped before
        ' Val, so "1,234.5" gives 1234.5.
        If ret Is Nothing Then ret = 0
        ret = ret.Replace(",", "")
        VALUE = Val(ret)
' On an error VALUE is reset to 0.
ErrorPROC:
        If Err.Number <> 0 Then
            ret = 0
            VALUE = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns the position of the letter in ALPHABET, searching from index 1. With START_0 the
    ''' result is shifted down by one. The loop never exits early, so the last matching entry wins,
    ''' and 0 is returned when nothing matches.
    ''' </summary>
    Public Function ALPHABET_NUM(ByVal ALPHA As String, Optional ByVal START_0 As Boolean = True) As Integer
        ALPHABET_NUM = 0
        ALPHA = UCase(ALPHA)
        For i As Integer = 1 To ALPHABET.GetUpperBound(0)
            If ALPHA = ALPHABET(i) Then
                If START_0 Then
                    ALPHABET_NUM = i - 1
                Else
                    ALPHABET_NUM = i
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Tests for the sheet by selecting it. A missing name raises an error that turns the result
    ''' into False, and an existing sheet is left selected.
    ''' </summary>
    Public Function EXCELL_SHEET_EXIST(ByVal ExcelApp_ As Object, ByVal SHEET_NAME As String) As Boolean
        On Error GoTo ErrorPROC
        EXCELL_SHEET_EXIST = True
        ExcelApp_.Sheets(SHEET_NAME).Select()
ErrorPROC:
        If Err.Number <> 0 Then
            EXCELL_SHEET_EXIST = False
        End If
    End Function

    Public Sub _모타금액_REC_INIT()
        Dim CMD As OleDbCommand
        Dim READER As OleDbDataReader
        Dim SELECT_STR As String
        Dim i As Integer

        ' Row count first, so the array can be sized before the second query fills indexes 0
        ' through CNT - 1.
        SELECT_STR = "SELECT count(*) as CNT " & _
            "FROM __J_COST_MOTOR_T"

        CMD = New OleDbCommand(SELECT_STR, CNN())
        READER = CMD.ExecuteReader
        If READER.Read = True Then
            If READER("CNT") > 0 Then
                ReDim _모타금액_REC(Val(READER("CNT") - 1))
            Else
                _모타금액_REC = Nothing
                READER.Close()
                Exit Sub
            End If
        End If
        READER.Close()

        ' Ordering by MAKER then HP puts each maker's option rows, which have a negative HP, ahead
        ' of its priced rows. GET_MOTOR_금액 relies on this to sum option rates before it reaches
        ' the HP match.
        SELECT_STR = "SELECT * " & _
            "FROM __J_COST_MOTOR_T " & _
            "order by MAKER, HP, KW"

        CMD = New OleDbCommand(SELECT_STR, CNN())
        READER = CMD.ExecuteReader
        Try
        i = 0
        Do Until (READER.Read = False)

            DATA_READ_DB(READER, "MAKER", _모타금액_REC(i).MAKER)
            _모타금액_REC(i).MAKER = UCase(_모타금액_REC(i).MAKER)

            DATA_READ_DB(READER, "HP", _모타금액_REC(i).HP)
            DATA_READ_DB(READER, "KW", _모타금액_REC(i).KW)

            ' COST is 4 pole rows (2P, 4P, 6P, 8P) by 3 price columns (소비자가, 공장도가, 납품가). Both
            ' arrays are allocated for every row, whichever branch fills them.
            ReDim _모타금액_REC(i).OPTION_(2)
            ReDim _모타금액_REC(i).COST(3, 2)

            ' A negative HP marks an option row whose 4P columns hold text. OPTION_(0) holds the
            ' option name (50HZ, an IP code or 방폭), OPTION_(1) holds the 방폭 type code and
            ' OPTION_(2) holds the rate added to the price multiplier.
            If _모타금액_REC(i).HP < 0 Then
                _모타금액_REC(i).IS_OPTION = True
                DATA_READ_DB(READER, "소비자가_4P", _모타금액_REC(i).OPTION_(0))
                DATA_READ_DB(READER, "공장도가_4P", _모타금액_REC(i).OPTION_(1))
                DATA_READ_DB(READER, "납품가_4P", _모타금액_REC(i).OPTION_(2))

                _모타금액_REC(i).OPTION_(0) = UCase(_모타금액_REC(i).OPTION_(0))
                _모타금액_REC(i).OPTION_(1) = UCase(_모타금액_REC(i).OPTION_(1))
                _모타금액_REC(i).OPTION_(2) = UCase(_모타금액_REC(i).OPTION_(2))

            Else
                _모타금액_REC(i).IS_OPTION = False
                DATA_READ_DB(READER, "소비자가_2P", _모타금액_REC(i).COST(0, 0))
                DATA_READ_DB(READER, "공장도가_2P", _모타금액_REC(i).COST(0, 1))
                DATA_READ_DB(READER, "납품가_2P", _모타금액_REC(i).COST(0, 2))

                DATA_READ_DB(READER, "소비자가_4P", _모타금액_REC(i).COST(1, 0))
                DATA_READ_DB(READER, "공장도가_4P", _모타금액_REC(i).COST(1, 1))
                DATA_READ_DB(READER, "납품가_4P", _모타금액_REC(i).COST(1, 2))

                DATA_READ_DB(READER, "소비자가_6P", _모타금액_REC(i).COST(2, 0))
                DATA_READ_DB(READER, "공장도가_6P", _모타금액_REC(i).COST(2, 1))
                DATA_READ_DB(READER, "납품가_6P", _모타금액_REC(i).COST(2, 2))

                DATA_READ_DB(READER, "소비자가_8P", _모타금액_REC(i).COST(3, 0))
                DATA_READ_DB(READER, "공장도가_8P", _모타금액_REC(i).COST(3, 1))
                DATA_READ_DB(READER, "납품가_8P", _모타금액_REC(i).COST(3, 2))
            End If
            i = i + 1
        Loop
        Finally
        READER.Close()
        End Try
    End Sub

    ''' <summary>
    ''' On success, returns True and sets 모터_금액(0) to the consumer price and 모터_금액(1) to the factory
    ''' price for the matching maker, HP and pole count. Both prices are multiplied by 1 plus the
    ''' rates of every applicable option row of that maker.
    ''' </summary>
    Public Function GET_MOTOR_금액(ByRef _견적서_자동검색_REC As _J_DATA_DEFINE._견적서_자동검색, _
                          ByVal MAKER As String, _
                          ByVal 모터HZ As String, _
                          ByVal 보호방식 As String) As Boolean
        On Error GoTo ErrorPROC
        GET_MOTOR_금액 = False
        ' Both prices start at 0, so a lookup that finds no HP match leaves zeros and returns
        ' False.
        ReDim _견적서_자동검색_REC.모터_금액(1)
        _견적서_자동검색_REC.모터_금액(0) = 0
        _견적서_자동검색_REC.모터_금액(1) = 0

        If _모타금액_REC Is Nothing Then
            Call _모타금액_REC_INIT()
        End If

        Dim i As Integer
        Dim 옵션단가 As Double = 1
        Dim k As Integer

        MAKER = UCase(MAKER)
        ' The match is case-insensitive because both sides are upper-cased. A maker found in no
        ' row is replaced by a fixed default maker name on the last index, so the request is still
        ' priced against that maker's rows.
        For i = 0 To _모타금액_REC.GetUpperBound(0)
            If UCase(MAKER) = _모타금액_REC(i).MAKER Then
                Exit For
            ElseIf i = _모타금액_REC.GetUpperBound(0) Then
                MAKER = "HYOSUNG"
            End If
        Next


        For i = 0 To _모타금액_REC.GetUpperBound(0)
            If UCase(MAKER) = _모타금액_REC(i).MAKER Then
                If _모타금액_REC(i).IS_OPTION Then
                    ' A 50HZ option applies when the requested frequency contains "50". Example: a
                    ' 50HZ row with rate 0.05 plus a matching IP65 row with rate 0.1 gives a
                    ' multiplier of 1.15, so a 소비자가 of 1,000,000 becomes 1,150,000.
                    If _모타금액_REC(i).OPTION_(0) = "50HZ" Then
                        If 모터HZ.Contains("50") Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        End If
                    ElseIf _모타금액_REC(i).OPTION_(0).Contains("IP") Then
                        '옵션 IP65 등록함.. , IP54 , IP56, IP66
                        If _견적서_자동검색_REC.액세서리.Contains(_모타금액_REC(i).OPTION_(0)) Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        ElseIf 보호방식.Contains(_모타금액_REC(i).OPTION_(0)) Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        End If
                    ElseIf _모타금액_REC(i).OPTION_(0).Contains("방폭") Then
                        '방폭 type으로 IF ex2 ex3 exde ex2de 등록함..
                        If _견적서_자동검색_REC.REMARK.Contains(_모타금액_REC(i).OPTION_(1)) Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        ElseIf _견적서_자동검색_REC.액세서리.Contains(_모타금액_REC(i).OPTION_(1)) Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        ElseIf _견적서_자동검색_REC.옵션.Contains(_모타금액_REC(i).OPTION_(1)) Then
                            옵션단가 = 옵션단가 + Val(_모타금액_REC(i).OPTION_(2))
                        End If
                    End If
                Else
                    If Val(_견적서_자동검색_REC.HP) = _모타금액_REC(i).HP Then
                        ' Maps POLE to a COST row: 2→0, 4→1, 6→2 and 8→3. Values outside that
                        ' range are clamped to the 2P or 8P row.
                        k = _견적서_자동검색_REC.POLE / 2 - 1
                        If k < 0 Then
                            K = 0
                        ElseIf k > 3 Then
                            k = 3
                        End If

                        _견적서_자동검색_REC.모터_금액(0) = _모타금액_REC(i).COST(k, 0) * 옵션단가
                        _견적서_자동검색_REC.모터_금액(1) = _모타금액_REC(i).COST(k, 1) * 옵션단가
                        GET_MOTOR_금액 = True
                        ' Only the first priced row with this HP is used. Because of the query
                        ' ordering, all of the maker's option rates have already been added by
                        ' this point.
                        Exit For
                    End If
                End If
            End If
        Next
' Errors are absorbed here. The function returns the result set so far, which is False with zero
' prices unless a match completed.
ErrorPROC:
        If Err.Number <> 0 Then

        End If
    End Function

    ''' <summary>
    ''' Rounds VALUE to DIGIT decimals by scaling with powers of ten. Example: 3.14159 with 2 digits
    ''' becomes 314.159, then 314, then 3.14.
    ''' </summary>
    Public Function MY_ROUND(ByVal VALUE As Double, ByVal DIGIT As Integer)
        Dim I As Integer
        MY_ROUND = VALUE
        If DIGIT >= 0 Then
            Dim strFormat As String = "0."
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
            ' Math.Round defaults to rounding halves to even, so 0.125 at 2 digits gives 12.5,
            ' then 12, then 0.12.
            VALUE = Math.Round(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
                strFormat = strFormat & "#"
            Next
            ' Passing the value through a "0.##"-style format and back through Val trims the
            ' binary residue that the repeated division can leave.
            VALUE = Val(FORMAT(VALUE, strFormat))
        Else
            ' A negative DIGIT rounds to tens, hundreds and so on. Example: 1234 with -2 becomes
            ' 12.34, then 12, then 1200.
            DIGIT = 0 - DIGIT
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Round(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If
        MY_ROUND = VALUE
    End Function

    Public Function MY_ROUND_UP(ByVal VALUE As Double, ByVal DIGIT As Integer)
        Dim I As Integer

        MY_ROUND_UP = VALUE
        If DIGIT >= 0 Then
            Dim strFormat As String = "0."
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
            ' Ceiling rounds upward. Example: 1.231 with 2 digits becomes 123.1, then 124, then
            ' 1.24, and 1201 with -2 becomes 1300.
            VALUE = Math.Ceiling(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
        Else
            DIGIT = 0 - DIGIT
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Ceiling(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If
        MY_ROUND_UP = VALUE
    End Function

    Public Function MY_ROUND_DOWN(ByVal VALUE As Double, ByVal DIGIT As Integer)
        Dim I As Integer
        MY_ROUND_DOWN = VALUE
        If DIGIT >= 0 Then
            Dim strFormat As String = "0."
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
            ' Floor moves negative values away from zero. Example: -1.25 with 1 digit becomes
            ' -12.5, then -13, then -1.3.
            VALUE = Math.Floor(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
                strFormat = strFormat & "#"
            Next
            VALUE = Val(FORMAT(VALUE, strFormat))
        Else
            DIGIT = 0 - DIGIT
            For I = 0 To DIGIT - 1
                VALUE = VALUE / 10
            Next
            VALUE = Math.Floor(VALUE)
            For I = 0 To DIGIT - 1
                VALUE = VALUE * 10
            Next
        End If
        MY_ROUND_DOWN = VALUE
    End Function

    Public Function DATE_CONVERT(ByVal ORG_DATE As String)
        ' An eight-character YYYYMMDD string becomes YYYY.MM.DD. A shorter YYMMDD string gets "20"
        ' prefixed to its two-digit year.
        If ORG_DATE.Length > 6 Then
            DATE_CONVERT = Mid(ORG_DATE, 1, 4) & "." & Mid(ORG_DATE, 5, 2) & "." & Mid(ORG_DATE, 7, 2)
        Else
            DATE_CONVERT = "20" & Mid(ORG_DATE, 1, 2) & "." & Mid(ORG_DATE, 3, 2) & "." & Mid(ORG_DATE, 5, 2)
        End If
    End Function

    ''' <summary>
    ''' Looks up MESSAGE_NAME's type and inserts one row into _E_MESSAGE_T for each user whose
    ''' MSG_&lt;type&gt; flag in _E_MESSAGE_USER_T equals 1. An unknown name sends nothing.
    ''' </summary>
    Public Sub _E_MESSAGE_T_SETTING(ByVal MESSAGE_NAME As String, ByVal DOC_NO As String, Optional ByVal REVISION_NO As String = "", Optional ByVal INSERT_MODE As Integer = 0)
        On Error GoTo ErrorPROC
        Dim PROC_NAME = "_E_MESSAGE_T_SETTING"
        Dim MSG_TYPE As String
        Dim _E_MESSAGE_USER_T As String = "_E_MESSAGE_T"
        Dim SELECT_STR As String = ""
        Dim INSERT_STR As String = ""

        Dim CMD As OleDbCommand
        Dim READER As OleDbDataReader

        Dim 발송자ID As String
        Dim 발송자명 As String

        Dim i As Integer

        Dim MESSAGE_TYPE As Integer = 0

        MSG_TYPE = ""
        i = 0
        ' _E_MESSAGE_TYPE_REC is loaded at start (the main window's Load); it is empty where no types are loaded.
        Do Until (i > _E_MESSAGE_TYPE_REC.GetUpperBound(0))
            If _E_MESSAGE_TYPE_REC(i).MESSAGE_NAME = MESSAGE_NAME Then
                ' The type number also names the flag column, so type 3 selects users with MSG_3 =
                ' 1.
                MSG_TYPE = "MSG_" & _E_MESSAGE_TYPE_REC(i).MESSAGE_TYPE
                MESSAGE_TYPE = _E_MESSAGE_TYPE_REC(i).MESSAGE_TYPE
                Exit Do
            End If
            i = i + 1
        Loop

        If MSG_TYPE = "" Then Exit Sub

        SELECT_STR = "SELECT USER_ID,USER_NAME " & _
            "FROM _E_MESSAGE_USER_T " & _
            " WHERE " & MSG_TYPE & " = 1"

        CMD = New OleDbCommand(SELECT_STR, CNN())
        READER = CMD.ExecuteReader
        Do Until (READER.Read = False)

            발송자ID = READER("USER_ID")
            발송자명 = READER("USER_NAME")

            ' INSERT_MAKE extends both strings one column at a time. After the last column they
            ' are concatenated into a single statement, and the final call differs by passing
            ' True.
            INSERT_STR = "INSERT INTO [" & _E_MESSAGE_USER_T & "] ("
            SELECT_STR = ""

            INSERT_MAKE(INSERT_STR, SELECT_STR, "DOC_NO", DOC_NO, False)
            INSERT_MAKE(INSERT_STR, SELECT_STR, "REVISION_NO", REVISION_NO, False)

            INSERT_MAKE(INSERT_STR, SELECT_STR, "MAKE_NAME", _
                USER_INFO.USER_ID, False)
            INSERT_MAKE(INSERT_STR, SELECT_STR, "USER_ID", _
                발송자ID, False)
            INSERT_MAKE(INSERT_STR, SELECT_STR, "USER_NAME", _
                발송자명, False)
            ' INSERT_MODE 1 records GUBUN as 추가 and any other value records 수정. The message text
            ' is the same in both cases.
            If INSERT_MODE = 1 Then
                INSERT_MAKE(INSERT_STR, SELECT_STR, "GUBUN", "추가", False)
                INSERT_MAKE(INSERT_STR, SELECT_STR, "MESSAGE", MESSAGE_NAME & " 확인 바랍니다.", False)
            Else
                INSERT_MAKE(INSERT_STR, SELECT_STR, "GUBUN", "수정", False)
                INSERT_MAKE(INSERT_STR, SELECT_STR, "MESSAGE", MESSAGE_NAME & " 확인 바랍니다.", False)
            End If

            ' Timestamp in yyyyMMdd-HHmm form, with each part zero-padded, so 9:05 is written as
            ' 0905.
            INSERT_MAKE(INSERT_STR, SELECT_STR, "MESSAGE_IDATE", _
                Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "-" & _
                Format(Now.Hour, "00") & Format(Now.Minute, "00"), False)

            INSERT_MAKE(INSERT_STR, SELECT_STR, "MESSAGE_TYPE", MESSAGE_TYPE, True)

            SELECT_STR = INSERT_STR & SELECT_STR
            ' The insert runs on PROJECT_CNN() while the user reader is still open on CNN().
            CMD = New OleDbCommand(SELECT_STR, PROJECT_CNN())
            CMD.ExecuteNonQuery()
        Loop
        READER.Close()
ErrorPROC:
        If Err.Number <> 0 Then
            ' On failure the reader is closed and the user is shown this routine's name. Rows
            ' already inserted for earlier users remain.
            If Not READER Is Nothing Then READER.Close()
            Call MY_MSGBOX("Error Modul Name" & vbCrLf & PROC_NAME, "", "")
        End If
    End Sub

    Public Sub SHEET_COPY(ByVal ORG_SHEET_NAME As String, ByVal COPY_SHEET_NAME As String, ByVal ExcelApp As Object, ByVal mysheet As Object, Optional ByVal FIRST_PAGE As Boolean = True)
        On Error GoTo ErrorPROC
        Dim PROC_NAME As String = "SHEET_COPY"

        ' The template sheet is copied either to the front of the workbook or just before the
        ' template itself. The copy becomes the active sheet, and it is then renamed.
        If FIRST_PAGE = True Then
            ExcelApp.Sheets(ORG_SHEET_NAME).Copy(Before:=ExcelApp.Sheets(1))    '엑셀 템플릿
        Else
            ExcelApp.Sheets(ORG_SHEET_NAME).Copy(Before:=ExcelApp.Sheets(ORG_SHEET_NAME))    '엑셀 템플릿
        End If
        mysheet = ExcelApp.ActiveSheet
        mysheet.Name = COPY_SHEET_NAME
ErrorPROC:
        If Err.Number <> 0 Then
            ' This error code gets a message asking the user to leave Excel's cell edit mode and
            ' retry. Any other error shows the routine name.
            If Err.Number = -2147418111 Then
                Call MY_MSGBOX("엑셀의 셀 편집상태를 해제하시고 재시도하세요.", "", "")
            Else
                Call MY_MSGBOX("Error Modul Name" & vbCrLf & PROC_NAME, "", "")
            End If
        End If
    End Sub
    Public Sub CELL_MERGE(ByVal COL As String, ByVal LINE As Integer, _
                                ByVal COL1 As String, ByVal LINE1 As Integer, _
                                ByVal ExcelApp As Object, ByVal mysheet As Object, _
                                Optional ByVal BOLD As Boolean = False, _
                                Optional ByVal CENTER As Boolean = False)
        ' The address is built as COL & LINE : COL1 & LINE1, for example "A1:C2". Formatting and
        ' merging then act on the current selection.
        ExcelApp.Range(COL & LINE & ":" & COL1 & LINE1).Select()
        Dim ob
        ob = ExcelApp.Selection
        If CENTER Then
            ob.HorizontalAlignment = xlCenter
        Else
            ob.HorizontalAlignment = xlLeft
        End If
        ob.VerticalAlignment = xlCenter
        ob = Nothing
        ' Alignment is set before the merge; bold is applied afterwards, only when BOLD is True.
        ExcelApp.Selection.Merge()
        If BOLD = True Then
            ExcelApp.Selection.Font.Bold = True
        End If
    End Sub
End Module
End Namespace
