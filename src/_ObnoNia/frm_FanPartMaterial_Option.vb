Option Explicit On

Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb

Namespace _ObnoNia
''' <summary>
''' Edits rows of the FANOption table: the option grid feeds the editing controls, the fan grid's
''' selection is kept as a comma list in Faninfo_No, and combo handlers cascade default materials
''' and isolator lookups.
''' </summary>
Public Class frm_FanPartMaterial_Option

    Private Sub frm_FanPartMaterial_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' Defaults run first; picking index 0 on Joint and Material_isolator fires their handlers,
        ' which fill the flexible and isolator fields. The fan grid is loaded before the option
        ' grid, so if binding the option grid selects a row and fills the controls, the fan rows
        ' named in its Faninfo_No list already exist to be selected.
        DEFALUT_SET()
        DISP_FAN_INFO()
        DISP_OPTION()
        ' Faninfo_No only carries the linked fans as text, for saving and for restoring the fan
        ' selection, so it is kept out of sight.
        Faninfo_No.Visible = False

    End Sub


    ''' <summary>
    ''' Set to 1 once the option grid's header captions have been applied, so later reloads skip
    ''' that block; DISP_CNT1 plays the same part for the fan grid.
    ''' </summary>
    Dim DISP_CNT As Integer = 0
    Dim DISP_CNT1 As Integer = 0
    ''' <summary>
    ''' True while code itself changes selections; the fan grid handler returns at once while it is
    ''' set, so programmatic selection does not overwrite Faninfo_No.
    ''' </summary>
    Dim DISPLAING As Boolean = False

    ''' <summary>
    ''' Reloads every FANOption row into the option grid through PROJECT_CNN. Both the normal path
    ''' and the error jump end at the label, which clears DISPLAING and the wait cursor; Err.Number
    ''' is 0 on the normal path, so a message appears only after a failure.
    ''' </summary>
    Sub DISP_OPTION()

        On Error GoTo err_Renamed

        ' Keeps the fan grid handler idle while the option grid is rebound, since rebinding can
        ' change selections.
        DISPLAING = True
        Cursor = Cursors.WaitCursor
        Dim SQL As String, DA As DbDataAdapter, DATS As DataSet, DT As DataTable, DR As DataTable

        SQL = "SELECT  * FROM FANOption"
        DR = New DataTable : DATS = New DataSet : DT = New DataTable

        DA = New OleDbDataAdapter(SQL, PROJECT_CNN)
        With DT
            .Locale = System.Globalization.CultureInfo.InvariantCulture
            .Clear()
        End With

        DA.Fill(DT)
        DataGridView.DataSource = DT

        ' Captions are applied only on the first load. Each name must match a FANOption column,
        ' and a missing one raises an error that lands in the handler.
        If DISP_CNT = 0 Then
            DataGridView.Columns("OPTION_NO").HeaderText = "옵션번호"
            DataGridView.Columns("OPTION_NAME").HeaderText = "옵션명"
            DataGridView.Columns("Material_Casing").HeaderText = "Casing"
            DataGridView.Columns("Material_Wheel").HeaderText = "Wheel"
            DataGridView.Columns("Material_Boss").HeaderText = "Boss"
            DataGridView.Columns("Material_Shaft").HeaderText = "Shaft"
            DataGridView.Columns("Material_BR_Base").HeaderText = "B/R Base"
            DataGridView.Columns("Material_BR_Housing").HeaderText = "B/R Housing"
            DataGridView.Columns("Material_Flexible").HeaderText = "Flexible"
            DataGridView.Columns("Material_IsolatorBase").HeaderText = "IsolatorBase"
            DataGridView.Columns("Material_isolator").HeaderText = "isolator"
            DataGridView.Columns("Material_IsolPart").HeaderText = "IsolPart"
            DataGridView.Columns("Material_IsolMaker").HeaderText = "Maker"
            DataGridView.Columns("Material_IsolDelta1").HeaderText = "Delta"
            DataGridView.Columns("Material_IsolDelta2").HeaderText = "Delta1"
            DataGridView.Columns("Faninfo_No").Visible = False
            DISP_CNT = 1
        End If

