' Registers standard fan drawings and manages the standard-drawing library. The save path confirms
' with the user, saves the active AutoCAD drawing, copies it over the working file and then logs a
' history row. Outlet-direction and motor-position buttons feed the combo boxes, labels and motor
' picture. Search fills the grid from the standard-drawing table, and the grid drives FTP
' downloads of zipped drawings. Uploads push zipped drawings to FTP and into the local library.
' Steps hand data to each other through shared fields: each upload iteration sets the
' STD_DWG_NAME* fields before calling _FAN_DWG_LIST_T_DB_SAVE and ZIP_STD_DWG, which run on those
' values.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO

Imports ICSharpCode.SharpZipLib.Zip.ZipFile
Imports _GS_DATA_Define
Imports GS_금성외부만적용
Imports System.Net

Imports System.Data.Common
Imports ICSharpCode
Imports ICSharpCode.SharpZipLib.Zip

Namespace ObnoNia
Partial Public Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same confirm, save, copy and register steps as the Handles-bound handler further
    ''' down, but uses whatever AutoCADObject already holds instead of attaching to a running
    ''' AutoCAD first.
    ''' </summary>
    Private Sub Bt표준도면으로저장_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo L0

        Dim UPDATE_OK As Boolean = False
        ' The label text picks which prompt is shown, re-register or first register; only a Yes
        ' answer to either sets UPDATE_OK, and No leaves every file and the database untouched.
        If Me.Lb표준도면유무.Text = "도면 존재" Then
            If MsgBox("기존 표준도면 : (" & TB표준도면코드.Text & ")을 재 등록하시겠습니까?", vbYesNo) = vbYes Then UPDATE_OK = True
        Else
            If MsgBox("표준도면번호 : (" & TB표준도면코드.Text & ")로 등록하시겠습니까?", vbYesNo) = vbYes Then UPDATE_OK = True
        End If
        If UPDATE_OK = True Then
            ' The old copy is deleted only after the new copy is written beside it. The document
            ' is saved before copying so the copy has the latest edits.
            AutoCADObject.ActiveDocument.Save()
            ' The comparison ignores case because Windows paths do. When the active document
            ' already is the target file, Save has written it, and the copy is skipped because it
            ' would copy the file onto itself.
            If UCase(AutoCADObject.ActiveDocument.FullName) <> UCase(OPEN_DWG_FILENAME) Then
                '20190220
                FileIO.FileSystem.CopyFile(AutoCADObject.activedocument.fullname, OPEN_DWG_FILENAME & ".tmp", True)
                ' The existence check lets a first registration, where no target exists yet, go
                ' straight to the move.
                If FileIO.FileSystem.GetFileInfo(OPEN_DWG_FILENAME).Exists Then FileIO.FileSystem.DeleteFile(OPEN_DWG_FILENAME)
                FileIO.FileSystem.MoveFile(OPEN_DWG_FILENAME & ".tmp", OPEN_DWG_FILENAME)
            End If
            ' The history row is written only after the file is in place; an error in any earlier
            ' step jumps to L0 and no row is inserted.
            INSERT_STD_DWG()
        End If

L0:
        ' Normal completion also falls through into L0, but Err.Number is then 0, so the message
        ' appears only after a raised error.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Appends one row to 표준도면등록이력 with the drawing code, the attribute labels, the folder, the
    ''' file name and the machine's host name as author.
    ''' </summary>
    Sub INSERT_STD_DWG()
        On Error GoTo L0
        Dim cmd_Insert As Object
        Dim str_sql As String = "INSERT INTO [표준도면등록이력] " &
                                "( [표준도면],[송풍기],[구동방식],[제작방식],[크기],[재질],[프레임],[출구방향],[전동기위치],[방진재종류],[표준도면폴더],[표준도면명],[작성자] ) " &
                                "Values  ("
        ' OLE DB binds ? placeholders by position, not by name, so the AddWithValue calls below
        ' must stay in the same order as the column list.
        str_sql += " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? ) "
        cmd_Insert = New OleDbCommand(str_sql, PROJECT_CNN())
        cmd_Insert.Parameters.AddWithValue("?", Me.TB표준도면코드.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.lb송풍기.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb구동방식.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb제작방식.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb크기.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb재질.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb프레임.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb출구방향.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb전동기위치.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb방진재종류.Text)
        cmd_Insert.Parameters.AddWithValue("?", Me.Lb표준도면폴더.Text)
        ' A Nothing file name is stored as an empty string.
        cmd_Insert.Parameters.AddWithValue("?", If(OPEN_DWG_FILENAME, ""))
        cmd_Insert.Parameters.AddWithValue("?", System.Net.Dns.GetHostName())
        ' If the insert raises an error, control jumps to L0 and the success message is skipped.
        cmd_Insert.ExecuteNonQuery()
        MsgBox("정상등록되었습니다.")

L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' All sixteen outlet buttons share this handler.
    ''' </summary>
    Private Sub CCW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCCW90.Click, cmdCW90.Click, cmdCW270.Click, cmdCCW270.Click, cmdCW360.Click, cmdCCW360.Click, cmdCCW180.Click, cmdCW180.Click, cmdCCW135.Click, cmdCW135.Click, cmdCW315.Click, cmdCCW315.Click, cmdCCW45.Click, cmdCW45.Click, cmdCW225.Click, cmdCCW225.Click
        On Error GoTo L0
        Dim SENDER_BUTTON As Button = CType(sender, Button)
        SENDER_BUTTON.BackColor = Color.Red
        ' The outlet number is read from the first two characters of the button caption. Val stops
        ' at the first non-digit, so a caption starting "12" gives 12 and one starting "5"
        ' followed by text gives 5.
        Dim CON_OUTLT As Integer = Val(Mid(SENDER_BUTTON.Text, 1, 2))

        ' Combo items are assumed to be ordered by outlet number starting at 1, so outlet 12
        ' selects index 11. A number outside the item range raises an error that is reported at
        ' L0.
        CB출구방향.SelectedIndex = CON_OUTLT - 1
        출구방향색상변화(CON_OUTLT)
