' Copies the previous grid row into the entry controls, builds drawing file names from the drawing
' number and revision, and saves a new drawing revision. A save runs REVISION_ADD_SAVE_Click, then
' ADD_DWG. ADD_DWG inserts a 제작도면 row inside a transaction, copies the chosen file to the DWG_NAME
' path under App_Path\DOC\DWG, commits, and reloads the grid for that drawing number. DWG_NAME,
' DWG_NAME_1 and DWG_NAME_ONLY share one revision-suffix rule. Enter in a field moves focus or
' runs the search.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the entry controls from the row just above the grid's current row, so a new entry can
    ''' start from the previous one's values. It does nothing when there is no current row or when
    ''' the current row is the first (index 0), since no row lies above it.
    ''' </summary>
    Private Sub 내용복사BTN_Click(sender As Object, e As EventArgs)

        If DataGridView.CurrentRow Is Nothing OrElse DataGridView.CurrentRow.Index < 1 Then Exit Sub
        ' DB_LOAD stays False while the controls are being filled and is set back to True only
        ' after every field and checkbox has been set.
        DB_LOAD = False

        ' Example: with the current row at index 3, the values come from row 2.
        Dim GRID_ROW As Integer = DataGridView.CurrentRow.Index - 1

        Dim STR_SPLIT() As String

        Grid_Data(TB주문서번호, DataGridView, "주문서번호", GRID_ROW)
        Grid_Data(TB주문일련번호, DataGridView, "주문일련번호", GRID_ROW)
        Grid_Data(TB거래처, DataGridView, "거래처", GRID_ROW)
        Grid_Data(TB모델, DataGridView, "모델", GRID_ROW)
        Grid_Data(TB규격, DataGridView, "규격", GRID_ROW)
        Grid_Data(TB풍량, DataGridView, "풍량", GRID_ROW)
        Grid_Data(TB정압, DataGridView, "정압", GRID_ROW)
        Grid_Data(TB온도, DataGridView, "온도", GRID_ROW)
        Grid_Data(TBHP, DataGridView, "HP", GRID_ROW)
        Grid_Data(TBP, DataGridView, "p", GRID_ROW)
        Grid_Data(TBHZ, DataGridView, "Hz", GRID_ROW)
        Grid_Data(TBVOLT, DataGridView, "Volt", GRID_ROW)
        Grid_Data(TBRPM, DataGridView, "RPM", GRID_ROW)
        Grid_Data(TBF_BEARING, DataGridView, "F_BEARING", GRID_ROW)
        Grid_Data(TBM_BEARING, DataGridView, "M_BEARING", GRID_ROW)
        Grid_Data(TBEQUIP, DataGridView, "EQUIP_NO", GRID_ROW)
        Grid_Data(TBPROJECT, DataGridView, "PROJECT", GRID_ROW)
        Grid_Data(TBDRIVER, DataGridView, "DRIVER", GRID_ROW)
        Grid_Data(TB댐퍼, DataGridView, "댐퍼", GRID_ROW)
        Grid_Data(TB조인트, DataGridView, "조인트", GRID_ROW)
        Grid_Data(TB소음기, DataGridView, "소음기", GRID_ROW)
        Grid_Data(TB방향, DataGridView, "방향", GRID_ROW)
        ' Reduces a value like "Fig3" to its number. "Fig" becomes "G", the text is split on G,
        ' and Val of the last piece is kept, so "Fig3" → "G3" → {"", "3"} → "3". Text with no
        ' digits after the last G becomes "0", and text without "Fig" is left unchanged.
        If TB방향.Text.Contains("Fig") Then
            TB방향.Text = TB방향.Text.Replace("Fig", "G")
            STR_SPLIT = TB방향.Text.Split(New Char() {"G"c})
            If STR_SPLIT.GetUpperBound(0) > 0 Then TB방향.Text = Val(STR_SPLIT(STR_SPLIT.GetUpperBound(0)))

        End If
        Grid_Data(TB비고1, DataGridView, "비고1", GRID_ROW)
        Grid_Data(TB비고2, DataGridView, "비고2", GRID_ROW)
        Grid_Data(TB비고3, DataGridView, "비고3", GRID_ROW)
        Grid_Data(TBIVD, DataGridView, "IVD", GRID_ROW)
        Grid_Data(TB방진, DataGridView, "방진", GRID_ROW)

        Grid_Data(TB케이싱도면, DataGridView, "케이싱도면", GRID_ROW)
        Grid_Data(TB날개도면, DataGridView, "날개도면", GRID_ROW)
        Grid_Data(TB축도면, DataGridView, "축도면", GRID_ROW)
        Grid_Data(TBBOSS도면, DataGridView, "BOSS도면", GRID_ROW)
        Grid_Data(TBMOTOR도면, DataGridView, "MOTOR도면", GRID_ROW)
        Grid_Data(TBM_BASE도면, DataGridView, "M_BASE도면", GRID_ROW)
        Grid_Data(TB기타도면명1, DataGridView, "기타도면1", GRID_ROW)
        Grid_Data(TB기타도면명2, DataGridView, "기타도면2", GRID_ROW)
        Grid_Data(TB기타도면명3, DataGridView, "기타도면3", GRID_ROW)
        Grid_Data(TB기타도면명4, DataGridView, "기타도면4", GRID_ROW)
        Grid_Data(TB외장_A, DataGridView, "외장_A", GRID_ROW)
        Grid_Data(TB외장_D1, DataGridView, "외장_D1", GRID_ROW)
        Grid_Data(TB외장_D2, DataGridView, "외장_D2", GRID_ROW)
        Grid_Data(CB_방진종류, DataGridView, "방진종류", GRID_ROW)
        Grid_Data(CB_IP등급, DataGridView, "IP등급", GRID_ROW)
        Grid_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", GRID_ROW)
        Grid_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", GRID_ROW)
        Grid_Data(TB_샤프트두께, DataGridView, "샤프트두께", GRID_ROW)
        Grid_Data(TB_샤프트길이, DataGridView, "샤프트길이", GRID_ROW)

        Grid_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", GRID_ROW)
        Grid_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", GRID_ROW)
        Grid_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", GRID_ROW)
        Grid_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", GRID_ROW)
        Grid_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", GRID_ROW)
        Grid_Data(제작도진행, DataGridView, "제작도진행", GRID_ROW)


        ' Each of the four extra-drawing checkboxes is checked exactly when its name field
        ' received non-empty text.
        If TB기타도면명1.Text <> "" Then
            TB기타도면1.Checked = True
        Else
            TB기타도면1.Checked = False
        End If

        If TB기타도면명2.Text <> "" Then
            TB기타도면2.Checked = True
        Else
            TB기타도면2.Checked = False
        End If

        If TB기타도면명3.Text <> "" Then
            TB기타도면3.Checked = True
        Else
            TB기타도면3.Checked = False
        End If

        If TB기타도면명4.Text <> "" Then
            TB기타도면4.Checked = True
        Else
            TB기타도면4.Checked = False
        End If

        ' All drawing checkboxes and extra-drawing name fields end up enabled after a copy,
        ' whatever their state before.
        TB케이싱도면.Enabled = True
        TB날개도면.Enabled = True
        TB축도면.Enabled = True
        TBBOSS도면.Enabled = True
        TBMOTOR도면.Enabled = True
        TBM_BASE도면.Enabled = True
        TB기타도면1.Enabled = True
        TB기타도면2.Enabled = True
        TB기타도면3.Enabled = True
        TB기타도면4.Enabled = True

        TB기타도면명1.Enabled = True
        TB기타도면명2.Enabled = True
        TB기타도면명3.Enabled = True
        TB기타도면명4.Enabled = True

        DB_LOAD = True
    End Sub

    ''' <summary>
    ''' Builds the drawing file's relative path: the first four characters of the drawing number as
    ''' folder, then the number, a revision suffix and ".DWG". A revision above 9 gives "-R" &amp;
    ''' n, one from 1 to 9 gives "-R0" &amp; n, and 0, blank or non-numeric gives none. For example,
    ''' "AB12-345" with revision "3" gives "AB12\AB12-345-R03.DWG", and revision "12" gives
    ''' "...-R12.DWG".
    ''' </summary>
    Public Function DWG_NAME() As String
        Dim STR As String
        STR = Mid(TB도면번호.Text, 1, 4) & "\" & TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), "")) & ".DWG"
        DWG_NAME = STR
    End Function

    ''' <summary>
    ''' Same folder, number and revision suffix as DWG_NAME, but without the ".DWG" extension.
    ''' </summary>
    Public Function DWG_NAME_1() As String
        Dim STR As String
        STR = Mid(TB도면번호.Text, 1, 4) & "\" & TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), ""))
        DWG_NAME_1 = STR
    End Function

    ''' <summary>
    ''' Only the drawing number with its revision suffix, with no folder or extension, e.g.
    ''' "AB12-345-R03".
    ''' </summary>
    Public Function DWG_NAME_ONLY() As String
        Dim STR As String
        STR = TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), ""))
        DWG_NAME_ONLY = STR
    End Function

    ''' <summary>
    ''' Save entry point: it refuses to continue until FILE_CHK is True, then sets the revision from
    ''' GET_도면번호 for the current drawing number and calls ADD_DWG.
    ''' </summary>
    Private Sub REVISION_ADD_SAVE_Click(sender As Object, e As EventArgs)
        On Error GoTo ERR_I
        If FILE_CHK = False Then MsgBox("등록할 화일을 선댁하세요") : Exit Sub

        ' ADD_DWG reads TBREVISION for both the stored REVISION and the file name, so it must be
        ' set before the call.
        TBREVISION.Text = GET_도면번호(TB도면번호.Text)
        ADD_DWG()

        ' ADD_DWG traps its own errors, so the file field and FILE_CHK are cleared here whether or
        ' not the save succeeded.
        TB도면.Text = ""
        FILE_CHK = False
' The normal path also falls through to this label, so the message appears only when Err.Number is
' non-zero.
ERR_I:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Inserts one 제작도면 row from the form fields, copies the chosen file into the drawing store,
    ''' commits, then reloads the grid with every revision of this drawing number.
    ''' </summary>
    Public Sub ADD_DWG()
        On Error GoTo ERR_I
        Dim CMD As New OleDb.OleDbCommand
        Dim Tran As OleDbTransaction = Nothing

        ' OleDb binds ? placeholders by position, not by name, so each AddWithValue must stay in
        ' the same order as its ? and its column; the "@" names are ignored.
        SQL = "INSERT INTO [제작도면] ( [도면번호],[주문서번호],[주문일련번호],[거래처],[모델],[규격],[풍량],[정압],[온도],[HP],[p],[Hz],[Volt],[RPM],[F_BEARING],"
        SQL = SQL & "[M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [비고1], [비고2], [비고3], "
        SQL = SQL & "[케이싱도면],[날개도면],[축도면],[BOSS도면],[MOTOR도면],[M_BASE도면],[기타도면1],[기타도면2],[기타도면3],[기타도면4],[외장_A], [외장_D1], [외장_D2], 방진종류, IP등급, 케이싱보온유무, 냉각날개유무, 샤프트두께, 샤프트길이, FAN풀리형식, FAN풀리외경, MOTOR풀리형식, MOTOR풀리외경, MOTOR_DIR,제작도진행, [방향],[작성자],[작성일], [REVISION] ) VALUES ("
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@도면번호", TB도면번호.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@주문일련번호", TB주문일련번호.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@거래처", TB거래처.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@모델", TB모델.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@규격", TB규격.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@풍량", TB풍량.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@정압", TB정압.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@온도", TB온도.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@HP", TBHP.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@p", TBP.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@Hz", TBHZ.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@Volt", TBVOLT.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@RPM", TBRPM.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@F_BEARING", TBF_BEARING.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@M_BEARING", TBM_BEARING.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@EQUIP_NO", TBEQUIP.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@PROJECT", TBPROJECT.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@DRIVER", TBDRIVER.Text)
        ' Checkbox columns are written as a literal 1 or 0 with no parameter, so they do not shift
        ' the parameter order.
        SQL = SQL & " " & IIf(TB방진.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@댐퍼", TB댐퍼.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@조인트", TB조인트.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@소음기", TB소음기.Text)
        SQL = SQL & " " & IIf(TBIVD.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@비고1", TB비고1.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@비고2", TB비고2.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@비고3", TB비고3.Text)

        SQL = SQL & " " & IIf(TB케이싱도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TB날개도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TB축도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBBOSS도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBMOTOR도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBM_BASE도면.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@기타도면1", TB기타도면명1.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@기타도면2", TB기타도면명2.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@기타도면3", TB기타도면명3.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@기타도면4", TB기타도면명4.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@외장_A", TB외장_A.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@외장_D1", TB외장_D1.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@외장_D2", TB외장_D2.Text)

        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@방진종류", CB_방진종류.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@IP등급", CB_IP등급.Text)
        SQL = SQL & " " & IIf(CB_케이싱보온유무.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(CB_냉각날개유무.Checked, 1, 0) & ",  "

        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@샤프트두께", TB_샤프트두께.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@샤프트길이", TB_샤프트길이.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@FAN풀리형식", TB_FAN풀리형식.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@FAN풀리외경", TB_FAN풀리외경.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@MOTOR풀리형식", TB_MOTOR풀리형식.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@MOTOR풀리외경", TB_MOTOR풀리외경.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@MOTOR_DIR", TB_MOTOR_DIR.Text)
        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@제작도진행", 제작도진행.Text)

        SQL = SQL & " ?,  "
        CMD.Parameters.AddWithValue("@방향", TB방향.Text)
        ' 작성자 is this machine's host name, and 작성일 is six digits: a two-digit year, month and day,
        ' each zero-padded.
        SQL = SQL & " '" & System.Net.Dns.GetHostName & "', "

        SQL = SQL & " '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "', "
        ' REVISION is stored as the number Val returns, so blank text saves 0.
        SQL = SQL & " " & Val(TBREVISION.Text) & "  "

        SQL = SQL & " ) "


        CMD.CommandText = SQL
        CMD.Connection = PROJECT_CNN()
        ' The transaction is opened on PROJECT_CNN and attached to the command before it runs, so
        ' the insert stays uncommitted until the file copy finishes.
        Tran = PROJECT_CNN.BeginTransaction()
        CMD.Transaction = Tran
        CMD.ExecuteNonQuery()


        ' The row is committed only after the file is copied, so a copy failure rolls it back.
        SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
        ' An existing file at the target path is deleted so the copy can replace it. Otherwise the
        ' DOC\DWG folder and its four-character subfolder are created; CreateDirectory does not
        ' fail when a folder already exists.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(SAVE_FILENAME)

        Else
            Microsoft.VisualBasic.FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
            Microsoft.VisualBasic.FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))

        End If

        ' The source is the path held in TB도면. An error here jumps to ERR_I, which rolls back the
        ' insert.
        Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(TB도면.Text,
           SAVE_FILENAME)
        Tran.Commit()

        MsgBox("정상등록 되었습니다.")

        Dim STR_SQL1 As String
        ' The reload filters on the saved drawing number with the newest revision first, so the
        ' new row shows at the top.
        STR_SQL1 = SELECT_STR & " Where [도면번호] = ? ORDER BY [REVISION] DESC"

        Dim DSet1 As DataTable = New DataTable
        Dim DAdapter1 As OleDbDataAdapter


        DAdapter1 = New OleDbDataAdapter(STR_SQL1, PROJECT_CNN)
        DAdapter1.SelectCommand.Parameters.AddWithValue("@도면번호", TB도면번호.Text)
        DSet1.Locale = System.Globalization.CultureInfo.InvariantCulture
        DSet1.Clear()
        DAdapter1.Fill(DSet1)
        DataGridView.DataSource = DSet1

        Dim J As Integer
        ' Resets 부품도면 entries 0 through 10, eleven in all.
        For J = 0 To 10
            부품도면(J) = ""
        Next


ERR_I:
        If Err.Number <> 0 Then
            ' After Commit the transaction's Connection is Nothing, so an error during the grid
            ' reload does not try to roll back a committed row. Tran is still Nothing when the
            ' error came before BeginTransaction.
            If Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then
                Tran.Rollback()
            End If
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub


    ''' <summary>
    ''' Pressing Enter in either the drawing-number or the customer search box reruns GRID_DISP.
    ''' </summary>
    Private Sub TB거래처_검색_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB도면번호검색.KeyUp, TB거래처_검색.KeyUp
        If e.KeyCode = Keys.Enter Then
            GRID_DISP()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in any listed field moves focus to the next control as Tab would. A multiline
    ''' TextBox is skipped so that Enter stays a line break there.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
         TB거래처.KeyUp, TB주문일련번호.KeyUp, TB주문서번호.KeyUp, TBEQUIP.KeyUp, TBP.KeyUp, TBHP.KeyUp _
        , TB온도.KeyUp, TB정압.KeyUp, TB풍량.KeyUp, TB규격.KeyUp, TBRPM.KeyUp, TBVOLT.KeyUp, TBHZ.KeyUp _
        , TBPROJECT.KeyUp, TB비고3.KeyUp, TB비고2.KeyUp, TB비고1.KeyUp, TBIVD.KeyUp, TB방진.KeyUp, TB방향.KeyUp _
        , TB댐퍼.KeyUp, TB조인트.KeyUp, TB소음기.KeyUp, TB모델.KeyUp, TBF_BEARING.KeyUp, TBM_BEARING.KeyUp, TBDRIVER.KeyUp

        If e.KeyCode = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox AndAlso CType(Me.ActiveControl, TextBox).Multiline Then
                Exit Sub
            End If
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If

    End Sub

End Class
End Namespace
