' Shifts the line geometry of each AutoCAD drawing in a folder tree to the origin, sets the
' drawing's limits to that geometry's size, and records each outcome in the [__LIMIT_PROCESS]
' table. On load, the table is read into LIMIT_LIST, which lists the drawing paths to skip. The
' open button then walks the chosen folder recursively, and DWG_LIMITS_PROCESS opens, edits, saves
' and closes each drawing not skipped, then writes a success or error row. Failed drawings appear
' in LB_ERROR, where selecting an entry shows its path and double-clicking reopens it. A separate
' button copies numbered spreadsheet files into folders keyed by their first four characters.
Imports System.IO
Imports Autodesk.AutoCAD.Interop.Common
Imports Autodesk.AutoCAD.Interop
Imports System.Runtime.InteropServices
Imports System.Data.OleDb

Namespace ObnoNia
Public Class frm_DE_표준도면관리

    ''' <summary>
    ''' POINT receives each line endpoint, and MAX_XY and MIN_XY hold the running X and Y bounds of
    ''' the current drawing; DWG_LIMITS_PROCESS resets the bounds on every call.
    ''' </summary>
    Dim POINT(2) As Double, MAX_XY(1), MIN_XY(1) As Double
    Dim FORMA_LOADING As Boolean = False
    ''' <summary>
    ''' Holds the uppercased full paths of drawings recorded without error; blank slots match no
    ''' file, which is how a drawing with a later error row becomes eligible again.
    ''' </summary>
    Dim LIMIT_LIST() As String

    Private Sub frm_표준도면등록_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ACMD As OleDbCommand
        Dim DR As OleDbDataReader
        Dim ERRTEXT As String, I, J As Integer

        FORMA_LOADING = True

        ' The row count sizes LIMIT_LIST to one slot per row, and an empty table still gets a
        ' single blank slot.
        ACMD = New OleDbCommand("SELECT count(*) as CNT from [__LIMIT_PROCESS]", PROJECT_CNN())
        DR = ACMD.ExecuteReader
        If DR.Read Then
            If DR("CNT") <= 0 Then
                ReDim LIMIT_LIST(0)
            Else
                ReDim LIMIT_LIST(DR("CNT") - 1)
            End If
        End If
        DR.Close()

        J = 0
        LIMIT_LIST(0) = ""
        ACMD = New OleDbCommand("SELECT * from [__LIMIT_PROCESS]", PROJECT_CNN())
        DR = ACMD.ExecuteReader
        Do While DR.Read()
            ' A row with error text blanks its own slot and every earlier slot holding the same
            ' drawing, so table order decides the result: rows "A" then "A with error" leave A to
            ' be processed again, while the reverse order keeps A skipped.
            ERRTEXT = IIf(TypeOf DR!ERR_TEXT Is DBNull, "", DR!ERR_TEXT)
            If ERRTEXT.Length > 0 Then
                LIMIT_LIST(J) = ""
                ERRTEXT = UCase(DR!도면명)
                For I = 0 To J - 1
                    If LIMIT_LIST(I) = ERRTEXT Then
                        LIMIT_LIST(I) = ""
                    End If
                Next
            Else
                LIMIT_LIST(J) = UCase(DR!도면명)
            End If
            J = J + 1
        Loop
        DR.Close()
    End Sub

    Private Sub DWG_OPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DWG_OPEN.Click

        ' The automatic-drawing timer is paused for the whole batch and resumed only after every
        ' folder has been walked.
        If AUTODWG = True Then
            M_Frm.TimerAutoDWG.Enabled = False
        End If

        LB_ERROR.Items.Clear()

        If CB_NOW_PC.Checked Then
            DWG_FILE_SEARCH(Application.StartupPath & "\STD_DWG")
        Else
            DWG_FILE_SEARCH("W:\AlvavanFan\STD_DWG")
        End If

        If AUTODWG = True Then
            M_Frm.TimerAutoDWG.Enabled = True
        End If

        MsgBox("모든표준도면 LIMITS 처리가 완료되었습니다." & vbCrLf & _
               "리스트박스에 에라리스트가 있으면 클릭하여 확인하세요" & vbCrLf & _
               "확인하시기 바랍니다.")

    End Sub

    Sub DWG_FILE_SEARCH(ByVal FOLDERNAME As String)
        '해당 폴더와 파일 목록 가져오기
        On Error GoTo ERR_RTN
        Dim SUB_FOLDERS() As String, FILE_NAME() As String, I, J As Integer, SP() As String
        Dim FLAG As Boolean
        Dim BAK_DWG As String

        SUB_FOLDERS = Directory.GetDirectories(FOLDERNAME)
        FILE_NAME = Directory.GetFiles(FOLDERNAME, "*.DWG")
        SP = FOLDERNAME.Split("\"c, "/"c)
        ' Files are handled only from five path segments upward. "W:\AlvavanFan\STD_DWG\A\B"
        ' qualifies, while files in STD_DWG or STD_DWG\A are skipped. The folders listed below a
        ' folder come with "/" on Linux, so both separators count.
        If SP.GetUpperBound(0) >= 4 Then
            For I = 0 To FILE_NAME.GetUpperBound(0)
                If AUTODWG = True Then
                    M_Frm.TimerAutoDWG.Enabled = False
                End If
                TB표준도면코드.Text = FILE_NAME(I)
                FLAG = False
                For J = 0 To LIMIT_LIST.GetUpperBound(0)
                    ' Both sides are uppercased full paths, because DWG_LIMITS_PROCESS records the
                    ' path exactly as the directory listing returned it.
                    If LIMIT_LIST(J) = UCase(FILE_NAME(I)) Then
                        FLAG = True
                        Exit For
                    End If
                Next

                If Not FLAG Then

                    Call DWG_LIMITS_PROCESS(FILE_NAME(I))
                    ' Removes the .BAK file beside the drawing once processing returns.
                    BAK_DWG = FILE_NAME(I).Replace(".DWG", ".BAK")
                    If FileIO.FileSystem.FileExists(BAK_DWG) Then
                        FileIO.FileSystem.DeleteFile(BAK_DWG)
                    End If
                End If
            Next
        End If

        For I = 0 To SUB_FOLDERS.GetUpperBound(0)
            '재귀 호출
            DWG_FILE_SEARCH(SUB_FOLDERS(I))
        Next
' Normal completion also reaches this label, with Err.Number zero. An error here abandons the rest
' of this folder and its subfolders, but an error in a deeper recursive call is handled there, so
' the parent keeps going; errors inside DWG_LIMITS_PROCESS are caught by its own handler.
ERR_RTN:
        If Err.Number <> 0 Then
            LB_ERROR.Items.Add(TB표준도면코드.Text)

            My_My_Kill_Process.Kill_Process("ACAD.EXE")
            AutoCADObject_AUTO_DWG = Nothing
        End If
    End Sub

    Sub DWG_LIMITS_PROCESS(ByVal DWG_NAME As String)
        On Error GoTo ErrorProc
        Dim Value As Object
        Dim Str1, STRING_ARRY() As String
        Dim COUNT, A, B As Integer, TEMP_ENTITYNAME As String
        Dim SELECTION As Object
        Dim DB_CMD As OleDbCommand

        AUTOCAD_OPEN_1(DWG_NAME)

        COUNT = 0
        ' These sentinel bounds are replaced by the first line's points; if the drawing has no
        ' lines they are never used, because COUNT stays zero.
        MAX_XY(0) = -9999999
        MAX_XY(1) = -9999999
        MIN_XY(0) = 9999999
        MIN_XY(1) = 9999999

        ' Extents come only from plain line entities. Example: lines
        ' spanning (100,50)-(400,250) give a move from 100,50 and limits 0,0 to 300,200.
        For A = 0 To AcadModelSpace.Count - 1

            TEMP_ENTITYNAME = UCase(AcadModelSpace.Item(A).EntityName)

            ' DoEvents keeps the form responsive while large model spaces are scanned.
            Application.DoEvents()

            If TEMP_ENTITYNAME = "ACDBLINE" Then
                COUNT = COUNT + 1

                Application.DoEvents()

                Dim OBJECT_DATA As AcadLine
                OBJECT_DATA = AcadModelSpace.Item(A)
                POINT = OBJECT_DATA.StartPoint
                For B = 0 To 1
                    If MAX_XY(B) < POINT(B) Then MAX_XY(B) = POINT(B)
                    If MIN_XY(B) > POINT(B) Then MIN_XY(B) = POINT(B)
                Next

                POINT = OBJECT_DATA.EndPoint
                For B = 0 To 1
                    If MAX_XY(B) < POINT(B) Then MAX_XY(B) = POINT(B)
                    If MIN_XY(B) > POINT(B) Then MIN_XY(B) = POINT(B)
                Next
            End If

        Next

        ' Without any line, the move and limits are skipped, but limits checking, zoom, save and
        ' close still run.
        If COUNT > 0 Then
            ACAD_SendCommand("MOVE all  " & MIN_XY(0) & "," & MIN_XY(1) & " 0,0 ", AcadDoc_Project)
            ACAD_SendCommand("LIMITS 0,0 " & MAX_XY(0) - MIN_XY(0) & "," & MAX_XY(1) - MIN_XY(1) & " ", AcadDoc_Project)
        End If
        ACAD_SendCommand("limits ON ", AcadDoc_Project)
        ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        AcadDoc_Project.Close()

        Dim SQLSTRING

        ' A row without error text marks this path as done, so the next load puts it in LIMIT_LIST
        ' and it is skipped.
        SQLSTRING = "INSERT INTO [__LIMIT_PROCESS] ( [도면명] ) VALUES ( "
        SQLSTRING = SQLSTRING + "?)"
        DB_CMD = New OleDbCommand(SQLSTRING, PROJECT_CNN())
        DB_CMD.Parameters.AddWithValue("@도면명", DWG_NAME)
        DB_CMD.ExecuteNonQuery()

' A successful run also falls through here with Err.Number zero, and nothing further happens.
ErrorProc:
        If Err.Number <> 0 Then
            Dim ERRTEXT As String
            ' The path is cut from the message because the list entry already starts with it; the
            ' "@" separator is what the list handlers split on.
            ERRTEXT = Err.Description.Replace(DWG_NAME, "")

            LB_ERROR.Items.Add(DWG_NAME & vbCrLf & "@" & ERRTEXT)

            My_My_Kill_Process.Kill_Process("ACAD.EXE")
            AutoCADObject_AUTO_DWG = Nothing

            ' Recording an error row makes the next load blank this drawing's entries, so it is
            ' tried again.
            SQLSTRING = "INSERT INTO [__LIMIT_PROCESS] ( [도면명], [ERR_TEXT] ) VALUES ( "
            SQLSTRING = SQLSTRING + "?, ?)"
            DB_CMD = New OleDbCommand(SQLSTRING, PROJECT_CNN())
            DB_CMD.Parameters.AddWithValue("@도면명", DWG_NAME)
            DB_CMD.Parameters.AddWithValue("@ERR_TEXT", ERRTEXT)
            DB_CMD.ExecuteNonQuery()

        End If
    End Sub

    Private Sub LB_ERROR_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_ERROR.DoubleClick

    End Sub

    Private Sub LB_ERROR_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_ERROR.MouseDoubleClick
        도면열기()
    End Sub

    Private Sub LB_ERROR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_ERROR.SelectedIndexChanged
        Dim SP() As String

        If LB_ERROR.Items.Count <= 0 Then
            Exit Sub
        End If

        ' Entries from DWG_LIMITS_PROCESS read "path, line break, @message", so the part before
        ' "@" with the line break removed is the path; entries from DWG_FILE_SEARCH have no "@"
        ' and are used whole.
        SP = LB_ERROR.Text.Split("@")
        TB표준도면코드.Text = SP(0).Replace(vbCrLf, "")
    End Sub

    Sub 도면열기()
        Dim SP() As String, DWG_NAME As String

        SP = LB_ERROR.Text.Split("@")
        TB표준도면코드.Text = SP(0).Replace(vbCrLf, "")

        DWG_NAME = TB표준도면코드.Text

        ' Reopens the selected failed drawing in AutoCAD for inspection.
        AUTOCAD_OPEN_1(DWG_NAME)

    End Sub

    Sub 견적서_FILE_SEARCH(ByVal FOLDERNAME As String)
        '해당 폴더와 파일 목록 가져오기
        On Error GoTo ERR_RTN
        Dim SUB_FOLDERS() As String, FILE_NAME() As String, I As Integer
        Dim SP() As String, SAVE_FILE As String, SAVE_PATH As String
        Dim FOLER_NAME As String

        SUB_FOLDERS = Directory.GetDirectories(FOLDERNAME)
        FILE_NAME = Directory.GetFiles(FOLDERNAME, "*.XLS")
        SP = FOLDERNAME.Split("\")
        TB표준도면코드.Text = FOLDERNAME
        Application.DoEvents()

        ' Files directly in the root quote folder are not copied; only files in its subfolders
        ' are.
        If UCase(FOLDERNAME) <> UCase("W:\AlvavanFan\DOC\견적서") Then
            For I = 0 To FILE_NAME.GetUpperBound(0)
                FILE_NAME(I) = UCase(FILE_NAME(I))
                ' Removing the folder and backslashes leaves the uppercased file name, for example
                ' "701234.XLS". Val reads its leading number, 701234, so the file is copied to
                ' 견적서_NEW\7012\701234.XLS, overwriting any existing copy; names below 701000 or
                ' not starting with digits are skipped.
                FOLER_NAME = UCase(FILE_NAME(I)).Replace(UCase(FOLDERNAME), "")
                FOLER_NAME = FOLER_NAME.Replace("\", "")
                If Val(FOLER_NAME) < 701000 Then
                    Continue For
                End If
                SAVE_PATH = "W:\AlvavanFan\DOC\견적서_NEW\" & FOLER_NAME.Substring(0, 4)
                SAVE_FILE = SAVE_PATH & "\" & FOLER_NAME
                FileIO.FileSystem.CreateDirectory(SAVE_PATH)
                FileIO.FileSystem.CopyFile(FILE_NAME(I), SAVE_FILE, True)

            Next
        End If

        For I = 0 To SUB_FOLDERS.GetUpperBound(0)
            '재귀 호출
            견적서_FILE_SEARCH(SUB_FOLDERS(I))
        Next
' An error shows its number and text, then abandons the rest of this folder and its subfolders.
ERR_RTN:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", vbOKOnly, "견적서_FILE_SEARCH")
        End If
    End Sub

    Private Sub BT_견적서폴더이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_견적서폴더이동.Click
        견적서_FILE_SEARCH("W:\AlvavanFan\DOC\견적서")
    End Sub
End Class
End Namespace
