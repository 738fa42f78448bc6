' Generates drawings in a batch for every order-sheet line flagged for automatic drawing. It first
' counts the flagged rows to size the shared record array, then loads each joined order, list and
' master row into that array. Each record is then pushed through the form's own controls, so the
' model search and drawing routines run as if the form had been filled in by hand. Each line's
' 자동생성 flag is cleared once it is drawn, or when it has no usable standard drawing. At the end,
' the master rows of the orders that were drawn are marked 자동생성 = 2 and 시트생성 = 0.
Imports ObnoNia._GS_DATA_Define

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole batch with no arguments. The count query must run before the data query,
    ''' because the array that the data query fills is sized from the count.
    ''' </summary>
    Sub RUNAutoDWG_주문서()
        ' Any runtime error jumps to the closing block. Records not yet processed are skipped, but
        ' orders already collected in strApproval are still marked, and the error text is shown in
        ' the status bar.
        On Error GoTo 마무리

        Dim DataReader As OleDb.OleDbDataReader
        Dim i As Integer, ii As Integer
        Dim OleDbCmd As OleDb.OleDbCommand

        Dim oK As Boolean = False
        Dim qry As String
        ' Builds a comma-separated list of quoted order numbers for an IN clause, such as
        ' 'A1','B2'. Each order is added once, and only after a drawing succeeds.
        Dim strApproval As String = ""
        Dim A도면 As String

        ' Uses the same flag and 도면번호 filter as the data query but joins only the master and list
        ' tables. The data query joins two more tables, so the array is trimmed to the rows
        ' actually read after the loop.
        qry = "SELECT COUNT(*) AS CNT from [_AUTO_주문서_DWG_MASTER_T] AS A, _AUTO_주문서_DWG_LIST_T AS B where A.주문서번호 = b.주문서번호 AND ( A.[자동생성] = 1 or A.[시트생성] = 1 OR B.[자동생성] = 1 ) AND B.[도면번호] != '' "

        OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
        DataReader = OleDbCmd.ExecuteReader()

        Dim s As String = ""
        Dim F As String
        F = ""

        Dim B As String
        B = ""

        If DataReader.Read() Then
            ' A DBNull count becomes "0", so Val gives 0 and the method takes the early exit
            ' below.
            s = CStr(IIf(TypeOf (DataReader.Item("CNT")) Is DBNull, "0", DataReader.Item("CNT")))
            If Val(s) > 0 Then
                ' Makes upper bound CNT - 1; a count of 3 gives slots 0 to 2.
                ReDim _J_DATA_DEFINE._주문서_자동생성_REC(DataReader.Item("CNT") - 1)

            End If
        End If
        DataReader.Close()

        ' With nothing to generate, shows a message and jumps to the closing block. strApproval is
        ' still empty there, so no update runs.
        If Val(s) = 0 Then
            Me.ToolStripStatusLabel2.Text = "자동생성할 도면이 없습니다."
            GoTo 마무리
        End If

        ' Joins the four tables on order number and the list tables on NO. Master and list both
        ' have a 자동생성 column, so they are aliased 자동생성_C and 자동생성_D.
        qry = "SELECT "
        qry = qry & vbCrLf & "A.[주문서번호],A.[발주처],A.[현장명],"
        qry = qry & vbCrLf & "B.[품명],B.[옥내외],B.[수량],B.[방향],B.[풍량],B.[정압],B.[온도],B.[HP],B.[P],B.[V],B.[HZ],B.[사양],B.[케이싱],B.[임펠라],B.[축],"
        qry = qry & vbCrLf & "C.[설계담당자],C.[작성일],C.[PAINT1],C.[PAINT2],C.[시트생성], C.[자동생성] AS 자동생성_C, "
        qry = qry & vbCrLf & "D.[NO], D.[도면번호], D.[장비번호], D.[출구방향], D.[모터방향], D.[표준도면], D.[자동생성] AS 자동생성_D, D.[비고], D.[결과], D.[적용도면], D.[방진코드],"
        qry = qry & vbCrLf & "D.FanName, D.FanDName, D.FanAsmName, D.FAN_NO "
        qry = qry & vbCrLf & "FROM 주문서 AS A, "
        qry = qry & vbCrLf & "주문서리스트 AS B, "
        qry = qry & vbCrLf & "_AUTO_주문서_DWG_MASTER_T AS C, "
        qry = qry & vbCrLf & "_AUTO_주문서_DWG_LIST_T AS D"
        qry = qry & vbCrLf & "WHERE(A.[주문서번호] = B.[주문서번호] And A.[주문서번호] = C.[주문서번호] And A.[주문서번호] = C.[주문서번호] And A.[주문서번호] = D.[주문서번호])"
        qry = qry & vbCrLf & "AND B.[NO] = D.[NO]"
        qry = qry & vbCrLf & "AND ( C.[자동생성] = 1 or C.[시트생성] = 1 OR D.[자동생성] = 1 ) AND D.[도면번호] != ''"
        ' Sorts on the first selected column, 주문서번호, so the lines of one order are processed
        ' together.
        qry = qry & vbCrLf & "order by 1"

        ' Ends any running AutoCAD processes and drops the old object reference before
        ' _ACAD_EXE_RUN is called with it further down.
        Kill_Process("ACAD.EXE")

        AutoCADObject_AUTO_DWG = Nothing
        OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
        DataReader = OleDbCmd.ExecuteReader()
        ii = 0

        Do While DataReader.Read()
            ' Each column is copied with DBNull mapped to a default: "" for text, 0 for the flag
            ' columns, and -1 for FAN_NO.
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).주문서번호 = CStr(IIf(TypeOf (DataReader.Item("주문서번호")) Is DBNull, "", DataReader.Item("주문서번호")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).발주처 = CStr(IIf(TypeOf (DataReader.Item("발주처")) Is DBNull, "", DataReader.Item("발주처")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).현장명 = CStr(IIf(TypeOf (DataReader.Item("현장명")) Is DBNull, "", DataReader.Item("현장명")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).품명 = CStr(IIf(TypeOf (DataReader.Item("품명")) Is DBNull, "", DataReader.Item("품명")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).옥내외 = CStr(IIf(TypeOf (DataReader.Item("옥내외")) Is DBNull, "", DataReader.Item("옥내외")))
            ' A null quantity becomes the number 0, so the stored text is "0" rather than "".
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).수량 = CStr(IIf(TypeOf (DataReader.Item("수량")) Is DBNull, 0, DataReader.Item("수량")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).방향 = CStr(IIf(TypeOf (DataReader.Item("방향")) Is DBNull, "", DataReader.Item("방향")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).풍량 = CStr(IIf(TypeOf (DataReader.Item("풍량")) Is DBNull, "", DataReader.Item("풍량")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).정압 = CStr(IIf(TypeOf (DataReader.Item("정압")) Is DBNull, "", DataReader.Item("정압")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).온도 = CStr(IIf(TypeOf (DataReader.Item("온도")) Is DBNull, "", DataReader.Item("온도")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).HP = CStr(IIf(TypeOf (DataReader.Item("HP")) Is DBNull, "", DataReader.Item("HP")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).주문일련번호 = CStr(IIf(TypeOf (DataReader.Item("NO")) Is DBNull, "", DataReader.Item("NO")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).P = CStr(IIf(TypeOf (DataReader.Item("P")) Is DBNull, "", DataReader.Item("P")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).V = CStr(IIf(TypeOf (DataReader.Item("V")) Is DBNull, "", DataReader.Item("V")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).HZ = CStr(IIf(TypeOf (DataReader.Item("HZ")) Is DBNull, "", DataReader.Item("HZ")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).사양 = CStr(IIf(TypeOf (DataReader.Item("사양")) Is DBNull, "", DataReader.Item("사양")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).케이싱 = CStr(IIf(TypeOf (DataReader.Item("케이싱")) Is DBNull, "", DataReader.Item("케이싱")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).임펠라 = CStr(IIf(TypeOf (DataReader.Item("임펠라")) Is DBNull, "", DataReader.Item("임펠라")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).축 = CStr(IIf(TypeOf (DataReader.Item("축")) Is DBNull, "", DataReader.Item("축")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).설계담당자 = CStr(IIf(TypeOf (DataReader.Item("설계담당자")) Is DBNull, "", DataReader.Item("설계담당자")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).작성일 = CStr(IIf(TypeOf (DataReader.Item("작성일")) Is DBNull, "", DataReader.Item("작성일")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).PAINT1 = CStr(IIf(TypeOf (DataReader.Item("PAINT1")) Is DBNull, "", DataReader.Item("PAINT1")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).PAINT2 = CStr(IIf(TypeOf (DataReader.Item("PAINT2")) Is DBNull, "", DataReader.Item("PAINT2")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).시트생성 = CInt(IIf(TypeOf (DataReader.Item("시트생성")) Is DBNull, 0, DataReader.Item("시트생성")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).주문일련번호 = CStr(IIf(TypeOf (DataReader.Item("NO")) Is DBNull, "", DataReader.Item("NO")))

            _J_DATA_DEFINE._주문서_자동생성_REC(ii).표준도면 = CStr(IIf(TypeOf (DataReader.Item("표준도면")) Is DBNull, "", DataReader.Item("표준도면")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).적용도면 = CStr(IIf(TypeOf (DataReader.Item("적용도면")) Is DBNull, "", DataReader.Item("적용도면")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).도면번호 = CStr(IIf(TypeOf (DataReader.Item("도면번호")) Is DBNull, "", DataReader.Item("도면번호")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).장비번호 = CStr(IIf(TypeOf (DataReader.Item("장비번호")) Is DBNull, "", DataReader.Item("장비번호")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).출구방향 = CStr(IIf(TypeOf (DataReader.Item("출구방향")) Is DBNull, "", DataReader.Item("출구방향")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).모터방향 = CStr(IIf(TypeOf (DataReader.Item("모터방향")) Is DBNull, "", DataReader.Item("모터방향")))
            ' The master flag takes precedence, and the line flag is used only when the master
            ' flag is 0. C = 0, D = 1 gives 1; C = 2, D = 1 gives 2.
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).자동생성 = CInt(IIf(TypeOf (DataReader.Item("자동생성_C")) Is DBNull, 0, DataReader.Item("자동생성_C")))
            If _J_DATA_DEFINE._주문서_자동생성_REC(ii).자동생성 = 0 Then
                _J_DATA_DEFINE._주문서_자동생성_REC(ii).자동생성 = CInt(IIf(TypeOf (DataReader.Item("자동생성_D")) Is DBNull, 0, DataReader.Item("자동생성_D")))
            End If
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).비고 = CStr(IIf(TypeOf (DataReader.Item("비고")) Is DBNull, "", DataReader.Item("비고")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).결과 = CStr(IIf(TypeOf (DataReader.Item("결과")) Is DBNull, "", DataReader.Item("결과")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).적용도면 = CStr(IIf(TypeOf (DataReader.Item("적용도면")) Is DBNull, "", DataReader.Item("적용도면")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).방진코드 = CStr(IIf(TypeOf (DataReader.Item("방진코드")) Is DBNull, "", DataReader.Item("방진코드")))

            _J_DATA_DEFINE._주문서_자동생성_REC(ii).FanName = CStr(IIf(TypeOf (DataReader.Item("FanName")) Is DBNull, "", DataReader.Item("FanName")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).FanDName = CStr(IIf(TypeOf (DataReader.Item("FanDName")) Is DBNull, "", DataReader.Item("FanDName")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).FanAsmName = CStr(IIf(TypeOf (DataReader.Item("FanAsmName")) Is DBNull, "", DataReader.Item("FanAsmName")))
            _J_DATA_DEFINE._주문서_자동생성_REC(ii).FAN_NO = CInt(IIf(TypeOf (DataReader.Item("FAN_NO")) Is DBNull, -1, DataReader.Item("FAN_NO")))
            ii = ii + 1
        Loop

        DataReader.Close()
        ' Shrinks the array to the ii rows actually read, which can be fewer than the count query
        ' returned.
        ReDim Preserve _J_DATA_DEFINE._주문서_자동생성_REC(ii - 1)


        _ACAD_EXE_RUN(AutoCADObject_AUTO_DWG)
        ' For each record, fills the form, runs the model search and selection, then resolves the
        ' drawing file and draws it.
        For i = 0 To _J_DATA_DEFINE._주문서_자동생성_REC.GetUpperBound(0)
            Me.tbPrepared.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).설계담당자
            tbChecked.Text = "홍길동"
            PROJECTINFO.Checked = "홍길동"
            Me.cboCMH.Text = "CMH"
            ' Strips thousands separators before Val, so "1,200" becomes 1200. Val stops at the
            ' first character that is not numeric.
            Me.tbCapacityM.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).풍량.Replace(",", ""))

            Me.tbPressDish.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).정압.Replace(",", ""))

            ' "AT 40" selects the at-temperature button with 40. Exactly "MAX" selects the max
            ' button with Val("") = 0. "MAX 80" is not an exact match, so it falls to the next
            ' branch and gives Val = 0. An empty value defaults to 20 at temperature.
            If _J_DATA_DEFINE._주문서_자동생성_REC(i).온도.Contains("AT") Then
                Me.rbTempAt.Checked = True
                Me.tbTemp.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).온도.Replace("AT", ""))
            ElseIf _J_DATA_DEFINE._주문서_자동생성_REC(i).온도 = "MAX" Then
                Me.rbTempMax.Checked = True
                Me.tbTemp.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).온도.Replace("MAX", ""))
            ElseIf _J_DATA_DEFINE._주문서_자동생성_REC(i).온도 <> "" Then
                Me.rbTempAt.Checked = True
                Me.tbTemp.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).온도)
            Else
                Me.rbTempAt.Checked = True
                Me.tbTemp.Text = "20"
            End If

            Me.tbPaint.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).PAINT1
            Me.tbPaint_1.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).PAINT2

            Me.tbCustomer.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).발주처
            Me.tbPrjName.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).현장명
            Me.tbEquipNo.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).장비번호
            ' When the equipment number is empty, the note column 비고 is shown in its place.
            If _J_DATA_DEFINE._주문서_자동생성_REC(i).장비번호 = "" Then
                Me.tbEquipNo.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).비고
            End If
            Me.tbLocation.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).옥내외
            ' Lets pending window messages, including handlers raised by the text changes above,
            ' run before the next step reads the form.
            Application.DoEvents()

            BASICINFO.ExitDirection = _J_DATA_DEFINE._주문서_자동생성_REC(i).출구방향

            If _J_DATA_DEFINE._주문서_자동생성_REC(i).모터방향 <> "" Then
                Motor_POS_Image(_J_DATA_DEFINE._주문서_자동생성_REC(i).모터방향)
            End If

            ' A numeric outlet direction is a 1-based figure number. "3" gives TOCHUL_STR(2) and
            ' image index 2. Text that is not numeric, or a value of 0, keeps the raw value set a
            ' few lines earlier.
            If Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).출구방향) > 0 Then
                BASICINFO.ExitDirectionFig = CInt(_J_DATA_DEFINE._주문서_자동생성_REC(i).출구방향)
                BASICINFO.ExitDirection = TOCHUL_STR(BASICINFO.ExitDirectionFig - 1)
                Me.lblExDirect.Text = BASICINFO.ExitDirection & " - " & BASICINFO.ExitDirectionFig
                Me.lblExDirect.Tag = BASICINFO.ExitDirection
                pbxExtDir.Tag = BASICINFO.ExitDirectionFig
                pbxExtDir.ImageIndex = BASICINFO.ExitDirectionFig - 1

            End If

            ' The motor values are set here before the model search and set again after model
            ' selection. This means the controls hold the record's values when the drawing data is
            ' gathered.
            Me.tbMotorV.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).V)
            Me.cboMotorCycle.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).HZ)
            Application.DoEvents()

            Me.cboMotorPhase.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).P)
            Application.DoEvents()

            ' Empties DELETE_MODEL so that entries from the previous record do not carry over.
            For ii = 0 To DELETE_MODEL.GetUpperBound(0)
                DELETE_MODEL(ii) = ""
            Next

            Me.cboFan.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).FanName
            Me.cboFanDetail.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).FanDName

            ' Checks the radio button whose text equals FanAsmName, only if it is not checked
            ' already. If no text matches, the current choice is left as it is.
            For ii = 0 To RADIO.GetUpperBound(0)
                If RADIO(ii).Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).FanAsmName Then
                    If RADIO(ii).Checked = True Then
                    Else
                        RADIO(ii).Checked = True
                    End If
                End If
            Next
            Application.DoEvents()
            MODEL_SEARCH(True)


            ' Takes characters 6 to 8 of the standard drawing name, so "ABCDE123FG" gives "123".
            ' If that value is found as a CODE in the "크기" group of _ERPCODE_REC, it is replaced
            ' by 참고1; otherwise the raw three characters are passed on.
            A도면 = Mid(_J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면, 6, 3)
            For ii = 0 To _GS_DATA_Define._ERPCODE_REC.GetUpperBound(0)
                If _GS_DATA_Define._ERPCODE_REC(ii).코드그룹 = "크기" And _GS_DATA_Define._ERPCODE_REC(ii).CODE = A도면 Then
                    A도면 = _GS_DATA_Define._ERPCODE_REC(ii).참고1
                    Exit For
                End If
            Next ii

            Call SELECT_MODEL_AUTO_주문서(A도면)


            Me.tbMotorV.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).V)
            Me.cboMotorCycle.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).HZ)
            Application.DoEvents()

            Me.cboMotorPhase.Text = Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).P)

            ' Maps 방진코드 5 to index 0, 1 to index 1, 2 to index 2, and any other value, including
            ' empty, to index 0.
            If Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).방진코드) = 5 Then
                cboPartISO1.SelectedIndex = 0
            ElseIf Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).방진코드) = 1 Then
                cboPartISO1.SelectedIndex = 1
            ElseIf Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).방진코드) = 1 Or Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).방진코드) = 2 Then
                cboPartISO1.SelectedIndex = 2
            Else
                cboPartISO1.SelectedIndex = 0
            End If

            Application.DoEvents()

            ' A material overwrites its text box only if it contains "S"; otherwise the box keeps
            ' its earlier text. The casing test ignores case, but the wheel and shaft tests are
            ' case-sensitive.
            If UCase(_J_DATA_DEFINE._주문서_자동생성_REC(i).케이싱).Contains("S") Then
                tbMatlCase.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).케이싱
            End If
            If _J_DATA_DEFINE._주문서_자동생성_REC(i).임펠라.Contains("S") Then
                tbMatlWheel.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).임펠라
            End If
            If _J_DATA_DEFINE._주문서_자동생성_REC(i).축.Contains("S") Then
                tbMatlShaft.Text = _J_DATA_DEFINE._주문서_자동생성_REC(i).축
            End If

            ' A standard drawing name shorter than 8 characters cannot supply both folder parts.
            ' The line's flag is cleared, and no drawing or sheet is made for it.
            If _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면.Length < 8 Then

                qry = "UPDATE [_AUTO_주문서_DWG_LIST_T] SET [자동생성] = 0 "
                qry = qry & " where [주문서번호] = ? AND [NO] = ? "
                OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
                OleDbCmd.Parameters.AddWithValue("@주문서번호", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호)
                OleDbCmd.Parameters.AddWithValue("@NO", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문일련번호)
                OleDbCmd.ExecuteNonQuery()
            Else
                ' The folder is built from characters 1 to 3 and 6 to 8. "ABCDE123FG" gives
                ' App_Path\STD_DWG\ABC\123.
                Dim 전개도, 그룹전개, 전개도면 As String
                전개도 = _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면.Substring(0, 3)
                그룹전개 = _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면.Substring(5, 3)
                전개도면 = _GS_DATA_Define.App_Path & "\STD_DWG\" & 전개도 & "\" & 그룹전개
                Dim ori원도면 As String
                Dim 원도면 As String
                Dim E원도면 As String
                ori원도면 = 전개도면 & "\" & _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면 & ".DWG"
                원도면 = 전개도면 & "\" & _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면 & ".DWG"
                E원도면 = _J_DATA_DEFINE._주문서_자동생성_REC(i).표준도면
                oK = False
                ' Tries <표준도면>.DWG first, then <적용도면>.DWG in the same folder. E원도면 records which
                ' name was found.
                If FileIO.FileSystem.GetFileInfo(원도면).Exists Then
                    oK = True
                Else
                    원도면 = 전개도면 & "\" & _J_DATA_DEFINE._주문서_자동생성_REC(i).적용도면 & ".DWG"
                    If FileIO.FileSystem.GetFileInfo(원도면).Exists Then
                        oK = True
                        E원도면 = _J_DATA_DEFINE._주문서_자동생성_REC(i).적용도면
                    End If
                End If
                Application.DoEvents()
                If oK = True Then


                    ' These shared fields are set just before the drawing call. The name is
                    ' relative to the STD_DWG folder, and the motor direction, IP grade and
                    ' vibration-isolation type are taken from the form's current state.
                    _GS_DATA_Define.자동생성도면.표준도면명 = 전개도 & "\" & 그룹전개 & "\" & E원도면
                    _GS_DATA_Define.자동생성도면.도면번호 = _J_DATA_DEFINE._주문서_자동생성_REC(i).도면번호
                    _GS_DATA_Define.자동생성도면.주문서번호 = _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호
                    _GS_DATA_Define.자동생성도면.주문서일련번호 = _J_DATA_DEFINE._주문서_자동생성_REC(i).주문일련번호
                    _GS_DATA_Define.자동생성도면.MOTOR_DIR = Me.pbxMotor.Tag

                    _GS_DATA_Define.자동생성도면.IP등급 = Me.cboMotorType2.Text
                    _GS_DATA_Define.자동생성도면.방진종류 = Me.cboPartISO1.Text
                    ' When this returns False, the line's flag stays set and its order is not
                    ' added to strApproval, so the next run selects the line again.
                    If 도면작성_AUTO_DWG(_J_DATA_DEFINE._주문서_자동생성_REC(i).도면번호, False) = True Then

                        qry = "UPDATE [_AUTO_주문서_DWG_LIST_T] SET [자동생성] = 0 "
                        qry = qry & " where [주문서번호] = ? AND [NO] = ? "
                        OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
                        OleDbCmd.Parameters.AddWithValue("@주문서번호", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호)
                        OleDbCmd.Parameters.AddWithValue("@NO", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문일련번호)
                        OleDbCmd.ExecuteNonQuery()

                        ' Wrapping both sides in commas makes the search match whole entries only.
                        ' With strApproval 'A1','B2', the text ",'B2'," is found, so B2 is not
                        ' added twice. Quotes are doubled to match the form used in the list.
                        If ("," & strApproval & ",").Contains(",'" & _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호.Replace("'", "''") & "',") = False Then
                            If strApproval <> "" Then
                                strApproval = strApproval & ","
                            End If
                            strApproval = strApproval & "'" & _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호.Replace("'", "''") & "'"
                        End If
                    End If
                Else
                    ' When neither drawing file exists, the flag is cleared so the line is not
                    ' retried. The sheet step is skipped for it.
                    qry = "UPDATE [_AUTO_주문서_DWG_LIST_T] SET [자동생성] = 0 "
                    qry = qry & " where [주문서번호] = ? AND [NO] = ? "
                    OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
                    OleDbCmd.Parameters.AddWithValue("@주문서번호", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호)
                    OleDbCmd.Parameters.AddWithValue("@NO", _J_DATA_DEFINE._주문서_자동생성_REC(i).주문일련번호)
                    OleDbCmd.ExecuteNonQuery()
                    GoTo 다음건
                End If
                ' The approval sheet is made whenever the master's 시트생성 is positive, even if the
                ' drawing call above returned False.
                If Val(_J_DATA_DEFINE._주문서_자동생성_REC(i).시트생성) > 0 Then
                    APPROVAL_DOC_주문서(_J_DATA_DEFINE._주문서_자동생성_REC(i).주문서번호, _J_DATA_DEFINE._주문서_자동생성_REC(i).주문일련번호)
                End If
                Application.DoEvents()
            End If
다음건:
        Next

마무리:
        ' Closes the reader if it is still open, for example when an error jumped here in the
        ' middle of the read loop.
        If Not DataReader Is Nothing AndAlso Not DataReader.IsClosed Then DataReader.Close()
        If strApproval <> "" Then
            ' Marks the orders that were drawn with 자동생성 = 2 and 시트생성 = 0. Both queries select on
            ' a master 자동생성 of 1, so these orders are no longer picked up through the master flag.
            qry = "UPDATE [_AUTO_주문서_DWG_MASTER_T] SET [자동생성] = 2, [시트생성] = 0 "
            qry = qry & " where [주문서번호] IN (  " & strApproval & " )"
            OleDbCmd = New OleDb.OleDbCommand(qry, GS_금성외부만적용.CNN())
            OleDbCmd.ExecuteNonQuery()
        End If

        ' Err.Number is nonzero only when control arrived here through the error handler. The
        ' description is then shown in place of any status text.
        If Err.Number <> 0 Then
            Me.ToolStripStatusLabel2.Text = Err.Description
        End If
    End Sub
End Class
End Namespace
