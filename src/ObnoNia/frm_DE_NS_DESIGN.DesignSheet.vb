' Builds a fan design workbook for the current design number. It copies a template into a folder
' named after the first four characters of that number, then opens the copy in Excel, picks a
' sheet by fan type, fills it from _DESIGN_FAN_REC and saves it. The user is asked before a file
' is created or overwritten. If they decline to rewrite an existing file, that file is just
' opened. The print button runs the design calculation and shows any runtime error as a message
' box.
Namespace ObnoNia
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    Sub DOC_OPEN()
        Dim EXCEL_DOC As String

        ' Nothing is done when the grid is empty or no design number is entered. Because Or does
        ' not short-circuit, both tests always run.
        If DataGridView.RowCount <= 0 Or 설계서번호.Text = "" Then
            Exit Sub
        End If
        EXCEL_DOC = App_Path & "\DOC\DESIGN_FAN.XLS"

        Dim Check_FLAG As Boolean

        Check_FLAG = False

        ' The path is DOC\NS_DESIGN\<first four chars>\<number>.XLS, so the design number must be
        ' at least four characters or Substring throws. Both folder levels are created first so
        ' that CopyFile has a destination directory.
        FILE_NAME.Text = App_Path & "\DOC\NS_DESIGN\" & Me.설계서번호.Text.Substring(0, 4) & "\" & Me.설계서번호.Text & ".XLS"
        FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\NS_DESIGN")
        FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\NS_DESIGN\" & Me.설계서번호.Text.Substring(0, 4))

        If FileIO.FileSystem.GetFileInfo(FILE_NAME.Text).Exists Then
            If MsgBox("화일이 등록되어 있습니다." & vbCrLf & "다시 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                FileIO.FileSystem.CopyFile(EXCEL_DOC, FILE_NAME.Text, True)
                Check_FLAG = True
            Else
                ' The existing file is opened with its associated application and left unchanged.
                System.Diagnostics.Process.Start(FILE_NAME.Text)
                Exit Sub
            End If
        Else
            If MsgBox("화일이 등록되지 않았습니다" & vbCrLf & "작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                FileIO.FileSystem.CopyFile(EXCEL_DOC, FILE_NAME.Text, True)
                Check_FLAG = True
            End If
        End If

        If Check_FLAG = True Then

            ExcelApp = START_EXCELL()
            ExcelApp.visible = True

            ExcelApp.Workbooks.Open(FILE_NAME.Text)

            xlBook = ExcelApp.Workbooks
            mysheet = ExcelApp.ActiveSheet

            ' EXCELL_SHEET_EXIST is passed the sheet name for the fan type. ActiveSheet is then
            ' read again so that the writes below go to the sheet that is current after that call.
            If FAN_TYPE.Text = "일반 Type" Then
                Call EXCELL_SHEET_EXIST(ExcelApp, "설계계산서(일반)")
            Else
                Call EXCELL_SHEET_EXIST(ExcelApp, "설계계산서(N-ty)")
            End If
            xlBook = ExcelApp.Workbooks
            mysheet = ExcelApp.ActiveSheet

            Call EXCELL_CELL_EDIT("D7", _DESIGN_FAN_REC.D7, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D8", _DESIGN_FAN_REC.D8, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D9", _DESIGN_FAN_REC.D9, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D10", _DESIGN_FAN_REC.D10, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("C11", _DESIGN_FAN_REC.C11, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D11", _DESIGN_FAN_REC.D11, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("D12", _DESIGN_FAN_REC.D12, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("I15", _DESIGN_FAN_REC.I15, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("I16", _DESIGN_FAN_REC.I16, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("I30", _DESIGN_FAN_REC.I30, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("I36", _DESIGN_FAN_REC.I36, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("A38", _DESIGN_FAN_REC.A38, ExcelApp, mysheet)

            Call EXCELL_CELL_EDIT("B3", _DESIGN_FAN_REC.거래처, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("B4", _DESIGN_FAN_REC.현장명, ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("B5", _DESIGN_FAN_REC.장비번호, ExcelApp, mysheet)

            ' The creation date must be at least eight characters. For example, "12345678" is
            ' written as "1234.56.78".
            Call EXCELL_CELL_EDIT("G3", _DESIGN_FAN_REC.작성일자.Substring(0, 4) & "." & _DESIGN_FAN_REC.작성일자.Substring(4, 2) & "." & _DESIGN_FAN_REC.작성일자.Substring(6, 2), ExcelApp, mysheet)
            Call EXCELL_CELL_EDIT("G4", _DESIGN_FAN_REC.작성자, ExcelApp, mysheet)

            ExcelApp.ActiveWorkbook.Save()

        End If
        MsgBox("Fan 설계서를 작성하였습니다." & vbCrLf & "확인바랍니다.")

    End Sub
    Private Sub BT출력_Click(sender As Object, e As EventArgs) Handles BT출력.Click
        On Error GoTo ErrorHandler
        Call FAN_DESIGN_CALCULATION(True)
' This label is also reached after a normal return, where Err.Number is 0 and the handler exits
' without a message.
ErrorHandler:
        If Err.Number = 0 Then Exit Sub
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

End Class
End Namespace
