' Fills a catalogue performance page in Excel for the fan currently shown on the form. A template
' sheet (10- or 8-column layout) is copied and renamed after the fan model, and header cells are
' written from the form's text boxes. The distinct CMM and MMAQ values for the catalogue number
' become the table's row and column axes. Every performance record is placed into the _AMCA_성능리스트
' grid by exact CMM/MMAQ match. The filled cells are then written and coloured in two stacked
' blocks, and the chart image is optionally pasted. Any runtime error jumps to the common exit,
' which restores the cursor and reports the error.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Needs ExcelApp to hold a workbook that already contains the STD_PRT_10 or STD_PRT_8 template
	''' sheet, and PROJECT_CNN() to return an open connection.
	''' </summary>
	Public Sub EXCELL_PRINT_PAGE_1()
		
        ' Any failure jumps straight to L1, so the sheet can be left partly filled and an open
        ' reader is not closed.
        On Error GoTo L1
        Me.Cursor = Cursors.WaitCursor
        Dim 검색어 As String
        Dim CTM1 As Double
        Dim CTM2 As Integer
        Dim CMM_CTM As Integer = 0
        Dim MMAQ_CTM As Integer = 0

        Dim SPREAD_CTM1 As Integer
        Dim SPREAD_CTM2 As Integer
        Dim PUB_ROW As Integer
        Dim PUB_COL As Integer

        Dim CMM_COL_LIST() As Double = Nothing
        Dim MMAQ_ROW_LIST() As Double = Nothing
        Dim FAN_ROW As Integer
        Dim FAN_COL As Integer

        Dim CMM As Double
        Dim MMAQ As Double

        Dim ROW_CHAR() As Integer
        Dim ROW_CTM As Integer

        ' The copied sheet takes the fan model text as its name, so an empty or duplicate model
        ' name makes the rename fail and triggers the error exit.
        Dim NEW_SHEET As String = TB_FANMODEL.Text
       	If CB_10_COLUMN_PRINT.Checked Then
            ORG_SHEET = "STD_PRT_10"
        Else
            ORG_SHEET = "STD_PRT_8"
		End If
        ' The template is selected first, and mysheet is then taken from ActiveSheet, so this
        ' relies on SHEET_COPY leaving the new copy active.
        ExcelApp.Sheets(ORG_SHEET).Select()
        xlBook = ExcelApp.Workbooks
        _J_DATA_DEFINE.SHEET_COPY(ORG_SHEET, NEW_SHEET, ExcelApp, mysheet, True)
        mysheet = ExcelApp.ActiveSheet
        mysheet.Name = NEW_SHEET

        '   TYPE AND TITLE
		
		If CB_10_COLUMN_PRINT.Checked Then
            EXCELL_CELL_EDIT("AE", 4, TB_FANMODEL.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("E", 5, TB_FANTYPE.Text + " FAN", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("AL", 7, TB_FEG.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("BE", 5, TB_FANSERIES.Text, ExcelApp, mysheet)

            EXCELL_CELL_EDIT("K", 10, TB_WHEEL_DIA.Text + " mm", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("Y", 10, TB_TIP_SPEED.Text, ExcelApp, mysheet)

            ' When the Y dimension parses to 0 or below, only X is printed; otherwise both are
            ' printed as "X * Y".
            If Val(TB_DIM_OUT_Y.Text) <= 0 Then
                EXCELL_CELL_EDIT("AP", 10, TB_DIM_OUT_X.Text, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("AP", 10, TB_DIM_OUT_X.Text + " * " + TB_DIM_OUT_Y.Text, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("BE", 10, TB_DIM_OUT_AREA.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("BR", 10, TB_CLASS1.Text + " rpm", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("CD", 10, TB_CLASS2.Text + " rpm", ExcelApp, mysheet)

            ' With AMCA printing, the free-field SPL footnote is blanked because PWL values are
            ' printed instead of SPL.
            If CB_AMCA_PRINT.Checked Then
                EXCELL_CELL_EDIT("E", 80, "", ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("E", 80, "'- The sound pressure level(SPL) is the value calculated on the assumption of the sound power level(PWL) value on the free-field in sound source at " + TB_SOUND_DIST.Text + "m distance.", ExcelApp, mysheet)
            End If

            EXCELL_CELL_EDIT("CH", 79, TB_VERSION.Text, ExcelApp, mysheet)
		Else
            EXCELL_CELL_EDIT("AA", 4, TB_FANMODEL.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("E", 5, TB_FANTYPE.Text + " FAN", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("AF", 7, TB_FEG.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("AW", 5, TB_FANSERIES.Text, ExcelApp, mysheet)

            EXCELL_CELL_EDIT("K", 10, TB_WHEEL_DIA.Text + " mm", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("Y", 10, TB_TIP_SPEED.Text, ExcelApp, mysheet)

            If Val(TB_DIM_OUT_Y.Text) <= 0 Then
                EXCELL_CELL_EDIT("Y", 10, TB_DIM_OUT_X.Text, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("Y", 10, TB_DIM_OUT_X.Text + " * " + TB_DIM_OUT_Y.Text, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("AN", 10, TB_DIM_OUT_AREA.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("BA", 10, TB_CLASS1.Text + " rpm", ExcelApp, mysheet)
            EXCELL_CELL_EDIT("BM", 10, TB_CLASS2.Text + " rpm", ExcelApp, mysheet)

            If CB_AMCA_PRINT.Checked Then
                EXCELL_CELL_EDIT("E", 74, "", ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("E", 74, "'- The sound pressure level(SPL) is the value calculated on the assumption of the sound power level(PWL) value on the free-field in sound source at " + TB_SOUND_DIST.Text + "m distance.", ExcelApp, mysheet)
            End If

            EXCELL_CELL_EDIT("BQ", 73, TB_VERSION.Text, ExcelApp, mysheet)
        End If

        검색어 = TB_CAT_NO.Text
        ' Val reads only the leading number, so "abc" or an empty box becomes the key "0", while
        ' "12A" keeps its original text.
        If Val(TB_CAT_NO.Text) <= 0 Then 검색어 = "0"
        LIST_MMAQ = STRING_SPLIT(TB_LIST_MMAQ.Text, True)
        ' The 51 slots (0–50) are zeroed because a 0 entry marks the end of each filled list,
        ' which means a real value of 0 cannot be told apart from an empty slot.
        ReDim CMM_COL_LIST(50)
        ReDim MMAQ_ROW_LIST(50)
        For CMM_CTM = 0 To 50
            CMM_COL_LIST(CMM_CTM) = 0
            MMAQ_ROW_LIST(CMM_CTM) = 0
        Next
        Dim 리스트 As String = "SELECT distinct CMM FROM  AMCA_성능표_T " + _
                                    " WHERE CAT_NO = ? " + _
                                    " ORDER BY CMM"
        Dim 커맨드 As OleDbCommand = New OleDbCommand(리스트, PROJECT_CNN())
        커맨드.Parameters.AddWithValue("@CAT_NO", 검색어)
		Dim 읽기 As OleDbDataReader = 커맨드.ExecuteReader()
        Do Until 읽기.Read() = False
            Call STRING_FIND(CMM_COL_LIST, Val(읽기("CMM")))
        Loop
        읽기.Close()
        리스트 = "SELECT distinct MMAQ FROM  AMCA_성능표_T  WHERE CAT_NO = ? ORDER BY MMAQ"
        커맨드 = New OleDbCommand(리스트, PROJECT_CNN())
        커맨드.Parameters.AddWithValue("@CAT_NO", 검색어)
        읽기 = 커맨드.ExecuteReader()
        Do Until 읽기.Read() = False
            Call STRING_FIND(MMAQ_ROW_LIST, Val(읽기("MMAQ")))
        Loop
        읽기.Close()
        CMM_CTM = 0
        MMAQ_CTM = 0
        ' This finds the first empty slot in each list; for example, 7 CMM values put the first
        ' zero at index 7 and give CMM_CTM = 6.
        For SPREAD_CTM1 = 0 To 50
            If CMM_COL_LIST(SPREAD_CTM1) = 0 Then
                CMM_CTM = SPREAD_CTM1 - 1
                For SPREAD_CTM2 = 0 To 50
                    If MMAQ_ROW_LIST(SPREAD_CTM2) = 0 Then
                        MMAQ_CTM = SPREAD_CTM2 - 1
                        GoTo GO_NEXT_STEP
                    End If
                Next
                Exit For
            End If
        Next
GO_NEXT_STEP:

        ' From here on, the grid size is fixed by the layout: 13 by 11 cells for the 10-column
        ' layout and 11 by 9 for the 8-column one, because ReDim bounds are inclusive.
        If CB_10_COLUMN_PRINT.Checked Then
            CMM_CTM = 12
            MMAQ_CTM = 10
		Else
            CMM_CTM = 10
            MMAQ_CTM = 8
		End If

        ReDim _AMCA_성능리스트(CMM_CTM, MMAQ_CTM)
        For SPREAD_CTM1 = 0 To CMM_CTM
            For SPREAD_CTM2 = 0 To MMAQ_CTM
                _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).CMM = CMM_COL_LIST(SPREAD_CTM1)
                _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).MMAQ = MMAQ_ROW_LIST(SPREAD_CTM2)
                ' An RPM of -1 marks a cell that no database record filled; the output loop skips
                ' such cells.
                _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).RPM = -1
            Next
        Next

        Dim DATA_STR() As String
        Dim DATA_NUM() As Integer
        ReDim DATA_NUM(1)
        ' DATA_NUM holds the first data row of the upper block and of the lower block: rows 51 and
        ' 67 for the 10-column layout, rows 49 and 63 for the 8-column layout.
        DATA_NUM(0) = 51
        DATA_NUM(1) = 67

        ' Each layout's column letters appear twice; the first half places the upper block's MMAQ
        ' columns and the second half the lower block's.
        If CB_10_COLUMN_PRINT.Checked Then
            DATA_STR = "R,AH,AX,BN,CD,R,AH,AX,BN,CD".Split(CChar(","))
        Else
            DATA_STR = "Q,AG,AW,BM,Q,AG,AW,BM".Split(CChar(","))
            DATA_NUM(0) = 49
            DATA_NUM(1) = 63
		End If

        ' Each letter is converted to its index in ALPHABET, the numeric column form passed to
        ' EXCELL_CELL_EDIT below; a letter that is not found keeps index 0.
        ReDim ROW_CHAR(DATA_STR.GetUpperBound(0))
        For FAN_COL = 0 To DATA_STR.GetUpperBound(0)
            For ROW_CTM = 0 To ALPHABET.GetUpperBound(0)
                If DATA_STR(FAN_COL) = ALPHABET(ROW_CTM) Then
                    ROW_CHAR(FAN_COL) = ROW_CTM
                    Exit For
                End If
            Next
        Next

        ' The velocity is CMM / 60 / AREA; for example, 120 CMM over an area of 0.5 gives
        ' 120/60/0.5 = 4. An area of 0 gives an infinite Double rather than an error.
        Dim AREA As Double = Val(TB_DIM_OUT_AREA.Text)

        ' The CMM column is written into both blocks; rows beyond the real CMM count read empty
        ' list slots and print 0.
        For FAN_ROW = 0 To System.Math.Min(CMM_CTM - 1, 13)
            PUB_ROW = FAN_ROW + DATA_NUM(0)
            If CB_10_COLUMN_PRINT.Checked Then
                EXCELL_CELL_EDIT("F", PUB_ROW, CMM_COL_LIST(FAN_ROW), ExcelApp, mysheet)
                EXCELL_CELL_EDIT("L", PUB_ROW, CMM_COL_LIST(FAN_ROW) / 60 / AREA, ExcelApp, mysheet)
                PUB_ROW = FAN_ROW + DATA_NUM(1)
                EXCELL_CELL_EDIT("F", PUB_ROW, CMM_COL_LIST(FAN_ROW), ExcelApp, mysheet)
                EXCELL_CELL_EDIT("L", PUB_ROW, CMM_COL_LIST(FAN_ROW) / 60 / AREA, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("E", PUB_ROW, CMM_COL_LIST(FAN_ROW), ExcelApp, mysheet)
                EXCELL_CELL_EDIT("k", PUB_ROW, CMM_COL_LIST(FAN_ROW) / 60 / AREA, ExcelApp, mysheet)
                PUB_ROW = FAN_ROW + DATA_NUM(1)
                EXCELL_CELL_EDIT("E", PUB_ROW, CMM_COL_LIST(FAN_ROW), ExcelApp, mysheet)
                EXCELL_CELL_EDIT("k", PUB_ROW, CMM_COL_LIST(FAN_ROW) / 60 / AREA, ExcelApp, mysheet)
                End If
        Next
        For FAN_COL = 0 To MMAQ_CTM - 1
            ' The MMAQ columns are split at half the count. With MMAQ_CTM = 10, (10-1)/2 = 4.5, so
            ' columns 0–4 go to the upper header (row 48) and columns 5–9 to the lower header (row
            ' 64).
            If FAN_COL > System.Math.Floor(CDec(MMAQ_CTM - 1)) / 2 Then
                PUB_ROW = DATA_NUM(1) - 3
            Else
                PUB_ROW = DATA_NUM(0) - 3
            End If

            PUB_COL = ROW_CHAR(FAN_COL)
            EXCELL_CELL_EDIT(PUB_COL, PUB_ROW, MMAQ_ROW_LIST(FAN_COL), ExcelApp, mysheet)
            ' The "PWL" label sits one row under the header, 12 columns right, over the sound
            ' column written in the data loop.
            If CB_AMCA_PRINT.Checked Then EXCELL_CELL_EDIT((PUB_COL + 12), (PUB_ROW + 1), "PWL", ExcelApp, mysheet)
        Next

        '------------------------ DATA INSERT 
        리스트 = "SELECT *  FROM  AMCA_성능표_T WHERE CAT_NO = ? order by cmm, mmaq"
        커맨드 = New OleDbCommand(리스트, PROJECT_CNN())
        커맨드.Parameters.AddWithValue("@CAT_NO", 검색어)
        읽기 = 커맨드.ExecuteReader()
        ' Each record lands only where both its CMM and its MMAQ exactly equal a grid axis value;
        ' a record with no match is silently dropped.
        Do Until 읽기.Read() = False

            CMM = 읽기("CMM")
            MMAQ = 읽기("MMAQ")

            For FAN_ROW = 0 To CMM_CTM
                If _AMCA_성능리스트(FAN_ROW, 0).CMM = CMM Then
                    '---------------------------------- mmaq
                    For FAN_COL = 0 To MMAQ_CTM
                        If _AMCA_성능리스트(FAN_ROW, FAN_COL).MMAQ = MMAQ Then
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).CMM = CMM
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).MMAQ = MMAQ
                            DATA_READ_DB(읽기, "PA", _AMCA_성능리스트(FAN_ROW, FAN_COL).PA)
                            DATA_READ_DB(읽기, "RPM", _AMCA_성능리스트(FAN_ROW, FAN_COL).RPM)
                            ' RPM is passed to MY_ROUND_UP with 0 and BHP with 3, after
                            ' DATA_READ_DB has filled the value.
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).RPM = MY_ROUND_UP(_AMCA_성능리스트(FAN_ROW, FAN_COL).RPM, 0)

                            DATA_READ_DB(읽기, "BHP", _AMCA_성능리스트(FAN_ROW, FAN_COL).BHP)
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).BHP = MY_ROUND_UP(_AMCA_성능리스트(FAN_ROW, FAN_COL).BHP, 3)

                            DATA_READ_DB(읽기, "ETAS", _AMCA_성능리스트(FAN_ROW, FAN_COL).ETAT)
                            DATA_READ_DB(읽기, "PWL", _AMCA_성능리스트(FAN_ROW, FAN_COL).PWL)
                            DATA_READ_DB(읽기, "SPL", _AMCA_성능리스트(FAN_ROW, FAN_COL).SPL)

                            ' The TB_DBA_ADD offset is added to both PWL and SPL before they are
                            ' rounded.
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).PWL = _AMCA_성능리스트(FAN_ROW, FAN_COL).PWL + Val(TB_DBA_ADD.Text)
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).SPL = _AMCA_성능리스트(FAN_ROW, FAN_COL).SPL + Val(TB_DBA_ADD.Text)


                            DATA_READ_DB(읽기, "VELOCITY", _AMCA_성능리스트(FAN_ROW, FAN_COL).VELOCITY)

                            _AMCA_성능리스트(FAN_ROW, FAN_COL).PWL = MY_ROUND_UP(_AMCA_성능리스트(FAN_ROW, FAN_COL).PWL, 0)
                            _AMCA_성능리스트(FAN_ROW, FAN_COL).SPL = MY_ROUND_UP(_AMCA_성능리스트(FAN_ROW, FAN_COL).SPL, 0)

                            Exit For
                            End If
                        Next
                    End If
            Next
        Loop
        읽기.Close()
        ' The same half split as the header loop decides whether a cell goes into the upper or the
        ' lower block; the column bound is capped by ROW_CHAR so it cannot pass the known letters.
        For SPREAD_CTM1 = 0 To System.Math.Min(CMM_CTM - 1, 13)
            For SPREAD_CTM2 = 0 To System.Math.Min(MMAQ_CTM - 1, ROW_CHAR.GetUpperBound(0))
                If SPREAD_CTM2 > System.Math.Floor(CDec(MMAQ_CTM - 1)) / 2 Then
                    PUB_ROW = DATA_NUM(1) + SPREAD_CTM1
                Else
                    PUB_ROW = DATA_NUM(0) + SPREAD_CTM1
                End If
                PUB_COL = ROW_CHAR(SPREAD_CTM2)
                If _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).RPM = -1 Then Continue For

                ' Cells at or below the first class speed get theme colour 1, and faster ones get
                ' colour 3; for example, with class 1200, 1150 rpm gets colour 1 and 1300 rpm gets
                ' colour 3.
                If _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).RPM <= Val(TB_CLASS1.Text) Then
                    CTM2 = 1
                    CTM1 = -0.14996795556505
                Else
                    CTM2 = 3
                    CTM1 = -0.249946592608417
                End If

                ' The colour is applied through ExcelApp.Selection, so it lands on whichever cell
                ' EXCELL_CELL_EDIT leaves selected. The RPM, BHP, efficiency and sound values sit
                ' 0, 4, 8 and 12 columns from the block column.
                EXCELL_CELL_EDIT(PUB_COL, PUB_ROW, _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).RPM, ExcelApp, mysheet)
                ExcelApp.Selection.Interior.ThemeColor = CTM2
                ExcelApp.Selection.Interior.TintAndShade = CTM1

                EXCELL_CELL_EDIT((PUB_COL + 4), PUB_ROW, _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).BHP, ExcelApp, mysheet)
                ExcelApp.Selection.Interior.ThemeColor = CTM2
                ExcelApp.Selection.Interior.TintAndShade = CTM1

                EXCELL_CELL_EDIT((PUB_COL + 8), PUB_ROW, _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).ETAT, ExcelApp, mysheet)
                ExcelApp.Selection.Interior.ThemeColor = CTM2
                ExcelApp.Selection.Interior.TintAndShade = CTM1

                ' The same column holds PWL when AMCA printing is on and SPL otherwise, matching
                ' the label and footnote written earlier.
                If CB_AMCA_PRINT.Checked = True Then
                    EXCELL_CELL_EDIT((PUB_COL + 12), PUB_ROW, _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).PWL, ExcelApp, mysheet)
                Else
                    EXCELL_CELL_EDIT((PUB_COL + 12), PUB_ROW, _AMCA_성능리스트(SPREAD_CTM1, SPREAD_CTM2).SPL, ExcelApp, mysheet)
                End If

                ExcelApp.Selection.Interior.ThemeColor = CTM2
                ExcelApp.Selection.Interior.TintAndShade = CTM1

            Next
        Next
        ' The chart is added only when the print option text contains "전체".
        If CB_PRINT_OPTION.Text.Contains("전체") = True Then
            mysheet.Range("E12").Select()
            ' The image goes through the system clipboard, which replaces whatever the clipboard
            ' held before.
            Clipboard.SetImage(pbGraph_PRINT.BackgroundImage)
            mysheet.Paste()
            ' The aspect ratio is unlocked so that width and height can be scaled by different
            ' factors for each layout.
            ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
            If CB_10_COLUMN_PRINT.Checked Then
                ExcelApp.Selection.ShapeRange.ScaleWidth(CDbl(0.51), msoFalse, msoScaleFromTopLeft)
                ExcelApp.Selection.ShapeRange.ScaleHeight(CDbl(0.5), msoFalse, msoScaleFromTopLeft)
            Else
                ExcelApp.Selection.ShapeRange.ScaleWidth(CDbl(0.62), msoFalse, msoScaleFromTopLeft)
                ExcelApp.Selection.ShapeRange.ScaleHeight(CDbl(0.47), msoFalse, msoScaleFromTopLeft)
            End If
        End If

        If 카다로그_DWG_ Then GoTo L1

L1:
        Me.Cursor = Cursors.Default
        ' The cursor is restored on both the normal and the error path; a message shows only when
        ' Err holds a nonzero number.
        If [Err].Number Then
            MsgBox("[에러번호]:[" & [Err].Number & "]" & vbNewLine & "[에러내용]:[" & [Err].Description & "]")
        End If
    End Sub
End Class
End Namespace
