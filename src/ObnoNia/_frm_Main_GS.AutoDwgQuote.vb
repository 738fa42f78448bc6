' Runs one batch of automatic drawing generation from two tables: a header table
' [_AUTO_APPROVAL_DWG_T] that names a quote and revision, and the line table [견적서관리_자동검색_T] with
' one row per quoted item. RUNAutoDWG takes the first pending header and loads the matching line
' rows into the shared array _견적서_자동검색_REC_AUTO. It starts a fresh AutoCAD session when a row asks
' for a drawing. Then, for each usable row, it loads the project into the form, checks it, draws
' it and can produce the approval document. The 자동생성 columns mark progress: pending rows hold 1 or
' 2, and finished lines drop to 0. The header ends at 3, or at 4 when it has nothing to process.
Imports _GsCommonLib._Db_Process_
Imports _GsCommonLib
Imports ObnoNia.My_My_Kill_Process
Imports System.Math
Imports System.Array
Imports System.CodeDom.Compiler
Imports System.Windows.Forms
Imports SkyCombo
Imports SkylList
Imports System.Data.SqlClient
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Touches form controls and calls Application.DoEvents between steps, so it runs on the form's
    ''' UI thread and the window keeps repainting during long drawing work.
    ''' </summary>
    Public Sub RUNAutoDWG()
        ' Any runtime error jumps to ERR_RTN and leaves the method; header and line statuses keep
        ' whatever values had been written before the failure.
        On Error GoTo ERR_RTN


        자동생성도면.주문서번호 = ""
        자동생성도면.주문서일련번호 = ""


        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim ISOK_데이타 As Boolean = False

        Dim Strsql As String
        Dim No As Integer

        ' Only the first row is used: ordering by 견적서번호 makes the lowest pending quote number the
        ' one processed this run, and Db and Ss take its DWG and SHEET flags.
        Strsql = "SELECT * from [_AUTO_APPROVAL_DWG_T] where [자동생성] = 1 or [자동생성] = 2 ORDER BY 견적서번호 "
        cmd = New OleDbCommand(Strsql, CNN())

        dr = cmd.ExecuteReader
        Dim Line_견적서번호 As String
        Line_견적서번호 = ""
        Dim Line_Revision As String = ""
        Dim LINE_PRODUCT As String = ""
        Dim Db As Integer
        Dim Ss As Integer


        If dr.Read Then
            DATA_READ_DB(dr, "견적서번호", Line_견적서번호)
            DATA_READ_DB(dr, "Revision", Line_Revision)
            DATA_READ_DB(dr, "DWG", Db)
            DATA_READ_DB(dr, "SHEET", Ss)
        End If

        dr.Close()

        ' Without a pending header the method still works in a table-wide mode over every line row
        ' flagged 1 or 2; it stops with a status message only when no such row exists.
        If Line_견적서번호 = "" Or Line_Revision = "" Then
            Strsql = "SELECT COUNT(*) AS CNT from [견적서관리_자동검색_T]"
            Strsql = Strsql & " where (자동생성 = 1 or 자동생성 = 2)"
            cmd = New OleDbCommand(Strsql, CNN())
            dr = cmd.ExecuteReader
            Dim 리스트수 As Boolean = False

            If dr.Read Then
                If dr("CNT") <= 0 Then
                    리스트수 = True
                End If
            End If

            dr.Close()

            If 리스트수 = True Then
                ToolStripStatusLabel2.Text = "자동생성할 도면이 없습니다."
                Exit Sub
            End If

        End If

        Strsql = "SELECT COUNT(*) AS CNT from [견적서관리_자동검색_T]"

        If Line_견적서번호 = "" Then
            Strsql = Strsql & " where (자동생성 = 1 or 자동생성 = 2)"
        Else
            ' This WHERE clause must match the one in the SELECT below. The array is sized from
            ' this count and grows in the loop if the select returns more rows.
            If Db Then
                ' A nonzero Db limits the lines to those that already carry a 도면번호.
                Strsql = Strsql & " where ([견적서번호] = ? AND [Revision] = ?) and 도면번호 <> '' "
            Else
                Strsql = Strsql & " where ([견적서번호] = ? AND [Revision] = ?) "
            End If
        End If

        cmd = New OleDbCommand(Strsql, CNN())
        If Line_견적서번호 <> "" Then
            cmd.Parameters.AddWithValue("?", Line_견적서번호)
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
        End If

        dr = cmd.ExecuteReader
        If dr.Read Then
            ' COUNT always returns one row, so this runs every time; a count of 0 gives ReDim(-1),
            ' an empty array whose GetUpperBound is -1, so both later loops do nothing.
            ReDim _견적서_자동검색_REC_AUTO(dr("CNT") - 1)
            _견적서_자동검색_REC_AUTO_NOW_NO = dr("CNT")
        End If

        dr.Close()


        ' A header with no matching lines and no sheet request is retired with 자동생성 = 4 so it is
        ' not selected again; a header with SHEET set continues even with zero lines.
        If _견적서_자동검색_REC_AUTO_NOW_NO <= 0 And Ss = 0 Then
            Strsql = "UPDATE [_AUTO_APPROVAL_DWG_T] SET "
            Strsql = Strsql & " [자동생성] = 4 "
            Strsql = Strsql & " where [견적서번호] = ? AND [Revision] = ?"
            cmd = New OleDbCommand(Strsql, CNN())
            cmd.Parameters.AddWithValue("?", If(Line_견적서번호, ""))
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
            cmd.ExecuteNonQuery()
            Exit Sub
        End If
        If Line_견적서번호 <> "" Then
            ' Marks the header as taken by adding 1, so 1 becomes 2. If the run fails before the
            ' final update to 3, the next run selects it again at 2 and raises it to 3, so a
            ' header gets at most two attempts.
            Strsql = "UPDATE [_AUTO_APPROVAL_DWG_T] SET [자동생성] = 자동생성+1 WHERE 견적서번호 = ? AND Revision = ?"
            cmd = New OleDbCommand(Strsql, CNN())
            cmd.Parameters.AddWithValue("?", Line_견적서번호)
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
            cmd.ExecuteNonQuery()
        End If
        ' NOW_NO held the count only for the check above; from here it holds the index of the row
        ' being processed.
        _견적서_자동검색_REC_AUTO_NOW_NO = 0

        '!!!!! ########################################
        Kill_Process("ACAD.EXE")

        ' Cleared after every ACAD.EXE process has been ended, since the old reference would point
        ' at a closed session.
        AutoCADObject_AUTO_DWG = Nothing
        '!!!!! ########################################

        Strsql = "SELECT *, "
        ' The two correlated subqueries copy the header's DWG and SHEET flags onto each line row
        ' by 견적서번호 and Revision; lines with no header get NULL, which the loop turns into 0.
        Strsql = Strsql & ControlChars.CrLf & "( SELECT DWG FROM [_AUTO_APPROVAL_DWG_T] WHERE  [견적서관리_자동검색_T].[견적서번호] = [_AUTO_APPROVAL_DWG_T].[견적서번호] AND [견적서관리_자동검색_T].[Revision] = [_AUTO_APPROVAL_DWG_T].[Revision] ) AS DWG"
        Strsql = Strsql & ControlChars.CrLf & ",( SELECT SHEET FROM [_AUTO_APPROVAL_DWG_T] WHERE  [견적서관리_자동검색_T].[견적서번호] = [_AUTO_APPROVAL_DWG_T].[견적서번호] AND [견적서관리_자동검색_T].[Revision] = [_AUTO_APPROVAL_DWG_T].[Revision] ) AS SHEET"
        Strsql = Strsql & ControlChars.CrLf & "from [견적서관리_자동검색_T]  "
        If Line_견적서번호 = "" Then
            Strsql = Strsql & ControlChars.CrLf & " where (  자동생성 = 1 OR 자동생성 = 2 )"
        Else
            If Db Then
                Strsql = Strsql & ControlChars.CrLf & " where ( [견적서번호] = ? AND  [Revision] = ?) and 도면번호 <> '' "
            Else
                Strsql = Strsql & ControlChars.CrLf & " where ( [견적서번호] = ? AND  [Revision] = ?)  "
            End If
        End If


        cmd = New OleDbCommand(Strsql, CNN())
        ' OleDb binds "?" placeholders by position, not by name, so the order and number of
        ' AddWithValue calls must match the placeholders in the text.
        If Line_견적서번호 <> "" Then
            cmd.Parameters.AddWithValue("?", Line_견적서번호)
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
        End If

        dr = cmd.ExecuteReader
        No = -1
        Dim 견적일치확인 As Boolean = False

        Do While dr.Read
            No = No + 1
            ' Grows the array one slot at a time when the select returns more rows than were
            ' counted.
            If No > _견적서_자동검색_REC_AUTO.GetUpperBound(0) Then
                ReDim Preserve _견적서_자동검색_REC_AUTO(No)
            End If
            ' DBNull columns get a default before assignment; a missing PrjNo becomes "0", which
            ' sends the row down the skip branch below.
            _견적서_자동검색_REC_AUTO(No).PrjNo = IIf(TypeOf dr("PrjNo") Is DBNull, "0", dr("PrjNo"))
            _견적서_자동검색_REC_AUTO(No).견적서번호 = IIf(TypeOf dr("견적서번호") Is DBNull, "", dr("견적서번호"))
            _견적서_자동검색_REC_AUTO(No).Revision = IIf(TypeOf dr("Revision") Is DBNull, "", dr("Revision"))
            _견적서_자동검색_REC_AUTO(No).LINE_NO = IIf(TypeOf dr("LINE_NO") Is DBNull, "0", dr("LINE_NO"))

            ' Rows without a project number are flagged 2 and their other columns are not read;
            ' the second loop then resets them to 0.
            If _견적서_자동검색_REC_AUTO(No).PrjNo = 0 Then
                Strsql = "UPDATE 견적서관리_자동검색_T SET 자동생성 = 2 WHERE 견적서번호 = ? AND Revision = ? AND LINE_NO = ?"
                cmd = New OleDbCommand(Strsql, CNN())
                cmd.Parameters.AddWithValue("?", _견적서_자동검색_REC_AUTO(No).견적서번호)
                cmd.Parameters.AddWithValue("?", _견적서_자동검색_REC_AUTO(No).Revision)
                cmd.Parameters.AddWithValue("?", CStr(_견적서_자동검색_REC_AUTO(No).LINE_NO))
                cmd.ExecuteNonQuery()
            Else
                _견적서_자동검색_REC_AUTO(No).모터 = IIf(TypeOf dr("모터") Is DBNull, "", dr("모터"))
                ' A missing 토출 falls back to the current BASICINFO.ExitDirection, so it takes
                ' whatever exit direction the form last loaded.
                _견적서_자동검색_REC_AUTO(No).토출 = IIf(TypeOf dr("토출") Is DBNull, BASICINFO.ExitDirection, dr("토출"))
                _견적서_자동검색_REC_AUTO(No).견적서번호 = IIf(TypeOf dr("견적서번호") Is DBNull, "", dr("견적서번호"))
                _견적서_자동검색_REC_AUTO(No).Revision = IIf(TypeOf dr("Revision") Is DBNull, "", dr("Revision"))
                _견적서_자동검색_REC_AUTO(No).LINE_NO = IIf(TypeOf dr("LINE_NO") Is DBNull, "0", dr("LINE_NO"))
                _견적서_자동검색_REC_AUTO(No).장비번호 = IIf(TypeOf dr("장비번호") Is DBNull, "", dr("장비번호"))
                _견적서_자동검색_REC_AUTO(No).품명 = IIf(TypeOf dr("품명") Is DBNull, "", dr("품명"))
                _견적서_자동검색_REC_AUTO(No).FAN_SIZE = IIf(TypeOf dr("FAN_SIZE") Is DBNull, "", dr("FAN_SIZE"))
                _견적서_자동검색_REC_AUTO(No).모터크기 = IIf(TypeOf dr("모터크기") Is DBNull, "", dr("모터크기"))
                _견적서_자동검색_REC_AUTO(No).CMM_UNIT = IIf(TypeOf dr("CMM_UNIT") Is DBNull, "", dr("CMM_UNIT"))
                _견적서_자동검색_REC_AUTO(No).CMM_INPUT = IIf(TypeOf dr("CMM_INPUT") Is DBNull, "", dr("CMM_INPUT"))
                _견적서_자동검색_REC_AUTO(No).MMAQ_UNIT = IIf(TypeOf dr("MMAQ_UNIT") Is DBNull, "", dr("MMAQ_UNIT"))
                _견적서_자동검색_REC_AUTO(No).MMAQ_INPUT = IIf(TypeOf dr("MMAQ_INPUT") Is DBNull, "", dr("MMAQ_INPUT"))
                _견적서_자동검색_REC_AUTO(No).EA = IIf(TypeOf dr("EA") Is DBNull, "1", dr("EA"))
                _견적서_자동검색_REC_AUTO(No).단가 = IIf(TypeOf dr("단가") Is DBNull, "", dr("단가"))
                _견적서_자동검색_REC_AUTO(No).금액 = IIf(TypeOf dr("금액") Is DBNull, "", dr("금액"))
                _견적서_자동검색_REC_AUTO(No).REMARK = IIf(TypeOf dr("REMARK") Is DBNull, "", dr("REMARK"))
                _견적서_자동검색_REC_AUTO(No).FAN_모델 = IIf(TypeOf dr("FAN_모델") Is DBNull, "", dr("FAN_모델"))
                _견적서_자동검색_REC_AUTO(No).흡입형태 = IIf(TypeOf dr("흡입형태") Is DBNull, "", dr("흡입형태"))
                _견적서_자동검색_REC_AUTO(No).HP = IIf(TypeOf dr("HP") Is DBNull, "", dr("HP"))
                _견적서_자동검색_REC_AUTO(No).HP_UNIT = IIf(TypeOf dr("HP_UNIT") Is DBNull, "", dr("HP_UNIT"))
                _견적서_자동검색_REC_AUTO(No).모터타입 = IIf(TypeOf dr("모터타입") Is DBNull, "", dr("모터타입"))
                _견적서_자동검색_REC_AUTO(No).POLE = IIf(TypeOf dr("POLE") Is DBNull, "", dr("POLE"))
                _견적서_자동검색_REC_AUTO(No).HZ = IIf(TypeOf dr("HZ") Is DBNull, "", dr("HZ"))
                _견적서_자동검색_REC_AUTO(No).MOTOR_EDIT = IIf(TypeOf dr("MOTOR_EDIT") Is DBNull, "", dr("MOTOR_EDIT"))
                _견적서_자동검색_REC_AUTO(No).AT_MAX = IIf(TypeOf dr("AT_MAX") Is DBNull, "", dr("AT_MAX"))
                _견적서_자동검색_REC_AUTO(No).AT_MAX_VALUE = IIf(TypeOf dr("AT_MAX_VALUE") Is DBNull, "", dr("AT_MAX_VALUE"))
                _견적서_자동검색_REC_AUTO(No).DDL_DDH_ = IIf(TypeOf dr("DDL_DDH_") Is DBNull, "", dr("DDL_DDH_"))
                _견적서_자동검색_REC_AUTO(No).재질 = IIf(TypeOf dr("재질") Is DBNull, "", dr("재질"))
                _견적서_자동검색_REC_AUTO(No).DOBLE_CMM = IIf(TypeOf dr("DOBLE_CMM") Is DBNull, "", dr("DOBLE_CMM"))
                _견적서_자동검색_REC_AUTO(No).DOBLE_MMAQ = IIf(TypeOf dr("DOBLE_MMAQ") Is DBNull, "", dr("DOBLE_MMAQ"))
                _견적서_자동검색_REC_AUTO(No).DOUBLE_FAN = IIf(TypeOf dr("DOUBLE_FAN") Is DBNull, False, dr("DOUBLE_FAN"))
                _견적서_자동검색_REC_AUTO(No).자동검색_OK = IIf(TypeOf dr("자동검색_OK") Is DBNull, "0", dr("자동검색_OK"))
                _견적서_자동검색_REC_AUTO(No).도면번호 = IIf(TypeOf dr("도면번호") Is DBNull, "", dr("도면번호"))
                _견적서_자동검색_REC_AUTO(No).DWG = IIf(TypeOf dr("DWG") Is DBNull, "0", dr("DWG"))
                ' Any usable line with a DWG flag turns Db on, which in table-wide mode (where Db
                ' started at 0) enables drawing and the 도면번호 threshold check for the whole batch.
                If _견적서_자동검색_REC_AUTO(No).DWG Then
                    Db = True
                End If
                _견적서_자동검색_REC_AUTO(No).SHEET = IIf(TypeOf dr("SHEET") Is DBNull, "0", dr("SHEET"))

                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.W = IIf(TypeOf dr("OUT_W") Is DBNull, "0", dr("OUT_W"))
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.E = IIf(TypeOf dr("OUT_E") Is DBNull, "0", dr("OUT_E"))
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.D = IIf(TypeOf dr("OUT_D") Is DBNull, "0", dr("OUT_D"))
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.CNT = IIf(TypeOf dr("OUT_H_CNT") Is DBNull, "0", dr("OUT_H_CNT"))
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.축간거리 = IIf(TypeOf dr("OUT_축간거리") Is DBNull, "0", dr("OUT_축간거리"))
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.MODEL = Val(_견적서_자동검색_REC_AUTO(No).FAN_모델)

                ' MODEL is the numeric prefix of FAN_모델 via Val (for example "450A" gives 450).
                ' The call leaves its result in the shared _분리형_계산자료_CAL, which the next line
                ' copies back before another row's calculation can overwrite it.
                Call _GS_DATA_Define._분리형_기초자료_CALCULATION(_견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.MODEL, _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.W, _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.E, _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.D, _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG.CNT)
                _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG = _분리형_계산자료_CAL
                ' 견적일치확인 records that at least one row with a project number asks for a drawing.
                If _견적서_자동검색_REC_AUTO(No).DWG Then
                    견적일치확인 = True
                End If
            End If
        Loop
        dr.Close()
        '//////////////////////////////////////////////////////////////////////////
        If Db Then
            If 견적일치확인 Then
                ' AutoCAD is started once per batch, and only when drawing is enabled and some
                ' usable row requests it.
                Call _ACAD_EXE_RUN(AutoCADObject_AUTO_DWG)
            End If
        End If
        '//////////////////////////////////////////////////////////////////////////
        _견적서_자동검색_REC_AUTO_NOW_NO = 0
        For No = 0 To _견적서_자동검색_REC_AUTO.GetUpperBound(0)
            ' Rows with no project are reset to 0 without being opened or drawn. So are rows whose
            ' numeric 도면번호 is below 18100574 while drawing is on, and an empty number counts as 0
            ' here.
            If _견적서_자동검색_REC_AUTO(No).PrjNo = 0 Or (Val(_견적서_자동검색_REC_AUTO(No).도면번호) < 18100574 And Db) Then
                Strsql = "UPDATE 견적서관리_자동검색_T SET 자동생성 = 0 WHERE 견적서번호 = ? AND Revision = ? AND LINE_NO = ?"
                cmd = New OleDbCommand(Strsql, CNN())
                cmd.Parameters.AddWithValue("?", _견적서_자동검색_REC_AUTO(No).견적서번호)
                cmd.Parameters.AddWithValue("?", _견적서_자동검색_REC_AUTO(No).Revision)
                cmd.Parameters.AddWithValue("?", CStr(_견적서_자동검색_REC_AUTO(No).LINE_NO))
                cmd.ExecuteNonQuery()
            Else
                Application.DoEvents()
                ' Publishes the current row index in the shared _견적서_자동검색_REC_AUTO_NOW_NO while
                ' this row is processed.
                _견적서_자동검색_REC_AUTO_NOW_NO = No
                ' The returned value is passed to PROJECT_OPEN_OTHER_FORM as the product argument
                ' for this quote and revision.
                LINE_PRODUCT = _설계담당자__견적서_자동검색_REC_AUTO_CUSTOMER_SET(_견적서_자동검색_REC_AUTO(No).견적서번호, _견적서_자동검색_REC_AUTO(No).Revision)

                PROJECT_OPEN_OTHER_FORM(_견적서_자동검색_REC_AUTO(No).PrjNo, LINE_PRODUCT, _견적서_자동검색_REC_AUTO(No).모터, _견적서_자동검색_REC_AUTO(No).토출)

                tbChecked.Text = "홍길동"
                PROJECTINFO.Checked = "홍길동"
                '//////////////////////////////////////////////////////////////////////////////
                Application.DoEvents()

                Dim Str_Line As String
                Str_Line = BASICINFO.ExitDirection
                lblExDirect.Text = Str_Line & " - " & BASICINFO.ExitDirectionFig
                lblExDirect.Tag = BASICINFO.ExitDirection
                pbxExtDir.Tag = BASICINFO.ExitDirectionFig
                ' ExitDirectionFig counts from 1 while ImageIndex counts from 0, so figure 3 shows
                ' image 2.
                pbxExtDir.ImageIndex = BASICINFO.ExitDirectionFig - 1
                If cboFan.Text = "PLENUM" Then
                    RESULTINFO.PowerTrans = "커플링직결"
                End If
                '//////////////////////////////////////////////////////////////////////////////
                ISOK_데이타 = 도면확인(True)
                Application.DoEvents()
                ' Draws only when the row has a 도면번호, its DWG flag is set and drawing is on. A DWG
                ' row without a number skips drawing and just records the check message and 표준도면
                ' against its PrjNo.
                If _견적서_자동검색_REC_AUTO(No).도면번호 <> "" And _견적서_자동검색_REC_AUTO(No).DWG <> 0 And Db Then
                    자동생성도면.도면번호 = _견적서_자동검색_REC_AUTO(No).도면번호
                    자동생성도면._분리형_계산자료_DWG = _견적서_자동검색_REC_AUTO(No)._분리형_계산자료_DWG
                    Application.DoEvents()
                    If Val(자동생성도면.도면번호) > 0 Then
                        Application.DoEvents()
                        ' Captured before MOTOR_DWG_SETTING and 도면작성_AUTO_DWG run, so the stored
                        ' text is the outcome of the check made above.
                        Dim 도면작성결과 As String = 도면확인_오류내용
                        자동생성도면.MOTOR_DIR = pbxMotor.Tag
                        자동생성도면.IP등급 = cboMotorType2.Text
                        자동생성도면.방진종류 = cboPartISO1.Text
                        ' Motor direction, IP grade and mount type are copied from the form
                        ' controls into 자동생성도면 before MOTOR_DWG_SETTING receives it.
                        MOTOR_DWG_SETTING(_견적서_자동검색_REC_AUTO(No).견적서번호, _견적서_자동검색_REC_AUTO(No).Revision, 자동생성도면)

                        ' Results are written only when drawing returns True; otherwise the row
                        ' just gets the plain reset to 0 further down.
                        If 도면작성_AUTO_DWG(_견적서_자동검색_REC_AUTO(No).도면번호, True) Then
                            Application.DoEvents()

                            ' The "표준도면있음." result stores 자동생성도면.표준도면 as 표준도면코드 and clears 적용도면코드.
                            ' Any other result stores the message and puts 표준도면 into 적용도면코드
                            ' instead.
                            If 도면작성결과 = "표준도면있음." Then
                                Strsql = "UPDATE [견적서관리_자동검색_T] SET [도면생성결과] = '도면작업완료', [자동생성] = 0, 표준도면코드 = ?, 적용도면코드 = ''"
                                Strsql = Strsql & " where [PrjNo] = ?"
                            Else
                                Strsql = "UPDATE [견적서관리_자동검색_T] SET [도면생성결과] = ?, 적용도면코드 = ?, [자동생성] = 0 "
                                Strsql = Strsql & " where [PrjNo] = ?"
                            End If
                            cmd = New OleDbCommand(Strsql, CNN())
                            ' The message is bound only for the three-placeholder text, keeping
                            ' the order message, drawing code, PrjNo; in the two-placeholder text
                            ' the drawing code comes first.
                            If 도면작성결과 <> "표준도면있음." Then
                                cmd.Parameters.AddWithValue("?", If(도면작성결과, ""))
                            End If
                            cmd.Parameters.AddWithValue("?", If(자동생성도면.표준도면, ""))
                            cmd.Parameters.AddWithValue("?", CStr(_견적서_자동검색_REC_AUTO(No).PrjNo))
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    Application.DoEvents()
                ElseIf _견적서_자동검색_REC_AUTO(No).DWG <> 0 And Db Then
                    '//////////////////////////////////////////////////////////////////////////////
                    Strsql = "UPDATE [견적서관리_자동검색_T] SET [도면생성결과] = ?, 적용도면코드 = ?, [자동생성] = 0 "
                    Strsql = Strsql & " where [PrjNo] = ?"
                    cmd = New OleDbCommand(Strsql, CNN())
                    cmd.Parameters.AddWithValue("?", If(도면확인_오류내용, ""))
                    cmd.Parameters.AddWithValue("?", If(자동생성도면.표준도면, ""))
                    cmd.Parameters.AddWithValue("?", CStr(_견적서_자동검색_REC_AUTO(No).PrjNo))
                    cmd.ExecuteNonQuery()
                End If

                ' A set SHEET flag produces the approval document for the row whether or not a
                ' drawing was made.
                If _견적서_자동검색_REC_AUTO(No).SHEET Then
                    Call APPROVAL_DOC()
                End If

                ' Every processed row ends at 0, even when drawing failed or was skipped; updates
                ' keyed by PrjNo change all line rows that share that project number.
                Strsql = "UPDATE [견적서관리_자동검색_T] SET [자동생성] = 0 "
                Strsql = Strsql & " where [PrjNo] = ?"
                cmd = New OleDbCommand(Strsql, CNN())
                cmd.Parameters.AddWithValue("?", CStr(_견적서_자동검색_REC_AUTO(No).PrjNo))
                cmd.ExecuteNonQuery()

                Application.DoEvents()
            End If
        Next
        ' With a header, it is closed at 3, and every line of its quote revision is reset to 0,
        ' including lines left out by the 도면번호 filter.
        If Line_견적서번호 <> "" Then
            Strsql = "UPDATE [_AUTO_APPROVAL_DWG_T] SET [자동생성] = 3 WHERE 견적서번호 = ? AND Revision = ?"
            cmd = New OleDbCommand(Strsql, CNN())
            cmd.Parameters.AddWithValue("?", Line_견적서번호)
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
            cmd.ExecuteNonQuery()
            Strsql = "UPDATE [견적서관리_자동검색_T] SET [자동생성] = 0 WHERE 견적서번호 = ? AND Revision = ?"
            cmd = New OleDbCommand(Strsql, CNN())
            cmd.Parameters.AddWithValue("?", Line_견적서번호)
            cmd.Parameters.AddWithValue("?", If(Line_Revision, ""))
            cmd.ExecuteNonQuery()
        End If

        Exit Sub
ERR_RTN:
        ' A select may have left the reader open when the error hit, so it is closed before the
        ' method exits.
        If Not dr Is Nothing AndAlso Not dr.IsClosed Then dr.Close()
        If Err.Number <> 0 Then
            Exit Sub
        End If
    End Sub
End Class
End Namespace
