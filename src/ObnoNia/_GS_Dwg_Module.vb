' Drives an AutoCAD instance through late-bound COM to build drawings. AUTOCAD_OPEN copies a
' template DWG to a target path and opens it, and the line, polyline and text writers then add
' entities to the shared model space. Those writers and the property helpers read module state
' that the open functions set (AutoCADObject, AcadDoc_Project, AcadDocument, AcadModelSpace,
' AcadSummaryInfoClass), so an open must succeed before they are called. When UP_DOWN is True, Y
' is flipped against MIN_MAX_REC.HEIGHT_T, and CHANGE_COLOR recolors the newest entity by running
' a generated command script. Sent commands and line writes are appended to the _AHU_DWG_SCRIPT
' log.
Imports System.IO
Imports System.Runtime.InteropServices.Marshal

Namespace ObnoNia
Module _GS_Dwg_Module
    ''' <summary>
    ''' One log record per command or line write. ERROR_NAME holds Err.Description when the step
    ''' failed and is empty otherwise.
    ''' </summary>
    Public Structure _AHU_DWG_SCRIPT_
        Public COMMAND As String
        Public PROPERTY_NAME As String
        Public PROPERTY_VALUE As String
        Public POINT() As Double
        Public BLOCK_NAME As String
        Public ERROR_NAME As String
        Public ATTRIBUTE_NAME As String
        Public ATTRIBUTE_VALUE As String

    End Structure
    ''' <summary>
    ''' Growing log of sent commands. It is Nothing until the first ADD_AHU_DWG_SCRIPT call, and
    ''' APPROVAL_DWG_MAKE resets it to Nothing after opening.
    ''' </summary>
    Public _AHU_DWG_SCRIPT() As _AHU_DWG_SCRIPT_
    Public BALLOON_SCALE As Double
    Public DWG_LAST_SCALE As Double
    Public _WONGA_LEN As Double
    Public BALLOON_NO As Integer

    Dim PROPERTY_NAME As String
    Dim PROPERTY_VALUE As String


    ''' <summary>
    ''' These handles are untyped, so they are Object and every AutoCAD call made through them is
    ''' late-bound. The open functions set AcadDoc_Project and AcadDocument to the same active
    ''' document.
    ''' </summary>
    Public AcadDoc_Project
    Public AcadDoc_Sheet
    Public AcadDoc_BLOCK

    Public AutoCADObject
    Public AcadDocument
    Public AcadModelSpace
    Public AcadSummaryInfoClass
    Public NOW_BLOCK
    Public BASE_SCALE As Double = 1
    ''' <summary>
    ''' Both paths default to the same APPROVAL.DWG in the STD_DWG folder under the application's
    ''' startup directory.
    ''' </summary>
    Public 카다로그_ORG_DWG As String = System.Windows.Forms.Application.StartupPath & "\STD_DWG\APPROVAL.DWG"
    Public 카다로그_WORK_DWG As String = System.Windows.Forms.Application.StartupPath & "\STD_DWG\APPROVAL.DWG"
    ''' <summary>
    ''' Shared three-element point. Each log entry stores a reference to this array, not a copy, and
    ''' DWG_TEXT_WRITE_ rebinds it to the caller's point.
    ''' </summary>
    Dim POINT(2) As Double

    ''' <summary>
    ''' Shows a message box, with a title only when one is given. Any error from MsgBox is
    ''' swallowed.
    ''' </summary>
    Public Sub MY_MSGBOX(ByVal msgstr As String, Optional ByVal msgt As String = "", Optional ByVal msgtitle As String = "")

        On Error GoTo L0

        If msgtitle = "" Then
            MsgBox(msgstr)
        Else
            MsgBox(msgstr, , msgtitle)
        End If
L0:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Appends one entry by hand-copying into a larger array, because a ReDim without Preserve
    ''' would discard the old entries. Example: with three entries (upper bound 2), it ReDims to 3,
    ''' copies 0..2, then fills slot 3.
    ''' </summary>
    Public Sub ADD_AHU_DWG_SCRIPT(ByVal COMMAND As String, Optional ByVal PROPERTY_NAME As String = "", Optional ByVal PROPERTY_VALUE As String = "", Optional ByVal BLOCK_NAME As String = "", Optional ByVal ERROR_NAME As String = "", Optional ByVal ATTRIBUTE_NAME As String = "", Optional ByVal ATTRIBUTE_VALUE As String = "")


        On Error GoTo L0
        Dim NC As Integer

        If _AHU_DWG_SCRIPT Is Nothing Then
            ReDim _AHU_DWG_SCRIPT(0)
        Else
            NC = _AHU_DWG_SCRIPT.GetUpperBound(0) + 1
            Dim _SCRIPT_TEMP() As _AHU_DWG_SCRIPT_
            _SCRIPT_TEMP = _AHU_DWG_SCRIPT
            ReDim _AHU_DWG_SCRIPT(_SCRIPT_TEMP.GetUpperBound(0) + 1)
            For NC = 0 To _SCRIPT_TEMP.GetUpperBound(0)
                _AHU_DWG_SCRIPT(NC) = _SCRIPT_TEMP(NC)
            Next
        End If
        NC = _AHU_DWG_SCRIPT.GetUpperBound(0)
        _AHU_DWG_SCRIPT(NC).COMMAND = COMMAND
        _AHU_DWG_SCRIPT(NC).PROPERTY_NAME = PROPERTY_NAME
        _AHU_DWG_SCRIPT(NC).PROPERTY_VALUE = PROPERTY_VALUE
        ' This is the same array object as the module POINT, so a later change to POINT shows up
        ' in every entry that holds it.
        _AHU_DWG_SCRIPT(NC).POINT = POINT
        _AHU_DWG_SCRIPT(NC).BLOCK_NAME = BLOCK_NAME
        _AHU_DWG_SCRIPT(NC).ERROR_NAME = ERROR_NAME
        _AHU_DWG_SCRIPT(NC).ATTRIBUTE_NAME = ATTRIBUTE_NAME
        _AHU_DWG_SCRIPT(NC).ATTRIBUTE_VALUE = ATTRIBUTE_VALUE
