' Finds every project flagged for automatic drawing, then draws each one in a single fresh AutoCAD
' session under that project's own user. A read pass over _PrjInfo builds two comma-joined lists:
' project numbers and their users. A second pass loads each project through shared form state
' (prjNo, USER_INFO) and records the outcome with PROJECT_AUTODWG_SETTING.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Public Sub RUNAutoDWG_USER()
        ' Any error jumps to the end, and the remaining projects are not processed; the status bar
        ' shows the error.
        On Error GoTo ErrorProc

        자동생성도면.주문서번호 = ""
        자동생성도면.주문서일련번호 = ""

        Dim DWG_STD_FILE_NAME As String

        Dim myDataReader As OleDbDataReader

        Dim IsOk As Boolean = False

        Dim Index As Integer

        Dim AutoDwgIDX() As String
        Dim AutoUserID() As String

        Dim AutoDwgIDX_Text As String = ""
        Dim AutoUserID_Text As String = ""

        ' Rows come sorted by PrjNo, so projects are drawn in that order.
        Dim strSql As String = "SELECT * from _PrjInfo where AUTO_DWG = 1 ORDER BY PrjNo"

        Dim DBCommand As OleDbCommand = New OleDbCommand(strSql, CNN_IDC_USER)
        myDataReader = DBCommand.ExecuteReader()

        Dim PrjNoText As String = ""

        While myDataReader.Read()
            Call DATA_READ_DB(myDataReader, "DWG_STD_FILE_NAME", DWG_STD_FILE_NAME)

            Call DATA_READ_DB(myDataReader, "PrjNo", PrjNoText)

            ' A project without a standard drawing file name gets status 3 at once and is never
            ' drawn.
            If DWG_STD_FILE_NAME = "" Then
                Call PROJECT_AUTODWG_SETTING(PrjNoText, 3, "", "", 자동생성도면.표준도면)
            Else
                If AutoDwgIDX_Text <> "" Then AutoDwgIDX_Text = AutoDwgIDX_Text & ","
                AutoDwgIDX_Text = AutoDwgIDX_Text & PrjNoText

                ' DWG_STD_FILE_NAME is reused to hold USER_ID, keeping both lists index-aligned:
                ' rows 101 (u1), 102 (no file), 103 (u2) give "101,103" and "u1,u2".
                Call DATA_READ_DB(myDataReader, "USER_ID", DWG_STD_FILE_NAME)
                ' Every project's user but the first's follows a comma, an empty USER_ID too.
                If AutoDwgIDX_Text <> PrjNoText Then AutoUserID_Text = AutoUserID_Text & ","
                AutoUserID_Text = AutoUserID_Text & DWG_STD_FILE_NAME
            End If

        End While
        myDataReader.Close()

        If AutoDwgIDX_Text = "" Then
            ToolStripStatusLabel2.Text = "자동생성할 도면이 없습니다."
            Exit Sub
        End If

        ' Any running AutoCAD is killed and one new instance serves every project in the loop.
        Call Kill_Process("ACAD.EXE")
        AutoCADObject_AUTO_DWG = Nothing
        Call _ACAD_EXE_RUN(AutoCADObject_AUTO_DWG)

        AutoDwgIDX = AutoDwgIDX_Text.Split(",")
        AutoUserID = AutoUserID_Text.Split(",")

        For Index = 0 To AutoDwgIDX.GetUpperBound(0)
            prjNo = AutoDwgIDX(Index)
            USER_INFO.USER_ID = AutoUserID(Index)
            ToolStripStatusLabel2.Text = "사용자아이디 : " & USER_INFO.USER_ID & " 프로젝트 (" & prjNo & ")작업중입니다."

            Call LoadProject()
            Application.DoEvents()

            ' A successful drawing records status 2; a failure records 3.
            If 도면작성_AUTO_DWG(prjNo, True) = True Then
                Call PROJECT_AUTODWG_SETTING(prjNo, 2, "", "", 자동생성도면.표준도면)
            Else
                Call PROJECT_AUTODWG_SETTING(prjNo, 3, "", "", 자동생성도면.표준도면)
            End If

        Next

' Normal completion also falls through here; the close only matters when an error leaves the
' reader open mid-read.
ErrorProc:
        If Not myDataReader Is Nothing AndAlso Not myDataReader.IsClosed Then myDataReader.Close()
        If Err.Number <> 0 Then
            ToolStripStatusLabel2.Text = Err.Description
        End If
    End Sub

End Class
End Namespace
