' Shows AMCA test records: a master list, plus the selected record's performance and sound points,
' which are loaded into two grids and plotted as curves. Choosing a record copies its master cells
' into the text boxes paired by PrePareScreen, refills CURVE_table and 소음_table, and redraws
' through DrawGraph_ALL. DATA_SAVE writes the text boxes back as a new or updated master row, then
' rebuilds both child tables' rows for that record from the grid contents. DrawGraph_ALL sets the
' shared scales, point arrays and spline curves. The mouse handlers and POINT_DISP_UPDATE use
' these to turn a pointer position back into flow and values, so they do nothing until DRAW_ON has
' been set.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Common
Imports Microsoft.VisualBasic.Information
Imports System.Globalization
Imports System.Math
Imports System.Drawing

Namespace ObnoNia
Partial Public Class frm_QA_암카_TEST_Data
    Inherits System.Windows.Forms.Form

#Region " 필드 "

    'Property CURVE 변수정의

#Region "GRAPH GDI "

#End Region
#Region "DB FIELD"

    'DB 사용변수
#End Region


#End Region

#Region " 프로시저 "

    ''' <summary>
    ''' Reads the grid's current row and finds each master column by the trimmed name in tbBOX_NAME.
    ''' A DBNull cell falls back to the design-time text that PrePareScreen captured. Any error
    ''' jumps to ErrorHandle, so the steps after the failing one are skipped.
    ''' </summary>
    Public Sub DISP_AMCA_MASTER_T()
        '**********************************************************************************
        '    TITLE:   DISP_AMCA_MASTER_T
        '    DESC:    마스터 클릭시 데이타 디스플레이 - 각셀 데이타 추출
        '**********************************************************************************

        On Error GoTo ErrorHandle
        ' With no rows or no current row nothing is reloaded, and the child grids keep whatever
        ' they showed before.
        If AMCA_MASTER_T.RowCount <= 0 Or AMCA_MASTER_T.CurrentRow Is Nothing Then Return
        Dim i As Integer
        For i = 0 To tbBOX_NAME.GetUpperBound(0)
            If i = 35 Then i = 35
            If TypeOf AMCA_MASTER_T(AMCA_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_MASTER_T.CurrentRow.Index).Value Is DBNull Then
                tbBOX_(i).Text = tbBOX_DEFAULT(i)
            ElseIf TypeOf AMCA_MASTER_T(AMCA_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_MASTER_T.CurrentRow.Index).Value Is DBNull Then
                tbBOX_(i).Text = tbBOX_DEFAULT(i)
            Else
                ' The cell value is converted to text implicitly when it is assigned to Text.
                tbBOX_(i).Text = AMCA_MASTER_T(AMCA_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_MASTER_T.CurrentRow.Index).Value
            End If
        Next

        암카단위기준.Text = Convert.ToString(AMCA_MASTER_T(AMCA_MASTER_T.Columns(Trim("암카단위기준")).Index, AMCA_MASTER_T.CurrentRow.Index).Value)


        ' OLE DB binds the single ? by position, so the name given to the parameter below has no
        ' effect. Ordering by NO keeps the points in entry order, which is also the order the save
        ' writes them back.
        SQL = "SELECT [NO], [Pt], [Pv], [Ps], [Q], [H], [Kp], [etat], [etas] " & _
            " FROM  AMCA_성능_T where AMCA_NO = ? order by NO"

        ' d_Adapter and commandbuilder are shared fields that are replaced on every load. The save
        ' path does not use them and builds its own SQL instead.
        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@AMCA_NO", Convert.ToString(AMCA_MASTER_T(AMCA_MASTER_T.Columns("AMCA_NO").Index, AMCA_MASTER_T.CurrentRow.Index).Value))
        commandbuilder = New OleDbCommandBuilder(d_Adapter)

        ' The table's Locale governs string comparison, sorting and filtering inside the
        ' DataTable, independent of the user's culture.
        CURVE_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        ' Fill appends rows to a table that already has data, so the previous record's points are
        ' cleared first.
        ' Unbound while refilled: Mono's grid loses rows a bound table gets, and the save reads the grid.
        AMCA_성능_T.DataSource = Nothing
        CURVE_table.Clear()
        d_Adapter.Fill(CURVE_table)
        AMCA_성능_T.DataSource() = CURVE_table

        ' Sound rows carry octave-band levels, flow, static pressure and LWA. Of these,
        ' DrawGraph_ALL reads only 풍량 and LWA.
        SQL = "SELECT [NO], [63], [125], [250], [500], [1K], [2K], [4K], [8K], [풍량], [정압], [LWA] " & _
            " FROM  AMCA_소음_T where AMCA_NO = ? order by NO"

        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        CType(d_Adapter, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("@AMCA_NO", Convert.ToString(AMCA_MASTER_T(AMCA_MASTER_T.Columns("AMCA_NO").Index, AMCA_MASTER_T.CurrentRow.Index).Value))
        commandbuilder = New OleDbCommandBuilder(d_Adapter)

        소음_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        AMCA_소음_T.DataSource = Nothing
        소음_table.Clear()
        d_Adapter.Fill(소음_table)
        AMCA_소음_T.DataSource() = 소음_table

        ' PRINT is False here, so pbGraph_Total is left untouched.
        DrawGraph_ALL(False)


' Normal completion also falls through to this label. Err.Number is 0 in that case, so no message
' appears.
ErrorHandle:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub


    ''' <summary>
    ''' The order matters. PrePareScreen must fill tbBOX_ and tbBOX_DEFAULT before any display code
    ''' indexes them. NOW_DATE, an eight-digit year-month-day string, is the prefix GET_CAT_MAX uses
    ''' for new record numbers.
    ''' </summary>
    Private Sub frm_AncaOrgData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        NOW_DATE = Date.Now.ToString("yyyyMMdd")
        Call PrePareScreen()
        Call AMCA_MASTER_T_Disp()
        Call DISP_AMCA_MASTER_T()
    End Sub

    ''' <summary>
    ''' Loads the whole master table with the highest AMCA_NO first. Clear followed by Fill replaces
    ''' the rows instead of appending, and the grid is rebound to the same table.
    ''' </summary>
    Private Sub AMCA_MASTER_T_Disp()
        On Error GoTo ErrorHandle
        '**********************************************************************************
        '    TITLE:   AMCA_MASTER_T_Disp
        '    DESC:   AMCA MASTER TABLE DISPLAY
        '**********************************************************************************

        '----------------------------------------------------------
        'DB Control : Load
        '----------------------------------------------------------

        SQL = "SELECT *  FROM  AMCA_MASTER_T order by AMCA_NO DESC"
        d_Adapter = New OleDbDataAdapter(SQL, PROJECT_CNN())
        commandbuilder = New OleDbCommandBuilder(d_Adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture

        Master_table.Clear()
        d_Adapter.Fill(Master_table)
        AMCA_MASTER_T.DataSource() = Master_table

ErrorHandle:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub



    ''' <summary>
    ''' Saves the current text boxes as a new master record.
    ''' </summary>
    Private Sub btADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub

    ''' <summary>
    ''' Builds the next record number as NOW_DATE followed by a counter. If D is today's eight
    ''' digits and the highest existing number starting with D is D&amp;"07", Val gives that number
    ''' and adding 1 yields D&amp;"08". With none for today the result is D&amp;"01". The result
    ''' goes to AMCA_NO and TBAMCA_NO.
    ''' </summary>
    Public Sub GET_CAT_MAX()
        On Error GoTo ErrorHandle
        Dim cmd4 As OleDb.OleDbCommand
        Dim reader4 As OleDb.OleDbDataReader
        cmd4 = New OleDb.OleDbCommand("SELECT AMCA_NO " & _
                                      " FROM  AMCA_MASTER_T where AMCA_NO LIKE '" & NOW_DATE & "%' order by AMCA_NO DESC", PROJECT_CNN)
        ' ExecuteReader needs PROJECT_CNN to be open already, unlike the adapters' Fill, which
        ' opens a closed connection itself.
        reader4 = cmd4.ExecuteReader
        If reader4.Read = True Then

            AMCA_NO = Val(reader4.GetValue(0)) + 1
        Else
            AMCA_NO = NOW_DATE & "01"

        End If
        reader4.Close()

        TBAMCA_NO.Text = AMCA_NO

ErrorHandle:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' INSERT_BOOL True inserts a master row numbered by GET_CAT_MAX. False updates the current
    ''' grid row inside a transaction. Both paths then delete and re-insert every performance and
    ''' sound row for AMCA_NO from the grids. On the insert path Tran stays Nothing, so nothing
    ''' there is rolled back.
    ''' </summary>
    Public Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ErrorHandle
        Dim CELL_VALUE As Object
        Dim ii As Integer
        Dim jj As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim DATA As String
        Dim i As Integer
        Dim PARAMS As New List(Of Object)
        Dim PARAM As Object
        Dim Tran As OleDb.OleDbTransaction = Nothing
        ' Redrawing first brings the point arrays, ptSEARCH and pt_GUGAN_CMM up to date with the
        ' current tables before the catalog calls at the end.
        DrawGraph_ALL(False)

        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Return

            ' AMCA_NO must be set here because it is written into the INSERT as a literal value.
            Call GET_CAT_MAX()


            ' Column list: every tbBOX_NAME name, then 암카단위기준. For names A, B, C the statement
            ' becomes "INSERT INTO AMCA_MASTER_T ( [A] , [B] , [C] ,[암카단위기준] ) VALUES ( n, ?, ?, ?
            ' )", with parameters B.Text, C.Text and the unit text. The first name's value is
            ' therefore AMCA_NO, not tbBOX_(0).Text.
            SQL = "INSERT INTO AMCA_MASTER_T ( " & " "

            For i = 0 To tbBOX_NAME.GetUpperBound(0)

                SQL = SQL & " [" & tbBOX_NAME(i) & "] "
                If i = tbBOX_NAME.GetUpperBound(0) Then
                    SQL = SQL & ",[암카단위기준] " & ") " & "VALUES ( "
                Else
                    SQL = SQL & ", "
                End If

            Next
            SQL = SQL & AMCA_NO & ","

            For i = 1 To tbBOX_NAME.GetUpperBound(0)
                SQL = SQL & " ?, "
                PARAMS.Add(tbBOX_(i).Text)
            Next
            SQL = SQL & " ? " & ")"
            PARAMS.Add(암카단위기준.Text)


        Else

            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Return

            ' The key comes from the grid's current row, not from the text boxes.
            AMCA_NO = AMCA_MASTER_T(AMCA_MASTER_T.Columns("AMCA_NO").Index, AMCA_MASTER_T.CurrentRow.Index).Value
            ' The rows deleted from here on come back by the rollback below if a later step fails.
            Tran = PROJECT_CNN.BeginTransaction()
            SQL = "DELETE FROM AMCA_성능_T WHERE AMCA_NO = '" & AMCA_NO & "'"
            cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN, Tran)
            cmd.ExecuteNonQuery()

            ' With names A and B this builds "UPDATE [AMCA_MASTER_T] SET [A] = ?, [B] = ?,
            ' [암카단위기준] = ? WHERE AMCA_NO = n". PARAMS receives A, B and the unit text in that same
            ' order.
            SQL = " UPDATE [AMCA_MASTER_T] SET "
            For i = 0 To tbBOX_NAME.GetUpperBound(0)
                SQL = SQL & " [" & tbBOX_NAME(i) & "] =  ?"
                PARAMS.Add(tbBOX_(i).Text)
                SQL = SQL & ", "
            Next

            SQL = SQL & " [암카단위기준] = ? "
            PARAMS.Add(암카단위기준.Text)
            SQL = SQL & " WHERE AMCA_NO  =  " & AMCA_NO

            ' Writes the edited texts into the master grid cells, so the update path can show them
            ' without reloading the list.
            For i = 0 To tbBOX_NAME.GetUpperBound(0)
                AMCA_MASTER_T(AMCA_MASTER_T.Columns(Trim(tbBOX_NAME(i))).Index, AMCA_MASTER_T.CurrentRow.Index).Value = tbBOX_(i).Text

            Next

#Region "DELETE OzLD_curve_T"

        End If

        ' OleDb matches ? placeholders by position, so PARAMS must be in exactly the order its
        ' placeholders were appended.
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN, Tran)
        For Each PARAM In PARAMS
            cmd.Parameters.AddWithValue("?", PARAM)
        Next
        cmd.ExecuteNonQuery()

        ' The child rows are replaced, not merged: whatever the grids hold at this moment becomes
        ' the record's full point set.
        SQL = "DELETE FROM AMCA_성능_T WHERE AMCA_NO = '" & AMCA_NO & "' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN, Tran)
        cmd.ExecuteNonQuery()

        SQL = "DELETE FROM AMCA_소음_T WHERE AMCA_NO = '" & AMCA_NO & "' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN, Tran)
        cmd.ExecuteNonQuery()

        ' Column names are taken from the grid in column index order, and AMCA_NO is added last.
        ' Every row's INSERT shares this prefix, so grid column names must match the table's
        ' columns.
        SQL = "INSERT INTO AMCA_성능_T ( "
        For jj = 0 To AMCA_성능_T.ColumnCount - 1

            SQL = SQL & " [" & AMCA_성능_T.Columns(jj).Name & "], "
            If jj = AMCA_성능_T.ColumnCount - 1 Then
                SQL = SQL & " AMCA_NO " & ") " & "VALUES ( "
            End If
        Next

        ' Saving stops at the first row whose first cell is DBNull or Nothing. That includes the
        ' grid's empty new-row line, and it also drops any rows that follow a blank NO. Other
        ' blank cells are written as 0, so a row with NO 3 and an empty Q saves Q = 0.
        For ii = 0 To AMCA_성능_T.RowCount - 1
            If TypeOf AMCA_성능_T(0, ii).Value Is DBNull Then Exit For
            If AMCA_성능_T(0, ii).Value Is Nothing Then Exit For
            DATA = ""
            PARAMS.Clear()

            For jj = 0 To AMCA_성능_T.ColumnCount - 1

                If TypeOf AMCA_성능_T(jj, ii).Value Is DBNull Then
                    CELL_VALUE = 0
                Else
                    CELL_VALUE = AMCA_성능_T(jj, ii).Value
                End If
                DATA = DATA & " ?, "
                PARAMS.Add(CELL_VALUE)

            Next
            ' AMCA_NO is added as a quoted literal in the last value position, matching its place
            ' at the end of the column list.
            DATA = DATA & " '" & AMCA_NO & "') "

            DATA = SQL & DATA
            cmd = New OleDb.OleDbCommand(DATA, PROJECT_CNN, Tran)
            For Each PARAM In PARAMS
                cmd.Parameters.AddWithValue("?", PARAM)
            Next
            cmd.ExecuteNonQuery()
        Next

        ' Same rebuild for the sound grid, whose placeholders follow its own column count.
        SQL = "INSERT INTO AMCA_소음_T ( "
        For jj = 0 To AMCA_소음_T.ColumnCount - 1

            SQL = SQL & " [" & AMCA_소음_T.Columns(jj).Name & "], "
            If jj = AMCA_소음_T.ColumnCount - 1 Then
                SQL = SQL & " AMCA_NO " & ") " & "VALUES ( "
            End If
        Next

        For ii = 0 To AMCA_소음_T.RowCount - 1
            If TypeOf AMCA_소음_T(0, ii).Value Is DBNull Then Exit For
            If AMCA_소음_T(0, ii).Value Is Nothing Then Exit For
            DATA = ""
            PARAMS.Clear()

            For jj = 0 To AMCA_소음_T.ColumnCount - 1

                If TypeOf AMCA_소음_T(jj, ii).Value Is DBNull Then
                    CELL_VALUE = 0
                Else
                    CELL_VALUE = AMCA_소음_T(jj, ii).Value
                End If
                DATA = DATA & " ?, "
                PARAMS.Add(CELL_VALUE)

            Next
            DATA = DATA & " '" & AMCA_NO & "') "

            DATA = SQL & DATA
            cmd = New OleDb.OleDbCommand(DATA, PROJECT_CNN, Tran)
            For Each PARAM In PARAMS
                cmd.Parameters.AddWithValue("?", PARAM)
            Next
            cmd.ExecuteNonQuery()
        Next

#End Region
        ' Only the update path has a transaction to commit.
        If Tran IsNot Nothing Then Tran.Commit()

        Call INSEART_CATALOG_CURVE()
        Call INSEART_CATALOG_SEARCH()

        ' Only an insert reloads the master list, because an update has already written its values
        ' into the grid cells.
        If INSERT_BOOL = True Then
            Call AMCA_MASTER_T_Disp()
        End If


ErrorHandle:
        ' A committed or rolled-back OleDbTransaction has Connection set to Nothing, so a failure
        ' after the commit does not roll back a second time.
        If Err.Number <> 0 AndAlso Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then Tran.Rollback()
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Removes the master row and both child tables' rows one after another, with no transaction.
    ''' Afterwards only the master list is reloaded; the detail grids and graph are not refreshed
    ''' here.
    ''' </summary>
    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        On Error GoTo ErrorHandle
        '----------------------------------------------------------
        'SQL 명령문 작성-DELETE
        '----------------------------------------------------------

        If MsgBox("삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return

        ' Val turns the cell into a number, which is then concatenated into the quoted key.
        AMCA_NO = Val(AMCA_MASTER_T(AMCA_MASTER_T.Columns("AMCA_NO").Index, AMCA_MASTER_T.CurrentRow.Index).Value)

        SQL = "DELETE FROM AMCA_MASTER_T WHERE AMCA_NO = '" & AMCA_NO & "' "
        Dim cmd As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        cmd.ExecuteNonQuery()

        SQL = "DELETE FROM AMCA_성능_T WHERE AMCA_NO = '" & AMCA_NO & "' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        cmd.ExecuteNonQuery()

        SQL = "DELETE FROM AMCA_소음_T WHERE AMCA_NO = '" & AMCA_NO & "' "
        cmd = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        cmd.ExecuteNonQuery()

        AMCA_MASTER_T_Disp()

ErrorHandle:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")


    End Sub


#End Region


    ''' <summary>
    ''' Saves the text boxes as an update of the currently selected record.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DATA_SAVE(False)

    End Sub

    ''' <summary>
    ''' Restores only the paired text boxes to their design-time text. 암카단위기준 and both grids keep
    ''' their contents.
    ''' </summary>
    Private Sub BT_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_clear.Click
        Dim i As Integer
        For i = 0 To tbBOX_NAME.GetUpperBound(0)

            tbBOX_(i).Text = tbBOX_DEFAULT(i)
        Next
    End Sub


    ''' <summary>
    ''' Converts inches to millimetres at 25.4 mm per inch, so 10 becomes 254. Non-numeric text
    ''' leaves the mm box unchanged.
    ''' </summary>
    Private Sub TBInletArea_dia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBInletArea_dia_inch.TextChanged

        If IsNumeric(TBInletArea_dia_inch.Text) = True Then
            TBInletArea_dia_mm.Text = Val(TBInletArea_dia_inch.Text) * 25.4
        End If
    End Sub

    ''' <summary>
    ''' Orders points by X alone, so the binary search below places each point by its flow position.
    ''' </summary>
    Private Function DrawPointXComparison(ByVal DP1 As DrawPoint, ByVal DP2 As DrawPoint) As Integer

        Return DP1.Location.X.CompareTo(DP2.Location.X)

    End Function

    ''' <summary>
    ''' Rebuilds a support list from data points. Each point maps to pixels as x = X*ScaleX + 120
    ''' and y = Height − 40 − Y*배율. With ScaleX 2, X = 50 gives x 220; with Height 400, rate 5 and Y
    ''' = 10 it gives y 310. CAL False hides the point markers. The sorted locations then go to the
    ''' curve through UpdateAll.
    ''' </summary>
    Public Sub 커브생성(ByVal pt_PT() As PointF, ByVal _SupportPoints As List(Of DrawPoint), ByVal 배율 As Double, ByVal COLOR_ As Color, ByRef CURVE As List(Of Polygon), Optional ByVal CAL As Boolean = True)

        Dim CurvePoints As PointF
        Dim i As Integer
        For i = 0 To _SupportPoints.Count - 1
            ' The For bound is evaluated once, so removing index 0 Count times empties the list
            ' and disposes every old point.
            _SupportPoints(0).Dispose()
            _SupportPoints.RemoveAt(0)

        Next

        Dim POINT_X As Double
        Dim POINT_Y As Double
        Dim TEMP_Point As DrawPoint

        For i = 0 To pt_PT.GetUpperBound(0)

            TEMP_Point = New DrawPoint(COLOR_)
            TEMP_Point.Control(pbGraph).CreatePen(COLOR_, 2)
            POINT_X = pt_PT(i).X() * ScaleX
            POINT_Y = pt_PT(i).Y() * 배율
            CurvePoints = New PointF(POINT_X + 120, pbGraph.Height - 40 - POINT_Y)

            If CAL = True Then
                TEMP_Point.Radius(2).HighLight(True).Location(CurvePoints).Visible = True
            Else
                TEMP_Point.Radius(2).HighLight(True).Location(CurvePoints).Visible = False
            End If
            _HighlightIndex = _SupportPoints.BinarySearch(TEMP_Point, IComparableX.ToComparer(Of DrawPoint)(New Comparison(Of DrawPoint)(AddressOf DrawPointXComparison)))
            ' BinarySearch returns the complement of the insertion index when no equal X exists,
            ' and Xor -1 undoes it: -3 becomes 2. An equal X returns that index, so the new point
            ' goes before the existing one.
            If _HighlightIndex < 0 Then _HighlightIndex = _HighlightIndex Xor -1

            _SupportPoints.Insert(_HighlightIndex, TEMP_Point)

        Next


        UpdateAll(CurvePoints.X, _SupportPoints, CURVE)
    End Sub
    Private Sub UpdateAll(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint), ByRef CURVE As List(Of Polygon))
        ' An empty support list gives a zero-length array.
        Dim PointStore(_SupportPoints.Count - 1) As PointF
        Dim i As Integer

        For i = 0 To _SupportPoints.Count - 1
            PointStore(i) = _SupportPoints(i).Location
        Next i

        ' When the first polygon is Nothing, the curve is left as is.
        If CURVE(0) Is Nothing Then
        Else
            CURVE(0).Visible = True
            CURVE(0).UpdatePath(PointStore)

        End If
    End Sub

    '지정된 좌표에 포인터 업데이트
    Private Sub UpdatePointer(ByVal X As Single, ByVal _SupportPoints As List(Of DrawPoint))
        ' Hides the shared pointer when there is no curve to follow.
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
            Return
        End If

        Dim PointOnCurve As PointF? = _ToInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = PointOnCurve.HasValue

        '포인터 업데이트
        If PointOnCurve.HasValue Then _Pointer.Location(PointOnCurve.Value)
    End Sub


    Private Sub BT_CURVE확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CURVE확인.Click
        DrawGraph_ALL(False)
    End Sub
    ''' <summary>
    ''' A click passes True, which also rebuilds the tooltip and LBL_XY_POS. Mouse movement passes
    ''' False and refreshes only the value labels.
    ''' </summary>
    Private Sub pbGraph_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseClick
        If DRAW_ON = False Then Return
        UpdatePointer(e.X, True)
    End Sub

    '마우스 이동시
    Private Sub pbGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseMove
        If DRAW_ON = False Then Return

        UpdatePointer(e.X, False)
    End Sub

    '지정된 좌표에 포인터 업데이트
    Private Sub UpdatePointer(ByVal X As Single, Optional ByVal TOOLTIP As Boolean = False)
        ' DrawGraph_ALL points _ToInterpolate at the static pressure curve, so the pointer tracks
        ' that curve.
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
            Return
        End If

        Dim PointOnCurve As PointF? = _ToInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = PointOnCurve.HasValue

        '포인터 업데이트
        If PointOnCurve.HasValue Then
            _Pointer.Location(PointOnCurve.Value)
            POINT_DISP_UPDATE(_Pointer.Location, TOOLTIP)
        End If
    End Sub

    ''' <summary>
    ''' Returns the curve's pixel Y at pixel X, or -1 when the curve has no point there. As a side
    ''' effect it moves the shared _Pointer onto that curve.
    ''' </summary>
    Public Function GetPointOnCurve(ByVal _TempInterpolate As Polygon, ByVal X As Double) As Double
        Dim Y As Double = 0

        Dim PointOnCurve As PointF? = _TempInterpolate.GetPointOnCurve(X)
        _Pointer.Visible = PointOnCurve.HasValue

        '포인터 업데이트
        If PointOnCurve.HasValue Then
            _Pointer.Location(PointOnCurve.Value)
            Y = _Pointer.Location.Y
        Else
            Y = -1
        End If

        Return Y
    End Function

    ''' <summary>
    ''' Inverts the pixel mapping used in 커브생성. With ScaleX 2, x 220 gives flow (220 − 120)/2 = 50.
    ''' With Height 400, y 310 and rate 5 it gives (400 − 40 − 310)/5 = 10. Static pressure is read
    ''' from the pointer position itself, which is already on that curve.
    ''' </summary>
    Public Sub POINT_DISP_UPDATE(ByVal LOCATION As PointF, ByVal TOOLTIP As Boolean)
        Dim X, Y As Double
        X = (LOCATION.X - 120) / ScaleX
        Y = LOCATION.Y
        Y = (pbGraph.Height - 40 - Y) / GVar.정압배율
        LB풍량.Text = Format(X, "#,##0.##")
        LB정압.Text = Format(Y, "####0.00")

        Y = GetPointOnCurve(CURVE_전압(0), LOCATION.X)
        If Y >= 0 Then Y = (pbGraph.Height - 40 - Y) / GVar.정압배율
        LB전압.Text = Format(Y, "##0.00")

        Y = GetPointOnCurve(CURVE_축동력(0), LOCATION.X)
        If Y >= 0 Then Y = (pbGraph.Height - 40 - Y) / GVar.축동력배율
        LB축동력.Text = Format(Y, "##0.0###")

        Y = GetPointOnCurve(CURVE_정압효율(0), LOCATION.X)
        If Y >= 0 Then Y = (pbGraph.Height - 40 - Y) / Scale효율
        LB정압효율.Text = Format(Y, "##0.00")

        Y = GetPointOnCurve(CURVE_전압효율(0), LOCATION.X)
        If Y >= 0 Then Y = (pbGraph.Height - 40 - Y) / Scale효율
        LB전압효율.Text = Format(Y, "##0.00")

        Y = GetPointOnCurve(CURVE_소음(0), LOCATION.X)
        ' Each value keeps -1 unconverted, so it shows as -1.00 when its curve does not cover this
        ' flow.
        If Y >= 0 Then Y = (pbGraph.Height - 40 - Y) / GVar.소음배율
        LB소음.Text = Format(Y, "##0.00")

        ' Querying the static pressure curve last leaves the shared pointer on that curve at this
        ' X.
        Y = GetPointOnCurve(CURVE_정압(0), LOCATION.X)

        ' The tooltip lists flow, both pressures, both efficiencies and shaft power; the sound
        ' value appears only in LB소음.
        If TOOLTIP = True Then
            Dim TIPSTRING As String

            TIPSTRING = "풍량  : " & LB풍량.Text & vbCrLf
            TIPSTRING = TIPSTRING & "정압  : " & LB정압.Text & vbCrLf
            TIPSTRING = TIPSTRING & "정압% : " & LB정압효율.Text & vbCrLf
            TIPSTRING = TIPSTRING & "전압  : " & LB전압.Text & vbCrLf
            TIPSTRING = TIPSTRING & "전압% : " & LB전압효율.Text & vbCrLf
            TIPSTRING = TIPSTRING & "축동력: " & LB축동력.Text
            ToolTip1.SetToolTip(Me.pbGraph, TIPSTRING)

            LBL_XY_POS.Text = TIPSTRING
        End If


    End Sub

    ''' <summary>
    ''' A resize recomputes every scale, so the pixel mapping and the curves match the new size.
    ''' </summary>
    Private Sub pbGraph_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGraph.SizeChanged
        DrawGraph_ALL(False)
    End Sub
    ''' <summary>Pairs each name of tbBOX_NAME with its TB-prefixed text box and keeps the designer's text as the default.</summary>
    Sub PrePareScreen()
        For i As Integer = 0 To tbBOX_NAME.GetUpperBound(0)
            ' Controls.Find searches nested containers and the first match is used. A name without
            ' a matching TB control leaves an empty array, and indexing it fails.
            tbBOX_(i) = CType(Me.Controls.Find("TB" & tbBOX_NAME(i), True)(0), TextBox)
            tbBOX_DEFAULT(i) = tbBOX_(i).Text
        Next
    End Sub

    ''' <summary>
    ''' Draws the AMCA test points of the record (Q against Ps, Pt, H, ηs, ηt and the sound LWA) in
    ''' their own units, plotted from 120 px left and 40 px above the bottom as POINT_DISP_UPDATE
    ''' reads them back, and builds the curves the pointer follows. PRINT also shows the drawing
    ''' in pbGraph_Total.
    ''' </summary>
    Sub DrawGraph_ALL(ByVal PRINT As Boolean)
        Dim Q, PS, PT, H, ES, ET, SQ, SL As New List(Of Single), i As Integer
        For Each R As DataRow In CURVE_table.Rows
            ' Deleted rows are skipped because their fields cannot be read, and so are rows whose
            ' Q is not numeric. Other blank fields become 0: DBNull & "" is "", and Val("") is 0.
            If R.RowState = DataRowState.Deleted OrElse Not IsNumeric(R("Q")) Then Continue For
            Q.Add(R("Q")) : PS.Add(Val(R("Ps") & "")) : PT.Add(Val(R("Pt") & "")) : H.Add(Val(R("H") & "")) : ES.Add(Val(R("etas") & "")) : ET.Add(Val(R("etat") & ""))
        Next
        For Each R As DataRow In 소음_table.Rows
            If R.RowState = DataRowState.Deleted OrElse Not IsNumeric(R("풍량")) Then Continue For
            SQ.Add(R("풍량")) : SL.Add(Val(R("LWA") & ""))
        Next
        ' Without performance points the drawing is cleared and pointer handling is disabled, even
        ' if sound points exist.
        MAX_PT = Q.Count : 소음MAX_PT = SQ.Count
        LBL_MAX_PT.Text = MAX_PT
        If MAX_PT = 0 Then pbGraph.BackgroundImage = Nothing : DRAW_ON = False : ptSEARCH = {} : pt_GUGAN_CMM = {} : Exit Sub
        ' Axis maxima get 10% headroom. A performance maximum Q of 500 and a sound maximum flow of
        ' 520 give 572. The efficiency axis is at least 1.1, and the 0.0001 floors keep the scales
        ' finite when every value is 0.
        MAX풍량 = Math.Max(Q.Max, IIf(SQ.Count > 0, SQ.DefaultIfEmpty.Max, 0)) * 1.1 : MIN풍량 = Q.Min
        MAX정압 = Math.Max(PT.Max, PS.Max) * 1.1 : MAX축동력 = H.Max * 1.1
        Dim 효율MAX As Double = Math.Max(1, Math.Max(ES.Max, ET.Max)) * 1.1
        ' 160 px covers the 120 px left and 40 px right margins, and 80 px covers 40 px top and
        ' bottom, matching the plot rectangle passed below. A width of 800 and MAX풍량 572 give
        ' ScaleX ≈ 1.119.
        ScaleX = (pbGraph.Width - 160) / MAX풍량
        GVar.정압배율 = (pbGraph.Height - 80) / Math.Max(MAX정압, 0.0001)
        GVar.축동력배율 = (pbGraph.Height - 80) / Math.Max(MAX축동력, 0.0001)
        ' Sound uses its largest LWA plus 10%, floored at 1. With no sound rows, DefaultIfEmpty
        ' yields 0 and the floor applies.
        GVar.소음배율 = (pbGraph.Height - 80) / Math.Max(SL.DefaultIfEmpty.Max * 1.1, 1)
        Scale효율 = (pbGraph.Height - 80) / 효율MAX

        ' Pairs the two lists element by element, so every list shares the index order in which
        ' rows were read.
        Dim ZIP = Function(A As List(Of Single), B As List(Of Single)) Enumerable.Range(0, A.Count).Select(Function(k) New PointF(A(k), B(k))).ToArray
        pt정압 = ZIP(Q, PS) : pt전압 = ZIP(Q, PT) : pt축동력 = ZIP(Q, H) : pt정압효율 = ZIP(Q, ES) : pt전압효율 = ZIP(Q, ET) : pt소음 = ZIP(SQ, SL)
        ' The search table takes the tested points; the graph table S_CNT + 1 points of static pressure
        ' evenly over 풍량시작_CMS to 풍량종료_CMS (the tested range when these are blank).
        ptSEARCH = pt정압
        ' Blank or non-positive start and end boxes fall back to the tested Q range. Each X is
        ' interpolated linearly between neighbouring tested points. With Q 100/200/300, PS
        ' 50/40/20 and X = 250, k stops at 2, giving 40 + (20 − 40)*50/100 = 30. k stays between 1
        ' and Count − 1, so an X outside the tested range extends the end segment, and a single
        ' point gives PS(0).
        Dim Q0 As Double = IIf(Val(TB풍량시작_CMS.Text) > 0, Val(TB풍량시작_CMS.Text), Q.Min), Q1 As Double = IIf(Val(TB풍량종료_CMS.Text) > 0, Val(TB풍량종료_CMS.Text), Q.Max)
        ReDim pt_GUGAN_CMM(S_CNT)
        For i = 0 To S_CNT
            Dim X As Double = Q0 + (Q1 - Q0) * i / S_CNT, k As Integer = 1
            Do While k < Q.Count - 1 AndAlso Q(k) < X : k += 1 : Loop
            pt_GUGAN_CMM(i) = New PointF(X, If(Q.Count < 2, PS(0), PS(k - 1) + (PS(k) - PS(k - 1)) * (X - Q(k - 1)) / Math.Max(Q(k) - Q(k - 1), 0.000001)))
        Next
        ' The sound entry's maximum, (Height − 80)/소음배율, equals the floored LWA maximum used to
        ' build that scale.
        Dim LINES As New List(Of Tuple(Of Pen, PointF(), Double)) From {
            Tuple.Create(New Pen(Color.Black, 2), pt정압, MAX정압), Tuple.Create(New Pen(Color.Blue, 2), pt전압, MAX정압),
            Tuple.Create(New Pen(Color.Red, 2), pt축동력, MAX축동력), Tuple.Create(New Pen(Color.Green, 2), pt정압효율, 효율MAX),
            Tuple.Create(New Pen(Color.DarkGreen, 2), pt전압효율, 효율MAX), Tuple.Create(New Pen(Color.Purple, 2), pt소음, (pbGraph.Height - 80) / GVar.소음배율)}
        pbGraph.BackgroundImage = frm_CurveManager.CURVE_BITMAP(pbGraph.Width, pbGraph.Height, MAX풍량, LINES, New RectangleF(120, 40, pbGraph.Width - 160, pbGraph.Height - 80))

        Dim CURVES() As List(Of Polygon) = {CURVE_정압, CURVE_전압, CURVE_축동력, CURVE_정압효율, CURVE_전압효율, CURVE_소음}
        Dim SUPPORTS() As List(Of DrawPoint) = {_정압SupportPoints, _전압SupportPoints, _축동력SupportPoints, _정압효율SupportPoints, _전압효율SupportPoints, _소음SupportPoints}
        Dim RATES() As Double = {GVar.정압배율, GVar.정압배율, GVar.축동력배율, Scale효율, Scale효율, GVar.소음배율}
        For i = 0 To CURVES.GetUpperBound(0)
            ' Each curve list gets one Mod_Spline with its line's pen the first time, and later
            ' draws reuse it. CURVES, SUPPORTS and RATES follow the same index order as LINES.
            If CURVES(i).Count = 0 Then CURVES(i).Add(New Mod_Spline) : CURVES(i)(0).Control(pbGraph).Pen(LINES(i).Item1)
            If LINES(i).Item2.Length > 0 Then 커브생성(LINES(i).Item2, SUPPORTS(i), RATES(i), LINES(i).Item1.Color, CURVES(i), False)
        Next
        _ToInterpolate = CURVE_정압(0)
        DRAW_ON = True
        If PRINT Then pbGraph_Total.BackgroundImage = pbGraph.BackgroundImage : pbGraph_Total.Visible = True
    End Sub

End Class
End Namespace
