
''' <summary>
''' The jobs that hand their results to Excel and AutoCAD (the stand-ins in stubs/Office and
''' stubs/AutoCAD) leave files that hold what the program computed.
''' </summary>
Public Class HostsTests
    Inherits FormTests

    Private ReadOnly Folder As String = UseFreshDatabase("hosts")

    Public Sub New()
        _GS_DATA_Define.App_Path = Path.Combine(Folder, "app")
        Directory.CreateDirectory(_GS_DATA_Define.App_Path)
    End Sub

    <Fact> Public Sub GridExportWritesTheVisibleColumnsWithRowNumbers()
        Dim grid As New DataGridView With {.AllowUserToAddRows = False}
        grid.Columns.Add("모델", "모델")
        grid.Columns.Add("메모", "메모")
        grid.Columns.Add("수량", "수량")
        grid.Columns(1).Visible = False
        grid.Rows.Add("GS-450", "x", 3)
        grid.Rows.Add("GS-560", "y", DBNull.Value)

        엑셀출력("팬목록", grid)

        Dim saved() As String = File.ReadAllLines(Directory.GetFiles(Folder, "*_팬목록.xls", SearchOption.AllDirectories).Single())
        Assert.Equal(New String() {"팬목록,,", ",,", "No.,모델,수량", "1,GS-450,3", "2,GS-560,"}, saved.Skip(2).Take(5).ToArray())
    End Sub

    <Fact> Public Sub OrderDrawingGetsTheOrderValuesAndNotesBelowTheMarkers()
        Dim template As String = _GS_DATA_Define.App_Path & "\STD_DWG\FAN-A.DWG"
        Directory.CreateDirectory(Path.GetDirectoryName(template))
        File.WriteAllText(template, String.Join(vbLf, "AutoCAD stand-in drawing",
            "AcDbLine" & vbTab & "StartPoint=0,0,0" & vbTab & "EndPoint=100,0,0",
            "AcDbText" & vbTab & "Layer=PAINT" & vbTab & "TextString=7" & vbTab & "InsertionPoint=10,100,0" & vbTab & "Height=2.5",
            "AcDbText" & vbTab & "Layer=PAINT" & vbTab & "TextString=8" & vbTab & "InsertionPoint=10,90,0" & vbTab & "Height=2.5",
            "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=B" & vbTab & "InsertionPoint=50,50,0",
            "AcDbText" & vbTab & "Layer=DATA" & vbTab & "TextString=C" & vbTab & "InsertionPoint=50,40,0"))

        DWG_CREATE_AUTO_DWG(New _GS_DATA_Define._도면내용변환내용 With {.B = "GS-450", .C = "12", .색상 = "회색", .수량 = "2"},
                            New _GS_DATA_Define._자동생성도면 With {.도면번호 = "D100", .REVISION = "0", .표준도면명 = "FAN-A"})

        Dim saved() As String = File.ReadAllLines(_GS_DATA_Define.App_Path & "\DOC\DWG\D100.DWG")
        Assert.Contains(saved, Function(l) l.Contains("TextString=GS-450" & vbTab))
        Assert.Contains(saved, Function(l) l.Contains("TextString=12.0" & vbTab))
        Assert.Contains(saved, Function(l) l.Contains("TextString=* 색상 : 회색" & vbTab) AndAlso l.Contains("InsertionPoint=10,60,0" & vbTab) AndAlso l.Contains("Layer=PAINT"))
        Assert.Contains(saved, Function(l) l.Contains("TextString=* 수량 : 2 EA" & vbTab) AndAlso l.Contains("InsertionPoint=10,50,0" & vbTab))
    End Sub

End Class
