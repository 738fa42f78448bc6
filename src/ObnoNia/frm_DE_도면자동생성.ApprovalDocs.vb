' Fills an approval-document workbook for the quotation shown on the form. A dated copy of the
' .xls template is made, opened in a visible Excel instance, and its cover and equipment-list
' sheets are written cell by cell through EXCELL_CELL_EDIT. Header values come from form text
' boxes and from a LIKE lookup of the designer in the employee view. Each quotation line for the
' current number and revision is read into the shared _견적서_자동검색_REC record, converted, and written
' one sheet row at a time, in pages of sixteen lines with unit labels in the row above each page's
' first line. The workbook is saved and left open, and any runtime error jumps to a shared exit
' block that closes readers and shows the error number and text.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal

Imports System.Drawing.Printing
Namespace ObnoNia
    Partial Public Class frm_DE_도면자동생성
        Inherits System.Windows.Forms.Form

#Region "승인서류"
        ''' <summary>
        ''' Handler for the approval-document button. ExcelApp and mysheet are form-level fields
        ''' reassigned here, and every write goes to whatever sheet mysheet holds at that moment.
        ''' Each Select/ActiveSheet pair must therefore come before the writes meant for that sheet.
        ''' </summary>
        Private Sub BT_승인서류작성_Click(sender As Object, e As EventArgs) Handles BT_승인서류작성.Click
            On Error GoTo ERROR_RTN
            ' With an empty grid nothing is created, not even the dated folder.
            If DataGridView.RowCount <= 0 Then Exit Sub

            Dim OPEN_Path As String = _GS_DATA_Define.App_Path
            Dim 승인서류Path As String = "\DOC\승인서류\"
            ' The output folder is App_Path\DOC\승인서류\ plus a six-digit yyMMdd stamp, so all
            ' documents made on one day share a folder.
            Dim nPath As String = OPEN_Path & 승인서류Path & Now.ToString("yyMMdd")

            Dim MyDataReader As OleDb.OleDbDataReader
            Dim ResultInfo As OleDb.OleDbDataReader

            Dim 견적서번호 As String
            Grid_Data(견적서번호, DataGridView, "견적서번호", -1)

            System.IO.Directory.CreateDirectory(nPath)
            ' The copy is named by date and minute. CopyFile without the overwrite flag throws if
            ' that name already exists, so a second click within the same minute lands in
            ' ERROR_RTN and shows the file error.
            OPEN견적서화일 = nPath & "\" & Now.ToString("yyyy.MM.dd_HHmm")
            My.Computer.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\승인서류.xls", OPEN견적서화일)

            ' Excel is made visible before the file opens, so the user watches the sheets being
            ' filled. The instance is not closed at the end.
            ExcelApp = START_EXCELL() '임시파일 열기
            ExcelApp.visible = True
            ExcelApp.Workbooks.Open(OPEN견적서화일)
            xlBook = ExcelApp.Workbooks

            '향후 Sheet명 변경에 대비해서 Sheet.Select
            ExcelApp.Sheets("표지").Select()
            mysheet = ExcelApp.ActiveSheet
            EXCELL_CELL_EDIT("A", 6, "  CUSTOMER : " & TB_업체명.Text, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("A", 7, "  PROJECT  : " & TB_현장명.Text, ExcelApp, mysheet)

            ExcelApp.Sheets("장비일람표").Select()
            mysheet = ExcelApp.ActiveSheet

            Dim aCMD As OleDbCommand
            Dim SQLCMD As String

            SQLCMD = "SELECT mem_name, mem_position    FROM [ssiCube].[dbo].[V_EMP_DEPT]  where mem_name LIKE ?"
            aCMD = New OleDbCommand(SQLCMD, CNN())
            ' The designer text is wrapped in % on both sides, so any employee whose name contains
            ' it matches.
            aCMD.Parameters.AddWithValue("@mem_name", "%" & TB_설계담당자.Text & "%")
            Dim 담당자 As OleDb.OleDbDataReader
            담당자 = aCMD.ExecuteReader

            Dim Pre As String

            Pre = ""
            ' Only the last row read survives the loop. When nothing matches, Pre stays empty and
            ' M2 shows just the department prefix.
            While 담당자.Read
                Pre = 담당자("mem_name") & " " & 담당자("mem_position")
            End While

            담당자.Close()

            mysheet = ExcelApp.ActiveSheet
            EXCELL_CELL_EDIT("M", 2, "Prepared By : 기술부 " & Pre, ExcelApp, mysheet)

            ' TB견적일 is treated as an eight-character yyyyMMdd string and cut into 4, 2 and 2
            ' characters joined by slashes. A shorter value gives truncated parts rather than an
            ' error. P2 gets today's date, which can differ from this quote date.
            mysheet.Cells(2, 1).Value = "작성일자 :" & Mid(TB견적일, 1, 4) & "/" & Mid(TB견적일, 5, 2) & "/" & Mid(TB견적일, 7, 2)
            EXCELL_CELL_EDIT("P", 2, Now.ToString("yyyy-MM-dd"), ExcelApp, mysheet)
            ' Val turns the revision text into a number, so non-numeric text prints as REV. 0 and
            ' leading zeros are dropped.
            EXCELL_CELL_EDIT("Q", 2, "REV. " & Val(TBRevision.Text), ExcelApp, mysheet)

            '1.DB Connection
            SQLCMD = "SELECT  * FROM [견적서관리_자동검색_T] where [견적서번호] = ? AND [Revision] = ? order by [LINE_NO] "
            ' Lines are selected by the quotation number and revision in the text boxes, ordered
            ' by LINE_NO. Column A numbers them by this order through a local counter, not by the
            ' stored LINE_NO values.
            aCMD = New OleDbCommand(SQLCMD, CNN())
            aCMD.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            aCMD.Parameters.AddWithValue("@Revision", TBRevision.Text)
            MyDataReader = aCMD.ExecuteReader

            Dim Row As Integer
            ' Row is the sheet row for the next line. It starts at 5 so the first page's unit
            ' labels go in row 4. LINE_NO counts the lines written and drives the 16-line paging.
            Row = 5
            Dim LINE_NO As Integer
            Dim ExitDirection As String

            LINE_NO = 0
            ExitDirection = ""

            While MyDataReader.Read

                ' Every field is loaded into the shared form-level record, overwriting the
                ' previous line's values. Only some of them reach the sheet below.
                DATA_READ_DB(MyDataReader, "견적서번호", _견적서_자동검색_REC.견적서번호)
                DATA_READ_DB(MyDataReader, "Revision", _견적서_자동검색_REC.Revision)
                DATA_READ_DB(MyDataReader, "LINE_NO", _견적서_자동검색_REC.LINE_NO)


                DATA_READ_DB(MyDataReader, "장비번호", _견적서_자동검색_REC.장비번호)
                DATA_READ_DB(MyDataReader, "품명", _견적서_자동검색_REC.품명)
                DATA_READ_DB(MyDataReader, "FAN_SIZE", _견적서_자동검색_REC.FAN_SIZE)
                DATA_READ_DB(MyDataReader, "모터크기", _견적서_자동검색_REC.모터크기)
                DATA_READ_DB(MyDataReader, "CMM_UNIT", _견적서_자동검색_REC.CMM_UNIT)
                DATA_READ_DB(MyDataReader, "CMM_INPUT", _견적서_자동검색_REC.CMM_INPUT)
                DATA_READ_DB(MyDataReader, "MMAQ_UNIT", _견적서_자동검색_REC.MMAQ_UNIT)
                DATA_READ_DB(MyDataReader, "MMAQ_INPUT", _견적서_자동검색_REC.MMAQ_INPUT)

                DATA_READ_DB(MyDataReader, "EA", _견적서_자동검색_REC.EA)
                DATA_READ_DB(MyDataReader, "단가", _견적서_자동검색_REC.단가)
                DATA_READ_DB(MyDataReader, "금액", _견적서_자동검색_REC.금액)
                DATA_READ_DB(MyDataReader, "REMARK", _견적서_자동검색_REC.REMARK)


                DATA_READ_DB(MyDataReader, "FAN_모델", _견적서_자동검색_REC.FAN_모델)
                DATA_READ_DB(MyDataReader, "흡입형태", _견적서_자동검색_REC.흡입형태)
                DATA_READ_DB(MyDataReader, "HP", _견적서_자동검색_REC.HP)
                DATA_READ_DB(MyDataReader, "HP_UNIT", _견적서_자동검색_REC.HP_UNIT)

                DATA_READ_DB(MyDataReader, "모터타입", _견적서_자동검색_REC.모터타입)
                DATA_READ_DB(MyDataReader, "POLE", _견적서_자동검색_REC.POLE)
                DATA_READ_DB(MyDataReader, "HZ", _견적서_자동검색_REC.HZ)
                DATA_READ_DB(MyDataReader, "MOTOR_EDIT", _견적서_자동검색_REC.MOTOR_EDIT)
                DATA_READ_DB(MyDataReader, "AT_MAX", _견적서_자동검색_REC.AT_MAX)
                DATA_READ_DB(MyDataReader, "AT_MAX_VALUE", _견적서_자동검색_REC.AT_MAX_VALUE)
                DATA_READ_DB(MyDataReader, "DDL_DDH_", _견적서_자동검색_REC.DDL_DDH_)
                DATA_READ_DB(MyDataReader, "재질", _견적서_자동검색_REC.재질)

                DATA_READ_DB(MyDataReader, "DOBLE_CMM", _견적서_자동검색_REC.DOBLE_CMM)
                DATA_READ_DB(MyDataReader, "DOBLE_MMAQ", _견적서_자동검색_REC.DOBLE_MMAQ)
                DATA_READ_DB(MyDataReader, "DOUBLE_FAN", _견적서_자동검색_REC.DOUBLE_FAN)

                DATA_READ_DB(MyDataReader, "자동검색_OK", _견적서_자동검색_REC.자동검색_OK)

                DATA_READ_DB(MyDataReader, "토출", _견적서_자동검색_REC.토출)
                DATA_READ_DB(MyDataReader, "모터", _견적서_자동검색_REC.모터)
                DATA_READ_DB(MyDataReader, "PrjNo", _견적서_자동검색_REC.PrjNo)
                DATA_READ_DB(MyDataReader, "CMM", _견적서_자동검색_REC.CMM)
                DATA_READ_DB(MyDataReader, "도면번호", _견적서_자동검색_REC.도면번호)
                DATA_READ_DB(MyDataReader, "도장", _견적서_자동검색_REC.도장)
                DATA_READ_DB(MyDataReader, "색상", _견적서_자동검색_REC.색상)
                DATA_READ_DB(MyDataReader, "용도", _견적서_자동검색_REC.용도)
                DATA_READ_DB(MyDataReader, "설치위치", _견적서_자동검색_REC.설치위치)
                DATA_READ_DB(MyDataReader, "효율소음중량", _견적서_자동검색_REC.효율소음중량)
                DATA_READ_DB(MyDataReader, "액세서리", _견적서_자동검색_REC.액세서리)
                DATA_READ_DB(MyDataReader, "비고", _견적서_자동검색_REC.비고)
                DATA_READ_DB(MyDataReader, "검색결과", _견적서_자동검색_REC.검색결과)
                DATA_READ_DB(MyDataReader, "옵션", _견적서_자동검색_REC.옵션)

                EXCELL_CELL_EDIT("A", Row, LINE_NO + 1, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("B", Row, _견적서_자동검색_REC.장비번호, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("C", Row, _견적서_자동검색_REC.EA, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("D", Row, _견적서_자동검색_REC.품명, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("E", Row, _견적서_자동검색_REC.FAN_SIZE, ExcelApp, mysheet)

                ' Flow is written twice: F holds the per-hour value and G the per-minute value
                ' (per-second for litres), converted from whichever unit is stored. Contains is a
                ' substring test, so NCMH and NCMM must be tested before CMH and the fallback,
                ' because "NCMH" contains "CMH". For example, 120 CMH gives F=120 and G=2, and 2
                ' CMM gives F=120 and G=2.
                If _견적서_자동검색_REC.CMM_UNIT.Contains("NCMH") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT) / 60, ExcelApp, mysheet)
                    ' Only the first line of each 16-line page (LINE_NO 0, 16, 32…) writes unit
                    ' labels, into the row just above it.
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "NCMH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "NCMM", ExcelApp, mysheet)
                    End If
                ElseIf _견적서_자동검색_REC.CMM_UNIT.Contains("NCMM") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT) * 60, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "NCMH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "NCMM", ExcelApp, mysheet)
                    End If
                ElseIf _견적서_자동검색_REC.CMM_UNIT.Contains("CFH") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT) / 60, ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "CFH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "CFM", ExcelApp, mysheet)
                    End If
                ElseIf _견적서_자동검색_REC.CMM_UNIT.Contains("CFM") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT) * 60, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "CFH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "CFM", ExcelApp, mysheet)
                    End If
                ElseIf _견적서_자동검색_REC.CMM_UNIT.Contains("L/H") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    ' Litres per hour become litres per second by dividing by 3600, so 7200 L/H
                    ' gives G=2.
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT) / 3600, ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "L/H", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "L/S", ExcelApp, mysheet)
                    End If
                ElseIf UCase(_견적서_자동검색_REC.CMM_UNIT).Contains("L/S") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT) * 3600, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "L/H", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "L/S", ExcelApp, mysheet)
                    End If
                ElseIf _견적서_자동검색_REC.CMM_UNIT.Contains("CMH") Then
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT) / 60, ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "CMH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "CMM", ExcelApp, mysheet)
                    End If
                Else
                    ' Any unit not matched above, including an empty one, is treated as per-minute
                    ' CMM and labelled CMH/CMM.
                    EXCELL_CELL_EDIT("F", Row, Val(_견적서_자동검색_REC.CMM_INPUT) * 60, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("G", Row, Val(_견적서_자동검색_REC.CMM_INPUT), ExcelApp, mysheet)
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("F", Row - 1, "CMH", ExcelApp, mysheet)
                        EXCELL_CELL_EDIT("G", Row - 1, "CMM", ExcelApp, mysheet)
                    End If
                End If

                ' Pressure is written unconverted, and the unit only picks the label. KPA is
                ' tested before PA because "KPA" contains "PA". An unrecognised unit leaves the
                ' label cell untouched.
                EXCELL_CELL_EDIT("H", Row, Val(_견적서_자동검색_REC.MMAQ_INPUT), ExcelApp, mysheet)
                If UCase(_견적서_자동검색_REC.MMAQ_UNIT).Contains("MMAQ") Then
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("H", Row - 1, "mmAq", ExcelApp, mysheet)
                    End If
                ElseIf UCase(_견적서_자동검색_REC.MMAQ_UNIT).Contains("KPA") Then
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("H", Row - 1, "kPa", ExcelApp, mysheet)
                    End If
                ElseIf UCase(_견적서_자동검색_REC.MMAQ_UNIT).Contains("PA") Then
                    If (LINE_NO Mod 16) = 0 Then
                        EXCELL_CELL_EDIT("H", Row - 1, "Pa", ExcelApp, mysheet)
                    End If
                End If

                ' The power unit label comes from whichever line starts the page. Later lines on
                ' the same page with a different HP_UNIT get no label of their own.
                If (LINE_NO Mod 16) = 0 Then
                    EXCELL_CELL_EDIT("I", Row - 1, _견적서_자동검색_REC.HP_UNIT, ExcelApp, mysheet)
                End If

                EXCELL_CELL_EDIT("I", Row, _견적서_자동검색_REC.HP, ExcelApp, mysheet)

                EXCELL_CELL_EDIT("J", Row, _견적서_자동검색_REC.POLE, ExcelApp, mysheet)

                ' Lines with a project number take their electrical spec from _ResultInfo and
                ' their exit direction from _BasicInfo. HZ becomes Phase/Voltage/Cycle, and the
                ' exit direction becomes ExitDirection-ExitDirectionFig. Each reader is closed
                ' before the next query opens another.
                If _견적서_자동검색_REC.PrjNo > 0 Then
                    SQLCMD = "SELECT * FROM _ResultInfo  where PRJNO = " & _견적서_자동검색_REC.PrjNo
                    Dim ACMD1 As New OleDbCommand(SQLCMD, CNN())
                    ResultInfo = ACMD1.ExecuteReader
                    ' Only the first matching row is used. If no row exists, reading a field
                    ' raises an error and control jumps to ERROR_RTN.
                    ResultInfo.Read()
                    _견적서_자동검색_REC.HZ = ResultInfo("Phase") & "/" & ResultInfo("Voltage") & "/" & ResultInfo("Cycle")
                    ResultInfo.Close()

                    SQLCMD = "SELECT * FROM _BasicInfo  where PRJNO = " & _견적서_자동검색_REC.PrjNo
                    ACMD1 = New OleDbCommand(SQLCMD, CNN())
                    ResultInfo = ACMD1.ExecuteReader
                    ResultInfo.Read()
                    ExitDirection = ResultInfo("ExitDirection") & "-" & ResultInfo("ExitDirectionFig")
                    ResultInfo.Close()
                Else
                    ' Without a project number, phase and voltage are fixed at 3 and 380 and the
                    ' stored HZ is appended as the cycle, so a stored 60 becomes 3/380/60.
                    _견적서_자동검색_REC.HZ = "3/380/" & _견적서_자동검색_REC.HZ '홈피자동검색일 경우
                    ExitDirection = _견적서_자동검색_REC.모터     '홈피자동검색일 경우 출구방향 = 모터
                End If

                EXCELL_CELL_EDIT("K", Row, _견적서_자동검색_REC.HZ, ExcelApp, mysheet)

                EXCELL_CELL_EDIT("M", Row, _견적서_자동검색_REC.도면번호, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("N", Row, _견적서_자동검색_REC.용도, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("O", Row, _견적서_자동검색_REC.설치위치, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("P", Row, ExitDirection, ExcelApp, mysheet)

                EXCELL_CELL_EDIT("Q", Row, _견적서_자동검색_REC.비고, ExcelApp, mysheet)
                LINE_NO += 1
                If (LINE_NO Mod 16) = 0 Then
                    Row += 9
                Else
                    Row += 1
                End If


            End While
            MyDataReader.Close()

            ' The dated copy is saved in place; the template file itself is never written.
            ExcelApp.ActiveWorkbook.Save()
' Reached both by falling through after the save and from any error, so the cleanup below runs on
' both paths. Readers left open by an error mid-loop are closed here.
ERROR_RTN:
            Me.Cursor = Cursors.Default
            ' Each reader is checked for Nothing because an error can occur before it was ever
            ' assigned.
            If ResultInfo IsNot Nothing AndAlso Not ResultInfo.IsClosed Then ResultInfo.Close()
            If MyDataReader IsNot Nothing AndAlso Not MyDataReader.IsClosed Then MyDataReader.Close()
            ' Err.Number is zero on the success path, so the message box appears only after a
            ' failure. CR+LF puts the number and the text on separate lines.
            If Err.Number <> 0 Then
                Dim msg As String
                msg = "[에러번호]:[" & Err.Number & "]" & Chr(13) & Chr(10)
                msg = msg & "[에러내용]:[" & Err.Description & "]"
                MsgBox(msg, MsgBoxStyle.OkOnly, "승인서류작성")
            End If

        End Sub
#End Region


    End Class
End Namespace
