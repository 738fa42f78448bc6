Namespace ObnoNia
''' <summary>
''' Binds a set of form buttons and a list box to one attachment folder on disk through a single
''' class. The constructor attaches every handler and settles which control supplies the record
''' number. Each action rebuilds the folder path through 첨부폴더, so it follows the number text as it
''' is at that moment. Uploads and deletes refresh the list afterwards, and so does any change to
''' the number control's text.
''' </summary>
Public Module Module_UPLOAD_FILE
    ''' <summary>
    ''' 첨부화일 버튼들과 목록을 묶어 일을 합니다: 추가(화일을 골라 올림), 첨부폴더(폴더 열기), 삭제,
    ''' 첨부화일저장(다른 곳에 저장), 전체열기, 목록 더블클릭(열기).
    ''' 화일은 App_Path\DOC\첨부화일\구분\번호 폴더에 둡니다. 번호는 번호 컨트롤의 글자이며, 주지 않으면
    ''' 폼에서 "TB" + 구분의 앞부분 + "번호" 컨트롤(예: 주문서_고객제공 → TB주문서번호)을 찾아 씁니다.
    ''' </summary>
    Public Class My_UPLOAD_첨부화일
        ''' <summary>
        ''' First folder level below the attachment root; with 번호 and 하위폴더 it fixes where every
        ''' button reads and writes.
        ''' </summary>
        Private 구분 As String
        ''' <summary>
        ''' Control whose trimmed text is the second folder level; Nothing puts files directly in
        ''' the 구분 folder and lifts the number requirement.
        ''' </summary>
        Private 번호 As Control
        ''' <summary>
        ''' Optional third folder level; an empty string adds nothing to the path.
        ''' </summary>
        Private 하위폴더 As String
        Private LIST As ListBox
        Private Dialog As OpenFileDialog

        ''' <summary>
        ''' Public constructor without a number control or sub folder: passing Nothing makes the
        ''' other constructor look the number control up on the list's form.
        ''' </summary>
        Public Sub New(ByVal 구분 As String, ByVal 추가 As Button, ByVal 첨부폴더 As Button, ByVal 삭제 As Button, ByVal 첨부화일저장 As Button, ByVal 전체열기 As Button, ByVal LIST As ListBox, ByVal Dialog As OpenFileDialog)
            Me.New(구분, Nothing, "", 추가, 첨부폴더, 삭제, 첨부화일저장, 전체열기, LIST, Dialog)
        End Sub

        Friend Sub New(ByVal 구분 As String, ByVal 번호 As Control, ByVal 하위폴더 As String, ByVal 추가 As Button, ByVal 첨부폴더 As Button, ByVal 삭제 As Button, ByVal 첨부화일저장 As Button, ByVal 전체열기 As Button, ByVal LIST As ListBox, ByVal Dialog As OpenFileDialog)
            Me.구분 = 구분
            Me.하위폴더 = 하위폴더
            Me.LIST = LIST
            ' A caller may pass Nothing for the dialog; a new one is made so 추가_Click always has
            ' one to show.
            Me.Dialog = If(Dialog, New OpenFileDialog)
            AddHandler 추가.Click, AddressOf 추가_Click
            AddHandler 첨부폴더.Click, AddressOf 첨부폴더_Click
            AddHandler 삭제.Click, AddressOf 삭제_Click
            AddHandler 첨부화일저장.Click, AddressOf 첨부화일저장_Click
            AddHandler 전체열기.Click, AddressOf 전체열기_Click
            AddHandler LIST.DoubleClick, AddressOf LIST_DoubleClick
            ' The lookup only works once the list box sits on a form; before that FindForm gives
            ' Nothing and the class works without a number.
            If 번호 Is Nothing Then
                Dim FRM As Form = LIST.FindForm()
                If FRM IsNot Nothing Then
                    ' Find also searches nested containers (second argument True); a 구분 with no
                    ' underscore is used whole.
                    Dim Found() As Control = FRM.Controls.Find("TB" & 구분.Split("_"c)(0) & "번호", True)
                    If Found.Length > 0 Then 번호 = Found(0)
                End If
            End If
            Me.번호 = 번호
            ' Following TextChanged keeps the list in step with the chosen record, so moving to
            ' another number shows that record's files.
            If 번호 IsNot Nothing Then AddHandler 번호.TextChanged, AddressOf 번호_TextChanged
            LIST_REFRESH()
        End Sub

        ''' <summary>
        ''' Built fresh on each call from the current number text, so the same button can act on
        ''' different folders as the record changes.
        ''' </summary>
        Public Function 첨부폴더() As String
            Dim PATH As String = _GS_DATA_Define.App_Path & "\DOC\첨부화일\" & 구분
            If 번호 IsNot Nothing Then PATH = PATH & "\" & 번호.Text.Trim
            If 하위폴더 <> "" Then PATH = PATH & "\" & 하위폴더
            Return PATH
        End Function

        Private Function 번호있음() As Boolean
            ' Only a number control with blank text blocks an action; with no number control at
            ' all the check passes.
            If 번호 IsNot Nothing AndAlso 번호.Text.Trim = "" Then
                MsgBox("번호를 먼저 선택하세요.")
                Return False
            End If
            Return True
        End Function

        Public Sub LIST_REFRESH()
            LIST.Items.Clear()
            ' Same blank-number rule as 번호있음, but silent, because it also runs from the
            ' constructor and from TextChanged.
            If 번호 IsNot Nothing AndAlso 번호.Text.Trim = "" Then Exit Sub
            If Not IO.Directory.Exists(첨부폴더()) Then Exit Sub
            For Each FILE_NAME As String In IO.Directory.GetFiles(첨부폴더())
                LIST.Items.Add(IO.Path.GetFileName(FILE_NAME))
            Next
        End Sub

        Private Sub 번호_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            LIST_REFRESH()
        End Sub

        ''' <summary>고른 화일들을 첨부폴더로 올립니다. 같은 이름이 있으면 덮어쓸지 묻습니다.</summary>
        Public Sub UPLOAD(ByVal FILE_NAMES() As String)
            IO.Directory.CreateDirectory(첨부폴더())
            For Each FILE_NAME As String In FILE_NAMES
                Dim DEST As String = 첨부폴더() & "\" & IO.Path.GetFileName(FILE_NAME)
                ' Each duplicate is asked about separately; No skips only that file and the others
                ' are still copied.
                If IO.File.Exists(DEST) Then
                    If MsgBox(IO.Path.GetFileName(FILE_NAME) & " 화일이 이미 있습니다." & vbCrLf & "OverWrite하시겠습니까?", vbYesNo) = vbNo Then Continue For
                End If
                ' Overwrite is True because an existing target only reaches this line after the
                ' user chose Yes.
                IO.File.Copy(FILE_NAME, DEST, True)
            Next
            LIST_REFRESH()
        End Sub

        Private Sub 추가_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Not 번호있음() Then Exit Sub
            Dialog.FileName = ""
            Dialog.Filter = "*.*|*.*"
            Dialog.Multiselect = True
            If Dialog.ShowDialog() = DialogResult.OK Then UPLOAD(Dialog.FileNames)
        End Sub

        Private Sub 첨부폴더_Click(ByVal sender As Object, ByVal e As EventArgs)
            If Not 번호있음() Then Exit Sub
            ' The folder is created first so there is something to open even before the first
            ' upload.
            IO.Directory.CreateDirectory(첨부폴더())
            Process.Start(첨부폴더())
        End Sub

        Private Function 선택화일() As String
            If LIST.SelectedItem Is Nothing Then
                MsgBox("화일을 선택하세요.")
                Return ""
            End If
            ' Items hold the bare file names added by LIST_REFRESH, so joining one with the folder
            ' gives the full path.
            Return 첨부폴더() & "\" & LIST.SelectedItem.ToString
        End Function

        Private Sub 삭제_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim FILE_NAME As String = 선택화일()
            If FILE_NAME = "" Then Exit Sub
            ' 선택화일 has already ensured a selection, so SelectedItem is set here.
            If MsgBox(LIST.SelectedItem.ToString & vbCrLf & "삭제하시겠습니까?", vbYesNo) = vbNo Then Exit Sub
            IO.File.Delete(FILE_NAME)
            LIST_REFRESH()
        End Sub

        Private Sub 첨부화일저장_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim FILE_NAME As String = 선택화일()
            If FILE_NAME = "" Then Exit Sub
            Using SAVE As New SaveFileDialog
                SAVE.FileName = IO.Path.GetFileName(FILE_NAME)
                If SAVE.ShowDialog() = DialogResult.OK Then IO.File.Copy(FILE_NAME, SAVE.FileName, True)
            End Using
        End Sub

        Private Sub 전체열기_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Walks the list items, not the folder, so files added outside the form since the last
            ' refresh are not opened.
            For Each ITEM As Object In LIST.Items
                Process.Start(첨부폴더() & "\" & ITEM.ToString)
            Next
        End Sub

        Private Sub LIST_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            If LIST.SelectedItem Is Nothing Then Exit Sub
            Process.Start(첨부폴더() & "\" & LIST.SelectedItem.ToString)
        End Sub
    End Class
End Module
End Namespace
