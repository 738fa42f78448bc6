
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ' Routines of the main window that its other pieces call and that no piece holds:
    ' the search around ModelSearch_, the model list, project save/open and the small helpers.

    Private SAVED_RESULTINFO As _ResultInfo

#Region "모델검색"
    ''' <summary>Searches again after an input changed (재검색 True). Nothing happens while the window loads, a project is read
    ''' or a search runs, nor with 재검색 False while a picked model's result is being built (RetriveSTS).</summary>
    Public Sub ReSearch(ByVal 재검색 As Boolean)
        If Not MainLoadOK Or Loading_STS Or DATA_LOAD Or MODEL_SEARCH_PROCESS Then Exit Sub
        If Not 재검색 And RetriveSTS Then Exit Sub
        If CurFanInfo.FanTypeName = "" Then Exit Sub
        MODEL_SEARCH(재검색)
    End Sub

    ''' <summary>Converts a capacity entered in UNIT (CMH, NCMH, CFH, L/h) to TO_UNIT ("CMM"); NCMH is taken at 0 ℃ and brought
    ''' to the working temperature (20 ℃ unless AT_TEMP gives TEMP), as 풍량_CON converts back.</summary>
    Function UNIT_CHANGE(ByVal UNIT As String, ByVal TO_UNIT As String, ByVal VALUE As String, ByVal AT_TEMP As Boolean, ByVal TEMP As Double) As Double
        Dim V As Double = Val(VALUE)
        Select Case UNIT
            Case "CMH" : V = V / 60
            Case "NCMH"
                V = V / 60 * (273.15 + IIf(AT_TEMP, TEMP, 20)) / 273.15
            Case "CFH" : V = V / 35.317 / 60
            Case "L/h" : V = V / 1000 / 60
        End Select
        Return Math.Round(V, 3)
    End Function

    ''' <summary>Runs ModelSearch_ on the entered duty point and lists the models in lvModel.</summary>
    Public Sub MODEL_SEARCH(ByVal 재검색 As Boolean)
        If Val(tbCapacityM.Text) <= 0 Then Exit Sub
        MODEL_SEARCH_PROCESS = True
        Me.Cursor = Cursors.WaitCursor
        ModelSearchPrepare()
        lvModel.Items.Clear()
        SelectedModelIndex = -1
        MODEL_SEARCH_OK = ModelSearch_()
        ToolStripStatusLabel2.Text = IIf(MODEL_SEARCH_OK, "", "조건에 맞는 모델이 없습니다.")
        Me.Cursor = Cursors.Default
        MODEL_SEARCH_PROCESS = False
    End Sub

    ''' <summary>Copies the entered capacity into the search's inputs (CMM).</summary>
    Sub ModelSearchPrepare()
        If BASICINFO.Capacity <= 0 Then BASICINFO.Capacity = Val(tbCapacityM.Text)
        TempData.풍량지정 = BASICINFO.Capacity
        BASICINFO.FANNo = CurFanInfo.FanNo
        BASICINFO.FanType = CurFanInfo.FanTypeName
    End Sub

    ''' <summary>Fills lvModel from SearchData(0..RecCount-1), in SearchData order, and selects cIndex.</summary>
    Public Sub ListupModelItem(ByVal MaxEff As Double, ByVal cIndex As Integer)
        lvModel.BeginUpdate()
        lvModel.Items.Clear()
        For I As Integer = 0 To RecCount - 1
            If I > SearchData.GetUpperBound(0) Then Exit For
            Dim D As 검색정보 = SearchData(I)
            Dim item As New ListViewItem(D.추천)
            item.SubItems.Add(IIf(D.MODEL_NAME = "", CStr(D.Model), D.MODEL_NAME))
            item.SubItems.Add(IIf(D.MARK_AMCA = 1 Or D.AMCA_성능 <> "", "AMCA", ""))
            item.SubItems.Add(IIf(D.X > 0, Format(D.X, "0") & "x" & Format(D.Y, "0"), ""))
            item.SubItems.Add(IIf(D.MARK_HIGH = 1, "고효율", ""))
            item.SubItems.Add(Format(D.풍량, "0.0#"))
            item.SubItems.Add(Format(D.정압, "0.0#"))
            item.SubItems.Add(Format(D.전압효율, "0.0"))
            item.SubItems.Add(Format(D.축동력, "0.00"))
            item.SubItems.Add(Format(D.모터KW, "0.##"))
            item.SubItems.Add(Format(D.회전수, "0"))
            item.SubItems.Add(Format(D.출구유속, "0.0"))
            item.SubItems.Add(Format(D.소음, "0"))
            item.SubItems.Add(IIf(D.날개각도 > 0, CStr(D.날개각도), ""))
            ' The most efficient model stands out.
            If MaxEff > 0 And D.전압효율 = MaxEff Then item.ForeColor = Color.Blue
            lvModel.Items.Add(item)
        Next
        lvModel.EndUpdate()
        If cIndex >= 0 And cIndex < lvModel.Items.Count Then lvModel.Items(cIndex).Selected = True
    End Sub

    ''' <summary>Selects the listed model whose name is MODEL_NAME; False when none is listed.</summary>
    Function List_Select(ByVal MODEL_NAME As String) As Boolean
        For I As Integer = 0 To lvModel.Items.Count - 1
            If lvModel.Items(I).SubItems(1).Text = MODEL_NAME Then
                lvModel.Items(I).Selected = True
                SelectedModelIndex = I
                SelectModel(I)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Catalogue fans (FanNo 1000 and up): every model of the type from FANInfo_ETC, with its own data in the list's columns:
    ''' flow (CMM), static pressure (MMAQ), speed (RPM), sound (DB) and motor (WATT, POLE); what the catalogue does not give stays 0.</summary>
    Function ModelSearch_GOODS() As Boolean
        Dim CMD As New OleDbCommand("SELECT * FROM FANInfo_ETC WHERE FanNo = ? ORDER BY Model_Name", CNN())
        CMD.Parameters.AddWithValue("?", CurFanInfo.FanNo)
        Dim R As OleDbDataReader = CMD.ExecuteReader
        ReDim SearchData(100)
        RecCount = 0
        Do While R.Read And RecCount <= 100
            DATA_READ_DB(R, "Model_Name", SearchData(RecCount).MODEL_NAME)
            DATA_READ_DB(R, "Model", SearchData(RecCount).Model)
            SearchData(RecCount).FanType = CurFanInfo.FanNo
            DATA_READ_DB(R, "CMM", SearchData(RecCount).풍량)
            DATA_READ_DB(R, "MMAQ", SearchData(RecCount).정압)
            SearchData(RecCount).정압입력 = SearchData(RecCount).정압
            DATA_READ_DB(R, "RPM", SearchData(RecCount).회전수)
            DATA_READ_DB(R, "DB", SearchData(RecCount).소음)
            DATA_READ_DB(R, "WATT", SearchData(RecCount).모터KW)
            SearchData(RecCount).모터KW /= 1000
            DATA_READ_DB(R, "POLE", SearchData(RecCount).MotorP)
            RecCount += 1
        Loop
        R.Close()
        If RecCount = 0 Then Return False
        SelectedModelIndex = 0
        ListupModelItem(0, 0)
        Return True
    End Function

    ''' <summary>Reads the direct-drive motor table (fan type, model, blade angle, Hz, poles, kW, rpm).</summary>
    Sub LOAD_FAN_DIRECTION_MOTOR()
        Dim L As New List(Of FAN_DIRECTION_MOTOR_RECORD)
        Dim R As OleDbDataReader = New OleDbCommand("SELECT * FROM FAN_DIRECTION_MOTOR ORDER BY FanType, Model", CNN()).ExecuteReader
        Do While R.Read
            Dim M As New FAN_DIRECTION_MOTOR_RECORD
            DATA_READ_DB(R, "FanType", M.FanType)
            DATA_READ_DB(R, "Model", M.Model)
            DATA_READ_DB(R, "날개각도", M.날개각도)
            DATA_READ_DB(R, "HZ", M.HZ)
            DATA_READ_DB(R, "POLE", M.POLE)
            DATA_READ_DB(R, "KW", M.KW)
            DATA_READ_DB(R, "RPM", M.RPM)
            L.Add(M)
        Loop
        R.Close()
        ' An empty table still gives one blank record, so the callers' loops run and find nothing.
        If L.Count = 0 Then L.Add(New FAN_DIRECTION_MOTOR_RECORD)
        FAN_DIRECTION_MOTOR_REC = L.ToArray
    End Sub

    ''' <summary>Direct drive: the pole count follows the speed, against the synchronous speeds 120 x f / poles of the window's cycle
    ''' (cboMotorCycle: 3600/1800/1200/900 at 60 Hz, 3000/1500/1000/750 at 50 Hz): the most poles whose speed still covers it.</summary>
    Sub DIRECT_FAN_RPM_MOTOR_POLE(ByVal RPM As Double)
        Dim HZ As Double = IIf(Val(cboMotorCycle.Text) > 0, Val(cboMotorCycle.Text), 60)
        Dim POLE As Integer = 8
        For Each P As Integer In New Integer() {6, 4, 2}
            If RPM > 120 * HZ / (P + 2) Then POLE = P
        Next
        cboMotorP.Text = POLE
        RESULTINFO.MotorP = POLE
    End Sub

    ''' <summary>Reads the catalogue lines (title, description) of one catalogue model into FANINFO_GOOD_DEATIL.</summary>
    Sub GET_FANINFO_GOOD_DEATIL(ByVal FanNo As Integer, ByVal Model As Double)
        Dim L As New List(Of _FANINFO_GOOD_DEATIL_DEFINE)
        Dim CMD As New OleDbCommand("SELECT * FROM FANINFO_GOOD_DEATIL WHERE FanNo = ? AND Model = ? ORDER BY SEQ", CNN())
        CMD.Parameters.AddWithValue("?", FanNo)
        CMD.Parameters.AddWithValue("?", Model)
        Dim R As OleDbDataReader = CMD.ExecuteReader
        Do While R.Read
            Dim D As New _FANINFO_GOOD_DEATIL_DEFINE
            DATA_READ_DB(R, "SPEC_TITLE", D.SPEC_TITLE)
            DATA_READ_DB(R, "SPEC_DESC", D.SPEC_DESC)
            L.Add(D)
        Loop
        R.Close()
        If L.Count = 0 Then L.Add(New _FANINFO_GOOD_DEATIL_DEFINE With {.SPEC_TITLE = "", .SPEC_DESC = ""})
        FANINFO_GOOD_DEATIL = L.ToArray
    End Sub
#End Region

    ''' <summary>Order automation: selects the listed model of the size that the order names ("560" for SR-560); the first model when none is.</summary>
    Sub SELECT_MODEL_AUTO_주문서(ByVal MODEL_NAME As String)
        For I As Integer = 0 To lvModel.Items.Count - 1
            If SearchData(I).Model = Val(MODEL_NAME) Then MODEL_NAME = lvModel.Items(I).SubItems(1).Text : Exit For
        Next
        If Not List_Select(MODEL_NAME) And lvModel.Items.Count > 0 Then List_Select(lvModel.Items(0).SubItems(1).Text)
    End Sub

    ''' <summary>Quotation automation: searches line Tline of the quotation with its capacity, pressure and model; 검색내용 tells the outcome.</summary>
    Public Function 자동생성_견적서_검색(ByVal Tline As Integer, ByRef 검색내용 As String, ByVal 도면작성 As Boolean, ByVal 암카 As String) As Boolean
        Dim REC As _J_DATA_DEFINE._견적서_자동검색 = _견적서_자동검색_REC(Tline)
        cb_NONE_AMCA.Checked = (암카 = "N")
        If REC.CMM_UNIT <> "" Then cboCMH.Text = REC.CMM_UNIT
        If REC.MMAQ_UNIT <> "" Then cbommAq.Text = REC.MMAQ_UNIT
        tbCapacityH.Text = REC.CMM_INPUT
        tbPressDish.Text = REC.MMAQ_INPUT
        MODEL_SEARCH(True)
        If lvModel.Items.Count = 0 Then
            검색내용 = "검색결과 없음"
            Return False
        End If
        If REC.FAN_모델 <> "" AndAlso List_Select(REC.FAN_모델) Then
            검색내용 = "모델검색 완료(" & REC.FAN_모델 & ")"
        Else
            List_Select(lvModel.Items(Math.Max(SelectedModelIndex, 0)).SubItems(1).Text)
            검색내용 = "추천모델 선택(" & lvModel.Items(SelectedModelIndex).SubItems(1).Text & ")"
        End If
        Return True
    End Function

    ''' <summary>Batch quotation test: searches record i and, when asked, draws it; TMP_20 gets the model that was chosen.</summary>
    Public Sub _견적일괄등록_도면작성_테스트(ByVal i As Integer, ByRef TMP_20 As String, ByVal 도면작성_ As Boolean)
        Dim REC As _J_DATA_DEFINE._견적서_자동검색 = _J_DATA_DEFINE._견적서_자동검색_REC(i)
        If REC.CMM_UNIT <> "" Then cboCMH.Text = REC.CMM_UNIT
        If REC.MMAQ_UNIT <> "" Then cbommAq.Text = REC.MMAQ_UNIT
        tbCapacityH.Text = REC.CMM_INPUT
        tbPressDish.Text = REC.MMAQ_INPUT
        MODEL_SEARCH(True)
        If lvModel.Items.Count = 0 Then Exit Sub
        If Not List_Select(REC.FAN_SIZE) Then Exit Sub
        TMP_20 = REC.FAN_SIZE
        If 도면작성_ AndAlso Not 도면작성_AUTO_DWG(REC.FAN_SIZE, True) Then TMP_20 = ""
    End Sub

    ''' <summary>Order automation: the approval documents (data sheet and curve) of line 주문일련번호 of order 주문서번호, printed as
    ''' APPROVAL_DOC prints a quotation's, named by the line's equipment number (its line number when it has none) and kept in the
    ''' order's folder DOC\승인서류\(주문서번호), which the order's drawing list gathers.</summary>
    Sub APPROVAL_DOC_주문서(ByVal 주문서번호 As String, ByVal 주문일련번호 As String)
        On Error GoTo ErrorMessage
        Dim CMD As New OleDbCommand("SELECT 장비번호 FROM [_AUTO_주문서_DWG_LIST_T] WHERE 주문서번호 = ? AND [NO] = ?", CNN())
        CMD.Parameters.AddWithValue("?", 주문서번호)
        CMD.Parameters.AddWithValue("?", 주문일련번호)
        Dim 장비번호 As String = CMD.ExecuteScalar() & ""
        If 장비번호 = "" Then 장비번호 = 주문일련번호
        Dim NEW_DIR_NAME As String = App_Path & "\DOC\승인서류\" & 주문서번호
        FileIO.FileSystem.CreateDirectory(NEW_DIR_NAME)
        ' The data sheet reads PROJECTINFO; the order run filled only the boxes.
        PROJECTINFO.Customer = tbCustomer.Text
        PROJECTINFO.PrjName = tbPrjName.Text
        PROJECTINFO.EquipNo = tbEquipNo.Text
        PrintDocument1.PrinterSettings = PRT_result
        PrintDocument1.DocumentName = 장비번호 & "_DATA_SHEET.PDF"
        PrintDocument1.Print()
        If CurFanInfo.FanNo < 1000 Then
            Dim FormPrint As New frm_MA_성능곡선
            FormPrint.BaseRPM = SearchData(SelectedModelIndex).SEARCHRPM
            FormPrint.SettingRPM = RESULTINFO.회전수수정
            FormPrint.Text = 장비번호 & "_DATA_CURVE.PDF"
            FormPrint.PrintDocument1.DocumentName = FormPrint.Text
            FormPrint.PrintDocument1.Print()
        End If
        Threading.Thread.Sleep(1000)
        ' The printer writes into DOC\승인서류; the files move into the order's folder.
        For Each FILE_NAME As String In New String() {장비번호 & "_DATA_SHEET.PDF", 장비번호 & "_DATA_CURVE.PDF"}
            If FileIO.FileSystem.FileExists(App_Path & "\DOC\승인서류\" & FILE_NAME) Then FileIO.FileSystem.MoveFile(App_Path & "\DOC\승인서류\" & FILE_NAME, NEW_DIR_NAME & "\" & FILE_NAME, True)
        Next
ErrorMessage:
        If Err.Number <> 0 Then MY_MSGBOX("Error Modul Name" & vbCrLf & "APPROVAL_DOC_주문서" & vbCrLf & Err.Description, "", "")
    End Sub

#Region "데이터시트"
    ''' <summary>The data sheet's curve box: static pressure and shaft power of the selected model over the flow, and the duty point.</summary>
    Sub DrawCurve_DataSheet(ByVal graphic As Graphics, ByVal x5pos As Integer, ByVal y5pos As Integer, ByVal x7pos As Integer, ByVal xsize As Integer, ByVal ysize As Integer)
        If SplineData IsNot Nothing AndAlso SplineData.Length > 1 Then
            DrawCurve_Box(graphic, SplineData, x5pos, y5pos, xsize, ysize)
        ElseIf SelectedModelIndex >= 0 AndAlso SearchData(SelectedModelIndex).VSplineData IsNot Nothing Then
            Dim V() As 베지어스플라인정보 = SearchData(SelectedModelIndex).VSplineData
            Dim S(V.Length - 1) As SplineInfo
            For I As Integer = 0 To V.Length - 1
                S(I).풍량 = V(I).풍량 : S(I).정압 = V(I).정압 : S(I).축동력 = V(I).축동력 : S(I).효율 = V(I).전압효율
            Next
            DrawCurve_Box(graphic, S, x5pos, y5pos, xsize, ysize)
        Else
            graphic.DrawRectangle(Pens.Black, x5pos, y5pos, xsize, ysize)
        End If
    End Sub

    ''' <summary>The same box for catalogue fans, from the curve READ_CURVE_GOOD read.</summary>
    Sub DrawCurve_DataSheet_GOODS(ByVal graphic As Graphics, ByVal x5pos As Integer, ByVal y5pos As Integer, ByVal x7pos As Integer, ByVal xsize As Integer, ByVal ysize As Integer)
        DrawCurve_Box(graphic, SplineData, x5pos, y5pos, xsize, ysize)
    End Sub

    Private Sub DrawCurve_Box(ByVal graphic As Graphics, ByVal PTS() As SplineInfo, ByVal X0 As Integer, ByVal Y0 As Integer, ByVal W As Integer, ByVal H As Integer)
        graphic.DrawRectangle(Pens.Black, X0, Y0, W, H)
        If PTS Is Nothing OrElse PTS.Length < 2 Then Exit Sub
        Dim MAXQ, MAXP, MAXK As Double
        For Each P As SplineInfo In PTS
            MAXQ = Math.Max(MAXQ, P.풍량) : MAXP = Math.Max(MAXP, P.정압) : MAXK = Math.Max(MAXK, P.축동력)
        Next
        MAXP = Math.Max(MAXP, RESULTINFO.정압)
        If MAXQ <= 0 Or MAXP <= 0 Then Exit Sub
        If MAXK <= 0 Then MAXK = 1
        Dim 정압(PTS.Length - 1), 축동력(PTS.Length - 1) As PointF
        For I As Integer = 0 To PTS.Length - 1
            Dim X As Single = X0 + PTS(I).풍량 / MAXQ / 1.1 * W
            정압(I) = New PointF(X, Y0 + H - PTS(I).정압 / MAXP / 1.1 * H)
            축동력(I) = New PointF(X, Y0 + H - PTS(I).축동력 / MAXK / 1.1 * H)
        Next
        graphic.DrawLines(New Pen(Color.Blue, 1.5), 정압)
        graphic.DrawLines(New Pen(Color.Red, 1.5), 축동력)
        Dim QX As Single = X0 + RESULTINFO.풍량 / MAXQ / 1.1 * W
        Dim PY As Single = Y0 + H - RESULTINFO.정압 / MAXP / 1.1 * H
        graphic.FillEllipse(Brushes.Black, QX - 3, PY - 3, 6, 6)
        Dim F As New Font("Arial", 7)
        graphic.DrawString("Q (CMM)", F, Brushes.Black, X0 + W - 40, Y0 + H + 2)
        graphic.DrawString("Ps (mmAq) / kW", F, Brushes.Black, X0 + 2, Y0 + 2)
    End Sub
#End Region

#Region "결과"
    ''' <summary>Keeps what the user entered for the result before a model change overwrites it.</summary>
    Sub SAVE_RESULT_DISPLAY()
        SAVED_RESULTINFO = RESULTINFO
    End Sub

    ''' <summary>Puts the kept entries (voltages, remarks) back after the new model's result is built.</summary>
    Sub SAVE_RESULT_LOAD()
        RESULTINFO.Voltage = SAVED_RESULTINFO.Voltage
        RESULTINFO.Voltage2 = SAVED_RESULTINFO.Voltage2
        RESULTINFO.Impeller = SAVED_RESULTINFO.Impeller
    End Sub

    Public Sub PRE_SAVE_RESULT()
        SAVE_RESULT_DISPLAY()
    End Sub

    Public Sub PRE_SAVE_RESULT_DIPLAY()
        SAVE_RESULT_LOAD()
        LoadResultInfo()
    End Sub

    ''' <summary>After the motor position changed: shaft, bearings and weights again.</summary>
    Sub RESULT_INIT()
        If Loading_STS Or SelectedModelIndex < 0 Then Exit Sub
        ShaftData(RetriveSTS)
        OVER_HUNG_SET()
    End Sub

    ''' <summary>Overhung (편지형) wheels have no half bearing; the combo shows it.</summary>
    Sub OVER_HUNG_SET()
        Dim OVER_HUNG As Boolean = CurFanInfo.ImageName.Contains("편지")
        cboBearing1.Enabled = Not OVER_HUNG
        If OVER_HUNG Then cboBearing1.Text = "None"
    End Sub

    ''' <summary>The sound of the chosen model into SOUNDINFO.SOUND1: octave bands 63 Hz to 8 kHz in 0..7 and the total (PWL) in 8,
    ''' from the model's AMCA sound test (its number AMCA_소음, opened as the search opens it, read by GET_AMCA_SOUND at the model's
    ''' speed and size). A model without one has only the level the search gave it from the Noise table (its listed level and the
    ''' table's correction) as the total; the bands, which no data gives, stay empty (0).</summary>
    Sub SoundSet()
        ReDim SOUNDINFO.SOUND1(8)
        If SelectedModelIndex < 0 Then Exit Sub
        Dim D As 검색정보 = SearchData(SelectedModelIndex)
        AMCA_소음_M = Nothing : AMCA_소음_D = Nothing
        If D.AMCA_소음 <> "" Then
            AMCA_MASTER_OPEN(D.AMCA_소음)
            If AMCA_마스터 IsNot Nothing Then AMCA_소음_M = AMCA_마스터(0) : AMCA_소음_OPEN(D.AMCA_소음)
        End If
        If GET_AMCA_SOUND(SelectedModelIndex, -1, -1, SOUNDINFO.SOUND1) Then Exit Sub
        SOUNDINFO.SOUND1(8) = D.소음 + D.소음보정
    End Sub
#End Region

#Region "프로젝트"
    ''' <summary>Saves the current selection as a project (ModuleProject_Sql.UpdateProject), dated by its registration date.</summary>
    Public Sub SAVE_PROJECT()
        PROJECTINFO.Customer = tbCustomer.Text
        PROJECTINFO.PrjName = tbPrjName.Text
        PROJECTINFO.EquipNo = tbEquipNo.Text
        PROJECTINFO.EquipName = tbEquipName.Text
        PROJECTINFO.WorkDate = dateRegist.Value.Date
        UpdateProject(MODEL_SEARCH_PROCESS)
    End Sub

    Public Sub 자동검색_SAVE_PROJECT(ByVal 거래처 As String, ByVal 현장명 As String, ByVal 장비번호 As String, ByVal 견적서번호 As String, ByVal Revision As String)
        tbCustomer.Text = 거래처 : tbPrjName.Text = 현장명 : tbEquipNo.Text = 장비번호
        PROJECTINFO.Reference = 견적서번호 & "-" & Revision
        SAVE_PROJECT()
    End Sub

    ''' <summary>Opens the project whose node is selected in the project tree ("3@PrjNo" tags the equipment nodes).</summary>
    Public Sub OPEN_PROJECT(ByVal SHOW As Boolean)
        If TreeView.SelectedNode Is Nothing OrElse TreeView.SelectedNode.Tag Is Nothing Then Exit Sub
        Dim TAG As String = TreeView.SelectedNode.Tag.ToString
        If Not TAG.StartsWith("3@") Then Exit Sub
        ModuleProject_Sql.prjNo = Val(Mid(TAG, 3))
        LoadProject()
        If SHOW Then tabPrj.SelectedIndex = 1
    End Sub

    ''' <summary>Opens project PrjNo from another form (drawing list, quotation).</summary>
    Public Sub PROJECT_OPEN_OTHER_FORM(ByVal PrjNo As String, ByVal 설계담당자 As String, ByVal 모터 As String, ByVal 토출 As String)
        ModuleProject_Sql.prjNo = Val(PrjNo)
        LoadProject()
        If 설계담당자 <> "" Then PROJECTINFO.Prepared = 설계담당자
    End Sub

    ''' <summary>Reads project prjNo back into the window: its customer, site, equipment and registration date (_PrjInfo), the duty point and fan type
    ''' (_BasicInfo), then the saved model list, result, shaft, isolator and sound parts, with no new search.</summary>
    Public Sub LoadProject()
        ' The flags are left as they were found, also when a step fails.
        Dim 이전_Loading_STS As Boolean = Loading_STS, 이전_DATA_LOAD As Boolean = DATA_LOAD
        Loading_STS = True : DATA_LOAD = True
        Try
            Dim R As OleDbDataReader = New OleDbCommand("SELECT * FROM _PrjInfo WHERE PrjNo = " & prjNo & WHERE_ADD_USER_ID(), PROJECT_CNN()).ExecuteReader
            If R.Read Then
                PROJECTINFO.PrjNo = prjNo
                DATA_READ_DB(R, "Customer", PROJECTINFO.Customer) : DATA_READ_DB(R, "PrjName", PROJECTINFO.PrjName)
                DATA_READ_DB(R, "EquipNo", PROJECTINFO.EquipNo) : DATA_READ_DB(R, "Location", PROJECTINFO.Location)
                DATA_READ_DB(R, "FAN_TYPE", PROJECTINFO.FAN_TYPE)
                If IsDate(R("Date")) Then dateRegist.Value = CDate(R("Date"))
            End If
            R.Close()
            tbCustomer.Text = PROJECTINFO.Customer : tbPrjName.Text = PROJECTINFO.PrjName
            tbEquipNo.Text = PROJECTINFO.EquipNo : tbLocal.Text = PROJECTINFO.Location
            R = New OleDbCommand("SELECT * FROM _BasicInfo WHERE PrjNo = " & prjNo & WHERE_ADD_USER_ID(), PROJECT_CNN()).ExecuteReader
            If R.Read Then
                DATA_READ_DB(R, "FanType", BASICINFO.FanType) : DATA_READ_DB(R, "FanTypeDetail", BASICINFO.FanTypeDetail)
                DATA_READ_DB(R, "FanTypeImage", BASICINFO.FanTypeImage) : DATA_READ_DB(R, "Capacity", BASICINFO.Capacity)
                DATA_READ_DB(R, "tbCapacityH", BASICINFO.tbCapacityH) : DATA_READ_DB(R, "tbCapacityM", BASICINFO.tbCapacityM)
                DATA_READ_DB(R, "cboCMH", BASICINFO.cboCMH) : DATA_READ_DB(R, "cbommAq", BASICINFO.cbommAq)
                DATA_READ_DB(R, "tbPressDish", BASICINFO.tbPressDish) : DATA_READ_DB(R, "PressureDish", BASICINFO.PressureDish)
                DATA_READ_DB(R, "PressureSuct", BASICINFO.PressureSuct)
            End If
            R.Close()
            cboCMH.Text = BASICINFO.cboCMH : cbommAq.Text = BASICINFO.cbommAq
            tbCapacityH.Text = BASICINFO.tbCapacityH : tbCapacityM.Text = BASICINFO.tbCapacityM
            tbPressDish.Text = BASICINFO.tbPressDish
            TempData.풍량지정 = BASICINFO.Capacity
            ' The arrangement is known before the fan is picked: picking it runs the arrangement's handler, which reads it.
            CurFanInfo.ImageName = BASICINFO.FanTypeImage
            cboFan.SelectedItem = BASICINFO.FanType
            cboFanDetail.SelectedItem = BASICINFO.FanTypeDetail
            For Each RB As RadioButton In RADIO
                If RB.Text = BASICINFO.FanTypeImage Then RB.Checked = True
            Next
            DATA_LOAD = False
            LoadModelInfo()
            LoadResultInfo()
            ' The saved motor (kW) in the motor combo, listed as a pick lists it.
            LoadHPCombo() : cboMotorkw.Text = RESULTINFO.MotorKW
            LoadShaftInfo()
            LoadISOInfo()
            LoadSoundInfo()
        Finally
            Loading_STS = 이전_Loading_STS : DATA_LOAD = 이전_DATA_LOAD
        End Try
    End Sub

    ''' <summary>Prints the open project's data sheet, performance curve (the curve window's report) and isolator sheet.</summary>
    Sub BATCH_PRINT_PROCESS()
        If lvModel.Items.Count = 0 Or SelectedModelIndex < 0 Then Exit Sub
        PRINT_PRECIEW_ = False
        Dim CURVE As frm_Graph_GS = CURVE_FORM(), ISO As frm_MA_방진계산서 = 방진계산서()
        CURVE.Show() : ISO.Show()
        For Each D As Drawing.Printing.PrintDocument In {PrintDocument1, CURVE.PrintDocument1, ISO.PrintDocument1}
            ' To the printer, also after a preview of the document (Mono's preview leaves its own controller on it).
            D.PrintController = New Drawing.Printing.StandardPrintController
            D.Print()
        Next
        CURVE.Close() : ISO.Close()
        PRINT_PRECIEW_ = True
    End Sub

    ''' <summary>Sets the customer of the quotation being worked (_견적서_자동검색_REC_AUTO_CUSTOMER, the approval folder) and
    ''' returns the quotation's writer, who is the design contact of its projects.</summary>
    Function _설계담당자__견적서_자동검색_REC_AUTO_CUSTOMER_SET(ByVal 견적서번호 As String, ByVal Revision As String) As String
        Dim CMD As New OleDbCommand("SELECT 거래처, 작성자 FROM [견적서관리] WHERE 견적서번호 = ? AND Revision = ?", CNN())
        CMD.Parameters.AddWithValue("?", 견적서번호)
        CMD.Parameters.AddWithValue("?", Revision)
        Dim R As OleDbDataReader = CMD.ExecuteReader
        _설계담당자__견적서_자동검색_REC_AUTO_CUSTOMER_SET = ""
        If R.Read Then
            DATA_READ_DB(R, "거래처", _J_DATA_DEFINE._견적서_자동검색_REC_AUTO_CUSTOMER)
            DATA_READ_DB(R, "작성자", _설계담당자__견적서_자동검색_REC_AUTO_CUSTOMER_SET)
        End If
        R.Close()
    End Function
#End Region

#Region "화면"
    ''' <summary>The window's title: program, user and the open project.</summary>
    Sub DisplayTitle()
        Dim T As String = "soldanor"
        If USER_INFO.USER_ID <> "" Then T &= " - " & USER_INFO.USER_ID
        If tbCustomer.Text <> "" Or tbPrjName.Text <> "" Then T &= " [" & tbCustomer.Text & " / " & tbPrjName.Text & " / " & tbEquipNo.Text & "]"
        Me.Text = T
    End Sub

    ''' <summary>The types (Fan_DType) the chosen fan record lists, one or several separated by commas (a direct drive's B, D, B1, B5,
    ''' B7), fill the type box's list; entry INDEX is the type the box shows and the data sheet prints after the model name.</summary>
    Sub ReadFan_DType(ByVal INDEX As Integer)
        Dim TYPES() As String = (CurFanInfo.Fan_DType & "").Split(","c).Select(Function(T) T.Trim).ToArray
        tbFan_DType.AutoCompleteCustomSource.Clear()
        tbFan_DType.AutoCompleteCustomSource.AddRange(TYPES)
        tbFan_DType.AutoCompleteSource = AutoCompleteSource.CustomSource
        tbFan_DType.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        If INDEX >= 0 And INDEX < TYPES.Length Then tbFan_DType.Text = TYPES(INDEX)
        RESULTINFO.Fan_DType = tbFan_DType.Text
    End Sub

    ''' <summary>Shows or hides the parts of the window that only a logged-in designer uses.</summary>
    Public Sub ChangeInterface(ByVal MODE As Boolean)
        tabPrj.Enabled = MODE
        BT_SAVE.Enabled = MODE And lvModel.Items.Count > 0
    End Sub
#End Region

#Region "도면"
    ''' <summary>True when the standard drawing file exists.</summary>
    Function 표준도면_유무(ByVal FIG_NO As String) As Boolean
        Return IO.File.Exists(FIG_NO) Or IO.File.Exists(FIG_NO & ".DWG")
    End Function

    ''' <summary>After the drawing is made from the standard drawing E_PATH (DWG_CREATE_AUTO_DWG saves and closes it): a picture
    ''' (BMP) of the drawing made, beside its file, and the drawing saved; False when there was no standard drawing to make it from.</summary>
    Function 그림파일저장(ByVal E_PATH As String) As Boolean
        On Error GoTo 에러
        Dim DWG As String = App_Path & "\DOC\DWG\" & IIf(자동생성도면.저장폴더 = "", "", 자동생성도면.저장폴더 & "\") & DWG_NAME(자동생성도면) & ".DWG"
        If Not IO.File.Exists(E_PATH) Or Not IO.File.Exists(DWG) Then Return False
        Dim DOC As Object = AutoCADObject_AUTO_DWG.Documents.Open(DWG)
        DOC.SendCommand("_BMPOUT" & vbCr & IO.Path.ChangeExtension(DWG, ".BMP") & vbCr & "ALL" & vbCr & vbCr)
        DOC.Close(True)
        Return True
