' Event handlers for the main fan-selection form. As the suction or outlet size is typed in, they
' recompute the area and air speed, and for the outlet they can also recompute total pressure and
' efficiency. Other handlers clear input placeholders, refresh the title and apply a chosen
' background colour. When a fan-type radio button is checked, the handler finds the matching
' _FAN_INFO_REC entry and copies it into CurFanInfo, BASICINFO and RESULTINFO. A wall fan gets its
' own panel, with an image downloaded if needed. Any other fan has its motor, transmission and
' shaft settings reset and then either re-reads its shaft data or re-runs the model search.
Imports SkyCombo.cbo
Imports System.Math
Imports System.IO

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

#Region "폼이벤트처리"
    ''' <summary>
    ''' One handler serves several text boxes and works out which one fired from the sender's Name.
    ''' </summary>
    Private Sub textBOX_TextChanged(sender As Object, e As EventArgs)
        ' Skips all recalculation while DATA_LOAD is set.
        If DATA_LOAD Then Exit Sub

        Dim TextB As TextBox = sender
        Dim n As Integer

        ' A "-" entry is matched by the ElseIf branch below, which blanks only the derived boxes.
        If TextB.Name = "tbDIASuct" And TextB.Text <> "-" Then
            If UCase(TextB.Text).Contains("X") Then
                ' InStr is 1-based and returns 0 when not found, so the position of a lowercase x
                ' wins if present, otherwise the uppercase X is used. For "400x300", n=4, the left
                ' part Mid(1,3) is "400" and Mid(5) is "300".
                n = IIf(InStr(TextB.Text, "x") < 1, InStr(TextB.Text, "X"), InStr(TextB.Text, "x"))
                ' For a "WxH" entry, 흡입구경 holds the product of the two sides, e.g. 400*300=120000,
                ' which the next line divides by 1000^2 to give 0.12.
                RESULTINFO.흡입구경 = Val(Mid(TextB.Text, 1, n - 1)) * Val(Mid(TextB.Text, n + 1))
                RESULTINFO.흡입구단면적 = RESULTINFO.흡입구경 / 1000 ^ 2
            Else
                RESULTINFO.흡입구경 = Val(TextB.Text)
                RESULTINFO.흡입구단면적 = PI * (Val(RESULTINFO.흡입구경) / 1000) ^ 2 / 4
            End If
            tbAreaSuct.Text = IIf(RESULTINFO.흡입구단면적 = 0, "-", Format(RESULTINFO.흡입구단면적, "##0.0#"))

            If RESULTINFO.흡입구단면적 = 0 Then
                RESULTINFO.흡입구속도 = 0
            Else
                ' For example, Capacity 600 over an area of 0.12 gives 600/0.12/60 ≈ 83.33. A zero
                ' area takes the branch above, so there is no division by zero.
                RESULTINFO.흡입구속도 = BASICINFO.Capacity / RESULTINFO.흡입구단면적 / 60
            End If

            ' A detail name with "양흡입x2" also contains "양흡입", so it is halved twice and gets a
            ' quarter of the speed.
            If CurFanInfo.FanDetailName.Contains("양흡입") Then
                RESULTINFO.흡입구속도 = RESULTINFO.흡입구속도 / 2
                If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                    RESULTINFO.흡입구속도 = RESULTINFO.흡입구속도 / 2
                End If
            End If
            tbSpeedSuct.Text = IIf(RESULTINFO.흡입구속도 = 0, "-", Format(RESULTINFO.흡입구속도, "##0.0#"))

        ElseIf TextB.Name = "tbDIASuct" And TextB.Text = "-" Then
            tbAreaSuct.Text = "-"
            tbSpeedSuct.Text = "-"
        ElseIf TextB.Name = "tbDimDish" And TextB.Text <> "-" Then
            If UCase(TextB.Text).Contains("X") Then
                n = IIf(InStr(TextB.Text, "x") < 1, InStr(TextB.Text, "X"), InStr(TextB.Text, "x"))

                If CurFanInfo.ImageName.Contains("전동기1대") Then
                    RESULTINFO.출구치수 = Val(Mid(TextB.Text, 1, n - 1)) & "x" & Val(Mid(TextB.Text, n + 1)) & "x2"
                    RESULTINFO.출구단면적 = Val(Mid(TextB.Text, 1, n - 1)) * Val(Mid(TextB.Text, n + 1)) / 1000 ^ 2
                Else
                    RESULTINFO.출구치수 = Val(Mid(TextB.Text, 1, n - 1)) & " x " & Val(Mid(TextB.Text, n + 1))
                    RESULTINFO.출구단면적 = Val(Mid(TextB.Text, 1, n - 1)) * Val(Mid(TextB.Text, n + 1)) / 1000 ^ 2
                End If
            Else
                RESULTINFO.출구치수 = Val(TextB.Text)
                RESULTINFO.출구단면적 = PI * (Val(RESULTINFO.출구치수) / 1000) ^ 2 / 4
            End If

            ' Both motor layouts double the computed outlet area after it has been worked out from
            ' the dimensions.
            If CurFanInfo.ImageName.Contains("전동기1대") = True Or CurFanInfo.ImageName.Contains("전동기2대") = True Then ' 전동기1대 2대 면적 2배
                RESULTINFO.출구단면적 = RESULTINFO.출구단면적 * 2
            End If


            If Val(tbAreaDish.Text) > 0 And Val(tbAreaDish.Text) <> MY_ROUND(RESULTINFO.출구단면적, 2) And RESULTINFO.출구단면적 <> 0 Then
                Dim dynamicPress_Far, airSpeed_Far As Double

                dynamicPress_Far = CalcDynamicPress(TempData.풍량지정, RESULTINFO.출구단면적)

                If CurFanInfo.FanDetailName.Contains("양흡입x2") Then
                    ' For "양흡입x2" fans, half the capacity goes through the outlet area.
                    airSpeed_Far = BASICINFO.Capacity / 2 / (RESULTINFO.출구단면적 * 60)
                Else
                    airSpeed_Far = BASICINFO.Capacity / (RESULTINFO.출구단면적 * 60)
                End If

                ' The dynamic pressure used is the one derived from this outlet speed, and it is
                ' added to 정압 to give 전압.
                dynamicPress_Far = (airSpeed_Far / 4.0414) ^ 2

                RESULTINFO.전압 = (RESULTINFO.정압) + (dynamicPress_Far)
                ' 전압효율 is computed as a percentage from 풍량, the new 전압 and 축동력.
                RESULTINFO.전압효율 = RESULTINFO.풍량 * RESULTINFO.전압 / 6120 / RESULTINFO.축동력 * 100
            End If

            tbAreaDish.Text = IIf(RESULTINFO.출구단면적 = 0, "-", Format(RESULTINFO.출구단면적, "##0.0#"))

            If RESULTINFO.출구단면적 = 0 Then
                RESULTINFO.출구속도 = 0
            Else
                RESULTINFO.출구속도 = BASICINFO.Capacity / RESULTINFO.출구단면적 / 60
            End If

            ' 출구유속 mirrors 출구속도 so that both fields carry the same value.
            RESULTINFO.출구유속 = RESULTINFO.출구속도
            tbSpeedArea.Text = IIf(RESULTINFO.출구속도 = 0 Or Not IsNumeric(RESULTINFO.출구속도), "-", Format(RESULTINFO.출구속도, "##0.0#"))
        ElseIf TextB.Name = "tbDimDish" And TextB.Text = "-" Then
            tbAreaDish.Text = "-"
            tbSpeedArea.Text = "-"
        ElseIf TextB.Name = "tbModelName" Then
            RESULTINFO.ModelName = tbModelName.Text
        ElseIf TextB.Name = "tbFan_DType" Then
            RESULTINFO.Fan_DType = tbFan_DType.Text
        End If
    End Sub

    ''' <summary>
    ''' Clears the "입력하세요" placeholder on focus; otherwise it selects the existing text so the next
    ''' typing replaces it. A combo box must match the text exactly, while a text box only has to
    ''' contain it.
    ''' </summary>
    Private Sub textBox_GotFocus(sender As Object, e As EventArgs)
        Dim ControlType = UCase(sender.GetType().ToString())
        If ControlType.Contains("COMBOBOX") Then
            Dim Combo As ComboBox = sender
            If Combo.Text = "입력하세요" Then
                Combo.Text = ""
            ElseIf Combo.Text <> "" Then
                Combo.SelectAll()
            End If
        ElseIf ControlType.Contains("TEXTBOX") Then
            Dim TextB As TextBox = sender
            If TextB.Text.Contains("입력하세요") Then
                TextB.Text = ""
            ElseIf TextB.Text <> "" Then
                TextB.SelectAll()
            End If
        End If
    End Sub

    Private Sub Control_Leave(sender As Object, e As EventArgs)
        ' The title is refreshed only after the main load has finished.
        If Not MainLoadOK Then Exit Sub
        DisplayTitle()
    End Sub

    Private Sub CB_COLOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_COLOR.SelectedIndexChanged
        Dim COLOR_ As _WINDOWS_COLOR_RECORD = SELECT_WINDOWS_COLOR_(CB_COLOR.Text)

        ' "None" and "기본바탕색" both fall back to paleturquoise, but the text itself is what gets
        ' stored.
        If CB_COLOR.Text = "None" Or CB_COLOR.Text = "기본바탕색" Then
            COLOR_ = SELECT_WINDOWS_COLOR_("paleturquoise")
        End If

        ' The choice is written to the current user's registry only when it differs from the
        ' stored MAIN_FORM_BACKCOLOR, which is updated at the end of the method.
        If CB_COLOR.Text <> MAIN_FORM_BACKCOLOR Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\DorriVio\", "MAIN_FORM_BACKCOLOR", CB_COLOR.Text)
        End If


        Me.BackColor = Color.FromArgb(COLOR_.R, COLOR_.G, COLOR_.B)
        MAIN_FORM_BACKCOLOR_COLOR = Color.FromArgb(COLOR_.R, COLOR_.G, COLOR_.B)
        lvModel.BackColor = Color.FromArgb(COLOR_.R, COLOR_.G, COLOR_.B)
        PanelWall_1.BackColor = Color.FromArgb(COLOR_.R, COLOR_.G, COLOR_.B)
        MAIN_FORM_BACKCOLOR = CB_COLOR.Text
    End Sub


    Private Sub Radio_CheckedChanged(sender As Object, e As EventArgs)
        Application.DoEvents()

        RADIO_NOW = sender

        ' CheckedChanged fires for the button being unchecked too; only the newly checked one goes
        ' on.
        If Not RADIO_NOW.Checked Then Exit Sub

        ' While Loading_STS is set, the image name already held in CurFanInfo and BASICINFO is
        ' kept.
        If Not Loading_STS Then
            CurFanInfo.ImageName = RADIO_NOW.Text
            BASICINFO.FanTypeImage = RADIO_NOW.Text
        End If

        If RADIO_NOW.Text = "양지형" Then
            cboPartISO.Text = "Common"
            cboPartISO1.Text = "Spring"
            cbo_Maker.Text = "명신산업"
            cbo_Delta1.Text = "25"
            cbo_delta2.Text = "SMB"
        End If

        Dim WallFan_STS = False
        ' 팬에 대한 정보 Ftp파일설정..
        For n As Integer = 0 To _FAN_INFO_REC.GetUpperBound(0)
            If _FAN_INFO_REC(n).FanName <> cboFan.Text Then Continue For
            If _FAN_INFO_REC(n).FanDName <> cboFanDetail.Text Then Continue For
            ' Only the first record matching fan name, detail name and the radio's text is used,
            ' because Exit For follows.
            If _FAN_INFO_REC(n).FanAsmName = RADIO_NOW.Text Then
                If _FAN_INFO_REC(n).TOCHUL > 0 Then
                    BASICINFO.ExitDirectionFig = _FAN_INFO_REC(n).TOCHUL
                    ' TOCHUL is a 1-based direction number: a TOCHUL of 3 selects TOCHUL_STR(2)
                    ' and image index 2.
                    BASICINFO.ExitDirection = TOCHUL_STR(BASICINFO.ExitDirectionFig - 1)
                    lblExDirect.Text = BASICINFO.ExitDirection & " - " & BASICINFO.ExitDirectionFig
                    lblExDirect.Tag = BASICINFO.ExitDirection
                    pbxExtDir.Tag = BASICINFO.ExitDirectionFig
                    pbxExtDir.ImageIndex = BASICINFO.ExitDirectionFig - 1
                    Motor_POS_Image(출구별표준모터위치_SET(BASICINFO.ExitDirectionFig))
                End If

                Fan_Image.ImageIndex = _FAN_INFO_REC(n).FanImageNo
                RESULTINFO.Fan_DType = _FAN_INFO_REC(n).Fan_DType

                ' Records with FanNo of 1000 or more take the wall-fan branch. Its image is
                ' fetched from the server as DISP_SEQ.zip and saved locally under Image_name when
                ' not already on disk.
                If _FAN_INFO_REC(n).FanNo >= 1000 Then '벽팬 FTP에 있을것임..

                    WallFan_STS = True

                    If _FAN_INFO_REC(n).Image_name <> "" Then
                        Dim g_FileName As String = App_Path & "\FANIMAGE\" & _FAN_INFO_REC(n).Image_name

                        If Not FileIO.FileSystem.GetFileInfo(g_FileName).Exists Then
                            FileIO.FileSystem.CreateDirectory(App_Path & "\FANIMAGE")
                            Dim DorriVio_FTP = New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
                            DorriVio_FTP.Download("/dorrivio/FANIMAGE/" & _FAN_INFO_REC(n).DISP_SEQ & ".zip", g_FileName, True)
                        End If
                        If FileIO.FileSystem.GetFileInfo(g_FileName).Exists Then
                            ' The bitmap is copied out of the stream so the file can be closed
                            ' when the Using blocks end, since a Bitmap built from a stream needs
                            ' that stream to stay open.
                            Using fs As New FileStream(g_FileName, FileMode.Open)
                                Using tmpBmp As New Bitmap(fs)
                                    Label_WALL.BackgroundImage = New Bitmap(tmpBmp)
                                End Using
                            End Using
                        Else
                            Label_WALL.BackgroundImage = Nothing
                        End If
                    Else
                        Label_WALL.Visible = True
                        Label_WALL.Text = _FAN_INFO_REC(n).tooltip
                        Label_WALL.BackgroundImage = Nothing
                    End If

                    ' Wall fans have no model selection: the selection index is reset, the data
                    ' sheet is disabled and saving is enabled directly.
                    SelectedModelIndex = -1
                    cmdDataSheet.Enabled = False
                    BT_SAVE.Enabled = True

                    RESULTINFO.출구속도 = 0
                    RESULTINFO.흡입구속도 = 0


                    btnDish.Visible = False
                    lblExDirect.Visible = False
                    Label44.Visible = False
                    tbPaint.Visible = False
                    tbPaint_1.Visible = False

                    btnDish.Visible = False


                    GroupBox7.Enabled = False
                    Label_WALL.Visible = True
                    PanelWall.Visible = True
                    PanelWall_1.Visible = True
                    PanelWall_1.BringToFront()

                    GroupBox6.Enabled = False
                    _Frame_4.Enabled = False

                    GoodsDetailTitle.Text = ""
                    GoodsDetailSpec.Text = ""

                    rbLocationOut.Visible = False
                    rbLocationIn.Checked = True

                    AllCurve.Visible = False
                    cb_NONE_AMCA.Visible = False
                    CB유속.Visible = False

                Else

                    rbLocationOut.Visible = True
                    ' The curve and speed options are shown again only for AlvaVanUser.
                    If AlvaVanUser Then
                        AllCurve.Visible = True
                        cb_NONE_AMCA.Visible = True
                        CB유속.Visible = True
                    End If

                    PanelWall_1.Visible = False
                    PanelWall_1.SendToBack()

                    _Frame_4.Enabled = True
                    GroupBox6.Enabled = True
                    GroupBox7.Enabled = True
                    PanelWall.Visible = False
                    Label44.Visible = True
                    tbPaint.Visible = True
                    tbPaint_1.Visible = True
                    cmdSearch.Enabled = True
                    BT_SAVE.Enabled = False

                End If

                CurFanInfo.FANINFO_NO = n
                CurFanInfo.FanTypeName = _FAN_INFO_REC(n).FanName
                CurFanInfo.FanNo = _FAN_INFO_REC(n).FanNo
                CurFanInfo.FanDetailNo = _FAN_INFO_REC(n).FanDNo
                CurFanInfo.FanImageGroup = _FAN_INFO_REC(n).FanAsmGrp
                CurFanInfo.FanImageNo = _FAN_INFO_REC(n).FanAsmNo
                CurFanInfo.ShaftIndex = _FAN_INFO_REC(n).ShaftNo
                CurFanInfo.Fan_DType = _FAN_INFO_REC(n).Fan_DType
                ' Angle, model and motor are cleared so that a previous model choice does not
                ' carry over to the new fan.
                CurFanInfo.ANGLE = ""
                CurFanInfo.MODEL_NAME = ""
                CurFanInfo.MODEL = ""

                CurFanInfo.MOTOR = ""

                tbFan_DType.Text = CurFanInfo.Fan_DType

                tbMatlCase.Text = _FAN_INFO_REC(n).Casing
                tbMatlWheel.Text = _FAN_INFO_REC(n).WHEEL

                SET_DEFAULT_VALUE(_FAN_INFO_REC(n).DISP_SEQ)

                Exit For
            End If
        Next

        Application.DoEvents()

        ' Wall fans stop here with an empty model list; the motor, transmission and shaft setup
        ' below applies only to other fans.
        If WallFan_STS Then
            lvModel.Items.Clear()
            Exit Sub
        Else
            Label_WALL.Visible = False
        End If


        If RADIO_NOW.Text.Contains("직결") And Not MODEL_SEARCH_PROCESS Then
            MotorDirectMessage.Text = "모타주파수를 선택하세요."
            MotorDirectMessage.Visible = True
        Else
            MotorDirectMessage.Text = ""
            MotorDirectMessage.Visible = False
        End If
        cboMotorCycle.Enabled = True
        cboMotorP.Enabled = True

        If RADIO_NOW.Text = "편지형" Then
            cboPartPack.SelectedIndex = 1
        ElseIf RADIO_NOW.Text = "커플링직결" Then
            cboPartPack.SelectedIndex = 1
        End If

        ' Material boxes for 직결 types are set to "None" unless CASING_INIT is set; CASING_INIT is
        ' reset at the end.
        If RADIO_NOW.Text.Contains("직결") And Not CASING_INIT Then
            tbMatlShaft.Text = "None"
            tbMatlBRBase.Text = "None"
            tbMatlBRHouse.Text = "None"
            tbMatlISO.Text = "None"
            tbMatlExp.Text = "None"
        End If

        If RADIO_NOW.Tag Is Nothing Then Exit Sub

        FanPannel.Tag = RADIO_NOW.Tag
        ' rb_Tag chooses the drawing. An exit direction of 10 or more, or an odd one, uses the
        ' radio's Tag as it is. An even one below 10 adds 6, e.g. direction 2 with Tag 1 gives 7.
        If pbxExtDir.Tag >= 10 Then
            rb_Tag = RADIO_NOW.Tag
        ElseIf pbxExtDir.Tag Mod 2 = 1 Then
            rb_Tag = RADIO_NOW.Tag
        Else
            rb_Tag = RADIO_NOW.Tag + 6
        End If

        If RADIO_NOW.Tag > 2 Then
            MotorPosPreset(False)
        Else
            MotorPosPreset(True)
        End If

        ' An index past the end of ImageFanDWG falls back to its last image.
        If ImageFanDWG.Images.Count - 1 < rb_Tag Then
            pbxMotor.Image = ImageFanDWG.Images(ImageFanDWG.Images.Count - 1)
        Else
            pbxMotor.Image = ImageFanDWG.Images(rb_Tag)
        End If

        If cboFan.Text = FAN_TYPE_STRING(3) Then ' 직동 방향 선택 불가능
            cbDirect_Label.Tag = RADIO_NOW.Text
            ' For the FAN_TYPE_STRING(3) fan type, "V-BELT" locks the direction box and forces
            ' drawing 2.
            If RADIO_NOW.Text = "V-BELT" Then
                cbDirect.Enabled = False
                pbxMotor.Image = ImageFanDWG.Images(2)
            End If
            cbDirect.SelectedIndex = 0
        Else
            cbDirect.Enabled = True
        End If

        ' "커플링" is tested first because "커플링직결" also contains "직결"; that name therefore selects
        ' index 2, not 1.
        If CurFanInfo.ImageName.Contains("커플링") Then
            cboTrans.SelectedIndex = 2
        ElseIf CurFanInfo.ImageName.Contains("직결") Then
            cboTrans.SelectedIndex = 1
        Else
            cboTrans.SelectedIndex = 0
        End If

        ReadFan_DType(0)

        lvModel.Columns(1).Width = 60

        ' And binds tighter than Or, so each line is one from/to pair. Switching within either
        ' pair only re-reads shaft and bearing data; every other change re-runs the search.
        If RADIO_NOW.Text = "전동기일체형" And OLD_Radio_Text = "전동기분리형" Or
           RADIO_NOW.Text = "전동기분리형" And OLD_Radio_Text = "전동기일체형" Or
           RADIO_NOW.Text = "편지형" And OLD_Radio_Text = "양지형" Or
           RADIO_NOW.Text = "양지형" And OLD_Radio_Text = "편지형" Then
            ShaftData(RetriveSTS)

            cboBearing1.Text = SHAFTINFO.HalfBearingNumber
            cboBearing2.Text = SHAFTINFO.BearingNumber
            cboBearing3.Text = SHAFTINFO.CenterBearingNumber

            OVER_HUNG_SET()

        Else
            ReSearch(True)
        End If

        ' Remembering the current text lets the next call recognise these paired switches.
        OLD_Radio_Text = RADIO_NOW.Text
        CASING_INIT = False
    End Sub
#End Region

    ''' <summary>
    ''' A record of string fields describing a downloadable file and its local copy.
    ''' </summary>
    Public Structure _DOWNLOAD_FILE
        Public VER_DATE As String
        Public FULL_NAME As String
        Public FILE_DATE As String
        Public DownLoad_FILE As String
        Public REMARK As String
        Public FILE_DIR As String
        Public LOCAL_FILE As String
        Public LOCAL_FILE_ONLY As String
        Public UPDATE As String
    End Structure

End Class
End Namespace
