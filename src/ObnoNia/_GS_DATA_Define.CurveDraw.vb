' Draws fan performance curves with on-graph labels, and loads the data points those curves come
' from. GetBaseSPLINE and GetBaseSPLINE_GOODS fill the shared SplineData array and return its
' length through SEARCHCOUNT. They read from OLE DB tables or, in GetBaseSPLINE, from AMCA_SEARCH
' when a catalogue number is set. GetCPoint evaluates a natural cubic spline through 1-based x/y
' arrays. DrawCurve_OLD maps points to the screen, draws a smooth curve and places a label whose
' position can depend on a column kept by earlier calls in a Static variable, so the order of
' calls matters.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data.OleDb
Namespace ObnoNia
Partial Module _GS_DATA_Define

    ''' <summary>
    ''' Replaced by each successful GetBaseSPLINE or GetBaseSPLINE_GOODS load, one 0-based entry per
    ''' row; a load that fails before its ReDim leaves the old contents.
    ''' </summary>
    Public SplineData() As SplineInfo
    ''' <summary>
    ''' Its AMCA_NO decides whether GetBaseSPLINE reads the database or AMCA_SEARCH.
    ''' </summary>
    Public AMCA_성능_M As AMCA_MASTER
    ''' <summary>
    ''' GetBaseSPLINE's catalogue path copies elements 0 through upper bound minus one of this
    ''' array.
    ''' </summary>
    Public AMCA_SEARCH() As _AMCA_SEARCH

    ''' <summary>
    ''' CATALOG_EFF is drawn as the label of curve type 20 in DrawCurve_OLD, and CATALOG_RPM as the
    ''' label of type 21.
    ''' </summary>
    Public CATALOG_EFF As String
    Public CATALOG_RPM As String

    ''' <summary>
    ''' Rewrites the elements of pts in place; arrays are reference types, so the caller sees the
    ''' shifted values, and passing the same array again shifts it twice. The pen also keeps the
    ''' dash style and width set here.
    ''' </summary>
    Public Sub DrawCurve_OLD(ByVal pts() As PointF,
                  ByVal aPen As Pen,
                  ByVal graphic As Graphics,
                  ByVal PRTMode As Boolean,
                  ByVal GX As Integer,
                  ByVal GY As Integer,
                  ByVal OrgX As Integer,
                  ByVal CurveType As Integer,
                  Optional ByVal LineType As Integer = 0)

        ' Any failure jumps to the cleanup at Error_Renamed. An empty pts array fails at pts(i -
        ' 1) and nothing is drawn.
        On Error GoTo Error_Renamed


        Dim NX, NYP As Integer
        Dim NFlag As Boolean
        ' Persists between calls. Types 0, 10 and 30 set it to their label X, and type 11 can only
        ' raise it. It starts at 0, so the X_OLD > 0 tests skip the column rule until one of those
        ' curves has been drawn.
        Static X_OLD As Integer
        Dim d_Brush As Brush
        Dim tempPTS() As PointF
        Dim j As Integer
        Dim i As Integer


        i = 0
        ReDim tempPTS(pts.Length - 1)
        For i = 0 To pts.Length - 1

            ' X is shifted by GX less OrgX, and Y is mirrored about GY because screen Y grows
            ' downward. Example: GX=50, OrgX=0, X_SHIFT=0 and X=100 give 150; GY=400, Y_SHIFT=0
            ' and Y=120 give 280.
            pts(i).X = GX + pts(i).X - OrgX + X_SHIFT
            pts(i).Y = GY - pts(i).Y + Y_SHIFT
            tempPTS(i).X = pts(i).X : tempPTS(i).Y = pts(i).Y

            ' Only these types search for a stop point. tempPTS is cut at that point, so the drawn
            ' line ends where the label goes.
            If (CurveType = 5 Or CurveType = 14 Or CurveType = 15) Then

                ' NX starts at 0 on each call, and every branch that sets it leaves the loop, so
                ' this test effectively only separates print mode from screen mode.
                If PRTMode = True And NX = 0 Then
                    ' In print mode, a curve that climbs to within 2 units of the top stops there.
                    ' Its label sits 5 below the top edge, or 45 for type 15.
                    If pts(i).Y < Y_SHIFT + 2 Then
                        NYP = 5 + Y_SHIFT + IIf(CurveType = 15, 40, 0)
                        NX = CInt(pts(i).X + 5)
                        ReDim tempPTS(i)
                        For j = 0 To i
                            tempPTS(j).X = pts(j).X : tempPTS(j).Y = pts(j).Y
                        Next
                        Exit For
                    Else
                        ' Otherwise the curve stops at the first point strictly right of the
                        ' column left by an earlier labelled curve.
                        If pts(i).X > X_OLD And X_OLD > 0 Then
                            NYP = CInt(pts(i).Y)
                            NX = CInt(pts(i).X)
                            ReDim tempPTS(i)
                            For j = 0 To i
                                tempPTS(j).X = pts(j).X : tempPTS(j).Y = pts(j).Y
                            Next
                            Exit For
                        End If
                    End If
                Else

                    If NX = 0 Then
                        ' On screen the top limit is a fixed 15, and the label sits 5 below the
                        ' point, or 35 for type 15.
                        If pts(i).Y < 15 Then
                            NYP = pts(i).Y + 5 + IIf(CurveType = 15, 30, 0)
                            NX = CInt(pts(i).X + 5)
                            ReDim tempPTS(i)
                            For j = 0 To i
                                tempPTS(j).X = pts(j).X : tempPTS(j).Y = pts(j).Y
                            Next
                            Exit For
                        Else
                            ' This test includes equality, and the label takes the X_OLD column
                            ' itself rather than the point's X.
                            If pts(i).X >= X_OLD And X_OLD > 0 Then
                                NYP = CInt(pts(i).Y)
                                NX = X_OLD
                                ReDim tempPTS(i)
                                For j = 0 To i
                                    tempPTS(j).X = pts(j).X : tempPTS(j).Y = pts(j).Y
                                Next
                                Exit For
                            End If
                        End If
                    End If
                End If

            End If
        Next i
        ' Reached when no stop point was found or the type does no search. A completed loop leaves
        ' i equal to pts.Length, so i - 1 is the last point. The label goes 5 to its right, and
        ' for types other than 5 also 5 lower.
        If NX = 0 And CurveType = 5 Then
            NX = CInt(pts(i - 1).X + 5) : NYP = CInt(pts(i - 1).Y)
        ElseIf NX = 0 Then
            NX = CInt(pts(i - 1).X + 5) : NYP = CInt(pts(i - 1).Y + 5)
        End If

        Dim StartX, StartY As Integer



        ' Taken after the transform; types 6, 7 and 21 place their label to the left of this start
        ' point.
        StartX = pts(0).X : StartY = pts(0).Y

        graphic.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        ' LineType values outside 0 to 5 and 14 keep the pen's current style. Pattern entries are
        ' dash and gap lengths in multiples of the pen width.
        If LineType = 0 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        ElseIf LineType = 1 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {5, 3, 5}
        ElseIf LineType = 2 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {60, 3, 5, 3}
        ElseIf LineType = 3 Or LineType = 14 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
        ElseIf LineType = 4 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {2.5, 2.5, 2.5, 2.5}
        ElseIf LineType = 5 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.Width = 1.5
            aPen.DashPattern = New Single() {3, 3, 3, 3}
        End If
        graphic.DrawCurve(aPen, tempPTS)
        graphic.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit

        ' The caller's pen is left at width 1, whatever width LineType 5 set.
        aPen.Width = 0.6
        aPen.Width = 1
        d_Brush = New SolidBrush(aPen.Color)
        ' Print mode draws labels in black. The pen-coloured brush is disposed before it is
        ' replaced.
        If PRTMode = True Then d_Brush.Dispose() : d_Brush = New SolidBrush(Color.Black)


        Dim T_FONT As Font
        T_FONT = New Font("Arial", 10)


        ' Labels go at (NX, NYP) unless a case shifts them. Cases 14 and 15 end at NX by
        ' subtracting their measured width, and 87 to 89 end 10 units left of it. Case -1 and
        ' unlisted types draw no label.
        Select Case CurveType
            Case 31
                graphic.DrawString("Static Press", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 34
                graphic.DrawString("Shaft Power", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 30
                graphic.DrawString("Total Press", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                X_OLD = NX
            Case 32
                graphic.DrawString("TP. Eff", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 33
                graphic.DrawString("SP. Eff", T_FONT, d_Brush, CSng(NX), CSng(NYP))

            Case 0
                graphic.DrawString("①", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                X_OLD = NX
            Case 1
                graphic.DrawString("②", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 2
                graphic.DrawString("③", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 3
                graphic.DrawString("④", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 4
                graphic.DrawString("⑤", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 5
                graphic.DrawString("⑥", T_FONT, d_Brush, CSng(NX), CSng(NYP))
            Case 6
                ' The text is right-aligned to the curve's start point and vertically centred on
                ' it, using the measured string size.
                graphic.DrawString(RESULTINFO.cbo공기 & "-Press", T_FONT, d_Brush, CSng(StartX - (graphic.MeasureString(RESULTINFO.cbo공기 & "-Press", T_FONT)).Width), CSng(StartY - (graphic.MeasureString(RESULTINFO.cbo공기 & "-Press", T_FONT)).Height / 2))
            Case 7
                graphic.DrawString(RESULTINFO.cbo공기 & "-SHP", T_FONT, d_Brush, CSng(StartX - (graphic.MeasureString(RESULTINFO.cbo공기 & "-SHP", T_FONT)).Width), CSng(StartY - (graphic.MeasureString(RESULTINFO.cbo공기 & "-Press", T_FONT)).Height / 2))

            Case 10
                ' Print mode uses circled numbers where screen mode writes the full Korean
                ' captions.
                If PRTMode = True Then
                    graphic.DrawString("①", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                Else
                    graphic.DrawString("설계정압곡선", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                End If
                X_OLD = NX
            Case 11
                If PRTMode = True Then
                    graphic.DrawString("②", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                Else
                    graphic.DrawString("변경후정압곡선", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                End If
                ' The shared column only moves right here, so whichever of types 10 and 11 ends
                ' further right wins.
                If X_OLD < NX Then X_OLD = NX
            Case 12
                If PRTMode = True Then
                    graphic.DrawString("③", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                Else
                    graphic.DrawString("동력커브", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                End If

            Case 13
                If PRTMode = True Then
                    graphic.DrawString("④", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                Else
                    graphic.DrawString("송풍기효율", T_FONT, d_Brush, CSng(NX), CSng(NYP))
                End If
            Case 14
                graphic.DrawString("설계시스템저항곡선", T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString("설계시스템저항곡선", T_FONT)).Width, CSng(NYP))
            Case 15
                graphic.DrawString("측정결과시스템저항곡선", T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString("측정결과시스템저항곡선", T_FONT)).Width, CSng(NYP))

            Case 20
                T_FONT.Dispose() : T_FONT = New Font("Arial", 12)
                ' The text is centred on NX and raised above NYP by its own height plus 10.
                graphic.DrawString(CATALOG_EFF, T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString(CATALOG_EFF, T_FONT)).Width / 2, CSng(NYP) - ((graphic.MeasureString(CATALOG_EFF, T_FONT)).Height + 10))
            Case 21
                T_FONT.Dispose() : T_FONT = New Font("Arial", 12)
                graphic.DrawString(CATALOG_RPM, T_FONT, d_Brush, CSng(StartX) - (graphic.MeasureString(CATALOG_RPM, T_FONT)).Width, CSng(StartY) - (graphic.MeasureString(CATALOG_RPM, T_FONT)).Height / 2)

            Case 87
                graphic.DrawString("Peak Point ⑥ ", T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString("Peak Point ⑥ ", T_FONT)).Width - 10, CSng(NYP))
            Case 88
                graphic.DrawString("Peak Point ⑦ ", T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString("Peak Point ⑦ ", T_FONT)).Width - 10, CSng(NYP))
            Case 89
                graphic.DrawString("Limit Point ⑧ ", T_FONT, d_Brush, CSng(NX) - (graphic.MeasureString("Limit Point ⑧ ", T_FONT)).Width - 10, CSng(NYP))
            Case 90
                graphic.DrawString("⑧", T_FONT, d_Brush, CSng(NX), CSng(NYP))

            Case 99
                T_FONT.Dispose() : T_FONT = New Font("Arial", 12)
                graphic.DrawString(GRAPH_TEXT, T_FONT, d_Brush, CSng(NX), CSng(NYP))

            Case -1

        End Select

' Reached on success as well as on error, so the brush and font are always disposed; errors are
' dropped without notice.
Error_Renamed:
        If Err.Number <> 0 Then Err.Clear()
        If d_Brush IsNot Nothing Then d_Brush.Dispose()
        If T_FONT IsNot Nothing Then T_FONT.Dispose()

    End Sub

    ''' <summary>
    ''' Draws pts exactly as given, with no coordinate mapping and no label, after applying the same
    ''' LineType dash styles as DrawCurve_OLD.
    ''' </summary>
    Public Sub DrawCurve_OLD_NEW(ByVal pts() As PointF,
                                                                              ByVal aPen As Pen,
                                                                              ByVal graphic As Graphics,
                                                                              Optional ByVal LineType As Integer = 0)

        On Error GoTo Error_Renamed

        Dim i As Integer = 0

        If LineType = 0 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        ElseIf LineType = 1 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {5, 3, 5}
        ElseIf LineType = 2 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {60, 3, 5, 3}
        ElseIf LineType = 3 Or LineType = 14 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {60, 3, 5, 3, 5, 3}
        ElseIf LineType = 4 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.DashPattern = New Single() {2.5, 2.5, 2.5, 2.5}
        ElseIf LineType = 5 Then
            aPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            aPen.Width = 1.5
            aPen.DashPattern = New Single() {3, 3, 3, 3}
        End If

        graphic.DrawCurve(aPen, pts)

        graphic.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit


' Any drawing error is cleared without notice.
Error_Renamed:

        If Err.Number <> 0 Then Err.Clear()

    End Sub
    ''' <summary>
    ''' Arrays are 1-based: element 0 is ignored and n is the last index. x must rise strictly
    ''' because the code divides by each interval width u. index must be from 1 to n - 1 so that
    ''' x(index + 1) exists.
    ''' </summary>
    Public Function GetCPoint(ByVal index As Integer, ByVal v As Double, ByVal x() As Double, ByVal y() As Double) As Double
        'x(n+1), y(n+1) : n 개의 주어진 데이터 포인트
        'h(n),u(n),di(n) : spline 구할때 이용되는 변수
        'g(n+1) : spline 에서 구해지는 2차도함수
        Dim n As Object = x.GetLength(0) - 1
        Dim i As Integer
        Dim g((n)) As Double
        Dim h((n)) As Double
        Dim u((n)) As Double
        Dim di(n) As Double
        ' h is the diagonal 2(x(i+1)-x(i-1)) of the tridiagonal system, u holds the interval
        ' widths, and di holds six times the change in slope at each inner point.
        For i = 2 To n - 1
            h(i) = 2 * (x(i + 1) - x(i - 1))
        Next i
        For i = 1 To n - 1
            u(i) = x(i + 1) - x(i)
        Next i
        For i = 2 To n - 1
            di(i) = 6 * ((y(i + 1) - y(i)) / u(i) - (y(i) - y(i - 1)) / u(i - 1))
        Next i
        ' Forward elimination down the diagonal, followed below by back substitution, gives the
        ' second derivatives g(2) to g(n-1).
        For i = 2 To n - 2
            di(i + 1) = di(i + 1) - di(i) * u(i) / h(i)
            h(i + 1) = h(i + 1) - u(i) * u(i) / h(i)
        Next i
        ' g(1) and g(n) are zero, the natural end condition. With only two data points (n = 2)
        ' every g is zero and the result is straight-line interpolation.
        g(1) = 0.0
        For i = n - 1 To 2 Step -1
            g(i) = (di(i) - u(i) * g(i + 1)) / h(i)
        Next i
        g((n)) = 0.0
        'x(index)<=v<=x(index+1) :  v를 포함하는 interval
        Dim vi, vp, vpp As Double
        ' vi is the fraction along the interval and vp the straight-line value. vpp adds
        ' u²/6·(F(vi)·g(index+1) + F(1-vi)·g(index)). F is 0 at vi = 0 and vi = 1, so the curve
        ' passes through the data; at vi = 0.5 both weights are 0.125 - 0.5 = -0.375.
        vi = (v - x(index)) / u(index)

        vp = vi * y(index + 1) + (1 - vi) * y(index)
        vpp = u(index) * u(index)
        vpp = vpp * (F_PT(vi) * g((index + 1)) + F_PT(1 - vi) * g((index))) / 6

        GetCPoint = vp + vpp
    End Function
    ''' <summary>
    ''' Cubic weight t³ - t used by GetCPoint.
    ''' </summary>
    Private Function F_PT(ByRef x As Double) As Double
        F_PT = (x ^ 3 - x)
    End Function

    ''' <summary>
    ''' Rows go into a 201-slot buffer first. A 202nd row raises an error, which shows a message box
    ''' before SplineData and SEARCHCOUNT are touched. Zero rows give an empty SplineData and
    ''' SEARCHCOUNT 0.
    ''' </summary>
    Public Sub GetBaseSPLINE_GOODS(ByVal FanTypeNo As Integer, ByVal MODELNO As Integer, ByRef SEARCHCOUNT As Integer, Optional ByVal GraphOption As String = "", Optional ByVal MODEL_SIZE As Double = -1)

        On Error GoTo Error_Renamed

        Dim READER As OleDbDataReader
        Dim RecCnt As Integer = 0
        Dim I As Integer
        Dim CMD As OleDbCommand
        Dim SQL As String, SQL2 As String
        Dim boolFirstTime As Boolean = True
        Dim SQL_MODELSIZE As String
        Const Max_Spline_Cnt As Integer = 200


        Dim SPLINE_TEMP(Max_Spline_Cnt) As SplineInfo

        SQL_MODELSIZE = " MODEL_SIZE = " & MODEL_SIZE

        ' DISTINCT applies to the whole selected row, so only fully identical rows collapse.
        ' Ordering by 풍량 gives the ascending x values the spline needs.
        SQL = "SELECT distinct(풍량) ,  정압,  축동력  " &
                                    "FROM CURVE " &
                                    "where FanType = " & FanTypeNo & " AND  " & SQL_MODELSIZE & " Order by 풍량"


        CMD = New OleDbCommand(SQL, CNN())

        READER = CMD.ExecuteReader()


        Do While READER.Read

            SPLINE_TEMP(RecCnt).풍량 = READER.Item("풍량")
            SPLINE_TEMP(RecCnt).정압 = READER.Item("정압")
            ' A null 축동력 is stored as 0.
            If TypeOf READER.Item("축동력") Is DBNull Then
                SPLINE_TEMP(RecCnt).축동력 = 0
            Else
                SPLINE_TEMP(RecCnt).축동력 = READER.Item("축동력")
            End If
            RecCnt = RecCnt + 1

        Loop
        READER.Close()

        ReDim SplineData(RecCnt - 1)
        SEARCHCOUNT = RecCnt

        For I = 0 To RecCnt - 1
            SplineData(I) = SPLINE_TEMP(I)
        Next

Error_Renamed:
        ' Also runs on success. It shows a message only for a real error, then closes any reader
        ' that error left open.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "GetBaseSPLINE")
        If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()

    End Sub


    ''' <summary>
    ''' Fills SplineData and SEARCHCOUNT either from the database tables or from AMCA_SEARCH, as
    ''' chosen by the condition below.
    ''' </summary>
    Public Sub GetBaseSPLINE(ByVal FanTypeNo As Integer, ByVal MODELNO As Integer, ByRef SEARCHCOUNT As Integer, Optional ByVal GraphOption As String = "", Optional ByVal MODEL_SIZE As Double = -1)

        On Error GoTo Error_Renamed

        Dim READER As OleDbDataReader
        Dim RecCnt As Integer = 0
        Dim I As Integer
        Dim CMD As OleDbCommand
        Dim SQL As String, SQL2 As String
        Dim boolFirstTime As Boolean = True
        Dim SQL_MODELSIZE As String
        Const Max_Spline_Cnt As Integer = 200

        Dim Buf() As Double

        Dim Buf_a() As Double
        Dim Buf_b() As Double
        Dim Buf_c() As Double
        Dim SPLINE_TEMP(Max_Spline_Cnt) As SplineInfo

        ' The database path is taken when no catalogue number is set, or when a non-standard spec
        ' is chosen while AlvaVanUser is set. Otherwise the catalogue data is used.
        If AMCA_성능_M.AMCA_NO = "" Or (RESULTINFO.Non_NameValue <> "표준사양" And AlvaVanUser = True) Then
            ' Blanking AMCA_NO makes later calls take this database path too, until AMCA_NO is set
            ' again.
            AMCA_성능_M.AMCA_NO = ""
            ' Rows are filtered by model number unless a MODEL_SIZE other than -1 is given.
            SQL_MODELSIZE = " MODEL = " & MODELNO
            If MODEL_SIZE <> -1 Then SQL_MODELSIZE = " MODEL_SIZE = " & MODEL_SIZE

            ' Non-standard specs try the _NON tables first, filtered by MODELNO and the Non_Name
            ' parameter even when MODEL_SIZE is given.
            If RESULTINFO.Non_NameValue <> "표준사양" And AlvaVanUser = True Then
                SQL = "SELECT distinct(풍량),  정압,  축동력 " &
                                            "FROM SEARCH_NON " &
                                            "where FanType = " & FanTypeNo & " AND MODEL = " & MODELNO & " AND Non_Name = ? Order by 풍량"
                ' "FULL" or AllCurve = 1 picks the CURVE family of tables instead of SEARCH.
                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQL = "SELECT distinct(풍량),  정압,  축동력  " &
                                            "FROM CURVE_NON " &
                                            "where FanType = " & FanTypeNo & " AND MODEL = " & MODELNO & " AND Non_Name = ? Order by 풍량"
                    boolFirstTime = False
                End If


                CMD = New OleDbCommand(SQL, CNN())
                ' OLE DB binds ? parameters by position. A Nothing Non_NameValue is sent as an
                ' empty string.
                CMD.Parameters.AddWithValue("?", If(RESULTINFO.Non_NameValue, ""))
                READER = CMD.ExecuteReader()
                ' If rows are found, control jumps straight to reading with this reader still
                ' open; otherwise it is closed and the standard tables are queried.
                If READER.HasRows Then GoTo POINT100
                READER.Close()

                SQL = "SELECT distinct(풍량),  정압,  축동력  " &
                                            "FROM SEARCH " &
                                            "where FanType = " & FanTypeNo & " AND " & SQL_MODELSIZE & " Order by 풍량"
                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQL = "SELECT distinct(풍량),  정압,  축동력  " &
                                            "FROM CURVE " &
                                            "where FanType = " & FanTypeNo & " AND " & SQL_MODELSIZE & " Order by 풍량"
                    boolFirstTime = False
                End If

                CMD = New OleDbCommand(SQL, CNN())
                READER = CMD.ExecuteReader()

            Else
                SQL = "SELECT distinct(풍량) ,  정압,  축동력  " &
                                "FROM SEARCH " &
                                "where FanType = " & FanTypeNo & " AND  " & SQL_MODELSIZE & " Order by 풍량"
                If GraphOption = "FULL" Or RESULTINFO.AllCurve = 1 Then
                    SQL = "SELECT distinct(풍량) ,  정압,  축동력  " &
                                            "FROM CURVE " &
                                            "where FanType = " & FanTypeNo & " AND  " & SQL_MODELSIZE & " Order by 풍량"
                    boolFirstTime = False
                End If


                CMD = New OleDbCommand(SQL, CNN())

                READER = CMD.ExecuteReader()
            End If
POINT100:

            ' Same copy as GetBaseSPLINE_GOODS: 201-slot limit, and a null 축동력 is stored as 0.
            Do While READER.Read

                SPLINE_TEMP(RecCnt).풍량 = READER.Item("풍량")
                SPLINE_TEMP(RecCnt).정압 = READER.Item("정압")
                If TypeOf READER.Item("축동력") Is DBNull Then
                    SPLINE_TEMP(RecCnt).축동력 = 0
                Else
                    SPLINE_TEMP(RecCnt).축동력 = READER.Item("축동력")
                End If
                RecCnt = RecCnt + 1

            Loop

            ReDim SplineData(RecCnt - 1)
            SEARCHCOUNT = RecCnt

            ' Holds 1-based copies of 풍량, 정압 and 축동력 in the layout GetCPoint expects.
            ReDim Buf_a(SEARCHCOUNT), Buf_b(SEARCHCOUNT), Buf_c(SEARCHCOUNT)

            For I = 0 To RecCnt - 1
                SplineData(I) = SPLINE_TEMP(I)
                Buf_a(I + 1) = SplineData(I).풍량
                Buf_b(I + 1) = SplineData(I).정압
                Buf_c(I + 1) = SplineData(I).축동력
            Next

            READER.Close()

        Else
            ' SEARCHCOUNT becomes AMCA_SEARCH's upper bound, so its last element is left out. With
            ' upper bound 10 (11 elements), SplineData gets elements 0 to 9.
            INSEART_CATALOG_SEARCH()
            SEARCHCOUNT = AMCA_SEARCH.GetUpperBound(0)
            ReDim SplineData(SEARCHCOUNT - 1)
            For I = 0 To SEARCHCOUNT - 1
                SplineData(I).풍량 = AMCA_SEARCH(I).풍량
                SplineData(I).정압 = AMCA_SEARCH(I).정압
                SplineData(I).축동력 = AMCA_SEARCH(I).축동력
            Next
        End If

' Also runs on success. It reports only a real error, then closes any reader that error left open.
Error_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "GetBaseSPLINE")
        If READER IsNot Nothing AndAlso Not READER.IsClosed Then READER.Close()

    End Sub
End Module
End Namespace
