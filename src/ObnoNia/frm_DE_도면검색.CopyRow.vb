' Works with drawing numbers on the drawing search form. It can register a run of consecutive
' drawing numbers in the 제작도면 table, fill the form's fields from a grid row, build drawing file
' paths from the drawing number and revision, and close the form with a chosen number. Bulk
' registration gets its starting number from GET_도면번호. It then inserts one row per number over the
' shared PROJECT_CNN connection, using whatever the form's fields currently hold. So after the
' copy handler fills those fields from the grid, registering repeats that row's contents under
' each new number.
Namespace ObnoNia
Partial Public Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Registers the number of drawings typed in TB도면선등록, numbered consecutively from the next
    ''' number GET_도면번호 returns, after the user confirms. Any runtime error jumps to ERR_Renamed,
    ''' which stops the loop and shows the error number and description.
    ''' </summary>
    Private Sub 도면선등록_Click(sender As System.Object, e As System.EventArgs)
        On Error GoTo ERR_Renamed
        Dim CNT, I As Integer
        Dim CNT_DWG As String
        Dim DWNO As String

        ' Empty, non-numeric or below-one counts end the handler silently, before any query or
        ' prompt.
        If TB도면선등록.Text = "" Then Exit Sub
        If IsNumeric(TB도면선등록.Text) = False Then Exit Sub
        If Val(TB도면선등록.Text) < 1 Then Exit Sub

        ' The returned string is split below: its first four characters become a fixed prefix, and
        ' characters five onward are read as the starting sequence number.
        CNT_DWG = GET_도면번호("")

        If MsgBox("도면번호 " & CNT_DWG & " 부터 " & Val(TB도면선등록.Text) & "개를 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Val of the sequence part yields 0 when the string is four characters or shorter. For
        ' example, a prefix followed by "0042" gives CNT = 42.
        CNT = Val(Mid(CNT_DWG, 5, 5))
        CNT_DWG = Mid(CNT_DWG, 1, 4)

        ' The loop bounds are evaluated once, so a count of 3 gives I = 0, 1, 2 and three inserts.
        For I = 0 To Val(TB도면선등록.Text) - 1
            DWNO = CNT_DWG
            ' Zero-pads the sequence to four digits. With CNT = 42: I = 0 gives "0042", and I = 58
            ' gives 100, so "0100". Values of 10000 or more are appended unpadded and make a
            ' longer number.
            If CNT + I < 10 Then
                DWNO = DWNO + "000" + (CNT + I).ToString
            ElseIf CNT + I < 100 Then
                DWNO = DWNO + "00" + (CNT + I).ToString
            ElseIf CNT + I < 1000 Then
                DWNO = DWNO + "0" + (CNT + I).ToString
            Else
                DWNO = DWNO + (CNT + I).ToString
            End If

            ' SQL is declared outside this method and is rebuilt from scratch on each pass. The
            ' column list is positional, so its order must match the VALUES list built below.
            SQL = "INSERT INTO [제작도면] ( [도면번호],[주문서번호],[주문일련번호],[거래처],[모델],[규격],[풍량],[정압],[온도],[HP],[p],[Hz],[Volt],[RPM],[F_BEARING],"
            SQL = SQL & "[M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [비고1], [비고2], [비고3], "
            SQL = SQL & "[케이싱도면],[날개도면],[축도면],[BOSS도면],[MOTOR도면],[M_BASE도면],[기타도면1],[기타도면2],[기타도면3],[기타도면4],[방향],[작성자],[작성일] ) VALUES ("

            SQL = SQL & " '" & DWNO & "',  "
            ' Single quotes in text fields are doubled so they stay inside the SQL string literal.
            SQL = SQL & " '" & Replace(TB주문서번호.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB주문일련번호.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB거래처.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB모델.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB규격.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB풍량.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB정압.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB온도.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBHP.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBP.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBHZ.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBVOLT.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBRPM.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBF_BEARING.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBM_BEARING.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBEQUIP.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBPROJECT.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TBDRIVER.Text, "'", "''") & "',  "
            ' Checkbox fields go in unquoted as 1 or 0.
            SQL = SQL & " " & IIf(TB방진.Checked = True, 1, 0) & ",  "
            SQL = SQL & " '" & Replace(TB댐퍼.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB조인트.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB소음기.Text, "'", "''") & "',  "
            SQL = SQL & " " & IIf(TBIVD.Checked = True, 1, 0) & ",  "
            SQL = SQL & " '" & Replace(TB비고1.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB비고2.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB비고3.Text, "'", "''") & "',  "
            SQL = SQL & " " & IIf(TB케이싱도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " " & IIf(TB날개도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " " & IIf(TB축도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " " & IIf(TBBOSS도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " " & IIf(TBMOTOR도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " " & IIf(TBM_BASE도면.Checked = True, 1, 0) & ",  "
            SQL = SQL & " '" & Replace(TB기타도면명1.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB기타도면명2.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB기타도면명3.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB기타도면명4.Text, "'", "''") & "',  "
            SQL = SQL & " '" & Replace(TB방향.Text, "'", "''") & "',  "
            ' The 작성자 column receives the machine's host name, not a user name.
            SQL = SQL & " '" & Replace(System.Net.Dns.GetHostName(), "'", "''") & "', "
            ' 작성일 is six characters: the two-digit year (year Mod 100), then the two-digit month
            ' and the two-digit day.
            SQL = SQL & " '" & Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00") & "' "
            SQL = SQL & " ) "

            ' PROJECT_CNN must already be open. Each number is a separate insert with no
            ' transaction here, so a failure partway leaves the earlier rows in the table.
            Dim CMD As OleDb.OleDbCommand = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
            CMD.ExecuteNonQuery()
        Next
        ' After success, execution falls through to the label. Err.Number is 0 there, so no error
        ' box follows this message.
        MsgBox("도면번호가 정상 등록되었습니다")

ERR_Renamed:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Fills the form from the grid row above the current one (CurrentRow.Index - 1), not from the
    ''' selected row.
    ''' </summary>
    Private Sub 내용복사BTN_Click(sender As System.Object, e As System.EventArgs)
        ' Row 0 has no row above it, so it is rejected along with having no current row.
        If DataGridView.CurrentRow Is Nothing OrElse DataGridView.CurrentRow.Index < 1 Then Exit Sub

        ' DB_LOAD stays False while the controls are filled and is set to True at the end.
        DB_LOAD = False

        ' Grid columns are read by fixed position. DBNull text cells become "". IIf evaluates both
        ' branches, which is harmless here because both only read the same cell.
        TB주문서번호.Text = IIf(TypeOf (DataGridView.Item(1, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(1, DataGridView.CurrentRow.Index - 1).Value)
        TB주문일련번호.Text = IIf(TypeOf (DataGridView.Item(2, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(2, DataGridView.CurrentRow.Index - 1).Value)
        TB거래처.Text = IIf(TypeOf (DataGridView.Item(3, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(3, DataGridView.CurrentRow.Index - 1).Value)
        TB모델.Text = IIf(TypeOf (DataGridView.Item(4, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(4, DataGridView.CurrentRow.Index - 1).Value)
        TB규격.Text = IIf(TypeOf (DataGridView.Item(5, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(5, DataGridView.CurrentRow.Index - 1).Value)
        TB풍량.Text = IIf(TypeOf (DataGridView.Item(6, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(6, DataGridView.CurrentRow.Index - 1).Value)
        TB정압.Text = IIf(TypeOf (DataGridView.Item(7, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(7, DataGridView.CurrentRow.Index - 1).Value)
        TB온도.Text = IIf(TypeOf (DataGridView.Item(8, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(8, DataGridView.CurrentRow.Index - 1).Value)
        TBHP.Text = IIf(TypeOf (DataGridView.Item(9, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(9, DataGridView.CurrentRow.Index - 1).Value)
        TBP.Text = IIf(TypeOf (DataGridView.Item(10, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(10, DataGridView.CurrentRow.Index - 1).Value)
        TBHZ.Text = IIf(TypeOf (DataGridView.Item(11, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(11, DataGridView.CurrentRow.Index - 1).Value)
        TBVOLT.Text = IIf(TypeOf (DataGridView.Item(12, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(12, DataGridView.CurrentRow.Index - 1).Value)
        TBRPM.Text = IIf(TypeOf (DataGridView.Item(13, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(13, DataGridView.CurrentRow.Index - 1).Value)
        TBF_BEARING.Text = IIf(TypeOf (DataGridView.Item(14, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(14, DataGridView.CurrentRow.Index - 1).Value)
        TBM_BEARING.Text = IIf(TypeOf (DataGridView.Item(15, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(15, DataGridView.CurrentRow.Index - 1).Value)
        TBEQUIP.Text = IIf(TypeOf (DataGridView.Item(16, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(16, DataGridView.CurrentRow.Index - 1).Value)
        TBPROJECT.Text = IIf(TypeOf (DataGridView.Item(17, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(17, DataGridView.CurrentRow.Index - 1).Value)
        TBDRIVER.Text = IIf(TypeOf (DataGridView.Item(18, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(18, DataGridView.CurrentRow.Index - 1).Value)
        TB댐퍼.Text = IIf(TypeOf (DataGridView.Item(19, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(19, DataGridView.CurrentRow.Index - 1).Value)
        TB조인트.Text = IIf(TypeOf (DataGridView.Item(20, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(20, DataGridView.CurrentRow.Index - 1).Value)
        TB소음기.Text = IIf(TypeOf (DataGridView.Item(21, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(21, DataGridView.CurrentRow.Index - 1).Value)

        ' Checkbox columns are assigned without the DBNull check and depend on implicit conversion
        ' of the cell value to Boolean.
        TBIVD.Checked = DataGridView.Item(22, DataGridView.CurrentRow.Index - 1).Value
        TB방진.Checked = DataGridView.Item(23, DataGridView.CurrentRow.Index - 1).Value

        TB방향.Text = IIf(TypeOf (DataGridView.Item(24, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(24, DataGridView.CurrentRow.Index - 1).Value)
        TB비고1.Text = IIf(TypeOf (DataGridView.Item(25, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(25, DataGridView.CurrentRow.Index - 1).Value)
        TB비고2.Text = IIf(TypeOf (DataGridView.Item(26, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(26, DataGridView.CurrentRow.Index - 1).Value)
        TB비고3.Text = IIf(TypeOf (DataGridView.Item(27, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(27, DataGridView.CurrentRow.Index - 1).Value)

        TB케이싱도면.Checked = DataGridView.Item(28, DataGridView.CurrentRow.Index - 1).Value
        TB날개도면.Checked = DataGridView.Item(29, DataGridView.CurrentRow.Index - 1).Value
        TB축도면.Checked = DataGridView.Item(30, DataGridView.CurrentRow.Index - 1).Value
        TBBOSS도면.Checked = DataGridView.Item(31, DataGridView.CurrentRow.Index - 1).Value
        TBMOTOR도면.Checked = DataGridView.Item(32, DataGridView.CurrentRow.Index - 1).Value
        TBM_BASE도면.Checked = DataGridView.Item(33, DataGridView.CurrentRow.Index - 1).Value

        TB기타도면명1.Text = IIf(TypeOf (DataGridView.Item(34, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(34, DataGridView.CurrentRow.Index - 1).Value)
        TB기타도면명2.Text = IIf(TypeOf (DataGridView.Item(35, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(35, DataGridView.CurrentRow.Index - 1).Value)
        TB기타도면명3.Text = IIf(TypeOf (DataGridView.Item(36, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(36, DataGridView.CurrentRow.Index - 1).Value)
        TB기타도면명4.Text = IIf(TypeOf (DataGridView.Item(37, DataGridView.CurrentRow.Index - 1).Value) Is System.DBNull, "", DataGridView.Item(37, DataGridView.CurrentRow.Index - 1).Value)

        ' The drawing number in column 38 is copied directly, with no DBNull check.
        TB도면번호.Text = DataGridView.Item(38, DataGridView.CurrentRow.Index - 1).Value

        ' Each extra-drawing checkbox is ticked only when its name field received non-empty text.
        If TB기타도면명1.Text <> "" Then TB기타도면1.Checked = True Else TB기타도면1.Checked = False
        If TB기타도면명2.Text <> "" Then TB기타도면2.Checked = True Else TB기타도면2.Checked = False
        If TB기타도면명3.Text <> "" Then TB기타도면3.Checked = True Else TB기타도면3.Checked = False
        If TB기타도면명4.Text <> "" Then TB기타도면4.Checked = True Else TB기타도면4.Checked = False

        ' All drawing checkboxes and extra-drawing name fields are enabled, whatever state they
        ' were in before the copy.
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
    ''' Builds a relative path: the first four characters of the drawing number, a backslash, the
    ''' full number, an optional revision suffix, then ".DWG". The revision is read with Val. It
    ''' adds "-R" plus the value above 9, "-R0" plus the value for 1 to 9, and nothing for zero,
    ''' negative or non-numeric text. So revision 3 gives prefix\number-R03.DWG, and revision 12
    ''' gives prefix\number-R12.DWG.
    ''' </summary>
    Public Function DWG_NAME() As String
        DWG_NAME = Mid(TB도면번호.Text, 1, 4) + "\" + _
     TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), "")) & ".DWG"
    End Function
    ''' <summary>
    ''' Same path as DWG_NAME but without the ".DWG" extension.
    ''' </summary>
    Public Function DWG_NAME_1() As String
        DWG_NAME_1 = Mid(TB도면번호.Text, 1, 4) + "\" + _
     TB도면번호.Text & IIf(Val(TBREVISION.Text) > 9, "-R" & Val(TBREVISION.Text), IIf(Val(TBREVISION.Text) > 0, "-R0" & Val(TBREVISION.Text), ""))
    End Function

    ''' <summary>
    ''' Closes the form, leaving the chosen drawing number in Result_DWGNO.
    ''' </summary>
    Private Sub REVISION_ADD_SAVE_Click(sender As Object, e As EventArgs)
        ' REVISION_ADD is set before the empty-grid check, so it stays True even when the handler
        ' exits at the message below.
        REVISION_ADD = True
        If DataGridView.RowCount < 1 Then
            MsgBox("도면검색후 원하시는 도면을 선택하신후 선택하세요")
            Exit Sub
        End If
        ' The drawing number is taken from TB도면번호, which the copy handler fills, not from the grid
        ' selection directly.
        Result_DWGNO = TB도면번호.Text


        Me.Close()
    End Sub

End Class
End Namespace
