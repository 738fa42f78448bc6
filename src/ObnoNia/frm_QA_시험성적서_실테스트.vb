' Windows Forms screen for fan performance tests. It turns one set of entered readings into flow,
' pressures, air power, shaft power and efficiency, keeps a list of such points, saves them with
' the project header through OleDb, and draws and prints the test curve. Inputs live in the
' position-indexed text box arrays Project, Fan, Pulley, Motor and Pressure, so each index in the
' calculation and each column suffix in the save names a fixed field. Saving needs a customer and
' every aquamarine field filled, and it sets TestNo only after the database writes succeed.
' Drawing shares graphic, GX, GY, OrgX and the scales between DrawCurveGrid and POINT_DISPLAY.
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip


Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Friend WithEvents Test_Date As System.Windows.Forms.TextBox
    Friend WithEvents FAN_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents CB_TEMP_SELECT As System.Windows.Forms.CheckBox
    Friend WithEvents TestNo As System.Windows.Forms.TextBox
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents pbGraph2 As System.Windows.Forms.PictureBox
    Friend WithEvents PeakPoint As System.Windows.Forms.CheckBox
    Friend WithEvents PeakCMM As System.Windows.Forms.TextBox

    Dim VGraphData() As 베지어스플라인정보
    Dim graphic As Graphics
    Dim ScaleX, ScaleY, OrgX As Double
    Dim GX, GY As Single
    Dim GVar As GraphControlVar

    Dim Project(), Fan(), Pulley(), Motor(), Pressure() As TextBox
    Dim Test_Temp As Double
    Dim Set_Temp As Double
    Dim Duct_Area As Double
    Dim Air_Bijung As Double
    Public _CMM As Double, _mmAq_T As Double, _mmAq_P As Double, _mmAq_S As Double
    Public _KW As Double, _RPM_1 As Double, _AIR_KW_T As Double, _AIR_KW_S As Double
    Public _EFF_T As Double, _EFF_S As Double, _AMP As Double, _VOLT As Double
    Public _M_EFF As Double, _M_FOR As Double
    ''' <summary>
    ''' Returns True when the point was computed and False after showing the error number and text.
    ''' Results stay in the public underscore fields, and the flow and shaft power are also written
    ''' back into Pressure(0) and Pressure(55).
    ''' </summary>
    Function CALCULATE_CMM_1_POINT() As Boolean
        On Error GoTo L1

        Test_Temp = Val(Fan(12).Text)
        Set_Temp = Val(Fan(20).Text)
        ' Unlike the Val calls, this assigns the text directly, so non-numeric text raises a
        ' conversion error that ends in a False return instead of becoming 0.
        Duct_Area = Fan(11).Text

        ' Air density is scaled from 1.2 by the absolute temperature ratio: at 20 degrees it is
        ' 293/293*1.2 = 1.2, and at 40 degrees it is 293/313*1.2, about 1.123.
        Air_Bijung = 293 / (273 + Test_Temp) * 1.2

        _mmAq_S = Val(Pressure(1).Text)
        _RPM_1 = Val(Pressure(2).Text)
        _mmAq_P = Val(Pressure(4).Text)
        ' Total pressure is static plus dynamic, and it feeds both the total air power and the
        ' total efficiency.
        _mmAq_T = _mmAq_S + _mmAq_P

        _AMP = Val(Pressure(5).Text)
        _VOLT = Val(Pressure(6).Text)
        _M_EFF = Val(Pressure(49).Text)
        _M_FOR = Val(Pressure(50).Text)

        If Air_Bijung = 0 Then
            _CMM = 0
        Else
            ' Velocity comes from the dynamic pressure as sqrt(2*9.8/density)*sqrt(Pv), and it is
            ' then multiplied by the area and by 60. For example, with area 0.5, density 1.2 and
            ' Pv 9, the velocity is about 4.04*3 = 12.12, so the flow is 12.12*0.5*60, about
            ' 363.7. A negative Pv makes Math.Sqrt return NaN rather than raise an error.
            _CMM = 60 * Duct_Area * Math.Sqrt(9.8 * 2 / Air_Bijung) * Math.Sqrt(_mmAq_P)
        End If
        Pressure(0).Text = Format(_CMM, "0.##")

        ' Example: 363.7 at a total of 50 gives 363.7*50/6120, about 2.97.
        _AIR_KW_T = _CMM * _mmAq_T / 6120
        _AIR_KW_S = _CMM * _mmAq_S / 6120


        ' Copies the same readings into the class fields that the shaft power branches use.
        Amp_T = Val(Pressure(5).Text)
        Volt_T = Val(Pressure(6).Text)
        Eff_T = Val(Pressure(49).Text)
        PF_T = Val(Pressure(50).Text)
        SHP_T = Val(Pressure(7).Text)

        ' EFF_TYPE chooses how shaft power is derived. An index outside 0 to 4 leaves _KW at the
        ' value from the previous call.
        If EFF_TYPE.SelectedIndex = 0 Then 'SHP계산로직
            _KW = Eff_T * SHP_T
        ElseIf EFF_TYPE.SelectedIndex = 1 Then 'A 로직
            ' Scales the rated value in Motor(1) by the current ratio to Motor(6) and the voltage
            ' ratio to Motor(5), and applies the power factor and efficiency percentage only when
            ' each lies strictly inside its range. Example: 10*(15/20)*(380/380)*0.85*90/100 =
            ' 5.74.
            If (Val(Motor(6).Text) = 0) Then
                _KW = 0
            Else
                If 0 < PF_T And PF_T < 1 Then
                    If 0 < Eff_T And Eff_T < 100 Then
                        _KW = Val(Motor(1).Text) * (Amp_T / Val(Motor(6).Text)) * (Volt_T / Val(Motor(5).Text)) * PF_T * Eff_T / 100
                    Else
                        _KW = Val(Motor(1).Text) * (Amp_T / Val(Motor(6).Text)) * (Volt_T / Val(Motor(5).Text)) * PF_T
                    End If
                Else
                    _KW = Val(Motor(1).Text) * (Amp_T / Val(Motor(6).Text)) * (Volt_T / Val(Motor(5).Text))
                End If
            End If
        ElseIf EFF_TYPE.SelectedIndex = 2 Then 'B로직
            ' Three-phase power. Here Eff_T is used as a fraction, not divided by 100:
            ' 1.732*380*10*0.9*0.85/1000 is about 5.04.
            _KW = Math.Sqrt(3) * Volt_T * Amp_T * Eff_T * PF_T / 1000
        ElseIf EFF_TYPE.SelectedIndex = 3 Then
            _KW = SHP_T * 0.95
        ElseIf EFF_TYPE.SelectedIndex = 4 Then
            If (Val(Motor(6).Text) = 0) Then
                _KW = 0
            Else
                _KW = Val(Motor(1).Text) * (Amp_T / Val(Motor(6).Text)) * (Volt_T / Val(Motor(5).Text))
            End If
            ' Below 90% of the current in Motor(6), a second estimate built from Amp_T minus SHP_T
            ' is added and the sum is halved, so _KW becomes the mean of the two estimates.
            If Amp_T / Val(Motor(6).Text) < 0.9 Then
                _KW = _KW + Val(Motor(1).Text) * (Amp_T - SHP_T) / (Val(Motor(6).Text) / SHP_T) * (Volt_T / Val(Motor(5).Text))
                _KW = _KW / 2
            End If
        End If
        Pressure(55).Text = Format(_KW, "0.##")

        ' Efficiencies are percentages of shaft power, for example 2.97/5.0*100 = 59.4. A zero
        ' shaft power yields 0 instead of a division by zero.
        If _KW <> 0 Then
            _EFF_S = _AIR_KW_S / _KW * 100
            _EFF_T = (_mmAq_T * _CMM / 6120) / _KW * 100
        Else
            _EFF_S = 0
            _EFF_T = 0
        End If
' The normal path also falls into this label. With Err.Number zero it skips the handler and
' returns True.
L1:
        If Err.Number Then
            CALCULATE_CMM_1_POINT = False
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            Exit Function
        End If

        CALCULATE_CMM_1_POINT = True

    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Project_Open()
    End Sub
    ''' <summary>
    ''' Builds the next project number as yyyyMMdd plus a two-digit sequence. The descending LIKE
    ''' query finds today's highest number, and Val plus 1 advances it, so ...07 becomes ...08. When
    ''' there is no row for today, the number ends in 01.
    ''' </summary>
    Function Get_Project_No() As String
        On Error GoTo L0
        Dim rs As OleDb.OleDbDataReader
        Dim str As String = ""
        Dim cmd As OleDb.OleDbCommand
        Dim SQL As String

        SQL = "SELECT * FROM Test_Project where Project_No like '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "%" & "' order by Project_No Desc"
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        rs = cmd.ExecuteReader
        If rs.Read Then
            str = rs!Project_No
            str = Val(str) + 1
        Else
            str = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "01"
        End If
        rs.Close()
