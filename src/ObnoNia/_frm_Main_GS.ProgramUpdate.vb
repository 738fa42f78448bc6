Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Threading
Imports System.Text
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the per-minute capacity box from the per-hour box, stores both in BASICINFO,
    ''' derives BASICINFO.Capacity and reruns ReSearch. Input is ignored when it is not numeric
    ''' (focus returns to the box), is zero or negative, or when the form is still loading.
    ''' </summary>
    Sub CAPACITY_CHANGE_CMH()
        ' CAPACITY_CHANGE_CMH and CAPACITY_CHANGE_CMM both set CMM_CHANGE while they write the
        ' other capacity box, and both return at once while it is set. A call made during that
        ' write therefore does nothing, and neither routine can start the other a second time.
        If CMM_CHANGE Or DATA_LOAD Then Exit Sub
        If IsNumeric(tbCapacityH.Text) = False Then
            tbCapacityH.Focus()
            Exit Sub
        End If
        If MainLoadOK = False Then Exit Sub
        If Loading_STS Then Exit Sub
        If Val(tbCapacityH.Text) <= 0 Then Exit Sub
        CMM_CHANGE = True

        ' UNIT_CHANGE receives the cboCMH unit, the target "CMM", the raw hour-box text and the
        ' temperature option and value. Its result is the single capacity that the rest of this
        ' routine copies to TempData and shows.
        BASICINFO.Capacity = UNIT_CHANGE(cboCMH.Text, "CMM", tbCapacityH.Text, rbTempAt.Checked, Val(tbTemp.Text))
        If cboCMH.Text = "L/h" Then
            ' A whole quotient is written as is, and any other quotient is rounded to three
            ' decimals. Example: 7200 / 3600 = 2 is written as 2, while 1000 / 3600 = 0.2777… is
            ' written as 0.278.
            If Int(Val(tbCapacityH.Text) / 3600) <> Val(tbCapacityH.Text) / 3600 Then
                tbCapacityM.Text = Val(Format(Val(tbCapacityH.Text) / 3600, "0.###"))
            Else
                tbCapacityM.Text = Val(tbCapacityH.Text) / 3600
            End If
        Else
            ' For units other than L/h the divisor is 60 and rounding keeps only one decimal.
            ' Example: 120 / 60 = 2, while 100 / 60 = 1.666… is written as 1.7.
            If Int(Val(tbCapacityH.Text) / 60) <> Val(tbCapacityH.Text) / 60 Then
                tbCapacityM.Text = Val(Format(Val(tbCapacityH.Text) / 60, "0.#"))
            Else
                tbCapacityM.Text = Val(tbCapacityH.Text) / 60
            End If
        End If
        If Loading_STS = False Then
            BASICINFO.tbCapacityH = Val(tbCapacityH.Text)
            BASICINFO.tbCapacityM = Val(tbCapacityM.Text)
        End If
        TempData.풍량지정 = BASICINFO.Capacity
        tbCapacityCMM.Text = BASICINFO.Capacity & " CMM"
        ' ReSearch runs only after BASICINFO.Capacity and TempData.풍량지정 hold the new value, so the
        ' search sees the updated capacity.
        ReSearch(True)
        BASICINFO.cboCMH = cboCMH.Text
        CMM_CHANGE = False


    End Sub
    ''' <summary>
    ''' Mirror of CAPACITY_CHANGE_CMH. It takes the per-minute box as input, writes the per-hour
    ''' box, and then derives BASICINFO.Capacity from the per-hour text, so both entry paths share
    ''' one UNIT_CHANGE conversion.
    ''' </summary>
    Sub CAPACITY_CHANGE_CMM()
        If CMM_CHANGE Or DATA_LOAD Then Exit Sub
        If IsNumeric(tbCapacityM.Text) = False Then
            tbCapacityM.Focus()
            Exit Sub
        End If
        If MainLoadOK = False Then Exit Sub
        If Loading_STS Then Exit Sub
        If Val(tbCapacityM.Text) <= 0 Then Exit Sub
        CMM_CHANGE = True
        If cboCMH.Text = "L/h" Then
            ' The hour box is always rounded to a whole number. Example: 2.5 * 60 = 150 for a
            ' non-L/h unit, and 0.5 * 3600 = 1800 for L/h. A fractional minute value can therefore
            ' differ slightly from the hour value stored next to it.
            tbCapacityH.Text = Format(CDbl(tbCapacityM.Text) * 3600, "0")
        Else
            tbCapacityH.Text = Format(CDbl(tbCapacityM.Text) * 60, "0")
        End If

        BASICINFO.Capacity = UNIT_CHANGE(cboCMH.Text, "CMM", tbCapacityH.Text, rbTempAt.Checked, Val(tbTemp.Text))
        BASICINFO.tbCapacityH = Val(tbCapacityH.Text)
        BASICINFO.tbCapacityM = Val(tbCapacityM.Text)
        '20090506
        TempData.풍량지정 = BASICINFO.Capacity
        tbCapacityCMM.Text = BASICINFO.Capacity & " CMM"

        ReSearch(True)
        BASICINFO.cboCMH = cboCMH.Text
        CMM_CHANGE = False

    End Sub
    ''' <summary>
    ''' Reads the discharge and suction pressure boxes (non-numeric text counts as 0), stores both
    ''' raw values, and converts them by the cbommAq unit into BASICINFO.PressureDish and
    ''' BASICINFO.PressureSuct. The matching is case-insensitive. With any other unit the converted
    ''' pressures keep their earlier values, and tbCapacitymmAq is left unchanged.
    ''' </summary>
    Sub tbCapacitymmAq_DSP()
        Dim VAL2, VAL4 As Double
        If IsNumeric(tbPressDish.Text) Then VAL2 = Val(tbPressDish.Text) Else VAL2 = 0
        If IsNumeric(tbPressSuct.Text) Then VAL4 = Val(tbPressSuct.Text) Else VAL4 = 0
        BASICINFO.tbPressDish = VAL2
        BASICINFO.tbPressSUCT = VAL4
        Select Case UCase(cbommAq.Text)
            ' Values are already in the target unit here, so the sum box is hidden. Its text holds
            ' the plain sum with no suffix.
            Case "㎜AQ"
                BASICINFO.PressureDish = VAL2
                BASICINFO.PressureSuct = VAL4
                tbCapacitymmAq.Text = VAL2 + VAL4
                tbCapacitymmAq.Visible = False
            ' Example: discharge 500 and suction 300 give (500 + 300) * 0.1019716 = 81.57728,
            ' which is shown as "81.577 mmAq".
            Case "PA"
                BASICINFO.PressureDish = VAL2 * 0.1019716
                BASICINFO.PressureSuct = VAL4 * 0.1019716
                tbCapacitymmAq.Text = Format((VAL2 + VAL4) * 0.1019716, "0.###") & " mmAq"
                tbCapacitymmAq.Visible = True
            Case "KPA"
                BASICINFO.PressureDish = VAL2 * 101.9716
                BASICINFO.PressureSuct = VAL4 * 101.9716
                tbCapacitymmAq.Text = Format((VAL2 + VAL4) * 101.9716, "0.###") & " mmAq"
                tbCapacitymmAq.Visible = True
        End Select

    End Sub