L0:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' A True argument quits the whole AutoCAD application; False closes only AcadDocument.
    ''' </summary>
    Public Sub AUTOCAD_CLOSE(Optional ByVal ACAD_EXIT As Boolean = True)


        On Error GoTo L0

        ADD_AHU_DWG_SCRIPT("AUTOCAD_CLOSE", "", "", "", "", "", "")

        If ACAD_EXIT = True Then
            ' Leaving here when no instance exists also skips the second log entry written at L0.
            If AutoCADObject Is Nothing Then Exit Sub
            AutoCADObject.Quit()
        Else
            AcadDocument.Close()
        End If
L0:
        ' The normal path falls through this label as well, so a successful close is logged twice.
        ADD_AHU_DWG_SCRIPT("AUTOCAD_CLOSE", "", "", "", "", "", "")

        If Err.Number <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Opens ORG_DWG itself without making a copy, attaching to a running AutoCAD or starting one.
    ''' It returns True once the document is active.
    ''' </summary>
    Public Function AUTOCAD_OPEN_1(ByVal ORG_DWG As String) As Boolean
        Dim i As Integer
        Dim _AcadDocument_Index As Integer
        On Error GoTo L0

        AUTOCAD_OPEN_1 = False
        ' GetObject with no path attaches to an already running instance. If none exists it raises
        ' COM error 429 and control jumps to L0.
        AutoCADObject = GetObject(, "AutoCAD.Application")
        AutoCADObject.Visible = True
L0:
        If AutoCADObject Is Nothing Or Err.Number = 429 Then
            AutoCADObject = CreateObject("AutoCAD.Application")
            AutoCADObject.Visible = True
        End If
        ' If an error occurred and no instance could be obtained either way, the function returns
        ' with its result still False.
        If Err.Number <> 0 And AutoCADObject Is Nothing Then
            AutoCADObject = Nothing
            Exit Function
        End If

        If AutoCADObject.Documents.Count > 0 Then
            For i = 0 To AutoCADObject.Documents.Count - 1
                ' Paths are compared case-insensitively. A document already open under this path
                ' is closed without saving and reopened, so it is read fresh from disk.
                If UCase(AutoCADObject.Documents.Item(i).FullName) = UCase(ORG_DWG) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    AutoCADObject.Documents.Open(ORG_DWG)
                    AcadDoc_BLOCK = AutoCADObject.Documents.Item(i)
                    Exit For
                Else
                    ' A new open is issued only on the last pass, which means no open document
                    ' matched.
                    If i = AutoCADObject.Documents.Count - 1 Then
                        AutoCADObject.Documents.Open(ORG_DWG)
                    End If
                End If
            Next
        Else
            AutoCADObject.Documents.Open(ORG_DWG)
        End If
        ' The document opened last is taken to be the active one, and every later call works on it
        ' through these handles.
        AcadDoc_Project = AutoCADObject.ActiveDocument
        AcadDocument = AutoCADObject.ActiveDocument
        AcadModelSpace = AcadDocument.ModelSpace
        AcadSummaryInfoClass = AcadDocument.SummaryInfo
        ' The trailing space acts as Enter on the AutoCAD command line and completes the command.
        ACAD_SendCommand("limits off ", AcadDoc_Project)
        ACAD_SendCommand("ucsicon OFF ", AcadDoc_Project)

        AUTOCAD_OPEN_1 = True
    End Function

    ''' <summary>
    ''' Refreshes TARGET_DWG as a copy of ORG_DWG and opens the copy. It returns True only after
    ''' every step succeeds.
    ''' </summary>
    Public Function AUTOCAD_OPEN(ByVal ORG_DWG As String, ByVal TARGET_DWG As String) As Boolean
        Dim i As Integer
        Dim _AcadDocument_Index As Integer
        On Error GoTo L0

        ' The result is False until Return True at the end, so any early exit reports failure.
        AUTOCAD_OPEN = True
        AUTOCAD_OPEN = False
        AutoCADObject = GetObject(, "AutoCAD.Application")
        AutoCADObject.Visible = True
L0:
        If AutoCADObject Is Nothing Or Err.Number = 429 Then
            AutoCADObject = CreateObject("AutoCAD.Application")
            AutoCADObject.Visible = True
        End If
        If Err.Number <> 0 And AutoCADObject Is Nothing Then
            AutoCADObject = Nothing
            Exit Function
        End If

        If AutoCADObject.Documents.Count > 0 Then
            For i = 0 To AutoCADObject.Documents.Count - 1
                ' If the target is already open in AutoCAD, it is closed without saving before its
                ' file is deleted and replaced by a fresh copy of the template.
                If UCase(AutoCADObject.Documents.Item(i).FullName) = UCase(TARGET_DWG) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    FileIO.FileSystem.DeleteFile(TARGET_DWG)
                    FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)
                    AcadDoc_BLOCK = AutoCADObject.Documents.Open(TARGET_DWG)
                    Exit For
                Else
                    If i = AutoCADObject.Documents.Count - 1 Then
                        ' When the target is not open here, any existing file is still passed to
                        ' AUTOCAD_EXIST_OPEN before it is deleted and recopied.
                        If FileIO.FileSystem.FileExists(TARGET_DWG) Then
                            AUTOCAD_EXIST_OPEN(TARGET_DWG, False)
                            FileIO.FileSystem.DeleteFile(TARGET_DWG)
                        End If
                        FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)

                        AutoCADObject.Documents.Open(TARGET_DWG)
                    End If
                End If
            Next
        Else
            If FileIO.FileSystem.FileExists(TARGET_DWG) Then
                AUTOCAD_EXIST_OPEN(TARGET_DWG, False)
                FileIO.FileSystem.DeleteFile(TARGET_DWG)
            End If
            FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)

            AutoCADObject.Documents.Open(TARGET_DWG)
        End If
        AcadDoc_Project = AutoCADObject.ActiveDocument
        AcadDocument = AutoCADObject.ActiveDocument
        AcadModelSpace = AcadDocument.ModelSpace
        AcadSummaryInfoClass = AcadDocument.SummaryInfo
        ACAD_SendCommand("limits off ", AcadDoc_Project)
        ACAD_SendCommand("ucsicon OFF ", AcadDoc_Project)
        Return True
    End Function
    ''' <summary>
    ''' Closes, without saving, the first open document whose path matches FILE_NAME
    ''' case-insensitively. Success also falls through L0, so the result is False unless an error
    ''' occurred, and then it is True.
    ''' </summary>
    Public Function AUTOCAD_EXIST_OPEN(ByVal FILE_NAME As String, Optional ByVal BLOCK_DWG As Boolean = False) As Boolean
        Dim i As Integer
        Dim _AcadDocument_Index As Integer
        On Error GoTo L0

        AUTOCAD_EXIST_OPEN = True
        If AutoCADObject Is Nothing Then
            AutoCADObject = GetObject(, "AutoCAD.Application")
        End If
        If AutoCADObject.Documents.Count > 0 Then
            For i = 0 To AutoCADObject.Documents.Count - 1
                If UCase(AutoCADObject.Documents.Item(i).FullName) = UCase(FILE_NAME) Then
                    AutoCADObject.Documents.Item(i).Close(False)
                    Exit For
                End If
            Next
        End If
