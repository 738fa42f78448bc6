' Draws the frame, logarithmic scales, gridlines and axis labels of a catalogue chart of airflow
' (Q) against pressure (Pt), optionally with shaft-power (BkW) and noise (dB(A)) scales, onto a
' GDI+ Graphics. When 카다로그_DWG_ is True, it also sends the frame, ticks, gridlines and most labels
' to the drawing through DWG_LINE_WRITE and DWG_TEXT_WRITE. The shared MIN_MAX_REC supplies the
' limits and layout. DrawCurveGrid_CATALOG writes back the chosen table values and per-axis scale
' factors before it draws. DrawCurveGrid_Curve only forwards its arguments to DrawCurveGrid_.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Namespace ObnoNia
Partial Module _GS_DATA_Define
    ''' <summary>
    ''' Shared by every call. Callers must fill the limits (MIN/MAX of 풍량, 전압, 축동력, 소음) and the
    ''' layout (GX, GY, WIDTH, WIDTH_T, HEIGHT, MARGINE_*) first. DrawCurveGrid_CATALOG overwrites
    ''' CMS, PT, BKW, their split arrays and the SCALE fields on each call.
    ''' </summary>
    Public MIN_MAX_REC As MIN_MAX_정압_전압_STRUCT
    ''' <summary>
    ''' True while the catalogue curve is also written to the drawing (DWG_LINE_WRITE).
    ''' </summary>
    Public 카다로그_DWG_ As Boolean = False

    ''' <summary>
    ''' Builds the value lists for each axis, computes the scales, and then draws in a fixed order:
    ''' frame, the three flow scales along the bottom, the pressure scale on the left, and finally
    ''' the optional shaft-power and noise scales on the right. An error at any step jumps to the
    ''' label at the end, which shows a message box and disposes the GDI objects.
    ''' </summary>
    Public Sub DrawCurveGrid_CATALOG(ByVal graphic As Graphics, Optional ByVal CB축동력영역표시 As Boolean = True, Optional ByVal 소음표시 As Boolean = False)
        '================================================================
        On Error GoTo DrawCurveGrid_CATALOG_Error

        '==================================================================================================
        Dim penCenterLine As Pen
        Dim brushLetChar, brushLetStep As Brush
        Dim Pen_BORDER As Pen   '---------------------------->(PEN SETTING)
        Dim i As Integer
        Dim penLet As Pen   '테두리 
        Dim n As Integer
        Dim CMSPOINTF As SizeF

        Dim m As Integer
        Dim CMSTEMP As Double
        Dim CMSOLDX As Single
        Dim CMSLINELASTX As Double
        Dim CMSTICKX As Single
        Dim CMSString As String
        Dim Ft_CMS As Font
        Dim GridX, GridDeltaY, PT_OLDY, BkW_OLDY As Single
        Dim PTLINELASTY As Single
        Dim PTBRUSH As Brush
        Dim 소음구간 As Integer


        ' n becomes the table index equal to MIN풍량. The match must be exact; if no entry matches,
        ' n ends past the table and the flow list comes out empty.
        For n = 0 To LOG_ARRAY.GetUpperBound(0)    '풍량대역치 찾기
            If MIN_MAX_REC.MIN풍량 = LOG_ARRAY(n) Then Exit For
        Next
        ' i counts entries from n up to the one equal to MAX풍量. If none matches, i runs past the
        ' end and the list below stops at the table's last entry.
        For i = 0 To LOG_ARRAY.GetUpperBound(0) - n
            If MIN_MAX_REC.MAX풍량 = LOG_ARRAY(i + n) Then Exit For
        Next

        ' Joins entries n..n+i into a comma list. With a table 1,2,5,10,20, MIN풍량=2 and MAX풍량=10,
        ' n=1 and i=2, which gives "2,5,10".
        MIN_MAX_REC.CMS = ""
        For m = 0 To i
            If LOG_ARRAY.GetUpperBound(0) < m + n Then Exit For
            MIN_MAX_REC.CMS = MIN_MAX_REC.CMS & LOG_ARRAY(m + n)
            If m < i Then MIN_MAX_REC.CMS = MIN_MAX_REC.CMS & ","
        Next

        ' Pressure limits are looked up in the same LOG_ARRAY as flow, so MIN전압 and MAX전압 must
        ' also be exact entries of that table.
        For n = 0 To LOG_ARRAY.GetUpperBound(0)    '정압대역치 찾기
            If MIN_MAX_REC.MIN전압 = LOG_ARRAY(n) Then Exit For
        Next

        For i = 0 To LOG_ARRAY.GetUpperBound(0) - n
            If MIN_MAX_REC.MAX전압 = LOG_ARRAY(i + n) Then Exit For
        Next

        MIN_MAX_REC.PT = ""
        For m = 0 To i
            If LOG_ARRAY.GetUpperBound(0) < m + n Then Exit For
            MIN_MAX_REC.PT = MIN_MAX_REC.PT & LOG_ARRAY(m + n)
            If m < i Then MIN_MAX_REC.PT = MIN_MAX_REC.PT & ","
        Next

        ' Shaft power uses its own table, LOG_ARRAY_축동력. The search for the maximum stops when i+n
        ' reaches that table's upper bound minus one, even if MAX축동력 was not found.
        For n = 0 To LOG_ARRAY.GetUpperBound(0)    '축동력대역치 찾기
            If MIN_MAX_REC.MIN축동력 = LOG_ARRAY_축동력(n) Then Exit For
        Next
        For i = 0 To LOG_ARRAY.GetUpperBound(0) - n
            If i + n = LOG_ARRAY_축동력.GetUpperBound(0) - 1 Then Exit For
            If MIN_MAX_REC.MAX축동력 = LOG_ARRAY_축동력(i + n) Then Exit For
        Next

        MIN_MAX_REC.BKW = ""
        For m = 0 To i
            If LOG_ARRAY_축동력.GetUpperBound(0) < m + n Then Exit For
            MIN_MAX_REC.BKW = MIN_MAX_REC.BKW & LOG_ARRAY_축동력(m + n)
            If m < i Then MIN_MAX_REC.BKW = MIN_MAX_REC.BKW & ","
        Next


        ' Split turns the comma lists into the string arrays that every tick loop below iterates;
        ' Val converts each entry back to a number at draw time.
        MIN_MAX_REC.CMS_ = MIN_MAX_REC.CMS.Split(",")
        MIN_MAX_REC.PT_ = MIN_MAX_REC.PT.Split(",")
        MIN_MAX_REC.BKW_ = MIN_MAX_REC.BKW.Split(",")

        ' SCALEX is pixels per decade. With WIDTH=600, MIN풍량=1 and MAX풍량=100 the span is 2
        ' decades, giving 300 px per decade, so a flow of 10 lands 300 px right of
        ' GX+MARGINE_LRLEFT.
        MIN_MAX_REC.SCALEX = MIN_MAX_REC.WIDTH / (Math.Log10(MIN_MAX_REC.MAX풍량) - Math.Log10(MIN_MAX_REC.MIN풍량))
        MIN_MAX_REC.SCALEY = MIN_MAX_REC.HEIGHT / (Math.Log10(MIN_MAX_REC.MAX전압) - Math.Log10(MIN_MAX_REC.MIN전압))
        MIN_MAX_REC.SCALE소음 = MIN_MAX_REC.HEIGHT / (MIN_MAX_REC.MAX소음 - MIN_MAX_REC.MIN소음)
        ' The shaft-power scale is computed only when its axis is drawn below, which is the same
        ' condition (CB축동력영역표시 False).
        If CB축동력영역표시 = False Then MIN_MAX_REC.SCALE_축동력 = MIN_MAX_REC.HEIGHT / (Math.Log10(MIN_MAX_REC.MAX축동력) - Math.Log10(MIN_MAX_REC.MIN축동력))
        Ft_CMS = New Font("바탕체", 9, FontStyle.Bold)

        penCenterLine = New Pen(System.Drawing.Color.Blue)
        Pen_BORDER = New Pen(System.Drawing.Color.Cyan)
        penLet = New Pen(Color.Black)
        brushLetChar = New SolidBrush(System.Drawing.Color.White)
        brushLetStep = New SolidBrush(Color.Blue)
        PTBRUSH = New SolidBrush(System.Drawing.Color.Red)
        ' Giving a Pen a solid brush also sets its colour, so the dotted grid pen draws black, not
        ' the blue it was created with.
        penCenterLine.Brush = System.Drawing.Brushes.Black
        brushLetChar.Dispose()
        ' brushLetChar now refers to the shared Brushes.Black. That is why the cleanup block
        ' disposes the other brushes but not this one.
        brushLetChar = System.Drawing.Brushes.Black
        penCenterLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot

        '破線   

        penCenterLine.DashPattern = {2.0F, 1.0F, 2.0F, 1.0F}
        penCenterLine.Width = 1


        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        penLet.Width = 2
        penLet.Color = Color.Black

        '그리드 Border
        graphic.DrawLine(penLet, MIN_MAX_REC.GX, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.MARGINE_UP) '최상단 라인
        ' The frame runs from (GX, MARGINE_UP) to (GX+WIDTH_T, GY); the drawing copy uses line
        ' weight 0.3 against 0.176 for the other lines.
        graphic.DrawLine(penLet, MIN_MAX_REC.GX, MIN_MAX_REC.GY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.GY) ' 최하단 라인 
        graphic.DrawLine(penLet, MIN_MAX_REC.GX, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX, MIN_MAX_REC.GY) ' 좌측 수직라인
        graphic.DrawLine(penLet, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.GY) ' 우측 수직라인

        If 카다로그_DWG_ = True Then
            DWG_LINE_WRITE(MIN_MAX_REC.GX, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.MARGINE_UP, penLet.Color, "Continuous", True, 0.3) '최상단 라인
            DWG_LINE_WRITE(MIN_MAX_REC.GX, MIN_MAX_REC.GY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.GY, penLet.Color, "Continuous", True, 0.3) ' 최하단 라인 
            DWG_LINE_WRITE(MIN_MAX_REC.GX, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX, MIN_MAX_REC.GY, penLet.Color, "Continuous", True, 0.3) ' 좌측 수직라인
            DWG_LINE_WRITE(MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.MARGINE_UP, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, MIN_MAX_REC.GY, penLet.Color, "Continuous", True, 0.3) ' 우측 수직라인
        End If


        '-----------------------------------------------------------------------------------------------------------
        '풍량 Divide 라인(하단눈금)  
        PT_OLDY = MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 40

        ' Two rules below the plot separate the scale rows. The m³/min labels sit under the rule
        ' at HEIGHT+20 and the m³/h labels under the rule at HEIGHT+40.
        graphic.DrawLine(penLet, MIN_MAX_REC.GX, PT_OLDY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, PT_OLDY) ' 하단 수평라인
        If 카다로그_DWG_ = True Then
            DWG_LINE_WRITE(MIN_MAX_REC.GX, PT_OLDY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, PT_OLDY, penLet.Color, "Continuous", True, 0.176) ' 하단 수평라인  
        End If
        PT_OLDY = MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 20
        graphic.DrawLine(penLet, MIN_MAX_REC.GX, PT_OLDY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, PT_OLDY) ' 하단 수평라인  
        If 카다로그_DWG_ = True Then
            DWG_LINE_WRITE(MIN_MAX_REC.GX, PT_OLDY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, PT_OLDY, penLet.Color, "Continuous", True, 0.176) '중심 BOLD 수평라인
        End If
        penLet.Width = 1

        '------------------------------------------------------------------------------------------------------------

        '-----------------------------------------------------------------------------------------------------------
        '풍량  눈금 표시(단위 m3/min)
        i = MIN_MAX_REC.CMS_.GetUpperBound(0) 'GRID LINE 여부 판단 
        ' Works out the right-hand limit for intermediate labels from the last value. That value's
        ' tick x, minus half its label width, minus 10 px, becomes CMSLINELASTX.
        GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
        CMSTEMP = Val(MIN_MAX_REC.CMS_(i)) * 60
        CMSString = Format(CMSTEMP, "0")
        CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
        GridX = GridX - (CMSPOINTF.Width / 2) - 10
        CMSLINELASTX = GridX

        ' Starting far to the right makes the gap test fail until a label has been placed; the
        ' first label is drawn anyway through the i = 0 case.
        CMSOLDX = MIN_MAX_REC.WIDTH * 2

        For i = 0 To MIN_MAX_REC.CMS_.GetUpperBound(0)  'M3/min
            GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
            CMSTICKX = GridX
            CMSString = Format(Val(MIN_MAX_REC.CMS_(i)) * 60, "0")
            CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)

            GridX = GridX - CMSPOINTF.Width / 2

            CMSTEMP = Val(MIN_MAX_REC.CMS_(i)) * 60


            graphic.DrawLine(penLet, CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 1)
            ' An intermediate label is drawn only if its left edge is more than 10 px past the
            ' previous label's end and its tick lies left of CMSLINELASTX. The first and last
            ' values are always labelled. Every value gets a 1 px tick; labelled ones get a 3 px
            ' tick.
            If (GridX - CMSOLDX > 10 And GridX + CMSPOINTF.Width / 2 < CMSLINELASTX) Or i = MIN_MAX_REC.CMS_.GetUpperBound(0) Or i = 0 Then
                graphic.DrawString(CMSString, Ft_CMS, brushLetChar, GridX, PT_OLDY + 5)
                If 카다로그_DWG_ = True Then
                    DWG_TEXT_WRITE(penLet.Color, CMSString, CMSTICKX, PT_OLDY + 5, 2, True, "CALLOUT", 10, True)
                End If

                ' Records where the next label may begin: this label's right edge plus 5 px.
                CMSOLDX = GridX + CMSPOINTF.Width + 5
                graphic.DrawLine(penLet, CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 3)
                If 카다로그_DWG_ = True Then
                    DWG_LINE_WRITE(CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 3, penLet.Color, "Continuous", True, 0.176)
                End If

            End If
        Next



        GridX = MIN_MAX_REC.MARGINE_LR + MIN_MAX_REC.WIDTH_T
        graphic.DrawString("Q[㎥/M]", Ft_CMS, brushLetChar, GridX, PT_OLDY + 5)
        If 카다로그_DWG_ = True Then
            DWG_TEXT_WRITE(penLet.Color, "Q[㎥/M]", GridX + 10, PT_OLDY + 5, 2, False, "STYLE1", 10, True)
        End If


        PT_OLDY = MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 40

        i = MIN_MAX_REC.CMS_.GetUpperBound(0)   '방향 정보 확인 
        GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
        ' The flow values are converted from m³/s to m³/h by multiplying by 3600 (0.5 becomes
        ' 1800). The row is wider, so it uses a 15 px end margin and a 20 px gap.
        CMSTEMP = Val(MIN_MAX_REC.CMS_(i)) * 60 * 60
        CMSString = Format(CMSTEMP, "0")
        CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
        GridX = GridX - CMSPOINTF.Width / 2 - 15
        CMSLINELASTX = GridX
        CMSOLDX = MIN_MAX_REC.WIDTH * 2

        For i = 0 To MIN_MAX_REC.CMS_.GetUpperBound(0)  'M3/hr
            GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
            CMSTICKX = GridX
            CMSTEMP = Val(MIN_MAX_REC.CMS_(i)) * 60 * 60
            CMSString = Format(CMSTEMP, "0")
            CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
            GridX = GridX - CMSPOINTF.Width / 2


            graphic.DrawLine(penLet, CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 1)
            If (GridX - CMSOLDX > 20 And GridX + CMSPOINTF.Width / 2 < CMSLINELASTX) Or i = MIN_MAX_REC.CMS_.GetUpperBound(0) Or i = 0 Then
                graphic.DrawString(CMSString, Ft_CMS, brushLetChar, GridX, PT_OLDY + 5)
                If 카다로그_DWG_ = True Then
                    DWG_TEXT_WRITE(penLet.Color, CMSString, CMSTICKX, PT_OLDY + 5, 2, True, "CALLOUT", 10, True)
                End If
                CMSOLDX = GridX + CMSPOINTF.Width + 5
                graphic.DrawLine(penLet, CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 3)
                If 카다로그_DWG_ = True Then
                    DWG_LINE_WRITE(CMSTICKX, PT_OLDY, CMSTICKX, PT_OLDY + 3, penLet.Color, "Continuous", True, 0.176)
                End If

            End If
        Next

        ' The unit caption is placed at MARGINE_LR+WIDTH_T, not offset by GX; the drawing copy is
        ' shifted a further 10 units right.
        GridX = MIN_MAX_REC.MARGINE_LR + MIN_MAX_REC.WIDTH_T
        graphic.DrawString("Q[㎥/H]", Ft_CMS, brushLetChar, GridX, PT_OLDY + 5)
        If 카다로그_DWG_ = True Then
            DWG_TEXT_WRITE(penLet.Color, "Q[㎥/H]", GridX + 10, PT_OLDY + 5, 2, False, "STYLE1", 10, True)
        End If
        '----------------plot Header 작성시작 
        '-----------------------------------------------------------------------------------------------------------   
        'x축 풍량 

        i = MIN_MAX_REC.CMS_.GetUpperBound(0)   '방향 정보 확인 
        GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
        CMSTEMP = Val(MIN_MAX_REC.CMS_(i))
        CMSString = MIN_MAX_REC.CMS_(i)
        CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
        GridX = GridX - CMSPOINTF.Width / 2 - 10
        CMSLINELASTX = GridX

        CMSOLDX = MIN_MAX_REC.WIDTH * 2
        PT_OLDY = MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 5


        For i = 0 To MIN_MAX_REC.CMS_.GetUpperBound(0)  'm3/s
            GridX = MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT + (Math.Log10(Val(MIN_MAX_REC.CMS_(i))) - (Math.Log10(MIN_MAX_REC.MIN풍량))) * MIN_MAX_REC.SCALEX
            CMSTICKX = GridX
            ' Values below 1 drop their first character, so the string "0.5" is labelled ".5". The
            ' shorter label lets more values pass the spacing test.
            If Val(MIN_MAX_REC.CMS_(i)) < 1 Then
                CMSString = MIN_MAX_REC.CMS_(i)

                CMSString = Mid(CMSString, 2, CMSString.Length)

            Else
                CMSString = MIN_MAX_REC.CMS_(i)
            End If

            CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
            GridX = GridX - CMSPOINTF.Width / 2
            ' Only values that get a label receive a full-height dotted vertical gridline, from
            ' MARGINE_UP down to 2 px below the plot, plus a 3 px tick.
            If (GridX - CMSOLDX > 10 And GridX + CMSPOINTF.Width / 2 < CMSLINELASTX) Or i = MIN_MAX_REC.CMS_.GetUpperBound(0) Or i = 0 Then
                graphic.DrawLine(penCenterLine, CMSTICKX, MIN_MAX_REC.MARGINE_UP, CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 2)
                If 카다로그_DWG_ = True Then
                    DWG_LINE_WRITE(CMSTICKX, MIN_MAX_REC.MARGINE_UP, CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 2, penLet.Color, "HIDDEN", True, 0.176)
                End If
                graphic.DrawString(CMSString, Ft_CMS, brushLetChar, GridX, PT_OLDY)
                If 카다로그_DWG_ = True Then
                    DWG_TEXT_WRITE(penLet.Color, CMSString, CMSTICKX, PT_OLDY, 2, True, "CALLOUT", 10, True)
                End If
                CMSOLDX = GridX + CMSPOINTF.Width + 5
                graphic.DrawLine(penLet, CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT), CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 3)
                If 카다로그_DWG_ = True Then
                    DWG_LINE_WRITE(CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT), CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 3, penLet.Color, "Continuous", True, 0.176)
                End If
            End If
            ' Every flow value, labelled or not, gets a 1 px tick on the bottom edge of the plot.
            graphic.DrawLine(penLet, CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT), CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 1)
            If 카다로그_DWG_ = True Then
                DWG_LINE_WRITE(CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT), CMSTICKX, MIN_MAX_REC.MARGINE_UP + (MIN_MAX_REC.HEIGHT) + 1, penLet.Color, "Continuous", True, 0.176)
            End If

        Next
        GridX = MIN_MAX_REC.MARGINE_LR + MIN_MAX_REC.WIDTH_T
        graphic.DrawString("Q[㎥/s]", Ft_CMS, brushLetChar, GridX, PT_OLDY)
        If 카다로그_DWG_ = True Then
            DWG_TEXT_WRITE(penLet.Color, "Q[㎥/S]", GridX + 10, PT_OLDY, 2, False, "STYLE1", 10, True)
        End If
        '----------------plot C.S  
        '-----------------------------------------------------------------------------------------------------------   
        'y축 정압   

        PTLINELASTY = MIN_MAX_REC.HEIGHT * 2
        For i = 0 To MIN_MAX_REC.PT_.GetUpperBound(0)  'PT
            ' Maps pressure logarithmically upward from GY. MIN전압 sits on GY, and a value one
            ' decade higher sits SCALEY pixels above it. The label is then raised by half the font
            ' height so its centre lines up with the gridline.
            PT_OLDY = MIN_MAX_REC.GY - (Math.Log10(Val(MIN_MAX_REC.PT_(i))) - (Math.Log10(MIN_MAX_REC.MIN전압))) * MIN_MAX_REC.SCALEY
            GridDeltaY = PT_OLDY
            PT_OLDY = PT_OLDY - Ft_CMS.Height \ 2
            CMSPOINTF = graphic.MeasureString(MIN_MAX_REC.PT_(i), Ft_CMS)
            GridX = MIN_MAX_REC.MARGINE_LR - 5 - CMSPOINTF.Width

            ' Values ascend, so y decreases. A label is drawn only if its top is more than one
            ' font height plus 2 px above the previous label's top; PTLINELASTY starts at HEIGHT*2
            ' so the first value always passes.
            If PTLINELASTY - PT_OLDY > Ft_CMS.Height + 2 Then
                ' Among the labels that pass, gridlines go on even indices and on the last index.
                ' The i = 0 case is already covered by Mod 2.
                If i = 0 Or i Mod 2 = 0 Or i = MIN_MAX_REC.PT_.GetUpperBound(0) Then
                    graphic.DrawLine(penCenterLine, MIN_MAX_REC.GX, GridDeltaY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT, GridDeltaY)
                    If 카다로그_DWG_ = True Then
                        DWG_LINE_WRITE(MIN_MAX_REC.GX, GridDeltaY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT, GridDeltaY, penLet.Color, "HIDDEN", True, 0.176)
                    End If
                End If
                graphic.DrawString(MIN_MAX_REC.PT_(i), Ft_CMS, brushLetChar, GridX, PT_OLDY)
                If 카다로그_DWG_ = True Then
                    DWG_TEXT_WRITE(penLet.Color, MIN_MAX_REC.PT_(i), GridX, PT_OLDY, 2, True, "CALLOUT", 10, True)
                End If
                PTLINELASTY = PT_OLDY
                PT_OLDY = PT_OLDY + Ft_CMS.Height \ 2
                ' A 5 px tick left of the frame, at the label's centre line.
                graphic.DrawLine(penLet, CInt(MIN_MAX_REC.GX - 5), PT_OLDY, MIN_MAX_REC.GX, PT_OLDY) 'T.P LINE
                If 카다로그_DWG_ = True Then
                    DWG_LINE_WRITE(CInt(MIN_MAX_REC.GX - 5), PT_OLDY, MIN_MAX_REC.GX, PT_OLDY, penLet.Color, "Continuous", True, 0.176) 'T.P LINE
                End If
            End If
        Next

        PT_OLDY = 5
        graphic.DrawString("Pt[Pa]", Ft_CMS, brushLetChar, 5, 2)
        If 카다로그_DWG_ = True Then
            DWG_TEXT_WRITE(penLet.Color, "Pt[Pa]", 0, 2, 2, False, "STYLE1", 10, True)
        End If
        '축동력
        If CB축동력영역표시 = False Then
            penCenterLine.Brush = System.Drawing.Brushes.Blue
            penCenterLine.Color = System.Drawing.Color.Blue

            ' The shaft-power scale is drawn in blue on the right, outside the frame. It uses the
            ' same spacing rule and its own tracker BkW_OLDY. Only its caption is sent to the
            ' drawing.
            BkW_OLDY = MIN_MAX_REC.HEIGHT * 2
            For i = 0 To MIN_MAX_REC.BKW_.GetUpperBound(0)  'BkW    
                PT_OLDY = MIN_MAX_REC.GY - (Math.Log10(Val(MIN_MAX_REC.BKW_(i))) - (Math.Log10(MIN_MAX_REC.MIN축동력))) * MIN_MAX_REC.SCALE_축동력
                GridDeltaY = PT_OLDY
                PT_OLDY = PT_OLDY - Ft_CMS.Height \ 2
                CMSPOINTF = graphic.MeasureString(MIN_MAX_REC.BKW_(i), Ft_CMS)
                GridX = MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T + 5

                If BkW_OLDY - PT_OLDY > Ft_CMS.Height + 2 Then
                    ' Shaft-power gridlines span only the inner plot area, between the left and
                    ' right margins, and fall on every third index plus the last.
                    If i = 0 Or i Mod 3 = 0 Or i = MIN_MAX_REC.BKW_.GetUpperBound(0) Then
                        graphic.DrawLine(penCenterLine, MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT, GridDeltaY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT, GridDeltaY)
                    End If
                    graphic.DrawString(MIN_MAX_REC.BKW_(i), Ft_CMS, brushLetStep, GridX, PT_OLDY)
                    BkW_OLDY = PT_OLDY
                    PT_OLDY = PT_OLDY + Ft_CMS.Height \ 2

                    graphic.DrawLine(penCenterLine, CInt(MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T + 5), PT_OLDY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T, PT_OLDY) 'T.P LINE
                End If
            Next

            PT_OLDY = 5
            graphic.DrawString("BkW[kW]", Ft_CMS, brushLetStep, CInt(MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - 5), 2)
            If 카다로그_DWG_ = True Then
                DWG_TEXT_WRITE(penLet.Color, "BkW[kW]", CInt(MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - 5), 2, 2, False, "STYLE1", 10, True)
            End If

            If 소음표시 Then
                penCenterLine.Brush = System.Drawing.Brushes.Red
                penCenterLine.Color = System.Drawing.Color.Red
                BkW_OLDY = MIN_MAX_REC.HEIGHT * 2
                ' Picks the gridline step for the linear noise scale. A span of up to 15 dB uses a
                ' step of 1. A span of 40 dB gives Ceiling(40/13) = 4.
                If MIN_MAX_REC.MAX소음 - MIN_MAX_REC.MIN소음 <= 15 Then
                    소음구간 = 1
                Else
                    소음구간 = Math.Ceiling((MIN_MAX_REC.MAX소음 - MIN_MAX_REC.MIN소음) / 13)
                End If

                ' Labels each whole decibel strictly inside the range. The y position is linear
                ' from GY using SCALE소음, and labels are placed just right of the inner plot area.
                For i = CInt(MIN_MAX_REC.MIN소음 + 1) To CInt(MIN_MAX_REC.MAX소음 - 1)  '소음단위 1 씩 증가
                    PT_OLDY = MIN_MAX_REC.GY - (i - MIN_MAX_REC.MIN소음) * MIN_MAX_REC.SCALE소음
                    GridDeltaY = PT_OLDY
                    PT_OLDY = PT_OLDY - Ft_CMS.Height \ 2
                    CMSString = i
                    CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
                    GridX = MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT + 5

                    If BkW_OLDY - PT_OLDY > Ft_CMS.Height + 2 Then
                        ' A gridline falls where (i - MIN소음 + 1) is a multiple of the step. With
                        ' MIN소음=50 and a step of 4, that gives 53, 57, 61 and so on.
                        If (i - MIN_MAX_REC.MIN소음 + 1) Mod 소음구간 = 0 Then
                            graphic.DrawLine(penCenterLine, MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT, GridDeltaY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT, GridDeltaY)
                        End If

                        graphic.DrawString(CMSString, Ft_CMS, PTBRUSH, GridX, PT_OLDY)
                        BkW_OLDY = PT_OLDY
                        PT_OLDY = PT_OLDY + Ft_CMS.Height \ 2
                        graphic.DrawLine(penCenterLine, GridX - 5, PT_OLDY, GridX, PT_OLDY) 'T.P LINE
                    End If
                Next

                ' Re-checks MAX소음-1 and would draw its gridline regardless of the step. It uses
                ' the same spacing test against BkW_OLDY, so it draws only when that label still
                ' clears the last one placed.
                i = CInt(MIN_MAX_REC.MAX소음 - 1)
                PT_OLDY = MIN_MAX_REC.GY - (i - MIN_MAX_REC.MIN소음) * MIN_MAX_REC.SCALE소음
                GridDeltaY = PT_OLDY
                PT_OLDY = PT_OLDY - Ft_CMS.Height \ 2
                CMSString = i
                CMSPOINTF = graphic.MeasureString(CMSString, Ft_CMS)
                GridX = MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT + 5

                If BkW_OLDY - PT_OLDY > Ft_CMS.Height + 2 Then
                    graphic.DrawLine(penCenterLine, MIN_MAX_REC.GX + MIN_MAX_REC.MARGINE_LRLEFT, GridDeltaY, MIN_MAX_REC.GX + MIN_MAX_REC.WIDTH_T - MIN_MAX_REC.MARGINE_LRRIGHT, GridDeltaY)
                    graphic.DrawString(CMSString, Ft_CMS, PTBRUSH, GridX, PT_OLDY)
                    BkW_OLDY = PT_OLDY
                    PT_OLDY = PT_OLDY + Ft_CMS.Height \ 2
                    graphic.DrawLine(penCenterLine, GridX - 5, PT_OLDY, GridX, PT_OLDY) 'T.P LINE
                End If
                PT_OLDY = 2
                ' Noise is drawn only inside the CB축동력영역표시 False branch, so dB(A) never appears
                ' without the shaft-power scale. Neither noise lines nor text go to the drawing.
                graphic.DrawString("dB(A)", Ft_CMS, PTBRUSH, CInt(MIN_MAX_REC.GX - MIN_MAX_REC.MARGINE_LRRIGHT + MIN_MAX_REC.WIDTH_T), PT_OLDY)
            End If

        End If

        '----------------------------------------------------------------
        If 카다로그_DWG_ = True Then ACAD_SendCommand("ZOOM E ", AcadDoc_Project)


