' Quotation workbooks move between a local DOC\견적서 folder and a file server over FTP. The upload
' function picks an .XLS or .XLSX extension, finds the local copy, and stores it under 견적서/<first
' four characters of the number>/. The two open functions open a local copy unless FTP is
' requested; otherwise they download into the local path and open it in Excel, and as a last
' resort they try a revision-numbered local name. The module also moves a grid's current cell,
' loads the ERPCODE table into _ERPCODE_REC, searches standard fan drawing files for a usable
' alternative code, and checks the auto-approval table for a saved quotation.
Imports System.IO.Directory
Imports System.Data.OleDb
Imports System.Math

Imports System.Data.SqlClient

Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    ''' <summary>
    ''' The in-house file server that keeps the quotation workbooks (견적서/<first four characters>/...).
    ''' </summary>
    Public 금성내부서버주소 As String = "files.example"
    ''' <summary>
    ''' These two login fields, with the address above, go to every FTPclient this module creates:
    ''' the upload and both downloads.
    ''' </summary>
    Public 금성내부서버ID As String = "<FTP_USER>"
    Public 금성내부서버PW As String = "<FTP_PASSWORD>"

    ''' <summary>
    ''' Returns True only when FTPclient.Upload reports success, and returns False early when
    ''' neither local name is found for a revision above zero.
    ''' </summary>
    Public Function 견적서_UPLOAD_FUNCTION(ByVal 견적서번호 As String, ByVal REVISION As String, ByVal FILE_NAME As String) As Boolean

        Dim NEW_FILE_NAME As String
        Dim OLD_FILE_NAME As String
        Dim FTP_URL As String


        Dim FTP As Mod_FtpNew.FTPclient

        견적서_UPLOAD_FUNCTION = False

        ' The extension comes from FILE_NAME containing XLSX anywhere, case-insensitively:
        ' "q.xlsx" gives ".XLSX", while "q.xls" or an empty name gives ".XLS".
        NEW_FILE_NAME = ".XLSX"
        If UCase(FILE_NAME).Contains("XLSX") = False Then NEW_FILE_NAME = ".XLS"

        OLD_FILE_NAME = 견적서_FILE_(견적서번호, REVISION, NEW_FILE_NAME)

        If FileIO.FileSystem.GetFileInfo(OLD_FILE_NAME).Exists = False Then
            If Val(REVISION) > 0 Then
                ' The fallback name uses the numeric revision. For example, number "2301001" with
                ' revision "02" becomes App_Path\DOC\견적서\2301\2301001-2.XLSX.
                OLD_FILE_NAME = App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & Val(REVISION) & NEW_FILE_NAME
                If FileIO.FileSystem.GetFileInfo(OLD_FILE_NAME).Exists = False Then
                    견적서_UPLOAD_FUNCTION = False
                    Exit Function
                End If
            End If
        End If

        ' The remote file name follows the same pattern: number-revision plus extension when
        ' Val(REVISION) is above zero, otherwise the bare number. A non-numeric revision counts as
        ' zero.
        If Val(REVISION) > 0 Then
            FTP_URL = 견적서번호 & "-" & Val(REVISION) & NEW_FILE_NAME
        Else
            FTP_URL = 견적서번호 & NEW_FILE_NAME
        End If

        FTP = New Mod_FtpNew.FTPclient(금성내부서버주소, 금성내부서버ID, 금성내부서버PW)

        ' For the example above, the remote path is 견적서/2301/2301001-2.XLSX.
        If FTP.Upload(OLD_FILE_NAME, "견적서/" & Mid(견적서번호, 1, 4) & "/" & FTP_URL) Then
            견적서_UPLOAD_FUNCTION = True
        Else
            견적서_UPLOAD_FUNCTION = False
        End If

    End Function

    ''' <summary>
    ''' ExcelApp is returned by reference holding the Excel instance. The result is True only when a
    ''' workbook was actually opened, so a download without opening still returns False.
    ''' </summary>
    Public Function 견적서_열기_FUNCTION(ByRef ExcelApp As Object, ByVal 견적서번호 As String, ByVal REVISION As String, Optional ByVal FTP As Boolean = False, Optional ByVal open_excell As Boolean = True) As Boolean
        Dim XLS_FILE As String = ""
        Dim FTP_URL As String

        Dim REMOTE_FILE_NAME As String

        Dim FTP_CLIENT As Mod_FtpNew.FTPclient

        Cursor.Current = Cursors.WaitCursor

        견적서_열기_FUNCTION = False
        XLS_FILE = 견적서_FILE_(견적서번호, REVISION, ".XLSX")

        '로컬 파일 있는경우...

        If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists = True And (FTP = False) Then
            ' The Excel object comes from START_EXCELL and is made visible before the workbook
            ' opens, so the user sees the opened quotation.
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(XLS_FILE)
            견적서_열기_FUNCTION = True
            Exit Function
        Else
            If FTP Then
                If Val(REVISION) > 0 Then
                    ' The server copy is always .XLS, so the download is saved under the .XLS
                    ' name from 견적서_FILE_.
                    FTP_URL = 견적서번호 & "-" & Val(REVISION) & ".XLS"
                Else
                    FTP_URL = 견적서번호 & ".XLS"
                End If

                REMOTE_FILE_NAME = "견적서/" & Mid(견적서번호, 1, 4) & "/" & FTP_URL
                XLS_FILE = 견적서_FILE_(견적서번호, REVISION, ".XLS")

                FTP_CLIENT = New Mod_FtpNew.FTPclient(금성내부서버주소, 금성내부서버ID, 금성내부서버PW)

                ' A failed download only marks the result False. The existence check below still
                ' runs, so a local .XLS left from an earlier download is opened anyway.
                If FTP_CLIENT.Download(REMOTE_FILE_NAME, XLS_FILE, False) = False Then
                    견적서_열기_FUNCTION = False
                End If

                ' With open_excell False the file is downloaded but not opened, and the result
                ' stays False.
                If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists And open_excell Then
                    ExcelApp = START_EXCELL()
                    ExcelApp.visible = True
                    ExcelApp.Workbooks.Open(XLS_FILE)
                    견적서_열기_FUNCTION = True
                    Exit Function

                End If
            End If
            If Val(REVISION) > 0 And open_excell Then
                ' Unlike the server name, this fallback uses REVISION as given, so revision "02"
                ' looks for -02.XLS rather than -2.XLS.
                XLS_FILE = _GS_DATA_Define.App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & REVISION & ".XLS"

                If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists And open_excell Then
                    ExcelApp = START_EXCELL()
                    ExcelApp.visible = True
                    ExcelApp.Workbooks.Open(XLS_FILE)
                    견적서_열기_FUNCTION = True
                    Exit Function
                End If
            End If
        End If

        Cursor.Current = Cursors.Default

    End Function

    ''' <summary>
    ''' Unlike 견적서_열기_FUNCTION, the extension for both the local and the remote name follows
    ''' OLD_견적서화일. The default empty string yields ".XLS", because it does not contain XLSX.
    ''' </summary>
    Public Function 견적서_열기_FUNCTION_XLSX(ByRef ExcelApp As Object, ByVal 견적서번호 As String, ByVal REVISION As String, Optional ByVal FTP As Boolean = False, Optional ByVal open_excell As Boolean = True, Optional ByVal OLD_견적서화일 As String = "") As Boolean
        Dim XLS_FILE As String
        Dim FTP_URL As String

        Dim REMOTE_FILE_NAME As String

        Dim FTP_CLIENT As Mod_FtpNew.FTPclient


        Dim NEW_FILE_NAME As String
        Cursor.Current = Cursors.WaitCursor

        ' Upper-casing makes the XLSX test case-insensitive.
        OLD_견적서화일 = UCase(OLD_견적서화일)

        NEW_FILE_NAME = ".XLSX"
        If OLD_견적서화일.Contains("XLSX") = False Then NEW_FILE_NAME = ".XLS"

        XLS_FILE = ""

        견적서_열기_FUNCTION_XLSX = False
        XLS_FILE = 견적서_FILE_(견적서번호, REVISION, NEW_FILE_NAME)

        '로컬 파일 있는경우...

        If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists = True And (FTP = False) Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(XLS_FILE)
            견적서_열기_FUNCTION_XLSX = True
            Exit Function
        Else
            If FTP Then
                If Val(REVISION) > 0 Then
                    FTP_URL = 견적서번호 & "-" & Val(REVISION) & NEW_FILE_NAME
                Else
                    FTP_URL = 견적서번호 & NEW_FILE_NAME
                End If

                REMOTE_FILE_NAME = "견적서/" & Mid(견적서번호, 1, 4) & "/" & FTP_URL

                FTP_CLIENT = New Mod_FtpNew.FTPclient(금성내부서버주소, 금성내부서버ID, 금성내부서버PW)

                ' The download writes to the same local path checked at the start, so FTP=True
                ' replaces any local copy with the server version.
                If FTP_CLIENT.Download(REMOTE_FILE_NAME, XLS_FILE, True) = False Then
                    견적서_열기_FUNCTION_XLSX = False
                End If

                If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists And open_excell Then
                    ExcelApp = START_EXCELL()
                    ExcelApp.visible = True
                    ExcelApp.Workbooks.Open(XLS_FILE)
                    견적서_열기_FUNCTION_XLSX = True
                    Exit Function
                End If
            End If
            If Val(REVISION) > 0 And open_excell Then
                ' As in the .XLS variant, this fallback keeps REVISION text unchanged, including
                ' leading zeros.
                XLS_FILE = _GS_DATA_Define.App_Path & "\DOC\견적서\" & Mid(견적서번호, 1, 4) & "\" & 견적서번호 & "-" & REVISION & NEW_FILE_NAME

                If FileIO.FileSystem.GetFileInfo(XLS_FILE).Exists And open_excell Then
                    ExcelApp = START_EXCELL()
                    ExcelApp.visible = True
                    ExcelApp.Workbooks.Open(XLS_FILE)
                    견적서_열기_FUNCTION_XLSX = True
                    Exit Function

                End If
            End If
        End If

        Cursor.Current = Cursors.Default

    End Function

    ''' <summary>
    ''' Scrolls the grid to a row and makes one cell current. ROW -1 means the current row. The
    ''' column comes from COL_NAME if given, else from COL, else from the current cell. The result
    ''' is True only when this completes without a runtime error.
    ''' </summary>
    Public Function NOW_GRID_MOVING(ByVal DataGridViewList As System.Windows.Forms.DataGridView, Optional ByVal ROW As Integer = -1, Optional ByVal COL_NAME As String = "", Optional ByVal COL As Integer = -1) As Boolean
        Dim I As Integer
        On Error GoTo NOW_GRID_MOVING_ERR

        NOW_GRID_MOVING = False

        If DataGridViewList.RowCount <= 0 Then Exit Function

        If ROW = -1 Then
            If DataGridViewList.CurrentCell Is Nothing Then Exit Function
            ROW = DataGridViewList.CurrentCell.RowIndex
        End If

        ' Rows past the end are clamped. With 10 rows, ROW 15 becomes 9.
        If ROW >= DataGridViewList.RowCount - 1 Then ROW = DataGridViewList.RowCount - 1

        ' When both are supplied, COL_NAME wins over COL.
        If COL = -1 And COL_NAME = "" Then
            If DataGridViewList.CurrentCell Is Nothing Then Exit Function
            COL = DataGridViewList.CurrentCell.ColumnIndex
        ElseIf COL_NAME <> "" Then
            For I = 0 To DataGridViewList.Columns.Count - 1
                If DataGridViewList.Columns(I).Name = COL_NAME Then
                    COL = I
                    Exit For
                Else
                    ' If the name matches no column, the loop reaches the last index and exits
                    ' with False.
                    If I = DataGridViewList.Columns.Count - 1 Then
                        Exit Function
                    End If
                End If
            Next
        End If

        DataGridViewList.FirstDisplayedScrollingRowIndex = ROW
        DataGridViewList.CurrentCell() = DataGridViewList.Item(COL, ROW)

