' After a Yes answer, copies each row of DataGridViewEQUIP into the shared PROJECT array. It then
' loads the matching records from _BasicInfo and _ResultInfo into BASIC_DATA and RESULT_DATA, and
' writes an equipment list into a copy of an Excel template. The three arrays are sized to the
' grid's row count first, so a grid row's index J is also its index in every array. Database rows
' are placed at that index by FIND_PRJ_INDEX, which matches on PrjNo. Every path, normal or
' failing, ends in one exit block that resets the cursor, closes an open reader and reports any
' error.
Imports System.Data.OleDb
Imports System.IO.File
Imports System.IO

Namespace ObnoNia
Partial Public Class frm_MainProject
    Inherits System.Windows.Forms.Form

    Private Sub BT_EQUIPMENT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EQUIPMENT.Click
        ' Scratch text reused for three grid columns in turn: FAN_TYPE, then Qty, then
        ' Qty_StandBy.
        Dim FAN_TYPE As String
        ' Any runtime error skips all remaining steps and jumps to EventExit. An Excel instance
        ' opened before the error is not closed there.
        On Error GoTo EventExit

        ' Answering No returns before the arrays are re-dimensioned, so data from an earlier run
        ' stays in place.
        If MsgBox("장비일람표를 출력하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim MyRecordset As OleDbDataReader
        Dim I As Integer, J As Integer


        Dim In_FILE As String, TempFile As String

        '기준정보
        Dim CMD As OleDbCommand
        ' PrjNo_tmp gathers one "?" placeholder per grid row; strWhere wraps it into the IN list
        ' shared by both queries.
        Dim strSQL As String = "", strWhere As String = "", PrjNo_tmp As String = ""
        '2015.09.10 전처리, 후처리 데이터 출력
        ReDim PROJECT(DataGridViewEQUIP.RowCount - 1)
        ReDim BASIC_DATA(DataGridViewEQUIP.RowCount - 1)
        ReDim RESULT_DATA(DataGridViewEQUIP.RowCount - 1)

        For J = 0 To DataGridViewEQUIP.RowCount - 1
            ' Each Grid_Data call reads the named column of grid row J into the target given as
            ' its first argument.
            Grid_Data(PROJECT(J).PrjNo, DataGridViewEQUIP, "PrjNo", J)
            If PrjNo_tmp <> "" Then
                PrjNo_tmp = PrjNo_tmp & ", "
            End If
            ' Only a placeholder is added here; the PrjNo values are bound later as parameters in
            ' the same row order. Three grid rows build "?, ?, ?".
            PrjNo_tmp = PrjNo_tmp & "?"

            Grid_Data(PROJECT(J).Customer_Disp, DataGridViewEQUIP, "Customer_DISP", J)
            Grid_Data(PROJECT(J).EquipNo, DataGridViewEQUIP, "EquipNo", J)
            Grid_Data(PROJECT(J).EquipName, DataGridViewEQUIP, "EquipName", J)
            Grid_Data(PROJECT(J).Location, DataGridViewEQUIP, "Location", J)
            Grid_Data(PROJECT(J).SiteName, DataGridViewEQUIP, "SiteName", J)
            Grid_Data(PROJECT(J).Remark, DataGridViewEQUIP, "Remark", J)
            Grid_Data(FAN_TYPE, DataGridViewEQUIP, "FAN_TYPE", J)

            ' Any value whose Val is 1 or less, including blank text (Val gives 0), becomes 1, so
            ' the index into FAN_TYPE_STR is at least 0. A cell "3" reads FAN_TYPE_STR(2), and a
            ' blank cell reads FAN_TYPE_STR(0).
            If Val(FAN_TYPE) <= 1 Then FAN_TYPE = 1
            PROJECT(J).FAN_TYPE = FAN_TYPE_STR(Val(FAN_TYPE) - 1)

            Grid_Data(FAN_TYPE, DataGridViewEQUIP, "Qty", J)
            ' A quantity of zero or below is blanked, and Val("") is 0, so such rows end with Qty
            ' 0.
            If Val(FAN_TYPE) <= 0 Then FAN_TYPE = ""
            PROJECT(J).Qty = Val(FAN_TYPE)

            Grid_Data(FAN_TYPE, DataGridViewEQUIP, "Qty_StandBy", J)
            ' The standby count has no lower bound here; a blank cell gives 0.
            PROJECT(J).Qty_StandBy = Val(FAN_TYPE)

        Next J
        ' Both queries reuse this same clause; each row read is paired with its grid row by PrjNo.
        strWhere = "PrjNo in (" & PrjNo_tmp.ToString & ") " & WHERE_ADD_USER_ID() & " order by PrjNo "

        strSQL = "SELECT * FROM _BasicInfo where " & strWhere
        ' The query text already holds the user clause from WHERE_ADD_USER_ID, so only the PrjNo
        ' values are passed as parameters.
        CMD = New OleDbCommand(strSQL, PROJECT_CNN)
        ' OleDb binds "?" parameters by position, not by name. This loop must therefore add them
        ' in the same row order that built PrjNo_tmp, one per placeholder.
        For J = 0 To DataGridViewEQUIP.RowCount - 1
            CMD.Parameters.AddWithValue("?", PROJECT(J).PrjNo)
        Next J
        MyRecordset = CMD.ExecuteReader()
        I = 0

        Do While MyRecordset.Read = True
            ' Records arrive ordered by PrjNo rather than in grid order, so the slot is looked up
            ' instead of counted. A PrjNo that matches no grid row gives -1 and is skipped. When
            ' two grid rows share a PrjNo, only the first of them receives the data.
            I = FIND_PRJ_INDEX(MyRecordset("PrjNo").ToString)
            If I < 0 Then Continue Do

            ' Each DATA_READ_DB call copies the named column of the current record into the given
            ' BASIC_DATA field.
            DATA_READ_DB(MyRecordset, "Location", BASIC_DATA(I).Location)
            DATA_READ_DB(MyRecordset, "Capacity", BASIC_DATA(I).Capacity)
            DATA_READ_DB(MyRecordset, "Temperature", BASIC_DATA(I).Temperature)
            DATA_READ_DB(MyRecordset, "TempCheck", BASIC_DATA(I).TempCheck)
            DATA_READ_DB(MyRecordset, "PressureDish", BASIC_DATA(I).PressureDish)
            DATA_READ_DB(MyRecordset, "PressureSuct", BASIC_DATA(I).PressureSuct)
            DATA_READ_DB(MyRecordset, "ExitDirection", BASIC_DATA(I).ExitDirection)
            DATA_READ_DB(MyRecordset, "ExitDirectionFig", BASIC_DATA(I).ExitDirectionFig)
            DATA_READ_DB(MyRecordset, "MotorPosition", BASIC_DATA(I).MotorPosition)
            DATA_READ_DB(MyRecordset, "제작방식", BASIC_DATA(I).제작방식)
            DATA_READ_DB(MyRecordset, "제작옵션", BASIC_DATA(I).제작옵션)
            DATA_READ_DB(MyRecordset, "FanType", BASIC_DATA(I).FanType)
            DATA_READ_DB(MyRecordset, "FanTypeDetail", BASIC_DATA(I).FanTypeDetail)
            DATA_READ_DB(MyRecordset, "FanTypeImage", BASIC_DATA(I).FanTypeImage)
            DATA_READ_DB(MyRecordset, "VanePressureRevision", BASIC_DATA(I).VanePressureRevision)
            DATA_READ_DB(MyRecordset, "ModelInfo", BASIC_DATA(I).ModelInfo)
            DATA_READ_DB(MyRecordset, "ResultInfo", BASIC_DATA(I).ResultInfo)
            DATA_READ_DB(MyRecordset, "tbCapacityH", BASIC_DATA(I).tbCapacityH)
            DATA_READ_DB(MyRecordset, "tbCapacityM", BASIC_DATA(I).tbCapacityM)
            DATA_READ_DB(MyRecordset, "cboCMH", BASIC_DATA(I).cboCMH)
            DATA_READ_DB(MyRecordset, "tbPressDish", BASIC_DATA(I).tbPressDish)
            DATA_READ_DB(MyRecordset, "cbommAq", BASIC_DATA(I).cbommAq)
            DATA_READ_DB(MyRecordset, "IGValue", BASIC_DATA(I).IGValue)


            DATA_READ_DB(MyRecordset, "Paint", BASIC_DATA(I).Paint)
            DATA_READ_DB(MyRecordset, "Paint_1", BASIC_DATA(I).Paint_1)
            DATA_READ_DB(MyRecordset, "NONE_AMCA", BASIC_DATA(I).NONE_AMCA)
            DATA_READ_DB(MyRecordset, "PLENUM_QTY", BASIC_DATA(I).PLENUM_QTY)
            I = I + 1
        Loop
        ' The reader is closed before the second ExecuteReader runs on the same PROJECT_CNN
        ' connection.
        MyRecordset.Close()

        '후처리
        strSQL = "SELECT * FROM _ResultInfo where " & strWhere
        ' A fresh command starts with no parameters, so the same positional list is rebuilt for
        ' the _ResultInfo query.
        CMD = New OleDbCommand(strSQL, PROJECT_CNN)
        For J = 0 To DataGridViewEQUIP.RowCount - 1
            CMD.Parameters.AddWithValue("?", PROJECT(J).PrjNo)
        Next J
        MyRecordset = CMD.ExecuteReader()
        I = 0

        Do While MyRecordset.Read = True
            ' Placement uses the same lookup as the first query. A grid row without a _ResultInfo
            ' record keeps an untouched RESULT_DATA entry, and its cells later print that entry's
            ' default values.
            I = FIND_PRJ_INDEX(MyRecordset("PrjNo").ToString)
            If I < 0 Then Continue Do

            DATA_READ_DB(MyRecordset, "Model", RESULT_DATA(I).Model)
            DATA_READ_DB(MyRecordset, "풍량", RESULT_DATA(I).풍량)
            DATA_READ_DB(MyRecordset, "정압", RESULT_DATA(I).정압)
            DATA_READ_DB(MyRecordset, "전압효율", RESULT_DATA(I).전압효율)
            DATA_READ_DB(MyRecordset, "축동력", RESULT_DATA(I).축동력)
            DATA_READ_DB(MyRecordset, "회전수", RESULT_DATA(I).회전수)
            DATA_READ_DB(MyRecordset, "회전수1", RESULT_DATA(I).회전수1)
            DATA_READ_DB(MyRecordset, "PowerTransOption", RESULT_DATA(I).PowerTransOption)
            DATA_READ_DB(MyRecordset, "출구유속", RESULT_DATA(I).출구유속)
            DATA_READ_DB(MyRecordset, "한계회전수", RESULT_DATA(I).한계회전수)
            DATA_READ_DB(MyRecordset, "소음", RESULT_DATA(I).소음)
            DATA_READ_DB(MyRecordset, "소음보정", RESULT_DATA(I).소음보정)

            DATA_READ_DB(MyRecordset, "Vane", RESULT_DATA(I).Vane)
            DATA_READ_DB(MyRecordset, "TestTube", RESULT_DATA(I).TestTube)
            DATA_READ_DB(MyRecordset, "흡입구경", RESULT_DATA(I).흡입구경)
            DATA_READ_DB(MyRecordset, "흡입구단면적", RESULT_DATA(I).흡입구단면적)
            DATA_READ_DB(MyRecordset, "흡입구속도", RESULT_DATA(I).흡입구속도)
            DATA_READ_DB(MyRecordset, "출구치수", RESULT_DATA(I).출구치수)
            DATA_READ_DB(MyRecordset, "출구단면적", RESULT_DATA(I).출구단면적)
            DATA_READ_DB(MyRecordset, "출구속도", RESULT_DATA(I).출구속도)
            DATA_READ_DB(MyRecordset, "사용한계회전수", RESULT_DATA(I).사용한계회전수)
            DATA_READ_DB(MyRecordset, "MotorHP", RESULT_DATA(I).MotorHP)
            DATA_READ_DB(MyRecordset, "MotorP", RESULT_DATA(I).MotorP)
            DATA_READ_DB(MyRecordset, "Cycle", RESULT_DATA(I).Cycle)
            DATA_READ_DB(MyRecordset, "Phase", RESULT_DATA(I).Phase)
            DATA_READ_DB(MyRecordset, "Voltage", RESULT_DATA(I).Voltage)
            DATA_READ_DB(MyRecordset, "DriverDataType1", RESULT_DATA(I).DriverDataType1)
            DATA_READ_DB(MyRecordset, "DriverDataType2", RESULT_DATA(I).DriverDataType2)
            DATA_READ_DB(MyRecordset, "DriverDataType3", RESULT_DATA(I).DriverDataType3)
            DATA_READ_DB(MyRecordset, "Insulation", RESULT_DATA(I).Insulation)
            DATA_READ_DB(MyRecordset, "TempRise", RESULT_DATA(I).TempRise)
            DATA_READ_DB(MyRecordset, "모터효율", RESULT_DATA(I).모터효율)
            DATA_READ_DB(MyRecordset, "모터제조업체", RESULT_DATA(I).모터제조업체)
            DATA_READ_DB(MyRecordset, "Casing", RESULT_DATA(I).Casing)
            DATA_READ_DB(MyRecordset, "Impeller", RESULT_DATA(I).Impeller)
            DATA_READ_DB(MyRecordset, "Boss", RESULT_DATA(I).Boss)
            DATA_READ_DB(MyRecordset, "Housing", RESULT_DATA(I).Housing)
            DATA_READ_DB(MyRecordset, "Shaft", RESULT_DATA(I).Shaft)
            DATA_READ_DB(MyRecordset, "BasePlate", RESULT_DATA(I).BasePlate)
            DATA_READ_DB(MyRecordset, "ExpansionJointMat", RESULT_DATA(I).ExpansionJointMat)
            DATA_READ_DB(MyRecordset, "IsolatorBase", RESULT_DATA(I).IsolatorBase)
            DATA_READ_DB(MyRecordset, "LubricationType", RESULT_DATA(I).LubricationType)
            DATA_READ_DB(MyRecordset, "LubricationCooling", RESULT_DATA(I).LubricationCooling)
            DATA_READ_DB(MyRecordset, "Fan", RESULT_DATA(I).Fan)
            DATA_READ_DB(MyRecordset, "Driver", RESULT_DATA(I).Driver)
            DATA_READ_DB(MyRecordset, "DamperIn", RESULT_DATA(I).DamperIn)
            DATA_READ_DB(MyRecordset, "DamperTypeIn", RESULT_DATA(I).DamperTypeIn)

            DATA_READ_DB(MyRecordset, "DamperOut", RESULT_DATA(I).DamperOut)
            DATA_READ_DB(MyRecordset, "DamperTypeOut", RESULT_DATA(I).DamperTypeOut)
            DATA_READ_DB(MyRecordset, "Base", RESULT_DATA(I).Base)

            DATA_READ_DB(MyRecordset, "IsolatorType", RESULT_DATA(I).IsolatorType)
            DATA_READ_DB(MyRecordset, "PowerTrans", RESULT_DATA(I).PowerTrans)
            DATA_READ_DB(MyRecordset, "SuctionFilter", RESULT_DATA(I).SuctionFilter)

            DATA_READ_DB(MyRecordset, "Silencer", RESULT_DATA(I).Silencer)
            DATA_READ_DB(MyRecordset, "ShaftSeal", RESULT_DATA(I).ShaftSeal)
            DATA_READ_DB(MyRecordset, "Canvas", RESULT_DATA(I).Canvas)
            DATA_READ_DB(MyRecordset, "cboOption", RESULT_DATA(I).cboOption)

            DATA_READ_DB(MyRecordset, "CasingSplit", RESULT_DATA(I).CasingSplit)
            DATA_READ_DB(MyRecordset, "ExpansionJoint", RESULT_DATA(I).ExpansionJoint)
            DATA_READ_DB(MyRecordset, "ModelName", RESULT_DATA(I).ModelName)


            DATA_READ_DB(MyRecordset, "풍량입력", RESULT_DATA(I).풍량입력)
            DATA_READ_DB(MyRecordset, "풍량사양점", RESULT_DATA(I).풍량사양점)
            ' Gives 정압입력 three slots (indices 0 to 2) before the three columns 정압입력0..2 are read
            ' into them.
            ReDim RESULT_DATA(I).정압입력(2)
            DATA_READ_DB(MyRecordset, "정압입력0", RESULT_DATA(I).정압입력(0))
            DATA_READ_DB(MyRecordset, "정압입력1", RESULT_DATA(I).정압입력(1))
            DATA_READ_DB(MyRecordset, "정압입력2", RESULT_DATA(I).정압입력(2))


            DATA_READ_DB(MyRecordset, "정압변환", RESULT_DATA(I).정압변환)
            DATA_READ_DB(MyRecordset, "정압효율", RESULT_DATA(I).정압효율)
            DATA_READ_DB(MyRecordset, "전압", RESULT_DATA(I).전압)
            DATA_READ_DB(MyRecordset, "공기동력", RESULT_DATA(I).공기동력)
            DATA_READ_DB(MyRecordset, "축동력MAX", RESULT_DATA(I).축동력MAX)


            DATA_READ_DB(MyRecordset, "출구X", RESULT_DATA(I).출구X)
            DATA_READ_DB(MyRecordset, "출구Y", RESULT_DATA(I).출구Y)
            DATA_READ_DB(MyRecordset, "날개경", RESULT_DATA(I).날개경)
            DATA_READ_DB(MyRecordset, "Voltage2", RESULT_DATA(I).Voltage2)
            DATA_READ_DB(MyRecordset, "BearingSupport", RESULT_DATA(I).BearingSupport)
            DATA_READ_DB(MyRecordset, "Amphere", RESULT_DATA(I).Amphere)
            DATA_READ_DB(MyRecordset, "Amphere220", RESULT_DATA(I).Amphere220)
            DATA_READ_DB(MyRecordset, "Amphere380", RESULT_DATA(I).Amphere380)
            DATA_READ_DB(MyRecordset, "Amphere440", RESULT_DATA(I).Amphere440)
            DATA_READ_DB(MyRecordset, "SpGravty", RESULT_DATA(I).SpGravty)
            DATA_READ_DB(MyRecordset, "MotorRPM", RESULT_DATA(I).MotorRPM)
            DATA_READ_DB(MyRecordset, "Motor효율", RESULT_DATA(I).Motor효율)
            DATA_READ_DB(MyRecordset, "Motor역률", RESULT_DATA(I).Motor역률)
            DATA_READ_DB(MyRecordset, "Motor풀리최소직경", RESULT_DATA(I).Motor풀리최소직경)
            DATA_READ_DB(MyRecordset, "MotorKW", RESULT_DATA(I).MotorKW)

            DATA_READ_DB(MyRecordset, "Confirm", RESULT_DATA(I).Confirm)
            DATA_READ_DB(MyRecordset, "Non_NameValue", RESULT_DATA(I).Non_NameValue)
            DATA_READ_DB(MyRecordset, "cbo_Maker", RESULT_DATA(I).cbo_Maker)
            DATA_READ_DB(MyRecordset, "cbo_Model", RESULT_DATA(I).cbo_Model)
            DATA_READ_DB(MyRecordset, "cbo_Delta1", RESULT_DATA(I).cbo_Delta1)
            DATA_READ_DB(MyRecordset, "cbo_delta2", RESULT_DATA(I).cbo_delta2)
            DATA_READ_DB(MyRecordset, "GD", RESULT_DATA(I).GD)
            DATA_READ_DB(MyRecordset, "회전수수정", RESULT_DATA(I).회전수수정)
            DATA_READ_DB(MyRecordset, "한계회전수수정", RESULT_DATA(I).한계회전수수정)
            DATA_READ_DB(MyRecordset, "cboTrans", RESULT_DATA(I).cboTrans)
            DATA_READ_DB(MyRecordset, "cbWheelType", RESULT_DATA(I).cbWheelType)
            DATA_READ_DB(MyRecordset, "cbDirect", RESULT_DATA(I).cbDirect)
            DATA_READ_DB(MyRecordset, "Fan_DType", RESULT_DATA(I).Fan_DType)
            DATA_READ_DB(MyRecordset, "Test_Tube", RESULT_DATA(I).Test_Tube)
            DATA_READ_DB(MyRecordset, "cboBearing1", RESULT_DATA(I).cboBearing1)
            DATA_READ_DB(MyRecordset, "cboBearing2", RESULT_DATA(I).cboBearing2)
            DATA_READ_DB(MyRecordset, "cboBearing3", RESULT_DATA(I).cboBearing3)
            DATA_READ_DB(MyRecordset, "cboBearing4", RESULT_DATA(I).cboBearing4)

            DATA_READ_DB(MyRecordset, "tbDIASuct", RESULT_DATA(I).tbDIASuct)
            DATA_READ_DB(MyRecordset, "tbAreaSuct", RESULT_DATA(I).tbAreaSuct)
            DATA_READ_DB(MyRecordset, "tbSpeedSuct", RESULT_DATA(I).tbSpeedSuct)

            DATA_READ_DB(MyRecordset, "tbDimDish", RESULT_DATA(I).tbDimDish)
            DATA_READ_DB(MyRecordset, "tbAreaDish", RESULT_DATA(I).tbAreaDish)
            DATA_READ_DB(MyRecordset, "tbSpeedArea", RESULT_DATA(I).tbSpeedArea)

            DATA_READ_DB(MyRecordset, "tbFanWeight", RESULT_DATA(I).tbFanWeight)
            DATA_READ_DB(MyRecordset, "tbDrvWeight", RESULT_DATA(I).tbDrvWeight)
            DATA_READ_DB(MyRecordset, "tbTotalWeight", RESULT_DATA(I).tbTotalWeight)
            DATA_READ_DB(MyRecordset, "tbDinamicWeight", RESULT_DATA(I).tbDinamicWeight)

            DATA_READ_DB(MyRecordset, "cbUnitPrint", RESULT_DATA(I).cbUnitPrint)

            DATA_READ_DB(MyRecordset, "Direct", RESULT_DATA(I).Direct)

            DATA_READ_DB(MyRecordset, "cbo공기", RESULT_DATA(I).cbo공기)
            DATA_READ_DB(MyRecordset, "공기압력", RESULT_DATA(I).공기압력)

            I = I + 1
        Loop
        MyRecordset.Close()
        '장비일람표 파일 및 경로 설정'


        TempFile = App_Path & "" '장비일람표 출력
        ' The template is read from the application folder and is never written to; all edits go
        ' to the copy.
        In_FILE = App_Path & "\EqupmentFan.xls"
        ' The output goes into a folder named for the current date, under a file name stamped to
        ' the second. Two runs within the same second would therefore target the same file name.
        TempFile = App_Path & "\DOC\EQUIPMENT\" & Now.ToString("yyyyMMdd") & "\" & Now.ToString("yyyyMMddHHmmss") & ".xls"

        '양식 EXCEL을 출력 폴더로 COPY
        FileIO.FileSystem.CreateDirectory((App_Path & "\DOC\EQUIPMENT"))
        ' FileSystem.CopyFile without an overwrite flag throws if the target already exists; the
        ' error handler then reports it.
        FileIO.FileSystem.CopyFile(In_FILE, TempFile)
        ExcelApp = START_EXCELL()
        ' Turning alerts off stops Excel from raising its own prompts during the edits.
        ExcelApp.DisplayAlerts = False
        ExcelApp.Workbooks.Open(TempFile)
        xlBook = ExcelApp.Workbooks
        ' Cells are written to whichever sheet is active once the copied workbook opens.
        mysheet = ExcelApp.ActiveSheet

        J = 6


        For I = 0 To DataGridViewEQUIP.RowCount - 1

            EXCELL_CELL_EDIT("A", J, PROJECT(I).EquipNo, ExcelApp, mysheet)
            ' Column B holds the operating plus standby count: Qty 2 and Qty_StandBy 1 print 3.
            EXCELL_CELL_EDIT("B", J, PROJECT(I).Qty + Val(PROJECT(I).Qty_StandBy), ExcelApp, mysheet)
            EXCELL_CELL_EDIT("C", J, PROJECT(I).EquipName, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("D", J, PROJECT(I).FAN_TYPE, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("E", J, PROJECT(I).Location, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("F", J, RESULT_DATA(I).풍량, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", J, RESULT_DATA(I).정압, ExcelApp, mysheet)
            ' Columns F through K come from RESULT_DATA at the same index I, which stays aligned
            ' with PROJECT because both were filled by grid row position.
            EXCELL_CELL_EDIT("H", J, RESULT_DATA(I).ModelName, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("I", J, RESULT_DATA(I).MotorKW, ExcelApp, mysheet)
            ' Column J joins MotorP, Voltage and Cycle with hyphens, so values 3, 380 and 60 print
            ' "3-380-60".
            EXCELL_CELL_EDIT("J", J, RESULT_DATA(I).MotorP & "-" & RESULT_DATA(I).Voltage & "-" & RESULT_DATA(I).Cycle, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", J, RESULT_DATA(I).IsolatorType, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", J, PROJECT(I).Remark, ExcelApp, mysheet)

            J = J + 1
        Next I

        ' The workbook is left open and shown to the user; nothing here saves or closes it.
        ExcelApp.visible = True

' EventExit is reached after normal completion too; Err.Number is then 0 and no message box
' appears.
EventExit:
        Me.Cursor = Cursors.Default
        ' MyRecordset is still Nothing if an error occurs before the first ExecuteReader, so it is
        ' checked before IsClosed.
        If Not MyRecordset Is Nothing AndAlso Not MyRecordset.IsClosed Then MyRecordset.Close()
        If Err.Number <> 0 Then
            Call MsgBox("[에러번호]:[" & CStr(Err.Number) & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Scans PROJECT from index 0 and returns the first position whose PrjNo equals the argument,
    ''' or -1 when none does. Appending "" turns a Nothing PrjNo into an empty string so the
    ''' comparison does not fail. The scan length follows the array filled by BT_EQUIPMENT_Click, so
    ''' that array must be populated before any lookup.
    ''' </summary>
    Private Function FIND_PRJ_INDEX(ByVal PrjNo As String) As Integer
        Dim K As Integer
        For K = 0 To PROJECT.Length - 1
            If (PROJECT(K).PrjNo & "") = PrjNo Then Return K
        Next K
        Return -1
    End Function
End Class
End Namespace
