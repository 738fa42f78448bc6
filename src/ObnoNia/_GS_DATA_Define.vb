' Module-level data and helpers that load lookup tables from OLE DB tables into shared arrays,
' compute dimensions for a separable model from one of those rows, fill fixed numeric tables,
' resolve host addresses, download files and open a user database connection.
' _분리형_기초자료_CALCULATION lazily calls _분리형_기초자료_LST_INIT, which caches the base rows in
' _분리형_기초자료_LST and never reloads them. The result is left in _분리형_계산자료_CAL for other code to
' read. _제품그룹코드_READ rereads _제품그룹 on every call. USER_CNN caches one connection in USER_CON,
' built from USER_FILE_NAME.
Namespace ObnoNia
Partial Module _GS_DATA_Define

    ''' <summary>
    ''' Path to the user database; USER_CNN reads it only when it first creates USER_CON, so later
    ''' changes do not reach an existing connection.
    ''' </summary>
    Public USER_FILE_NAME As String
    ''' <summary>
    ''' Cached connection created on demand by USER_CNN and reused by every later call.
    ''' </summary>
    Public USER_CON As OleDb.OleDbConnection

    ''' <summary>
    ''' Base rows ordered by MODEL; Nothing means not yet loaded, and _분리형_기초자료_LST_INIT skips
    ''' loading once this is set.
    ''' </summary>
    Public _분리형_기초자료_LST() As _분리형_기초자료_ '_분리형_기본자료_T
    ''' <summary>
    ''' Inputs and derived values of the most recent _분리형_기초자료_CALCULATION call; each call
    ''' overwrites them.
    ''' </summary>
    Public _분리형_계산자료_CAL As _분리형_계산자료_

    '======================================================================================
    '소음, 본체두께, 풀리두께
    '======================================================================================
    Public _제품그룹() As _제품그룹코드

    ''' <summary>
    ''' Loads every row of _분리형_기본자료_T into _분리형_기초자료_LST once, using a count query to size the
    ''' array before a second query reads the rows.
    ''' </summary>
    Public Sub _분리형_기초자료_LST_INIT()
        ' On success, execution falls through into ERR_RTN with Err.Number at 0, so the message
        ' box appears only after an actual error.
        On Error GoTo ERR_RTN


        Dim READER As OleDb.OleDbDataReader = Nothing
        Dim sSql As String
        Dim iCNT As Integer
        Dim CMD As OleDb.OleDbCommand

        ' Acts as a cache guard: a loaded list is never refreshed while the program runs.
        If _분리형_기초자료_LST IsNot Nothing Then Exit Sub

        iCNT = 0
        sSql = "SELECT count(*) as cnt " & _
                " FROM _분리형_기본자료_T "
        ' Both queries run on the shared GS_금성외부만적용.CNN connection, which must already be open for
        ' ExecuteReader to succeed.
        CMD = New OleDb.OleDbCommand(sSql, GS_금성외부만적용.CNN)
        READER = CMD.ExecuteReader
        ' The count query returns one row, so the loop reads it once and exits; a count of 0 gives
        ' ReDim(-1), which is an empty array rather than Nothing.
        Do While READER.Read
            iCNT = READER("cnt")
            ' The array is sized from this count, and the read loop below fills it slot by slot
            ' starting at 0.
            ReDim _분리형_기초자료_LST(iCNT - 1)
            Exit Do
        Loop
        ' The reader must be closed before the connection can run the next command.
        READER.Close()

        '--------------------------------------------------------------------------------------------
        sSql = "SELECT *  " & _
               " FROM _분리형_기본자료_T " & _
               " ORDER BY MODEL"

        CMD = New OleDb.OleDbCommand(sSql, GS_금성외부만적용.CNN)
        READER = CMD.ExecuteReader
        iCNT = 0

        ' iCNT points to the next free slot; each row's five columns are copied into it through
        ' DATA_READ_DB.
        Do While READER.Read
            DATA_READ_DB(READER, "MODEL", _분리형_기초자료_LST(iCNT).MODEL)
            DATA_READ_DB(READER, "FB", _분리형_기초자료_LST(iCNT).FB)
            DATA_READ_DB(READER, "FLANGE", _분리형_기초자료_LST(iCNT).FLANGE)
            DATA_READ_DB(READER, "JANNEL_H", _분리형_기초자료_LST(iCNT).JANNEL_H)
            DATA_READ_DB(READER, "JANNEL_W", _분리형_기초자료_LST(iCNT).JANNEL_W)
            iCNT = iCNT + 1
        Loop
        READER.Close()

ERR_RTN:
        ' Reached on both paths; only a real error shows its number and text and closes a reader
        ' left open.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                       "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "__분리형_기초자료_LST_INIT")
            If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()
        End If
    End Sub
    ''' <summary>
    ''' Takes the model and dimensions W, E, D and CNT, copies the matching base row into
    ''' _분리형_계산자료_CAL, and derives GAP, A, B, C, F and H from them.
    ''' </summary>
    Public Sub _분리형_기초자료_CALCULATION(ByVal MODEL As Double, ByVal W As Double, ByVal E As Double, ByVal D As Double, ByVal CNT As Double)
        Dim I As Integer

        ' Loads the base list on first use, so callers need not call _분리형_기초자료_LST_INIT first.
        If _분리형_기초자료_LST Is Nothing Then _분리형_기초자료_LST_INIT()

        _분리형_계산자료_CAL.MODEL = MODEL
        _분리형_계산자료_CAL.W = W
        _분리형_계산자료_CAL.E = E
        _분리형_계산자료_CAL.D = D
        _분리형_계산자료_CAL.CNT = CNT
        ' Values of 2 or less are raised to 2; this also keeps the division for H away from zero.
        ' For example, CNT 0 or 1 becomes 2.
        If _분리형_계산자료_CAL.CNT <= 2 Then _분리형_계산자료_CAL.CNT = 2

        ' With an empty list the loop body never runs, and the FB, FLANGE and JANNEL values from
        ' the previous call remain.
        For I = 0 To _분리형_기초자료_LST.GetUpperBound(0)
            ' Takes the first row whose MODEL equals the input; if none matches, the last row,
            ' which has the largest MODEL given the ORDER BY, is used instead.
            If _분리형_계산자료_CAL.MODEL = _분리형_기초자료_LST(I).MODEL Or I = _분리형_기초자료_LST.GetUpperBound(0) Then
                _분리형_계산자료_CAL.FB = _분리형_기초자료_LST(I).FB
                _분리형_계산자료_CAL.FLANGE = _분리형_기초자료_LST(I).FLANGE
                _분리형_계산자료_CAL.JANNEL_H = _분리형_기초자료_LST(I).JANNEL_H
                _분리형_계산자료_CAL.JANNEL_W = _분리형_기초자료_LST(I).JANNEL_W
                Exit For
            End If
        Next I

        ' GAP is 20 when JANNEL_H is 100 or less and 30 above that; for example, 100 gives 20 and
        ' 101 gives 30.
        If _분리형_계산자료_CAL.JANNEL_H <= 100 Then
            _분리형_계산자료_CAL.GAP = 20
        Else
            _분리형_계산자료_CAL.GAP = 30
        End If

        ' Worked example: W=1000, E=50, D=40, FLANGE=100, JANNEL_W=50, FB=20, CNT=3 gives A =
        ' 1000/2+30 = 530.
        _분리형_계산자료_CAL.A = _분리형_계산자료_CAL.W / 2 + 30
        _분리형_계산자료_CAL.FL = _분리형_계산자료_CAL.FLANGE
        _분리형_계산자료_CAL.J = _분리형_계산자료_CAL.JANNEL_W

        ' Continuing the example: B = 530 - 100/2 - 30 - 50 - 40 - 50 = 310.
        _분리형_계산자료_CAL.B = _분리형_계산자료_CAL.A - _분리형_계산자료_CAL.FL / 2 - 30 - _분리형_계산자료_CAL.E - _분리형_계산자료_CAL.D - _분리형_계산자료_CAL.J
        ' Continuing: C = 100 + 310 + 50*2 = 510.
        _분리형_계산자료_CAL.C = _분리형_계산자료_CAL.FL + _분리형_계산자료_CAL.B + (_분리형_계산자료_CAL.J * 2)
        ' Continuing: F = 530 + 20 = 550.
        _분리형_계산자료_CAL.F = _분리형_계산자료_CAL.A + _분리형_계산자료_CAL.FB
        ' Continuing: H = (510 - 100) / 3 ≈ 136.67; C minus both J widths is divided into CNT
        ' equal parts.
        _분리형_계산자료_CAL.H = (_분리형_계산자료_CAL.C - _분리형_계산자료_CAL.J * 2) / _분리형_계산자료_CAL.CNT
    End Sub

    ''' <summary>
    ''' Fills the SoundArray, TypePulleyWidth and TypePulleyHeight tables with fixed values, each
    ''' row in ascending order of index.
    ''' </summary>
    Public Sub SetSoundData()
        ' Row 0 holds 20 entries, indices 0 to 19, and rows 1 to 3 below have the same length, so
        ' entries in one column line up across rows.
        SoundArray(0, 0) = 0.5 : SoundArray(0, 1) = 1 : SoundArray(0, 2) = 2 : SoundArray(0, 3) = 3 : SoundArray(0, 4) = 5 : SoundArray(0, 5) = 7.5 : SoundArray(0, 6) = 10 : SoundArray(0, 7) = 15 : SoundArray(0, 8) = 20 : SoundArray(0, 9) = 25 : SoundArray(0, 10) = 30 : SoundArray(0, 11) = 40 : SoundArray(0, 12) = 50 : SoundArray(0, 13) = 60 : SoundArray(0, 14) = 75 : SoundArray(0, 15) = 100 : SoundArray(0, 16) = 125 : SoundArray(0, 17) = 150 : SoundArray(0, 18) = 175 : SoundArray(0, 19) = 200
        SoundArray(1, 0) = 69 : SoundArray(1, 1) = 73 : SoundArray(1, 2) = 75 : SoundArray(1, 3) = 77 : SoundArray(1, 4) = 80 : SoundArray(1, 5) = 83 : SoundArray(1, 6) = 84 : SoundArray(1, 7) = 87 : SoundArray(1, 8) = 87 : SoundArray(1, 9) = 90 : SoundArray(1, 10) = 90 : SoundArray(1, 11) = 91 : SoundArray(1, 12) = 91 : SoundArray(1, 13) = 93 : SoundArray(1, 14) = 93 : SoundArray(1, 15) = 94 : SoundArray(1, 16) = 94 : SoundArray(1, 17) = 96 : SoundArray(1, 18) = 96 : SoundArray(1, 19) = 96
        SoundArray(2, 0) = 61 : SoundArray(2, 1) = 63 : SoundArray(2, 2) = 67 : SoundArray(2, 3) = 68 : SoundArray(2, 4) = 72 : SoundArray(2, 5) = 74 : SoundArray(2, 6) = 77 : SoundArray(2, 7) = 78 : SoundArray(2, 8) = 82 : SoundArray(2, 9) = 82 : SoundArray(2, 10) = 82 : SoundArray(2, 11) = 84 : SoundArray(2, 12) = 85 : SoundArray(2, 13) = 86 : SoundArray(2, 14) = 86 : SoundArray(2, 15) = 89 : SoundArray(2, 16) = 89 : SoundArray(2, 17) = 89 : SoundArray(2, 18) = 93 : SoundArray(2, 19) = 92
        SoundArray(3, 0) = 60 : SoundArray(3, 1) = 61 : SoundArray(3, 2) = 61 : SoundArray(3, 3) = 63 : SoundArray(3, 4) = 65 : SoundArray(3, 5) = 68 : SoundArray(3, 6) = 70 : SoundArray(3, 7) = 72 : SoundArray(3, 8) = 74 : SoundArray(3, 9) = 77 : SoundArray(3, 10) = 79 : SoundArray(3, 11) = 81 : SoundArray(3, 12) = 81 : SoundArray(3, 13) = 83 : SoundArray(3, 14) = 85 : SoundArray(3, 15) = 85 : SoundArray(3, 16) = 86 : SoundArray(3, 17) = 86 : SoundArray(3, 18) = 86 : SoundArray(3, 19) = 86

        ' The width rows have different lengths: 21, 17 and 14 entries. Code that reads them must
        ' stop at the filled length of each row.
        TypePulleyWidth(0, 0) = 3 : TypePulleyWidth(0, 1) = 3.25 : TypePulleyWidth(0, 2) = 3.5 : TypePulleyWidth(0, 3) = 3.75 : TypePulleyWidth(0, 4) = 4 : TypePulleyWidth(0, 5) = 4.25 : TypePulleyWidth(0, 6) = 4.5 : TypePulleyWidth(0, 7) = 4.75 : TypePulleyWidth(0, 8) = 5 : TypePulleyWidth(0, 9) = 5.25 : TypePulleyWidth(0, 10) = 5.5 : TypePulleyWidth(0, 11) = 5.75 : TypePulleyWidth(0, 12) = 6 : TypePulleyWidth(0, 13) = 6.25 : TypePulleyWidth(0, 14) = 6.5 : TypePulleyWidth(0, 15) = 6.75 : TypePulleyWidth(0, 16) = 7 : TypePulleyWidth(0, 17) = 7.25 : TypePulleyWidth(0, 18) = 7.5 : TypePulleyWidth(0, 19) = 7.75 : TypePulleyWidth(0, 20) = 8
        TypePulleyWidth(1, 0) = 4 : TypePulleyWidth(1, 1) = 4.25 : TypePulleyWidth(1, 2) = 4.5 : TypePulleyWidth(1, 3) = 4.75 : TypePulleyWidth(1, 4) = 5 : TypePulleyWidth(1, 5) = 5.25 : TypePulleyWidth(1, 6) = 5.5 : TypePulleyWidth(1, 7) = 5.75 : TypePulleyWidth(1, 8) = 6 : TypePulleyWidth(1, 9) = 6.25 : TypePulleyWidth(1, 10) = 6.5 : TypePulleyWidth(1, 11) = 6.75 : TypePulleyWidth(1, 12) = 7 : TypePulleyWidth(1, 13) = 7.25 : TypePulleyWidth(1, 14) = 7.5 : TypePulleyWidth(1, 15) = 7.75 : TypePulleyWidth(1, 16) = 8
        TypePulleyWidth(2, 0) = 7.5 : TypePulleyWidth(2, 1) = 7.75 : TypePulleyWidth(2, 2) = 8 : TypePulleyWidth(2, 3) = 8.25 : TypePulleyWidth(2, 4) = 8.5 : TypePulleyWidth(2, 5) = 8.75 : TypePulleyWidth(2, 6) = 9 : TypePulleyWidth(2, 7) = 9.25 : TypePulleyWidth(2, 8) = 9.5 : TypePulleyWidth(2, 9) = 9.75 : TypePulleyWidth(2, 10) = 10 : TypePulleyWidth(2, 11) = 10.5 : TypePulleyWidth(2, 12) = 11 : TypePulleyWidth(2, 13) = 12

        ' The height rows likewise have different lengths: 44, 41 and 39 entries.
        TypePulleyHeight(0, 0) = 3 : TypePulleyHeight(0, 1) = 3.25 : TypePulleyHeight(0, 2) = 3.5 : TypePulleyHeight(0, 3) = 3.75 : TypePulleyHeight(0, 4) = 4 : TypePulleyHeight(0, 5) = 4.25 : TypePulleyHeight(0, 6) = 4.5 : TypePulleyHeight(0, 7) = 4.75 : TypePulleyHeight(0, 8) = 5 : TypePulleyHeight(0, 9) = 5.25 : TypePulleyHeight(0, 10) = 5.5 : TypePulleyHeight(0, 11) = 5.75 : TypePulleyHeight(0, 12) = 6 : TypePulleyHeight(0, 13) = 6.25 : TypePulleyHeight(0, 14) = 6.5 : TypePulleyHeight(0, 15) = 6.75 : TypePulleyHeight(0, 16) = 7 : TypePulleyHeight(0, 17) = 7.25 : TypePulleyHeight(0, 18) = 7.5 : TypePulleyHeight(0, 19) = 7.75 : TypePulleyHeight(0, 20) = 8 : TypePulleyHeight(0, 21) = 8.25 : TypePulleyHeight(0, 22) = 8.5 : TypePulleyHeight(0, 23) = 9 : TypePulleyHeight(0, 24) = 10 : TypePulleyHeight(0, 25) = 10.5 : TypePulleyHeight(0, 26) = 11 : TypePulleyHeight(0, 27) = 12 : TypePulleyHeight(0, 28) = 13 : TypePulleyHeight(0, 29) = 14 : TypePulleyHeight(0, 30) = 15 : TypePulleyHeight(0, 31) = 16 : TypePulleyHeight(0, 32) = 18 : TypePulleyHeight(0, 33) = 20 : TypePulleyHeight(0, 34) = 22 : TypePulleyHeight(0, 35) = 24 : TypePulleyHeight(0, 36) = 26 : TypePulleyHeight(0, 37) = 28 : TypePulleyHeight(0, 38) = 30 : TypePulleyHeight(0, 39) = 32 : TypePulleyHeight(0, 40) = 34 : TypePulleyHeight(0, 41) = 36 : TypePulleyHeight(0, 42) = 38 : TypePulleyHeight(0, 43) = 40
        TypePulleyHeight(1, 0) = 4 : TypePulleyHeight(1, 1) = 4.25 : TypePulleyHeight(1, 2) = 4.5 : TypePulleyHeight(1, 3) = 4.75 : TypePulleyHeight(1, 4) = 5 : TypePulleyHeight(1, 5) = 5.25 : TypePulleyHeight(1, 6) = 5.5 : TypePulleyHeight(1, 7) = 5.75 : TypePulleyHeight(1, 8) = 6 : TypePulleyHeight(1, 9) = 6.25 : TypePulleyHeight(1, 10) = 6.5 : TypePulleyHeight(1, 11) = 6.75 : TypePulleyHeight(1, 12) = 7 : TypePulleyHeight(1, 13) = 7.25 : TypePulleyHeight(1, 14) = 7.5 : TypePulleyHeight(1, 15) = 7.75 : TypePulleyHeight(1, 16) = 8 : TypePulleyHeight(1, 17) = 8.25 : TypePulleyHeight(1, 18) = 8.5 : TypePulleyHeight(1, 19) = 9 : TypePulleyHeight(1, 20) = 9.5 : TypePulleyHeight(1, 21) = 10 : TypePulleyHeight(1, 22) = 10.5 : TypePulleyHeight(1, 23) = 11 : TypePulleyHeight(1, 24) = 12 : TypePulleyHeight(1, 25) = 13 : TypePulleyHeight(1, 26) = 14 : TypePulleyHeight(1, 27) = 15 : TypePulleyHeight(1, 28) = 16 : TypePulleyHeight(1, 29) = 18 : TypePulleyHeight(1, 30) = 20 : TypePulleyHeight(1, 31) = 22 : TypePulleyHeight(1, 32) = 24 : TypePulleyHeight(1, 33) = 26 : TypePulleyHeight(1, 34) = 28 : TypePulleyHeight(1, 35) = 30 : TypePulleyHeight(1, 36) = 32 : TypePulleyHeight(1, 37) = 34 : TypePulleyHeight(1, 38) = 36 : TypePulleyHeight(1, 39) = 38 : TypePulleyHeight(1, 40) = 40
        TypePulleyHeight(2, 0) = 7.5 : TypePulleyHeight(2, 1) = 7.75 : TypePulleyHeight(2, 2) = 8 : TypePulleyHeight(2, 3) = 8.25 : TypePulleyHeight(2, 4) = 8.5 : TypePulleyHeight(2, 5) = 8.75 : TypePulleyHeight(2, 6) = 9 : TypePulleyHeight(2, 7) = 9.25 : TypePulleyHeight(2, 8) = 9.5 : TypePulleyHeight(2, 9) = 9.75 : TypePulleyHeight(2, 10) = 10 : TypePulleyHeight(2, 11) = 10.5 : TypePulleyHeight(2, 12) = 11 : TypePulleyHeight(2, 13) = 12 : TypePulleyHeight(2, 14) = 13 : TypePulleyHeight(2, 15) = 14 : TypePulleyHeight(2, 16) = 15 : TypePulleyHeight(2, 17) = 16 : TypePulleyHeight(2, 18) = 18 : TypePulleyHeight(2, 19) = 20 : TypePulleyHeight(2, 20) = 22 : TypePulleyHeight(2, 21) = 24 : TypePulleyHeight(2, 22) = 26 : TypePulleyHeight(2, 23) = 28 : TypePulleyHeight(2, 24) = 30 : TypePulleyHeight(2, 25) = 32 : TypePulleyHeight(2, 26) = 34 : TypePulleyHeight(2, 27) = 36 : TypePulleyHeight(2, 28) = 38 : TypePulleyHeight(2, 29) = 40 : TypePulleyHeight(2, 30) = 42 : TypePulleyHeight(2, 31) = 44 : TypePulleyHeight(2, 32) = 46 : TypePulleyHeight(2, 33) = 48 : TypePulleyHeight(2, 34) = 50 : TypePulleyHeight(2, 35) = 52 : TypePulleyHeight(2, 36) = 54 : TypePulleyHeight(2, 37) = 56 : TypePulleyHeight(2, 38) = 58
    End Sub

    '>>----------------------------------------------------------------------------------------------------
    Public Sub Main(ByVal args() As String)
        ' Application.Run shows the main form and blocks until that form closes, so this form's
        ' lifetime is the program's lifetime.
        Dim TMP As New _frm_Main_GS
        Application.Run(TMP)
    End Sub

    ''' <summary>
    ''' Tries GetFileFromUrl_Only first, then URLDownloadToFile, then GetFileFromUrl_Only again. It
    ''' returns True as soon as one of them succeeds and False only when all three fail.
    ''' </summary>
    Public Function URL_DownloadFile(ByVal URL As String, ByVal LocalFilename As String) As Boolean
        ' URLDownloadToFile returns an HRESULT, and 0 (S_OK) means the file was written.
        Const ERROR_SUCCESS = 0 'SUCCESS
        Dim RESULT As Long
        Dim P_RESULT As Boolean ':DOWN로드 성공여부
        P_RESULT = GetFileFromUrl_Only(URL, LocalFilename)
        If P_RESULT Then Return P_RESULT
        RESULT = 0
        RESULT = URLDownloadToFile(0, URL, LocalFilename, 0, 0)
        If RESULT = ERROR_SUCCESS Then
            P_RESULT = True
            Return P_RESULT
        Else
            P_RESULT = GetFileFromUrl_Only(URL, LocalFilename)
            If P_RESULT Then Return P_RESULT
        End If
        Return P_RESULT
    End Function

    ''' <summary>
    ''' Resolves ADDRESS through DNS and returns its first address as text. INET_CONNECT records as
    ''' a side effect whether the lookup succeeded.
    ''' </summary>
    Public Function HOST_IP_ADDRESS(ByVal ADDRESS As String) As String
        On Error GoTo ERR_RTN
        Dim IP_RETURN As String = ""
        ' Cleared before the lookup so that a failure leaves it False.
        INET_CONNECT = False '인터넷 연결 여부
        ' A lookup failure, or an empty address list, raises an error that jumps to ERR_RTN.
        IP_RETURN = Net.Dns.Resolve(ADDRESS).AddressList(0).ToString
ERR_RTN:
        ' On failure the error is cleared and the function returns Nothing, with INET_CONNECT
        ' still False.
        If Err.Number <> 0 Then
            Err.Clear()
            Exit Function
        End If

        ' Reached only when the lookup succeeded.
        INET_CONNECT = True
        HOST_IP_ADDRESS = IP_RETURN
    End Function

    ''' <summary>
    ''' Returns the cached user-database connection, creating it from USER_FILE_NAME on first call
    ''' and opening it if it is closed.
    ''' </summary>
    Public Function USER_CNN() As OleDb.OleDbConnection
        On Error GoTo ERR_RTN

        Dim sConn As String
        ' The connection string is built only once, so USER_FILE_NAME must be set before the first
        ' call.
        If USER_CON Is Nothing Then
            sConn = _
                  "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                  "Data Source=" & USER_FILE_NAME & ";" & _
                  "Persist Security Info=True;" & _
                  "Jet OLEDB:Database Password=DB_PASSWORD"

            USER_CON = New OleDb.OleDbConnection(sConn)
        End If


        ' Reopens a connection that was closed elsewhere; one that is already open is returned as
        ' is.
        If USER_CON.State = ConnectionState.Closed Then
            USER_CON.Open()
        End If

ERR_RTN:
        ' Any failure, whether in building or opening the connection, ends the function with a
        ' return of Nothing, so callers must check the result.
        If Err.Number <> 0 Then
            Exit Function
        End If

        Return USER_CON
    End Function

    ''' <summary>
    ''' Reloads _제품그룹 from _BOM_제품CODE_T on every call, keeping rows with 그룹번호 of 0 or more, ordered
    ''' by group and then SEQ_NO.
    ''' </summary>
    Public Sub _제품그룹코드_READ()
        On Error GoTo ERR_RTN

        Dim READER As OleDb.OleDbDataReader = Nothing
        Dim sSql As String
        Dim iCNT As Integer
        Dim 참고 As String = ""
        Dim CMD As OleDb.OleDbCommand

        iCNT = 0
        sSql = "SELECT count(*) as cnt " & _
                " FROM _BOM_제품CODE_T " & _
                " WHERE 그룹번호 >= 0 "
        CMD = New OleDb.OleDbCommand(sSql, GS_금성외부만적용.CNN)
        READER = CMD.ExecuteReader
        ' If the count query returns no row, _제품그룹 keeps its previous contents or size.
        If READER.Read Then
            iCNT = READER("cnt")
            ReDim _제품그룹(iCNT - 1)
        End If
        READER.Close()


        sSql = "SELECT *  " & _
               " FROM _BOM_제품CODE_T " & _
               " WHERE 그룹번호 >= 0  " & _
               " ORDER BY 그룹번호, SEQ_NO"
        CMD = New OleDb.OleDbCommand(sSql, GS_금성외부만적용.CNN)
        READER = CMD.ExecuteReader
        iCNT = 0


        Do While READER.Read
            ' DBNull defaults: 그룹번호 becomes -1, SEQ_NO becomes 0 and the text fields become empty
            ' strings. IIf evaluates both branches, which is harmless here because reading a
            ' DBNull column does not raise an error.
            _제품그룹(iCNT).그룹번호 = IIf(TypeOf (READER("그룹번호")) Is System.DBNull, -1, READER("그룹번호"))
            _제품그룹(iCNT).SEQ_NO = IIf(TypeOf (READER("SEQ_NO")) Is System.DBNull, 0, READER("SEQ_NO"))
            _제품그룹(iCNT).코드그룹 = IIf(TypeOf (READER("코드그룹")) Is System.DBNull, "", READER("코드그룹"))
            _제품그룹(iCNT).코드명칭 = IIf(TypeOf (READER("코드명칭")) Is System.DBNull, "", READER("코드명칭"))
            _제품그룹(iCNT).CODE = IIf(TypeOf (READER("CODE")) Is System.DBNull, "", READER("CODE"))

            ' Each entry gets its own 10-slot 참고 array, filled from columns 참고1 to 참고10 at indices
            ' 0 to 9.
            ReDim _제품그룹(iCNT).참고(9)
            _제품그룹(iCNT).참고(0) = IIf(TypeOf (READER("참고1")) Is System.DBNull, "", READER("참고1"))
            _제품그룹(iCNT).참고(1) = IIf(TypeOf (READER("참고2")) Is System.DBNull, "", READER("참고2"))
            _제품그룹(iCNT).참고(2) = IIf(TypeOf (READER("참고3")) Is System.DBNull, "", READER("참고3"))
            _제품그룹(iCNT).참고(3) = IIf(TypeOf (READER("참고4")) Is System.DBNull, "", READER("참고4"))
            _제품그룹(iCNT).참고(4) = IIf(TypeOf (READER("참고5")) Is System.DBNull, "", READER("참고5"))
            _제품그룹(iCNT).참고(5) = IIf(TypeOf (READER("참고6")) Is System.DBNull, "", READER("참고6"))
            _제품그룹(iCNT).참고(6) = IIf(TypeOf (READER("참고7")) Is System.DBNull, "", READER("참고7"))
            _제품그룹(iCNT).참고(7) = IIf(TypeOf (READER("참고8")) Is System.DBNull, "", READER("참고8"))
            _제품그룹(iCNT).참고(8) = IIf(TypeOf (READER("참고9")) Is System.DBNull, "", READER("참고9"))
            _제품그룹(iCNT).참고(9) = IIf(TypeOf (READER("참고10")) Is System.DBNull, "", READER("참고10"))
            iCNT = iCNT + 1
        Loop
        READER.Close()

ERR_RTN:
        ' Only a real error shows the message box and closes a reader left open; a normal run
        ' falls through with Err.Number at 0.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                  "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "_제품그룹코드_READ" & 참고)
            If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()
        End If
    End Sub
End Module
End Namespace
