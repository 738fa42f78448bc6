' Loads fan catalog and lookup tables from the database into module-level arrays that the rest of
' the program reads. Each of the four loaders runs a COUNT query to size its array and then a
' SELECT with the same filter to fill it, so the two WHERE clauses must stay in step or rows will
' overflow or be left empty. _FAN_INFO_REC_INIT loads the main fan list and then chains into the
' air-select, extra-fan-info and other table loaders, so its error handler also reports their
' failures. FAN_AIR_SELECT_ answers pressure lookups from FAN_AIR_SELECT_REC, which must be loaded
' first and hold at least one row.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports _GsDesign._GS_DATA_Define
Imports _GS_Tooltab.tooltab
Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    ''' <summary>
    ''' Other-maker fans, one entry per USE_OK = 1 row, filled by ETC_FAN_DATA_INIT in the order the
    ''' database returns them.
    ''' </summary>
    Public _J_ETC_FAN_REC() As _J_ETC_FAN_T
    ''' <summary>
    ''' Main fan catalog filled by _FAN_INFO_REC_INIT in DISP_SEQ order; its filter on USE_OK
    ''' depends on AlvaVanUser.
    ''' </summary>
    Public _FAN_INFO_REC() As _FAN_INFO
    ''' <summary>
    ''' Extra per-fan models filled by FAN_FANInfo_ETC_REC_INIT, grouped by FanNo and ordered by
    ''' Seq_No within each fan.
    ''' </summary>
    Public _FAN_INFO_ETC_REC() As _FAN_INFO_ETC
    ''' <summary>
    ''' Pressure-to-outlet table sorted by ascending 정압, filled by FAN_AIR_SELECT_REC_INIT and
    ''' searched by FAN_AIR_SELECT_.
    ''' </summary>
    Public FAN_AIR_SELECT_REC() As _FAN_AIR_SELECT_T
    Public Sub ETC_FAN_DATA_INIT()
        On Error GoTo ERROR_RTN
        Dim READER As OleDbDataReader
        Dim I As Integer, J As Integer
        Dim SQL As String
        Dim oledbcomm As OleDbCommand

        SQL = "SELECT COUNT(*) AS CNT FROM _J_ETC_FAN_T WHERE [USE_OK] = 1 "
        oledbcomm = New OleDbCommand(SQL, CNN())
        ' The other-maker fan table is read from CNN() or HOME_CON depending on AlvaVanUser. The
        ' other loaders always use CNN().
        If AlvaVanUser Then
            oledbcomm = New OleDbCommand(SQL, CNN())
        Else
            oledbcomm = New OleDbCommand(SQL, HOME_CON)
        End If

        READER = oledbcomm.ExecuteReader

        ' A count of zero gives ReDim(-1), an empty array, and the fill loop below then runs no
        ' times.
        If READER.Read Then ReDim _J_ETC_FAN_REC(READER("CNT") - 1)
        READER.Close()
        I = 0
        SQL = "SELECT * FROM _J_ETC_FAN_T WHERE [USE_OK] = 1 "


        If AlvaVanUser Then
            oledbcomm = New OleDbCommand(SQL, CNN())
        Else
            oledbcomm = New OleDbCommand(SQL, HOME_CON)
        End If

        READER = oledbcomm.ExecuteReader
        Do While READER.Read
            ' Null columns become the string "0" (or "" in other loaders), which is converted to
            ' the field's type on assignment. IIf evaluates both branches, so READER(column) is
            ' read even when it is null.
            _J_ETC_FAN_REC(I).MAKER = VB.IIf(TypeOf (READER("MAKER")) Is System.DBNull, "0", READER("MAKER"))
            _J_ETC_FAN_REC(I).MODEL = VB.IIf(TypeOf (READER("MODEL")) Is System.DBNull, "0", READER("MODEL"))

            _J_ETC_FAN_REC(I).CMM = VB.IIf(TypeOf (READER("CMM")) Is System.DBNull, "0", READER("CMM"))
            _J_ETC_FAN_REC(I).CMH = VB.IIf(TypeOf (READER("CMH")) Is System.DBNull, "0", READER("CMH"))
            ' Only one airflow unit needs to be stored: CMH 1200 with CMM 0 gives CMM 20; CMM 20
            ' with CMH 0 gives CMH 1200. If both are zero both stay zero, and if both are set
            ' neither is touched.
            If _J_ETC_FAN_REC(I).CMM = 0 Then
                _J_ETC_FAN_REC(I).CMM = _J_ETC_FAN_REC(I).CMH / 60
            ElseIf _J_ETC_FAN_REC(I).CMH = 0 Then
                _J_ETC_FAN_REC(I).CMH = _J_ETC_FAN_REC(I).CMM * 60
            End If

            _J_ETC_FAN_REC(I).견적단가 = VB.IIf(TypeOf (READER("견적단가")) Is System.DBNull, "0", READER("견적단가"))
            _J_ETC_FAN_REC(I).매입단가 = VB.IIf(TypeOf (READER("매입단가")) Is System.DBNull, "0", READER("매입단가"))
            _J_ETC_FAN_REC(I).실행단가 = VB.IIf(TypeOf (READER("실행단가")) Is System.DBNull, "0", READER("실행단가"))
            _J_ETC_FAN_REC(I).재질 = VB.IIf(TypeOf (READER("MATERIAL")) Is System.DBNull, "0", READER("MATERIAL"))
            _J_ETC_FAN_REC(I).MMAQ = VB.IIf(TypeOf (READER("MMAQ")) Is System.DBNull, "0", READER("MMAQ"))
            _J_ETC_FAN_REC(I).DB = VB.IIf(TypeOf (READER("DB")) Is System.DBNull, "0", READER("DB"))
            _J_ETC_FAN_REC(I).RPM = VB.IIf(TypeOf (READER("RPM")) Is System.DBNull, "0", READER("RPM"))
            _J_ETC_FAN_REC(I).VOLT = VB.IIf(TypeOf (READER("VOLT")) Is System.DBNull, "0", READER("VOLT"))
            _J_ETC_FAN_REC(I).HZ = VB.IIf(TypeOf (READER("HZ")) Is System.DBNull, "0", READER("HZ"))
            _J_ETC_FAN_REC(I).POLE = VB.IIf(TypeOf (READER("POLE")) Is System.DBNull, "0", READER("POLE"))
            _J_ETC_FAN_REC(I).WEIGHT = VB.IIf(TypeOf (READER("WEIGHT")) Is System.DBNull, "0", READER("WEIGHT"))
            _J_ETC_FAN_REC(I).WATT = VB.IIf(TypeOf (READER("WATT")) Is System.DBNull, "0", READER("WATT"))
            _J_ETC_FAN_REC(I).AMPHERE = VB.IIf(TypeOf (READER("AMPHERE")) Is System.DBNull, "0", READER("AMPHERE"))
            _J_ETC_FAN_REC(I).DIA = VB.IIf(TypeOf (READER("DIA")) Is System.DBNull, "0", READER("DIA"))
            _J_ETC_FAN_REC(I).WIDTH = VB.IIf(TypeOf (READER("WIDTH")) Is System.DBNull, "0", READER("WIDTH"))
            _J_ETC_FAN_REC(I).HEIGHT = VB.IIf(TypeOf (READER("HEIGHT")) Is System.DBNull, "0", READER("HEIGHT"))
            ' 21 slots, filled from columns VAL0 through VAL20; a missing column raises an error
            ' that jumps to ERROR_RTN and leaves later rows unfilled.
            ReDim _J_ETC_FAN_REC(I).VAL(20)
            For J = 0 To 20
                _J_ETC_FAN_REC(I).VAL(J) = VB.IIf(TypeOf (READER("VAL" & J)) Is System.DBNull, "0", READER("VAL" & J))
            Next J
            I = I + 1
        Loop
        READER.Close()

