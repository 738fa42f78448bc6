' Reads and writes the rows that make up a project across ten tables keyed by project number. Each
' SQL statement is built as text, either through the UPDATE_MAKE and INSERT_MAKE helpers or with
' positional OleDb parameters. UpdateProject drives a save: IsProject resets the shared flag
' 프로젝트저장 to True and empties 프로젝트STR, NewProject creates the placeholder rows a new project needs,
' and each Update step writes one in-memory structure, only ever clearing the flag and appending
' its own name to the log. The Load methods read those tables back into the same structures and
' stop early when a row's Save flag is False. The remaining routines update or insert DataGridView
' contents into any table, validate yyMMdd date text, paste clipboard text into SEARCH_TEMP or a
' grid, and sort grid rows by their first column.
Imports System.Math
Imports System.Data
Imports System.Data.OleDb


Namespace ObnoNia
''' <summary>
''' Project persistence. A save runs IsProject or NewProject first, then the Update steps, then
''' InsertProjectModels. Rows in every project table are keyed by PrjNo, plus USER_ID whenever
''' AlvaVanUser is False.
''' </summary>
Module ModuleProject_Sql
    ''' <summary>
    ''' Save outcome shared by the whole save sequence. IsProject sets it to True. NewProject,
    ''' InsertProjectModels, every Update step and the Load methods only ever set it to False, so it
    ''' tells whether anything failed since the last IsProject call.
    ''' </summary>
    Public 프로젝트저장 As Boolean
    ''' <summary>
    ''' Failure log paired with 프로젝트저장. IsProject empties it, each failing step appends its name and
    ''' a comma, and UpdatePrjInfo also appends Err.Description. UpdateProject shows this text in
    ''' its failure message.
    ''' </summary>
    Public 프로젝트STR As String
    Public 계약년 As String
    Public 계약월 As String
    Public 매출년 As String
    Public 매출월 As String
    Public prjNo As Integer

    ''' <summary>
    ''' The returned clause starts with " AND", so it must follow an existing WHERE condition. When
    ''' AlvaVanUser is False it limits the statement to the current user's rows; otherwise it is
    ''' empty. Single quotes in the id are doubled to keep it inside the SQL literal.
    ''' </summary>
    Public Function WHERE_ADD_USER_ID() As String
        If AlvaVanUser = False Then
            ' Example: a USER_ID of ab'c yields the clause AND USER_ID = 'ab''c'.
            WHERE_ADD_USER_ID = " AND USER_ID = '" & Replace(USER_INFO.USER_ID, "'", "''") & "'"
        Else
            WHERE_ADD_USER_ID = ""
        End If
    End Function
    ''' <summary>
    ''' Follows the same rule as WHERE_ADD_USER_ID but starts with a comma, for appending to a SET
    ''' list. It is empty when AlvaVanUser is True.
    ''' </summary>
    Public Function USER_ID_ADD() As String
        If AlvaVanUser = False Then
            USER_ID_ADD = ", USER_ID = '" & Replace(USER_INFO.USER_ID, "'", "''") & "'"
        Else
            USER_ID_ADD = ""
        End If
    End Function
    ''' <summary>
    ''' Saves the project held in PROJECTINFO and the other module structures. It returns False when
    ''' a required field is empty, when the user declines a prompt, when NewProject fails, or when a
    ''' runtime error reaches L1. Otherwise it returns True, even if some steps cleared 프로젝트저장.
    ''' SAVE_OPTION True skips the confirmation prompts and the result message, and for an existing
    ''' project it goes straight to the Update steps.
    ''' </summary>
    Public Function UpdateProject(Optional ByVal SAVE_OPTION As Boolean = False) As Boolean
        ' A runtime error not handled inside the called steps jumps to L1, which marks the project
        ' as not stored and returns False.
        On Error GoTo L1
        UpdateProject = False
        ' These three fields are also three of the four that IsProject matches on. FAN_TYPE is not
        ' required here and may be empty.
        If PROJECTINFO.Customer = "" Or PROJECTINFO.PrjName = "" Or PROJECTINFO.EquipNo = "" Then
            MsgBox("발주처, 프로젝트명, 장비번호는 반드시 입력하세요.", vbOKOnly, "soldanor")
            Exit Function
        End If
        If SAVE_OPTION = True Then

            ' With SAVE_OPTION True an existing match goes straight to the Update steps without
            ' asking and overwrites that project. Otherwise NewProject creates it. Because
            ' IsProject has just set 프로젝트저장 to True, only a failure inside NewProject can make it
            ' False at this point.
            If IsProject() Then GoTo L2
            NewProject()
            If Not 프로젝트저장 Then Exit Function

        Else
            If IsProject() Then '프로젝트가 있으면
                ' While Mod_Upgrade.M_Frm.MODEL_SEARCH_PROCESS is True the overwrite goes ahead
                ' without asking, and the success message at the end is also suppressed.
                If Mod_Upgrade.M_Frm.MODEL_SEARCH_PROCESS = False Then
                    Dim 결과값 As MsgBoxResult = MsgBox("이미 저장된 프로젝트내용입니다." & vbCrLf & "수정등록하시겠습니까?", vbYesNo, "soldanor")  '메시지 출력
                    ' Any answer other than Yes leaves the function with False and writes nothing.
                    If 결과값 <> vbYes Then Exit Function
                End If
            Else
                If Mod_Upgrade.M_Frm.MODEL_SEARCH_PROCESS = False Then
                    Dim 결과값 As MsgBoxResult = MsgBox("신규 자료로 등록 하시겠습니까?", vbYesNo) '메시지 출력
                    ' Only an explicit No cancels the creation of the new project.
                    If 결과값 = vbNo Then Exit Function
                End If

                ' NewProject assigns the next free number and inserts the placeholder rows. On
                ' failure it has already shown its own message and cleared 프로젝트저장, and this path
                ' then shows a second message.
                NewProject()

                If Not 프로젝트저장 Then
                    MsgBox("신규 자료로 등록하실수 없습니다.")
                    Exit Function
                Else

                    ' The new project starts without the drawing flag and work file name currently
                    ' held in PROJECTINFO, because UpdatePrjInfo writes both fields into the new
                    ' row.
                    PROJECTINFO.AUTO_DWG = 0
                    PROJECTINFO.DWG_WORK_FILE_NAME = ""
                End If
            End If
        End If

L2:

        ' Each step issues UPDATE ... WHERE PrjNo = PROJECTINFO.PrjNo plus the user filter, so it
        ' needs the rows that NewProject inserted. A failing step never stops the sequence; it
        ' only clears 프로젝트저장 and logs its name. InsertProjectModels runs last and replaces the
        ' model rows as a whole.
        Call UpdatePrjInfo()
        Call UpdateBasicInfo()
        Call UpdateISOInfo()
        Call UpdateShaftInfo()
        Call UpdateSoundInfo()
        Call UpdateTestSheet()
        Call UpdateGraphSheet()
        Call UpdateGraphSheetSys()
        Call UpdateResultInfo()
        Call InsertProjectModels()

        ' True here means the sequence ran, not that every step succeeded. 프로젝트저장 carries that
        ' result, and the message below is chosen from it.
        UpdateProject = True
        PROJECTINFO.PrjSTS = True

        READ_CUSTOME_LIST_ADDCHECK(PROJECTINFO.Customer)

        ' SAVE_OPTION True reports nothing here. Its caller has to read 프로젝트저장 and 프로젝트STR to
        ' learn whether the steps succeeded.
        If SAVE_OPTION = True Then
        Else

            If 프로젝트저장 = False Then
                ' 프로젝트STR lists the failed steps in the order they ran, for example
                ' "UpdateISOInfo, UpdateShaftInfo, " with a trailing comma.
                MsgBox("저장에 실패했습니다." & vbCrLf & "다시시도하시기 바랍니다." & vbCrLf & "ERROR : " & 프로젝트STR)

            Else
                If Not Mod_Upgrade.M_Frm.MODEL_SEARCH_PROCESS Then
                    MsgBox("저장이 완료되었습니다.", vbOKOnly)
                End If
            End If
        End If
L1:
        ' Normal completion also falls through to L1, with Err.Number 0, so this block acts only
        ' after an unhandled error. It then marks the project as not stored and returns False.
        If Err.Number <> 0 Then
            PROJECTINFO.PrjSTS = False
            UpdateProject = False
            ' The silent SAVE_OPTION path suppresses this message as well.
            If SAVE_OPTION = True Then Exit Function
            MsgBox("저장에 실패했습니다." & vbCrLf & "다시시도하시기 바랍니다." & vbCrLf & "ERROR : " & 프로젝트STR)
        End If
    End Function

    ''' <summary>
    ''' Project numbers are the day as yyMMdd followed by a three-digit sequence. The first project
    ''' of a day is yyMMdd001, and if yyMMdd005 is the highest so far the next one is yyMMdd006. The
    ''' largest possible value, 991231999, fits the Integer that NewProject converts it to (max
    ''' 2,147,483,647). When AlvaVanUser is False only the current user's numbers are counted, so
    ''' two users can hold the same number on one day; USER_ID then tells their rows apart.
    ''' </summary>
    Public Function GET_PROJECT_NO() As String
        '시간에 따른 프로젝트 번호 생성
        Dim SqlReader As OleDbDataReader
        Dim cmd As OleDbCommand
        ' The filter is numeric. PrjNo > yyMMdd000 keeps every number issued today and any larger
        ' value, and with ORDER BY DESC the first row read is the highest of them.
        Dim strSQL As String = "SELECT PrjNo " & _
                                " FROM _PrjInfo " & _
                                "WHERE PrjNo > " & Now.ToString("yyMMdd") & "000"
        If AlvaVanUser = False Then
            strSQL = "SELECT PrjNo " & _
                                    "FROM _PrjInfo " & _
                                    "WHERE  PrjNo > " & Now.ToString("yyMMdd") & "000" & " AND USER_ID = '" & Replace(USER_INFO.USER_ID, "'", "''") & "'"
        End If
        strSQL = strSQL & " ORDER BY PrjNo DESC"
        cmd = New OleDbCommand(strSQL, PROJECT_CNN)
        SqlReader = cmd.ExecuteReader()
        If SqlReader.Read Then
            ' DATA_READ_DB receives the return variable itself, and the next statement increments
            ' whatever text it holds.
            DATA_READ_DB(SqlReader, "PrjNo", GET_PROJECT_NO)
            ' Val turns the text into a Double and adds one. The sum is then converted back to the
            ' String return value, and a nine-digit sum prints as plain digits.
            GET_PROJECT_NO = Val(GET_PROJECT_NO) + 1

        Else

            GET_PROJECT_NO = Now.ToString("yyMMdd") & "001"
        End If
        SqlReader.Close()
    End Function
    ''' <summary>
    ''' Creates the database side of a new project. It takes the next number from GET_PROJECT_NO.
    ''' For each project table it deletes any row already carrying that number (within the current
    ''' user's rows when AlvaVanUser is False) and inserts a placeholder holding only PrjNo and
    ''' USER_ID, so the Update steps have a row to change. On success it returns the number and
    ''' stores it in PROJECTINFO.PrjNo. It never sets 프로젝트저장 to True; that is left to IsProject.
    ''' </summary>
    Public Function NewProject() As Integer
        On Error GoTo L0
        Dim tmp_Val As Double
        Dim strSQL As String
        Dim SqlCommand As OleDb.OleDbCommand


        '새로운 프로젝트번호 생성
        tmp_Val = CDbl(GET_PROJECT_NO())

        ' Deleting before inserting means a leftover row with this number, such as one from a
        ' creation that stopped part-way, is replaced rather than duplicated. For other users'
        ' rows with the same number, the user filter leaves them untouched.
        strSQL = "delete  from _PrjInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand = New OleDb.OleDbCommand(strSQL, PROJECT_CNN)
        SqlCommand.CommandText = "delete  from _PrjInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        ' USER_ID is written whatever AlvaVanUser is, so each row records who created it even
        ' when reads are not filtered by user.
        SqlCommand.CommandText = "Insert into _PrjInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"

        SqlCommand.ExecuteNonQuery()

        ' The same delete-then-insert pair repeats for each table. This table list must stay in
        ' step with DELETE_DESIGN_DB so that deleting a project reaches every table created here.
        SqlCommand.CommandText = "delete  from _BasicInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _BasicInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _ResultInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _ResultInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _ShaftInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _ShaftInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _IsoInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _IsoInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _SoundInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _SoundInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _GraphSys_SheetInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "Insert into _GraphSys_SheetInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        SqlCommand.CommandText = "delete  from _GraphSheet where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()


        SqlCommand.CommandText = "Insert into _GraphSheet (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()


        SqlCommand.CommandText = "delete  from _TestSheetInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()


        SqlCommand.CommandText = "Insert into _TestSheetInfo (PrjNo, USER_ID) Values (" & tmp_Val & ",'" & Replace(USER_INFO.USER_ID, "'", "''") & "')"
        SqlCommand.ExecuteNonQuery()

        ' _ModelInfo gets no placeholder row, because InsertProjectModels deletes and re-inserts
        ' its rows on every save.
        SqlCommand.CommandText = "delete  from _ModelInfo where PrjNo  = " & tmp_Val & WHERE_ADD_USER_ID()
        SqlCommand.ExecuteNonQuery()


        ' The Double is converted implicitly to the Integer return value here, and explicitly for
        ' PROJECTINFO.PrjNo below. Every later step targets the project through PROJECTINFO.PrjNo.
        NewProject = tmp_Val '프로젝트 번호
        PROJECTINFO.PrjNo = CInt(tmp_Val)
L0:
        ' An error in any statement lands here with the rows inserted so far still in place.
        ' PROJECTINFO.PrjNo keeps its previous value, because the assignment above is never
        ' reached.
        If Err.Number <> 0 Then
            NewProject = -1
            프로젝트저장 = False
            MsgBox("신규 프로젝드 등록 버튼을 클릭하십시요", MsgBoxStyle.Critical, "신규 프로젝트 등록 실패")
            Exit Function
        End If

    End Function
    ''' <summary>
    ''' Looks for a stored project whose Customer, PrjName, EquipNo and FAN_TYPE equal the current
    ''' PROJECTINFO values exactly, within the current user's rows when AlvaVanUser is False. On a
    ''' match it copies that row's PrjNo into PROJECTINFO.PrjNo, so the following Update steps
    ''' overwrite that project. Whatever the result, it also starts a new save by resetting 프로젝트저장
    ''' to True and 프로젝트STR to empty after the reader is closed.
    ''' </summary>
    Public Function IsProject() As Boolean
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand
        Dim sqlReader As OleDbDataReader

        strSQL = "SELECT * FROM _PrjInfo where "
        strSQL = strSQL & " Customer = '" & Replace(PROJECTINFO.Customer, "'", "''") & "' "
        strSQL = strSQL & " AND  PrjName = '" & Replace(PROJECTINFO.PrjName, "'", "''") & "' "
        strSQL = strSQL & " AND  EquipNo = '" & Replace(PROJECTINFO.EquipNo, "'", "''") & "' "
        ' A stored NULL in any of these columns never matches, not even an empty PROJECTINFO
        ' value, because an SQL = comparison with NULL is never true.
        strSQL = strSQL & " AND  FAN_TYPE = '" & Replace(PROJECTINFO.FAN_TYPE, "'", "''") & "' "
        strSQL = strSQL & WHERE_ADD_USER_ID()

        SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        sqlReader = SQLCommand.ExecuteReader()
        If sqlReader.Read() Then
            ' When several rows match, the first one returned is used. The query has no ORDER BY,
            ' so which row that is depends on the provider.
            PROJECTINFO.PrjNo = CInt(sqlReader("PrjNo")) '프로젝트 번호
            IsProject = True
        Else
            IsProject = False
        End If
        sqlReader.Close()
        프로젝트저장 = True
        프로젝트STR = ""
    End Function
    ''' <summary>
    ''' A looser lookup than IsProject, on Customer and PrjName only, with 현장명 compared against
    ''' PrjName. A match also sets PROJECTINFO.PrjNo as a side effect. Unlike IsProject, it leaves
    ''' 프로젝트저장 and 프로젝트STR untouched.
    ''' </summary>
    Public Function GET_EXIST_PROJECT(ByVal CUST_NAME As String, ByVal 현장명 As String) As Boolean
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand
        Dim sqlReader As OleDbDataReader

        strSQL = "SELECT * FROM _PrjInfo where "
        strSQL = strSQL & " Customer = '" & Replace(CUST_NAME, "'", "''") & "' "
        strSQL = strSQL & " AND  PrjName = '" & 현장명.Replace("'", "''") & "' " & WHERE_ADD_USER_ID()
        SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        sqlReader = SQLCommand.ExecuteReader()
        If sqlReader.Read() Then
            PROJECTINFO.PrjNo = CInt(sqlReader("PrjNo")) '프로젝트 번호
            GET_EXIST_PROJECT = True
        Else
            GET_EXIST_PROJECT = False
        End If
        sqlReader.Close()
    End Function
    ''' <summary>
    ''' Removes one project from all ten project tables: the nine that NewProject fills plus
    ''' _ModelInfo. PrjNo goes into the SQL unquoted, so it must be plain numeric text. When
    ''' AlvaVanUser is False only the current user's rows are removed.
    ''' </summary>
    Public Sub DELETE_DESIGN_DB(ByVal PrjNo As String)

        Dim tmp_int, tmp_int2 As Integer
        Dim tbl(9), SQLCommand As String

        tbl(0) = "_PrjInfo"
        tbl(1) = "_BasicInfo"
        tbl(2) = "_ResultInfo"
        tbl(3) = "_ShaftInfo"
        tbl(4) = "_IsoInfo"
        tbl(5) = "_SoundInfo"
        tbl(6) = "_GraphSys_SheetInfo"
        tbl(7) = "_GraphSheet"
        tbl(8) = "_TestSheetInfo"
        tbl(9) = "_ModelInfo"

        ' tbl(9) declares indexes 0 to 9, so the loop covers all ten names. Each DELETE runs on
        ' its own. If one raises, the tables before it are already cleared for this project and
        ' the exception reaches the caller.
        For tmp_int = 0 To tbl.GetUpperBound(0)
            SQLCommand = "DELETE FROM " & tbl(tmp_int) & " WHERE PrjNo = " & PrjNo & WHERE_ADD_USER_ID()
            Dim SqlCommand2 As OleDbCommand = New OleDbCommand(SQLCommand, PROJECT_CNN)
            SqlCommand2.ExecuteNonQuery()
        Next

    End Sub

    ''' <summary>
    ''' Rewrites the model list of the current project. All its _ModelInfo rows are deleted, then
    ''' one row is inserted per used SearchData entry, numbered by SNo from 1, with SelectModel set
    ''' to 1 for the entry at SelectedModelIndex. Missing motor HP values are filled in before
    ''' writing. A zero-row insert clears 프로젝트저장. A raised error also appends the step name, and the
    ''' rows inserted before it remain.
    ''' </summary>
    Public Sub InsertProjectModels()
        Try
            Dim strSQL, tmpSQL As String
            Dim Lop, Lop2 As Integer
            Dim SQLCommand As OleDbCommand
            '해당프로젝트에대한 모든모델 삭제 셀렉트모델
            SQLCommand = New OleDbCommand(" DELETE  FROM _ModelInfo WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID(), PROJECT_CNN)
            SQLCommand.ExecuteNonQuery()

            For Lop = 0 To SearchData.GetUpperBound(0)
                ' A zero 풍량 marks the end of the used entries, and the loop stops at the first
                ' one. With entries 0 and 1 filled and entry 2 at zero, only SNo 1 and 2 are
                ' written, and any later nonzero entries are ignored.
                If SearchData(Lop).풍량 = 0 Then
                    Exit Sub
                End If

                ' INSERT_MAKE is handed the column list in strSQL and the value list in tmpSQL.
                ' The last call passes True and the two lists are joined after it, so a new column
                ' must be added before the USER_ID call.
                strSQL = "INSERT INTO _ModelInfo ("
                tmpSQL = ""
                INSERT_MAKE(strSQL, tmpSQL, "PrjNo", PROJECTINFO.PrjNo)
                ' SNo is the 1-based position of the entry in SearchData; for example,
                ' SearchData(0) is stored as SNo 1.
                INSERT_MAKE(strSQL, tmpSQL, "SNo", Lop + 1)
                INSERT_MAKE(strSQL, tmpSQL, "Model", SearchData(Lop).Model)
                INSERT_MAKE(strSQL, tmpSQL, "Modelno", SearchData(Lop).Modelno)
                INSERT_MAKE(strSQL, tmpSQL, "FanType", SearchData(Lop).FanType)
                INSERT_MAKE(strSQL, tmpSQL, "풍량", SearchData(Lop).풍량)
                INSERT_MAKE(strSQL, tmpSQL, "정압", SearchData(Lop).정압)
                INSERT_MAKE(strSQL, tmpSQL, "풍량입력", SearchData(Lop).풍량입력)
                INSERT_MAKE(strSQL, tmpSQL, "정압입력", SearchData(Lop).정압입력)
                INSERT_MAKE(strSQL, tmpSQL, "정압효율", SearchData(Lop).정압효율)
                INSERT_MAKE(strSQL, tmpSQL, "전압", SearchData(Lop).전압)
                INSERT_MAKE(strSQL, tmpSQL, "전압효율", SearchData(Lop).전압효율)
                INSERT_MAKE(strSQL, tmpSQL, "축동력", SearchData(Lop).축동력)
                INSERT_MAKE(strSQL, tmpSQL, "축동력표시", SearchData(Lop).축동력표시)
                INSERT_MAKE(strSQL, tmpSQL, "동압", SearchData(Lop).동압)
                INSERT_MAKE(strSQL, tmpSQL, "회전수", SearchData(Lop).회전수)
                INSERT_MAKE(strSQL, tmpSQL, "회전수1", SearchData(Lop).회전수1)
                INSERT_MAKE(strSQL, tmpSQL, "출구유속", SearchData(Lop).출구유속)
                INSERT_MAKE(strSQL, tmpSQL, "한계회전수", SearchData(Lop).한계회전수)
                INSERT_MAKE(strSQL, tmpSQL, "소음", SearchData(Lop).소음)
                INSERT_MAKE(strSQL, tmpSQL, "소음보정", SearchData(Lop).소음보정)
                INSERT_MAKE(strSQL, tmpSQL, "팬중량", SearchData(Lop).팬중량)
                INSERT_MAKE(strSQL, tmpSQL, "날개중량", SearchData(Lop).날개중량)
                ' When HP is zero it is looked up in Motor_KW_HP, whose column 1 holds the KW
                ' value and column 0 the HP value. The match is exact equality and the first match
                ' wins. The HP found is stored back into SearchData, so the caller sees it too.
                ' With no match it stays 0.
                If SearchData(Lop).모터HP = 0 Then
                    For Lop2 = 0 To Motor_KW_HP.GetUpperBound(0)
                        If SearchData(Lop).모터KW = Motor_KW_HP(Lop2, 1) Then
                            SearchData(Lop).모터HP = Motor_KW_HP(Lop2, 0)
                            Exit For
                        End If
                    Next Lop2
                End If
                INSERT_MAKE(strSQL, tmpSQL, "모터HP", SearchData(Lop).모터HP)
                INSERT_MAKE(strSQL, tmpSQL, "모터KW", SearchData(Lop).모터KW)
                INSERT_MAKE(strSQL, tmpSQL, "MotorP", SearchData(Lop).MotorP)
                INSERT_MAKE(strSQL, tmpSQL, "날개경", SearchData(Lop).날개경)
                INSERT_MAKE(strSQL, tmpSQL, "날개깃수", SearchData(Lop).날개깃수)
                INSERT_MAKE(strSQL, tmpSQL, "풍량사양점", SearchData(Lop).풍량사양점)
                INSERT_MAKE(strSQL, tmpSQL, "X", SearchData(Lop).X)
                INSERT_MAKE(strSQL, tmpSQL, "Y", SearchData(Lop).Y)
                INSERT_MAKE(strSQL, tmpSQL, "SEARCHRPM", SearchData(Lop).SEARCHRPM)
                INSERT_MAKE(strSQL, tmpSQL, "SEARCHCount", SearchData(Lop).SEARCHCount)
                INSERT_MAKE(strSQL, tmpSQL, "CurveCount", SearchData(Lop).CurveCount)
                INSERT_MAKE(strSQL, tmpSQL, "Vane", SearchData(Lop).Vane)
                INSERT_MAKE(strSQL, tmpSQL, "IGGane", SearchData(Lop).IGGane)
                INSERT_MAKE(strSQL, tmpSQL, "Test_Tube", SearchData(Lop).Test_Tube)
                INSERT_MAKE(strSQL, tmpSQL, "날개각도", SearchData(Lop).날개각도)

                ' SelectedModelIndex is compared with the 0-based loop index, so at most one row
                ' is flagged. An index of -1, or one beyond the used entries, flags none.
                If SelectedModelIndex = Lop Then
                    INSERT_MAKE(strSQL, tmpSQL, "SelectModel", 1)
                Else
                    INSERT_MAKE(strSQL, tmpSQL, "SelectModel", 0)
                End If
                INSERT_MAKE(strSQL, tmpSQL, "AMCA_성능", SearchData(Lop).AMCA_성능)
                INSERT_MAKE(strSQL, tmpSQL, "AMCA_소음", SearchData(Lop).AMCA_소음)
                INSERT_MAKE(strSQL, tmpSQL, "직결RPM", SearchData(Lop).직결RPM)
                INSERT_MAKE(strSQL, tmpSQL, "MARK_AMCA", SearchData(Lop).MARK_AMCA)
                INSERT_MAKE(strSQL, tmpSQL, "MARK_HIGH", SearchData(Lop).MARK_HIGH)
                ' USER_ID is stored for every row whatever AlvaVanUser is, in the same way as the
                ' placeholders that NewProject writes.
                INSERT_MAKE(strSQL, tmpSQL, "USER_ID", USER_INFO.USER_ID, True)

                strSQL = strSQL + tmpSQL
                SQLCommand.CommandText = strSQL

                ' Fewer than one affected row clears the flag but, unlike the Catch below, adds
                ' nothing to 프로젝트STR.
                If SQLCommand.ExecuteNonQuery() < 1 Then
                    프로젝트저장 = False
                End If
            Next Lop

        Catch ex As Exception
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("InsertProjectModels, ")
        End Try
    End Sub

    ''' <summary>
    ''' Copies every BASICINFO field into the project's _BasicInfo row in one UPDATE. A zero-row
    ''' result or a raised error clears 프로젝트저장 and logs UpdateBasicInfo. A zero-row result happens
    ''' when no row exists for this PrjNo and user, for instance when NewProject stopped before
    ''' inserting it.
    ''' </summary>
    Public Sub UpdateBasicInfo()
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand
        Try
            strSQL = " UPDATE _BasicInfo SET "

            UPDATE_MAKE(strSQL, "Location", BASICINFO.Location)
            UPDATE_MAKE(strSQL, "Capacity", BASICINFO.Capacity)
            UPDATE_MAKE(strSQL, "Temperature", BASICINFO.Temperature)
            UPDATE_MAKE(strSQL, "TempCheck", BASICINFO.TempCheck)
            UPDATE_MAKE(strSQL, "PressureDish", BASICINFO.PressureDish)
            UPDATE_MAKE(strSQL, "PressureSuct", BASICINFO.PressureSuct)
            UPDATE_MAKE(strSQL, "ExitDirection", BASICINFO.ExitDirection)
            UPDATE_MAKE(strSQL, "ExitDirectionFig", BASICINFO.ExitDirectionFig)
            UPDATE_MAKE(strSQL, "MotorPosition", BASICINFO.MotorPosition)
            UPDATE_MAKE(strSQL, "제작방식", BASICINFO.제작방식)
            UPDATE_MAKE(strSQL, "제작옵션", BASICINFO.제작옵션)
            UPDATE_MAKE(strSQL, "FanType", BASICINFO.FanType)
            UPDATE_MAKE(strSQL, "FanTypeDetail", BASICINFO.FanTypeDetail)
            UPDATE_MAKE(strSQL, "FanTypeImage", BASICINFO.FanTypeImage)
            UPDATE_MAKE(strSQL, "VanePressureRevision", BASICINFO.VanePressureRevision)
            UPDATE_MAKE(strSQL, "ModelInfo", BASICINFO.ModelInfo)
            UPDATE_MAKE(strSQL, "ResultInfo", BASICINFO.ResultInfo)
            UPDATE_MAKE(strSQL, "tbCapacityH", BASICINFO.tbCapacityH)
            UPDATE_MAKE(strSQL, "tbCapacityM", BASICINFO.tbCapacityM)
            UPDATE_MAKE(strSQL, "cboCMH", BASICINFO.cboCMH)
            UPDATE_MAKE(strSQL, "tbPressDish", BASICINFO.tbPressDish)
            UPDATE_MAKE(strSQL, "cbommAq", BASICINFO.cbommAq)
            UPDATE_MAKE(strSQL, "IGValue", BASICINFO.IGValue)
            UPDATE_MAKE(strSQL, "Paint", BASICINFO.Paint)
            UPDATE_MAKE(strSQL, "Paint_1", BASICINFO.Paint_1)
            UPDATE_MAKE(strSQL, "NONE_AMCA", BASICINFO.NONE_AMCA)
            UPDATE_MAKE(strSQL, "PLENUM_QTY", BASICINFO.PLENUM_QTY)
            ' USER_ID is rewritten to the current user on every save. When AlvaVanUser is True the
            ' WHERE clause has no user filter, so the row passes to the current user whoever held
            ' it before. This call carries True and the WHERE clause follows it, so new columns go
            ' before it.
            UPDATE_MAKE(strSQL, "USER_ID", USER_INFO.USER_ID, True)
            strSQL += " WHERE PrjNo =  " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
            '개별값 계산후 업데이트
            Dim sqlCommand1 As OleDbCommand = New OleDbCommand(strSQL, PROJECT_CNN)
            ' Zero affected rows counts as a failure in the same way as a raised error.
            If sqlCommand1.ExecuteNonQuery() < 1 Then
                프로젝트저장 = False
                프로젝트STR += ("UpdateBasicInfo, ")
            End If
        Catch ex As Exception
            프로젝트저장 = False
            프로젝트STR += ("UpdateBasicInfo, ")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the drawing flag and file names of one project, using CNN_IDC_USER rather than
    ''' PROJECT_CNN. Empty file names leave those columns as they are. An explicit USER_ID_ replaces
    ''' the current-user rule and filters by that id even when AlvaVanUser is True. Returns False
    ''' on any error instead of raising.
    ''' </summary>
    Public Function PROJECT_AUTODWG_SETTING(ByVal PRJNO_ As Integer, ByVal AUTO_DWG As Integer, Optional ByVal USER_ID_ As String = "", Optional ByVal DWG_WORK_FILE_NAME As String = "", Optional ByVal DWG_STD_FILE_NAME As String = "") As Boolean
        On Error GoTo L0
        '개별값 계산후 업데이트
        Dim strSQL As String = " UPDATE _PrjInfo SET "
        Dim SQLCommand As OleDbCommand
        If DWG_STD_FILE_NAME <> "" Then UPDATE_MAKE(strSQL, "DWG_STD_FILE_NAME", DWG_STD_FILE_NAME)
        If DWG_WORK_FILE_NAME <> "" Then UPDATE_MAKE(strSQL, "DWG_WORK_FILE_NAME", DWG_WORK_FILE_NAME)

        ' AUTO_DWG is the only column that is always set, and its call carries True, so the
        ' optional file-name columns must be added before it. Example: with only
        ' DWG_WORK_FILE_NAME given, the statement sets DWG_WORK_FILE_NAME and AUTO_DWG.
        UPDATE_MAKE(strSQL, "AUTO_DWG", AUTO_DWG, True)
        If USER_ID_ = "" Then
            strSQL = strSQL & vbCrLf & " WHERE PrjNo = " & PRJNO_ & WHERE_ADD_USER_ID()
        Else
            strSQL = strSQL & vbCrLf & " WHERE PrjNo = " & PRJNO_ & " AND USER_ID = '" & Replace(USER_ID_, "'", "''") & "'"
        End If
        ' Unlike the save steps, this runs on CNN_IDC_USER and ignores the affected-row count.
        ' Success only means that no error was raised, so a PRJNO_ that matches no row still
        ' returns True.
        SQLCommand = New OleDbCommand(strSQL, CNN_IDC_USER)
        SQLCommand.ExecuteNonQuery()
L0:
        If Err.Number <> 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the PROJECTINFO header fields, including the drawing flag and file names, into the
    ''' project's _PrjInfo row. It is the first Update step that UpdateProject calls.
    ''' </summary>
    Public Sub UpdatePrjInfo()
        On Error GoTo L0
        '개별값 계산후 업데이트
        Dim strSQL As String = " UPDATE _PrjInfo SET "
        Dim SQLCommand As OleDbCommand

        UPDATE_MAKE(strSQL, "Customer", PROJECTINFO.Customer)
        UPDATE_MAKE(strSQL, "Customer_Disp", PROJECTINFO.Customer_Disp)
        UPDATE_MAKE(strSQL, "PrjName", PROJECTINFO.PrjName)
        UPDATE_MAKE(strSQL, "Location", PROJECTINFO.Location)
        UPDATE_MAKE(strSQL, "SiteName", PROJECTINFO.SiteName)
        UPDATE_MAKE(strSQL, "EquipNo", PROJECTINFO.EquipNo)
        UPDATE_MAKE(strSQL, "UserName", PROJECTINFO.UserName)
        UPDATE_MAKE(strSQL, "EquipName", PROJECTINFO.EquipName)
        ' Date is bracketed because it is a reserved word in the SQL dialect. The value comes from
        ' PROJECTINFO.WorkDate.
        UPDATE_MAKE(strSQL, "[Date]", PROJECTINFO.WorkDate)
        UPDATE_MAKE(strSQL, "Qty", PROJECTINFO.Qty)
        UPDATE_MAKE(strSQL, "Qty_StandBy", PROJECTINFO.Qty_StandBy)
        UPDATE_MAKE(strSQL, "Prepared", PROJECTINFO.Prepared)
        UPDATE_MAKE(strSQL, "Checked", PROJECTINFO.Checked)
        UPDATE_MAKE(strSQL, "Approved", PROJECTINFO.Approved)
        UPDATE_MAKE(strSQL, "Remark", PROJECTINFO.Remark)
        UPDATE_MAKE(strSQL, "FAN_TYPE", PROJECTINFO.FAN_TYPE)
        UPDATE_MAKE(strSQL, "Reference", PROJECTINFO.Reference)
        ' For a project just created through the interactive path, these hold 0 and an empty work
        ' file name, because UpdateProject reset them before this step.
        UPDATE_MAKE(strSQL, "AUTO_DWG", PROJECTINFO.AUTO_DWG)
        UPDATE_MAKE(strSQL, "DWG_STD_FILE_NAME", PROJECTINFO.DWG_STD_FILE_NAME)
        UPDATE_MAKE(strSQL, "DWG_WORK_FILE_NAME", PROJECTINFO.DWG_WORK_FILE_NAME, True)

        strSQL = strSQL & vbCrLf & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        ' The affected-row count is not checked here, so an update that matches no row leaves
        ' 프로젝트저장 unchanged. Only a raised error marks this step as failed, and its log entry also
        ' carries Err.Description.
        SQLCommand.ExecuteNonQuery()
L0:
        If Err.Number <> 0 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdatePrjInfo, " & Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' Writes the RESULTINFO fields to the project's _ResultInfo row. First it normalises two
    ''' values in memory: 풍량 is rounded, and a zero MotorHP is looked up from MotorKW. Both changes
    ''' remain in RESULTINFO after the save.
    ''' </summary>
    Public Sub UpdateResultInfo()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String
        ' Format returns text such as 123.5 for 123.456. Assigning it back rounds RESULTINFO.풍량
        ' itself to one decimal, so the in-memory value changes as well as the stored one.
        RESULTINFO.풍량 = Format(RESULTINFO.풍량, "0.0")

        strSQL = " UPDATE _ResultInfo SET "

        UPDATE_MAKE(strSQL, "Model", RESULTINFO.Model)
        UPDATE_MAKE(strSQL, "풍량", RESULTINFO.풍량)
        UPDATE_MAKE(strSQL, "정압", RESULTINFO.정압)
        UPDATE_MAKE(strSQL, "전압효율", RESULTINFO.전압효율)
        UPDATE_MAKE(strSQL, "축동력", RESULTINFO.축동력)
        UPDATE_MAKE(strSQL, "회전수", RESULTINFO.회전수)
        UPDATE_MAKE(strSQL, "회전수1", RESULTINFO.회전수1)


        UPDATE_MAKE(strSQL, "PowerTransOption", RESULTINFO.PowerTransOption)
        UPDATE_MAKE(strSQL, "출구유속", RESULTINFO.출구유속)
        UPDATE_MAKE(strSQL, "한계회전수", RESULTINFO.한계회전수)
        UPDATE_MAKE(strSQL, "소음", RESULTINFO.소음)
        UPDATE_MAKE(strSQL, "소음보정", RESULTINFO.소음보정)
        UPDATE_MAKE(strSQL, "Vane", RESULTINFO.Vane)
        UPDATE_MAKE(strSQL, "TestTube", RESULTINFO.TestTube)
        UPDATE_MAKE(strSQL, "흡입구경", RESULTINFO.흡입구경)
        UPDATE_MAKE(strSQL, "흡입구단면적", RESULTINFO.흡입구단면적)
        UPDATE_MAKE(strSQL, "흡입구속도", RESULTINFO.흡입구속도)
        UPDATE_MAKE(strSQL, "출구치수", RESULTINFO.출구치수)
        UPDATE_MAKE(strSQL, "출구단면적", RESULTINFO.출구단면적)
        UPDATE_MAKE(strSQL, "출구속도", RESULTINFO.출구속도)
        UPDATE_MAKE(strSQL, "사용한계회전수", RESULTINFO.사용한계회전수)
        ' Same HP lookup as in InsertProjectModels. Column 1 of Motor_KW_HP is matched against
        ' MotorKW, column 0 supplies the HP, and no match leaves 0.
        If RESULTINFO.MotorHP = 0 Then
            For Lop = 0 To Motor_KW_HP.GetUpperBound(0)
                If RESULTINFO.MotorKW = Motor_KW_HP(Lop, 1) Then
                    RESULTINFO.MotorHP = Motor_KW_HP(Lop, 0)
                    Exit For
                End If
            Next Lop
        End If
        UPDATE_MAKE(strSQL, "MotorHP", RESULTINFO.MotorHP)
        UPDATE_MAKE(strSQL, "MotorP", RESULTINFO.MotorP)
        UPDATE_MAKE(strSQL, "Cycle", RESULTINFO.Cycle)
        UPDATE_MAKE(strSQL, "Phase", RESULTINFO.Phase)
        UPDATE_MAKE(strSQL, "Voltage", RESULTINFO.Voltage)

        UPDATE_MAKE(strSQL, "DriverDataType1", RESULTINFO.DriverDataType1)
        UPDATE_MAKE(strSQL, "DriverDataType2", RESULTINFO.DriverDataType2)
        UPDATE_MAKE(strSQL, "DriverDataType3", RESULTINFO.DriverDataType3)
        UPDATE_MAKE(strSQL, "Insulation", RESULTINFO.Insulation)
        UPDATE_MAKE(strSQL, "TempRise", RESULTINFO.TempRise)
        UPDATE_MAKE(strSQL, "모터효율", RESULTINFO.모터효율)
        UPDATE_MAKE(strSQL, "모터제조업체", RESULTINFO.모터제조업체)
        UPDATE_MAKE(strSQL, "Casing", RESULTINFO.Casing)
        UPDATE_MAKE(strSQL, "Impeller", RESULTINFO.Impeller)
        UPDATE_MAKE(strSQL, "Boss", RESULTINFO.Boss)
        UPDATE_MAKE(strSQL, "Housing", RESULTINFO.Housing)
        UPDATE_MAKE(strSQL, "Shaft", RESULTINFO.Shaft)
        UPDATE_MAKE(strSQL, "BasePlate", RESULTINFO.BasePlate)
        UPDATE_MAKE(strSQL, "ExpansionJointMat", RESULTINFO.ExpansionJointMat)
        UPDATE_MAKE(strSQL, "IsolatorBase", RESULTINFO.IsolatorBase)
        UPDATE_MAKE(strSQL, "LubricationType", RESULTINFO.LubricationType)
        UPDATE_MAKE(strSQL, "LubricationCooling", RESULTINFO.LubricationCooling)
        UPDATE_MAKE(strSQL, "Fan", RESULTINFO.Fan)
        UPDATE_MAKE(strSQL, "Driver", RESULTINFO.Driver)
        UPDATE_MAKE(strSQL, "DamperIn", RESULTINFO.DamperIn)
        UPDATE_MAKE(strSQL, "DamperTypeIn", RESULTINFO.DamperTypeIn)
        UPDATE_MAKE(strSQL, "DamperOut", RESULTINFO.DamperOut)
        UPDATE_MAKE(strSQL, "DamperTypeOut", RESULTINFO.DamperTypeOut)
        UPDATE_MAKE(strSQL, "Base", RESULTINFO.Base)
        UPDATE_MAKE(strSQL, "IsolatorType", RESULTINFO.IsolatorType)
        UPDATE_MAKE(strSQL, "PowerTrans", RESULTINFO.PowerTrans)
        UPDATE_MAKE(strSQL, "SuctionFilter", RESULTINFO.SuctionFilter)
        UPDATE_MAKE(strSQL, "Silencer", RESULTINFO.Silencer)
        UPDATE_MAKE(strSQL, "ShaftSeal", RESULTINFO.ShaftSeal)
        UPDATE_MAKE(strSQL, "Canvas", RESULTINFO.Canvas)
        UPDATE_MAKE(strSQL, "cboOption", RESULTINFO.cboOption)
        UPDATE_MAKE(strSQL, "CasingSplit", RESULTINFO.CasingSplit)
        UPDATE_MAKE(strSQL, "ExpansionJoint", RESULTINFO.ExpansionJoint)
        UPDATE_MAKE(strSQL, "ModelName", RESULTINFO.ModelName)
        UPDATE_MAKE(strSQL, "풍량입력", RESULTINFO.풍량입력)
        UPDATE_MAKE(strSQL, "풍량사양점", RESULTINFO.풍량사양점)
        ' The first three 정압입력 array slots are stored in the separate columns 정압입력0 to 정압입력2, so
        ' the array needs at least three elements.
        UPDATE_MAKE(strSQL, "정압입력0", RESULTINFO.정압입력(0))
        UPDATE_MAKE(strSQL, "정압입력1", RESULTINFO.정압입력(1))
        UPDATE_MAKE(strSQL, "정압입력2", RESULTINFO.정압입력(2))
        UPDATE_MAKE(strSQL, "정압변환", RESULTINFO.정압변환)
        UPDATE_MAKE(strSQL, "정압효율", RESULTINFO.정압효율)
        UPDATE_MAKE(strSQL, "전압", RESULTINFO.전압)
        UPDATE_MAKE(strSQL, "공기동력", RESULTINFO.공기동력)
        UPDATE_MAKE(strSQL, "축동력MAX", RESULTINFO.축동력MAX)
        UPDATE_MAKE(strSQL, "출구X", RESULTINFO.출구X)
        UPDATE_MAKE(strSQL, "출구Y", RESULTINFO.출구Y)
        UPDATE_MAKE(strSQL, "날개경", RESULTINFO.날개경)
        UPDATE_MAKE(strSQL, "Voltage2", RESULTINFO.Voltage2)
        UPDATE_MAKE(strSQL, "BearingSupport", RESULTINFO.BearingSupport)
        UPDATE_MAKE(strSQL, "Amphere", RESULTINFO.Amphere)
        UPDATE_MAKE(strSQL, "Amphere220", RESULTINFO.Amphere220)
        UPDATE_MAKE(strSQL, "Amphere380", RESULTINFO.Amphere380)
        UPDATE_MAKE(strSQL, "Amphere440", RESULTINFO.Amphere440)
        UPDATE_MAKE(strSQL, "SpGravty", RESULTINFO.SpGravty)
        UPDATE_MAKE(strSQL, "MotorRPM", RESULTINFO.MotorRPM)
        UPDATE_MAKE(strSQL, "Motor효율", RESULTINFO.Motor효율)
        UPDATE_MAKE(strSQL, "Motor역률", RESULTINFO.Motor역률)
        UPDATE_MAKE(strSQL, "Motor풀리최소직경", RESULTINFO.Motor풀리최소직경)
        UPDATE_MAKE(strSQL, "MotorKW", RESULTINFO.MotorKW)
        UPDATE_MAKE(strSQL, "Confirm", RESULTINFO.Confirm)
        UPDATE_MAKE(strSQL, "Non_NameValue", RESULTINFO.Non_NameValue)
        UPDATE_MAKE(strSQL, "cbo_Maker", RESULTINFO.cbo_Maker)
        UPDATE_MAKE(strSQL, "cbo_Model", RESULTINFO.cbo_Model)
        UPDATE_MAKE(strSQL, "cbo_Delta1", RESULTINFO.cbo_Delta1)
        UPDATE_MAKE(strSQL, "cbo_delta2", RESULTINFO.cbo_delta2)
        UPDATE_MAKE(strSQL, "GD", RESULTINFO.GD)
        UPDATE_MAKE(strSQL, "회전수수정", RESULTINFO.회전수수정)
        UPDATE_MAKE(strSQL, "한계회전수수정", RESULTINFO.한계회전수수정)
        UPDATE_MAKE(strSQL, "cboTrans", RESULTINFO.cboTrans)
        UPDATE_MAKE(strSQL, "cbWheelType", RESULTINFO.cbWheelType)
        UPDATE_MAKE(strSQL, "cbDirect", RESULTINFO.cbDirect)

        UPDATE_MAKE(strSQL, "Fan_DType", RESULTINFO.Fan_DType)
        UPDATE_MAKE(strSQL, "Test_Tube", RESULTINFO.Test_Tube)
        UPDATE_MAKE(strSQL, "cboBearing1", RESULTINFO.cboBearing1)
        UPDATE_MAKE(strSQL, "cboBearing2", RESULTINFO.cboBearing2)
        UPDATE_MAKE(strSQL, "cboBearing3", RESULTINFO.cboBearing3)
        UPDATE_MAKE(strSQL, "cboBearing4", RESULTINFO.cboBearing4)


        UPDATE_MAKE(strSQL, "tbDIASuct", RESULTINFO.tbDIASuct)
        UPDATE_MAKE(strSQL, "tbAreaSuct", RESULTINFO.tbAreaSuct)
        UPDATE_MAKE(strSQL, "tbSpeedSuct", RESULTINFO.tbSpeedSuct)
        UPDATE_MAKE(strSQL, "tbDimDish", RESULTINFO.tbDimDish)
        UPDATE_MAKE(strSQL, "tbAreaDish", RESULTINFO.tbAreaDish)
        UPDATE_MAKE(strSQL, "tbSpeedArea", RESULTINFO.tbSpeedArea)
        UPDATE_MAKE(strSQL, "tbFanWeight", RESULTINFO.tbFanWeight)
        UPDATE_MAKE(strSQL, "tbDrvWeight", RESULTINFO.tbDrvWeight)
        UPDATE_MAKE(strSQL, "tbTotalWeight", RESULTINFO.tbTotalWeight)
        UPDATE_MAKE(strSQL, "tbDinamicWeight", RESULTINFO.tbDinamicWeight)
        UPDATE_MAKE(strSQL, "cbUnitPrint", RESULTINFO.cbUnitPrint)


        UPDATE_MAKE(strSQL, "Direct", RESULTINFO.Direct)
        UPDATE_MAKE(strSQL, "cbo공기", RESULTINFO.cbo공기)
        ' The final UPDATE_MAKE call passes True and the WHERE clause follows it directly, so a
        ' new column has to be added before this call.
        UPDATE_MAKE(strSQL, "공기압력", RESULTINFO.공기압력, True)


        strSQL = strSQL & " WHERE PrjNo =  " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        ' A zero-row update and a raised error both clear 프로젝트저장 and append UpdateResultInfo.
        If sqlCommand.ExecuteNonQuery() < 1 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateResultInfo, ")
        End If
