' Exports fan performance catalogs and builds verification data from the rows of CATGRID_T. The
' batch exports walk every grid row, set the shared form flags (ALL_CATALOG_MAKE,
' NOW_CHART_MAKE_CHK, CATALOG_MASTER_DISPLAY, LOADING_DATA, NOW_EXCELL_MAKE_CHK) and then call
' Draw_Data before the graph and Excel routines. After the loop they clear the flags and redraw.
' The verification routines build performance points with AMCA_성능_CACULATION for each value in
' RPM_ARRAY and each chosen curve row, which 검증자료생성_CHK fills. Two search functions move an RPM up
' or down with halving steps until computed shaft power or sound level is close to a target.
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Yes exports every catalog row, No exports only the current catalog, and Cancel does nothing.
    ''' Any runtime error jumps to ErrTrap, which also runs after a normal finish.
    ''' </summary>
    Private Sub btTOExcell_Click(sender As Object, e As EventArgs) Handles btTOExcell.Click
        On Error GoTo ErrTrap

        Dim MsgResult As MsgBoxResult
        MsgResult = MsgBox("상부의 리스트를 모두 엑셀로 작성하시겠습니까?" & vbCrLf & vbCrLf & _
                           "전체작성은 (YES)." & vbCrLf & vbCrLf & _
                           "선택한 1개 카다로그만 엑셀작성은 (No)", MsgBoxStyle.YesNoCancel, "엑셀생성")

        If MsgResult = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim i_Row As Integer
        Dim StartTime As String
        Dim EndTime As String
        Dim 송풍기종류 As String
        Dim 설치방법 As String

        ' The three graph picture boxes are moved near the bottom of the form while exporting.
        ' ErrTrap puts them back at the origin.
        pbGraph_Total.Location = New Size(400, Me.Size.Height - 150)
        pbGraph_Total_SHP.Location = New Size(400, Me.Size.Height - 150)
        pbGraph_Total_SOUND.Location = New Size(400, Me.Size.Height - 150)
        cbZoom.Checked = True

        If MsgResult = MsgBoxResult.Yes Then

            StatusStrip6.Visible = True

            송풍기종류 = ""
            설치방법 = ""
            StartTime = Date.Now.ToString("yyyy.MM.dd_HH:mm:ss")
            EndTime = Date.Now.ToString("HH:mm:ss")
            ALL_CATALOG_MAKE = True
            NOW_CHART_MAKE_CHK = True
            CATALOG_MASTER_DISPLAY = True
            LOADING_DATA = True
            NOW_EXCELL_MAKE_CHK = True

            TOTAL_CATALOG_MAKE_LABEL.Text = "전체(" & CATGRID_T.RowCount & ") 현재(" & i_Row + 1 & ")번째 작성중 시작시간(" & StartTime & ")"
            TOTAL_CATALOG_MAKE_LABEL.Text = "엑셀 전체(" & CATGRID_T.RowCount & ") 작성시작시간(" & StartTime & ")"

            For i_Row = 0 To CATGRID_T.RowCount - 1
                EndTime = "(" & Date.Now.ToString("HH:mm:ss")
                ALL_CATALOG_MAKE_ROW_NO = i_Row
                ' The CAT_NO cell is converted with CInt, so an empty or non-numeric cell raises
                ' an error. That error lands in ErrTrap, which clears the batch flags.
                ALL_CATALOG_MAKE_NO = CInt(CATGRID_T(CATGRID_T.Columns("CAT_NO").Index, i_Row).Value)
                NOW_CAT_NO = ALL_CATALOG_MAKE_NO

                Call Draw_Data()
                Call DrawGraph_GRAPH()
                ' Only the first row passes False to EXCELL_MAKE_LAST. With three rows the calls
                ' pass False, True, True.
                If i_Row = 0 Then
                    Call EXCELL_MAKE_LAST(False)
                Else
                    Call EXCELL_MAKE_LAST(True)
                End If

                송풍기종류 = TB송풍기종류.Text
                설치방법 = TB흡입방법.Text

                ' EndTime starts as "(" plus the row's start time and gets the finish time
                ' appended, so each row reports its own span.
                EndTime = EndTime & " ~ " & Date.Now.ToString("HH:mm:ss") & ")"
                TOTAL_CATALOG_MAKE_LABEL.Text = "전체시작시간(, " & StartTime & ") 현재/전체(" & i_Row + 1 & "/" & CATGRID_T.RowCount & ")번째 작성완료 시간" & EndTime
            Next

            ' ALL_CATALOG_MAKE and NOW_CHART_MAKE_CHK are cleared before the final Draw_Data.
            ' LOADING_DATA and CATALOG_MASTER_DISPLAY stay set through that call and are cleared
            ' only after it.
            ALL_CATALOG_MAKE = False
            NOW_CHART_MAKE_CHK = False

            Call Draw_Data()
            LOADING_DATA = False
            CATALOG_MASTER_DISPLAY = False

            ' The completion message is skipped when CreateCancel is True.
            If CreateCancel = False Then
                TOTAL_CATALOG_MAKE_LABEL.Text = "엑셀 전체(" & CATGRID_T.RowCount & ") 작성시간(" & StartTime & " ~ " & Date.Now.ToString("yyyy.MM.dd_HH:mm:ss") & ")"
                MsgBox(" 엑셀 작성이 완료되었습니다." & vbCrLf & vbCrLf & TOTAL_CATALOG_MAKE_LABEL.Text)
            End If

        ElseIf MsgResult = MsgBoxResult.No Then

            ' The single-catalog path sets none of the batch flags. It redraws the graph and calls
            ' EXCELL_MAKE for whatever catalog is currently shown.
            Call DrawGraph_GRAPH()
            Call EXCELL_MAKE(False)

        End If

