' The tests share the program's module state (its cached connections, USER_INFO) and the DB_FOLDER
' setting, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program at a fresh, empty data folder: DB_FOLDER is set and the connections the program
''' keeps (and its customer list) are dropped, so the next CNN()/PROJECT_CNN()/... makes the catalogs anew from Database/*.sql;
''' the user is an outside one again, as at start.
''' </summary>
Public Module TestDatabase

    ''' <summary>The program's folder anew under Folder, with the templates (DOC, TEST) the build puts beside App.exe.</summary>
    Public Sub UseFreshProgramFolder(ByVal Folder As String)
        App_Path = Folder & "\app"
        For Each Templates As String In {"DOC", "TEST"}
            FileIO.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Templates), App_Path & "\" & Templates)
        Next
    End Sub

    Public Function UseFreshDatabase(ByVal Name As String) As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Name & "_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Environment.SetEnvironmentVariable("DB_FOLDER", Folder)
        MY_CON = Nothing
        MY_CON_IN = Nothing
        MY_CON_IDC = Nothing
        MY_CON_IDC_USER = Nothing
        MY_CON_고정 = Nothing
        PJ_CON = Nothing
        HOME_CON = Nothing
        USER_CON = Nothing
        CUSTOMER_LIST = Nothing
        AlvaVanUser = False
        Return Folder
    End Function

    ''' <summary>
    ''' Starts Debian's pyftpdlib on port 21 of this machine (the FTP hosts the program names resolve here,
    ''' README), serving a fresh folder to User/Password with write rights. Dispose stops it.
    ''' </summary>
    Public Function StartFtpServer(ByVal User As String, ByVal Password As String, ByRef Folder As String) As IDisposable
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "ftp_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Return New FtpServer With {.Server = StartServer(String.Format("-m pyftpdlib -p 21 -w -u ""{0}"" -P ""{1}"" -d ""{2}""", User, Password, Folder), 21)}
    End Function

    ''' <summary>Starts python3 with Arguments (a server module) and waits until Port of this machine answers.</summary>
    Public Function StartServer(ByVal Arguments As String, ByVal Port As Integer) As Diagnostics.Process
        Dim Server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("/usr/bin/python3", Arguments) With {.UseShellExecute = False})
        For Attempt As Integer = 1 To 50
            Try
                Using Probe As New Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return Server
    End Function

    Private Class FtpServer
        Implements IDisposable
        Public Server As Diagnostics.Process
        Public Sub Dispose() Implements IDisposable.Dispose
            Server.Kill()
            Server.WaitForExit()
        End Sub
    End Class

    ''' <summary>A sirocco fan type with one model of size 500 (its search curve at 3600 rpm), as the main window selects it.</summary>
    Public Sub SeedSiroccoModel()
        Execute(CNN(), "INSERT INTO FANInfo (FanNo, DISP_SEQ, FanName, FanDNo, FanDName, FanAsmNo, FanAsmName, ShaftNo, USE_OK, Fan_DType, CASING, WHEEL, TOCHUL) VALUES (1, 1, 'SIROCCO', 1, '편흡입', 1, '전동기분리형', 1, 1, 'BF', 'SS400', 'SS400', 0)")
        Execute(CNN(), "INSERT INTO 정보목록 (FanType, NO, MODEL, MODEL_NAME, 사용유무, 날개경, 날개깃수, X, Y, 안전율, SearchRPM, 출구유속, Test_Tube, 검색시작풍량, 검색종료풍량, dia) VALUES (1, 1, 500, 'SR-500', 1, 500, 40, 500, 400, 1.15, 3600, 25, 500, 0, 1000, 450)")
        Dim Q() As Double = {0, 50, 100, 150, 200, 250, 300}, P() As Double = {60, 59, 57, 52, 44, 32, 15}, K() As Double = {2, 2.6, 3.2, 3.8, 4.3, 4.6, 4.8}
        For I As Integer = 0 To Q.Length - 1
            Execute(CNN(), "INSERT INTO SEARCH (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 1, 500, ?, ?, ?)", Q(I), P(I), K(I))
            Execute(CNN(), "INSERT INTO CURVE (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 1, 500, ?, ?, ?)", Q(I), P(I), K(I))
        Next
        Execute(CNN(), "INSERT INTO 모터P (KW, POLE, Hz) VALUES (2.2, 4, 60), (3.7, 4, 60), (5.5, 4, 60)")
        Execute(CNN(), "INSERT INTO FANOption (Faninfo_No, Material_Casing, Material_Wheel) VALUES ('1', 'SS400', 'SS400')")
        Execute(CNN(), "INSERT INTO Noise (FanType, Noise, NoiseRev) VALUES (1, 40, 0)")
    End Sub

    ''' <summary>The standard drawing of the model of SeedSiroccoModel, named from the seeded ERPCODE rows and the company's size code
    ''' as the drawing jobs name it (fan SRC, size 050; drive, make and material blank, exit direction 00, isolator 0) and read under
    ''' App_Path: as the AutoCAD stand-in keeps it, a border and tags on layer DATA (B and C take the duty point, T the drawing's code).</summary>
    Public Sub SeedStandardDrawing()
        Execute(CNN(), "INSERT INTO ERPCODE (코드그룹, CODE, 코드명칭, 참고1, 참고2) VALUES ('크기', '050', '#5', '500', '')")
        Dim 표준도면 As String = App_Path & "\STD_DWG\SRC\050\SRC  050 000.DWG"
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(표준도면))
        IO.File.WriteAllText(표준도면, String.Join(vbLf, "AutoCAD stand-in drawing", "AcDbLine" & vbTab & "StartPoint=0,0,0" & vbTab & "EndPoint=400,0,0",
            "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=B", "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=C", "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=T"))
    End Sub

    ''' <summary>A control of form F by the name its designer gives it.</summary>
    Public Function Find(Of T As Control)(ByVal F As Control, ByVal Name As String) As T
        Return CType(F.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>Brings up the tab pages a control sits on, as a user does before typing into it or clicking it.</summary>
    Public Sub Front(ByVal C As Control)
        Do While C IsNot Nothing
            If TypeOf C Is TabPage Then CType(C.Parent, TabControl).SelectedTab = C
            C = C.Parent
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button as a user does: its tab pages brought up first.</summary>
    Public Sub Press(ByVal B As Button)
        Front(B)
        B.PerformClick()
        Application.DoEvents()
    End Sub

    Public Sub Press(ByVal F As Control, ByVal Name As String)
        Press(Find(Of Button)(F, Name))
    End Sub

    ' SQL through the program's own connections (CNN, PROJECT_CNN), named by their base type: the test project sees
    ' System.Data's OleDb types beside the stand-in's.
    Public Function Command(ByVal Connection As Common.DbConnection, ByVal SQL As String, ByVal Values() As Object) As Common.DbCommand
        Dim CMD As Common.DbCommand = Connection.CreateCommand()
        CMD.CommandText = SQL
        For Each V As Object In Values
            Dim P As Common.DbParameter = CMD.CreateParameter()
            P.Value = V
            CMD.Parameters.Add(P)
        Next
        Return CMD
    End Function

    Public Function Rows(ByVal Connection As Common.DbConnection, ByVal SQL As String, ParamArray Values() As Object) As DataTable
        Dim T As New DataTable
        T.Load(Command(Connection, SQL, Values).ExecuteReader())
        Return T
    End Function

    Public Sub Execute(ByVal Connection As Common.DbConnection, ByVal SQL As String, ParamArray Values() As Object)
        Command(Connection, SQL, Values).ExecuteNonQuery()
    End Sub

End Module

''' <summary>
''' What the form tests share: the forms a test shows through Shown, and every form still open, are disposed after it; a
''' message box gets the answer in Reply (Yes, else OK) as a user gives it to go on, its text noted in Boxes; a file dialog
''' gets the file in FileToChoose, a folder dialog OK on its path; another modal form is handed once to Dialog, to be
''' filled as a user fills it (outside the answering timer, so that the boxes it brings up are answered too), or closed
''' with Reply where no Dialog is set.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Private WithEvents Answerer As New Timer With {.Interval = 50}
    Protected ReadOnly Opened As New List(Of Form)
    Protected Reply As DialogResult = DialogResult.Yes
    Protected FileToChoose As String
    Protected ReadOnly Boxes As New List(Of String)
    Protected Dialog As Action(Of Form)
    Private ReadOnly Handed As New List(Of Form)

    Protected Sub New()
        Answerer.Start()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' Disposing a grid clears its selection, and a form's handler may show a box then: still answered.
        For Each F As Form In Opened.Concat(Application.OpenForms.Cast(Of Form)()).ToArray()
            F.Dispose()
        Next
        Answerer.Stop()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not F.Modal OrElse Not F.Visible OrElse Handed.Contains(F) Then Continue For
            Dim Text = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Text IsNot Nothing Then
                Boxes.Add(CStr(Text.GetValue(F)))
                Console.Error.WriteLine("MSGBOX: " & F.Text & " | " & Boxes.Last.Replace(vbCr, " ").Replace(vbLf, " "))
                F.DialogResult = Reply
            ElseIf F.GetType().Name = "DialogForm" Then
                Dim FileName = F.Controls.OfType(Of ComboBox).FirstOrDefault(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown)
                If FileName Is Nothing Then F.DialogResult = DialogResult.OK : Continue For
                FileName.Text = FileToChoose
                CType(F.AcceptButton, Button).PerformClick()
            ElseIf Dialog IsNot Nothing Then
                Handed.Add(F)
                F.BeginInvoke(Dialog, F)
            Else
                F.DialogResult = Reply
            End If
        Next
    End Sub

    Protected Function Shown(Of T As Form)(ByVal F As T) As T
        Opened.Add(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

End Class