L0:
        If Err.Number <> 0 Then
            프로젝트STR = 프로젝트STR + ("UpdateResultInfo, ")
            프로젝트저장 = False
        End If
    End Sub
    ''' <summary>
    ''' Writes ISOINFO into the project's _IsoInfo row. A zero-row result or an error clears 프로젝트저장
    ''' and logs UpdateISOInfo.
    ''' </summary>
    Public Sub UpdateISOInfo()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String

        strSQL = " UPDATE _IsoInfo SET "

        UPDATE_MAKE(strSQL, "EnterpriseName", ISOINFO.EnterpriseName)
        UPDATE_MAKE(strSQL, "Model", ISOINFO.Model)
        UPDATE_MAKE(strSQL, "변위량", ISOINFO.변위량)
        UPDATE_MAKE(strSQL, "Count", ISOINFO.Count)
        UPDATE_MAKE(strSQL, "Base", ISOINFO.Base)
        UPDATE_MAKE(strSQL, "Bracket", ISOINFO.Bracket)
        UPDATE_MAKE(strSQL, "Concrete", ISOINFO.Concrete)
        UPDATE_MAKE(strSQL, "Size1", ISOINFO.Size1)
        UPDATE_MAKE(strSQL, "Size2", ISOINFO.Size2)
        UPDATE_MAKE(strSQL, "ResultModel", ISOINFO.ResultModel)
        ' The member FanCod is stored in the column FanCode.
        UPDATE_MAKE(strSQL, "FanCode", ISOINFO.FanCod)
        UPDATE_MAKE(strSQL, "SAVE", ISOINFO.SAVE, True)

        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        If sqlCommand.ExecuteNonQuery() < 1 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateISOInfo, ")
        End If
