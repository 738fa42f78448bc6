' Builds drawing records for generated fan drawings and stores them in the 자동생성도면 and 제작도면 tables
' through PROJECT_CNN. GET_DWG_FILENAME fills a _자동생성도면 record: it gets a drawing number from
' GET_자동생성도면_도면번호, looks up ERP codes, and builds the 표준도면 code from those codes. The DWG_* subs
' then write that record, deleting or replacing the matching 제작도면 row as they go. STD_DWG_DEMAND
' keeps a per-drawing request counter on CNN_IDC_USER, and 도면등록확인 looks up the drawing already
' registered for the open project. Each public routine traps errors with On Error GoTo, shows the
' error number and description in a message box and returns, so callers never receive an
' exception.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.OleDb

Namespace ObnoNia
Module Module_DWG

    ''' <summary>
    ''' Returns the next drawing number. Before either branch it sets 저장폴더 on the module-level
    ''' 자동생성도면 record to the current yyMM, so even the timestamp path changes that record.
    ''' </summary>
    Public Function GET_자동생성도면_도면번호(ByVal GUBUN As Integer) As String

        On Error GoTo L0
        With 자동생성도면

            Dim SQL, 도면번호 As String

            .저장폴더 = Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00")

            ' GUBUN = 1 returns a 12-digit yyMMddHHmmss timestamp without touching the database;
            ' any other value takes the sequence path below.
            If GUBUN = 1 Then
                도면번호 = Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00") & Format(Date.Now.Day, "00")
                도면번호 = 도면번호 & Format(Date.Now.Hour, "00") & Format(Date.Now.Minute, "00") & Format(Date.Now.Second, "00")

                Return 도면번호
            End If


            도면번호 = Date.Now.ToString(Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00"))
            ' The prefix above is built by Date.Now.ToString with a format made only of digits,
            ' which DateTime formatting copies literally, so it is the current yyMM. Every number
            ' that sorts after this prefix as text qualifies, DESC puts the largest first, and
            ' only that first row is read.
            SQL = "SELECT 도면번호 FROM [제작도면] WHERE [도면번호] > ?" & " Order by [도면번호] DESC"

            Dim CMD As New OleDb.OleDbCommand(SQL, PROJECT_CNN)
            CMD.Parameters.AddWithValue("@도면번호", 도면번호)
            Dim Adapter As System.Data.OleDb.OleDbDataReader

            Adapter = CMD.ExecuteReader

            ' Only the last four digits of the top number count. For example, a top number
            ' PPPP0012 gives Val + 1 = PPPP0013, Mod 10000 leaves 13, and Format pads it to 0013
            ' after the current prefix. A top number ending in 9999 wraps to 0000, and an empty
            ' result set starts the month at 0001.
            If Adapter.Read = True Then
                도면번호 = ((Val(Adapter.Item(0)) + 1) Mod 10000)
                도면번호 = Date.Now.ToString(Format(Date.Now.Year Mod 100, "00") & Format(Date.Now.Month, "00")) & Format(Val(도면번호), "0000")
            Else
                도면번호 = 도면번호 & "0001"
            End If

            Adapter.Close()
            Return 도면번호
        End With

        Exit Function
' Error path: the message box appears and the function returns Nothing, because no Return
' statement ran.
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Writes a filled record in three steps. It inserts the 자동생성도면 row, deletes any 제작도면 row with
    ''' the same 도면번호, and inserts a fresh 제작도면 row with REVISION "0" and 자동도면 = 1. Because of the
    ''' delete, a repeated call replaces the 제작도면 row instead of adding a second one. No transaction
    ''' is opened here, so an error part way leaves the earlier statements applied.
    ''' </summary>
    Public Sub DWG_DB_AUTODWG(ByRef 자동생성도면 As _자동생성도면)
        '************************************************************************************************
        ' 제작도면번호의 DB를 구성합니다.
        '************************************************************************************************
        On Error GoTo L0

        Dim SQL As String

        Dim CMD As System.Data.OleDb.OleDbCommand

        ' OleDb binds ? placeholders by position, not by the @ names, so the AddWithValue calls
        ' below must keep the same order as this 20-column list.
        SQL = "INSERT INTO [자동생성도면] ( [도면번호], [PrjNo], [송풍기], [구동방식], [제작방식], [크기], [재질], [전동기용량], [극수], [POLE], [프레임], [출구방향], [전동기위치], [베어링종류], [방진재종류], [표준도면], [표준도면폴더], [저장폴더], [표준도면명], [작성자] ) VALUES ( "
        SQL = SQL & " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? ) "
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        ' If(x, "") stores a Nothing string as an empty string; PrjNo is passed unchanged.
        CMD.Parameters.AddWithValue("@도면번호", If(자동생성도면.도면번호, ""))
        CMD.Parameters.AddWithValue("@PrjNo", 자동생성도면.PrjNo)
        CMD.Parameters.AddWithValue("@송풍기", If(자동생성도면.송풍기, ""))
        CMD.Parameters.AddWithValue("@구동방식", If(자동생성도면.구동방식, ""))
        CMD.Parameters.AddWithValue("@제작방식", If(자동생성도면.제작방식, ""))
        CMD.Parameters.AddWithValue("@크기", If(자동생성도면.크기, ""))
        CMD.Parameters.AddWithValue("@재질", If(자동생성도면.재질, ""))
        CMD.Parameters.AddWithValue("@전동기용량", If(자동생성도면.전동기용량, ""))
        CMD.Parameters.AddWithValue("@극수", If(자동생성도면.극수, ""))
        CMD.Parameters.AddWithValue("@POLE", If(자동생성도면.POLE, ""))
        CMD.Parameters.AddWithValue("@프레임", If(자동생성도면.프레임, ""))
        CMD.Parameters.AddWithValue("@출구방향", If(자동생성도면.출구방향, ""))
        CMD.Parameters.AddWithValue("@전동기위치", If(자동생성도면.전동기위치, ""))
        CMD.Parameters.AddWithValue("@베어링종류", If(자동생성도면.베어링종류, ""))
        CMD.Parameters.AddWithValue("@방진재종류", If(자동생성도면.방진재종류, ""))
        CMD.Parameters.AddWithValue("@표준도면", If(자동생성도면.표준도면, ""))
        CMD.Parameters.AddWithValue("@표준도면폴더", If(자동생성도면.표준도면폴더, ""))
        CMD.Parameters.AddWithValue("@저장폴더", If(자동생성도면.저장폴더, ""))
        CMD.Parameters.AddWithValue("@표준도면명", If(자동생성도면.표준도면명, ""))
        ' 작성자 records the local machine's host name.
        CMD.Parameters.AddWithValue("@작성자", System.Net.Dns.GetHostName())
        CMD.ExecuteNonQuery()


        ' Removes any 제작도면 row already under this number, so the insert below does not create a
        ' second row for it.
        SQL = "DELETE  FROM [제작도면] WHERE [도면번호] = ?"
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", If(자동생성도면.도면번호, ""))
        CMD.ExecuteNonQuery()

        자동생성도면.REVISION = "0"

        Dim TableName As String
        Dim temp온도 As String

        ' temp온도 is 온도 with the ℃ sign removed, so "40℃" becomes "40". If 온도 is Nothing, Replace
        ' raises and control jumps to L0 after the first insert and the delete have already run.
        temp온도 = 자동생성도면.온도
        temp온도 = temp온도.Replace("℃", "")

        TableName = "제작도면"

        SQL = "INSERT INTO [" & TableName & "] ("

        ' The command starts with empty text. Each INSERT_PARAM call appends one column name, one
        ' placeholder and one positional parameter, and the text is assigned only after the last
        ' column.
        CMD = New OleDb.OleDbCommand("", PROJECT_CNN)
        Dim Field As String = "" : Call INSERT_PARAM(SQL, Field, CMD, "도면번호", 자동생성도면.도면번호, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PRJNO", 자동생성도면.PrjNo, False)
        Call INSERT_PARAM(SQL, Field, CMD, "거래처", 자동생성도면.거래처, False)
        Call INSERT_PARAM(SQL, Field, CMD, "모델", 자동생성도면.표준도면, False)
        Call INSERT_PARAM(SQL, Field, CMD, "규격", 자동생성도면.호수, False)
        Call INSERT_PARAM(SQL, Field, CMD, "풍량", 자동생성도면.풍량, False)
        Call INSERT_PARAM(SQL, Field, CMD, "정압", 자동생성도면.정압, False)
        Call INSERT_PARAM(SQL, Field, CMD, "온도", temp온도, False)
        Call INSERT_PARAM(SQL, Field, CMD, "HP", 자동생성도면.HP, False)
        Call INSERT_PARAM(SQL, Field, CMD, "p", 자동생성도면.p, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Hz", 자동생성도면.Hz, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Volt", 자동생성도면.Volt, False)
        Call INSERT_PARAM(SQL, Field, CMD, "RPM", 자동생성도면.RPM, False)
        Call INSERT_PARAM(SQL, Field, CMD, "F_BEARING", 자동생성도면.F_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "M_BEARING", 자동생성도면.M_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "EQUIP_NO", 자동생성도면.EQUIP_NO, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PROJECT", 자동생성도면.PROJECT, False)
        Call INSERT_PARAM(SQL, Field, CMD, "DRIVER", 자동생성도면.DRIVER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "댐퍼", 자동생성도면.DAMPER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "조인트", 자동생성도면.JOINT_POSITION, False)
        Call INSERT_PARAM(SQL, Field, CMD, "소음기", 자동생성도면.SILENCER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방진종류", 자동생성도면.ISOL_TYPE, False)
        Call INSERT_PARAM(SQL, Field, CMD, "IP등급", 자동생성도면.보호방식, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고1", 자동생성도면.비고, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고2", 자동생성도면.참고, False)
        ' 비고3 packs three codes into one text. For example, drive X, manufacture Y and material Z
        ' give " '구동X-제작Y-재질Z"; the leading space and apostrophe are stored as part of the bound
        ' value.
        Call INSERT_PARAM(SQL, Field, CMD, "비고3", " '구동" & 자동생성도면.구동방식 & "-제작" & 자동생성도면.제작방식 & "-재질" & 자동생성도면.재질, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방향", 자동생성도면.출구방향, False)
        ' 작성일 is today's date as six digits, yyMMdd.
        Call INSERT_PARAM(SQL, Field, CMD, "작성일", Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00"), False)
        Call INSERT_PARAM(SQL, Field, CMD, "작성자", System.Net.Dns.GetHostName(), False)
        Call INSERT_PARAM(SQL, Field, CMD, "REVISION", 자동생성도면.REVISION, False)
        ' Exactly one call passes Last = True, and it must be the final call. It closes the column
        ' list with ") VALUES (" and the placeholder list with ")".
        Call INSERT_PARAM(SQL, Field, CMD, "자동도면", 1, True)

        ' Joins the two halves into INSERT INTO [제작도면] ([도면번호], ..., [자동도면]) VALUES (?, ..., ?).
        CMD.CommandText = SQL & Field
        CMD.ExecuteNonQuery()

        Exit Sub
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Follows the same three-step write as DWG_DB_AUTODWG, with three differences. It does nothing
    ''' while AUTODWG_USER is True, it uses fixed author text instead of the host name, and it also
    ''' stores MOTOR_DIR, 주문서번호 and 주문일련번호 in 제작도면.
    ''' </summary>
    Public Sub DWG_INSERT_DB_AUTO_DWG(ByRef 자동생성도면 As _자동생성도면)
        '************************************************************************************************
        ' 제작도면번호의 DB를 구성합니다.
        '************************************************************************************************
        On Error GoTo L0

        ' Returns before any statement runs, so neither table is touched for this setting.
        If AUTODWG_USER Then Exit Sub

        Dim SQL As String

        Dim CMD As System.Data.OleDb.OleDbCommand

        SQL = "INSERT INTO [자동생성도면] ( [도면번호], [PrjNo], [송풍기], [구동방식], [제작방식], [크기], [재질], [전동기용량], [극수], [POLE], [프레임], [출구방향], [전동기위치], [베어링종류], [방진재종류], [표준도면], [표준도면폴더], [저장폴더], [표준도면명], [작성자] ) VALUES ( "
        ' Only 19 placeholders appear here, because the 20th value, 작성자, is a literal in the SQL
        ' text; exactly 19 AddWithValue calls must follow.
        SQL = SQL & " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "
        SQL = SQL & " '" & "자동생성(WORKSTATION)자동생성' ) "
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", If(자동생성도면.도면번호, ""))
        CMD.Parameters.AddWithValue("@PrjNo", 자동생성도면.PrjNo)
        CMD.Parameters.AddWithValue("@송풍기", If(자동생성도면.송풍기, ""))
        CMD.Parameters.AddWithValue("@구동방식", If(자동생성도면.구동방식, ""))
        CMD.Parameters.AddWithValue("@제작방식", If(자동생성도면.제작방식, ""))
        CMD.Parameters.AddWithValue("@크기", If(자동생성도면.크기, ""))
        CMD.Parameters.AddWithValue("@재질", If(자동생성도면.재질, ""))
        CMD.Parameters.AddWithValue("@전동기용량", If(자동생성도면.전동기용량, ""))
        CMD.Parameters.AddWithValue("@극수", If(자동생성도면.극수, ""))
        CMD.Parameters.AddWithValue("@POLE", If(자동생성도면.POLE, ""))
        CMD.Parameters.AddWithValue("@프레임", If(자동생성도면.프레임, ""))
        CMD.Parameters.AddWithValue("@출구방향", If(자동생성도면.출구방향, ""))
        CMD.Parameters.AddWithValue("@전동기위치", If(자동생성도면.전동기위치, ""))
        CMD.Parameters.AddWithValue("@베어링종류", If(자동생성도면.베어링종류, ""))
        CMD.Parameters.AddWithValue("@방진재종류", If(자동생성도면.방진재종류, ""))
        CMD.Parameters.AddWithValue("@표준도면", If(자동생성도면.표준도면, ""))
        CMD.Parameters.AddWithValue("@표준도면폴더", If(자동생성도면.표준도면폴더, ""))
        CMD.Parameters.AddWithValue("@저장폴더", If(자동생성도면.저장폴더, ""))
        CMD.Parameters.AddWithValue("@표준도면명", If(자동생성도면.표준도면명, ""))
        CMD.ExecuteNonQuery()


        SQL = "DELETE  FROM [제작도면] WHERE [도면번호] = ?"
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        CMD.Parameters.AddWithValue("@도면번호", If(자동생성도면.도면번호, ""))
        CMD.ExecuteNonQuery()

        자동생성도면.REVISION = "0"

        Dim TableName As String
        Dim temp온도 As String

        temp온도 = 자동생성도면.온도
        temp온도 = temp온도.Replace("℃", "")

        TableName = "제작도면"

        SQL = "INSERT INTO [" & TableName & "] ("

        CMD = New OleDb.OleDbCommand("", PROJECT_CNN)
        Dim Field As String = "" : Call INSERT_PARAM(SQL, Field, CMD, "도면번호", 자동생성도면.도면번호, False)
        ' The column order differs from DWG_DB_AUTODWG. Order does not matter here, because
        ' INSERT_PARAM keeps each column name and its parameter in step.
        Call INSERT_PARAM(SQL, Field, CMD, "IP등급", 자동생성도면.보호방식, False)
        Call INSERT_PARAM(SQL, Field, CMD, "MOTOR_DIR", 자동생성도면.MOTOR_DIR, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방진종류", 자동생성도면.ISOL_TYPE, False)
        Call INSERT_PARAM(SQL, Field, CMD, "주문서번호", 자동생성도면.주문서번호, False)
        Call INSERT_PARAM(SQL, Field, CMD, "주문일련번호", 자동생성도면.주문서일련번호, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PRJNO", 자동생성도면.PrjNo, False)
        Call INSERT_PARAM(SQL, Field, CMD, "거래처", 자동생성도면.거래처, False)
        Call INSERT_PARAM(SQL, Field, CMD, "모델", 자동생성도면.표준도면, False)
        Call INSERT_PARAM(SQL, Field, CMD, "규격", 자동생성도면.호수, False)
        Call INSERT_PARAM(SQL, Field, CMD, "풍량", 자동생성도면.풍량, False)
        Call INSERT_PARAM(SQL, Field, CMD, "정압", 자동생성도면.정압, False)
        Call INSERT_PARAM(SQL, Field, CMD, "온도", temp온도, False)
        Call INSERT_PARAM(SQL, Field, CMD, "HP", 자동생성도면.HP, False)
        Call INSERT_PARAM(SQL, Field, CMD, "p", 자동생성도면.p, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Hz", 자동생성도면.Hz, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Volt", 자동생성도면.Volt, False)
        Call INSERT_PARAM(SQL, Field, CMD, "RPM", 자동생성도면.RPM, False)
        Call INSERT_PARAM(SQL, Field, CMD, "F_BEARING", 자동생성도면.F_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "M_BEARING", 자동생성도면.M_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "EQUIP_NO", 자동생성도면.EQUIP_NO, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PROJECT", 자동생성도면.PROJECT, False)
        Call INSERT_PARAM(SQL, Field, CMD, "DRIVER", 자동생성도면.DRIVER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "댐퍼", 자동생성도면.DAMPER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "조인트", 자동생성도면.JOINT_POSITION, False)
        Call INSERT_PARAM(SQL, Field, CMD, "소음기", 자동생성도면.SILENCER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고1", 자동생성도면.비고, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고2", 자동생성도면.참고, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고3", " '구동" & 자동생성도면.구동방식 & "-제작" & 자동생성도면.제작방식 & "-재질" & 자동생성도면.재질, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방향", 자동생성도면.출구방향, False)
        Call INSERT_PARAM(SQL, Field, CMD, "작성일", Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00"), False)
        ' 작성자 is the fixed text WORKSTATION here, not the host name.
        Call INSERT_PARAM(SQL, Field, CMD, "작성자", "WORKSTATION", False)
        Call INSERT_PARAM(SQL, Field, CMD, "REVISION", 자동생성도면.REVISION, False)
        Call INSERT_PARAM(SQL, Field, CMD, "자동도면", 1, True)

        CMD.CommandText = SQL & Field
        CMD.ExecuteNonQuery()

        Exit Sub
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes the 자동생성도면 row through INSERT_PARAM with 작성자 "자동생성". It then settles the 제작도면 number
    ''' and REVISION from the incoming REVISION and PrjNo, and finally inserts the 제작도면 row. Unlike
    ''' the other two writers, it deletes an existing 제작도면 row only when REVISION is "-2".
    ''' </summary>
    Public Sub DWG_INSERT_DB(ByRef 자동생성도면 As _자동생성도면)
        '************************************************************************************************
        ' 제작도면번호의 DB를 구성합니다.
        '************************************************************************************************
        On Error GoTo L0

        Dim SQL As String
        Dim CMD As System.Data.OleDb.OleDbCommand

        Dim TableName As String

        TableName = "자동생성도면"


        SQL = "INSERT INTO [" & TableName & "] ("

        CMD = New OleDb.OleDbCommand("", PROJECT_CNN)
        Dim Field As String = ""
        Call INSERT_PARAM(SQL, Field, CMD, "도면번호", 자동생성도면.도면번호, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PrjNo", 자동생성도면.PrjNo, False)
        Call INSERT_PARAM(SQL, Field, CMD, "송풍기", 자동생성도면.송풍기, False)
        Call INSERT_PARAM(SQL, Field, CMD, "구동방식", 자동생성도면.구동방식, False)
        Call INSERT_PARAM(SQL, Field, CMD, "제작방식", 자동생성도면.제작방식, False)
        Call INSERT_PARAM(SQL, Field, CMD, "크기", 자동생성도면.크기, False)
        Call INSERT_PARAM(SQL, Field, CMD, "재질", 자동생성도면.재질, False)
        Call INSERT_PARAM(SQL, Field, CMD, "전동기용량", 자동생성도면.전동기용량, False)
        Call INSERT_PARAM(SQL, Field, CMD, "극수", 자동생성도면.극수, False)
        Call INSERT_PARAM(SQL, Field, CMD, "POLE", 자동생성도면.POLE, False)
        Call INSERT_PARAM(SQL, Field, CMD, "프레임", 자동생성도면.프레임, False)
        Call INSERT_PARAM(SQL, Field, CMD, "출구방향", 자동생성도면.출구방향, False)
        Call INSERT_PARAM(SQL, Field, CMD, "전동기위치", 자동생성도면.전동기위치, False)
        Call INSERT_PARAM(SQL, Field, CMD, "베어링종류", 자동생성도면.베어링종류, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방진재종류", 자동생성도면.방진재종류, False)
        Call INSERT_PARAM(SQL, Field, CMD, "표준도면", 자동생성도면.표준도면, False)
        Call INSERT_PARAM(SQL, Field, CMD, "표준도면폴더", 자동생성도면.표준도면폴더, False)
        Call INSERT_PARAM(SQL, Field, CMD, "저장폴더", 자동생성도면.저장폴더, False)
        Call INSERT_PARAM(SQL, Field, CMD, "표준도면명", 자동생성도면.표준도면명, False)
        Call INSERT_PARAM(SQL, Field, CMD, "작성자", "자동생성", True)

        CMD.CommandText = SQL & Field
        CMD.ExecuteNonQuery()

        ' A REVISION of "-2" rewrites the same number: the old 제작도면 row is removed and the new row
        ' gets revision 0.
        If 자동생성도면.REVISION = "-2" Then
            SQL = "DELETE  FROM [제작도면] WHERE [도면번호] = ?"
            CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
            CMD.Parameters.AddWithValue("@도면번호", If(자동생성도면.도면번호, ""))
            CMD.ExecuteNonQuery()

            자동생성도면.REVISION = "0"
        Else

            ' Otherwise GET_도면번호 decides. For any PrjNo other than 0, including the -1 that
            ' GET_DWG_FILENAME sets, its result becomes the REVISION for the current 도면번호. For
            ' PrjNo = 0 it supplies a new 도면번호, and the 자동생성도면 row above keeps the number it was
            ' inserted with.
            If 자동생성도면.PrjNo <> 0 Then
                자동생성도면.REVISION = "0"
                자동생성도면.REVISION = GET_도면번호(자동생성도면.도면번호)
            Else
                자동생성도면.REVISION = "0"
                자동생성도면.도면번호 = GET_도면번호("")
            End If
        End If

        Dim temp온도 As String

        temp온도 = 자동생성도면.온도
        ' As in the other writers, ℃ is stripped here; a Nothing 온도 raises at this point, after
        ' the 자동생성도면 insert has run.
        temp온도 = temp온도.Replace("℃", "")

        TableName = "제작도면"

        SQL = "INSERT INTO [" & TableName & "] ("

        CMD = New OleDb.OleDbCommand("", PROJECT_CNN)
        ' Field must be reset because the 자동생성도면 insert reused it. Without the reset, the old
        ' placeholders would be prefixed to this statement.
        Field = "" : Call INSERT_PARAM(SQL, Field, CMD, "도면번호", 자동생성도면.도면번호, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PRJNO", 자동생성도면.PrjNo, False)
        Call INSERT_PARAM(SQL, Field, CMD, "거래처", 자동생성도면.거래처, False)
        Call INSERT_PARAM(SQL, Field, CMD, "모델", 자동생성도면.표준도면, False)
        Call INSERT_PARAM(SQL, Field, CMD, "규격", 자동생성도면.호수, False)
        Call INSERT_PARAM(SQL, Field, CMD, "풍량", 자동생성도면.풍량, False)
        Call INSERT_PARAM(SQL, Field, CMD, "정압", 자동생성도면.정압, False)
        Call INSERT_PARAM(SQL, Field, CMD, "온도", temp온도, False)
        Call INSERT_PARAM(SQL, Field, CMD, "HP", 자동생성도면.HP, False)
        Call INSERT_PARAM(SQL, Field, CMD, "p", 자동생성도면.p, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Hz", 자동생성도면.Hz, False)
        Call INSERT_PARAM(SQL, Field, CMD, "Volt", 자동생성도면.Volt, False)
        Call INSERT_PARAM(SQL, Field, CMD, "RPM", 자동생성도면.RPM, False)
        Call INSERT_PARAM(SQL, Field, CMD, "F_BEARING", 자동생성도면.F_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "M_BEARING", 자동생성도면.M_BEARING, False)
        Call INSERT_PARAM(SQL, Field, CMD, "EQUIP_NO", 자동생성도면.EQUIP_NO, False)
        Call INSERT_PARAM(SQL, Field, CMD, "PROJECT", 자동생성도면.PROJECT, False)
        Call INSERT_PARAM(SQL, Field, CMD, "DRIVER", 자동생성도면.DRIVER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "댐퍼", 자동생성도면.DAMPER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "조인트", 자동생성도면.JOINT_POSITION, False)
        Call INSERT_PARAM(SQL, Field, CMD, "소음기", 자동생성도면.SILENCER, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방진종류", 자동생성도면.ISOL_TYPE, False)
        Call INSERT_PARAM(SQL, Field, CMD, "IP등급", 자동생성도면.보호방식, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고1", 자동생성도면.비고, False)
        Call INSERT_PARAM(SQL, Field, CMD, "비고2", 자동생성도면.참고, False)
        ' Here 비고3 has no leading space and apostrophe, unlike the two writers above.
        Call INSERT_PARAM(SQL, Field, CMD, "비고3", "구동" & 자동생성도면.구동방식 & "-제작" & 자동생성도면.제작방식 & "-재질" & 자동생성도면.재질, False)
        Call INSERT_PARAM(SQL, Field, CMD, "방향", 자동생성도면.출구방향, False)
        Call INSERT_PARAM(SQL, Field, CMD, "작성일", Format(Today.Year Mod 100, "00") & Format(Today.Month, "00") & Format(Today.Day, "00"), False)
        Call INSERT_PARAM(SQL, Field, CMD, "작성자", System.Net.Dns.GetHostName(), False)
        Call INSERT_PARAM(SQL, Field, CMD, "REVISION", 자동생성도면.REVISION, False)
        Call INSERT_PARAM(SQL, Field, CMD, "자동도면", 1, True)

        CMD.CommandText = SQL & Field
        CMD.ExecuteNonQuery()

        Exit Sub
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Fills the record for the current fan selection in three stages. It sets the project and
    ''' drawing numbers, then one code per ERPCODE group matched against CurFanInfo, RESULTINFO and
    ''' BASICINFO, and then the 표준도면 code built by joining those codes. For PLD fans it finally maps
    ''' that code to an existing drawing: from the STD_DWG folder for AlvaVanUser, otherwise from
    ''' FAN_STD_DWG_T on CNN_IDC.
    ''' </summary>
    Public Sub GET_DWG_FILENAME(ByRef 자동생성도면 As _자동생성도면)
        '************************************************************************************************
        ' 모든 메모리 변수를 여기서 GENERATE 시킵니다.
        '************************************************************************************************
        On Error GoTo L1


        Dim ii, Cnt As Integer


        Dim dTable As New System.Data.DataTable
        Dim dTable1 As New System.Data.DataTable

        Dim ERPCODE As _ERPCODE

        With 자동생성도면
            ' The project number is kept only for an open project with AlvaVanUser set. Otherwise
            ' it is -1.
            If PROJECTINFO.PrjSTS And AlvaVanUser Then
                .PrjNo = PROJECTINFO.PrjNo
            Else
                .PrjNo = -1
            End If
            ' AlvaVanUser gets the monthly sequenced number. Everyone else gets the timestamp
            ' number.
            If AlvaVanUser Then
                .도면번호 = GET_자동생성도면_도면번호(0)
            Else
                .도면번호 = GET_자동생성도면_도면번호(1)
            End If

            ' Clears each code slot first. The loop fills a slot only while it is still empty, so
            ' the first matching ERPCODE row in each group wins.
            .송풍기 = ""
            .구동방식 = ""
            .제작방식 = ""
            .크기 = ""
            .재질 = ""
            .전동기용량 = ""
            .극수 = ""
            .POLE = ""
            .프레임 = ""
            .출구방향 = ""
            .전동기위치 = ""
            .베어링종류 = ""
            .방진재종류 = ""

            ii = 0
            Cnt = 0


            ' Loads the whole ERPCODE table through CNN, not PROJECT_CNN, and scans it row by row.
            Dim Adapter = New OleDb.OleDbDataAdapter("SELECT [코드그룹], [CODE], [코드명칭], [참고1], [참고2], [참고3], [참고4], [참고5], [참고6] FROM [ERPCODE]", CNN)
            Dim Com = New OleDb.OleDbCommandBuilder(Adapter)
            dTable = New DataTable
            dTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            Adapter.Fill(dTable)

            For ii = 0 To dTable.Rows.Count - 1
                ' DBNull columns become empty strings, so the comparisons below never see DBNull.
                ERPCODE.코드그룹 = IIf(TypeOf (dTable.Rows(ii).Item(0)) Is DBNull, "", dTable.Rows(ii).Item(0))
                ERPCODE.CODE = IIf(TypeOf (dTable.Rows(ii).Item(1)) Is DBNull, "", dTable.Rows(ii).Item(1))
                ERPCODE.코드명칭 = IIf(TypeOf (dTable.Rows(ii).Item(2)) Is DBNull, "", dTable.Rows(ii).Item(2))
                ERPCODE.참고1 = IIf(TypeOf (dTable.Rows(ii).Item(3)) Is DBNull, "", dTable.Rows(ii).Item(3))
                ERPCODE.참고2 = IIf(TypeOf (dTable.Rows(ii).Item(4)) Is DBNull, "", dTable.Rows(ii).Item(4))
                ERPCODE.참고3 = IIf(TypeOf (dTable.Rows(ii).Item(5)) Is DBNull, "", dTable.Rows(ii).Item(5))
                ERPCODE.참고4 = IIf(TypeOf (dTable.Rows(ii).Item(6)) Is DBNull, "", dTable.Rows(ii).Item(6))
                ERPCODE.참고5 = IIf(TypeOf (dTable.Rows(ii).Item(7)) Is DBNull, "", dTable.Rows(ii).Item(7))
                ERPCODE.참고6 = IIf(TypeOf (dTable.Rows(ii).Item(8)) Is DBNull, "", dTable.Rows(ii).Item(8))

                ' Fan code rules. Rows with 참고4 need type, detail and image name to match; rows
                ' with only 참고3 need type and detail. Rows with neither match when 참고2 contains
                ' the fan type name, ignoring case, except rows whose 참고2 contains R/C, which are
                ' skipped. A 참고2 of PLENUM yields PLD instead of the row's CODE.
                If ERPCODE.코드그룹 = "송풍기" And .송풍기 = "" Then
                    If ERPCODE.참고2 = "PLENUM" Then ERPCODE.참고2 = ERPCODE.참고2
                    If ERPCODE.참고4 <> "" Then
                        If ERPCODE.참고2 = CurFanInfo.FanTypeName And ERPCODE.참고3 = CurFanInfo.FanDetailName And ERPCODE.참고4 = CurFanInfo.ImageName Then
                            .송풍기 = ERPCODE.CODE
                            Cnt = Cnt + 1
                        End If
                    ElseIf ERPCODE.참고3 <> "" Then
                        If ERPCODE.참고2 = CurFanInfo.FanTypeName And ERPCODE.참고3 = CurFanInfo.FanDetailName Then
                            .송풍기 = ERPCODE.CODE
                            Cnt = Cnt + 1
                        End If
                    Else
                        If UCase(ERPCODE.참고2).Contains("R/C") Then GoTo SKIP
                        If UCase(ERPCODE.참고2).Contains(UCase(CurFanInfo.FanTypeName)) Then
                            .송풍기 = ERPCODE.CODE
                            If UCase(ERPCODE.참고2) = "PLENUM" Then .송풍기 = "PLD"
                            Cnt = Cnt + 1
                        End If
                    End If
SKIP:
                    ' DFC, BB2 and DFN fold into DFS as soon as one of them is chosen.
                    If .송풍기 = "DFC" Or .송풍기 = "BB2" Or .송풍기 = "DFN" Then .송풍기 = "DFS"

                ElseIf ERPCODE.코드그룹 = "제작방식" And .제작방식 = "" Then
                    ' 제작방식 matches when RESULTINFO.cboOption equals 참고1 exactly.
                    If RESULTINFO.cboOption = ERPCODE.참고1 Then
                        .제작방식 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "구동방식" And .구동방식 = "" Then
                    ' 구동방식 is an exact match on 참고1, and the two ElseIf branches accept
                    ' alternative spellings. When the fan type name contains DUCT, the matched
                    ' code is replaced by 2.
                    If RESULTINFO.PowerTrans = ERPCODE.참고1 Then
                        .구동방식 = ERPCODE.CODE
                        If UCase(CurFanInfo.FanTypeName).Contains("DUCT") Then
                            .구동방식 = 2
                        End If
                        Cnt = Cnt + 1
                    ElseIf RESULTINFO.PowerTrans = "모터직결" And ERPCODE.참고1 = "전동기직결" Then
                        .구동방식 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    ElseIf RESULTINFO.PowerTrans = "커플링직결" And ERPCODE.참고1 = "카플링직결" Then
                        .구동방식 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "크기" And .크기 = "" Then
                    ' 크기 matches when Model equals the numeric value of 참고1 or 참고2; Val of empty
                    ' or non-numeric text is 0.
                    If RESULTINFO.Model = Val(ERPCODE.참고1) Or RESULTINFO.Model = Val(ERPCODE.참고2) Then
                        .크기 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "재질" And .재질 = "" Then
                    ' 재질 matches when the casing text contains 참고1. A row with an empty 참고1
                    ' matches any casing, because every string contains the empty string.
                    If RESULTINFO.Casing.Contains(ERPCODE.참고1) Then
                        .재질 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "프레임" And .프레임 = "" Then
                    ' 프레임 needs MotorHP, Phase and MotorP to equal 참고1, 참고2 and 참고3 at the same
                    ' time.
                    If RESULTINFO.MotorHP = ERPCODE.참고1 And _
                                RESULTINFO.Phase = ERPCODE.참고2 And _
                                RESULTINFO.MotorP = ERPCODE.참고3 Then
                        .프레임 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "전동기위치" And .전동기위치 = "" Then
                    If BASICINFO.MotorPosition = ERPCODE.참고1 Then
                        .전동기위치 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If

                ElseIf ERPCODE.코드그룹 = "방진재종류" And .방진재종류 = "" Then
                    If RESULTINFO.Base = ERPCODE.참고1 And RESULTINFO.IsolatorType = ERPCODE.참고2 Then
                        .방진재종류 = ERPCODE.CODE
                        Cnt = Cnt + 1
                    End If
                End If
            Next

            .전동기용량 = RESULTINFO.MotorHP.ToString
            .극수 = RESULTINFO.Phase.ToString
            .POLE = RESULTINFO.MotorP.ToString
            ' 출구방향 is padded to two digits: 5 gives "05" and 12 stays "12".
            .출구방향 = IIf(BASICINFO.ExitDirectionFig < 10, "0" & BASICINFO.ExitDirectionFig, BASICINFO.ExitDirectionFig)

            ' Fan codes AFH, AFL, SFH and SFL take frame 0000, and this counts as one more match
            ' in Cnt.
            If (.송풍기 = "AFH") Or _
                (.송풍기 = "AFL") Or _
                (.송풍기 = "SFH") Or _
                (.송풍기 = "SFL") Then
                .프레임 = "0000"
                Cnt = Cnt + 1
            End If

            .작성자 = System.Net.Dns.GetHostName()

            ' Empty 구동방식, 제작방식 and 재질 become one space, so each still takes a position in the
            ' joined code.
            If .구동방식 = "" Then .구동방식 = " "
            If .제작방식 = "" Then .제작방식 = " "
            If .재질 = "" Then .재질 = " "


            .표준도면 = _
                .송풍기 & _
                .구동방식 & _
                .제작방식 & _
                .크기 & _
                .재질 & _
                .프레임 & _
                .출구방향 & _
                .전동기위치 & _
                .방진재종류

            If (.송풍기 = "AFH") Or _
                (.송풍기 = "AFL") Or _
                (.송풍기 = "SFH") Or _
                (.송풍기 = "SFL") Then
                ' For these four codes the two-digit direction is reduced to 1, 3 or 6: "02" gives
                ' 1, "04" gives 3, and "05" and above give 6. OUT_TYPE is not assigned on this
                ' path, so the code ends with whatever value the caller left in it.
                If Val(.출구방향) <= 2 Then
                    .출구방향 = 1
                ElseIf Val(.출구방향) <= 4 Then
                    .출구방향 = 3
                Else
                    .출구방향 = 6
                End If
                .표준도면 = .송풍기 & .크기 & "0000" & .출구방향 & .OUT_TYPE

            Else
                ' Cnt rises at most once per code group while the matched CODE values are
                ' non-empty. Below 7, the default code built above is kept; in both branches
                ' OUT_TYPE becomes -1.
                If Cnt < 7 Then
                    .OUT_TYPE = -1
                Else
                    .OUT_TYPE = -1

                    .표준도면 = _
                        .송풍기 & _
                        .구동방식 & _
                        .제작방식 & _
                        .크기 & _
                        .재질 & _
                        .프레임 & _
                        .출구방향 & _
                        .전동기위치 & _
                        .방진재종류

                    ' This assignment replaces the one just above and puts 베어링종류 before 방진재종류;
                    ' this method leaves 베어링종류 empty.
                    .표준도면 = _
                        .송풍기 & _
                        .구동방식 & _
                        .제작방식 & _
                        .크기 & _
                        .재질 & _
                        .프레임 & _
                        .출구방향 & _
                        .전동기위치 & _
                        .베어링종류 & _
                        .방진재종류

                    ' DFS and PLD codes replace everything after 프레임 with the fixed suffix 06Z4 or
                    ' 06Z5, dropping the direction, motor position and isolator codes.
                    If .송풍기 = "DFN" Or .송풍기 = "DFS" Then
                        .표준도면 = _
                            .송풍기 & _
                            .구동방식 & _
                            .제작방식 & _
                            .크기 & _
                            .재질 & _
                            .프레임 & _
                            "06Z4"

                    ElseIf .송풍기 = "PLD" Then
                        .표준도면 = _
                            .송풍기 & _
                            .구동방식 & _
                            .제작방식 & _
                            .크기 & _
                            .재질 & _
                            .프레임 & _
                            "06Z5"

                    End If

                End If

            End If
            ' PLD codes are then matched against drawings that actually exist.
            If .송풍기 = "PLD" Then
                If AlvaVanUser Then
                    ' The folder is App_Path\STD_DWG\PLD\<크기>. If it is missing, the method
                    ' returns with the computed code unchanged.
                    Dim s경로 = App_Path & "\STD_DWG\" & .송풍기 & "\" & .크기
                    If Not FileIO.FileSystem.DirectoryExists(s경로) Then Exit Sub
                    Dim s표준도면 = App_Path & "\STD_DWG\" & .표준도면
                    ' The folder is scanned only when STD_DWG\<표준도면>.DWG itself is missing. The
                    ' first .dwg file, in GetFiles order, whose name characters 0-2, 5-7 and 9-12
                    ' equal 송풍기, 크기 and 프레임 is taken. A name shorter than 13 characters makes
                    ' Substring raise and ends in the error handler.
                    If Not FileIO.FileSystem.GetFileInfo(s표준도면 & ".DWG").Exists Then
                        Dim di As New IO.DirectoryInfo(s경로)
                        Dim aryDi As IO.DirectoryInfo() = di.GetDirectories
                        Dim f As IO.FileInfo
                        For Each f In di.GetFiles("*.dwg")
                            Dim s도면명 = UCase(f.Name).Replace(".DWG", "")
                            If .송풍기 <> s도면명.Substring(0, 3) Then Continue For
                            ' 규격 확인
                            If .크기 <> s도면명.Substring(5, 3) Then Continue For
                            ' 프레임
                            If .프레임 <> s도면명.Substring(9, 4) Then Continue For
                            도면확인_표준도면코드 = .표준도면
                            ' 도면확인_표준도면코드 keeps the computed code, while 표준도면 and 도면확인_적용도면코드 take
                            ' the file name without its extension.
                            .표준도면 = s도면명
                            도면확인_적용도면코드 = s도면명

                            Exit For
                        Next f
                    End If
                Else
                    'IDC에서 표준도면 테이블을 가지고온다
                    Dim Sql As String = "SELECT * FROM FAN_STD_DWG_T where 송풍기 = ?" & _
                        " AND 크기 = ?" & _
                        " AND 프레임 = ?"

                    ' Other users read candidates from CNN_IDC. Each row read overwrites 표준도면 and
                    ' both 도면확인 codes. The loop stops at the first row whose name characters 9-12
                    ' are numerically at least 프레임; otherwise the last row read stays, and with no
                    ' rows the computed code stays.
                    Dim Cmd As New OleDbCommand(Sql, CNN_IDC)
                    Cmd.Parameters.AddWithValue("@송풍기", If(.송풍기, ""))
                    Cmd.Parameters.AddWithValue("@크기", If(.크기, ""))
                    Cmd.Parameters.AddWithValue("@프레임", If(.프레임, ""))
                    Dim Ra As OleDb.OleDbDataReader
                    Ra = Cmd.ExecuteReader()

                    Dim s표준도면 As String = ""
                    Do While (Ra.Read() = True)
                        Call DATA_READ_DB(Ra, "STD_DWG_NAME", s표준도면)
                        .표준도면 = s표준도면.Replace(".DWG", "")
                        도면확인_적용도면코드 = .표준도면
                        도면확인_표준도면코드 = .표준도면
                        If Val(.표준도면.Substring(9, 4)) >= Val(.프레임) Then
                            Exit Do
                        End If
                    Loop
                    Ra.Close()
                End If
            End If
        End With
        Exit Sub
L1:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Counts requests for a drawing in FAN_STD_DWG_DEMAND_T on CNN_IDC_USER. The key is the file
    ''' name in upper case without .DWG, so C:\x\abc.dwg gives ABC.
    ''' </summary>
    Public Sub STD_DWG_DEMAND(ByVal OPEN_DWG_FILENAME As String)
        On Error GoTo L0
        Dim f = UCase(FileIO.FileSystem.GetFileInfo(OPEN_DWG_FILENAME).Name)
        f = f.Replace(".DWG", "")
        Dim SQL As String = "SELECT * FROM FAN_STD_DWG_DEMAND_T where STD_DWG_NAME = ?"
        Dim CMD As New OleDb.OleDbCommand(SQL, CNN_IDC_USER)
        CMD.Parameters.AddWithValue("@STD_DWG_NAME", f)
        Dim RecA As OleDb.OleDbDataReader
        RecA = CMD.ExecuteReader()

        Dim DEMAND_CNT As Integer
        Dim Inserter As Boolean = True
        ' A first request inserts a row with the date and user but no DEMAND_CNT column. Later
        ' requests overwrite the user and add one to the count read here, so 3 becomes 4.
        If RecA.Read() = True Then
            Call DATA_READ_DB(RecA, "DEMAND_CNT", DEMAND_CNT)
            Inserter = False
        End If
        RecA.Close()

        CMD = New OleDb.OleDbCommand("", CNN_IDC_USER)
        If Inserter Then
            '실제 INSERT COMMAND를 구현한다.
            Dim InsertSql As String = "INSERT INTO FAN_STD_DWG_DEMAND_T ("
            ' SQL first collects the placeholder list here, then is replaced by the full
            ' statement.
            SQL = ""
            Call INSERT_PARAM(InsertSql, SQL, CMD, "STD_DWG_NAME", f, False)
            Call INSERT_PARAM(InsertSql, SQL, CMD, "CREATE_DATE", Now.ToString("yyyyMMdd"), False)
            Call INSERT_PARAM(InsertSql, SQL, CMD, "USER_ID", USER_INFO.USER_ID, False)
            Call INSERT_PARAM(InsertSql, SQL, CMD, "USER_NAME", USER_INFO.USER_NAME, True)
            SQL = InsertSql & SQL
        Else
            'UPDATE
            SQL = "UPDATE FAN_STD_DWG_DEMAND_T  SET "
            ' Parameters are added in the same order as the four ? marks, because OleDb binds by
            ' position.
            SQL = SQL & "[USER_ID] = ?, [USER_NAME] = ?, [DEMAND_CNT] = ?"
            SQL = SQL & vbCrLf & " WHERE STD_DWG_NAME = ?"
            CMD.Parameters.AddWithValue("@USER_ID", PARAM_VALUE(USER_INFO.USER_ID))
            CMD.Parameters.AddWithValue("@USER_NAME", PARAM_VALUE(USER_INFO.USER_NAME))
            CMD.Parameters.AddWithValue("@DEMAND_CNT", DEMAND_CNT + 1)
            CMD.Parameters.AddWithValue("@STD_DWG_NAME", f)
        End If
        CMD.CommandText = SQL
        CMD.ExecuteNonQuery()

        Exit Sub
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Returns the 도면번호 of the first 제작도면 row for the open project. It returns an empty string when
    ''' PrjNo is 0 or no row exists, and Nothing if an error occurs before the assignment.
    ''' </summary>
    Function 도면등록확인() As String
        On Error GoTo L0
        If PROJECTINFO.PrjNo = 0 Then Return ""
        Dim SQL As String
        Dim CMD As System.Data.OleDb.OleDbCommand

        Dim Adapter As System.Data.OleDb.OleDbDataReader

        ' PrjNo is concatenated into the text as a number; there is no ORDER BY, so the first row
        ' is whichever the provider returns first.
        SQL = "SELECT * FROM [제작도면] WHERE [PRJNO] = " & PROJECTINFO.PrjNo
        CMD = New OleDb.OleDbCommand(SQL, PROJECT_CNN)

        Adapter = CMD.ExecuteReader

        '데이타 존재유무 확인
        If Adapter.Read = True Then
            '있으면 리턴
            도면등록확인 = Adapter.GetValue(Adapter.GetOrdinal("도면번호"))
        Else
            도면등록확인 = ""
        End If
        Adapter.Close()
        Exit Function
L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Function

    End Function

    ''' <summary>
    ''' Appends one column to an INSERT under construction and adds its parameter in the same call,
    ''' so columns and values stay in step. For example, starting from INSERT INTO [T] ( and adding
    ''' A, then B with Last, gives INSERT INTO [T] ([A], [B]) VALUES ( and ?, ?), which callers
    ''' join.
    ''' </summary>
    Private Sub INSERT_PARAM(ByRef SQL As String, ByRef Field As String, ByVal CMD As OleDbCommand, ByVal Name As String, ByVal Value As Object, ByVal Last As Boolean)
        SQL = SQL & "[" & Name & "]" & If(Last, ") VALUES (", ", ")
        Field = Field & "?" & If(Last, ")", ", ")
        CMD.Parameters.AddWithValue("@" & Name, PARAM_VALUE(Value))
    End Sub

    ''' <summary>
    ''' Maps Nothing to an empty string; any other value, including 0, DBNull or an empty string, is
    ''' returned unchanged.
    ''' </summary>
    Private Function PARAM_VALUE(ByVal Value As Object) As Object
        Return If(Value, "")
    End Function

End Module
End Namespace
