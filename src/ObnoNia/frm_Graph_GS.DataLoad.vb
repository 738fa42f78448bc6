' Fills the test-graph form's input controls. If _GS_DATA_Define.TestSheet is marked saved, every
' value kept there is restored; otherwise defaults are seeded from _GS_DATA_Define.RESULTINFO and
' CurFanInfo. DATA_LOAD first calls SetTest_Tube so the TestTube list exists before its text is
' assigned. Shared focus and mouse handlers select a text box's contents on entry, and the form
' field OLD_tbbox remembers the last box clicked. Voltage edits and the calculate button both lead
' into Setting_RMP_VOLT(True), and the text-change path runs it only while LOAD_FORM_CHK is set.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.ComboBox
Imports System.Math

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Namespace ObnoNia
Partial Public Class frm_Graph_GS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A saved sheet restores each stored control value as it was kept. An unsaved sheet builds the
    ''' model label and takes motor ratings from RESULTINFO, and leaves the Test_RPM and Test_VOLT
    ''' arrays untouched.
    ''' </summary>
    Public Sub DATA_LOAD()


        ' Runs before either branch so the TestTube item list is rebuilt from the database before
        ' TestTube.Text is set below.
        SetTest_Tube()


        If _GS_DATA_Define.TestSheet.Save = True Then
            Me.Test_Temp.Text = _GS_DATA_Define.TestSheet.Test_Temp

            ' The ten stored RPM and voltage points map one field per index into the form's
            ' arrays, indexes 0 through 9.
            Me.Test_RPM(0) = _GS_DATA_Define.TestSheet.Test_RPM0
            Me.Test_RPM(1) = _GS_DATA_Define.TestSheet.Test_RPM1
            Me.Test_RPM(2) = _GS_DATA_Define.TestSheet.Test_RPM2
            Me.Test_RPM(3) = _GS_DATA_Define.TestSheet.Test_RPM3
            Me.Test_RPM(4) = _GS_DATA_Define.TestSheet.Test_RPM4
            Me.Test_RPM(5) = _GS_DATA_Define.TestSheet.Test_RPM5
            Me.Test_RPM(6) = _GS_DATA_Define.TestSheet.Test_RPM6
            Me.Test_RPM(7) = _GS_DATA_Define.TestSheet.Test_RPM7
            Me.Test_RPM(8) = _GS_DATA_Define.TestSheet.Test_RPM8
            Me.Test_RPM(9) = _GS_DATA_Define.TestSheet.Test_RPM9

            Me.Test_VOLT(0) = _GS_DATA_Define.TestSheet.Test_VOLT0
            Me.Test_VOLT(1) = _GS_DATA_Define.TestSheet.Test_VOLT1
            Me.Test_VOLT(2) = _GS_DATA_Define.TestSheet.Test_VOLT2
            Me.Test_VOLT(3) = _GS_DATA_Define.TestSheet.Test_VOLT3
            Me.Test_VOLT(4) = _GS_DATA_Define.TestSheet.Test_VOLT4
            Me.Test_VOLT(5) = _GS_DATA_Define.TestSheet.Test_VOLT5
            Me.Test_VOLT(6) = _GS_DATA_Define.TestSheet.Test_VOLT6
            Me.Test_VOLT(7) = _GS_DATA_Define.TestSheet.Test_VOLT7
            Me.Test_VOLT(8) = _GS_DATA_Define.TestSheet.Test_VOLT8
            Me.Test_VOLT(9) = _GS_DATA_Define.TestSheet.Test_VOLT9

            Me.FanSerial.Text = _GS_DATA_Define.TestSheet.FanSerial
            Me.TestTube.Text = _GS_DATA_Define.TestSheet.TestTube

            Me.VoltETC.Text = _GS_DATA_Define.TestSheet.VoltETC
            Me.VoltETC1.Text = _GS_DATA_Define.TestSheet.VoltETC1

            Me.RatedAmpare.Text = _GS_DATA_Define.TestSheet.RatedAmpare
            Me.RatedAmpare1.Text = _GS_DATA_Define.TestSheet.RatedAmpare1

            Me.Cycle.Text = _GS_DATA_Define.TestSheet.Cycle
            Me.MortorSerialNo.Text = _GS_DATA_Define.TestSheet.MortorSerialNo
            Me.MotorEfficeincy.Text = _GS_DATA_Define.TestSheet.MotorEfficeincy
            Me.PowerFactor.Text = _GS_DATA_Define.TestSheet.PowerFactor

            Me.MotorManufacturer.Text = _GS_DATA_Define.TestSheet.MotorManufacturer


            Me.BeltYeul.Text = _GS_DATA_Define.TestSheet.BeltYeul
            Me.BeltType.Text = _GS_DATA_Define.TestSheet.BeltType
            Me.FanPulley.Text = _GS_DATA_Define.TestSheet.FanPulley
            Me.MotorPulley.Text = _GS_DATA_Define.TestSheet.MotorPulley
            Me.BeltSize.Text = _GS_DATA_Define.TestSheet.BeltSize
            Me.Coupling.Text = _GS_DATA_Define.TestSheet.Coupling

            Me.FanNoise1.Text = _GS_DATA_Define.TestSheet.FanNoise1
            Me.FanNoise2.Text = _GS_DATA_Define.TestSheet.FanNoise2
            Me.FanNoise3.Text = _GS_DATA_Define.TestSheet.FanNoise3
            Me.PulleyNoise1.Text = _GS_DATA_Define.TestSheet.PulleyNoise1
            Me.PulleyNoise2.Text = _GS_DATA_Define.TestSheet.PulleyNoise2
            Me.PulleyNoise3.Text = _GS_DATA_Define.TestSheet.PulleyNoise3
            Me.NoiseLevel.Text = _GS_DATA_Define.TestSheet.NoiseLevel

            Me.FanNoise4.Text = _GS_DATA_Define.TestSheet.FanNoise4
            Me.PulleyNoise4.Text = _GS_DATA_Define.TestSheet.PulleyNoise4


            Me.tbCMM.Text = _GS_DATA_Define.TestSheet.tbCMM
            Me.tbmmAq.Text = _GS_DATA_Define.TestSheet.tbmmAq
            Me.tbKW.Text = _GS_DATA_Define.TestSheet.tbKW
            Me.tbSet_Temp.Text = _GS_DATA_Define.TestSheet.tbSet_Temp
            Me.tB_DRPM.Text = _GS_DATA_Define.TestSheet.tB_DRPM
            Me.tB_RPM.Text = _GS_DATA_Define.TestSheet.tB_RPM


            Me.CB_20.Checked = _GS_DATA_Define.TestSheet.CB_20
            Me.CB_AT.Checked = _GS_DATA_Define.TestSheet.CB_AT
            Me.CB_RPM.Checked = _GS_DATA_Define.TestSheet.CB_RPM

            Me.TEST_SETTING.Checked = _GS_DATA_Define.TestSheet.TEST_SETTING
            Me.TestVolt.Text = _GS_DATA_Define.TestSheet.TestVolt

            Me.HZ_EDIT.Text = _GS_DATA_Define.TestSheet.HZ_EDIT

            ' CBool turns whatever the sheet holds into a Boolean before it drives the check box;
            ' a numeric 0 gives False and any other number gives True.
            Me.PeakPoint.Checked = CBool(_GS_DATA_Define.TestSheet.PeakPoint)
            Me.PeakCMM.Text = _GS_DATA_Define.TestSheet.PeakCMM


            ' An empty MODEL_NAME_EDIT means no edited label was kept, so the label is rebuilt
            ' from the model name, fan type and inlet kind; otherwise the edited text is used
            ' unchanged. For example, ModelName "X", FanTypeName "T" and a detail name without the
            ' searched character give "Fan Model : X [T-Single Inlet]".
            If _GS_DATA_Define.TestSheet.MODEL_NAME_EDIT = "" Then
                Me.Fan_Model.Text = "Fan Model : " & _GS_DATA_Define.RESULTINFO.ModelName
                Me.Fan_Model.Text += " [" & _GS_DATA_Define.CurFanInfo.FanTypeName & "-"
                ' InStr returns a 1-based position or 0, so any occurrence of the character in
                ' FanDetailName selects Double Inlet, and its absence selects Single Inlet.
                If InStr(_GS_DATA_Define.CurFanInfo.FanDetailName, "양") > 0 Then
                    Me.Fan_Model.Text += "Double Inlet]"
                Else
                    Me.Fan_Model.Text += "Single Inlet]"
                End If
            Else
                Me.Fan_Model.Text = _GS_DATA_Define.TestSheet.MODEL_NAME_EDIT
            End If

        Else
            Me.PeakPoint.Checked = False
            ' The integer 0 is implicitly converted to the text "0".
            Me.PeakCMM.Text = 0
            Me.Fan_Model.Text = "Fan Model : " & _GS_DATA_Define.RESULTINFO.ModelName
            Me.Fan_Model.Text += " [" & _GS_DATA_Define.CurFanInfo.FanTypeName & "-"
            If InStr(_GS_DATA_Define.CurFanInfo.FanDetailName, "양") > 0 Then
                Me.Fan_Model.Text += "Double Inlet]"
            Else
                Me.Fan_Model.Text += "Single Inlet]"
            End If

            ' Selecting index 1 requires Cycle's item list to already hold at least two entries.
            Me.Cycle.SelectedIndex = 1
            Me.MotorManufacturer.Text = _GS_DATA_Define.RESULTINFO.모터제조업체
            Me.BeltYeul.Text = "-"
            Me.BeltType.Text = "-"
            Me.tbSet_Temp.Text = Set_Temp
            Me.RatedAmpare.Text = _GS_DATA_Define.RESULTINFO.Amphere
            Me.VoltETC.Text = _GS_DATA_Define.RESULTINFO.Voltage
            Me.VoltETC1.Text = _GS_DATA_Define.RESULTINFO.Voltage2

            ' Called only after both voltage texts have received the RESULTINFO values, so these
            ' routines act on the new text; VoltETC1 is handled before VoltETC.
            Call VoltETC1_Change()
            Call VoltETC_Change()

            Me.tB_DRPM.Text = SettingRPM수정
            ' Index 2 is selected and then Text is forced to "380", so the box shows 380 whatever
            ' item 2 holds. Because TestVolt.TextChanged calls Setting_RMP_VOLT(True) while
            ' LOAD_FORM_CHK is True, these assignments can set off that recalculation.
            Me.TestVolt.SelectedIndex = 2
            Me.TestVolt.Text = "380"
            ' Efficiency and power factor are multiplied by 100 for display, so a stored 0.85
            ' shows as 85.
            Me.MotorEfficeincy.Text = _GS_DATA_Define.RESULTINFO.Motor효율 * 100
            Me.PowerFactor.Text = _GS_DATA_Define.RESULTINFO.Motor역률 * 100
            ' The "0" format rounds the tube value to a whole number, so 12.6 becomes "13", the
            ' same way SetTest_Tube formats the list items.
            Me.TestTube.Text = Strings.Format((_GS_DATA_Define.RESULTINFO.Test_Tube), "0")
            Me.HZ_EDIT.Text = ""
            Me.TEST_SETTING.Checked = True

        End If
    End Sub
    ''' <summary>
    ''' Reads each distinct Test_Tube value from 정보목록 through PROJECT_CNN, which ExecuteReader needs
    ''' already open, and refills the TestTube list with those values formatted as whole numbers.
    ''' </summary>
    Public Sub SetTest_Tube()
        Dim 소켓연결_커맨드 As OleDbCommand
        Dim 소켓연결_데이타 As OleDbDataReader
        Dim strSQL As String
        strSQL = "SELECT distinct Test_Tube FROM 정보목록 "
        소켓연결_커맨드 = New OleDbCommand(strSQL, PROJECT_CNN)
        소켓연결_데이타 = 소켓연결_커맨드.ExecuteReader
        ' Clearing first keeps repeated loads from stacking duplicate entries. DISTINCT is applied
        ' before rounding, so two stored values such as 12.4 and 12.2 both appear as "12".
        Me.TestTube.Items.Clear()
        Do While 소켓연결_데이타.Read
            Me.TestTube.Items.Add(Strings.Format(소켓연결_데이타.GetValue(0), "0"))
        Loop
        소켓연결_데이타.Close()
    End Sub
    ''' <summary>
    ''' Shared GotFocus handler for the entry boxes listed below; selecting all the text lets a
    ''' typed value replace the old one, and empty boxes are skipped. The CType cast needs every
    ''' listed control to be a TextBox.
    ''' </summary>
    Private Sub tbLocation_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles _
        TestVolt1.GotFocus, TestRPM1.GotFocus, TestRPM2.GotFocus, TestVolt2.GotFocus, TestRPM9.GotFocus, _
        TestVolt9.GotFocus, TestRPM8.GotFocus, TestVolt8.GotFocus, TestRPM7.GotFocus, TestVolt7.GotFocus, _
        TestRPM6.GotFocus, TestVolt6.GotFocus, TestRPM5.GotFocus, TestVolt5.GotFocus, TestRPM4.GotFocus, _
        TestVolt4.GotFocus, TestRPM3.GotFocus, TestVolt3.GotFocus, VoltETC.GotFocus, Test_Temp.GotFocus, _
        FanSerial.GotFocus, BeltSize.GotFocus, MotorPulley.GotFocus, FanPulley.GotFocus, BeltType.GotFocus, _
        BeltYeul.GotFocus, MotorManufacturer.GotFocus, MortorSerialNo.GotFocus, RatedAmpare1.GotFocus, _
        RatedAmpare.GotFocus, VoltETC1.GotFocus, PulleyNoise4.GotFocus, FanNoise4.GotFocus, NoiseLevel.GotFocus, _
        PulleyNoise3.GotFocus, FanNoise3.GotFocus, PulleyNoise2.GotFocus, FanNoise2.GotFocus, PulleyNoise1.GotFocus, _
        FanNoise1.GotFocus, Coupling.GotFocus, tbSet_Temp.GotFocus, tbKW.GotFocus, tbmmAq.GotFocus, tbCMM.GotFocus
        Dim t_box As TextBox = CType(sender, TextBox)
        If t_box.Text <> "" Then
            t_box.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' A mouse click can move the caret after GotFocus has selected the text, so the selection is
    ''' applied again here, but only on the first click in a box. OLD_tbbox holds the last clicked
    ''' box's name, and a second click in the same box leaves the caret where the user put it.
    ''' </summary>
    Private Sub tbLocal_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                  Handles _
        TestVolt1.MouseDown, TestRPM1.MouseDown, TestRPM2.MouseDown, TestVolt2.MouseDown, TestRPM9.MouseDown, _
        TestVolt9.MouseDown, TestRPM8.MouseDown, TestVolt8.MouseDown, TestRPM7.MouseDown, TestVolt7.MouseDown, _
        TestRPM6.MouseDown, TestVolt6.MouseDown, TestRPM5.MouseDown, TestVolt5.MouseDown, TestRPM4.MouseDown, _
        TestVolt4.MouseDown, TestRPM3.MouseDown, TestVolt3.MouseDown, VoltETC.MouseDown, Test_Temp.MouseDown, _
        FanSerial.MouseDown, BeltSize.MouseDown, MotorPulley.MouseDown, FanPulley.MouseDown, BeltType.MouseDown, _
        BeltYeul.MouseDown, MotorManufacturer.MouseDown, MortorSerialNo.MouseDown, RatedAmpare1.MouseDown, _
        RatedAmpare.MouseDown, VoltETC1.MouseDown, PulleyNoise4.MouseDown, FanNoise4.MouseDown, NoiseLevel.MouseDown, _
        PulleyNoise3.MouseDown, FanNoise3.MouseDown, PulleyNoise2.MouseDown, FanNoise2.MouseDown, PulleyNoise1.MouseDown, _
        FanNoise1.MouseDown, Coupling.MouseDown, tbSet_Temp.MouseDown, tbKW.MouseDown, tbmmAq.MouseDown, tbCMM.MouseDown

        Dim t_box As TextBox = CType(sender, TextBox)

        If t_box.Text <> "" AndAlso OLD_tbbox <> t_box.Name Then
            t_box.SelectAll()
        End If

        ' Updated on every click, empty boxes included, so moving to another box and back makes
        ' select-all work again.
        OLD_tbbox = t_box.Name
    End Sub


    ''' <summary>
    ''' Runs the RPM/voltage recalculation on demand, with the same True argument that the TestVolt
    ''' change path passes.
    ''' </summary>
    Private Sub btVOLTCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btVOLTCAL.Click
        Call Setting_RMP_VOLT(True)
    End Sub

    Private Sub TestVolt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestVolt.TextChanged
        ' The recalculation happens only while LOAD_FORM_CHK is True; while it is False, text
        ' changes are ignored, including the ones DATA_LOAD makes.
        If LOAD_FORM_CHK Then
            Call Setting_RMP_VOLT(True)
        End If
    End Sub
End Class
End Namespace