' Reached both on error and by falling through after a normal run. Err.Number is 0 in the normal
' case, so no message is shown and the disposal below runs either way.
DrawCurveGrid_CATALOG_Error:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]", , "그래프 Drawing Error")
        End If
        ' The Nothing checks matter when an error strikes before a pen, brush or font has been
        ' created.
        If Ft_CMS IsNot Nothing Then Ft_CMS.Dispose()
        If penCenterLine IsNot Nothing Then penCenterLine.Dispose()
        If Pen_BORDER IsNot Nothing Then Pen_BORDER.Dispose()
        If penLet IsNot Nothing Then penLet.Dispose()
        If brushLetStep IsNot Nothing Then brushLetStep.Dispose()
        If PTBRUSH IsNot Nothing Then PTBRUSH.Dispose()
    End Sub

    ''' <summary>
    ''' Passes the PictureBox's Height and then its Width, in that order, with the other arguments
    ''' unchanged. The caption defaults to "20 [℃]".
    ''' </summary>
    Public Sub DrawCurveGrid_Curve(ByVal graphic As Graphics, ByVal PRTMode As Boolean, ByVal pbGraph As PictureBox, ByVal GVar As GraphControlVar, ByVal ScaleX As Double, ByVal ScaleY As Double, ByVal OrgX As Double, ByVal GX As Single, ByVal GY As Single, Optional ByVal TempString As String = "20 [℃]")
        DrawCurveGrid_(graphic, PRTMode, pbGraph.Height, pbGraph.Width, GVar, ScaleX, ScaleY, OrgX, GX, GY, TempString)
    End Sub


End Module
End Namespace
