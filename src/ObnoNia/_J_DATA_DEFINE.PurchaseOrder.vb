' Fills the purchase-order Excel template with grid rows and the supplier contact's phone and fax,
' saves it, then copies it to a revision-named file. The function returns an empty string on
' success or an error message. First, the contact is looked up in the database. Next, a fresh
' working workbook is copied from the template and opened. The header and item rows are written to
' one of two sheets, chosen by item type. After saving, the result is copied to the revision file.
Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    Public Function EXCELL_발주서_출력(DataGridView As DataGridView, ByVal 납기일자 As String, ByVal 발주번호 As String, ByVal REVISION As String, ByVal 발주품목 As String, ByVal 거래처 As String, ByVal 담당자 As String, ByVal 특기사항 As String) As String
        ' Any runtime error jumps to L0, skipping all later steps; Result then decides which
        ' message is returned.
        On Error GoTo L0
        Dim oleReader As System.Data.OleDb.OleDbDataReader
        Dim Xls As Object = Nothing
        Dim Result As String = ""
        Dim J As Integer
        Dim NJ As Integer

        Dim XlsFileName As String = 발주서_FILE_(발주번호, REVISION)
        ' The working copy is always the file named without a revision; the revision-named file is
        ' produced only by copying it at the end.
        Dim GoodWorkFileName As String = 발주서_FILE_(발주번호, "")


        ' 엑셀 셋팅
        Dim sql As String

        ' If several rows match, the last row's values win; no match leaves phone and fax blank.
        sql = "SELECT * FROM [__구매_거래처_담당자_T] WHERE 거래처 = ? AND 담당자 = ?"
        Dim adoCommand = New System.Data.OleDb.OleDbCommand(sql, PROJECT_CNN)
        adoCommand.Parameters.AddWithValue("@거래처", If(거래처, ""))
        adoCommand.Parameters.AddWithValue("@담당자", If(담당자, ""))
        oleReader = adoCommand.ExecuteReader
        Dim 전화번호 As String = ""
        Dim 팩스번호 As String = ""
        Dim 핸드폰 As String = ""
        Do While oleReader.Read
            전화번호 = IIf(TypeOf oleReader("전화번호") Is DBNull = True, "", oleReader("전화번호"))
            팩스번호 = IIf(TypeOf oleReader("팩스번호") Is DBNull = True, "", oleReader("팩스번호"))
            핸드폰 = IIf(TypeOf oleReader("핸드폰") Is DBNull = True, "", oleReader("핸드폰"))
        Loop

        oleReader.Close()

        Xls = START_EXCELL()
        Xls.visible = True

        '파일이 있으면 삭제한다.
        If FileIO.FileSystem.GetFileInfo(GoodWorkFileName).Exists Then
            FileIO.FileSystem.DeleteFile(GoodWorkFileName)
        End If

        ' The old working file is deleted and the template is copied over it, so each run starts
        ' from an unfilled workbook.
        FileIO.FileSystem.CopyFile(_GS_DATA_Define.App_Path & "\DOC\발주서.xls", GoodWorkFileName, True)
        Xls.Workbooks.Open(GoodWorkFileName, System.Reflection.Missing.Value)

        Dim xlBooks = Xls.Workbooks

        ' "모타" selects the motor sheet. That layout puts the contact block in column 8 instead of
        ' 7, and its item rows carry different columns.
        If 발주품목 = "모타" Then
            Xls.Sheets("모터발주서").Select()
        Else
            Xls.Sheets("발주서").Select()
        End If


        Dim CurrSheet = Xls.ActiveSheet

        CurrSheet.Cells(1, 1).Value = "발주번호 : " & 발주번호 & IIf(REVISION = "", "", " - " & REVISION)
        CurrSheet.Cells(5, 4).Value = 특기사항

        If 발주품목 = "모타" Then
            CurrSheet.Cells(2, 8).Value = "업체명: " & 거래처
            CurrSheet.Cells(3, 8).Value = "담당자: " & 담당자
            CurrSheet.Cells(4, 8).Value = "TEL ☎: " & 전화번호
            CurrSheet.Cells(5, 8).Value = "FAX ☎: " & 팩스번호
        Else
            CurrSheet.Cells(2, 7).Value = "업체명: " & 거래처
            CurrSheet.Cells(3, 7).Value = "담당자: " & 담당자
            CurrSheet.Cells(4, 7).Value = "TEL ☎: " & 전화번호
            CurrSheet.Cells(5, 7).Value = "FAX ☎: " & 팩스번호
        End If


        CurrSheet.Cells(7, 1).Value = "주문일자 : " & Now.Year & "." & Format(Now.Month, "00") & "." & Format(Now.Day, "00")
        If 납기일자 <> "" Then
            ' 납기일자 is sliced by position, characters 1–4, 5–6 and 7–8, so it must be an
            ' eight-digit year-month-day string.
            CurrSheet.Cells(8, 1).Value = "납기일자 : " & Mid(납기일자, 1, 4) & "." & Mid(납기일자, 5, 2) & "." & Mid(납기일자, 7, 2)
        End If

        NJ = 12 + 1
        ' Item J goes to sheet row 13 + J, so item 0 lands on row 13. The loop stops one row short
        ' of RowCount, leaving the grid's last row out.
        For J = 0 To DataGridView.RowCount - 2
            NJ = 13 + J

            CurrSheet.Cells(NJ, 1).Value = J + 1
            CurrSheet.Cells(NJ, 2).Value = GRID_DATA_STR(DataGridView, "주문서번호", J)
            CurrSheet.Cells(NJ, 3).Value = GRID_DATA_STR(DataGridView, "품명", J)
            If 발주품목 = "모타" Then
                CurrSheet.Cells(NJ, 4).Value = GRID_DATA_STR(DataGridView, "규격", J)
                CurrSheet.Cells(NJ, 5).Value = GRID_DATA_STR(DataGridView, "수량", J)
                CurrSheet.Cells(NJ, 6).Value = GRID_DATA_STR(DataGridView, "방향", J)
                CurrSheet.Cells(NJ, 7).Value = GRID_DATA_STR(DataGridView, "납품처", J)
                CurrSheet.Cells(NJ, 8).Value = GRID_DATA_STR(DataGridView, "비고", J)
                ' Per-row due dates are written to column 10 only when no order-wide due date was
                ' given.
                If 납기일자 = "" Then
                    Dim 납기 As String = GRID_DATA_STR(DataGridView, "납기일자", J)
                    CurrSheet.Cells(NJ, 10).Value = Mid(납기, 1, 4) & "/" & Mid(납기, 5, 2) & "/" & Mid(납기, 7, 2)
                End If
            Else

                CurrSheet.Cells(NJ, 4).Value = GRID_DATA_STR(DataGridView, "규격", J)
                CurrSheet.Cells(NJ, 5).Value = GRID_DATA_STR(DataGridView, "수량", J)
                If Val(GRID_DATA_STR(DataGridView, "단가", J)) > 0 Then
                    CurrSheet.Cells(NJ, 6).Value = GRID_DATA_STR(DataGridView, "단가", J)
                End If
                ' Val returns Double and the product is rounded into a Long, e.g. 3 × 1500 =
                ' 4500. A blank quantity or price gives 0 and leaves the cell empty.
                Dim AmountSum As Long = Val(GRID_DATA_STR(DataGridView, "수량", J)) * Val(GRID_DATA_STR(DataGridView, "단가", J))
                If AmountSum > 0 Then
                    CurrSheet.Cells(NJ, 7).Value = AmountSum
                End If
                CurrSheet.Cells(NJ, 8).Value = GRID_DATA_STR(DataGridView, "비고", J)
            End If
        Next J

        Xls.ActiveWorkbook.Save()

        ' Result holds the error text during each copy. If the copy fails, for example because the
        ' target is open in Excel, L0 returns that text; otherwise Result is cleared.
        If XlsFileName <> GoodWorkFileName Then
            Result = "엑셀화일" & XlsFileName & " 오류 ( 열려있는지 확인하세요)"
            FileIO.FileSystem.CopyFile(GoodWorkFileName, XlsFileName, True)
            Result = ""
        ElseIf Val(REVISION) = 0 Then
            XlsFileName = 발주서_FILE_(발주번호, "00")
            Result = "엑셀화일" & XlsFileName & " 오류 ( 열려있는지 확인하세요)"
            FileIO.FileSystem.CopyFile(GoodWorkFileName, XlsFileName, True)
            Result = ""
        End If

L0:
        ' The generic message is used only when an error occurred and no specific message was
        ' already set.
        If Err.Number <> 0 AndAlso Result = "" Then

            Result = "엑셀작성오류" & vbCrLf & "확인 바랍니다."
        End If
        EXCELL_발주서_출력 = Result
    End Function


End Module
End Namespace
