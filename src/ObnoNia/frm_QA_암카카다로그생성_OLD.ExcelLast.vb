' Builds or extends an Excel catalog workbook for the current fan model. On a first run, or when
' no Excel instance exists, it copies a template to a save path, starts Excel and opens the copy.
' Otherwise it duplicates the STANDARD sheet and names the copy after the model. It then writes
' the impeller size, tip speed and outlet data, and fills a performance table for each RPM listed
' in TBRPM, using one AMCA calculation object per grid row. ExcelApp, xlBook, mysheet and the
' file-name fields are form state that later calls with SHEET_MAKE True rely on.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices


Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    Public Sub EXCELL_MAKE_LAST(Optional ByVal SHEET_MAKE As Boolean = False)
        ' Any error jumps to L0, where the workbook is still saved (in single-model mode) and the
        ' error is reported.
        On Error GoTo L0
        Dim AMCA_CACULATION_CLASS As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
        Dim STR_화일내용 As String = ""

        모델번호_확인()

        Call DrawGraph_GRAPH()

        Dim j As Integer
        Dim i As Integer
        Dim K As Integer
        Dim pp As Integer
        Dim Row_지 As Integer
        Dim 번호 As Integer


        Dim TEMP_MOTOR() As String
        Dim Motorkw As String
        Dim V1() As String
        Dim 모델명 As String

        모델명 = 송풍기모델

        ' Or evaluates both sides, so a call with SHEET_MAKE True still takes the fresh-file path
        ' when no Excel instance exists.
        If SHEET_MAKE = False Or ExcelApp Is Nothing Then '-- 처음 만들
            OPEN_화일명칭 = App_Path & "\DOC\카탈로그_템플릿_LAST.XLS"

            If ALL_CATALOG_MAKE = True Then
                SAVE_화일명칭 = App_Path & "\DOC\카다로그\암카검증자료_LAST.XLS"
            Else
                SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".XLS"
            End If
            ' In all-catalog mode, the workbook left open by earlier calls is saved and closed
            ' before Excel quits, so sheets added to it persist. In single-model mode Excel quits
            ' without saving at this step.
            If (ExcelApp Is Nothing) = False Then
                If ALL_CATALOG_MAKE = True Then
                    ExcelApp.ActiveWorkbook.Save()
                    ExcelApp.Workbooks.Close()
                End If
                ExcelApp.QUIT()
            End If
            ' FileSystem.CopyFile without an overwrite flag throws when the target exists, so any
            ' old output is deleted first.
            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists Then FileIO.FileSystem.DeleteFile(SAVE_화일명칭)
            FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(SAVE_화일명칭)
            Dim MyBook = ExcelApp.Workbooks
            xlBook = MyBook
            Dim MyActiveSheet = ExcelApp.ActiveSheet
            mysheet = MyActiveSheet

            '-------카다로그 파입 만들때  ----------------------------------
            If ALL_CATALOG_MAKE = True Then
                ExcelApp.Sheets("STANDARD").Select()
                xlBook = ExcelApp.Workbooks
                xlBook.Item(1).Sheets("STANDARD").Select()
                ' Copying a sheet in Excel activates the new copy, which is why ActiveSheet on the
                ' next line is the duplicate.
                xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
                mysheet = xlBook.Item(1).ActiveSheet
                FAN_모델명 = 송풍기모델
                mysheet.name = 모델명
            End If
        Else
            ExcelApp.Sheets("STANDARD").Select()
            xlBook = ExcelApp.Workbooks
            xlBook.Item(1).Sheets("STANDARD").Select()
            xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
            mysheet = xlBook.Item(1).ActiveSheet
            모델명 = 송풍기모델
            mysheet.name = 모델명
        End If


        mysheet.Cells(3, 3).Value = CStr(날개경) & "mm"
        ' π·D/60000 turns a diameter in mm into metres per second per RPM. For example, 500 mm
        ' gives "0.026 x RPM".
        mysheet.Cells(3, 10).Value = "TIP SPEED = " & Format(날개경 * PI / 60000, "0.000") & " x RPM"
        mysheet.Cells(3, 25).Value = 출구DIM
        mysheet.Cells(3, 31).Value = Format(출구면적, "0.0##") & "㎡"

        mysheet.Cells(1, 3).Value = "ALVAVAN   " & 송풍기명칭 & " Fan kits     MODEL " & 송풍기모델
        TEMP_MOTOR = TBRPM.Text.Split(",")

        ' One slot per comma-separated entry. "1450,1750" gives two RPMs, and Val turns
        ' non-numeric text into 0.
        ReDim RPM_ARRAY(TEMP_MOTOR.GetUpperBound(0))
        번호 = 7
        For pp = 0 To RPM_ARRAY.GetUpperBound(0)
            ReDim Graph_X(CurveDataGrid.RowCount - 1)
            ReDim Graph_Y(CurveDataGrid.RowCount - 1)
            ReDim Graph_Y_ORGINAL(CurveDataGrid.RowCount - 1)
            ReDim Graph_Y_MUN2(CurveDataGrid.RowCount - 1)
            ReDim Graph_Y_MUN3(CurveDataGrid.RowCount - 1)
            RPM_ARRAY(pp) = Val(TEMP_MOTOR(pp))

            ' RPMs are placed in pairs side by side: even indexes start at column 20 and odd ones
            ' at column 27, with each pair six rows lower. For pp=3: Row_지=27, j=7+1*6=13, and
            ' columns 29–35 are written.
            If pp Mod 2 = 0 Then
                Row_지 = 20
            Else
                Row_지 = 27
            End If
            j = 7 + Fix((pp) / 2) * 6
            For i = 0 To CurveDataGrid.RowCount - 1
                ' Only grid rows 1–6 are written, which fits the six-row step between RPM pairs.
                If i = 0 Or i >= 7 Then GoTo Line248
                AMCA_CACULATION_CLASS = New Module_AMCA_CALCULATION.AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(pp), Val(TB날개경.Text), CurveDataGrid, DataGrid소음, i)
                mysheet.Cells(j, Row_지 + 2).Value = i
                mysheet.Cells(j, Row_지 + 3).Value = Format(AMCA_CACULATION_CLASS.RPM, "0")
                mysheet.Cells(j, Row_지 + 4).Value = Format(AMCA_CACULATION_CLASS.Pt, "0.000")
                mysheet.Cells(j, Row_지 + 5).Value = Format(AMCA_CACULATION_CLASS.Q, "0.000")
                mysheet.Cells(j, Row_지 + 6).Value = Format(AMCA_CACULATION_CLASS.BKw, "0.0000")
                ' Values up to 1 are treated as a fraction and shown as a percent (0.652 → 65.2).
                ' Larger values are written as they are.
                If AMCA_CACULATION_CLASS.etat <= 1 Then

                    mysheet.Cells(j, Row_지 + 7).Value = Format((AMCA_CACULATION_CLASS.etat * 100), "0.0")
                Else
                    mysheet.Cells(j, Row_지 + 7).Value = Format((AMCA_CACULATION_CLASS.etat), "0.0")
                End If
                    mysheet.Cells(j, Row_지 + 8).Value = Format((AMCA_CACULATION_CLASS.dB + i), "0")
                ' j advances only for rows actually written.
                j = j + 1
