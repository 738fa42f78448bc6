' Builds a fan catalog workbook in Excel from a template. A fresh run copies the template to an
' output path, restarts Excel on that copy and prepares a sheet named after the model. A later
' call with SHEET_MAKE set reuses the open workbook and only adds a copy of the "STANDARD" sheet.
' The sheet then gets header cells, a pressure table pasted as tab-separated text through the
' clipboard, number formats for large values, optional sound values and WMF pictures. Any error
' jumps to L0, which saves the workbook except in all-catalog mode and reports the error.
Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SHEET_MAKE only matters while Excel is running: True appends a sheet to the current
    ''' workbook, while False, or no Excel instance, starts over with a new copy of the template.
    ''' </summary>
    Public Sub EXCELL_MAKE(Optional ByVal SHEET_MAKE As Boolean = False)
        ' Every error skips the rest of the filling and lands at L0, so a partly filled sheet is
        ' still saved there.
        On Error GoTo L0
        Dim CELL_LIST As String = ""
        Dim ii, JJ, MM As Integer
        ' Called before 송풍기모델 is read into MODEL_TEXT, which later names the sheet.
        Call 모델번호_확인()
        Dim MODEL_TEXT As String = 송풍기모델
        Dim TITLE$, ITEM$
        Dim ROW_count As Object
        Dim COL_COUNT As Integer
        Dim SOUND As String
        '엑셀을 오픈 시킨다.
        If Not SHEET_MAKE Or ExcelApp Is Nothing Then
            ' The noise checkbox picks both the template and the "_소음포함" output name. All-catalog
            ' mode writes to one fixed file name instead of a per-fan name.
            If (CB소음도표.Checked) Then
                OPEN_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\" & 카다로그템플릿_소음
                If (ALL_CATALOG_MAKE) Then
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\암카인증_전체송풍기_소음포함.XLS"
                Else
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & "_소음포함.XLS"
                End If

            Else
                OPEN_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\" & 카다로그템플릿
                If (ALL_CATALOG_MAKE) Then
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\암카인증_전체송풍기.XLS"
                Else
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".XLS"
                End If
            End If

            ' A running Excel is shut down first. In all-catalog mode its workbook is saved and
            ' closed before quitting, because L0 skips the save in that mode.
            If Not ExcelApp Is Nothing Then
                If (ALL_CATALOG_MAKE) Then
                    ExcelApp.ActiveWorkbook.Save()
                    ExcelApp.Workbooks.Close()
                End If
                ExcelApp.QUIT()
            End If

            ' FileIO.FileSystem.CopyFile without the overwrite flag fails if the target exists, so
            ' an old output file is deleted first.
            If (FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists) Then FileIO.FileSystem.DeleteFile(SAVE_화일명칭)
            Call FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)

            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ' The copy is opened, not the template, so the template file is never written.
            ExcelApp.Workbooks.Open(SAVE_화일명칭)
            xlBook = ExcelApp.Workbooks
            mysheet = ExcelApp.ActiveSheet
            ' In all-catalog mode the STANDARD sheet is duplicated and Excel activates the new
            ' copy, so the rename below leaves STANDARD intact for later sheets. Otherwise the
            ' sheet that is active on open is renamed directly.
            If (ALL_CATALOG_MAKE) Then
                ExcelApp.Sheets("STANDARD").Select()
                xlBook = ExcelApp.Workbooks
                xlBook.Item(1).Sheets("STANDARD").Select()
                xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
            End If

            mysheet = xlBook.Item(1).ActiveSheet
            mysheet.Name = MODEL_TEXT
        Else
            ' Reuse path: adds one more STANDARD copy after STANDARD, so each model gets its own
            ' sheet in the same workbook.
            ExcelApp.Sheets("STANDARD").Select()
            xlBook = ExcelApp.Workbooks
            xlBook.Item(1).Sheets("STANDARD").Select()
            xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))

            mysheet = xlBook.Item(1).ActiveSheet
            mysheet.Name = MODEL_TEXT
        End If

        mysheet.Cells(3, 3).Value = 날개경 & "mm"
        ' Converts a diameter in mm to metres per second per rpm as π·D/60000; for D = 1000 this
        ' gives 3.1416/60 and is shown as "0.052 x RPM".
        mysheet.Cells(3, 7).Value = "TIP SPEED = " & Format(날개경 * Graph_Calulation.PI / 60000.0#, "0.000") & " x RPM"
        mysheet.Cells(3, 18).Value = 출구DIM

        mysheet.Cells(3, 24).Value = Format(출구면적, "0.0##") & "㎡"
        mysheet.Cells(1, 2).Value = "ALVAVAN   " & 송풍기명칭 & " Fan kits     MODEL " & 송풍기모델
        ' A suction text containing "양" selects the DS outlet footnote, and anything else selects
        ' SS.
        If TB흡입방법.Text.Contains("양") Then
            mysheet.Cells(61, 1).Value = "*Performance rating include the effect of type DS outlet ducts."
        Else
            mysheet.Cells(61, 1).Value = "*Performance rating include the effect of type SS outlet ducts."
        End If

        '***********************************************************
        '소음도 표
        '***********************************************************
        If (DataGridCatalog_SHEET_T.RowCount > 0) Then
            COL_COUNT = (DataGridCatalog_SHEET_T.Columns.Count / 2) - 1
            ROW_count = DataGridCatalog_SHEET_T.RowCount
            Dim COL_STEP As Integer
            ' Data columns from index 2 come in groups: three per pressure with the noise table
            ' and two without it. The first column of each group supplies the header at row 34,
            ' written one column right because Excel columns start at 1.
            If (Me.CB소음도표.Checked) Then
                COL_STEP = 3
            Else
                COL_STEP = 2
            End If
            For ii = 2 To DataGridCatalog_SHEET_T.Columns.Count - 1 Step COL_STEP
                TITLE = DataGridCatalog_SHEET_T.Columns.Item(ii).Name
                mysheet.Cells(34, 1 + ii).Value = TITLE & " mmAq"
            Next
            ITEM = ""

            ' Cells are tab-separated and rows are CRLF-separated. The tab is added before the
            ' zero check, so a zero or non-numeric cell stays an empty cell and the columns remain
            ' aligned.
            For MM = 0 To DataGridCatalog_SHEET_T.RowCount - 1
                For JJ = 0 To DataGridCatalog_SHEET_T.Columns.Count - 1
                    If (JJ <> 0) Then ITEM = ITEM & vbTab
                    If Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value) = 0 Then GoTo NEXT_J
                    ' Columns 0 and 1 are shown with one decimal.
                    If JJ = 1 Then
                        SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.0")
                    ElseIf JJ = 0 Then
                        SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.0")
                    Else
                        If Me.CB소음도표.Checked Then
                            ' With the noise table, offset 1 in each group of three gets decimals
                            ' and the other offsets are integers. Without it, offset 0 is an
                            ' integer and offset 1 gets decimals.
                            If (JJ - 2) Mod COL_STEP <> 1 Then
                                SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0")
                            Else
                                ' Values of 100 or more keep one decimal, for example 123.456
                                ' becomes 123.5. Their target cell is recorded from ALPHABET(JJ +
                                ' 1) and row MM + 36, because grid row 0 is pasted at row 36.
                                ' Smaller values keep two decimals, so 87.456 becomes "87.46".
                                If CDbl(DataGridCatalog_SHEET_T.Item(JJ, MM).Value) >= 100 Then
                                    SOUND = Val(Format(CDbl(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.0"))
                                    CELL_LIST = CELL_LIST & ALPHABET(JJ + 1) & CStr(MM + 36) & ","
                                Else
                                    SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.00")
                                End If
                            End If

                        Else
                            If (JJ - 2) Mod COL_STEP = 0 Then
                                SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0")
                            Else
                                If CDbl(DataGridCatalog_SHEET_T.Item(JJ, MM).Value) >= 100 Then
                                    SOUND = Val(Format(CDbl(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.0"))
                                    CELL_LIST = CELL_LIST & ALPHABET(JJ + 1) & CStr(MM + 36) & ","
                                Else
                                    SOUND = Format(Val(DataGridCatalog_SHEET_T.Item(JJ, MM).Value), "0.00")
                                End If
                            End If
                        End If
                    End If
                    ITEM = ITEM & SOUND
NEXT_J:
                Next
                ' No CRLF follows the last row, so the pasted text ends with no empty line.
                If (MM < DataGridCatalog_SHEET_T.RowCount - 1) Then
                    ITEM = ITEM & vbCrLf
                End If
                ' Lets the form process messages while large grids are converted.
                Application.DoEvents()
            Next
            If ITEM.Length > 0 Then
                ' Replaces whatever was on the user's clipboard. Excel splits the pasted text on
                ' tabs and lines, filling the table from A36.
                Clipboard.SetText(ITEM) ' 클립보드로 데이타 복사한다./
                mysheet.Range("A36").Select()
                ExcelApp.ActiveSheet.Paste()
                ' CELL_LIST ends with a comma, so Split leaves an empty last element, and the loop
                ' stops one short of the upper bound to skip it.
                If CELL_LIST.Length > 1 Then
                    Dim MMM() As String
                    MMM = Split(CELL_LIST, ",")
                    For MM = 0 To MMM.GetUpperBound(0) - 1
                        mysheet.Range(MMM(MM) & ":" & MMM(MM)).Select()
                        ExcelApp.Selection.NumberFormatLocal = "0.0_);(0.0)"
                    Next
                End If
            End If
            ' Writes 28 rows (I = 0 to 27) into sheet rows 6 to 33, in columns 35, 37 and 40, from
            ' the three columns of SOUND_ARRAY.
            If CB소음도표.Checked Then
                Dim I As Integer = 0
                '소음치
                Do
                    mysheet.Cells(6 + I, 35).Value = SOUND_ARRAY(I, 0)
                    mysheet.Cells(6 + I, 37).Value = SOUND_ARRAY(I, 1)
                    mysheet.Cells(6 + I, 40).Value = SOUND_ARRAY(I, 2)
                    I = I + 1
                Loop While I <= 27
            End If



            ' Only the main performance-curve WMF is checked. The _SOUND and _SHP files are
            ' inserted without a check, so a missing one raises an error that jumps to L0.
            ' SAVE_화일명칭 is reused for picture paths here, and L0 saves through ActiveWorkbook, so
            ' this does not affect the save.
            SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".WMF"
            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists Then
                '성능곡선 WMF
                If CB소음도표.Checked Then
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".WMF"
                    ' With the noise table, the curve sits at A5 and is wider (5.71). The sound
                    ' and shaft pictures go to S5 and S19 and are shifted right. Scaling is
                    ' anchored at the top-left corner.
                    mysheet.Range("A5").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.Incrementleft(2.25)   'A5
                    ExcelApp.Selection.ShapeRange.ScaleWidth(5.71, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(6.53, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    'sound WMF
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & "_SOUND.WMF"
                    mysheet.Range("S5").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.Incrementleft(3)
                    ExcelApp.Selection.ShapeRange.ScaleWidth(4.65, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(2.97, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)


                    'SHAFT WMF
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & "_SHP.WMF"
                    mysheet.Range("S19").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.Incrementleft(3)  'S19
                    ExcelApp.Selection.ShapeRange.ScaleWidth(4.65, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(3.2, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                Else
                    '성능곡선 WMF
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".WMF"
                    ' Without the noise table, the curve is narrower (3.81), and the sound and
                    ' shaft pictures sit at Q5 and Q19 with no horizontal shift.
                    mysheet.Range("A5").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.Incrementleft(2.25)
                    ExcelApp.Selection.ShapeRange.ScaleWidth(3.81, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(6.53, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    'sound WMF
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & "_SOUND.WMF"
                    mysheet.Range("Q5").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.ScaleWidth(2.73, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(2.96, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)


                    'SHAFT WMF
                    SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & "_SHP.WMF"
                    mysheet.Range("Q19").Select()
                    mysheet.Pictures.Insert(SAVE_화일명칭).Select()
                    ExcelApp.Selection.ShapeRange.ScaleWidth(2.73, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                    ExcelApp.Selection.ShapeRange.ScaleHeight(3.2, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                End If

            End If
            ' Leaves the selection at the start of the pasted table.
            mysheet.Range("A36").Select()
        End If

' Reached after normal completion and after any error. The save is skipped in all-catalog mode,
' where it happens when the next fresh run shuts Excel down, and a nonzero Err.Number shows its
' number and description in a message box.
L0:
        If Not ALL_CATALOG_MAKE AndAlso Not ExcelApp Is Nothing AndAlso Not ExcelApp.ActiveWorkbook Is Nothing Then
            ExcelApp.ActiveWorkbook.Save()
        End If
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")

        End If
    End Sub


End Class
End Namespace
