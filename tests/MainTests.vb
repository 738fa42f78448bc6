''' <summary>
''' The main window's jobs, through the window as a user drives it: fan selection on entered fan data, the curve, the data
''' sheet, the calculations, motor and isolator choice, and saving, opening and deleting projects.
''' </summary>
Public Class MainTests
    Implements IDisposable

    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "main_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Main As _frm_Main_GS

    Public Sub New()
        Environment.SetEnvironmentVariable("DB_FOLDER", Folder)
        CNN().Close() : PROJECT_CNN().Close()
        ' One sirocco fan type, one model, its search curve at 3600 rpm (Q in CMM, Ps in mmAq, kW), standard motors and an isolator maker.
        Run(CNN(), "INSERT INTO FANInfo (FanNo, DISP_SEQ, FanName, FanDNo, FanDName, FanAsmNo, FanAsmName, ShaftNo, USE_OK, Fan_DType, CASING, WHEEL, TOCHUL) VALUES (1, 1, 'SIROCCO', 1, '편흡입', 1, '전동기분리형', 1, 1, 'BF', 'SS400', 'SS400', 0)")
        Run(CNN(), "INSERT INTO 정보목록 (FanType, NO, MODEL, MODEL_NAME, 사용유무, 날개경, 날개깃수, X, Y, 안전율, SearchRPM, 출구유속, Test_Tube, 검색시작풍량, 검색종료풍량) VALUES (1, 1, 500, 'SR-500', 1, 500, 40, 500, 400, 1.15, 3600, 25, 500, 0, 1000)")
        Run(CNN(), "INSERT INTO FANOption (Faninfo_No, Material_Casing, Material_Wheel, Material_IsolMaker) VALUES ('1', 'SS400', 'SS400', '명신산업')")
        Run(CNN(), "INSERT INTO Noise (FanType, Noise, NoiseRev) VALUES (1, 40, 0)")
        Dim Q() As Double = {0, 50, 100, 150, 200, 250, 300}, P() As Double = {60, 59, 57, 52, 44, 32, 15}, K() As Double = {2, 2.6, 3.2, 3.8, 4.3, 4.6, 4.8}
        For I As Integer = 0 To Q.Length - 1
            Run(CNN(), "INSERT INTO SEARCH (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 1, 500, ?, ?, ?)", Q(I), P(I), K(I))
            Run(CNN(), "INSERT INTO CURVE (FanType, MODEL, MODEL_SIZE, 풍량, 정압, 축동력) VALUES (1, 1, 500, ?, ?, ?)", Q(I), P(I), K(I))
        Next
        Run(CNN(), "INSERT INTO 모터P (KW, POLE, Hz) VALUES (2.2, 4, 60), (3.7, 4, 60), (5.5, 4, 60), (7.5, 4, 60)")
        Run(CNN(), "INSERT INTO ISOLATION (업체명, 방진형식, 변위량, MODEL) VALUES ('명신산업', '스프링마운트', 25, 'SMB-25'), ('명신산업', '스프링마운트', 40, 'SMB-40')")
        Main = New _frm_Main_GS
        Main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            F.Dispose()
        Next
    End Sub

    ''' <summary>Runs SQL on one of the program's own connections (CNN, PROJECT_CNN); ? binds Values by position.</summary>
    Private Shared Function Run(ByVal Con As Object, ByVal Sql As String, ParamArray Values() As Object) As Object
        Dim Cmd As Object = Con.CreateCommand()
        Cmd.CommandText = Sql
        For Each V As Object In Values
            Cmd.Parameters.AddWithValue("?", V)
        Next
        If Sql.StartsWith("SELECT") Then Return Cmd.ExecuteScalar()
        Return Cmd.ExecuteNonQuery()
    End Function

    ''' <summary>Enters the duty point 9000 CMH at 50 mmAq and picks the fan type, as a user does.</summary>
    Private Sub SelectFan()
        Main.tbPressDish.Text = "50"
        Main.tbCapacityH.Text = "9000"
        Main.cboFan.SelectedItem = "SIROCCO"
        Application.DoEvents()
    End Sub

    <Fact> Public Sub FanSelectionListsTheFittingModelAndPickingItFillsTheResult()
        SelectFan()
        Assert.Equal(1, Main.lvModel.Items.Count)
        Assert.Equal("SR-500", Main.lvModel.Items(0).SubItems(1).Text)
        Main.lvModel.Items(0).Selected = True
        Application.DoEvents()
        Assert.Equal(0, SelectedModelIndex)
        Assert.Equal(150.0, RESULTINFO.풍량, 0)
        Assert.True(RESULTINFO.회전수 > 0)
    End Sub

End Class
