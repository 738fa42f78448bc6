Imports System.Data.OleDb
Namespace ObnoNia
Public Class frm_QA_성적서출하대장
    ''' <summary>
    ''' Holds the rows of the current search; it is cleared and refilled on each search and serves
    ''' as the grid's data source.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim d_table As New DataTable
    Dim ds As DataSet = New DataSet
    ''' <summary>
    ''' Built over each new search adapter, but nothing in this form calls it afterwards.
    ''' </summary>
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    ''' <summary>
    ''' Shared SQL text for search, save, order flagging and delete; SET_NEW_성적서번호 and
    ''' BT_UPLOAD_Click declare their own local SQL that hides this field.
    ''' </summary>
    Dim SQL As String
    ''' <summary>
    ''' Holds the last uploaded file name, which is the report number followed by the source file's
    ''' extension.
    ''' </summary>
    Dim 첨부화일_FILE_NAME As String = ""
    Private Sub frm_AncaOrgData_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Fills the search and delivery-site lists and the sales-staff list before any search
        ' runs.
        LOAD_거래처(Cb발주처_검색, False, False)
        LOAD_거래처(TB_납품처, False, False)
        LOAD_사내담당자(TB_영업담당, True, _담당자구분.영업담당)


    End Sub
    Private Sub _성적서_T_DISP()
        Dim i As Integer = 0
        Dim MSG As String = ""
        Dim AND_OR_MSG As String
        ' The checkbox picks whether the filled search boxes must all match (and) or whether any
        ' one match is enough (or).
        If cbAND검색.Checked = True Then
            AND_OR_MSG = " and "
        Else
            AND_OR_MSG = " or "
        End If

        '성적서번호
        If TB_성적서번호.Text <> "" Then
            MSG = "[성적서번호] like '%" & TB_성적서번호.Text.Replace("'", "''") & "%' "
            i += 1
        End If
        '거래처
        If Cb발주처_검색.Text <> "" Then
            If i > 0 Then
                MSG = MSG & AND_OR_MSG
            End If

            MSG = MSG & "[거래처] like '%" & Cb발주처_검색.Text.Replace("'", "''") & "%' "
            i += 1
        End If
        If TB주문서번호검색.Text <> "" Then
            If i > 0 Then
                MSG = MSG & AND_OR_MSG
            End If
            MSG = MSG & "[주문서번호] like '%" & TB주문서번호검색.Text.Replace("'", "''") & "%' "
            i += 1
        End If

        If TB현장명검색.Text <> "" Then
            If i > 0 Then
                MSG = MSG & AND_OR_MSG
            End If

            ' The site-name filter cannot use this table directly, so it matches report rows whose
            ' order number belongs to an order in [주문서] with a matching [현장명].
            MSG = MSG & "[주문서번호] IN ( SELECT [주문서번호] FROM [주문서] WHERE [현장명] like '%" & TB현장명검색.Text.Replace("'", "''") & "%' )"
            i += 1

        End If

        SQL = "SELECT *  FROM  _QA_성적서관리_T "
        If MSG <> "" Then
            SQL = SQL & vbCrLf & " Where " & MSG
        Else
            ' With no filters, only recent report numbers are listed, compared as strings against
            ' a year-month prefix; before day 10 the previous month is included too, so on day 5
            ' of month 3 the bound is the year followed by 02, and in month 1 it falls back to the
            ' prior year's 12.
            If Now.Day < 10 And Now.Month = 1 Then
                SQL = SQL & vbCrLf & " Where 성적서번호 >= '" & (Now.Year - 1) & "12" & "'"
            ElseIf Now.Day < 10 And Now.Month > 1 Then
                SQL = SQL & vbCrLf & " Where 성적서번호 >= '" & Now.Year & Format(Now.Month - 1, "00") & "'"
            Else
                SQL = SQL & vbCrLf & " Where 성적서번호 >= '" & Now.Year & Format(Now.Month, "00") & "'"
            End If
        End If

        ' Sorts on the first selected column, newest first.
        SQL = SQL & vbCrLf & " order by 1 DESC"


        Dim Adapter As System.Data.Common.DbDataAdapter

        Adapter = New OleDb.OleDbDataAdapter(SQL, PROJECT_CNN())
        commandbuilder = New OleDb.OleDbCommandBuilder(Adapter)

        Master_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Clearing before Fill stops a new search from appending to the previous rows; DISP_T then
        ' loads the current row into the edit boxes.
        Master_table.Clear()
        Adapter.Fill(Master_table)
        _성적서_T.DataSource = Master_table
        DISP_T()

    End Sub

    Private Sub btADD_Click(sender As System.Object, e As System.EventArgs) Handles btADD.Click
        DATA_SAVE(True)
    End Sub
    ''' <summary>
    ''' Takes the highest report number above the current year-month prefix and adds one, or starts
    ''' at the prefix plus 001 when the month has none; for example a highest number ending in 007
    ''' gives one ending in 008.
    ''' </summary>
    Sub SET_NEW_성적서번호()
        Dim SQL As String, oCmd As OleDbCommand, myData As OleDbDataReader
        Dim COMPCODE As String
        ' Any number with the yyyyMM prefix and more digits sorts above the bare prefix as a
        ' string, so this picks only the current month's numbers.
        SQL = "SELECT [성적서번호] FROM _QA_성적서관리_T WHERE [성적서번호] > '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & "'" & " order by [성적서번호] desc"
        oCmd = New OleDbCommand(SQL, PROJECT_CNN())
        myData = oCmd.ExecuteReader()

        If myData.Read Then
            COMPCODE = myData.Item("성적서번호")
            TB__성적서번호.Text = Val(COMPCODE) + 1
        Else
            TB__성적서번호.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & "001"
        End If
        myData.Close()
    End Sub
    ''' <summary>
    ''' Insert and update share this path: after confirmation one statement is built from the edit
    ''' boxes and run, the linked order is marked, and the grid is searched again; any runtime error
    ''' jumps to the label and shows its number and text.
    ''' </summary>
    Sub DATA_SAVE(ByVal INSERT_BOOL As Boolean)
        On Error GoTo ERR_Renamed
        Dim oCmd As OleDbCommand

        ' Reads the selected row's report number first, so an update targets the row chosen in the
        ' grid.
        Grid_Data(_성적서_T, TB__성적서번호.Text, "성적서번호", -1)

        If INSERT_BOOL = True Then
            If MsgBox("추가등록 하시겠습니까?", vbYesNo, "추가등록") = vbNo Then
                Exit Sub
            End If
            ' A new number is generated only after the user confirms, and the creation date is
            ' stamped as yyyyMMdd.
            SET_NEW_성적서번호()
            TB_작성일자.Text = Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00")
            '========================================================================================
            SQL = "INSERT INTO _QA_성적서관리_T (  "
            SQL = SQL & " 성적서번호, 작성일자, 주문서번호, 납품처, 영업담당, 작성자, 송부방법, 성적서전달인, 성적서수령인, 금성통화자, 비고 "
            SQL = SQL & " ) VALUES ( "
            SQL = SQL & " '" & TB__성적서번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_작성일자.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_주문서번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_납품처.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_영업담당.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_작성자.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_송부방법.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_성적서전달인.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_성적서수령인.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_금성통화자.Text.Replace("'", "''") & "',"
            SQL = SQL & " '" & TB_비고.Text.Replace("'", "''") & "' "
            SQL = SQL & "  )"

            '========================================================================================
        Else
            If MsgBox("수정등록 하시겠습니까?", vbYesNo, "수정등록") = vbNo Then
                Exit Sub
            End If
            ' An update also overwrites the stored date with today's date.
            TB_작성일자.Text = Now.Year & Format(Now.Month, "00") & Format(Now.Day, "00")
            SQL = " UPDATE [_QA_성적서관리_T] SET "
            SQL = SQL & " [주문서번호]          = '" & TB_주문서번호.Text.Replace("'", "''") & "',"
            SQL = SQL & " [작성일자]          = '" & TB_작성일자.Text.Replace("'", "''") & "',"
            SQL = SQL & " [납품처]         = '" & TB_납품처.Text.Replace("'", "''") & "',"
            SQL = SQL & " [영업담당]         = '" & TB_영업담당.Text.Replace("'", "''") & "',"
            SQL = SQL & " [작성자]         = '" & TB_작성자.Text.Replace("'", "''") & "',"
            SQL = SQL & " [송부방법]             = '" & TB_송부방법.Text.Replace("'", "''") & "',"
            SQL = SQL & " [성적서전달인]       = '" & TB_성적서전달인.Text.Replace("'", "''") & "',"
            SQL = SQL & " [성적서수령인]     = '" & TB_성적서수령인.Text.Replace("'", "''") & "',"
            SQL = SQL & " [금성통화자] = '" & TB_금성통화자.Text.Replace("'", "''") & "',"
            SQL = SQL & " [비고]             = '" & TB_비고.Text.Replace("'", "''") & "' "
            SQL = SQL & " WHERE 성적서번호 = '" & TB__성적서번호.Text.Replace("'", "''") & "'"
        End If

        oCmd = New OleDbCommand(SQL, PROJECT_CNN())
        oCmd.ExecuteNonQuery()

        ' When an order number is given, that order's 성적서발송 flag is set to 1, for inserts and
        ' updates alike.
        If TB_주문서번호.Text <> "" Then
            SQL = " UPDATE [주문서] SET "
            SQL = SQL & vbCrLf & " 성적서발송 = 1  "
            SQL = SQL & vbCrLf & " WHERE  주문서번호 = '" & TB_주문서번호.Text.Replace("'", "''") & "'"
            oCmd = New OleDbCommand(SQL, PROJECT_CNN())
            oCmd.ExecuteNonQuery()

        End If

        ' The search runs again so the grid shows the saved row.
        Call _성적서_T_DISP()
        MsgBox("정상등록되었습니다.")
