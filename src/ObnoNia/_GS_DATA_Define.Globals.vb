' Holds the program's shared state: database connections, file and server names, Excel constants
' for late-bound calls, lookup tables and working records, plus four helpers. Alvavan_CHK asks
' HOST_IP for the server address and, on a match, maps drives through MapDrive_Drive before
' settling App_Path. The three image and message folder paths are built from App_Path at
' initialization, so running Alvavan_CHK afterwards leaves them on the startup folder.
' _GS_DATA_DAT_READ reads a date row through __Db_Process_ and closes and clears MY_CON
' afterwards, so later users of MY_CON must open it again.
Imports System.Data.OleDb
Imports ICSharpCode
'2015-04-21 '2015-06-14 2020-12-02
Namespace ObnoNia
Partial Module _GS_DATA_Define
    Public INTERNET_CONNECT As Boolean = False
    Public AlvaVanUserVer As String = "20120216"
    Public PGVERSION_PRINT As String = "150410"
    Public UPLOAD_FTP As String = "/DORRIVIO/STD_DWG/"
    Public DB_FILE_NAME As String = "W:\AlvavanFan\GS_DB.DAT"
    Public PJ_FILE_NAME As String = "W:\AlvavanFan\GS_DB.DAT"
    Public USER_VERSION As String
    Public STD_FILE_NAME As String
    Public USER_TABLE_NAME() As String
    Public MY_CON_고정 As OleDbConnection
    Public MY_CON_IN As OleDbConnection
    Public MY_CON As OleDbConnection
    Public MY_CON_IDC As OleDbConnection
    Public MY_CON_IDC_USER As OleDbConnection
    Public PJ_CON As OleDbConnection
    Public GS_DATA_VER As String
    Public GS_DATA_DOWN_LOAD As Boolean
    Public HOME_CON As OleDbConnection
    Public HOME_CON_CONNECTION As Boolean = False
    Public DB_SERVER As String = "203.0.113.10"
    Public 내부서버 As String = "192.168.0.105"
    Public 외부서버 As String = "203.0.113.10"
    Public 스카이서버 As String = "portal.example"
    Public 서버접속 As String = "dbhost.example"
    Public FTP_IN_SITE As String = "203.0.113.10"
    Public FTP_IN_USER As String = "ftp_account"
    Public FTP_IN_PW As String = "FTP_IN_PASSWORD_PLACEHOLDER"
    Public cnn_UP As OleDbConnection
    Public MAIL_ADDRESS_UPDATE() As String
    Public MAIL_ADDRESS_STD_DWG() As String
    Public COMMON_ExcelApp As Object
    Public COMMON_xlBook As Object
    Public COMMON_mysheet As Object
    ''' <summary>
    ''' Index 0 is empty, so a 1-based column number maps straight to its Excel letters: ALPHABET(1)
    ''' is "A", ALPHABET(27) is "AA", and the last index, 208, is "GZ".
    ''' </summary>
    Public ALPHABET() As String = {"", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", _
        "AA", "AB", "AC", "AD", "AE", "AF", "AG", "AH", "AI", "AJ", "AK", "AL", "AM", "AN", "AO", "AP", "AQ", "AR", "AS", "AT", "AU", "AV", "AW", "AX", "AY", "AZ", _
        "BA", "BB", "BC", "BD", "BE", "BF", "BG", "BH", "BI", "BJ", "BK", "BL", "BM", "BN", "BO", "BP", "BQ", "BR", "BS", "BT", "BU", "BV", "BW", "BX", "BY", "BZ", _
        "CA", "CB", "CC", "CD", "CE", "CF", "CG", "CH", "CI", "CJ", "CK", "CL", "CM", "CN", "CO", "CP", "CQ", "CR", "CS", "CT", "CU", "CV", "CW", "CX", "CY", "CZ", _
        "DA", "DB", "DC", "DD", "DE", "DF", "DG", "DH", "DI", "DJ", "DK", "DL", "DM", "DN", "DO", "DP", "DQ", "DR", "DS", "DT", "DU", "DV", "DW", "DX", "DY", "DZ", _
        "EA", "EB", "EC", "ED", "EE", "EF", "EG", "EH", "EI", "EJ", "EK", "EL", "EM", "EN", "EO", "EP", "EQ", "ER", "ES", "ET", "EU", "EV", "EW", "EX", "EY", "EZ", _
        "FA", "FB", "FC", "FD", "FE", "FF", "FG", "FH", "FI", "FJ", "FK", "FL", "FM", "FN", "FO", "FP", "FQ", "FR", "FS", "FT", "FU", "FV", "FW", "FX", "FY", "FZ", _
        "GA", "GB", "GC", "GD", "GE", "GF", "GG", "GH", "GI", "GJ", "GK", "GL", "GM", "GN", "GO", "GP", "GQ", "GR", "GS", "GT", "GU", "GV", "GW", "GX", "GY", "GZ"}
    ''' <summary>
    ''' Both values are computed once, when the module is first initialized, not on each read.
    ''' </summary>
    Public MY_MAC_ADDR As String = GET_장치(True)
    Public MY_PC_NAME As String = System.Net.Dns.GetHostName()
    ''' <summary>
    ''' These numbers match Excel's own enumeration values, so calls on the Object-typed Excel
    ''' references can use them without an interop reference.
    ''' </summary>
    Public xlNone As Object = -4142
    Public xlUnderlineStyleNone As Object = -4142
    Public xlAutomatic As Object = -4105
    Public xlDiagonalUp As Object = 6
    Public xlDiagonalDown As Object = 5
    Public xlEdgeLeft As Object = 7
    Public xlContinuous As Object = 1
    Public xlThin As Object = 2
    Public xlEdgeTop As Object = 8
    Public xlEdgeBottom As Object = 9
    Public xlDouble As Object = -4119
    Public xlEdgeRight As Object = 10
    Public xlInsideVertical As Object = 11
    Public xlInsideHorizontal As Object = 12
    Public xlThick As Object = 4
    Public xlHairline As Object = 1
    Public xlSolid As Object = 1
    Public xlBottom As Integer = -4107
    Public xlLeft As Integer = -4131
    Public xlUp As Integer = -4162
    Public xlCenter As Object = -4108
    Public xlContext As Object = -5002
    Public msoFalse As Object = 0
    Public msoScaleFromTopLeft As Object = 0
    Public Application_Dir As String = System.Windows.Forms.Application.StartupPath
    Public App_Path As String = System.Windows.Forms.Application.StartupPath
    ''' <summary>
    ''' These three paths are built once from the startup folder; a later change to App_Path in
    ''' Alvavan_CHK does not alter them.
    ''' </summary>
    Public APP_PATH_MSG_IMAGE As String = App_Path & "\MSGIMAGE"
    Public APP_PATH_FAN_IMAGE As String = App_Path & "\FANIMAGE"
    Public APP_PATH_MSG_FILE As String = App_Path & "\MSGFILE"
    Public AUTODWG As Boolean = False
    Public AUTODWG_USER As Boolean = False
    Public MAIN_FORM_BACKCOLOR As String = "None"
    Public MAIN_FORM_BACKCOLOR_COLOR As Color
    Public FTPSITE As String
    Public FTPFDIR() As String
    Public FTPDIRCNT As String
    Public UPDATE_DWGNO As Integer
    Public FTP_USER As String
    Public FTP_PW As String = "FTP_PASSWORD_PLACEHOLDER"
    Public PROGRAMTYPE As String = "본사용"
    Public SelectedModelIndex_OPEN As Integer
    Public SelectedModeIMAGE As String = ""
    Public Upgrade_DAT As String
    Public Upgrade_Image As String
    Public Upgrade_FILENO As String
    Public Upgrade_DOWN_FILENO(50) As String
    Public Upgrade_DOWN_FILEDATE(50) As String
    Public Upgrade_FILEMAX As Integer
    Public ADVER_STRING As String = "  "
    Public INTRO_CNT As Integer
    Public INTRO_FILE_NAME() As String
    Public INTRO_FILE_DATE() As String
    Public Ugrade_OK As Boolean
    Public DWG_FILE_MAX As Integer
    Public License_Key_Str As String
    Public License_Key_DB As String
    Public Device_No As String
    Public COMAPNY_PRINT As Boolean
    Public COMAPNY_PRINT_TEXT As String = ""
    ''' <summary>
    ''' New String(10, 1) gives 11 rows of 2 columns.
    ''' </summary>
    Public 방진업체명(,) As String = New String(10, 1) {}
    Public 방진업체명_선택 As String
    Public 유무상구분코드(1) As String
    Public PRT_result As Printing.PrinterSettings
    Public FAN_TYPE_STRING() As String = {"AIR FOIL", "SIROCCO", "TURBO", "PLENUM", "TURBO BLOWER", "DUCT IN LINE", "MIXED BLOWER"}
    '
    Public TOCHUL_STR() As String = {"CCW90", "CW90", "CW270", "CCW270", "CW360", "CCW360", "CCW180", "CW180", "CCW135", "CW135", "CW315", "CCW315", "CCW45", "CW45", "CW225", "CCW225"}
    ''' <summary>
    ''' Each row pairs a display label with its status code as a string, "0" through "4".
    ''' </summary>
    Public Combo_Set(,) As String = {{"출고대장입력", "0"}, {"작업지시", "1"}, {"작업완료", "2"}, {"출고", "3"}, {"제작보류", "4"}}
    Public INET_CONNECT As Boolean = False
    Public HELP_() As _HELP_MASTER_
    Public _푸리_REC() As _푸리
    Public _ERPCODE_REC() As _ERPCODE
    Public Direct_FanRec() As Direct_FanInfo
    Public SearchData(20) As 검색정보
    Public TOLLALANCE_CONSTANT() As Double = {0.058398, -0.404055, 2.249039, -6.227258, 9.03796, -6.527091, 1.854642}
    Public 자동생성도면 As _자동생성도면
    Public 도면내용변환내용 As _도면내용변환내용
    Public ISOINFO As _IsoInfo
    Public MODELINFO As _ModelInfo
    Public SoundArray(3, 19) As Double
    Public TypePulleyWidth(2, 20) As Double
    Public TypePulleyHeight(2, 43) As Double
    Public RecCount As Integer = 0
    Public TestSheet As _TestSheetInfo
    Public TestSheet_History As _TestSheetInfo_History
    Public GraphSheet As _Graph_SheetInfo
    Public GraphSheetSys As _GraphSys_SheetInfo
    Public PRE_PROJECTINFO As _ProjectInfo
    Public PRE_RESULTINFO As _ResultInfo
    Public PRE_BASICINFO As _BasicInfo
    Public NO_INTERNET As Boolean = False
    Public WORK_ITEM_T_REC() As WORK_ITEM_T_RECORD
    Public WORK_STOCK_T_REC() As WORK_STOCK_T_RECORD
    Public WORK_ITEM_CODE_T_REC() As WORK_ITEM_CODE_T_RECORD
    Public _담당자별_일정_REC As _담당자별_일정
    Public _부서명부_REC As _부서명부

    ''' <summary>
    ''' Returns the first resolved address but prefers the second when only the second starts with
    ''' 192; Val reads up to the second dot, so Int keeps just the leading number. A name that fails
    ''' to resolve, or resolves to nothing so that IP_ADDR(0) throws, yields "".
    ''' </summary>
    Public Function HOST_IP(ByVal HOST_NAME As String) As String
        On Error GoTo ERR_RTN
        HOST_IP = ""
        Dim IP_ADDR() As System.Net.IPAddress = System.Net.Dns.GetHostAddresses(HOST_NAME)
        HOST_IP = IP_ADDR(0).ToString()
        If Int(Val(IP_ADDR(0).ToString())) = 192 Then
            HOST_IP = IP_ADDR(0).ToString()
        ElseIf IP_ADDR.Length > 1 AndAlso Int(Val(IP_ADDR(1).ToString())) = 192 Then
            HOST_IP = IP_ADDR(1).ToString()
        End If
