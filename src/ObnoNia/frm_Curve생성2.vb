' Builds a curve of X against two value columns, Y and Y1, from a three-column grid, and lets the
' user shape it on a picture box with the mouse. Grid rows flow through Data_Make into SplineData
' sorted by X. CurveGrid_Cal turns the calibration text boxes into a pixel/value mapping, and
' DrawGraph_ALL uses it to turn each row into a DrawPoint in _SupportPoints. UpdateAll then passes
' those locations to every curve listed in _CurveDic. _미세조정_ runs the other way: it converts the
' dragged points back into values, rewrites the grid and copies the result to the clipboard.
' CB커브선택 picks whether Y (index 0) or Y1 (index 1) is shown, and curves are loaded from and saved
' to the CURVE_IMSI table through PROJECT_CNN.
Imports System.Data.Common
Namespace ObnoNia
Public Class frm_Curve생성2
    ''' <summary>
    ''' Draggable points kept in ascending X order. The BinarySearch in MouseDown and the neighbour
    ''' swaps in MouseMove both rely on that order.
    ''' </summary>
    Private _SupportPoints As New List(Of DrawPoint)
    ''' <summary>
    ''' Index into _SupportPoints of the point under the cursor or being dragged, or -1 when there
    ''' is none.
    ''' </summary>
    Private _HighlightIndex As Integer
    ''' <summary>
    ''' Distance from the point's rounded location to the mouse at grab time. MouseMove subtracts it
    ''' so the point does not jump to the cursor.
    ''' </summary>
    Private _DragGrabOffset As Point
    Private _Polygon As New Polygon
    Private _CubicSpline As New CubicSpline
    Private _BezierSpline As New Mod_Spline
    Private _BezierPathPoints As New Polygon
    ''' <summary>
    ''' The visible curve, other than _BezierPathPoints, that the pointer follows. It stays Nothing
    ''' until a curve button is checked.
    ''' </summary>
    Private _ToInterpolate As Polygon
    Private WithEvents _Pointer As New DrawPoint
    ''' <summary>
    ''' Maps each toolbar button to the curve whose visibility it toggles.
    ''' </summary>
    Private _CurveDic As New Dictionary(Of ToolStripButton, Polygon)
    Private _UserManual As New ControlCaption

    ''' <summary>
    ''' Holds two pixel positions and two values for each axis, plus pixels-per-unit scales. Every
    ''' pixel/value conversion reads it, and CurveGrid_Cal fills it.
    ''' </summary>
    Dim CurveGrid As GraphControlBox
    ''' <summary>
    ''' Numeric copy of the grid rows, sorted by X. Only the first MAX_PT entries hold valid data.
    ''' </summary>
    Private SplineData(50) As 베지어스플라인정보
    ''' <summary>
    ''' Stays False until Load has built the grid. DrawGraph_ALL and _미세조정_ return at once while it
    ''' is False, so events raised during Load do not draw with missing data.
    ''' </summary>
    Dim loadINIT As Boolean = False

    ''' <summary>
    ''' Number of valid points. Data_Make sets it from the grid, and _미세조정_ sets it from the support
    ''' points.
    ''' </summary>
    Private MAX_PT As Integer
    Dim graphic As Graphics
    Dim ScaleX As Double = 1, ScaleY As Double = 1
    Private DinamicData As 베지어스플라인정보
    Dim GX, GY As Double
    Dim OrgX As Double
    Private GVar As GraphControlVar
    Private AxGVar As GraphControlVar
    Private SQL As String
    Dim d_Adapter As DbDataAdapter
    Dim schemaTable As New DataTable()
    Dim ds As New DataSet()
    Dim commandbuilder As DbCommandBuilder
    Dim d_table As New DataTable
    Dim s_table As New DataTable

    Dim PICTURE_SCALE As Double = 1.0   '확대시에 그리는 SCALE
    Dim PICTURE_SIZE As Size   '그림의 CLIENT AREA 
    Dim OLD_HVAL As Integer, OLD_VVAL As Integer '이전 화면출력시의 SCROLLVALUE
    Dim PT_Y1() As PointF
    Dim PT_Y() As PointF
    Dim MAX_입구절대습도 As Double = 0
    Dim MAX_출구절대습도 As Double = 0
    Dim MAX_출구온도 As Double = 0
    Dim MIN_출구온도 As Double = 1000
    ''' <summary>
    ''' Table filled from the database for the curve name chosen in CB_CURVE_NAME.
    ''' </summary>
    Dim _table As DataTable

    Private Sub Frm_Curve생성_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' loadINIT is still False at this point, so the redraw triggered by this selection returns
        ' without drawing.
        Me.CB커브선택.SelectedIndex = 0
        Call _Init_Grid_Column()
        loadINIT = True
        AddKeyUpEvent(Me)

        _BezierPathPoints.Control(Me.pbGraph).Pen(Pens.Yellow)
        _BezierSpline.Control(Me.pbGraph).Pen(Pens.Yellow)
        _Polygon.Control(Me.pbGraph).Pen(Pens.Yellow)
        _CubicSpline.Control(Me.pbGraph).Pen(Pens.Yellow)

        ' The dictionary must be filled before btBezier.Checked is set below. The CheckedChanged
        ' handler looks the sender up in it, and a missing key would throw.
        With _CurveDic
            .Add(Me.btBezier, _BezierSpline)
            .Add(Me.btPolygon, _Polygon)
            .Add(Me.btBezierPathPoints, _BezierPathPoints)
            .Add(Me.btSpline, _CubicSpline)
        End With

        _Pointer.Control(pbGraph).CreatePen(Color.Blue, 2.0!)
        ' Raises CurveButtons_CheckedChanged, which shows the Bezier curve, makes it the pointer's
        ' curve and enables the path-points button.
        Me.btBezier.Checked = True

        Call FILL_CB_CURVE_NAME()
    End Sub
    ''' <summary>
    ''' Walks the control tree recursively. Only controls without children get the handler, so a
    ''' container never gets it itself; a TextBox, ComboBox or CheckBox named PER_TEMP is skipped.
    ''' </summary>
    Private Sub AddKeyUpEvent(Parent As Control)
        For Each Item As Control In Parent.Controls
            If Item.Controls.Count > 0 Then
                AddKeyUpEvent(Item)
            Else
                If TypeOf Item Is TextBox Or TypeOf Item Is ComboBox Or TypeOf Item Is CheckBox Then
                    If Item.Name <> "PER_TEMP" Then
                        AddHandler Item.KeyUp, AddressOf ControlKeyUp
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reads grid rows into SplineData until the first row with a DBNull or non-numeric cell, then
    ''' sorts them by X. MAX_PT ends as the count of good rows read, and any error is reported in a
    ''' message box.
    ''' </summary>
    Public Sub Data_Make()
        On Error GoTo err_debug
        ' Sizes the array to RowCount - 1 entries, one per row except the grid's last. A one-row
        ' grid gives ReDim(-1), an empty array.
        ReDim SplineData(Me.DataGrid.RowCount - 2)
        Dim i, k As Integer
        Dim Swap As 베지어스플라인정보
        i = 0
        Do While i <= Me.DataGrid.RowCount - 2
            If TypeOf Me.DataGrid.Item(0, i).Value Is DBNull Or TypeOf Me.DataGrid.Item(1, i).Value Is DBNull Or TypeOf Me.DataGrid.Item(2, i).Value Is DBNull Then
                Exit Do
            Else
                If IsNumeric(Me.DataGrid.Item(0, i).Value) And IsNumeric(Me.DataGrid.Item(1, i).Value) And IsNumeric(Me.DataGrid.Item(2, i).Value) Then
                    SplineData(i).X_PT = Me.DataGrid.Item(0, i).Value
                    SplineData(i).Y_PT = Me.DataGrid.Item(1, i).Value
                    SplineData(i).Y1_PT = Me.DataGrid.Item(2, i).Value
                    MAX_PT = i + 1
                Else
                    MAX_PT = i
                    Exit Do
                End If
            End If

            i = i + 1
        Loop
        ' Exchange sort: each later entry with a smaller X is swapped into position i, so after
        ' pass i the smallest remaining X sits at i. For example, X values 50, 20, 80 become 20,
        ' 50, 80.
        For i = 0 To MAX_PT - 2
            For k = i + 1 To MAX_PT - 1
                If SplineData(i).X_PT > SplineData(k).X_PT Then '작은것 옮기기.
                    Swap.X_PT = SplineData(i).X_PT
                    Swap.Y_PT = SplineData(i).Y_PT
                    Swap.Y1_PT = SplineData(i).Y1_PT

                    SplineData(i).X_PT = SplineData(k).X_PT
                    SplineData(i).Y_PT = SplineData(k).Y_PT
                    SplineData(i).Y1_PT = SplineData(k).Y1_PT

                    SplineData(k).X_PT = Swap.X_PT
                    SplineData(k).Y_PT = Swap.Y_PT
                    SplineData(k).Y1_PT = Swap.Y1_PT
                End If
            Next
        Next

