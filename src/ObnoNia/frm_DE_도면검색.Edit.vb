' Edits one drawing record of the 제작도면 table and keeps its DWG files under App_Path\DOC\DWG in
' step with it. BT수정등록_Click writes the values typed into the form's controls to the row matching
' the drawing number and revision, copies the main drawing file, and then mirrors the same values
' into the grid's current row through REDISP_GRID. The part-drawing check boxes and the numbered
' buttons share one naming rule: DWG_NAME_1, then "_", then the 부품도면명 entry for the control's Tag
' (1 to 10), so a file copied by one can be found and opened by the other. The form-level
' SAVE_FILENAME, OPEN_FILENAME and 부품도면 array are shared between these handlers, and every query
' runs on PROJECT_CNN, which must already be open.
Imports System.IO
Imports System.Data.OleDb
Imports System.Net
Namespace ObnoNia
Partial Public Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the edit controls back into the grid's current row, column by column, so the grid
    ''' shows a saved record without reloading; the column indexes 0 to 37 must stay in the grid's
    ''' column order. Passing True returns at once and changes nothing. A current row must exist,
    ''' since CurrentRow is read without a check.
    ''' </summary>
    Public Sub REDISP_GRID(Optional ByVal NewRow As Boolean = False)
        If NewRow Then Exit Sub
        Dim ROW1 As Integer = DataGridView.CurrentRow.Index
        DataGridView.Item(0, ROW1).Value = TB도면번호.Text
        DataGridView.Item(1, ROW1).Value = TB주문서번호.Text
        DataGridView.Item(2, ROW1).Value = TB주문일련번호.Text
        DataGridView.Item(3, ROW1).Value = TB거래처.Text
        DataGridView.Item(4, ROW1).Value = TB모델.Text
        DataGridView.Item(5, ROW1).Value = TB규격.Text
        DataGridView.Item(6, ROW1).Value = TB풍량.Text
        DataGridView.Item(7, ROW1).Value = TB정압.Text
        DataGridView.Item(8, ROW1).Value = TB온도.Text
        DataGridView.Item(9, ROW1).Value = TBHP.Text
        DataGridView.Item(10, ROW1).Value = TBP.Text
        DataGridView.Item(11, ROW1).Value = TBHZ.Text
        DataGridView.Item(12, ROW1).Value = TBVOLT.Text
        DataGridView.Item(13, ROW1).Value = TBRPM.Text
        DataGridView.Item(14, ROW1).Value = TBF_BEARING.Text
        DataGridView.Item(15, ROW1).Value = TBM_BEARING.Text
        DataGridView.Item(16, ROW1).Value = TBEQUIP.Text
        DataGridView.Item(17, ROW1).Value = TBPROJECT.Text
        DataGridView.Item(18, ROW1).Value = TBDRIVER.Text
        DataGridView.Item(19, ROW1).Value = TB댐퍼.Text
        DataGridView.Item(20, ROW1).Value = TB조인트.Text
        DataGridView.Item(21, ROW1).Value = TB소음기.Text
        ' Check boxes store Boolean values in their cells, while text boxes and combo boxes store
        ' their Text strings.
        DataGridView.Item(22, ROW1).Value = TBIVD.Checked
        DataGridView.Item(23, ROW1).Value = TB방진.Checked
        DataGridView.Item(24, ROW1).Value = TB방향.Text
        DataGridView.Item(25, ROW1).Value = TB비고1.Text
        DataGridView.Item(26, ROW1).Value = TB비고2.Text
        DataGridView.Item(27, ROW1).Value = TB비고3.Text
        DataGridView.Item(28, ROW1).Value = TB케이싱도면.Checked
        DataGridView.Item(29, ROW1).Value = TB날개도면.Checked
        DataGridView.Item(30, ROW1).Value = TB축도면.Checked
        DataGridView.Item(31, ROW1).Value = TBBOSS도면.Checked
        DataGridView.Item(32, ROW1).Value = TBMOTOR도면.Checked
        DataGridView.Item(33, ROW1).Value = TBM_BASE도면.Checked
        DataGridView.Item(34, ROW1).Value = TB기타도면명1.Text
        DataGridView.Item(35, ROW1).Value = TB기타도면명2.Text
        DataGridView.Item(36, ROW1).Value = TB기타도면명3.Text
        DataGridView.Item(37, ROW1).Value = TB기타도면명4.Text
        DataGridView.AllowUserToAddRows = False
        '임으로 변경해주지 않는다.(이벤트 ROW발생시키지 않는다.)
    End Sub

    ''' <summary>
    ''' Saves the form into the 제작도면 row whose 도면번호 equals the text box and whose REVISION equals
    ''' Val of the revision box. The same text feeds both the SET and the WHERE, so this path never
    ''' renames a drawing number, and if no row matches, the UPDATE changes nothing but the success
    ''' message still appears.
    ''' </summary>
    Private Sub BT수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT수정등록.Click
        On Error GoTo ERR_Renamed
        ' OleDb binds ? markers by position, not by name, so the 31 markers below (30 in SET, one
        ' in WHERE) must stay in the same order as the AddWithValue calls; adding a column here
        ' without a matching call in the same place shifts every later value.
        SQL = "UPDATE [제작도면] SET "
        SQL = SQL & " [도면번호] = ?,  "
        SQL = SQL & " [주문서번호] = ?,  "
        SQL = SQL & " [주문일련번호] = ?,  "
        SQL = SQL & " [거래처] = ?,  "
        SQL = SQL & " [모델] = ?,  "
        SQL = SQL & " [규격] = ?,  "
        SQL = SQL & " [풍량] = ?,  "
        SQL = SQL & " [정압] = ?,  "
        SQL = SQL & " [온도] = ?,  "
        SQL = SQL & " [HP] = ?,  "
        SQL = SQL & " [p] = ?,  "
        SQL = SQL & " [Hz] = ?,  "
        SQL = SQL & " [Volt] = ?,  "
        SQL = SQL & " [RPM] = ?,  "
        SQL = SQL & " [F_BEARING] = ?,  "
        SQL = SQL & " [M_BEARING] = ?,  "
        SQL = SQL & " [EQUIP_NO] = ?,  "
        SQL = SQL & " [PROJECT] = ?,  "
        SQL = SQL & " [DRIVER] = ?,  "
        SQL = SQL & " [댐퍼] = ?,  "
        SQL = SQL & " [조인트] = ?,  "
        SQL = SQL & " [소음기] = ?,  "
        ' Check-box columns are written straight into the SQL as 1 or 0 rather than as parameters,
        ' so they take no place in the parameter order.
        SQL = SQL & " [방진] = " & IIf(TB방진.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [IVD] = " & IIf(TBIVD.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [비고1] = ?,  "
        SQL = SQL & " [비고2] = ?,  "
        SQL = SQL & " [비고3] = ?,  "
        SQL = SQL & " [케이싱도면] = " & IIf(TB케이싱도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [날개도면] = " & IIf(TB날개도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [축도면] = " & IIf(TB축도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [BOSS도면] = " & IIf(TBBOSS도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [MOTOR도면] = " & IIf(TBMOTOR도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [M_BASE도면] = " & IIf(TBM_BASE도면.Checked = True, 1, 0) & ",  "
        SQL = SQL & " [기타도면1] = ?,  "
        SQL = SQL & " [기타도면2] = ?,  "
        SQL = SQL & " [기타도면3] = ?,  "
        SQL = SQL & " [기타도면4] = ?,  "
        SQL = SQL & " [방향] = ?,  "
        ' Val turns the revision text into a number, so an empty or non-numeric box gives 0 and
        ' the update targets revision 0.
        SQL = SQL & " [REVISION] = " & Val(TBREVISION.Text) & ",  "
        ' The machine's host name is recorded as the writer.
        SQL = SQL & " [작성자] = '" & Dns.GetHostName & "', "
        ' The date is stored as six digits: two-digit year, month and day, each padded with a
        ' leading zero, so month 3 becomes "03".
        SQL = SQL & " [작성일] = '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "' "
        SQL = SQL & " WHERE  [도면번호] = ? AND [REVISION] = " & Val(TBREVISION.Text)
        Dim CMD As New OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", TB도면번호.Text)
        CMD.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        CMD.Parameters.AddWithValue("@주문일련번호", TB주문일련번호.Text)
        CMD.Parameters.AddWithValue("@거래처", TB거래처.Text)
        CMD.Parameters.AddWithValue("@모델", TB모델.Text)
        CMD.Parameters.AddWithValue("@규격", TB규격.Text)
        CMD.Parameters.AddWithValue("@풍량", TB풍량.Text)
        CMD.Parameters.AddWithValue("@정압", TB정압.Text)
        CMD.Parameters.AddWithValue("@온도", TB온도.Text)
        CMD.Parameters.AddWithValue("@HP", TBHP.Text)
        CMD.Parameters.AddWithValue("@p", TBP.Text)
        CMD.Parameters.AddWithValue("@Hz", TBHZ.Text)
        CMD.Parameters.AddWithValue("@Volt", TBVOLT.Text)
        CMD.Parameters.AddWithValue("@RPM", TBRPM.Text)
        CMD.Parameters.AddWithValue("@F_BEARING", TBF_BEARING.Text)
        CMD.Parameters.AddWithValue("@M_BEARING", TBM_BEARING.Text)
        CMD.Parameters.AddWithValue("@EQUIP_NO", TBEQUIP.Text)
        CMD.Parameters.AddWithValue("@PROJECT", TBPROJECT.Text)
        CMD.Parameters.AddWithValue("@DRIVER", TBDRIVER.Text)
        CMD.Parameters.AddWithValue("@댐퍼", TB댐퍼.Text)
        CMD.Parameters.AddWithValue("@조인트", TB조인트.Text)
        CMD.Parameters.AddWithValue("@소음기", TB소음기.Text)
        CMD.Parameters.AddWithValue("@비고1", TB비고1.Text)
        CMD.Parameters.AddWithValue("@비고2", TB비고2.Text)
        CMD.Parameters.AddWithValue("@비고3", TB비고3.Text)
        CMD.Parameters.AddWithValue("@기타도면1", TB기타도면명1.Text)
        CMD.Parameters.AddWithValue("@기타도면2", TB기타도면명2.Text)
        CMD.Parameters.AddWithValue("@기타도면3", TB기타도면명3.Text)
        CMD.Parameters.AddWithValue("@기타도면4", TB기타도면명4.Text)
        CMD.Parameters.AddWithValue("@방향", TB방향.Text)
        ' Bound to the ? in the WHERE clause; it repeats the drawing number because OleDb needs
        ' one value per marker.
        CMD.Parameters.AddWithValue("@KEY_도면번호", TB도면번호.Text)
        CMD.ExecuteNonQuery()
        ' The main drawing is copied only when a source path is present; an empty box leaves any
        ' stored file alone.
        If Not TB도면.Text = "" Then
            SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
            ' CopyFile is called with the overwrite flag, so an old copy stays in place until the
            ' copy replaces it. CreateDirectory does nothing for folders that already exist.
            If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
            Else
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
                ' The subfolder is the first four characters of the drawing number; Mid returns
                ' fewer if the number is shorter.
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
            End If
            FileIO.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME, True) '윗도면을 매번 덮어 씌운다.
        End If
        ' Reached only when nothing above raised an error; any failure jumps to the handler, which
        ' shows the error and skips both this message and the grid refresh.
        MsgBox("정상등록 되었습니다.")
        REDISP_GRID(False)
        Exit Sub
ERR_Renamed:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Handles a part-drawing check box: checking it asks for a DWG file and copies it into the
    ''' drawing folder, and unchecking it forgets the chosen path. The Tag picks the slot in 부품도면
    ''' and the suffix from 부품도면명.
    ''' </summary>
    Private Sub TB도면_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim CHK As CheckBox = CType(sender, CheckBox)
        Dim TAG As Integer = CHK.Tag '1-케이싱 2-날개 3-축, 4-BOSS, 5-MOTOR, 6-M_BASE 7-기타도면1, 8-기타도면2, 9-기타도면3, 10-기타도면4
        ' A box cannot stay checked without a drawing number, because the stored file name is
        ' built from it. Setting Checked to False here raises this handler again, which then only
        ' repeats this branch.
        If Not CHK.Checked Or TB도면번호.Text = "" Then
            CHK.Checked = False
            부품도면(TAG) = ""
            Exit Sub
        End If
        ' While DB_LOAD is False the handler returns before the dialog, leaving the check mark as
        ' it is.
        If Not DB_LOAD Then Exit Sub
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.DefaultExt = "*.dwg"
        OpenFileDialog1.Filter = "*.dwg|*.dwg"
        ' Cancelling the dialog clears the slot and the check mark, so a box ticked here always
        ' has a chosen file.
        If Not OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            부품도면(TAG) = ""
            CHK.Checked = False
            Exit Sub
        End If
        If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists Then
            부품도면(TAG) = OpenFileDialog1.FileName
            ' Example target for Tag 2: DOC\DWG\ plus DWG_NAME_1(), "_", 부품도면명(2) and ".DWG".
            SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(TAG) & ".DWG"
            ' CopyFile below is called without the overwrite flag, so an existing target must be
            ' deleted first or the copy would throw; the folders only need creating when no file
            ' was there.
            If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
                FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
            Else
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
                FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
            End If
            FileIO.FileSystem.CopyFile(부품도면(TAG), SAVE_FILENAME) '윗도면을 매번 덮어 씌운다.
        Else
            부품도면(TAG) = ""
            CHK.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' One handler serves the ten view buttons. It passes the form's controls and fields to the
    ''' shared overload, with OPEN_FILENAME by reference so the form field receives the opened path.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click
        Button3_Click(sender, TB케이싱도면, TB날개도면, TB축도면, TBBOSS도면, TBMOTOR도면, TBM_BASE도면, TB기타도면1, TB기타도면2, TB기타도면3, TB기타도면4, OPEN_FILENAME, AddressOf DWG_NAME_1, 부품도면명)
    End Sub
    ''' <summary>
    ''' Finds the check box paired with the clicked button by its Tag and opens that part's stored
    ''' drawing with the program associated with its file type. A Tag outside 1 to 10 leaves the
    ''' default, the casing check box.
    ''' </summary>
    Friend Shared Sub Button3_Click(ByVal sender As System.Object, ByVal TB케이싱도면 As CheckBox, ByVal TB날개도면 As CheckBox, ByVal TB축도면 As CheckBox, ByVal TBBOSS도면 As CheckBox, ByVal TBMOTOR도면 As CheckBox, ByVal TBM_BASE도면 As CheckBox, ByVal TB기타도면1 As CheckBox, ByVal TB기타도면2 As CheckBox, ByVal TB기타도면3 As CheckBox, ByVal TB기타도면4 As CheckBox, ByRef OPEN_FILENAME As String, ByVal DWG_NAME_1 As Func(Of String), ByVal 부품도면명() As String)
            Dim BTN As Button = CType(sender, Button)
            Dim TAG As Integer = BTN.Tag '1-케이싱 2-날개 3-축, 4-BOSS, 5-MOTOR, 6_M_BASE 7-기타도면1, 8-기타도면2, 9-기타도면3, 10-기타도면4
            Dim CHK As CheckBox = TB케이싱도면 '초기화
            Select Case TAG
                Case 1 : CHK = TB케이싱도면
                Case 2 : CHK = TB날개도면
                Case 3 : CHK = TB축도면
                Case 4 : CHK = TBBOSS도면
                Case 5 : CHK = TBMOTOR도면
                Case 6 : CHK = TBM_BASE도면
                Case 7 : CHK = TB기타도면1
                Case 8 : CHK = TB기타도면2
                Case 9 : CHK = TB기타도면3
                Case 10 : CHK = TB기타도면4
            End Select
            ' The file is opened only when its box is checked; a checked box whose file is missing
            ' on disk is unchecked so the display matches what exists.
            If CHK.Checked = True Then
                OPEN_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(TAG) & ".DWG"
                If FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
                    System.Diagnostics.Process.Start(OPEN_FILENAME)
                Else
                    CHK.Checked = False
                End If
            Else
                CHK.Checked = False
            End If
    End Sub
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
    Call 화면정리_FORM() ' FORM 정리
  End Sub
    ''' <summary>
    ''' Clears the form by passing its own controls and fields to the shared overload.
    ''' </summary>
    Public Sub 화면정리_FORM() 'FORM 정리
    화면정리_FORM(TB도면번호, TB주문서번호, TB주문일련번호, TB거래처, TB모델, TB규격, TB풍량, TB정압, TB온도, TBHP, TBP, TBHZ, TBVOLT, TBRPM, TBF_BEARING, TBM_BEARING, TBEQUIP, TBPROJECT, TBDRIVER, TB댐퍼, TB조인트, TB소음기, TB방진, TBIVD, TB방향, TB비고1, TB비고2, TB비고3, TB케이싱도면, TB날개도면, TB축도면, TBBOSS도면, TBMOTOR도면, TBM_BASE도면, TB기타도면명1, TB기타도면명2, TB기타도면명3, TB기타도면명4, TB기타도면1, TB기타도면2, TB기타도면3, TB기타도면4, TB도면, FILE_CHK, 부품도면)
  End Sub
    ''' <summary>
    ''' Resets every edit control to empty or unchecked, disables the four name boxes for the extra
    ''' drawings, and clears FILE_CHK (by reference, so the caller's field changes) and the chosen
    ''' part-drawing paths. Unchecking a box that was checked raises its CheckedChanged event
    ''' wherever a handler is attached.
    ''' </summary>
    Friend Shared Sub 화면정리_FORM(ByVal TB도면번호 As TextBox, ByVal TB주문서번호 As TextBox, ByVal TB주문일련번호 As TextBox, ByVal TB거래처 As ComboBox, ByVal TB모델 As ComboBox, ByVal TB규격 As TextBox, ByVal TB풍량 As TextBox, ByVal TB정압 As TextBox, ByVal TB온도 As TextBox, ByVal TBHP As TextBox, ByVal TBP As TextBox, ByVal TBHZ As TextBox, ByVal TBVOLT As TextBox, ByVal TBRPM As TextBox, ByVal TBF_BEARING As ComboBox, ByVal TBM_BEARING As ComboBox, ByVal TBEQUIP As TextBox, ByVal TBPROJECT As TextBox, ByVal TBDRIVER As ComboBox, ByVal TB댐퍼 As ComboBox, ByVal TB조인트 As ComboBox, ByVal TB소음기 As ComboBox, ByVal TB방진 As CheckBox, ByVal TBIVD As CheckBox, ByVal TB방향 As TextBox, ByVal TB비고1 As TextBox, ByVal TB비고2 As TextBox, ByVal TB비고3 As TextBox, ByVal TB케이싱도면 As CheckBox, ByVal TB날개도면 As CheckBox, ByVal TB축도면 As CheckBox, ByVal TBBOSS도면 As CheckBox, ByVal TBMOTOR도면 As CheckBox, ByVal TBM_BASE도면 As CheckBox, ByVal TB기타도면명1 As TextBox, ByVal TB기타도면명2 As TextBox, ByVal TB기타도면명3 As TextBox, ByVal TB기타도면명4 As TextBox, ByVal TB기타도면1 As CheckBox, ByVal TB기타도면2 As CheckBox, ByVal TB기타도면3 As CheckBox, ByVal TB기타도면4 As CheckBox, ByVal TB도면 As TextBox, ByRef FILE_CHK As Boolean, ByVal 부품도면() As String) 'FORM 정리
    TB도면번호.Text = ""
    TB주문서번호.Text = ""
    TB주문일련번호.Text = ""
    TB거래처.Text = ""
    TB모델.Text = ""
    TB규격.Text = ""
    TB풍량.Text = ""
    TB정압.Text = ""
    TB온도.Text = ""
    TBHP.Text = ""
    TBP.Text = ""
    TBHZ.Text = ""
    TBVOLT.Text = ""
    TBRPM.Text = ""
    TBF_BEARING.Text = ""
    TBM_BEARING.Text = ""
    TBEQUIP.Text = ""
    TBPROJECT.Text = ""
    TBDRIVER.Text = ""
    TB댐퍼.Text = ""
    TB조인트.Text = ""
    TB소음기.Text = ""
    TB방진.Checked = False
    TBIVD.Checked = False
    TB방향.Text = ""
    TB비고1.Text = ""
    TB비고2.Text = ""
    TB비고3.Text = ""
    TB케이싱도면.Checked = False
    TB날개도면.Checked = False
    TB축도면.Checked = False
    TBBOSS도면.Checked = False
    TBMOTOR도면.Checked = False
    TBM_BASE도면.Checked = False
    TB기타도면명1.Text = ""
    TB기타도면명2.Text = ""
    TB기타도면명3.Text = ""
    TB기타도면명4.Text = ""
    TB기타도면1.Checked = False
    TB기타도면2.Checked = False
    TB기타도면3.Checked = False
    TB기타도면4.Checked = False
    TB도면.Text = ""
    FILE_CHK = False
    ' Only the extra-drawing name text boxes are disabled; their check boxes stay enabled.
    TB기타도면명1.Enabled = False
    TB기타도면명2.Enabled = False
    TB기타도면명3.Enabled = False
    TB기타도면명4.Enabled = False
    Dim I As Integer
    ' Indexes 0 to 10 are cleared, so 부품도면 must hold at least eleven elements; slots 1 to 10 match
    ' the check-box Tags.
    For I = 0 To 10
        부품도면(I) = ""
    Next
  End Sub
    ''' <summary>
    ''' Selects the whole text on focus so that typing replaces the old value; an empty box is left
    ''' alone.
    ''' </summary>
    Friend Shared Sub TB_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim S As TextBox = CType(sender, TextBox)
        If Not S.Text = "" Then S.SelectAll()
    End Sub
    Private Sub BT도면삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT도면삭제.Click
        BT도면삭제_Click(AddressOf GRID_DISP)
    End Sub
    ''' <summary>
    ''' Deletes only the newest record. Rows are read with the greatest 도면번호 first (as the database
    ''' sorts it) and, within it, the highest revision first, so the first row read is the one
    ''' removed: for rows (A100, 0), (A100, 1) and (A099, 3) it deletes A100 revision 1. Only the
    ''' table row goes and no drawing file is touched; the caller's GRID_DISP then refreshes the
    ''' display.
    ''' </summary>
    Friend Shared Sub BT도면삭제_Click(ByVal GRID_DISP As Action)
        If Not MsgBox("마지막 도면을 삭제하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
        On Error GoTo ERR_Renamed
        Dim SQL As String = "SELECT  [도면번호], [REVISION] FROM [제작도면]  order by [도면번호] desc, [REVISION] desc "
        Dim CMD As New OleDbCommand(SQL, PROJECT_CNN)
        Dim RS As OleDbDataReader = CMD.ExecuteReader
        Dim MAX_KEY As String = ""
        Dim MAX_REV As String = ""
        If RS.Read Then
            MAX_KEY = RS.GetValue(0)
            MAX_REV = RS.GetValue(1)
        End If
        RS.Close()
        ' An empty table leaves MAX_KEY empty, and the method returns without a message.
        If MAX_KEY = "" Then Exit Sub
        ' The revision is inlined as a number, and the drawing number is bound as the only ?
        ' marker.
        Dim SQL1 As String = "DELETE FROM [제작도면] WHERE [도면번호] = ? AND [REVISION] = " & Val(MAX_REV)
        CMD = New OleDbCommand(SQL1, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", MAX_KEY)
        CMD.ExecuteNonQuery()
        MsgBox("마지막 도면이 삭제되었습니다")
        Call GRID_DISP()
        Exit Sub
ERR_Renamed:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub
    ''' <summary>
    ''' Fills the model combo box from the ERPCODE table and both bearing combo boxes from the
    ''' Bearing table.
    ''' </summary>
    Public Sub LIST_INSERT() ': 이벤트에 의해 주문서번호 등록
        'ERPCODE 및 BEARING 관련 COMBOBOX에 대입
        On Error GoTo ERR_Renamed
        Dim SQL As String
        Dim TMP As New DataTable
        Dim DataAdapter As New OleDbDataAdapter
        Dim CB As OleDbCommandBuilder
        Dim DataSet As DataTable
        Dim rs As OleDbDataReader
        Dim ERPCOD As _ERPCODE
        Dim I As Integer
        DataSet = New DataTable
        DataAdapter = New OleDbDataAdapter("SELECT [코드그룹], [CODE], [코드명칭], [참고1], [참고2], [참고3], [참고4], [참고5], [참고6] FROM [ERPCODE] ORDER BY [코드그룹], [CODE]", PROJECT_CNN)
        CB = New OleDbCommandBuilder(DataAdapter)
        DataSet = New DataTable
        DataSet.Locale = System.Globalization.CultureInfo.InvariantCulture
        DataAdapter.Fill(DataSet)
        ' DBNull cells become empty strings so the comparisons below work on plain text.
        For I = 0 To DataSet.Rows.Count - 1
            ERPCOD.코드그룹 = IIf(TypeOf DataSet.Rows(I).Item(0) Is System.DBNull, "", DataSet.Rows(I).Item(0))
            ERPCOD.CODE = IIf(TypeOf DataSet.Rows(I).Item(1) Is System.DBNull, "", DataSet.Rows(I).Item(1)) : ERPCOD.코드명칭 = IIf(TypeOf DataSet.Rows(I).Item(2) Is System.DBNull, "", DataSet.Rows(I).Item(2))
            ERPCOD.참고1 = IIf(TypeOf DataSet.Rows(I).Item(3) Is System.DBNull, "", DataSet.Rows(I).Item(3))
            ERPCOD.참고2 = IIf(TypeOf DataSet.Rows(I).Item(4) Is System.DBNull, "", DataSet.Rows(I).Item(4))
            ERPCOD.참고3 = IIf(TypeOf DataSet.Rows(I).Item(5) Is System.DBNull, "", DataSet.Rows(I).Item(5))
            ERPCOD.참고4 = IIf(TypeOf DataSet.Rows(I).Item(6) Is System.DBNull, "", DataSet.Rows(I).Item(6))
            ERPCOD.참고5 = IIf(TypeOf DataSet.Rows(I).Item(7) Is System.DBNull, "", DataSet.Rows(I).Item(7))
            ERPCOD.참고6 = IIf(TypeOf DataSet.Rows(I).Item(8) Is System.DBNull, "", DataSet.Rows(I).Item(8))
            SQL = ""
            ' A row of the 송풍기 group becomes a model when any of 참고4, 참고3 or 참고2 is filled; the
            ' ElseIf chain adds its CODE once even if several are filled. SQL serves only as a
            ' temporary here.
            If ERPCOD.코드그룹 = "송풍기" Then
                If Not ERPCOD.참고4 = "" Then
                    SQL = ERPCOD.CODE
                    TB모델.Items.Add(SQL)
                ElseIf Not ERPCOD.참고3 = "" Then
                    SQL = ERPCOD.CODE
                    TB모델.Items.Add(SQL)
                ElseIf Not ERPCOD.참고2 = "" Then
                    SQL = ERPCOD.CODE
                    TB모델.Items.Add(SQL)
                End If
            End If
        Next
        ' TB모델 is not cleared before the loop, so each call appends to the existing items. If no
        ' model was added, setting index 0 raises an error, which jumps to the handler and skips
        ' the bearing lists.
        TB모델.SelectedIndex = 0
        SQL = "SELECT Number FROM Bearing"
        Dim cmd As New OleDbCommand(SQL, PROJECT_CNN)
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        TBF_BEARING.Items.Clear()
        TBM_BEARING.Items.Clear()
        With reader
            ' "None" is placed first in both lists, ahead of the bearing numbers in the order the
            ' reader returns them.
            TBF_BEARING.Items.Add("None")
            TBM_BEARING.Items.Add("None")
            Do While .Read
                TBF_BEARING.Items.Add(.GetValue(.GetOrdinal("Number")))
                TBM_BEARING.Items.Add(.GetValue(.GetOrdinal("Number")))
            Loop
        End With
        reader.Close()
        Exit Sub
ERR_Renamed:
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]") '에러 넘버와 내용을 표시
    End Sub
    ''' <summary>
    ''' Asks frm_ExitDir for the outlet direction and writes it as the direction, then " - Fig ",
    ''' then the figure number; cancelling leaves the box unchanged.
    ''' </summary>
    Private Sub BT_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXIT.Click
        Dim FRM_출구방향 As New frm_ExitDir
        With FRM_출구방향
            If .ShowDialog = DialogResult.OK Then
                TB방향.Text = .FAN_Direct & " - Fig " & .FAN_Direct_No
            End If
        End With
    End Sub
End Class
End Namespace