L0:
        If Err.Number <> 0 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateISOInfo, ")
        End If
    End Sub
    ''' <summary>
    ''' Writes SHAFTINFO into the project's _ShaftInfo row, with the same zero-row and error
    ''' handling as UpdateISOInfo. The Save member goes into the SAVE column.
    ''' </summary>
    Public Sub UpdateShaftInfo()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String

        strSQL = "UPDATE _ShaftInfo SET "

        UPDATE_MAKE(strSQL, "HalfBearingNumber", SHAFTINFO.HalfBearingNumber)
        UPDATE_MAKE(strSQL, "BearingNumber", SHAFTINFO.BearingNumber)
        UPDATE_MAKE(strSQL, "CenterBearingNumber", SHAFTINFO.CenterBearingNumber)
        UPDATE_MAKE(strSQL, "Type", SHAFTINFO.Type)
        UPDATE_MAKE(strSQL, "LowLength", SHAFTINFO.LowLength)
        UPDATE_MAKE(strSQL, "팬호칭경", SHAFTINFO.팬호칭경)
        UPDATE_MAKE(strSQL, "팬유효피치경", SHAFTINFO.팬유효피치경)
        UPDATE_MAKE(strSQL, "모터호칭경", SHAFTINFO.모터호칭경)
        UPDATE_MAKE(strSQL, "모터유효피치경", SHAFTINFO.모터유효피치경)
        UPDATE_MAKE(strSQL, "LengthA", SHAFTINFO.LengthA)
        UPDATE_MAKE(strSQL, "LengthB", SHAFTINFO.LengthB)
        UPDATE_MAKE(strSQL, "LengthC", SHAFTINFO.LengthC)
        UPDATE_MAKE(strSQL, "평균직경", SHAFTINFO.평균직경)
        UPDATE_MAKE(strSQL, "풀리측직경", SHAFTINFO.풀리측직경)
        UPDATE_MAKE(strSQL, "SAVE", SHAFTINFO.Save, True)
        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        If sqlCommand.ExecuteNonQuery() < 1 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateShaftInfo, ")
        End If
