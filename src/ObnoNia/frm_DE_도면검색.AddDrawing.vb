' Registers a new manufacturing drawing from this search form. ADD_DWG inserts a row into 제작도면
' built from the form's fields, then copies the chosen drawing file into the application's DOC\DWG
' folder. After that it commits and reloads the grid with every revision of that drawing number.
' The insert and the file work share one transaction on PROJECT_CNN, so the row is kept only if
' the copy also succeeds. 도면등록_Click passes the current drawing number back through Result_DWGNO
' and closes the form, but only when the grid holds at least one row.
Imports VB = Microsoft.VisualBasic
Imports System.Net
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form

    Public Sub ADD_DWG()
        On Error GoTo ERR_Renamed

        ' Text values collected in the same order as the ? placeholders; OleDb binds parameters by
        ' position, so the order of each Values.Add must match the order of the columns.
        Dim Values As New List(Of String)
        Dim Tran As OleDbTransaction = Nothing

        SQL = "INSERT INTO [제작도면] ( [도면번호],[주문서번호],[주문일련번호],[거래처],[모델],[규격],[풍량],[정압],[온도],[HP],[p],[Hz],[Volt],[RPM],[F_BEARING],"
        SQL = SQL & "[M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [방진], [댐퍼], [조인트], [소음기], [IVD], [비고1], [비고2], [비고3], "
        SQL = SQL & "[케이싱도면],[날개도면],[축도면],[BOSS도면],[MOTOR도면],[M_BASE도면],[기타도면1],[기타도면2],[기타도면3],[기타도면4],[방향],[작성자],[작성일], [REVISION] ) VALUES ("
        SQL = SQL & " ?,  " : Values.Add(TB도면번호.Text)
        SQL = SQL & " ?,  " : Values.Add(TB주문서번호.Text)
        SQL = SQL & " ?,  " : Values.Add(TB주문일련번호.Text)
        SQL = SQL & " ?,  " : Values.Add(TB거래처.Text)
        SQL = SQL & " ?,  " : Values.Add(TB모델.Text)
        SQL = SQL & " ?,  " : Values.Add(TB규격.Text)
        SQL = SQL & " ?,  " : Values.Add(TB풍량.Text)
        SQL = SQL & " ?,  " : Values.Add(TB정압.Text)
        SQL = SQL & " ?,  " : Values.Add(TB온도.Text)
        SQL = SQL & " ?,  " : Values.Add(TBHP.Text)
        SQL = SQL & " ?,  " : Values.Add(TBP.Text)
        SQL = SQL & " ?,  " : Values.Add(TBHZ.Text)
        SQL = SQL & " ?,  " : Values.Add(TBVOLT.Text)
        SQL = SQL & " ?,  " : Values.Add(TBRPM.Text)
        SQL = SQL & " ?,  " : Values.Add(TBF_BEARING.Text)
        SQL = SQL & " ?,  " : Values.Add(TBM_BEARING.Text)
        SQL = SQL & " ?,  " : Values.Add(TBEQUIP.Text)
        SQL = SQL & " ?,  " : Values.Add(TBPROJECT.Text)
        SQL = SQL & " ?,  " : Values.Add(TBDRIVER.Text)
        ' Checkbox columns are written as literal 1 or 0 rather than parameters, so they add
        ' nothing to Values.
        SQL = SQL & " " & IIf(TB방진.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  " : Values.Add(TB댐퍼.Text)
        SQL = SQL & " ?,  " : Values.Add(TB조인트.Text)
        SQL = SQL & " ?,  " : Values.Add(TB소음기.Text)
        SQL = SQL & " " & IIf(TBIVD.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  " : Values.Add(TB비고1.Text)
        SQL = SQL & " ?,  " : Values.Add(TB비고2.Text)
        SQL = SQL & " ?,  " : Values.Add(TB비고3.Text)
        SQL = SQL & " " & IIf(TB케이싱도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TB날개도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TB축도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBBOSS도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBMOTOR도면.Checked, 1, 0) & ",  "
        SQL = SQL & " " & IIf(TBM_BASE도면.Checked, 1, 0) & ",  "
        SQL = SQL & " ?,  " : Values.Add(TB기타도면명1.Text)
        SQL = SQL & " ?,  " : Values.Add(TB기타도면명2.Text)
        SQL = SQL & " ?,  " : Values.Add(TB기타도면명3.Text)
        SQL = SQL & " ?,  " : Values.Add(TB기타도면명4.Text)
        SQL = SQL & " ?,  " : Values.Add(TB방향.Text)
        ' The author column gets the local machine's host name, not a user name.
        SQL = SQL & " '" & Dns.GetHostName & "', "
        ' The creation date is a six-character yymmdd string: the year Mod 100 and the month and
        ' day are each zero-padded to two digits.
        SQL = SQL & " '" & VB.Strings.Format(DateAndTime.Year(Today) Mod 100, "00") & VB.Strings.Format(DateAndTime.Month(Today), "00") & VB.Strings.Format(DateAndTime.Day(Today), "00") & "', "
        ' Val returns the leading numeric part of the text, so "2A" gives 2, and blank or
        ' non-numeric text gives 0.
        SQL = SQL & " " & Val(TBREVISION.Text) & "  "
        SQL = SQL & " ) "
        Dim Cmd As New OleDbCommand(SQL, PROJECT_CNN)
        For Each Value As String In Values
            Cmd.Parameters.AddWithValue("?", Value)
        Next
        ' The transaction starts only after the command is built, so an error while building it
        ' leaves Tran as Nothing and the handler skips the rollback.
        Tran = PROJECT_CNN.BeginTransaction()
        Cmd.Transaction = Tran
        Cmd.ExecuteNonQuery()

        '기존파일 삭제
        SAVE_FILENAME = App_Path & "\DOC\DWG\" & DWG_NAME()
        ' If a file already exists at the target path it is replaced. Otherwise DOC\DWG and a
        ' subfolder named after the first four characters of the drawing number are created first.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists = True Then
            FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
        Else
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG")
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & VB.Mid(TB도면번호.Text, 1, 4))
        End If

        '기존파일 복사
        FileIO.FileSystem.CopyFile(TB도면.Text, SAVE_FILENAME)
        Tran.Commit()

        MsgBox("정상등록 되었습니다.")

        ' The grid is reloaded with every revision of the new drawing number, highest REVISION
        ' first.
        SQL = "  SELECT [도면번호], [주문서번호], [주문일련번호], [거래처], [모델], [규격], [풍량], [정압], [온도], [HP], [p], [Hz], [Volt], "
        SQL = SQL & " [RPM], [F_BEARING], [M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [댐퍼], [조인트], [소음기], [IVD], [방진], [방향], "
        SQL = SQL & " [비고1], [비고2], [비고3], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면], [기타도면1], "
        SQL = SQL & " [기타도면2], [기타도면3], [기타도면4], [자동도면], [PRJNO], [작성자], [작성일], [REVISION] "
        SQL = SQL & " FROM [제작도면] Where [도면번호] = ? ORDER BY [REVISION] DESC"

        Dim DT As _
            New DataTable, DA As New OleDbDataAdapter(SQL, PROJECT_CNN)
        DA.SelectCommand.Parameters.AddWithValue("?", TB도면번호.Text)

        DT.Locale = System.Globalization.CultureInfo.InvariantCulture
        DT.Clear() : DA.Fill(DT)
        DataGridView.DataSource = DT


        ' Clears entries 0 through 10 of 부품도면 after a successful registration.
        For I As Integer = 0 To 10
            부품도면(I) = ""
        Next

' Any error after the INSERT and before the file copy completes lands here and the row is rolled
' back. The normal path also falls through here, with Err.Number still 0.
ERR_Renamed:
        If Err.Number <> 0 Then
            ' After Commit, the transaction's Connection is Nothing, so errors raised while
            ' reloading the grid skip the rollback and only show the message.
            If Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then
                Tran.Rollback()
            End If
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine &
                    "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub 도면등록_Click(sender As System.Object, e As System.EventArgs) Handles 도면등록.Click
        REVISION_ADD = False
        ' An empty grid means nothing was searched or selected, so the form stays open and
        ' Result_DWGNO is left unchanged.
        If DataGridView.RowCount < 1 Then
            MsgBox("도면검색후 원하시는 도면을 선택하신후 선택하세요")
            Return
        End If

        Result_DWGNO = TB도면번호.Text
        Me.Close()

    End Sub

    Private Sub frm_DE_도면검색_Load(sender As Object, e As EventArgs) Handles Me.Load
        LOAD_거래처(TB거래처_검색, False, False)
        Call GRID_DISP()
    End Sub

End Class
End Namespace
