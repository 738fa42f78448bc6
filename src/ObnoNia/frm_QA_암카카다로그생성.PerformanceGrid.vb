' Loads fan test records into the form's grids, rebuilds an efficiency curve to fill the FEG box,
' and handles the colour and graph buttons. Picking a performance curve runs GRID_성능_DISP, which
' calls AMCA_MASTER_READ to store the master record and set unit conversion, then fills T_table,
' d_table and ORG_table; FEG_SELECT then reads CurveDataGrid, builds a spline through 커브생성 and
' UpdateAll, and scans it for peak efficiency. The tables, d_Adapter, commandbuilder and the
' FORM_EDITING and FORM_LOADING flags are form-level state shared by these methods. GRID_성능_DISP
' must run before FEG_SELECT, which reads both CurveDataGrid and AMCA_성능.
Imports System.Windows.Forms
Imports System.Math
Imports System.drawing

Imports System.Drawing.Drawing2D
Imports SkylList
Imports MyWin32

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared text-change handler that picks its action from the sender's Name, so a renamed
    ''' control stops matching any branch and nothing happens.
    ''' </summary>
    Public Sub My_Control_Text_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As Control = sender
        '-----------------------------
        If c.Name = "TB_AMCA_CURVE" Then
            FORM_EDITING = True
            ' The grid is filled first because FEG_SELECT reads CurveDataGrid rows and AMCA_성능,
            ' and MIN_MAX_CALCULATION runs after both.
            GRID_성능_DISP()
            TB_성능자료.Text = TB성능자료_NAME(TB_AMCA_CURVE.SelectedIndex)
            FEG_SELECT()
            MIN_MAX_CALCULATION(False)
            ' The current text is kept in CB_AMCA_CURVE_OLD after the reload, so it reflects the
            ' curve that is now shown.
            CB_AMCA_CURVE_OLD = TB_AMCA_CURVE.Text
            TabControl1.TabIndex = 0
            ' The graph is redrawn only when auto-graph is ticked and FORM_LOADING is True.
            If CB_AUTO_GRAPH.Checked And FORM_LOADING = True Then Call DrawGraph_GRAPH()

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ElseIf c.Name = "TB_AMCA_DBA" Then
            FORM_EDITING = True
            ' Same order as the curve branch: the noise grid is loaded and converted before
            ' min/max is recalculated.
            GRID_소음_DISP()
            TB_소음자료.Text = TB성능자료_NAME(TB_AMCA_DBA.SelectedIndex)
            MIN_MAX_CALCULATION(False)
            CB_AMCA_DBA_OLD = TB_AMCA_DBA.Text
            TabControl1.TabIndex = 0
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ElseIf c.Name = "TB_G_LIST_RPM" Then
            If FORM_LOADING = True Then FORM_EDITING = True

        End If
    End Sub

    Private Sub My_Ahu_Cntl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


        ' Key handling is skipped unless FORM_LOADING is True.
        If FORM_LOADING = False Then Exit Sub

        Dim c As Control = sender
        ' Every key that reaches this point is marked handled; Enter then moves focus as a Tab
        ' would, and Escape does nothing further.
        e.Handled = True
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        ElseIf e.KeyCode = Keys.Escape Then
        End If

    End Sub

    '----------------------------------------------------------------------
    ' combo_box
    '----------------------------------------------------------------------
    Sub _WINDOWS_COLOR_COMBO_INIT()
        ' Each colour combo is filled first so the default names set below can match an entry.
        _WINDOWS_COLOR_T_INIT(Me.TB_COLOR_MMAQ)
        _WINDOWS_COLOR_T_INIT(Me.TB_COLOR_KW)
        _WINDOWS_COLOR_T_INIT(Me.TB_COLOR_DBA)
        _WINDOWS_COLOR_T_INIT(Me.TB_COLOR_USE_RANGE)
        _WINDOWS_COLOR_T_INIT(Me.TB_COLOR_EFF)

        Me.TB_COLOR_MMAQ.Text = "black"
        Me.TB_COLOR_KW.Text = "red"
        Me.TB_COLOR_DBA.Text = "None"
        Me.TB_COLOR_USE_RANGE.Text = "dodgerblue"
        Me.TB_COLOR_EFF.Text = "green"

    End Sub
    Sub QA_FEG_CURVE_REC_INIT()
        On Error GoTo ToError

        Dim RecPos As OleDb.OleDbDataReader
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand
        ' FEG holds indexes 0 to 50, so at most 51 distinct FEG values fit; a 52nd row raises an
        ' error that jumps to ToError.
        Dim FEG(50) As String

        Dim K As Integer
        Dim M As Integer
        SQL = "SELECT DISTINCT FEG FROM QA_FEG_CURVE_T ORDER BY FEG DESC"

        Application.DoEvents()

        cmd = New OleDb.OleDbCommand(SQL, CNN())
        RecPos = cmd.ExecuteReader()
        K = 0
        TB_FEG.Items.Clear()
        Do While RecPos.Read
            FEG(K) = RecPos.Item("FEG")
            TB_FEG.Items.Add(FEG(K))
            K = K + 1
            Application.DoEvents()
        Loop
        RecPos.Close()

        ' K is the count of distinct FEG values; with no rows K - 1 is -1, giving an empty array,
        ' and the loop below does not run.
        ReDim QA_FEG_CURVE_REC(K - 1)


        For M = 0 To QA_FEG_CURVE_REC.GetUpperBound(0)
            QA_FEG_CURVE_REC(M).FEG = FEG(M)
            SQL = "SELECT * FROM QA_FEG_CURVE_T" & " WHERE feg = ? order by dia"

            cmd = New OleDb.OleDbCommand(SQL, CNN())
            ' OleDb binds ? parameters by position, so the name given here is only a label.
            cmd.Parameters.AddWithValue("@FEG", If(FEG(M), ""))
            RecPos = cmd.ExecuteReader()

            ' Rows for one FEG are staged here, ordered by dia, before being copied into an
            ' exactly sized _CURVE array; for example 7 rows give _CURVE(0 To 6).
            Dim TEMP_DEFINE(50) As QA_FEG_CURVE_DEFINE

            K = 0
            Do While RecPos.Read

                TEMP_DEFINE(K).dia = RecPos.Item("DIA")
                TEMP_DEFINE(K).eff = RecPos.Item("EFF")
                K = K + 1
            Loop


            ReDim QA_FEG_CURVE_REC(M)._CURVE(K - 1)
            For K = 0 To QA_FEG_CURVE_REC(M)._CURVE.GetUpperBound(0)
                QA_FEG_CURVE_REC(M)._CURVE(K).dia = TEMP_DEFINE(K).dia
                QA_FEG_CURVE_REC(M)._CURVE(K).eff = TEMP_DEFINE(K).eff

            Next

            RecPos.Close()
        Next

