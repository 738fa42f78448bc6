' Wraps OleDb access: SELECT_QUERY runs a query on a given or default connection and returns an
' open reader, reopening a closed connection and retrying once. The DATA_READ_DB overloads then
' read one column from that reader into a Boolean, Integer, String or Double, turning DBNull into
' False, 0 or an empty string. INSERT_MAKE and UPDATE_MAKE grow SQL text through ByRef strings,
' one call per field, with END_SQL marking the last one. The shared ERROR_CHECK_NONE flag decides
' whether DATA_READ_DB tests for a missing column first.
Imports System.Data.OleDb

Namespace ObnoNia
Module __Db_Process_
    ''' <summary>
    ''' While True, DATA_READ_DB skips COLUMN_CHECK, so a missing column reaches DATA_SET.Item,
    ''' which throws; only the Boolean overload catches that, and it then shows no message.
    ''' </summary>
    Public ERROR_CHECK_NONE As Boolean = True  '''디버깅 모드와 분리해서 사용해야 문제가 없을듯하여 추가

    ''' <summary>
    ''' CNT is 0 on the first call and 1 on the single retry, so a connection that stays closed ends
    ''' in a message and Nothing instead of endless recursion; the caller closes the returned
    ''' reader.
    ''' </summary>
    Public Function SELECT_QUERY(ByVal SQL As String, Optional ByVal CNT As Integer = 0, Optional ByVal CON_ As OleDbConnection = Nothing) As OleDbDataReader
        On Error GoTo ERROR_
        Dim MSG_TITLE = "SELECT_QUERY"
        ' The connection chosen here is the same object the retry reopens.
        If CON_ Is Nothing Then CON_ = GS_금성외부만적용.CNN
        Dim DBCOMMAND As New OleDbCommand(SQL, CON_)
        Dim SELECT_ As OleDbDataReader = DBCOMMAND.ExecuteReader()