#Region "인터넷 업데이트 관련"
    ''' <summary>
    ''' Loads the spline points for one search slot from _ModelInfo_Curve_T when TOTAL is true, into
    ''' VTSplineData. Otherwise it loads from _ModelInfo_Search_T into VSplineData. It returns True
    ''' only after the points are copied. With no rows the target array is left as Nothing and the
    ''' result is False.
    ''' </summary>
    Public Function _MODELINFO_CURVE_READ(ByVal prjNo As Integer, ByVal SEQ_NO As Integer, Optional ByVal TOTAL As Boolean = True) As Boolean
        On Error GoTo ErrorMessage
        Dim IDX, CNT_MA As Integer
        Dim TAB_NAME As String = "INSERT_MODELINFO_CURVE_READ"
        Dim SQLstring As String
        Dim Dr_MA As OleDbDataReader
        If TOTAL Then
            SQLstring = "SELECT COUNT(*) AS CNT FROM " & "_ModelInfo_Curve_T" & " where prjNo = '" & prjNo & "' AND SEQ_NO = " & SEQ_NO
        Else
            SQLstring = "SELECT COUNT(*) AS CNT FROM " & "_ModelInfo_Search_T" & " where prjNo = '" & prjNo & "' AND SEQ_NO = " & SEQ_NO
        End If
        Dim cmd_sel As New OleDbCommand(SQLstring, PROJECT_CNN)
        Dr_MA = cmd_sel.ExecuteReader()
        ' The target array is cleared before anything is read, so a slot with no rows never keeps
        ' points from an earlier call.
        If TOTAL Then
            SearchData(SEQ_NO).VTSplineData = Nothing
        Else
            SearchData(SEQ_NO).VSplineData = Nothing

        End If
        CNT_MA = 0
        While Dr_MA.Read
            DATA_READ_DB(Dr_MA, "CNT", CNT_MA)
        End While
        Dr_MA.Close()
        If CNT_MA = 0 Then Exit Function
        'MA _ModelInfo_Curve_T 
        Dim TempMA(CNT_MA - 1) As 베지어스플라인정보
        If TOTAL Then
            ' Rows come back sorted by 풍량, so the spline points are stored in rising 풍량 order.
            SQLstring = "SELECT * FROM " & "_ModelInfo_Curve_T" & " where prjNo = '" & prjNo & "' AND SEQ_NO = " & SEQ_NO & " ORDER BY 풍량 "
        Else
            SQLstring = "SELECT * FROM " & "_ModelInfo_Search_T" & " where prjNo = '" & prjNo & "' AND SEQ_NO = " & SEQ_NO & " ORDER BY 풍량 "
        End If
        cmd_sel = New OleDbCommand(SQLstring, PROJECT_CNN)
        Dr_MA = cmd_sel.ExecuteReader()
        IDX = 0
        While Dr_MA.Read
            DATA_READ_DB(Dr_MA, "풍량", TempMA(IDX).풍량)
            DATA_READ_DB(Dr_MA, "정압", TempMA(IDX).정압)
            DATA_READ_DB(Dr_MA, "축동력", TempMA(IDX).축동력)
            DATA_READ_DB(Dr_MA, "RPM", TempMA(IDX).RPM)
            DATA_READ_DB(Dr_MA, "정압효율", TempMA(IDX).정압효율)
            DATA_READ_DB(Dr_MA, "전압", TempMA(IDX).전압)
            DATA_READ_DB(Dr_MA, "전압효율", TempMA(IDX).전압효율)
            DATA_READ_DB(Dr_MA, "Set정압", TempMA(IDX).Set정압)
            DATA_READ_DB(Dr_MA, "동압", TempMA(IDX).동압)
            DATA_READ_DB(Dr_MA, "공기동력전압", TempMA(IDX).공기동력전압)
            DATA_READ_DB(Dr_MA, "공기동력정압", TempMA(IDX).공기동력정압)
            DATA_READ_DB(Dr_MA, "소음", TempMA(IDX).소음)
            IDX = IDX + 1
        End While
        Dr_MA.Close()
        Dim PRT_LOOP_CNT As Integer
        If TOTAL Then
            ReDim SearchData(SEQ_NO).VTSplineData(TempMA.GetUpperBound(0))
        Else
            ReDim SearchData(SEQ_NO).VSplineData(TempMA.GetUpperBound(0))
        End If
        For PRT_LOOP_CNT = 0 To TempMA.GetUpperBound(0)
            If TOTAL Then
                SearchData(SEQ_NO).VTSplineData(PRT_LOOP_CNT) = TempMA(PRT_LOOP_CNT)
            Else
                SearchData(SEQ_NO).VSplineData(PRT_LOOP_CNT) = TempMA(PRT_LOOP_CNT)
            End If
        Next
        _MODELINFO_CURVE_READ = True
