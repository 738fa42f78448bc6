' Copies template documents into place and reads or writes single Excel cells through late-bound
' COM objects. MY_COPY_DOC_FILE copies a file from the application's DOC folder, or downloads it
' over FTP when the local copy is absent. GET_MYSHEET finds an open workbook by file name, selects
' one of its sheets and stores that sheet in the shared _GS_DATA_Define.COMMON_mysheet. The
' EXCELL_CELL_EDIT and EXCELL_CELL_GET overloads use the shared COMMON_ExcelApp and COMMON_mysheet
' unless objects are passed in, select the cell, then write or read through the application's
' ActiveCell. Every cell routine ends in an On Error handler, so failures are silent and readers
' fall back to an empty string or zero.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports ICSharpCode.SharpZipLib
Imports VB = Microsoft.VisualBasic

Namespace ObnoNia
Module _J_DATA_DEFINE
    ''' <summary>
    ''' Returns False only when both FTP attempts to reach DEST_FILE fail; a successful local copy
    ''' or any successful download leaves it True.
    ''' </summary>
    Public Function MY_COPY_DOC_FILE(ByVal ORG_FILE As String, ByVal DEST_FILE As String) As Boolean
        Dim ORG_PATH As String

        ' The local template is looked up under App_Path\DOC\ by its bare file name.
        ORG_PATH = _GS_DATA_Define.App_Path & "\DOC\" & ORG_FILE

        MY_COPY_DOC_FILE = True

        '설정된 위치의 폴더가 없을때 자동생성
        Call GetFileInfo(DEST_FILE).Directory.Create()
        ' DEST_FILE's folder is created first, so both the local copy and the downloads can write
        ' into it.
        If GetFileInfo(ORG_PATH).Exists Then
            ' CopyFile with the overwrite argument replaces DEST_FILE if it already exists.
            CopyFile(ORG_PATH, DEST_FILE, True)
        Else
            '설정된 폴더가 없을때 FTP서버로부터 파일을 다운로드
            Call Mod_Upgrade.UpdateFtp.DownloadFile(ORG_FILE, ORG_PATH) '파일을 다운로드
            ' The result of the download into ORG_PATH is ignored; only this second download,
            ' straight to DEST_FILE, decides whether a retry happens.
            If Mod_Upgrade.UpdateFtp.DownloadFile(ORG_FILE, DEST_FILE) = False Then
                'ORG_FILE이 XLS로 되어 있을때 ZIP로 변환후 다시 다운로드
                ORG_FILE = UCase(ORG_FILE).Replace("XLS", "ZIP")
                ' The whole name is upper-cased before the replace, e.g. "report.xls" becomes
                ' "REPORT.ZIP"; the retry still saves under the unchanged DEST_FILE name.
                If Mod_Upgrade.UpdateFtp.DownloadFile(ORG_FILE, DEST_FILE) = False Then
                    MY_COPY_DOC_FILE = False
                End If
            End If
        End If
    End Function


    ''' <summary>
    ''' Compares only the file name against each open workbook's Name, walking the 1-based
    ''' collection, so the first workbook with that name wins regardless of folder. If none matches,
    ''' nothing is selected and no shared state changes. This routine has no error handler, so a
    ''' missing sheet name raises to the caller.
    ''' </summary>
    Public Sub GET_MYSHEET(ByVal SAVE_FILE As String, ByVal SHEET_NAME As String, Optional ByVal xlBook_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim COMMON_xlBook As Object
        Dim FILE_NAME As Object, BOOK_INDEX As Integer
        Dim COMMON_mysheet As Object '' Sheet형식

        COMMON_xlBook = _GS_DATA_Define.COMMON_xlBook
        If Not xlBook_ Is Nothing Then COMMON_xlBook = xlBook_
        COMMON_mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then COMMON_mysheet = mysheet_

        FILE_NAME = GetFileInfo(SAVE_FILE).Name '파일이름
        For BOOK_INDEX = 1 To COMMON_xlBook.COUNT '엑셀파일만큼
            If COMMON_xlBook.Item(BOOK_INDEX).NAME = FILE_NAME Then '그 파일이 있으면
                COMMON_xlBook.Item(BOOK_INDEX).Sheets(SHEET_NAME).Select  '그 파일의 Sheets서 SHEET_NAME선택
                COMMON_mysheet = COMMON_xlBook.Item(BOOK_INDEX).ActiveSheet
                ' The shared sheet is updated only when the caller did not pass its own sheet
                ' object.
                If mysheet_ Is Nothing Then _GS_DATA_Define.COMMON_mysheet = COMMON_mysheet
                Exit Sub
            End If
        Next
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA & LINE) = Data )
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA As String, ByVal LINE As Integer, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object

        ' Any failure jumps to the label at the end, leaving the cell unchanged with no signal to
        ' the caller.
        On Error GoTo EXCEL_CELL_EDIT

        ' Column letter and row are joined into an address, e.g. "b" and 5 give "B5".
        ALPHA = UCase(ALPHA)

        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp

        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        ' The value lands in ExcelApp's active cell, so mysheet must be the active sheet of that
        ' same application for the write to reach the selected cell.
        mysheet.Range(ALPHA & LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA_LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object

        ' Takes a complete address such as "C12"; unlike the column-and-row overloads it does not
        ' upper-case it.
        On Error GoTo EXCEL_CELL_EDIT

        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA_LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA_LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object

        Dim mysheet As Object

        ' Same as the Double overload, but writes an Integer value into the cell.
        On Error GoTo EXCEL_CELL_EDIT

        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA_LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA_LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA_LINE As String, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object

        Dim mysheet As Object

        ' Text starting with "=" is entered as a formula in R1C1 notation, because it is assigned
        ' to FormulaR1C1.
        On Error GoTo EXCEL_CELL_EDIT

        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA_LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA & LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA As String, ByVal LINE As Integer, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object

        Dim mysheet As Object

        On Error GoTo EXCEL_CELL_EDIT

        ' Works like the column-letter Double overload, but writes the text as given.
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA & LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA

EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA & LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA As Integer, ByVal LINE As Integer, ByVal DATA As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object

        Dim mysheet As Object

        On Error GoTo EXCEL_CELL_EDIT

        ' UCase turns the number into a string and back, so the column index keeps its value.
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        ' The column index is looked up in _GS_DATA_Define.ALPHABET, and the result is joined with
        ' LINE to form the address.
        mysheet.Range(_GS_DATA_Define.ALPHABET(ALPHA) & LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = DATA
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL값 입력 (기능 : ExcelApp.Range(ALPHA & LINE) = Data )
    Public Sub EXCELL_CELL_EDIT(ByVal ALPHA As Integer, ByVal LINE As Integer, ByVal DATA As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object

        Dim mysheet As Object

        On Error GoTo EXCEL_CELL_EDIT

        ' Val re-parses DATA through its string form before it is written.
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(_GS_DATA_Define.ALPHABET(ALPHA) & LINE).Select
        ExcelApp.ActiveCell.FormulaR1C1 = Val(DATA)
EXCEL_CELL_EDIT:
    End Sub

    '엑셀 CELL의 문자열 얻기 (기능 : Value = ExcelApp.Range(ALPHA & LINE)
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object
        ' Every exit passes through the label; on the normal path Err.Number is 0, so the value
        ' read is kept.
        On Error GoTo EXCEL_CELL_GET
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA & LINE).Select
        VALUE = ExcelApp.ActiveCell.VALUE
        ' If the cell value comes back as Nothing, Trim raises and the handler returns an empty
        ' string.
        VALUE = VALUE.Trim()
        If VALUE = "" Then VALUE = ""
EXCEL_CELL_GET:
        ' On any error, including a bad address or an inactive sheet, VALUE is reset to "".
        If Err.Number <> 0 Then
            VALUE = ""
        End If
    End Sub
    '엑셀 CELL의 숫자 얻기 (기능 : Value = ExcelApp.Range(ALPHA & LINE)
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object
        Dim HOLD As String

        On Error GoTo EXCEL_CELL_GET
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA & LINE).Select
        HOLD = ExcelApp.ActiveCell.VALUE
        ' An empty cell reads as "0", so it yields 0 rather than raising.
        If HOLD = "" Then HOLD = 0
        ' Thousands separators are stripped first, e.g. "1,234" becomes "1234" and Val gives 1234;
        ' Val stops at the first non-numeric character, so "12kg" gives 12.
        HOLD = HOLD.Replace(",", "")
        ' Val returns a Double that is rounded into the Integer, with halves going to the even
        ' number, e.g. "2.5" gives 2; a value outside the Integer range raises and falls to the
        ' handler.
        VALUE = Val(HOLD)
EXCEL_CELL_GET:
        If Err.Number <> 0 Then
            ' On an error VALUE is reset to 0.
            HOLD = 0
            VALUE = 0
        End If
    End Sub

    '엑셀 CELL의 숫자 얻기 (기능 : Value = ExcelApp.Range(ALPHA & LINE)
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As String, ByVal LINE As Integer, ByRef VALUE As Double, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object

        Dim HOLD As String

        On Error GoTo EXCEL_CELL_GET
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        mysheet.Range(ALPHA & LINE).Select
        HOLD = ExcelApp.ActiveCell.VALUE
        If HOLD = "" Then HOLD = 0
        ' Same parsing as the Integer reader, but the fraction is kept, e.g. "1,234.5" gives
        ' 1234.5.
        HOLD = HOLD.Replace(",", "")
        VALUE = Val(HOLD)
EXCEL_CELL_GET:
        If Err.Number <> 0 Then
            HOLD = 0
            ' On an error VALUE is reset to 0.
            VALUE = 0
        End If
    End Sub

    '엑셀 CELL의 문자열 얻기 (기능 : Value = ExcelApp.Range(ALPHA & LINE)
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As String, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object

        On Error GoTo EXCEL_CELL_GET
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        ' The column index is resolved through ALPHABET, as in the Integer-column write overloads.
        mysheet.Range(_GS_DATA_Define.ALPHABET(ALPHA) & LINE).Select
        VALUE = ExcelApp.ActiveCell.VALUE
        VALUE = VALUE.Trim()
        If VALUE = "" Then VALUE = ""
EXCEL_CELL_GET:
        If Err.Number <> 0 Then
            ' Errors reset VALUE to "", as in the column-letter string reader.
            VALUE = ""
        End If
    End Sub
    '엑셀 CELL의 숫자 얻기 (기능 : Value = ExcelApp.Range(ALPHA & LINE)
    '추가인수 : ExcelApp_, mysheet_ '자동으로 COMMON값 사용, 재정의시에는 입력
    Public Sub EXCELL_CELL_GET(ByVal ALPHA As Integer, ByVal LINE As Integer, ByRef VALUE As Integer, Optional ByVal ExcelApp_ As Object = Nothing, Optional ByVal mysheet_ As Object = Nothing)
        Dim ExcelApp As Object
        Dim mysheet As Object
        Dim HOLD As String

        On Error GoTo EXCEL_CELL_GET
        ALPHA = UCase(ALPHA)
        '자동으로 COMMON값 사용
        ExcelApp = _GS_DATA_Define.COMMON_ExcelApp
        If Not ExcelApp_ Is Nothing Then ExcelApp = ExcelApp_

        mysheet = _GS_DATA_Define.COMMON_mysheet
        If Not mysheet_ Is Nothing Then mysheet = mysheet_

        ' The Integer-column form of the Integer reader: commas are stripped, an empty cell gives
        ' 0, and the Val result is rounded into VALUE.
        mysheet.Range(_GS_DATA_Define.ALPHABET(ALPHA) & LINE).Select
        HOLD = ExcelApp.ActiveCell.VALUE
        If HOLD = "" Then HOLD = 0
        HOLD = HOLD.Replace(",", "")
        VALUE = Val(HOLD)
EXCEL_CELL_GET:
        If Err.Number <> 0 Then
            HOLD = 0
            ' On an error VALUE is reset to 0.
            VALUE = 0
        End If
    End Sub

End Module
End Namespace
