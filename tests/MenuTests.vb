''' <summary>
''' The main window's menu (each entry opens its window through Main_Menu_Excute) and the login over
''' the user table [__USER_T].
''' </summary>
Public Class MenuTests
    Inherits FormTests

    Public Sub New()
        UseFreshDatabase("menu")
        USER_INFO = Nothing
    End Sub

    Private Shared Sub AddUser(ByVal ID As String, ByVal PW As String, ByVal Name As String)
        Execute(CNN(), "INSERT INTO __USER_T (USER_ID, PASSWORD, USER_NAME, DEPT_NAME, USE_FLAG) VALUES (?, ?, ?, '기술부', 0)", ID, PW, Name)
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
        Execute(CNN(), "INSERT INTO [WORK_ITEM_CODE_T] ([CODE_NAME], [SEQ_NO]) VALUES ('철물', 1), ('모터', 1), ('도장', 1)")
        Dim Main = Shown(New _frm_Main_GS)
        Dim Outside() As String = {"도움말", "표준도면다운받기", "단위환산프로그램", "프린터설정", "자료실 다운받기"}
        ' Branches that open no window: empty ones and the batch drawing runs.
        Dim Silent() As String = {"고객 DB 업그레이드", "통계(구매자재)", "도면자동생성실행(개발)", "도면자동생성실행(개발)주문서"}
        ' A modal window the entry opens is noted and closed as a user closes it. A message box is noted with its entry: none
        ' shows one when it works, but for the ID manager's question while nobody is logged in (Yes: register an ID).
        Dim Modal As New List(Of Form)
        Dialog = Sub(F As Form)
                     Modal.Add(F)
                     F.DialogResult = DialogResult.Cancel
                 End Sub
        Dim NoWindow As New List(Of String), Errors As New List(Of String)
        For Each Item In Leaves(Main.MenuStrip1.Items)
            If Outside.Contains(Item.Text) Then Continue For
            Dim Before = Application.OpenForms.Count
            Modal.Clear() : Boxes.Clear()
            Item.PerformClick()
            Application.DoEvents()
            If Application.OpenForms.Count = Before And Modal.Count = 0 And Not Silent.Contains(Item.Text) Then NoWindow.Add(Item.Text)
            Errors.AddRange(Boxes.Skip(If(Item.Text = "아이디관리", 1, 0)).Select(Function(B) Item.Text & ": " & B))
            For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If F IsNot Main Then F.Dispose()
            Next
        Next
        Assert.True(Errors.Count = 0, String.Join(vbLf, Errors))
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
        Dim Main = Shown(New _frm_Main_GS)
        Leaves(Main.MenuStrip1.Items).First(Function(I) I.Name = "ToolStrip재로그인").PerformClick()
        Assert.True(USER_INFO.LOGIN_YES)
        Assert.Equal("lee", USER_INFO.USER_ID)
        Assert.Equal("이영업", USER_INFO.USER_NAME)
    End Sub

End Class