' Any database error is passed on to the caller.
L0:
        If Err.Number Then
            Err.Raise(Err.Number, Err.Source, Err.Description)
        End If
        Get_Project_No = str
    End Function

    ''' <summary>
    ''' Checks the inputs, asks whether to overwrite or add, writes the header row and one row per
    ''' list item, then saves the curve.
    ''' </summary>
    Public Sub Project_Save()
        On Error GoTo L0
        Dim i As Integer, ii As Integer
        Dim SQL As String = ""
        Dim Jcom_No As String
        Dim Code_Name As String
        Dim cmd As OleDb.OleDbCommand
        Dim record As Integer
        Dim Tran As OleDb.OleDbTransaction = Nothing

        Dim new_and_save As Boolean

        Dim yesNoMsg As MsgBoxResult
        Jcom_No = TestNo.Text

        If Project(0).Text = "" Then
            MsgBox("Customer를 입력하신후 저장하세요.")
            Project(0).Focus()
            Exit Sub
        End If

        ' An aquamarine background marks a required field. The first empty one stops the save and
        ' receives focus.
        For i = 0 To Fan.GetUpperBound(0)
            If Fan(i).BackColor = Color.Aquamarine Then
                If Fan(i).Text = "" Then
                    MsgBox("FAN 자료를 입력하신후 저장하세요.")
                    Fan(i).Focus()
                    Exit Sub
                End If
            End If
        Next

        For i = 0 To Pulley.GetUpperBound(0)
            If Pulley(i).BackColor = Color.Aquamarine Then
                If Pulley(i).Text = "" Then
                    MsgBox("PULLEY 자료를 입력하신후 저장하세요.")
                    Pulley(i).Focus()
                    Exit Sub
                End If
            End If
        Next

        new_and_save = False
        ' Yes overwrites under the current number, No saves a copy under a new number, and any
        ' other answer aborts. Without a current number, only adding is offered.
        If Jcom_No <> "" Then
            yesNoMsg = MsgBox("Projct No (" & Jcom_No & ")를" & vbCrLf & _
             "수정등록(Y), 추가등록(N), 취소(C) 하시겠습니까?", MsgBoxStyle.YesNoCancel)
            If yesNoMsg <> MsgBoxResult.Yes And yesNoMsg <> MsgBoxResult.No Then Exit Sub
            If yesNoMsg = MsgBoxResult.No Then new_and_save = True
        Else
            If MsgBox("추가등록(Y) 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                new_and_save = True
            Else
                Exit Sub
            End If
        End If

        ' A new number gets today's date and no transaction, so its inserts are committed one by
        ' one.
        If new_and_save = True Then
            Jcom_No = Get_Project_No()
            Test_Date.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        Else
            ' An overwrite deletes the project and all its measurement rows, then writes them
            ' again under the same number, in one transaction: a failure on the way rolls the
            ' deletes back.
            Tran = PROJECT_CNN().BeginTransaction()
            SQL = "DELETE FROM [Test_Project] WHERE [Project_No] = '" & Replace(Jcom_No, "'", "''") & "'"
            cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN(), Tran)
            record = cmd.ExecuteNonQuery
            SQL = "DELETE FROM [Test_Fan_Data] WHERE [Project_No] = '" & Replace(Jcom_No, "'", "''") & "'"
            cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN(), Tran)
            record = cmd.ExecuteNonQuery
        End If

        ' The key row is inserted first, so that a single UPDATE can then fill every column by
        ' Project_No.
        SQL = "INSERT INTO [Test_Project] ( [Project_No] ) VALUES ( '" & Replace(Jcom_No, "'", "''") & "')"
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN(), Tran)
        record = cmd.ExecuteNonQuery

        ' Column names come from the array positions (Project_00, Fan_11, and so on), so the
        ' tables must have one column for each text box. Every value has its single quotes
        ' doubled.
        SQL = " UPDATE [Test_Project] SET "
        For i = 0 To Project.GetUpperBound(0)
            Code_Name = " Project_" & Format(i, "00")
            SQL = SQL & Code_Name & " = '" & Replace(Project(i).Text, "'", "''") & "'" & ", "
        Next

        For i = 0 To Fan.GetUpperBound(0)
            Code_Name = " Fan_" & Format(i, "00")
            SQL = SQL & Code_Name & " = '" & Replace(Fan(i).Text, "'", "''") & "'" & ", "
        Next
        For i = 0 To Pulley.GetUpperBound(0)
            Code_Name = " Pulley_" & Format(i, "00")
            SQL = SQL & Code_Name & " = '" & Replace(Pulley(i).Text, "'", "''") & "'" & ", "
        Next
        For i = 0 To Motor.GetUpperBound(0)
            Code_Name = " Motor_" & Format(i, "00")
            SQL = SQL & Code_Name & " = '" & Replace(Motor(i).Text, "'", "''") & "'" & ", "
        Next
        SQL = SQL & " Test_Date = '" & Replace(Test_Date.Text, "'", "''") & "', "
        ' The combo box indexes are stored as text, and -1 is stored when nothing is selected.
        SQL = SQL & " FAN_TYPE = '" & FAN_TYPE.SelectedIndex & "', "
        SQL = SQL & " EFF_TYPE = '" & EFF_TYPE.SelectedIndex & "', "
        SQL = SQL & " INOUT = '" & INOUT.SelectedIndex & "', "
        If PeakPoint.Checked = True Then
            SQL = SQL & " PeakPoint =  1, "
            SQL = SQL & " PeakCMM =  '" & Replace(PeakCMM.Text, "'", "''") & "', "
        Else
            SQL = SQL & " PeakPoint =  0, "
            SQL = SQL & " PeakCMM =  '" & Replace(PeakCMM.Text, "'", "''") & "', "
        End If
        ' Invertor is the last assignment and has no trailing comma, so any new column must be
        ' added before it.
        If Invertor.Checked Then
            SQL = SQL & " Invertor = '1' "
        Else
            SQL = SQL & " Invertor = '0' "
        End If


        SQL = SQL & " WHERE  [Project_No] = '" & Replace(Jcom_No, "'", "''") & "' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN(), Tran)
        record = cmd.ExecuteNonQuery

        ' Seq_No starts at 1. The column list is counted from the list view columns but the values
        ' from the Pressure array, so the insert is valid only while these two counts are equal.
        For ii = 0 To lvModel.Items.Count - 1
            SQL = "INSERT INTO [Test_Fan_Data] ( [Project_No], [Seq_No]"
            For i = 0 To lvModel.Columns.Count - 1
                SQL = SQL & ", [Pressure_" & Format(i, "00") & "]"
            Next
            SQL = SQL & " ) VALUES ( '" & Replace(Jcom_No, "'", "''") & "', " & ii + 1 & ""
            For i = 0 To Pressure.GetUpperBound(0)
                SQL = SQL & ", '" & Replace(lvModel.Items.Item(ii).SubItems(i).Text, "'", "''") & "' "
            Next
            SQL = SQL & " )"
            cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN(), Tran)
            record = cmd.ExecuteNonQuery
        Next
        ' Only the overwrite path has a transaction to commit.
        If Tran IsNot Nothing Then Tran.Commit()
        ' The number is shown only after every statement succeeded; SAVE_Test_CURVE reads it.
        TestNo.Text = Jcom_No
        SAVE_Test_CURVE()
        MsgBox("정상적으로 저장되었습니다.")