err_Renamed:
        DISPLAING = False
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Loads only fans with use_ok = 1 into the fan grid. DISP_SEQ is the value stored in
    ''' Faninfo_No lists and matched when a selection is restored. Errors are handled as in
    ''' DISP_OPTION, but DISPLAING is left untouched.
    ''' </summary>
    Sub DISP_FAN_INFO()

        On Error GoTo err_Renamed
        Cursor = Cursors.WaitCursor
        Dim SQL As String, DA As DbDataAdapter, DATS As DataSet, DT As DataTable, DR As DataTable

        SQL = "SELECT  DISP_SEQ,FanName,FanDName,FanAsmName FROM FANInfo where use_ok = 1"
        DR = New DataTable : DATS = New DataSet : DT = New DataTable

        DA = New OleDbDataAdapter(SQL, PROJECT_CNN)
        With DT
            .Locale = System.Globalization.CultureInfo.InvariantCulture
            .Clear()
        End With
        DA.Fill(DT)
        DataGridViewFanInfo.DataSource = DT
        If DISP_CNT1 = 0 Then
            DataGridViewFanInfo.Columns("DISP_SEQ").HeaderText = "메뉴번호"
            DataGridViewFanInfo.Columns("FanName").HeaderText = "송풍기"
            DataGridViewFanInfo.Columns("FanDName").HeaderText = "흡입타입"
            DataGridViewFanInfo.Columns("FanAsmName").HeaderText = "모터타입"
            DISP_CNT1 = 1
        End If
err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Selects the first entry of each option combo. Changing Joint and Material_isolator here runs
    ''' their SelectedIndexChanged handlers, so each combo must already hold items; an empty list
    ''' makes index 0 out of range, and this sub has no error handler.
    ''' </summary>
    Sub DEFALUT_SET()
        Damper_In.SelectedIndex = 0
        Damper_Out.SelectedIndex = 0
        Joint.SelectedIndex = 0
        Joint_Position.SelectedIndex = 0
        Silencer.SelectedIndex = 0
        Filter.SelectedIndex = 0
        Packing.SelectedIndex = 0
        CasingSplit.SelectedIndex = 0
        Material_isolator.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Sets the default joint position and flexible material for the chosen joint type.
    ''' Joint_Position index 1 is chosen first, which needs at least two items; "None" then
    ''' overrides it and disables the box. A joint text other than the four named leaves
    ''' Material_Flexible as it was.
    ''' </summary>
    Private Sub cboPartCanv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Joint.SelectedIndexChanged
        Joint_Position.SelectedIndex = 1
        Joint_Position.Enabled = True
        If Joint.Text = "None" Then
            Joint_Position.Text = "None"
            Joint_Position.Enabled = False
            Material_Flexible.Text = "None"
        ElseIf Joint.Text = "Canvas" Then
            Material_Flexible.Text = "타포린"
        ElseIf Joint.Text = "Expansion Joint" Then
            Material_Flexible.Text = "SS400+STS304"
        ElseIf Joint.Text = "Rubber Joint" Then
            Material_Flexible.Text = "Rubber"
        End If
    End Sub
    ''' <summary>
    ''' Derives part materials from the casing text, tested in order on its uppercased form: SS400
    ''' or the standard casing constant first, then STS, then any text containing P. For example
    ''' "sts316" is tested as "STS316", takes the second branch, and is copied as typed into wheel,
    ''' shaft and boss. Text matching none leaves the other fields unchanged.
    ''' </summary>
    Sub CASING_SET()

        If (UCase(Material_Casing.Text).Contains("SS400") Or UCase(Material_Casing.Text).Contains(표준재질_CASING)) Then
            Material_Wheel.Text = Material_Casing.Text
            Material_BR_Base.Text = Material_Casing.Text
            Material_Shaft.Text = 표준재질_SHAFT
            Material_Boss.Text = "GC200"
            If Joint.Text = "Expansion Joint" Then Material_Flexible.Text = "SS400+STS304"

        ElseIf UCase(Material_Casing.Text).Contains("STS") Then
            Material_Wheel.Text = Material_Casing.Text
            Material_Shaft.Text = Material_Casing.Text
            Material_Boss.Text = Material_Casing.Text
            If Joint.Text = "Expansion Joint" Then Material_Flexible.Text = Material_Casing.Text
        ElseIf UCase(Material_Casing.Text).Contains("P") Then
            Material_Wheel.Text = Material_Casing.Text
            Material_Shaft.Text = "STS304"
            Material_Boss.Text = "STS304"
        End If


    End Sub

    ''' <summary>
    ''' Runs on every text change, including each keystroke and values loaded from the grid, so the
    ''' dependent fields are rewritten each time the casing text changes.
    ''' </summary>
    Private Sub tbMatlCase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Material_Casing.TextChanged
        CASING_SET()
    End Sub
    ''' <summary>
    ''' Rebuilds the isolator part list. "Sole" offers None, Rubber, Spring and Hanger with None
    ''' chosen and no base; any other choice offers only Rubber and Spring with Rubber chosen and an
    ''' SS400 base. Setting .Text to a listed item selects it, which in turn runs the
    ''' Material_IsolPart handler.
    ''' </summary>
    Private Sub cboPartISO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Material_isolator.SelectedIndexChanged
        If Material_isolator.Text = "Sole" Then
            With Material_IsolPart
                .Items.Clear()
                .Items.Add("None")
                .Items.Add("Rubber")
                .Items.Add("Spring")
                .Items.Add("Hanger")
                .Text = "None"
            End With
            Material_IsolatorBase.Text = "None"
        Else
            With Material_IsolPart
                .Items.Clear()
                .Items.Add("Rubber")
                .Items.Add("Spring")
                .Text = "Rubber"
            End With
            Material_IsolatorBase.Text = "SS400"
        End If
    End Sub

    ''' <summary>
    ''' Maps Rubber, Spring and Hanger each to its own isolator type text in cbo_Model and shows the
    ''' maker and displacement controls. Any other part, such as None, hides them and resets both
    ''' displacement lists to their first item when they have one. The maker is set to the same
    ''' fixed name on both paths and then recorded through GET_방진업체.
    ''' </summary>
    Private Sub cboPartISO1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Material_IsolPart.SelectedIndexChanged

        If Material_IsolPart.Text = "Rubber" Or Material_IsolPart.Text = "Spring" Or Material_IsolPart.Text = "Hanger" Then
            If Material_IsolPart.Text = "Rubber" Then
                cbo_Model.Text = "방진고무"
            ElseIf Material_IsolPart.Text = "Spring" Then
                cbo_Model.Text = "스프링마운트"
            Else
                cbo_Model.Text = "스프링행거"
            End If
            Material_IsolMaker.Visible = True
            Material_IsolDelta1.Visible = True
            Material_IsolDelta2.Visible = True
            Material_IsolMaker.Text = "명신산업"
        Else
            Material_IsolMaker.Text = "명신산업"
            Material_IsolMaker.Visible = False
            Material_IsolDelta1.Visible = False
            Material_IsolDelta2.Visible = False
            If Material_IsolDelta1.Items.Count > 0 Then Material_IsolDelta1.SelectedIndex = 0
            If Material_IsolDelta2.Items.Count > 0 Then Material_IsolDelta2.SelectedIndex = 0
        End If
        '업체명 셋트
        GET_방진업체(Material_IsolMaker.Text)
    End Sub

    ''' <summary>
    ''' Fills Material_IsolDelta1 with the distinct displacements stored for the maker and isolator
    ''' type, after a prompt entry at index 0. OLE DB binds the ? placeholders by position, so Maker
    ''' must be added before Type.
    ''' </summary>
    Sub Load변위량(ByVal Delta As Double, ByVal Maker As String, ByVal Type As String)

        Dim SQL As String, COUNT As Integer : COUNT = 0

        SQL = "SELECT distinct 변위량  from [ISOLATION] where 업체명 = ? and 방진형식 = ?"

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN)
        CMD.Parameters.AddWithValue("?", Maker)
        CMD.Parameters.AddWithValue("?", Type)
        Dim READER As System.Data.OleDb.OleDbDataReader = CMD.ExecuteReader

        With Material_IsolDelta1
            .Items.Clear()
            .Items.Add("선택해 주세요")
        End With

        With READER
            Do While .Read
                Material_IsolDelta1.Items.Add(.GetValue(0))
                COUNT = COUNT + 1
            Loop
        End With

        READER.Close()
        ' Real values start at index 1, so a single result is selected automatically; one row of
        ' 25 gives the items prompt, 25 and index 1. Any other count leaves the prompt. Changing
        ' the index raises the Delta1 handler, which may load models, before the text is replaced
        ' by the passed Delta.
        If COUNT = 1 Then Material_IsolDelta1.SelectedIndex = 1 Else Material_IsolDelta1.SelectedIndex = 0
        Material_IsolDelta1.Text = Delta

    End Sub
    ''' <summary>
    ''' Fills Material_IsolDelta2 with the distinct models for the maker and type, behind a prompt
    ''' entry, and leaves the prompt selected.
    ''' </summary>
    Sub LoadResultModel(ByVal Delta As Double, ByVal Maker As String, ByVal Type As String)

        Dim SQL As String = "SELECT distinct MODEL  from [ISOLATION] where 업체명 = ? and 방진형식 = ?"
        Dim COUNT As Integer = 0

        ' For types other than 방진고무 the models are also filtered by displacement. The number is
        ' appended as text after both placeholders, so the two parameters still bind to maker and
        ' type in that order.
        If Type <> "방진고무" Then SQL = SQL & " and  변위량 = " & Delta

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN)
        CMD.Parameters.AddWithValue("?", Maker)
        CMD.Parameters.AddWithValue("?", Type)
        Dim READER As System.Data.OleDb.OleDbDataReader = CMD.ExecuteReader

        With Material_IsolDelta2
            .Items.Clear()
            .Items.Add("선택해 주세요")
        End With

        With READER
            Do While .Read
                Material_IsolDelta2.Items.Add(.GetValue(0))
                COUNT = COUNT + 1
            Loop
        End With

        READER.Close()

        Material_IsolDelta2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reloads displacements and models when the maker changes. SelectedIndex &lt;= 0 covers both
    ''' no selection (-1) and index 0 of cbo_Model, and the handler stops for either.
    ''' </summary>
    Private Sub cbo_Maker_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Material_IsolMaker.SelectedIndexChanged

        If cbo_Model.SelectedIndex <= 0 Then Exit Sub
        ' 방진고무 models are looked up without a displacement, so the displacement box is disabled
        ' for that type.
        If cbo_Model.Text = "방진고무" Then
            Me.Material_IsolDelta1.Enabled = False
        Else
            Me.Material_IsolDelta1.Enabled = True
        End If
        Call Load변위량(ISOINFO.변위량, Me.Material_IsolMaker.Text, Me.cbo_Model.Text)


        If Me.cbo_Model.Text = "" Then Me.cbo_Model.Text = "방진고무"
        If Me.cbo_Model.Text = "방진고무" Then
            Call LoadResultModel(Val(Me.Material_IsolDelta1.Text), Me.Material_IsolMaker.Text, Me.cbo_Model.Text)
        Else
            ' A list holding only the prompt means no displacement is stored for this maker and
            ' type, so models are loaded with Val of the prompt text, which is 0. When real
            ' displacements exist, the prompt is reselected and the model list is emptied until
            ' one is chosen.
            If Me.Material_IsolDelta1.Items.Count = 1 Then
                Me.Material_IsolDelta1.SelectedIndex = 0 : Call LoadResultModel(Val(Me.Material_IsolDelta1.Text), Me.Material_IsolMaker.Text, Me.cbo_Model.Text)
            Else : Me.Material_IsolDelta1.SelectedIndex = 0
                Me.Material_IsolDelta2.Items.Clear()
            End If
        End If
        '업체명 셋트
        GET_방진업체(Me.Material_IsolMaker.Text)

    End Sub
    ''' <summary>
    ''' Index 0 is the prompt. Rubber parts still load models, since their query ignores
    ''' displacement; other parts disable the model box and stop until a displacement is picked.
    ''' </summary>
    Private Sub cbo_Delta1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Material_IsolDelta1.SelectedIndexChanged
        If Me.Material_IsolDelta1.SelectedIndex = 0 Then
            If Material_IsolPart.Text = "Rubber" Then
            Else
                Me.Material_IsolDelta2.Enabled = False
                Exit Sub
            End If

        End If

        Me.Material_IsolDelta2.Enabled = True
        Call LoadResultModel(Val(Me.Material_IsolDelta1.Text), Me.Material_IsolMaker.Text, Me.cbo_Model.Text)

    End Sub

    ''' <summary>
    ''' Copies the selected option row into the editing controls. The order matters: Joint,
    ''' Material_Casing, Material_isolator and Material_IsolPart are assigned before the fields
    ''' their handlers overwrite (joint position, flexible, wheel, boss, shaft, B/R base, isolator
    ''' base, part and maker), so the stored values replace the handler defaults.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        Dim RTN_STR As String
        On Error GoTo err_Renamed
        Grid_Data(OPTION_NO.Text, Me.DataGridView, "OPTION_NO", -1)
        Grid_Data(OPTION_NAME.Text, Me.DataGridView, "OPTION_NAME", -1)

        Grid_Data(Damper_In.Text, Me.DataGridView, "Damper_In", -1)
        Grid_Data(Damper_Out.Text, Me.DataGridView, "Damper_Out", -1)
        Grid_Data(Joint.Text, Me.DataGridView, "Joint", -1)
        Grid_Data(Joint_Position.Text, Me.DataGridView, "Joint_Position", -1)
        Grid_Data(Silencer.Text, Me.DataGridView, "Silencer", -1)
        Grid_Data(Filter.Text, Me.DataGridView, "Filter", -1)
        Grid_Data(Packing.Text, Me.DataGridView, "Packing", -1)
        Grid_Data(CasingSplit.Text, Me.DataGridView, "CasingSplit", -1)


        Grid_Data(Material_Casing.Text, Me.DataGridView, "Material_Casing", -1)
        Grid_Data(Material_Wheel.Text, Me.DataGridView, "Material_Wheel", -1)
        Grid_Data(Material_Boss.Text, Me.DataGridView, "Material_Boss", -1)
        Grid_Data(Material_Shaft.Text, Me.DataGridView, "Material_Shaft", -1)
        Grid_Data(Material_BR_Base.Text, Me.DataGridView, "Material_BR_Base", -1)
        Grid_Data(Material_BR_Housing.Text, Me.DataGridView, "Material_BR_Housing", -1)
        Grid_Data(Material_Flexible.Text, Me.DataGridView, "Material_Flexible", -1)
        Grid_Data(Material_isolator.Text, Me.DataGridView, "Material_isolator", -1)
        Grid_Data(Material_IsolatorBase.Text, Me.DataGridView, "Material_IsolatorBase", -1)
        Grid_Data(Material_IsolPart.Text, Me.DataGridView, "Material_IsolPart", -1)
        Grid_Data(Material_IsolMaker.Text, Me.DataGridView, "Material_IsolMaker", -1)
        Grid_Data(Material_IsolDelta1.Text, Me.DataGridView, "Material_IsolDelta1", -1)
        Grid_Data(Material_IsolDelta2.Text, Me.DataGridView, "Material_IsolDelta2", -1)
        Grid_Data(Faninfo_No.Text, Me.DataGridView, "Faninfo_No", -1)
        If Faninfo_No.Text = "" Then Exit Sub
        Dim RTN_STR2() As String
        Dim I, J As Integer
        ' Faninfo_No holds DISP_SEQ values separated by commas. Each value is compared numerically
        ' with every fan row, so "3,7" selects the rows whose DISP_SEQ has Val 3 and 7, and a
        ' value with no matching row is skipped.
        RTN_STR2 = Faninfo_No.Text.Split(","c)
        ' Stops the fan grid handler from rebuilding Faninfo_No from a partial selection while
        ' rows are selected one at a time.
        DISPLAING = True
        DataGridViewFanInfo.ClearSelection()
        For I = 0 To RTN_STR2.GetUpperBound(0)
            For J = 0 To DataGridViewFanInfo.RowCount - 1
                Grid_Data(RTN_STR, DataGridViewFanInfo, "DISP_SEQ", J)
                If Val(RTN_STR) = Val(RTN_STR2(I)) Then
                    DataGridViewFanInfo.Rows(J).Selected = True
                    Exit For
                End If
            Next
        Next
        DISPLAING = False