' Reached both after an error and on normal completion, since there is no Exit Sub; Err.Number is
' 0 on the normal path, so no message is shown then.
ToError:
        If RecPos IsNot Nothing AndAlso Not RecPos.IsClosed Then RecPos.Close()
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "QA_FEG_CURVE_REC_INIT")
        End If

    End Sub

    ''' <summary>
    ''' Reads one AMCA_MASTER_T row and stores it in AMCA_소음 when 소음 is True, otherwise in AMCA_성능,
    ''' then sets unit conversion from its 암카단위기준.
    ''' </summary>
    Sub AMCA_MASTER_READ(ByVal 소음 As Boolean, ByVal AMCA_N0_TEXT As String)
        On Error GoTo ToError
        Me.TabControl1.SelectedIndex = 0

        Dim READ_REC As AMCA_MASTER
        Dim recAbout As OleDb.OleDbDataReader
        Dim cmd As OleDb.OleDbCommand
        Dim sql As String

        sql = "SELECT * FROM AMCA_MASTER_T WHERE AMCA_NO = ?"
        cmd = New OleDb.OleDbCommand(sql, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@AMCA_NO", If(AMCA_N0_TEXT, ""))
        recAbout = cmd.ExecuteReader()

        ' AMCA_NO is set before Read, so when no row matches, the stored record still carries the
        ' requested number with every other field left at its default.
        READ_REC.AMCA_NO = AMCA_N0_TEXT
        If recAbout.Read Then

            DATA_READ_DB(recAbout, "AMCA_NO", READ_REC.AMCA_NO)
            DATA_READ_DB(recAbout, "MODEL", READ_REC.MODEL)

            DATA_READ_DB(recAbout, "검사업체", READ_REC.검사업체)
            DATA_READ_DB(recAbout, "검사일", READ_REC.검사일)
            DATA_READ_DB(recAbout, "FAN모델", READ_REC.FAN모델)
            DATA_READ_DB(recAbout, "시험규격_성능", READ_REC.시험규격_성능)
            DATA_READ_DB(recAbout, "시험형식_성능", READ_REC.시험형식_성능)
            DATA_READ_DB(recAbout, "TESTNO_성능", READ_REC.TESTNO_성능)
            DATA_READ_DB(recAbout, "시험규격_소음", READ_REC.시험규격_소음)
            DATA_READ_DB(recAbout, "설치형식_소음", READ_REC.설치형식_소음)
            DATA_READ_DB(recAbout, "TESTNO_소음", READ_REC.TESTNO_소음)
            DATA_READ_DB(recAbout, "검사담당", READ_REC.검사담당)
            DATA_READ_DB(recAbout, "InletArea_dia_inch", READ_REC.InletArea_dia_inch)
            DATA_READ_DB(recAbout, "InletArea_dia_mm", READ_REC.InletArea_dia_mm)
            DATA_READ_DB(recAbout, "rho", READ_REC.rho)
            DATA_READ_DB(recAbout, "Pb", READ_REC.Pb)
            DATA_READ_DB(recAbout, "RPM", READ_REC.RPM)
            DATA_READ_DB(recAbout, "SHR", READ_REC.SHR)
            DATA_READ_DB(recAbout, "blade", READ_REC.blade)
            DATA_READ_DB(recAbout, "RPM_SOUND", READ_REC.RPM_SOUND)

            DATA_READ_DB(recAbout, "시작풍량", READ_REC.시작풍량)
            DATA_READ_DB(recAbout, "최대풍량", READ_REC.최대풍량)
            DATA_READ_DB(recAbout, "효율선갯수", READ_REC.효율선갯수)
            DATA_READ_DB(recAbout, "풍량단위", READ_REC.풍량단위)
            DATA_READ_DB(recAbout, "정압단위", READ_REC.정압단위)
            DATA_READ_DB(recAbout, "축동력단위", READ_REC.축동력단위)
            DATA_READ_DB(recAbout, "풍량눈금갯수", READ_REC.풍량눈금갯수)
            DATA_READ_DB(recAbout, "정압눈금갯수", READ_REC.정압눈금갯수)
            DATA_READ_DB(recAbout, "축동력눈금갯수", READ_REC.축동력눈금갯수)

            DATA_READ_DB(recAbout, "암카단위기준", READ_REC.암카단위기준)
            DATA_READ_DB(recAbout, "풍량사용구간시작", READ_REC.풍량사용구간시작)
            DATA_READ_DB(recAbout, "풍량사용구간종료", READ_REC.풍량사용구간종료)
            DATA_READ_DB(recAbout, "풍량시작_CMS", READ_REC.풍량시작_CMS)
            DATA_READ_DB(recAbout, "풍량종료_CMS", READ_REC.풍량종료_CMS)
            DATA_READ_DB(recAbout, "풍량시작_PT", READ_REC.풍량시작_PT)
            DATA_READ_DB(recAbout, "풍량종료_PT", READ_REC.풍량종료_PT)

            DATA_READ_DB(recAbout, "효율표시포인트", READ_REC.효율표시포인트)
            DATA_READ_DB(recAbout, "효율표시_PT", READ_REC.효율표시_PT)

        End If

        recAbout.Close()

        If 소음 Then
            AMCA_소음 = READ_REC
        Else
            AMCA_성능 = READ_REC

        End If

        ' The conversion factors set here are read later, for example by GRID_소음_DISP when scaling
        ' 풍량 and 정압.
        Call DATA_CONVERSION_SET(READ_REC.암카단위기준)

        Exit Sub

ToError:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected curve's master data into text boxes and fills three grids from the
    ''' project database, each keyed by the same AMCA_NO taken from TB_AMCA_NO at the combo's
    ''' SelectedIndex.
    ''' </summary>
    Sub GRID_성능_DISP(Optional ByVal SEARCH As Boolean = False)
        On Error GoTo ToError

        Call AMCA_MASTER_READ(False, TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex))

        TB_G_CMM_START.Text = AMCA_성능.시작풍량
        TB_G_CMM_USE_START.Text = AMCA_성능.풍량사용구간시작
        TB_G_CMM_USE_END.Text = AMCA_성능.풍량사용구간종료

        TB_풍량시작_CMS.Text = AMCA_성능.풍량시작_CMS
        TB_풍량종료_CMS.Text = AMCA_성능.풍량종료_CMS
        TB_풍량시작_PT.Text = AMCA_성능.풍량시작_PT
        TB_풍량종료_PT.Text = AMCA_성능.풍량종료_PT

        TB_G_LIST_EFF.Text = AMCA_성능.효율표시포인트
        TB_G_LIST_EFF_PT.Text = AMCA_성능.효율표시_PT

        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand

        SQL = "SELECT *  FROM AMCA_SEARCH_GRAPH_T" _
             & " WHERE AMCA_NO = ? order by 풍량 "


        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        ' d_Adapter and commandbuilder are form-level and replaced by each query in this method,
        ' so afterwards they refer to the AMCA_성능_T query.
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        T_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        ' Clearing before Fill stops rows from an earlier AMCA_NO from remaining in the bound
        ' table.
        T_table.Clear() ' table 초기화 

        d_Adapter.Fill(T_table)
        Me.CurveDataGrid.DataSource = T_table

        ' The search grid shows every AMCA_SEARCH_T row plus any graph rows whose 풍량 is above the
        ' largest search 풍량, all ordered by 풍량; for example search rows up to 300 followed by
        ' graph rows at 320 and 340.
        SQL = "SELECT *  FROM AMCA_SEARCH_T" _
            & " WHERE AMCA_NO = ? "

        SQL = SQL & vbCrLf & " union all "
        SQL = SQL & vbCrLf

        SQL = SQL & "SELECT *  FROM AMCA_SEARCH_GRAPH_T" _
            & " WHERE AMCA_NO = ? and "

        SQL = SQL & "풍량 > (select max( 풍량) FROM AMCA_SEARCH_T " _
             & " WHERE AMCA_NO = ?)"
        SQL = SQL & " order by 풍량  "

        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        ' Three ? markers appear in the UNION query, and the three values are bound to them in the
        ' order added.
        cmd.Parameters.AddWithValue("@AMCA_NO1", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        cmd.Parameters.AddWithValue("@AMCA_NO2", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        cmd.Parameters.AddWithValue("@AMCA_NO3", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        d_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        d_table.Clear() ' table 초기화 

        d_Adapter.Fill(d_table)
        Me.SearchDataGrid.DataSource = d_table

        '//--------------------------------------------------------------------
        SQL = "SELECT [NO], [Pt], [Pv], [Ps], [Q], [H], [Kp], [etat], [etas] " _
            & " FROM  AMCA_성능_T" _
            & " where AMCA_NO = ? order by NO desc"

        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        ORG_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        ORG_table.Clear() ' table 초기화 

        d_Adapter.Fill(ORG_table)
        Me.AMCA_성능_T.DataSource = ORG_table
        Exit Sub


ToError:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Comparer that orders draw points by X only, so two points with the same X compare as equal.
    ''' </summary>
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer
        Return DP1.Location().X.CompareTo(DP2.Location().X)

    End Function
    ''' <summary>
    ''' Copies the support points' locations in list order into the first polygon's path and makes
    ''' it visible; only CURVE(0) is touched.
    ''' </summary>
    Private Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        Dim pt(_SupportPoints.Count - 1) As PointF

        For I As Integer = 0 To _SupportPoints.Count - 1
            pt(I) = _SupportPoints(I).Location()
        Next

        CURVE(0).Visible = True
        CURVE(0).UpdatePath(pt)
    End Sub
    Sub 커브생성(ByVal pt_PT() As PointF, ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), Optional ByVal CAL As Boolean = True, Optional ByVal DISPLAY As Boolean = False)


        ' Count is read once before the loop, and index 0 is disposed and removed on each pass, so
        ' the list ends empty; for example 4 points give 4 passes.
        For I As Integer = 0 To _SupportPoints.Count - 1
            _SupportPoints(0).Dispose()
            _SupportPoints.RemoveAt(0)
        Next


        Dim oldIndex As Integer
        Dim pt As PointF
        Dim DP1 As DrawPoint
        For I As Integer = 0 To pt_PT.GetUpperBound(0)
            DP1 = New DrawPoint(COLOR_)
            DP1.Control(pbGraph_CAL).CreatePen(COLOR_, 2)

            pt = New PointF(pt_PT(I).X, pt_PT(I).Y)
            If CAL = True Then
                ' With CAL False the points are created but left hidden, which is how FEG_SELECT
                ' builds its curve.
                DP1.Radius(1).HighLight(True).Location(pt).Visible = True
            Else
                DP1.Radius(1).HighLight(True).Location(pt).Visible = False
            End If

            ' A negative BinarySearch result is the bitwise complement of the insertion index, and
            ' Xor -1 turns it back into that index; for example -3 becomes 2.
            oldIndex = _SupportPoints.BinarySearch(DP1, IComparableX.ToComparer(Of DrawPoint)(AddressOf DrawPointXComparison))

            If oldIndex < 0 Then
                oldIndex = oldIndex Xor -1
            End If

            ' Points are inserted at index I, so the list keeps the order of pt_PT.
            _SupportPoints.Insert(I, DP1)
        Next


        '데이터 설정
        Call UpdateAll(pt.X, _SupportPoints, CURVE)
        If DISPLAY = True Then
            Call CURVE(0).REDRAW()
        End If


    End Sub
    ''' <summary>
    ''' Needs CurveDataGrid filled by GRID_성능_DISP; with no rows it exits and leaves TB_FEG
    ''' unchanged.
    ''' </summary>
    Sub FEG_SELECT()
        If CurveDataGrid.RowCount <= 0 Then Exit Sub

        Dim DrawPoints As List(Of DrawPoint)
        Dim DP_PEN As Pen
        Dim CURVE As List(Of Polygon)
        Dim i As Integer


        Dim pt(CurveDataGrid.RowCount - 1) As PointF
        Dim DB_CMM As Double
        Dim DB_ETA As Double
        For i = 0 To CurveDataGrid.RowCount - 1
            Grid_Data(DB_CMM, CurveDataGrid, "풍량", i)
            Grid_Data(DB_ETA, CurveDataGrid, "ETAT", i)
            ' New Point takes integers, so airflow and efficiency percent are rounded to whole
            ' numbers before widening to PointF; an ETAT of 0.634 gives Y = 63.
            pt(i) = New Point(DB_CMM, DB_ETA * 100)
        Next
        DP_PEN = New Pen(Color.White)

        _BezierSpline = New Mod_Spline()
        _BezierSpline.Control().Pen(DP_PEN)
        CURVE = New List(Of Polygon)
        CURVE.Add(_BezierSpline)
        DrawPoints = New List(Of DrawPoint)
        커브생성(pt, DrawPoints, 1, Color.Red, CURVE, False)
        Dim b_eta As Double = 0
        ' Samples the curve at every whole airflow step between the first and last rows' X,
        ' whichever order they come in, and keeps the largest efficiency; b_eta starts at 0, so a
        ' curve that never rises above 0 yields 0.
        For DB_CMM = Min(pt(0).X, pt(pt.GetUpperBound(0)).X) To Max(pt(0).X, pt(pt.GetUpperBound(0)).X)
            DB_ETA = GetPointOnCurve(CURVE(0), DB_CMM)
            If b_eta < DB_ETA Then
                b_eta = DB_ETA
            End If
        Next
        ' b_eta is in percent, because the Y values were multiplied by 100 above.
        TB_FEG.Text = FEG_CALCULATION(AMCA_성능.InletArea_dia_mm, b_eta)

    End Sub

    Sub GRID_소음_DISP()
        On Error GoTo ToError
        ' Reading the master record first sets the conversion factors used in the loop below.
        Call AMCA_MASTER_READ(True, TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex))
        Dim SQL As String
        Dim cmd As OleDb.OleDbCommand

        Dim 배율_소음 As Double
        Dim i As Integer

        Dim DB_VALUE As String
        SQL = _
           "SELECT *  FROM AMCA_소음_T" _
            & " WHERE AMCA_NO = ? order by no "

        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@AMCA_NO", If(TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), ""))
        d_Adapter = New OleDb.OleDbDataAdapter(cmd)
        commandbuilder = New OleDb.OleDbCommandBuilder(d_Adapter)

        소음_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        소음_table.Clear() ' table 초기화 

        ' Each call refills the table from the database after Clear, so the conversion applied
        ' below works on fresh values and does not compound across calls.
        d_Adapter.Fill(소음_table)

        Me.DataGrid소음.DataSource = 소음_table

        ' Each row's 풍량 and 정압 are multiplied in place by the current conversion factors; for
        ' example a factor of 60 turns 2.5 into 150.
        For i = 0 To Me.DataGrid소음.RowCount - 1
            Grid_Data(DB_VALUE, Me.DataGrid소음, "풍량", i)
            배율_소음 = (DB_VALUE * AMCA_CONVERSION_UNIT.풍량_변환)
            Grid_Set_Data(배율_소음, Me.DataGrid소음, "풍량", i)

            Grid_Data(DB_VALUE, Me.DataGrid소음, "정압", i)
            배율_소음 = ((DB_VALUE) * AMCA_CONVERSION_UNIT.압력_변환)
            Grid_Set_Data(배율_소음, Me.DataGrid소음, "정압", i)
        Next

        Exit Sub


