' Builds and opens an Excel corrective-action report for the record shown on this form. The create
' handler copies a template to a per-number path when that file is missing and starts Excel
' through late-bound automation. It stores the application, the workbook collection and the sheet
' in the shared COMMON_ variables before any EXCELL_CELL_EDIT call, then writes the header,
' checkbox, list and sign-off cells and saves. The open handler only opens a report file that
' already exists. Both handlers build the file path the same way from the number text.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Printing
Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared as Object, so every Excel member call is resolved at run time. They are
    ''' reassigned on each create click.
    ''' </summary>
    Dim ExcelApp,xlBook,mysheet As Object

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 시정조치작성.Click

        ' Any run-time error jumps to ERROR_EXIT, which skips the save. Excel stays open and
        ' visible with whatever cells were already written.
        On Error GoTo ERROR_EXIT


        If DataGridView시정조치.RowCount <= 0 Then Exit Sub

        Dim 명령문자열 As String

        ' The subfolder is the first four characters of the number. For example, "240315-01" gives
        ' \DOC\시정조치보고서\2403\시정조치_240315-01.xls.
        OPEN화일 = App_Path & "\DOC\시정조치보고서\" & Mid(시정조치번호.Text, 1, 4) & "\시정조치_" & 시정조치번호.Text & ".xls"

        ' The template is copied only when the file is absent, so an existing report is
        ' overwritten cell by cell rather than reset.
        If GetFileInfo(OPEN화일).Exists = False Then
            If MY_COPY_DOC_FILE("시정조치보고서.xls", OPEN화일) = False Then

                MsgBox(App_Path & "\DOC\시정조치보고서.xls" & vbCrLf & "를 찾을수 없습니다." & vbCrLf & "확인 바랍니다")

                Exit Sub
            End If
        End If

        ExcelApp = START_EXCELL()

        ExcelApp.visible = True

        ExcelApp.Workbooks.Open(OPEN화일)

        xlBook = ExcelApp.Workbooks
        ExcelApp.Sheets("시정조치보고서").Select
        mysheet = ExcelApp.ActiveSheet

        ' These must be assigned before the EXCELL_CELL_EDIT calls below.
        COMMON_ExcelApp = ExcelApp
        COMMON_xlBook = xlBook
        COMMON_mysheet = mysheet

        EXCELL_CELL_EDIT("K", 1, 시정조치번호.Text)
        ' Reads the first six characters as yyMMdd with a fixed "20" century. For example,
        ' "240315" becomes "2024.03.15".
        EXCELL_CELL_EDIT("K", 2, "20" & Mid(시정조치번호.Text, 1, 2) & "." & Mid(시정조치번호.Text, 3, 2) & "." & Mid(시정조치번호.Text, 5, 2))

        EXCELL_CELL_EDIT("D", 3, 제목.Text)

        ' Only one box is ever marked. The Else branch marks 기타 even when no option is checked.
        If 동기_품질검사.Checked = True Then

            EXCELL_CELL_EDIT("D", 4, "  ■ 품질감사" & "         □ 현장감시" & "          □ 기타")

        ElseIf 동기_현장감시.Checked = True Then

            EXCELL_CELL_EDIT("D", 4, "  □ 품질감사" & "         ■ 현장감시" & "          □ 기타")

        Else
            EXCELL_CELL_EDIT("D", 4, "  □ 품질감사" & "         □ 현장감시" & "          ■ 기타")

        End If

        EXCELL_CELL_EDIT("D", 5, 책임부서.Text)
        EXCELL_CELL_EDIT("I", 5, 조치기한.Text)

        ' The six flags are joined into one cell. Each flag is ■ if its box is checked and □
        ' otherwise.
        Dim 문자열 As String

        문자열 = ""

        If 적용_메뉴얼.Checked = True Then
            문자열 = 문자열 & "■ 매 뉴 얼"
        Else
            문자열 = 문자열 & "□ 매 뉴 얼"
        End If

        If 적용_절차서.Checked = True Then
            문자열 = 문자열 & "■ 절 차 서"
        Else
            문자열 = 문자열 & "□ 절 차 서"
        End If

        If 적용_규격.Checked = True Then
            문자열 = 문자열 & "■ 규 격   "
        Else
            문자열 = 문자열 & "□ 규 격   "
        End If

        If 적용_표준.Checked = True Then
            문자열 = 문자열 & "■ 표 준   "
        Else
            문자열 = 문자열 & "□ 표 준   "
        End If

        If 적용_시방서.Checked = True Then
            문자열 = 문자열 & "■ 시방서   "
        Else
            문자열 = 문자열 & "□ 시방서   "
        End If

        If 적용_기타.Checked = True Then
            문자열 = 문자열 & "■ 기  타"
        Else
            문자열 = 문자열 & "□ 기  타"
        End If

        EXCELL_CELL_EDIT("D", 6, 문자열)

        EXCELL_CELL_EDIT("A", 9, 지적내용.Text)

        EXCELL_CELL_EDIT("A", 26, 완료내용.Text)

        EXCELL_CELL_EDIT("B", 31, 작성자.Text & " " & 작성일자.Text)

        EXCELL_CELL_EDIT("B", 31, 작성자.Text & " " & 작성일자.Text)

        EXCELL_CELL_EDIT("H", 31, 회신부서명.Text & " " & 회신일자.Text)

        EXCELL_CELL_EDIT("B", 37, 확인부서.Text & " " & 확인일자.Text)

        EXCELL_CELL_EDIT("H", 37, 승인자.Text & " " & 승인일자.Text)

        ' The CAR number is written in both branches; only the marked box differs.
        If 결과_만족.Checked = True Then
            EXCELL_CELL_EDIT("D", 34, "■ 만족     □ 불만족 (CAR NO - " & 시정_부적합번호.Text & "  )")
        Else
            EXCELL_CELL_EDIT("D", 34, "□ 만족     ■ 불만족 (CAR NO - " & 시정_부적합번호.Text & "  )")
        End If


        ' RowCount - 2 leaves out the grid's last row. Each remaining grid row fills sheet row 19
        ' + index. A grid with one row writes nothing.
        For int_i As Integer = 0 To DataGridView시정조치_LIST.RowCount - 2

            EXCELL_CELL_EDIT("A", 19 + int_i, DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고사항").Index, int_i).Value, )

            EXCELL_CELL_EDIT("C", 19 + int_i, DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("담당자").Index, int_i).Value, )
            EXCELL_CELL_EDIT("E", 19 + int_i, DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고일자").Index, int_i).Value, )
            EXCELL_CELL_EDIT("H", 19 + int_i, DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("부서장").Index, int_i).Value, )
            EXCELL_CELL_EDIT("K", 19 + int_i, DataGridView시정조치_LIST.Item(DataGridView시정조치_LIST.Columns("권고승인일자").Index, int_i).Value, )

        Next

        ExcelApp.ActiveWorkbook.Save()

        MsgBox("시정조치보고서 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")

' Execution also falls through here after success. Err.Number is 0 then, so no message appears.
ERROR_EXIT:

        If Err.Number <> 0 Then
            명령문자열 = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
            "[에러내용]:[" & Err.Description & "]"

            MsgBox(명령문자열)
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 시정조치열기.Click

        If DataGridView부적합.RowCount <= 0 Then Exit Sub

        OPEN화일 = App_Path & "\DOC\시정조치보고서\" & Mid(시정조치번호.Text, 1, 4) & "\시정조치_" & 시정조치번호.Text & ".xls"


        ' A missing file is ignored silently; no template is copied here.
        If GetFileInfo(OPEN화일).Exists Then

            ExcelApp = START_EXCELL()
            ExcelApp.visible = True

            ExcelApp.Workbooks.Open(OPEN화일)

        End If

    End Sub
End Class
End Namespace