err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Inserts the control values as a new FANOption row after checking the option number against
    ''' every row in the grid. The check is an exact string match, so "01" and "1" count as
    ''' different.
    ''' </summary>
    Private Sub BT_ADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ADD.Click
        Dim strOptinNo As String
        Dim I As Integer
        On Error GoTo err_Renamed
        Dim SQL, SQL_FIELD As String
        For I = 0 To DataGridView.RowCount - 1
            Grid_Data(strOptinNo, Me.DataGridView, "OPTION_NO", I)
            If OPTION_NO.Text = strOptinNo Then
                MsgBox("중복된 옵션번호가 존재합니다." & vbCrLf & "다시 입력바랍니다.")
                OPTION_NO.Focus() : Exit Sub
            End If
        Next
        If MsgBox("입력하신 내용을 신규로 등록 하시겠습니까?", vbYesNo) = vbNo Then Exit Sub

        ' INSERT_MAKE is given the statement head and a separate field string for each column.
        ' Only the last call passes True, and the two strings are joined afterwards.
        SQL = "INSERT INTO FANOption ("
        SQL_FIELD = ""
        INSERT_MAKE(SQL, SQL_FIELD, "OPTION_NO", OPTION_NO.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "OPTION_NAME", OPTION_NAME.Text, False)

        INSERT_MAKE(SQL, SQL_FIELD, "Damper_In", Damper_In.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Damper_Out", Damper_Out.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Joint", Joint.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Joint_Position", Joint_Position.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Silencer", Silencer.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Filter", Filter.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Packing", Packing.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "CasingSplit", CasingSplit.Text, False)

        INSERT_MAKE(SQL, SQL_FIELD, "Material_Casing", Material_Casing.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_Wheel", Material_Wheel.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_Boss", Material_Boss.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_Shaft", Material_Shaft.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_BR_Base", Material_BR_Base.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_BR_Housing", Material_BR_Housing.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_Flexible", Material_Flexible.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_IsolatorBase", Material_IsolatorBase.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_isolator", Material_isolator.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_IsolPart", Material_IsolPart.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_IsolMaker", Material_IsolMaker.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_IsolDelta1", Material_IsolDelta1.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Material_IsolDelta2", Material_IsolDelta2.Text, False)
        INSERT_MAKE(SQL, SQL_FIELD, "Faninfo_No", Faninfo_No.Text, True)
        SQL = SQL & SQL_FIELD

        ' The same statement runs on CNN and then on CNN_IDC. If the second fails, the first has
        ' already run and the error goes to the handler.
        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN)
        CMD.ExecuteNonQuery()
        CMD = New System.Data.OleDb.OleDbCommand(SQL, CNN_IDC)
        CMD.ExecuteNonQuery()
        ' Grid_Data in the loop below writes each row's number into OPTION_NO.Text, so the new
        ' number is saved first and each row is compared against it. The grid is reloaded from
        ' PROJECT_CNN, and the new row is selected and the controls refilled before the defaults
        ' are loaded.
        strOptinNo = OPTION_NO.Text
        Call DISP_OPTION()
        Me.DataGridView.ClearSelection()
        For I = 0 To Me.DataGridView.RowCount - 1
            Grid_Data(OPTION_NO.Text, Me.DataGridView, "OPTION_NO", I)
            If OPTION_NO.Text = strOptinNo Then
                Me.DataGridView.Rows(I).Selected = True
                Me.DataGridView.CurrentCell = DataGridView(0, I)
                Call DataGridView_SelectionChanged(Nothing, Nothing)
                Exit For
            End If
        Next
        MsgBox("신규등록이 완료되었습니다.")
        LOAD_DEFAULT_VALUE()
err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Overwrites the FANOption row of the option selected in the grid with the control values.
    ''' OPTION_NO is reloaded from the grid first, so the key in both SET and WHERE is the selected
    ''' row's number, and a number typed into the box is replaced.
    ''' </summary>
    Private Sub BT_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click
        Dim SQL As String
        On Error GoTo err_Renamed
        If MsgBox("입력하신 내용을 수정등록 하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        Grid_Data(OPTION_NO.Text, Me.DataGridView, "OPTION_NO", -1)
        SQL = " UPDATE FANOption SET "
        UPDATE_MAKE(SQL, "OPTION_NO", OPTION_NO.Text, False)
        UPDATE_MAKE(SQL, "OPTION_NAME", OPTION_NAME.Text, False)

        UPDATE_MAKE(SQL, "Damper_In", Damper_In.Text, False)
        UPDATE_MAKE(SQL, "Damper_Out", Damper_Out.Text, False)
        UPDATE_MAKE(SQL, "Joint", Joint.Text, False)
        UPDATE_MAKE(SQL, "Joint_Position", Joint_Position.Text, False)
        UPDATE_MAKE(SQL, "Silencer", Silencer.Text, False)
        UPDATE_MAKE(SQL, "Filter", Filter.Text, False)
        UPDATE_MAKE(SQL, "Packing", Packing.Text, False)
        UPDATE_MAKE(SQL, "CasingSplit", CasingSplit.Text, False)

        UPDATE_MAKE(SQL, "Material_Casing", Material_Casing.Text, False)
        UPDATE_MAKE(SQL, "Material_Wheel", Material_Wheel.Text, False)
        UPDATE_MAKE(SQL, "Material_Boss", Material_Boss.Text, False)
        UPDATE_MAKE(SQL, "Material_Shaft", Material_Shaft.Text, False)
        UPDATE_MAKE(SQL, "Material_BR_Base", Material_BR_Base.Text, False)
        UPDATE_MAKE(SQL, "Material_BR_Housing", Material_BR_Housing.Text, False)
        UPDATE_MAKE(SQL, "Material_Flexible", Material_Flexible.Text, False)
        UPDATE_MAKE(SQL, "Material_IsolatorBase", Material_IsolatorBase.Text, False)
        UPDATE_MAKE(SQL, "Material_isolator", Material_isolator.Text, False)
        UPDATE_MAKE(SQL, "Material_IsolPart", Material_IsolPart.Text, False)
        UPDATE_MAKE(SQL, "Material_IsolMaker", Material_IsolMaker.Text, False)
        UPDATE_MAKE(SQL, "Material_IsolDelta1", Material_IsolDelta1.Text, False)
        UPDATE_MAKE(SQL, "Material_IsolDelta2", Material_IsolDelta2.Text, False)
        UPDATE_MAKE(SQL, "Faninfo_No", Faninfo_No.Text, True)

        ' The command carries one parameter, bound to this WHERE placeholder. It is added again
        ' for CNN_IDC because the new command starts with an empty parameter collection.
        SQL = SQL & vbCrLf & " WHERE OPTION_NO = ?"
        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN)
        CMD.Parameters.AddWithValue("?", OPTION_NO.Text)
        CMD.ExecuteNonQuery()
        CMD = New System.Data.OleDb.OleDbCommand(SQL, CNN_IDC)
        CMD.Parameters.AddWithValue("?", OPTION_NO.Text)
        CMD.ExecuteNonQuery()
        Dim I As Integer
        Dim strOptinNo As String
        strOptinNo = OPTION_NO.Text
        Call DISP_OPTION()
        Me.DataGridView.ClearSelection()
        For I = 0 To Me.DataGridView.RowCount - 1
            Grid_Data(OPTION_NO.Text, Me.DataGridView, "OPTION_NO", I)
            If OPTION_NO.Text = strOptinNo Then
                Me.DataGridView.Rows(I).Selected = True
                Me.DataGridView.CurrentCell = DataGridView(0, I)
                Call DataGridView_SelectionChanged(Nothing, Nothing)
                Exit For
            End If
        Next
        MsgBox("수정등록이 완료되었습니다.")
        LOAD_DEFAULT_VALUE()
