' The tests share the program's module state (its cached connections, USER_INFO) and the DB_FOLDER
' setting, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program at a fresh, empty data folder: DB_FOLDER is set and the connections the program
''' keeps are dropped, so the next CNN()/PROJECT_CNN()/... makes the catalogs anew from Database/*.sql;
''' the user is an outside one again, as at start.
''' </summary>
Public Module TestDatabase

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
''' What the form tests share: the forms a test shows through Shown are disposed after it, a modal box
''' (MsgBox, a dialog) gets the answer in Reply (Yes, else OK) as a user gives it to go on, a file dialog
''' the file in FileToChoose, and a folder dialog (Mono's DialogForm without a name box) OK on its path.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Private WithEvents Answerer As New Timer With {.Interval = 50}
    Protected ReadOnly Opened As New List(Of Form)
    Protected Reply As DialogResult = DialogResult.Yes
    Protected FileToChoose As String

    Protected Sub New()
        Answerer.Start()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' Disposing a grid clears its selection, and a form's handler may show a box then: still answered.
        For Each F As Form In Opened
            F.Dispose()
        Next
        Answerer.Stop()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            Dim FileName = F.Controls.OfType(Of ComboBox).FirstOrDefault(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown)
            If F.Modal AndAlso FileName IsNot Nothing Then
                ' A file dialog gets FileToChoose typed into its file name box and accepted.
                FileName.Text = FileToChoose
                CType(F.AcceptButton, Button).PerformClick()
            ElseIf F.Modal Then
                ' The box's own text fields, written to the test log so that a failed step tells its message.
                Dim T As String = F.Text
                For Each FI In F.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If FI.FieldType Is GetType(String) Then T &= " | " & CStr(FI.GetValue(F))
                Next
                Console.Error.WriteLine("MSGBOX: " & T.Replace(vbCr, " ").Replace(vbLf, " "))
                F.DialogResult = If(F.GetType().Name = "DialogForm", DialogResult.OK, Reply)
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