L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Resets all sixteen outlet buttons, highlights the panel control whose Tag equals NO, then
    ''' picks the motor-position image for the fan type and outlet parity.
    ''' </summary>
    Sub 출구방향색상변화(ByVal NO As Integer)
        cmdCCW90.BackColor = DefaultBackColor
        cmdCW90.BackColor = DefaultBackColor

        cmdCW270.BackColor = DefaultBackColor
        cmdCCW270.BackColor = DefaultBackColor


        cmdCW360.BackColor = DefaultBackColor
        cmdCCW360.BackColor = DefaultBackColor

        cmdCCW180.BackColor = DefaultBackColor
        cmdCW180.BackColor = DefaultBackColor

        cmdCCW135.BackColor = DefaultBackColor
        cmdCW135.BackColor = DefaultBackColor

        cmdCW315.BackColor = DefaultBackColor
        cmdCCW315.BackColor = DefaultBackColor

        cmdCCW45.BackColor = DefaultBackColor
        cmdCW45.BackColor = DefaultBackColor

        cmdCW225.BackColor = DefaultBackColor
        cmdCCW225.BackColor = DefaultBackColor

        '//송풍기 출구방향별 전동기위치 배열 

        For Each MYCONTROL As Control In SplitContainer1.Panel1.Controls
            ' Val of an empty or non-numeric Tag is 0, so the "> 0" test keeps untagged controls
            ' from matching; only the first match is colored.
            If Val(MYCONTROL.Tag) = NO And Val(MYCONTROL.Tag) > 0 Then
                MYCONTROL.BackColor = Color.Red
                Exit For
            End If
        Next

        ' Base index: double-suction fans give 1, the fan type in FAN_TYPE_STRING(2) gives 3, and
        ' all others give 2.
        If cb송풍기.Text.Contains("양흡입") Then
            rb_Tag = 1
        ElseIf cb송풍기.Text.Contains(FAN_TYPE_STRING(2)) Then
            rb_Tag = 3
        Else
            rb_Tag = 2
        End If
        ' Parity is read from the Lb출구방향 label, not from NO. Odd outlets map the base to 1, 0 or 2
        ' through Mod 3; even outlets add 6, giving 7, 6 or 8. For example, a double-suction fan
        ' with an even outlet gives 1 Mod 3 + 6 = 7.
        If Val(Lb출구방향.Text) Mod 2 = 1 Then
            '//대기,배풍
            rb_Tag = rb_Tag Mod 3
        Else
            rb_Tag = rb_Tag Mod 3 + 6
        End If
        pbxMotor.Image = ImageList1.Images(Me.rb_Tag)

        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub TB표준도면코드_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB표준도면코드.TextChanged

    End Sub

    Private Sub Bt표준도면으로저장_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt표준도면으로저장.Click
        On Error GoTo L0
        ' GetObject with an empty path attaches to an AutoCAD instance that is already running; if
        ' none is running, the call raises an error that is reported at L0.
        AutoCADObject = GetObject(vbNullString, "AutoCAD.Application")
        If AutoCADObject Is Nothing Then Exit Sub

        Dim UPDATE_OK As Boolean = False
        If Me.Lb표준도면유무.Text = "도면 존재" Then
            If MsgBox("기존 표준도면 : (" & TB표준도면코드.Text & ")을 재 등록하시겠습니까?", vbYesNo) = vbYes Then UPDATE_OK = True
        Else
            If MsgBox("표준도면번호 : (" & TB표준도면코드.Text & ")로 등록하시겠습니까?", vbYesNo) = vbYes Then UPDATE_OK = True
        End If
        If UPDATE_OK = True Then
            ' The old copy is deleted only after the new copy is written beside it. The document
            ' is saved before copying so the copy has the latest edits.
            AutoCADObject.ActiveDocument.Save()
            If UCase(AutoCADObject.ActiveDocument.FullName) <> UCase(OPEN_DWG_FILENAME) Then
                '20190220
                FileIO.FileSystem.CopyFile(AutoCADObject.activedocument.fullname, OPEN_DWG_FILENAME & ".tmp", True)
                If FileIO.FileSystem.GetFileInfo(OPEN_DWG_FILENAME).Exists Then FileIO.FileSystem.DeleteFile(OPEN_DWG_FILENAME)
                FileIO.FileSystem.MoveFile(OPEN_DWG_FILENAME & ".tmp", OPEN_DWG_FILENAME)
            End If
            INSERT_STD_DWG()
        End If

