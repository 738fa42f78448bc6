' Maintains the 정보목록 table of per-model fan data, one fan type at a time, through the shared
' PROJECT_CNN OleDb connection. On load, cboFan is filled with fan names from FANInfo. Choosing a
' name fills cboFanDetail and FanDNo, and choosing a detail entry reloads the grid through
' FAN_DATA_DISPLAY. Selecting a grid row copies its columns into the TB_ text boxes. The update,
' add and delete buttons act on the row whose FanType is FanDNo at cboFanDetail's position, so
' list position is the only link between that combo box and FanDNo, and FanDNo must be filled
' before any of them run.
Imports System.Data.OleDb
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Namespace ObnoNia
Public Class frm_DB_정보목록관리
    ''' <summary>
    ''' FanNo value of each cboFanDetail entry, stored at that entry's list position; indices run 0
    ''' to 30.
    ''' </summary>
    Dim FanDNo(30) As Integer
    ''' <summary>
    ''' X, Y, DIA, RPM and FANNO are parallel arrays with one slot per loaded grid row, resized and
    ''' refilled by FAN_DATA_DISPLAY; when a reload returns no rows they keep their earlier size and
    ''' contents.
    ''' </summary>
    Dim X(50) As Double
    Dim Y(50) As Double
    Dim DIA(50) As Double
    Dim RPM(50) As Integer
    Dim FANNO(50) As Integer

    Dim loadINIT As Boolean = False

    ''' <summary>
    ''' Adapter that fills 정보목록_table; it is replaced on every reload.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    Dim schemaTable As New DataTable
    Dim ds As New DataSet
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim Sql As String
    Dim excel_file As String = ""
    Dim Table_Name As String = ""
    Dim T_table As New DataTable
    Dim H_table As New DataTable
    ''' <summary>
    ''' Backing table for DataGridView, with a new instance per reload.
    ''' </summary>
    Dim 정보목록_table As New DataTable
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    Dim FORM_LOAD As Boolean = False
    Private Sub frm_DB_정보목록관리_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' Only entries whose FANNO is at most 1000 are listed. DISTINCT covers FanName and FanID
        ' together, so a name tied to several FanIDs appears once per FanID.
        Dim SqlCommand As New OleDbCommand("SELECT DISTINCT FanName, FanID FROM FANInfo WHERE FANNO <= 1000 ORDER BY FanID ", PROJECT_CNN)
        Dim DataReader As OleDbDataReader

        DataReader = SqlCommand.ExecuteReader()

        cboFan.Items.Clear()

        Do While DataReader.Read()
            cboFan.Items.Add(DataReader.GetValue(0))
        Loop
        DataReader.Close()

        ' Starts the chain that fills cboFanDetail and the grid when a fan type came back.
        If cboFan.Items.Count > 0 Then cboFan.SelectedIndex = 0

        FORM_LOAD = True
        loadINIT = True
    End Sub
    Private Sub cboFan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFan.SelectedIndexChanged
        Dim NaviSql As String
        Dim SqlCommand As OleDbCommand
        Dim DataReader As OleDbDataReader

        ' OleDb binds the ? marker by position, so the parameter name given below is only a label.
        NaviSql = "SELECT DISTINCT FanDName, FanNo , FanDNo FROM FANInfo where FANNAME = ? " & " order by FanDNo "

        SqlCommand = New OleDbCommand(NaviSql, PROJECT_CNN)
        SqlCommand.Parameters.AddWithValue("@FANNAME", cboFan.Text)
        DataReader = SqlCommand.ExecuteReader()

        cboFanDetail.Items.Clear()

        Dim i = 0
        Do While (DataReader.Read())
            cboFanDetail.Items.Add(DataReader.GetValue(0))
            ' Keeps column 1 (FanNo) at the same position as the name just added to cboFanDetail;
            ' these values later filter 정보목록.FanType, and the ORDER BY on FanDNo fixes the
            ' positions.
            FanDNo(i) = DataReader.GetValue(1)
            i = i + 1
        Loop
        DataReader.Close()

        ' Setting SelectedIndex raises cboFanDetail_SelectedIndexChanged, which reloads the grid.
        ' The first two fan type strings open on the second detail entry, the third opens on the
        ' third entry, and every other name opens on the first.
        Select Case cboFan.Text
            Case _GS_DATA_Define.FAN_TYPE_STRING(0), _GS_DATA_Define.FAN_TYPE_STRING(1)
                cboFanDetail.SelectedIndex = 1
            Case _GS_DATA_Define.FAN_TYPE_STRING(2)
                cboFanDetail.SelectedIndex = 2
            Case Else
                cboFanDetail.SelectedIndex = 0
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the grid with the 정보목록 rows of the fan type at cboFanDetail's position, ordered by
    ''' MODEL then NO, and copies five numeric columns into the parallel arrays. It runs on detail
    ''' selection and after a successful add or delete.
    ''' </summary>
    Public Sub FAN_DATA_DISPLAY()
        Dim i As Integer

        Dim NaviSql = "SELECT [FanType]" & _
                 ",[No]" & _
                ",[Model]" & _
                ",[FanName]" & _
                ",[날개깃수]" & _
                ",[날개중량]" & _
                ",[팬중량]" & _
                ",[방진갯수]" & _
                ",[SEARCHRPM]" & _
                ",[TEST_TUBE]" & _
                ",[날개경]" & _
                ",[DIA]" & _
                ",[X]" & _
                ",[Y]" & _
                ",[안전율]" & _
                ",[출구유속]" & _
                ",[GD2]" & _
                ",[사용유무]" & _
                ",[검색시작풍량]" & _
                ",[검색종료풍량]" & _
                ",[날개각도]" & _
                ",[AMCA_NO_성능]" & _
                ",[AMCA_NO_소음]" & _
                ",[MODEL_NAME]" & _
                ",[POLE_HZ_KW_RPM] FROM [정보목록] "
        ' FanType comes from an Integer array, so the joined filter is a plain number; for
        ' example, 12 gives WHERE 정보목록.FanType = 12.
        NaviSql = NaviSql & " WHERE 정보목록.FanType = " & FanDNo(cboFanDetail.SelectedIndex) & " " & " ORDER BY [MODEL], [NO]"

        d_Adapter = New OleDbDataAdapter(NaviSql, PROJECT_CNN)
        정보목록_table = New DataTable
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()

        d_Adapter.Fill(정보목록_table)

        DataGridView.DataSource = 정보목록_table

        If DataGridView.RowCount > 0 Then
            ReDim DIA(DataGridView.RowCount - 1)
            ReDim X(DataGridView.RowCount - 1)
            ReDim Y(DataGridView.RowCount - 1)
            ReDim RPM(DataGridView.RowCount - 1)
            ReDim FANNO(DataGridView.RowCount - 1)
            ' Grid column numbers follow the SELECT list above: 1 No, 8 SEARCHRPM, 11 DIA, 12 X,
            ' 13 Y. Reordering that list changes what lands in each array. A null in any of these
            ' cells makes CDbl or CInt throw, and nothing here catches it.
            For i = 0 To DataGridView.RowCount - 1
                DIA(i) = CDbl(DataGridView.Item(11, i).Value)
                X(i) = CDbl(DataGridView.Item(12, i).Value)
                Y(i) = CDbl(DataGridView.Item(13, i).Value)
                RPM(i) = CInt(DataGridView.Item(8, i).Value)
                FANNO(i) = CInt(DataGridView.Item(1, i).Value)
            Next
        End If

    End Sub
    Private Sub cboFanDetail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFanDetail.SelectedIndexChanged
        Call FAN_DATA_DISPLAY()
    End Sub
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        ' With no current row, for example while the grid is empty, the boxes keep their contents.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub

        ' Each call pairs a box with its grid column. BT_ADD_Click passes a row number where -1
        ' stands here and then reads its first argument as that row's value.
        Grid_Data(TB_NO.Text, DataGridView, "NO", -1)
        Grid_Data(TB_MODEL.Text, DataGridView, "MODEL", -1)
        Grid_Data(TB_FanName.Text, DataGridView, "FanName", -1)
        Grid_Data(TB_날개깃수.Text, DataGridView, "날개깃수", -1)
        Grid_Data(TB_날개중량.Text, DataGridView, "날개중량", -1)
        Grid_Data(TB_팬중량.Text, DataGridView, "팬중량", -1)
        Grid_Data(TB_방진갯수.Text, DataGridView, "방진갯수", -1)
        Grid_Data(TB_SEARCHRPM.Text, DataGridView, "SEARCHRPM", -1)
        Grid_Data(TB_TEST_TUBE.Text, DataGridView, "TEST_TUBE", -1)
        Grid_Data(TB_날개경.Text, DataGridView, "날개경", -1)
        Grid_Data(TB_DIA.Text, DataGridView, "DIA", -1)
        Grid_Data(TB_X.Text, DataGridView, "X", -1)
        Grid_Data(TB_Y.Text, DataGridView, "Y", -1)
        Grid_Data(TB_안전율.Text, DataGridView, "안전율", -1)
        Grid_Data(TB_출구유속.Text, DataGridView, "출구유속", -1)
        Grid_Data(TB_GD2.Text, DataGridView, "GD2", -1)
        Grid_Data(TB_사용유무.Text, DataGridView, "사용유무", -1)
        Grid_Data(TB_검색시작풍량.Text, DataGridView, "검색시작풍량", -1)
        Grid_Data(TB_검색종료풍량.Text, DataGridView, "검색종료풍량", -1)
        Grid_Data(TB_날개각도.Text, DataGridView, "날개각도", -1)
        Grid_Data(TB_AMCA_NO_성능.Text, DataGridView, "AMCA_NO_성능", -1)
        Grid_Data(TB_AMCA_NO_소음.Text, DataGridView, "AMCA_NO_소음", -1)
        Grid_Data(TB_MODEL_NAME.Text, DataGridView, "MODEL_NAME", -1)
        Grid_Data(TB_POLE_HZ_KW_RPM.Text, DataGridView, "POLE_HZ_KW_RPM", -1)
    End Sub
    ''' <summary>
    ''' Writes the text boxes over the 정보목록 row keyed by the current fan type and No, then applies
    ''' the same values to the grid without reloading it.
    ''' </summary>
    Private Sub BT_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click

        ' Any runtime error jumps to Error_Exit and is reported there. The success path also falls
        ' through to that label, where an Err.Number of 0 keeps it silent.
        On Error GoTo Error_Exit
        If MsgBox("입력하신 내용을 수정등록 하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim SQLCommand As OleDbCommand = Nothing

        Dim NaviSql As String

        ' Resets TB_NO from the grid in the same way as the selection handler, so the row to
        ' update follows the grid rather than an edited No box.
        Grid_Data(TB_NO.Text, DataGridView, "NO", -1)

        NaviSql = " UPDATE 정보목록 SET " & _
                  "[FanName] = ?, [Model] = ?, [날개깃수] = ?, [날개중량] = ?, [팬중량] = ?, [방진갯수] = ?, " & _
                  "[SEARCHRPM] = ?, [TEST_TUBE] = ?, [날개경] = ?, [DIA] = ?, [X] = ?, [Y] = ?, [안전율] = ?, " & _
                  "[출구유속] = ?, [GD2] = ?, [사용유무] = ?, [검색시작풍량] = ?, [검색종료풍량] = ?, [날개각도] = ?, " & _
                  "[AMCA_NO_성능] = ?, [AMCA_NO_소음] = ?, [MODEL_NAME] = ?, [POLE_HZ_KW_RPM] = ?"
        NaviSql = NaviSql & vbNewLine & " WHERE [FanType] = ? and [No] = ?"

        ' OleDb binds ? markers by order, not by name, so the 25 parameters below must stay in the
        ' order of the SET list followed by FanType and No.
        SQLCommand = New OleDbCommand(NaviSql, PROJECT_CNN)
        ' FanName is rebuilt from the two combo boxes; for example, 'A' and 'B' give 'A-B'.
        ' TB_FanName is not sent to the database.
        SQLCommand.Parameters.AddWithValue("@FanName", cboFan.Text & "-" & cboFanDetail.Text)
        ' Val reads the leading number of the text and yields 0 for empty or non-numeric input.
        ' For example, '12.5kg' becomes 12.5, so bad entries are stored as 0 rather than rejected.
        SQLCommand.Parameters.AddWithValue("@Model", Val(TB_MODEL.Text))
        SQLCommand.Parameters.AddWithValue("@날개깃수", Val(TB_날개깃수.Text))
        SQLCommand.Parameters.AddWithValue("@날개중량", Val(TB_날개중량.Text))
        SQLCommand.Parameters.AddWithValue("@팬중량", Val(TB_팬중량.Text))
        SQLCommand.Parameters.AddWithValue("@방진갯수", Val(TB_방진갯수.Text))
        SQLCommand.Parameters.AddWithValue("@SEARCHRPM", Val(TB_SEARCHRPM.Text))
        SQLCommand.Parameters.AddWithValue("@TEST_TUBE", Val(TB_TEST_TUBE.Text))
        SQLCommand.Parameters.AddWithValue("@날개경", Val(TB_날개경.Text))
        SQLCommand.Parameters.AddWithValue("@DIA", Val(TB_DIA.Text))
        SQLCommand.Parameters.AddWithValue("@X", Val(TB_X.Text))
        SQLCommand.Parameters.AddWithValue("@Y", Val(TB_Y.Text))
        SQLCommand.Parameters.AddWithValue("@안전율", Val(TB_안전율.Text))
        SQLCommand.Parameters.AddWithValue("@출구유속", Val(TB_출구유속.Text))
        SQLCommand.Parameters.AddWithValue("@GD2", Val(TB_GD2.Text))
        SQLCommand.Parameters.AddWithValue("@사용유무", Val(TB_사용유무.Text))
        SQLCommand.Parameters.AddWithValue("@검색시작풍량", Val(TB_검색시작풍량.Text))
        SQLCommand.Parameters.AddWithValue("@검색종료풍량", Val(TB_검색종료풍량.Text))
        SQLCommand.Parameters.AddWithValue("@날개각도", Val(TB_날개각도.Text))
        ' These four columns are sent as text, unchanged.
        SQLCommand.Parameters.AddWithValue("@AMCA_NO_성능", TB_AMCA_NO_성능.Text)
        SQLCommand.Parameters.AddWithValue("@AMCA_NO_소음", TB_AMCA_NO_소음.Text)
        SQLCommand.Parameters.AddWithValue("@MODEL_NAME", TB_MODEL_NAME.Text)
        SQLCommand.Parameters.AddWithValue("@POLE_HZ_KW_RPM", TB_POLE_HZ_KW_RPM.Text)
        SQLCommand.Parameters.AddWithValue("@FanType", FanDNo(cboFanDetail.SelectedIndex))
        SQLCommand.Parameters.AddWithValue("@No", Val(TB_NO.Text))
        SQLCommand.ExecuteNonQuery()


        ' These calls mirror the reads in the selection handler, with the same column names. No
        ' reload follows, so X, Y, DIA, RPM and FANNO keep the values from the last
        ' FAN_DATA_DISPLAY.
        Grid_Set_Data(TB_NO.Text, DataGridView, "NO", -1)
        Grid_Set_Data(TB_MODEL.Text, DataGridView, "MODEL", -1)
        Grid_Set_Data(TB_FanName.Text, DataGridView, "FanName", -1)
        Grid_Set_Data(TB_날개깃수.Text, DataGridView, "날개깃수", -1)
        Grid_Set_Data(TB_날개중량.Text, DataGridView, "날개중량", -1)
        Grid_Set_Data(TB_팬중량.Text, DataGridView, "팬중량", -1)
        Grid_Set_Data(TB_방진갯수.Text, DataGridView, "방진갯수", -1)
        Grid_Set_Data(TB_SEARCHRPM.Text, DataGridView, "SEARCHRPM", -1)
        Grid_Set_Data(TB_TEST_TUBE.Text, DataGridView, "TEST_TUBE", -1)
        Grid_Set_Data(TB_날개경.Text, DataGridView, "날개경", -1)
        Grid_Set_Data(TB_DIA.Text, DataGridView, "DIA", -1)
        Grid_Set_Data(TB_X.Text, DataGridView, "X", -1)
        Grid_Set_Data(TB_Y.Text, DataGridView, "Y", -1)
        Grid_Set_Data(TB_안전율.Text, DataGridView, "안전율", -1)
        Grid_Set_Data(TB_출구유속.Text, DataGridView, "출구유속", -1)
        Grid_Set_Data(TB_GD2.Text, DataGridView, "GD2", -1)
        Grid_Set_Data(TB_사용유무.Text, DataGridView, "사용유무", -1)
        Grid_Set_Data(TB_검색시작풍량.Text, DataGridView, "검색시작풍량", -1)
        Grid_Set_Data(TB_검색종료풍량.Text, DataGridView, "검색종료풍량", -1)
        Grid_Set_Data(TB_날개각도.Text, DataGridView, "날개각도", -1)
        Grid_Set_Data(TB_AMCA_NO_성능.Text, DataGridView, "AMCA_NO_성능", -1)
        Grid_Set_Data(TB_AMCA_NO_소음.Text, DataGridView, "AMCA_NO_소음", -1)
        Grid_Set_Data(TB_MODEL_NAME.Text, DataGridView, "MODEL_NAME", -1)
        Grid_Set_Data(TB_POLE_HZ_KW_RPM.Text, DataGridView, "POLE_HZ_KW_RPM", -1)
        MsgBox("표준 자료가 수정등록되었습니다.")
Error_Exit:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Inserts a new 정보목록 row for the current fan type after rejecting a No or model that already
    ''' appears among the loaded grid rows, then reloads the grid.
    ''' </summary>
    Private Sub BT_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ADD.Click
        On Error GoTo Error_Exit
        Dim Tmp As String

        Dim Tmp_Data As String
        Dim i As Integer

        ' The duplicate No check compares numbers, so '7' and '07' count as the same. Only rows of
        ' the fan type now in the grid are checked.
        Tmp_Data = Val(TB_NO.Text)
        For i = 0 To DataGridView.RowCount - 1
            Grid_Data(Tmp, DataGridView, "NO", i)
            If Val(Tmp) = Val(Tmp_Data) Then
                MsgBox("중복하는 일련번호가 있습니다." & vbNewLine & _
                       "번호를 확인후 다시 시도바랍니다.")

                TB_NO.Focus()
                Exit Sub
            End If
        Next

        Tmp_Data = Val(TB_MODEL.Text)
        Dim Tmp_각도 As String
        ' In the duplicate model check, a blade angle above 0 means a clash needs both model and
        ' angle to match; otherwise the model alone decides. For example, an existing row of model
        ' 500 at angle 30 blocks 500/30 and 500 with angle 0, but lets 500/35 through.
        For i = 0 To DataGridView.RowCount - 1
            Grid_Data(Tmp, DataGridView, "Model", i)
            Grid_Data(Tmp_각도, DataGridView, "날개각도", i)

            If Val(TB_날개각도.Text) > 0 Then
                If Val(Tmp) = Val(Tmp_Data) And Val(TB_날개각도.Text) = Val(Tmp_각도) Then
                    MsgBox("중복하는 모델(사이즈)가 있습니다." & vbNewLine & _
                           "모델(사이즈)를 확인후 다시 시도바랍니다.")

                    TB_MODEL.Focus()
                    Exit Sub
                End If
            Else
                If Val(Tmp) = Val(Tmp_Data) Then
                    MsgBox("중복하는 모델(사이즈)가 있습니다." & vbNewLine & _
                           "모델(사이즈)를 확인후 다시 시도바랍니다.")

                    TB_MODEL.Focus()
                    Exit Sub
                End If
            End If
        Next

        ' The confirmation comes after both checks, so a rejected entry is never asked about.
        If MsgBox("입력하신 내용을 추가등록 하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub


        Dim NaviSql As String
        Dim SQLCommand As OleDbCommand
        NaviSql = "INSERT INTO [정보목록] (" & _
                  "[FanType], [No], [Model], [FanName], [날개깃수], [날개중량], [팬중량], [방진갯수], " & _
                  "[SEARCHRPM], [TEST_TUBE], [날개경], [DIA], [X], [Y], [안전율], [출구유속], [GD2], " & _
                  "[사용유무], [검색시작풍량], [검색종료풍량], [날개각도], [AMCA_NO_성능], [AMCA_NO_소음], " & _
                  "[MODEL_NAME], [POLE_HZ_KW_RPM]) VALUES (" & _
                  "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

        SQLCommand = New OleDbCommand(NaviSql, PROJECT_CNN)
        ' Parameter order follows the column list, with FanType first, because OleDb binds ?
        ' markers by position.
        SQLCommand.Parameters.AddWithValue("@FanType", CInt(FanDNo(cboFanDetail.SelectedIndex)))
        SQLCommand.Parameters.AddWithValue("@No", Val(TB_NO.Text))
        SQLCommand.Parameters.AddWithValue("@Model", Val(TB_MODEL.Text))
        SQLCommand.Parameters.AddWithValue("@FanName", cboFan.Text & "-" & cboFanDetail.Text)
        SQLCommand.Parameters.AddWithValue("@날개깃수", Val(TB_날개깃수.Text))
        SQLCommand.Parameters.AddWithValue("@날개중량", Val(TB_날개중량.Text))
        SQLCommand.Parameters.AddWithValue("@팬중량", Val(TB_팬중량.Text))
        SQLCommand.Parameters.AddWithValue("@방진갯수", Val(TB_방진갯수.Text))
        SQLCommand.Parameters.AddWithValue("@SEARCHRPM", Val(TB_SEARCHRPM.Text))
        SQLCommand.Parameters.AddWithValue("@TEST_TUBE", Val(TB_TEST_TUBE.Text))
        SQLCommand.Parameters.AddWithValue("@날개경", Val(TB_날개경.Text))
        SQLCommand.Parameters.AddWithValue("@DIA", Val(TB_DIA.Text))
        SQLCommand.Parameters.AddWithValue("@X", Val(TB_X.Text))
        SQLCommand.Parameters.AddWithValue("@Y", Val(TB_Y.Text))
        SQLCommand.Parameters.AddWithValue("@안전율", Val(TB_안전율.Text))
        SQLCommand.Parameters.AddWithValue("@출구유속", Val(TB_출구유속.Text))
        SQLCommand.Parameters.AddWithValue("@GD2", Val(TB_GD2.Text))
        SQLCommand.Parameters.AddWithValue("@사용유무", Val(TB_사용유무.Text))
        SQLCommand.Parameters.AddWithValue("@검색시작풍량", Val(TB_검색시작풍량.Text))
        SQLCommand.Parameters.AddWithValue("@검색종료풍량", Val(TB_검색종료풍량.Text))
        SQLCommand.Parameters.AddWithValue("@날개각도", Val(TB_날개각도.Text))
        SQLCommand.Parameters.AddWithValue("@AMCA_NO_성능", TB_AMCA_NO_성능.Text)
        SQLCommand.Parameters.AddWithValue("@AMCA_NO_소음", TB_AMCA_NO_소음.Text)
        SQLCommand.Parameters.AddWithValue("@MODEL_NAME", TB_MODEL_NAME.Text)
        SQLCommand.Parameters.AddWithValue("@POLE_HZ_KW_RPM", TB_POLE_HZ_KW_RPM.Text)
        ' Fewer than one affected row counts as failure. On success the grid reloads before the
        ' message, so the new row is visible and the parallel arrays include it.
        If SQLCommand.ExecuteNonQuery < 1 Then
            MsgBox("표준 자료가 추가등록이 실패하였습니다." & vbNewLine & "다시시도바랍니다.")
            Exit Sub
        Else
            Call FAN_DATA_DISPLAY()
            MsgBox("표준 자료가 추가등록되었습니다.")
            Exit Sub
        End If
Error_Exit:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Deletes the 정보목록 row for the current fan type and the grid's current No, then reloads the
    ''' grid.
    ''' </summary>
    Private Sub BT_DELETET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DELETET.Click
        On Error GoTo Error_Exit

        If MsgBox("선택하신 모델을 삭제 하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        Dim SQLCommand As OleDbCommand

        ' As in the update handler, No is taken from the current grid row before the key is built.
        Grid_Data(TB_NO.Text, DataGridView, "NO", -1)

        ' Both keys are numbers by the time they are joined into the SQL, since FanDNo is Integer
        ' and Val returns a Double. For example, FanType 12 and No 7 give WHERE [FanType] = 12 and
        ' [No] = 7.
        Dim NaviSql As String = "DELETE FROM [정보목록] " & " WHERE [FanType] = " & FanDNo(cboFanDetail.SelectedIndex) & " and [No] = " & Val(TB_NO.Text)
        SQLCommand = New OleDbCommand(NaviSql, PROJECT_CNN)

        ' When no row matches, failure is reported and the grid is left as it is.
        If SQLCommand.ExecuteNonQuery < 1 Then
            MsgBox("표준 자료삭제에 실패하였습니다." & vbNewLine & "다시시도바랍니다.")
            Exit Sub
        Else
            MsgBox("표준 자료가 삭제되었습니다.")
            Call FAN_DATA_DISPLAY()
        End If

Error_Exit:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
End Class
End Namespace
