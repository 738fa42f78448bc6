Namespace ObnoNia
Partial Module _J_DATA_DEFINE
    ''' <summary>
    ''' Filled by _E_MESSAGE_TYPE_REC_INIT with one element per row of _E_MESSAGE_TYPE_T, in
    ''' ascending MESSAGE_TYPE order.
    ''' </summary>
    Public _E_MESSAGE_TYPE_REC() As _E_MESSAGE_TYPE_T_DEFINE

    ''' <summary>
    ''' Copies the first grid, and optionally a second grid below it, into a new visible Excel
    ''' workbook and saves it under DOC\엑셀출력. The file name is built from the current date, the hour
    ''' and minute, and TITLE with its spaces removed. For example, TITLE "Order List" at 09:05
    ''' gives a name ending in "_0905_OrderList.xls". Nothing happens when the first grid has no
    ''' rows.
    ''' </summary>
    Public Sub 엑셀출력_GRID(ByVal TITLE As String, ByVal DataGridView As DataGridView, Optional ByVal DataGridViewList As DataGridView = Nothing)
        On Error GoTo PROC_ERR
        Dim Sheet1 As Object
        Dim TotRow As Integer
        Dim xlApp As Object
        Dim xlBook As Object
        Dim FileName As String
        Dim I As Integer
        Dim J As Integer


        If DataGridView.RowCount > 0 Then
            On Error GoTo PROC_ERR

            '파일명설정
            FileName = _GS_DATA_Define.App_Path & "\DOC\엑셀출력\" & Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & Format(Now.Minute, "00") & "_" & TITLE.Replace(" ", "") & ".xls"


            ' CreateDirectory also succeeds when the folder already exists, so repeated exports
            ' reuse it.
            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\엑셀출력")
            xlApp = CreateObject("Excel.Application")

            With xlApp
                'UPGRADE_WARNING: Couldn't resolve default property of object xlApp.visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                .visible = True
                'UPGRADE_WARNING: Couldn't resolve default property of object xlApp.Workbooks. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                xlBook = .Workbooks.add
            End With
            'UPGRADE_WARNING: Couldn't resolve default property of object xlBook.Worksheets. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Sheet1 = xlBook.Worksheets(1)
            ' Row 2 holds the title, row 4 the headers and row 5 onward the data, so rows 1 and 3
            ' stay empty.
            TotRow = 2
            'UPGRADE_WARNING: Couldn't resolve default property of object xlApp.Range. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            xlApp.Range("A2:" & _GS_DATA_Define.ALPHABET(DataGridView.Columns.Count + 1) & "2").Select
            ' These With blocks act on whatever the Range call just above selected, so that Select
            ' must stay first. It covers row 2 from column A to the column ALPHABET returns for
            ' the grid's column count plus one. That matches the "No." column plus one column per
            ' grid column.
            With xlApp.Selection
                .HorizontalAlignment = xlCenter
                .VerticalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = -5002
                .MergeCells = False
            End With
            'UPGRADE_WARNING: Couldn't resolve default property of object xlApp.Selection. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            xlApp.Selection.merge()
            With xlApp.Selection
                .HorizontalAlignment = xlLeft
                .VerticalAlignment = xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = -5002
                .MergeCells = True
            End With
            ' This block runs after the one above, so its vertical alignment is the one left on
            ' the title cells.
            With xlApp.Selection
                .HorizontalAlignment = xlLeft
                .VerticalAlignment = -4160
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = -5002
                .MergeCells = True
            End With
            ' The font applies to the merged title range, which is the current selection.
            With xlApp.Selection.Font
                .Name = "굴림"
                .Size = 22
                .Strikethrough = False
                .Superscript = False
                .Subscript = False
                .OutlineFont = False
                .Shadow = False
                .Underline = xlUnderlineStyleNone
                .ThemeColor = 2
                .TintAndShade = 0
                .ThemeFont = 0
            End With

            '필드명
            With Sheet1
                ' The title goes into A2, the top-left cell of the merged range, which is the cell
                ' a merge displays.
                .Cells(TotRow, 1).Value = TITLE
                TotRow = 4
                .Cells(TotRow, 1).Value = "No."
                For J = 0 To DataGridView.Columns.Count - 1
                    ' Headers come from each column's Name. Grid column J lands in sheet column
                    ' J+2 because column 1 holds "No.".
                    .Cells(TotRow, J + 2).Value = DataGridView.Columns(J).Name
                Next J

                '자료이전
                TotRow = 5
                For I = 0 To DataGridView.RowCount - 1
                    .Cells(TotRow, 1).Value = I + 1
                    For J = 0 To DataGridView.Columns.Count - 1
                        ' DBNull values are written as an empty string. Every other value is
                        ' handed to Excel as it is.
                        .Cells(TotRow, J + 2).Value = IIf(TypeOf (DataGridView(J, I).Value) Is System.DBNull, "", DataGridView(J, I).Value)
                    Next J

                    ' After the loop TotRow is the first row below the data. With 10 rows it ends
                    ' at 15.
                    TotRow = TotRow + 1
                Next I
            End With

            ' The second grid is placed two rows below the first grid's data. After 10 rows, its
            ' headers go on row 17 and its data starts on row 19, with no "No." header in column
            ' A.
            If DataGridViewList Is Nothing = False Then
                TotRow = TotRow + 2
                With Sheet1
                    '필드명
                    For J = 0 To DataGridViewList.Columns.Count - 1
                        .Cells(TotRow, J + 2).Value = DataGridViewList.Columns(J).Name
                    Next J

                    '자료이전
                    TotRow = TotRow + 2
                    For I = 0 To DataGridViewList.RowCount - 1

                        .Cells(TotRow, 1).Value = I + 1
                        For J = 0 To DataGridViewList.Columns.Count - 1
                            .Cells(TotRow, J + 2).Value = IIf(TypeOf (DataGridViewList(J, I).Value) Is System.DBNull, "", DataGridViewList(J, I).Value)
                        Next J
                        TotRow = TotRow + 1
                    Next I
                End With
            End If


            'UPGRADE_WARNING: Couldn't resolve default property of object Sheet1.Cells.EntireColumn. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Sheet1.cells.entirecolumn.autofit()
            'UPGRADE_WARNING: Couldn't resolve default property of object xlBook.SaveAs. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            xlBook.SaveAs(FileName:=FileName, FileFormat:=IIf(Val(xlApp.Version) >= 12, 56, -4143))

            ' Reached only when nothing failed. Control then falls through into PROC_ERR, where
            ' Err.Number is 0.
            MsgBox(TITLE & " 출력이 완료되었습니다." & vbCrLf & "확인 바랍니다")


PROC_ERR:

            ' A nonzero Err.Number means some step raised and jumped here. The normal path takes
            ' the Else branch and only makes Excel visible. The workbook is left open in both
            ' cases.
            If Err.Number Then
                MsgBox(TITLE & " 출력 오류 발생." & vbCrLf & "엑셀을 확인 바랍니다.", MsgBoxStyle.OkOnly, "엑셀오류")
            Else
                'UPGRADE_WARNING: Couldn't resolve default property of object xlApp.visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                xlApp.visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the message types in two queries on the same connection: a count to size the array,
    ''' then the rows themselves, ordered by MESSAGE_TYPE.
    ''' </summary>
    Public Sub _E_MESSAGE_TYPE_REC_INIT()
        Dim cmd_temp As OleDb.OleDbCommand
        Dim Temp_DbDataReader As OleDb.OleDbDataReader
        Dim I As Integer

        ' Empty, not Nothing, where no types are loaded: a message then finds no type and sends no notice.
        ReDim _E_MESSAGE_TYPE_REC(-1)
        ' Only when AlvaVanUser is True are the rows read. Otherwise the array stays empty.
        If GS_금성외부만적용.AlvaVanUser = True Then
            cmd_temp = New OleDb.OleDbCommand("SELECT count(*) as CNT FROM _E_MESSAGE_TYPE_T", GS_금성외부만적용.CNN)
            Temp_DbDataReader = cmd_temp.ExecuteReader
            If Temp_DbDataReader.Read Then
                ' A count of 3 gives ReDim(2), so indexes run 0 to 2. A count of 0 gives
                ' ReDim(-1), an empty array.
                ReDim _E_MESSAGE_TYPE_REC(Val(Temp_DbDataReader("CNT") - 1))
            End If
            Temp_DbDataReader.Close()

            cmd_temp = New OleDb.OleDbCommand("SELECT * FROM _E_MESSAGE_TYPE_T order by MESSAGE_TYPE", GS_금성외부만적용.CNN)
            Temp_DbDataReader = cmd_temp.ExecuteReader
            I = 0
            Do While Temp_DbDataReader.Read
                ' A null MESSAGE_TYPE becomes "0" and a null MESSAGE_NAME becomes "".
                _E_MESSAGE_TYPE_REC(I).MESSAGE_TYPE = IIf(TypeOf (Temp_DbDataReader("MESSAGE_TYPE")) Is System.DBNull, "0", Temp_DbDataReader("MESSAGE_TYPE"))
                _E_MESSAGE_TYPE_REC(I).MESSAGE_NAME = IIf(TypeOf (Temp_DbDataReader("MESSAGE_NAME")) Is System.DBNull, "", Temp_DbDataReader("MESSAGE_NAME"))
                I = I + 1
            Loop
            Temp_DbDataReader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills _GS_DATA_Define._푸리_REC from __구매_풀리_T sorted by 길이. It uses the same count-then-read
    ''' steps as _E_MESSAGE_TYPE_REC_INIT but has no flag check, so it always queries the
    ''' connection.
    ''' </summary>
    Public Sub 푸리_INIT()
        Dim cmd_temp As OleDb.OleDbCommand
        Dim Temp_DbDataReader As OleDb.OleDbDataReader

        Dim I As Integer

        cmd_temp = New OleDb.OleDbCommand("SELECT count(*) as CNT FROM __구매_풀리_T", GS_금성외부만적용.CNN)
        Temp_DbDataReader = cmd_temp.ExecuteReader
        If Temp_DbDataReader.Read Then
            ' When the count query returns no row, the array keeps whatever size it had before
            ' this call.
            ReDim _GS_DATA_Define._푸리_REC(Val(Temp_DbDataReader("CNT") - 1))
        End If
        Temp_DbDataReader.Close()


        cmd_temp = New OleDb.OleDbCommand("SELECT * FROM __구매_풀리_T order by 길이", GS_금성외부만적용.CNN)
        Temp_DbDataReader = cmd_temp.ExecuteReader
        I = 0
        Do While Temp_DbDataReader.Read
            ' A null 길이 becomes "0" and a null 풀리 becomes "".
            _GS_DATA_Define._푸리_REC(I).길이 = IIf(TypeOf (Temp_DbDataReader("길이")) Is System.DBNull, "0", Temp_DbDataReader("길이"))
            _GS_DATA_Define._푸리_REC(I).풀리 = IIf(TypeOf (Temp_DbDataReader("풀리")) Is System.DBNull, "", Temp_DbDataReader("풀리"))
            I = I + 1
        Loop
        Temp_DbDataReader.Close()

    End Sub
End Module
End Namespace
