''' <summary>
''' The program's database jobs over the OleDb stand-in (stubs/OleDb): a project saved and loaded by
''' ModuleProject_Sql, and program queries that SQLite runs only once their T-SQL is rewritten,
''' each giving the rows SQL Server would.
''' </summary>
Public Class OleDbTests

    Public Sub New()
        UseFreshDatabase("oledbtests")
    End Sub

    ' The tests name no System.Data.OleDb type: System.Data has one of each name as well as App.
    ''' <summary>Each row's values, joined by "|".</summary>
    Private Shared Function Rows(sql As String, connection As Common.DbConnection) As String()
        Dim list As New List(Of String)
        Using reader = TestDatabase.Command(connection, sql, {}).ExecuteReader()
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                list.Add(String.Join("|", values))
            End While
        End Using
        Return list.ToArray()
    End Function

    <Fact> Public Sub ProjectSavedByUpdateProjectLoadsBack()
        AlvaVanUser = True
        Execute(CNN(), "INSERT INTO CUST_T (거래처명) VALUES (?)", "한빛건설")
        READ_CUSTOME_LIST()
        PROJECTINFO = New _ProjectInfo With {.Customer = "한빛건설", .PrjName = "본관 공조", .EquipNo = "AHU-1", .FAN_TYPE = "SIROCCO", .Qty = 2}
        RESULTINFO = New _ResultInfo
        USER_INFO = Nothing
        ReDim RESULTINFO.정압입력(2)
        TestSheet = New _TestSheetInfo With {.Save = True, .Test_Temp = "20", .Test_RPM0 = 1450, .Test_VOLT0 = 380.5, .FanSerial = "S-0001"}

        Assert.True(UpdateProject(True))
        Assert.True(프로젝트저장, 프로젝트STR)
        Dim saved = PROJECTINFO.PrjNo
        Assert.Equal(CInt(Now.ToString("yyMMdd") & "001"), saved)

        TestSheet = New _TestSheetInfo
        LoadTestSheet()
        Assert.Equal("20", TestSheet.Test_Temp)
        Assert.Equal(1450, TestSheet.Test_RPM0)
        Assert.Equal(380.5, TestSheet.Test_VOLT0)
        Assert.Equal("S-0001", TestSheet.FanSerial)

        ' Saving again finds the same project; a new one takes the next number of the day.
        Assert.True(UpdateProject(True))
        Assert.Equal(saved, PROJECTINFO.PrjNo)
        Assert.Equal(CStr(saved + 1), GET_PROJECT_NO())
    End Sub

    <Fact> Public Sub TopGivesTheContactOfTheLatestOrder()
        Execute(CNN(), "INSERT INTO 담당자 (거래처명, 담당자명, 직급) VALUES (?, ?, ?)", "한빛건설", "김민수", "과장")
        Execute(CNN(), "INSERT INTO 담당자 (거래처명, 담당자명, 직급) VALUES (?, ?, ?)", "한빛건설", "이지은", "대리")
        For Each order In {({"2401001", "김민수"}), ({"2403002", "이지은"}), ({"2402001", "김민수"})}
            Execute(CNN(), "INSERT INTO 주문서 (주문서번호, 발주처, 고객담당자) VALUES (?, ?, ?)", order(0), "한빛건설", order(1))
        Next
        Dim combo As New ComboBox
        LOAD_거래처담당자("한빛건설", combo, 1)
        Assert.Equal("이지은", combo.SelectedItem)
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

    <Fact> Public Sub ThreePartNameReachesTheErpCatalog()
        Assert.False(ERP_품목코드_체크("FAN-100"))
        Execute(CNN(), "INSERT INTO [DZICUBE].[dbo].[SITEM] (ITEM_CD) VALUES (?)", "FAN-100")
        Assert.True(ERP_품목코드_체크("FAN-100"))
        Assert.False(ERP_품목코드_체크("FAN-200"))
    End Sub

    ''' <summary>The sums per product of frm_SA_월간실적 (CONVERT) and the months of frm_SA_계약매출현황 (string +).</summary>
    <Fact> Public Sub ConvertAndStringPlusGiveSqlServersRows()
        Execute(PROJECT_CNN(), "CREATE TABLE IF NOT EXISTS [_ERP_매출_T] (품목코드 TEXT, 수량 TEXT, 공급가액 TEXT, 전표일자 TEXT)")
        For Each sale In {({"SAF-100", "2", "3000000000", "20240105"}), ({"SAF-200", "3", "1500", "20240210"}), ({"TAB-100", "1", "700", "20231231"})}
            Execute(PROJECT_CNN(), "INSERT INTO [_ERP_매출_T] (품목코드, 수량, 공급가액, 전표일자) VALUES (?, ?, ?, ?)", sale)
        Next
        Dim sql = "select SUBSTRING(품목코드,1,3) AS 제품, SUM(CONVERT(INT,수량)) AS 수량, SUM(CONVERT(BIGINT, 공급가액)) as 매출액 "
        sql = sql & vbNewLine & "		from [_ERP_매출_T] "
        sql = sql & vbNewLine & "		where	전표일자 between '20240101' and '20241231'"
        sql = sql & vbNewLine & "		GROUP BY SUBSTRING(품목코드,1,3)"
        Assert.Equal({"SAF|5|3000001500"}, Rows(sql, PROJECT_CNN()))

        Execute(PROJECT_CNN(), "CREATE TABLE IF NOT EXISTS [계매수] ([YM] TEXT, [계약] REAL, [매출] REAL)")
        For Each yearMonth In {({"2403", 100, 40}), ({"2403", 50, 10}), ({"2411", 7, 0})}
            Execute(PROJECT_CNN(), "INSERT INTO [계매수] ([YM], [계약], [매출]) VALUES (?, ?, ?)", yearMonth)
        Next
        sql = "SELECT Left([YM],2) + '-' + SUBSTRING([YM],3,2) AS 연월, Sum(계약) AS 계약합계, Sum(매출) AS [매출합계]"
        sql = sql & " FROM 계매수"
        sql = sql & " GROUP BY [YM]"
        sql = sql & " ORDER BY YM"
        Assert.Equal({"24-03|150|50", "24-11|7|0"}, Rows(sql, PROJECT_CNN()))
    End Sub

End Class