L0:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' The four motor buttons share this handler. ImageIndex 1 marks the chosen button and 0 clears
    ''' the others.
    ''' </summary>
    Private Sub btnMotorW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMotorW.Click, btnMotorX.Click, btnMotorY.Click, btnMotorZ.Click
        Dim btn As Button = CType(sender, Button)
        btnMotorW.ImageIndex = 0
        btnMotorX.ImageIndex = 0
        btnMotorY.ImageIndex = 0
        btnMotorZ.ImageIndex = 0
        btn.ImageIndex = 1


        Me.Lb전동기위치.Text = btn.Text
        ' The combo text repeats the caption around " - ", so caption W gives "W - W".
        CB전동기위치.Text = btn.Text + " - " + btn.Text

    End Sub

    ''' <summary>
    ''' Creates a new working drawing from the template named by STD_DWG_NAME, logs it, then opens
    ''' it in a new AutoCAD instance.
    ''' </summary>
    Private Sub btnNewDWG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDWG.Click
        ' CreateDirectory also builds missing parent folders and does nothing when the folder
        ' exists, so the fan folder and its size subfolder are both ensured.
        FileIO.FileSystem.CreateDirectory(App_Path + "\STD_DWG" + "\" + lb송풍기.Text)
        FileIO.FileSystem.CreateDirectory(App_Path + "\STD_DWG" + "\" + lb송풍기.Text + "\" + Me.Lb크기.Text)

        If FileIO.FileSystem.GetFileInfo(STD_DWG_NAME).Exists = False Then
            MsgBox("신규 생성할 표준도면이 없습니다.")
            Exit Sub
        End If
        ' The old working file is deleted first because CopyFile without the overwrite flag raises
        ' an error when the target exists.
        If FileIO.FileSystem.GetFileInfo(OPEN_DWG_FILENAME).Exists Then FileIO.FileSystem.DeleteFile(OPEN_DWG_FILENAME)
        FileIO.FileSystem.CopyFile(STD_DWG_NAME, OPEN_DWG_FILENAME)

        ' The history row is written before AutoCAD starts, so it is logged even if opening the
        ' drawing fails afterwards.
        INSERT_STD_DWG()

        AutocadOpen = True
        ' CreateObject starts a new AutoCAD instance instead of attaching to a running one.
        ' SAVE_DWG_FILENAME is set to the same working path that is opened.
        AutoCADObject = CreateObject("AutoCAD.Application")
        SAVE_DWG_FILENAME = OPEN_DWG_FILENAME
        AutoCADObject.Visible = True
        AutoCADObject.Documents.Open(SAVE_DWG_FILENAME)
    End Sub

    Private Sub VANE_DAMPER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VANE_DAMPER.CheckedChanged
        도면번호_작성()
    End Sub

    Private Sub BT_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SEARCH.Click
        STD_GRID_DISP()
    End Sub

    ''' <summary>
    ''' Builds the SELECT for the standard-drawing table and binds the result to GRID_DATA_T.
    ''' </summary>
    Sub STD_GRID_DISP()
        Dim STR_SQL As String = "SELECT * FROM " + TABLE_FAN_STD_DWG_T

        Dim SELECTED_SQL As String = ""
        Dim SEARCH_VALUES As New List(Of String)

        If Me.FAN_TYPE_SEARCH.Text <> "" Then
            ' Comma-separated terms become OR'd LIKE clauses matching anywhere in 송풍기. For
            ' example, "A, B" gives two ? placeholders bound to "%A%" and "%B%". An empty piece,
            ' as in "A,", becomes "%%" and matches every row.
            If Me.FAN_TYPE_SEARCH.Text.Contains(",") Then
                Dim CTN As Integer = 0
                Dim SPLIT_sTRING() As String = Me.FAN_TYPE_SEARCH.Text.Split(",")
                SELECTED_SQL = " WHERE "
                For CTN = 0 To SPLIT_sTRING.GetUpperBound(0)
                    If CTN > 0 Then SELECTED_SQL += " OR "
                    SELECTED_SQL += " 송풍기 LIKE ? "
                    SEARCH_VALUES.Add("%" + Trim(SPLIT_sTRING(CTN)) + "%")
                Next
            Else
                SELECTED_SQL = " WHERE 송풍기 LIKE ? "
                SEARCH_VALUES.Add("%" + Trim(Me.FAN_TYPE_SEARCH.Text) + "%")
            End If
            STR_SQL = STR_SQL + SELECTED_SQL
        End If

        Dim dt As New DataTable
        Dim TempTable As New DataTable         '2 DataTable 객체 선언
        Dim da As DbDataAdapter             '3 DataAdapter 객체
        Dim cb As DbCommandBuilder          '4 Update 명령을 생성용

        da = New OleDbDataAdapter(STR_SQL, CNN_IDC())  '//Update 가능 한개의 테이블로 SELECT 쿼리문 사용해야함.
        For Each SEARCH_VALUE As String In SEARCH_VALUES
            ' Values are added in the same order as the placeholders, which is the order
            ' positional OLE DB binding requires.
            CType(da, OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", SEARCH_VALUE)
        Next
        cb = New OleDbCommandBuilder(CType(da, OleDbDataAdapter))

        TempTable.Locale = CultureInfo.InvariantCulture
        TempTable.Clear()
        da.Fill(TempTable)

        GRID_DATA_T.DataSource = TempTable
        '표준도면화일명
        GRID_DATA_T.Columns("STD_DWG_NAME").HeaderText = "표준도면명"
        GRID_DATA_T.Columns("STD_DWG_NAME_ZIP").HeaderText = "업로드화일명"
        GRID_DATA_T.Columns("STD_DWG_NAME_ZIP").Visible = False

    End Sub

    Private Sub BT_STD_DWG_DOWNLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_STD_DWG_DOWNLOAD.Click
        On Error GoTo L0
        If GRID_DATA_T.RowCount <= 0 Then Exit Sub
        ' Files are downloaded into a folder named by NOW_DATE under App_Path\STD_DWG.
        Dim DWGFILECOM As String = App_Path + "\STD_DWG" + "\" + NOW_DATE
        FileIO.FileSystem.CreateDirectory(DWGFILECOM)

        Dim MSG As Microsoft.VisualBasic.MsgBoxResult = MsgBox("선택한 도면 리스트를 다운 받으시겠습니까?" + vbCrLf + _
                                                               "전체다운로드는 ""취소""를 선택하세요.", MsgBoxStyle.YesNoCancel)

        ' Yes downloads the selected rows, Cancel downloads every row, and No aborts.
        If MSG = MsgBoxResult.No Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        Dim clsFtp As New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
        Dim CTN As Integer = 0

        If MSG = MsgBoxResult.Yes Then
            For CTN = 0 To Me.GRID_DATA_T.SelectedRows.Count - 1

                Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", Me.GRID_DATA_T.SelectedRows(CTN).Index)
                Grid_Data(STD_DWG_NAME_ZIP, GRID_DATA_T, "STD_DWG_NAME_ZIP", Me.GRID_DATA_T.SelectedRows(CTN).Index)
                STD_DWG_NAME_FULL = DWGFILECOM + "\" + STD_DWG_NAME
                ' The remote zip name is derived from the drawing name. Replace is case-sensitive
                ' and uploads store uppercase names, so "ABC.DWG" becomes UPLOAD_FTP + "ABC.ZIP".
                STD_DWG_NAME_ZIP_UP = UPLOAD_FTP + STD_DWG_NAME.Replace(".DWG", ".ZIP")
                ' The local zip keeps the grid's upload file name, and it is unzipped only when
                ' Download reports success.
                If clsFtp.Download(STD_DWG_NAME_ZIP_UP, DWGFILECOM + "\" + STD_DWG_NAME_ZIP, True) Then UNZIP_STD_DWG(DWGFILECOM, STD_DWG_NAME_ZIP)
            Next CTN
        Else
            For CTN = 0 To Me.GRID_DATA_T.RowCount - 1
                Grid_Data(STD_DWG_NAME, GRID_DATA_T, "STD_DWG_NAME", CTN)
                Grid_Data(STD_DWG_NAME_ZIP, GRID_DATA_T, "STD_DWG_NAME_ZIP", CTN)
                STD_DWG_NAME_FULL = DWGFILECOM + "\" + STD_DWG_NAME
                STD_DWG_NAME_ZIP_UP = UPLOAD_FTP + STD_DWG_NAME.Replace(".DWG", ".ZIP")
                If clsFtp.Download(STD_DWG_NAME_ZIP_UP, DWGFILECOM + "\" + STD_DWG_NAME_ZIP, True) Then UNZIP_STD_DWG(DWGFILECOM, STD_DWG_NAME_ZIP)
            Next CTN
        End If
        Cursor.Current = Cursors.Default
        MsgBox("다운로드가 완료되었습니다.")
        ' Opens the download folder in Explorer.
        Process.Start(DWGFILECOM)

L0:
        ' L0 is reached on both normal and error paths, so the wait cursor is always cleared.
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BT_STD_DWG_UPLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_STD_DWG_UPLOAD.Click
        On Error GoTo L0

        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.FileName = "*.DWG"
        Me.OpenFileDialog1.DefaultExt = "*.DWG"
        Me.OpenFileDialog1.Filter = "DWG 도면화일|*.DWG"

        If (Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            If Not OpenFileDialog1.FileNames Is Nothing Then
                If MsgBox("선택하신 도면을 표준도면으로 등록하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
            End If
        Else
            Exit Sub
        End If

        If OpenFileDialog1.FileNames Is Nothing Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim STRTABLENAME As String

        Dim FI As System.IO.FileInfo
        Dim FI_Remote As System.IO.FileInfo
        Dim clsFtp As New Mod_FtpNew.FTPclient(FTPSITE, FTP_USER, FTP_PW)
        Dim CTN As Integer = 0

        Me.LabelMSG.Visible = True

        For CTN = 0 To OpenFileDialog1.FileNames.GetUpperBound(0)

            STD_DWG_NAME_FULL = OpenFileDialog1.FileNames(CTN)
            FI = FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileNames(CTN))
            ' The name is uppercased so that the ".DWG" to ".ZIP" replacements match whatever case
            ' the file had. For example, "abc.dwg" gives "ABC.DWG" and "ABC.ZIP".
            STD_DWG_NAME = UCase(FI.Name)
            STD_DWG_NAME_ZIP = UCase(STD_DWG_NAME).Replace(".DWG", ".ZIP")
            STD_DWG_NAME_ZIP_UP = UPLOAD_FTP + STD_DWG_NAME.Replace(".DWG", ".ZIP")
            ' The file's last-write time is kept as a sortable yyyyMMddHHmmss string.
            Me.FILE_DATE = FI.LastWriteTime.ToString("yyyyMMddHHmmss")

            ' The FTP upload and the library copy happen only when the database save returns True;
            ' files that fail it are skipped without a message.
            If _FAN_DWG_LIST_T_DB_SAVE() = True Then
                '//FTP 업로드
                clsFtp.Upload(ZIP_STD_DWG(), STD_DWG_NAME_ZIP_UP)
                ' The library path is built from the name: characters 1–3 form the first folder
                ' and characters 6–8 the second, so "ABCDEFGH.DWG" goes to
                ' ...\ABC\FGH\ABCDEFGH.DWG. A name shorter than 8 characters makes Substring raise
                ' an error, which ends the loop at L0.
                STRTABLENAME = App_Path_STD_DWG + "\" + STD_DWG_NAME.Substring(0, 3) + "\" + STD_DWG_NAME.Substring(5, 3) + "\" + STD_DWG_NAME
                ' Skips the copy when the chosen file already is the library copy.
                If UCase(STD_DWG_NAME_FULL) <> UCase(STRTABLENAME) Then
                    If FileIO.FileSystem.FileExists(STRTABLENAME) = True Then
                        FI_Remote = FileIO.FileSystem.GetFileInfo(STRTABLENAME)
                        ' An existing library copy is replaced only by a file with a newer
                        ' last-write time.
                        If FI.LastWriteTime > FI_Remote.LastWriteTime Then
                            FileIO.FileSystem.CopyFile(STD_DWG_NAME_FULL, STRTABLENAME, True)
                        End If
                    Else
                        FileIO.FileSystem.CopyFile(STD_DWG_NAME_FULL, STRTABLENAME, True)
                    End If
                End If
                Me.LabelMSG.Text = CStr(CTN + 1) + " / " + CStr(OpenFileDialog1.FileNames.GetUpperBound(0) + 1) + " 도면 업로드 완료"
                ' DoEvents lets the progress label repaint during the loop.
                Application.DoEvents()
            End If
        Next CTN

        STD_GRID_DISP()
        MsgBox("업로드가 완료되었습니다.")

L0:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Grows UPLOAD_FILE_LIST by one slot and stores FILE_NAME in the new last slot. A ReDim
    ''' without Preserve clears the array, so the contents are first copied to TEMP and then back.
    ''' Each call copies the whole list, so adding n files costs on the order of n² copies.
    ''' </summary>
    Public Sub ADD_UPLOAD_FILE_LIST(ByVal FILE_NAME As String)
        Dim CTN As Integer
        If UPLOAD_FILE_LIST Is Nothing Then
            ' The first call creates a single slot at index 0.
            ReDim UPLOAD_FILE_LIST(0)
        Else
            Dim TEMP(UPLOAD_FILE_LIST.GetUpperBound(0) + 1) As Object
            For CTN = 0 To UPLOAD_FILE_LIST.GetUpperBound(0)
                TEMP(CTN) = UPLOAD_FILE_LIST(CTN)
            Next
            ReDim UPLOAD_FILE_LIST(UPLOAD_FILE_LIST.GetUpperBound(0) + 1)
            For CTN = 0 To UPLOAD_FILE_LIST.GetUpperBound(0)
                UPLOAD_FILE_LIST(CTN) = CType(TEMP(CTN), String)
            Next CTN
        End If
        UPLOAD_FILE_LIST(UPLOAD_FILE_LIST.GetUpperBound(0)) = FILE_NAME
    End Sub

    ''' <summary>
    ''' Collects the full paths of matching files into UPLOAD_FILE_LIST, then recurses
    ''' into each subfolder. Returns False after showing the error when one occurs.
    ''' </summary>
    Function ZipProcess(ByVal FLD As DirectoryInfo, Optional ByVal FileExt As String = "*.dwg") As Boolean
        On Error GoTo L0

        Me.Cursor = Cursors.WaitCursor
        Dim CTN As Integer = 0
        Dim FI As System.IO.FileInfo
        Dim STR_FILE As String

        Dim STR_PROCESS As String = ""
        Dim STR_COM As String

        Dim SUB_DIR() As System.IO.DirectoryInfo
        Dim FILE_SIZE As Double

        For Each FI In FLD.GetFiles()
            ' FileExt in either case, as Windows matches it ("X.DWG" for "*.dwg").
            If Not UCase(FI.Name) Like UCase(FileExt) Then Continue For
            STR_FILE = FI.FullName
            Application.DoEvents()
            ADD_UPLOAD_FILE_LIST(STR_FILE)
        Next

        SUB_DIR = FLD.GetDirectories()
        FILE_SIZE = 0

        For CTN = 0 To SUB_DIR.GetUpperBound(0)
            ' A False result from any subfolder stops the walk and is passed straight up to the
            ' caller.
            If ZipProcess(SUB_DIR(CTN)) = False Then Return False
        Next

L0:
        ' Normal completion also falls into L0, so the cursor is reset on both paths; the result
        ' is True only when no error was raised.
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            ZipProcess = False
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
            Exit Function
        End If
        ZipProcess = True
    End Function

End Class
End Namespace