err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Deletes the option selected in the grid on both connections, taking its number from the grid
    ''' rather than from the box, then reloads the grid.
    ''' </summary>
    Private Sub BT_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DELETE.Click
        Dim SQL As String
        On Error GoTo err_Renamed
        If MsgBox("선택하신 옵션을 삭제 하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
        Grid_Data(OPTION_NO.Text, Me.DataGridView, "OPTION_NO", -1)
        SQL = " DELETE FROM FANOption "
        SQL = SQL & vbCrLf & " WHERE OPTION_NO = ?"

        Dim CMD As New System.Data.OleDb.OleDbCommand(SQL, CNN)
        CMD.Parameters.AddWithValue("?", OPTION_NO.Text)
        CMD.ExecuteNonQuery()
        CMD = New System.Data.OleDb.OleDbCommand(SQL, CNN_IDC)
        CMD.Parameters.AddWithValue("?", OPTION_NO.Text)
        CMD.ExecuteNonQuery()
        Call DISP_OPTION()
        LOAD_DEFAULT_VALUE()
err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Rebuilds Faninfo_No from the selected fan rows as a comma list of DISP_SEQ values, in the
    ''' order SelectedRows returns them; rows with DISP_SEQ 3 and 7 give "3,7" or "7,3". No
    ''' selection leaves it empty. The handler returns at once while DISPLAING is set.
    ''' </summary>
    Private Sub DataGridViewFanInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewFanInfo.SelectionChanged
        Dim RTN_STR As String
        On Error GoTo err_Renamed
        If DISPLAING = True Then Exit Sub
        RTN_STR = ""
        Faninfo_No.Text = ""
        Dim I As Integer
        For I = 0 To DataGridViewFanInfo.SelectedRows.Count - 1
            If Faninfo_No.Text <> "" Then Faninfo_No.Text = Faninfo_No.Text & ","
            Grid_Data(RTN_STR, DataGridViewFanInfo, "DISP_SEQ", DataGridViewFanInfo.SelectedRows(I).Index)
            Faninfo_No.Text = Faninfo_No.Text & RTN_STR
        Next
err_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub
    ''' <summary>Keeps the chosen anti-vibration maker for the order (방진업체명_선택).</summary>
    Sub GET_방진업체(ByVal MAKER As String)
        방진업체명_선택 = MAKER
    End Sub
End Class
End Namespace