L0:
        If Err.Number <> 0 Then
            프로젝트STR = 프로젝트STR + ("UpdateShaftInfo, ")
            프로젝트저장 = False
        End If
    End Sub
    ''' <summary>
    ''' Loads the project's test sheet into TestSheet, but only when AlvaVanUser is True; otherwise
    ''' TestSheet is left unchanged. When the stored SAVE flag is False, only TestSheet.Save is
    ''' updated and every other field keeps its previous value.
    ''' </summary>
    Public Sub LoadTestSheet()
        Dim sqlReader As OleDbDataReader
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand

        If AlvaVanUser = False Then
            Exit Sub
        End If

        ' The user filter adds nothing here, because only AlvaVanUser True reaches this statement
        ' and WHERE_ADD_USER_ID is then empty.
        strSQL = "SELECT * FROM _TestSheetInfo where" & " PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()

        SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        sqlReader = SQLCommand.ExecuteReader()

        ' PrjSTS is cleared as soon as the read starts. Each Load method here does the same, and
        ' only a completed UpdateProject sets it back to True.
        PROJECTINFO.PrjSTS = False
        Try
            If sqlReader.Read() Then
                TestSheet.Save = CBool(sqlReader("SAVE"))
                If TestSheet.Save = False Then
                    sqlReader.Close()
                    Exit Sub
                End If
                ' These casts raise on a NULL column. The Catch below then closes the reader and
                ' logs the step; fields read before the NULL are already updated and the rest keep
                ' their previous values.
                TestSheet.Test_Temp = CType(sqlReader("Test_Temp"), String)
                TestSheet.Test_RPM0 = CInt(sqlReader("Test_RPM0"))
                TestSheet.Test_RPM1 = CInt(sqlReader("Test_RPM1"))
                TestSheet.Test_RPM2 = CInt(sqlReader("Test_RPM2"))
                TestSheet.Test_RPM3 = CInt(sqlReader("Test_RPM3"))
                TestSheet.Test_RPM4 = CInt(sqlReader("Test_RPM4"))
                TestSheet.Test_RPM5 = CInt(sqlReader("Test_RPM5"))
                TestSheet.Test_RPM6 = CInt(sqlReader("Test_RPM6"))
                TestSheet.Test_RPM7 = CInt(sqlReader("Test_RPM7"))
                TestSheet.Test_RPM8 = CInt(sqlReader("Test_RPM8"))
                TestSheet.Test_RPM9 = CInt(sqlReader("Test_RPM9"))
                TestSheet.Test_VOLT0 = CDbl(sqlReader("Test_VOLT0"))
                TestSheet.Test_VOLT1 = CDbl(sqlReader("Test_VOLT1"))
                TestSheet.Test_VOLT2 = CDbl(sqlReader("Test_VOLT2"))
                TestSheet.Test_VOLT3 = CDbl(sqlReader("Test_VOLT3"))
                TestSheet.Test_VOLT4 = CDbl(sqlReader("Test_VOLT4"))
                TestSheet.Test_VOLT5 = CDbl(sqlReader("Test_VOLT5"))
                TestSheet.Test_VOLT6 = CDbl(sqlReader("Test_VOLT6"))
                TestSheet.Test_VOLT7 = CDbl(sqlReader("Test_VOLT7"))
                TestSheet.Test_VOLT8 = CDbl(sqlReader("Test_VOLT8"))
                TestSheet.Test_VOLT9 = CDbl(sqlReader("Test_VOLT9"))
                TestSheet.FanSerial = CType(sqlReader("FanSerial"), String)
                TestSheet.TestTube = CType(sqlReader("TestTube"), String)
                TestSheet.VoltETC = CType(sqlReader("VoltETC"), String)
                TestSheet.VoltETC1 = CType(sqlReader("VoltETC1"), String)
                TestSheet.RatedAmpare = CType(sqlReader("RatedAmpare"), String)
                TestSheet.RatedAmpare1 = CType(sqlReader("RatedAmpare1"), String)
                TestSheet.Cycle = CType(sqlReader("Cycle"), String)
                TestSheet.MortorSerialNo = CType(sqlReader("MortorSerialNo"), String)
                TestSheet.MotorEfficeincy = CType(sqlReader("MotorEfficeincy"), String)
                TestSheet.PowerFactor = CType(sqlReader("PowerFactor"), String)
                TestSheet.MotorManufacturer = CType(sqlReader("MotorManufacturer"), String)
                TestSheet.BeltYeul = CType(sqlReader("BeltYeul"), String)
                TestSheet.BeltType = CType(sqlReader("BeltType"), String)
                TestSheet.FanPulley = CType(sqlReader("FanPulley"), String)
                TestSheet.MotorPulley = CType(sqlReader("MotorPulley"), String)
                TestSheet.BeltSize = CType(sqlReader("BeltSize"), String)
                TestSheet.Coupling = CType(sqlReader("Coupling"), String)
                TestSheet.FanNoise1 = CType(sqlReader("FanNoise1"), String)
                TestSheet.FanNoise2 = CType(sqlReader("FanNoise2"), String)
                TestSheet.FanNoise3 = CType(sqlReader("FanNoise3"), String)
                TestSheet.PulleyNoise1 = CType(sqlReader("PulleyNoise1"), String)
                TestSheet.PulleyNoise2 = CType(sqlReader("PulleyNoise2"), String)
                TestSheet.PulleyNoise3 = CType(sqlReader("PulleyNoise3"), String)
                TestSheet.NoiseLevel = CType(sqlReader("NoiseLevel"), String)
                TestSheet.FanNoise4 = CType(sqlReader("FanNoise4"), String)
                TestSheet.PulleyNoise4 = CType(sqlReader("PulleyNoise4"), String)
                TestSheet.tbCMM = CType(sqlReader("tbCMM"), String)
                TestSheet.tbmmAq = CType(sqlReader("tbmmAq"), String)
                TestSheet.tbKW = CType(sqlReader("tbKW"), String)
                TestSheet.tbSet_Temp = CType(sqlReader("tbSet_Temp"), String)
                TestSheet.tB_DRPM = CType(sqlReader("tB_DRPM"), String)
                TestSheet.tB_RPM = CType(sqlReader("tB_RPM"), String)
                TestSheet.CB_20 = CBool(sqlReader("CB_20"))
                TestSheet.CB_AT = CBool(sqlReader("CB_AT"))
                TestSheet.CB_RPM = CBool(sqlReader("CB_RPM"))
                TestSheet.TestVolt = CType(sqlReader("TestVolt"), String)
                TestSheet.HZ_EDIT = CType(sqlReader("HZ_EDIT"), String)
                TestSheet.PeakPoint = CInt(sqlReader("PeakPoint"))
                TestSheet.PeakCMM = CType(sqlReader("PeakCMM"), String)
                ' Only these two columns tolerate NULL, falling back to empty text and to the text
                ' 0. IIf evaluates both arguments, which here just reads the column twice.
                TestSheet.MODEL_NAME_EDIT = IIf(TypeOf sqlReader("MODEL_NAME_EDIT") Is DBNull, "", sqlReader("MODEL_NAME_EDIT"))
                TestSheet.TEST_SETTING = IIf(TypeOf sqlReader("TEST_SETTING") Is DBNull, "0", sqlReader("TEST_SETTING"))
            Else
                ' With no stored row only Save is cleared, so the other TestSheet fields keep
                ' whatever they held.
                TestSheet.Save = False
            End If
            sqlReader.Close()
        Catch ex As Exception
            sqlReader.Close()
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("LoadTestSheet, ")
        End Try
    End Sub
    ''' <summary>
    ''' Writes TestSheet to _TestSheetInfo, but only when AlvaVanUser is True; for other users the
    ''' sheet is not saved.
    ''' </summary>
    Public Sub UpdateTestSheet()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String
        If AlvaVanUser = False Then Exit Sub

        strSQL = " UPDATE _TestSheetInfo SET "

        UPDATE_MAKE(strSQL, "Test_Temp", TestSheet.Test_Temp)
        UPDATE_MAKE(strSQL, "Test_RPM0", TestSheet.Test_RPM0)
        UPDATE_MAKE(strSQL, "Test_RPM1", TestSheet.Test_RPM1)
        UPDATE_MAKE(strSQL, "Test_RPM2", TestSheet.Test_RPM2)
        UPDATE_MAKE(strSQL, "Test_RPM3", TestSheet.Test_RPM3)
        UPDATE_MAKE(strSQL, "Test_RPM4", TestSheet.Test_RPM4)
        UPDATE_MAKE(strSQL, "Test_RPM5", TestSheet.Test_RPM5)
        UPDATE_MAKE(strSQL, "Test_RPM6", TestSheet.Test_RPM6)
        UPDATE_MAKE(strSQL, "Test_RPM7", TestSheet.Test_RPM7)
        UPDATE_MAKE(strSQL, "Test_RPM8", TestSheet.Test_RPM8)
        UPDATE_MAKE(strSQL, "Test_RPM9", TestSheet.Test_RPM9)
        UPDATE_MAKE(strSQL, "Test_VOLT0", TestSheet.Test_VOLT0)
        UPDATE_MAKE(strSQL, "Test_VOLT1", TestSheet.Test_VOLT1)
        UPDATE_MAKE(strSQL, "Test_VOLT2", TestSheet.Test_VOLT2)
        UPDATE_MAKE(strSQL, "Test_VOLT3", TestSheet.Test_VOLT3)
        UPDATE_MAKE(strSQL, "Test_VOLT4", TestSheet.Test_VOLT4)
        UPDATE_MAKE(strSQL, "Test_VOLT5", TestSheet.Test_VOLT5)
        UPDATE_MAKE(strSQL, "Test_VOLT6", TestSheet.Test_VOLT6)
        UPDATE_MAKE(strSQL, "Test_VOLT7", TestSheet.Test_VOLT7)
        UPDATE_MAKE(strSQL, "Test_VOLT8", TestSheet.Test_VOLT8)
        UPDATE_MAKE(strSQL, "Test_VOLT9", TestSheet.Test_VOLT9)
        UPDATE_MAKE(strSQL, "FanSerial", TestSheet.FanSerial)
        UPDATE_MAKE(strSQL, "TestTube", TestSheet.TestTube)
        UPDATE_MAKE(strSQL, "VoltETC", TestSheet.VoltETC)
        UPDATE_MAKE(strSQL, "VoltETC1", TestSheet.VoltETC1)
        UPDATE_MAKE(strSQL, "RatedAmpare", TestSheet.RatedAmpare)
        UPDATE_MAKE(strSQL, "RatedAmpare1", TestSheet.RatedAmpare1)
        UPDATE_MAKE(strSQL, "Cycle", TestSheet.Cycle)
        UPDATE_MAKE(strSQL, "MortorSerialNo", TestSheet.MortorSerialNo)
        UPDATE_MAKE(strSQL, "MotorEfficeincy", TestSheet.MotorEfficeincy)
        UPDATE_MAKE(strSQL, "PowerFactor", TestSheet.PowerFactor)
        UPDATE_MAKE(strSQL, "MotorManufacturer", TestSheet.MotorManufacturer)
        UPDATE_MAKE(strSQL, "BeltYeul", TestSheet.BeltYeul)
        UPDATE_MAKE(strSQL, "BeltType", TestSheet.BeltType)
        UPDATE_MAKE(strSQL, "FanPulley", TestSheet.FanPulley)
        UPDATE_MAKE(strSQL, "MotorPulley", TestSheet.MotorPulley)
        UPDATE_MAKE(strSQL, "BeltSize", TestSheet.BeltSize)
        UPDATE_MAKE(strSQL, "Coupling", TestSheet.Coupling)
        UPDATE_MAKE(strSQL, "FanNoise1", TestSheet.FanNoise1)
        UPDATE_MAKE(strSQL, "FanNoise2", TestSheet.FanNoise2)
        UPDATE_MAKE(strSQL, "FanNoise3", TestSheet.FanNoise3)
        UPDATE_MAKE(strSQL, "PulleyNoise1", TestSheet.PulleyNoise1)
        UPDATE_MAKE(strSQL, "PulleyNoise2", TestSheet.PulleyNoise2)
        UPDATE_MAKE(strSQL, "PulleyNoise3", TestSheet.PulleyNoise3)
        UPDATE_MAKE(strSQL, "NoiseLevel", TestSheet.NoiseLevel)
        UPDATE_MAKE(strSQL, "FanNoise4", TestSheet.FanNoise4)
        UPDATE_MAKE(strSQL, "PulleyNoise4", TestSheet.PulleyNoise4)
        UPDATE_MAKE(strSQL, "tbCMM", TestSheet.tbCMM)
        UPDATE_MAKE(strSQL, "tbmmAq", TestSheet.tbmmAq)
        UPDATE_MAKE(strSQL, "tbKW", TestSheet.tbKW)
        UPDATE_MAKE(strSQL, "tbSet_Temp", TestSheet.tbSet_Temp)
        UPDATE_MAKE(strSQL, "tB_DRPM", TestSheet.tB_DRPM)
        UPDATE_MAKE(strSQL, "tB_RPM", TestSheet.tB_RPM)
        UPDATE_MAKE(strSQL, "TestVolt", TestSheet.TestVolt)
        UPDATE_MAKE(strSQL, "PeakPoint", TestSheet.PeakPoint)
        ' TEST_SETTING is Nothing when no load has filled it, and it is set to 0 before being
        ' written. LoadTestSheet uses the text 0 for a NULL column instead.
        If TestSheet.TEST_SETTING Is Nothing Then TestSheet.TEST_SETTING = 0
        UPDATE_MAKE(strSQL, "PeakCMM", TestSheet.PeakCMM)
        UPDATE_MAKE(strSQL, "MODEL_NAME_EDIT", TestSheet.MODEL_NAME_EDIT)
        UPDATE_MAKE(strSQL, "HZ_EDIT", TestSheet.HZ_EDIT)
        UPDATE_MAKE(strSQL, "CB_20", TestSheet.CB_20)
        UPDATE_MAKE(strSQL, "CB_AT", TestSheet.CB_AT)
        UPDATE_MAKE(strSQL, "CB_RPM", TestSheet.CB_RPM)
        UPDATE_MAKE(strSQL, "TEST_SETTING", TestSheet.TEST_SETTING)
        UPDATE_MAKE(strSQL, "SAVE", TestSheet.Save, True)

        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()

        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        ' Unlike the other steps, a zero-row result also shows a message box, and UpdateProject's
        ' SAVE_OPTION does not suppress it.
        If sqlCommand.ExecuteNonQuery() < 1 Then
            MsgBox("샤프트 정보를 업데이트 하지 못하였습니다.", vbCritical, "샤프트 정보 입력")
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateTestSheet, ")

        End If
L0:
        If Err.Number <> 0 Then
            프로젝트STR = 프로젝트STR + ("UpdateTestSheet, ")
            프로젝트저장 = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the graph sheet settings of the current project into GraphSheet, without the
    ''' AlvaVanUser gate that LoadTestSheet has. The stored values come from UpdateGraphSheet, which
    ''' takes them from TestSheet, so GraphSheet receives on load what TestSheet held at save time.
    ''' A False Save flag or a missing row sets only GraphSheet.Save.
    ''' </summary>
    Public Sub LoadGraphSheet()
        Dim sqlReader As OleDbDataReader
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand

        Try
            strSQL = "SELECT * FROM _GraphSheet where" & " PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
            SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
            sqlReader = SQLCommand.ExecuteReader()
            PROJECTINFO.PrjSTS = False

            With sqlReader
                If .Read Then
                    ' Columns are located by name through GetOrdinal. A missing column, or a NULL
                    ' in a cast, raises, and the Catch logs LoadGraphSheet.
                    GraphSheet.Save = CType(.GetValue(.GetOrdinal("Save")), Boolean)
                    If GraphSheet.Save = False Then
                        sqlReader.Close()
                        Exit Sub
                    End If

                    GraphSheet.CB_AT = CType(.GetValue(.GetOrdinal("CB_AT")), Boolean)
                    GraphSheet.tbSet_Temp = CType(.GetValue(.GetOrdinal("tbSet_Temp")), String)
                    GraphSheet.CB_RPM = CType(.GetValue(.GetOrdinal("CB_RPM")), Boolean)
                    GraphSheet.tB_RPM = CType(.GetValue(.GetOrdinal("tB_RPM")), String)
                    GraphSheet.CB_20 = CType(.GetValue(.GetOrdinal("CB_20")), Boolean)
                Else
                    GraphSheet.Save = False
                End If
            End With
            sqlReader.Close()
        Catch ex As Exception
            프로젝트저장 = False
            프로젝트STR += ("LoadGraphSheet, ")
        End Try

    End Sub
    ''' <summary>
    ''' Writes the five shared settings and the Save flag to _GraphSheet from TestSheet, not from
    ''' GraphSheet, so values changed only in GraphSheet are not stored. It runs for every user,
    ''' even though UpdateTestSheet returns at once when AlvaVanUser is False.
    ''' </summary>
    Public Sub UpdateGraphSheet()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String

        strSQL = " UPDATE _GraphSheet SET "

        UPDATE_MAKE(strSQL, "tbSet_Temp", TestSheet.tbSet_Temp)
        UPDATE_MAKE(strSQL, "tB_RPM", TestSheet.tB_RPM)
        UPDATE_MAKE(strSQL, "CB_RPM", TestSheet.CB_RPM)
        UPDATE_MAKE(strSQL, "CB_20", TestSheet.CB_20)
        UPDATE_MAKE(strSQL, "CB_AT", TestSheet.CB_AT)
        UPDATE_MAKE(strSQL, "SAVE", TestSheet.Save, True)


        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        If sqlCommand.ExecuteNonQuery() < 1 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateGraphSheet, ")

        End If