' Normal flow also falls through this label, so only a raised error clears the result.
ERR_RTN:
        If Err.Number <> 0 Then
            HOST_IP = ""
        End If
    End Function

    ''' <summary>
    ''' Points App_Path at W:\AlvavanFan; drives are mapped only when Alvavan_server resolves to
    ''' 192.168.0.105. Errors are ignored and leave App_Path as set so far.
    ''' </summary>
    Public Sub Alvavan_CHK()
        On Error GoTo ERR_RTN
        ' Starting again from the startup folder keeps a repeated call from carrying over an
        ' earlier W: setting.
        App_Path = System.Windows.Forms.Application.StartupPath
        Dim SERVER_IP As String = HOST_IP("Alvavan_server")
        If SERVER_IP = "192.168.0.105" Then
            ' The Z mapping result is not checked; only the W mapping decides App_Path.
            MapDrive_Drive("\\Fileserver\alvavan", "Z", "alvavan", "NETWORK_PASSWORD_PLACEHOLDER")
            If MapDrive_Drive("\\Alvavan_server\기술부Data", "W", "alvavan", "NETWORK_PASSWORD_PLACEHOLDER") Then
                App_Path = "W:\AlvavanFan"
            End If
        End If
        ' Even without mapping, an existing W:\AlvavanFan folder wins; the path comparison
        ' ignores case.
        If FileIO.FileSystem.DirectoryExists("W:\AlvavanFan") And Not (UCase(App_Path) = UCase("W:\AlvavanFan")) Then
            App_Path = "W:\AlvavanFan"
        End If