L0:
        AUTOCAD_EXIST_OPEN = False
        If Err.Number <> 0 Then
            AUTOCAD_EXIST_OPEN = True
        End If
    End Function
    ''' <summary>
    ''' Sends a command to the given document, or to AcadDoc_Project when none is given. The command
    ''' is logged both before and after the send, and the second entry carries the error text if the
    ''' send failed.
    ''' </summary>
    Public Sub ACAD_SendCommand(ByVal COMMAND As String, Optional ByVal _AcadDocument As Object = Nothing)

        On Error GoTo L0
        ADD_AHU_DWG_SCRIPT(COMMAND)

        If _AcadDocument Is Nothing Then
            AcadDoc_Project.SendCommand(COMMAND)
        Else
            _AcadDocument.SendCommand(COMMAND)
        End If

L0:
        If Err.Number <> 0 Then
            ADD_AHU_DWG_SCRIPT(COMMAND, "", "", "", Err.Description)
        Else
            ADD_AHU_DWG_SCRIPT(COMMAND)
        End If
    End Sub
    ''' <summary>
    ''' Sets the Y scale and then the X scale of a block reference. Z is not changed.
    ''' </summary>
    Public Sub ACAD_SCALE(ByVal AcadBlockReference As Object, ByVal XSCALE As Double, ByVal YSCALE As Double)

        AcadBlockReference.YScaleFactor = YSCALE

        AcadBlockReference.XScaleFactor = XSCALE

    End Sub
    ''' <summary>
    ''' Closes without saving. A Nothing argument closes AcadDoc_Project, and any error is
    ''' swallowed.
    ''' </summary>
    Public Sub ACAD_Close(ByVal _AcadDocument)
        On Error GoTo L0
        If _AcadDocument Is Nothing Then
            AcadDoc_Project.Close(False)
        Else
            _AcadDocument.Close(False)
        End If
