' Edits drawing records in the 제작도면 table and keeps the matching DWG files under the application's
' DOC\DWG folder. Files are picked through 도면선택, which puts the chosen path in TB도면 and sets the
' shared FILE_CHK flag. The open, new-record and update handlers then read that flag or path and
' copy the file into place. BT수정등록 writes every edit control back with one UPDATE keyed on drawing
' number and revision, then calls REDISP_GRID to reload the controls from the grid's current row.
' Each part-drawing check box copies its own chosen file beside the main drawing, using the index
' held in its Tag.
Namespace ObnoNia
Partial Public Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form

    Private Sub BT도면열기_Click(sender As Object, e As EventArgs) Handles BT도면열기.Click
        ' Nothing happens when the grid has no rows; otherwise the drawing path is built under the
        ' application path from DWG_NAME().
        If DataGridView.RowCount < 1 Then Exit Sub
        OPEN_FILENAME = _GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & DWG_NAME()

        If FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
            ' Process.Start on a document path opens it with whatever program the system
            ' associates with .dwg files.
            Process.Start(OPEN_FILENAME)
        Else
            Dim MSG As String
            MSG = "도면이 없습니다." & vbCrLf & OPEN_FILENAME & vbCrLf & "기존에 작업하신 도면을 등록하시겠습니까?"
            If MsgBox(MSG, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                FILE_CHK = False
                Call 도면선택()

                ' FILE_CHK is cleared before the dialog, so it is True only when a file was chosen
                ' in the dialog just closed.
                If FILE_CHK Then
                    SAVE_FILENAME = _GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & DWG_NAME()
                    '폴더 생성
                    FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG")
                    ' Both the DWG folder and a subfolder named by the first four characters of
                    ' the drawing number are created before the copy. CreateDirectory does nothing
                    ' for a folder that already exists. Mid returns the whole text when it is
                    ' shorter, so "AB" gives "AB".
                    FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & Strings.Mid(TB도면번호.Text, 1, 4))

                    ' No overwrite flag is passed; this branch is entered only after the existence
                    ' check found no file at the drawing path.
                    FileIO.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME)
                    MsgBox("정상등록 되었습니다.")
                    ' Clearing the flag means a later new-record press asks for a file again
                    ' instead of reusing this one.
                    FILE_CHK = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick one .dwg file; on success TB도면 holds its full path and FILE_CHK becomes
    ''' True. It never sets FILE_CHK to False, so callers clear it beforehand when they need to know
    ''' whether this call succeeded.
    ''' </summary>
    Public Sub 도면선택()
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"
        OpenFileDialog1.InitialDirectory = "W:\AlvavanFan\DOC"
        OpenFileDialog1.FileName = "*.dwg"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Paths of seven characters or fewer are rejected, which includes the five-character
            ' placeholder "*.dwg".
            If Len(OpenFileDialog1.FileName) > 7 Then
                If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists Then
                    ' With no drawing number loaded, 화면정리_FORM runs before the path is stored, so
                    ' whatever it does to the form happens before TB도면 receives the path.
                    If TB도면번호.Text = "" Then
                        화면정리_FORM()
                    End If
                    TB도면.Text = OpenFileDialog1.FileName
                    FILE_CHK = True
                End If
            End If
        End If
    End Sub

    Private Sub TB도면선택_Click(sender As Object, e As EventArgs) Handles TB도면선택.Click
        ' Only stores the chosen path; nothing is copied or saved until one of the register
        ' buttons is pressed.
        Call 도면선택()

    End Sub

    ''' <summary>
    ''' Creates a new drawing record from a chosen file. If no file has been chosen yet, the user
    ''' may pick one now. Declining, or closing the dialog without a valid file, ends the handler
    ''' with nothing added.
    ''' </summary>
    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        On Error GoTo 에러처리
        If FILE_CHK = False Then
            If MsgBox("등록할 화일을 선택하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call 도면선택()
                If FILE_CHK = False Then Exit Sub
            Else
                Exit Sub
            End If
        End If

        ' The new record starts at revision 0 and gets its number from GET_도면번호 with an empty
        ' argument; both are in the text boxes before ADD_DWG is called.
        TBREVISION.Text = "0"
        TB도면번호.Text = Module_COMMON.GET_도면번호("")
        Call ADD_DWG()
        ' Clearing both the path and the flag means the next new registration must select its own
        ' file.
        TB도면.Text = ""
        FILE_CHK = False
        Exit Sub
에러처리:
        ' Any runtime error in the steps above jumps here and is reported by number and
        ' description; the remaining steps are skipped.
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
               & "[에러내용]:[" & Err.Description & "]")

    End Sub

    Private Sub TB주문서선택_Click(sender As Object, e As EventArgs) Handles TB주문서선택.Click
        ' Opens the order search form modally, with this form passed in through frm_Parent and the
        ' search form's customer box prefilled from TB거래처.
        Dim i_form As New frm_SA_주문서검색
        i_form.frm_Parent = Me
        i_form.Cb발주처_검색.Text = TB거래처.Text
        i_form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into the edit controls, one Grid_Set_Data call per column
    ''' name. When NewRow is True the controls are left as they are. The values come from the grid,
    ''' not the database, and DataGridView.CurrentRow must be set.
    ''' </summary>
    Public Sub REDISP_GRID(Optional ByVal NewRow As Boolean = False)
        Dim ROW_INDEX As Integer
        If NewRow = True Then Exit Sub
        ROW_INDEX = DataGridView.CurrentRow.Index

        Module_영업관리.Grid_Set_Data(TB도면번호, DataGridView, "도면번호", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBREVISION, DataGridView, "REV", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB주문서번호, DataGridView, "주문서번호", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB주문일련번호, DataGridView, "주문일련번호", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB거래처, DataGridView, "거래처", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB모델, DataGridView, "모델", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB규격, DataGridView, "규격", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB풍량, DataGridView, "풍량", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB정압, DataGridView, "정압", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB온도, DataGridView, "온도", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBHP, DataGridView, "HP", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBP, DataGridView, "p", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBHZ, DataGridView, "Hz", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBVOLT, DataGridView, "Volt", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBRPM, DataGridView, "RPM", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBF_BEARING, DataGridView, "F_BEARING", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBM_BEARING, DataGridView, "M_BEARING", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBEQUIP, DataGridView, "EQUIP_NO", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBPROJECT, DataGridView, "PROJECT", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBDRIVER, DataGridView, "DRIVER", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB댐퍼, DataGridView, "댐퍼", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB조인트, DataGridView, "조인트", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB소음기, DataGridView, "소음기", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBIVD, DataGridView, "IVD", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB방진, DataGridView, "방진", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB방향, DataGridView, "방향", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB비고1, DataGridView, "비고1", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB비고2, DataGridView, "비고2", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB비고3, DataGridView, "비고3", ROW_INDEX)

        Module_영업관리.Grid_Set_Data(TB케이싱도면, DataGridView, "케이싱도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB날개도면, DataGridView, "날개도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB축도면, DataGridView, "축도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBBOSS도면, DataGridView, "BOSS도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBMOTOR도면, DataGridView, "MOTOR도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TBM_BASE도면, DataGridView, "M_BASE도면", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB기타도면명1, DataGridView, "기타도면1", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB기타도면명2, DataGridView, "기타도면2", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB기타도면명3, DataGridView, "기타도면3", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB기타도면명4, DataGridView, "기타도면4", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB외장_A, DataGridView, "외장_A", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB외장_D1, DataGridView, "외장_D1", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB외장_D2, DataGridView, "외장_D2", ROW_INDEX)

        ' The same helper is given check boxes such as CB_케이싱보온유무 and text-valued controls such as
        ' CB_방진종류 alike, matched only by column name.
        Module_영업관리.Grid_Set_Data(CB_방진종류, DataGridView, "방진종류", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(CB_IP등급, DataGridView, "IP등급", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_샤프트두께, DataGridView, "샤프트두께", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_샤프트길이, DataGridView, "샤프트길이", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", ROW_INDEX)
        Module_영업관리.Grid_Set_Data(제작도진행, DataGridView, "제작도진행", ROW_INDEX)
        ' Turning off AllowUserToAddRows removes the blank new-row line at the grid's bottom, so
        ' it cannot become the current row.
        DataGridView.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Saves all edit controls to the 제작도면 row for the current drawing number and revision, then
    ''' copies a newly chosen main drawing file if there is one.
    ''' </summary>
    Private Sub BT수정등록_Click(sender As Object, e As EventArgs) Handles BT수정등록.Click
        On Error GoTo 에러처리
        SQL = "UPDATE [제작도면] SET "
        ' Each text value is wrapped in single quotes with any embedded quote doubled, so a value
        ' like AB'C is written as 'AB''C' and stored as typed.
        SQL = SQL & " [도면번호] = '" & TB도면번호.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [주문일련번호] = '" & TB주문일련번호.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [거래처] = '" & TB거래처.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [모델] = '" & TB모델.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [규격] = '" & TB규격.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [풍량] = '" & TB풍량.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [정압] = '" & TB정압.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [온도] = '" & TB온도.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [HP] = '" & TBHP.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [p] = '" & TBP.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [Hz] = '" & TBHZ.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [Volt] = '" & TBVOLT.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [RPM] = '" & TBRPM.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [F_BEARING] = '" & TBF_BEARING.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [M_BEARING] = '" & TBM_BEARING.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [EQUIP_NO] = '" & TBEQUIP.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [PROJECT] = '" & TBPROJECT.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [DRIVER] = '" & TBDRIVER.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [댐퍼] = '" & TB댐퍼.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [조인트] = '" & TB조인트.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [소음기] = '" & TB소음기.Text.Replace("'", "''") & "',  "
        ' Check boxes are written as bare 1 or 0 rather than quoted text.
        SQL += " [방진] = " & IIf(TB방진.Checked, 1, 0) & ",  "
        SQL += " [IVD] = " & IIf(TBIVD.Checked, 1, 0) & ",  "
        SQL = SQL & " [비고1] = '" & TB비고1.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [비고2] = '" & TB비고2.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [비고3] = '" & TB비고3.Text.Replace("'", "''") & "',  "
        SQL += " [케이싱도면] = " & IIf(TB케이싱도면.Checked, 1, 0) & ",  "
        SQL += " [날개도면] = " & IIf(TB날개도면.Checked, 1, 0) & ",  "
        SQL += " [축도면] = " & IIf(TB축도면.Checked, 1, 0) & ",  "
        SQL += " [BOSS도면] = " & IIf(TBBOSS도면.Checked, 1, 0) & ",  "
        SQL += " [MOTOR도면] = " & IIf(TBMOTOR도면.Checked, 1, 0) & ",  "
        SQL += " [M_BASE도면] = " & IIf(TBM_BASE도면.Checked, 1, 0) & ",  "
        SQL = SQL & " [기타도면1] = '" & TB기타도면명1.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [기타도면2] = '" & TB기타도면명2.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [기타도면3] = '" & TB기타도면명3.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [기타도면4] = '" & TB기타도면명4.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [외장_A] = '" & TB외장_A.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [외장_D1] = '" & TB외장_D1.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [외장_D2] = '" & TB외장_D2.Text.Replace("'", "''") & "',  "

        SQL = SQL & " [방진종류] = '" & CB_방진종류.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [IP등급] = '" & CB_IP등급.Text.Replace("'", "''") & "',  "
        SQL += " [케이싱보온유무] = " & IIf(CB_케이싱보온유무.Checked, 1, 0) & ",  "
        SQL += " [냉각날개유무] = " & IIf(CB_냉각날개유무.Checked, 1, 0) & ",  "
        SQL = SQL & " [샤프트두께] = '" & TB_샤프트두께.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [샤프트길이] = '" & TB_샤프트길이.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [FAN풀리형식] = '" & TB_FAN풀리형식.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [FAN풀리외경] = '" & TB_FAN풀리외경.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [MOTOR풀리형식] = '" & TB_MOTOR풀리형식.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [MOTOR풀리외경] = '" & TB_MOTOR풀리외경.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [MOTOR_DIR] = '" & TB_MOTOR_DIR.Text.Replace("'", "''") & "',  "
        SQL = SQL & " [제작도진행] = '" & 제작도진행.Text.Replace("'", "''") & "',  "

        SQL = SQL & " [방향] = '" & TB방향.Text.Replace("'", "''") & "',  "
        ' Val reads the leading number of the text, so "2" gives 2, "3B" gives 3 and an empty box
        ' gives 0. The WHERE clause uses the same value.
        SQL = SQL & " [REVISION] = " & Val(TBREVISION.Text) & ",  "

        ' The author field gets the computer's host name. The date is six digits: two-digit year,
        ' month and day, each zero-padded.
        SQL = SQL & " [작성자] = '" & System.Net.Dns.GetHostName() & "', "
        SQL = SQL & " [작성일] = '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "' "

        ' The row is found by the drawing number and revision as they stand in the text boxes when
        ' saving. The SET part writes those same two values back, so together they act as the key
        ' of the row. When no row has them, nothing is saved and the user is told so.
        SQL = SQL & " WHERE  [도면번호] = '" & TB도면번호.Text.Replace("'", "''") & "' AND [REVISION] = " & Val(TBREVISION.Text)
        Dim READ_CMD As New System.Data.OleDb.OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN())
        ' ExecuteNonQuery returns the number of rows changed. On 0 the handler stops here, so no
        ' file is copied and the controls are not redisplayed.
        If READ_CMD.ExecuteNonQuery() = 0 Then MsgBox("도면번호 " & TB도면번호.Text & " REV " & Val(TBREVISION.Text) & " 인 도면이 없어 저장하지 못했습니다.") : Exit Sub
        ' A drawing file is copied only when TB도면 holds a path, so a save with the box empty
        ' changes the record alone.
        If TB도면.Text <> "" Then
            SAVE_FILENAME = _GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & DWG_NAME()
            If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
                ' FileSystem.CopyFile is called with the overwrite flag, so an existing drawing
                ' stays in place until the copy replaces it.
            Else
                '폴더 생성
                FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG")
                FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & Strings.Mid(TB도면번호.Text, 1, 4))
            End If
            FileIO.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME, True)
        End If

        MsgBox("정상등록 되었습니다.")

        ' REDISP_GRID refills the controls from the grid's current row as it stands; the grid
        ' itself is not requeried here.
        Call REDISP_GRID()

        Exit Sub
에러처리:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
               & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Handles clicks on the ten part-drawing check boxes. Each box's Tag is an integer index into
    ''' the 부품도면 path array and the 부품도면명 name array, so a box tagged 3 uses entry 3 of both.
    ''' Checking a box asks for a file and copies it next to the main drawing; unchecking it clears
    ''' the stored path.
    ''' </summary>
    Private Sub TB도면_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB기타도면4.Click, TB기타도면3.Click, TB기타도면2.Click, TB기타도면1.Click, TBM_BASE도면.Click, TBMOTOR도면.Click, TBBOSS도면.Click, TB축도면.Click, TB날개도면.Click, TB케이싱도면.Click
        Dim CtlClick As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Dim Index As Integer = CInt(CtlClick.Tag)

        ' A box cannot stay checked without a drawing number: it is unchecked again and its path
        ' is cleared.
        If Not CtlClick.Checked Or TB도면번호.Text = "" Then
            CtlClick.Checked = False
            부품도면(Index) = ""
            Exit Sub
        End If

        ' When DB_LOAD is False the handler leaves the box checked and asks for no file.
        If DB_LOAD = False Then Exit Sub

        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"

        Dim dlgResult As System.Windows.Forms.DialogResult = OpenFileDialog1.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists Then
                부품도면(Index) = OpenFileDialog1.FileName

                ' The target name is DWG_NAME_1(), an underscore, the part name for this index and
                ' ".DWG".
                SAVE_FILENAME = _GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & DWG_NAME_1() & "_" & 부품도면명(Index) & ".DWG"
                If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
                    ' The old copy is deleted first because the CopyFile call below passes no
                    ' overwrite flag and would fail on an existing file.
                    FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
                Else
                    '폴더 생성
                    FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG")
                    FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\" & "DOC" & "\" & "DWG" & "\" & Strings.Mid(TB도면번호.Text, 1, 4))
                End If
                FileIO.FileSystem.CopyFile(부품도면(Index), SAVE_FILENAME)
            Else
                부품도면(Index) = ""
                ' A chosen name that is not an existing file, or a cancelled dialog, leaves the
                ' box unchecked with no stored path.
                CtlClick.Checked = False
            End If
        Else
            부품도면(Index) = ""
            CtlClick.Checked = False
        End If
    End Sub

End Class
End Namespace
