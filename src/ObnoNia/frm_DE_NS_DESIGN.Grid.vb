Imports System.Data.OleDb
Imports System.Globalization

Namespace ObnoNia
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    Public WithEvents 회전수 As System.Windows.Forms.TextBox
    Public WithEvents 토출구_세로 As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Builds one UPDATE for the current design sheet from the form's boxes and from
    ''' _DESIGN_FAN_REC, then re-reads the grid's current row. DATA_SAVE and
    ''' FAN_DESIGN_CALCULATION(False) run first, before any UPDATE_MAKE call reads _DESIGN_FAN_REC,
    ''' so the calculated columns are saved with whatever those two left in the record.
    ''' </summary>
    Public Sub _수정등록()

        Dim sSql As String
        Dim Cmd As OleDbCommand
        On Error GoTo 오류처리

        ' Each UPDATE_MAKE call gets sSql, a column name and its value. Only the last call (KW)
        ' passes True, and all the others pass False.
        sSql = " UPDATE _NS_DESIGN_T SET "
        DATA_SAVE()

        Call FAN_DESIGN_CALCULATION(False)

        ' 설계서번호 is both a SET column and the WHERE key, and both take 설계서번호.Text. The row found by
        ' the key is therefore written back with the same number.
        UPDATE_MAKE(sSql, "설계서번호", 설계서번호.Text, False)
        UPDATE_MAKE(sSql, "작성자", 작성자.Text, False)
        UPDATE_MAKE(sSql, "검토자", 검토자.Text, False)
        UPDATE_MAKE(sSql, "승인자", 승인자.Text, False)
        UPDATE_MAKE(sSql, "작성일자", 작성일자.Text, False)
        UPDATE_MAKE(sSql, "수량", 수량.Text, False)
        UPDATE_MAKE(sSql, "거래처", 거래처.Text, False)
        UPDATE_MAKE(sSql, "현장명", 현장명.Text, False)
        UPDATE_MAKE(sSql, "장비번호", 장비번호.Text, False)
        UPDATE_MAKE(sSql, "설치장소", 설치장소.Text, False)
        UPDATE_MAKE(sSql, "용도", 용도.Text, False)
        UPDATE_MAKE(sSql, "비고", 비고.Text, False)
        UPDATE_MAKE(sSql, "FAN_TYPE", FAN_TYPE.Text, False)
        UPDATE_MAKE(sSql, "풍량", 풍량.Text, False)
        UPDATE_MAKE(sSql, "정압", 정압.Text, False)
        UPDATE_MAKE(sSql, "온도", 온도.Text, False)
        UPDATE_MAKE(sSql, "흡입구", 흡입구.Text, False)
        UPDATE_MAKE(sSql, "토출구_가로", 토출구_가로.Text, False)
        UPDATE_MAKE(sSql, "토출구_세로", 토출구_세로.Text, False)
        UPDATE_MAKE(sSql, "회전수", 회전수.Text, False)
        UPDATE_MAKE(sSql, "안전율", 안전율.Text, False)
        UPDATE_MAKE(sSql, "모터_POLE", 모터_POLE.Text, False)
        UPDATE_MAKE(sSql, "모터_HZ", 모터_HZ.Text, False)
        UPDATE_MAKE(sSql, "모터_VOLT", 모터_VOLT.Text, False)
        UPDATE_MAKE(sSql, "NS_CURVE_TYPE", NS_CURVE_TYPE.Text, False)
        UPDATE_MAKE(sSql, "NS_CURVE_TYPE_LIST", _DESIGN_FAN_REC.NS_CURVE_TYPE_LIST, False)

        ' From here the values come from _DESIGN_FAN_REC rather than from text boxes. Some of the
        ' cell-named columns (D7 to D12, I15, I16, I30, I36, A38) are the same cells DOC_OPEN
        ' writes into the spreadsheet.
        UPDATE_MAKE(sSql, "단면적", _DESIGN_FAN_REC.단면적, False)
        UPDATE_MAKE(sSql, "출구유속", _DESIGN_FAN_REC.출구유속, False)
        UPDATE_MAKE(sSql, "동압", _DESIGN_FAN_REC.동압, False)
        UPDATE_MAKE(sSql, "전압", _DESIGN_FAN_REC.전압, False)
        UPDATE_MAKE(sSql, "수두", _DESIGN_FAN_REC.수두, False)
        UPDATE_MAKE(sSql, "비속도", _DESIGN_FAN_REC.비속도, False)

        UPDATE_MAKE(sSql, "주속도", _DESIGN_FAN_REC.주속도, False)
        UPDATE_MAKE(sSql, "외경", _DESIGN_FAN_REC.외경, False)
        UPDATE_MAKE(sSql, "이론동력", _DESIGN_FAN_REC.이론동력, False)
        UPDATE_MAKE(sSql, "축동력", _DESIGN_FAN_REC.축동력, False)
        UPDATE_MAKE(sSql, "전동기출력", _DESIGN_FAN_REC.전동기출력, False)
        UPDATE_MAKE(sSql, "D7", _DESIGN_FAN_REC.D7, False)
        UPDATE_MAKE(sSql, "D8", _DESIGN_FAN_REC.D8, False)
        UPDATE_MAKE(sSql, "D9", _DESIGN_FAN_REC.D9, False)
        UPDATE_MAKE(sSql, "D10", _DESIGN_FAN_REC.D10, False)
        UPDATE_MAKE(sSql, "C11", _DESIGN_FAN_REC.C11, False)
        UPDATE_MAKE(sSql, "D11", _DESIGN_FAN_REC.D11, False)
        UPDATE_MAKE(sSql, "D12", _DESIGN_FAN_REC.D12, False)

        UPDATE_MAKE(sSql, "I15", _DESIGN_FAN_REC.I15, False)
        UPDATE_MAKE(sSql, "I16", _DESIGN_FAN_REC.I16, False)
        UPDATE_MAKE(sSql, "G15", _DESIGN_FAN_REC.G15, False)
        UPDATE_MAKE(sSql, "G17", _DESIGN_FAN_REC.G17, False)
        UPDATE_MAKE(sSql, "G19", _DESIGN_FAN_REC.G19, False)
        UPDATE_MAKE(sSql, "G22", _DESIGN_FAN_REC.G22, False)
        UPDATE_MAKE(sSql, "G25", _DESIGN_FAN_REC.G25, False)
        UPDATE_MAKE(sSql, "G28", _DESIGN_FAN_REC.G28, False)
        UPDATE_MAKE(sSql, "I30", _DESIGN_FAN_REC.I30, False)
        UPDATE_MAKE(sSql, "I36", _DESIGN_FAN_REC.I36, False)
        UPDATE_MAKE(sSql, "G30", _DESIGN_FAN_REC.G30, False)
        UPDATE_MAKE(sSql, "G32", _DESIGN_FAN_REC.G32, False)
        UPDATE_MAKE(sSql, "G34", _DESIGN_FAN_REC.G34, False)
        UPDATE_MAKE(sSql, "I37", _DESIGN_FAN_REC.I37, False)
        UPDATE_MAKE(sSql, "G36", _DESIGN_FAN_REC.G36, False)
        UPDATE_MAKE(sSql, "A38", _DESIGN_FAN_REC.A38, False)
        UPDATE_MAKE(sSql, "KW", _DESIGN_FAN_REC.KW, True)


        ' The single ? marker is bound by position to the one parameter added below.
        sSql = sSql & vbCrLf & " WHERE 설계서번호 = ?"

        Cmd = New OleDbCommand(sSql, PROJECT_CNN)
        Cmd.Parameters.AddWithValue("@설계서번호", 설계서번호.Text)
        Cmd.ExecuteNonQuery()
        ' The success box appears only after ExecuteNonQuery returns. Any error skips it and goes
        ' to 오류처리.
        MsgBox("정상등록되었습니다.")

        ' NO = 0 does not requery the table. It copies the grid's current row back into
        ' _DESIGN_FAN_REC.
        UPDATE_GRID(0)


        ' Without this Exit Sub, normal completion would run into the handler, which relies on
        ' Err.Number being 0 to stay silent.
        Exit Sub
