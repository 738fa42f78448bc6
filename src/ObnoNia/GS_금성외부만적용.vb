' Hands out shared, lazily created database connections. Each function builds its connection on
' the first call and stores it in a module-level variable. It reopens that connection whenever it
' is found closed, so callers reuse one connection per target. CNN takes its server from
' DB_SERVER, while the other functions use fixed servers. A failure in any function except
' PROJECT_CNN shows a message and ends the whole application; PROJECT_CNN returns Nothing instead,
' so its callers must check the result.
Imports System.Data.OleDb
Namespace ObnoNia
Module GS_금성외부만적용

    Public AlvaVanUser As Boolean = False

    Public Function CNN_IN() As OleDbConnection
        On Error GoTo ERROR_PART
        If MY_CON_IN Is Nothing Then
            MY_CON_IN = New OleDbConnection("Provider=SQLOLEDB;Data Source=203.0.113.10;Initial Catalog=DORRIVIO;User ID=sa;Password=<DB_PASSWORD>")
        End If
        ' Only a Closed state triggers Open, so a connection that is already open is returned as
        ' it is.
        If MY_CON_IN.State = ConnectionState.Closed Then
            MY_CON_IN.Open()
        End If
' This label is reached on an error and also by falling through after a successful open; in the
' second case Err.Number is zero, so the connection is returned.
ERROR_PART:
        If Err.Number Then
            ' The process ends right after this message, so callers never receive a connection
            ' that failed.
            Call MY_MSGBOX("데이타베이스에 접속할수 없습니다." & vbCrLf & "종료후 재시도바랍니다.", "", "")
            End
        End If

        Return MY_CON_IN
    End Function


    Public Function CNN() As OleDbConnection
        On Error GoTo ERROR_PART
        If MY_CON Is Nothing Then
            MY_CON = New OleDbConnection("Provider=SQLOLEDB;Data Source=" & DB_SERVER & ";Initial Catalog=dorrivio;User ID=sa;Password=<DB_PASSWORD>;")
        End If
        If MY_CON.State = ConnectionState.Closed Then
            MY_CON.Open()
        End If
ERROR_PART:
        If Err.Number Then
            Call MY_MSGBOX("데이타베이스에 접속할수 없습니다." & vbCrLf & "종료후 재시도바랍니다.", "", "")
            End
        End If

        Return MY_CON
    End Function


    Public Function CNN_IDC() As OleDbConnection
        On Error GoTo ERROR_PART
        If MY_CON_IDC Is Nothing Then

            MY_CON_IDC = New OleDbConnection("Provider=SQLOLEDB;Data Source=db.example;Initial Catalog=dorrivio;User ID=sa;Password=<DB_PASSWORD>;")

        End If
        If MY_CON_IDC.State = ConnectionState.Closed Then
            MY_CON_IDC.Open()
        End If
ERROR_PART:
        If Err.Number Then
            Call MY_MSGBOX("데이타베이스에 접속할수 없습니다." & vbCrLf & "종료후 재시도바랍니다.", "", "")
            End
        End If

        Return MY_CON_IDC
    End Function

    Public Function CNN_IDC_USER() As OleDbConnection
        On Error GoTo ERROR_PART
        If MY_CON_IDC_USER Is Nothing Then
            MY_CON_IDC_USER = New OleDbConnection("Provider=SQLOLEDB;Data Source=db.example;Initial Catalog=DORRIVIO_USER;User ID=sa;Password=<DB_PASSWORD>;")
        End If
        If MY_CON_IDC_USER.State = ConnectionState.Closed Then
            MY_CON_IDC_USER.Open()
        End If
ERROR_PART:
        If Err.Number Then
            Call MY_MSGBOX("데이타베이스에 접속할수 없습니다." & vbCrLf & "종료후 재시도바랍니다.", "", "")
            End
        End If

        Return MY_CON_IDC_USER
    End Function

    Public Function PROJECT_CNN() As OleDbConnection
        On Error GoTo ERROR_PART
        If PJ_CON Is Nothing Then
            PJ_CON = New OleDbConnection("Provider=SQLOLEDB;Data Source=db.example;Initial Catalog=DORRIVIO_USER;User ID=sa;Password=<DB_PASSWORD>;")
        End If
        If PJ_CON.State = ConnectionState.Closed Then
            PJ_CON.Open()
        End If
ERROR_PART:
        If Err.Number Then
            ' Unlike the other functions, a failure here returns Nothing instead of ending the
            ' program.
            Return Nothing
        End If

        Return PJ_CON
    End Function

End Module
End Namespace