' Success also falls through to this label, but Err.Number is then 0, so no message appears.
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _성적서_T.KeyUp
        DISP_T()

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BT_UPDATE.Click
        DATA_SAVE(False)

    End Sub

    ''' <summary>
    ''' Loads the grid's current row into the edit boxes, one call per column.
    ''' </summary>
    Sub DISP_T()

        On Error GoTo ERR_Renamed
        ' Leaves early when the grid is empty or has no current row, so the per-column reads have
        ' a row to use.
        If _성적서_T.RowCount <= 0 Or _성적서_T.CurrentRow Is Nothing Then Exit Sub
        Grid_Data(_성적서_T, TB__성적서번호.Text, "성적서번호", -1)
        Grid_Data(_성적서_T, TB_작성일자.Text, "작성일자", -1)
        Grid_Data(_성적서_T, TB_주문서번호.Text, "주문서번호", -1)
        Grid_Data(_성적서_T, TB_납품처.Text, "납품처", -1)
        Grid_Data(_성적서_T, TB_영업담당.Text, "영업담당", -1)
        Grid_Data(_성적서_T, TB_작성자.Text, "작성자", -1)
        Grid_Data(_성적서_T, TB_송부방법.Text, "송부방법", -1)
        Grid_Data(_성적서_T, TB_성적서전달인.Text, "성적서전달인", -1)
        Grid_Data(_성적서_T, TB_성적서수령인.Text, "성적서수령인", -1)
        Grid_Data(_성적서_T, TB_금성통화자.Text, "금성통화자", -1)
        Grid_Data(_성적서_T, TB_비고.Text, "비고", -1)
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub AMCA_MASTER_T_Click(sender As Object, e As System.EventArgs) Handles _성적서_T.Click
        DISP_T()
    End Sub

    Private Sub BTN_DELETE_Click(sender As Object, e As System.EventArgs) Handles BTN_DELETE.Click
        On Error GoTo ERR_Renamed

        ' Deletes the row whose report number is read from the grid's current row, then searches
        ' again to refresh the list.
        If _성적서_T.RowCount <= 0 Then Exit Sub
        If MsgBox("선택한 자료를 삭제하시겠습니까?", vbYesNo, "삭제") = vbNo Then
            Exit Sub
        End If

        Grid_Data(_성적서_T, TB__성적서번호.Text, "성적서번호", -1)
        Dim oCmd As OleDbCommand
        SQL = " DELETE FROM [_QA_성적서관리_T] " & " WHERE 성적서번호 = '" & TB__성적서번호.Text.Replace("'", "''") & "'"
        oCmd = New OleDbCommand(SQL, PROJECT_CNN())
        oCmd.ExecuteNonQuery()
        Call _성적서_T_DISP()
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "BTN_DELETE_Click")
        End If
    End Sub

    Private Sub TOEXCELL_Click(sender As Object, e As System.EventArgs) Handles TOEXCELL.Click
        TOEXCELL_GRID(_성적서_T)

    End Sub

    ''' <summary>
    ''' Copies a file the user picks into the DOC\성적서 folder under App_Path, named as the report
    ''' number shown plus the original extension (report number N and a .pdf file give N.pdf), then
    ''' stores that name in FILE_NAME in both the table and the grid.
    ''' </summary>
    Private Sub BT_UPLOAD_Click(sender As System.Object, e As System.EventArgs) Handles BT_UPLOAD.Click

        On Error GoTo ERR_Renamed

        If _성적서_T.RowCount <= 0 Then Exit Sub

        Dim 첨부화일_서버등록 As String

        OpenFileDialog1.FileName = "*.*"
        OpenFileDialog1.DefaultExt = "*.*"
        OpenFileDialog1.Filter = "*.*|*.*"
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim FileTXT As IO.FileInfo
            첨부화일_서버등록 = App_Path & "\DOC\성적서"


            FileTXT = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
            ' Creating the folder first lets the copy succeed on first use.
            My.Computer.FileSystem.CreateDirectory(첨부화일_서버등록)

            첨부화일_FILE_NAME = TB__성적서번호.Text & FileTXT.Extension
            첨부화일_서버등록 = 첨부화일_서버등록 & "\" & 첨부화일_FILE_NAME

            ' An existing file of the same name is replaced only after the user agrees.
            If My.Computer.FileSystem.FileExists(첨부화일_서버등록) = True Then
                If MsgBox("화일이 이미 있습니다." & vbCrLf & "OverWrite하시겠습니까?", vbYesNo) = vbNo Then
                    Exit Sub
                End If
            End If

            My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, 첨부화일_서버등록, True)

            Dim SQL As String
            SQL = " UPDATE [_QA_성적서관리_T] SET "
            SQL = SQL & " [FILE_NAME]             = '" & 첨부화일_FILE_NAME.Replace("'", "''") & "' "
            SQL = SQL & " WHERE 성적서번호 = '" & TB__성적서번호.Text.Replace("'", "''") & "'"
            Dim oCmd = New OleDbCommand(SQL, PROJECT_CNN())
            oCmd.ExecuteNonQuery()
            Grid_Set_Data(_성적서_T, TB__성적서번호.Text & FileTXT.Extension, "FILE_NAME", -1)
            MsgBox("화일업로드가 완료되었습니다.")
        End If