ToError:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
    ''' <summary>
    ''' One handler for all five colour combos; the selected name is looked up and applied to the
    ''' matching label's ForeColor.
    ''' </summary>
    Private Sub TB_COLOR_CMM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_COLOR_MMAQ.SelectedIndexChanged, TB_COLOR_KW.SelectedIndexChanged, TB_COLOR_DBA.SelectedIndexChanged, TB_COLOR_USE_RANGE.SelectedIndexChanged, TB_COLOR_EFF.SelectedIndexChanged

        Dim WORK_REC As _WINDOWS_COLOR_RECORD
        Dim CMM_RGB_COLOR_ As String
        Dim CB As ComboBox = sender
        CMM_RGB_COLOR_ = CB.Text
        WORK_REC = SELECT_WINDOWS_COLOR_(CMM_RGB_COLOR_)

        ' Names are tested by substring in this order and the first match wins; for example
        ' TB_COLOR_KW matches "_KW" and colours TB_MAX_KW.
        If CB.Name.Contains("_CMM") Then
            TB_MAX_CMM.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        ElseIf CB.Name.Contains("_MMAQ") Then
            TB_MAX_MMAQ.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        ElseIf CB.Name.Contains("_KW") Then
            TB_MAX_KW.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        ElseIf CB.Name.Contains("_DBA") Then
            TB_MAX_DBA.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        ElseIf CB.Name.Contains("_RANGE") Then
            LABEL_COLOR_USE_RANGE.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        ElseIf CB.Name.Contains("_EFF") Then
            TB_MAX_ETAT.ForeColor = Color.FromArgb(WORK_REC.R, WORK_REC.G, WORK_REC.B)
        End If


    End Sub
    Private Sub BT_MAX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_MAX.Click
        MIN_MAX_CALCULATION(True)
    End Sub
    Private Sub BT_GRAPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_GRAPH.Click
        ' PRINT_NOW is cleared so the graph is drawn for the screen.
        PRINT_NOW = False
        Call DrawGraph_GRAPH()
    End Sub

    Private Sub BT_PERFORM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_PERFORM.Click
        ' The performance grid is built only when INPUT_CHEK returns True.
        If INPUT_CHEK("DrawGraph_GRAPH") = True Then Call MAKE_GRID_CMM_MMAQ(True)
    End Sub
    Private Sub BT_GRAPH_PERFORM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_GRAPH_PERFORM.Click
        ' Clears PRINT_NOW like BT_GRAPH, then runs the same checked grid build as BT_PERFORM.
        PRINT_NOW = False

        If INPUT_CHEK("DrawGraph_GRAPH") = True Then Call MAKE_GRID_CMM_MMAQ(True)

    End Sub
End Class
End Namespace
