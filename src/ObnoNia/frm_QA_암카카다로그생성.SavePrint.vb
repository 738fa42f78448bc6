Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles
Imports SkylList.DataGridView


Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the catalog fields on the form to AMCA_카다로그_T, either as an INSERT under a newly
    ''' fetched catalog number or as an UPDATE of the row whose CAT_NO matches TB_CAT_NO, then
    ''' redisplays the record. MSGBOX_VIEW only controls the success message.
    ''' </summary>
    Public Sub SAVE_CATALOG_DATA(Optional ByVal INSERT As Boolean = False, Optional MSGBOX_VIEW As Boolean = True)
        ' Any error jumps to ERR_SUB, which shows its number and description; the success message
        ' and the redisplay are then skipped.
        On Error GoTo ERR_SUB

        Dim CMD As OleDbCommand
        Dim SQL부분 As String = ""
        If INSERT = True Then
            ' The new number is put in the text box before any value is read, so the CAT_NO column
            ' gets it and DATA_DISP can find the new row by it afterwards.
            TB_CAT_NO.Text = GET_AMCA_CATALOG_NO()

            Dim SQL As String = "INSERT INTO AMCA_카다로그_T (  "

            ' Each call gets both the statement head SQL and the second part SQL부분, which are
            ' joined into one statement after the last column. Only the final call passes True.
            Call INSERT_MAKE(SQL, SQL부분, "CAT_NO", TB_CAT_NO.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "FANTYPE", TB_FANTYPE.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "FEG", TB_FEG.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "FANMODEL", TB_FANMODEL.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "FANSIZE", TB_FANSIZE.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "FANSERIES", TB_FANSERIES.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "VERSION", TB_VERSION.Text, False)

            ' AMCA_CURVE stores the TB_AMCA_NO entry at the combo's selected index rather than the
            ' combo text, so the combo items must keep the same order as TB_AMCA_NO. AMCA_DBA
            ' works the same way.
            Call INSERT_MAKE(SQL, SQL부분, "AMCA_CURVE", TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), False)
            Call INSERT_MAKE(SQL, SQL부분, "성능자료", TB_성능자료.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "AMCA_DBA", TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), False)
            Call INSERT_MAKE(SQL, SQL부분, "소음자료", TB_소음자료.Text, False)

            Call INSERT_MAKE(SQL, SQL부분, "SOUND_DIST", TB_SOUND_DIST.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "WHEEL_DIA", TB_WHEEL_DIA.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "TIP_SPEED", TB_TIP_SPEED.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "DIM_OUT_X", TB_DIM_OUT_X.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "DIM_OUT_Y", TB_DIM_OUT_Y.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "DIM_OUT_AREA", TB_DIM_OUT_AREA.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "CLASS1", TB_CLASS1.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "CLASS2", TB_CLASS2.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "CLASS1_CONST", TB_CLASS1_CONST.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "CLASS2_CONST", TB_CLASS2_CONST.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "LIST_CMM", TB_LIST_CMM.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "LIST_MMAQ", TB_LIST_MMAQ.Text, False)

            Call INSERT_MAKE(SQL, SQL부분, "MMAQ_DIFF", TB_MMAQ_DIFF.Text, False)

            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_START", TB_G_CMM_START.Text, False) '풍량
            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_USE_START", TB_G_CMM_USE_START.Text, False) '사용풍량시작
            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_USE_END", TB_G_CMM_USE_END.Text, False) '사용풍량끝

            Call INSERT_MAKE(SQL, SQL부분, "G_DBA_START", TB_G_DBA_START.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_DBA_END", TB_G_DBA_END.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_DBA_STEP", TB_G_DBA_STEP.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "풍량시작_CMS", TB_풍량시작_CMS.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "풍량종료_CMS", TB_풍량종료_CMS.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "풍량시작_PT", TB_풍량시작_PT.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "풍량종료_PT", TB_풍량종료_PT.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_LIST_RPM", TB_G_LIST_RPM.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_S", TB_G_CMM_S.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_E", TB_G_CMM_E.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_CMM_Q", TB_G_CMM_Q.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_MMAQ_S", TB_G_MMAQ_S.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_MMAQ_E", TB_G_MMAQ_E.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_MMAQ_Q", TB_G_MMAQ_Q.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_KW_S", TB_G_KW_S.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_KW_E", TB_G_KW_E.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_KW_Q", TB_G_KW_Q.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "G_LIST_EFF", TB_G_LIST_EFF.Text, False)

            Call INSERT_MAKE(SQL, SQL부분, "MIN_CMM", TB_MIN_CMM.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MAX_CMM", TB_MAX_CMM.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MIN_MMAQ", TB_MIN_MMAQ.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MAX_MMAQ", TB_MAX_MMAQ.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MIN_KW", TB_MIN_KW.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MAX_KW", TB_MAX_KW.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MIN_DBA", TB_MIN_DBA.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MAX_DBA", TB_MAX_DBA.Text, False)

            ' The MIN_ETAS and MAX_ETAS columns take their values from the TB_MIN_ETAT and
            ' TB_MAX_ETAT boxes.
            Call INSERT_MAKE(SQL, SQL부분, "MIN_ETAS", TB_MIN_ETAT.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "MAX_ETAS", TB_MAX_ETAT.Text, False)

            Call INSERT_MAKE(SQL, SQL부분, "COLOR_MMAQ", TB_COLOR_MMAQ.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "COLOR_KW", TB_COLOR_KW.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "COLOR_DBA", TB_COLOR_DBA.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "COLOR_EFF", TB_COLOR_EFF.Text, False)
            Call INSERT_MAKE(SQL, SQL부분, "DBA_ADD", TB_DBA_ADD.Text, False)
            ' COLOR_USE_RANGE is the only column passed True, so any column added after it must
            ' take over the True and leave this one False.
            Call INSERT_MAKE(SQL, SQL부분, "COLOR_USE_RANGE", TB_COLOR_USE_RANGE.Text, True)

            ' The column part and the value part become one INSERT statement; this path binds no
            ' parameters.
            SQL부분 = SQL & SQL부분
        Else
            ' Every column is rewritten, CAT_NO included, and CAT_NO gets the same value the WHERE
            ' clause matches on.
            SQL부분 = " UPDATE AMCA_카다로그_T SET "

            Call UPDATE_MAKE(SQL부분, "CAT_NO", TB_CAT_NO.Text, False)
            Call UPDATE_MAKE(SQL부분, "FANTYPE", TB_FANTYPE.Text, False)
            Call UPDATE_MAKE(SQL부분, "FEG", TB_FEG.Text, False)
            Call UPDATE_MAKE(SQL부분, "FANMODEL", TB_FANMODEL.Text, False)
            Call UPDATE_MAKE(SQL부분, "FANSIZE", TB_FANSIZE.Text, False)
            Call UPDATE_MAKE(SQL부분, "FANSERIES", TB_FANSERIES.Text, False)
            Call UPDATE_MAKE(SQL부분, "VERSION", TB_VERSION.Text, False)

            Call UPDATE_MAKE(SQL부분, "AMCA_CURVE", TB_AMCA_NO(TB_AMCA_CURVE.SelectedIndex), False)
            Call UPDATE_MAKE(SQL부분, "성능자료", TB_성능자료.Text, False)
            Call UPDATE_MAKE(SQL부분, "AMCA_DBA", TB_AMCA_NO(TB_AMCA_DBA.SelectedIndex), False)
            Call UPDATE_MAKE(SQL부분, "소음자료", TB_소음자료.Text, False)

            Call UPDATE_MAKE(SQL부분, "SOUND_DIST", TB_SOUND_DIST.Text, False)
            Call UPDATE_MAKE(SQL부분, "WHEEL_DIA", TB_WHEEL_DIA.Text, False)
            Call UPDATE_MAKE(SQL부분, "TIP_SPEED", TB_TIP_SPEED.Text, False)
            Call UPDATE_MAKE(SQL부분, "DIM_OUT_X", TB_DIM_OUT_X.Text, False)
            Call UPDATE_MAKE(SQL부분, "DIM_OUT_Y", TB_DIM_OUT_Y.Text, False)
            Call UPDATE_MAKE(SQL부분, "DIM_OUT_AREA", TB_DIM_OUT_AREA.Text, False)
            Call UPDATE_MAKE(SQL부분, "CLASS1", TB_CLASS1.Text, False)
            Call UPDATE_MAKE(SQL부분, "CLASS2", TB_CLASS2.Text, False)
            Call UPDATE_MAKE(SQL부분, "CLASS1_CONST", TB_CLASS1_CONST.Text, False)
            Call UPDATE_MAKE(SQL부분, "CLASS2_CONST", TB_CLASS2_CONST.Text, False)
            Call UPDATE_MAKE(SQL부분, "LIST_CMM", TB_LIST_CMM.Text, False)
            Call UPDATE_MAKE(SQL부분, "LIST_MMAQ", TB_LIST_MMAQ.Text, False)

            Call UPDATE_MAKE(SQL부분, "MMAQ_DIFF", TB_MMAQ_DIFF.Text, False)

            Call UPDATE_MAKE(SQL부분, "G_CMM_START", TB_G_CMM_START.Text, False) '풍량
            Call UPDATE_MAKE(SQL부분, "G_CMM_USE_START", TB_G_CMM_USE_START.Text, False) '사용풍량시작
            Call UPDATE_MAKE(SQL부분, "G_CMM_USE_END", TB_G_CMM_USE_END.Text, False) '사용풍량끝

            Call UPDATE_MAKE(SQL부분, "G_DBA_START", TB_G_DBA_START.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_DBA_END", TB_G_DBA_END.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_DBA_STEP", TB_G_DBA_STEP.Text, False)
            Call UPDATE_MAKE(SQL부분, "풍량시작_CMS", TB_풍량시작_CMS.Text, False)
            Call UPDATE_MAKE(SQL부분, "풍량종료_CMS", TB_풍량종료_CMS.Text, False)
            Call UPDATE_MAKE(SQL부분, "풍량시작_PT", TB_풍량시작_PT.Text, False)
            Call UPDATE_MAKE(SQL부분, "풍량종료_PT", TB_풍량종료_PT.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_LIST_RPM", TB_G_LIST_RPM.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_CMM_S", TB_G_CMM_S.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_CMM_E", TB_G_CMM_E.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_CMM_Q", TB_G_CMM_Q.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_MMAQ_S", TB_G_MMAQ_S.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_MMAQ_E", TB_G_MMAQ_E.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_MMAQ_Q", TB_G_MMAQ_Q.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_KW_S", TB_G_KW_S.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_KW_E", TB_G_KW_E.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_KW_Q", TB_G_KW_Q.Text, False)
            Call UPDATE_MAKE(SQL부분, "G_LIST_EFF", TB_G_LIST_EFF.Text, False)

            Call UPDATE_MAKE(SQL부분, "MIN_CMM", TB_MIN_CMM.Text, False)
            Call UPDATE_MAKE(SQL부분, "MAX_CMM", TB_MAX_CMM.Text, False)
            Call UPDATE_MAKE(SQL부분, "MIN_MMAQ", TB_MIN_MMAQ.Text, False)
            Call UPDATE_MAKE(SQL부분, "MAX_MMAQ", TB_MAX_MMAQ.Text, False)
            Call UPDATE_MAKE(SQL부분, "MIN_KW", TB_MIN_KW.Text, False)
            Call UPDATE_MAKE(SQL부분, "MAX_KW", TB_MAX_KW.Text, False)
            Call UPDATE_MAKE(SQL부분, "MIN_DBA", TB_MIN_DBA.Text, False)
            Call UPDATE_MAKE(SQL부분, "MAX_DBA", TB_MAX_DBA.Text, False)

            Call UPDATE_MAKE(SQL부분, "MIN_ETAS", TB_MIN_ETAT.Text, False)
            Call UPDATE_MAKE(SQL부분, "MAX_ETAS", TB_MAX_ETAT.Text, False)

            Call UPDATE_MAKE(SQL부분, "COLOR_MMAQ", TB_COLOR_MMAQ.Text, False)
            Call UPDATE_MAKE(SQL부분, "COLOR_KW", TB_COLOR_KW.Text, False)
            Call UPDATE_MAKE(SQL부분, "COLOR_DBA", TB_COLOR_DBA.Text, False)
            Call UPDATE_MAKE(SQL부분, "COLOR_EFF", TB_COLOR_EFF.Text, False)
            Call UPDATE_MAKE(SQL부분, "DBA_ADD", TB_DBA_ADD.Text, False)
            Call UPDATE_MAKE(SQL부분, "COLOR_USE_RANGE", TB_COLOR_USE_RANGE.Text, True)

            ' The single ? placeholder is bound by position, as OleDb does, so the name given to
            ' the parameter below has no effect on matching.
            SQL부분 = SQL부분 & " WHERE CAT_NO = ?"
        End If

        ' The command runs on the connection returned by GS_금성외부만적용.PROJECT_CNN().
        CMD = New OleDbCommand(SQL부분, GS_금성외부만적용.PROJECT_CNN())
        ' Only the UPDATE text has a placeholder, so a parameter is added in that case alone.
        If INSERT = False Then CMD.Parameters.AddWithValue("@CAT_NO", TB_CAT_NO.Text)
        CMD.ExecuteNonQuery()

        If MSGBOX_VIEW = True Then MsgBox("저장이 완료되었습니다.")
        ' After an insert the new record is reloaded by its number; after an update CATALOG_DISP
        ' runs with -1 and True.
        If INSERT = True Then
            Call DATA_DISP(TB_CAT_NO.Text)
        Else
            Call CATALOG_DISP(-1, True)
        End If


        Exit Sub
ERR_SUB:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Makes AutoCAD run the script DOC\PDF_MAKE.SCR in the given document. The path is wrapped in
    ''' Chr(34) quotes so that spaces survive, and vbCrLf ends the command. Returns True unless
    ''' sending the command raises an error.
    ''' </summary>
    Public Function ACAD_PDF_MAKE(ByVal AcadDoc_Project) As Boolean
        On Error GoTo ERR_SUB

        Dim FILE_PATH As String = App_Path & "\DOC\PDF_MAKE.SCR"

        Call ACAD_SendCommand("SCRIPT " & Chr(34) & FILE_PATH & Chr(34) & vbCrLf, AcadDoc_Project)

