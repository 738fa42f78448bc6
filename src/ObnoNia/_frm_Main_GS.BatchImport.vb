' Imports a batch of fan records from an Excel workbook by typing each record into the main form's
' controls and saving it as a project. Each sheet gives header fields in cells B1 to B5, and one
' record per row from row 8 down to the first blank cell in column A. Columns A to Z of each row
' are mapped to form controls. For each row the selection fields are filled first, then
' MODEL_SEARCH runs and List_Select picks the model named in column E. Only when that pick
' succeeds are the motor, isolator, material and remark fields filled and SAVE_PROJECT called.
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Many blank or unrecognised cells leave their control untouched, so such a control keeps the
    ''' value set by an earlier record or sheet; only quantity, pressure unit, vane and motor
    ''' efficiency are set on every row.
    ''' </summary>
    Sub BATCH_JOP_PROCESS(ByVal FILE_NAME As String)

        Dim NO As String

        ' The flag stays True for the whole batch and is set back to False only after the sheet
        ' loop ends normally.
        MODEL_SEARCH_PROCESS = True
        Dim ROW_NO As Integer

        ' Column G overwrites this default on every record row.
        Me.cboCMH.Text = "CMH"
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        ExcelApp.DisplayAlerts = False

        ExcelApp.Workbooks.Open(FILE_NAME)
        ' The sheet count is read through ExcelApp.Sheets, which refers to the active workbook,
        ' the one just opened.
        xlBook = ExcelApp.Workbooks

        Dim iCox_Page As Integer = ExcelApp.SHEETS.Count
        Dim s1, s2, s3, s4, s5, s6, s7, s8, s9, s10, s11, s12 As String
        Dim s13, s14, s15, s16, s17, s18, s19 As String
        Dim s20, s21, s22, s23, s24, s25, s26 As String

        ExcelApp.DisplayAlerts = False


        ' Counts saved records, not files or sheets; rows whose model pick fails are not counted.
        Dim File_Cnt As Integer = 0 '파일 개수 



        For Sheet_cnt As Integer = 1 To iCox_Page
            ' The sheet is selected before it is read because mysheet is taken from ActiveSheet.
            ExcelApp.Sheets(Sheet_cnt).Select()
            mysheet = ExcelApp.ActiveSheet


            Me.tabPrj.SelectedIndex = 1
            S1 = mysheet.Cells(1, 2).Value
            ' Exit For ends the whole sheet loop, so every sheet after the first one with a blank
            ' B1 is also left unread.
            If S1 Is Nothing Or S1 = "" Then Exit For '프로그램 강제 종료시는 마지막 시트는 스킵함 

            If S1.Contains("㈜") Then S1 = S1.Replace("㈜", "(주)")

            Me.tbCustomer.Text = S1
            S2 = mysheet.Cells(2, 2).Value
            If S2 IsNot Nothing AndAlso S2.Contains("㈜") Then S2 = S2.Replace("㈜", "(주)")
            Me.tbPrjName.Text = S2

            S3 = mysheet.Cells(3, 2).Value
            If S3 IsNot Nothing AndAlso S3.Contains("㈜") Then S3 = S3.Replace("㈜", "(주)")
            Me.tbLocal.Text = S3

            S4 = mysheet.Cells(4, 2).Value
            If S4 IsNot Nothing AndAlso S4.Contains("㈜") Then S4 = S4.Replace("㈜", "(주)")
            Me.tbPrepared.Text = S4


            S5 = mysheet.Cells(5, 2).Value
            If S5 IsNot Nothing AndAlso S5.Contains("㈜") Then S5 = S5.Replace("㈜", "(주)")
            Me.tbChecked.Text = S5


            Application.DoEvents()

            Dim Cnt = 8


            ROW_NO = 0
            ' Finds the last row of the first unbroken block in column A; rows after the first
            ' blank cell are ignored. A scan starting at row 1000 is the limit. Trim turns an
            ' empty cell into "".
            For Row = 8 To 1000
                S1 = Trim(mysheet.Cells(Row, 1).Value)
                If S1 = "" Then Exit For
                ROW_NO = Row
            Next

            ' ROW_NO stays 0 only when A8 is blank, and then the sheet has no records to import.
            If ROW_NO = 0 Then GoTo NEXT_SHEET

            Dim row_count As Integer = 0
            Dim REC_START_ROW As Integer = 8


            For iRow = REC_START_ROW To ROW_NO
                row_count = row_count + 1

                Me.tbEquipNo.Text = mysheet.Cells(iRow, 1).Value

                Me.tbLocation.Text = mysheet.Cells(iRow, 2).Value

                S2 = mysheet.Cells(iRow, 3).Value

                ' The fan type is taken from the first letter of column C; a blank cell matches
                ' nothing.
                If Mid(UCase(S2), 1, 1) = "S" Then
                    Me.cbFAN_TYPE1.Checked = True
                ElseIf Mid(UCase(S2), 1, 1) = "R" Then
                    Me.cbFAN_TYPE2.Checked = True
                ElseIf Mid(UCase(S2), 1, 1) = "E" Then
                    Me.cbFAN_TYPE3.Checked = True
                End If
                Application.DoEvents()


                S3 = mysheet.Cells(iRow, 4).Value
                ' Val returns 0 for a blank or non-numeric cell, so "" or "abc" gives a quantity
                ' of 1, while "3" gives 3.
                If Val(S3) = 0 Then
                    Me.tbQty.Text = 1
                Else
                    Me.tbQty.Text = S3
                End If


                ' Column E is held until after MODEL_SEARCH, when it names the model that
                ' List_Select should pick.
                S6 = mysheet.Cells(iRow, 5).Value
                Me.tbCapacityH.Text = mysheet.Cells(iRow, 6).Value
                Me.cboCMH.Text = mysheet.Cells(iRow, 7).Value
                Me.tbPressDish.Text = mysheet.Cells(iRow, 8).Value

                S9 = mysheet.Cells(iRow, 9).Value

                ' Any value other than M or P, including a blank cell, selects Kpa.
                If UCase(S9) = "M" Then
                    Me.cbommAq.Text = "㎜Aq"
                ElseIf UCase(S9) = "P" Then
                    Me.cbommAq.Text = "pa"
                Else
                    Me.cbommAq.Text = "Kpa"
                End If


                S10 = mysheet.Cells(iRow, 10).Value
                ' Letters A, S, T, P, B, D and M map to FAN_TYPE_STRING entries 0 to 6 in that
                ' order; any other value leaves cboFan unchanged.
                If UCase(S10) = "A" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(0)
                ElseIf UCase(S10) = "S" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(1)
                ElseIf UCase(S10) = "T" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(2)
                ElseIf UCase(S10) = "P" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(3)
                ElseIf UCase(S10) = "B" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(4)
                ElseIf UCase(S10) = "D" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(5)
                ElseIf UCase(S10) = "M" Then
                    Me.cboFan.Text = FAN_TYPE_STRING(6)
                End If


                S11 = mysheet.Cells(iRow, 11).Value
                ' D, D2 and S become fixed labels, any other non-blank text is used as given, and
                ' a blank cell leaves the field as it was.
                If UCase(S11) = "D" Then
                    Me.cboFanDetail.Text = "양흡입"
                ElseIf UCase(S11) = "D2" Then
                    Me.cboFanDetail.Text = "양흡입x2"
                ElseIf UCase(S11) = "S" Then
                    Me.cboFanDetail.Text = "편흡입"
                Else
                    If S11 <> "" Then Me.cboFanDetail.Text = S11
                End If

                Application.DoEvents()

                ' Some codes here depend on cboFanDetail and cboFan, so columns J and K must be
                ' applied before column L. For example, K = "D2" with L = "H" selects RADIO(3),
                ' while K = "S" with L = "H" selects RADIO(1).
                S12 = mysheet.Cells(iRow, 12).Value
                If UCase(S12) = "1" Then
                    Me.RADIO(0).Checked = True
                ElseIf UCase(S12) = "2" Then
                    Me.RADIO(1).Checked = True
                ElseIf UCase(S12) = "3" Then
                    Me.RADIO(2).Checked = True
                ElseIf UCase(S12) = "4" Then
                    Me.RADIO(3).Checked = True

                ElseIf UCase(S12) = "L" Then
                    If Me.cboFanDetail.Text = "양흡입x2" Then
                        Me.RADIO(2).Checked = True
                    Else
                        Me.RADIO(0).Checked = True
                    End If

                ElseIf UCase(S12) = "H" Then
                    If Me.cboFanDetail.Text = "양흡입x2" Then
                        Me.RADIO(3).Checked = True
                    Else
                        Me.RADIO(1).Checked = True
                    End If

                ElseIf UCase(S12) = "L2" Then
                    Me.RADIO(0).Checked = True
                ElseIf UCase(S12) = "H2" Then
                    Me.RADIO(1).Checked = True

                ElseIf UCase(S12) = "M" Then

                    If Me.cboFan.Text = FAN_TYPE_STRING(5) Or Me.cboFan.Text = FAN_TYPE_STRING(6) Then  '--다익, 무송
                        Me.RADIO(1).Checked = True
                    ElseIf Me.cboFan.Text = FAN_TYPE_STRING(3) Then  '---터보팬
                        Me.RADIO(0).Checked = True
                    ElseIf Me.cboFan.Text.Contains(FAN_TYPE_STRING(2)) Then  '---축류팬
                        Me.RADIO(0).Checked = True
                    End If
                ElseIf UCase(S12) = "V" Then

                    If Me.cboFan.Text = FAN_TYPE_STRING(5) Or Me.cboFan.Text = FAN_TYPE_STRING(6) Then  '--다익, 무송
                        Me.RADIO(0).Checked = True
                    ElseIf Me.cboFan.Text = FAN_TYPE_STRING(3) Then  '---터보팬
                        Me.RADIO(1).Checked = True
                    ElseIf Me.cboFan.Text.Contains(FAN_TYPE_STRING(2)) Then  '---축류팬
                        Me.RADIO(1).Checked = True
                    End If
                ElseIf UCase(S12) = "C" Then
                    If Me.cboFan.Text.Contains(FAN_TYPE_STRING(2)) Then
                        Me.RADIO(2).Checked = True
                    End If
                End If


                S13 = mysheet.Cells(iRow, 13).Value
                If S13 <> "" Then Me.tbTemp.Text = S13

                S14 = mysheet.Cells(iRow, 14).Value
                ' Unlike most fields, the vane box is set on every row, so a blank cell clears it.
                If UCase(S14) = "Y" Then
                    Me.cbVane.Checked = True
                Else
                    Me.cbVane.Checked = False
                End If

                Me.tabPrj.SelectedIndex = 1
                Application.DoEvents()


                ' The search runs on the fields filled so far, and the model pick that follows
                ' depends on its results.
                MODEL_SEARCH(True)
                Application.DoEvents()


                ' When the pick fails, the remaining columns are not applied and the row is not
                ' saved or counted.
                If Not List_Select(S6) Then
                    GoTo NEXT_RECOED
                End If


                Application.DoEvents()

                S15 = mysheet.Cells(iRow, 15).Value

                If S15 <> "" Then
                    Me.cboMotorkw.Text = S15
                End If

                Application.DoEvents()

                S16 = mysheet.Cells(iRow, 16).Value

                If S16 <> "" Then
                    Dim strings() As String
                    ' "380/220" sets tbMotorV to 380 and tbMotorV2 to 220, while "380" alone
                    ' clears tbMotorV2; any parts after the second are ignored.
                    strings = S16.Split("/")   '-- ex:196/196  2 극의 처리  


                    Me.tbMotorV.Text = strings(0)
                    If strings.GetUpperBound(0) > 0 Then
                        Me.tbMotorV2.Text = strings(1)
                    Else
                        Me.tbMotorV2.Text = ""
                    End If

                End If

                S17 = mysheet.Cells(iRow, 17).Value
                ' A non-blank cycle also sets the efficiency to Normal; a blank cell sets Premium
                ' and leaves the cycle as it was.
                If S17 <> "" Then
                    Me.cboMotorCycle.Text = S17

                    Me.cboMotorE.Text = "Normal"
                Else
                    Me.cboMotorE.Text = "Premium"
                End If


                S18 = mysheet.Cells(iRow, 18).Value
                ' Only N, 3 and 4 are recognised; other values leave the motor type unchanged.
                If UCase(S18) = "N" Then
                    Me.cboMotorType3.Text = "None"
                ElseIf UCase(S18) = "3" Then
                    Me.cboMotorType3.Text = "Ex e Ⅱ T3"
                ElseIf UCase(S18) = "4" Then
                    Me.cboMotorType3.Text = "Ex d Ⅱ B T4"
                ElseIf UCase(S18) = "4" Then
                    Me.cboMotorType3.Text = "Ex d Ⅱ B T4"

                End If


                S19 = mysheet.Cells(iRow, 19).Value

                If S19 <> "" Then
                    Me.cboMotorProd.Text = S19
                End If

                Application.DoEvents()

                S20 = mysheet.Cells(iRow, 20).Value
                If UCase(S20) = "S" Then
                    Me.cboPartISO.Text = "Sole"
                ElseIf UCase(S20) = "C" Then
                    Me.cboPartISO.Text = "Common"

                End If


                S21 = mysheet.Cells(iRow, 21).Value
                ' The isolator is taken from the first letter of column U; a blank cell matches nothing.
                If Mid(UCase(S21), 1, 1) = "N" Then
                    Me.cboPartISO1.Text = "None"
                ElseIf Mid(UCase(S21), 1, 1) = "R" Then
                    Me.cboPartISO1.Text = "Rubber"
                ElseIf Mid(UCase(S21), 1, 1) = "S" Then
                    Me.cboPartISO1.Text = "Spring"
                ElseIf Mid(UCase(S21), 1, 1) = "H" Then
                    Me.cboPartISO1.Text = "Hanger"
                End If

                Application.DoEvents()

                '--MATL CASE				
                S22 = mysheet.Cells(iRow, 22).Value
                If S22 <> "" Then
                    Me.tbMatlCase.Text = S22
                End If

                S23 = mysheet.Cells(iRow, 23).Value
                If S23 <> "" Then
                    Me.tbMatlWheel.Text = S23
                End If

                S24 = mysheet.Cells(iRow, 24).Value
                If S24 <> "" Then
                    Me.tbMatlShaft.Text = S24
                End If


                S25 = mysheet.Cells(iRow, 25).Value
                If S25 <> "" Then
                    Me.tbMatlBoss.Text = S25
                End If


                S26 = mysheet.Cells(iRow, 26).Value
                If S26 <> "" Then
                    ' Line breaks inside an Excel cell are a bare line feed (Chr(10)), and they
                    ' are turned into vbNewLine so the text box shows separate lines.
                    S26 = S26.Replace(Chr(10), vbNewLine)
                    Me.tbRemark.Text = S26
                End If


                Application.DoEvents()

                ' Saves the project from the current state of the form, so every field must be
                ' filled before this call.
                SAVE_PROJECT()
                File_Cnt += 1

NEXT_RECOED:

            Next


NEXT_SHEET:

        Next
        'For 종료 


        MODEL_SEARCH_PROCESS = False

        ' Reports the number of records saved across all sheets.
        MsgBox(File_Cnt & "건이 저장 완료되었습니다.")
    End Sub


End Class
End Namespace
