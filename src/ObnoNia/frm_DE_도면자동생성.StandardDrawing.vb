' Keeps a grid of fan drawing rows in step with the standard drawing files and the database.
' 표준도면체크 builds a row's standard drawing code from its 토출, 모터 and outlet values, looks it up with
' _J_DATA_DEFINE._FAN_출구_모터방향_확인, and colours the row by the result. DataGridViewList_CellEndEdit
' runs that check after the discharge, motor or any OUT column is edited. 표준도면생성 copies the
' applied drawing file to the new standard name, and BT_DETAIL_Click writes every row back before
' flagging the header record. The menu handlers open one drawing, gather drawings into a folder,
' or open the row's project.
Namespace ObnoNia
Partial Public Class frm_DE_도면자동생성
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the 표준도면코드 of one row, defaulting to the current row when INDEX_NO is -1. It then
    ''' colours the row and fills 도면생성결과 and 적용도면코드 according to the lookup count. Any runtime error
    ''' jumps to the handler, which shows its number and text in a message box.
    ''' </summary>
    Public Sub 표준도면체크(Optional INDEX_NO As Integer = -1)
        On Error GoTo ERR_Renamed
        If INDEX_NO = -1 Then INDEX_NO = DataGridViewList.CurrentRow.Index
        Dim tmp_Name, tmp_text, Tochul_ As String
        Dim tmp_READ, tmp_CMD As String
        Dim ReadCount As Integer


        Tochul_ = "" : tmp_READ = ""

        ' IIf evaluates both branches, so the cell is read twice. A DBNull cell becomes an empty
        ' string, which stops the check with a prompt.
        Tochul_ = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("토출").Index, INDEX_NO).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("토출").Index, INDEX_NO).Value)
        If Tochul_ = "" Then
            MsgBox("송풍기 방향(토출)을 입력하세요.")
            Exit Sub
        Else
            tmp_READ = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("모터").Index, INDEX_NO).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("모터").Index, INDEX_NO).Value)
        End If

        If Tochul_ = "" Or tmp_READ = "" Then
            MsgBox("송풍기 모타방향(모타)을 입력하세요.")
            Exit Sub
        End If
        tmp_CMD = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, INDEX_NO).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, INDEX_NO).Value)
        Dim OUT_DWG As String = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("표준도면코드").Index, INDEX_NO).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("표준도면코드").Index, INDEX_NO).Value)
        tmp_text = ""

        If OUT_DWG.Length > 12 Then
            ' A long code keeps its first 13 characters, a two-digit discharge, the motor text,
            ' and the character at index 16, so it needs at least 17 characters. For example, for
            ' a code ABCDEFGHIJKLMNOPQ, 토출 3 and 모터 R, the result is ABCDEFGHIJKLM03RQ.
            tmp_Name = OUT_DWG.Substring(0, 13) & Format(Val(Tochul_), "00") & tmp_READ & OUT_DWG.Substring(16, 1)
        Else
            ' A DBNull OUT_D becomes 0, which takes the 0 suffix below.
            Dim OUT_D As String = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("OUT_D").Index, INDEX_NO).Value Is DBNull, 0, DataGridViewList.Item(DataGridViewList.Columns("OUT_D").Index, INDEX_NO).Value)
            ' A short code keeps its first 9 characters, adds a two-digit discharge, and ends in 1
            ' when OUT_D is over 50, otherwise 0. With OUT_D 60 and 토출 5, the tail is 051.
            If Val(OUT_D) > 50 Then
                tmp_Name = OUT_DWG.Substring(0, 9) & Format(Val(Tochul_), "00") & CInt(1)
            Else
                tmp_Name = OUT_DWG.Substring(0, 9) & Format(Val(Tochul_), "00") & CInt(0)
            End If
        End If
        '원도
        DataGridViewList.Item(DataGridViewList.Columns("표준도면코드").Index, INDEX_NO).Value = tmp_Name
        ' The rebuilt name is written back to the grid before the lookup, so the row shows the new
        ' code whatever the lookup returns.
        OUT_DWG = tmp_Name

        ' tmp_CMD and tmp_text go into the lookup together with the name, and the ≥1 branch writes
        ' back their values as they stand after the call. Zero means the standard drawing exists
        ' (white, applied code cleared). One or more means an applied drawing was found (yellow).
        ' A negative count means nothing matched (red, asking for a new drawing).
        ReadCount = _J_DATA_DEFINE._FAN_출구_모터방향_확인(tmp_Name, tmp_CMD, tmp_text)

        If ReadCount = 0 Then
            DataGridViewList.Rows(INDEX_NO).DefaultCellStyle.BackColor = Color.White
            DataGridViewList.Item(DataGridViewList.Columns("도면생성결과").Index, INDEX_NO).Value = "표준도면있음"
            DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, INDEX_NO).Value = ""
        ElseIf ReadCount >= 1 Then
            DataGridViewList.Rows(INDEX_NO).DefaultCellStyle.BackColor = Color.Yellow
            DataGridViewList.Item(DataGridViewList.Columns("도면생성결과").Index, INDEX_NO).Value = tmp_text
            DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, INDEX_NO).Value = tmp_CMD
        Else
            DataGridViewList.Rows(INDEX_NO).DefaultCellStyle.BackColor = Color.Red
            DataGridViewList.Item(DataGridViewList.Columns("도면생성결과").Index, INDEX_NO).Value = "신규생성하세요."
            DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, INDEX_NO).Value = "표준도면검색불가"
        End If

        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "표준도면체크")
    End Sub
    ''' <summary>
    ''' Reacts to a finished cell edit using the current cell's column name, so it relies on
    ''' CurrentCell still pointing at the edited cell.
    ''' </summary>
    Private Sub DataGridViewList_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewList.CellEndEdit
        On Error GoTo ERR_Renamed

        Dim col_name As String
        Dim CNT As Integer
        Dim Value As String
        Dim Tmp_Text As String

        Value = "" : Tmp_Text = ""
        col_name = DataGridViewList.Columns(DataGridViewList.CurrentCell.ColumnIndex).Name
        If col_name = "토출" Then
            ' With the auto-motor box ticked, a numeric discharge from 1 to 16 goes straight to
            ' 출구별표준모터위치_SET. Otherwise the text is matched against TOCHUL_STR and replaced by its
            ' 1-based position. For example, text equal to TOCHUL_STR(2) becomes 3.
            Grid_Data(Value, DataGridViewList, "토출", -1)
            If 모터기본자동.Checked = True Then
                If Val(Value) > 0 And Val(Value) <= 16 Then
                    Tmp_Text = _J_DATA_DEFINE.출구별표준모터위치_SET(Val(Value))
                Else
                    For CNT = 0 To _GS_DATA_Define.TOCHUL_STR.GetUpperBound(0)
                        If Value = _GS_DATA_Define.TOCHUL_STR(CNT) Then
                            Value = CInt(CNT + 1)
                            Tmp_Text = _J_DATA_DEFINE.출구별표준모터위치_SET(Val(Value))
                        End If
                    Next
                End If
                ' The motor cell is only overwritten when a position was found, so unmatched
                ' discharge text leaves the typed motor alone.
                If Not Tmp_Text = "" Then DataGridViewList.Item(DataGridViewList.Columns("모터").Index, DataGridViewList.CurrentRow.Index).Value = Tmp_Text
            End If
        End If
        '----------------------------------------------------------------------------------------
        '토출 또는 모타 또는 출구치수 변경시 도면 명칭 변경을 위하여 반드시 도면명칭 변경을 호출해야합니다.
        If col_name = "토출" Or col_name = "모터" Or col_name.Contains("OUT") Then 표준도면체크()
        '----------------------------------------------------------------------------------------
        외장_화면표시()
        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "DataGridViewList_CellEndEdit")
    End Sub
    ''' <summary>
    ''' Copies the drawing named by the current row's 적用도면코드 to the name in 표준도면코드 inside the same
    ''' folder, then opens the copy. It leaves early when there is no current row or the applied
    ''' code is DBNull or empty.
    ''' </summary>
    Public Sub 표준도면생성()
        On Error GoTo ERR_Renamed
        Dim Cur_DWG_FILE As String
        Dim New_DWG_FILE As String
        Dim Current_String As String
        Dim New_String As String
        Dim NSTD_NO As String
        Dim OUT_NO As String

        If DataGridViewList.CurrentRow Is Nothing Then Exit Sub
        If TypeOf DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull Then Exit Sub

        If CStr(DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then Exit Sub

        Current_String = CStr(DataGridViewList.Item(DataGridViewList.Columns("적용도면코드").Index, DataGridViewList.CurrentRow.Index).Value)
        New_String = CStr(DataGridViewList.Item(DataGridViewList.Columns("표준도면코드").Index, DataGridViewList.CurrentRow.Index).Value)
        ' The folder comes from the new code: its first three characters, then the three starting
        ' at index 5. A code ABCDEFGH... maps to STD_DWG\ABC\FGH under App_Path.
        OUT_NO = New_String.Substring(0, 3)
        NSTD_NO = New_String.Substring(5, 3)

        Dim New_DIR As String = _GS_DATA_Define.App_Path & "\STD_DWG\" & OUT_NO & "\" & NSTD_NO

        Cur_DWG_FILE = New_DIR & "\" & Current_String & ".DWG"
        New_DWG_FILE = New_DIR & "\" & New_String & ".DWG"

        If MsgBox("적용된 표준도면을 이용하여 표준도면을 생성하시겠습니까?" & vbCrLf & Current_String & " ==> " & New_String, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If FileIO.FileSystem.GetFileInfo(Cur_DWG_FILE).Exists = True Then
                If FileIO.FileSystem.GetFileInfo(New_DWG_FILE).Exists = True Then
                    ' If the user declines to delete an existing target, the file stays. CopyFile
                    ' is then called without overwrite, so it raises an error that the handler
                    ' reports, and nothing is opened.
                    If MsgBox("표준도면 = " & New_String & "이 존재합니다." & vbCrLf & "삭제하시고 새로 생성할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        FileIO.FileSystem.DeleteFile(New_DWG_FILE)
                    End If
                End If
                FileIO.FileSystem.CopyFile(Cur_DWG_FILE, New_DWG_FILE)
                ' Process.Start opens the .DWG with whatever program the system associates with
                ' that extension.
                System.Diagnostics.Process.Start(New_DWG_FILE)
            Else
                MsgBox("적용도면코드 = " & Current_String & "이 없습니다." & vbCrLf & "다시적용하세요.")
            End If
        End If

        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "표준도면생성")
    End Sub
    ''' <summary>
    ''' Saves every grid row to 견적서관리_자동검색_T, optionally registering new drawing numbers, and then
    ''' updates the header record in _AUTO_APPROVAL_DWG_T. The row count comes from TB_도면수량, not
    ''' from the grid.
    ''' </summary>
    Private Sub BT_DETAIL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DETAIL.Click
        Dim SQL As String
        Dim DATACNT As Integer
        Dim CMD As OleDb.OleDbCommand
        Dim CHECK As Integer
        Dim LINE_NO As String
        Dim DWG_NO As String
        On Error GoTo ERR_Renamed
        Dim Tochul_ As String
        Dim tmp_READ As String
        Dim DWG_Result As String
        Dim DWG_Cur_CMD As String
        Dim AUTO As String
        Dim OUT_DWG As String
        Dim Tmp_String As String
        Dim DWG_ADD As Boolean

        If DataGridView.RowCount <= 0 Then Exit Sub

        ' This pre-pass only asks for confirmation. The first auto row without a drawing number
        ' triggers the question while DWG_CHECK is ticked; Yes leaves the loop and continues, and
        ' No aborts the whole save.
        For CHECK = 0 To Val(TB_도면수량.Text) - 1
            LINE_NO = "" : AUTO = "" : DWG_NO = ""
            Grid_Data(LINE_NO, DataGridViewList, "LINE_NO", CHECK)
            Grid_Data(DWG_NO, DataGridViewList, "도면번호", CHECK)
            Grid_Data(AUTO, DataGridViewList, "자동생성", CHECK)
            If UCase(AUTO) = "TRUE" Then
                AUTO = CInt(1)
            Else
                AUTO = CInt(0)
            End If
            If CDbl(AUTO) = 1 And DWG_NO = "" And DWG_CHECK.Checked = True Then
                If MsgBox("도면번호가 없는 리스트가 있습니다." & vbCrLf & "도면번호를 선등록하여 작성하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.No Then
                    Exit For
                Else
                    Exit Sub
                End If
            End If
        Next

        '행별 도면정보
        DATACNT = Val(TB_도면수량.Text) - 1

        Dim DETAIL_CHK As Boolean : DETAIL_CHK = False

        For CHECK = 0 To DATACNT
            LINE_NO = "" : Tochul_ = "" : tmp_READ = "" : AUTO = "" : DWG_Result = "" : DWG_NO = "" : DWG_Cur_CMD = ""
            Grid_Data(LINE_NO, DataGridViewList, "LINE_NO", CHECK)
            Grid_Data(Tochul_, DataGridViewList, "토출", CHECK) : Grid_Data(tmp_READ, DataGridViewList, "모터", CHECK) : Grid_Data(AUTO, DataGridViewList, "자동생성", CHECK)
            Grid_Data(DWG_Result, DataGridViewList, "도면생성결과", CHECK) : Grid_Data(DWG_NO, DataGridViewList, "표준도면코드", CHECK) : Grid_Data(DWG_Cur_CMD, DataGridViewList, "적용도면코드", CHECK)
            ' OUT_W, OUT_E, OUT_D, OUT_H_CNT and OUT_축간거리 are not declared here, so they live
            ' outside this method. They are passed through Val so only numbers are concatenated
            ' into the SQL text.
            Grid_Data(OUT_W, DataGridViewList, "OUT_W", CHECK) : Grid_Data(OUT_E, DataGridViewList, "OUT_E", CHECK) : Grid_Data(OUT_D, DataGridViewList, "OUT_D", CHECK)
            Grid_Data(OUT_H_CNT, DataGridViewList, "OUT_H_CNT", CHECK) : Grid_Data(OUT_축간거리, DataGridViewList, "OUT_축간거리", CHECK)

            OUT_W = Val(OUT_W)
            OUT_E = Val(OUT_E)
            OUT_D = Val(OUT_D)
            OUT_H_CNT = Val(OUT_H_CNT)
            OUT_축간거리 = Val(OUT_축간거리)

            ' The grid's checkbox text is turned into 1 or 0 because the flag is written as a
            ' number into 자동생성.
            If UCase(AUTO) = "TRUE" Then
                AUTO = CInt(1)
            Else
                AUTO = CInt(0)
            End If
            SQL = "UPDATE [견적서관리_자동검색_T] SET "
            SQL = SQL & "[토출] = ?, "
            SQL = SQL & "[모터] = ?, "
            SQL = SQL & "[도면생성결과] = ?, "
            SQL = SQL & "[표준도면코드] = ?, "
            SQL = SQL & "[적용도면코드] = ?, "
            SQL = SQL & "[OUT_W] = " & OUT_W & ", "
            SQL = SQL & "[OUT_E] = " & OUT_E & ", "
            SQL = SQL & "[OUT_D] = " & OUT_D & ", "
            SQL = SQL & "[OUT_H_CNT] = " & OUT_H_CNT & ", "
            SQL = SQL & "[OUT_축간거리] = " & OUT_축간거리 & ", "
            SQL = SQL & "[자동생성] = " & AUTO & " "

            Grid_Data(Tmp_String, DataGridViewList, "도면번호", CHECK)

            If CDbl(AUTO) = 1 Then DETAIL_CHK = True
            DWG_ADD = False
            ' For an auto row without a drawing number, a new number is taken from GET_도면번호,
            ' inserted into 제작도면 with a fixed author text, and added to this row's update.
            If CDbl(AUTO) = 1 And Tmp_String = "" And DWG_CHECK.Checked = True Then   '등록되지않은 도면번호를 설정
                Tmp_String = GET_도면번호("")
                OUT_DWG = "INSERT INTO [제작도면] ( [도면번호],[작성자] ) VALUES ("
                OUT_DWG = OUT_DWG & " ?, '견적서자동생성' "
                OUT_DWG = OUT_DWG & " ) "
                CMD = New OleDb.OleDbCommand(OUT_DWG, GS_금성외부만적용.PROJECT_CNN())
                CMD.Parameters.AddWithValue("@도면번호", Tmp_String)
                CMD.ExecuteNonQuery()

                ' The optional column is appended before the WHERE clause, so its parameter has to
                ' be added between 적용도면코드 and 견적서번호. OleDb binds ? markers by position, not by
                ' name.
                SQL = SQL & ",[도면번호] = ?"
                DWG_ADD = True
            End If

            SQL = SQL & " where [견적서번호] = ? AND [Revision] = ? and [LINE_NO] = " & Val(LINE_NO)

            CMD = New OleDb.OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN())
            ' The order here must match the ? markers: five text values, the optional 도면번호, then
            ' 견적서번호 and Revision.
            CMD.Parameters.AddWithValue("@토출", Tochul_)
            CMD.Parameters.AddWithValue("@모터", tmp_READ)
            CMD.Parameters.AddWithValue("@도면생성결과", DWG_Result)
            CMD.Parameters.AddWithValue("@표준도면코드", DWG_NO)
            CMD.Parameters.AddWithValue("@적용도면코드", DWG_Cur_CMD)
            If DWG_ADD = True Then CMD.Parameters.AddWithValue("@도면번호", Tmp_String)
            CMD.Parameters.AddWithValue("@견적서번호", TB견적서번호.Text)
            CMD.Parameters.AddWithValue("@Revision", TBRevision.Text)
            CMD.ExecuteNonQuery()
        Next

        ' The header is only touched when at least one row was marked for auto generation. It
        ' resets 자동생성 to 0 and stores the drawing count and the SHEET and DWG flags. 도면자동등록 is
        ' only ever set to 1 here; leaving the box unticked keeps the stored value.
        If DETAIL_CHK = True Then
            SQL = "UPDATE  [_AUTO_APPROVAL_DWG_T] SET  "
            SQL = SQL & " [자동생성] = 0, [도면수량] = " & Val(TB_도면수량.Text)
            If CB_도면자동등록.Checked = True Then
                SQL = SQL & ", [도면자동등록] = 1 "
            End If
            If SHEET_CHECK.Checked = True Then
                SQL = SQL & ", [SHEET] = 1 "
            Else
                SQL = SQL & ", [SHEET] = 0 "
            End If
            If DWG_CHECK.Checked = True Then
                SQL = SQL & ", [DWG] = 1 "
            Else
                SQL = SQL & ", [DWG] = 0 "
            End If
            SQL = SQL & " where [IDX ] = " & IDX
            CMD = New OleDb.OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN())
            CMD.ExecuteNonQuery()
        End If
        ' Reloads the grid so it shows what was just saved, including any new drawing numbers.
        Call DataGridViewList_DISP()
        MsgBox("등록되었습니다.")
        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BT_자동생성요청")
    End Sub
    ''' <summary>
    ''' Opens the current row's drawing from DOC\DWG under App_Path, in a subfolder named by the
    ''' first four characters of the number. For example, 2301-0005 maps to
    ''' DOC\DWG\2301\2301-0005.DWG.
    ''' </summary>
    Private Sub 현재선택한_도면열기MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 현재선택한_도면열기MenuItem.Click
        On Error GoTo ERR_Renamed
        Dim DRAWING_NO As String
        Dim FILE_PATH As String
        '------------------------------------------------------------------------------------------------
        If DataGridViewList.RowCount <= 0 Then Exit Sub
        If TypeOf DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull Then Exit Sub
        If CStr(DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then Exit Sub
        DRAWING_NO = CStr(DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, DataGridViewList.CurrentRow.Index).Value)
        FILE_PATH = _GS_DATA_Define.App_Path & "\DOC\DWG\" & DRAWING_NO.Substring(0, 4) & "\" & DRAWING_NO & ".DWG"
        If FileIO.FileSystem.GetFileInfo(FILE_PATH).Exists = True Then
            Call System.Diagnostics.Process.Start(FILE_PATH)
        Else
            MsgBox("도면이 없습니다" & vbCrLf & "도면생성후 다시 하세요")
        End If
        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "현재선택한_도면열기")
    End Sub
    ''' <summary>
    ''' Runs 표준도면생성 for the current row.
    ''' </summary>
    Private Sub 적용된도면으로표준도면만들기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 적용된도면으로표준도면만들기ToolStripMenuItem.Click
        표준도면생성()
    End Sub
    ''' <summary>
    ''' Copies the approval-document folder for this company, quote and revision, plus every row's
    ''' existing .DWG, into a folder the user picks, overwriting files already there.
    ''' </summary>
    Private Sub 폴더로_모으기MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 폴더로_모으기MenuItem.Click
        On Error GoTo ERR_Renamed
        Dim ROW As Integer
        Dim drawing_no As String
        Dim file_path As String
        Dim in_file_path As String
        Dim 있는도면이_아무것도없다 As Boolean
        Dim DOCNAME As String

        If FolderBrowser.ShowDialog() = DialogResult.OK Then

            있는도면이_아무것도없다 = False
            Cursor = Cursors.WaitCursor
            DOCNAME = _GS_DATA_Define.App_Path & "\doc\승인서류\" & TB_업체명.Text & "\" & TB견적서번호.Text & "_" & TBRevision.Text

            Cursor = Cursors.WaitCursor
            If FileIO.FileSystem.DirectoryExists(DOCNAME) Then
                ' The flag is set True once anything has been copied, so the target folder opens
                ' here and again after the drawing loop.
                FileIO.FileSystem.CopyDirectory(DOCNAME, FolderBrowser.SelectedPath, True)
                있는도면이_아무것도없다 = True
            End If
            If 있는도면이_아무것도없다 = True Then
                Call System.Diagnostics.Process.Start(FolderBrowser.SelectedPath)
            End If
            ' Rows with an empty or DBNull 도면번호 are skipped. Drawings missing on disk are skipped
            ' without a message.
            For ROW = 0 To DataGridViewList.RowCount - 1
                If TypeOf DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, ROW).Value Is DBNull Then Continue For
                If CStr(DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, ROW).Value) = "" Then Continue For
                drawing_no = CStr(DataGridViewList.Item(DataGridViewList.Columns("도면번호").Index, ROW).Value)
                file_path = _GS_DATA_Define.App_Path & "\DOC\DWG\" & drawing_no.Substring(0, 4) & "\" & drawing_no & ".DWG"
                in_file_path = FolderBrowser.SelectedPath & "\" & drawing_no & ".DWG"
                If FileIO.FileSystem.GetFileInfo(file_path).Exists = True Then
                    FileIO.FileSystem.CopyFile(file_path, in_file_path, True)
                    있는도면이_아무것도없다 = True
                End If
                ' DoEvents lets the form repaint between file copies while the wait cursor is
                ' shown.
                Application.DoEvents()
            Next
            ' The final message depends only on whether anything at all was copied, not on how
            ' many drawings were missing.
            If 있는도면이_아무것도없다 = True Then
                Call System.Diagnostics.Process.Start(FolderBrowser.SelectedPath)
                Cursor = Cursors.Default
                MsgBox("모두 복사완료하였습니다." & vbCrLf & "확인하시기 바랍니다.")
            Else
                Cursor = Cursors.Default
                MsgBox("복사할내용이 없습니다." & vbCrLf & "자동생성후 하시기 바랍니다.")
            End If
        End If

        Exit Sub
ERR_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "폴더로_모으기")
    End Sub
    ''' <summary>
    ''' Opens the project whose PRJNO is on the current row, passing the designer, motor and
    ''' discharge values. The wait cursor is restored on both the normal and the error path.
    ''' </summary>
    Private Sub 프로젝트열기MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 프로젝트열기MenuItem.Click
        On Error GoTo ERR_Renamed

        Dim PRJNO As Integer
        Dim 모터 As String
        Dim 토출 As String

        If TypeOf DataGridViewList.Item(DataGridViewList.Columns("PRJNO").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull Then Exit Sub
        If CStr(DataGridViewList.Item(DataGridViewList.Columns("PRJNO").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' CInt accepts only a numeric PRJNO; other text raises an error that goes to the handler.
        PRJNO = CInt(DataGridViewList.Item(DataGridViewList.Columns("PRJNO").Index, DataGridViewList.CurrentRow.Index).Value)
        모터 = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("모터").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("모터").Index, DataGridViewList.CurrentRow.Index).Value)
        토출 = IIf(TypeOf DataGridViewList.Item(DataGridViewList.Columns("토출").Index, DataGridViewList.CurrentRow.Index).Value Is DBNull, "", DataGridViewList.Item(DataGridViewList.Columns("토출").Index, DataGridViewList.CurrentRow.Index).Value)
        M_Frm.PROJECT_OPEN_OTHER_FORM(PRJNO, TB_설계담당자.Text, 모터, 토출)
        Me.Cursor = Cursors.Default
        Exit Sub
ERR_Renamed:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "프로젝트열기")
    End Sub
End Class
End Namespace
