' Builds an Excel delivery statement from the order grid when the delivery-note button is clicked.
' The handler first marks which grid rows to print, based on the combo selection. It then looks up
' the ordering customer in CUST_T and, when a linked ERP number is found, overrides those details
' from _CUST_T_E. Next it copies a template workbook to a new, uniquely numbered file in the
' customer's folder. It writes the same header and item rows into both statement sheets and saves
' the workbook, leaving Excel open and visible.
Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kept at form level and late-bound as Object, so the Excel instance stays referenced after
    ''' the handler returns.
    ''' </summary>
    Dim ExcelApp As Object

    Private Sub BT_납품표_Click(sender As System.Object, e As System.EventArgs) Handles BT_납품표.Click
        On Error GoTo ERR_PROC
        Dim O_SQL As String
        Dim 그룹주문() As Integer

        ' Every row loop stops at RowCount - 2, so the grid's last row is never printed; with one
        ' row or fewer there is nothing to output.
        If Me.DataGridViewList.RowCount <= 1 Then Exit Sub

        If MsgBox("납품장(" & Me.CB_납품표선택.Text & ")을 출력하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        If NON_EXIST_ERP_CUST_CODE(Me.TB발주처.Text) = True Then
            Dim fSA거래처등록 As New frm_SA_ERP_거래처확인
            fSA거래처등록.거래처_명 = Me.TB발주처.Text
            fSA거래처등록.ShowDialog()
        End If

        Dim iRow As Integer
        Dim i As Integer


        ' One flag per printable row: 1 means the row is written to the sheets and 0 means it is
        ' skipped.
        ReDim 그룹주문(Me.DataGridViewList.RowCount - 2)
        Dim V_ALL As Boolean = False
        ' Index 0 marks every row. Index 1 marks rows whose 장비번호 matches today's date. Any other
        ' index marks rows whose first cell is selected. V_ALL becomes True only if at least one
        ' row gets marked.
        If Me.CB_납품표선택.SelectedIndex = 0 Then
            For i = 0 To 그룹주문.GetUpperBound(0)
                그룹주문(i) = 1
            Next
            V_ALL = True
        ElseIf Me.CB_납품표선택.SelectedIndex = 1 Then
            ' Builds a six-character yymmdd string with each part zero-padded, to compare against
            ' the 장비번호 cell text.
            Dim M_Today As String = Format((Today.Year Mod 100), "00") & Format(Today.Month, "00") & Format(Today.Day, "00")
            For i = 0 To Me.DataGridViewList.RowCount - 2
                그룹주문(i) = 0
                If TypeOf (Me.DataGridViewList.Item(Me.DataGridViewList.Columns("장비번호").Index, i).Value()) Is DBNull Then
                Else
                    If M_Today = Me.DataGridViewList.Item(Me.DataGridViewList.Columns("장비번호").Index, i).Value() Then
                        그룹주문(i) = 1
                        V_ALL = True
                    End If
                End If
            Next
        Else
            For i = 0 To Me.DataGridViewList.RowCount - 2
                If Me.DataGridViewList.Item(0, i).Selected = True Then
                    그룹주문(i) = 1
                    V_ALL = True
                Else
                    그룹주문(i) = 0
                End If
            Next
        End If
        If V_ALL = False Then
            MsgBox("작성할 내용이 없습니다.")
            Exit Sub
        End If

        O_SQL = "SELECT 거래처명, 사업자등록번호, 대표자, 주소, 업태, 종목, ERP_NO FROM [CUST_T] " + _
            " WHERE 거래처명 = ?"
        Dim Ocmd As New OleDb.OleDbCommand(O_SQL, PROJECT_CNN)
        Ocmd.Parameters.AddWithValue("@거래처명", Me.TB발주처.Text)
        Dim Ords As OleDb.OleDbDataReader = Ocmd.ExecuteReader
        Dim 사업자등록번호 As String = "", 대표자 As String = "", V_거래처명 As String = ""
        Dim 주소 As String = "", 업태 As String = "", 종목 As String = ""
        Dim 품번 As String = "", 품명 As String = "", 규격 As String = "", ERP_NO As String = ""
        ' Only the first matching customer row is read; if none matches, every field stays an
        ' empty string.
        If Ords.Read = True Then
            V_거래처명 = IIf(TypeOf (Ords.Item("거래처명")) Is DBNull, "", Ords.Item("거래처명"))
            사업자등록번호 = IIf(TypeOf (Ords.Item("사업자등록번호")) Is DBNull, "", Ords.Item("사업자등록번호"))
            대표자 = IIf(TypeOf (Ords.Item("대표자")) Is DBNull, "", Ords.Item("대표자"))
            주소 = IIf(TypeOf (Ords.Item("주소")) Is DBNull, "", Ords.Item("주소"))
            업태 = IIf(TypeOf (Ords.Item("업태")) Is DBNull, "", Ords.Item("업태"))
            종목 = IIf(TypeOf (Ords.Item("종목")) Is DBNull, "", Ords.Item("종목"))
            ERP_NO = IIf(TypeOf (Ords.Item("ERP_NO")) Is DBNull, "", Ords.Item("ERP_NO"))
        End If
        Ords.Close()
        ' When the ERP lookup finds a row, it overwrites the CUST_T values; when it finds nothing,
        ' the CUST_T values are kept.
        If ERP_NO <> "" Then
            O_SQL = "SELECT 거래처명, 사업자등록번호, 대표자, 주소, 업태, 종목 FROM [_CUST_T_E]" + _
                " WHERE CUST_CODE = ? "
            Ocmd = New OleDb.OleDbCommand(O_SQL, PROJECT_CNN)
            Ocmd.Parameters.AddWithValue("@CUST_CODE", ERP_NO)
            Ords = Ocmd.ExecuteReader
            If Ords.Read = True Then
                V_거래처명 = IIf(TypeOf (Ords.Item("거래처명")) Is DBNull, "", Ords.Item("거래처명"))
                사업자등록번호 = IIf(TypeOf (Ords.Item("사업자등록번호")) Is DBNull, "", Ords.Item("사업자등록번호"))
                대표자 = IIf(TypeOf (Ords.Item("대표자")) Is DBNull, "", Ords.Item("대표자"))
                주소 = IIf(TypeOf (Ords.Item("주소")) Is DBNull, "", Ords.Item("주소"))
                업태 = IIf(TypeOf (Ords.Item("업태")) Is DBNull, "", Ords.Item("업태"))
                종목 = IIf(TypeOf (Ords.Item("종목")) Is DBNull, "", Ords.Item("종목"))
            End If
            Ords.Close()
        End If
        사업자등록번호 = 사업자등록번호.Replace("-", "")
        사업자등록번호 = 사업자등록번호.Replace(" ", "")
        ' Once dashes and spaces are removed, 13 or more characters are shown as 6-7 and 10 to 12
        ' as 3-2-5. For example, 1234567890 becomes 123-45-67890. Anything shorter is left
        ' unchanged, and characters past the used length are dropped.
        If 사업자등록번호.Length >= 13 Then
            사업자등록번호 = 사업자등록번호.Substring(0, 6) & "-" & 사업자등록번호.Substring(6, 7)
        ElseIf 사업자등록번호.Length >= 10 Then
            사업자등록번호 = 사업자등록번호.Substring(0, 3) & "-" & 사업자등록번호.Substring(3, 2) & "-" & 사업자등록번호.Substring(5, 5)
        End If

        ' Starting file number: two-digit year × 100000, plus month × 1000, plus day × 10, plus a
        ' final sequence digit that starts at 1.
        Dim V_RNO As Integer = ((Now.Year Mod 100) * 100000) + (Now.Month * 1000) + (Now.Day * 10) + 1

        ' Increments the number until no file with that name exists in the customer's folder.
        Do
            TB_납품장폴더 = Me.TB발주처.Text
            TB_납품장화일 = TB_납품장폴더 & "\" & V_RNO & ".XLS"
            OPEN_납품장화일 = App_Path & "\DOC\납품장\" & TB_납품장화일
            If Not FileIO.FileSystem.GetFileInfo(OPEN_납품장화일).Exists Then Exit Do
            V_RNO = V_RNO + 1
        Loop
        ' CreateDirectory does not fail when a folder already exists, so these calls can run every
        ' time.
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC")
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\납품장")
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\납품장\" & TB_납품장폴더)
        ' Copies the template workbook to the new file name, overwriting if a file of that name is
        ' present.
        FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\거래명세표.xls", OPEN_납품장화일, True)
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(OPEN_납품장화일)

        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        '거래명세서(공급받는자), 거래명세서(공급자) 두 건을 작성한다.
        For i = 0 To 1
            ' Both sheet names must exist in the template; a missing sheet raises an error that
            ' jumps to ERR_PROC.
            If i = 0 Then
                ExcelApp.Sheets("거래명세서(공급받는자)").Select()
            Else
                ExcelApp.Sheets("거래명세서(공급자)").Select()
            End If
            mysheet = ExcelApp.ActiveSheet
            V_RNO = ((Now.Year Mod 100) * 10000) + (Now.Month * 100) + (Now.Day)
            mysheet.Cells(1, 9).Value = Me.TB주문서번호.Text
            mysheet.Cells(1, 11).Value = Now.Year & "/" & Now.Month & "/" & Now.Day
            mysheet.Cells(2, 3).Value = 사업자등록번호
            mysheet.Cells(3, 3).Value = Me.TB발주처.Text
            mysheet.Cells(3, 5).Value = 대표자
            mysheet.Cells(4, 3).Value = 주소
            mysheet.Cells(5, 3).Value = 업태
            mysheet.Cells(5, 5).Value = 종목

            mysheet.Cells(6, 2).Value = Me.TB현장명.Text
            mysheet.Cells(6, 7).Value = Me.TB납품장소.Text
            mysheet.Cells(7, 2).Value = Me.TB인수자.Text & "(인)"
            mysheet.Cells(7, 4).Value = Me.TBTEL1.Text
            Dim V_Row As Integer = 0
            Dim Pages As Integer = 0


            ' Each sheet gets the same rows. A row is skipped if it is unmarked, if its 주문취소 cell
            ' is true, or if its NO value is zero or negative.
            For iRow = 0 To Me.DataGridViewList.RowCount - 2
                If 그룹주문(iRow) = 0 Then Continue For

                If Me.DataGridViewList.Item(Me.DataGridViewList.Columns("주문취소").Index, iRow).Value() Then Continue For
                If Val(Me.DataGridViewList.Item(Me.DataGridViewList.Columns("NO").Index, iRow).Value) <= 0 Then Continue For

                ' Items start at sheet row 9, with 27 items per page and a page stride of 29 rows.
                ' For example, the 28th item has V_Row 0 and Pages 1, so it lands on row 38.
                Dim V_row_Temp As Integer = V_Row + 9 + Pages * 29
                mysheet.Cells(V_row_Temp, 1).Value = Me.DataGridViewList.Item(Me.DataGridViewList.Columns("장비번호").Index, iRow).Value()
                GET_품명_규격_(iRow, 품번, 품명, 규격)
                mysheet.Cells(V_row_Temp, 2).Value = 품번
                mysheet.Cells(V_row_Temp, 3).Value = 품명
                mysheet.Cells(V_row_Temp, 5).Value = 규격
                mysheet.Cells(V_row_Temp, 6).Value = Me.DataGridViewList.Item(Me.DataGridViewList.Columns("수량").Index, iRow).Value()
                mysheet.Cells(V_row_Temp, 10).Value = Me.DataGridViewList.Item(Me.DataGridViewList.Columns("비고").Index, iRow).Value()
                V_Row = V_Row + 1

                If V_Row >= 27 Then
                    Pages = Pages + 1
                    V_Row = 0
                End If
            Next
        Next
        ' Reselects the recipient sheet before saving, so that sheet is the active one in the
        ' saved workbook.
        ExcelApp.Sheets("거래명세서(공급받는자)").Select()
        ExcelApp.ActiveWorkbook.Save()
' Reached both by normal fall-through and by any error; the Err.Number check shows the message
' only when an error occurred.
ERR_PROC:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & Chr(13) & Chr(10) & _
                   "[에러내용]:[" & Err.Description & "]", MsgBoxStyle.OkOnly, "납품표_작성")
        End If
    End Sub

End Class
End Namespace
