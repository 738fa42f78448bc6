' Moves customer-complaint records between the form's grid and its edit controls, and writes edits
' back to the [고객불만처리] table. Entering or clicking a grid cell copies the current row's columns
' into text boxes, check boxes and date boxes, turning stored eight-character date strings into
' dates. Saving runs the reverse: it rebuilds those strings from the date boxes, then sends an OLE
' DB UPDATE over PROJECT_CNN. The form-level strings TB접수일자, TB출하일자, TB처리예정일자 and TB처리일 carry the
' dates between these steps. After a save, the record's workbook under App_Path\DOC\AS is copied
' from a template if it is missing, and the grid is refreshed.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms

Namespace ObnoNia
Partial Public Class frm_AS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on cell enter, click and content click, so the fields follow the current row however
    ''' the user reaches it. Each field reads a fixed column index of DataGridView, so reordering
    ''' the grid's columns changes which field gets which value. DBNull becomes "" for text fields
    ''' and False for the four check boxes.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter, DataGridView.CellClick, DataGridView.CellContentClick
        TB접수번호.Text = IIf(TypeOf (DataGridView.Item(0, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(0, DataGridView.CurrentRow.Index).Value)
        TB거래처.Text = IIf(TypeOf (DataGridView.Item(1, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(1, DataGridView.CurrentRow.Index).Value)
        TB거래처담당자.Text = IIf(TypeOf (DataGridView.Item(2, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(2, DataGridView.CurrentRow.Index).Value)
        ' Placed after 거래처 and 거래처담당자 are filled from columns 1 and 2, since their texts are its
        ' first two arguments; moving it above them would pass the previous row's values.
        LOAD_고객담당전화번호(TB거래처.Text, TB거래처담당자.Text, "", TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
        TB제품명.Text = IIf(TypeOf (DataGridView.Item(3, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(3, DataGridView.CurrentRow.Index).Value)
        TB주문번호.Text = IIf(TypeOf (DataGridView.Item(4, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(4, DataGridView.CurrentRow.Index).Value)
        TB현장명.Text = IIf(TypeOf (DataGridView.Item(6, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(6, DataGridView.CurrentRow.Index).Value)
        TB현장담당자.Text = IIf(TypeOf (DataGridView.Item(7, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(7, DataGridView.CurrentRow.Index).Value)
        TB불만수량.Text = IIf(TypeOf (DataGridView.Item(10, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(10, DataGridView.CurrentRow.Index).Value)
        TB고객불만내용.Text = IIf(TypeOf (DataGridView.Item(12, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(12, DataGridView.CurrentRow.Index).Value)
        TB처리방안.Text = IIf(TypeOf (DataGridView.Item(13, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(13, DataGridView.CurrentRow.Index).Value)
        TB처리내용.Text = IIf(TypeOf (DataGridView.Item(14, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(14, DataGridView.CurrentRow.Index).Value)
        TB문제점발생요인.Text = IIf(TypeOf (DataGridView.Item(15, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(15, DataGridView.CurrentRow.Index).Value)
        TB재발방지대책.Text = IIf(TypeOf (DataGridView.Item(16, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(16, DataGridView.CurrentRow.Index).Value)

        TB유상수리.Checked = IIf(TypeOf (DataGridView.Item(17, DataGridView.CurrentRow.Index).Value) Is DBNull, False, DataGridView.Item(17, DataGridView.CurrentRow.Index).Value)
        TB무상수리.Checked = IIf(TypeOf (DataGridView.Item(18, DataGridView.CurrentRow.Index).Value) Is DBNull, False, DataGridView.Item(18, DataGridView.CurrentRow.Index).Value)
        TB부품교환.Checked = IIf(TypeOf (DataGridView.Item(19, DataGridView.CurrentRow.Index).Value) Is DBNull, False, DataGridView.Item(19, DataGridView.CurrentRow.Index).Value)
        TB전체교환.Checked = IIf(TypeOf (DataGridView.Item(20, DataGridView.CurrentRow.Index).Value) Is DBNull, False, DataGridView.Item(20, DataGridView.CurrentRow.Index).Value)
        TB불량유형.Text = IIf(TypeOf (DataGridView.Item(21, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(21, DataGridView.CurrentRow.Index).Value)
        TB사내담당자.Text = IIf(TypeOf (DataGridView.Item(22, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(22, DataGridView.CurrentRow.Index).Value)
        TB현장담당전화.Text = IIf(TypeOf (DataGridView.Item(23, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(23, DataGridView.CurrentRow.Index).Value)

        ' Date columns hold 8-character strings: four-digit year, then two-digit month and day. A
        ' DBNull falls back to today's date in the same form, so the pickers always receive a
        ' value. A DBNull 처리일 falls back to "", meaning not complete.
        TB접수일자 = IIf(TypeOf (DataGridView.Item(5, DataGridView.CurrentRow.Index).Value) Is DBNull, Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00"), DataGridView.Item(5, DataGridView.CurrentRow.Index).Value)
        TB출하일자 = IIf(TypeOf (DataGridView.Item(8, DataGridView.CurrentRow.Index).Value) Is DBNull, Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00"), DataGridView.Item(8, DataGridView.CurrentRow.Index).Value)
        TB처리예정일자 = IIf(TypeOf (DataGridView.Item(9, DataGridView.CurrentRow.Index).Value) Is DBNull, Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00"), DataGridView.Item(9, DataGridView.CurrentRow.Index).Value)
        TB처리일 = IIf(TypeOf (DataGridView.Item(11, DataGridView.CurrentRow.Index).Value) Is DBNull, "", DataGridView.Item(11, DataGridView.CurrentRow.Index).Value)

        ' TEMP日 is reused as the TryParse output for all four dates; each branch copies it into a
        ' box before the next parse overwrites it.
        Dim TEMP日 As Date

        ' The stored string is cut into year-month-day and read as a Date. A value shorter than 8
        ' characters or not a real date makes the date box show today.
        If Date.TryParse(Mid(TB접수일자, 1, 4) & "-" & Mid(TB접수일자, 5, 2) & "-" & Mid(TB접수일자, 7, 2), TEMP日) Then TB접수일_C.Text = TEMP日 Else TB접수일_C.Text = ""

        If Date.TryParse(Mid(TB출하일자, 1, 4) & "-" & Mid(TB출하일자, 5, 2) & "-" & Mid(TB출하일자, 7, 2), TEMP日) Then CB출하일자_C.Text = TEMP日 Else CB출하일자_C.Text = ""

        If Date.TryParse(Mid(TB처리예정일자, 1, 4) & "-" & Mid(TB처리예정일자, 5, 2) & "-" & Mid(TB처리예정일자, 7, 2), TEMP日) Then CB처리예정일자_C.Text = TEMP日 Else CB처리예정일자_C.Text = ""

        ' A DBNull 처리일 was already replaced by "" above. So this branch sees "" when the stored
        ' value is NULL or an empty string, which is what saving with 처리완료 unchecked
        ' writes.
        If TB처리일 = "" Then
            처리완료.Checked = False
        Else
            ' DATA_DISP is True only while 처리완료 and CB처리일_C are set from the grid row, and it goes
            ' back to False right after, marking that these values came from the row rather than
            ' from the user.
            DATA_DISP = True
            처리완료.Checked = True
            If Date.TryParse(Mid(TB처리일, 1, 4) & "-" & Mid(TB처리일, 5, 2) & "-" & Mid(TB처리일, 7, 2), TEMP日) Then CB처리일_C.Text = TEMP日 Else CB처리일_C.Text = ""
            DATA_DISP = False
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when a record is already shown, that is, when 접수번호 is not empty;
    ''' with an empty number it adds at once. UPDATE_GRID gets -1 here and 0 after an edit.
    ''' </summary>
    Private Sub BT신규등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT신규등록.Click
        If TB접수번호.Text <> "" Then
            If MsgBox("신규로 등록하시겠습니까?", vbYesNo) = vbNo Then
                Exit Sub
            End If
        End If

        Call 불만처리_추가등록()
        Call UPDATE_GRID(-1)
    End Sub

    ''' <summary>
    ''' Saves the shown record: it turns the date boxes into eight-character strings, updates the
    ''' row keyed by 접수번호, makes sure the record's workbook exists, then refreshes the grid. Each
    ''' date box text becomes a Date by plain assignment before On Error is set, so a box text that
    ''' is not a date ends the method with an exception that ERR_TRANS does not handle.
    ''' </summary>
    Public Sub 불만처리_수정등록(Optional ByVal 처리완료_ As Boolean = False)
        Dim TEMP As String
        Dim HH As Date

        HH = TB접수일_C.Text
        ' The format strings zero-pad each part, so a one-digit month 3 becomes "03" and the
        ' result always has eight characters.
        TB접수일자 = Format(HH.Year, "0000") & Format(HH.Month, "00") & Format(HH.Day, "00")

        HH = CB출하일자_C.Text
        TB출하일자 = Format(HH.Year, "0000") & Format(HH.Month, "00") & Format(HH.Day, "00")

        HH = CB처리예정일자_C.Text
        TB처리예정일자 = Format(HH.Year, "0000") & Format(HH.Month, "00") & Format(HH.Day, "00")

        ' When 처리완료 is unchecked, 처리일 is written as "" whatever CB처리일_C shows, and the grid
        ' handler reads that back as not complete.
        If 처리완료.Checked = True Then
            HH = CB처리일_C.Text
            TB처리일 = Format(HH.Year, "0000") & Format(HH.Month, "00") & Format(HH.Day, "00")
        Else
            TB처리일 = ""
        End If

        ' The first four characters of 접수번호 name the sub-folder. For 접수번호 ABCD0012, TB_AS폴더 is
        ' ABCD and TB_AS화일 is ABCD\ABCD0012.XLS.
        TB_AS폴더 = Mid(TB접수번호.Text, 1, 4)
        TB_AS화일 = TB_AS폴더 & "\" & TB접수번호.Text & ".XLS"

        ' From here on, any runtime error jumps to ERR_TRANS and skips the remaining save steps. A
        ' save that succeeds also falls through to that label, where Err.Number 0 shows nothing.
        On Error GoTo ERR_TRANS

        Dim Command1 As Object

        ' The OLE DB provider binds ? placeholders by position, not by the @ names used below, so
        ' the AddWithValue calls must keep the same order as the placeholders. The four repair
        ' check boxes are written into the text as 1 or 0 and have no placeholder, which leaves 21
        ' placeholders for the 21 parameters.
        TEMP = "UPDATE  " & "[고객불만처리] " & _
                "SET  " & _
                " [접수번호] = ?, " & _
                " [거래처] = ?, " & _
                " [거래처담당자] = ?, " & _
                " [제품명] = ?, " & _
                " [주문번호] = ?, " & _
                " [현장명] = ?, " & _
                " [현장담당자] = ?, " & _
                " [불만수량] = ?, " & _
                " [고객불만내용] = ?, " & _
                " [처리방안] = ?, " & _
                " [처리내용] = ?, " & _
                " [문제점발생요인] = ?, " & _
                " [재발방지대책] = ?, " & _
                " [유상수리] = " & IIf(TB유상수리.Checked = True, 1, 0) & ", " & _
                " [무상수리] = " & IIf(TB무상수리.Checked = True, 1, 0) & ", " & _
                " [부품교환] = " & IIf(TB부품교환.Checked = True, 1, 0) & ", " & _
                " [전체교환] = " & IIf(TB전체교환.Checked = True, 1, 0) & ", " & _
                " [불량유형] = ?, " & _
                " [사내담당자] = ?, " & _
                " [현장담당전화] = ?, " & _
                " [접수일자] = ?, " & _
                " [출하일자] = ?, " & _
                " [처리예정일자] = ?, " & _
                " [처리일] = ?  " & _
                " where [접수번호] = ? "

        Command1 = New OleDb.OleDbCommand(TEMP, PROJECT_CNN)
        Command1.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        Command1.Parameters.AddWithValue("@거래처", TB거래처.Text)
        Command1.Parameters.AddWithValue("@거래처담당자", TB거래처담당자.Text)
        Command1.Parameters.AddWithValue("@제품명", TB제품명.Text)
        Command1.Parameters.AddWithValue("@주문번호", TB주문번호.Text)
        Command1.Parameters.AddWithValue("@현장명", TB현장명.Text)
        Command1.Parameters.AddWithValue("@현장담당자", TB현장담당자.Text)
        Command1.Parameters.AddWithValue("@불만수량", TB불만수량.Text)
        Command1.Parameters.AddWithValue("@고객불만내용", TB고객불만내용.Text)
        Command1.Parameters.AddWithValue("@처리방안", TB처리방안.Text)
        Command1.Parameters.AddWithValue("@처리내용", TB처리내용.Text)
        Command1.Parameters.AddWithValue("@문제점발생요인", TB문제점발생요인.Text)
        Command1.Parameters.AddWithValue("@재발방지대책", TB재발방지대책.Text)
        Command1.Parameters.AddWithValue("@불량유형", TB불량유형.Text)
        Command1.Parameters.AddWithValue("@사내담당자", TB사내담당자.Text)
        Command1.Parameters.AddWithValue("@현장담당전화", TB현장담당전화.Text)
        Command1.Parameters.AddWithValue("@접수일자", TB접수일자)
        Command1.Parameters.AddWithValue("@출하일자", TB출하일자)
        Command1.Parameters.AddWithValue("@처리예정일자", TB처리예정일자)
        Command1.Parameters.AddWithValue("@처리일", TB처리일)
        ' The WHERE value comes from the same text box as the first SET value, so the row matched
        ' is the one whose 접수번호 equals what the box shows now. If no row matches, ExecuteNonQuery
        ' updates zero rows without raising an error, and the save goes on.
        Command1.Parameters.AddWithValue("@조건접수번호", TB접수번호.Text)
        Command1.ExecuteNonQuery()

        OPEN_AS화일 = App_Path & "\" + "DOC\AS\" & TB_AS화일

        ' Creates DOC, DOC\AS and the record's sub-folder, parent first.
        ' FileSystem.CreateDirectory does nothing for a folder that already exists, so repeated
        ' saves end in the same state.
        Call FileIO.FileSystem.CreateDirectory(App_Path & "\" + "DOC")
        Call FileIO.FileSystem.CreateDirectory(App_Path & "\" + "DOC\AS")
        Call FileIO.FileSystem.CreateDirectory(App_Path & "\" + "DOC\AS\" & TB_AS폴더)

        ' The template 고객불만처리.xls is copied only when the record's workbook is missing, so a
        ' workbook filled in after earlier saves is kept.
        With FileIO.FileSystem.GetFileInfo(OPEN_AS화일)
            If .Exists = True Then
            Else
                Call FileIO.FileSystem.CopyFile(App_Path & "\" + "DOC\고객불만처리.xls", OPEN_AS화일)
            End If
        End With

        ' The success message is shown before REG_고객전화번호 and EXCELL_OPEN run, so an error in
        ' either one is reported by ERR_TRANS after this message.
        MsgBox("정상등록되었습니다.")

        Call REG_고객전화번호(TB거래처.Text, TB거래처담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text, TB메일.Text, TB고객부서.Text)

        Call EXCELL_OPEN()
        Call UPDATE_GRID(0)

ERR_TRANS:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
            "[에러내용]:[" & Err.Description + "]")
        End If
    End Sub
End Class
End Namespace