' Reached both by falling through after a normal load, when Err.Number is 0 and nothing is shown,
' and by an error jump, when the reader may still be open.
ERROR_RTN:
        If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", vbOKOnly, "ETC_FAN_DATA_INIT")
        End If
    End Sub
    Public Sub FAN_AIR_SELECT_REC_INIT()
        Dim READER As OleDbDataReader
        Dim SQL As String
        Dim I As Integer
        Dim oledbcomm As OleDbCommand

        SQL = "SELECT COUNT(*) AS CNT FROM FAN_AIR_SELECT_T "
        ' Lets the UI process pending messages before the query so the window stays responsive
        ' during startup loading.
        Call System.Windows.Forms.Application.DoEvents()
        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        ' COUNT(*) returns a single row, so this loop sizes the array once.
        Do While READER.Read
            ReDim FAN_AIR_SELECT_REC(READER("CNT") - 1)
        Loop
        READER.Close()


        ' FAN_AIR_SELECT_ stops at the first row above the pressure, so it relies on rows arriving
        ' in ascending 정압 order. This query sorts by 정압.
        SQL = "SELECT * FROM FAN_AIR_SELECT_T ORDER BY [정압] "
        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        I = 0
        ' Finally closes the reader even if a row fails, but the exception still goes to the
        ' caller; when called from _FAN_INFO_REC_INIT it lands in that handler.
        Try
            Do While READER.Read
                FAN_AIR_SELECT_REC(I).정압 = READER("정압")
                FAN_AIR_SELECT_REC(I).출구_MIN = READER("출구_MIN")
                FAN_AIR_SELECT_REC(I).출구_MAX = READER("출구_MAX")
                I = I + 1
            Loop
        Finally
            READER.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns in 출구_MIN_MAX the outlet min, max and their midpoint for a pressure. Starting from
    ''' row 0, each row overwrites the result, and the loop stops at the first row whose 정압 is
    ''' strictly greater than the input. With rows at 50, 100 and 150 an input of 80 yields the 100
    ''' row, an input of exactly 100 yields the 150 row, and an input of 200 falls through to the
    ''' last row. Min 200 and max 400 give a midpoint of 300.
    ''' </summary>
    Public Sub FAN_AIR_SELECT_(ByVal 정압 As Double, ByRef 출구_MIN_MAX() As Double)
        ' The output array is always reallocated to three slots, so any array the caller passes in
        ' is replaced.
        ReDim 출구_MIN_MAX(2)
        출구_MIN_MAX(0) = FAN_AIR_SELECT_REC(0).출구_MIN
        출구_MIN_MAX(1) = FAN_AIR_SELECT_REC(0).출구_MAX
        출구_MIN_MAX(2) = (출구_MIN_MAX(0) + 출구_MIN_MAX(1)) / 2
        Dim J As Integer
        For J = 0 To FAN_AIR_SELECT_REC.GetUpperBound(0)
            출구_MIN_MAX(0) = FAN_AIR_SELECT_REC(J).출구_MIN
            출구_MIN_MAX(1) = FAN_AIR_SELECT_REC(J).출구_MAX
            출구_MIN_MAX(2) = (출구_MIN_MAX(0) + 출구_MIN_MAX(1)) / 2
            If 정압 < FAN_AIR_SELECT_REC(J).정압 Then
                Exit For
            End If
        Next J
    End Sub

    Public Sub _FAN_INFO_REC_INIT()

        On Error GoTo ERROR_RTN
        Dim READER As OleDbDataReader
        Dim SQL As String
        Dim I As Integer, K As Integer
        Dim s공조용표준단가 As String
        Dim S() As String
        Dim oledbcomm As OleDbCommand
        SQL = "SELECT COUNT(*) AS CNT FROM FANInfo WHERE USE_OK = 1"
        ' AlvaVanUser widens the catalog to every row with USE_OK at or above zero instead of only
        ' USE_OK = 1. The SELECT below applies the same switch so the row count matches the array
        ' size.
        If AlvaVanUser Then SQL = "SELECT COUNT(*) AS CNT FROM FANInfo WHERE USE_OK >= 0"
        Call System.Windows.Forms.Application.DoEvents()
        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        Do While READER.Read
            ReDim _FAN_INFO_REC(READER("CNT") - 1)
        Loop
        READER.Close()
        SQL = "SELECT * FROM FANInfo WHERE USE_OK = 1 order by DISP_SEQ"

        If AlvaVanUser Then
            SQL = "SELECT * FROM FANInfo WHERE USE_OK >= 0  order by DISP_SEQ"
        End If
        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        I = 0
        K = 0
        Do While READER.Read
            ' DATA_READ_DB fills the field passed ByRef from the named column.
            Call DATA_READ_DB(READER, "DISP_SEQ", _FAN_INFO_REC(I).DISP_SEQ)
            Call DATA_READ_DB(READER, "FanID", _FAN_INFO_REC(I).FanID)
            Call DATA_READ_DB(READER, "FanNo", _FAN_INFO_REC(I).FanNo)
            Call DATA_READ_DB(READER, "FanInitial", _FAN_INFO_REC(I).FanInitial)
            Call DATA_READ_DB(READER, "FanName", _FAN_INFO_REC(I).FanName)
            Call DATA_READ_DB(READER, "FanDNo", _FAN_INFO_REC(I).FanDNo)
            Call DATA_READ_DB(READER, "FanImageNo", _FAN_INFO_REC(I).FanImageNo)
            Call DATA_READ_DB(READER, "FanImageNo_Direct", _FAN_INFO_REC(I).FanImageNo_Direct)
            Call DATA_READ_DB(READER, "FanDName", _FAN_INFO_REC(I).FanDName)
            Call DATA_READ_DB(READER, "Fan_HNAME", _FAN_INFO_REC(I).FanHNAME)
            Call DATA_READ_DB(READER, "Fan_DType", _FAN_INFO_REC(I).Fan_DType)
            Call DATA_READ_DB(READER, "FanAsmGrp", _FAN_INFO_REC(I).FanAsmGrp)
            Call DATA_READ_DB(READER, "FanAsmNo", _FAN_INFO_REC(I).FanAsmNo)
            Call DATA_READ_DB(READER, "FanAsmName", _FAN_INFO_REC(I).FanAsmName)
            Call DATA_READ_DB(READER, "ShaftNo", _FAN_INFO_REC(I).ShaftNo)
            Call DATA_READ_DB(READER, "USE_OK", _FAN_INFO_REC(I).USE_OK)
            Call DATA_READ_DB(READER, "Fan_Select", _FAN_INFO_REC(I).Fan_Select)
            Call DATA_READ_DB(READER, "ImageName", _FAN_INFO_REC(I).Image_name)
            Call DATA_READ_DB(READER, "imageNo", _FAN_INFO_REC(I).imageNo)
            Call DATA_READ_DB(READER, "tooltip", _FAN_INFO_REC(I).tooltip)
            Call DATA_READ_DB(READER, "MOTOR", _FAN_INFO_REC(I).MOTOR)
            Call DATA_READ_DB(READER, "TOCHUL", _FAN_INFO_REC(I).TOCHUL)
            Call DATA_READ_DB(READER, "CASING", _FAN_INFO_REC(I).Casing)
            Call DATA_READ_DB(READER, "WHEEL", _FAN_INFO_REC(I).WHEEL)
            Call DATA_READ_DB(READER, "FanDName_dft", _FAN_INFO_REC(I).FanDName_dft)
            Call DATA_READ_DB(READER, "FanAsmName_dft", _FAN_INFO_REC(I).FanAsmName_dft)
            Call DATA_READ_DB(READER, "FanImage_Name", _FAN_INFO_REC(I).FanImage_Name)
            Call DATA_READ_DB(READER, "OPTION_NO", _FAN_INFO_REC(I).OPTION_NO)

            ' "공조용표준단가, 건설용표준단가,옵션표준단가, DATA_SHEET_TYPE,DFT_CMM, DFT_MMAQ
            Call DATA_READ_DB(READER, "공조용표준단가", s공조용표준단가)
            If s공조용표준단가 = "" Then
                ReDim _FAN_INFO_REC(I).공조용표준단가(0)
                _FAN_INFO_REC(I).공조용표준단가(0) = ""
            Else
                S = s공조용표준단가.Split(",")
                ReDim _FAN_INFO_REC(I).공조용표준단가(S.GetUpperBound(0))
                For K = 0 To S.GetUpperBound(0)
                    _FAN_INFO_REC(I).공조용표준단가(K) = "" : _FAN_INFO_REC(I).공조용표준단가(K) = S(K)
                Next
            End If
            Call DATA_READ_DB(READER, "건설용표준단가", s공조용표준단가)
            If s공조용표준단가 = "" Then
                ReDim _FAN_INFO_REC(I).건설용표준단가(0)
                _FAN_INFO_REC(I).건설용표준단가(0) = ""
            Else
                S = s공조용표준단가.Split(",")
                ReDim _FAN_INFO_REC(I).건설용표준단가(S.GetUpperBound(0))
                For K = 0 To S.GetUpperBound(0)
                    _FAN_INFO_REC(I).건설용표준단가(K) = "" : _FAN_INFO_REC(I).건설용표준단가(K) = S(K)
                Next
            End If
            Call DATA_READ_DB(READER, "옵션표준단가", s공조용표준단가)
            If s공조용표준단가 = "" Then
                ReDim _FAN_INFO_REC(I).옵션표준단가(0)
                _FAN_INFO_REC(I).옵션표준단가(0) = ""
            Else

                S = s공조용표준단가.Split(",")
                ReDim _FAN_INFO_REC(I).옵션표준단가(S.GetUpperBound(0))
                For K = 0 To S.GetUpperBound(0)
                    _FAN_INFO_REC(I).옵션표준단가(K) = "" : _FAN_INFO_REC(I).옵션표준단가(K) = S(K)
                Next

            End If

            Call DATA_READ_DB(READER, "DATA_SHEET_TYPE", _FAN_INFO_REC(I).DATA_SHEET_TYPE)
            Call DATA_READ_DB(READER, "DFT_CMM", _FAN_INFO_REC(I).DFT_CMM)
            Call DATA_READ_DB(READER, "DFT_MMAQ", _FAN_INFO_REC(I).DFT_MMAQ)
            I = I + 1
        Loop
        READER.Close()
        ''송풍기 선정표에서 사용하는 데이터 INIT
        Call FAN_AIR_SELECT_REC_INIT()
        ' Errors raised in these called loaders have no handler of their own here, so they surface
        ' at this routine's ERROR_RTN and are reported under its title.
        Call FAN_FANInfo_ETC_REC_INIT()
        Call _송풍기_회전_REC_INIT()

        Call _CODE_T_REC_INIT_READ(False)


ERROR_RTN:
        ' READER here is only this routine's last reader; the called loaders close their own.
        If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()
        If Err.Number <> 0 Then
            MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "", "_FAN_INFO_REC_INIT error")
        End If
    End Sub
    ''' <summary>
    ''' Loads the extra per-fan model rows with USE_OK = 1. It uses the same count-then-fill pattern
    ''' and has no error handler of its own. When it is called from _FAN_INFO_REC_INIT, an error
    ''' goes to that caller's message box.
    ''' </summary>
    Public Sub FAN_FANInfo_ETC_REC_INIT()
        Dim READER As OleDbDataReader
        Dim SQL As String
        Dim I As Integer
        Dim oledbcomm As OleDbCommand
        SQL = "SELECT COUNT(*) AS CNT FROM FANInfo_ETC WHERE USE_OK = 1"
        Call System.Windows.Forms.Application.DoEvents()
        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        Do While READER.Read
            ReDim _FAN_INFO_ETC_REC(READER("CNT") - 1)
        Loop
        READER.Close()
        ' The ORDER BY keeps all rows of one FanNo together in Seq_No order, so lookups by fan see
        ' its models in sequence.
        SQL = "SELECT * FROM FANInfo_ETC WHERE USE_OK = 1 order by FanNo, Seq_No"

        oledbcomm = New OleDbCommand(SQL, CNN())
        READER = oledbcomm.ExecuteReader

        I = 0
        Do While READER.Read
            ' Null text columns such as Model_Name, Description and the motor fields default to
            ' "". Null counts and prices default to "0".
            _FAN_INFO_ETC_REC(I).FanNo = VB.IIf(TypeOf (READER("FanNo")) Is System.DBNull, "0", READER("FanNo"))
            _FAN_INFO_ETC_REC(I).Seq_No = VB.IIf(TypeOf (READER("Seq_No")) Is System.DBNull, "0", READER("Seq_No"))
            _FAN_INFO_ETC_REC(I).Model_Name = VB.IIf(TypeOf (READER("Model_Name")) Is System.DBNull, "", READER("Model_Name"))
            _FAN_INFO_ETC_REC(I).CMM = VB.IIf(TypeOf (READER("CMM")) Is System.DBNull, "0", READER("CMM"))
            _FAN_INFO_ETC_REC(I).Description = VB.IIf(TypeOf (READER("Description")) Is System.DBNull, "", READER("Description"))
            _FAN_INFO_ETC_REC(I).DATA_SHEET = VB.IIf(TypeOf (READER("DATA_SHEET")) Is System.DBNull, "", READER("DATA_SHEET"))
            _FAN_INFO_ETC_REC(I).구입가격 = VB.IIf(TypeOf (READER("구입가격")) Is System.DBNull, "0", READER("구입가격"))
            _FAN_INFO_ETC_REC(I).판매가격 = VB.IIf(TypeOf (READER("판매가격")) Is System.DBNull, "0", READER("판매가격"))
            _FAN_INFO_ETC_REC(I).옵션구입가격 = VB.IIf(TypeOf (READER("옵션구입가격")) Is System.DBNull, "0", READER("옵션구입가격"))
            _FAN_INFO_ETC_REC(I).옵션판매가격 = VB.IIf(TypeOf (READER("옵션판매가격")) Is System.DBNull, "0", READER("옵션판매가격"))
            _FAN_INFO_ETC_REC(I).MODEL_DFT = VB.IIf(TypeOf (READER("MODEL_DFT")) Is System.DBNull, "0", READER("MODEL_DFT"))
            _FAN_INFO_ETC_REC(I).MMAQ = VB.IIf(TypeOf (READER("MMAQ")) Is System.DBNull, "", READER("MMAQ"))
            _FAN_INFO_ETC_REC(I).DB = VB.IIf(TypeOf (READER("DB")) Is System.DBNull, "", READER("DB"))
            _FAN_INFO_ETC_REC(I).RPM = VB.IIf(TypeOf (READER("RPM")) Is System.DBNull, "", READER("RPM"))
            _FAN_INFO_ETC_REC(I).VOLT = VB.IIf(TypeOf (READER("VOLT")) Is System.DBNull, "", READER("VOLT"))
            _FAN_INFO_ETC_REC(I).HZ = VB.IIf(TypeOf (READER("HZ")) Is System.DBNull, "", READER("HZ"))
            _FAN_INFO_ETC_REC(I).POLE = VB.IIf(TypeOf (READER("POLE")) Is System.DBNull, "", READER("POLE"))
            _FAN_INFO_ETC_REC(I).WATT = VB.IIf(TypeOf (READER("WATT")) Is System.DBNull, "", READER("WATT"))

            I = I + 1
        Loop
        READER.Close()
    End Sub
End Module
End Namespace
