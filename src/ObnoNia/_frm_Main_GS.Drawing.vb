' Checks whether a standard drawing file exists for the fan configuration chosen on the form, then
' fills a drawing record and produces the drawing from that file. 도면확인 builds the standard path
' from 자동생성도면 via GET_DWG_FILENAME. When that file is missing, it retries alternate exit-direction
' and motor-position pairs from _송풍기_회전_REC and then restores the original values. It reports the
' result through tbDWGNAME's text and colours and the shared 도면확인_* variables. 도면작성_AUTO_DWG reads
' 자동생성도면.표준도면명, which 도면확인 sets, so that value must be current before it runs.
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form
    Public WithEvents tbRemark As System.Windows.Forms.TextBox
    Public WithEvents tbPrepared As System.Windows.Forms.TextBox
    Public WithEvents tbEquipNo As System.Windows.Forms.TextBox
    Public WithEvents rbTempAt As System.Windows.Forms.RadioButton
    Public WithEvents tbTemp As System.Windows.Forms.TextBox
    Public WithEvents cboMotorP As System.Windows.Forms.ComboBox
    Public WithEvents cboMotorPhase As System.Windows.Forms.ComboBox
    Public WithEvents cboMotorType2 As System.Windows.Forms.ComboBox
    Public WithEvents tbReference As System.Windows.Forms.TextBox
    Public WithEvents tbPrjName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Kept private and read from outside only through tbCustomer_Text, which returns whatever text
    ''' the combo currently shows.
    ''' </summary>
    Private WithEvents tbCustomer As SkyComboBox_.SkyComboBox
    ''' <summary>
    ''' The customer as typed or picked, for callers outside the form.
    ''' </summary>
    Public ReadOnly Property tbCustomer_Text As String
        Get
            Return tbCustomer.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns True only on the AlvaVanUser path, when both the standard folder and the file exist.
    ''' On every other path it returns False, and the outcome is read from tbDWGNAME and the 도면확인_*
    ''' variables instead.
    ''' </summary>
    Public Function 도면확인(Optional ByVal AUTODWG As Boolean = False) As Boolean
        Dim ii As Integer
        Dim REC_IDX As Integer
        Dim INDEX As Integer
        Dim FIG_NO As String
        도면확인 = False
        도면확인_오류내용 = ""
        도면확인_표준도면코드 = ""
        도면확인_적용도면코드 = ""

        ' Stops early when no model is listed, or when no search has succeeded and neither AUTODWG
        ' nor AUTODWG_USER is set. tbDWGNAME then shows a placeholder name, and all three 도면확인_*
        ' strings stay reset.
        If lvModel.Items.Count < 1 Or (MODEL_SEARCH_OK = False And AUTODWG = False And AUTODWG_USER = False) Then
            tbDWGNAME.Text = "표준도면:??????????"
            tbDWGNAME.ForeColor = Color.Black
            Exit Function
        End If

        ' Copies the current control values into the shared info structures so the file-name
        ' lookup below works from what is on screen.
        BASICINFO.MotorPosition = pbxMotor.Tag
        RESULTINFO.Base = cboPartISO.Text
        RESULTINFO.IsolatorType = cboPartISO1.Text
        RESULTINFO.Phase = cboMotorPhase.Text
        RESULTINFO.PowerTrans = cboTrans.Text
        RESULTINFO.MotorP = Val(cboMotorP.Text)
        ORG_DWG_NAME = 자동생성도면.표준도면

        ' Upper-casing first makes the later "SS400" and "STS" tests case-insensitive, because ST
        ' is taken from this upper-cased value.
        RESULTINFO.Casing = UCase(RESULTINFO.Casing)

        '(2) 현재도면 작성가능유무 확인
        Dim DWG_STD_FOLDER As String
        Dim ST As String
        Dim DIR As String
        Dim EX_DWG_DIR As String
        Dim REMARK_EX As String
        Dim 도면확인_오류 As String
        Dim TRY_DWG_CRIT As Boolean
        ' These three originals are restored after the search, so retries and the casing
        ' substitution do not stay in the shared structures.
        ST = RESULTINFO.Casing
        DIR = BASICINFO.MotorPosition
        EX_DWG_DIR = BASICINFO.ExitDirectionFig

        FIG_NO = ""
        DWG_STD_FOLDER = ""
        REMARK_EX = ""
        도면확인_오류 = ""
        TRY_DWG_CRIT = False

        자동생성도면.OUT_TYPE = 0

        GET_DWG_FILENAME(자동생성도면)
        ORG_DWG_NAME = 자동생성도면.표준도면
        도면확인_표준도면코드 = 자동생성도면.표준도면

        FIG_NO = App_Path & "\STD_DWG\" & 자동생성도면.송풍기
        자동생성도면.표준도면폴더 = 자동생성도면.송풍기 & "\" & 자동생성도면.크기
        자동생성도면.표준도면명 = 자동생성도면.표준도면폴더 & "\" & 자동생성도면.표준도면 & ".DWG"
        DWG_STD_FOLDER = App_Path & "\STD_DWG\" & 자동생성도면.송풍기
        ' The final path has the form App_Path\STD_DWG\<송풍기>\<크기>\<표준도면>.DWG. For example, 송풍기
        ' "A", 크기 "3" and 표준도면 "X" give App_Path\STD_DWG\A\3\X.DWG.
        FIG_NO = App_Path & "\STD_DWG\" & 자동생성도면.표준도면명

        tbDWGNAME.Text = "표준도면:" & 자동생성도면.표준도면 & ".DWG"

        REC_IDX = -1
        ' The rotation search runs only when the first computed file is absent. Otherwise the
        ' drawing counts as found at once.
        If Not 표준도면_유무(FIG_NO) Then

            ' One pass when 재질 is "S", otherwise two. The second pass substitutes 표준재질_CASING for
            ' the casing and retries every alternate again.
            For INDEX = 0 To IIf(자동생성도면.재질 = "S", 0, 1)
                ' Once a file has been found in an earlier pass, no further pass is made.
                If TRY_DWG_CRIT Then Exit For
                If INDEX = 1 Then
                    ' Only a casing that is not the standard material, not SS400 and not an STS
                    ' grade gets a material-change note. The substitution below happens on this
                    ' pass either way.
                    If ST <> 표준재질_CASING And _
                        ST <> "SS400" And _
                            ST.Contains("STS") = False Then
                        '재질 체크
                        'SS400  SS41  SPCC ST-37  SPEC  아연판  연강판 
                        '철금속 비금속
                        도면확인_오류 = "재질(" & ST & ")변경설계필요"
                    End If
                    RESULTINFO.Casing = 표준재질_CASING
                End If
                REC_IDX = -1
                ' Takes the first record whose exit direction matches numerically, so "03" matches
                ' "3", and whose motor direction matches ignoring case.
                For ii = 0 To _송풍기_회전_REC.GetUpperBound(0)
                    If Val(EX_DWG_DIR) = Val(_송풍기_회전_REC(ii).출구방향) And UCase(DIR) = UCase(_송풍기_회전_REC(ii).모터방향) Then

                        REC_IDX = ii
                        Exit For
                    End If
                Next ii
                If REC_IDX >= 0 Then
                    ' Alternates are tried in array order. The first entry whose value is zero or
                    ' below ends the list, which covers blank entries, since Val gives 0 for them.
                    For ii = 0 To _송풍기_회전_REC(REC_IDX).출구방향_변경.GetUpperBound(0)
                        If Val(_송풍기_회전_REC(REC_IDX).출구방향_변경(ii)) <= 0 Then Exit For
                        BASICINFO.ExitDirectionFig = Val(_송풍기_회전_REC(REC_IDX).출구방향_변경(ii))
                        BASICINFO.MotorPosition = _송풍기_회전_REC(REC_IDX).모터방향_변경(ii)
                        GET_DWG_FILENAME(자동생성도면)
                        ORG_DWG_NAME = 자동생성도면.표준도면
                        FIG_NO = App_Path & "\STD_DWG\" & 자동생성도면.송풍기
                        자동생성도면.표준도면폴더 = 자동생성도면.송풍기 & "\" & 자동생성도면.크기
                        자동생성도면.표준도면명 = 자동생성도면.표준도면폴더 & "\" & 자동생성도면.표준도면 & ".DWG"
                        DWG_STD_FOLDER = App_Path & "\STD_DWG\" & 자동생성도면.송풍기
                        FIG_NO = App_Path & "\STD_DWG\" & 자동생성도면.표준도면명
                        tbDWGNAME.Text = "표준도면:" & 자동생성도면.표준도면 & ".DWG"
                        If 표준도면_유무(FIG_NO) Then
                            TRY_DWG_CRIT = True
                            ' The record's remark is carried along only for fan types whose name
                            ' contains neither PLENUM nor DUCT.
                            If Not UCase(CurFanInfo.FanTypeName).Contains("PLENUM") And Not UCase(CurFanInfo.FanTypeName).Contains("DUCT") Then
                                REMARK_EX = _송풍기_회전_REC(REC_IDX).REMARK(ii)
                                Exit For
                            Else
                                REMARK_EX = ""
                                Exit For
                            End If
                        End If
                    Next ii
                End If
            Next
        Else
            TRY_DWG_CRIT = True
        End If
        ' The restored values undo the retry changes, but 자동생성도면 keeps the alternate name that was
        ' found. That lets the later path checks and 도면작성_AUTO_DWG use the alternate file.
        RESULTINFO.Casing = ST
        BASICINFO.MotorPosition = DIR
        BASICINFO.ExitDirectionFig = EX_DWG_DIR
        ' The project records a drawing name only when some file, original or alternate, was
        ' found.
        If TRY_DWG_CRIT Then
            PROJECTINFO.DWG_STD_FILE_NAME = 자동생성도면.표준도면
        End If
        도면확인 = False
        If AlvaVanUser Then
            If Not My.Computer.FileSystem.DirectoryExists(DWG_STD_FOLDER) Then
                ' While the folder is missing, each call flips the colour between red and blue.
                If tbDWGNAME.ForeColor = Color.Red Then
                    tbDWGNAME.ForeColor = Color.Blue
                Else
                    tbDWGNAME.ForeColor = Color.Red
                End If
                tbDWGNAME.BackColor = Color.Transparent
                tbDWGNAME.Text = "표준도면폴더가 없습니다. 당사에 요청하세요."
                If AUTODWG Then tbReference.Text = "표준도면폴더가 없습니다."
                도면확인_오류내용 = "표준도면폴더가 없습니다."
            ElseIf Not My.Computer.FileSystem.GetFileInfo(FIG_NO).Exists Then
                tbDWGNAME.ForeColor = Color.Red
                tbDWGNAME.Text += "=>당사에 요청하세요"
                tbDWGNAME.ToolTipText = "표준도면이 없습니다." & vbCrLf & "필요하시면 (주)금성풍력에 요청바랍니다."
                tbDWGNAME.BackColor = Color.Transparent
                If AUTODWG Then tbReference.Text = "표준도면이 없습니다."
                도면확인_오류내용 = "표준도면이 없습니다."
            Else
                도면확인 = True
            End If
        ElseIf 표준도면_유무(FIG_NO) = False Then
            tbDWGNAME.ForeColor = Color.Red
            tbDWGNAME.Text += "=>당사에 요청하세요"
            tbDWGNAME.ToolTipText = "표준도면이 없습니다." & vbCrLf & "필요하시면 (주)금성풍력에 요청바랍니다."
            tbDWGNAME.BackColor = Color.Transparent
            If AUTODWG Then tbReference.Text = "표준도면이 없습니다."
            도면확인_오류내용 = "표준도면이 없습니다."
            ' Only the non-AlvaVanUser path sends the demand at this point, and it passes the full
            ' file path.
            STD_DWG_DEMAND(FIG_NO)
        Else
            ' When the file exists for a non-AlvaVanUser, only the colour changes. The return
            ' value stays False, so the block below is skipped.
            tbDWGNAME.ForeColor = Color.Blue
        End If

        If 도면확인 Then
            tbDWGNAME.ForeColor = Color.Blue
            tbDWGNAME.Text += "=>도면작성 가능"
            ' The material note takes precedence in the error text, and the rotation remark is
            ' appended after a comma.
            If 도면확인_오류 <> "" Then
                tbDWGNAME.Text += "/" & 도면확인_오류
                도면확인_오류내용 = 도면확인_오류
            End If
            If REMARK_EX <> "" Then
                tbDWGNAME.Text += "/" & REMARK_EX
                If 도면확인_오류내용 = "" Then
                    도면확인_오류내용 = REMARK_EX
                Else
                    도면확인_오류내용 += "," & REMARK_EX
                End If
            End If
            tbDWGNAME.ToolTipText = "표준도면이 있습니다"
            ' A note or a remark turns the label yellow on black so the user sees the drawing
            ' needs attention.
            If REMARK_EX <> "" Or 도면확인_오류 <> "" Then
                tbDWGNAME.ForeColor = Color.Yellow
                tbDWGNAME.BackColor = Color.Black
            Else
                tbDWGNAME.ForeColor = Color.Blue
                tbDWGNAME.BackColor = Color.Transparent
            End If
            ' With AUTODWG set, tbReference is rebuilt from empty: the material note first, then
            ' the remark, joined by "/".
            If AUTODWG Then tbReference.Text = ""
            If 도면확인_오류 <> "" And AUTODWG = True Then
                tbReference.Text = 도면확인_오류
            End If
            If REMARK_EX <> "" And AUTODWG = True Then
                If tbReference.Text = "" Then
                    tbReference.Text = REMARK_EX
                Else
                    tbReference.Text += "/" & REMARK_EX
                End If
            End If
            도면확인_적용도면코드 = 자동생성도면.표준도면
        End If
        ' When the drawing used is the one first computed, no alternate was applied. The applied
        ' code is cleared, and the error text is replaced, which also discards any material note
        ' or remark.
        If 도면확인_적용도면코드 = 도면확인_표준도면코드 Then
            도면확인_적용도면코드 = ""
            도면확인_오류내용 = "표준도면있음."
        End If
    End Function
    ''' <summary>
    ''' Fills the drawing data from the form, registers the record and builds the drawing from the
    ''' standard file. It returns 그림파일저장's result, or False on any runtime error, failed download or
    ''' missing file.
    ''' </summary>
    Public Function 도면작성_AUTO_DWG(ByVal 생성도면명 As String, Optional ByVal SELECT_ As Boolean = True) As Boolean
        ' Any runtime error jumps to the label at the end, which returns False.
        On Error GoTo 에러
        Dim E_PATH As String
        Dim TOS_OK As Boolean
        Dim FORM_TOS_설계 As frm_MA_축강도계산서
        TOS_OK = True
        tbDWGNAME.Text = "도면작성중"

        If SELECT_ Then SelectModel(SelectedModelIndex, "")

        '(2)도면작성
        FORM_TOS_설계 = New frm_MA_축강도계산서
        ' The shaft strength form is loaded, processed and closed without ever being shown.
        FORM_TOS_설계.Load_Process()
        FORM_TOS_설계.Close()
        자동생성도면.도면대장등록 = True

        FORM_TOS_설계 = Nothing
        ' 표준도면명 normally already ends in ".DWG". The check further down appends the extension only
        ' when it is missing.
        E_PATH = App_Path & "\STD_DWG\" & 자동생성도면.표준도면명
        Dim TEMP_FILE_NAME As String
        Dim ORG_TMP_NAME As String
        Dim FTP As Mod_FtpNew.FTPclient
        Dim CHECK As Object
        Dim MM As String
        Dim SUB_ As String
        ' In AUTODWG_USER mode, a missing local standard file is fetched first. The local
        ' directory is created beforehand so the download has a target.
        If AUTODWG_USER Then
            TEMP_FILE_NAME = 자동생성도면.표준도면명
            ' Backslashes become forward slashes for the remote path, so "A\3\X.DWG" becomes
            ' "/dorrivio/STD_DWG/A/3/X.DWG".
            TEMP_FILE_NAME = TEMP_FILE_NAME.Replace("\", "/")
            TEMP_FILE_NAME = "/dorrivio/STD_DWG/" & TEMP_FILE_NAME
            ORG_TMP_NAME = E_PATH
            MM = My.Computer.FileSystem.GetFileInfo(E_PATH).Directory.FullName
            Call My.Computer.FileSystem.CreateDirectory(MM)
            If Not My.Computer.FileSystem.GetFileInfo(ORG_TMP_NAME).Exists Then
                FTPSITE = "ftp://files.example"
                FTP_USER = "<FTP_USER>"
                FTP_PW = "<FTP_PASSWORD>"
                FTP = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                ' A failed download sends a drawing request and a mail notice, then returns False
                ' without building anything.
                If FTP.Download(TEMP_FILE_NAME, ORG_TMP_NAME, True) = False Then
                    TOS_OK = False
                    STD_DWG_DEMAND(자동생성도면.표준도면)
                    SUB_ = "표준도업 작성요청"
                    MM = "사용자 USER ID : " & USER_INFO.USER_ID & " ( 도면작성실패 )"
                    MM += vbCrLf & 자동생성도면.표준도면 & " 표준도면이 없습니다."
                    CHECK = Mail_Send("noreply@mail.example", MAIL_ADDRESS_STD_DWG, SUB_, MM, Nothing, "files.example", "777", "")
                    도면작성_AUTO_DWG = TOS_OK
                    Exit Function
                End If
            End If
        End If
        tbDWGNAME.Text = "표준도면:" & 자동생성도면.표준도면 & ".DWG"

        자동생성도면.도면번호 = 생성도면명
        If Not E_PATH.Contains(".DWG") Then
            E_PATH += ".DWG"
        End If

        ' AUTODWG_USER mode skips registration in the drawing ledger. Otherwise the save folder is
        ' the first four characters of the drawing number, so "2301-05" gives "2301".
        If AUTODWG_USER = True Then
            자동생성도면.도면대장등록 = False
            자동생성도면.저장폴더 = ""
            자동생성도면.REVISION = "0"
            자동생성도면.AUTODWG = False
        Else
            자동생성도면.AUTODWG = True
            자동생성도면.도면대장등록 = True
            자동생성도면.저장폴더 = Mid(자동생성도면.도면번호, 1, 4)
            자동생성도면.REVISION = "0"
        End If


        도면내용변환내용.FAN_NAME = cboFan.Text
        도면내용변환내용.B = CStr(CInt(RESULTINFO.풍량))
        ' CInt rounds, so 123.4 first gives "123". Val("123") differs from 123.4, so B becomes
        ' "123.4", while a whole 123 stays "123".
        If Val(도면내용변환내용.B) <> RESULTINFO.풍량 Then
            도면내용변환내용.B = Format(RESULTINFO.풍량, "0.0")
        End If

        도면내용변환내용.C = BASICINFO.PressureSuct + BASICINFO.PressureDish

        ' With (At) chosen and a temperature of 35, D is "(At)20/35'C" and 온도 becomes
        ' "(At)20/35℃". A temperature of exactly "20" gives D "(At)20'C" and 온도 "20℃", without the
        ' prefix.
        If Me.rbTempAt.Checked Then
            도면내용변환내용.D = "(At)"
            If Me.tbTemp.Text <> "20" Then
                도면내용변환내용.D += "20/" & Me.tbTemp.Text & "'C"
                자동생성도면.온도 = "(At)20/" & Me.tbTemp.Text
            Else
                도면내용변환내용.D += Me.tbTemp.Text & "'C"
                자동생성도면.온도 = Me.tbTemp.Text
            End If
        Else
            도면내용변환내용.D = "(Max)"
            도면내용변환내용.D += Me.tbTemp.Text & "'C"
            자동생성도면.온도 = "(Max)" & Me.tbTemp.Text
        End If
        자동생성도면.온도 += "℃"
        도면내용변환내용.E = RESULTINFO.회전수수정
        도면내용변환내용.K = SHAFTINFO.Type
        도면내용변환내용.F = Format(RESULTINFO.축동력MAX, "0.0###")
        도면내용변환내용.G = RESULTINFO.Voltage & IIf(RESULTINFO.Voltage2 = 0, "", " - " & RESULTINFO.Voltage2)
        도면내용변환내용.H = RESULTINFO.Phase
        도면내용변환내용.I = RESULTINFO.MotorP
        도면내용변환내용.J = "M.K STD."
        도면내용변환내용.L = SHAFTINFO.LowLength
        도면내용변환내용.M = SHAFTINFO.팬호칭경
        도면내용변환내용.N = SHAFTINFO.모터호칭경
        도면내용변환내용.O = SHAFTINFO.HalfBearingNumber
        도면내용변환내용.P = SHAFTINFO.BearingNumber
        도면내용변환내용.Q = 현장명_견적서(PROJECTINFO.PrjName)
        도면내용변환내용.R = PROJECTINFO.EquipNo
        도면내용변환내용.S = PROJECTINFO.Customer
        도면내용변환내용.T = Format(Date.Now, "yyMMdd01")
        도면내용변환내용.U = Format(Date.Now, "yy.MM.dd")


        도면내용변환내용.HP = RESULTINFO.MotorHP & "HP"
        도면내용변환내용.PU = "GC200"
        도면내용변환내용.IB = RESULTINFO.Casing
        도면내용변환내용.SH = RESULTINFO.Shaft
        도면내용변환내용.BO = RESULTINFO.Boss
        도면내용변환내용.IM = RESULTINFO.Impeller
        도면내용변환내용.CA = RESULTINFO.Casing
        도면내용변환내용.HO = RESULTINFO.Housing
        도면내용변환내용.ISS = ISOINFO.ResultModel
        도면내용변환내용.수량 = PROJECTINFO.Qty + Val(PROJECTINFO.Qty_StandBy)
        도면내용변환내용.색상 = BASICINFO.Paint & "  " & BASICINFO.Paint_1

        ' When the selected option's text contains "2대", the drawing is marked mirrored and the
        ' quantity, which includes stand-by units, is doubled.
        If RADIO_NOW.Text.Contains("2대") Then
            도면내용변환내용.좌우대칭 = "좌우대칭"
            도면내용변환내용.수량 = 도면내용변환내용.수량 * 2
        Else
            도면내용변환내용.좌우대칭 = ""
        End If


        자동생성도면.PrjNo = PROJECTINFO.PrjNo
        자동생성도면.거래처 = tbCustomer.Text
        자동생성도면.호수 = RESULTINFO.ModelName
        자동생성도면.풍량 = Format(Val(도면내용변환내용.B), "0.0")
        자동생성도면.정압 = Format(Val(도면내용변환내용.C), "0.0")
        자동생성도면.HP = RESULTINFO.MotorHP
        자동생성도면.p = RESULTINFO.MotorP
        자동생성도면.Hz = RESULTINFO.Cycle
        자동생성도면.Volt = 도면내용변환내용.G
        자동생성도면.RPM = RESULTINFO.회전수수정

        자동생성도면.F_BEARING = SHAFTINFO.HalfBearingNumber
        자동생성도면.M_BEARING = SHAFTINFO.BearingNumber

        자동생성도면.EQUIP_NO = tbEquipNo.Text
        자동생성도면.PROJECT = tbPrjName.Text
        자동생성도면.DRIVER = cboTrans.Text
        자동생성도면.조인트 = cboPartExp.Text
        자동생성도면.비고 = tbRemark.Text
        자동생성도면.참고 = "자동생성"
        자동생성도면.작성자 = tbPrepared.Text
        자동생성도면.IP등급 = cboMotorType2.Text
        자동생성도면.MOTOR_DIR = pbxMotor.Tag
        자동생성도면.방진종류 = cboPartISO1.Text
        자동생성도면.DAMPER = cboPartDI.Text & "," & cboPartDO.Text

        자동생성도면.JOINT_POSITION = cboPartExp.Text
        자동생성도면.SILENCER = cboPartSil.Text
        자동생성도면.ISOL_TYPE = cboPartISO1.Text
        자동생성도면.보호방식 = cboMotorType2.Text
        ' The record is inserted before the file check, so it is registered even if the drawing is
        ' not created afterwards.
        Call DWG_INSERT_DB_AUTO_DWG(자동생성도면)
        '(3) 생성도면 체크
        If My.Computer.FileSystem.GetFileInfo(E_PATH).Exists Then
            Call DWG_CREATE_AUTO_DWG(도면내용변환내용, 자동생성도면)
            If AUTODWG_USER Then
                Dim ORIGIN_FILE_NAME As String
                Dim UP As Boolean
                Dim MMM As String
                Dim FTP_ As Mod_FtpNew.FTPclient
                ' The created drawing is expected under App_Path\DOC\DWG, named by DWG_NAME, and
                ' is uploaded only if it is present there.
                ORIGIN_FILE_NAME = App_Path & "\DOC\DWG\" & DWG_NAME(자동생성도면) & ".DWG"
                If My.Computer.FileSystem.GetFileInfo(ORIGIN_FILE_NAME).Exists Then
                    FTPSITE = "ftp://files.example"
                    FTP_USER = "<FTP_USER>"
                    FTP_PW = "<FTP_PASSWORD>"
                    FTP_ = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                    TEMP_FILE_NAME = "/DORRIVIO/AUTO_DWG/" & USER_INFO.USER_ID & "/" & prjNo & ".ZIP"
                    If FTP_.Upload(ORIGIN_FILE_NAME, TEMP_FILE_NAME) Then
                        ' The OleDb "?" placeholders bind in the order the parameters are added,
                        ' so prjNo must be added before USER_ID. A Nothing user ID is sent as an
                        ' empty string.
                        MMM = "UPDATE _PrjInfo  SET "
                        MMM = "UPDATE _PrjInfo  SET "
                        UPDATE_MAKE(MMM, "AUTO_DWG", 2, False)
                        UPDATE_MAKE(MMM, "DWG_WORK_FILE_NAME", prjNo & ".DWG", True)
                        MMM += vbCrLf & " WHERE prjNo = ? AND USER_ID = ?"
                        Dim CMD As OleDb.OleDbCommand
                        CMD = New OleDb.OleDbCommand(MMM, CNN_IDC_USER)
                        CMD.Parameters.AddWithValue("@prjNo", prjNo)
                        CMD.Parameters.AddWithValue("@USER_ID", If(USER_INFO.USER_ID, ""))
                        CMD.ExecuteNonQuery()
                        TEMP_FILE_NAME = "/DORRIVIO/AUTO_DWG/" & USER_INFO.USER_ID & "/" & prjNo & "_PDF.ZIP"
                        ' The local PDF is deleted only after its upload succeeds.
                        UP = FTP_.Upload("D:\PDF.PDF", TEMP_FILE_NAME)
                        If UP Then
                            If My.Computer.FileSystem.FileExists("D:\PDF.PDF") Then
                                My.Computer.FileSystem.DeleteFile("D:\PDF.PDF")
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' No file means no picture step. The function leaves with its default result, False.
            If AUTODWG_USER And TOS_OK = False Then
                STD_DWG_DEMAND(자동생성도면.표준도면)
                Exit Function
            End If
        End If
        도면작성_AUTO_DWG = 그림파일저장(E_PATH)
        ' Exit Function keeps the success path from falling into the error label below.
        Exit Function
에러:
        도면작성_AUTO_DWG = False
    End Function
End Class
End Namespace