' Every failure here gives the same short message, without the error details.
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("화일업로드 오류")
        End If
    End Sub

    Private Sub BT_보증서열기_Click(sender As Object, e As System.EventArgs) Handles BT_보증서열기.Click
        On Error GoTo ERR_Renamed
        If _성적서_T.RowCount <= 0 Then Exit Sub
        Dim 첨부화일_서버등록 As String, Value As String

        첨부화일_서버등록 = App_Path & "\DOC\성적서"

        ' Value starts empty, so if no file name comes back from the current row the check below
        ' asks for an upload first.
        Value = ""
        Grid_Data(_성적서_T, Value, "FILE_NAME", -1)
        If Value = "" Then
            MsgBox("화일을 업로드하세요")
            Exit Sub
        End If

        ' Opens the stored file with whatever program the system associates with its extension.
        Call Process.Start(첨부화일_서버등록 & "\" & Value)
        ' Leaves before the label so the normal path shows no error box.
        Exit Sub
ERR_Renamed:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub bt검색_Click(sender As Object, e As System.EventArgs) Handles bt검색.Click
        Call _성적서_T_DISP()
    End Sub

    ''' <summary>
    ''' Opens the order search as a modal dialog and, when it reports a selection, copies its sales
    ''' staff, order number and delivery site into the edit boxes.
    ''' </summary>
    Private Sub BT_주문서검색_Click(sender As Object, e As System.EventArgs) Handles BT_주문서검색.Click
        Dim frm_SA_주문서검색 As New frm_SA_주문서검색
        frm_SA_주문서검색.GUBUN_CHK_FALSE()
        frm_SA_주문서검색.ShowDialog()
        If frm_SA_주문서검색.SERA_OK Then
            TB_영업담당.Text = frm_SA_주문서검색.영업담당(True)
            TB_주문서번호.Text = frm_SA_주문서검색.TB주문서번호
            TB_납품처.Text = frm_SA_주문서검색.TB납품처
        End If
    End Sub
End Class
End Namespace
