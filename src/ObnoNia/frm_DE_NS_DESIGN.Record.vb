' A fan design record moves between a data grid, the shared record _DESIGN_FAN_REC and the form's
' input controls. Selecting a grid row copies the named columns into the record through Grid_Data.
' It then copies the input fields into text boxes, rebuilds the NS_CURVE_TYPE list from a
' comma-separated string and calls DISP_CAL_DATA. DATA_SAVE copies the input fields back into the
' record, parsing the numeric ones with Val. The update and open buttons both do nothing until the
' grid has rows, and opening builds a spreadsheet path from the design number before DOC_OPEN.
Namespace ObnoNia
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns at once while SEARCHING is set or the grid is empty, so a grid being refilled or
    ''' cleared never loads a half-built record.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        If SEARCHING Then Exit Sub
        If Me.DataGridView.RowCount <= 0 Then Exit Sub
        BT출력.Enabled = True
        ' Each string is a grid column name and must match it exactly. From 단면적 down to KW the
        ' values only land in the record, since the code below assigns no text boxes for them.
        Grid_Data(_DESIGN_FAN_REC.설계서번호, Me.DataGridView, "설계서번호", -1)
        Grid_Data(_DESIGN_FAN_REC.작성자, Me.DataGridView, "작성자", -1)
        Grid_Data(_DESIGN_FAN_REC.검토자, Me.DataGridView, "검토자", -1)
        Grid_Data(_DESIGN_FAN_REC.승인자, Me.DataGridView, "승인자", -1)
        Grid_Data(_DESIGN_FAN_REC.작성일자, Me.DataGridView, "작성일자", -1)
        Grid_Data(_DESIGN_FAN_REC.수량, Me.DataGridView, "수량", -1)
        Grid_Data(_DESIGN_FAN_REC.거래처, Me.DataGridView, "거래처", -1)
        Grid_Data(_DESIGN_FAN_REC.현장명, Me.DataGridView, "현장명", -1)
        Grid_Data(_DESIGN_FAN_REC.장비번호, Me.DataGridView, "장비번호", -1)
        Grid_Data(_DESIGN_FAN_REC.설치장소, Me.DataGridView, "설치장소", -1)
        Grid_Data(_DESIGN_FAN_REC.용도, Me.DataGridView, "용도", -1)
        Grid_Data(_DESIGN_FAN_REC.비고, Me.DataGridView, "비고", -1)
        Grid_Data(_DESIGN_FAN_REC.FAN_TYPE, Me.DataGridView, "FAN_TYPE", -1)
        Grid_Data(_DESIGN_FAN_REC.풍량, Me.DataGridView, "풍량", -1)
        Grid_Data(_DESIGN_FAN_REC.정압, Me.DataGridView, "정압", -1)
        Grid_Data(_DESIGN_FAN_REC.온도, Me.DataGridView, "온도", -1)
        Grid_Data(_DESIGN_FAN_REC.흡입구, Me.DataGridView, "흡입구", -1)
        Grid_Data(_DESIGN_FAN_REC.토출구_가로, Me.DataGridView, "토출구_가로", -1)
        Grid_Data(_DESIGN_FAN_REC.토출구_세로, Me.DataGridView, "토출구_세로", -1)
        Grid_Data(_DESIGN_FAN_REC.회전수, Me.DataGridView, "회전수", -1)
        Grid_Data(_DESIGN_FAN_REC.안전율, Me.DataGridView, "안전율", -1)
        Grid_Data(_DESIGN_FAN_REC.모터_POLE, Me.DataGridView, "모터_POLE", -1)
        Grid_Data(_DESIGN_FAN_REC.모터_HZ, Me.DataGridView, "모터_HZ", -1)
        Grid_Data(_DESIGN_FAN_REC.모터_VOLT, Me.DataGridView, "모터_VOLT", -1)
        Grid_Data(_DESIGN_FAN_REC.NS_CURVE_TYPE, Me.DataGridView, "NS_CURVE_TYPE", -1)
        Grid_Data(_DESIGN_FAN_REC.NS_CURVE_TYPE_LIST, Me.DataGridView, "NS_CURVE_TYPE_LIST", -1)
        Grid_Data(_DESIGN_FAN_REC.단면적, Me.DataGridView, "단면적", -1)
        Grid_Data(_DESIGN_FAN_REC.출구유속, Me.DataGridView, "출구유속", -1)
        Grid_Data(_DESIGN_FAN_REC.동압, Me.DataGridView, "동압", -1)
        Grid_Data(_DESIGN_FAN_REC.전압, Me.DataGridView, "전압", -1)
        Grid_Data(_DESIGN_FAN_REC.수두, Me.DataGridView, "수두", -1)
        Grid_Data(_DESIGN_FAN_REC.비속도, Me.DataGridView, "비속도", -1)
        Grid_Data(_DESIGN_FAN_REC.주속도, Me.DataGridView, "주속도", -1)
        Grid_Data(_DESIGN_FAN_REC.외경, Me.DataGridView, "외경", -1)
        Grid_Data(_DESIGN_FAN_REC.이론동력, Me.DataGridView, "이론동력", -1)
        Grid_Data(_DESIGN_FAN_REC.축동력, Me.DataGridView, "축동력", -1)
        Grid_Data(_DESIGN_FAN_REC.전동기출력, Me.DataGridView, "전동기출력", -1)
        Grid_Data(_DESIGN_FAN_REC.D7, Me.DataGridView, "D7", -1)
        Grid_Data(_DESIGN_FAN_REC.D8, Me.DataGridView, "D8", -1)
        Grid_Data(_DESIGN_FAN_REC.D9, Me.DataGridView, "D9", -1)
        Grid_Data(_DESIGN_FAN_REC.D10, Me.DataGridView, "D10", -1)
        Grid_Data(_DESIGN_FAN_REC.C11, Me.DataGridView, "C11", -1)
        Grid_Data(_DESIGN_FAN_REC.D11, Me.DataGridView, "D11", -1)
        Grid_Data(_DESIGN_FAN_REC.D12, Me.DataGridView, "D12", -1)
        Grid_Data(_DESIGN_FAN_REC.I15, Me.DataGridView, "I15", -1)
        Grid_Data(_DESIGN_FAN_REC.I16, Me.DataGridView, "I16", -1)
        Grid_Data(_DESIGN_FAN_REC.G15, Me.DataGridView, "G15", -1)
        Grid_Data(_DESIGN_FAN_REC.G17, Me.DataGridView, "G17", -1)
        Grid_Data(_DESIGN_FAN_REC.G19, Me.DataGridView, "G19", -1)
        Grid_Data(_DESIGN_FAN_REC.G22, Me.DataGridView, "G22", -1)
        Grid_Data(_DESIGN_FAN_REC.G25, Me.DataGridView, "G25", -1)
        Grid_Data(_DESIGN_FAN_REC.G28, Me.DataGridView, "G28", -1)
        Grid_Data(_DESIGN_FAN_REC.I30, Me.DataGridView, "I30", -1)
        Grid_Data(_DESIGN_FAN_REC.I36, Me.DataGridView, "I36", -1)
        Grid_Data(_DESIGN_FAN_REC.G30, Me.DataGridView, "G30", -1)
        Grid_Data(_DESIGN_FAN_REC.G32, Me.DataGridView, "G32", -1)
        Grid_Data(_DESIGN_FAN_REC.G34, Me.DataGridView, "G34", -1)
        Grid_Data(_DESIGN_FAN_REC.I37, Me.DataGridView, "I37", -1)
        Grid_Data(_DESIGN_FAN_REC.G36, Me.DataGridView, "G36", -1)
        Grid_Data(_DESIGN_FAN_REC.A38, Me.DataGridView, "A38", -1)
        Grid_Data(_DESIGN_FAN_REC.KW, Me.DataGridView, "KW", -1)

        설계서번호.Text = _DESIGN_FAN_REC.설계서번호
        작성자.Text = _DESIGN_FAN_REC.작성자
        검토자.Text = _DESIGN_FAN_REC.검토자
        승인자.Text = _DESIGN_FAN_REC.승인자
        작성일자.Text = _DESIGN_FAN_REC.작성일자
        수량.Text = _DESIGN_FAN_REC.수량
        거래처.Text = _DESIGN_FAN_REC.거래처

        현장명.Text = _DESIGN_FAN_REC.현장명
        장비번호.Text = _DESIGN_FAN_REC.장비번호
        설치장소.Text = _DESIGN_FAN_REC.설치장소
        용도.Text = _DESIGN_FAN_REC.용도
        비고.Text = _DESIGN_FAN_REC.비고

        ' These fan inputs are the fields DATA_SAVE reads back with Val, so each text box here has
        ' a matching assignment there.
        FAN_TYPE.Text = _DESIGN_FAN_REC.FAN_TYPE
        풍량.Text = _DESIGN_FAN_REC.풍량
        정압.Text = _DESIGN_FAN_REC.정압
        온도.Text = _DESIGN_FAN_REC.온도
        흡입구.Text = _DESIGN_FAN_REC.흡입구
        토출구_가로.Text = _DESIGN_FAN_REC.토출구_가로
        토출구_세로.Text = _DESIGN_FAN_REC.토출구_세로
        회전수.Text = _DESIGN_FAN_REC.회전수
        안전율.Text = _DESIGN_FAN_REC.안전율
        모터_POLE.Text = _DESIGN_FAN_REC.모터_POLE
        모터_HZ.Text = _DESIGN_FAN_REC.모터_HZ
        모터_VOLT.Text = _DESIGN_FAN_REC.모터_VOLT


        ' ING_CALCULATION stays True from here through the list rebuild and DISP_CAL_DATA, and is
        ' cleared only at the end of the handler.
        ING_CALCULATION = True
        ' Clearing the items also resets SelectedIndex to -1, so the list shows no selection
        ' unless a later item matches the stored curve type.
        NS_CURVE_TYPE.Items.Clear()
        ' A list such as "A,B,C" splits into three items. An empty list string yields one empty
        ' item, so the combo box always gets at least one entry.
        _DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY = _DESIGN_FAN_REC.NS_CURVE_TYPE_LIST.Split(",")
        For I = 0 To _DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY.GetUpperBound(0)
            NS_CURVE_TYPE.Items.Add(_DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY(I))
            ' The index is set on every match, so if a value appears twice the last one stays
            ' selected.
            If _DESIGN_FAN_REC.NS_CURVE_TYPE = _DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY(I) Then NS_CURVE_TYPE.SelectedIndex = I
        Next
        DISP_CAL_DATA()
        ' With design number ABCD-17 the path is App_Path\DOC\LOAD_LIST\ABCD\ABCD-17.XLS.
        ' Substring(0, 4) throws when the number has fewer than four characters, and this handler
        ' has no error trap.
        Me.FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & 설계서번호.Text.Substring(0, 4) & "\" & 설계서번호.Text & ".XLS"

        ING_CALCULATION = False

    End Sub
    Private Sub BT_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_UPDATE.Click

        ' An empty grid means no record is loaded, so the update is skipped silently.
        If Me.DataGridView.RowCount <= 0 Then Exit Sub
        Call _수정등록()

    End Sub
    Private Sub BT_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OPEN.Click
        ' The parse_error label is also reached by normal fall-through, which is why the block
        ' below checks Err.Number before showing anything.
        On Error GoTo parse_error
        ' Or evaluates both sides. The message tells the user to search or register a record
        ' first.
        If Me.DataGridView.RowCount <= 0 Or 설계서번호.Text = "" Then
            MsgBox("검색 또는 등록후 다시실행하세요")
            Exit Sub
        End If

        ' The path is rebuilt here from the current text so that an edited design number is used.
        ' A number shorter than four characters raises an error that ends up in the message box
        ' below.
        Me.FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & 설계서번호.Text.Substring(0, 4) & "\" & 설계서번호.Text & ".XLS"
        DOC_OPEN()

parse_error:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' This is the reverse of the selection handler, limited to the input fields; the calculated
    ''' fields in the record are left as they are. Val reads only the leading number, so "12abc"
    ''' becomes 12 and an empty box becomes 0.
    ''' </summary>
    Sub DATA_SAVE()
        _DESIGN_FAN_REC.설계서번호 = 설계서번호.Text
        _DESIGN_FAN_REC.작성자 = 작성자.Text
        _DESIGN_FAN_REC.검토자 = 검토자.Text
        _DESIGN_FAN_REC.승인자 = 승인자.Text
        _DESIGN_FAN_REC.작성일자 = 작성일자.Text
        _DESIGN_FAN_REC.수량 = Val(수량.Text)
        _DESIGN_FAN_REC.거래처 = 거래처.Text

        _DESIGN_FAN_REC.현장명 = 현장명.Text
        _DESIGN_FAN_REC.장비번호 = 장비번호.Text
        _DESIGN_FAN_REC.설치장소 = 설치장소.Text
        _DESIGN_FAN_REC.용도 = 용도.Text
        _DESIGN_FAN_REC.비고 = 비고.Text

        _DESIGN_FAN_REC.FAN_TYPE = FAN_TYPE.Text
        _DESIGN_FAN_REC.풍량 = Val(풍량.Text)
        _DESIGN_FAN_REC.정압 = Val(정압.Text)
        _DESIGN_FAN_REC.온도 = Val(온도.Text)
        _DESIGN_FAN_REC.흡입구 = Val(흡입구.Text)
        _DESIGN_FAN_REC.토출구_가로 = Val(토출구_가로.Text)
        _DESIGN_FAN_REC.토출구_세로 = Val(토출구_세로.Text)
        _DESIGN_FAN_REC.회전수 = Val(회전수.Text)
        _DESIGN_FAN_REC.안전율 = Val(안전율.Text)
        _DESIGN_FAN_REC.모터_POLE = Val(모터_POLE.Text)
        _DESIGN_FAN_REC.모터_HZ = Val(모터_HZ.Text)
        _DESIGN_FAN_REC.모터_VOLT = Val(모터_VOLT.Text)

    End Sub

End Class
End Namespace
