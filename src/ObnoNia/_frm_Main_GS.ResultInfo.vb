' Loads a project's saved fan-selection result into the shared RESULTINFO record and pushes a few
' of its values onto the form; a second routine looks up a model name. LoadResultInfo reads one
' _ResultInfo row for the current prjNo and copies each column into a RESULTINFO field through
' DATA_READ_DB. Along the way it normalises some values: it derives motor kW from horsepower,
' renames manufacturers, swaps the casing material and fills in a default option. It then sets
' cboETC_SPEC, cbUnitPrint and tbModelName. LOAD_GET_MODEL_NAME runs a separate parameterized
' query on the connection returned by CNN().
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills RESULTINFO field by field from the project database, and copies cbo_Model into
    ''' ISOINFO.Model. It reads the BASICINFO pressures as they stand when called, so their current
    ''' values feed the 공기동력 calculation.
    ''' </summary>
    Public Sub LoadResultInfo()

        Dim mySQL As String
        Dim dbCommand As OleDbCommand
        Dim DBReader As OleDbDataReader
        Dim i As Integer
        Dim j As Integer
        ' The project number is concatenated into the SQL text, and whatever clause
        ' WHERE_ADD_USER_ID returns is appended after it to narrow the rows further.
        mySQL = "SELECT * FROM _ResultInfo where PrjNo = " & prjNo.ToString & WHERE_ADD_USER_ID()

        dbCommand = New OleDbCommand(mySQL, PROJECT_CNN)
        DBReader = dbCommand.ExecuteReader
        With DBReader

            ' Only the first returned row is used. If no row matches, RESULTINFO and the form
            ' controls keep their previous values.
            If DBReader.Read Then
                Call DATA_READ_DB(DBReader, "Model", RESULTINFO.Model)
                Call DATA_READ_DB(DBReader, "풍량", RESULTINFO.풍량)
                Call DATA_READ_DB(DBReader, "정압", RESULTINFO.정압)
                Call DATA_READ_DB(DBReader, "전압효율", RESULTINFO.전압효율)
                Call DATA_READ_DB(DBReader, "축동력", RESULTINFO.축동력)
                Call DATA_READ_DB(DBReader, "회전수", RESULTINFO.회전수)
                Call DATA_READ_DB(DBReader, "회전수1", RESULTINFO.회전수1)
                Call DATA_READ_DB(DBReader, "PowerTransOption", RESULTINFO.PowerTransOption)
                Call DATA_READ_DB(DBReader, "출구유속", RESULTINFO.출구유속)
                Call DATA_READ_DB(DBReader, "한계회전수", RESULTINFO.한계회전수)
                Call DATA_READ_DB(DBReader, "소음", RESULTINFO.소음)
                Call DATA_READ_DB(DBReader, "소음보정", RESULTINFO.소음보정)
                Call DATA_READ_DB(DBReader, "Vane", RESULTINFO.Vane)
                Call DATA_READ_DB(DBReader, "TestTube", RESULTINFO.TestTube)

                Call DATA_READ_DB(DBReader, "흡입구경", RESULTINFO.흡입구경)
                Call DATA_READ_DB(DBReader, "흡입구단면적", RESULTINFO.흡입구단면적)
                Call DATA_READ_DB(DBReader, "흡입구속도", RESULTINFO.흡입구속도)

                Call DATA_READ_DB(DBReader, "출구치수", RESULTINFO.출구치수)
                Call DATA_READ_DB(DBReader, "출구단면적", RESULTINFO.출구단면적)
                Call DATA_READ_DB(DBReader, "출구속도", RESULTINFO.출구속도)

                Call DATA_READ_DB(DBReader, "사용한계회전수", RESULTINFO.사용한계회전수)
                Call DATA_READ_DB(DBReader, "MotorHP", RESULTINFO.MotorHP)
                Call DATA_READ_DB(DBReader, "MotorKW", RESULTINFO.MotorKW)
                ' A stored kW of zero is replaced from the Motor_KW_HP table, whose column 0 holds
                ' horsepower and column 1 holds kW. The first row whose horsepower equals MotorHP
                ' wins, and the GoTo leaves the loop. If no row matches, MotorKW stays 0.
                If RESULTINFO.MotorKW = 0 Then
                    For j = 0 To Motor_KW_HP.GetUpperBound(0)
                        If RESULTINFO.MotorHP = Motor_KW_HP(j, 0) Then
                            RESULTINFO.MotorKW = Motor_KW_HP(j, 1)
                            GoTo NextCode
                        End If
                    Next
NextCode:
                End If

                Call DATA_READ_DB(DBReader, "MotorP", RESULTINFO.MotorP)
                Call DATA_READ_DB(DBReader, "Cycle", RESULTINFO.Cycle)
                Call DATA_READ_DB(DBReader, "Phase", RESULTINFO.Phase)
                Call DATA_READ_DB(DBReader, "Voltage", RESULTINFO.Voltage)
                Call DATA_READ_DB(DBReader, "DriverDataType1", RESULTINFO.DriverDataType1)
                Call DATA_READ_DB(DBReader, "DriverDataType2", RESULTINFO.DriverDataType2)
                Call DATA_READ_DB(DBReader, "DriverDataType3", RESULTINFO.DriverDataType3)
                Call DATA_READ_DB(DBReader, "Insulation", RESULTINFO.Insulation)
                Call DATA_READ_DB(DBReader, "TempRise", RESULTINFO.TempRise)

                Call DATA_READ_DB(DBReader, "모터효율", RESULTINFO.모터효율)

                Call DATA_READ_DB(DBReader, "모터제조업체", RESULTINFO.모터제조업체)
                ' Manufacturer names stored in Korean or as "LG" are rewritten to fixed English
                ' labels. The comparisons are exact and case-sensitive, and any other value passes
                ' through unchanged.
                If RESULTINFO.모터제조업체 = "효성" Then
                    RESULTINFO.모터제조업체 = "HYOSUNG"
                ElseIf RESULTINFO.모터제조업체 = "LG" Then
                    RESULTINFO.모터제조업체 = "HIGEN"
                ElseIf RESULTINFO.모터제조업체 = "현대" Then
                    RESULTINFO.모터제조업체 = "HYUNDAI"
                ElseIf RESULTINFO.모터제조업체 = "지멘스" Then
                    RESULTINFO.모터제조업체 = "SIEMENS"
                End If


                Call DATA_READ_DB(DBReader, "Casing", RESULTINFO.Casing)
                ' UCase makes this check case-insensitive, so "shpc" or "Shpc" is also replaced by
                ' the standard casing material 표준재질_CASING.
                If UCase(RESULTINFO.Casing) = "SHPC" Then RESULTINFO.Casing = 표준재질_CASING
                Call DATA_READ_DB(DBReader, "Impeller", RESULTINFO.Impeller)
                Call DATA_READ_DB(DBReader, "Boss", RESULTINFO.Boss)
                Call DATA_READ_DB(DBReader, "Housing", RESULTINFO.Housing)
                Call DATA_READ_DB(DBReader, "Shaft", RESULTINFO.Shaft)
                Call DATA_READ_DB(DBReader, "BasePlate", RESULTINFO.BasePlate)
                Call DATA_READ_DB(DBReader, "ExpansionJointMat", RESULTINFO.ExpansionJointMat)

                Call DATA_READ_DB(DBReader, "IsolatorBase", RESULTINFO.IsolatorBase)
                Call DATA_READ_DB(DBReader, "LubricationType", RESULTINFO.LubricationType)
                Call DATA_READ_DB(DBReader, "LubricationCooling", RESULTINFO.LubricationCooling)

                Call DATA_READ_DB(DBReader, "Fan", RESULTINFO.Fan)
                Call DATA_READ_DB(DBReader, "Driver", RESULTINFO.Driver)
                Call DATA_READ_DB(DBReader, "DamperIn", RESULTINFO.DamperIn)
                Call DATA_READ_DB(DBReader, "DamperTypeIn", RESULTINFO.DamperTypeIn)
                Call DATA_READ_DB(DBReader, "DamperOut", RESULTINFO.DamperOut)
                Call DATA_READ_DB(DBReader, "DamperTypeOut", RESULTINFO.DamperTypeOut)

                Call DATA_READ_DB(DBReader, "Base", RESULTINFO.Base)
                Call DATA_READ_DB(DBReader, "IsolatorType", RESULTINFO.IsolatorType)
                Call DATA_READ_DB(DBReader, "PowerTrans", RESULTINFO.PowerTrans)
                Call DATA_READ_DB(DBReader, "SuctionFilter", RESULTINFO.SuctionFilter)
                Call DATA_READ_DB(DBReader, "Silencer", RESULTINFO.Silencer)
                Call DATA_READ_DB(DBReader, "ShaftSeal", RESULTINFO.ShaftSeal)
                Call DATA_READ_DB(DBReader, "Canvas", RESULTINFO.Canvas)
                Call DATA_READ_DB(DBReader, "cboOption", RESULTINFO.cboOption)
                ' An empty option falls back to "기본형", so later code always sees a non-empty
                ' cboOption after a successful row read.
                If RESULTINFO.cboOption = "" Then RESULTINFO.cboOption = "기본형"

                Call DATA_READ_DB(DBReader, "CasingSplit", RESULTINFO.CasingSplit)
                Call DATA_READ_DB(DBReader, "ExpansionJoint", RESULTINFO.ExpansionJoint)
                ' Example: 풍량 612, 출구유속 40.414, PressureDish 50 and PressureSuct 50 give (10^2 +
                ' 50 + 50) = 200, and 612 * 200 / 6120 = 20. The 공기동력 column is read into this
                ' same field further down, so the order of these two steps decides which value
                ' remains.
                RESULTINFO.공기동력 = RESULTINFO.풍량 * (((RESULTINFO.출구유속 / 4.0414) ^ 2 + BASICINFO.PressureDish + BASICINFO.PressureSuct)) / 6120
                Call DATA_READ_DB(DBReader, "ModelName", RESULTINFO.ModelName)

                Call DATA_READ_DB(DBReader, "풍량입력", RESULTINFO.풍량입력)
                Call DATA_READ_DB(DBReader, "풍량사양점", RESULTINFO.풍량사양점)
                Call DATA_READ_DB(DBReader, "정압입력0", RESULTINFO.정압입력(0))
                Call DATA_READ_DB(DBReader, "정압입력1", RESULTINFO.정압입력(1))
                Call DATA_READ_DB(DBReader, "정압입력2", RESULTINFO.정압입력(2))

                Call DATA_READ_DB(DBReader, "정압변환", RESULTINFO.정압변환)

                Call DATA_READ_DB(DBReader, "정압효율", RESULTINFO.정압효율)
                Call DATA_READ_DB(DBReader, "전압", RESULTINFO.전압)
                Call DATA_READ_DB(DBReader, "공기동력", RESULTINFO.공기동력)
                Call DATA_READ_DB(DBReader, "축동력MAX", RESULTINFO.축동력MAX)
                Call DATA_READ_DB(DBReader, "출구X", RESULTINFO.출구X)
                Call DATA_READ_DB(DBReader, "출구Y", RESULTINFO.출구Y)
                Call DATA_READ_DB(DBReader, "날개경", RESULTINFO.날개경)
                Call DATA_READ_DB(DBReader, "Voltage2", RESULTINFO.Voltage2)
                Call DATA_READ_DB(DBReader, "BearingSupport", RESULTINFO.BearingSupport)
                Call DATA_READ_DB(DBReader, "Amphere", RESULTINFO.Amphere)
                Call DATA_READ_DB(DBReader, "Amphere220", RESULTINFO.Amphere220)
                Call DATA_READ_DB(DBReader, "Amphere380", RESULTINFO.Amphere380)
                Call DATA_READ_DB(DBReader, "Amphere440", RESULTINFO.Amphere440)
                Call DATA_READ_DB(DBReader, "SpGravty", RESULTINFO.SpGravty)
                Call DATA_READ_DB(DBReader, "MotorRPM", RESULTINFO.MotorRPM)
                Call DATA_READ_DB(DBReader, "Motor효율", RESULTINFO.Motor효율)
                Call DATA_READ_DB(DBReader, "Motor역률", RESULTINFO.Motor역률)
                Call DATA_READ_DB(DBReader, "Motor풀리최소직경", RESULTINFO.Motor풀리최소직경)
                ' Runs only when neither the stored column nor the horsepower table produced a
                ' nonzero kW, and it reads the same MotorKW column a second time.
                If RESULTINFO.MotorKW = 0 Then Call DATA_READ_DB(DBReader, "MotorKW", RESULTINFO.MotorKW)
                Call DATA_READ_DB(DBReader, "Confirm", RESULTINFO.Confirm)
                Call DATA_READ_DB(DBReader, "Non_NameValue", RESULTINFO.Non_NameValue)

                Call DATA_READ_DB(DBReader, "GD", RESULTINFO.GD)
                Call DATA_READ_DB(DBReader, "Direct", RESULTINFO.Direct)

                Call DATA_READ_DB(DBReader, "cbo_Maker", RESULTINFO.cbo_Maker)
                Call DATA_READ_DB(DBReader, "cbo_Model", RESULTINFO.cbo_Model)
                ' Keeps ISOINFO's model in step with the model chosen in the saved result.
                ISOINFO.Model = RESULTINFO.cbo_Model

                Call DATA_READ_DB(DBReader, "cbo_Delta1", RESULTINFO.cbo_Delta1)
                Call DATA_READ_DB(DBReader, "cbo_delta2", RESULTINFO.cbo_delta2)
                Call DATA_READ_DB(DBReader, "회전수수정", RESULTINFO.회전수수정)
                Call DATA_READ_DB(DBReader, "한계회전수수정", RESULTINFO.한계회전수수정)
                Call DATA_READ_DB(DBReader, "cboTrans", RESULTINFO.cboTrans)
                Call DATA_READ_DB(DBReader, "cbWheelType", RESULTINFO.cbWheelType)
                Call DATA_READ_DB(DBReader, "cbDirect", RESULTINFO.cbDirect)
                Call DATA_READ_DB(DBReader, "Test_Tube", RESULTINFO.Test_Tube)
                Call DATA_READ_DB(DBReader, "cboBearing1", RESULTINFO.cboBearing1)
                Call DATA_READ_DB(DBReader, "cboBearing2", RESULTINFO.cboBearing2)
                Call DATA_READ_DB(DBReader, "cboBearing3", RESULTINFO.cboBearing3)
                Call DATA_READ_DB(DBReader, "cboBearing4", RESULTINFO.cboBearing4)

                Call DATA_READ_DB(DBReader, "tbDIASuct", RESULTINFO.tbDIASuct)
                Call DATA_READ_DB(DBReader, "tbAreaSuct", RESULTINFO.tbAreaSuct)
                Call DATA_READ_DB(DBReader, "tbSpeedSuct", RESULTINFO.tbSpeedSuct)
                Call DATA_READ_DB(DBReader, "tbDimDish", RESULTINFO.tbDimDish)
                Call DATA_READ_DB(DBReader, "tbAreaDish", RESULTINFO.tbAreaDish)
                Call DATA_READ_DB(DBReader, "tbSpeedArea", RESULTINFO.tbSpeedArea)
                Call DATA_READ_DB(DBReader, "tbFanWeight", RESULTINFO.tbFanWeight)
                Call DATA_READ_DB(DBReader, "tbDrvWeight", RESULTINFO.tbDrvWeight)
                Call DATA_READ_DB(DBReader, "tbTotalWeight", RESULTINFO.tbTotalWeight)
                Call DATA_READ_DB(DBReader, "tbDinamicWeight", RESULTINFO.tbDinamicWeight)
                Call DATA_READ_DB(DBReader, "cbUnitPrint", RESULTINFO.cbUnitPrint)

                Call DATA_READ_DB(DBReader, "cbo공기", RESULTINFO.cbo공기)
                Call DATA_READ_DB(DBReader, "공기압력", RESULTINFO.공기압력)
                ' An empty or "표준사양" value is stored as "표준사양" and selects the first combo entry.
                If RESULTINFO.Non_NameValue = "표준사양" Or RESULTINFO.Non_NameValue = "" Then
                    RESULTINFO.Non_NameValue = "표준사양"
                    Me.cboETC_SPEC.SelectedIndex = 0
                Else
                    ' Combo index 0 is the standard entry, so NonNameValue(i) corresponds to index
                    ' i + 1. That is why the loop stops at Items.Count - 2. If nothing matches,
                    ' the current selection is left as it was.
                    For i = 0 To cboETC_SPEC.Items.Count - 2
                        If RESULTINFO.Non_NameValue = NonNameValue(i) Then
                            cboETC_SPEC.SelectedIndex = i + 1
                            GoTo nextName
                        End If
                    Next
                End If
nextName:
                ' Val turns the stored text into a number: "1" checks the box, while "" or
                ' non-numeric text gives 0 and leaves it unchecked.
                Me.cbUnitPrint.Checked = Val(RESULTINFO.cbUnitPrint) <> 0
                Me.tbModelName.Text = RESULTINFO.ModelName
            End If
        End With
        ' The reader is closed only after every column has been read, because all the DATA_READ_DB
        ' calls pull from this open reader.
        DBReader.Close()

    End Sub
    ''' <summary>
    ''' Returns the MODEL_NAME of the first 정보목록 row that matches all three keys, or an empty string
    ''' when no row matches.
    ''' </summary>
    Public Function LOAD_GET_MODEL_NAME(ByVal FANTYPE As Integer, ByVal MODEL As Double, ByVal NO As Integer) As String
        Dim rtStr As String = ""
        Dim DBReader As OleDbDataReader
        Dim mySQL As String
        Dim dbCommand As OleDbCommand

        ' NO is wrapped in brackets so the parser reads it as a column name.
        mySQL = "SELECT * FROM 정보목록 WHERE FanType = ? AND MODEL = ? AND [NO] = ?"

        dbCommand = New OleDbCommand(mySQL, CNN())
        ' OleDb binds ? placeholders by position, not by name. These three parameters must
        ' therefore be added in the same order as FanType, MODEL and [NO] appear in the SQL.
        dbCommand.Parameters.AddWithValue("@FanType", FANTYPE)
        dbCommand.Parameters.AddWithValue("@Model", MODEL)
        dbCommand.Parameters.AddWithValue("@No", NO)
        DBReader = dbCommand.ExecuteReader
        With DBReader

            If DBReader.Read Then
                ' ToString turns a database null into an empty string, so the caller gets "" for
                ' both a missing row and a null name.
                rtStr = DBReader("MODEL_NAME").ToString()
            End If

        End With
        DBReader.Close()
        Return rtStr
    End Function

End Class
End Namespace
