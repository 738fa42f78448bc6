''' <summary>
''' The curve and unit calculations that fan selection and the data sheets rest on.
''' </summary>
Public Class CoreTests

    <Fact> Public Sub SplineGoesThroughItsKnotsAndIsStraightOnALine()
        Dim X() As Double = {0, 10, 20, 30, 40}
        Assert.Equal(400.0, getCurvePt(20, X, New Double() {0, 100, 400, 900, 1600}), 3)
        Assert.Equal(35.0, getCurvePt(15, X, New Double() {5, 25, 45, 65, 85}), 3)
        Assert.Equal(-1.0, getCurvePt(50, X, New Double() {5, 25, 45, 65, 85}))
    End Sub

    <Fact> Public Sub PressureAndFlowFollowTheChosenUnits()
        BASICINFO.cbommAq = "pa"
        Assert.Equal(98.0665, 정압_CON(10), 2)
        BASICINFO.cbommAq = "㎜Aq"
        Assert.Equal(10.0, 정압_CON(10))
        BASICINFO.cboCMH = "CMH"
        Assert.Equal(600.0, 풍량_CON(10, True))
        BASICINFO.cboCMH = "CMM"
        Assert.Equal(10 / 0.06, 풍량_CON(10), 6)
    End Sub

    ''' <summary>
    ''' Every connection finds a table its catalog lacks in another, so each table is made in one catalog only: a copy
    ''' in a second one would be the one that a connection of that catalog reads. The update tables are the company's
    ''' (dorrivio) and the user's (DORRIVIO_USER), which the program names each by its catalog.
    ''' </summary>
    <Fact> Public Sub EachTableIsMadeInOneCatalog()
        Dim Catalogs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim Twice As New List(Of String)
        For Each Script In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database"), "*.sql", IO.SearchOption.AllDirectories)
            Dim Catalog = IO.Path.GetFileName(IO.Path.GetDirectoryName(Script))
            For Each M As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(Script), "CREATE\s+(?:TABLE|VIEW)\s+(?:IF\s+NOT\s+EXISTS\s+)?\[?([^\]\s(]+)", Text.RegularExpressions.RegexOptions.IgnoreCase)
                Dim Name = M.Groups(1).Value
                If Catalogs.ContainsKey(Name) AndAlso Catalogs(Name) <> Catalog Then Twice.Add(Name)
                Catalogs(Name) = Catalog
            Next
        Next
        Assert.Equal({"___SYSTEM_UPDATE_LOG_T", "___SYSTEM_UPDATE_T"}, Twice.Distinct(StringComparer.OrdinalIgnoreCase).OrderBy(Function(N) N, StringComparer.Ordinal).ToArray)
    End Sub

End Class