' On success the code falls through to this label with Err.Number = 0, so no message appears. On
' error the function value has not yet been set to True and stays False.
ErrorMessage:
        If Err.Number <> 0 Then
            MY_MSGBOX("Error Modul Name" & vbCrLf & TAB_NAME, "", "")
        End If
    End Function
#End Region
    ''' <summary>
    ''' Prints the data sheet, and for FanNo below 1000 the performance curve, with the quote's
    ''' equipment number in each document name. It then moves any resulting PDFs from
    ''' App_Path\DOC\승인서류\ into a per-customer, per-quote-and-revision folder.
    ''' </summary>
    Sub APPROVAL_DOC()
        On Error GoTo ErrorMessage
        Dim OLD_DIR_NAME As String
        Dim NEW_DIR_NAME As String
        Dim NEW_DATA_CURVE_FILENAME As String
        Dim OLD_DATA_CURVE_FILENAME As String
        Dim NEW_DATA_SHEET_FILENAME As String
        Dim OLD_DATA_SHEET_FILENAME As String
        Dim QUOTE_NO As String
        QUOTE_NO = _견적서_자동검색_REC_AUTO(_견적서_자동검색_REC_AUTO_NOW_NO).장비번호
        NEW_DIR_NAME = App_Path & "\doc\승인서류\" & _J_DATA_DEFINE._견적서_자동검색_REC_AUTO_CUSTOMER & "\" & _견적서_자동검색_REC_AUTO(_견적서_자동검색_REC_AUTO_NOW_NO).견적서번호 & "_" & _견적서_자동검색_REC_AUTO(_견적서_자동검색_REC_AUTO_NOW_NO).Revision
        FileIO.FileSystem.CreateDirectory(NEW_DIR_NAME)
        NEW_DATA_SHEET_FILENAME = QUOTE_NO & "_DATA_SHEET.PDF"
        NEW_DATA_CURVE_FILENAME = QUOTE_NO & "_DATA_CURVE.PDF"
        Me.Text = NEW_DATA_SHEET_FILENAME
        PrintDocument1.PrinterSettings = PRT_result
        PrintDocument1.DocumentName = NEW_DATA_SHEET_FILENAME
        PrintDocument1.Print()

        ' Only fans numbered below 1000 get a curve document, so for other fans only the data
        ' sheet file can be moved.
        If CurFanInfo.FanNo < 1000 Then
        Dim FormPrint As New frm_MA_성능곡선
        FormPrint.BaseRPM = SearchRPM
        FormPrint.SettingRPM = RESULTINFO.회전수수정
        FormPrint.Text = NEW_DATA_CURVE_FILENAME
        ' The curve form is shown and closed before its PrintDocument1 is printed, using the same
        ' BaseRPM and SettingRPM that were set on it.
        FormPrint.Show()
        FormPrint.Close()

        FormPrint.PrintDocument1.DocumentName = NEW_DATA_CURVE_FILENAME
        FormPrint.PrintDocument1.Print()
        End If
        ' The code waits one second before looking for the printed files. A file that is not
        ' present by then is skipped, not waited for.
        Thread.Sleep(1000)
        NEW_DATA_SHEET_FILENAME = NEW_DIR_NAME & "\" & QUOTE_NO & "_DATA_SHEET.PDF"
        OLD_DIR_NAME = App_Path & "\DOC\승인서류\"
        OLD_DATA_SHEET_FILENAME = OLD_DIR_NAME & QUOTE_NO & "_DATA_SHEET.PDF"
        If FileIO.FileSystem.FileExists(OLD_DATA_SHEET_FILENAME) Then
            ' The overwrite flag is True, so a PDF from an earlier run with the same quote,
            ' revision and equipment number is replaced.
            FileIO.FileSystem.MoveFile(OLD_DATA_SHEET_FILENAME, NEW_DATA_SHEET_FILENAME, True)
        End If
        NEW_DATA_CURVE_FILENAME = NEW_DIR_NAME & "\" & QUOTE_NO & "_DATA_CURVE.PDF"
        OLD_DATA_CURVE_FILENAME = OLD_DIR_NAME & QUOTE_NO & "_DATA_CURVE.PDF"
        If FileIO.FileSystem.FileExists(OLD_DATA_CURVE_FILENAME) Then
            FileIO.FileSystem.MoveFile(OLD_DATA_CURVE_FILENAME, NEW_DATA_CURVE_FILENAME, True)
        End If

ErrorMessage:
        If Err.Number <> 0 Then
            MY_MSGBOX("Error Modul Name" & vbCrLf & "APPROVAL_DOC" & vbCrLf & Err.Description, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Compares each file listed in ___SYSTEM_UPDATE_T with its local copy and downloads the
    ''' outdated ones. A listed _OBNONIA.EXE is never downloaded here: when it is outdated,
    ''' _ObnoNia_Start.exe is started after the loop. Any error is swallowed: the reader is closed
    ''' and Err is cleared, with no message.
    ''' </summary>
    Sub UPDATEFILE_PROCESS(Optional ByVal UPDATE_TIMER As Boolean = False)

        On Error GoTo ErrorMessage
        '기부업체시사용
        If (AlvaVanUser = False) And (AUTODWG_USER = False) Then
            UPDATEFILE_PROCESS_END_USER(UPDATE_TIMER)
            Exit Sub
        End If
        '기부업체
        Dim 사용자구분 As String
        Dim EXT_UPDATE_YN As Boolean = False
        사용자구분 = Application.StartupPath
        Dim Sql As String
        Sql = "SELECT COUNT(*) AS CNT from [___SYSTEM_UPDATE_T]"
        Dim cnt_PG As Integer
        Dim NEW_IDX As Integer
        Dim cmd As OleDbCommand
        Dim IDX As Integer
        cmd = New OleDbCommand(Sql, CNN_IN)
        Dim Dr_PG As OleDbDataReader
        Dr_PG = cmd.ExecuteReader()
        cnt_PG = 1
        While Dr_PG.Read
            cnt_PG = 2
            NEW_IDX = Dr_PG("CNT")
            ' _DOWNLOAD_REC is sized from the row count. The later SELECT must not return more
            ' rows than that count.
            ReDim _DOWNLOAD_REC(NEW_IDX - 1)
        End While
        Dr_PG.Close()
        If NEW_IDX > 0 Then
            For IDX = 0 To _DOWNLOAD_REC.GetUpperBound(0)
                _DOWNLOAD_REC(IDX).LOCAL_FILE = ""
            Next
        End If
        Sql = "SELECT * from [___SYSTEM_UPDATE_T] ORDER BY IDX"
        cmd = New OleDbCommand(Sql, CNN_IN)
        Dr_PG = cmd.ExecuteReader()
        IDX = 0
        DOWN_COUNT = 0
        While Dr_PG.Read
            DATA_READ_DB(Dr_PG, "DATE", _DOWNLOAD_REC(IDX).VER_DATE)
            DATA_READ_DB(Dr_PG, "FULL_NAME", _DOWNLOAD_REC(IDX).FULL_NAME)
            DATA_READ_DB(Dr_PG, "REMARK", _DOWNLOAD_REC(IDX).REMARK)
            DATA_READ_DB(Dr_PG, "UPDATE_", _DOWNLOAD_REC(IDX).UPDATE)
            DATA_READ_DB(Dr_PG, "FILE_NAME", _DOWNLOAD_REC(IDX).DownLoad_FILE)
            ' Backslashes in FULL_NAME become forward slashes because FULL_NAME is the prefix of
            ' the remote download path.
            _DOWNLOAD_REC(IDX).FULL_NAME = _DOWNLOAD_REC(IDX).FULL_NAME.Replace("\", "/")
            DATA_READ_DB(Dr_PG, "FILE_DIR", _DOWNLOAD_REC(IDX).FILE_DIR)
            DATA_READ_DB(Dr_PG, "LOCAL_FILE", _DOWNLOAD_REC(IDX).LOCAL_FILE_ONLY)
            사용자구분 = System.Windows.Forms.Application.StartupPath
            ' The local folder is created before any download so that DownloadFile_ has a place to
            ' write.
            FileIO.FileSystem.CreateDirectory(사용자구분 & _DOWNLOAD_REC(IDX).FILE_DIR)
            _DOWNLOAD_REC(IDX).LOCAL_FILE = 사용자구분 & _DOWNLOAD_REC(IDX).FILE_DIR & _DOWNLOAD_REC(IDX).LOCAL_FILE_ONLY
            If UCase(_DOWNLOAD_REC(IDX).LOCAL_FILE_ONLY).Contains("_OBNONIA.EXE") Then
                PGVERSION_PRINT = _DOWNLOAD_REC(IDX).VER_DATE
            End If
            If FileIO.FileSystem.GetFileInfo(_DOWNLOAD_REC(IDX).LOCAL_FILE).Exists Then
                Dim fi As FileInfo
                fi = FileIO.FileSystem.GetFileInfo(_DOWNLOAD_REC(IDX).LOCAL_FILE)
                ' The local stamp is the later of last-write and creation time, as twelve digits
                ' in yyyyMMddHHmm layout. A missing file gets 0, so it always counts as outdated.
                If fi.LastWriteTime > fi.CreationTime Then
                    _DOWNLOAD_REC(IDX).FILE_DATE = fi.LastWriteTime.ToString("yyyyMMddHHmm")
                Else
                    _DOWNLOAD_REC(IDX).FILE_DATE = fi.CreationTime.ToString("yyyyMMddHHmm")
                End If
            Else
                _DOWNLOAD_REC(IDX).FILE_DATE = 0
            End If
            ' Stamps are compared as numbers, so VER_DATE must use the same twelve-digit layout
            ' for the comparison to mean "older".
            If Val(_DOWNLOAD_REC(IDX).FILE_DATE) < Val(_DOWNLOAD_REC(IDX).VER_DATE) Then
                If UCase(_DOWNLOAD_REC(IDX).LOCAL_FILE_ONLY).Contains("_OBNONIA.EXE") Then
                    EXT_UPDATE_YN = True
                Else
                    _DOWNLOAD_REC(IDX).DownLoad_FILE = _DOWNLOAD_REC(IDX).FULL_NAME & _DOWNLOAD_REC(IDX).DownLoad_FILE
                    UpdateFtp.DownloadFile_(_DOWNLOAD_REC(IDX).DownLoad_FILE, _DOWNLOAD_REC(IDX).LOCAL_FILE)
                End If
            End If
            IDX = IDX + 1
        End While
        Dr_PG.Close()
        If EXT_UPDATE_YN Then
            Dim PATH_STR As String
            PATH_STR = System.Windows.Forms.Application.StartupPath
            Process.Start(PATH_STR & "\_ObnoNia_Start.exe")
        End If
ErrorMessage:
        If Err.Number <> 0 Then
            If Dr_PG IsNot Nothing AndAlso Not Dr_PG.IsClosed Then Dr_PG.Close()
        End If
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Downloads EXE_DOWN_LOAD to LOCAL_FILE until the file exists. It returns True only when a
    ''' check at the top of a pass finds the file, which includes a file that was already there
    ''' before the first pass.
    ''' </summary>
    Public Function DOWN_LOAD_SYSTEM_UPDATE(ByVal LOCAL_FILE As String, ByVal EXE_DOWN_LOAD As String) As Boolean
        On Error GoTo ErrorMessage
        Dim ERR_COUNT As Integer
        Dim TAB_NAME As String
        Dim FILE_NAME As String

        TAB_NAME = "DOWN_LOAD_SYSTEM_UPDATE"
        FILE_NAME = ""
        DOWN_LOAD_SYSTEM_UPDATE = False
        ERR_COUNT = 0
