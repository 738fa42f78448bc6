' Edits the standard fan curves of one fan type and model. The chosen model's CURVE points are
' copied into the CURVE_TEMP work table under this window's key, then shown and edited in
' CurveDataGrid and drawn. Data_Make turns the grid rows, or the support points when CURVE_FIRST
' is False, into the sorted SplineData points and plot maxima that DrawGraph_ALL, 서치작성 and
' CMM_CHECK read; each of them calls it first. 서치작성 samples the curve into SEARCH_TEMP, and adding
' or saving then backs up the model's CURVE and SEARCH rows, replaces them from the two work
' tables and writes 정보목록 and History_Update. The work rows are keyed by Temp_Seq_No and deleted
' when the window is disposed.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports SkylList.ListCtl
Imports System.Data.SqlClient
Namespace ObnoNia
Partial Public Class frm_DB_표준커브관리
    Inherits System.Windows.Forms.Form

#Region "표준 데이터 추가"
    ''' <summary>
    ''' Adds the edited curve as a new model of the chosen fan type, numbered one past the highest
    ''' NO in FANNO, writes its CURVE, SEARCH, 정보목록 and History_Update rows, and selects it in the
    ''' list.
    ''' </summary>
    Private Sub BT_MODEL_ADD_Click(sender As System.Object, e As System.EventArgs) Handles BT_MODEL_ADD.Click
        ' Any runtime error jumps to ERR_ and skips the remaining statements; no transaction is
        ' used, so statements already run against the database stay done.
        On Error GoTo ERR_

        ' CMM_CHECK runs Data_Make with CURVE_FIRST set, so from here on MAX_PT and SplineData
        ' reflect the grid.
        If CMM_CHECK() = False Then Exit Sub
        Dim i As Integer, MODELNAME As String, NewNUM As Integer, CMD_1 As Object
        ' MODELNAME, e.g. "A, B, #12", gets " 각도 = 15" appended when the angle box tbBOX16 is
        ' non-zero; it labels the backup rows, while the history note below rebuilds it without
        ' the angle.
        MODELNAME = cboFan.Text + ", " + cboFanDetail.Text + ", " + "#" + TB_MODEL_NO.Text
        If Val(tbBOX16.Text) <> 0 Then MODELNAME = MODELNAME + " 각도 = " + tbBOX16.Text

        ' The numeric grid rows are stored under Temp_Seq_No(0) so the CURVE insert below can copy
        ' them by that key.
        DataGrid_SAVE("CURVE_TEMP", CurveDataGrid, 0)

        ' Trace: FANNO {1, 2, 5} moves NewNUM 1 → 2 → 3 → 6. With no models FANNO is {0}, so
        ' NewNUM stays 1.
        NewNUM = 1
        For i = 0 To FANNO.GetUpperBound(0)
            If NewNUM <= FANNO(i) Then NewNUM = FANNO(i) + 1
        Next

        서치작성(True) '이력을 남긴후 해당되는 팬의 서치를 다시 작성해 준다.

        '서치백업...................
        Sql = "INSERT INTO [백업테이블] ( [백업내용], [날짜], [테이블명], [컴퓨터명], [비고], [필드01], [필드02], [필드03], [필드04], [필드05] )"
        ' 서치작성(True) has just refilled SEARCH_TEMP from the curve. This statement backs up any
        ' CURVE rows already stored under the new number into 백업테이블, one row per point, before
        ' they are replaced. 필드01 and 필드02 hold the type and number as text, and 필드03 to 필드05 hold
        ' the point values. The two ? are filled in order: MODELNAME, then NonName.Text.
        Sql = Sql & " SELECT ?, "
        Sql = Sql & " '" & Format(Now, "yyyyMMdd") & "', "
        Sql = Sql & " 'CURVE', "
        Sql = Sql & " '" & System.Net.Dns.GetHostName & "', "
        Sql = Sql & " ?, "
        Sql = Sql & " 'FanType " & FanDNo(cboFanDetail.SelectedIndex) & "', "
        Sql = Sql & " 'FanModel " & NewNUM & "', "

        Sql = Sql & " 풍량, 정압, 축동력 FROM CURVE "
        Sql = Sql & " WHERE(([FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & ") And ([MODEL] = " & NewNUM & ")) order by 풍량 "
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", MODELNAME)
        CMD_1.Parameters.AddWithValue("?", NonName.Text)
        CMD_1.ExecuteNonQuery()

        '서치에 데이타 입력한다
        Sql = "INSERT INTO 백업테이블 ( 백업내용, 날짜, 테이블명, 컴퓨터명, 비고, 필드01, 필드02, 필드03, 필드04, 필드05 )"
        ' Same backup for the SEARCH rows, tagged 'SEARCH'.
        Sql = Sql & " SELECT ?, "
        Sql = Sql & " '" & Format(Now, "yyyyMMdd") & "', "
        Sql = Sql & " 'SEARCH', "
        Sql = Sql & " '" & System.Net.Dns.GetHostName & "', "
        Sql = Sql & " ?, "
        Sql = Sql & " 'FanType " & FanDNo(cboFanDetail.SelectedIndex) & "', "
        Sql = Sql & " 'FanModel " & NewNUM & "', "

        Sql = Sql & "  풍량, 정압, 축동력 FROM SEARCH "
        Sql = Sql & " WHERE(([FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & ") And ([MODEL] = " & NewNUM & ")) order by 풍량 "
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", MODELNAME)
        CMD_1.Parameters.AddWithValue("?", NonName.Text)
        CMD_1.ExecuteNonQuery()

        ' Delete-then-insert makes the SEARCH rows of this type and number exactly the SEARCH_TEMP
        ' rows of this window, even if the number held rows before.
        Sql = " DELETE FROM SEARCH "
        Sql = Sql & " WHERE(([FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & ") And ([MODEL] = " & NewNUM & "))"
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.ExecuteNonQuery()

        Sql = "INSERT INTO SEARCH ( FANTYPE, MODEL,  풍량, 정압, 축동력 )"
        Sql = Sql & " SELECT " & FanDNo(cboFanDetail.SelectedIndex) & ", " & NewNUM & ",  풍량, 정압, 축동력  FROM SEARCH_TEMP "
        Sql = Sql & " WHERE (([Non_Name]= ? )) order by 풍량 "
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", Temp_Seq_No(0))
        CMD_1.ExecuteNonQuery()

        '출력테이블에서도 삭제,추가한다.
        Sql = " DELETE FROM CURVE "
        ' Same replacement for CURVE, copied from the CURVE_TEMP rows that DataGrid_SAVE wrote.
        Sql = Sql & " WHERE(([FANTYPE] = " & FanDNo(cboFanDetail.SelectedIndex) & ") And ([MODEL] = " & NewNUM & "))"
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.ExecuteNonQuery()

        Sql = "INSERT INTO CURVE ( FANTYPE, MODEL,  풍량, 정압, 축동력  )"
        Sql = Sql & " SELECT " & FanDNo(cboFanDetail.SelectedIndex) & ", " & NewNUM & ",  풍량, 정압, 축동력 FROM CURVE_TEMP "
        Sql = Sql & " WHERE (([Non_Name]= ? )) order by 풍량 "
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", Temp_Seq_No(0))
        CMD_1.ExecuteNonQuery()

        '이력파일을 업데이트한다
        Sql = "INSERT INTO History_Update ( 이력명칭, 날짜, 테이블명, 비고, 컴퓨터명 ) Values "
        ' By parameter position, NonName.Text goes into 이력명칭 and "표준 " plus the name without the
        ' angle goes into 비고.
        MODELNAME = cboFan.Text + ", " + cboFanDetail.Text + ", " + "#" + TB_MODEL_NO.Text
        Sql = Sql & "( ?, '" & Format(Now, "yyyyMMdd") & "', 'CURVE', ?, '" & System.Net.Dns.GetHostName & "' )"
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", NonName.Text)
        CMD_1.Parameters.AddWithValue("?", "표준 " & MODELNAME)
        CMD_1.ExecuteNonQuery()


        ' The fan type, NO (NewNUM) and 사용유무 are written into the SQL text; the other 18 values
        ' are ? parameters. OleDb binds these by position, so the AddWithValue order below must
        ' follow the column list.
        Sql = "INSERT INTO [정보목록] ( "
        Sql = Sql & " [FanType], [Model], [NO], [날개깃수], [날개중량], [팬중량], [방진갯수], [SEARCHRPM], [TEST_TUBE], [날개경], [DIA], [X], [Y], [안전율], [출구유속], [GD2], [검색시작풍량], [검색종료풍량], [날개각도], [FanName], [사용유무] )"
        Sql = Sql & " Values ("

        Sql = Sql & FanDNo(cboFanDetail.SelectedIndex) & ", "
        Sql = Sql & "?, "                       'MODEL
        Sql = Sql & NewNUM & ", "                     'NO

        Sql = Sql & "?, "       '날개깃수
        Sql = Sql & "?, "       '날개중량
        Sql = Sql & "?, "       '팬중량
        Sql = Sql & "?, "       '방진갯수
        Sql = Sql & "?, "       'SEARCHRPM
        Sql = Sql & "?, "       'TEST_TUBE
        Sql = Sql & "?, "       '날개경-D2
        Sql = Sql & "?, "       'DIA
        Sql = Sql & "?, "       'X
        Sql = Sql & "?, "       'Y
        Sql = Sql & "?, "       '안전율
        Sql = Sql & "?, "       '출구유속
        Sql = Sql & "?, "       'GD2
        Sql = Sql & "?, "       '검색시작풍량
        Sql = Sql & "?, "       '검색종료풍량
        Sql = Sql & "?, "       '날개각도
        Sql = Sql & "?, " '팬-Detail
        ' cbUse is stored as 1 or 0 in 사용유무.
        Sql += IIf(cbUse.Checked = True, 1, 0) & " ) "

        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", TB_MODEL_NO.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX01.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX02.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX03.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX04.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX05.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX06.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX07.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX08.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX09.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX10.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX11.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX12.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX13.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX14.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX15.Text)
        CMD_1.Parameters.AddWithValue("?", tbBOX16.Text)
        CMD_1.Parameters.AddWithValue("?", cboFan.Text & "-" & cboFanDetail.Text)
        NewNUM = CMD_1.ExecuteNonQuery()

        ' The list is reloaded ordered by NO, so the new model, having the highest NO, is the last
        ' row; that row is selected and drawn.
        FAN_DATA_DISPLAY()
        DataGridView.CurrentRow.Selected = False
        DataGridView.Rows(DataGridView.RowCount - 1).Selected = True
        Draw_Data()
        Grid_Set_Data(TB_MODEL_NO.Text, DataGridView, "Model", -1)
        Grid_Set_Data(tbBOX01, DataGridView, "날개깃수", -1)
        Grid_Set_Data(tbBOX02, DataGridView, "날개중량", -1)
        Grid_Set_Data(tbBOX03, DataGridView, "팬중량", -1)
        Grid_Set_Data(tbBOX04, DataGridView, "방진갯수", -1)
        Grid_Set_Data(tbBOX05, DataGridView, "SEARCHRPM", -1)
        Grid_Set_Data(tbBOX06, DataGridView, "TEST_TUBE", -1)
        Grid_Set_Data(tbBOX07, DataGridView, "날개경", -1)
        Grid_Set_Data(tbBOX08, DataGridView, "DIA", -1)
        Grid_Set_Data(tbBOX09, DataGridView, "X", -1)
        Grid_Set_Data(tbBOX10, DataGridView, "Y", -1)
        Grid_Set_Data(tbBOX11, DataGridView, "안전율", -1)
        Grid_Set_Data(tbBOX12, DataGridView, "출구유속", -1)
        Grid_Set_Data(tbBOX13, DataGridView, "GD2", -1)
        Grid_Set_Data(tbBOX14, DataGridView, "검색시작풍량", -1)
        Grid_Set_Data(tbBOX15, DataGridView, "검색종료풍량", -1)
        Grid_Set_Data(tbBOX16, DataGridView, "날개각도", -1)
        Grid_Set_Data(cbUse, DataGridView, "사용유무", -1)
        MsgBox("표준 자료가 추가등록되었습니다.")

' A successful run also falls through to ERR_; Err.Number is 0 then, so only failures show a
' message.
ERR_:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub


    ''' <summary>
    ''' Builds SplineData, MAX_PT and the MAX풍량, MAX정압, MAX축동력 and MIN축동력 scale values. It reads the
    ''' grid when CURVE_FIRST is True and otherwise reads _SupportPoints.
    ''' </summary>
    Public Sub Data_Make()
        On Error GoTo ERR_
        Dim I As Integer, j As Integer, Temp1 As Double, Temp2 As Double, Temp3 As Double, Temp5 As Double
        Dim MMAQ() As Double, SQ() As Double, CH As Double
        With CurveDataGrid

            If CURVE_FIRST = True Then
                ' MIN축동력 starts at 1000, so the first point's power replaces it whenever that
                ' power is at most 1000.
                MAX풍량 = 0 : MAX정압 = 0 : MAX축동력 = 0 : MIN축동력 = 1000
                ReDim SplineData(.RowCount - 2)
                ' Reading stops at the first row with a blank or non-numeric cell, so MAX_PT is
                ' the length of the leading run of complete rows. For example, rows 100/80/5,
                ' 200/70/6 and then a blank row give MAX_PT = 2.
                For I = 0 To .RowCount - 1
                    If (TypeOf .Item(0, I).Value Is DBNull) Or _
                    (TypeOf .Item(1, I).Value Is DBNull) Or _
                    (TypeOf .Item(2, I).Value Is DBNull) Then
                        MAX_PT = I : Exit For
                    ElseIf IsNumeric(.Item(0, I).Value) And IsNumeric(.Item(1, I).Value) And IsNumeric(.Item(2, I).Value) Then
                        SplineData(I).풍량 = .Item(0, I).Value : SplineData(I).정압 = .Item(1, I).Value : SplineData(I).축동력 = .Item(2, I).Value
                        MAX_PT = I + 1
                        If SplineData(I).풍량 >= MAX풍량 Then MAX풍량 = SplineData(I).풍량
                        If SplineData(I).정압 >= MAX정압 Then MAX정압 = SplineData(I).정압
                        If SplineData(I).축동력 >= MAX축동력 Then MAX축동력 = SplineData(I).축동력
                        If SplineData(I).축동력 <= MIN축동력 Then MIN축동력 = SplineData(I).축동력
                    Else
                        MAX_PT = I : Exit For
                    End If
                Next I
                ' Exchange sort by 풍량 ascending over the MAX_PT points, moving 정압 and 축동력 along
                ' with it, so getCurvePt and the plots get the points in airflow order.
                For I = 0 To MAX_PT - 2
                    For j = I + 1 To MAX_PT - 1
                        If SplineData(I).풍량 > SplineData(j).풍량 Then
                            Temp1 = SplineData(I).풍량 : Temp2 = SplineData(I).정압 : Temp3 = SplineData(I).축동력
                            SplineData(I).풍량 = SplineData(j).풍량 : SplineData(I).정압 = SplineData(j).정압 : SplineData(I).축동력 = SplineData(j).축동력
                            SplineData(j).풍량 = Temp1 : SplineData(j).정압 = Temp2 : SplineData(j).축동력 = Temp3
                        End If
                    Next j
                Next I
                For I = 0 To MAX_PT - 1
                    SplineData(I).동압 = CalcDynamicPress(SplineData(I).풍량, Val(tbBOX09.Text), Val(tbBOX10.Text))

                    ' CH divides airflow by the outlet area times 60. The area is a circle of
                    ' diameter X mm (tbBOX09) when Y (tbBOX10) is 0, and otherwise an X by Y mm
                    ' rectangle.
                    If Val(tbBOX10.Text) = 0 Then
                        CH = SplineData(I).풍량 / (0.785 * (Val(tbBOX09.Text) / 1000) ^ 2 * 60)
                    Else
                        CH = SplineData(I).풍량 / (Val(tbBOX09.Text) / 1000 * (Val(tbBOX10.Text) / 1000) * 60)
                    End If
                    ' Worked example: X = 500, Y = 0 and 풍량 = 300 give 0.785·0.25·60 = 11.775, CH
                    ' ≈ 25.48 and 동압 ≈ (25.48/4.0414)² ≈ 39.7; this is the 동압 that is kept.
                    SplineData(I).동압 = (CH / 4.0414) ^ 2

                    SplineData(I).전압 = SplineData(I).정압 + SplineData(I).동압
                    ' Efficiencies are in percent: 풍량 300, 정압 100 and 축동력 10 give
                    ' 300·100/6120/10·100 ≈ 49.0.
                    SplineData(I).전압효율 = SplineData(I).풍량 * SplineData(I).전압 / 6120 / SplineData(I).축동력 * 100
                    SplineData(I).정압효율 = SplineData(I).풍량 * SplineData(I).정압 / 6120 / SplineData(I).축동력 * 100
                Next I
            Else
                ' On the support-point path the points are not sorted, the maxima keep their last
                ' values, and only 정압효율 is computed.
                ReDim SplineData(_SupportPoints.Count - 1)
                MAX_PT = _SupportPoints.Count
                For I = 0 To _SupportPoints.Count - 1
                    SplineData(I).풍량 = _SupportPoints(I).LogicalPT.X
                    ' Index 0 of CB커브선택 means the edited curve is pressure, so LogicalPT.Y is 정압
                    ' and SHAFT_PT.Y is the power; otherwise LogicalPT.Y is the power and
                    ' MMAQ_PT.Y the pressure.
                    If CB커브선택.SelectedIndex = 0 Then
                        SplineData(I).정압 = _SupportPoints(I).LogicalPT.Y
                        SplineData(I).축동력 = _SupportPoints(I).SHAFT_PT.Y
                    Else
                        SplineData(I).정압 = _SupportPoints(I).MMAQ_PT.Y
                        SplineData(I).축동력 = _SupportPoints(I).LogicalPT.Y
                    End If
                    SplineData(I).정압효율 = SplineData(I).풍량 * SplineData(I).정압 / 6120 / SplineData(I).축동력 * 100
                Next I
                For I = 0 To _SupportPoints.Count - 1
                    SplineData(I).풍량 = _SupportPoints(I).LogicalPT.X
                    If CB커브선택.SelectedIndex = 0 Then
                        SplineData(I).정압 = _SupportPoints(I).LogicalPT.Y
                        SplineData(I).축동력 = _SupportPoints(I).SHAFT_PT.Y
                    Else
                        SplineData(I).축동력 = _SupportPoints(I).LogicalPT.Y
                        SplineData(I).정압 = _SupportPoints(I).MMAQ_PT.Y
                    End If
                    SplineData(I).정압효율 = SplineData(I).풍량 * SplineData(I).정압 / 6120 / SplineData(I).축동력 * 100
                Next I
            End If

            If MAX_PT > 0 Then
                ' These are 1-based copies for getCurvePt; index 0 stays 0.
                ReDim MMAQ(0 To MAX_PT), SQ(0 To MAX_PT)
                For I = 0 To MAX_PT - 1
                    MMAQ(I + 1) = SplineData(I).풍량 : SQ(I + 1) = SplineData(I).정압
                Next I
                ' Steps through airflow in 0.1 increments from the first point to the last and
                ' raises MAX정압 to the highest value getCurvePt gives, so a peak between points
                ' still fits the pressure axis. A range of 100 to 400 takes about 3000 calls.
                For Temp5 = MMAQ(1) To MMAQ(MMAQ.GetUpperBound(0)) Step 0.1
                    Temp2 = getCurvePt(Temp5, MMAQ, SQ)
                    If MAX정압 <= Temp2 Then MAX정압 = Temp2
                Next
            End If

        End With

ERR_:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Writes the support points back into CURVE_TEMP under this window's key, then refreshes the
    ''' grid and graph from those rows. CB커브선택_MOD chooses which point member holds 정압 and which
    ''' holds 축동력, as in Data_Make.
    ''' </summary>
    Public Sub 커브적용_(ByVal CB커브선택_MOD)
        On Error GoTo ERR_
        Dim SQL_NoName As String, CMD_1 As OleDbCommand, I As Integer, Row As Integer
        Dim 정압, 축동력, Mmaq As Double
        SQL_NoName = "CURVE_TEMP" : Row = 0
        Sql = "DELETE FROM " & SQL_NoName & " WHERE Non_Name = ? "
        CMD_1 = New OleDbCommand(Sql, PROJECT_CNN) : CMD_1.Parameters.AddWithValue("?", Temp_Seq_No(Row)) : CMD_1.ExecuteNonQuery()

        ' SplineData is cleared here. The loop covers the first MAX_PT support points, so MAX_PT
        ' must not exceed _SupportPoints.Count.
        ReDim SplineData(_SupportPoints.Count - 1)
        For I = 0 To MAX_PT - 1
            Mmaq = _SupportPoints(I).LogicalPT.X
            If CB커브선택_MOD = 0 Then
                정압 = _SupportPoints(I).LogicalPT.Y
                축동력 = _SupportPoints(I).SHAFT_PT.Y
            Else
                정압 = _SupportPoints(I).MMAQ_PT.Y
                축동력 = _SupportPoints(I).LogicalPT.Y
            End If
            ' Numbers go into the SQL text with at most four decimals; for example, 12.345678
            ' becomes 12.3457.
            Sql = "INSERT INTO  CURVE_TEMP  ( Non_Name,  풍량, 정압, 축동력) valueS ( ?, " & Format(Mmaq, "0.####") & ", " & Format(정압, "0.####") & ", " & Format(축동력, "0.####") & ")"
            CMD_1 = New OleDbCommand(Sql, PROJECT_CNN) : CMD_1.Parameters.AddWithValue("?", Temp_Seq_No(0)) : Row = CMD_1.ExecuteNonQuery()
        Next
        ' CURVE_FIRST is True only around the refresh, so DrawGraph_ALL's Data_Make reads the
        ' rebuilt grid; setting it back to False makes later Data_Make calls read the support
        ' points again.
        CURVE_FIRST = True
        STD_DataGrid_Disp() : DrawGraph_ALL()
        CURVE_FIRST = False