L0:
        If Err.Number <> 0 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateGraphSheet, ")
        End If
    End Sub
    ''' <summary>
    ''' Reads _GraphSys_SheetInfo into GraphSheetSys with the same Save gating as the other Load
    ''' methods. The text columns are cast with CType, so a NULL in any of them except
    ''' SysTem_Doc_Str raises and is logged as LoadGraphSheetSys.
    ''' </summary>
    Public Sub LoadGraphSheetSys()
        Dim sqlReader As OleDbDataReader
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand

        Try
            strSQL = "SELECT * FROM _GraphSys_SheetInfo where" & " PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
            SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
            sqlReader = SQLCommand.ExecuteReader()
            PROJECTINFO.PrjSTS = False

            With sqlReader
                If .Read Then
                    GraphSheetSys.SAVE = CType(.GetValue(.GetOrdinal("Save")), Boolean)
                    If GraphSheetSys.SAVE = False Then
                        sqlReader.Close()
                        Exit Sub
                    End If
                    GraphSheetSys.D_CMH = CType(.GetValue(.GetOrdinal("D_CMH")), String)
                    GraphSheetSys.D_mmAq = CType(.GetValue(.GetOrdinal("D_mmAq")), String)
                    GraphSheetSys.D_RPM = CType(.GetValue(.GetOrdinal("D_RPM")), String)
                    GraphSheetSys.R_CMH = CType(.GetValue(.GetOrdinal("R_CMH")), String)
                    GraphSheetSys.R_mmAq = CType(.GetValue(.GetOrdinal("R_mmAq")), String)
                    GraphSheetSys.R_RPM = CType(.GetValue(.GetOrdinal("R_RPM")), String)
                    GraphSheetSys.U_CMH = CType(.GetValue(.GetOrdinal("U_CMH")), String)
                    GraphSheetSys.U_mmAq = CType(.GetValue(.GetOrdinal("U_mmAq")), String)
                    GraphSheetSys.RUN_RPM = CType(.GetValue(.GetOrdinal("RUN_RPM")), String)
                    GraphSheetSys.R_VOLT = CType(.GetValue(.GetOrdinal("R_VOLT")), String)
                    GraphSheetSys.R_A = CType(.GetValue(.GetOrdinal("R_A")), String)
                    GraphSheetSys.RUN_A = CType(.GetValue(.GetOrdinal("RUN_A")), String)
                    GraphSheetSys.tbKW = CType(.GetValue(.GetOrdinal("tbKW")), String)
                    ' SysTem_Doc_Str is the only column here that tolerates NULL, which becomes
                    ' empty text.
                    GraphSheetSys.SysTem_Doc_Str = IIf(TypeOf sqlReader("SysTem_Doc_Str") Is DBNull, "", sqlReader("SysTem_Doc_Str"))

                Else
                    GraphSheetSys.SAVE = False
                End If
            End With
            sqlReader.Close()
        Catch ex As Exception
            프로젝트저장 = False
            프로젝트STR += ("LoadGraphSheetSys, ")
        End Try
    End Sub
    ''' <summary>
    ''' Writes every GraphSheetSys member, including the SAVE flag that LoadGraphSheetSys checks
    ''' first, into the project's _GraphSys_SheetInfo row. A zero-row result or an error clears
    ''' 프로젝트저장.
    ''' </summary>
    Public Sub UpdateGraphSheetSys()
        On Error GoTo L0
        Dim Lop As Integer
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String
        strSQL = " UPDATE _GraphSys_SheetInfo SET "

        UPDATE_MAKE(strSQL, "D_CMH", GraphSheetSys.D_CMH)
        UPDATE_MAKE(strSQL, "D_mmAq", GraphSheetSys.D_mmAq)
        UPDATE_MAKE(strSQL, "D_RPM", GraphSheetSys.D_RPM)
        UPDATE_MAKE(strSQL, "R_CMH", GraphSheetSys.R_CMH)
        UPDATE_MAKE(strSQL, "R_mmAq", GraphSheetSys.R_mmAq)
        UPDATE_MAKE(strSQL, "R_RPM", GraphSheetSys.R_RPM)
        UPDATE_MAKE(strSQL, "U_CMH", GraphSheetSys.U_CMH)
        UPDATE_MAKE(strSQL, "U_mmAq", GraphSheetSys.U_mmAq)
        UPDATE_MAKE(strSQL, "RUN_RPM", GraphSheetSys.RUN_RPM)
        UPDATE_MAKE(strSQL, "R_VOLT", GraphSheetSys.R_VOLT)
        UPDATE_MAKE(strSQL, "R_A", GraphSheetSys.R_A)
        UPDATE_MAKE(strSQL, "RUN_A", GraphSheetSys.RUN_A)
        UPDATE_MAKE(strSQL, "tbKW", GraphSheetSys.tbKW)
        UPDATE_MAKE(strSQL, "SysTem_Doc_Str", GraphSheetSys.SysTem_Doc_Str)

        UPDATE_MAKE(strSQL, "SAVE", GraphSheetSys.SAVE, True)

        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        If sqlCommand.ExecuteNonQuery() < 1 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateGraphSheetSys, ")

        End If
