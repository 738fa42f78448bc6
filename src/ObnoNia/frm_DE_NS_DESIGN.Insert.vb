Imports System.Data.OleDb
Namespace ObnoNia
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves a new design record: it takes a fresh number from GET_설계서번호, derives the spreadsheet
    ''' path and today's date into the form, writes one row to [_NS_DESIGN_T] from form fields and
    ''' _DESIGN_FAN_REC, then refreshes the grid.
    ''' </summary>
    Public Sub _추가등록()
        설계서번호.Text = GET_설계서번호()
        ' The handler is armed only after the number is fetched, so an error raised by GET_설계서번호
        ' is not reported through ERR_ below.
        On Error GoTo ERR_

        ' Files go under a folder named by the first four characters of the number, e.g.
        ' "ABCD0001" gives ...\DOC\NS_DESIGN\ABCD\ABCD0001.XLS; a number shorter than four
        ' characters throws here, jumps to ERR_ and nothing is inserted.
        FILE_NAME.Text = App_Path & "\DOC\NS_DESIGN\" & 설계서번호.Text.Substring(0, 4) & "\" & 설계서번호.Text & ".XLS"
        작성일자.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")


        ' SQL holds the statement head and column part, SQL_ the values part; the command run
        ' below is SQL followed by SQL_.
        Dim SQL As String
        Dim SQL_ As String

        SQL = "INSERT INTO [_NS_DESIGN_T] ("

        ' SQL_ must start empty because every INSERT_MAKE call builds on whatever both strings
        ' already hold.
        SQL_ = ""
        ' Columns enter the statement in call order, so each column name and its value stay paired
        ' only while they sit in the same call.
        Call INSERT_MAKE(SQL, SQL_, "설계서번호", 설계서번호.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "작성자", 작성자.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "검토자", 검토자.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "승인자", 승인자.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "작성일자", 작성일자.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "수량", 수량.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "거래처", 거래처.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "현장명", 현장명.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "장비번호", 장비번호.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "설치장소", 설치장소.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "용도", 용도.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "비고", 비고.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "FAN_TYPE", FAN_TYPE.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "풍량", 풍량.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "정압", 정압.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "온도", 온도.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "흡입구", 흡입구.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "토출구_가로", 토출구_가로.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "토출구_세로", 토출구_세로.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "회전수", 회전수.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "안전율", 안전율.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "모터_POLE", 모터_POLE.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "모터_HZ", 모터_HZ.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "모터_VOLT", 모터_VOLT.Text, False)
        Call INSERT_MAKE(SQL, SQL_, "NS_CURVE_TYPE", NS_CURVE_TYPE.Text, False)
        ' From here the values come from _DESIGN_FAN_REC instead of form controls, so they are
        ' saved as that record holds them, not as shown on screen.
        Call INSERT_MAKE(SQL, SQL_, "NS_CURVE_TYPE_LIST", _DESIGN_FAN_REC.NS_CURVE_TYPE_LIST, False)

        Call INSERT_MAKE(SQL, SQL_, "단면적", _DESIGN_FAN_REC.단면적, False)
        Call INSERT_MAKE(SQL, SQL_, "출구유속", _DESIGN_FAN_REC.출구유속, False)
        Call INSERT_MAKE(SQL, SQL_, "동압", _DESIGN_FAN_REC.동압, False)
        Call INSERT_MAKE(SQL, SQL_, "전압", _DESIGN_FAN_REC.전압, False)
        Call INSERT_MAKE(SQL, SQL_, "수두", _DESIGN_FAN_REC.수두, False)
        Call INSERT_MAKE(SQL, SQL_, "비속도", _DESIGN_FAN_REC.비속도, False)
        Call INSERT_MAKE(SQL, SQL_, "주속도", _DESIGN_FAN_REC.주속도, False)
        Call INSERT_MAKE(SQL, SQL_, "외경", _DESIGN_FAN_REC.외경, False)
        Call INSERT_MAKE(SQL, SQL_, "이론동력", _DESIGN_FAN_REC.이론동력, False)
        Call INSERT_MAKE(SQL, SQL_, "축동력", _DESIGN_FAN_REC.축동력, False)
        Call INSERT_MAKE(SQL, SQL_, "전동기출력", _DESIGN_FAN_REC.전동기출력, False)

        ' These columns take the _DESIGN_FAN_REC fields of the same name, one to one.
        Call INSERT_MAKE(SQL, SQL_, "D7", _DESIGN_FAN_REC.D7, False)
        Call INSERT_MAKE(SQL, SQL_, "D8", _DESIGN_FAN_REC.D8, False)
        Call INSERT_MAKE(SQL, SQL_, "D9", _DESIGN_FAN_REC.D9, False)
        Call INSERT_MAKE(SQL, SQL_, "D10", _DESIGN_FAN_REC.D10, False)
        Call INSERT_MAKE(SQL, SQL_, "C11", _DESIGN_FAN_REC.C11, False)
        Call INSERT_MAKE(SQL, SQL_, "D11", _DESIGN_FAN_REC.D11, False)
        Call INSERT_MAKE(SQL, SQL_, "D12", _DESIGN_FAN_REC.D12, False)


        Call INSERT_MAKE(SQL, SQL_, "I15", _DESIGN_FAN_REC.I15, False)
        Call INSERT_MAKE(SQL, SQL_, "I16", _DESIGN_FAN_REC.I16, False)

        Call INSERT_MAKE(SQL, SQL_, "G15", _DESIGN_FAN_REC.G15, False)
        Call INSERT_MAKE(SQL, SQL_, "G17", _DESIGN_FAN_REC.G17, False)
        Call INSERT_MAKE(SQL, SQL_, "G19", _DESIGN_FAN_REC.G19, False)
        Call INSERT_MAKE(SQL, SQL_, "G22", _DESIGN_FAN_REC.G22, False)
        Call INSERT_MAKE(SQL, SQL_, "G25", _DESIGN_FAN_REC.G25, False)
        Call INSERT_MAKE(SQL, SQL_, "G28", _DESIGN_FAN_REC.G28, False)


        Call INSERT_MAKE(SQL, SQL_, "I30", _DESIGN_FAN_REC.I30, False)

        Call INSERT_MAKE(SQL, SQL_, "I36", _DESIGN_FAN_REC.I36, False)

        Call INSERT_MAKE(SQL, SQL_, "G30", _DESIGN_FAN_REC.G30, False)
        Call INSERT_MAKE(SQL, SQL_, "G32", _DESIGN_FAN_REC.G32, False)
        Call INSERT_MAKE(SQL, SQL_, "G34", _DESIGN_FAN_REC.G34, False)

        Call INSERT_MAKE(SQL, SQL_, "I37", _DESIGN_FAN_REC.I37, False)
        Call INSERT_MAKE(SQL, SQL_, "G36", _DESIGN_FAN_REC.G36, False)
        Call INSERT_MAKE(SQL, SQL_, "A38", _DESIGN_FAN_REC.A38, False)
        ' KW is the only call that passes True; every call above passes False.
        Call INSERT_MAKE(SQL, SQL_, "KW", _DESIGN_FAN_REC.KW, True)

        ' DS is typed Object, so ExecuteNonQuery is resolved at run time rather than checked when
        ' compiled.
        Dim DS As Object
        DS = New OleDbCommand((SQL & SQL_), PROJECT_CNN())
        DS.ExecuteNonQuery()

        ' Runs only after the insert succeeds; any earlier error jumps straight to ERR_ and the
        ' grid is left as it was.
        UPDATE_GRID(-1)

' Normal completion also falls through to this label, so the Err.Number test is what keeps a
' successful save from showing a message.
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellContentClick

    End Sub
End Class
End Namespace
