' Builds the result record for a chosen fan model on the main form and keeps the motor-position
' picture in step with it. SelectModel reads a row of lvModel and copies the matching SearchData
' entry's figures into RESULTINFO. It also derives the limit speed, the air power and the per-unit
' capacity point. It then calls ResultReset and RetriveResultInfo to refresh the dependent data
' and the result tab, and finally puts back text boxes and fields that those calls overwrite.
' RetriveSTS is True while SelectModel runs, and Loading_STS makes most methods here return early.
' Motor_POS_Image and MOTOR_W_SELECT set the button highlights, the btnVelt geometry and
' BASICINFO.MotorPosition.
Imports _ClassDataSet
Imports _GS_DATA_Define
Imports _J_DATA_DEFINE
Imports ICSharpCode.SharpZipLib
Imports MyWin32
Imports SkylList.DBCombo
Imports System.Data.SqlClient

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits Form
#Region "FanPannel"
    ''' <summary>
    ''' The four helper calls below always run, even while Loading_STS is set. Only the copying of
    ''' form values into RESULTINFO and the final ReSearch(False) are skipped during a load.
    ''' </summary>
    Private Sub ResultReset()
        MotorPData(0) 'MotorP 데이터 초기화
        ShaftData(RetriveSTS) 'SHAFTDATA 관련 초기화(Over Hung Definition)
        FanWeight() 'Fan중량 구함
        DimensionData() '흡입구,출구치수 관련 데이터

        If Loading_STS Then Exit Sub
        'Result ---------------
        If Not RetriveSTS Then '정보로드시 정보로드후 이벤트발생(버그수정)
            ' "커플링" is tested before "직결" because an image name holding "커플링직결" also contains "직결"
            ' and would otherwise be classed as Motor Direct.
            If CurFanInfo.ImageName.Contains("커플링") Then '2016316 커플링직결
                RESULTINFO.PowerTrans = "Coupling Direct" : cboTrans.Text = "커플링직결"
            ElseIf CurFanInfo.ImageName.Contains("직결") Then
                RESULTINFO.PowerTrans = "Motor Direct" : cboTrans.Text = "모터직결"
            Else
                RESULTINFO.PowerTrans = "V-Belt" : cboTrans.Text = "V-Belt"
            End If
        End If
        RESULTINFO.PrjNo = ModuleProject_Sql.prjNo
        ' CInt on the combo text throws if the combo is empty or not numeric, so these combos must
        ' hold a value before this runs.
        RESULTINFO.Cycle = CInt(cboMotorCycle.Text)
        RESULTINFO.Phase = CInt(cboMotorPhase.Text)
        RESULTINFO.DriverDataType1 = cboMotorType1.Text
        RESULTINFO.DriverDataType2 = cboMotorType2.Text
        RESULTINFO.DriverDataType3 = cboMotorType3.Text
        'Result ---------------
        RESULTINFO.Insulation = cboMotorIns.Text '모터절연
        RESULTINFO.TempRise = cboMotorTemp.Text '50.60 /39KW이상:80K
        RESULTINFO.모터효율 = cboMotorE.Text
        '2013.12.30
        RESULTINFO.모터제조업체 = cboMotorProd.Text
        'BASIC INFO ---------------
        RESULTINFO.Casing = tbMatlCase.Text
        RESULTINFO.Impeller = tbMatlWheel.Text
        RESULTINFO.Boss = tbMatlBoss.Text
        RESULTINFO.Housing = tbMatlBRHouse.Text
        RESULTINFO.Shaft = tbMatlShaft.Text
        RESULTINFO.BasePlate = tbMatlBRBase.Text
        RESULTINFO.IsolatorBase = tbMatlISO.Text
        RESULTINFO.LubricationType = cboLubType.Text
        RESULTINFO.LubricationCooling = cboLubCooling.Text
        'Accessory ---------------
        RESULTINFO.Base = cboPartISO.Text
        RESULTINFO.IsolatorType = cboPartISO1.Text
        RESULTINFO.SuctionFilter = cboPartFilter.Text
        '2014 05.20
        RESULTINFO.Silencer = cboPartSil.Text
        RESULTINFO.ShaftSeal = cboPartPack.Text
        RESULTINFO.Canvas = cboPartCanv.Text
        RESULTINFO.cboOption = cboOption.Text
        RESULTINFO.CasingSplit = cboPartCase.Text '2014.11.13
        RESULTINFO.ExpansionJointMat = tbMatlExp.Text '2015.06.16
        RESULTINFO.ExpansionJoint = cboPartExp.Text
        ' Whichever way cboTrans was set, above or by the user, its two Korean labels map to the
        ' English PowerTrans values, and any other text (such as "V-Belt") is stored unchanged.
        If cboTrans.Text = "모터직결" Then
            RESULTINFO.PowerTrans = "Motor Direct"
        ElseIf cboTrans.Text = "커플링직결" Then '2016316 커플링직결
            RESULTINFO.PowerTrans = "Coupling Direct"
        Else
            RESULTINFO.PowerTrans = cboTrans.Text
        End If
        RESULTINFO.cboTrans = cboTrans.Text
        RESULTINFO.DamperIn = cboPartDI.Text '2016.09.07  
        RESULTINFO.DamperOut = cboPartDO.Text '2016.09.07  
        ' An empty box gives 0. Otherwise Val reads the leading number, so "380V" gives 380 and
        ' text with no leading digits gives 0.
        RESULTINFO.Voltage = IIf(tbMotorV.Text = "", 0, Val(tbMotorV.Text)) '2017.03.27.전압
        RESULTINFO.Voltage2 = IIf(tbMotorV2.Text = "", 0, Val(tbMotorV2.Text)) '2017.03.27.전압

        ' If only the second voltage is non-zero, it is moved into Voltage, so Voltage2 is
        ' non-zero only when both are. For example, "" and "440" end as Voltage 440 and Voltage2
        ' 0.
        If RESULTINFO.Voltage = 0 And RESULTINFO.Voltage2 <> 0 Then
            RESULTINFO.Voltage = RESULTINFO.Voltage2
            RESULTINFO.Voltage2 = 0
        End If
        ReSearch(False)

    End Sub

    ''' <summary>
    ''' SelectIndex is used both as the lvModel row and as the SearchData index, so the two must
    ''' stay aligned. Fans numbered 100 or more only fetch a data-sheet image, while the rest go
    ''' through the full result build.
    ''' </summary>
    Public Sub SelectModel(Optional ByVal SelectIndex As Integer = 0, Optional ByVal SelectMode As String = "") '0->수정전 1->수정후 혼용
        RetriveSTS = True '정보 로드 시작
        If Loading_STS Then Exit Sub
        If lvModel.Items.Count <= 0 Then Exit Sub
        If HelpWin IsNot Nothing Then HelpWin.Close() '화면이젼파일열려있으면 닫음
        If CurFanInfo.FanNo >= 100 Then

            Dim Index As Integer
            Dim SelectedListItem As ListViewItem = lvModel.Items(SelectIndex)

            ' The first _FAN_INFO_ETC_REC entry whose Model_Name equals the row's column 1
            ' supplies SelectedModeIMAGE. With no match, SelectedModeIMAGE keeps its previous
            ' value.
            For Index = 0 To _FAN_INFO_ETC_REC.GetUpperBound(0)
                If _FAN_INFO_ETC_REC(Index).Model_Name = lvModel.Items(SelectIndex).SubItems(1).Text Then
                    SelectedModeIMAGE = _FAN_INFO_ETC_REC(Index).DATA_SHEET : Exit For
                End If
            Next
        Else
            ' Paired with SAVE_RESULT_LOAD near the end of this branch, around the calls that
            ' rewrite the result screen.
            SAVE_RESULT_DISPLAY()
            '2017.04.14 전압convert
            Graph_Calulation.전압_convert()


            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            '------------------------------------------------
            ModelSearchPrepare() '------------------전처리 프로세스 2017.08.03

            Dim tb_voltage, tb_ModelName As String
            Dim Rpm_Value As Double
            Dim STS As Boolean = False
            Dim SelectedListItem As ListViewItem = lvModel.Items(SelectIndex)
            If RESULTINFO.Impeller = "FRP" Then
                Rpm_Value = SelectedListItem.SubItems(10).Text / 1.03
            Else
                Rpm_Value = SelectedListItem.SubItems(10).Text
            End If


            tb_voltage = tbFan_DType.Text : tb_ModelName = tbModelName.Text
            SelectedData = SearchData(SelectIndex)
            RESULTINFO.Model = SelectedData.Model : RESULTINFO.ModelName = SelectedData.MODEL_NAME : RESULTINFO.날개경 = SelectedData.날개경
            ' When the image name lacks "직결", the pole count comes from the combo into
            ' SelectedData. Otherwise the model's own pole count is kept, and both cases then
            ' write it back to the combo.
            If Not CurFanInfo.ImageName.Contains("직결") Then '원심
                SelectedData.MotorP = CInt(cboMotorP.Text)
            End If
            cboMotorP.Text = SelectedData.MotorP
            RESULTINFO.Fan = Val(tbFanWeight.Text) : RESULTINFO.Driver = Val(tbDrvWeight.Text)
            Dim tb_Fan As String = tbFanWeight.Text : Dim tb_Dirver As String = tbDrvWeight.Text 'Fan,Motor 중량 간혹 없다가 생겨나므로 여기서 추가
            tb_ModelName = RESULTINFO.ModelName
            RESULTINFO.풍량 = SelectedData.풍량
            RESULTINFO.축동력 = SelectedData.축동력
            ' 정압 is taken from list column 6, not from SelectedData like the other figures.
            RESULTINFO.정압 = SelectedListItem.SubItems(6).Text
            RESULTINFO.정압효율 = SelectedData.정압효율
            RESULTINFO.전압 = SelectedData.전압
            RESULTINFO.전압효율 = SelectedData.전압효율
            RESULTINFO.축동력 = SelectedData.축동력
            RESULTINFO.회전수 = CInt(SelectedData.회전수)
            RESULTINFO.출구유속 = SelectedData.출구유속
            RESULTINFO.소음 = SelectedData.소음
            RESULTINFO.소음보정 = SelectedData.소음보정
            RESULTINFO.Vane = SelectedData.Vane
            RESULTINFO.MotorKW = cboMotorkw.Text
            RESULTINFO.MotorHP = HPSelect(1, cboMotorkw.Text, True)
            RESULTINFO.MotorP = CInt(cboMotorP.Text)
            RESULTINFO.한계회전수 = Rpm_Value * 1.25
            RESULTINFO.Test_Tube = SelectedData.Test_Tube
            If CurFanInfo.FanTypeName.Contains(FAN_TYPE_STRING(2)) Then '축류
                ' Air power is 풍량 × ((출구유속/4.0414)^2 + pressure) / 6120. This branch uses 전압 and
                ' the other branch uses 정압. For example, 풍량 600, 출구유속 20.207 (giving 5^2 = 25) and
                ' pressure 50 give 600 × 75 / 6120 ≈ 7.35.
                RESULTINFO.공기동력 = RESULTINFO.풍량 * ((RESULTINFO.출구유속 / 4.0414) ^ 2 + SelectedData.전압) / 6120
            Else '원심
                RESULTINFO.공기동력 = RESULTINFO.풍량 * ((RESULTINFO.출구유속 / 4.0414) ^ 2 + SelectedData.정압) / 6120
            End If '원심,축류

            ' A "양흡입x2" detail with either two-motor image halves the capacity. Otherwise a plenum
            ' count above 1 divides it, so Capacity 1200 with "3" gives 400. With neither, the
            ' full capacity is used.
            If CurFanInfo.FanDetailName.Contains("양흡입x2") And (CurFanInfo.ImageName.Contains("전동기2대일체형") Or CurFanInfo.ImageName.Contains("전동기2대분리형")) Then '양흡입,전동기1대/2대
                RESULTINFO.풍량사양점 = BASICINFO.Capacity / 2
            ElseIf Val(CB_PLENUM_QTY.Text) > 1 Then
                RESULTINFO.풍량사양점 = BASICINFO.Capacity / Val(CB_PLENUM_QTY.Text) '전동기2대일체형
            Else
                RESULTINFO.풍량사양점 = BASICINFO.Capacity
            End If
            ' Because RetriveSTS is True here, ResultReset skips guessing the transmission from
            ' the image name. For the same reason, RetriveResultInfo skips its speed and bearing
            ' block.
            tabPrj.SelectedIndex = 1 : ResultReset() '2021.02.18
            RetriveResultInfo()
            ' STS is still False at this point in the method, so both BASICINFO flags are set
            ' False.
            If STS And ModuleProject_Sql.prjNo <> -1 Then BASICINFO.ModelInfo = True : BASICINFO.ResultInfo = True Else BASICINFO.ModelInfo = False : BASICINFO.ResultInfo = False

            Me.Cursor = System.Windows.Forms.Cursors.Default
            'Restore-------------
            RESULTINFO.MotorP = SelectedData.MotorP
            cboMotorP.Text = SelectedData.MotorP '2017.08.03
            SAVE_RESULT_LOAD()
            tbFanWeight.Text = tb_Fan : tbDrvWeight.Text = tb_Dirver
            RESULTINFO.Fan = Val(tbFanWeight.Text) : RESULTINFO.Driver = Val(tbDrvWeight.Text) 'Restore_missing2  
            tbFan_DType.Text = tb_voltage : tbModelName.Text = tb_ModelName
            RESULTINFO.ModelName = tbModelName.Text
            RESULTINFO.Fan_DType = tbFan_DType.Text

            ' Clearing the flag lets later ResultReset and RetriveResultInfo calls do their full
            ' work again.
            RetriveSTS = False
        End If
        ' Runs in both branches for any fan numbered below 1000.
        If CurFanInfo.FanNo < 1000 Then SoundSet() 'Base Load State Result State 구분변수명 변경
    End Sub

    'Model에 따른 전동기 2014 02 14
    Public Sub Motor_Pole_SEtting()
        ' Direct-drive images disable the pole combo and derive the poles from the speed through
        ' DIRECT_FAN_RPM_MOTOR_POLE. Otherwise, with a model selected, speeds up to 200 give 8
        ' poles, up to 400 give 6, and above that the model's own value is used. For example, 350
        ' rpm gives 6.
        If Loading_STS Then Exit Sub
        Dim MotorP As Integer = Val(cboMotorP.Text)
        cboMotorP.Enabled = True
        cboMotorCycle.Enabled = True
        RESULTINFO.회전수 = SelectedData.회전수
        If CurFanInfo.ImageName.Contains("직결") Then
            cboMotorP.Enabled = False '선택 직결
            DIRECT_FAN_RPM_MOTOR_POLE(RESULTINFO.회전수)
        ElseIf SelectedModelIndex >= 0 Then
            If SelectedData.회전수 <= 200 Then '2017.05.19
                cboMotorP.Text = 8 : RESULTINFO.MotorP = 8
            ElseIf SelectedData.회전수 <= 400 Then '2017.05.19
                cboMotorP.Text = 6 : RESULTINFO.MotorP = 6
            Else
                cboMotorP.Text = SelectedData.MotorP : RESULTINFO.MotorP = SelectedData.MotorP
            End If
        End If
        ' The chosen pole count is written back into the model's SearchData entry, so selecting
        ' that row again keeps it. The bounds are checked against lvModel first.
        If lvModel.Items.Count > 0 And 0 <= SelectedModelIndex And SelectedModelIndex < lvModel.Items.Count Then SearchData(SelectedModelIndex).MotorP = cboMotorP.Text
    End Sub

    ''' <summary>
    ''' Clears the highlight on all four position buttons.
    ''' </summary>
    Private Sub MortorBtnReset(ByVal btnName As String)
        btnMotorZ.ImageIndex = 0
        btnMotorY.ImageIndex = 0
        btnMotorX.ImageIndex = 0
        btnMotorW.ImageIndex = 0
    End Sub
    ''' <summary>
    ''' Empty text hides the position controls and clears the stored position. Otherwise the button
    ''' named by Btn_Text is highlighted, with any letter other than Z, Y or X treated as W, and
    ''' btnVelt is placed for the layout chosen by rb_Tag and FanPannel.Tag.
    ''' </summary>
    Public Sub Motor_POS_Image(ByVal Btn_Text As String)
        '----------------------------------
        '전동기 위치 IMAGE+위치구하기
        '----------------------------------
        If Btn_Text = "" Then MotorPosPreset(False) : Exit Sub '2015.11.18'결과서출력초기화(없이 출력가능화면)

        btnMotorZ.ImageIndex = 0
        btnMotorY.ImageIndex = 0
        btnMotorX.ImageIndex = 0
        btnMotorW.ImageIndex = 0
        Dim Btn_Left As Short
        Dim Btn_Width As Short
        '2020.09.18상부취출
        If rb_Tag < 6 Then
            '흡입구/취출구크기에따라 버튼 그림 새로그림
            Select Case Val(FanPannel.Tag)
                ' FanPannel.Tag 0, 1 or any other value selects one of three fixed layouts.
                Case 0
                    Select Case Btn_Text
                        Case "Z"
                            Btn_Left = 30 '2015.11.18
                            Btn_Width = 92 : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 62 '2015.11.18
                            Btn_Width = 60 : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 105 '2015.11.18
                            Btn_Width = 56 : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 105 '2015.11.18
                            Btn_Width = 88 : btnMotorW.ImageIndex = 1
                    End Select
                Case 1
                    Select Case Btn_Text
                        Case "Z"
                            ' Only the second assignment takes effect, so Left is 30 here. The
                            ' same holds wherever Btn_Left is assigned twice on one line.
                            Btn_Left = 260 : Btn_Left = 30 '2015.11.18
                            Btn_Width = 105 : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 294 : Btn_Left = 62 '2015.11.18
                            Btn_Width = 73 : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 331 : Btn_Left = 105 '2015.11.18
                            Btn_Width = 55 : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 331 : Btn_Left = 105 '2015.11.18
                            Btn_Width = 88 : btnMotorW.ImageIndex = 1
                    End Select
                Case Else
                    Select Case Btn_Text
                        Case "Z"
                            Btn_Left = 30 '2015.11.18
                            Btn_Width = 100 : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 60 '2015.11.18
                            Btn_Width = 70 : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 95 '2015.11.18
                            Btn_Width = 65 : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 95 '2015.11.18
                            Btn_Width = 100 : btnMotorW.ImageIndex = 1
                    End Select
            End Select
        Else
            '흡입구/취출구크기에따라 버튼 그림 새로그림
            Dim Foot As Short
            Select Case Val(FanPannel.Tag)
                Case 0
                    Foot = 15
                    Select Case Btn_Text
                        Case "Z"
                            Btn_Left = 41 '2015.11.18
                            Btn_Width = 92 - Foot : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 70 '2015.11.18
                            Btn_Width = 60 - Foot : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 113 '2015.11.18
                            Btn_Width = 50 : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 113 '2015.11.18
                            Btn_Width = 85 : btnMotorW.ImageIndex = 1
                    End Select
                ' Foot shifts the layout. For example, with Tag 1, "Z" gives width 100 − 20 = 80
                ' at left 41, and "X" gives left 103 with width 60.
                Case 1
                    Foot = 20
                    Select Case Btn_Text
                        Case "Z"
                            Btn_Left = 41 '2015.11.18
                            Btn_Width = 100 - Foot : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 70 '2015.11.18
                            Btn_Width = 68 - Foot : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 331 - Foot : Btn_Left = 123 - Foot '2015.11.18
                            Btn_Width = 40 + Foot : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 123 - Foot '2015.11.18
                            Btn_Width = 75 + Foot : btnMotorW.ImageIndex = 1
                    End Select
                Case Else
                    Foot = 15
                    Select Case Btn_Text
                        Case "Z"
                            Btn_Left = 41 '2015.11.18
                            Btn_Width = 97 - Foot : btnMotorZ.ImageIndex = 1
                        Case "Y"
                            Btn_Left = 70 '2015.11.18
                            Btn_Width = 65 - Foot : btnMotorY.ImageIndex = 1
                        Case "X"
                            Btn_Left = 321 - Foot : Btn_Left = 113 - Foot '2015.11.18
                            Btn_Width = 50 + Foot : btnMotorX.ImageIndex = 1
                        Case Else
                            Btn_Left = 321 - Foot : Btn_Left = 113 - Foot '2015.11.18
                            Btn_Width = 85 + Foot : btnMotorW.ImageIndex = 1
                    End Select
            End Select
        End If

        ' The raw Btn_Text is stored in both places. An unrecognised letter is therefore saved as
        ' is, even though the W button is the one highlighted.
        btnVelt.Width = Btn_Width : btnVelt.Left = Btn_Left
        pbxMotor.Tag = Btn_Text : BASICINFO.MotorPosition = pbxMotor.Tag
        '---------------------------------
    End Sub
    ''' <summary>
    ''' Sets the default motor position for the fan type: W, or Z when the type is
    ''' FAN_TYPE_STRING(3) with a "V-BELT" label tag. It then recomputes through RESULT_INIT.
    ''' </summary>
    Public Sub MOTOR_W_SELECT()
        If cboFan.Text = FAN_TYPE_STRING(1) Then '축류
            btnMotorW.ImageIndex = 1
            btnMotorX.ImageIndex = 0
            btnMotorY.ImageIndex = 0
            btnMotorZ.ImageIndex = 0
            BASICINFO.MotorPosition = "W"
            btnVelt.Left = 105 : btnVelt.Width = 88 : pbxMotor.Tag = "W" '2015.11.18
        ElseIf cboFan.Text = FAN_TYPE_STRING(3) And cbDirect_Label.Tag = "V-BELT" Then
            btnMotorW.ImageIndex = 0
            btnMotorX.ImageIndex = 0
            btnMotorY.ImageIndex = 0
            btnMotorZ.ImageIndex = 1
            BASICINFO.MotorPosition = "Z"
            btnVelt.Left = 30 : btnVelt.Width = 100 : pbxMotor.Tag = "Z" '2015.11.18
        Else
            btnMotorW.ImageIndex = 1
            btnMotorX.ImageIndex = 0
            btnMotorY.ImageIndex = 0
            btnMotorZ.ImageIndex = 0
            BASICINFO.MotorPosition = "W"
            btnVelt.Left = 105 : btnVelt.Width = 88 : pbxMotor.Tag = "W" '2015.11.18
        End If
        RESULT_INIT() 'SB/SF 계산
    End Sub
    ''' <summary>
    ''' Copies the current fan identity into BASICINFO only when not loading, but ReSearch(True)
    ''' runs in every case.
    ''' </summary>
    Private Sub MotorSettingType()
        Dim MotorType As String = "A"
        If Not Loading_STS Then
            BASICINFO.FANNo = CurFanInfo.FanNo
            BASICINFO.FanType = CurFanInfo.FanTypeName
            BASICINFO.FanTypeDetail = CurFanInfo.FanDetailName
            BASICINFO.FanTypeImage = CurFanInfo.ImageName
        End If
        ReSearch(True)
    End Sub
    ''' <summary>
    ''' Shows or hides all position controls. Hiding also clears MotorPosition so the result can be
    ''' printed without a position.
    ''' </summary>
    Public Sub MotorPosPreset(ByVal Mode As Boolean)
        '결과서출력초기화(없이 출력가능화면)
        btnMotorZ.Visible = Mode
        btnMotorY.Visible = Mode
        btnMotorX.Visible = Mode
        btnMotorW.Visible = Mode
        btnVelt.Visible = Mode
        If Mode = False Then
            BASICINFO.MotorPosition = "" : '전동기위치
        End If
    End Sub
#End Region
#Region "최종감도 수정"
    'Result 결과.
    Private Sub RetriveResultInfo()
        ' RetriveMode stays True only while the boxes are filled, and is reset at the end.
        If Loading_STS Then Exit Sub
        RetriveMode = True '파일로드시 정보대로 수정해주기위함
        tbModel.Text = CurFanInfo.FanTypeName : tbModelName.Text = RESULTINFO.ModelName ' 명칭 BF-3000-1
        tbFan_DType.Text = RESULTINFO.Fan_DType
        ' This block runs only outside SelectModel's retrieval. It fills the speed and its limit,
        ' seeds the 수정 copies from them, and shows "None" for any empty bearing number.
        If Not RetriveSTS Then
            tbRPM.Text = "" : tbRPMLimit.Text = "" '회전수
            cboBearing1.Text = "" : cboBearing2.Text = "" : cboBearing3.Text = "" '2016.05.31
            ' The "0" format rounds the limit to a whole number, so 1249.6 shows as "1250".
            tbRPM.Text = RESULTINFO.회전수 : tbRPMLimit.Text = Format(RESULTINFO.한계회전수, "0")
            tbWheelOutDia.Text = RESULTINFO.날개경

            RESULTINFO.회전수수정 = RESULTINFO.회전수
            RESULTINFO.한계회전수수정 = RESULTINFO.한계회전수
            If SHAFTINFO.HalfBearingNumber = "" Then cboBearing1.Text = "None" Else cboBearing1.Text = SHAFTINFO.HalfBearingNumber '2015.01.29 None
            If SHAFTINFO.BearingNumber = "" Then cboBearing2.Text = "None" Else cboBearing2.Text = SHAFTINFO.BearingNumber
            If SHAFTINFO.CenterBearingNumber = "" Then cboBearing3.Text = "None" Else cboBearing3.Text = SHAFTINFO.CenterBearingNumber '2016.02.13> None.
            ' A centre bearing is kept only for images containing "전동기1대". Otherwise it is cleared
            ' in SHAFTINFO as well as in the combo.
            If SHAFTINFO.CenterBearingNumber <> "" And CurFanInfo.ImageName.Contains("전동기1대") Then '2016.02.23
                cboBearing3.Enabled = True
            Else
                cboBearing3.Enabled = False : cboBearing3.Text = "" : SHAFTINFO.CenterBearingNumber = ""
            End If
        End If
        OVER_HUNG_SET()
        '------------
        '흡입구-----------
        tbDIASuct.Text = IIf(RESULTINFO.흡입구경 = 0, "-", Format(RESULTINFO.흡입구경, "##0"))
        tbAreaSuct.Text = IIf(RESULTINFO.흡입구단면적 = 0, "-", Format(RESULTINFO.흡입구단면적, "##0.0#"))
        tbSpeedSuct.Text = IIf(RESULTINFO.흡입구속도 = 0, "-", Format(RESULTINFO.흡입구속도, "##0.0#"))
        '출구---------
        tbDimDish.Text = RESULTINFO.출구치수
        tbAreaDish.Text = IIf(RESULTINFO.출구단면적 = 0, "-", Format(RESULTINFO.출구단면적, "##0.0#"))
        ' The outlet speed also shows "-" when it is not numeric.
        tbSpeedArea.Text = IIf(RESULTINFO.출구속도 = 0 Or Not IsNumeric(RESULTINFO.출구속도), "-", Format(RESULTINFO.출구속도, "##0.0#"))
        'Weight----------  
        tbGD.Text = lblExDirect.Text
        tbFanWeight.Text = RESULTINFO.Fan : tbDrvWeight.Text = RESULTINFO.Driver
        tbTotalWeight.Text = RESULTINFO.Driver + RESULTINFO.Fan
        ' The dynamic weight is 1.5 × (driver + fan), with the fan weight read back from the box
        ' just filled. For example, 200 and 300 give 750.
        tbDinamicWeight.Text = 1.5 * (RESULTINFO.Driver + tbFanWeight.Text)
        'MOTOR---
        SHAFTINFO.BearingJiJiDae = cboBearing4.Text '2016.02.14
        RetriveMode = False
    End Sub
#End Region
End Class
End Namespace