L0:
        If Err.Number <> 0 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateGraphSheetSys, ")
        End If
    End Sub
    ''' <summary>
    ''' Reads _SoundInfo into SOUNDINFO with the same Save gating as the other Load methods. The
    ''' size columns are cast to Double and the material columns to String, so a NULL in any of them
    ''' raises and is logged as LoadSoundInfo.
    ''' </summary>
    Public Sub LoadSoundInfo()
        Dim sqlReader As OleDbDataReader
        Dim strSQL As String
        Dim sQLCommand As OleDbCommand

        Try
            strSQL = "SELECT * FROM _SoundInfo where" & " PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
            sQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
            sqlReader = sQLCommand.ExecuteReader()
            PROJECTINFO.PrjSTS = False

            With sqlReader
                If .Read Then
                    SOUNDINFO.Save = CType(.GetValue(.GetOrdinal("Save")), Boolean)
                    If SOUNDINFO.Save = False Then
                        sqlReader.Close()
                        Exit Sub
                    End If

                    SOUNDINFO.길이 = CType(.GetValue(.GetOrdinal("길이")), Double)
                    SOUNDINFO.폭 = CType(.GetValue(.GetOrdinal("폭")), Double)
                    SOUNDINFO.높이 = CType(.GetValue(.GetOrdinal("높이")), Double)
                    SOUNDINFO.높이 = CType(.GetValue(.GetOrdinal("높이")), Double)
                    SOUNDINFO.흡입댐퍼가로 = CType(.GetValue(.GetOrdinal("흡입댐퍼가로")), Double)
                    SOUNDINFO.흡입댐퍼세로 = CType(.GetValue(.GetOrdinal("흡입댐퍼세로")), Double)
                    SOUNDINFO.케이싱두께 = CType(.GetValue(.GetOrdinal("케이싱두께")), Double)
                    SOUNDINFO.케이싱재질 = CType(.GetValue(.GetOrdinal("케이싱재질")), String)
                    SOUNDINFO.흡음재종류 = CType(.GetValue(.GetOrdinal("흡음재종류")), String)
                Else
                    SOUNDINFO.Save = False
                End If
            End With
            sqlReader.Close()
        Catch ex As Exception
            프로젝트저장 = False
            프로젝트STR += ("LoadSoundInfo, ")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the SOUNDINFO dimensions, materials and Save flag to the project's _SoundInfo row. A
    ''' raised error clears 프로젝트저장 and logs UpdateSoundInfo.
    ''' </summary>
    Public Sub UpdateSoundInfo()
        On Error GoTo L0
        Dim sqlCommand As OleDbCommand
        Dim strSQL As String
        strSQL = " UPDATE _SoundInfo SET "
        UPDATE_MAKE(strSQL, "길이", SOUNDINFO.길이)
        UPDATE_MAKE(strSQL, "폭", SOUNDINFO.폭)
        UPDATE_MAKE(strSQL, "높이", SOUNDINFO.높이)
        UPDATE_MAKE(strSQL, "흡입댐퍼가로", SOUNDINFO.흡입댐퍼가로)
        UPDATE_MAKE(strSQL, "흡입댐퍼세로", SOUNDINFO.흡입댐퍼세로)
        UPDATE_MAKE(strSQL, "케이싱두께", SOUNDINFO.케이싱두께)
        UPDATE_MAKE(strSQL, "케이싱재질", SOUNDINFO.케이싱재질)
        UPDATE_MAKE(strSQL, "흡음재종류", SOUNDINFO.흡음재종류)
        UPDATE_MAKE(strSQL, "SAVE", SOUNDINFO.Save, True)

        strSQL = strSQL & " WHERE PrjNo = " & PROJECTINFO.PrjNo & WHERE_ADD_USER_ID()
        sqlCommand = New OleDbCommand(strSQL, PROJECT_CNN)
        If sqlCommand.ExecuteNonQuery() < 1 Then
        End If
L0:
        If Err.Number <> 0 Then
            프로젝트저장 = False
            프로젝트STR = 프로젝트STR + ("UpdateSoundInfo, ")
        End If
    End Sub
    ''' <summary>
    ''' Returns the last day of the month named by TDATE, in the same width. A value shorter than
    ''' eight characters is read as yyMMdd with the year in 2000 to 2099 and answered as yyMMdd;
    ''' otherwise it is read and answered as yyyyMMdd. The day digits of the input are ignored. Text
    ''' that does not give a valid year and month returns an empty string.
    ''' </summary>
    Public Function GET_DATE_말일(ByVal TDATE As String) As String
        Dim large As Date
        Dim small As Date
        On Error GoTo L0
        GET_DATE_말일 = TDATE
        '19990101 or 990101

        If TDATE.Length < 8 Then
            ' Only the first four characters are used. A month of 00 or 13 makes the DateTime
            ' constructor raise, and the handler returns an empty string.
            small = New DateTime(CInt(Mid(TDATE, 1, 2)) + 2000, CInt(Mid(TDATE, 3, 2)), 1)
            large = small
            large = large.AddMonths(1)
        Else
            large = New DateTime(CInt(Mid(TDATE, 1, 4)), CInt(Mid(TDATE, 5, 2)), 1)
            small = large
            large = large.AddMonths(1)
        End If

        ' The first of the following month minus one day is the last day of the month. For
        ' example, month 04 gives day 30, and month 02 gives 28 or 29 depending on the year.
        large = large.AddDays(-1)
        If TDATE.Length < 8 Then
            ' Year Mod 100 restores the two-digit year for the short form, and each part is padded
            ' to two digits.
            GET_DATE_말일 = Format(large.Year Mod 100, "00") & Format(large.Month, "00") & Format(large.Day, "00")
        Else
            GET_DATE_말일 = Format(large.Year, "0000") & Format(large.Month, "00") & Format(large.Day, "00")
        End If
L0:
        If Err.Number <> 0 Then
            GET_DATE_말일 = ""
        End If
    End Function
    ''' <summary>
    ''' Returns False when OLDDATE lies more than YEAR years before TDATE, or when TDATE is not a
    ''' valid date. An empty OLDDATE only validates TDATE. Both accept yyMMdd or yyyyMMdd, and short
    ''' forms are placed in the 2000s.
    ''' </summary>
    Public Function DATE_CHECK_OLD(ByVal TDATE As String, ByVal OLDDATE As String, Optional ByVal YEAR As Integer = 10) As Boolean
        On Error GoTo L0
        DATE_CHECK_OLD = True
        If TDATE.Length < 8 Then
            ' A six-character value becomes eight by prefixing 20 to its year; for example, year
            ' digits 09 become 2009, followed by the original MMdd.
            TDATE = CStr(Val("20" & Mid(TDATE, 1, 2))) & Mid(TDATE, 3, 4)
        End If
        ' Building this DateTime raises for an impossible TDATE, such as one with month 13, and
        ' the handler turns that into False.
        Dim large As Date = New DateTime(CInt(Mid(TDATE, 1, 4)), CInt(Mid(TDATE, 5, 2)), CInt(Mid(TDATE, 7, 2)))
        If OLDDATE <> "" Then
            If OLDDATE.Length < 8 Then
                OLDDATE = CStr(Val("20" & Mid(OLDDATE, 1, 2))) & Mid(OLDDATE, 3, 4)
            End If
            ' YEAR is added to the year digits only. The result is compared as a number and never
            ' checked as a calendar date. Example with YEAR 10: an OLDDATE of yyyyMMdd becomes
            ' (yyyy+10)MMdd; a TDATE one day later than that gives False, while an equal TDATE
            ' gives True.
            OLDDATE = CStr(Val(Mid(OLDDATE, 1, 4)) + YEAR) & Mid(OLDDATE, 5, 4)
            If Val(OLDDATE) < Val(TDATE) Then
                DATE_CHECK_OLD = False
            End If

        End If