ERR_:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
#End Region

#Region "표준 커브 화면"
    ''' <summary>
    ''' Fills the fan list, and takes a working key for the CURVE_TEMP and SEARCH_TEMP rows of this
    ''' window (computer name and time), which Disposed removes again.
    ''' </summary>
    Private Sub frm_DB_표준커브관리_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        Dim cmd As New OleDbCommand("SELECT DISTINCT FanName, FanID FROM FANInfo ORDER BY FanID ", PROJECT_CNN)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' Temp_Seq_No(1) is the same key with "_1" added.
        Temp_Seq_No(0) = System.Net.Dns.GetHostName & Format(Now, "yyyyMMddHHmmss")
        Temp_Seq_No(1) = Temp_Seq_No(0) & "_1"
        ' This runs before any model is chosen, so the curve grid starts with whatever CURVE_TEMP
        ' holds for the fresh key.
        STD_DataGrid_Disp()
        cboFan.Items.Clear()
        While dr.Read
            cboFan.Items.Add(dr.GetValue(0))
        End While
        dr.Close()
        If CB커브선택.Items.Count = 0 Then CB커브선택.Items.AddRange(New Object() {"정압", "축동력"})
        CB커브선택.SelectedIndex = 0
        ' FORM_LOAD is set before cboFan is selected, so the chain cboFan → cboFanDetail →
        ' FAN_DATA_DISPLAY → SelectionChanged reaches Draw_Data and the first model is shown.
        FORM_LOAD = True
        If cboFan.Items.Count > 0 Then cboFan.SelectedIndex = 0
    End Sub

    Private Sub frm_DB_표준커브관리_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim cmd As OleDbCommand
        For Each T As String In New String() {"CURVE_TEMP", "SEARCH_TEMP"}
            cmd = New OleDbCommand("DELETE FROM " & T & " WHERE Non_Name = ? OR Non_Name = ?", PROJECT_CNN)
            ' Appending "" passes an empty string instead of Nothing when a key was never set.
            cmd.Parameters.AddWithValue("?", Temp_Seq_No(0) & "") : cmd.Parameters.AddWithValue("?", Temp_Seq_No(1) & "")
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Private Sub cboFan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFan.SelectedIndexChanged
        Dim cmd As New OleDbCommand("SELECT DISTINCT FanDName, FanNo, FanDNo FROM FANInfo WHERE FANNAME = ? ORDER BY FanDNo ", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", cboFan.Text)
        Dim dr As OleDbDataReader = cmd.ExecuteReader, i As Integer = 0
        cboFanDetail.Items.Clear()
        While dr.Read
            cboFanDetail.Items.Add(dr.GetValue(0))
            ' FanDNo(i) takes the second column (FanNo) of the i-th detail name, so cboFanDetail
            ' index i gives the fan type number used by every query here. FanDNo must have room
            ' for every detail of the fan.
            FanDNo(i) = dr.GetValue(1)
            i = i + 1
        End While
        dr.Close()
        ' Clearing the items reset the index to -1, so setting it to 0 raises
        ' cboFanDetail_SelectedIndexChanged and reloads the model list.
        If cboFanDetail.Items.Count > 0 Then cboFanDetail.SelectedIndex = 0
    End Sub

    Private Sub cboFanDetail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFanDetail.SelectedIndexChanged
        FAN_DATA_DISPLAY()
    End Sub

    ''' <summary>Lists the 정보목록 models of the chosen fan type and keeps their numbers in FANNO.</summary>
    Sub FAN_DATA_DISPLAY()
        If cboFanDetail.SelectedIndex < 0 Then Exit Sub
        d_Adapter = New OleDbDataAdapter("SELECT * FROM 정보목록 WHERE FanType = " & FanDNo(cboFanDetail.SelectedIndex) & " ORDER BY NO", PROJECT_CNN)
        정보목록_table = New DataTable
        d_Adapter.Fill(정보목록_table)
        ' FANNO keeps at least one slot; with no models it is {0}, which BT_MODEL_ADD_Click turns
        ' into next number 1.
        ReDim FANNO(Math.Max(정보목록_table.Rows.Count - 1, 0))
        For i As Integer = 0 To 정보목록_table.Rows.Count - 1
            ' Appending "" turns a DBNull NO into an empty string, which Val reads as 0.
            FANNO(i) = Val(정보목록_table.Rows(i)("NO") & "")
        Next
        DataGridView.DataSource = 정보목록_table
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' FORM_LOAD stops selection events raised while the form is still loading from drawing.
        If FORM_LOAD And DataGridView.CurrentRow IsNot Nothing Then Draw_Data()
    End Sub

    ''' <summary>
    ''' Shows the chosen model: its 정보목록 fields in the boxes, its CURVE points copied into CURVE_TEMP
    ''' under this window's key and shown in CurveDataGrid, and the drawing.
    ''' </summary>
    Sub Draw_Data()
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' B and F are parallel arrays: box i is filled from column F(i). BT_SAVE_DATA_Click uses
        ' the same box order for its UPDATE.
        Dim B() As TextBox = {tbBOX01, tbBOX02, tbBOX03, tbBOX04, tbBOX05, tbBOX06, tbBOX07, tbBOX08, tbBOX09, tbBOX10, tbBOX11, tbBOX12, tbBOX13, tbBOX14, tbBOX15, tbBOX16}
        Dim F() As String = {"날개깃수", "날개중량", "팬중량", "방진갯수", "SEARCHRPM", "TEST_TUBE", "날개경", "DIA", "X", "Y", "안전율", "출구유속", "GD2", "검색시작풍량", "검색종료풍량", "날개각도"}
        Dim NO As String = "", USE As String = ""
        For i As Integer = 0 To B.GetUpperBound(0)
            Grid_Data(B(i).Text, DataGridView, F(i), -1)
        Next
        Grid_Data(TB_MODEL_NO.Text, DataGridView, "Model", -1)
        Grid_Data(NO, DataGridView, "NO", -1)
        Grid_Data(USE, DataGridView, "사용유무", -1)
        ' 사용유무 may arrive as a number or as "True", so both count as checked.
        cbUse.Checked = (Val(USE) <> 0 Or USE = "True")
        SEARCHRPM.Text = tbBOX05.Text

        Dim cmd As New OleDbCommand("DELETE FROM CURVE_TEMP WHERE Non_Name = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", Temp_Seq_No(0)) : cmd.ExecuteNonQuery()
        ' CURVE rows are keyed by the model's NO, not its Model text. The old work rows are
        ' deleted first so the grid shows only this model.
        cmd = New OleDbCommand("INSERT INTO CURVE_TEMP ( Non_Name, 풍량, 정압, 축동력 ) SELECT ?, 풍량, 정압, 축동력 FROM CURVE WHERE FANTYPE = ? AND MODEL = ? ORDER BY 풍량", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", Temp_Seq_No(0)) : cmd.Parameters.AddWithValue("?", FanDNo(cboFanDetail.SelectedIndex)) : cmd.Parameters.AddWithValue("?", Val(NO))
        cmd.ExecuteNonQuery()
        ' Setting CURVE_FIRST to True makes DrawGraph_ALL's Data_Make read the freshly loaded
        ' grid.
        CURVE_FIRST = True
        STD_DataGrid_Disp()
        DrawGraph_ALL()
    End Sub

    ''' <summary>Shows the CURVE_TEMP points of this window in CurveDataGrid (풍량, 정압, 축동력 first, as Data_Make reads them).</summary>
    Sub STD_DataGrid_Disp()
        ' Only rows under Temp_Seq_No(0) are shown, ordered by 풍량.
        Dim cmd As New OleDbCommand("SELECT 풍량, 정압, 축동력 FROM CURVE_TEMP WHERE Non_Name = ? ORDER BY 풍량", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", Temp_Seq_No(0))
        T_table = New DataTable
        Call New OleDbDataAdapter(cmd).Fill(T_table)
        CurveDataGrid.DataSource = T_table
    End Sub

    ''' <summary>Writes the numeric rows of GRID (풍량, 정압, 축동력) to TABLE under Temp_Seq_No(ROW), replacing what was there.</summary>
    Sub DataGrid_SAVE(ByVal TABLE As String, ByVal GRID As DataGridView, ByVal ROW As Integer)
        Dim cmd As New OleDbCommand("DELETE FROM " & TABLE & " WHERE Non_Name = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", Temp_Seq_No(ROW)) : cmd.ExecuteNonQuery()
        For i As Integer = 0 To GRID.RowCount - 1
            ' Data_Make stops at the first incomplete row, but this loop skips incomplete rows and
            ' keeps going, so a partial row in the middle is left out while the rows after it are
            ' still stored.
            If GRID.Rows(i).IsNewRow OrElse Not (IsNumeric(GRID.Item(0, i).Value) And IsNumeric(GRID.Item(1, i).Value) And IsNumeric(GRID.Item(2, i).Value)) Then Continue For
            cmd = New OleDbCommand("INSERT INTO " & TABLE & " ( Non_Name, 풍량, 정압, 축동력 ) VALUES ( ?, ?, ?, ? )", PROJECT_CNN)
            cmd.Parameters.AddWithValue("?", Temp_Seq_No(ROW))
            cmd.Parameters.AddWithValue("?", CDbl(GRID.Item(0, i).Value)) : cmd.Parameters.AddWithValue("?", CDbl(GRID.Item(1, i).Value)) : cmd.Parameters.AddWithValue("?", CDbl(GRID.Item(2, i).Value))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Makes the search table of the curve: SEARCH_CNT + 1 points evenly spaced from 검색시작풍량 to
    ''' 검색종료풍량 (tbBOX14, tbBOX15; the curve's own ends when blank), pressure and power read off
    ''' the curve. With SAVE it replaces the SEARCH_TEMP rows of this window.
    ''' </summary>
    Sub 서치작성(ByVal SAVE As Boolean)
        ' Q, P and K hold the points from index 1, and index 0 repeats the first point.
        Dim I As Integer, Q(MAX_PT), P(MAX_PT), K(MAX_PT) As Double, Q0, Q1 As Double
        Data_Make()
        If MAX_PT < 2 Then Exit Sub
        For I = 0 To MAX_PT - 1
            Q(I + 1) = SplineData(I).풍량 : P(I + 1) = SplineData(I).정압 : K(I + 1) = SplineData(I).축동력
        Next
        Q(0) = Q(1) : P(0) = P(1) : K(0) = K(1)
        ' Q0 is the larger of 검색시작풍량 and the first airflow, and Q1 is the smaller of 검색종료풍량 and
        ' the last; a blank or zero box keeps the curve's own end. For points from 100 to 400 with
        ' start 150 and end 0, Q0 = 150 and Q1 = 400.
        Q0 = IIf(Val(tbBOX14.Text) > 0, Math.Max(Val(tbBOX14.Text), Q(1)), Q(1))
        Q1 = IIf(Val(tbBOX15.Text) > 0, Math.Min(Val(tbBOX15.Text), Q(MAX_PT)), Q(MAX_PT))
        ReDim SearchData(SEARCH_CNT)
        For I = 0 To SEARCH_CNT
            ' Points are evenly spaced: with SEARCH_CNT = 10 that example gives 150, 175, …, 400,
            ' and P and K are read off the curve at each.
            SearchData(I).풍량 = Q0 + (Q1 - Q0) * I / SEARCH_CNT
            SearchData(I).정압 = getCurvePt(SearchData(I).풍량, Q, P)
            SearchData(I).축동력 = getCurvePt(SearchData(I).풍량, Q, K)
        Next
        If Not SAVE Then Exit Sub
        Dim cmd As New OleDbCommand("DELETE FROM SEARCH_TEMP WHERE Non_Name = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", Temp_Seq_No(0)) : cmd.ExecuteNonQuery()
        For I = 0 To SEARCH_CNT
            cmd = New OleDbCommand("INSERT INTO SEARCH_TEMP ( Non_Name, 풍량, 정압, 축동력 ) VALUES ( ?, ?, ?, ? )", PROJECT_CNN)
            cmd.Parameters.AddWithValue("?", Temp_Seq_No(0))
            ' Values are rounded to four decimals before they are stored.
            cmd.Parameters.AddWithValue("?", Math.Round(SearchData(I).풍량, 4)) : cmd.Parameters.AddWithValue("?", Math.Round(SearchData(I).정압, 4)) : cmd.Parameters.AddWithValue("?", Math.Round(SearchData(I).축동력, 4))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>A standard curve needs a fan type, a model name and at least two numeric points of airflow, pressure and power.</summary>
    Function CMM_CHECK() As Boolean
        CMM_CHECK = False
        If cboFanDetail.SelectedIndex < 0 Then MsgBox("송풍기 종류를 선택하세요.") : Exit Function
        If Trim(TB_MODEL_NO.Text) = "" Then MsgBox("모델번호를 입력하세요.") : TB_MODEL_NO.Focus() : Exit Function
        ' Forces a grid read, and leaves CURVE_FIRST True for the caller's later Data_Make calls.
        CURVE_FIRST = True
        Data_Make()
        If MAX_PT < 2 Then MsgBox("풍량, 정압, 축동력 자료를 2점 이상 입력하세요.") : Exit Function
        CMM_CHECK = True
    End Function

    ''' <summary>Draws the static pressure, shaft power and static efficiency of the points in SplineData.</summary>
    Sub DrawGraph_ALL()
        Data_Make()
        Dim LINES As New List(Of Tuple(Of Pen, PointF(), Double))
        If MAX_PT > 0 Then
            Dim PP(MAX_PT - 1), PK(MAX_PT - 1), PE(MAX_PT - 1) As PointF
            For I As Integer = 0 To MAX_PT - 1
                PP(I) = New PointF(SplineData(I).풍량, SplineData(I).정압) : PK(I) = New PointF(SplineData(I).풍량, SplineData(I).축동력) : PE(I) = New PointF(SplineData(I).풍량, SplineData(I).정압효율)
            Next
            ' Pressure is drawn when its box is checked or power is not, so whenever there are
            ' points a pressure or power line is drawn. Each line carries its own top value of 1.1
            ' times its maximum, and efficiency is scaled to 100.
            If CB_PTDISP.Checked Or Not CB_KWDISP.Checked Then LINES.Add(Tuple.Create(New Pen(Color.Black, 2), PP, MAX정압 * 1.1))
            If CB_KWDISP.Checked Then LINES.Add(Tuple.Create(New Pen(Color.Red, 2), PK, MAX축동력 * 1.1))
            If CB_EFDISP1.Checked Then LINES.Add(Tuple.Create(New Pen(Color.Green, 2), PE, 100.0))
        End If
        ' The x axis spans 1.1 times MAX풍량; with no points LINES is empty.
        pbGraph.BackgroundImage = frm_CurveManager.CURVE_BITMAP(pbGraph.Width, pbGraph.Height, MAX풍량 * 1.1, LINES)
    End Sub

    ''' <summary>
    ''' Saves the shown model: its points replace the model's CURVE rows and its search table the SEARCH
    ''' rows (the old rows kept in 백업테이블), its boxes update 정보목록, and History_Update notes it.
    ''' </summary>
    Private Sub BT_SAVE_DATA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SAVE_DATA.Click
        On Error GoTo ERR_
        If DataGridView.CurrentRow Is Nothing OrElse CMM_CHECK() = False Then Exit Sub
        If MsgBox("표준 자료를 저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim NO As String = "", FANTYPE As Integer = FanDNo(cboFanDetail.SelectedIndex), CMD_1 As OleDbCommand
        Dim MODELNAME As String = cboFan.Text & ", " & cboFanDetail.Text & ", #" & TB_MODEL_NO.Text
        ' NO is the selected model's number, and the CURVE and SEARCH rows are keyed by it.
        Grid_Data(NO, DataGridView, "NO", -1)
        DataGrid_SAVE("CURVE_TEMP", CurveDataGrid, 0)
        서치작성(True)
        For Each T As String In New String() {"CURVE", "SEARCH"}
            ' For each of CURVE and SEARCH, the stored rows are backed up, deleted, and replaced
            ' by the work rows from T & "_TEMP". The backup must come first because the delete
            ' removes the rows it copies.
            CMD_1 = New OleDbCommand("INSERT INTO 백업테이블 ( 백업내용, 날짜, 테이블명, 컴퓨터명, 비고, 필드01, 필드02, 필드03, 필드04, 필드05 ) SELECT ?, ?, ?, ?, ?, ?, ?, 풍량, 정압, 축동력 FROM " & T & " WHERE FANTYPE = ? AND MODEL = ?", PROJECT_CNN)
            ' The first seven values fill the backup columns and the last two fill the WHERE.
            ' OleDb binds ? by position, so this order must match the SQL.
            For Each V As Object In New Object() {MODELNAME, Format(Now, "yyyyMMdd"), T, System.Net.Dns.GetHostName, NonName.Text, "FanType " & FANTYPE, "FanModel " & NO, FANTYPE, Val(NO)}
                CMD_1.Parameters.AddWithValue("?", V)
            Next
            CMD_1.ExecuteNonQuery()
            CMD_1 = New OleDbCommand("DELETE FROM " & T & " WHERE FANTYPE = ? AND MODEL = ?", PROJECT_CNN)
            CMD_1.Parameters.AddWithValue("?", FANTYPE) : CMD_1.Parameters.AddWithValue("?", Val(NO)) : CMD_1.ExecuteNonQuery()
            CMD_1 = New OleDbCommand("INSERT INTO " & T & " ( FANTYPE, MODEL, 풍량, 정압, 축동력 ) SELECT ?, ?, 풍량, 정압, 축동력 FROM " & T & "_TEMP WHERE Non_Name = ? ORDER BY 풍량", PROJECT_CNN)
            CMD_1.Parameters.AddWithValue("?", FANTYPE) : CMD_1.Parameters.AddWithValue("?", Val(NO)) : CMD_1.Parameters.AddWithValue("?", Temp_Seq_No(0)) : CMD_1.ExecuteNonQuery()
        Next
        Dim B() As TextBox = {tbBOX01, tbBOX02, tbBOX03, tbBOX04, tbBOX05, tbBOX06, tbBOX07, tbBOX08, tbBOX09, tbBOX10, tbBOX11, tbBOX12, tbBOX13, tbBOX14, tbBOX15, tbBOX16}
        ' Parameters follow the SET list: Model, the 16 boxes in B's order and 사용유무, then FanType
        ' and NO for the WHERE.
        CMD_1 = New OleDbCommand("UPDATE [정보목록] SET [Model] = ?, [날개깃수] = ?, [날개중량] = ?, [팬중량] = ?, [방진갯수] = ?, [SEARCHRPM] = ?, [TEST_TUBE] = ?, [날개경] = ?, [DIA] = ?, [X] = ?, [Y] = ?, [안전율] = ?, [출구유속] = ?, [GD2] = ?, [검색시작풍량] = ?, [검색종료풍량] = ?, [날개각도] = ?, [사용유무] = ? WHERE [FanType] = ? AND [NO] = ?", PROJECT_CNN)
        CMD_1.Parameters.AddWithValue("?", TB_MODEL_NO.Text)
        For Each BOX As TextBox In B
            CMD_1.Parameters.AddWithValue("?", BOX.Text)
        Next
        CMD_1.Parameters.AddWithValue("?", IIf(cbUse.Checked, 1, 0)) : CMD_1.Parameters.AddWithValue("?", FANTYPE) : CMD_1.Parameters.AddWithValue("?", Val(NO))
        CMD_1.ExecuteNonQuery()
        ' As in BT_MODEL_ADD_Click, NonName.Text goes to 이력명칭 and "표준 " plus the name goes to 비고.
        CMD_1 = New OleDbCommand("INSERT INTO History_Update ( 이력명칭, 날짜, 테이블명, 비고, 컴퓨터명 ) VALUES ( ?, ?, 'CURVE', ?, ? )", PROJECT_CNN)
        For Each V As Object In New Object() {NonName.Text, Format(Now, "yyyyMMdd"), "표준 " & MODELNAME, System.Net.Dns.GetHostName}
            CMD_1.Parameters.AddWithValue("?", V)
        Next
        CMD_1.ExecuteNonQuery()
        MsgBox("표준 자료가 저장되었습니다.")
ERR_:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_GRAPH_DRAW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_GRAPH_DRAW.Click
        ' Setting CURVE_FIRST to True makes the graph follow the grid's current edits rather than
        ' the support points.
        CURVE_FIRST = True
        DrawGraph_ALL()
    End Sub
#End Region

End Class
End Namespace