L0:
        If Err.Number Then
            ' After a commit the transaction's Connection is Nothing, so an error in
            ' SAVE_Test_CURVE does not roll back the saved rows.
            If Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then Tran.Rollback()
            MsgBox("[에러]" & vbCrLf & SQL & "]" & vbCrLf & "혹시 네트웍이 끊어졌을지도 모르니 다시 시도하세요.", MsgBoxStyle.OkOnly, "저장오류")
            MY_CON = Nothing
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Project_Save()
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Project_Save()
    End Sub

    ''' <summary>
    ''' Index of the list row being replaced or reported.
    ''' </summary>
    Public ROW As Integer

    Private Sub BTN_추가_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_추가.Click


        Call ADD_LIST()
        Call DrawGraph_ALL(0)
        Exit Sub

    End Sub

    ''' <summary>
    ''' An edit is carried out as a removal of the selected row followed by ADD_LIST.
    ''' </summary>
    Private Sub BTN_수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_수정등록.Click
        If lvModel.Items.Count <= 0 Then Exit Sub
        If lvModel.SelectedItems.Count <= 0 Then Exit Sub

        If lvModel.SelectedItems.Count > 0 Then
            ROW = lvModel.SelectedItems.Item(0).Index
            lvModel.Items.Item(ROW).Remove()
        End If
        Call ADD_LIST()
        Call DrawGraph_ALL(0)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reports the selected row, or the first row when none is selected.
    ''' </summary>
    Private Sub BTN_사양점출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_사양점출력.Click

        DrawGraph_ALL(0)
        If lvModel.Items.Count <= 0 Then Exit Sub
        If lvModel.SelectedItems.Count > 0 Then
            ROW = lvModel.SelectedItems.Item(0).Index
        Else
            ROW = 0
        End If

        Report_1Page(ROW)
    End Sub

    Private Sub BTN_커브보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_커브보기.Click
        DrawGraph_ALL(0)
    End Sub

    ''' <summary>
    ''' A single point gives a one-page report for row 0, and more points give pages 2 and 3.
    ''' DrawGraph_ALL receives 1 here instead of the 0 used for screen views.
    ''' </summary>
    Private Sub BTN_검사서인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_검사서인쇄.Click

        DrawGraph_ALL(1)

        If lvModel.Items.Count < 1 Then Exit Sub
        If lvModel.Items.Count = 1 Then
            Call Report_1Page(0)
        Else
            Call Report_2Page()
            Call Report_3Page()

        End If

        Exit Sub

    End Sub


    ''' <summary>
    ''' The caption shows the set temperature from Fan(20), which is the same field
    ''' CALCULATE_CMM_1_POINT reads as Set_Temp.
    ''' </summary>
    Private Sub CB_TEMP_SELECT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_TEMP_SELECT.CheckedChanged

        If CB_TEMP_SELECT.Checked = True Then
            CB_TEMP_SELECT.Text = Fan(20).Text & "'C 온도그래프"
        Else
            CB_TEMP_SELECT.Text = "테스트온도그래프"
        End If


        DrawGraph_ALL(0)

    End Sub

    Dim Volt_T, Amp_T, Eff_T, PF_T, SHP_T As Double

    ''' <summary>
    ''' Any name other than "pbGraph" selects pbGraph2. GX is set to 120 before the grid is drawn,
    ''' and the curve is then drawn with the same graphic and scale fields.
    ''' </summary>
    Public Sub DrawGraph(pBox_Name As String, ByVal PrintMode As Boolean, ByVal COLOR_NO As Color, ByVal LineType As Integer, Optional No As Integer = 0, Optional EFF_ONLY As Boolean = False)

        Dim LIMIT As Integer = VGraphData.GetUpperBound(0)

        Dim PICTURE_BOX As PictureBox = New PictureBox

        If pBox_Name = "pbGraph" Then
            PICTURE_BOX = Me.pbGraph
        Else
            PICTURE_BOX = Me.pbGraph2
        End If

        GX = 120
        Call DrawCurveGrid(graphic, False, PICTURE_BOX, GVar, ScaleX, ScaleY, OrgX, GX, GY, "TEST_CURVE")

        Call CurveProcess(PrintMode, COLOR_NO, LineType, False)


    End Sub
    ''' <summary>
    ''' Draws a small plus sign, two pixels each way, at each point. X is offset from GX by OrgX,
    ''' and Y is subtracted from GY because screen y grows downward. Example: with GX 120, OrgX 0,
    ''' GY 400 and a point at (30,40), the center is at (150,360) before X_SHIFT and Y_SHIFT are
    ''' added. An empty array draws nothing.
    ''' </summary>
    Public Sub POINT_DISPLAY(ByVal aPen As Pen, ByVal PointArray() As PointF)

        Dim i As Integer
        Dim vX, vY As Object

        For i = 0 To PointArray.GetUpperBound(0)
            vX = Math.Round(GX + PointArray(i).X - OrgX, 0)
            vY = Math.Round(GY - PointArray(i).Y, 0)
            graphic.DrawLine(aPen, CInt(vX + X_SHIFT - 2), CInt(vY + Y_SHIFT), CInt(vX + X_SHIFT + 2), CInt(vY + Y_SHIFT))
            graphic.DrawLine(aPen, CInt(vX + X_SHIFT), CInt(vY + Y_SHIFT - 2), CInt(vX + X_SHIFT), CInt(vY + Y_SHIFT + 2))
        Next

    End Sub


End Class
End Namespace