' This label is also reached on normal completion, where Err.Number is 0 and nothing is shown.
err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Redraws the support points and curves from the current grid.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call DrawGraph_ALL()
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        ' The paste goes into the table the grid shows, as the paste button's does.
        d_table = Me.DataGrid.DataSource
        Call PASTE_GRID_DATA(Me.DataGrid, d_table)
        Call DrawGraph_ALL()
    End Sub
    ''' <summary>
    ''' Creates a fresh table with three columns, adds four rows of zeros, binds it to the grid and
    ''' writes sample values. The values go through the grid cells into the bound table.
    ''' </summary>
    Private Sub _Init_Grid_Column()
        On Error GoTo err_debug
        Dim i, k, CNT As Integer

        d_table = New DataTable

        d_table.Columns.Add("X_축")
        d_table.Columns.Add("Y_축")
        d_table.Columns.Add("Y1_축")


        ' The rows must exist before binding, so that the cell writes below have rows to land in.
        Call LINE_INSERT_GRID(Me.DataGrid, d_table)
        Call LINE_INSERT_GRID(Me.DataGrid, d_table)
        Call LINE_INSERT_GRID(Me.DataGrid, d_table)
        Call LINE_INSERT_GRID(Me.DataGrid, d_table)
        DataGrid.DataSource = d_table
        DataGrid.Update()
        DataGrid.Item(0, 0).Value = 0
        DataGrid.Item(1, 0).Value = 75
        DataGrid.Item(2, 0).Value = 2

        DataGrid.Item(0, 1).Value = 20
        DataGrid.Item(1, 1).Value = 50
        DataGrid.Item(2, 1).Value = 5

        DataGrid.Item(0, 2).Value = 50
        DataGrid.Item(1, 2).Value = 30
        DataGrid.Item(2, 2).Value = 6

        DataGrid.Item(0, 3).Value = 80
        DataGrid.Item(1, 3).Value = 20
        DataGrid.Item(2, 3).Value = 4