Line248:
            Next
        Next
        SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".WMF"
        ' When the WMF file exists, the clipboard content is pasted at A5 and stretched 1.06× wide
        ' and 1.5× high, with the aspect ratio unlocked.
        If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists Then
            SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & TB송풍기종류.Text & "_" & TB흡입방법.Text & "_" & TB호수.Text & ".WMF"
            mysheet.Range("A5").Select()
            mysheet.Paste()
            ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
            ExcelApp.Selection.ShapeRange.ScaleWidth( _
              1.06, msoFalse, msoScaleFromTopLeft)
            ExcelApp.Selection.ShapeRange.ScaleHeight( _
              1.5, msoFalse, msoScaleFromTopLeft)
        End If


        mysheet.Range("A36").Select()

L0:

        ' Reached on both success and error. In all-catalog mode, saving is left to the
        ' save-and-close step on a later first-run call.
        If ALL_CATALOG_MAKE = False AndAlso (ExcelApp Is Nothing) = False Then
            If ExcelApp.ActiveWorkbook Is Nothing = False Then
                ExcelApp.ActiveWorkbook.Save()
            End If
        End If

        ' No Resume runs after the jump, so Err still holds the error raised in the body.
        If Err.Number <> 0 Then
            '오류 처리
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


End Class
End Namespace