' Any error jumps here and the sub just ends, keeping whatever App_Path held at that point.
ERR_RTN:
        If Err.Number <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Maps the share to the drive letter with NetworkDrive; True when the drive is there afterwards.
    ''' </summary>
    Public Function MapDrive_Drive(ByVal SHARE_NAME As String, ByVal DRIVE As String, ByVal USER_NAME As String, ByVal PASSWORD As String) As Boolean
        ' Resume Next lets a failed MapDrive still reach the existence check, so a drive that was
        ' already present still returns True.
        On Error Resume Next
        Dim ND As New NetworkDrive
        ND.LocalDrive = DRIVE
        ND.ShareName = SHARE_NAME
        ND.MapDrive(USER_NAME, PASSWORD)
        Return FileIO.FileSystem.DirectoryExists(ND.LocalDrive & "\")
    End Function

    ''' <summary>
    ''' Starts at "0" and hands each row's DATE column to DATA_READ_DB along with the return value;
    ''' with no row, or with an error before any read, the caller gets "0".
    ''' </summary>
    Public Function _GS_DATA_DAT_READ() As String
        On Error GoTo ERR_RTN
        _GS_DATA_DAT_READ = "0"
        ' Left unassigned until SELECT_QUERY returns, so the cleanup below must test for Nothing.
        Dim DR As OleDbDataReader
        Dim SQL As String = "SELECT DATE  FROM ___SYSTEM_UPDATE_USER_T WHERE LOCAL_FILE = 'GS_DATA.DAT'"
        DR = __Db_Process_.SELECT_QUERY(SQL, 0, GS_금성외부만적용.CNN())
        If DR IsNot Nothing Then
            While DR.Read()
                __Db_Process_.DATA_READ_DB(DR, "DATE", _GS_DATA_DAT_READ)
            End While
            DR.Close()
            MY_CON.Close()
        End If
ERR_RTN:
        ' This cleanup runs on the normal and the error path alike, so the reader and MY_CON are
        ' closed either way, and MY_CON is left as Nothing.
        If DR IsNot Nothing AndAlso Not DR.IsClosed Then DR.Close()
        If MY_CON IsNot Nothing Then MY_CON.Close()
        MY_CON = Nothing
        If Err.Number <> 0 Then
            ' The message box title carries the function name so the error can be traced to this
            ' read.
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "_GS_DATA_DAT_READ")
        End If
    End Function

End Module
End Namespace