' Reached both by falling through on success and on any error; Err.Number tells them apart.
ERROR_:
        If Err.Number <> 0 Then
            If DBCOMMAND.Connection.State = System.Data.ConnectionState.Closed And CNT = 0 Then
                MY_CON = Nothing
                REOPEN_CON_(CON_)
                Return SELECT_QUERY(SQL, 1, CON_)
            End If
            ' An error on an open connection, such as bad SQL, shows its description and returns
            ' Nothing.
            If DBCOMMAND.Connection.State <> System.Data.ConnectionState.Closed Then
                MY_MSGBOX("Error Modul Name" & vbCrLf &
                          MSG_TITLE & vbCrLf &
                          Err.Description, "", "")
                SELECT_ = Nothing
            End If
            If DBCOMMAND.Connection.State = System.Data.ConnectionState.Closed And CNT = 1 Then
                MY_MSGBOX("Error Modul Name" & vbCrLf &
                          MSG_TITLE & vbCrLf &
                          "DATA BASE연결이 원할치 않습니다." & vbCrLf &
                          "프로그램을 종료하시고 인터넷 또는 DB서버를 확인하세요", "", "")
                SELECT_ = Nothing
                MY_CON = Nothing
            End If
        End If
        Return SELECT_
    End Function

    ''' <summary>
    ''' Open failures are swallowed; the retried ExecuteReader then fails again and the CNT = 1
    ''' branch reports it.
    ''' </summary>
    Private Sub REOPEN_CON_(ByVal CON_ As OleDbConnection)
        Try
            CON_.Open()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Upper-cases both sides, so "Fan_Name" matches a column FAN_NAME; a reader with no fields
    ''' gives False.
    ''' </summary>
    Public Function COLUMN_CHECK(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String) As Boolean
        COLUMN_NAME = UCase(COLUMN_NAME)

        COLUMN_CHECK = False
        For II = 0 To DATA_SET.FieldCount - 1
            If UCase(DATA_SET.GetName(II)) = COLUMN_NAME Then
                Return True
            End If
        Next
    End Function

    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Boolean)
        On Error GoTo ERROR_
        '''''컬럼이 존재하면 읽어들인다.
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If COLUMN_CHECK(DATA_SET, COLUMN_NAME) = False And ERROR_CHECK_NONE = False Then
            RETURN_DATA = False
            ' Err.Number is still 0 here, so the jump only resets the cursor.
            GoTo ERROR_
        End If

        If TypeOf DATA_SET.Item(COLUMN_NAME) Is DBNull Then
            RETURN_DATA = False
        ElseIf Val(DATA_SET.Item(COLUMN_NAME)) <> 0 Then
            RETURN_DATA = True
        Else
            RETURN_DATA = False
        End If
ERROR_:
        Cursor.Current = Cursors.Default   ' 커서

        If Err.Number <> 0 And ERROR_CHECK_NONE = False Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Integer)
        '''''컬럼이 존재하면 읽어들인다.
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If COLUMN_CHECK(DATA_SET, COLUMN_NAME) = False And ERROR_CHECK_NONE = False Then
            RETURN_DATA = 0
            Exit Sub
        End If

        If TypeOf DATA_SET.Item(COLUMN_NAME) Is DBNull Then
            RETURN_DATA = 0
        Else
            ' No error handler here: CInt rounds ties to even (2.5 becomes 2) and throws
            ' OverflowException outside the Integer range.
            RETURN_DATA = CInt(Val(DATA_SET.Item(COLUMN_NAME)))
        End If

    End Sub
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As String)
        ''''''컬럼이 존재하면 읽어들인다.
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If COLUMN_CHECK(DATA_SET, COLUMN_NAME) = False And ERROR_CHECK_NONE = False Then
            RETURN_DATA = ""
            Exit Sub
        End If

        If TypeOf DATA_SET.Item(COLUMN_NAME) Is DBNull Then
            RETURN_DATA = ""
        Else
            RETURN_DATA = CStr(DATA_SET.Item(COLUMN_NAME))
        End If
    End Sub
    Public Sub DATA_READ_DB(ByVal DATA_SET As OleDbDataReader, ByVal COLUMN_NAME As String, ByRef RETURN_DATA As Double)
        ''''''컬럼이 존재하면 읽어들인다.
        COLUMN_NAME = COLUMN_NAME.Replace(" ", "")
        If COLUMN_CHECK(DATA_SET, COLUMN_NAME) = False And ERROR_CHECK_NONE = False Then
            RETURN_DATA = 0
            Exit Sub
        End If

        If TypeOf DATA_SET.Item(COLUMN_NAME) Is DBNull Then
            RETURN_DATA = 0
        Else
            ' Val keeps only the leading number, so "12.5mm" gives 12.5.
            RETURN_DATA = Val(DATA_SET.Item(COLUMN_NAME))
        End If
    End Sub

    ''' <summary>
    ''' Uses PROJECT_CNN with no retry, and returns an empty string when the function yields no row.
    ''' </summary>
    Public Function _GET_DOC_NO(ByVal NO As Integer) As String
        Dim SQL As String
        Dim REC As OleDbDataReader
        Dim COMM As OleDbCommand
        SQL = "SELECT * FROM _GET_DOC_NO(" & NO & ")"
        COMM = New OleDbCommand(SQL, GS_금성외부만적용.PROJECT_CNN)
        REC = COMM.ExecuteReader()

        _GET_DOC_NO = ""
        If REC.Read Then
            DATA_READ_DB(REC, "DOC_NO", _GET_DOC_NO)
        End If
        REC.Close()
    End Function
    ''' <summary>
    ''' HEADER collects column names and SQL the values in step; after "A" = 1 then "B" = 2 with
    ''' END_SQL, HEADER ends "A, B ) VALUES ( " and SQL ends "1, 2 ) ", so HEADER must precede SQL.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Double, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        If END_SQL Then
            SQL = SQL & vbCrLf & "  " & VALUE & " ) "
            HEADER = HEADER & vbCrLf & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbCrLf & "  " & VALUE & ", "
            HEADER = HEADER & vbCrLf & FIELD & ", "
        End If
    End Sub
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Integer, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        If END_SQL Then
            SQL = SQL & vbCrLf & "  " & VALUE & " ) "
            HEADER = HEADER & vbCrLf & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbCrLf & "  " & VALUE & ", "
            HEADER = HEADER & vbCrLf & FIELD & ", "
        End If
    End Sub
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Boolean, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        Dim VVV = 0
        If VALUE Then VVV = 1
        If END_SQL Then
            SQL = SQL & vbCrLf & "  " & VVV & " ) "
            HEADER = HEADER & vbCrLf & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbCrLf & "  " & VVV & ", "
            HEADER = HEADER & vbCrLf & FIELD & ", "
        End If
    End Sub
    ''' <summary>
    ''' Nothing becomes an empty string; an empty CREATE_DATE and any UPDATE_DATE get today as eight
    ''' yyyyMMdd digits, and quotes are doubled, so it's is written 'it''s'.
    ''' </summary>
    Public Sub INSERT_MAKE(ByRef HEADER As String, ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As String, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        If VALUE Is Nothing Then VALUE = ""
        If VALUE = "" And FIELD = "CREATE_DATE" Then
            VALUE = Format(Now.Year(), "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ElseIf FIELD = "UPDATE_DATE" Then
            VALUE = Format(Now.Year(), "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        End If
        If END_SQL Then
            SQL = SQL & vbCrLf & "  '" & VALUE.Replace("'", "''") & "' ) "
            HEADER = HEADER & vbCrLf & FIELD & " ) VALUES ( "
        Else
            SQL = SQL & vbCrLf & "  '" & VALUE.Replace("'", "''") & "', "
            HEADER = HEADER & vbCrLf & FIELD & ", "
        End If
    End Sub


    ''' <summary>
    ''' Appends "FIELD = value" with a trailing comma unless END_SQL; only this Boolean overload
    ''' brackets SAVE.
    ''' </summary>
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Boolean, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        Dim VVV = 0
        If VALUE Then VVV = 1 Else VVV = 0
        If FIELD = "SAVE" Then FIELD = "[SAVE]"         ' 키워드 겹치는거 방지
        SQL = SQL & vbCrLf & FIELD & " = " & VVV
        If END_SQL = False Then SQL = SQL & ", "
    End Sub
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Double, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        SQL = SQL & vbCrLf & FIELD & " = " & VALUE
        If END_SQL = False Then SQL = SQL & ", "
    End Sub
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As Integer, Optional ByVal END_SQL As Boolean = False)
        FIELD = FIELD.Trim
        SQL = SQL & vbCrLf & FIELD & " = " & VALUE
        If END_SQL = False Then SQL = SQL & ", "
    End Sub
    Public Sub UPDATE_MAKE(ByRef SQL As String, ByVal FIELD As String, ByVal VALUE As String, Optional ByVal END_SQL As Boolean = False)

        ' The comparison runs before Trim, so the field name must arrive unpadded; a Nothing VALUE
        ' equals "" here and also gets the date.
        If VALUE = "" And FIELD = "CREATE_DATE" Then
            VALUE = Format(Now.Year(), "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        ElseIf FIELD = "UPDATE_DATE" Then
            VALUE = Format(Now.Year(), "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        End If

        FIELD = FIELD.Trim
        If VALUE Is Nothing Then VALUE = ""
        VALUE = VALUE.Replace("'", "''")
        SQL = SQL & vbCrLf & FIELD & " = '" & VALUE & "'"
        If END_SQL = False Then SQL = SQL & ", "
    End Sub

End Module
End Namespace
