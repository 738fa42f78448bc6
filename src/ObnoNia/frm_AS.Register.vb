' Registers a new customer-complaint record and creates its spreadsheet report, and also handles
' the edit and open-report buttons. 불만처리_추가등록 turns the form's date texts into yyyyMMdd strings,
' gets a new receipt number and inserts one row through a parameterized OleDb command. It then
' copies the template workbook to a per-receipt path and calls EXCELL_OPEN to fill and save it.
' That path travels through the shared OPEN_AS화일 variable, so it must be set before EXCELL_OPEN
' runs. The open button rebuilds the same path from the selected grid row.
Imports System.IO
Imports System.Data.OleDb
Imports SkylList
Imports System.Linq

Namespace ObnoNia
Partial Public Class frm_AS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Late-bound Excel automation objects. They are reused by EXCELL_OPEN and the open-report
    ''' handler.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object

    Public Sub 불만처리_추가등록()

        ' Each date text is converted to Date and rebuilt as zero-padded year, month and day. A
        ' March 5 value ends in "0305", giving the eight-character form that EXCELL_OPEN later
        ' slices with Mid.
        Dim 날자 As Date
        날자 = TB접수일_C.Text
        TB접수일자 = Format(날자.Year, "0000") & Format(날자.Month, "00") & Format(날자.Day, "00")

        날자 = CB출하일자_C.Text
        TB출하일자 = Format(날자.Year, "0000") & Format(날자.Month, "00") & Format(날자.Day, "00")

        날자 = CB처리예정일자_C.Text
        TB처리예정일자 = Format(날자.Year, "0000") & Format(날자.Month, "00") & Format(날자.Day, "00")

        ' The completion date is stored only when the complaint is marked done. Otherwise an empty
        ' string goes to both the table and the sheet.
        If 처리완료.Checked = True Then
            날자 = CB처리일_C.Text
            TB처리일 = Format(날자.Year, "0000") & Format(날자.Month, "00") & Format(날자.Day, "00")
        Else
            TB처리일 = ""
        End If

        TB접수번호.Text = GET_접수번호_NEW()

        ' The first four characters of the receipt number name the subfolder. The file name is the
        ' full number with .XLS.
        TB_AS폴더 = Mid(TB접수번호.Text, 1, 4)
        TB_AS화일 = TB_AS폴더 & "\" & TB접수번호.Text & ".XLS"

        ' The handler is armed only after the date conversions and numbering. Only failures from
        ' here on reach ERROR_PROCESS.
        On Error GoTo ERROR_PROCESS

        Dim AS접수DB As Object

        Dim SQL_문 As String

        ' The column list and the placeholders must stay in the same order.
        SQL_문 = "INSERT INTO [고객불만처리] ( [접수번호], [거래처], [거래처담당자]," & _
                 "[제품명],[주문번호], [접수일자], [현장명], [현장담당자]," & _
                 "[출하일자],[처리예정일자], [불만수량], [처리일], [고객불만내용], [처리방안], [처리내용], [문제점발생요인]," & _
                "[재발방지대책],[유상수리],[무상수리],[부품교환],[전체교환],[불량유형],[사내담당자], [현장담당전화] ) Values " & " ("
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "

        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "

        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        ' The four repair-type flags are written straight into the SQL as 1 or 0 instead of as
        ' parameters. That leaves 20 placeholders in total: 17 before these flags and 3 after.
        SQL_문 = SQL_문 & " " & IIf(TB유상수리.Checked = True, 1, 0) & ", "
        SQL_문 = SQL_문 & " " & IIf(TB무상수리.Checked = True, 1, 0) & ", "
        SQL_문 = SQL_문 & " " & IIf(TB부품교환.Checked = True, 1, 0) & ", "
        SQL_문 = SQL_문 & " " & IIf(TB전체교환.Checked = True, 1, 0) & ", "

        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "?, "
        SQL_문 = SQL_문 & " " & "? ) "

        ' OleDb binds "?" markers by position, not by name. The AddWithValue calls below must
        ' follow the column order exactly, and the @ names are only labels.
        AS접수DB = New OleDbCommand(SQL_문, PROJECT_CNN())
        AS접수DB.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        AS접수DB.Parameters.AddWithValue("@거래처", TB거래처.Text)
        AS접수DB.Parameters.AddWithValue("@거래처담당자", TB거래처담당자.Text)
        AS접수DB.Parameters.AddWithValue("@제품명", TB제품명.Text)
        AS접수DB.Parameters.AddWithValue("@주문번호", TB주문번호.Text)
        AS접수DB.Parameters.AddWithValue("@접수일자", TB접수일자)
        AS접수DB.Parameters.AddWithValue("@현장명", TB현장명.Text)
        AS접수DB.Parameters.AddWithValue("@현장담당자", TB현장담당자.Text)
        AS접수DB.Parameters.AddWithValue("@출하일자", TB출하일자)
        AS접수DB.Parameters.AddWithValue("@처리예정일자", TB처리예정일자)
        AS접수DB.Parameters.AddWithValue("@불만수량", TB불만수량.Text)
        AS접수DB.Parameters.AddWithValue("@처리일", TB처리일)
        AS접수DB.Parameters.AddWithValue("@고객불만내용", TB고객불만내용.Text)
        AS접수DB.Parameters.AddWithValue("@처리방안", TB처리방안.Text)
        AS접수DB.Parameters.AddWithValue("@처리내용", TB처리내용.Text)
        AS접수DB.Parameters.AddWithValue("@문제점발생요인", TB문제점발생요인.Text)
        AS접수DB.Parameters.AddWithValue("@재발방지대책", TB재발방지대책.Text)
        AS접수DB.Parameters.AddWithValue("@불량유형", TB불량유형.Text)
        AS접수DB.Parameters.AddWithValue("@사내담당자", TB사내담당자.Text)
        AS접수DB.Parameters.AddWithValue("@현장담당전화", TB현장담당전화.Text)
        AS접수DB.ExecuteNonQuery()

        OPEN_AS화일 = App_Path & "\" & "DOC\AS\" & TB_AS화일

        ' Each level is created in turn. Creating a directory that already exists does not fail.
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC")
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\AS")
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\AS\" & TB_AS폴더)

        ' CopyFile without an overwrite flag throws if the target exists, so an old file with the
        ' same number is removed first.
        If FileIO.FileSystem.GetFileInfo(OPEN_AS화일).Exists = True Then FileIO.FileSystem.DeleteFile(OPEN_AS화일)
        FileIO.FileSystem.CopyFile(App_Path & "\DOC\고객불만처리.xls", OPEN_AS화일)

        MsgBox("정상등록되었습니다.")
        REG_고객전화번호(TB거래처.Text, TB거래처담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text, TB메일.Text, TB고객부서.Text)
        ' OPEN_AS화일 was set above, so the workbook EXCELL_OPEN opens is the fresh copy.
        EXCELL_OPEN()

        Exit Sub

ERROR_PROCESS:

        ' Any error from the insert, the file steps or Excel is reported with its number and text,
        ' and the sub ends.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:" & "[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:" & "[" & Err.Description & "]")
            Exit Sub
        End If

    End Sub
    Public Sub EXCELL_OPEN()
        ' Opens the file at OPEN_AS화일 and takes its active sheet as the target for the writes
        ' below.
        ExcelApp = START_EXCELL()

        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN_AS화일)

        xlBook = ExcelApp.Workbooks

        mysheet = ExcelApp.ActiveSheet

        ' Cells takes row then column, and these positions match the template's layout. The header
        ' date is split from the yyyyMMdd string as characters 1–4, 5–6 and 7–8.
        mysheet.Cells(3, 9).Value = "  문서번호: " & TB접수번호.Text
        mysheet.Cells(4, 9).Value = "  작성일자: " & Mid(TB접수일자, 1, 4) & " 년 " & Mid(TB접수일자, 5, 2) & " 월 " & Mid(TB접수일자, 7, 2) & " 일"

        mysheet.Cells(6, 4).Value = TB거래처.Text
        mysheet.Cells(6, 15).Value = TB거래처담당자.Text & TB직급.Text & "(" & TBTEL.Text & " " & TBHP.Text & ")"
        mysheet.Cells(7, 4).Value = TB제품명.Text
        mysheet.Cells(7, 15).Value = TB주문번호.Text
        mysheet.Cells(8, 4).Value = TB현장명.Text
        mysheet.Cells(8, 15).Value = TB현장담당자.Text & "(" & TB현장담당전화.Text & ")"
        mysheet.Cells(9, 4).Value = TB출하일자
        mysheet.Cells(9, 15).Value = TB처리예정일자
        mysheet.Cells(10, 4).Value = TB불만수량.Text
        mysheet.Cells(10, 15).Value = TB처리일
        mysheet.Cells(12, 1).Value = TB고객불만내용.Text
        mysheet.Cells(12, 12).Value = TB처리내용.Text
        mysheet.Cells(19, 1).Value = TB처리방안.Text
        mysheet.Cells(28, 1).Value = TB문제점발생요인.Text
        mysheet.Cells(28, 12).Value = TB재발방지대책.Text

        ' Each checkbox becomes a filled or empty square, placed in rows 34–35 at columns 3 and 7.
        If TB유상수리.Checked = True Then
            mysheet.Cells(34, 3).Value = "■"
        Else
            mysheet.Cells(34, 3).Value = "□"
        End If

        If TB무상수리.Checked = True Then
            mysheet.Cells(34, 7).Value = "■"
        Else
            mysheet.Cells(34, 7).Value = "□"
        End If

        If TB부품교환.Checked = True Then
            mysheet.Cells(35, 3).Value = "■"
        Else
            mysheet.Cells(35, 3).Value = "□"
        End If

        If TB전체교환.Checked = True Then
            mysheet.Cells(35, 7).Value = "■"
        Else
            mysheet.Cells(35, 7).Value = "□"
        End If
        ' Saving writes the filled values back over the copied file at OPEN_AS화일.
        ExcelApp.ActiveWorkbook.Save()
    End Sub

    Private Sub BT수정등록_Click(sender As System.Object, e As System.EventArgs) Handles BT수정등록.Click
        Dim 추가수정 As Integer

        추가수정 = 0

        ' A receipt number is present only after a list row has been selected, so editing without
        ' one is refused.
        If TB접수번호.Text = "" Then
            MsgBox("리스트에서 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        불만처리_수정등록(False)
    End Sub
    Private Sub BT견적서열기_Click(sender As System.Object, e As System.EventArgs) Handles BT견적서열기.Click
        Dim OPEN_접수번호 As String

        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' An empty column 18 in the selected row is treated as no registered file.
        If DataGridView(18, DataGridView.CurrentRow.Index).Value Is System.DBNull.Value Then
            MsgBox("화일이 등록되지 않았습니다")
            Exit Sub
        End If

        ' Column 0 holds the receipt number. The path is rebuilt with the same folder and file
        ' rule used at registration.
        OPEN_접수번호 = DataGridView(0, DataGridView.CurrentRow.Index).Value

        OPEN_AS화일 = App_Path & "\" & "DOC\AS\" & Mid(OPEN_접수번호, 1, 4) & "\" & OPEN_접수번호 & ".XLS"

        ' Excel is started only when the file exists on disk.
        If FileIO.FileSystem.GetFileInfo(OPEN_AS화일).Exists = True Then
            ExcelApp = START_EXCELL()

            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN_AS화일)
        Else
            MsgBox("화일이 등록되지 않았습니다")
            Exit Sub
        End If
    End Sub
End Class
End Namespace