에러:
        Return False
    End Function

    ''' <summary>The motor of the quotation's line being drawn (the line of 견적서번호 and Revision with 도면's drawing number): its motor
    ''' position ([모터]) and the quotation's motor protection (보호방식1 for a single-phase motor, else 보호방식3, as the quotation's
    ''' MOTOR_SETTING chooses) go on the drawing record and on the window's boxes, which the drawing reads.</summary>
    Friend Sub MOTOR_DWG_SETTING(ByVal 견적서번호 As String, ByVal Revision As String, ByRef 도면 As _자동생성도면)
        Dim CMD As New OleDbCommand("SELECT L.[모터], Q.[보호방식1], Q.[보호방식3] FROM [견적서관리_자동검색_T] AS L LEFT JOIN [견적서관리] AS Q ON Q.[견적서번호] = L.[견적서번호] AND Q.[Revision] = L.[Revision] WHERE L.[견적서번호] = ? AND L.[Revision] = ? AND L.[도면번호] = ?", CNN())
        CMD.Parameters.AddWithValue("?", 견적서번호)
        CMD.Parameters.AddWithValue("?", Revision)
        CMD.Parameters.AddWithValue("?", 도면.도면번호 & "")
        Dim R As OleDbDataReader = CMD.ExecuteReader
        If R.Read Then
            Dim 모터 As String = R(0) & "", 보호방식 As String = IIf(Val(cboMotorPhase.Text) < 3, R(1) & "", R(2) & "")
            If 모터 <> "" Then Motor_POS_Image(모터) : 도면.MOTOR_DIR = 모터
            If 보호방식 <> "" Then cboMotorType2.Text = 보호방식 : 도면.IP등급 = 보호방식 : 도면.보호방식 = 보호방식
        End If
        R.Close()
    End Sub
#End Region

End Class
End Namespace