L0:
        If Err.Number <> 0 Then
            DATE_CHECK_OLD = False
        End If
    End Function
    ''' <summary>
    ''' Validates six-digit yyMMdd text. The year part must be 07 or higher, the month 01 to 12 and
    ''' the day within that month, and the text may be no longer than six characters. Any failing
    ''' rule, or an error from the conversions, returns False.
    ''' </summary>
    Public Function DATE_CHECK(ByVal TDATE As String) As Boolean

        '-------------------------------------------------------
        '                날짜 포멧 체크
        '-------------------------------------------------------
        On Error GoTo L0
        DATE_CHECK = True
        ' This DateTime raises for an impossible year, month or day, so such text reaches the
        ' handler before the explicit checks below run.
        Dim large As Date = New DateTime(CInt(Mid(TDATE, 1, 2)) + 2000, CInt(Mid(TDATE, 3, 2)), CInt(Mid(TDATE, 5, 2)))

        '날짜는 년월일 6자리 수 미만으로 체크
        If TDATE.Length > 6 Then
            DATE_CHECK = False
        End If

        '월이 0이거나 13이상인경우
        If Val(Mid(TDATE, 1, 2)) < 7 Or Val(Mid(TDATE, 3, 2)) <= 0 Or Val(Mid(TDATE, 3, 2)) > 12 Or Val(Mid(TDATE, 5, 2)) <= 0 Then
            DATE_CHECK = False
        End If

        '일자가 해당 월의 일자가 아닌경우     
        Dim small As Date = New DateTime(CInt(Mid(TDATE, 1, 2)) + 2000, CInt(Mid(TDATE, 3, 2)), 1)
        large = small
        large = large.AddMonths(1)
        large = large.AddDays(-1)

        ' The day is compared against the last day of that month, found as the first of the next
        ' month minus one day.
        If large.Day < Val(Mid(TDATE, 5, 2)) Then
            DATE_CHECK = False
        End If
        ' large is reused to hold the current time. While the clock's year is 2009 or earlier, any
        ' TDATE whose first digit is not 0 fails.
        large = Now
        '2009년 이전까지는 시*.*.* 같은 연도60년 2009~2069년 시1.0.0 20100101
        If large.Year <= 2009 And CInt(Mid(TDATE, 1, 1)) <> 0 Then DATE_CHECK = False

L0:
        If Err.Number <> 0 Then
            DATE_CHECK = False
        End If
    End Function
    ''' <summary>
    ''' Updates the columns named in FIELD with the matching VALUE entries on every row selected by
    ''' WHERE. It uses positional ? parameters whose OleDbType comes from the column types of the
    ''' existing table. WHERE is pasted in as raw text after the SELECT and after the SET list, so
    ''' it must be a complete clause starting with WHERE, or empty to touch every row. An error in
    ''' the UPDATE shows a message box and returns False.
    ''' </summary>
    Public Function OLE_DB_UPDATE_MS_SQL(ByVal TABLE_NAME As String, ByVal FIELD() As String, ByVal VALUE() As String, ByVal WHERE As String) As Boolean
        Dim FIELD_TYPE(FIELD.GetUpperBound(0)) As OleDb.OleDbType
        Dim FIELD_Bit_SIZE(FIELD.GetUpperBound(0)) As Integer
        Dim FIELD_Lop_SIZE(FIELD.GetUpperBound(0)) As Integer
        OLE_DB_UPDATE_MS_SQL = False
        Dim sSQL As String
        Dim Lop, Lop2, Find_Flag As Integer
        sSQL = "SELECT  * FROM " & TABLE_NAME & " " & WHERE
        Dim cmd As OleDbCommand
        Dim New_DataTable As DataTable = New DataTable, OLD_DataTable As DataTable = New DataTable
        Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(sSQL, PROJECT_CNN)
        OLD_DataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        OLD_DataTable.Clear()
        ' Fill runs the SELECT only to obtain the column schema of TABLE_NAME. The rows it returns
        ' are not used, and an empty result still yields the columns.
        dataAdapter.Fill(OLD_DataTable)
        For Lop = 0 To OLD_DataTable.Columns.Count - 1
            Find_Flag = 0
            For Lop2 = 0 To FIELD.GetUpperBound(0)
                ' Names are compared case-insensitively, and Lop2 keeps the index of the matching
                ' FIELD entry, so FIELD_TYPE ends up in FIELD order, not table order. A FIELD name
                ' that is not a column keeps OleDbType.Empty, the enum's zero value.
                If UCase(OLD_DataTable.Columns(Lop).ColumnName) = UCase(FIELD(Lop2)) Then
                    Find_Flag = 1
                    Exit For
                End If
            Next Lop2
            If Find_Flag = 0 Then
            Else
                ' Types are recognised from DataColumn.DataType.Name, such as String, DateTime,
                ' Double, Single, Int32 or Boolean, and Boolean columns are bound as Integer. A
                ' Decimal, Int16 or Int64 column passes none of these tests and keeps the zero
                ' value.
                If OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("String") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.VarChar
                    ' Only text columns turn Nothing into an empty string. VALUE is the caller's
                    ' array, so this change is visible to the caller after return.
                    If VALUE(Lop2) Is Nothing Then VALUE(Lop2) = ""
                    FIELD_Lop_SIZE(Lop2) = VALUE(Lop2).Length
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Date") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Date
                    FIELD_Lop_SIZE(Lop2) = 8
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Double") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Double
                    FIELD_Lop_SIZE(Lop2) = 8
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Single") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Single
                    FIELD_Lop_SIZE(Lop2) = 8
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Integer") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                    FIELD_Lop_SIZE(Lop2) = 4
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Int32") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                    FIELD_Lop_SIZE(Lop2) = 4
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Long") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                    FIELD_Lop_SIZE(Lop2) = 4
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Bit") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                    FIELD_Bit_SIZE(Lop2) = 1
                ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Boolean") Then
                    FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                    FIELD_Lop_SIZE(Lop2) = 1
                End If
            End If
        Next
        ' Example: FIELD {A, B} with WHERE "WHERE K = 1" builds UPDATE T  SET [A] = ?  , [B] = ?
        ' WHERE K = 1.
        sSQL = "UPDATE " & TABLE_NAME & "  SET "
        For Lop = 0 To FIELD.GetUpperBound(0)
            sSQL = sSQL & "[" & FIELD(Lop) & "] = ?  "
            If Lop = FIELD.GetUpperBound(0) Then
                sSQL = sSQL & WHERE
            Else
                sSQL = sSQL & ", "
            End If
        Next Lop

        sSQL = "UPDATE " & TABLE_NAME & "  SET "
        For Lop = 0 To FIELD.GetUpperBound(0)
            sSQL = sSQL & "[" & FIELD(Lop) & "] = ?  "
            If Lop = FIELD.GetUpperBound(0) Then
                sSQL = sSQL & WHERE
            Else
                sSQL = sSQL & ", "
            End If
        Next Lop

        cmd = New OleDbCommand(sSQL, PROJECT_CNN)

        cmd.CommandType = CommandType.Text

        ' OleDb binds ? placeholders by position, so parameters are added in FIELD order to line
        ' up with the SET list. The names given here only serve to look each parameter up again.
        For Lop = 0 To FIELD.GetUpperBound(0)
            cmd.Parameters.Add("?" & FIELD(Lop), FIELD_TYPE(Lop))
            cmd.Parameters("?" & FIELD(Lop)).Value = VALUE(Lop)
        Next
        ' Only the UPDATE itself is inside this Try. An error from Fill above reaches the caller
        ' instead of the message box.
        Try
            cmd.ExecuteNonQuery()
            OLE_DB_UPDATE_MS_SQL = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Updates a table from one set of values whose order follows the grid's columns. Each column's
    ''' Name becomes the field name, and VALUE(k) goes into column k. The grid supplies no cell
    ''' values here.
    ''' </summary>
    Public Function OLE_DB_UPDATE_(ByVal TABLE_NAME As String, ByVal DataGridView As DataGridView, ByVal VALUE() As String, ByVal WHERE As String) As Boolean
        Dim Lop, Lop2, Find_Flag As Integer
        Dim FIELD(DataGridView.Columns.Count - 1) As String
        For Lop = 0 To DataGridView.Columns.Count - 1
            FIELD(Lop) = DataGridView.Columns(Lop).Name
        Next
        ' AlvaVanUser True routes to the ? placeholder version; otherwise the statement uses
        ' @name placeholders.
        If AlvaVanUser Then
            OLE_DB_UPDATE_ = OLE_DB_UPDATE_MS_SQL(TABLE_NAME, FIELD, VALUE, WHERE)
        Else
            Dim FIELD_TYPE(FIELD.GetUpperBound(0)) As OleDb.OleDbType
            Dim FIELD_Lop_SIZE(FIELD.GetUpperBound(0)) As Integer
            Dim FIELD_DATE_SIZE(FIELD.GetUpperBound(0)) As Integer
            OLE_DB_UPDATE_ = False
            Dim sSQL As String
            sSQL = "SELECT  * FROM " & TABLE_NAME & " " & WHERE
            Dim cmd As OleDbCommand
            Dim New_DataTable As DataTable = New DataTable, OLD_DataTable As DataTable = New DataTable
            Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(sSQL, PROJECT_CNN)
            OLD_DataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            OLD_DataTable.Clear()
            dataAdapter.Fill(OLD_DataTable)
            For Lop = 0 To OLD_DataTable.Columns.Count - 1
                Find_Flag = 0
                For Lop2 = 0 To FIELD.GetUpperBound(0)
                    If UCase(OLD_DataTable.Columns(Lop).ColumnName) = UCase(FIELD(Lop2)) Then
                        Find_Flag = 1
                        Exit For
                    End If
                Next Lop2
                If Find_Flag = 0 Then
                Else
                    If OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("String") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.VarChar
                        FIELD_Lop_SIZE(Lop2) = VALUE(Lop2).Length
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Date") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Date
                        FIELD_Lop_SIZE(Lop2) = 8
                        ' FIELD_DATE_SIZE marks the kind of each field: 2 for date columns, which
                        ' are converted below, and 1 for numeric ones.
                        FIELD_DATE_SIZE(Lop2) = 2
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Double") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Double
                        FIELD_Lop_SIZE(Lop2) = 8
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Single") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Single
                        FIELD_Lop_SIZE(Lop2) = 8
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Integer") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Int32") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Long") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Boolean") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Boolean
                        FIELD_Lop_SIZE(Lop2) = 1
                    End If
                End If
            Next
            sSQL = "UPDATE " & TABLE_NAME & "  SET "

            For Lop = 0 To FIELD.GetUpperBound(0)
                ' Placeholders are written as @name, for example [Qty] = @Qty. OleDb still binds
                ' them in the order the parameters are added, which follows FIELD.
                sSQL = sSQL & "[" & FIELD(Lop) & "] = @" & FIELD(Lop) & "  "
                If Lop = FIELD.GetUpperBound(0) Then
                    sSQL = sSQL & WHERE
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop
            cmd = New OleDbCommand(sSQL, PROJECT_CNN)

            cmd.CommandType = CommandType.Text
            Dim Dates As Date
            For Lop = 0 To FIELD.GetUpperBound(0)
                cmd.Parameters.Add("@" & FIELD(Lop), FIELD_TYPE(Lop))
                ' Date columns convert the text with Visual Basic's String-to-Date conversion,
                ' which follows the current culture. Text that cannot be read as a date raises
                ' here, outside the Try, and reaches the caller.
                If FIELD_DATE_SIZE(Lop) = 2 Then
                    Dates = VALUE(Lop)
                    cmd.Parameters("@" & FIELD(Lop)).Value = Dates
                ElseIf FIELD_DATE_SIZE(Lop) = 2 Then
                    Dates = VALUE(Lop)
                    cmd.Parameters("@" & FIELD(Lop)).Value = Dates
                Else
                    cmd.Parameters("@" & FIELD(Lop)).Value = VALUE(Lop)
                End If
            Next
            Try
                cmd.ExecuteNonQuery()
                OLE_DB_UPDATE_ = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Function
    ''' <summary>
    ''' Updates with explicit field names. Otherwise it matches the grid overload, including the
    ''' routing to OLE_DB_UPDATE_MS_SQL when AlvaVanUser is True.
    ''' </summary>
    Public Function OLE_DB_UPDATE_(ByVal TABLE_NAME As String, ByVal FIELD() As String, ByVal VALUE() As String, ByVal WHERE As String) As Boolean
        If AlvaVanUser Then
            OLE_DB_UPDATE_ = OLE_DB_UPDATE_MS_SQL(TABLE_NAME, FIELD, VALUE, WHERE)
        Else
            Dim FIELD_TYPE(FIELD.GetUpperBound(0)) As OleDb.OleDbType
            Dim FIELD_Lop_SIZE(FIELD.GetUpperBound(0)) As Integer
            Dim FIELD_DATE_SIZE(FIELD.GetUpperBound(0)) As Integer
            OLE_DB_UPDATE_ = False
            Dim sSQL As String
            Dim Lop, Lop2, Find_Flag As Integer
            sSQL = "SELECT  * FROM " & TABLE_NAME & " " & WHERE
            Dim cmd As OleDbCommand
            Dim New_DataTable As DataTable = New DataTable, OLD_DataTable As DataTable = New DataTable
            Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(sSQL, PROJECT_CNN)
            OLD_DataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            OLD_DataTable.Clear()
            dataAdapter.Fill(OLD_DataTable)
            For Lop = 0 To OLD_DataTable.Columns.Count - 1
                Find_Flag = 0
                For Lop2 = 0 To FIELD.GetUpperBound(0)
                    If UCase(OLD_DataTable.Columns(Lop).ColumnName) = UCase(FIELD(Lop2)) Then
                        Find_Flag = 1
                        Exit For
                    End If
                Next Lop2
                If Find_Flag = 0 Then
                Else
                    If OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("String") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.VarChar
                        FIELD_Lop_SIZE(Lop2) = VALUE(Lop2).Length
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Date") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Date
                        FIELD_Lop_SIZE(Lop2) = 8
                        FIELD_DATE_SIZE(Lop2) = 2
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Double") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Double
                        FIELD_Lop_SIZE(Lop2) = 8
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Single") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Single
                        FIELD_Lop_SIZE(Lop2) = 8
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Integer") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Int32") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Long") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Integer
                        FIELD_Lop_SIZE(Lop2) = 4
                        FIELD_DATE_SIZE(Lop2) = 1
                    ElseIf OLD_DataTable.Columns(Lop).DataType.Name.ToString.Contains("Boolean") Then
                        FIELD_TYPE(Lop2) = OleDb.OleDbType.Boolean
                        FIELD_Lop_SIZE(Lop2) = 1
                    End If
                End If
            Next
            sSQL = "UPDATE " & TABLE_NAME & "  SET "

            For Lop = 0 To FIELD.GetUpperBound(0)
                sSQL = sSQL & "[" & FIELD(Lop) & "] = @" & FIELD(Lop) & "  "
                If Lop = FIELD.GetUpperBound(0) Then
                    sSQL = sSQL & WHERE
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop
            cmd = New OleDbCommand(sSQL, PROJECT_CNN)

            cmd.CommandType = CommandType.Text
            Dim Dates As Date
            For Lop = 0 To FIELD.GetUpperBound(0)
                cmd.Parameters.Add("@" & FIELD(Lop), FIELD_TYPE(Lop))
                If FIELD_DATE_SIZE(Lop) = 2 Then
                    Dates = VALUE(Lop)
                    cmd.Parameters("@" & FIELD(Lop)).Value = Dates
                ElseIf FIELD_DATE_SIZE(Lop) = 2 Then
                    Dates = VALUE(Lop)
                    cmd.Parameters("@" & FIELD(Lop)).Value = Dates
                Else
                    cmd.Parameters("@" & FIELD(Lop)).Value = VALUE(Lop)
                End If
            Next
            Try
                cmd.ExecuteNonQuery()
                OLE_DB_UPDATE_ = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Function
    ''' <summary>
    ''' Inserts every grid row whose first cell holds a value, with one positional parameter per
    ''' grid column. When NEW_KEY names a column, the key is the largest stored value plus one, and
    ''' every inserted row gets that same key in that column. When NEW_KEY is empty, the function
    ''' returns the first column of grid row 0 instead. DBNull cells become empty text or 0, and
    ''' Boolean cells become 1 or 0.
    ''' </summary>
    Public Function OLE_DB_INSERT_MS_SQL(ByVal TABLE_NAME As String, ByVal DataGridView As DataGridView, ByVal NEW_KEY As String) As String
        Dim Lop, Lop2 As Integer
        Dim FIELD_SIZE As Integer
        Dim FIELD_VALUE As String
        Dim FIELD_TYPE As OleDb.OleDbType
        Dim Select_Key As String = NEW_KEY
        OLE_DB_INSERT_MS_SQL = ""
        If Select_Key <> "" Then
            Dim sSQL As String
            Dim sqlReader As OleDbDataReader
            ' ORDER BY ... DESC makes the first row the largest key. For example, stored keys 3, 7
            ' and 41 give 42, and an empty table gives 1.
            sSQL = "SELECT " & Select_Key & " FROM " & TABLE_NAME & " ORDER BY " & Select_Key & " DESC"
            Dim cmd As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
            sqlReader = cmd.ExecuteReader()
            If sqlReader.Read Then
                Select_Key = sqlReader(0) + 1
            Else
                Select_Key = 1
            End If
            sqlReader.Close()
            OLE_DB_INSERT_MS_SQL = Select_Key

        End If
        For Lop = 0 To DataGridView.RowCount - 1
            ' Rows whose first cell is DBNull or empty are skipped entirely, so the first column
            ' acts as the marker that a row is present.
            If TypeOf DataGridView.Item(0, Lop).Value Is DBNull Then Continue For
            If DataGridView.Item(0, Lop).Value = "" Then Continue For
            Dim sSQL As String = "INSERT INTO  " & TABLE_NAME & "  ( "
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                sSQL = sSQL & "[" & DataGridView.Columns(Lop2).Name & "] "
                If Lop2 = DataGridView.Columns.Count - 1 Then
                    sSQL = sSQL & ") VALUES ( "
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop2
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                sSQL = sSQL & "? "
                If Lop2 = DataGridView.Columns.Count - 1 Then
                    sSQL = sSQL & ") "
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop2
            Dim cmd As OleDbCommand = New Data.OleDb.OleDbCommand(sSQL, PROJECT_CNN)
            cmd.CommandType = CommandType.Text
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                ' The parameter type is chosen from the full name of the grid column's ValueType,
                ' such as System.String or System.Double. Boolean columns are bound as Integer.
                If DataGridView.Columns(Lop2).ValueType.ToString.Contains("String") Then
                    FIELD_TYPE = OleDb.OleDbType.VarChar
                    FIELD_SIZE = 255
                    FIELD_VALUE = ""
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Bit") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    FIELD_SIZE = 1
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Date") Then
                    FIELD_TYPE = OleDb.OleDbType.Date
                    FIELD_SIZE = 8
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Double") Then
                    FIELD_TYPE = OleDb.OleDbType.Double
                    FIELD_SIZE = 8
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Single") Then
                    FIELD_TYPE = OleDb.OleDbType.Single
                    FIELD_SIZE = 8
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Integer") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    FIELD_SIZE = 4
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Int32") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    FIELD_SIZE = 4
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Long") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    FIELD_SIZE = 4
                    FIELD_VALUE = 0
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Boolean") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    FIELD_SIZE = 1
                    FIELD_VALUE = 0
                End If
                cmd.Parameters.Add("@" & DataGridView.Columns(Lop2).Name, FIELD_TYPE)
                ' A DBNull cell is sent as empty text for text columns and as 0 for every other
                ' type.
                If TypeOf DataGridView.Item(Lop2, Lop).Value Is DBNull Then
                    If FIELD_TYPE = OleDb.OleDbType.VarChar Then
                        FIELD_VALUE = ""
                    Else
                        FIELD_VALUE = 0
                    End If
                Else
                    FIELD_VALUE = DataGridView.Item(Lop2, Lop).Value
                End If
                ' A Boolean cell is sent as 1 or 0, and DBNull as 0, matching the Integer binding
                ' chosen above.
                If DataGridView.Columns(Lop2).ValueType.ToString.Contains("Boolean") Then
                    If TypeOf DataGridView.Item(Lop2, Lop).Value Is DBNull Then
                        FIELD_VALUE = 0
                    Else
                        FIELD_VALUE = IIf(DataGridView.Item(Lop2, Lop).Value, 1, 0)
                    End If

                End If
                ' The key column is overwritten with Select_Key on every row. With no NEW_KEY,
                ' Select_Key takes row 0's first column, but only if row 0 was not skipped;
                ' otherwise the function returns an empty string.
                If NEW_KEY = DataGridView.Columns(Lop2).Name Then
                    FIELD_VALUE = Select_Key
                ElseIf NEW_KEY = "" And Lop2 = 0 And Lop = 0 Then
                    Select_Key = FIELD_VALUE
                End If
                cmd.Parameters("@" & DataGridView.Columns(Lop2).Name).Value = FIELD_VALUE

            Next Lop2
            ' Each row is a separate statement with no enclosing handler. An error stops the loop
            ' with the earlier rows already inserted and reaches the caller.
            cmd.ExecuteNonQuery()

        Next Lop


        Try
            OLE_DB_INSERT_MS_SQL = Select_Key
        Catch ex As Exception
            OLE_DB_INSERT_MS_SQL = ""
            MessageBox.Show(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' With AlvaVanUser True this inserts the grid's rows through OLE_DB_INSERT_MS_SQL and ignores
    ''' VALUE. Otherwise it inserts a single row built from VALUE, with one entry per grid column in
    ''' Columns order; the grid supplies only the names and types. Returns the key used, or an empty
    ''' string when the insert fails.
    ''' </summary>
    Public Function OLE_DB_INSERT(ByVal TABLE_NAME As String, ByVal VALUE() As String, ByVal DataGridView As DataGridView, ByVal NEW_KEY As String) As String
        If AlvaVanUser Then
            OLE_DB_INSERT = OLE_DB_INSERT_MS_SQL(TABLE_NAME, DataGridView, NEW_KEY)
        Else
            OLE_DB_INSERT = ""
            Dim Lop, Lop2 As Integer
            Dim FIELD_TYPE As OleDb.OleDbType
            Dim Select_Key As String = NEW_KEY

            Dim sSQL As String
            Dim sqlReader As OleDbDataReader
            ' Uses the same next-key rule as OLE_DB_INSERT_MS_SQL: the stored maximum of NEW_KEY
            ' plus one, or 1 for an empty table.
            If Select_Key <> "" Then
                sSQL = "SELECT " & Select_Key & " FROM " & TABLE_NAME & " ORDER BY " & Select_Key & " DESC"
                Dim cmd1 As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
                sqlReader = cmd1.ExecuteReader()
                If sqlReader.Read Then
                    Select_Key = sqlReader(0) + 1
                Else
                    Select_Key = 1
                End If
                sqlReader.Close()
                OLE_DB_INSERT = Select_Key

            End If
            sSQL = "INSERT INTO  " & TABLE_NAME & "  ( "
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                sSQL = sSQL & "[" & DataGridView.Columns(Lop2).Name & "] "
                If Lop2 = DataGridView.Columns.Count - 1 Then
                    sSQL = sSQL & ") VALUES ( "
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop2
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                sSQL = sSQL & "? "
                If Lop2 = DataGridView.Columns.Count - 1 Then
                    sSQL = sSQL & ") "
                Else
                    sSQL = sSQL & ", "
                End If
            Next Lop2
            Dim cmd As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
            cmd.CommandType = CommandType.Text
            For Lop2 = 0 To DataGridView.Columns.Count - 1
                If DataGridView.Columns(Lop2).ValueType.ToString.Contains("String") Then
                    FIELD_TYPE = OleDb.OleDbType.VarChar
                    Lop = 255
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Date") Then
                    FIELD_TYPE = OleDb.OleDbType.Date
                    Lop = 8
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Double") Then
                    FIELD_TYPE = OleDb.OleDbType.Double
                    Lop = 8
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Single") Then
                    FIELD_TYPE = OleDb.OleDbType.Single
                    Lop = 8
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Integer") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    Lop = 4
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Int32") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    Lop = 4
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Long") Then
                    FIELD_TYPE = OleDb.OleDbType.Integer
                    Lop = 4
                ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Boolean") Then
                    FIELD_TYPE = OleDb.OleDbType.Boolean
                    Lop = 1
                End If
                cmd.Parameters.Add("@" & DataGridView.Columns(Lop2).Name, FIELD_TYPE)
                ' The key is written into the caller's VALUE array. The caller sees this after
                ' return, because a ByVal array parameter still refers to the same array.
                If NEW_KEY = DataGridView.Columns(Lop2).Name Then
                    VALUE(Lop2) = Select_Key
                ElseIf NEW_KEY = "" And Lop2 = 0 Then
                    Select_Key = VALUE(Lop2)
                End If
                ' Numeric-looking text is sent through Val as a Double, so leading zeros are lost;
                ' a text column given 007 receives 7. Other text is bound unchanged.
                If IsNumeric(VALUE(Lop2)) Then
                    cmd.Parameters("@" & DataGridView.Columns(Lop2).Name).Value = Val(VALUE(Lop2))
                Else
                    cmd.Parameters("@" & DataGridView.Columns(Lop2).Name).Value = VALUE(Lop2)
                End If
            Next Lop2
            Try
                cmd.ExecuteNonQuery()
                OLE_DB_INSERT = Select_Key
            Catch ex As Exception
                OLE_DB_INSERT = ""
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Function
    ''' <summary>
    ''' Inserts a single row from VALUE, as the non-MS SQL path of OLE_DB_INSERT does, whatever
    ''' AlvaVanUser is. Parameters also carry a declared size, 255 for text.
    ''' </summary>
    Public Function DB_INSERT_GRID(ByVal TABLE_NAME As String, ByVal VALUE() As String, ByVal DataGridView As DataGridView, ByVal NEW_KEY As String) As String
        DB_INSERT_GRID = ""
        Dim Lop, Lop2 As Integer
        Dim FIELD_TYPE As OleDb.OleDbType
        Dim FIELD_SIZE As Integer
        Dim Select_Key As String = NEW_KEY

        Dim sSQL As String
        Dim sqlReader As OleDbDataReader
        If Select_Key <> "" Then
            sSQL = "SELECT " & Select_Key & " FROM " & TABLE_NAME & " ORDER BY " & Select_Key & " DESC"
            Dim cmd1 As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
            sqlReader = cmd1.ExecuteReader()
            If sqlReader.Read Then
                Select_Key = sqlReader(0) + 1
            Else
                Select_Key = 1
            End If
            sqlReader.Close()
            DB_INSERT_GRID = Select_Key
        End If
        sSQL = "INSERT INTO  " & TABLE_NAME & "  ( "
        For Lop2 = 0 To DataGridView.Columns.Count - 1
            sSQL = sSQL & "[" & DataGridView.Columns(Lop2).Name & "] "
            If Lop2 = DataGridView.Columns.Count - 1 Then
                sSQL = sSQL & ") VALUES ( "
            Else
                sSQL = sSQL & ", "
            End If
        Next Lop2
        For Lop2 = 0 To DataGridView.Columns.Count - 1
            sSQL = sSQL & "? "
            If Lop2 = DataGridView.Columns.Count - 1 Then
                sSQL = sSQL & ") "
            Else
                sSQL = sSQL & ", "
            End If
        Next Lop2
        Dim cmd As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
        cmd.CommandType = CommandType.Text
        For Lop2 = 0 To DataGridView.Columns.Count - 1
            If DataGridView.Columns(Lop2).ValueType.ToString.Contains("String") Then
                FIELD_TYPE = OleDb.OleDbType.VarChar
                FIELD_SIZE = 255
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Date") Then
                FIELD_TYPE = OleDb.OleDbType.Date
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Double") Then
                FIELD_TYPE = OleDb.OleDbType.Double
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Single") Then
                FIELD_TYPE = OleDb.OleDbType.Single
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Integer") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Int32") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Long") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop2).ValueType.ToString.Contains("Boolean") Then
                FIELD_TYPE = OleDb.OleDbType.Boolean
                FIELD_SIZE = 1
            End If
            cmd.Parameters.Add("@" & DataGridView.Columns(Lop2).Name, FIELD_TYPE, FIELD_SIZE)
            ' The key handling and the numeric conversion below work as in OLE_DB_INSERT, and
            ' VALUE is changed in the caller's array in the same way.
            If NEW_KEY = DataGridView.Columns(Lop2).Name Then
                VALUE(Lop2) = Select_Key
            ElseIf NEW_KEY = "" And Lop2 = 0 Then
                Select_Key = VALUE(Lop2)
            End If
            If IsNumeric(VALUE(Lop2)) Then
                cmd.Parameters("@" & DataGridView.Columns(Lop2).Name).Value = Val(VALUE(Lop2))
            Else
                cmd.Parameters("@" & DataGridView.Columns(Lop2).Name).Value = VALUE(Lop2)
            End If
        Next Lop2
        Try
            cmd.ExecuteNonQuery()
            DB_INSERT_GRID = Select_Key
        Catch ex As Exception
            DB_INSERT_GRID = ""
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Updates the rows selected by WHERE with one value per grid column, then copies VALUE into
    ''' the grid's current row. WHERE is appended as raw text after the SET list, so it must include
    ''' the WHERE keyword. Returns True when the UPDATE runs without error.
    ''' </summary>
    Public Function DB_UPDATE_GRID(ByVal TABLE_NAME As String, ByVal VALUE() As String, ByVal DataGridView As DataGridView, ByVal NEW_KEY As String, ByVal WHERE As String) As Boolean
        Dim FIELD_TYPE As OleDb.OleDbType
        Dim FIELD_SIZE As Integer
        Dim Lop As Integer
        DB_UPDATE_GRID = False
        ' For columns A and B this builds UPDATE T  SET [A] = ?  , [B] = ?  followed by WHERE.
        ' Parameters are added below in the same column order, which is the order OleDb uses to
        ' bind them.
        Dim sSQL As String = "UPDATE " & TABLE_NAME & "  SET "
        For Lop = 0 To DataGridView.Columns.Count - 1
            sSQL = sSQL & "[" & DataGridView.Columns(Lop).Name & "] = ?  "
            If Lop = DataGridView.Columns.Count - 1 Then
                sSQL = sSQL & WHERE
            Else
                sSQL = sSQL & ", "
            End If
        Next Lop
        Dim cmd As OleDbCommand = New OleDbCommand(sSQL, PROJECT_CNN)
        cmd.CommandType = CommandType.Text
        For Lop = 0 To DataGridView.Columns.Count - 1
            If DataGridView.Columns(Lop).ValueType.ToString.Contains("String") Then
                FIELD_TYPE = OleDb.OleDbType.VarChar
                FIELD_SIZE = 255
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Date") Then
                FIELD_TYPE = OleDb.OleDbType.Date
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Double") Then
                FIELD_TYPE = OleDb.OleDbType.Double
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Single") Then
                FIELD_TYPE = OleDb.OleDbType.Single
                FIELD_SIZE = 8
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Integer") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Int32") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Long") Then
                FIELD_TYPE = OleDb.OleDbType.Integer
                FIELD_SIZE = 4
            ElseIf DataGridView.Columns(Lop).ValueType.ToString.Contains("Boolean") Then
                FIELD_TYPE = OleDb.OleDbType.Boolean
                FIELD_SIZE = 1
            End If
            cmd.Parameters.Add("@" & DataGridView.Columns(Lop).Name, FIELD_TYPE, FIELD_SIZE)
            ' Numeric-looking text goes through Val as a Double, so for example 007 is bound as 7.
            If IsNumeric(VALUE(Lop)) Then
                cmd.Parameters("@" & DataGridView.Columns(Lop).Name).Value = Val(VALUE(Lop))
            Else
                cmd.Parameters("@" & DataGridView.Columns(Lop).Name).Value = VALUE(Lop)
            End If
        Next Lop
        ' The grid is changed before the statement runs. If the UPDATE fails, the current row
        ' already shows the new values while the table keeps the old ones.
        For Lop = 0 To DataGridView.Columns.Count - 1
            DataGridView.Item(Lop, DataGridView.CurrentRow.Index).Value = VALUE(Lop)
        Next
        Try
            cmd.ExecuteNonQuery()
            DB_UPDATE_GRID = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Replaces the SEARCH_TEMP rows tagged Non_Name = DB_NAME with numbers pasted from the
    ''' clipboard: three per line into 풍량, 정압 and 축동력, or two when 소음 is True. A line with more
    ''' fields is cut to the needed count, starting at its first numeric field. Any error shows its
    ''' number and description, and the rows inserted before it remain.
    ''' </summary>
    Public Sub PASTE_GRID_DATA(ByVal DB_NAME As String, Optional ByVal 소음 As Boolean = False)
        Dim Lop, Lop2 As Integer
        On Error GoTo L0
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand
        Dim 추출 As String = Clipboard.GetText()
        If Len(추출) < 1 Then Exit Sub
        Dim tmp_str As String = ""
        ' Tabs become commas, so tab-separated spreadsheet text and comma-separated text split the
        ' same way. A comma inside a cell therefore also splits that cell.
        For Lop = 1 To 추출.Length
            If Mid(추출, Lop, 1) = vbTab Then
                tmp_str += ","
            Else
                tmp_str += Mid(추출, Lop, 1)
            End If
        Next
        추출 = tmp_str
        If 추출 <> "" Then
            '--- 첫번쨰는 자료를 지운다. 
            strSQL = "DELETE FROM SEARCH_TEMP WHERE Non_Name = '" & Replace(DB_NAME, "'", "''") & "' "
            SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
            SQLCommand.ExecuteNonQuery()
            ' Splitting on LF alone leaves a CR at the end of each line of CR LF text.
            ' Double.Parse accepts that CR as trailing white space.
            Dim 추출Arr() As String = 추출.Split(Chr(10))
            Dim 추출Arr2() As String
            Dim Column_Start As Integer = 0
            For Lop = 0 To 추출Arr.Length - 1
                추출Arr2 = 추출Arr(Lop).Split(",")
                ' GetUpperBound is the field count minus one, so this branch takes lines with at
                ' least four fields, or three with 소음. Example without 소음: the line
                ' A,B,1.2,3.4,5.6,7 has its first numeric field at index 2 and becomes
                ' 1.2,3.4,5.6.
                If 추출Arr2.GetUpperBound(0) >= 3 - IIf(소음, 1, 0) Then
                    추출Arr(Lop) = ""
                    ' If no field on the line is numeric, Column_Start keeps its value from the
                    ' previous line, starting from 0.
                    For Lop2 = 0 To 추출Arr2.GetUpperBound(0)
                        If IsNumeric(추출Arr2(Lop2)) Then
                            Column_Start = Lop2
                            Exit For
                        End If
                    Next

                    ' Taking fields past the end of the line raises an error, which the handler
                    ' reports. For example, A,B,C,1.2 without 소음 starts at index 3 and has no
                    ' index 4 or 5.
                    For Lop2 = 0 To 2 - IIf(소음, 1, 0)
                        추출Arr(Lop) += 추출Arr2(Column_Start + Lop2)
                        If Lop2 = 2 - IIf(소음, 1, 0) Then Exit For
                        추출Arr(Lop) += ","
                    Next
                ElseIf 추출Arr2.GetUpperBound(0) <> 2 - IIf(소음, 1, 0) Then

                    ' Any other shorter line ends the paste, which includes the empty piece after
                    ' a final line break. A line of exactly three fields (two with 소음) is used as
                    ' it is.
                    Exit For
                End If
                If 소음 Then
                    strSQL = "INSERT INTO SEARCH_TEMP ( Non_Name,  풍량, 정압 ) VALUES ( ?, ?, ? )"
                Else
                    strSQL = "INSERT INTO SEARCH_TEMP ( Non_Name,  풍량, 정압, 축동력) VALUES ( ?, ?, ?, ? )"

                End If
                SQLCommand = New OleDbCommand(strSQL, PROJECT_CNN)
                ' Parameters are positional: Non_Name comes first, then the values in line order,
                ' matching the column list above.
                SQLCommand.Parameters.Add("?", OleDbType.VarChar).Value = DB_NAME
                Dim 값Arr() As String = 추출Arr(Lop).Split(",")
                For Lop2 = 0 To 값Arr.GetUpperBound(0)
                    ' The invariant culture requires a dot as the decimal separator. A blank or
                    ' non-numeric field raises FormatException and ends the paste through the
                    ' handler.
                    SQLCommand.Parameters.Add("?", OleDbType.Double).Value = Double.Parse(Trim(값Arr(Lop2)), System.Globalization.CultureInfo.InvariantCulture)
                Next
                SQLCommand.ExecuteNonQuery()
            Next
        End If
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Appends clipboard lines as new rows of the DataTable bound to DATA_GRID, then writes each
    ''' tab-separated field into the matching cell. Fields beyond the grid's columns are ignored.
    ''' The DataSource must be a DataTable; otherwise the assignment raises and the handler shows
    ''' the error.
    ''' </summary>
    Public Sub PASTE_GRID_DATA(ByVal DATA_GRID As DataGridView)
        On Error GoTo L0
        Dim strSQL As String
        Dim SQLCommand As OleDbCommand
        Dim 추출 As String = Clipboard.GetText()
        Dim 추출Arr() As String
        Dim 추출Arr2() As String
        Dim Lop, Lop2, Row_Max, Column_Max As Integer
        Dim dRow As DataRow
        Dim 추출Data As DataTable

        If 추출.Length < 1 Then Exit Sub

        추출Arr = 추출.Split(Chr(13))
        ' The text must contain at least one CR, so a single line copied without a line break is
        ' ignored.
        If 추출Arr.GetUpperBound(0) > 0 Then
            추출Data = New DataTable
            추출Data = DATA_GRID.DataSource
            Row_Max = 0
            Row_Max = 추출Data.Rows.Count
            Column_Max = 0
            For Lop = 0 To 추출Arr.GetUpperBound(0)
                추출Arr2 = 추출Arr(Lop).Split(Chr(9))
                ' Column_Max records the highest field index seen so far. The first line with
                ' fewer fields than an earlier one stops both loops, which also drops the trailing
                ' piece after a final CR when the lines have several fields.
                If Column_Max > 추출Arr2.GetUpperBound(0) Then Exit For
                Column_Max = 추출Arr2.GetUpperBound(0)
                ' A line whose first field is blank adds no row.
                If Trim(추출Arr2(0)) = "" Then
                Else
                    dRow = 추출Data.NewRow
                    ' Each line adds a row after the existing ones, from Row_Max.
                    추출Data.Rows.Add(dRow)
                    DATA_GRID.Update()
                End If
            Next

            For Lop = 0 To 추출Arr.GetUpperBound(0)
                추출Arr2 = 추출Arr(Lop).Split(Chr(9))
                If Column_Max > 추출Arr2.GetUpperBound(0) Then Exit For
                Application.DoEvents()
                ' Row_Max is the row count before the paste, so line k is written into row Row_Max
                ' + k, with columns limited by Math.Min to those the grid has.
                For Lop2 = 0 To Math.Min(추출Arr2.GetUpperBound(0), DATA_GRID.ColumnCount - 1)
                    DATA_GRID.Item(Lop2, Row_Max + Lop).Value = 추출Arr2(Lop2)
                Next Lop2
                Application.DoEvents()
            Next
            Application.DoEvents()
        End If

L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    ''' <summary>
    ''' Sorts the grid rows in ascending order of column 0, carrying column 1 and, when present,
    ''' column 2 along with each row. It copies the rows into a buffer, exchange-sorts the buffer
    ''' and writes each position back. The final grid row is not copied in, and its position is
    ''' written back only when its column 1 is numeric. Columns 0 to 2 are then set to a width of
    ''' 72.
    ''' </summary>
    Public Sub Grid_Sort_NO(ByVal Data_Grid As DataGridView)
        Dim Lop, Lop2 As Integer
        On Error GoTo L0
        ' The buffer holds entries 0 to 100, so a grid with much more than a hundred rows raises
        ' an index error, which the handler reports.
        Dim 베지어결과LIst(100) As 베지어스플라인정보
        Dim 임시정보 As 베지어스플라인정보

        For Lop = 0 To Data_Grid.RowCount - 2
            베지어결과LIst(Lop).풍량 = Data_Grid.Item(0, Lop).Value
            베지어결과LIst(Lop).정압 = Data_Grid.Item(1, Lop).Value
            If Data_Grid.ColumnCount > 2 Then
                베지어결과LIst(Lop).축동력 = Data_Grid.Item(2, Lop).Value
            End If
        Next
        For Lop = 0 To Data_Grid.RowCount - 2


            For Lop2 = Lop + 1 To Data_Grid.RowCount - 1

                ' The search for a smaller value stops at the first later row whose value column
                ' is not numeric (column 2 when there are more than two columns, otherwise column
                ' 1). Rows after such a row take no part in the sort.
                If IsNumeric(Data_Grid.Item(IIf(Data_Grid.ColumnCount > 2, 2, 1), Lop2).Value) = False Then Exit For
                ' Each pass leaves the smallest scanned value at position Lop. Example with column
                ' 0 values 30, 10, 20: the first pass swaps to 10, 30, 20 and the second to 10,
                ' 20, 30.
                If 베지어결과LIst(Lop).풍량 > 베지어결과LIst(Lop2).풍량 Then
                    임시정보 = 베지어결과LIst(Lop)
                    베지어결과LIst(Lop) = 베지어결과LIst(Lop2)
                    베지어결과LIst(Lop2) = 임시정보
                End If
            Next Lop2
            ' Position Lop is final once its pass ends, so it is written back to the grid at once.
            Data_Grid.Item(0, Lop).Value = 베지어결과LIst(Lop).풍량
            Data_Grid.Item(1, Lop).Value = 베지어결과LIst(Lop).정압
            If Data_Grid.ColumnCount > 2 Then
                Data_Grid.Item(2, Lop).Value = 베지어결과LIst(Lop).축동력
            End If
        Next

        ' After the loop Lop equals RowCount - 1, so this writes the last buffer entry into the
        ' final row, but only when that row's column 1 is numeric.
        If IsNumeric(Data_Grid.Item(1, Lop).Value) Then
            Data_Grid.Item(0, Lop).Value = 베지어결과LIst(Lop).풍량
            Data_Grid.Item(1, Lop).Value = 베지어결과LIst(Lop).정압
            If Data_Grid.ColumnCount > 2 Then
                Data_Grid.Item(2, Lop).Value = 베지어결과LIst(Lop).축동력
            End If
        End If
        Data_Grid.Columns(0).Width = 72
        Data_Grid.Columns(1).Width = 72
        If Data_Grid.ColumnCount > 2 Then
            Data_Grid.Columns(2).Width = 72
        End If
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Module
End Namespace