L0:
        If Err.Number <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' SummaryInfo.GetCustomByKey writes the value into its second, ByRef argument, which here is
    ''' the function's own result. If the call fails, the "" set just before it is returned.
    ''' </summary>
    Public Function GetCustomByKey(ByVal CustomByKey As String, ByVal CustomValue As String) As String
        On Error GoTo L0
        GetCustomByKey = ""
        AcadSummaryInfoClass.GetCustomByKey(CustomByKey, GetCustomByKey)

L0:
        If Err.Number <> 0 Then
        End If
    End Function
    ''' <summary>
    ''' Converts degrees to radians before setting Rotation. Example: RAD = 90 gives 2·π·90/360 ≈
    ''' 1.5708.
    ''' </summary>
    Public Sub SET_BLOCK_RADIAN(ByVal AcadBlockReference As Object, ByVal RAD As Double)
        Dim D As Double
        D = 2 * PI * RAD / 360
        AcadBlockReference.Rotation = D


    End Sub
    ''' <summary>
    ''' Returns False for every input and leaves VALUE untouched.
    ''' </summary>
    Public Function _BALLOON_BLOCK_YES_NO(ByVal BLOCK_NAME As String, ByRef VALUE() As String) As Boolean

        On Error GoTo L0
        _BALLOON_BLOCK_YES_NO = False
L0:
        If Err.Number <> 0 Then


        End If
    End Function

    ''' <summary>
    ''' An empty CustomValue removes the key. Otherwise any existing non-empty value is removed
    ''' first and the new value is added at L0. Example: key A holding "1", set to "2", reads "1",
    ''' removes A, then adds A = "2".
    ''' </summary>
    Public Sub SetCustomByKey(ByVal CustomByKey As String, ByVal CustomValue As String)
        Dim EXIST_VALUE As String
        On Error GoTo L0
        If CustomValue = "" Then
            AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
        Else
            EXIST_VALUE = ""
            AcadSummaryInfoClass.GetCustomByKey(CustomByKey, EXIST_VALUE)
            If EXIST_VALUE <> "" Then AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
        End If
