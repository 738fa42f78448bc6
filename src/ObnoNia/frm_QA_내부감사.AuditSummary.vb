Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_QA_내부감사
    Inherits System.Windows.Forms.Form

    Private OPEN화일 As String
    Private ExcelApp, xlBook, mysheet As Object

    Friend WithEvents 감사종합_유효 As System.Windows.Forms.RadioButton
    Friend WithEvents 감사종합_감사유효성 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_감사결과 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_정기검사 As System.Windows.Forms.RadioButton
    Friend WithEvents 감사종합_감사범위 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_감사대상팀 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_감사팀 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_감사일자 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_배포처 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_승인일 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_검토일 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_작성일 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_승인자 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_검토자 As System.Windows.Forms.TextBox
    Friend WithEvents 감사종합_작성자 As System.Windows.Forms.TextBox
    Friend WithEvents 감사번호 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Saves the audit summary for the year in 감사종합_년도, choosing between insert and update. The
    ''' highest 감사번호 already stored for that year decides the path: if any exist and INSERT_BOOL is
    ''' True, the new number is that maximum plus one (stored 3 gives 4); if none exist, the call
    ''' becomes an insert numbered 1 whatever the caller asked. After the write the display is
    ''' refreshed through DISP_감사종합.
    ''' </summary>
    Public Sub SAVE_감사종합(Optional ByVal INSERT_BOOL As Boolean = False)
        On Error GoTo L_Err
        Dim MyProgram_Name As String = "SAVE_감사종합"
        'INSERT 인지 UPDATE 인지 판별
        Dim READ_DB As OleDbDataReader
        ' Descending order makes the first row read the year's highest number, so only one Read is
        ' needed.
        Dim sSql = "SELECT 감사번호 FROM [" & TABLE_NAME_감사종합 & "] where  년도 = ? ORDER BY 감사번호 DESC "
        Dim command As OleDbCommand
        command = New OleDbCommand(sSql, PROJECT_CNN)
        command.Parameters.AddWithValue("년도", 감사종합_년도.Text)
        READ_DB = command.ExecuteReader
        ' When rows exist and INSERT_BOOL is False, 감사번호 keeps the number the form already shows,
        ' and that number later selects the row to update.
        If READ_DB.Read = True Then
            If INSERT_BOOL = True Then
                감사번호.Text = READ_DB("감사번호") + 1
            End If
        Else
            ' A year with no records cannot be updated, so the path is forced to insert.
            INSERT_BOOL = True
            감사번호.Text = 1
        End If
        ' The reader is closed before a second command runs on PROJECT_CNN, because an open reader
        ' blocks further commands on that connection.
        READ_DB.Close()
        If INSERT_BOOL = True Then
            ' Answering No leaves the database untouched, but 감사번호 already holds the number
            ' computed above.
            If MsgBox("추가등록 하시겠습니까?", MsgBoxStyle.YesNo, "추가등록") = MsgBoxResult.No Then Exit Sub
            sSql = "INSERT INTO [" & TABLE_NAME_감사종합 & "] ("
            Dim SET_NAME As String = ""
            INSERT_MAKE(sSql, SET_NAME, "년도", 감사종합_년도.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사번호", 감사번호.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사대상팀", 감사종합_감사대상팀.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사일자", 감사종합_감사일자.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사범위", 감사종합_감사범위.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사팀", 감사종합_감사팀.Text, False)
            ' The radio buttons become fixed strings in the database. The update branch writes the
            ' same literals, so both branches must change together.
            If 감사종합_정기검사.Checked = True Then
                INSERT_MAKE(sSql, SET_NAME, "감사종류", "정기감사", False)
            Else
                INSERT_MAKE(sSql, SET_NAME, "감사종류", "임시감사", False)
            End If
            INSERT_MAKE(sSql, SET_NAME, "감사결과", 감사종합_감사결과.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "감사유효성", 감사종합_감사유효성.Text, False)
            If 감사종합_유효.Checked = True Then
                INSERT_MAKE(sSql, SET_NAME, "유효", "유효", False)
            Else
                INSERT_MAKE(sSql, SET_NAME, "유효", "개선필요", False)
            End If
            INSERT_MAKE(sSql, SET_NAME, "배포처", 감사종합_배포처.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "작성자", 감사종합_작성자.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "작성일", 감사종합_작성일.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "검토자", 감사종합_검토자.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "검토일", 감사종합_검토일.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "승인자", 감사종합_승인자.Text, False)
            INSERT_MAKE(sSql, SET_NAME, "승인일", 감사종합_승인일.Text, True)
            sSql = sSql & SET_NAME
        Else
            If MsgBox("수정등록 하시겠습니까?", MsgBoxStyle.YesNo, "수정등록") = MsgBoxResult.No Then Exit Sub
            ' UPDATE_MAKE builds the SET list in sSql. As in the insert branch, True is passed
            ' only for the last field.
            sSql = " UPDATE " & TABLE_NAME_감사종합 & " SET "
            UPDATE_MAKE(sSql, "감사대상팀", 감사종합_감사대상팀.Text, False)
            UPDATE_MAKE(sSql, "감사일자", 감사종합_감사일자.Text, False)
            UPDATE_MAKE(sSql, "감사범위", 감사종합_감사범위.Text, False)
            UPDATE_MAKE(sSql, "감사팀", 감사종합_감사팀.Text, False)
            If 감사종합_정기검사.Checked = True Then
                UPDATE_MAKE(sSql, "감사종류", "정기감사", False)
            Else
                UPDATE_MAKE(sSql, "감사종류", "임시감사", False)
            End If
            UPDATE_MAKE(sSql, "감사결과", 감사종합_감사결과.Text, False)
            UPDATE_MAKE(sSql, "감사유효성", 감사종합_감사유효성.Text, False)
            If 감사종합_유효.Checked = True Then
                UPDATE_MAKE(sSql, "유효", "유효", False)
            Else
                UPDATE_MAKE(sSql, "유효", "개선필요", False)
            End If
            UPDATE_MAKE(sSql, "배포처", 감사종합_배포처.Text, False)
            UPDATE_MAKE(sSql, "작성자", 감사종합_작성자.Text, False)
            UPDATE_MAKE(sSql, "작성일", 감사종합_작성일.Text, False)
            UPDATE_MAKE(sSql, "검토자", 감사종합_검토자.Text, False)
            UPDATE_MAKE(sSql, "검토일", 감사종합_검토일.Text, False)
            UPDATE_MAKE(sSql, "승인자", 감사종합_승인자.Text, False)
            UPDATE_MAKE(sSql, "승인일", 감사종합_승인일.Text, True)
            ' 년도 is bound as a parameter, while the number is inlined through CLng. Non-numeric
            ' text makes CLng raise an error, which jumps to L_Err before anything is written.
            sSql = sSql & vbCrLf & " WHERE 년도 = ? AND 감사번호 = " & CLng(감사번호.Text)
        End If
        command = New OleDbCommand(sSql, PROJECT_CNN)
        ' OleDb binds ? placeholders by position. Only the update text contains one, so only that
        ' path adds a parameter.
        If INSERT_BOOL = False Then command.Parameters.AddWithValue("년도", 감사종합_년도.Text)
        command.ExecuteNonQuery()
        MsgBox("정상등록되었습니다.")
        Call DISP_감사종합()
' The success path also reaches this label. Err.Number is 0 then, so the message shows only after
' a real error.
L_Err:
        If Err.Number <> 0 Then MY_MSGBOX("Error Modul Name" & vbCrLf & MyProgram_Name, "", "")
    End Sub


    ''' <summary>
    ''' Writes the selected audit summary into a per-year workbook. Each audit number gets its own
    ''' sheet, copied from the template sheet 감사종합보고서. The form fields are then written into fixed
    ''' cells and the workbook is saved.
    ''' </summary>
    Private Sub BT_출력_감사종합_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_출력_감사종합.Click
        On Error GoTo L_Err
        ' An empty grid means there is nothing to print.
        If DataGridView감사종합.RowCount < 1 Then Exit Sub
        ' One workbook per year. Year text 2023 gives DOC\감사절차서\2023.xls under App_Path.
        OPEN화일 = App_Path & "\DOC\감사절차서\" & 감사종합_년도.Text & ".xls"
        If FileIO.FileSystem.GetFileInfo(OPEN화일).Exists = True Then
        Else
            ' A missing year workbook is created by copying 감사절차서.xls. If the copy fails, the
            ' handler stops before Excel is started.
            If MY_COPY_DOC_FILE("감사절차서.xls", OPEN화일) = False Then
                MsgBox(App_Path & "\DOC\감사절차서.xls" & vbCrLf & "를 찾을수 없습니다." & vbCrLf & "확인 바랍니다")
                Exit Sub
            End If
        End If
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN화일)
        ' xlBook holds the Workbooks collection, not a single workbook.
        xlBook = ExcelApp.Workbooks
        ' If the sheet for this number already exists, it is selected and overwritten, so
        ' reprinting never adds a second sheet.
        If EXCELL_SHEET_EXIST(ExcelApp, "감사종합보고서_" & 감사번호.Text) = False Then
            ExcelApp.Sheets("감사종합보고서").Select()
            ' The copy is placed before the template and becomes the active sheet, which is why
            ' ActiveSheet is read next.
            ExcelApp.Sheets("감사종합보고서").Copy(Before:=ExcelApp.Sheets("감사종합보고서"))
            mysheet = ExcelApp.ActiveSheet
            mysheet.Name = "감사종합보고서_" & 감사번호.Text
        Else
            ExcelApp.Sheets("감사종합보고서_" & 감사번호.Text).Select()
        End If
        ' The EXCELL_CELL_EDIT calls below pass no workbook or sheet, so these shared references
        ' are assigned first.
        COMMON_ExcelApp = ExcelApp
        COMMON_xlBook = xlBook
        ' Read again so that both branches, including the existing-sheet branch that only
        ' selected, end with mysheet on the target sheet.
        mysheet = ExcelApp.ActiveSheet
        COMMON_mysheet = mysheet
        ' The choice is shown as a filled box ■ for the selected option and an empty box □ for the
        ' other.
        If 감사종합_정기검사.Checked = True Then
            EXCELL_CELL_EDIT("F", 3, "■정기감사", Nothing, Nothing)
            EXCELL_CELL_EDIT("F", 4, "□임시감사", Nothing, Nothing)
        Else
            EXCELL_CELL_EDIT("F", 3, "□정기감사", Nothing, Nothing)
            EXCELL_CELL_EDIT("F", 4, "■임시감사", Nothing, Nothing)
        End If
        EXCELL_CELL_EDIT("B", 5, 감사종합_감사대상팀.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 7, 감사종합_감사일자.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 8, 감사종합_감사범위.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 10, 감사종합_감사팀.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 11, 감사종합_감사결과.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 21, 감사종합_감사유효성.Text, Nothing, Nothing)
        If 감사종합_유효.Checked = True Then
            EXCELL_CELL_EDIT("B", 20, "  ■유효", Nothing, Nothing)
            EXCELL_CELL_EDIT("D", 20, "□개선필요 (이유 및 권고)", Nothing, Nothing)
        Else
            EXCELL_CELL_EDIT("B", 20, "  □유효", Nothing, Nothing)
            EXCELL_CELL_EDIT("D", 20, "■개선필요 (이유 및 권고)", Nothing, Nothing)
        End If
        EXCELL_CELL_EDIT("B", 31, 감사종합_배포처.Text, Nothing, Nothing)
        EXCELL_CELL_EDIT("B", 34, 감사종합_작성자.Text, Nothing, Nothing)
        ' Eight spaces of padding keep Mid within the string for short input. The text is read as
        ' YYMMDD: "230415" gives "2023년04월15일", and an empty field gives "20  년  월  일".
        Dim datetxt As String = 감사종합_작성일.Text & "        "
        datetxt = "20" & Mid(datetxt, 1, 2) & "년" & Mid(datetxt, 3, 2) & "월" & Mid(datetxt, 5, 2) & "일"
        EXCELL_CELL_EDIT("B", 35, datetxt, Nothing, Nothing)

        EXCELL_CELL_EDIT("D", 34, 감사종합_검토자.Text, Nothing, Nothing)
        datetxt = 감사종합_검토일.Text & "        "
        datetxt = "20" & Mid(datetxt, 1, 2) & "년" & Mid(datetxt, 3, 2) & "월" & Mid(datetxt, 5, 2) & "일"
        EXCELL_CELL_EDIT("D", 35, datetxt, Nothing, Nothing)

        EXCELL_CELL_EDIT("F", 34, 감사종합_승인자.Text, Nothing, Nothing)
        datetxt = 감사종합_승인일.Text & "        "
        datetxt = "20" & Mid(datetxt, 1, 2) & "년" & Mid(datetxt, 3, 2) & "월" & Mid(datetxt, 5, 2) & "일"
        EXCELL_CELL_EDIT("F", 35, datetxt, Nothing, Nothing)

        ' The workbook is saved and Excel stays open and visible for the user to check.
        ExcelApp.ActiveWorkbook.Save()
        MsgBox("감사종합보고서 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")

' Reached after success as well, so the error text is shown only when Err.Number is nonzero.
L_Err:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