err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Appends one row with "0" in every column. Columns added by name only are String columns, so
    ''' the grid holds text until a number is written in.
    ''' </summary>
    Public Sub LINE_INSERT_GRID(ByRef CurveDataGrid As DataGridView, ByRef d_table As DataTable)
        Dim NewRow As DataRow = d_table.NewRow()
        Dim CNT As Integer
        For CNT = 0 To d_table.Columns.Count - 1
            NewRow(CNT) = "0"
        Next
        d_table.Rows.Add(NewRow)
        CurveDataGrid.Update()
    End Sub


    ''' <summary>
    ''' Replaces the table's rows with clipboard text. Tabs become commas and the text is split on
    ''' line feeds into lines. Each line with at least as many fields as the grid has columns adds a
    ''' row, and its numeric fields are written in order; the first shorter line ends the paste.
    ''' </summary>
    Public Sub PASTE_GRID_DATA(ByRef CurveDataGrid As DataGridView, ByRef d_table As DataTable)
        Dim i, k As Integer
        On Error GoTo err_debug

        Dim strCopyData As String = Clipboard.GetText()
        If strCopyData.Length < 1 Then Exit Sub

        Dim TmpCpyData As String = ""
        For i = 1 To strCopyData.Length
            If Mid(strCopyData, i, 1) = vbTab Then
                TmpCpyData = TmpCpyData + ","
            Else
                TmpCpyData = TmpCpyData + Mid(strCopyData, i, 1)
            End If
        Next
        strCopyData = TmpCpyData
        If strCopyData = "" Then Exit Sub

        ' Splitting on LF leaves a CR at the end of each line. Text that ends with a line break
        ' yields one extra, empty piece.
        Dim arrayRowData() As String = strCopyData.Split(vbLf)
        Dim arrayColData() As String
        ' Needs more than two pieces. For example, two lines followed by a final line break give
        ' three pieces and pass.
        If arrayRowData.Length > 2 Then
            For i = 0 To d_table.Rows.Count - 1
                d_table.Rows(0).Delete()
            Next
        Else
            MsgBox("3줄이상 붙여넣으세요")
            Exit Sub
        End If
        For i = 0 To arrayRowData.Length - 1
            arrayColData = arrayRowData(i).Split(",")
            ' The empty piece after a final line break has one field, so it ends the loop here.
            If arrayColData.Length < CurveDataGrid.ColumnCount Then
                Exit For
            End If
            Call LINE_INSERT_GRID(CurveDataGrid, d_table)
            For k = 0 To arrayColData.GetUpperBound(0)
                If k > CurveDataGrid.ColumnCount - 1 Then
                    Exit For
                End If
                ' Fields that are not numeric keep the "0" written by LINE_INSERT_GRID.
                If IsNumeric(arrayColData(k)) Then
                    CurveDataGrid.Item(k, i).Value = Val(arrayColData(k))
                End If
            Next
            CurveDataGrid.Update()
        Next
err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Pastes into the bound table, rebuilds SplineData from the new rows, then redraws.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_정압붙여넣기.Click
        Call PASTE_GRID_DATA(Me.DataGrid, d_table)
        Call Data_Make()
        Call DrawGraph_ALL()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Sets opacity from the combo text as a percentage, so "80" gives 0.8.
        Me.Opacity = Val(Me.ComboBox1.Text) / 100
    End Sub


    Private Sub pbGraph_SizeChanged(sender As System.Object, e As System.EventArgs) Handles pbGraph.SizeChanged
        Call DrawGraph_ALL()
    End Sub

    ''' <summary>
    ''' Pressing Enter in a single-line TextBox moves focus to the next control by sending Tab.
    ''' Every key-up is marked handled.
    ''' </summary>
    Private Sub ControlKeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If TypeOf Me.ActiveControl Is TextBox AndAlso e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox Then
                If CType(Me.ActiveControl, TextBox).Multiline Then Exit Sub
            ElseIf TypeOf Me.ActiveControl Is ComboBox And e.KeyCode = Keys.Down Then
                Exit Sub
            End If

            SendKeys.Send("{Tab}")
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Adds up Left and Top offsets up the parent chain until the form is reached, so target must
    ''' be the form or lie inside it. A control at (5,10) in a panel at (100,20) gives (105,30).
    ''' </summary>
    Public Function AbsolutePoint(target As Control) As Point
        AbsolutePoint = New Point()
        Dim current As Control = target
        Do Until current Is Me
            AbsolutePoint.Offset(current.Left, current.Top)
            current = current.Parent
        Loop
    End Function


    Private Sub CB_TOP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CB_TOP.CheckedChanged
        If Me.CB_TOP.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Switching between Y and Y1 places the support points again from SplineData on the chosen
    ''' axis.
    ''' </summary>
    Private Sub CB커브선택_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB커브선택.SelectedIndexChanged
        Call DrawGraph_ALL()
    End Sub
    ''' <summary>
    ''' Compares points by X only. MouseDown passes this to BinarySearch.
    ''' </summary>
    Private Function DrawPointXComparison(DP1 As DrawPoint, DP2 As DrawPoint) As Integer
        Return DP1.Location.X.CompareTo(DP2.Location.X)
    End Function

    ''' <summary>
    ''' Only runs when the polygon, spline or Bezier button is checked. It asks the pointer curve
    ''' for its point at pixel X and hides the pointer where the curve returns none.
    ''' </summary>
    Private Sub UpdatePointer(X As Single)
        If Not (btPolygon.Checked Or btSpline.Checked Or btBezier.Checked) Then Exit Sub
        If _ToInterpolate Is Nothing Then
            _Pointer.Visible = False
        Else
            Dim PT As PointF? = _ToInterpolate.GetPointOnCurve(X)
            _Pointer.Visible = PT.HasValue
            If PT.HasValue Then _Pointer.Location(PT.Value)
        End If
    End Sub

    ''' <summary>
    ''' Passes the support point locations to each curve, then gives _BezierPathPoints the Bezier
    ''' spline's draw path.
    ''' </summary>
    Private Sub UpdateAll(X As Single)
        ' One entry per support point. With no points this is PointF(-1), an empty array.
        Dim PathPts((_SupportPoints.Count - 1)) As PointF
        For i As Integer = 0 To _SupportPoints.Count - 1
            PathPts(i) = _SupportPoints(i).Location
        Next
        ' Support point locations are pushed to every curve except _BezierPathPoints, which gets the
        ' Bezier spline's path points, its control points included.
        For Each CS As Polygon In _CurveDic.Values
            If CS IsNot _BezierPathPoints Then
                CS.UpdatePath(PathPts)
            End If
        Next
        ' The Bezier path is read only after the loop above has passed the new points to the
        ' Bezier spline. An empty path gives an empty array.
        With _BezierSpline.DrawPath
            If .PointCount > 0 Then
                PathPts = .PathPoints
            Else
                PathPts = New PointF(-1) {}
            End If
        End With
        _BezierPathPoints.UpdatePath(PathPts)
    End Sub

    '서포트 포인트들 중에서 마우스 커서가 올라간 포인트를 확인(Highlight) 합니다.
    Private Sub TryHighlightAt(Pt As Point)
        ' 먼저 포인트 위에 마우스 커서가 있는지 확인 합니다.

        For _HighlightIndex = 0 To _SupportPoints.Count - 1
            ' The field itself is the loop counter. After Exit For it holds the index of the hit,
            ' and after a full pass with no hit it equals Count.
            If _SupportPoints(_HighlightIndex).TryHighLight(Pt) Then Exit For
        Next

        '나머지 포인트들은 highlight 해제 합니다.
        For i As Integer = _HighlightIndex + 1 To _SupportPoints.Count - 1
            _SupportPoints(i).HighLight(False)
        Next
        '커서 아래 포인트가 없다면 _highlightIndex = -1 입니다.
        If _HighlightIndex >= _SupportPoints.Count Then _HighlightIndex = -1
    End Sub

    ''' <summary>
    ''' Keeps the path-points button usable only while Bezier is checked, then shows or hides the
    ''' sender's curve. It also picks the pointer's curve: a curve just checked becomes it;
    ''' otherwise it is the first visible curve found in the dictionary. When no curve is visible,
    ''' _ToInterpolate keeps its old value.
    ''' </summary>
    Private Sub CurveButtons_CheckedChanged(sender As Object, e As EventArgs) Handles btSpline.CheckedChanged, btPolygon.CheckedChanged, btBezier.CheckedChanged, btBezierPathPoints.CheckedChanged
        ' "BezierPathPoitns" 버튼을 BezierSpline이 체크되어 있을 때에만 사용할 수 있습니다.
        btBezierPathPoints.Enabled = btBezier.Checked
        ' Unchecking the button raises this handler again for btBezierPathPoints before the
        ' current call goes on.
        If Not btBezierPathPoints.Enabled Then btBezierPathPoints.Checked = False

        Dim Button As ToolStripButton = CType(sender, ToolStripButton)
        Dim Curve As Polygon = _CurveDic(Button)
        Curve.Visible = Button.Checked

        ' 체크되지 않은 곡선 그리기 중지 
        ' Button이 체크되어 있다면 Pointer에 사용하기
        If Curve IsNot _BezierPathPoints Then
            If Curve.Visible Then
                _ToInterpolate = Curve
            Else
                For Each Curve In _CurveDic.Values
                    If Curve IsNot _BezierPathPoints AndAlso Curve.Visible Then
                        _ToInterpolate = Curve
                        Exit For
                    End If
                Next
            End If
        End If

        UpdateAll(_Pointer.Location.X)
    End Sub
    ''' <summary>
    ''' Each move of the pointer refreshes the value label.
    ''' </summary>
    Private Sub _Pointer_LocationChanged(Sender As DrawPoint) Handles _Pointer.LocationChanged
        Call POINT_DISP(Sender.Location)
    End Sub

    ''' <summary>
    ''' Maps a pixel location to axis values by linear interpolation between the two calibration
    ''' pairs. The Y axis is inverted because screen y grows downward. With X_POS 100..500 for
    ''' values 0..200, x = 300 gives 100; with Y_POS(0) = 400 for 0 and Y_POS(1) = 100 for 60, y =
    ''' 250 gives 30. CurveGrid must already have been filled by CurveGrid_Cal.
    ''' </summary>
    Public Function POINT_DISP(ByVal LOCATION As PointF) As PointF
        Dim X_VAL, Y_VAL As Double

        X_VAL = (LOCATION.X - CurveGrid.X_POS(0)) * (CurveGrid.X_VALUE(1) - CurveGrid.X_VALUE(0)) / (CurveGrid.X_POS(1) - CurveGrid.X_POS(0)) + CurveGrid.X_VALUE(0)

        ' Index 0 converts Y through the Y pair, and any other index uses the Y1 pair.
        If Me.CB커브선택.SelectedIndex = 0 Then
            Y_VAL = (CurveGrid.Y_POS(0) - LOCATION.Y) * (CurveGrid.Y_VALUE(1) - CurveGrid.Y_VALUE(0)) / (CurveGrid.Y_POS(0) - CurveGrid.Y_POS(1)) + CurveGrid.Y_VALUE(0)
            Me.Label_MouseMove.Text = "X(" & Format(X_VAL, "0.##") & ") Y축(" & Format(Y_VAL, "0.###") & ")" & LOCATION.ToString
        Else
            Y_VAL = (CurveGrid.Y1_POS(0) - LOCATION.Y) * (CurveGrid.Y1_VALUE(1) - CurveGrid.Y1_VALUE(0)) / (CurveGrid.Y1_POS(0) - CurveGrid.Y1_POS(1)) + CurveGrid.Y1_VALUE(0)
            Me.Label_MouseMove.Text = "X(" & Format(X_VAL, "0.##") & ") Y-1축(" & Format(Y_VAL, "0.###") & ")" & LOCATION.ToString
        End If
        POINT_DISP = New PointF(X_VAL, Y_VAL)
    End Function
    ''' <summary>
    ''' The label is recomputed whether the pointer has just been shown or hidden.
    ''' </summary>
    Private Sub _Pointer_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _Pointer.VisibleChanged
        With CType(sender, DrawPoint)
            If Not .Visible Then
                POINT_DISP(sender.Location)
                Application.DoEvents()
            Else
                POINT_DISP(sender.Location)
            End If
        End With
    End Sub
    ''' <summary>
    ''' A left click grabs the highlighted point, or adds a new one at its sorted X position. A
    ''' right click deletes the highlighted point. A middle click copies the pixel coordinate into
    ''' whichever calibration box has focus.
    ''' </summary>
    Private Sub frmInterpolVB8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseDown
        Dim pt As DrawPoint
        Select Case e.Button
            Case MouseButtons.Left

                If _HighlightIndex < 0 Then
                    ' New points can only be added while the Y curve is chosen. In Y1 mode the
                    ' existing points can only be moved.
                    If Me.CB커브선택.SelectedIndex = 1 Then
                        Exit Sub
                    End If

                    pt = New DrawPoint
                    pt.Control(pbGraph).CreatePen(Color.Black, 2.0!)
                    pt.Radius(5).HighLight(True).Location(e.Location).Visible = True

                    _HighlightIndex = _SupportPoints.BinarySearch(pt, IComparableX.ToComparer(New Comparison(Of DrawPoint)(AddressOf DrawPointXComparison)))
                    If _HighlightIndex < 0 Then
                        ' BinarySearch returns the bitwise complement of the insertion index when
                        ' no equal X exists. Xor -1 undoes it, so -3 becomes 2. When an equal X is
                        ' found, the new point goes in front of it.
                        _HighlightIndex = _HighlightIndex Xor -1
                    End If
                    _SupportPoints.Insert(_HighlightIndex, pt)
                Else
                    pt = _SupportPoints(_HighlightIndex)
                End If
                ' Stored so that dragging keeps the cursor at the same spot on the point. For a
                ' newly made point the offset is only the rounding difference.
                _DragGrabOffset = e.Location - New Size(Point.Round(pt.Location))
                UpdateAll(pt.Location.X)
                Call POINT_DISP_UPDATE(pt.Location)


            Case MouseButtons.Right
                If _HighlightIndex >= 0 Then
                    ' The point is disposed before it leaves the list.
                    _SupportPoints(_HighlightIndex).Dispose()
                    _SupportPoints.RemoveAt(_HighlightIndex)
                    _HighlightIndex = -1
                    UpdateAll(_Pointer.Location.X)
                End If
            ' Focus moves through the boxes in order: X start, X end, Y start, Y end, Y1 start, Y1
            ' end. Repeated middle clicks therefore fill the whole calibration.
            Case MouseButtons.Middle
                If TB_XPOS_START.Focused Then
                    TB_XPOS_START.Text = e.Location.X
                    TB_XPOS_END.Focus()
                ElseIf TB_XPOS_END.Focused Then
                    TB_XPOS_END.Text = e.Location.X
                    TB_YPOS_START.Focus()
                ElseIf TB_YPOS_START.Focused Then
                    TB_YPOS_START.Text = e.Location.Y
                    TB_YPOS_END.Focus()
                ElseIf TB_YPOS_END.Focused Then
                    TB_YPOS_END.Text = e.Location.Y
                    TB_Y1POS_START.Focus()
                ElseIf TB_Y1POS_START.Focused Then
                    TB_Y1POS_START.Text = e.Location.Y
                    TB_Y1POS_END.Focus()
                ElseIf TB_Y1POS_END.Focused Then
                    TB_Y1POS_END.Text = e.Location.Y
                End If
        End Select

    End Sub

    ''' <summary>
    ''' With no button pressed, updates the highlight and moves the pointer along the curve. With
    ''' the left button, drags the highlighted point within the picture box and keeps the list in X
    ''' order.
    ''' </summary>
    Private Sub pnlCanvas_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseMove
        Dim pt As DrawPoint, NewPosition As Point, NewX As Single
        Select Case e.Button
            Case MouseButtons.None
                TryHighlightAt(e.Location)
                UpdatePointer(e.X)
            Case MouseButtons.Left
                If _HighlightIndex >= 0 Then
                    pt = _SupportPoints(_HighlightIndex)
                    NewPosition = e.Location - New Size(_DragGrabOffset)
                    ' In Y1 mode the point keeps its X, so dragging is vertical only.
                    If Me.CB커브선택.SelectedIndex = 1 Then
                        NewPosition.X = pt.Location.X
                    End If
                    pt.Location(DrawingX.ClipIn(NewPosition, pbGraph.ClientRectangle))

                    NewX = pt.Location.X

                    ' Checks one neighbour on each side per move event, swapping when the point
                    ' has crossed it. This keeps _SupportPoints sorted, and _HighlightIndex keeps
                    ' following the dragged point.
                    If _HighlightIndex < _SupportPoints.Count - 1 Then
                        If NewX > _SupportPoints(_HighlightIndex + 1).Location.X Then
                            CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex + 1)
                            _HighlightIndex += 1
                        End If
                    End If

                    If _HighlightIndex > 0 Then
                        If NewX < _SupportPoints(_HighlightIndex - 1).Location.X Then
                            CollectionX.Swap(_SupportPoints, _HighlightIndex, _HighlightIndex - 1)
                            _HighlightIndex -= 1
                        End If
                    End If
                    UpdateAll(pt.Location.X)
                    Call POINT_DISP_UPDATE(e.Location)

                End If

            Case MouseButtons.Right
        End Select
    End Sub
    ''' <summary>
    ''' Turns the support points back into grid values. The old grid curve is stored in tX/tY first
    ''' and the table is resized to one row per point. Each point's pixel location is then converted
    ''' to values, and the axis not being edited is taken from the old curve at the new X. The grid,
    ''' SplineData and the clipboard receive the rounded values, and the graph is redrawn.
    ''' </summary>
    Public Sub _미세조정_()
        Dim CNT, K As Integer
        Dim buf_pt, OUT_STR As String
        Dim X_PT, Y_PT As Double

        Dim POINT_IMSI As PointF

        If Not loadINIT Then Exit Sub
        CNT = 0
        Dim cnt_i As Integer
        ReDim SplineData(_SupportPoints.Count - 1)
        OUT_STR = ""
        OUT_STR = "NO" & vbTab & "X_축" & vbTab & "Y_축" & vbTab & "Y_1_축" & vbCrLf
        ' Entry 0 stays 0 and rows fill from index 1. This is the layout handed to
        ' Graph_Calulation.getCurvePt.
        Dim tX(Me.DataGrid.RowCount - 1) As Double
        Dim tY(Me.DataGrid.RowCount - 1) As Double

        Dim STX, ETX As Double
        Dim XPOS, YPOS, YPOS1 As Double

        STX = -1 : ETX = -1
        Do While CNT <= Me.DataGrid.RowCount - 2
            If TypeOf Me.DataGrid.Item(0, CNT).Value Is DBNull Or TypeOf Me.DataGrid.Item(1, CNT).Value Is DBNull Or TypeOf Me.DataGrid.Item(2, CNT).Value Is DBNull Then
                Exit Do
            Else
                If IsNumeric(Me.DataGrid.Item(0, CNT).Value) And IsNumeric(Me.DataGrid.Item(1, CNT).Value) And IsNumeric(Me.DataGrid.Item(2, CNT).Value) Then
                    tX(CNT + 1) = Me.DataGrid.Item(0, CNT).Value
                    ' tY holds the column that is not being dragged: Y1 (column 2) in Y mode, Y
                    ' (column 1) in Y1 mode. The dragged column then comes from the point, and the
                    ' other is read from the old curve.
                    If Me.CB커브선택.SelectedIndex = 1 Then
                        tY(CNT + 1) = Me.DataGrid.Item(1, CNT).Value
                    Else
                        tY(CNT + 1) = Me.DataGrid.Item(2, CNT).Value
                    End If

                Else
                    Exit Do
                End If
            End If

            CNT += 1
        Loop

        ' From here MAX_PT counts support points rather than grid rows.
        MAX_PT = _SupportPoints.Count
        For CNT = 0 To MAX_PT - 1
            Call LINE_INSERT_GRID(Me.DataGrid, d_table)
            Application.DoEvents()
        Next
        ' The old rows are deleted only after their values were copied into tX and tY, and after the
        ' new rows were added, so the bound table is never empty.
        For cnt_i = 0 To Me.DataGrid.RowCount - 2 - MAX_PT
            d_table.Rows.RemoveAt(0)
            Me.DataGrid.Update()
            Application.DoEvents()
        Next
        Me.DataGrid.Update()

        For CNT = 0 To MAX_PT - 1
            ' Stores the point's value coordinates on the point itself.
            _SupportPoints(CNT).LogicalPT = POINT_DISP(_SupportPoints(CNT).Location)
            X_PT = _SupportPoints(CNT).LogicalPT.X
            If Me.CB커브선택.SelectedIndex = 0 Then
                Y_PT = _SupportPoints(CNT).LogicalPT.Y
                YPOS = Graph_Calulation.getCurvePt(X_PT, tX, tY)
                ' A negative result is replaced by the first stored value for the first point and
                ' by the last array entry for the others.
                If CNT = 0 And YPOS < 0 Then YPOS = tY(1) Else If YPOS < 0 Then YPOS = tY(tY.GetUpperBound(0))
            Else
                Y_PT = Graph_Calulation.getCurvePt(X_PT, tX, tY)
                YPOS = _SupportPoints(CNT).LogicalPT.Y
                If CNT = 0 And Y_PT < 0 Then Y_PT = tY(1) Else If Y_PT < 0 Then Y_PT = tY(tY.GetUpperBound(0))
            End If

            ' Format returns text that is converted back to Double, rounding to four decimals, so
            ' 12.345678 becomes 12.3457.
            X_PT = Format(X_PT, "0.####")
            Y_PT = Format(Y_PT, "0.####")
            YPOS = Format(YPOS, "0.####")
            SplineData(CNT).X_PT = X_PT
            SplineData(CNT).Y_PT = Y_PT
            SplineData(CNT).Y1_PT = YPOS

            Me.DataGrid.Item(0, CNT).Value = X_PT
            Me.DataGrid.Item(1, CNT).Value = Y_PT
            Me.DataGrid.Item(2, CNT).Value = YPOS
            OUT_STR = OUT_STR & X_PT & vbTab & Y_PT & vbTab & YPOS & vbCrLf
            Application.DoEvents()
        Next

        ' The clipboard gets a header line followed by one tab-separated line per point.
        Clipboard.SetText(OUT_STR)

        Call DrawGraph_ALL()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles BT_미세조정.Click
        Call _미세조정_()
    End Sub
    ''' <summary>
    ''' Reads the calibration boxes into CurveGrid and computes pixels-per-unit scales. It returns
    ''' False without a message when any check fails, and shows a message box on an error. With
    ''' X_POS 100 and 500 for values 0 and 200, X_SCALE is 2.
    ''' </summary>
    Function CurveGrid_Cal() As Boolean
        On Error GoTo err_debug

        ReDim CurveGrid.X_POS(1)
        ReDim CurveGrid.Y_POS(1)
        ReDim CurveGrid.Y1_POS(1)
        ReDim CurveGrid.X_VALUE(1)
        ReDim CurveGrid.Y_VALUE(1)
        ReDim CurveGrid.Y1_VALUE(1)
        CurveGrid.X_POS(0) = Val(TB_XPOS_START.Text)
        CurveGrid.X_VALUE(0) = Val(TB_XPOS_START_VALUE.Text)

        CurveGrid.X_POS(1) = Val(TB_XPOS_END.Text)
        CurveGrid.X_VALUE(1) = Val(TB_XPOS_END_VALUE.Text)

        CurveGrid.Y_POS(0) = Val(TB_YPOS_START.Text)
        CurveGrid.Y_VALUE(0) = Val(TB_YPOS_START_VALUE.Text)

        CurveGrid.Y_POS(1) = Val(TB_YPOS_END.Text)
        CurveGrid.Y_VALUE(1) = Val(TB_YPOS_END_VALUE.Text)

        CurveGrid.Y1_POS(0) = Val(TB_Y1POS_START.Text)
        CurveGrid.Y1_VALUE(0) = Val(TB_Y1POS_START_VALUE.Text)

        CurveGrid.Y1_POS(1) = Val(TB_Y1POS_END.Text)
        CurveGrid.Y1_VALUE(1) = Val(TB_Y1POS_END_VALUE.Text)

        ' The X start pixel must lie left of the end pixel, and the start value must be smaller.
        If CurveGrid.X_POS(0) >= CurveGrid.X_POS(1) Or CurveGrid.X_VALUE(0) >= CurveGrid.X_VALUE(1) Then Exit Function
        ' The Y start pixel must be larger, lower on screen, than the end pixel while its value is
        ' smaller. The same rule holds for Y1 on the next line.
        If CurveGrid.Y_POS(0) <= CurveGrid.Y_POS(1) Or CurveGrid.Y_VALUE(0) >= CurveGrid.Y_VALUE(1) Then Exit Function
        If CurveGrid.Y1_POS(0) <= CurveGrid.Y1_POS(1) Or CurveGrid.Y1_VALUE(0) >= CurveGrid.Y1_VALUE(1) Then Exit Function

        CurveGrid.X_SCALE = Math.Abs(CurveGrid.X_POS(1) - CurveGrid.X_POS(0)) / Math.Abs(CurveGrid.X_VALUE(1) - CurveGrid.X_VALUE(0))
        CurveGrid.Y_SCALE = Math.Abs(CurveGrid.Y_POS(0) - CurveGrid.Y_POS(1)) / Math.Abs(CurveGrid.Y_VALUE(1) - CurveGrid.Y_VALUE(0))
        CurveGrid.Y1_SCALE = Math.Abs(CurveGrid.Y1_POS(0) - CurveGrid.Y1_POS(1)) / Math.Abs(CurveGrid.Y1_VALUE(1) - CurveGrid.Y1_VALUE(0))
        CurveGrid_Cal = True
err_debug:
        If Err.Number <> 0 Then
            CurveGrid_Cal = False
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Function
    ''' <summary>
    ''' Colours the focused calibration box red, and the LostFocus handler below turns it white
    ''' again, showing which box a middle click will fill.
    ''' </summary>
    Private Sub TB_TextGotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        TB_XPOS_START.GotFocus, _
        TB_XPOS_END.GotFocus, _
        TB_YPOS_START.GotFocus, _
        TB_YPOS_END.GotFocus, _
        TB_Y1POS_START.GotFocus, _
        TB_Y1POS_END.GotFocus
        Dim A As TextBox
        A = sender
        A.BackColor = Color.Red
    End Sub
    Private Sub TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        TB_XPOS_START.LostFocus, _
        TB_XPOS_END.LostFocus, _
        TB_YPOS_START.LostFocus, _
        TB_YPOS_END.LostFocus, _
        TB_Y1POS_START.LostFocus, _
        TB_Y1POS_END.LostFocus

        Dim A As TextBox
        A = sender
        A.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Fills CB_CURVE_NAME with the distinct names in CURVE_IMSI. When a name is given, it is put
    ''' back into the combo text afterwards.
    ''' </summary>
    Sub FILL_CB_CURVE_NAME(Optional CURVE_NAME As String = "")
        On Error GoTo err_debug
        SQL = "SELECT DISTINCT CURVE_NAME  FROM CURVE_IMSI "
        Dim SQL_CMD As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        Dim DataReader As OleDb.OleDbDataReader = SQL_CMD.ExecuteReader()
        CB_CURVE_NAME.Items.Clear()
        Do While DataReader.Read = True
            ' SQL is passed to DATA_READ_DB and then added as the item, so each item is whatever
            ' SQL holds after that call.
            DATA_READ_DB(DataReader, "CURVE_NAME", SQL)
            CB_CURVE_NAME.Items.Add(SQL)
        Loop
        DataReader.Close()
        If CURVE_NAME <> "" Then CB_CURVE_NAME.Text = CURVE_NAME
err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Loads the rows of the chosen curve into a new table bound to the grid, then reads the name
    ''' and RPM of the first matching row into the controls. It does not redraw.
    ''' </summary>
    Private Sub CB_CURVE_NAME_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_CURVE_NAME.SelectedIndexChanged
        On Error GoTo err_debug
        If CB_CURVE_NAME.Items.Count <= 0 Then Exit Sub
        If CB_CURVE_NAME.SelectedItem Is Nothing Then Exit Sub
        Dim QUERY As String
        QUERY = "SELECT 풍량 AS X_축, 정압 AS Y_축, 축동력 AS Y1_축 FROM CURVE_IMSI " & _
        "WHERE CURVE_NAME = ?"
        _table = New DataTable()
        Dim SQL_CMD As New OleDb.OleDbCommand(QUERY, PROJECT_CNN)
        ' OleDb parameters are positional, so the order of AddWithValue calls must match the order
        ' of the ? marks.
        SQL_CMD.Parameters.AddWithValue("?", CB_CURVE_NAME.Text)
        d_Adapter = New OleDb.OleDbDataAdapter(SQL_CMD)
        _table.Locale = System.Globalization.CultureInfo.InvariantCulture
        _table.Clear()
        d_Adapter.Fill(_table)
        ' From here the grid is bound to _table, and the fine adjustment works on it as d_table.
        Me.DataGrid.DataSource = _table
        ' From here d_table refers to the database table, so paste and fine adjustment change the
        ' rows shown.
        d_table = _table
        QUERY = "SELECT TOP 1 CURVE_NAME, RPM, 풍량 AS X_축, 정압 AS Y_축, 축동력 AS Y1_축 FROM CURVE_IMSI " & _
        "WHERE CURVE_NAME = ?"
        SQL_CMD = New OleDb.OleDbCommand(QUERY, PROJECT_CNN)
        SQL_CMD.Parameters.AddWithValue("?", CB_CURVE_NAME.Text)
        Dim DataReader As OleDb.OleDbDataReader = SQL_CMD.ExecuteReader()
        If DataReader.Read() Then
            DATA_READ_DB(DataReader, "CURVE_NAME", CB_CURVE_NAME.Text)
            DATA_READ_DB(DataReader, "RPM", TB_RPM.Text)
        End If
        DataReader.Close()
err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Saves the grid under the name in CB_CURVE_NAME. If the name already exists and the user
    ''' confirms, all its rows are deleted first. Rows are then inserted in grid order until the
    ''' first DBNull or non-numeric row, and all of them get the same RPM, which Val makes 0 for
    ''' non-numeric text.
    ''' </summary>
    Private Sub BT_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BT_SAVE.Click
        On Error GoTo err_debug
        Dim QUERY_MSG As String
        Dim i As Integer
        If Me.CB_CURVE_NAME.Text = "" Then
            MsgBox("커브명칭을 입력하세요.")
            Exit Sub
        End If

        SQL = "SELECT TOP 1 CURVE_NAME, RPM, 풍량 AS X_축, 정압 AS Y_축, 축동력 AS Y1_축 FROM CURVE_IMSI " & _
        "WHERE CURVE_NAME = ?"
        Dim SQL_CMD As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        SQL_CMD.Parameters.AddWithValue("?", Me.CB_CURVE_NAME.Text)
        Dim DataReader As OleDb.OleDbDataReader = SQL_CMD.ExecuteReader()
        If DataReader.Read() Then
            If MsgBox("이미 커브명칭이 있습니다." & vbCrLf & "재저장하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                DataReader.Close()
                Exit Sub
            Else
                SQL = "DELETE FROM [CURVE_IMSI] WHERE CURVE_NAME = ?"
                SQL_CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
                SQL_CMD.Parameters.AddWithValue("?", Me.CB_CURVE_NAME.Text)
                SQL_CMD.ExecuteNonQuery()
            End If
        End If
        DataReader.Close()

        For i = 0 To Me.DataGrid.RowCount - 1
            If TypeOf Me.DataGrid.Item(0, i).Value Is DBNull Or TypeOf Me.DataGrid.Item(1, i).Value Is DBNull Or TypeOf Me.DataGrid.Item(2, i).Value Is DBNull Then
                Exit For
            Else
                QUERY_MSG = "INSERT INTO [CURVE_IMSI] ("
                If IsNumeric(Me.DataGrid.Item(0, i).Value) And IsNumeric(Me.DataGrid.Item(1, i).Value) And IsNumeric(Me.DataGrid.Item(2, i).Value) Then
                    SQL = QUERY_MSG & "CURVE_NAME, RPM, 풍량, 정압, 축동력) VALUES (?, ?, ?, ?, ?)"
                    SQL_CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
                    SQL_CMD.Parameters.AddWithValue("?", Me.CB_CURVE_NAME.Text)
                    SQL_CMD.Parameters.AddWithValue("?", Val(Me.TB_RPM.Text))
                    SQL_CMD.Parameters.AddWithValue("?", CDbl(Me.DataGrid.Item(0, i).Value))
                    SQL_CMD.Parameters.AddWithValue("?", CDbl(Me.DataGrid.Item(1, i).Value))
                    SQL_CMD.Parameters.AddWithValue("?", CDbl(Me.DataGrid.Item(2, i).Value))
                    SQL_CMD.ExecuteNonQuery()
                Else
                    Exit For
                End If
            End If
        Next

err_debug:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Places the grid's points on the picture through the calibration boxes (Y, or Y1 when the
    ''' second curve is chosen) as support points, and lays the curves through them.
    ''' </summary>
    Sub DrawGraph_ALL()
        If Not loadINIT Then Exit Sub
        Call Data_Make()
        If Not CurveGrid_Cal() Then Exit Sub
        For Each P As DrawPoint In _SupportPoints
            P.Dispose()
        Next
        _SupportPoints.Clear()
        Dim Y1 As Boolean = (CB커브선택.SelectedIndex = 1), pt As DrawPoint
        For i As Integer = 0 To MAX_PT - 1
            pt = New DrawPoint
            pt.Control(pbGraph).CreatePen(Color.Black, 2.0!)
            ' Inverse of POINT_DISP. With X_POS(0) = 100, X_VALUE(0) = 0 and X_SCALE 2, X = 50
            ' lands at pixel 200. With Y_POS(0) = 400, Y_VALUE(0) = 0 and Y_SCALE 5, Y = 30 lands
            ' at 400 - 150 = 250.
            pt.Radius(5).Location(New PointF(CurveGrid.X_POS(0) + (SplineData(i).X_PT - CurveGrid.X_VALUE(0)) * CurveGrid.X_SCALE,
                IIf(Y1, CurveGrid.Y1_POS(0) - (SplineData(i).Y1_PT - CurveGrid.Y1_VALUE(0)) * CurveGrid.Y1_SCALE,
                        CurveGrid.Y_POS(0) - (SplineData(i).Y_PT - CurveGrid.Y_VALUE(0)) * CurveGrid.Y_SCALE))).Visible = True
            _SupportPoints.Add(pt)
        Next
        ' The curves are rebuilt from the new points before the picture box is asked to repaint.
        UpdateAll(_Pointer.Location.X)
        pbGraph.Invalidate()
    End Sub

    ''' <summary>Shows the values under a point that was just placed or dragged.</summary>
    Sub POINT_DISP_UPDATE(ByVal LOCATION As PointF)
        ' Recomputes the calibration first because POINT_DISP reads the CurveGrid arrays. When the
        ' boxes fail the checks, the label is left unchanged.
        If CurveGrid_Cal() Then POINT_DISP(LOCATION)
    End Sub
End Class

End Namespace

