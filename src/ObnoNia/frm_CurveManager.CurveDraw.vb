' Reads fan curves for the records in _CURVE_MANAGER_REC and converts them by the fan laws. It
' then draws, lists, reorders, deletes and exports them to Excel. Curve_Calculation fills each
' record's CURVE and CURVE_CMM arrays, and DrawGraph_ALL, DISP_GRID_CURVE and the Excel export
' only read those arrays, so the calculation has to run first whenever inputs change.
' DrawGraph_ALL also resets the form fields MAX풍량, MAX정압 and MAX축동력, which CURVE_BITMAP's scaling
' and pbGraph_MouseClick's readout both depend on. Row i of LV_CURVE and record i are kept at the
' same index by the delete and up/down handlers.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace ObnoNia
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members share values, so AMCA, Q_PS and 0 compare equal, as do STD, Q_PT and 1, and so on.
    ''' CURVE_TYPE_NAME is indexed by this value, so a CURVE_TYPE must stay within that array's
    ''' bounds.
    ''' </summary>
    Public Enum CURVE_TYPE_구분
        AMCA = 0
        STD = 1
        TEST = 2
        ''' <summary>
        ''' Q_PS to Q_NS, in this order 0 to 4, index the checkbox array CK and the per-point arrays
        ''' V, T and B in DrawGraph_ALL, so those arrays must list their quantities in the same
        ''' order.
        ''' </summary>
        Q_PS = 0
        Q_PT = 1
        Q_H = 2
        Q_NT = 3
        Q_NS = 4
    End Enum

    ''' <summary>
    ''' One record per LV_CURVE row, holding the source keys, the conversion inputs and the computed
    ''' point arrays. Because it is a Structure, assigning a record copies it, which BT_UP_Click
    ''' relies on for its swap.
    ''' </summary>
    Private Structure _CURVE_MANAGER_RECORD
        Dim CURVE_TYPE As CURVE_TYPE_구분

        Dim AMCA_NO As String
        Dim TEST_NO As String
        Dim FanType As String
        Dim FanModel As Double
        Dim Model_Size As Double
        Dim DIA As Double
        Dim X As Double
        Dim Y As Double

        Dim MODEL_NAME As String

        Dim RPM As Double
        Dim RPM_EDIT As Double
        Dim IMPELLER As Double
        Dim IMPELLER_EDIT As Double
        Dim DENSITY As Double

        Dim COLOR As String

        ''' <summary>
        ''' CURVE holds the converted points. CURVE_CMM uses only its four tolerance fields, each a
        ''' two-element {flow, pressure} array.
        ''' </summary>
        Dim CURVE() As _GS_DATA_Define.베지어스플라인정보
        Dim CURVE_CMM() As _GS_DATA_Define.베지어스플라인정보


        ''' <summary>
        ''' Rebuilt from COLOR on every DrawGraph_ALL call.
        ''' </summary>
        Dim aPen As Pen
        Dim tPen As Pen
        ''' <summary>
        ''' Converted flow of the first row; rows come sorted by flow, so this is the lowest.
        ''' </summary>
        Dim Q0 As Double
    End Structure
    ''' <summary>
    ''' Reads each listed curve from its source table (AMCA_성능_T, CURVE, Test_CURVE) and converts it
    ''' by the fan laws to the edited RPM, impeller and density (source density 1.2 kg/m3).
    ''' </summary>
    Sub Curve_Calculation()
        If _CURVE_MANAGER_REC Is Nothing Then Exit Sub
        Dim i, k As Integer, cmd As OleDb.OleDbCommand, dr As OleDb.OleDbDataReader
        Dim N, D, R As Double, PTS As New List(Of _GS_DATA_Define.베지어스플라인정보), PT As _GS_DATA_Define.베지어스플라인정보
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            ' With on an array element works on the stored record itself, so the ReDim, CURVE and
            ' Q0 assignments below persist.
            With _CURVE_MANAGER_REC(i)
                ' PTS is reused for every record and must be emptied first, or points from the
                ' previous curve would carry over.
                PTS.Clear()
                ' Only AMCA and STD are matched by name; TEST and any other value read Test_CURVE.
                Select Case .CURVE_TYPE
                    Case CURVE_TYPE_구분.AMCA
                        cmd = New OleDb.OleDbCommand("SELECT Q, Ps, Pt, Pv, H, etat, etas FROM AMCA_성능_T WHERE AMCA_NO = ? ORDER BY Q", PROJECT_CNN)
                        cmd.Parameters.AddWithValue("?", .AMCA_NO)
                    Case CURVE_TYPE_구분.STD
                        cmd = New OleDb.OleDbCommand("SELECT 풍량, 정압, 축동력 FROM CURVE WHERE FANTYPE = ? AND MODEL = ? ORDER BY 풍량", PROJECT_CNN)
                        ' FanType is held as text but passed to the query as the number Val gives.
                        cmd.Parameters.AddWithValue("?", Val(.FanType))
                        cmd.Parameters.AddWithValue("?", .FanModel)
                    Case Else
                        cmd = New OleDb.OleDbCommand("SELECT 풍량, 정압, 축동력, 전압 FROM Test_CURVE WHERE Project_No = ? ORDER BY 풍량", PROJECT_CNN)
                        cmd.Parameters.AddWithValue("?", .TEST_NO)
                End Select
                dr = cmd.ExecuteReader
                While dr.Read
                    PT = New _GS_DATA_Define.베지어스플라인정보
                    ' Concatenating with "" turns a DBNull column into an empty string, which Val
                    ' reads as 0, so missing values become 0 rather than raising.
                    PT.풍량 = Val(dr.GetValue(0) & "") : PT.정압 = Val(dr.GetValue(1) & "") : PT.축동력 = Val(dr.GetValue(2) & "")
                    If .CURVE_TYPE = CURVE_TYPE_구분.AMCA Then
                        ' AMCA rows have columns Q, Ps, Pt, Pv, H, etat, etas, so 전압 is column 2,
                        ' 동압 column 3, and 축동력 is taken again from column 4, replacing the
                        ' column-2 value set just above.
                        PT.전압 = Val(dr.GetValue(2) & "") : PT.동압 = Val(dr.GetValue(3) & "") : PT.축동력 = Val(dr.GetValue(4) & "")
                        ' Scaled by 100 to match the percent efficiencies computed for the other
                        ' curve types.
                        PT.전압효율 = Val(dr.GetValue(5) & "") * 100 : PT.정압효율 = Val(dr.GetValue(6) & "") * 100
                    Else
                        If .CURVE_TYPE = CURVE_TYPE_구분.STD Then
                            ' When DIA is positive, the second call, given the single area
                            ' 0.785*(DIA/1000)^2, replaces the value from X and Y; DIA 500 gives
                            ' an area of 0.785*0.25 = 0.19625.
                            PT.동압 = CalcDynamicPress(PT.풍량, .X, .Y)
                            If .DIA > 0 Then PT.동압 = CalcDynamicPress(PT.풍량, 0.785 * (.DIA / 1000) ^ 2)
                            PT.전압 = PT.정압 + PT.동압
                        Else
                            ' Test curves supply 전압 directly, and 동압 is what remains after 정압.
                            PT.전압 = Val(dr.GetValue(3) & "") : PT.동압 = PT.전압 - PT.정압
                        End If
                        ' Efficiency is 풍량*압력/6120/축동력*100, for example 100*61.2/6120/2*100 = 50.
                        ' A 축동력 of 0 skips the division and leaves both efficiencies unset.
                        If PT.축동력 > 0 Then
                            PT.전압효율 = PT.풍량 * PT.전압 / 6120 / PT.축동력 * 100
                            PT.정압효율 = PT.풍량 * PT.정압 / 6120 / PT.축동력 * 100
                        End If
                    End If
                    PTS.Add(PT)
                End While
                ' Closing the reader frees PROJECT_CNN for the next record's command.
                dr.Close()

                ' The RPM and impeller ratios fall back to 1 when the source value is 0, avoiding
                ' a division by zero. For example, RPM 1000 edited to 1200 gives N = 1.2. R
                ' compares the edited density with 1.2.
                N = IIf(.RPM > 0, .RPM_EDIT / .RPM, 1) : D = IIf(.IMPELLER > 0, .IMPELLER_EDIT / .IMPELLER, 1) : R = .DENSITY / 1.2
                ' With no rows, PTS.Count - 1 is -1 and ReDim makes empty arrays, which the
                ' drawing and listing loops then skip.
                ReDim .CURVE(PTS.Count - 1) : ReDim .CURVE_CMM(PTS.Count - 1)
                For k = 0 To PTS.Count - 1
                    PT = PTS(k)
                    ' Fan laws: flow scales by N*D^3, pressures by N^2*D^2*R, and power by
                    ' N^3*D^5*R. With N = 1.2, D = 1 and R = 1 these are x1.2, x1.44 and x1.728.
                    ' Efficiencies are left unscaled.
                    PT.풍량 = PT.풍량 * N * D ^ 3
                    PT.정압 = PT.정압 * N ^ 2 * D ^ 2 * R : PT.전압 = PT.전압 * N ^ 2 * D ^ 2 * R : PT.동압 = PT.동압 * N ^ 2 * D ^ 2 * R
                    PT.축동력 = PT.축동력 * N ^ 3 * D ^ 5 * R
                    ' The tolerance variants lower efficiencies and raise power by
                    ' CURVE_TOLERANCE, so 정압효율 60 becomes 57.
                    PT.정압효율_톨러런스 = PT.정압효율 * (1 - CURVE_TOLERANCE) : PT.전압효율_톨러런스 = PT.전압효율 * (1 - CURVE_TOLERANCE)
                    PT.축동력_톨러런스 = PT.축동력 * (1 + CURVE_TOLERANCE)
                    .CURVE(k) = PT
                    ' Element 0 repeats the converted flow and element 1 holds the pressure moved
                    ' by ±CURVE_TOLERANCE. DrawGraph_ALL reads element 1, and the Excel export
                    ' writes both elements.
                    .CURVE_CMM(k).정압_TOLL_UPPER = New Double() {PT.풍량, PT.정압 * (1 + CURVE_TOLERANCE)}
                    .CURVE_CMM(k).정압_TOLL_DOWN = New Double() {PT.풍량, PT.정압 * (1 - CURVE_TOLERANCE)}
                    .CURVE_CMM(k).전압_TOLL_UPPER = New Double() {PT.풍량, PT.전압 * (1 + CURVE_TOLERANCE)}
                    .CURVE_CMM(k).전압_TOLL_DOWN = New Double() {PT.풍량, PT.전압 * (1 - CURVE_TOLERANCE)}
                Next
                ' Q0 is set only when points exist; otherwise the record keeps its previous value.
                If PTS.Count > 0 Then .Q0 = .CURVE(0).풍량
            End With
        Next
    End Sub
    ''' <summary>Width of the tolerance band drawn with CB_Tolerance: ±5 % of pressure, +5 % power, -5 % efficiency.</summary>
    Const CURVE_TOLERANCE As Double = 0.05

    ''' <summary>Draws every listed curve for the checked quantities; PRINT draws into pbGraph_PRINT for Excel.</summary>
    Sub DrawGraph_ALL(Optional ByVal PRINT As Boolean = False)
        ' With no records the picture is cleared, and the MAX fields keep their previous values.
        If _CURVE_MANAGER_REC Is Nothing Then pbGraph.BackgroundImage = Nothing : Exit Sub
        ' CK is ordered PS, PT, H, ET, ES to match the Q_ enum values, so CK(C) is the checkbox
        ' for quantity C.
        Dim LINES As New List(Of Tuple(Of Pen, PointF(), Double)), i, k As Integer, CK() As CheckBox = {CB_PS, CB_PT, CB_H, CB_ET, CB_ES}
        ' Starting at 100 keeps the efficiency axis at least 0 to 100, even when every curve is
        ' lower.
        Dim MAX효율 As Double = 100
        MAX풍량 = 0 : MAX정압 = 0 : MAX축동력 = 0
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            If _CURVE_MANAGER_REC(i).CURVE Is Nothing Then Continue For
            For Each P As _GS_DATA_Define.베지어스플라인정보 In _CURVE_MANAGER_REC(i).CURVE
                ' All curves share one scale per quantity. Pressure takes the larger of 전압 and 정압,
                ' raised by the tolerance, and power takes the raised 축동력 value, so the upper
                ' dashed bands stay inside the plot.
                MAX풍량 = Math.Max(MAX풍량, P.풍량) : MAX정압 = Math.Max(MAX정압, Math.Max(P.전압, P.정압) * (1 + CURVE_TOLERANCE)) : MAX축동력 = Math.Max(MAX축동력, P.축동력_톨러런스)
                MAX효율 = Math.Max(MAX효율, Math.Max(P.전압효율, P.정압효율))
            Next
        Next
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)
            With _CURVE_MANAGER_REC(i)
                If .CURVE Is Nothing OrElse .CURVE.Length = 0 Then Continue For
                .aPen = New Pen(Color.FromName(.COLOR), 2) : .tPen = New Pen(Color.FromName(.COLOR), 1) : .tPen.DashStyle = Drawing2D.DashStyle.Dash
                For Each C As CURVE_TYPE_구분 In New CURVE_TYPE_구분() {CURVE_TYPE_구분.Q_PS, CURVE_TYPE_구분.Q_PT, CURVE_TYPE_구분.Q_H, CURVE_TYPE_구분.Q_NT, CURVE_TYPE_구분.Q_NS}
                    If Not CK(C).Checked Then Continue For
                    ' Each checked quantity gets three point arrays: the curve itself, its upper
                    ' band and its lower band.
                    Dim PTS(.CURVE.GetUpperBound(0)) As PointF, UP(.CURVE.GetUpperBound(0)) As PointF, DN(.CURVE.GetUpperBound(0)) As PointF
                    For k = 0 To .CURVE.GetUpperBound(0)
                        ' V, T and B list values in Q_ enum order. For 축동력, T is raised and B is
                        ' nominal; for efficiencies, T is nominal and B is lowered; so those bands
                        ' are one-sided.
                        Dim V() As Double = {.CURVE(k).정압, .CURVE(k).전압, .CURVE(k).축동력, .CURVE(k).전압효율, .CURVE(k).정압효율}
                        Dim T() As Double = {.CURVE_CMM(k).정압_TOLL_UPPER(1), .CURVE_CMM(k).전압_TOLL_UPPER(1), .CURVE(k).축동력_톨러런스, .CURVE(k).전압효율, .CURVE(k).정압효율}
                        Dim B() As Double = {.CURVE_CMM(k).정압_TOLL_DOWN(1), .CURVE_CMM(k).전압_TOLL_DOWN(1), .CURVE(k).축동력, .CURVE(k).전압효율_톨러런스, .CURVE(k).정압효율_톨러런스}
                        ' PointF holds Single values, so the Double values are narrowed here.
                        PTS(k) = New PointF(.CURVE(k).풍량, V(C)) : UP(k) = New PointF(.CURVE(k).풍량, T(C)) : DN(k) = New PointF(.CURVE(k).풍량, B(C))
                    Next
                    ' Q_PS and Q_PT (0 and 1) share MAX정압, Q_H uses MAX축동력, and both efficiencies
                    ' use MAX효율. Each tuple carries its own Y maximum, so CURVE_BITMAP scales each
                    ' line separately.
                    Dim MY As Double = IIf(C <= CURVE_TYPE_구분.Q_PT, MAX정압, IIf(C = CURVE_TYPE_구분.Q_H, MAX축동력, MAX효율))
                    LINES.Add(Tuple.Create(.aPen, PTS, MY))
                    ' The band lines use the 1-pixel dashed pen; the curve uses the 2-pixel solid
                    ' one.
                    If CB_Tolerance.Checked Then LINES.Add(Tuple.Create(.tPen, UP, MY)) : LINES.Add(Tuple.Create(.tPen, DN, MY))
                Next
            End With
        Next
        ' Printing renders into pbGraph_PRINT at pbGraph's size, so the exported picture matches
        ' the one on screen.
        Dim PB As PictureBox = IIf(PRINT, pbGraph_PRINT, pbGraph)
        If PRINT Then PB.Size = pbGraph.Size
        PB.BackgroundImage = CURVE_BITMAP(PB.Width, PB.Height, MAX풍량, LINES)
    End Sub

    ''' <summary>
    ''' The plain curve chart of this part: a 10 x 10 grid inside the picture, X from 0 to MAX_X,
    ''' each line scaled to its own Y maximum (Item3); AREA, when given, is the plotting rectangle.
    ''' </summary>
    Friend Shared Function CURVE_BITMAP(ByVal W As Integer, ByVal H As Integer, ByVal MAX_X As Double, ByVal LINES As List(Of Tuple(Of Pen, PointF(), Double)), Optional ByVal AREA As RectangleF = Nothing) As Bitmap
        ' The bitmap is at least 100 by 100 pixels, whatever size is asked for.
        Dim BMP As New Bitmap(Math.Max(W, 100), Math.Max(H, 100)), G As Graphics = Graphics.FromImage(BMP), i As Integer
        ' A RectangleF left at its default is empty, so leaving out AREA selects the same margins
        ' that pbGraph_MouseClick uses.
        Dim R As RectangleF = IIf(AREA.IsEmpty, CURVE_AREA(BMP.Size), AREA)
        G.Clear(Color.White)
        For i = 0 To 10
            G.DrawLine(Pens.LightGray, R.Left + R.Width * i / 10, R.Top, R.Left + R.Width * i / 10, R.Bottom)
            G.DrawLine(Pens.LightGray, R.Left, R.Top + R.Height * i / 10, R.Right, R.Top + R.Height * i / 10)
            ' Only the X axis is labelled, at tenths of MAX_X; MAX_X 250 gives 0, 25, 50 and so
            ' on, each shifted 10 px left and 4 px below the frame.
            G.DrawString(Format(MAX_X * i / 10, "0.#"), SystemFonts.DefaultFont, Brushes.Black, R.Left + R.Width * i / 10 - 10, R.Bottom + 4)
        Next
        G.DrawRectangle(Pens.Black, R.X, R.Y, R.Width, R.Height)
        For Each L As Tuple(Of Pen, PointF(), Double) In LINES
            ' Empty lines and zero scales are skipped, which keeps the divisions below from
            ' dividing by zero.
            If L.Item2.Length = 0 Or MAX_X <= 0 Or L.Item3 <= 0 Then Continue For
            Dim P(L.Item2.GetUpperBound(0)) As PointF
            For i = 0 To P.GetUpperBound(0)
                ' Screen Y grows downward, so values are measured up from R.Bottom. In a 600 by
                ' 400 picture R is (40, 10, 540, 360); X = 125 with MAX_X = 250 maps to 40 + 270 =
                ' 310, and Y = 50 with Item3 = 100 maps to 370 - 180 = 190.
                P(i) = New PointF(R.Left + L.Item2(i).X / MAX_X * R.Width, R.Bottom - L.Item2(i).Y / L.Item3 * R.Height)
            Next
            ' A single point is marked with a 4-pixel circle, because DrawLines needs at least two
            ' points.
            If P.Length > 1 Then G.DrawLines(L.Item1, P) Else G.DrawEllipse(L.Item1, P(0).X - 2, P(0).Y - 2, 4, 4)
        Next
        ' Only the Graphics object is released here; the caller keeps the returned bitmap.
        G.Dispose()
        Return BMP
    End Function
    ''' <summary>
    ''' Margins are 40 left, 10 top, 20 right and 30 bottom, with the same 100-pixel minimum as
    ''' CURVE_BITMAP, so a 600 by 400 size gives (40, 10, 540, 360).
    ''' </summary>
    Friend Shared Function CURVE_AREA(ByVal S As Size) As RectangleF
        Return New RectangleF(40, 10, Math.Max(S.Width, 100) - 60, Math.Max(S.Height, 100) - 40)
    End Function

    ''' <summary>
    ''' Mono's grid throws when it binds columns that size to their cells while it shows a new-row line,
    ''' so on Mono such grids of a form leave column widths to the user.
    ''' </summary>
    Friend Shared Sub GRID_AUTOSIZE_MONO(ByVal P As Control)
        ' Mono.Runtime resolves only when running on Mono; elsewhere the method returns without
        ' touching any grid.
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        For Each C As Control In P.Controls
            If TypeOf C Is DataGridView AndAlso CType(C, DataGridView).AllowUserToAddRows Then CType(C, DataGridView).AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Recurses into every child control, so grids inside panels or tabs are reached too.
            GRID_AUTOSIZE_MONO(C)
        Next
    End Sub

    ''' <summary>Lists the converted points of curve NO in DataCurve.</summary>
    Sub DISP_GRID_CURVE(ByVal NO As Integer)
        ' Clearing first means the list ends up empty even when the method exits early.
        DataCurve.Items.Clear()
        ' NO must be a valid index into _CURVE_MANAGER_REC; only a missing array or missing points
        ' are checked.
        If _CURVE_MANAGER_REC Is Nothing OrElse _CURVE_MANAGER_REC(NO).CURVE Is Nothing Then Exit Sub
        For Each P As _GS_DATA_Define.베지어스플라인정보 In _CURVE_MANAGER_REC(NO).CURVE
            ' Columns are 전압, 동압, 정압, 풍량, 축동력 and then the two efficiencies; values have two
            ' decimals and efficiencies one.
            DataCurve.Items.Add(New ListViewItem(New String() {Format(P.전압, "0.00"), Format(P.동압, "0.00"), Format(P.정압, "0.00"), Format(P.풍량, "0.00"), Format(P.축동력, "0.00"), Format(P.전압효율, "0.0"), Format(P.정압효율, "0.0")}))
        Next
    End Sub

    Private Sub BT_CURVE_DISP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_CURVE_DISP.Click
        ' Order matters: drawing and listing read the arrays that Curve_Calculation has just
        ' refilled.
        Curve_Calculation()
        DrawGraph_ALL(False)
        If LV_CURVE.SelectedItems.Count > 0 Then DISP_GRID_CURVE(LV_CURVE.SelectedItems(0).Index)
    End Sub

    Private Sub BT_DELETE_CURVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_DELETE_CURVE.Click
        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub
        ' The record and the list row are removed at the same index, keeping the two aligned.
        SelectCurve = LV_CURVE.SelectedItems(0).Index
        DEL__CURVE_MANAGER_REC(SelectCurve)
        LV_CURVE.Items.RemoveAt(SelectCurve)
        ' The point list belonged to the removed curve, so it is emptied.
        DataCurve.Items.Clear()
        DrawGraph_ALL(False)
    End Sub

    ''' <summary>BT_UP and BT_DOWN swap the selected curve with its neighbour, in the list and in the records.</summary>
    Private Sub BT_UP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_UP.Click, BT_DOWN.Click
        If LV_CURVE.SelectedItems.Count <= 0 Then Exit Sub
        ' The button that raised the event sets the step: -1 for BT_UP and +1 for BT_DOWN.
        Dim A As Integer = LV_CURVE.SelectedItems(0).Index, B As Integer = A + IIf(sender Is BT_UP, -1, 1)
        If B < 0 Or B > LV_CURVE.Items.Count - 1 Then Exit Sub
        ' The structure copy in REC keeps record A's values while its slot is overwritten.
        Dim REC As _CURVE_MANAGER_RECORD = _CURVE_MANAGER_REC(A)
        _CURVE_MANAGER_REC(A) = _CURVE_MANAGER_REC(B) : _CURVE_MANAGER_REC(B) = REC
        Dim ITEM As ListViewItem = LV_CURVE.Items(A)
        ' Because A and B are adjacent, removing A and inserting at B swaps the two rows. With
        ' rows a, b, c, d and A = 1, B = 2, the result is a, c, b, d.
        LV_CURVE.Items.RemoveAt(A) : LV_CURVE.Items.Insert(B, ITEM)
        ITEM.Selected = True
        ' Redrawn because curves are drawn in record order, so later ones lie on top.
        DrawGraph_ALL(False)
    End Sub

    ''' <summary>Shows the airflow and pressure under the click, read back through the last drawing's scale.</summary>
    Private Sub pbGraph_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbGraph.MouseClick
        ' The area is recomputed from the current size; it matches the picture only while pbGraph
        ' is the size it had when last drawn.
        Dim R As RectangleF = CURVE_AREA(pbGraph.Size)
        ' This inverts CURVE_BITMAP's mapping against the pressure scale, so P is meaningful for
        ' the pressure curves only. A click at (310, 190) with MAX풍량 250 and MAX정압 100 shows
        ' Q=125.00, P=50.00.
        NOW_POINT.Text = "Q=" & Format((e.X - R.Left) / R.Width * MAX풍량, "0.00") & ", P=" & Format((R.Bottom - e.Y) / R.Height * MAX정압, "0.00")
    End Sub

    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click

        ' Any failure jumps to ERROR_RTN, which shows the error number and description.
        On Error GoTo ERROR_RTN

        If LV_CURVE.Items.Count <= 0 Then Exit Sub

        ExcelApp = Module_영업관리.START_EXCELL()
        ExcelApp.visible = True

        ExcelApp.Workbooks.Add()
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        ' Recomputing and drawing for print first means the sheet and the pasted picture both
        ' reflect the current inputs.
        Curve_Calculation()

        Call DrawGraph_ALL(True)



        Dim rowi As Int32
        ' The record table starts at row 3; the title goes into row 1 at the end.
        rowi = 3

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, "C-NO", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, "CURVE TYPE", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "INDEX", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, "RPM", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, "변환RPM", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, "임펠러", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, "변환임펠러", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, "환산밀도", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, "Q0", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, "DIA", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, "X", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, "Y", ExcelApp, mysheet)

        rowi = rowi + 1

        Dim i As Int32


        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)

            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, i + 1, ExcelApp, mysheet)
            ' CURVE_TYPE_NAME is indexed by the enum value, as the enum's note requires.
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, CURVE_TYPE_NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)


            If _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE_구분.AMCA Then
                ' The leading apostrophe makes Excel keep AMCA_NO as text instead of converting it
                ' to a number.
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "'" & _CURVE_MANAGER_REC(i).AMCA_NO, ExcelApp, mysheet)
            ElseIf _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE_구분.STD Then
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).MODEL_NAME, ExcelApp, mysheet)
            Else
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).TEST_NO, ExcelApp, mysheet)
            End If

            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, _CURVE_MANAGER_REC(i).RPM, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, _CURVE_MANAGER_REC(i).RPM_EDIT, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, _CURVE_MANAGER_REC(i).IMPELLER, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, _CURVE_MANAGER_REC(i).IMPELLER_EDIT, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, _CURVE_MANAGER_REC(i).DENSITY, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, _CURVE_MANAGER_REC(i).Q0, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, _CURVE_MANAGER_REC(i).DIA, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, _CURVE_MANAGER_REC(i).X, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, _CURVE_MANAGER_REC(i).Y, ExcelApp, mysheet)


            rowi = rowi + 1

        Next

        ' Two blank rows separate the record table from the point table.
        rowi = rowi + 2

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, "C-NO", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, "NO", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "Pt", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, "Pv", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, "Ps", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, "Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, "H", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, "ηt", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, "ηs", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, "Ps Upper Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, "Ps Upper Ps", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, "Ps Down Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("M", rowi, "Ps Down Ps", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("N", rowi, "Pt Upper Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("O", rowi, "Pt Upper Pt", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("P", rowi, "Pt Down Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("Q", rowi, "Pt Down Pt", ExcelApp, mysheet)


        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("R", rowi, "ηt Tolerance", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("S", rowi, "ηs Tolerance", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("T", rowi, "H Tolerance", ExcelApp, mysheet)


        rowi = rowi + 1


        Dim l As Int32
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)

            ' Each curve gets a label row with its number and type, followed by one row per point.
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, i + 1, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, CURVE_TYPE_NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)
            rowi = rowi + 1
            For l = 0 To _CURVE_MANAGER_REC(i).CURVE.GetUpperBound(0)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, l + 1, ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, _CURVE_MANAGER_REC(i).CURVE(l).동압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, _CURVE_MANAGER_REC(i).CURVE(l).풍량, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, _CURVE_MANAGER_REC(i).CURVE(l).축동력, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압효율, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압효율, ExcelApp, mysheet)

                ' Columns J to Q hold the {flow, pressure} pairs of the four tolerance lines, in
                ' the order upper 정압, lower 정압, upper 전압, lower 전압.
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_UPPER(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_UPPER(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_DOWN(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("M", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_DOWN(1), ExcelApp, mysheet)


                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("N", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_UPPER(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("O", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_UPPER(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("P", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_DOWN(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("Q", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_DOWN(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("R", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압효율_톨러런스, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("S", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압효율_톨러런스, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("T", rowi, _CURVE_MANAGER_REC(i).CURVE(l).축동력_톨러런스, ExcelApp, mysheet)

                rowi = rowi + 1
            Next
        Next


        mysheet.Cells.EntireColumn.AutoFit()

        ' Selecting the cell two rows under the last point row makes the paste land below the
        ' tables.
        mysheet.Range("A" & rowi + 2).Select()

        ' The chart reaches Excel through the clipboard, replacing whatever the clipboard held.
        System.Windows.Forms.Clipboard.SetImage(Me.pbGraph_PRINT.BackgroundImage)

        mysheet.Paste()
        ' Unlocking the aspect ratio lets the next call widen the pasted picture by 1.4 without
        ' changing its height.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = _GS_DATA_Define.msoFalse
        ExcelApp.Selection.ShapeRange.ScaleWidth(1.4, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", 1, "커브변환데이타", ExcelApp, mysheet)

' The normal path also falls through to here, but with Err.Number at 0 no message is shown.
ERROR_RTN:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
End Namespace
