' Handles the work order form's deletion of a work order, its listing and opening of drawing files
' for the orders in the grid, and its syncing of the OUTPUT_EXCELL list with the grid. Deleting
' removes one WORKING_ORDER_LIST_T row, sets 작업진행 to 0 on the WORKING_ORDER_T rows it names, and
' then calls 작업지시서검색. The shared 도면출력_Click queries 제작도면 and builds candidate DWG paths under
' App_Path. It fills the list box and the DWG_FILE_NAMES array, passed by reference, in the same
' order. The two open handlers then index that array by list position, so they depend on
' 도면출력_Click having run first.
Namespace ObnoNia
Partial Public Class frm_작업지시서관리
    Inherits System.Windows.Forms.Form

    Private Sub BT_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DELETE.Click
        ' Any runtime error jumps to PPP, which shows the error number and text. Statements that
        ' ran before the error stay applied, because nothing wraps the delete and the updates
        ' together.
        On Error GoTo PPP

        If Me.DataGridView.RowCount <= 0 Then Exit Sub

        If MsgBox("선택하신 작업지시서를 삭제 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim UPDATE_WORK_RECORD As WORKING_ORDER_RECORD

        ' The three keys are read from the grid with index -1 rather than a row number, and the
        ' delete and updates below use only these values.
        Grid_Data(UPDATE_WORK_RECORD.작업지시서번호, Me.DataGridView, "작업지시서번호", -1)
        Grid_Data(UPDATE_WORK_RECORD.출고대장번호, Me.DataGridView, "출고대장번호", -1)
        Grid_Data(UPDATE_WORK_RECORD.출고대장번호_LIST, Me.DataGridView, "출고대장번호_LIST", -1)

        Dim 리스트() As String
        Dim 문자 As String
        Dim CMD As OleDb.OleDbCommand

        문자 = " DELETE FROM WORKING_ORDER_LIST_T  "
        문자 = 문자 & ControlChars.NewLine & " WHERE 작업지시서번호 = '" & Replace(UPDATE_WORK_RECORD.작업지시서번호, "'", "''") & "' and 출고대장번호 = '" & Replace(UPDATE_WORK_RECORD.출고대장번호, "'", "''") & "'"

        ' The delete matches on both 작업지시서번호 and 출고대장번호, so a row is removed only when both values
        ' agree.
        CMD = New OleDb.OleDbCommand(문자, CNN())
        CMD.ExecuteNonQuery()

        ' A comma-separated 출고대장번호_LIST such as "A,B" resets 작업진행 on each listed 출고대장번호 in turn.
        ' An empty list falls back to the row's single 출고대장번호.
        If UPDATE_WORK_RECORD.출고대장번호_LIST <> "" Then
            리스트 = UPDATE_WORK_RECORD.출고대장번호_LIST.Split(",")
            For i As Integer = 0 To 리스트.GetUpperBound(0)
                문자 = "UPDATE WORKING_ORDER_T SET 작업진행=0 WHERE  출고대장번호 = '" & Replace(리스트(i), "'", "''") & "'"
                CMD = New OleDb.OleDbCommand(문자, CNN())
                CMD.ExecuteNonQuery()
            Next
        Else
            문자 = "UPDATE WORKING_ORDER_T SET 작업진행=0 WHERE  출고대장번호 = '" & Replace(UPDATE_WORK_RECORD.출고대장번호, "'", "''") & "'"
            CMD = New OleDb.OleDbCommand(문자, CNN())
            CMD.ExecuteNonQuery()
        End If

        ' The confirmation message and the follow-up call to 작업지시서검색 are reached only when no
        ' statement raised an error.
        MsgBox("삭제가 완료되었습니다.")
        작업지시서검색()

        Exit Sub
PPP:
        ' The error is reported as a message box only, and the handler then leaves the Sub.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & ControlChars.NewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub 도면출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 도면출력.Click
        도면출력_Click(DataGridView, 주문서번호, ListDwg, DWG_FILE_NAMES)
    End Sub

    ''' <summary>The drawing list of 도면출력 on the grid, order number box and list handed in: frm_출고대장관리 shows its list through it too.</summary>
    Friend Shared Sub 도면출력_Click(ByVal DataGridView As DataGridView, ByVal 주문서번호 As TextBox, ByVal ListDwg As ListBox, ByRef DWG_FILE_NAMES(,) As String)

        On Error GoTo ERR_PRO
        Dim CMD As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim SQL As String
        Dim 주문서번호LIST, DWG_NAME, DWG_NAME01, 문자 As String
        Dim i, k As Integer
        Dim 리스트() As String
        Dim UPDATE_WORK_RECORD() As WORKING_ORDER_RECORD
        ' Starts with one record slot per grid row, which the Yes branch uses to collect order
        ' numbers from every row.
        ReDim UPDATE_WORK_RECORD(DataGridView.RowCount - 1)

        SQL = "SELECT count(*) as cnt FROM 제작도면 WHERE 주문서번호 in ( " & 주문서번호LIST & ")"
        ' Answering Yes gathers each distinct 주문서번호 from all grid rows. Answering No uses only the
        ' text box value.
        If MsgBox("검색된 전체 리스트의 도면을 OPEN할까요?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            주문서번호LIST = ""
            For i = 0 To DataGridView.RowCount - 1
                Grid_Data(UPDATE_WORK_RECORD(i).출고대장번호, DataGridView, "출고대장번호", i)
                Grid_Data(UPDATE_WORK_RECORD(i).주문서번호, DataGridView, "주문서번호", i)
                Grid_Data(UPDATE_WORK_RECORD(i).NO, DataGridView, "NO", i)
                ' A NO such as "3~5" is split at the tilde into its parts. Otherwise Val stores
                ' the single number in 일련번호(0), so non-numeric text becomes 0.
                If UPDATE_WORK_RECORD(i).NO.Contains("~") Then
                    UPDATE_WORK_RECORD(i).일련번호 = UPDATE_WORK_RECORD(i).NO.Split("~")
                Else
                    ReDim UPDATE_WORK_RECORD(i).일련번호(0)
                    UPDATE_WORK_RECORD(i).일련번호(0) = Val(UPDATE_WORK_RECORD(i).NO)
                End If

                ' The quoted value is checked before it is appended, so duplicates are skipped.
                ' For example, rows with orders A, A, B give 'A','B'.
                If 주문서번호LIST.Contains("'" & Replace(UPDATE_WORK_RECORD(i).주문서번호, "'", "''") & "'") = False Then
                    If 주문서번호LIST <> "" Then
                        주문서번호LIST = 주문서번호LIST & ","
                    End If
                    주문서번호LIST = 주문서번호LIST & "'" & Replace(UPDATE_WORK_RECORD(i).주문서번호, "'", "''") & "'"
                End If

            Next

            SQL = "SELECT count(*) as cnt FROM 제작도면 WHERE 주문서번호 in ( " & 주문서번호LIST & ")"
            CMD = New OleDb.OleDbCommand(SQL, CNN())
            READER = CMD.ExecuteReader()

            If READER.Read Then
                ' The count is read into i, reusing the loop variable. The record array is then
                ' resized to exactly that many drawing rows, which discards the grid data
                ' collected above.
                DATA_READ_DB(READER, "cnt", i)
                If i <= 0 Then
                    READER.Close()
                    MsgBox("출고대장 리스트에 등록된 도면이 없습니다.")
                    Exit Sub
                Else
                    ReDim UPDATE_WORK_RECORD(i - 1)
                    READER.Close()
                End If
            Else
                READER.Close()
                Exit Sub
            End If
        Else
            주문서번호LIST = "'" & Replace(주문서번호.Text, "'", "''") & "'"
            ' Only the order number in the text box is queried, starting with a single record slot
            ' that grows as rows are read.
            ReDim UPDATE_WORK_RECORD(0)
        End If

        SQL = "SELECT * FROM 제작도면 WHERE 주문서번호 in ( " & 주문서번호LIST & ")"
        CMD = New OleDb.OleDbCommand(SQL, CNN())
        READER = CMD.ExecuteReader()
        i = 0
        Do Until READER.Read = False
            ' A row beyond the current bound grows the array by one slot, so the No branch's
            ' single-slot start also works: three rows end at bound 2.
            If i > UPDATE_WORK_RECORD.GetUpperBound(0) Then ReDim Preserve UPDATE_WORK_RECORD(i)
            Call DATA_READ_DB(READER, "도면번호", UPDATE_WORK_RECORD(i).도면번호)
            Call DATA_READ_DB(READER, "REVISION", UPDATE_WORK_RECORD(i).REVISION)
            Call DATA_READ_DB(READER, "주문서번호", UPDATE_WORK_RECORD(i).주문서번호)
            Call DATA_READ_DB(READER, "주문일련번호", UPDATE_WORK_RECORD(i).NO)

            If UPDATE_WORK_RECORD(i).NO.Contains("~") Then
                UPDATE_WORK_RECORD(i).일련번호 = UPDATE_WORK_RECORD(i).NO.Split("~")
            Else
                ReDim UPDATE_WORK_RECORD(i).일련번호(0)
                UPDATE_WORK_RECORD(i).일련번호(0) = Val(UPDATE_WORK_RECORD(i).NO)
            End If
            Call DATA_READ_DB(READER, "제작도진행", UPDATE_WORK_RECORD(i).도면)
            i = i + 1
        Loop
        READER.Close()

        ' These suffixes are tried after each base name in this order, as name_C.DWG, name_W.DWG
        ' and so on. Their order sets the order of files in the list.
        Dim DWG_ORDER(9) As String
        DWG_ORDER(0) = "C"
        DWG_ORDER(1) = "W"
        DWG_ORDER(2) = "S"
        DWG_ORDER(3) = "B"
        DWG_ORDER(4) = "M"
        DWG_ORDER(5) = "MB"
        DWG_ORDER(6) = "1"
        DWG_ORDER(7) = "2"
        DWG_ORDER(8) = "3"
        DWG_ORDER(9) = "4"


        DWG_NAME01 = ""
        For i = 0 To UPDATE_WORK_RECORD.GetUpperBound(0)
            ' A REVISION above 0 appends -R and two digits. For example, drawing ABCD123 at
            ' revision 3 gives DOC\DWG\ABCD\ABCD123-R03, where the subfolder is the first four
            ' characters of the drawing number.
            If Val(UPDATE_WORK_RECORD(i).REVISION) > 0 Then
                DWG_NAME = App_Path & "\DOC\DWG\" & Mid(UPDATE_WORK_RECORD(i).도면번호, 1, 4) & "\" & UPDATE_WORK_RECORD(i).도면번호 & "-R" & Format(Val(UPDATE_WORK_RECORD(i).REVISION), "00")
            Else
                DWG_NAME = App_Path & "\DOC\DWG\" & Mid(UPDATE_WORK_RECORD(i).도면번호, 1, 4) & "\" & UPDATE_WORK_RECORD(i).도면번호
            End If
            문자 = DWG_NAME & ".DWG"
            ' Three kinds of match go into one comma-joined string: the base .DWG file, a folder
            ' named after the drawing inside the base path, and each suffixed file that exists.
            If FileIO.FileSystem.GetFileInfo(문자).Exists = True Then
                If DWG_NAME01 <> "" Then DWG_NAME01 = DWG_NAME01 & ","
                DWG_NAME01 = DWG_NAME01 & 문자
            End If
            문자 = DWG_NAME & "\" & UPDATE_WORK_RECORD(i).도면번호
            If FileIO.FileSystem.DirectoryExists(문자) Then
                If DWG_NAME01 <> "" Then DWG_NAME01 = DWG_NAME01 & ","
                DWG_NAME01 = DWG_NAME01 & 문자
            End If
            For k = 0 To DWG_ORDER.GetUpperBound(0)
                문자 = DWG_NAME & "_" & DWG_ORDER(k) & ".DWG"
                If FileIO.FileSystem.GetFileInfo(문자).Exists = True Then
                    If DWG_NAME01 <> "" Then DWG_NAME01 = DWG_NAME01 & ","
                    DWG_NAME01 = DWG_NAME01 & 문자
                End If
            Next
        Next

        ' When nothing matches, the list box is cleared but DWG_FILE_NAMES keeps its previous
        ' contents.
        If DWG_NAME01 = "" Then
            ListDwg.Items.Clear()
            Exit Sub
        End If

        리스트 = DWG_NAME01.Split(",")
        ' Row i holds the display name in column 0 and the full path in column 1, so list index i
        ' maps to row i.
        ReDim DWG_FILE_NAMES(리스트.GetUpperBound(0), 1)

        For i = 0 To 리스트.GetUpperBound(0)
            ' A path containing .DWG anywhere, in any case, shows its file name. A folder entry
            ' shows the fixed label 첨부화일폴더.
            If UCase(리스트(i)).Contains(".DWG") Then
                DWG_FILE_NAMES(i, 0) = FileIO.FileSystem.GetFileInfo(리스트(i)).Name
                DWG_FILE_NAMES(i, 1) = 리스트(i)
            Else
                DWG_FILE_NAMES(i, 0) = "첨부화일폴더"
                DWG_FILE_NAMES(i, 1) = 리스트(i)
            End If
        Next
        ListDwg.Items.Clear()
        For i = 0 To 리스트.GetUpperBound(0)
            ListDwg.Items.Add(DWG_FILE_NAMES(i, 0))
        Next
        Exit Sub
ERR_PRO:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & ControlChars.NewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    Private Sub BT_DWG_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DWG_OPEN.Click
        BT_DWG_OPEN_Click(ListDwg, DWG_FILE_NAMES)
    End Sub

    Friend Shared Sub BT_DWG_OPEN_Click(ByVal ListDwg As ListBox, ByVal DWG_FILE_NAMES(,) As String)
        Dim i As Integer
        ' Returns on an empty list or when nothing is selected. Otherwise the selected index picks
        ' the path that is handed to Process.Start.
        If ListDwg.Items.Count <= 0 Then Exit Sub
        i = ListDwg.SelectedIndex
        If i < 0 Then Exit Sub
        Process.Start(DWG_FILE_NAMES(i, 1))
    End Sub

    Private Sub BT_DWG_OPEN_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DWG_OPEN_ALL.Click
        BT_DWG_OPEN_ALL_Click(ListDwg, DWG_FILE_NAMES)
    End Sub

    Friend Shared Sub BT_DWG_OPEN_ALL_Click(ByVal ListDwg As ListBox, ByVal DWG_FILE_NAMES(,) As String)
        Dim i As Integer
        If ListDwg.Items.Count <= 0 Then Exit Sub

        ' Starts every collected path, folders included, one after another. The list count only
        ' guards against an empty list.
        For i = 0 To DWG_FILE_NAMES.GetUpperBound(0)
            Process.Start(DWG_FILE_NAMES(i, 1))
        Next
    End Sub

    Public Sub OUTPUT_EXCELL_SELECT()
        Dim i, cell As Integer
        Dim strValue As String
        ' cell keeps the index of the last selected item, or -1 while nothing is selected.
        cell = -1
        If Me.DataGridView Is Nothing Then Exit Sub
        If Me.DataGridView.RowCount <= 0 Then Exit Sub
        strValue = ""
        Me.DataGridView.ClearSelection()
        ' Each selected OUTPUT_EXCELL item selects column 0 of the grid row with the same index,
        ' so the list and the grid must keep the same row order.
        For i = 0 To Me.OUTPUT_EXCELL.Items.Count - 1
            If Me.OUTPUT_EXCELL.Items(i).Selected Then
                Me.DataGridView.Item(0, i).Selected = True
                cell = i
                If strValue <> "" Then
                    strValue = strValue & ","
                End If
                strValue = strValue & cell
            End If
        Next
        ' The last selected row becomes the current cell, and the selection handler is then called
        ' directly with Nothing for both arguments.
        If cell >= 0 Then
            Me.DataGridView.CurrentCell = Me.DataGridView.Item(0, cell)
            DataGridView_SelectionChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Both key-up and mouse-up resync the grid, so keyboard and mouse selection changes in the
    ''' list reach the grid alike.
    ''' </summary>
    Private Sub OUTPUT_EXCELL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OUTPUT_EXCELL.KeyUp
        If Me.OUTPUT_EXCELL.Items.Count <= 0 Then Exit Sub
        OUTPUT_EXCELL_SELECT()
    End Sub

    Private Sub OUTPUT_EXCELL_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OUTPUT_EXCELL.MouseUp
        If Me.OUTPUT_EXCELL.Items.Count <= 0 Then Exit Sub
        OUTPUT_EXCELL_SELECT()
    End Sub

    ''' <summary>
    ''' When i is -1, -1 is passed on for the grid write, and the list write goes to the first
    ''' selected OUTPUT_EXCELL item.
    ''' </summary>
    Public Sub List_Grid_Set_Data(ByVal VALUE As String, ByVal DataGridView As System.Windows.Forms.DataGridView, ByVal COLUMN As String, Optional ByVal i As Integer = -1)
        Dim 열리스트(17) As String
        Dim j As Integer
        Dim bln As Boolean
        열리스트(0) = "작업지시번호"
        열리스트(1) = "납품처"
        열리스트(2) = "도면"
        열리스트(3) = "표준"
        열리스트(4) = "품명"
        열리스트(5) = "수량"
        열리스트(6) = "방향"
        열리스트(7) = "풍량"
        열리스트(8) = "온도"
        열리스트(9) = "철판"
        열리스트(10) = "형강"
        열리스트(11) = "모터"
        열리스트(12) = "베어링"
        열리스트(13) = "풀리펜"
        열리스트(14) = "풀리모터"
        열리스트(15) = "벨트"
        열리스트(16) = "납기"
        열리스트(17) = "비고"
        ' 명판각인 and 도면검토 are written to the grid as Boolean values. Val gives 0 for "0" or
        ' non-numeric text, so only a nonzero number sets True.
        If COLUMN = "명판각인" Or COLUMN = "도면검토" Then
            If Val(VALUE) = 0 Then
                bln = False
            Else
                bln = True
            End If
            If i >= 0 Then
                Call Grid_Set_Data(bln, DataGridView, COLUMN, i)
            Else
                Call Grid_Set_Data(bln, DataGridView, COLUMN, -1)
            End If
        Else
            If i >= 0 Then
                Call Grid_Set_Data(VALUE, DataGridView, COLUMN, i)
            Else
                Call Grid_Set_Data(VALUE, DataGridView, COLUMN, -1)
            End If
        End If

        ' SET_LIST_SUBITEMS matches COLUMN against 열리스트. When it returns a negative index, only
        ' the grid is written.
        j = SET_LIST_SUBITEMS(COLUMN, 열리스트)
        If j >= 0 Then
            If i >= 0 Then
                ' The list always receives the raw VALUE text, even for the two Boolean columns.
                Me.OUTPUT_EXCELL.Items(i).SubItems(j).Text = VALUE
            Else
                ' Exit For stops after the first selected item, so only one item is updated even
                ' when several are selected.
                For i = 0 To Me.OUTPUT_EXCELL.Items.Count - 1
                    If Me.OUTPUT_EXCELL.Items(i).Selected Then
                        Me.OUTPUT_EXCELL.Items(i).SubItems(j).Text = VALUE
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub
End Class

''' <summary>Values of 작업진행 (progress) of a work order row, as Combo_Set numbers them.</summary>
Public Module WORKING_ORDER_SUB
    ''' <summary>
    ''' Only two members are named. Other 작업진행 values, such as the 0 written by BT_DELETE_Click,
    ''' have no name here.
    ''' </summary>
    Public Enum e작업진행
        완료 = 2
        출하 = 3
    End Enum
End Module

End Namespace
