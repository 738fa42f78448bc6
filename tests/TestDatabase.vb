' The tests share the program's module state (its cached connections, USER_INFO) and the DB_FOLDER
' setting, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program at a fresh, empty data folder: DB_FOLDER is set and the connections the program
''' keeps are dropped, so the next CNN()/PROJECT_CNN()/... makes the catalogs anew from Database/*.sql.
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
        Return Folder
    End Function

End Module
