' Builds an Excel fan catalog sheet from the performance grid DataGridCatalog_SHEET_T by driving
' Excel through the shared ExcelApp, xlBook and mysheet fields. The workbook comes from a template
' copied under DOC\카다로그. When a sheet is requested while Excel is already open, a fresh copy of
' the STANDARD sheet is added to the open workbook instead. Header cells, borders, fonts and
' number formats are applied by selecting a range and then setting properties on
' ExcelApp.Selection, so each select must come right before the formatting meant for it. Grid
' values travel as tab- and line-separated text through the clipboard into A7, and a matching BMP,
' when present, is placed below the table.
Imports _GS_DATA_Define
Imports ZALMEREX_ACCESS

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits Form

#Region " 엑셀작업 함수들 "
    ''' <summary>
    ''' Writes one fan model's catalog sheet. With SHEET_MAKE False, or with no Excel instance, it
    ''' starts from a fresh copy of the template. With SHEET_MAKE True and Excel open, it adds
    ''' another sheet to the loaded workbook. The sheet is named after 송풍기모델, so a name Excel
    ''' rejects or already has raises an error that jumps to ErrorPart.
    ''' </summary>
    Public Sub EXCELL_MAKE_OLD(Optional ByVal SHEET_MAKE As Boolean = False)

        ' Every runtime error jumps to ErrorPart, which also runs on normal completion, so the
        ' save and error report there happen on both paths.
        On Error GoTo ErrorPart

        Dim SP() As String

        ' Collects comma-terminated addresses such as "D9," of Bkw cells holding 100 or more,
        ' which get a one-decimal format after the paste.
        Dim ATA1 As String = ""
        Dim BBXXX As String
        Dim I As Integer

        Dim O_DEFAULT_SHEET_MODEL, DATASTR As String
        Dim L_호수 As Integer

        Dim 송풍기모델별 As String = 송풍기모델

        If Not SHEET_MAKE Or ExcelApp Is Nothing Then
            OPEN_화일명칭 = App_Path & "\DOC\" & 카다로그템플릿

            ' In whole-catalog mode the file name leaves out 호수, so one workbook per fan type and
            ' intake method collects a sheet per model; otherwise each 호수 gets its own file.
            If ALL_CATALOG_MAKE Then
                SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & ".XLS"
            Else
                SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".XLS"
            End If

            ' A previous Excel instance is shut down first. In whole-catalog mode its workbook is
            ' saved before closing, and this is where sheets from earlier calls get written, since
            ' ErrorPart skips saving in that mode.
            If ExcelApp IsNot Nothing Then
                If ALL_CATALOG_MAKE Then
                    ExcelApp.ActiveWorkbook.Save()
                    ExcelApp.Workbooks.Close()
                End If
                ExcelApp.QUIT()
            End If

            ' FileIO.FileSystem.CopyFile without the overwrite flag throws when the target exists,
            ' so an old catalog file is deleted first and the template is copied afresh.
            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists = True Then
                FileIO.FileSystem.DeleteFile(SAVE_화일명칭)
            End If

            FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)

            ' Excel opens the copy, not the template, so the template file itself is never
            ' modified.
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(SAVE_화일명칭)

            xlBook = ExcelApp.Workbooks

            mysheet = ExcelApp.ActiveSheet

            ' STANDARD is kept as an untouched pattern: Copy with after: places the copy right
            ' behind it and makes the copy the active sheet, which is then renamed and filled.
            If ALL_CATALOG_MAKE Then
                ExcelApp.Sheets("STANDARD").Select()

                xlBook = ExcelApp.Workbooks

                xlBook.Item(1).Sheets("STANDARD").Select()

                xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
            End If

            ' In single-model mode no copy is made, so whatever sheet the template opens on is
            ' renamed and filled directly.
            mysheet = xlBook.Item(1).ActiveSheet

            mysheet.Name = 송풍기모델별
        Else
            ' Added-sheet branch: the same STANDARD copy as above, but into the workbook already
            ' open, with no file copy or Excel restart.
            ExcelApp.Sheets("STANDARD").Select()

            xlBook = ExcelApp.Workbooks

            xlBook.Item(1).Sheets("STANDARD").Select()

            xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))

            mysheet = xlBook.Item(1).ActiveSheet

            mysheet.Name = 송풍기모델별
        End If

        '---------------------------------------------------------------------------------------------------------
        '송풍기용량,날개경,흡입면적 등 보여주기
        '---------------------------------------------------------------------------------------------------------
        mysheet.Cells(3, 3).Value = 날개경 & "mm"

        ' Tip speed per RPM in m/s: circumference π·D with D in mm, divided by 1000 for metres and
        ' by 60 for seconds. For 날개경 = 600: 600 × 3.14159 / 60000 ≈ 0.0314, shown as "TIP SPEED =
        ' 0.031 x RPM".
        mysheet.Cells(3, 8).Value = "TIP SPEED = " & Format(날개경 * PI / 60000, "0.000") & " x RPM"

        mysheet.Cells(3, 19).Value = 출구DIM

        mysheet.Cells(3, 25).Value = Format(출구면적, "0.0##") & "㎡"

        mysheet.Cells(1, 2).Value = "ALVAVAN   " & 송풍기명칭 & " Fan kits     MODEL " & 송풍기모델

        ' With an empty grid all table layout, data and picture work is skipped; only the header
        ' cells above are written before ErrorPart saves.
        If DataGridCatalog_SHEET_T.RowCount > 0 Then
            L_호수 = DataGridCatalog_SHEET_T.Columns.Count / 2 - 1

            ' A5:B6 is the header block over the first two grid columns.
            Call mysheet.Range("A5:B6").Select()

            With ExcelApp.Selection.Borders(xlDiagonalDown)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlDiagonalUp)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlEdgeLeft)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeTop)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeBottom)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeRight)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideVertical)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            ' Grid column J sits in sheet column J+1 (Cells(5, 1 + I) lines up with ALPHABET(I +
            ' 1) below), so ALPHABET(Columns.Count) is the letter of the last data column.
            mysheet.Columns("C:" & _GS_DATA_Define.ALPHABET(DataGridCatalog_SHEET_T.Columns.Count)).ColumnWidth = 2.75

            Call mysheet.Range("C5:" & _GS_DATA_Define.ALPHABET(DataGridCatalog_SHEET_T.Columns.Count) & "6").Select()

            With ExcelApp.Selection.Interior
                .ColorIndex = 34
                .Pattern = _GS_DATA_Define.xlSolid
            End With

            With ExcelApp.Selection.Borders(xlDiagonalDown)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlDiagonalUp)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlEdgeLeft)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With
            With ExcelApp.Selection.Borders(xlEdgeTop)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeBottom)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeRight)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With
            With ExcelApp.Selection.Borders(xlInsideVertical)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideHorizontal)

                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            Dim L_대기여력수 As Object

            ' Table height in rows is the grid row count, but at least 20, so short tables still
            ' get a full framed area. With 12 grid rows it becomes 20 and the ranges below run
            ' from row 7 to row 26.
            L_대기여력수 = DataGridCatalog_SHEET_T.RowCount

            If L_대기여력수 < 20 Then
                L_대기여력수 = 20
            End If

            Call mysheet.Range("B7:B" & 6 + L_대기여력수).Select()

            With ExcelApp.Selection.Interior
                .ColorIndex = 34
                .Pattern = _GS_DATA_Define.xlSolid
            End With

            ' Columns A and B show one decimal across the data area, matching the "0.0" text built
            ' for grid columns 0 and 1.
            Call mysheet.Range("A7:B" & 6 + L_대기여력수).Select()

            ExcelApp.Selection.NumberFormatLocal = "0.0_);(0.0)"
            ExcelApp.ActiveWindow.SmallScroll(Down:=9)

            With ExcelApp.Selection.Borders(xlDiagonalDown)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlDiagonalUp)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlEdgeLeft)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeTop)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeBottom)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeRight)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideVertical)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideHorizontal)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            Call mysheet.Range("C7:" & _GS_DATA_Define.ALPHABET(DataGridCatalog_SHEET_T.Columns.Count) & 6 + L_대기여력수).Select()

            With ExcelApp.Selection.Borders(xlDiagonalDown)
                .LineStyle = _GS_DATA_Define.xlNone
            End With
            With ExcelApp.Selection.Borders(xlDiagonalUp)
                .LineStyle = _GS_DATA_Define.xlNone
            End With

            With ExcelApp.Selection.Borders(xlEdgeLeft)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeTop)
                .LineStyle = _GS_DATA_Define.xlDouble
                .Weight = _GS_DATA_Define.xlThick
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeBottom)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlEdgeRight)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlThin
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideVertical)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            With ExcelApp.Selection.Borders(xlInsideHorizontal)
                .LineStyle = _GS_DATA_Define.xlContinuous
                .Weight = _GS_DATA_Define.xlHairline
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            ' The whole table gets a 6-point narrow font first; the A5:B6 header is then
            ' overridden in bold, so this order matters.
            Call mysheet.Range("A5:" & _GS_DATA_Define.ALPHABET(DataGridCatalog_SHEET_T.Columns.Count) & 6 + L_대기여력수).Select()

            With ExcelApp.Selection.Font
                .Name = "Arial Narrow"
                .FontStyle = "보통"
                .Size = 6
                .Strikethrough = False
                .Superscript = False
                .Subscript = False
                .OutlineFont = False
                .Shadow = False
                .Underline = _GS_DATA_Define.xlUnderlineStyleNone
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            Call mysheet.Range("A5:B6").Select()

            With ExcelApp.Selection.Font
                .Name = "Arial"
                .FontStyle = "굵게"
                .Size = 6
                .Strikethrough = False
                .Superscript = False
                .Subscript = False
                .OutlineFont = False
                .Shadow = False
                .Underline = _GS_DATA_Define.xlUnderlineStyleNone
                .ColorIndex = _GS_DATA_Define.xlAutomatic
            End With

            Dim J As Integer

            For I = 2 To DataGridCatalog_SHEET_T.Columns.Count - 1 Step 2

                Call mysheet.Range(_GS_DATA_Define.ALPHABET(I + 1) & "5:" & _GS_DATA_Define.ALPHABET(I + 2) & "5").Select()

                With ExcelApp.Selection
                    .HorizontalAlignment = _GS_DATA_Define.xlCenter
                    .VerticalAlignment = _GS_DATA_Define.xlCenter
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = -5002
                    .MergeCells = False
                End With

                ExcelApp.Selection.Merge()

                O_DEFAULT_SHEET_MODEL = DataGridCatalog_SHEET_T.Columns.Item(I).Name

                mysheet.Cells(5, 1 + I).Value = O_DEFAULT_SHEET_MODEL & "mmAq"
                mysheet.Cells(6, 1 + I).Value = "RPM"
                mysheet.Cells(6, 2 + I).Value = "Bkw"

                Call mysheet.Range(_GS_DATA_Define.ALPHABET(I + 1) & "6" & ":" & _GS_DATA_Define.ALPHABET(I + 2) & "6").Select()

                With ExcelApp.Selection
                    .HorizontalAlignment = _GS_DATA_Define.xlCenter
                    .VerticalAlignment = _GS_DATA_Define.xlCenter
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = -5002
                    .MergeCells = False
                End With

                ' RPM columns show whole numbers and Bkw columns two decimals over the data rows;
                ' Bkw cells of 100 or more are switched to one decimal after the paste.
                Call mysheet.Range(_GS_DATA_Define.ALPHABET(I + 1) & "7" & ":" & _GS_DATA_Define.ALPHABET(I + 1) & 6 + L_대기여력수).Select()

                ExcelApp.Selection.NumberFormatLocal = "0_);(0)"

                Call mysheet.Range(_GS_DATA_Define.ALPHABET(I + 2) & "7" & ":" & _GS_DATA_Define.ALPHABET(I + 2) & 6 + L_대기여력수).Select()

                ExcelApp.Selection.NumberFormatLocal = "0.00_);(0.00)"
            Next

            ' Builds the whole table as one text block, tabs between cells and CRLF between rows,
            ' so a single paste fills the grid shape from A7.
            DATASTR = ""

            For I = 0 To DataGridCatalog_SHEET_T.RowCount - 1
                For J = 0 To DataGridCatalog_SHEET_T.Columns.Count - 1
                    ' The tab is added before every cell after the first even when that cell stays
                    ' empty, keeping later values in their columns.
                    If J <> 0 Then DATASTR = DATASTR & Chr(9)

                    ' Cells whose Val is zero or not numeric add no text, so they paste as blanks
                    ' rather than 0.
                    If Val(DataGridCatalog_SHEET_T.Item(J, I).Value) Then
                        If J = 1 Then
                            BBXXX = Format(Val(DataGridCatalog_SHEET_T.Item(J, I).Value), "0.0")
                        ElseIf J = 0 Then
                            BBXXX = Format(Val(DataGridCatalog_SHEET_T.Item(J, I).Value), "0.0")
                        Else
                            If J Mod 2 = 0 Then
                                BBXXX = Format(Val(DataGridCatalog_SHEET_T.Item(J, I).Value), "0")
                            Else
                                ' Bkw values of 100 or more are rounded to one decimal and their
                                ' address recorded; the row is I+7 because grid row 0 lands on
                                ' sheet row 7. For grid row 0, column 3 holding 123.456, the text
                                ' is "123.5" and ALPHABET(4) & "7," is appended.
                                If CDbl(DataGridCatalog_SHEET_T.Item(J, I).Value) >= 100 Then
                                    BBXXX = Val(Format(CDbl(DataGridCatalog_SHEET_T.Item(J, I).Value), "0.0"))

                                    ATA1 = ATA1 & _GS_DATA_Define.ALPHABET(J + 1) & (I + 7) & ","
                                Else
                                    BBXXX = Format(Val(DataGridCatalog_SHEET_T.Item(J, I).Value), "0.00")
                                End If
                            End If
                        End If

                        DATASTR = DATASTR & BBXXX
                    End If
                Next

                ' No line break follows the last row, so the paste ends at the last data row.
                If I < DataGridCatalog_SHEET_T.RowCount - 1 Then
                    DATASTR = DATASTR & vbCrLf
                End If
            Next

            If DATASTR.Length > 0 Then
                ' This replaces whatever text the user had on the clipboard.
                Clipboard.SetText(DATASTR)

                mysheet.Range("A7").Select()

                ExcelApp.ActiveSheet.Paste()

                With ExcelApp.Selection
                    .HorizontalAlignment = _GS_DATA_Define.xlCenter
                    .VerticalAlignment = _GS_DATA_Define.xlCenter
                    .WrapText = False
                    .Orientation = 0
                    .AddIndent = False
                    .IndentLevel = 0
                    .ShrinkToFit = False
                    .ReadingOrder = -5002
                    .MergeCells = False
                End With

                If ATA1.Length > 1 Then

                    ' ATA1 ends with a comma, so Split leaves an empty last element, which the
                    ' loop bound stops before.
                    SP = Split(ATA1, ",")

                    For I = 0 To SP.GetUpperBound(0) - 1
                        mysheet.Range(SP(I) & ":" & SP(I)).Select()


                        ExcelApp.Selection.NumberFormatLocal = "0.0_);(0.0)"
                    Next
                End If
            End If

            ' The file-name field now holds a picture path: a BMP named for fan type, intake
            ' method and 호수 is looked for beside the workbooks.
            SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".BMP"

            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists Then
                Dim 그림위치 As Integer

                그림위치 = L_대기여력수 + 8

                ' The picture goes in the first column, two rows below the last formatted row;
                ' with the minimum height of 20 that is row 28.
                mysheet.Range(_GS_DATA_Define.ALPHABET(1) & 그림위치).Select()

                mysheet.Pictures.Insert(SAVE_화일명칭).Select()

                ' The picture is enlarged by the same factor in width and height with its top-left
                ' corner fixed, so its proportions are kept.
                ExcelApp.Selection.ShapeRange.ScaleWidth(6.67, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
                ExcelApp.Selection.ShapeRange.ScaleHeight(6.67, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)
            End If
        End If

ErrorPart:
        ' Single-model workbooks are saved here on both the success and error paths; in
        ' whole-catalog mode saving waits for the next fresh-workbook call.
        If Not ALL_CATALOG_MAKE AndAlso ExcelApp IsNot Nothing AndAlso ExcelApp.ActiveWorkbook IsNot Nothing Then
            ExcelApp.ActiveWorkbook.Save()
        End If

        ' Err.Number is zero when the code fell through normally, so the message box appears only
        ' after an error, showing its number and description.
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


#End Region

End Class

End Namespace
