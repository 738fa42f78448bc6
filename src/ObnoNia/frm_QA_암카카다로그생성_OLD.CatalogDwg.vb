' Builds catalog graph data and catalog drawings for the current fan selection. DATA_CACULATION
' parses the comma-separated RPM text and runs AMCA_성능_CACULATION for every RPM and grid row. It
' tracks ranges for Q, Pt, BKw and dB in the MIN_MAX table and snaps them to LOG_ARRAY,
' LOG_ARRAY_축동력 and to a 5- or 2-step dB grid, then fills the level arrays PT_CURVE, bKW_CURVE and
' dBA_CURVE. BTN_DWG_MAKE_Click either draws one drawing for the current selection or loops over
' CATGRID_T. For each row it calls Draw_Data, AUTOCAD_OPEN and DrawGraph_GRAPH in that order.
Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DATA_CACULATION sets these level arrays: PT_CURVE gets one entry per RPM, bKW_CURVE and
    ''' dBA_CURVE get axis levels, and EFF_CURVE is only resized here, to six entries.
    ''' </summary>
    Dim EFF_CURVE() As PT_DATA_STRUCT
    Dim PT_CURVE() As PT_DATA_STRUCT
    Dim bKW_CURVE() As PT_DATA_STRUCT
    Dim dBA_CURVE() As PT_DATA_STRUCT

    Dim AMCA_성능 As AMCA_MASTER
    Dim AMCA_소음 As AMCA_MASTER
    Dim AMCA_DATA As AMCA_성능_CACULATION

    ''' <summary>
    ''' During the bulk run these hold the current CATGRID_T row index, its CAT_NO value, and that
    ''' number as text.
    ''' </summary>
    Dim ALL_CATALOG_MAKE_NO As Integer
    Dim ALL_CATALOG_MAKE_ROW_NO As Integer
    Dim NOW_CAT_NO As String
    ''' <summary>
    ''' Parsed RPM values, index-aligned with the comma-separated entries of TBRPM.
    ''' </summary>
    Dim RPM_ARRAY() As Double

    Friend WithEvents TB호수 As System.Windows.Forms.ComboBox
    Friend WithEvents TB흡입방법 As System.Windows.Forms.ComboBox
    Friend WithEvents TB송풍기종류 As System.Windows.Forms.ComboBox
    Friend WithEvents SearchDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CurveDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CATGRID_T As System.Windows.Forms.DataGridView
    Friend WithEvents TB날개경 As System.Windows.Forms.TextBox
    Friend WithEvents TBRPM As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid소음 As System.Windows.Forms.DataGridView
    Friend WithEvents CB소음_추가 As System.Windows.Forms.CheckBox

    Sub DATA_CACULATION()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim TBRPM_ARRAY() As String
        Dim 소수점_자릿수 As Integer
        Dim 초기_강화_지우기() As Object

        ' For example, "1000,1200,1500" gives upper bound 2, so RPM_ARRAY and PT_CURVE get three
        ' entries; Val turns a non-numeric entry into 0.
        TBRPM_ARRAY = TBRPM.Text.Split(","c)

        ReDim RPM_ARRAY(TBRPM_ARRAY.GetUpperBound(0))

        모델번호_확인()

        ReDim EFF_CURVE(5)
        ReDim PT_CURVE(TBRPM_ARRAY.GetUpperBound(0))

        For i = 0 To PT_CURVE.GetUpperBound(0)
            RPM_ARRAY(i) = Val(TBRPM_ARRAY(i))
            PT_CURVE(i).DATA = RPM_ARRAY(i)
        Next

        ' Each min slot is seeded high and each max slot at 0, so the first computed value
        ' replaces both; rows 0 to 3 hold Q, Pt, BKw and dB.
        For i = 0 To 3
            MIN_MAX(i, 0) = 1000000
            MIN_MAX(i, 1) = 0
        Next

        For i = 0 To TBRPM_ARRAY.GetUpperBound(0)
            For j = 0 To SearchDataGrid.RowCount - 1
                ' One calculation runs per RPM and per SearchDataGrid row; an empty grid leaves
                ' the seeds 1000000 and 0 in place.
                AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(i), Val(TB날개경.Text), SearchDataGrid, DataGrid소음, j)

                ' Raises dB by 1 for the first three RPMs and by 2 for the next three; at i = 4,
                ' Fix(4 / 3) + 1 gives 2.
                If CB소음_추가.Checked Then AMCA_DATA.dB += Fix(i / 3) + 1

                If MIN_MAX(0, 0) > AMCA_DATA.Q Then MIN_MAX(0, 0) = AMCA_DATA.Q
                If MIN_MAX(0, 1) < AMCA_DATA.Q Then MIN_MAX(0, 1) = AMCA_DATA.Q
                If MIN_MAX(1, 0) > AMCA_DATA.Pt Then MIN_MAX(1, 0) = AMCA_DATA.Pt
                If MIN_MAX(1, 1) < AMCA_DATA.Pt Then MIN_MAX(1, 1) = AMCA_DATA.Pt
                If MIN_MAX(2, 0) > AMCA_DATA.BKw Then MIN_MAX(2, 0) = AMCA_DATA.BKw
                If MIN_MAX(2, 1) < AMCA_DATA.BKw Then MIN_MAX(2, 1) = AMCA_DATA.BKw
                ' Both dB bounds are stored rounded up, so 72.3 is stored as 73; the max test
                ' compares the raw value.
                If MIN_MAX(3, 0) > Math.Ceiling(AMCA_DATA.dB) Then MIN_MAX(3, 0) = Math.Ceiling(AMCA_DATA.dB)
                If MIN_MAX(3, 1) < AMCA_DATA.dB Then MIN_MAX(3, 1) = Math.Ceiling(AMCA_DATA.dB)
            Next
        Next

        ' Snaps the Q and Pt ranges to LOG_ARRAY. If the first entry above the value is index 3,
        ' the max becomes entry 4 (capped at the last index) and the min becomes entry 1. A value
        ' with no larger entry stays unchanged.
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To LOG_ARRAY.GetUpperBound(0)
                    If MIN_MAX(i, j) < LOG_ARRAY(k) Then
                        If j = 1 Then
                            MIN_MAX(i, j) = LOG_ARRAY(Math.Min(k + 1, LOG_ARRAY.GetUpperBound(0)))
                            Exit For
                        ElseIf j = 0 And k >= 2 Then
                            MIN_MAX(i, j) = LOG_ARRAY(k - 2)
                            Exit For
                        ElseIf (i < 2 And j = 1) Or (i = 2 And j = 0) Then
                            MIN_MAX(i, j) = LOG_ARRAY(k)
                            Exit For
                        Else
                            ' A min whose first larger entry is at index 0 or 1 falls to entry 0.
                            If k <= 0 Then
                                MIN_MAX(i, j) = LOG_ARRAY(0)
                            Else
                                MIN_MAX(i, j) = LOG_ARRAY(k - 1)
                            End If
                            Exit For
                        End If
                    End If
                Next
            Next
        Next

        ' Snaps the min BKw up to the first larger LOG_ARRAY_축동력 entry, and i keeps that index as
        ' the start of the level range. If no entry is larger, i ends one past the last index.
        For i = 0 To LOG_ARRAY_축동력.GetUpperBound(0)
            If MIN_MAX(2, 0) < LOG_ARRAY_축동력(i) Then
                MIN_MAX(2, 0) = LOG_ARRAY_축동력(i)
                Exit For
            End If
        Next

        ' Snaps the max BKw down to the entry just before the first larger one, or to entry 0 if
        ' that is the first. For example, i = 2 and j = 5 give levels at indices 2 to 4.
        For j = 0 To LOG_ARRAY_축동력.GetUpperBound(0)
            If MIN_MAX(2, 1) < LOG_ARRAY_축동력(j) Then
                If j = 0 Then
                    MIN_MAX(2, 1) = LOG_ARRAY_축동력(0)
                    Exit For
                Else
                    MIN_MAX(2, 1) = LOG_ARRAY_축동력(j - 1)
                    Exit For
                End If
            End If
        Next

        ' Levels are read from the table from index i up to the rounded maximum at index j - 1.
        ReDim bKW_CURVE(Math.Max(j - 1, 0) - i)
        ' Copies table entries from index i onward and stops if the table runs out; afterward j
        ' equals the number of entries copied either way.
        For j = 0 To bKW_CURVE.GetUpperBound(0)
            If LOG_ARRAY_축동력.GetUpperBound(0) < j + i Then
                Exit For
            Else
                bKW_CURVE(j).DATA = LOG_ARRAY_축동력(j + i)
                bKW_CURVE(j).X = ""
                bKW_CURVE(j).Y = ""
            End If
        Next

        ' When the copy stopped early, shrinks bKW_CURVE to the j filled entries by copying them
        ' out to 초기_강화_지우기 and back.
        If bKW_CURVE.GetUpperBound(0) > j - 1 Then
            ReDim 초기_강화_지우기(j - 1)
            For j = 0 To 초기_강화_지우기.GetUpperBound(0)
                초기_강화_지우기(j) = bKW_CURVE(j)
            Next j
            ReDim bKW_CURVE(초기_강화_지우기.GetUpperBound(0))
            For j = 0 To 초기_강화_지우기.GetUpperBound(0)
                bKW_CURVE(j) = 초기_강화_지우기(j)
            Next j
        End If

        'DBA!!!!
        For i = 0 To 1
            ' Moves the dB min up to the first multiple of 5 above it (73 becomes 75, 75 becomes
            ' 80). Moves the max to the multiple of 5 at or below it (88 becomes 85, 90 stays 90).
            For j = 0 To 1000
                If MIN_MAX(3, i) < j * 5 Then
                    MIN_MAX(3, i) = j * 5

                    If i = 1 Then MIN_MAX(3, i) = (j - 1) * 5
                    Exit For
                End If
            Next
        Next

        소수점_자릿수 = CInt(Math.Floor((MIN_MAX(3, 1) - MIN_MAX(3, 0)) / 10))
        If MIN_MAX(3, 1) - MIN_MAX(3, 0) <= 20 Then 소수점_자릿수 = 2

        ' Fewer than 6 steps triggers this branch, for example span 10 over step 2 gives 5. It
        ' rescans CurveDataGrid rows FIRST_END_PT(0) to FIRST_END_PT(1) at each RPM and widens the
        ' range with raw dB values, then snaps it to a 2-step grid.
        If (MIN_MAX(3, 1) - MIN_MAX(3, 0)) / 소수점_자릿수 < 6 Then
            For i = 0 To TBRPM_ARRAY.GetUpperBound(0)
                For j = FIRST_END_PT(0) To FIRST_END_PT(1)
                    AMCA_DATA = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(i), _
                                                    Val(TB날개경.Text), CurveDataGrid, DataGrid소음, j)

                    If MIN_MAX(3, 0) > AMCA_DATA.dB Then MIN_MAX(3, 0) = AMCA_DATA.dB
                    If MIN_MAX(3, 1) < AMCA_DATA.dB Then MIN_MAX(3, 1) = AMCA_DATA.dB
                Next

            Next

            소수점_자릿수 = 2

            ' The same snapping with step 2: a min of 73.4 becomes 74, and a max of 88.7 becomes
            ' 88.
            For i = 0 To 1
                For j = 0 To 1000
                    If MIN_MAX(3, i) < j * 소수점_자릿수 Then
                        MIN_MAX(3, i) = j * 소수점_자릿수

                        If i = 1 Then MIN_MAX(3, i) = (j - 1) * 소수점_자릿수
                        Exit For
                    End If
                Next
            Next

        End If

        ' Makes one level per step from min to max inclusive; 74 to 88 at step 2 gives upper bound
        ' 7, with eight levels from 74 to 88.
        ReDim dBA_CURVE(CInt((MIN_MAX(3, 1) - MIN_MAX(3, 0)) / 소수점_자릿수))

        For j = 0 To dBA_CURVE.GetUpperBound(0)
            dBA_CURVE(j).DATA = MIN_MAX(3, 0) + (j * 소수점_자릿수)
            dBA_CURVE(j).X = ""
            dBA_CURVE(j).Y = ""
            dBA_CURVE(j).RPM = ""
        Next
    End Sub

    Private Sub BTN_DWG_MAKE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_DWG_MAKE.Click
        Dim i As Integer

        카다로그_DWG_ = True


        ' Answering No builds only the current selection. The work drawing is named from TB송풍기종류,
        ' TB흡입방법 and TB호수, joined by underscores, under the DOC\카다로그 folder.
        If MsgBox("전체를 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            '단일 작성

            카다로그_ORG_DWG = App_Path & "\DOC\" & "카다로그" & ".DWG"
            카다로그_WORK_DWG = App_Path & "\DOC\" & "카다로그\" & TB송풍기종류.Text & _
                                  "_" & TB흡입방법.Text & "_" & TB호수.Text & ".DWG"
            ' The drawing must be opened before DrawGraph_GRAPH draws into it.
            AUTOCAD_OPEN(카다로그_ORG_DWG, 카다로그_WORK_DWG)
            DrawGraph_GRAPH()
            카다로그_DWG_ = False
            Exit Sub
        End If

        '전체 작성
        카다로그_ORG_DWG = App_Path & "\DOC\" & "카다로그" & ".DWG"
        ' These flags stay True for the whole loop and are cleared after it.
        ALL_CATALOG_MAKE = True
        CATALOG_MASTER_DISPLAY = True

        For i = 0 To CATGRID_T.RowCount - 1
            ALL_CATALOG_MAKE_ROW_NO = i
            ' The CAT_NO cell is converted with CInt, so a non-numeric value throws.
            ALL_CATALOG_MAKE_NO = CInt(CATGRID_T.Item(CATGRID_T.Columns("CAT_NO").Index, i).Value)
            NOW_CAT_NO = CStr(ALL_CATALOG_MAKE_NO)

            ' Draw_Data is called before the work path is read from the three combo boxes for this
            ' row.
            Draw_Data()

            카다로그_WORK_DWG = App_Path & "\DOC\" & "카다로그\" & TB송풍기종류.Text & _
                                  "_" & TB흡입방법.Text & "_" & TB호수.Text & ".DWG"

            AUTOCAD_OPEN(카다로그_ORG_DWG, 카다로그_WORK_DWG)

            DrawGraph_GRAPH()
            ' AcadDoc_Sheet is closed only for rows after the first, so the first row's document
            ' is not closed here.
            If i > 0 Then ACAD_Close(AcadDoc_Sheet)
        Next

        ALL_CATALOG_MAKE = False
        CATALOG_MASTER_DISPLAY = False
        카다로그_DWG_ = False
    End Sub


End Class
End Namespace