RETRY_DOWNLOAD:
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILE).Exists = False Then
            UpdateFtp.DownloadFile_("http://updates.example/ftp_root/" & EXE_DOWN_LOAD, LOCAL_FILE)
        Else
            DOWN_LOAD_SYSTEM_UPDATE = True
            GoTo DOWNLOAD_END
        End If
        System.Threading.Thread.Sleep(500)
        ' ERR_COUNT reaches 6 after the sixth download attempt. The routine then stops without
        ' checking again and returns False. A relative LOCAL_FILE is resolved against the current
        ' directory.
        ERR_COUNT = ERR_COUNT + 1
        If ERR_COUNT > 5 Then GoTo DOWNLOAD_END

        GoTo RETRY_DOWNLOAD
DOWNLOAD_END:
ErrorMessage:
        If Err.Number <> 0 Then
            MY_MSGBOX("Error Modul Name" & vbCrLf & TAB_NAME & vbCrLf & LOCAL_FILE & " 업데이트실패(" & ERR_COUNT & ")" & vbCrLf & Err.Description, "", "")
            DOWN_LOAD_SYSTEM_UPDATE = False
        End If

    End Function
    ''' <summary>
    ''' The end-user update path. Ordinary files that are older locally are downloaded at once. A
    ''' newer ELRIVO.ZIP instead sets UPDATE, which triggers an external update step after the loop.
    ''' </summary>
    Sub UPDATEFILE_PROCESS_END_USER(Optional ByVal UPDATE_TIMER As Boolean = False)
        On Error GoTo ErrorMessage
        Dim Sql As String
        Dim Dr_PG As OleDbDataReader
        Dim EXE_DOWN_LOAD As String
        Dim RUN_APP As String
        Dim PG_VERS As String = ""
        Dim FILE_NAME As String
        Dim FILE_DATE As String
        Dim RemoteFile As String
        Dim LOCAL_LOAD_NAME As String
        Dim FullName_Str As String
        Dim LOCAL_LAOD_STR As String
        Dim LOCAL_FILE_STR As String
        Dim LOCAL_PATH_STR As String
        Dim TAB_NAME As String = "UPDATEFILE_PROCESS_END_USER"
        Dim ERR_DESC As String
        ERR_DESC = ""
        Dim cmd As OleDbCommand
        Dim UPDATE As Boolean
        FILE_DATE = ""
        FILE_NAME = ""
        LOCAL_FILE_STR = ""
        LOCAL_PATH_STR = ""
        LOCAL_LAOD_STR = ""
        UPDATE = False
        Sql = "SELECT * from ___SYSTEM_UPDATE_T "
        cmd = New OleDbCommand(Sql, CNN_IDC_USER)
        Dr_PG = cmd.ExecuteReader()
        If Dr_PG Is Nothing Then Exit Sub
        Dim FileName_ As String
        FileName_ = ""
        While Dr_PG.Read
            FILE_DATE = ""
            PG_VERS = Dr_PG("DATE")
            FullName_Str = Dr_PG("FULL_NAME")
            FILE_NAME = Dr_PG("FILE_NAME")
            LOCAL_LAOD_STR = "LOCAL_FILE = "
            LOCAL_FILE_STR = Application.StartupPath & Dr_PG("FILE_DIR") & Dr_PG("LOCAL_FILE")
            LOCAL_PATH_STR = Application.StartupPath & Dr_PG("FILE_DIR")
            If FileIO.FileSystem.GetFileInfo(LOCAL_FILE_STR).Exists Then
                Dim fi As FileInfo
                fi = FileIO.FileSystem.GetFileInfo(LOCAL_FILE_STR)
                If fi.LastWriteTime > fi.CreationTime Then
                    FILE_DATE = fi.LastWriteTime.ToString("yyyyMMddHHmm")
                Else
                    FILE_DATE = fi.CreationTime.ToString("yyyyMMddHHmm")
                End If
                ' A local file shorter than 100 bytes gets the all-zero stamp, the same as a
                ' missing file, so it is treated as outdated and fetched again.
                If FileIO.FileSystem.GetFileInfo(LOCAL_FILE_STR).Length < 100 Then
                    FILE_DATE = "000000000000"
                End If
            Else
                If FileIO.FileSystem.DirectoryExists(LOCAL_PATH_STR) = False Then
                    FileIO.FileSystem.CreateDirectory(LOCAL_PATH_STR)
                End If
                FILE_DATE = "000000000000"
            End If
            ' The ELRIVO.ZIP row records the remote and local names needed later for UPDATE.INI.
            ' Its version is also shown as PGVERSION_PRINT, whether or not it is outdated.
            If UCase(FILE_NAME).Contains("ELRIVO.ZIP") Then
                PGVERSION_PRINT = PG_VERS
                RemoteFile = FullName_Str & FILE_NAME
                LOCAL_LOAD_NAME = LOCAL_FILE_STR
                EXE_DOWN_LOAD = "SYSTEM_UPDATE.ZIP"
                RUN_APP = App_Path & "\SYSTEM_UPDATE.EXE"
                FileName_ = RUN_APP
                ' Removing the App_Path prefix leaves only "SYSTEM_UPDATE.EXE", so Shell later
                ' runs it by name relative to the current directory.
                FileName_ = FileName_.Replace(App_Path & "\", "")
            End If
            If Val(FILE_DATE) < Val(PG_VERS) Then
                FileIO.FileSystem.CreateDirectory(LOCAL_PATH_STR)
                If UCase(FILE_NAME).Contains("ELRIVO.ZIP") Then
                    UPDATE = True
                Else
                    FILE_NAME = FullName_Str & FILE_NAME
                    UpdateFtp.DownloadFile_(FILE_NAME, LOCAL_FILE_STR)
                End If
            End If

        End While
        Dr_PG.Close()
        ' UPDATE can only be True after the ELRIVO.ZIP row was seen, so RemoteFile,
        ' LOCAL_LOAD_NAME, EXE_DOWN_LOAD and FileName_ are all set by this point.
        If UPDATE Then
            LOCAL_FILE_STR = "SYSTEM_UPDATE.EXE"
            If DOWN_LOAD_SYSTEM_UPDATE(LOCAL_FILE_STR, EXE_DOWN_LOAD) Then
                ' UPDATE.INI is written before the updater starts, and End then ends this program
                ' at once. If the download fails, execution falls through to the cleanup below
                ' instead.
                INI_FILE_WRITE(RemoteFile, LOCAL_LOAD_NAME)
                Shell(FileName_, AppWinStyle.NormalNoFocus, False)
                End
            End If
        End If
        ' On every path that does not launch the updater, any running SYSTEM_UPDATE.EXE is stopped
        ' and a leftover copy in the current directory is deleted.
        Kill_Process("SYSTEM_UPDATE.EXE")

        LOCAL_FILE_STR = "SYSTEM_UPDATE.EXE"
        If FileIO.FileSystem.GetFileInfo(LOCAL_FILE_STR).Exists Then FileIO.FileSystem.DeleteFile(LOCAL_FILE_STR)

ErrorMessage:
        If Err.Number <> 0 Then
            If Dr_PG IsNot Nothing AndAlso Not Dr_PG.IsClosed Then Dr_PG.Close()
            MY_MSGBOX("Error Modul Name" & vbCrLf & TAB_NAME & vbCrLf & vbCrLf & Err.Description, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Overwrites StartupPath\UPDATE.INI as UTF-8 with a [SYSTEM] section holding DOWN_APP and
    ''' RUN_APP. Example: DOWN_APP=&lt;remote path&gt;, RUN_APP=&lt;local ELRIVO.ZIP path&gt;.
    ''' </summary>
    Sub INI_FILE_WRITE(ByVal DOWN_APP As String, ByVal RUN_APP As String)
        Dim WRITE_FILE_STR As String
        WRITE_FILE_STR = Application.StartupPath & "\UPDATE.INI"
        Dim LIST_STR(2) As String
        LIST_STR(0) = "[SYSTEM]"
        LIST_STR(1) = "DOWN_APP=" & DOWN_APP
        LIST_STR(2) = "RUN_APP=" & RUN_APP
        System.IO.File.WriteAllLines(WRITE_FILE_STR, LIST_STR, System.Text.Encoding.UTF8)

    End Sub

End Class
End Namespace
