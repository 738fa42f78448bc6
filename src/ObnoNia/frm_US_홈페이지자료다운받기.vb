Imports System.IO
Imports System.IO.File

Namespace ObnoNia
Public Class frm_US_홈페이지자료다운받기
    Dim DATA_TABLE As New DataTable
    Dim 자료_REC As _GS_DATA_Define.홈페이지_자료
    Private Sub frm_홈페이지자료등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        등록담당자.Text = GET_성명(False)

        ' Setting SelectedIndex to 0 raises SelectedIndexChanged when the index actually changes,
        ' so the grid is filled through DATA_DISP during load.
        Call LOAD_코드(Me.자료그룹, "자료그룹")
        Call LOAD_코드(Me.CB자료그룹, "자료그룹")
        CB자료그룹.SelectedIndex = 0
    End Sub
    Dim UpdateFtp As New clsFTP
    Dim EXTENTION As String
    ''' <summary>
    ''' Clears the detail boxes, then reloads the grid with the HOME_PDS rows of the group chosen in
    ''' CB자료그룹.
    ''' </summary>
    Sub DATA_DISP()

        Dim NO As Integer = 0

        다운로드.Text = ""
        자료그룹.Text = ""
        자료명.Text = ""
        자료설명.Text = ""
        화일명.Text = ""
        등록일.Text = ""
        등록담당자.Text = ""
        ' OLE DB matches "?" placeholders by position, so the name given to AddWithValue does not
        ' matter; rows come newest first by 등록일.
        Dim SQL_정보 As String = "SELECT [등록담당자],[등록일],[화일명],[자료명],[자료설명],[NO],[자료그룹],[다운로드] FROM [HOME_PDS] WHERE [자료그룹] = ? order by [등록일] DESC"

        DATA_TABLE = New DataTable
        Dim DataAdapter = New System.Data.OleDb.OleDbDataAdapter(SQL_정보, CNN_IDC)
        DataAdapter.SelectCommand.Parameters.AddWithValue("?", CB자료그룹.Text)
        DATA_TABLE.Locale = Globalization.CultureInfo.InvariantCulture
        DATA_TABLE.Clear()
        DataAdapter.Fill(DATA_TABLE)
        DataGridView.DataSource = DATA_TABLE

        ' These columns are hidden but stay in the bound table, so Grid_Data can still read them;
        ' FILE_DOWNLOAD reads NO this way.
        DataGridView.Columns("NO").Visible = False
        DataGridView.Columns("자료그룹").Visible = False
        DataGridView.Columns("다운로드").Visible = False


    End Sub
    ''' <summary>
    ''' Puts the chosen file's full path in PC화일명, its name in 화일명 and its extension in EXTENTION.
    ''' </summary>
    Sub FILE_SELECT()
        Me.OpenFileDialog1.Multiselect = False
        Me.OpenFileDialog1.DefaultExt = "*.*"
        Me.OpenFileDialog1.Filter = "*.*|*.*"
        Me.OpenFileDialog1.FileName = "*.*"

        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Any selected path of seven characters or fewer is ignored.
            If Len(OpenFileDialog1.FileName) > 7 Then
                Dim FileInfo As FileInfo
                FileInfo = FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
                If FileInfo.Exists Then

                    PC화일명.Text = FileInfo.FullName
                    화일명.Text = FileInfo.Name
                    EXTENTION = FileInfo.Extension
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the current row into the detail boxes; with no rows, it clears them and restores the
    ''' current user's name as registrant.
    ''' </summary>
    Private Sub DataGridView_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellEnter

        '코드 보기
        If DataGridView.RowCount > 0 Then
            Call Grid_Data(다운로드.Text, DataGridView, "다운로드", -1)
            Call Grid_Data(자료그룹.Text, DataGridView, "자료그룹", -1)
            Call Grid_Data(자료명.Text, DataGridView, "자료명", -1)
            Call Grid_Data(자료설명.Text, DataGridView, "자료설명", -1)
            Call Grid_Data(화일명.Text, DataGridView, "화일명", -1)
            Call Grid_Data(등록일.Text, DataGridView, "등록일", -1)
            Call Grid_Data(등록담당자.Text, DataGridView, "등록담당자", -1)
        Else
            다운로드.Text = ""
            자료그룹.Text = ""
            자료명.Text = ""
            자료설명.Text = ""
            화일명.Text = ""
            등록일.Text = ""
            등록담당자.Text = GET_성명(False)

        End If
        ' PC화일명 is cleared on every cell entry.
        PC화일명.Text = ""
    End Sub
    ''' <summary>
    ''' Any runtime error jumps to Error_Renamed, which shows its number and description in a
    ''' message box.
    ''' </summary>
    Sub FILE_DOWNLOAD()
        On Error GoTo Error_Renamed
        Dim GS_NO As String
        If DataGridView.RowCount > 0 Then
            Call Grid_Data(GS_NO, DataGridView, "NO", -1)
            자료_REC.NO = Val(GS_NO)

            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\Download")

            ' The trailing separator makes the prefix test below reject a sibling folder such as
            ' "DownloadX".
            Dim 다운로드폴더 As String = Path.GetFullPath(App_Path & "\DOC\Download").TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim 저장화일 As String = Path.GetFullPath(Path.Combine(다운로드폴더, 화일명.Text))
            ' If 화일명 is rooted or climbs out with "..", the target lands outside the download
            ' folder and the routine quits silently, e.g. "..\a.txt" resolves to DOC\a.txt.
            If Not 저장화일.StartsWith(다운로드폴더, StringComparison.OrdinalIgnoreCase) Then
                Exit Sub
            End If

            ' The file name in 화일명 comes from the current row via CellEnter; the saved file is
            ' opened with its associated program only if URL_DownloadFile returns True.
            If URL_DownloadFile("http://pds.example/UpLoad/" & 화일명.Text, 저장화일) Then
                Process.Start(저장화일)
            End If
        End If
        Exit Sub
Error_Renamed:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
    End Sub

    Private Sub BTN_DOWNLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DOWNLOAD.Click
        FILE_DOWNLOAD()


    End Sub

    ''' <summary>
    ''' Choosing another group reloads the grid.
    ''' </summary>
    Private Sub CB자료그룹_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB자료그룹.SelectedIndexChanged
        DATA_DISP()
    End Sub

    Private Sub DataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView.CellDoubleClick
        FILE_DOWNLOAD()
    End Sub
End Class
End Namespace
