''' <summary>
''' The main window's menu (each entry opens its window through Main_Menu_Excute) and the login over
''' the user table [__USER_T].
''' </summary>
Public Class MenuTests
    Implements IDisposable

    Private WithEvents Answerer As New Timer With {.Interval = 50}
    Private ReadOnly ErrorBoxes As New List(Of String)
    Private Current As String = ""
    Private ModalSeen As Boolean

    Public Sub New()
        UseFreshDatabase("menu")
        USER_INFO = Nothing
        Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            F.Dispose()
        Next
    End Sub

    ' A modal window is closed as a user closes it; a message box that reports an error is noted first.
    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not F.Modal Then Continue For
            ModalSeen = True
            Dim Text = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Text IsNot Nothing AndAlso CStr(Text.GetValue(F)).Contains("에러") Then ErrorBoxes.Add(Current & ": " & CStr(Text.GetValue(F)))
            F.DialogResult = DialogResult.Cancel
        Next
    End Sub

    Private Shared Sub AddUser(ByVal ID As String, ByVal PW As String, ByVal Name As String)
        Dim CMD As Common.DbCommand = CNN().CreateCommand()
        CMD.CommandText = "INSERT INTO __USER_T (USER_ID, PASSWORD, USER_NAME, DEPT_NAME, USE_FLAG) VALUES ('" & ID & "', '" & PW & "', '" & Name & "', '기술부', 0)"
        CMD.ExecuteNonQuery()
    End Sub

    Private Shared Function Leaves(ByVal Items As ToolStripItemCollection) As IEnumerable(Of ToolStripMenuItem)
        Dim All As New List(Of ToolStripMenuItem)
        For Each Item As ToolStripMenuItem In Items.OfType(Of ToolStripMenuItem)()
            If Item.DropDownItems.Count > 0 Then All.AddRange(Leaves(Item.DropDownItems)) Else All.Add(Item)
        Next
        Return All
    End Function

    <Fact> Public Sub EveryMenuEntryOpensItsWindow()
        ' The stock board opens on the third material group, so the groups are there as a user's data has them.
        Dim CMD As Common.DbCommand = CNN().CreateCommand()
        CMD.CommandText = "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO]) VALUES ('철물', 1), ('모터', 1), ('도장', 1)"
        CMD.ExecuteNonQuery()
        Dim Main As New _frm_Main_GS
        Main.Show()
        Application.DoEvents()
        Dim Outside() As String = {"도움말", "표준도면다운받기", "단위환산프로그램", "프린터설정", "자료실 다운받기"}
        ' Branches that open no window: empty ones and the batch drawing runs.
        Dim Silent() As String = {"고객 DB 업그레이드", "통계(구매자재)", "도면자동생성실행(개발)", "도면자동생성실행(개발)주문서"}
        Dim NoWindow As New List(Of String)
        For Each Item In Leaves(Main.MenuStrip1.Items)
            If Outside.Contains(Item.Text) Then Continue For
            Dim Before = Application.OpenForms.Count
            Current = Item.Text
            ModalSeen = False
            Item.PerformClick()
            Application.DoEvents()
            If Application.OpenForms.Count = Before And Not ModalSeen And Not Silent.Contains(Item.Text) Then NoWindow.Add(Item.Text)
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If F IsNot Main Then F.Dispose()
            Next
        Next
        Assert.True(ErrorBoxes.Count = 0, String.Join(vbLf, ErrorBoxes))
        Assert.True(NoWindow.Count = 0, "No window: " & String.Join(", ", NoWindow))
    End Sub

    <Fact> Public Sub LoginFillsTheUserAndAWrongPasswordDoesNot()
        AddUser("kim", "pw1", "김기술")
        Dim Login As New frm_로그인
        Login.Show()
        Login.TB_ID.Text = "kim"
        Login.TB_PW.Text = "wrong"
        Login.BT_LOGIN.PerformClick()
        Assert.False(USER_INFO.LOGIN_YES)
        Login.TB_PW.Text = "pw1"
        Login.BT_LOGIN.PerformClick()
        Assert.True(USER_INFO.LOGIN_YES)
        Assert.Equal("김기술", USER_INFO.USER_NAME)
        Assert.Equal("기술부", USER_INFO.DEPT_NAME)
    End Sub

    <Fact> Public Sub CancelledReloginRestoresTheUser()
        AddUser("lee", "pw2", "이영업")
        Call New frm_로그인().USER_COINFIRM("lee")
        Dim Main As New _frm_Main_GS
        Main.Show()
        Leaves(Main.MenuStrip1.Items).First(Function(I) I.Name = "ToolStrip재로그인").PerformClick()
        Assert.True(USER_INFO.LOGIN_YES)
        Assert.Equal("lee", USER_INFO.USER_ID)
        Assert.Equal("이영업", USER_INFO.USER_NAME)
    End Sub

End Class