오류처리:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Has two modes. With NO = 0 it reads the grid's current row into _DESIGN_FAN_REC. With any
    ''' other value it reloads the grid with only the row whose 설계서번호 equals the text box, and it
    ''' leaves _DESIGN_FAN_REC untouched.
    ''' </summary>
    Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)


        Dim sSql As String
        Dim DATA_DataAdapter As Common.DbDataAdapter
        Dim Sel_Cmd As OleDbCommand

        On Error GoTo 오류처리

        If NO = 0 Then
            ' If the grid has no current row, CurrentRow is Nothing and this line throws, so the
            ' handler shows the error and no field is copied.
            NO = DataGridView.CurrentRow.Index
        Else
            sSql = SELECT_STR
            ' The query matches one exact number, so the ORDER BY only matters if the table holds
            ' that number more than once.
            sSql = sSql & "  where [설계서번호] = ? ORDER BY 설계서번호 DESC"


            정보목록_table = New DataTable
            Sel_Cmd = New OleDbCommand(sSql, PROJECT_CNN)
            Sel_Cmd.Parameters.AddWithValue("@설계서번호", 설계서번호.Text)
            DATA_DataAdapter = New OleDbDataAdapter(Sel_Cmd)
            정보목록_table.Locale = CultureInfo.InvariantCulture
            정보목록_table.Clear()
            DATA_DataAdapter.Fill(정보목록_table)

            ' Binding the new table replaces the grid's rows. The Exit Sub below keeps this mode
            ' from running the copy calls.
            DataGridView.DataSource = 정보목록_table

            Exit Sub
        End If


        ' Each call pairs a _DESIGN_FAN_REC field with the grid column of the same name, always
        ' passing -1. The order matches the columns _수정등록 saves.
        Call Grid_Set_Data(_DESIGN_FAN_REC.설계서번호, DataGridView, "설계서번호", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.작성자, DataGridView, "작성자", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.검토자, DataGridView, "검토자", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.승인자, DataGridView, "승인자", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.작성일자, DataGridView, "작성일자", -1)

        Call Grid_Set_Data(_DESIGN_FAN_REC.수량, DataGridView, "수량", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.거래처, DataGridView, "거래처", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.현장명, DataGridView, "현장명", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.장비번호, DataGridView, "장비번호", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.설치장소, DataGridView, "설치장소", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.용도, DataGridView, "용도", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.비고, DataGridView, "비고", -1)

        Call Grid_Set_Data(_DESIGN_FAN_REC.FAN_TYPE, DataGridView, "FAN_TYPE", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.풍량, DataGridView, "풍량", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.정압, DataGridView, "정압", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.온도, DataGridView, "온도", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.흡입구, DataGridView, "흡입구", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.토출구_가로, DataGridView, "토출구_가로", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.토출구_세로, DataGridView, "토출구_세로", -1)

        Call Grid_Set_Data(_DESIGN_FAN_REC.회전수, DataGridView, "회전수", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.안전율, DataGridView, "안전율", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.모터_POLE, DataGridView, "모터_POLE", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.모터_HZ, DataGridView, "모터_HZ", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.모터_VOLT, DataGridView, "모터_VOLT", -1)

        Call Grid_Set_Data(_DESIGN_FAN_REC.NS_CURVE_TYPE, DataGridView, "NS_CURVE_TYPE", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.NS_CURVE_TYPE_LIST, DataGridView, "NS_CURVE_TYPE_LIST", -1)



        Call Grid_Set_Data(_DESIGN_FAN_REC.단면적, DataGridView, "단면적", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.출구유속, DataGridView, "출구유속", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.동압, DataGridView, "동압", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.전압, DataGridView, "전압", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.수두, DataGridView, "수두", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.비속도, DataGridView, "비속도", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.주속도, DataGridView, "주속도", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.외경, DataGridView, "외경", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.이론동력, DataGridView, "이론동력", -1)

        Call Grid_Set_Data(_DESIGN_FAN_REC.축동력, DataGridView, "축동력", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.전동기출력, DataGridView, "전동기출력", -1)


        Call Grid_Set_Data(_DESIGN_FAN_REC.D7, DataGridView, "D7", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.D8, DataGridView, "D8", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.D9, DataGridView, "D9", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.D10, DataGridView, "D10", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.C11, DataGridView, "C11", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.D11, DataGridView, "D11", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.D12, DataGridView, "D12", -1)


        Call Grid_Set_Data(_DESIGN_FAN_REC.I15, DataGridView, "I15", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.I16, DataGridView, "I16", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G15, DataGridView, "G15", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G17, DataGridView, "G17", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G19, DataGridView, "G19", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G22, DataGridView, "G22", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G25, DataGridView, "G25", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G28, DataGridView, "G28", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.I30, DataGridView, "I30", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.I36, DataGridView, "I36", -1)


        Call Grid_Set_Data(_DESIGN_FAN_REC.G30, DataGridView, "G30", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G32, DataGridView, "G32", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G34, DataGridView, "G34", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.I37, DataGridView, "I37", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.G36, DataGridView, "G36", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.A38, DataGridView, "A38", -1)
        Call Grid_Set_Data(_DESIGN_FAN_REC.KW, DataGridView, "KW", -1)

        Exit Sub

오류처리:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub

    ''' <summary>
    ''' Resets only the number, date, customer and site. All the other fields keep their values. The
    ''' date becomes today as eight digits, year, month and day, the form DOC_OPEN splits with
    ''' Substring(0,4), (4,2) and (6,2).
    ''' </summary>
    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
        설계서번호.Text = ""
        작성일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        거래처.Text = ""
        현장명.Text = ""

    End Sub



    ''' <summary>
    ''' Fills both customer lists and sets today's date before DATA_DISP runs, so the first listed
    ''' sheet is shown over these defaults once loading ends.
    ''' </summary>
    Private Sub frm_DE_NS_DESIGN_Load(sender As Object, e As EventArgs) Handles Me.Load
        LOAD_거래처(Cb거래처_검색, True, False)
        LOAD_거래처(거래처, True, False)
        작성일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ING_CALCULATION = False
        모터P_INIT()
        DATA_DISP()
    End Sub

    Private Sub bt검색_Click(sender As Object, e As EventArgs) Handles bt검색.Click
        DATA_DISP()
    End Sub

    ''' <summary>
    ''' One handler serves Enter in three of the search boxes, so pressing Enter there runs the same
    ''' search as the button.
    ''' </summary>
    Private Sub Cb거래처_검색_KeyUp(sender As Object, e As KeyEventArgs) Handles Cb거래처_검색.KeyUp, TB견적서번호검색.KeyUp, TB현장명검색.KeyUp
        If e.KeyCode = Keys.Enter Then DATA_DISP()
    End Sub

    Private Sub BT신규등록_Click(sender As Object, e As EventArgs) Handles BT신규등록.Click
        ' Only the customer and the site are required here. The design number is not checked
        ' before _추가등록.
        If 거래처.Text = "" Or 현장명.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            거래처.Focus()
            Exit Sub
        End If
        _추가등록()
    End Sub

    ''' <summary>
    ''' Lists the design sheets of _NS_DESIGN_T that match the customer, sheet number, site and
    ''' author boxes, joined by AND or OR, newest first, and shows the first one.
    ''' </summary>
    Public Sub DATA_DISP()
        ' SEARCHING stays True for the whole rebind and is cleared before the first row is shown
        ' explicitly at the end.
        SEARCHING = True
        Dim AND_OR As String = IIf(cbAND검색.Checked, " and ", " or ")
        Dim WHERE_CDN As String = ""
        Dim 값 As New List(Of String)
        ' Even indexes hold the search text and the next odd index holds its column, so the Step 2
        ' loop reads one pair per pass.
        Dim 조건() As Object = {Cb거래처_검색.Text, "[거래처]", TB견적서번호검색.Text, "[설계서번호]", TB현장명검색.Text, "[현장명]", TB작성자_검색.Text, "[작성자]"}
        For i As Integer = 0 To 조건.GetUpperBound(0) Step 2
            ' Empty boxes add no condition. If every box is empty, no WHERE is added and the whole
            ' table is listed.
            If 조건(i) = "" Then Continue For
            If WHERE_CDN <> "" Then WHERE_CDN = WHERE_CDN & AND_OR
            ' For example, customer "AB" and site "X" with AND checked give "[거래처] like ?  and
            ' [현장명] like ?", with values "%AB%" and "%X%".
            WHERE_CDN = WHERE_CDN & 조건(i + 1) & " like ? "
            값.Add("%" & 조건(i) & "%")
        Next
        If WHERE_CDN <> "" Then WHERE_CDN = " WHERE " & WHERE_CDN
        Dim CMD As New OleDbCommand(SELECT_STR & WHERE_CDN & " ORDER BY [설계서번호] DESC", PROJECT_CNN)
        ' Values are added in the order their ? markers were written, which OleDb needs because it
        ' binds by position.
        For Each V As String In 값
            CMD.Parameters.AddWithValue("?", V)
        Next
        정보목록_table = New DataTable
        정보목록_table.Locale = CultureInfo.InvariantCulture
        Dim ADP As New OleDbDataAdapter(CMD)
        ADP.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
        SEARCHING = False
        ' The selection handler is called directly, with Nothing for sender and arguments, after
        ' SEARCHING is back to False. An empty result skips it and leaves the fields as they were.
        If DataGridView.RowCount > 0 Then DataGridView_SelectionChanged(Nothing, Nothing)
    End Sub

End Class
End Namespace
