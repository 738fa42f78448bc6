' Builds the no-graph catalogue sheet in Excel for the current fan model. It either copies the
' template to a fresh output file or, when a workbook is already open, adds a sheet to it. It then
' writes one block of performance rows per comma-separated RPM, computed by AMCA_성능_CACULATION
' from the curve and noise grids. ExcelApp, xlBook and mysheet are form fields, so they stay valid
' between calls.
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Math

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

#Region " 좌측 콤보박스 관련 EVENT ROUTINE"
    'EXCEL APPLICATION CLASS SET &
    'EXCEL FILE OPEN & SAVE PATH
    'MODEL NAME
#End Region

#Region " 엑셀 작업"

    ''' <summary>
    ''' Passing SHEET_MAKE True while Excel is open only adds a sheet to the open workbook;
    ''' otherwise a new output file is started.
    ''' </summary>
    Public Sub EXCELL_MAKE_LAST_NON_GRAPH(Optional ByVal SHEET_MAKE As Boolean = False)
        ' Any runtime error jumps to A_1, which skips the remaining rows but still saves and
        ' reports the error.
        On Error GoTo A_1

        Dim t As AMCA_성능_CACULATION
        Dim msg As String = ""
        Dim _ModeArray() As String
        Dim _ModeIndex, I As Integer
        Dim _Row As Integer ' 엑셀 ROW POSITION
        Dim _Col As Integer ' 엑셀 COL POSITION
        Dim _Mode As Integer 'RPM VALUE SPLIT ROW COUNT

        Call 모델번호_확인()
        Call DrawGraph_GRAPH()


        If SHEET_MAKE = False Or Me.ExcelApp Is Nothing Then
            OPEN_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\" & "카탈로그_템플릿_LAST_NON_GRAPH.XLS"
            If Me.ALL_CATALOG_MAKE = True Then
                SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & "암카검증자료_LAST_NON_GRAPH.XLS"
            Else
                SAVE_화일명칭 = _GS_DATA_Define.App_Path & "\DOC\카다로그\" & Me.TB송풍기종류.Text & "_" & Me.TB흡입방법.Text & "_" & Me.TB호수.Text & "_NON_GRAPH.XLS"
            End If

            ' A previous Excel instance is shut down before its file is replaced; in batch mode
            ' its workbook is saved first.
            If Not ExcelApp Is Nothing Then
                If Me.ALL_CATALOG_MAKE = True Then
                    ExcelApp.ActiveWorkbook.Save()
                    ExcelApp.Workbooks.Close()
                End If
                ExcelApp.QUIT()
            End If

            ' The old output file is deleted first because CopyFile throws when the destination
            ' already exists.
            If FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists = True Then
                FileIO.FileSystem.DeleteFile(SAVE_화일명칭)
            End If

            FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)

            ExcelApp = Module_영업관리.START_EXCELL()
            ExcelApp.visible = True

            ExcelApp.Workbooks.Open(SAVE_화일명칭)
            xlBook = ExcelApp.Workbooks
            mysheet = ExcelApp.ActiveSheet
            If Me.ALL_CATALOG_MAKE = True Then
                ExcelApp.Sheets("STANDARD").Select()
                xlBook = ExcelApp.Workbooks
                xlBook.Item(1).Sheets("STANDARD").Select()
                xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
            End If

            mysheet = xlBook.Item(1).ActiveSheet
            mysheet.Name = 송풍기모델
        Else
            ExcelApp.Sheets("STANDARD").Select()
            xlBook = ExcelApp.Workbooks
            xlBook.Item(1).Sheets("STANDARD").Select()
            xlBook.Item(1).Sheets("STANDARD").Copy(after:=xlBook.Item(1).Sheets("STANDARD"))
            mysheet = xlBook.Item(1).ActiveSheet
            mysheet.Name = 송풍기모델
        End If
        ' Val turns a blank or non-numeric entry into an RPM of 0.
        _ModeArray = TBRPM.Text.Split(",")
        ReDim RPM_ARRAY(_ModeArray.GetUpperBound(0))
        ' _Mode = 7 keeps only grid rows 1 to 6, since row 0 is skipped. With RPMs "1000,1200",
        ' sheet rows 3–8 and 10–15 are filled, and row 9 is left blank.
        _Mode = 7
        _Col = 1
        _Row = 3
        For _ModeIndex = 0 To RPM_ARRAY.GetUpperBound(0)
            RPM_ARRAY(_ModeIndex) = Val(_ModeArray(_ModeIndex))
            For I = 0 To Me.CurveDataGrid.RowCount - 1
                If I = 0 Or I >= _Mode Then Continue For
                t = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(_ModeIndex), Val(TB날개경.Text), CurveDataGrid, DataGrid소음, I)

                mysheet.Cells(_Row, _Col + 0).Value = I
                mysheet.Cells(_Row, _Col + 1).Value = Format(t.RPM, "0")
                mysheet.Cells(_Row, _Col + 2).Value = Format(t.Pt, "0.000")
                mysheet.Cells(_Row, _Col + 3).Value = Format(t.Q, "0.000")
                mysheet.Cells(_Row, _Col + 4).Value = Format(t.BKw, "0.0000")
                mysheet.Cells(_Row, _Col + 5).Value = Format(t.etat * 100, "0.0")
                mysheet.Cells(_Row, _Col + 6).Value = Format(t.dB + I, "0.0")
                _Row += 1
            Next
            _Row += 1
        Next

        mysheet.Range("A3").Select()

' This point is reached both after normal completion and after an error.
A_1:
        If ALL_CATALOG_MAKE = False AndAlso ExcelApp IsNot Nothing AndAlso ExcelApp.ActiveWorkbook IsNot Nothing Then
            ExcelApp.ActiveWorkbook.Save()
        End If
        If Err.Number <> False Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If


    End Sub
#End Region

End Class
End Namespace