L0:
        ' The add sits after L0, so it still runs when the read or the remove above fails.
        If CustomValue <> "" Then
            AcadSummaryInfoClass.AddCustomInfo(CustomByKey, CustomValue)
        End If
        If Err.Number <> 0 Then

        End If
    End Sub
    ''' <summary>
    ''' Removes a custom property. Errors, such as a failed remove, are swallowed.
    ''' </summary>
    Public Sub DELCustomByKey(ByVal CustomByKey As String)

        On Error GoTo L0
        AcadSummaryInfoClass.RemoveCustomByKey(CustomByKey)
L0:

        If Err.Number <> 0 Then


        End If
    End Sub
    ''' <summary>
    ''' Builds the approval drawing as a copy of ORG_DWG, zooms it to its extents, saves it and
    ''' closes it. Any error is reported in a message box.
    ''' </summary>
    Public Sub APPROVAL_DWG_MAKE(ByVal ORG_DWG As String, ByVal TARGET_DWG As String)
        Dim SUB_OK_NO As Integer

        On Error GoTo L0
        SUB_OK_NO = 0

        If FileIO.FileSystem.FileExists(TARGET_DWG) Then
            AUTOCAD_EXIST_OPEN(TARGET_DWG)
            FileIO.FileSystem.DeleteFile(TARGET_DWG)
        End If
        FileIO.FileSystem.CopyFile(ORG_DWG, TARGET_DWG, True)

        If AUTOCAD_OPEN(ORG_DWG, TARGET_DWG) = False Then Exit Sub

        ' The log is cleared after AUTOCAD_OPEN, so it begins with the ZOOM and QSAVE commands and
        ' not the open's own setup commands.
        _AHU_DWG_SCRIPT = Nothing
        ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        ACAD_SendCommand("ZOOM E ", AcadDoc_Project)
        ACAD_SendCommand("QSAVE ", AcadDoc_Project)
        ACAD_Close(AcadDoc_Project)

L0:
        If Err.Number <> 0 Then
            MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "MAKE_APPROVAL_DWG error")
        End If
    End Sub

    ''' <summary>
    ''' Adds a model-space line between two points exactly as given, with no Y flip, and returns it.
    ''' On failure it shows a message and logs the error.
    ''' </summary>
    Public Function LINE_WRITE(ByVal SPT() As Double, ByVal EPT() As Double)
        Dim ACAD_POINT_
        Dim ACAD_LINE_
        On Error GoTo L0
        ' The "x,y" log strings are built before AddLine so that the error handler can still log
        ' them.
        Dim SCRIPT(1) As String
        SCRIPT(0) = SPT(0) & "," & SPT(1)
        SCRIPT(1) = EPT(0) & "," & EPT(1)

        ACAD_LINE_ = AcadModelSpace.AddLine(SPT, EPT)
        LINE_WRITE = ACAD_LINE_
L0:
        If Err.Number <> 0 Then
            MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "LINE_WRITE error")
            ADD_AHU_DWG_SCRIPT("LINE_WRITE", SCRIPT(0), SCRIPT(1), "", Err.Description)
            Exit Function
        End If
        ' Success falls through L0 with Err.Number 0 and reaches this log entry.
        ADD_AHU_DWG_SCRIPT("LINE_WRITE", SCRIPT(0), SCRIPT(1))

    End Function


    ''' <summary>
    ''' Adds a line with an AutoCAD color index and linetype. With UP_DOWN, Y becomes HEIGHT_T − y;
    ''' for example, HEIGHT_T 500 and SPTY 120 give 380. Any error skips straight to L0, and the
    ''' function then returns Nothing.
    ''' </summary>
    Public Function DWG_LINE_WRITE(ByVal SPTX As Double, ByVal SPTY As Double, ByVal EPTX As Double, ByVal EPTY As Double, Optional ByVal COLOR As Integer = 7, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True)
        Dim ACAD_POINT_
        Dim ACAD_LINE_
        On Error GoTo L0
        Dim SCRIPT(1) As String
        Dim SPOINT(2) As Double
        Dim EPONT(2) As Double
        SPOINT(0) = SPTX
        If UP_DOWN = True Then
            SPOINT(1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - SPTY
        Else
            SPOINT(1) = SPTY

        End If

        SPOINT(2) = 0
        EPONT(0) = EPTX
        If UP_DOWN = True Then
            EPONT(1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - EPTY
        Else
            EPONT(1) = EPTY

        End If
        EPONT(2) = 0
        SCRIPT(0) = SPTX & "," & SPTY
        SCRIPT(1) = EPTX & "," & EPTY

        ACAD_LINE_ = AcadModelSpace.AddLine(SPOINT, EPONT)

        ACAD_LINE_.color = COLOR
        ACAD_LINE_.Linetype = LINE_TYPE

        Return ACAD_LINE_
L0:
    End Function

    ''' <summary>
    ''' Same as the index-color overload, except the color is applied afterwards by CHANGE_COLOR.
    ''' That call acts on the last created entity, so it must run right after AddLine.
    ''' </summary>
    Public Function DWG_LINE_WRITE(ByVal SPTX As Double, ByVal SPTY As Double, ByVal EPTX As Double, ByVal EPTY As Double, ByVal COLOR_ As Drawing.Color, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True, Optional ByVal THICKNESS As Double = 0.176) As Object
        Dim ACAD_POINT_
        Dim ACAD_LINE_
        On Error GoTo L0
        Dim SCRIPT(1) As String
        Dim SPOINT(2) As Double
        Dim EPONT(2) As Double
        SPOINT(0) = SPTX
        If UP_DOWN = True Then
            SPOINT(1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - SPTY
        Else
            SPOINT(1) = SPTY

        End If

        SPOINT(2) = 0
        EPONT(0) = EPTX
        If UP_DOWN = True Then
            EPONT(1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - EPTY
        Else
            EPONT(1) = EPTY

        End If
        EPONT(2) = 0
        SCRIPT(0) = SPTX & "," & SPTY
        SCRIPT(1) = EPTX & "," & EPTY

        ACAD_LINE_ = AcadModelSpace.AddLine(SPOINT, EPONT)

        ACAD_LINE_.Linetype = LINE_TYPE
        DWG_LINE_WRITE = ACAD_LINE_
        ACAD_LINE_.Thickness = THICKNESS
        CHANGE_COLOR(COLOR_)
L0:
    End Function

    ''' <summary>
    ''' Flattens the points into x,y,z triples for AddPolyline. Three points fill indices 0..8:
    ''' point i uses i·3, i·3+1 and i·3+2, with z = 0. The polyline is then recolored as the last
    ''' entity.
    ''' </summary>
    Public Sub DWG_P_LINE_WRITE(ByVal pt() As System.Drawing.PointF, ByVal COLOR_ As Drawing.Color, Optional ByVal LINE_TYPE As String = "Continuous", Optional ByVal UP_DOWN As Boolean = True)
        Dim ACAD_POINT_
        Dim ACAD_LINE_
        Dim COLOR As Integer
        Dim i As Integer
        On Error GoTo L0
        COLOR = GET_DWG_COLOR(COLOR_)
        Dim _PT_(0 To pt.GetUpperBound(0) * 3 + 2) As Double
        For i = 0 To pt.GetUpperBound(0)
            _PT_(i * 3) = pt(i).X
            If UP_DOWN = True Then
                _PT_(i * 3 + 1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - pt(i).Y
            Else
                _PT_(i * 3 + 1) = pt(i).Y

            End If
            _PT_(i * 3 + 2) = 0

        Next

        ACAD_LINE_ = AcadModelSpace.AddPolyline(_PT_)

        System.Windows.Forms.Application.DoEvents()
        CHANGE_COLOR(COLOR_)
L0:
    End Sub

    ''' <summary>
    ''' Maps Blue to 5, Red to 1 and Magenta to 6, and every other color to −1, which sends
    ''' CHANGE_COLOR down its true-color path. Color equality also compares the named state, so
    ''' Color.FromArgb(0,0,255) does not equal Color.Blue and maps to −1.
    ''' </summary>
    Public Function GET_DWG_COLOR(ByVal COLOR_ As Drawing.Color) As Integer
        If COLOR_ = Drawing.Color.Blue Then
            GET_DWG_COLOR = 5
        ElseIf COLOR_ = Drawing.Color.Red Then
            GET_DWG_COLOR = 1
        ElseIf COLOR_ = Drawing.Color.Magenta Then
            GET_DWG_COLOR = 6
        Else
            GET_DWG_COLOR = -1
        End If

    End Function

    Public Function DWG_TEXT_WRITE_(ByVal TEXT As String,
                                    ByVal PT() As Double,
                                    Optional ByVal TEXT_HEIGHT As Double = 2,
                                    Optional ByVal CENTER_ALIGN As Boolean = True,
                                    Optional ByVal STYLENAME As String = "",
                                    Optional ByVal Height As Double = 1.6589,
                                    Optional ByVal UP_DOWN As Boolean = True) As Object

        Dim AcadText_
        On Error GoTo L0
        ' Arrays are reference types, so POINT now is PT. The flip below therefore rewrites the
        ' caller's PT, and AddText places the text at the flipped Y. Example: HEIGHT_T 1000, PT(1)
        ' 100 and Height 15 give a Y of 885.
        POINT = PT
        If UP_DOWN Then
            POINT(1) = _GS_DATA_Define.MIN_MAX_REC.HEIGHT_T - PT(1) - Height
        End If

        ' Empty text returns Nothing without adding an entity, although the caller's point has
        ' already been flipped.
        If TEXT = "" Then Exit Function
        AcadText_ = AcadModelSpace.AddText(TEXT, PT, TEXT_HEIGHT)
        If STYLENAME <> "" Then AcadText_.StyleName = STYLENAME


        If CENTER_ALIGN = True Then
            ' Non-left alignments position the text by TextAlignmentPoint, so that point is set to
            ' PT right after the alignment changes.
            AcadText_.Alignment = Autodesk.AutoCAD.Interop.Common.AcAlignment.acAlignmentCenter
            AcadText_.TextAlignmentPoint = PT
        Else
            AcadText_.Alignment = Autodesk.AutoCAD.Interop.Common.AcAlignment.acAlignmentLeft
        End If

        DWG_TEXT_WRITE_ = AcadText_
        ' Height overrides the TEXT_HEIGHT used at creation, so Height decides the final size.
        AcadText_.Height = Height

L0:
    End Function
    ''' <summary>
    ''' Writes CHANGE.SCR, replacing any earlier copy, and runs it. The script selects the last
    ''' entity (L), ends the selection, and changes its color (P, C) to either an index or a true
    ''' color (T plus "r,g,b"). Examples: Color.Red writes 1, FromArgb(0,128,0) writes T then
    ''' 0,128,0, and white or black writes 7.
    ''' </summary>
    Public Sub CHANGE_COLOR(ByVal COLOR_ As Drawing.Color)
        Dim COLOR As Integer
        COLOR = GET_DWG_COLOR(COLOR_)
        ' And binds tighter than Or, so this tests for pure white, pure black, or a color named
        ' Black.
        If COLOR_.R = 255 And COLOR_.G = 255 And COLOR_.B = 255 Or COLOR_.R = 0 And COLOR_.G = 0 And COLOR_.B = 0 Or UCase(COLOR_.Name) = "BLACK" Then
            COLOR = 7
        End If

        Dim INPUT As FileInfo
        Dim SR As StreamWriter
        Dim S
        S = _GS_DATA_Define.App_Path & "\DOC\카다로그\CHANGE.SCR"
        INPUT = New FileInfo(S)
        SR = New StreamWriter(S, False)
        SR.WriteLine("CHANGE")
        SR.WriteLine("L")
        SR.WriteLine("")
        SR.WriteLine("P")
        SR.WriteLine("C")
        If COLOR < 0 Then
            SR.WriteLine("T")
            If COLOR_ = Drawing.Color.Black Then COLOR_ = Drawing.Color.White
            If COLOR_.R = 0 And COLOR_.G = 0 And COLOR_.B = 0 Then COLOR_ = Drawing.Color.White
            Dim RGB As String
            RGB = COLOR_.R & "," & COLOR_.G & "," & COLOR_.B
            SR.WriteLine(RGB)
        Else
            SR.WriteLine(COLOR)
        End If
        SR.WriteLine("")
        SR.Close()
        ' FILEDIA 0 makes SCRIPT take the file path from the command line instead of a file
        ' dialog. The setting is restored to 1 afterwards.
        ACAD_SendCommand("FILEDIA 0 ", AcadDoc_Project)
        ACAD_SendCommand("SCRIPT """ & S & """" & vbCrLf, AcadDoc_Project)
        ACAD_SendCommand("FILEDIA 1 ", AcadDoc_Project)

    End Sub

    ''' <summary>
    ''' Wraps DWG_TEXT_WRITE_ with a three-element point at z = 0, then applies the color.
    ''' </summary>
    Public Function DWG_TEXT_WRITE(ByVal COLOR_ As Drawing.Color,
                                   ByVal TEXT As String,
                                   ByVal PTX As Double,
                                   ByVal PTY As Double,
                                   Optional ByVal TEXT_HEIGHT As Double = 2,
                                   Optional ByVal CENTER_ALIGN As Boolean = True,
                                   Optional ByVal STYLENAME As String = "",
                                   Optional ByVal Height As Double = 10,
                                   Optional ByVal UP_DOWN As Boolean = True) As Object

        Dim AcadText_
        Dim PT(2) As Double

        Dim COLOR As Integer
        On Error GoTo L0

        COLOR = GET_DWG_COLOR(COLOR_)

        PT(0) = PTX
        PT(1) = PTY
        PT(2) = 0
        ' Height is always 15 here, whatever the caller passes, so both the flip offset and the
        ' final text height use 15.
        Height = 15
        DWG_TEXT_WRITE = DWG_TEXT_WRITE_(TEXT, PT, TEXT_HEIGHT, CENTER_ALIGN, STYLENAME, Height, UP_DOWN)
        ' This is skipped for empty text because no entity was added, and CHANGE_COLOR would
        ' otherwise recolor whatever entity was created last.
        If TEXT <> "" Then CHANGE_COLOR(COLOR_)
L0:


    End Function
End Module
End Namespace
