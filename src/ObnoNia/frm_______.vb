Namespace ObnoNia
Partial Public Class frm_출고대장관리
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        On Error GoTo ERR_
        If Me.DataGridView.Rows.Count <= 0 Then Exit Sub
        Dim P As Integer
        Dim ors_Record As WORKING_ORDER_RECORD
        Dim sav As WORKING_ORDER_RECORD
        Dim S1 As String, S2 As String
        Dim S3 As String, S4 As String
        Dim MY_TMP_DATA() As String
        Dim How As String
        Dim H_Count As Boolean
        Dim X_Count, Yposition As Integer
        Dim Person_Count As Boolean

        Dim LINE_COUNT As Integer
        Dim FILE_NAME As String
        Dim ORS_LIST() As WORKING_ORDER_RECORD
        Dim Y1 As Integer
        Dim PERSON_COUNT_MAX As Integer
        Dim SS As String

        ' The output goes under a per-month folder and is named by the day, so each day's first
        ' print gets the plain name.
        FILE_NAME = App_Path & "\DOC\출고대장\" & Date.Now.ToString("yyyyMM") & "\" & Date.Now.ToString("yyyyMMdd") & ".XLS"
        S1 = Mid(ors_Record.작업지시서번호, 1, 8)
        If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = True Then
            ' Later prints on the same day take the first free suffix from _1 to _100. If all are
            ' taken, the _100 name is kept and CopyFile overwrites it.
            For P = 1 To 100
                FILE_NAME = App_Path & "\DOC\출고대장\" & Date.Now.ToString("yyyyMM") & "\" & Date.Now.ToString("yyyyMMdd") & "_" & P & ".XLS"
                S1 = Mid(ors_Record.작업지시서번호, 1, 8) & "_" & P
                If FileIO.FileSystem.GetFileInfo(FILE_NAME).Exists = False Then Exit For
            Next
        End If
        FileIO.FileSystem.CopyFile(App_Path & "\DOC\출고대장.xls", FILE_NAME, True)
        ExcelApp = (START_EXCELL())
        ExcelApp.visible = False
        ExcelApp.Workbooks.Open(FILE_NAME)
        xlBook = ExcelApp.Workbooks()
        mysheet = ExcelApp.ActiveSheet()
        ExcelApp.visible = True

        How = Date.Now.ToString("yyyy") & " 년 " & Date.Now.ToString("MM") & " 월 " & Date.Now.ToString("dd") & " 일"
        S2 = ""
        H_Count = False
        PERSON_COUNT_MAX = 18
        ' Each page block starts 40 rows after the previous one and holds 18 two-row slots. The
        ' row is pos_y(Y1) + X_Count * 2; for example, page 2, slot 3 is row 45 + 6 = 51.
        Dim pos_y() As Object = {5, 45, 85, 125, 165, 205, 245, 285, 325, 365, 405}
        PERSON_COUNT_MAX = 18
        ReDim ORS_LIST(P)
        WORK_ORDER_LIST_GRID(ORS_LIST, DataGridView)
        X_Count = 0
        Y1 = 0
        For P = 0 To ORS_LIST.GetUpperBound(0)
            TRANS_(ORS_LIST(P), ors_Record)
            ' sav is re-read from the list on each pass, so it holds the previous row's stored
            ' values, not the text as it was printed.
            If P > 0 Then TRANS_(ORS_LIST(P - 1), sav)
            MY_TMP_DATA = ors_Record.비고.Split(Chr(13))
            ' A remark of more than seven lines is split in half only when the next row has no
            ' remark. The second half is written into the list so the next pass prints it.
            If MY_TMP_DATA.GetUpperBound(0) > 0 Then
                SS = ""
                If P < ORS_LIST.GetUpperBound(0) Then
                    If ORS_LIST(P + 1).비고 = "" Then
                        If MY_TMP_DATA.GetUpperBound(0) > 6 Then
                            S3 = ""
                            S4 = ""
                            For LINE_COUNT = 0 To MY_TMP_DATA.GetUpperBound(0)
                                If LINE_COUNT < MY_TMP_DATA.GetUpperBound(0) / 2 Then
                                    If S3 <> "" Then S3 = S3 & "@"
                                    S3 = S3 & MY_TMP_DATA(LINE_COUNT)
                                Else
                                    If S4 <> "" Then S4 = S4 & "@"
                                    S4 = S4 & MY_TMP_DATA(LINE_COUNT)
                                End If
                            Next
                            ORS_LIST(P + 1).비고 = S4.Replace("@", vbCrLf)
                            ors_Record.비고 = S3.Replace("@", vbCrLf)
                        End If
                    End If
                End If
            End If
            H_Count = False
            ' A remark of four or more lines takes two slots. If it would start on the last slot,
            ' it goes to a new page so its merged cell fits.
            If MY_TMP_DATA.GetUpperBound(0) >= 3 Then
                If X_Count >= (PERSON_COUNT_MAX - 1) Then
                    H_Count = True
                End If
                Person_Count = True
            Else
                Person_Count = False
            End If

            If X_Count >= PERSON_COUNT_MAX Then
                H_Count = True
            End If

            ' A page break resets the slot, and H_Count forces every column to print in full
            ' instead of as a ditto.
            If H_Count = True Then Y1 = Y1 + 1 : X_Count = 0
            Yposition = pos_y(Y1) + (X_Count * 2)
            ' The first slot of each page writes the page label from ALPHABET(Y1 + 1) and the
            ' print date into the header rows above the block.
            If (H_Count = True Or X_Count = 0) Then
                EXCELL_CELL_EDIT("T", Yposition - 4, "(" & ALPHABET(Y1 + 1) & ")", ExcelApp, mysheet)
                EXCELL_CELL_EDIT("T", Yposition - 3, How, ExcelApp, mysheet)
            End If
            If Person_Count = True Then
                CELL_MERGE("T", Yposition, "T", Yposition + 3, ExcelApp, mysheet, False, False)
                X_Count = X_Count + 1
            End If
            X_Count = X_Count + 1
            ' Ditto rule used below: a value is printed when it differs from the previous row,
            ' when a new page starts, or when it is empty. Otherwise a quote mark is written.
            ' Remarks never get a ditto.
            If ors_Record.비고 <> sav.비고 Or H_Count = True Or ors_Record.비고 = "" Then
                EXCELL_CELL_EDIT("T", Yposition, ors_Record.비고, ExcelApp, mysheet)
            End If
            ' The first row of an order shows the register number, the site and the destination.
            ' Following rows of the same order show only NO, with a leading apostrophe so Excel
            ' keeps it as text.
            If ors_Record.주문서번호 <> sav.주문서번호 Or H_Count = True Then
                EXCELL_CELL_EDIT("A", Yposition, ors_Record.출고대장번호, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("B", Yposition, ors_Record.현장명, ExcelApp, mysheet)
                EXCELL_CELL_EDIT("B", Yposition + 1, ors_Record.납품처, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("A", Yposition, "'" & ors_Record.NO, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("C", Yposition, ors_Record.도면, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("D", Yposition, ors_Record.비표준, ExcelApp, mysheet)
            GET_POOM_NAME(ors_Record.품명, ors_Record.장단축, ors_Record.제품코드)
            If ors_Record.품명 <> sav.품명 Or H_Count = True Or ors_Record.품명 = "" Then
                ' A name containing "@" fills both rows of the slot. A name without it goes on the
                ' second row only.
                If ors_Record.품명.Contains("@") = True Then
                    MY_TMP_DATA = ors_Record.품명.Split("@")
                    EXCELL_CELL_EDIT("E", Yposition, MY_TMP_DATA(0), ExcelApp, mysheet)
                    If MY_TMP_DATA.GetUpperBound(0) > 0 Then
                        EXCELL_CELL_EDIT("E", Yposition + 1, MY_TMP_DATA(1), ExcelApp, mysheet)
                    End If
                Else
                    EXCELL_CELL_EDIT("E", Yposition + 1, ors_Record.품명, ExcelApp, mysheet)
                End If
            Else
                If ors_Record.품명.Contains("@") = True Then
                    EXCELL_CELL_EDIT("E", Yposition, ControlChars.Quote, ExcelApp, mysheet)
                    EXCELL_CELL_EDIT("E", Yposition + 1, ControlChars.Quote, ExcelApp, mysheet)
                Else
                    EXCELL_CELL_EDIT("E", Yposition, ControlChars.Quote, ExcelApp, mysheet)
                End If
            End If
            EXCELL_CELL_EDIT("F", Yposition, ors_Record.수량, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("G", Yposition, ors_Record.방향, ExcelApp, mysheet)
            ' Airflow and static pressure share one two-line cell.
            ors_Record.풍량 = ors_Record.풍량 & "        " & vbCrLf & StrConvert(ors_Record.정압, 14)
            If ors_Record.풍량 <> sav.풍량 Or H_Count = True Or ors_Record.풍량 = "" Then
                EXCELL_CELL_EDIT("H", Yposition, ors_Record.풍량, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("H", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            EXCELL_CELL_EDIT("I", Yposition, ors_Record.온도, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("J", Yposition, ors_Record.케이싱, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("K", Yposition, ors_Record.임펠라, ExcelApp, mysheet)
            EXCELL_CELL_EDIT("L", Yposition, ors_Record.축, ExcelApp, mysheet)

            If ors_Record.MOTOR <> sav.MOTOR Or H_Count = True Or ors_Record.MOTOR = "" Then
                EXCELL_CELL_EDIT("M", Yposition, ors_Record.MOTOR, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("M", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If

            If ors_Record.베어링 <> sav.베어링 Or H_Count = True Or ors_Record.베어링 = "" Then
                EXCELL_CELL_EDIT("N", Yposition, ors_Record.베어링, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("N", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.펜풀리 <> sav.펜풀리 Or H_Count = True Or ors_Record.펜풀리 = "" Then
                EXCELL_CELL_EDIT("O", Yposition, ors_Record.펜풀리, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("O", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.모터풀리 <> sav.모터풀리 Or H_Count = True Or ors_Record.모터풀리 = "" Then
                EXCELL_CELL_EDIT("P", Yposition, ors_Record.모터풀리, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("P", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.RPM <> sav.RPM Or H_Count = True Or ors_Record.RPM = "" Then
                EXCELL_CELL_EDIT("Q", Yposition, ors_Record.RPM, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("Q", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            If ors_Record.벨트 <> sav.벨트 Or H_Count = True Or ors_Record.벨트 = "" Then
                EXCELL_CELL_EDIT("R", Yposition, ors_Record.벨트, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("R", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
            ' Characters 5-6 and 7-8 become month and day, so "....0307" prints as 3 / 7. The
            ' apostrophe stops Excel from turning it into a date.
            If Len(ors_Record.납품예정) >= 8 Then
                ors_Record.납품예정 = "'" & Val(Mid(ors_Record.납품예정, 5, 2)) & " / " & Val(Mid(ors_Record.납품예정, 7, 2))
            End If
            If ors_Record.납품예정 <> sav.납품예정 Or H_Count = True Or ors_Record.납품예정 = "" Then
                EXCELL_CELL_EDIT("S", Yposition, ors_Record.납품예정, ExcelApp, mysheet)
            Else
                EXCELL_CELL_EDIT("S", Yposition, ControlChars.Quote, ExcelApp, mysheet)
            End If
        Next
        ExcelApp.ActiveWorkbook.Save()
        MsgBox("출력이 완료되었습니다.")
ERR_:
        ' A successful run falls through to here with Err.Number = 0 and skips the message.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "작업지시서출력오류")
            Exit Sub
        End If
        ExcelApp.visible = True
    End Sub

End Class
End Namespace
