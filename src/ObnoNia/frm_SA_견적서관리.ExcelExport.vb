' Writes quote data into Excel in two ways, and both share the ExcelApp, xlBook and mysheet
' fields. The button handler builds a new workbook with a block of the search filters in use, a
' reference date, a header row and one row per grid row. EXCELL_OPEN opens the quote template
' file, fills the header cells of its cover sheet from the form's fields and saves it. Errors are
' reported only through its return value or a message box.
Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

    '엑셀 워크시트 변수

    Private Sub BT엑셀로_Click(sender As System.Object, e As System.EventArgs) Handles BT엑셀로.Click
        Dim Icol As Integer, Irow As Integer, NextRow As Integer
        Dim s As String
        Dim mtrow As Integer
        Dim i As Integer

        ' An empty grid returns before Excel is started, so no workbook is created.
        If DataGridView.RowCount <= 0 Then Exit Sub

        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        xlBook = ExcelApp.Workbooks.Add
        mysheet = xlBook.Worksheets(1)

        Irow = 0
        s = ""
        mysheet.Cells(2, 1).Value = "검색내용"

        ' Each non-empty filter adds one label and value row below row 2, and Irow counts these
        ' rows.
        If Cb거래처_검색.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "거래처"
            mysheet.Cells(2 + Irow, 2).Value = Cb거래처_검색.Text
        End If
        If TB견적서번호검색.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "견적서번호"
            mysheet.Cells(2 + Irow, 2).Value = TB견적서번호검색.Text
        End If
        If TB현장명검색.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "현장명"
            mysheet.Cells(2 + Irow, 2).Value = TB현장명검색.Text
        End If
        If Cb담당자검색.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "담당자"
            mysheet.Cells(2 + Irow, 2).Value = Cb담당자검색.Text
        End If
        If Cb고객담당자검색.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "고객담당자"
            mysheet.Cells(2 + Irow, 2).Value = Cb고객담당자검색.Text
        End If

        ' Only one 견적일 row is written: the full range, the start only, or the end only.
        If TB견적시작일.Text <> "" And TB견적종료일.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "견적일"
            mysheet.Cells(2 + Irow, 2).Value = TB견적시작일.Text & " ~ " & TB견적종료일.Text
        ElseIf TB견적시작일.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "견적일"
            mysheet.Cells(2 + Irow, 2).Value = TB견적시작일.Text & " ~ "
        ElseIf TB견적종료일.Text <> "" Then
            Irow = Irow + 1
            mysheet.Cells(2 + Irow, 1).Value = "견적일"
            mysheet.Cells(2 + Irow, 2).Value = " ~ " & TB견적종료일.Text
        End If
        ' For example, with two filters Irow is 2. The filters sit on rows 3 and 4, the reference
        ' date goes on row 5 (NextRow - 1), headers on row 6, and data starts on row 7.
        NextRow = Irow + 4

        mysheet.Cells(1, 1).Value = "견적서대장"
        mysheet.Cells(NextRow - 1, 1).Value = "기준일 : " & Today

        '자료내용중 바뀌거나 추가,삭제에 변동이 있는부분..
        '틀내용중 바뀌거나 추가,삭제에 변동이 있는부분..

        Dim MyFields() As String = {"견적서번호", "Revision", "거래처", "업종구분", "현장명", "COST_GROUP", "견적일", "견적금액", "네고금액", "수주여부", "담당자", "고객담당자"}
        Dim ExcelFields() As String = {"견적서번호", "Revision", "거래처", "업종구분", "현장명", "제품구분", "견적일", "견적금액", "네고금액", "수주여부", "담당자", "고객담당자"}
        For i = 0 To ExcelFields.GetUpperBound(0)
            mysheet.Cells(NextRow, i + 1).Value = ExcelFields(i)
        Next
        NextRow = NextRow + 1
        ' Grid rows are read from last to first, so the sheet lists them in reverse grid order.
        For Irow = (DataGridView.RowCount - 1) To 0 Step -1
            Icol = 1
            For i = 0 To MyFields.GetUpperBound(0)
                ' 업종구분 is not read from a grid column. It is worked out from the row's 거래처 value
                ' through 업종구분_SQL.
                If MyFields(i) = "업종구분" Then
                    mysheet.Cells(NextRow, Icol).Value = 업종구분_SQL(DataGridView.Item(DataGridView.Columns("거래처").Index, Irow).Value)
                    Icol = Icol + 1
                Else
                    mtrow = DataGridView.Columns.Item(MyFields(i)).Index
                    ' Null database values become blank cells.
                    If TypeOf (DataGridView.Item(mtrow, Irow).Value) Is System.DBNull Then
                        mysheet.Cells(NextRow, Icol).Value = ""
                    Else
                        ' 수주여부 is treated as a boolean: true writes 수주 and false leaves the cell
                        ' blank.
                        If MyFields(i) = "수주여부" Then
                            If DataGridView.Item(mtrow, Irow).Value Then
                                mysheet.Cells(NextRow, Icol).Value = "수주"
                            Else
                                mysheet.Cells(NextRow, Icol).Value = ""
                            End If
                        Else
                            ' Line breaks are removed so each value stays on a single line. CrLf
                            ' is replaced before the lone Cr and Lf.
                            s = DataGridView.Item(mtrow, Irow).Value
                            s = s.Replace(vbCrLf, "")
                            s = s.Replace(vbCr, "")
                            s = s.Replace(vbLf, "")
                            mysheet.Cells(NextRow, Icol).Value = s
                        End If
                    End If
                    Icol = Icol + 1
                End If
            Next
            NextRow = NextRow + 1
        Next
        mysheet.Cells.EntireColumn.AutoFit()
    End Sub

    ''' <summary>
    ''' Returns True on success. If an error occurs while selecting the 견적서갑지 sheet, it shows a
    ''' message and still returns True. Any other error returns False.
    ''' </summary>
    Public Function EXCELL_OPEN() As Boolean
        Dim No As String
        On Error GoTo e_Renamed
        No = ""
        EXCELL_OPEN = True

        '엑셀 관련 변수 초기화
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True

        'Open excel file
        ExcelApp.Workbooks.Open(OPEN견적서화일)
        xlBook = ExcelApp.Workbooks

        No = "1"
        ExcelApp.Sheets("견적서갑지").Select()

        No = "0"
        mysheet = ExcelApp.ActiveSheet
        mysheet.Cells(1, 1).Value = "견적번호 :" & TB견적서번호.Text & "(Rev." & TBRevision.Text & ")"
        ' Takes the first four, next two and next two characters of TB견적일 and joins them with
        ' slashes.
        mysheet.Cells(2, 1).Value = "작성일자 :" & Mid(TB견적일, 1, 4) & "/" & Mid(TB견적일, 5, 2) & "/" & Mid(TB견적일, 7, 2)
        mysheet.Cells(1, 13).Value = CB고객담당자.Text & " " & TB직급.Text
        mysheet.Cells(2, 13).Value = TBTEL.Text '전화번호 고정
        mysheet.Cells(3, 13).Value = _GS_DATA_Define.담당자_성명(CB담당자.Text) & " " & TB영업직급.Text
        mysheet.Cells(3, 1).Value = GET_거래처_지사명(Cb거래처.Text, CB고객담당자.Text) & " 귀중"

        ' The filled template is saved over the opened file.
        ExcelApp.ActiveWorkbook.Save()
' This point is reached both after the save and after an error. A zero Err.Number means the work
' finished without an error.
e_Renamed:
        If Err.Number <> 0 Then
            If No = "1" Then
                MsgBox("엑셀 시트중에 '견적서갑지'로 정확한 시트명이 없습니다." & vbCrLf & "문서는 열려있으니 HEAD TITLE을 정리 바랍니다.")
            Else
                EXCELL_OPEN = False
            End If
        End If
    End Function

End Class
End Namespace