' Normal flow also falls into this label. A zero Err.Number therefore means every step succeeded.
NOW_GRID_MOVING_ERR:
        If Err.Number Then
            NOW_GRID_MOVING = False
        Else
            NOW_GRID_MOVING = True
        End If
    End Function

    ''' <summary>
    ''' Counts ERPCODE rows first to size _ERPCODE_REC, then fills it in 코드그룹, CODE, 참고1–3 order.
    ''' Each DBNull column is stored as an empty string.
    ''' </summary>
    Public Sub _ERPCODE_REC_INIT()
        Dim gc As New OleDbCommand()
        Dim gr As OleDbDataReader
        Dim I As Integer


        gc = New OleDbCommand("SELECT count(*) as CNT FROM ERPCODE", CNN)
        gr = gc.ExecuteReader()

        If gr.Read() Then
            ' The upper bound is CNT-1, so 120 rows give indices 0 to 119, one per row read below.
            ReDim _ERPCODE_REC(Val(gr("CNT") - 1))
        End If

        gr.Close()

        gc = New OleDbCommand("SELECT * FROM ERPCODE order by 코드그룹, CODE, 참고1, 참고2, 참고3", CNN)
        gr = gc.ExecuteReader()

        I = 0
        Do While gr.Read
            '코드그룹,CODE,코드명칭,참고1,참고2,참고3,참고4,참고5,참고6

            _ERPCODE_REC(I).코드그룹 = IIf(TypeOf gr("코드그룹") Is DBNull, "", gr("코드그룹"))
            _ERPCODE_REC(I).CODE = IIf(TypeOf gr("CODE") Is DBNull, "", gr("CODE"))
            _ERPCODE_REC(I).코드명칭 = IIf(TypeOf gr("코드명칭") Is DBNull, "", gr("코드명칭"))
            _ERPCODE_REC(I).참고1 = IIf(TypeOf gr("참고1") Is DBNull, "", gr("참고1"))
            _ERPCODE_REC(I).참고2 = IIf(TypeOf gr("참고2") Is DBNull, "", gr("참고2"))
            _ERPCODE_REC(I).참고3 = IIf(TypeOf gr("참고3") Is DBNull, "", gr("참고3"))
            _ERPCODE_REC(I).참고4 = IIf(TypeOf gr("참고4") Is DBNull, "", gr("참고4"))
            _ERPCODE_REC(I).참고5 = IIf(TypeOf gr("참고5") Is DBNull, "", gr("참고5"))
            _ERPCODE_REC(I).참고6 = IIf(TypeOf gr("참고6") Is DBNull, "", gr("참고6"))
            I = I + 1

        Loop

        gr.Close()

    End Sub

    ''' <summary>
    ''' Looks for a standard drawing file for the code and reports the code to use through 적용도면코드
    ''' and 결과. It returns 0 if the file exists, 4 if a "11" variant exists, 1 if an alternative
    ''' outlet/motor or 방진재 variant exists, and -1 if the folder is missing or nothing is found.
    ''' </summary>
    Public Function _FAN_출구_모터방향_확인(ByVal 표준도면코드 As String, ByRef 적용도면코드 As String, ByRef 결과 As String) As Integer
        Dim 폴더파일 As String
        Dim LISTVIEW1 As String
        Dim LISTVIEW2 As String
        Dim DIR_SYSTEM As String
        Dim DIR_NO As String
        Dim I As Integer
        Dim COUNT As Integer

        _FAN_출구_모터방향_확인 = -1

        ' Characters 1–3 name the system folder. The number folder is characters 6–8, or 4–6 for
        ' codes of 12 characters or fewer; Substring(5,3) still runs first, so the code needs at
        ' least 8 characters.
        DIR_SYSTEM = 표준도면코드.Substring(0, 3)
        DIR_NO = 표준도면코드.Substring(5, 3)
        If 표준도면코드.Length <= 12 Then
            DIR_NO = 표준도면코드.Substring(3, 3)
        End If

        폴더파일 = _GS_DATA_Define.App_Path & "\STD_DWG\" & DIR_SYSTEM & "\" & DIR_NO

        LISTVIEW1 = 폴더파일 & "\" & 표준도면코드 & ".DWG"
        LISTVIEW2 = 폴더파일 & "\" & 표준도면코드 & ".DWG"

        Dim 원본_표준도면코드 As String
        Dim Rotation_표준도면코드 As String
        Dim NEW_표준도면코드 As String
        원본_표준도면코드 = Mid(표준도면코드, 1, 13)

        Rotation_표준도면코드 = ""

        _FAN_출구_모터방향_확인 = 0 '변경없음.
        If FileIO.FileSystem.DirectoryExists(폴더파일) = False Then
            _FAN_출구_모터방향_확인 = -1
            결과 = "폴더없음"
            Exit Function
        End If

        If FileIO.FileSystem.GetFileInfo(LISTVIEW2).Exists = True Then
            _FAN_출구_모터방향_확인 = 0
        Else
            ' Characters 4 and 5 are read as numbers. If either is not 1, both are replaced with
            ' "11"; for example "ABC01..." becomes "ABC11...", and if that file exists the
            ' function returns 4.
            If Val(Mid(원본_표준도면코드, 4, 1)) <> 1 Or Val(Mid(원본_표준도면코드, 5, 1)) <> 1 Then
                '1 관통 형식 0 일반... 관통은 그냥 변경이므로 굳이 도면이 필요하지 않음.
                Rotation_표준도면코드 = 표준도면코드
                Rotation_표준도면코드 = Mid(Rotation_표준도면코드, 1, 3) & "11" & Mid(Rotation_표준도면코드, 6, Rotation_표준도면코드.Length)
                LISTVIEW2 = 폴더파일 & "\" & Rotation_표준도면코드 & ".DWG"
                If FileIO.FileSystem.GetFileInfo(LISTVIEW2).Exists = True Then
                    _FAN_출구_모터방향_확인 = 4
                    적용도면코드 = Rotation_표준도면코드
                    결과 = "제작방식변경"
                    Exit Function
                End If
            End If
            Dim POT_CODE() As String
            Dim POT_INDEX As Integer
            Dim 출구방향 As Integer
            Dim 모터방향 As String
            COUNT = -1
            ReDim POT_CODE(3)
            출구방향 = Val(Mid(표준도면코드, 14, 2))
            모터방향 = UCase(Mid(표준도면코드, 16, 1))

            ' POT_CODE sets the order motor letters are tried in the final search: X,Y first when
            ' the code's motor letter is X or Y, otherwise W,Z first.
            If (모터방향 = "X" Or 모터방향 = "Y") Then
                POT_CODE(0) = "X"
                POT_CODE(1) = "Y"
                POT_CODE(2) = "W"
                POT_CODE(3) = "Z"
            Else
                POT_CODE(0) = "W"
                POT_CODE(1) = "Z"
                POT_CODE(2) = "X"
                POT_CODE(3) = "Y"
            End If

            ' Takes the first rotation entry whose outlet (characters 14–15, compared as numbers)
            ' and motor letter (character 16, case-insensitive) match the code.
            For I = 0 To _송풍기_회전_REC.GetUpperBound(0)
                If Val(출구방향) = Val(_송풍기_회전_REC(I).출구방향) And UCase(모터방향) = UCase(_송풍기_회전_REC(I).모터방향) Then
                    COUNT = I
                    Exit For
                End If
            Next

            If COUNT >= 0 Then
                '유형 설정...

                For I = 0 To _송풍기_회전_REC(COUNT).출구방향_변경.GetUpperBound(0)
                    ' A zero or negative outlet ends this entry's alternatives and marks it as not
                    ' found, which later becomes 2.
                    If Val(_송풍기_회전_REC(COUNT).출구방향_변경(I)) <= 0 Then
                        COUNT = -1
                        Exit For
                    End If
                    출구방향 = Val(_송풍기_회전_REC(COUNT).출구방향_변경(I))
                    모터방향 = _송풍기_회전_REC(COUNT).모터방향_변경(I)

                    If 표준도면코드.Length > 16 Then
                        ' The new code keeps the first 13 characters, then adds the two-digit
                        ' outlet (3 becomes "03") and the motor letter. It ends with character 17,
                        ' or "5" when the code has no 17th character.
                        NEW_표준도면코드 = 표준도면코드.Substring(0, 13) & Format(Val(출구방향), "00") & 모터방향 & 표준도면코드.Substring(16, 1)
                    Else
                        NEW_표준도면코드 = 표준도면코드.Substring(0, 13) & Format(Val(출구방향), "00") & 모터방향 & 5
                    End If


                    ' The folder is rebuilt from the new code using the characters 6–8 rule
                    ' regardless of length, and the final search below also looks in this folder.
                    DIR_SYSTEM = NEW_표준도면코드.Substring(0, 3)
                    DIR_NO = NEW_표준도면코드.Substring(5, 3)

                    폴더파일 = _GS_DATA_Define.App_Path & "\STD_DWG\" & DIR_SYSTEM & "\" & DIR_NO
                    LISTVIEW2 = 폴더파일 & "\" & NEW_표준도면코드 & ".DWG"
                    If FileIO.FileSystem.GetFileInfo(LISTVIEW2).Exists Then
                        _FAN_출구_모터방향_확인 = 1
                        결과 = _송풍기_회전_REC(COUNT).REMARK(I)
                        적용도면코드 = NEW_표준도면코드
                        Exit For
                    End If
                    ' Reaching the last alternative without a file also marks not found.
                    If I = _송풍기_회전_REC(COUNT).출구방향_변경.GetUpperBound(0) Then
                        COUNT = -1
                    End If
                Next
                If COUNT = -1 Then
                    _FAN_출구_모터방향_확인 = 2
                End If
            Else
                ' 3 means no rotation entry matched the outlet and motor letter at all.
                _FAN_출구_모터방향_확인 = 3

            End If

            원본_표준도면코드 = Mid(표준도면코드, 1, 13)
            Rotation_표준도면코드 = ""

            ' Results 2 and 3 both lead to a brute-force search, which starts at -1 and becomes 1
            ' on the first existing file.
            If _FAN_출구_모터방향_확인 > 1 Then
                '§20200602 방진재 번호 바꾸기...
                '§ 모터방향에 대한 도면이 없으면...
                결과 = "신규생성"
                _FAN_출구_모터방향_확인 = -1

                For I = 0 To 1 ' 방진제 명칭변경...
                    ' Character 5 is replaced with "1" on the first pass and "2" on the second,
                    ' keeping the rest of the 13-character base.
                    NEW_표준도면코드 = Mid(원본_표준도면코드, 1, 4) & I + 1 & Mid(원본_표준도면코드, 6, 원본_표준도면코드.Length)

                    ' Outlets 01–16 are tried with each POT_CODE letter. For each pair the name is
                    ' checked without a suffix and then with the digit 0–5 appended, e.g. ...01X
                    ' then ...01X0.
                    For COUNT = 1 To 16 ' 모터방향 유형
                        Rotation_표준도면코드 = NEW_표준도면코드 & Format(COUNT, "00")

                        For POT_INDEX = 0 To POT_CODE.GetUpperBound(0)  '모터방향 X,Y,W,Z
                            Rotation_표준도면코드 = NEW_표준도면코드 & Format(COUNT, "00") & POT_CODE(POT_INDEX)
                            For ORG_COUNT = 0 To 5
                                Rotation_표준도면코드 = NEW_표준도면코드 & Format(COUNT, "00") & POT_CODE(POT_INDEX)


                                LISTVIEW1 = 폴더파일 & "\" & Rotation_표준도면코드 & ".DWG"
                                If FileIO.FileSystem.GetFileInfo(LISTVIEW1).Exists Then
                                    _FAN_출구_모터방향_확인 = 1
                                End If
                                If _FAN_출구_모터방향_확인 > 0 Then Exit For

                                Rotation_표준도면코드 = NEW_표준도면코드 & Format(COUNT, "00") & POT_CODE(POT_INDEX) & ORG_COUNT
                                LISTVIEW1 = 폴더파일 & "\" & Rotation_표준도면코드 & ".DWG"
                                If FileIO.FileSystem.GetFileInfo(LISTVIEW1).Exists Then
                                    _FAN_출구_모터방향_확인 = 1
                                End If

                                If _FAN_출구_모터방향_확인 > 0 Then Exit For
                            Next
                            ' The same test after each loop level carries the first hit out of all
                            ' four loops, leaving Rotation_표준도면코드 at the matching name.
                            If _FAN_출구_모터방향_확인 > 0 Then Exit For

                        Next
                        If _FAN_출구_모터방향_확인 > 0 Then Exit For
                    Next
                    If _FAN_출구_모터방향_확인 > 0 Then Exit For
                Next


                '§20200602 출구,방진,모터방향변경
                If _FAN_출구_모터방향_확인 = 1 Then
                    적용도면코드 = Rotation_표준도면코드
                    결과 = "출구,모터대칭,방진재변경"
                    결과 = "제작방식,출구,모터방향,방진재변경"
                ElseIf _FAN_출구_모터방향_확인 = 3 Then
                    적용도면코드 = Rotation_표준도면코드 '방진재코드만 변경..
                    결과 = "제작방식,출구,모터방향,방진재변경"
                ElseIf _FAN_출구_모터방향_확인 > 0 Then
                    적용도면코드 = Rotation_표준도면코드 '방진재코드만 변경..
                    결과 = "출구,모터방향,방진재변경"
                    결과 = "제작방식,출구,모터방향,방진재변경"
                End If
            End If

        End If

    End Function
    ''' <summary>
    ''' Returns True when _AUTO_APPROVAL_DWG_T holds at least one row for the quotation, filtered by
    ''' revision only when REVISION is non-empty.
    ''' </summary>
    Public Function 견적서자동검색_저장체크(ByVal 견적서번호 As String, Optional ByVal REVISION As String = "") As Boolean
        Dim GR As OleDbDataReader
        Dim CMD As OleDbCommand
        Dim 조회문 As String

        견적서자동검색_저장체크 = False

        조회문 = "SELECT * FROM [_AUTO_APPROVAL_DWG_T] WHERE 견적서번호 = ?"

        If REVISION <> "" Then
            조회문 = 조회문 & " AND REVISION = ?"
        End If

        CMD = New OleDbCommand(조회문, PROJECT_CNN)
        ' OLE DB binds "?" placeholders by position, so parameters must be added in the order they
        ' appear in 조회문. A Nothing number is sent as an empty string.
        CMD.Parameters.AddWithValue("@견적서번호", If(견적서번호, ""))

        If REVISION <> "" Then
            CMD.Parameters.AddWithValue("@REVISION", REVISION)
        End If

        GR = CMD.ExecuteReader

        ' Any row read sets True. The loop simply drains the reader before it is closed.
        Do While GR.Read
            견적서자동검색_저장체크 = True
        Loop

        GR.Close()
    End Function

End Module
End Namespace