ERR_SUB:
        If Err.Number <> 0 Then
            ACAD_PDF_MAKE = False
            Exit Function
        End If

        ACAD_PDF_MAKE = True
    End Function


    ''' <summary>
    ''' Copies the template 카탈로그_표준문서_1.xlsx into today's folder under the first unused numbered
    ''' name, opens the copy in visible Excel, and stores Excel, its Workbooks collection and the
    ''' active sheet in form-level fields for the page output that follows.
    ''' </summary>
    Public Sub EXCELL_FILE_SUB()

        OPEN_화일명칭 = App_Path & "\DOC\" & "카탈로그_표준문서_1" & ".xlsx"

        '폴더를 생성한다....
        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)

        '같은 화일명이 있으면 화일명을 변경 해준다....
        For i As Integer = 0 To 1000 Step 1
            ' Candidate names run from NOW_DATE-0001.xlsx to NOW_DATE-1001.xlsx, and the first one
            ' not on disk is used. For example, with -0001 and -0002 present, i = 2 gives -0003.
            ' If all of them exist, the last name stays set, and CopyFile, which is called without
            ' overwrite, raises an error.
            SAVE_화일명칭 = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & NOW_DATE & "-" & Format(i + 1, "0000") & ".xlsx"
            If Not FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists Then Exit For
        Next

        ' The template is copied and never opened, so each print run starts from an unchanged
        ' template.
        FileIO.FileSystem.CopyFile(OPEN_화일명칭, SAVE_화일명칭)

        ExcelApp = Module_영업관리.START_EXCELL()

        ExcelApp.visible = True
        ExcelApp.Workbooks.Open(SAVE_화일명칭)

        ' xlBook holds the whole Workbooks collection, not just the opened file. mysheet is the
        ' active sheet, which belongs to the workbook opened just above.
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

    End Sub

    Private Sub BT_PRINT_Click(sender As Object, e As EventArgs) Handles BT_PRINT.Click
        On Error GoTo ERR_SUB

        Dim i As Integer
        ' Both step values are captured once, before any row is displayed, and written back before
        ' each MAKE_GRID_CMM_MMAQ call. Every row's grid therefore uses the values that were on
        ' screen when the button was pressed.
        Dim MMAQ_DIFF As String = TB_MMAQ_DIFF.Text
        Dim RPM_DIFF As String = TB_RPM_STEP.Text

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The same 전체 or 도표 test appears in 카다로그_출력, where it decides whether EXCELL_PRINT_PAGE_1
        ' runs, and again at the end, where it decides whether the workbook is saved. The file
        ' must exist whenever those run.
        If CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표") Then
            '화일을 생성한다..
            Call EXCELL_FILE_SUB()
        End If

        ' 현재만출력 prints the record on screen once, 선택전체출력 prints each selected grid row, and any
        ' other text prints every row.
        If CB_PRINT_SELECT_ALL.Text = "현재만출력" Then
            카다로그_출력()
        ElseIf CB_PRINT_SELECT_ALL.Text = "선택전체출력" Then
            For i = 0 To CATGRID_T.RowCount - 1 Step 1
                If CATGRID_T.Rows(i).Selected = True Then
                    ' Loads grid row i into the form controls, so the output call that follows
                    ' works from that row's values.
                    Call CATALOG_DISP(i, False) '화면에 DISPLAY 한다....

                    If CB_MAKE_GRID_CMM_MMAQ.Checked Then
                        TB_MMAQ_DIFF.Text = MMAQ_DIFF
                        TB_RPM_STEP.Text = RPM_DIFF

                        Call MAKE_GRID_CMM_MMAQ(True)
                    End If

                    카다로그_출력()
                End If
            Next
        Else
            For i = 0 To CATGRID_T.RowCount - 1 Step 1
                Call CATALOG_DISP(i, False) '화면에 DISPLAY 한다....

                If CB_MAKE_GRID_CMM_MMAQ.Checked Then
                    TB_MMAQ_DIFF.Text = MMAQ_DIFF
                    TB_RPM_STEP.Text = RPM_DIFF

                    Call MAKE_GRID_CMM_MMAQ(True)
                End If

                카다로그_출력()
            Next
        End If
        If CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표") Then
            ' Checked so the save is skipped when Excel was never started.
            If ExcelApp IsNot Nothing Then
                ' Saves the active workbook, which is the numbered copy opened by EXCELL_FILE_SUB
                ' as long as no other workbook has become active.
                ExcelApp.ActiveWorkbook.Save()
            End If
        End If


        MsgBox("출력이 완료되었습니다." & vbCrLf & "확인 바랍니다.")

        ' Opens today's output folder in the shell for the user to check.
        System.Diagnostics.Process.Start(App_Path & "\DOC\카다로그\" & NOW_DATE)

' No Exit Sub comes before this label, so the cleanup runs on success too: the DWG flag is cleared
' and the cursor restored. The error box appears only when Err.Number is not 0.
ERR_SUB:
        카다로그_DWG_ = False

        Me.Cursor = System.Windows.Forms.Cursors.Default

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Outputs the record now on the form. When CB_PRINT_DWG is checked, it first prepares a
    ''' drawing named after the fan model in today's folder. It then draws the graph with PRINT_NOW
    ''' set and fills the Excel page if that option is chosen.
    ''' </summary>
    Public Sub 카다로그_출력()
        On Error GoTo ERR_SUB

        ' Tracks whether a drawing is still open, so ERR_SUB knows whether to close it after a
        ' failure.
        Dim DWG_OPEN As Boolean = False

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If CB_PRINT_DWG.Checked = True Then
            카다로그_DWG_ = True
            카다로그_ORG_DWG = App_Path & "\DOC\" & "카다로그" & ".DWG"

            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & TB_FANMODEL.Text & ".DWG"

            '폴더를 생성한다....
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\카다로그\" & NOW_DATE)

            카다로그_WORK_DWG = App_Path & "\DOC\카다로그\" & NOW_DATE & "\" & TB_FANMODEL.Text & ".DWG"

            ' An earlier file for the same model on the same day is deleted, leaving the path free
            ' for AUTOCAD_OPEN.
            If FileIO.FileSystem.GetFileInfo(카다로그_WORK_DWG).Exists = True Then Call FileIO.FileSystem.DeleteFile(카다로그_WORK_DWG)

            Call AUTOCAD_OPEN(카다로그_ORG_DWG, 카다로그_WORK_DWG)
            DWG_OPEN = True
        End If

        ' PRINT_NOW is True only while the graph and the Excel page are being produced.
        PRINT_NOW = True

        Call DrawGraph_GRAPH()

        If CB_PRINT_OPTION.Text.Contains("전체") Or CB_PRINT_OPTION.Text.Contains("도표") Then
            EXCELL_PRINT_PAGE_1()
        End If

        pbGraph_PRINT.Visible = False

        PRINT_NOW = False

        ' Cleared before the normal close so that falling through into ERR_SUB does not close the
        ' drawing a second time.
        DWG_OPEN = False
        Call ACAD_Close(AcadDoc_Sheet)

ERR_SUB:
        카다로그_DWG_ = False

        Me.Cursor = System.Windows.Forms.Cursors.Default

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        ' ACAD_Close clears Err, so it comes after the message.
        If DWG_OPEN = True Then Call ACAD_Close(AcadDoc_Sheet)
    End Sub


    ''' <summary>
    ''' Records DATA once in an array whose unused slots hold 0. DATA goes into the first 0 slot
    ''' unless an equal value appears earlier. For example, {3,5,0,0} with 7 becomes {3,5,7,0},
    ''' while with 5 it stays unchanged. A full array without a match is left as it is.
    ''' </summary>
    Public Sub STRING_FIND(ByRef DATA_STR() As Double, ByVal DATA As Double)
        Dim i As Integer


        For i = 0 To DATA_STR.GetUpperBound(0)
            ' Empty slots are tested before equality, so the scan stops at the first 0, and values
            ' after a 0 are never compared.
            If DATA_STR(i) = 0 Then
                DATA_STR(i) = DATA
                Exit For
            End If

            If DATA_STR(i) = DATA Then Exit For
        Next
    End Sub

End Class
End Namespace