' Reached on normal completion as well as on error, so the graph positions and cursor are always
' restored. NOW_EXCELL_MAKE_CHK is always reset here; the other batch flags are reset when an error
' occurred during the batch export.
ErrTrap:
        NOW_EXCELL_MAKE_CHK = False
        If Err.Number <> 0 And MsgResult = MsgBoxResult.Yes Then
            ALL_CATALOG_MAKE = False
            NOW_CHART_MAKE_CHK = False
            LOADING_DATA = False
            CATALOG_MASTER_DISPLAY = False
        End If
        pbGraph_Total.Location = New Size(0, 0)
        pbGraph_Total_SHP.Location = New Size(0, 0)
        pbGraph_Total_SOUND.Location = New Size(0, 0)
        Me.Cursor = Cursors.Arrow

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub DataGridCatalog_SHEET_T_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridCatalog_SHEET_T.GotFocus
        ' Widths are applied only when the grid has rows. Column 0 gets 50. The loop starting at
        ' index 1 then sets every other column, column 1 included, to 40.
        If DataGridCatalog_SHEET_T.RowCount > 0 Then

            DataGridCatalog_SHEET_T.Columns(0).Width = 50
            DataGridCatalog_SHEET_T.Columns(1).Width = 30

            For ii = 1 To DataGridCatalog_SHEET_T.ColumnCount - 1
                DataGridCatalog_SHEET_T.Columns(ii).Width = 40
            Next

        End If

    End Sub


    Private Sub pbGraph_Total_SOUND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGraph_Total_SOUND.Click
    End Sub

    Private Sub CB소음도표_CheckedChanged(sender As Object, e As EventArgs) Handles CB소음도표.CheckedChanged
        ' Rebuilds the AMCA_CATALOG_SHEET_T chart on every toggle, whether the box is checked or
        ' unchecked.
        Call Chart_Make("AMCA_CATALOG_SHEET_T")
    End Sub

    ''' <summary>
    ''' Fills the shared RPM_ARRAY from TBRPM and recomputes the minimum and maximum of flow, total
    ''' pressure, shaft power and sound across the chosen curve rows. 검증자료생성 and GET_RPM_SELECT_DB
    ''' read RPM_ARRAY later, so this must run first.
    ''' </summary>
    Sub 검증자료생성_CHK()
        On Error GoTo ErrTrap

        Call 모델번호_확인()

        Dim AMCA_DATA As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
        Dim GRID_SHEET_T_STRING As String
        Dim RPM_STR() As String
        ' Split on commas, then converted with Val below, so "1000,1200" gives two speeds. An
        ' empty or non-numeric entry becomes 0.
        RPM_STR = TBRPM.Text.Split(",")

        ReDim RPM_ARRAY(RPM_STR.GetUpperBound(0))
        ' Row 0 of MIN_MAX holds Q, row 1 Pt, row 2 BKw and row 3 dB. Minimums are seeded at
        ' 1000000 and maximums at 0, so the first computed value replaces both for any value in
        ' that range.
        For i = 0 To 3
            MIN_MAX(i, 0) = 1000000
            MIN_MAX(i, 1) = 0
        Next

        For i = 0 To RPM_ARRAY.GetUpperBound(0)
            RPM_ARRAY(i) = Val(RPM_STR(i))
            For j = 0 To CurveDataGrid.RowCount - 1
                ' Row 0 and rows 7 and up are skipped. When j reaches 2 it is changed to 6, and
                ' the next pass sees 7 and skips, so only curve rows 1 and 6 are computed for each
                ' RPM.
                If j = 0 Or j >= 7 Then Continue For
                If j = 2 Then j = 6
                AMCA_DATA = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(i), Val(TB날개경.Text), CurveDataGrid, DataGrid소음, j)

                GRID_SHEET_T_STRING = 송풍기모델 & vbTab & RPM_ARRAY(i) & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.Q & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.Pt & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.Ps & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.BKw & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.etat & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.etas & vbTab
                GRID_SHEET_T_STRING = GRID_SHEET_T_STRING & AMCA_DATA.dB & vbTab

                If MIN_MAX(0, 0) > AMCA_DATA.Q Then MIN_MAX(0, 0) = AMCA_DATA.Q
                If MIN_MAX(0, 1) < AMCA_DATA.Q Then MIN_MAX(0, 1) = AMCA_DATA.Q
                If MIN_MAX(1, 0) > AMCA_DATA.Pt Then MIN_MAX(1, 0) = AMCA_DATA.Pt
                If MIN_MAX(1, 1) < AMCA_DATA.Pt Then MIN_MAX(1, 1) = AMCA_DATA.Pt
                If MIN_MAX(2, 0) > AMCA_DATA.BKw Then MIN_MAX(2, 0) = AMCA_DATA.BKw
                If MIN_MAX(2, 1) < AMCA_DATA.BKw Then MIN_MAX(2, 1) = AMCA_DATA.BKw
                If MIN_MAX(3, 0) > AMCA_DATA.dB Then MIN_MAX(3, 0) = AMCA_DATA.dB
                If MIN_MAX(3, 1) < AMCA_DATA.dB Then MIN_MAX(3, 1) = AMCA_DATA.dB
            Next
        Next

ErrTrap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    ''' <summary>
    ''' Runs the same row-by-row batch as the Yes export, but calls 검증자료생성_CHK for each row instead
    ''' of drawing and writing Excel. 검증자료생성_CHK reports its own errors, and this loop has no error
    ''' handler.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CATGRID_T.RowCount <= 0 Then
            Exit Sub
        End If

        StatusStrip6.Visible = True
        Dim i_Row As Integer
        Dim StartTime As String
        Dim EndTime As String
        Dim 송풍기종류 As String
        Dim 설치방법 As String

        송풍기종류 = ""
        설치방법 = ""
        StartTime = Date.Now.ToString("yyyy.MM.dd_HH:mm:ss")
        EndTime = Date.Now.ToString("HH:mm:ss")
        ALL_CATALOG_MAKE = True
        NOW_CHART_MAKE_CHK = True
        CATALOG_MASTER_DISPLAY = True
        LOADING_DATA = True
        NOW_EXCELL_MAKE_CHK = True

        TOTAL_CATALOG_MAKE_LABEL.Text = "전체(" & CATGRID_T.RowCount & ") 현재(" & i_Row + 1 & ")번째 작성중 시작시간(" & StartTime & ")"
        TOTAL_CATALOG_MAKE_LABEL.Text = "엑셀 전체(" & CATGRID_T.RowCount & ") 작성시작시간(" & StartTime & ")"
        For i_Row = 0 To CATGRID_T.RowCount - 1
            EndTime = "(" & Date.Now.ToString("HH:mm:ss")
            ALL_CATALOG_MAKE_ROW_NO = i_Row
            ALL_CATALOG_MAKE_NO = CInt(CATGRID_T(CATGRID_T.Columns("CAT_NO").Index, i_Row).Value)
            NOW_CAT_NO = ALL_CATALOG_MAKE_NO

            Call Draw_Data()
            Call 검증자료생성_CHK()

            EndTime = EndTime & " ~ " & Date.Now.ToString("HH:mm:ss") & ")"
            TOTAL_CATALOG_MAKE_LABEL.Text = "전체시작시간(, " & StartTime & ") 현재/전체(" & i_Row + 1 & "/" & CATGRID_T.RowCount & ")번째 작성완료 시간" & EndTime
        Next
        ALL_CATALOG_MAKE = False
        NOW_CHART_MAKE_CHK = False
        Call Draw_Data()
        LOADING_DATA = False
        CATALOG_MASTER_DISPLAY = False
        NOW_EXCELL_MAKE_CHK = False

        If CreateCancel = False Then
            TOTAL_CATALOG_MAKE_LABEL.Text = "엑셀 전체(" & CATGRID_T.RowCount & ") 작성시간(" & StartTime & " ~ " & Date.Now.ToString("yyyy.MM.dd_HH:mm:ss") & ")"
            MsgBox(" 엑셀 작성이 완료되었습니다." & vbCrLf & vbCrLf & TOTAL_CATALOG_MAKE_LABEL.Text)
        End If
    End Sub


    Public Sub MIN_MAX_GRAPH()
    End Sub
    ''' <summary>
    ''' Writes one block of performance values per RPM into mysheet for curve rows 1 to 6. It uses
    ''' the RPM_ARRAY left by 검증자료생성_CHK.
    ''' </summary>
    Sub 검증자료생성()
        On Error GoTo ErrTrap

        Call 모델번호_확인()
        Call DrawGraph_GRAPH()

        Dim AMCA_DATA As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
        Dim 선번호 As Integer
        Dim RPM_INDEX As Integer
        Dim A As Integer
        Dim i As Integer
        Dim 모델 As String = 송풍기모델
        Dim k As Integer = 5
        ' Even RPM indexes use base column 21 and odd ones use 28, with each block filling base+2
        ' to base+8. k moves down 6 rows after every odd index. Index 0 fills rows 5 to 10,
        ' columns 23 to 29. Index 1 fills the same rows in columns 30 to 36. Index 2 moves to rows
        ' 11 to 16 in columns 23 to 29.
        For RPM_INDEX = 0 To RPM_ARRAY.GetUpperBound(0)
            If RPM_INDEX Mod 2 = 0 Then
                선번호 = 21
            Else
                선번호 = 28
            End If
            For i = 0 To CurveDataGrid.RowCount - 1
                If i = 0 Or i >= 7 Then Continue For
                AMCA_DATA = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(RPM_INDEX), Val(TB날개경.Text), CurveDataGrid, DataGrid소음, i)

                mysheet.Cells(k + i - 1, 선번호 + 2).Value = i
                mysheet.Cells(k + i - 1, 선번호 + 3).Value = Format(AMCA_DATA.RPM, "0")
                mysheet.Cells(k + i - 1, 선번호 + 4).Value = Format(AMCA_DATA.Pt, "0.0")
                mysheet.Cells(k + i - 1, 선번호 + 5).Value = Format(AMCA_DATA.Q, "0.0")
                mysheet.Cells(k + i - 1, 선번호 + 6).Value = Format(AMCA_DATA.BKw, "0.000")
                ' Efficiency is written as a percent. The sound value has the curve row number
                ' added, so row 1 gets +1 and row 6 gets +6.
                mysheet.Cells(k + i - 1, 선번호 + 7).Value = Format(AMCA_DATA.etat * 100, "0.0")
                mysheet.Cells(k + i - 1, 선번호 + 8).Value = Format(AMCA_DATA.dB + i, "0.0")
            Next
            If RPM_INDEX Mod 2 = 1 Then
                k = k + 6
            End If
        Next

        ExcelApp.Cells.Select()

ErrTrap:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Finds the adjacent pair in LOG_ARRAY_축동력 that strictly brackets BKW and returns whichever
    ''' entry is nearer to the form-level AMCA_DATA.BKw. It returns 0 when BKW equals a table entry
    ''' or lies outside the table.
    ''' </summary>
    Public Function GET_BKW_DISP(ByVal BKW As Double) As Double
        GET_BKW_DISP = 0
        Dim i As Integer
        For i = 0 To _GS_DATA_Define.LOG_ARRAY_축동력.GetUpperBound(0) - 1
            If _GS_DATA_Define.LOG_ARRAY_축동력(i) < BKW And _GS_DATA_Define.LOG_ARRAY_축동력(i + 1) > BKW Then
                If Math.Abs(_GS_DATA_Define.LOG_ARRAY_축동력(i) - AMCA_DATA.BKw) > Math.Abs(_GS_DATA_Define.LOG_ARRAY_축동력(i + 1) - AMCA_DATA.BKw) Then
                    GET_BKW_DISP = _GS_DATA_Define.LOG_ARRAY_축동력(i + 1)
                    Exit Function
                Else
                    GET_BKW_DISP = _GS_DATA_Define.LOG_ARRAY_축동력(i)
                    Exit Function
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Starts 2 rpm below RPM_TEMP and climbs 1 rpm at a time, computing shaft power from row 0 of
    ''' SearchDataGrid. On overshoot it steps back and halves the step. With RPM_TEMP 1000 it tries
    ''' 998, 999, 1000 and 1001; if 1001 overshoots, it goes back to 1000 and tries 1000.5. It
    ''' replaces the form-level AMCA_DATA on each pass.
    ''' </summary>
    Public Function GET_RPM_SELECT(ByVal RPM_TEMP As Double, ByVal BKW As Double) As Double
        Dim BottomValue As Double
        Dim Step_temp As Double
        Dim rpm As Double

        rpm = RPM_TEMP - 2
        Step_temp = 1
        GET_RPM_SELECT = 0
        Do

            AMCA_DATA = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, rpm, Val(TB날개경.Text), SearchDataGrid, DataGrid소음, 0)

            ' Stops when the power is within 0.001 of the target or the step has fallen below
            ' 1e-10.
            If Math.Abs(AMCA_DATA.BKw - BKW) < 0.001 Or Step_temp < 0.0000000001 Then
                Return rpm
            Else
                If AMCA_DATA.BKw > BKW Then
                    rpm = rpm - Step_temp
                    Step_temp = Step_temp / 2
                End If
            End If
            rpm = rpm + Step_temp
        Loop
    End Function


    ''' <summary>
    ''' Searches downward from the highest RPM in steps of a quarter of the RPM span. When the sound
    ''' level falls below DB it steps back up and halves the step. For RPM_ARRAY from 1000 to 1800
    ''' it tries 1800, 1600 and 1400; if 1400 is too quiet it backs up to 1600 and tries 1500.
    ''' </summary>
    Public Function GET_RPM_SELECT_DB(ByVal NO As Double, ByVal DB As Double) As Double
        Dim BottomValue As Double
        Dim rpm As Double
        Dim Step_temp As Double
        Dim cnt As Integer

        rpm = RPM_ARRAY(RPM_ARRAY.GetUpperBound(0))
        Step_temp = (RPM_ARRAY(RPM_ARRAY.GetUpperBound(0)) - RPM_ARRAY(0)) / 4
        GET_RPM_SELECT_DB = 0
        cnt = 0
        Do
            AMCA_DATA = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, rpm, Val(TB날개경.Text), SearchDataGrid, DataGrid소음, NO)
            If CB소음_추가.Checked = True Then
                ' With CB소음_추가 checked, Fix(NO / 3) + 1 is added to the sound level, so NO = 4
                ' adds 2.
                AMCA_DATA.dB = AMCA_DATA.dB + (Fix(NO / 3) + 1)
            End If
            ' Accepts a point within 0.5 dB of the target, or one reached once the step is below
            ' 0.0001, but only when the computed sound level is positive.
            If (Math.Abs(AMCA_DATA.dB - DB) < 0.5 Or Step_temp < 0.0001) And AMCA_DATA.dB > 0 Then
                Return rpm
            Else
                If AMCA_DATA.dB < DB Then
                    rpm = rpm + Step_temp
                    Step_temp = Step_temp / 2
                End If
            End If
            rpm = rpm - Step_temp

            ' Gives up once the RPM drops to half of the lowest speed in RPM_ARRAY, and the
            ' function then returns its initial 0.
            If rpm <= (RPM_ARRAY(0) / 2) Then
                Exit Do
            End If
        Loop
    End Function


    Private Sub CB축동력영역표시_CheckedChanged(sender As Object, e As EventArgs)
        ' Redraws only while CATALOG_MASTER_DISPLAY is set, so toggling the box at other times
        ' changes nothing.
        If CATALOG_MASTER_DISPLAY = True Then
            Call DrawGraph_GRAPH()
        End If
    End Sub
End Class
End Namespace
