
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ' The main window's event handlers that no piece holds, and its start.

#Region "시작"
    ''' <summary>
    ''' The start: the connections, the code tables CORE loads, the licence check (an unlicensed run prints with the
    ''' watermark), the fan types, the project tree and its customers (the 발주처 list), then the generic handlers of the input boxes.
    ''' </summary>
    Private Sub _frm_Main_GS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        M_Frm = Me
        DATA_LOAD = True
        ReDim RESULTINFO.정압입력(2)
        RADIO = New RadioButton() {Radio0, Radio1, Radio2, Radio3}
        For Each R As RadioButton In RADIO
            AddHandler R.CheckedChanged, AddressOf Radio_CheckedChanged
        Next
        For Each T As TextBox In New TextBox() {tbDIASuct, tbDimDish, tbModelName, tbFan_DType}
            AddHandler T.TextChanged, AddressOf textBOX_TextChanged
        Next
        For Each C As Control In New Control() {tbPrjName, tbEquipNo, tbLocal}
            AddHandler C.GotFocus, AddressOf textBox_GotFocus
            AddHandler C.Leave, AddressOf Control_Leave
        Next

        ' HOME_CON: the company's tables that an outside user's quotations read (AlvaVanUser reads them through CNN).
        CNN() : PROJECT_CNN() : HOME_CON = CNN_IDC()
        _CODE_T_REC_INIT_READ()
        _ERPCODE_REC_INIT()
        _FAN_INFO_REC_INIT()
        FAN_FANInfo_ETC_REC_INIT()
        FAN_AIR_SELECT_REC_INIT()
        _E_MESSAGE_TYPE_REC_INIT()
        모터P_INIT()
        축동력배율_READ()
        _WINDOWS_COLOR_T_INIT(CB_COLOR.ComboBox)
        ' The mark an unlicensed print carries: the picture of the window's mark box.
        WATER_MARK = True : MarkTEXTImage = MARKTEXT_PictureBox.Image
        Alvavan_User_WaterMark()

        cboFan.Items.Clear()
        If _FAN_INFO_REC IsNot Nothing Then
            For Each F As _FAN_INFO In _FAN_INFO_REC
                If F.FanName <> "" AndAlso Not cboFan.Items.Contains(F.FanName) Then cboFan.Items.Add(F.FanName)
            Next
        End If
        If cboCMH.SelectedIndex < 0 Then cboCMH.SelectedIndex = 0
        If cbommAq.SelectedIndex < 0 Then cbommAq.SelectedIndex = 0
        ' The distance the data sheet's sound pressure levels are taken at (a blank one gives no level).
        If SPL_DIST.SelectedIndex < 0 Then SPL_DIST.SelectedIndex = 0
        BASICINFO.cboCMH = cboCMH.Text : BASICINFO.cbommAq = cbommAq.Text
        If tbTemp.Text = "" Then tbTemp.Text = "20"
        ' The motor the search and the result start from: 60 Hz, three phase, four poles.
        If cboMotorCycle.Text = "" Then cboMotorCycle.Text = "60"
        If cboMotorPhase.Text = "" Then cboMotorPhase.Text = "3"
        If cboMotorP.Text = "" Then cboMotorP.Text = "4"
        PROJECT_TREE()
        LOAD_거래처(tbCustomer, True)
        DATA_LOAD = False
        MainLoadOK = True
        DisplayTitle()
    End Sub

    ''' <summary>The saved projects as a tree: customer, site ("1@customer|site"), fan type, equipment ("3@PrjNo").</summary>
    Sub PROJECT_TREE()
        TreeView.Nodes.Clear()
        Dim R As OleDbDataReader = New OleDbCommand("SELECT PrjNo, Customer, PrjName, EquipNo, FAN_TYPE FROM _PrjInfo ORDER BY Customer, PrjName, FAN_TYPE, EquipNo", PROJECT_CNN()).ExecuteReader
        Do While R.Read
            Dim CUST As String = R("Customer").ToString, SITE As String = R("PrjName").ToString, FAN As String = R("FAN_TYPE").ToString
            Dim N0 As TreeNode = CHILD_NODE(TreeView.Nodes, CUST, "0@" & CUST)
            Dim N1 As TreeNode = CHILD_NODE(N0.Nodes, SITE, "1@" & CUST & "|" & SITE)
            Dim N2 As TreeNode = CHILD_NODE(N1.Nodes, If(Val(FAN) >= 1 And Val(FAN) <= 3, FAN_TYPES()(Val(FAN) - 1).Text, FAN), "2@" & FAN)
            N2.Nodes.Add(New TreeNode(R("EquipNo").ToString) With {.Tag = "3@" & R("PrjNo").ToString})
        Loop
        R.Close()
        BT_일괄출력.Enabled = TreeView.Nodes.Count > 0
    End Sub

    Private Function CHILD_NODE(ByVal NODES As TreeNodeCollection, ByVal TEXT As String, ByVal TAG As String) As TreeNode
        For Each N As TreeNode In NODES
            If N.Tag.ToString = TAG Then Return N
        Next
        Return NODES(NODES.Add(New TreeNode(TEXT) With {.Tag = TAG}))
    End Function
#End Region

#Region "팬형식"
    ''' <summary>The details (suction types) of the chosen fan type.</summary>
    Private Sub cboFan_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFan.SelectedIndexChanged
        cboFanDetail.Items.Clear()
        For Each F As _FAN_INFO In _FAN_INFO_REC
            If F.FanName = cboFan.Text AndAlso Not cboFanDetail.Items.Contains(F.FanDName) Then cboFanDetail.Items.Add(F.FanDName)
        Next
        If cboFanDetail.Items.Count > 0 Then cboFanDetail.SelectedIndex = 0
    End Sub

    ''' <summary>The arrangements of the chosen type and detail on the four radio buttons; the first is picked.</summary>
    Private Sub cboFanDetail_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFanDetail.SelectedIndexChanged
        CurFanInfo.FanDetailName = cboFanDetail.Text
        BASICINFO.FanTypeDetail = cboFanDetail.Text
        Dim I As Integer = 0
        For Each R As RadioButton In RADIO
            R.Visible = False : R.Checked = False
        Next
        For Each F As _FAN_INFO In _FAN_INFO_REC
            If F.FanName = cboFan.Text And F.FanDName = cboFanDetail.Text And I <= RADIO.GetUpperBound(0) Then
                RADIO(I).Text = F.FanAsmName : RADIO(I).Visible = True : I += 1
            End If
        Next
        If I > 0 Then RADIO(0).Checked = True
    End Sub
#End Region

#Region "검색조건"
    Private Sub tbCapacityH_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbCapacityH.TextChanged
        CAPACITY_CHANGE_CMH()
    End Sub

    ''' <summary>A capacity written in CMM (as the automatic run of orders writes each line's) is the search's capacity.</summary>
    Private Sub tbCapacityM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbCapacityM.TextChanged
        CAPACITY_CHANGE_CMM()
    End Sub

    ''' <summary>The pressures in the unit chosen, as mmAq for the search (BASICINFO.PressureDish/Suct), then a new search.</summary>
    Private Sub tbPress_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles tbPressDish.TextChanged, tbPressSuct.TextChanged, cbommAq.SelectedIndexChanged
        If DATA_LOAD Then Exit Sub
        BASICINFO.cbommAq = cbommAq.Text
        tbCapacitymmAq_DSP()
        ReSearch(True)
    End Sub

    ''' <summary>Leaving the capacity box shows it in the unit chosen and the pressure in mmAq.</summary>
    Private Sub tbCapacityH_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbCapacityH.Leave
        tbCapacitymmAq_DSP()
        DisplayTitle()
    End Sub

    ''' <summary>Inputs that the search reads: a change searches again.</summary>
    Private Sub SearchInput_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles AllCurve.CheckedChanged, LIMIT_DISPLAY.CheckedChanged,
            cb_NONE_AMCA.CheckedChanged, cboIG.SelectedIndexChanged, tbDirect.SelectedIndexChanged, cbDirect.SelectedIndexChanged, cbWheelType.SelectedIndexChanged
        RESULTINFO.cbDirect = cbDirect.Text
        RESULTINFO.cbWheelType = cbWheelType.Text
        BASICINFO.NONE_AMCA = IIf(cb_NONE_AMCA.Checked, 1, 0)
        ReSearch(True)
    End Sub

    ''' <summary>Standard or a named special specification (item 0 is 표준사양, item i+1 is NonNameValue(i)).</summary>
    Private Sub cboETC_SPEC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboETC_SPEC.SelectedIndexChanged
        If cboETC_SPEC.SelectedIndex <= 0 Then
            RESULTINFO.Non_NameValue = "표준사양"
        Else
            RESULTINFO.Non_NameValue = NonNameValue(cboETC_SPEC.SelectedIndex - 1)
        End If
    End Sub

    Private Sub cboTrans_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTrans.SelectedIndexChanged
        RESULTINFO.cboTrans = cboTrans.Text
        If cboTrans.Text.Contains("커플링") Then
            RESULTINFO.PowerTrans = "Coupling Direct"
        ElseIf cboTrans.Text.Contains("직결") Then
            RESULTINFO.PowerTrans = "Motor Direct"
        Else
            RESULTINFO.PowerTrans = "V-Belt"
        End If
    End Sub

    ''' <summary>장비용도 Supply, Return or Exhaust: the project's FAN_TYPE 1, 2 or 3, as the project window and the equipment list read it.</summary>
    Private Sub cbFAN_TYPE_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbFAN_TYPE1.CheckedChanged, cbFAN_TYPE2.CheckedChanged, cbFAN_TYPE3.CheckedChanged
        If CType(sender, RadioButton).Checked Then PROJECTINFO.FAN_TYPE = Array.IndexOf(FAN_TYPES(), sender) + 1
    End Sub

    Function FAN_TYPES() As RadioButton()
        Return New RadioButton() {cbFAN_TYPE1, cbFAN_TYPE2, cbFAN_TYPE3}
    End Function
#End Region

    ''' <summary>The exit direction, picked on the direction form (its button text and figure number).</summary>
    Private Sub pbxExtDir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbxExtDir.Click
        Dim F As New frm_ExitDir
        If F.ShowDialog() <> DialogResult.OK Or F.FAN_Direct_No < 1 Then Exit Sub
        BASICINFO.ExitDirection = F.FAN_Direct : BASICINFO.ExitDirectionFig = F.FAN_Direct_No
        lblExDirect.Text = F.FAN_Direct & " - " & F.FAN_Direct_No : lblExDirect.Tag = F.FAN_Direct
        pbxExtDir.Tag = F.FAN_Direct_No
        pbxExtDir.ImageIndex = F.FAN_Direct_No - 1
    End Sub

    ''' <summary>The automatic drawing run, as its menu entry starts it: the requests queued since are drawn.</summary>
    Private Sub TimerAutoDWG_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerAutoDWG.Tick
        TimerAutoDWG.Enabled = 0
        RUNAutoDWG()
        RUNAutoDWG_주문서()
        TimerAutoDWG.Enabled = 1
    End Sub

#Region "모델선택"
    Private Sub lvModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvModel.SelectedIndexChanged
        If lvModel.SelectedIndices.Count = 0 Or Loading_STS Then Exit Sub
        SelectedModelIndex = lvModel.SelectedIndices(0)
        ' The result starts from the smallest standard motor (모터P) that covers the picked model's motor power.
        LoadHPCombo()
        For Each KW As Object In cboMotorkw.Items
            If Val(KW) >= SearchData(SelectedModelIndex).모터KW Then cboMotorkw.SelectedItem = KW : Exit For
        Next
        SelectModel(SelectedModelIndex)
        ' The model's result is built (RetriveSTS cleared): its speed, speed limit and bearings go into the boxes.
        If Not RetriveSTS Then RetriveResultInfo()
        ' The command buttons (Tag "CMD": curve, data sheet, calculations, drawing, save) work on the picked model.
        For Each C As Control In pnlCommands.Controls
            If CStr(C.Tag) = "CMD" Then C.Enabled = True
        Next
    End Sub

    ''' <summary>A double click on a model opens its curve.</summary>
    Private Sub lvModel_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lvModel.DoubleClick
        cmdCurveGS_Click(sender, e)
    End Sub
#End Region

#Region "전동기"
    Private Sub btnMotor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMotorW.Click, btnMotorX.Click, btnMotorY.Click, btnMotorZ.Click
        Motor_POS_Image(CType(sender, Button).Name.Substring(8))
        RESULT_INIT()
    End Sub

    Private Sub cboMotorProd_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cboMotorProd.SelectedIndexChanged, cboMotorProd.Leave
        RESULTINFO.모터제조업체 = cboMotorProd.Text
    End Sub

    Private Sub cboMotorkw_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMotorkw.SelectedIndexChanged
        RESULTINFO.MotorKW = cboMotorkw.Text
        RESULTINFO.MotorHP = HPSelect(1, cboMotorkw.Text, True)
        ' The rated output that the data sheet prints and the curve marks.
        RESULTINFO.축동력MAX = Val(cboMotorkw.Text)
        If SelectedModelIndex >= 0 Then SearchData(SelectedModelIndex).모터KW = Val(cboMotorkw.Text)
    End Sub
#End Region

#Region "방진"
    ''' <summary>Maker or isolator type changed: the deflections (변위량) that the maker has for the type, from [ISOLATION].</summary>
    Private Sub cbo_Maker_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbo_Maker.SelectedIndexChanged, cbo_Model.SelectedIndexChanged
        RESULTINFO.cbo_Maker = cbo_Maker.Text : ISOINFO.EnterpriseName = cbo_Maker.Text
        RESULTINFO.cbo_Model = cbo_Model.Text : ISOINFO.Model = cbo_Model.Text
        cbo_Delta1.Enabled = cbo_Model.Text <> "방진고무"
        ISOLATION_LIST(cbo_Delta1, "SELECT DISTINCT 변위량 FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? ORDER BY 변위량", Nothing)
        If cbo_Model.Text = "방진고무" Then ISOLATION_LIST(cbo_delta2, "SELECT DISTINCT MODEL FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? ORDER BY MODEL", Nothing)
    End Sub

    ''' <summary>The isolator models of that deflection.</summary>
    Private Sub cbo_Delta1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbo_Delta1.SelectedIndexChanged
        RESULTINFO.cbo_Delta1 = cbo_Delta1.Text : ISOINFO.변위량 = Val(cbo_Delta1.Text)
        ISOLATION_LIST(cbo_delta2, "SELECT DISTINCT MODEL FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? AND 변위량 = ? ORDER BY MODEL", Val(cbo_Delta1.Text))
    End Sub

    Private Sub cbo_delta2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbo_delta2.SelectedIndexChanged
        RESULTINFO.cbo_delta2 = cbo_delta2.Text : ISOINFO.ResultModel = cbo_delta2.Text
    End Sub

    Private Sub ISOLATION_LIST(ByVal COMBO As ComboBox, ByVal SQL As String, ByVal DELTA As Object)
        Dim KEEP As String = COMBO.Text
        Dim CMD As New OleDbCommand(SQL, CNN())
        CMD.Parameters.AddWithValue("?", cbo_Maker.Text)
        CMD.Parameters.AddWithValue("?", cbo_Model.Text)
        If DELTA IsNot Nothing Then CMD.Parameters.AddWithValue("?", DELTA)
        COMBO.Items.Clear()
        Dim R As OleDbDataReader = CMD.ExecuteReader
        Do While R.Read
            COMBO.Items.Add(R.GetValue(0).ToString)
        Loop
        R.Close()
        If COMBO.Items.Contains(KEEP) Then COMBO.Text = KEEP Else If COMBO.Items.Count > 0 Then COMBO.SelectedIndex = 0
    End Sub
#End Region

#Region "출력"
    ''' <summary>The test sheet and performance curve of the selected model.</summary>
    Private Sub cmdCurveGS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCurveGS.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        CURVE_FORM().Show()
    End Sub

    Function CURVE_FORM() As frm_Graph_GS
        Dim F As New frm_Graph_GS
        F.BaseRPM = IIf(SearchData(SelectedModelIndex).SEARCHRPM > 0, SearchData(SelectedModelIndex).SEARCHRPM, SearchData(SelectedModelIndex).회전수)
        F.SettingRPM = RESULTINFO.회전수
        F.SettingRPM수정 = IIf(RESULTINFO.회전수수정 > 0, RESULTINFO.회전수수정, RESULTINFO.회전수)
        Return F
    End Function

    ''' <summary>The data sheet of the selected model, in print preview.</summary>
    Private Sub cmdDataSheet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDataSheet.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.Show()
    End Sub

    ''' <summary>The system analysis: the curve form with the system legend (SystemPrintSTS) while it is open.</summary>
    Private Sub BT_시스템분석_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_시스템분석.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        SystemPrintSTS = True
        Dim F As frm_Graph_GS = CURVE_FORM()
        AddHandler F.FormClosed, Sub() SystemPrintSTS = False
        F.Show()
    End Sub

    ''' <summary>AHU outside noise: the octave bands of the selected model (SoundSet), shown in the status bar.</summary>
    Private Sub cmdNoise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNoise.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        ReDim SOUNDINFO.SOUND1(8)
        SoundSet()
        Dim BAND() As String = {"63Hz", "125Hz", "250Hz", "500Hz", "1KHz", "2KHz", "4KHz", "8KHz", "Total"}
        Dim T As String = "AHU외부소음 [dB]"
        For I As Integer = 0 To 8
            T &= "  " & BAND(I) & ":" & IIf(SOUNDINFO.SOUND1(I) = 0, "", Format(SOUNDINFO.SOUND1(I), "0"))
        Next
        ToolStripStatusLabel2.Text = T
    End Sub

    Private Sub cmdShaft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdShaft.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        Dim F As New frm_MA_축강도계산서
        F.Load_Process()
        F.Show()
    End Sub

    Private Sub cmdDust_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDust.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        방진계산서().Show()
    End Sub

    ''' <summary>The isolator sheet: it starts from the isolator chosen here, the fan and drive weights this window holds and
    ''' the figures of the project's isolator part (ISOINFO) once a sheet was worked out.</summary>
    Friend Function 방진계산서() As frm_MA_방진계산서
        Dim F As New frm_MA_방진계산서
        F.EnterpriseName = cbo_Maker.Text
        F.Model = cbo_Model.Text
        F.변위량 = cbo_Delta1.Text
        F.Edit_Fan_Weight.Text = tbFanWeight.Text : F.Edit_Drive_Weight.Text = tbDrvWeight.Text
        If ISOINFO.SAVE Then F.txtQty.Text = ISOINFO.Count : F.txtBaseWeight.Text = ISOINFO.Base : F.txtBktWeight.Text = ISOINFO.Bracket : F.txtConcWeight.Text = ISOINFO.Concrete : F.txtSize1.Text = ISOINFO.Size1 : F.txtSize2.Text = ISOINFO.Size2
        Return F
    End Function

    ''' <summary>Prints under another company's name (the text box's name), or under ours.</summary>
    Private Sub CB_COMPANY_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_COMPANY.CheckedChanged
        TB_COMPANY.Enabled = CB_COMPANY.Checked
        COMAPNY_PRINT = Not CB_COMPANY.Checked
        COMAPNY_PRINT_TEXT = IIf(CB_COMPANY.Checked, TB_COMPANY.Text, "")
    End Sub

    Private Sub TB_COMPANY_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TB_COMPANY.TextChanged
        If CB_COMPANY.Checked Then COMAPNY_PRINT_TEXT = TB_COMPANY.Text
    End Sub
#End Region

#Region "프로젝트"
    Private Sub BT_SAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_SAVE.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        SAVE_PROJECT()
        PROJECT_TREE()
        DisplayTitle()
    End Sub

    ''' <summary>The project window: pick a saved project there and it opens here.</summary>
    Private Sub btnOpenPrj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenPrj.Click
        Dim F As New frm_Project_Manager
        F.ShowDialog()
        If Val(F.SELECT_PRJ_NO) <= 0 Then Exit Sub
        ModuleProject_Sql.prjNo = Val(F.SELECT_PRJ_NO)
        LoadProject()
        DisplayTitle()
    End Sub

    ''' <summary>Deletes the equipment selected in the project tree, with all its parts.</summary>
    Private Sub BT_장비삭제_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_장비삭제.Click
        If TreeView.SelectedNode Is Nothing OrElse Not TreeView.SelectedNode.Tag.ToString.StartsWith("3@") Then MsgBox("장비를 선택하여 주십시요") : Exit Sub
        If MsgBox(TreeView.SelectedNode.Text & " 장비를 삭제하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
        DELETE_DESIGN_DB(Mid(TreeView.SelectedNode.Tag.ToString, 3))
        PROJECT_TREE()
    End Sub

    ''' <summary>The drawing of the selected model through AutoCAD.</summary>
    Private Sub BT_도면작성_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BT_도면작성.Click
        If SelectedModelIndex < 0 Then MsgBox("모델을 선택하여 주십시요") : Exit Sub
        ' The check names the standard drawing (and says what is missing); the drawing is then tried, as the automatic run does.
        도면확인(False)
        If AutoCADObject_AUTO_DWG Is Nothing Then _ACAD_EXE_RUN(AutoCADObject_AUTO_DWG)
        If 도면작성_AUTO_DWG(자동생성도면.도면번호, False) Then
            MsgBox(tbDWGNAME.Text & vbCrLf & "도면작성이 완료되었습니다.")
        Else
            MsgBox("도면작성에 실패하였습니다." & vbCrLf & 도면확인_오류내용)
        End If
    End Sub

    Private Sub tbInfo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbCustomer.LostFocus, tbLocal.LostFocus
        PROJECTINFO.Customer = tbCustomer.Text
        PROJECTINFO.Location = tbLocal.Text : BASICINFO.Location = tbLocal.Text
        DisplayTitle()
    End Sub
#End Region

#Region "입력상자"
    ''' <summary>The first click in a box selects its text, a second click in the same box places the caret.</summary>
    Private Sub tbLocal_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tbAreaDish.MouseDown, tbAreaSuct.MouseDown, tbCapacityH.MouseDown,
            tbCustomer.MouseDown, tbDIASuct.MouseDown, tbDimDish.MouseDown, tbDinamicWeight.MouseDown, tbDrvWeight.MouseDown, tbFanWeight.MouseDown,
            tbGD.MouseDown, tbLocal.MouseDown, tbModel.MouseDown, tbRPM.MouseDown, tbRPMLimit.MouseDown, tbSpeedArea.MouseDown, tbSpeedSuct.MouseDown, tbTotalWeight.MouseDown
        Dim C As Control = sender
        If C.Text <> "" AndAlso OLD_tbbox <> C.Name Then
            If TypeOf C Is TextBoxBase Then CType(C, TextBoxBase).SelectAll()
            If TypeOf C Is ComboBox Then CType(C, ComboBox).SelectAll()
        End If
        OLD_tbbox = C.Name
    End Sub

    ''' <summary>Weights: the total is fan plus driver.</summary>
    Private Sub tbWeight_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbFanWeight.TextChanged, tbDrvWeight.TextChanged
        If DATA_LOAD Then Exit Sub
        RESULTINFO.Fan = Val(tbFanWeight.Text) : RESULTINFO.Driver = Val(tbDrvWeight.Text)
        tbTotalWeight.Text = RESULTINFO.Fan + RESULTINFO.Driver
    End Sub

    ''' <summary>The speed and speed limit the user writes over the computed ones.</summary>
    Private Sub tbRPM_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbRPM.TextChanged, tbRPMLimit.TextChanged
        If DATA_LOAD Or RetriveMode Then Exit Sub
        If IsNumeric(tbRPM.Text) Then RESULTINFO.회전수수정 = Val(tbRPM.Text)
        If IsNumeric(tbRPMLimit.Text) Then RESULTINFO.한계회전수수정 = Val(tbRPMLimit.Text)
    End Sub
#End Region

End Class
End Namespace
