' Fills a standard AutoCAD drawing template with product data by driving AutoCAD through
' late-bound COM calls. DWG_CREATE_AUTO_DWG first copies the template into the DOC\DWG output
' folder. It then opens the copy in a running or newly started AutoCAD and walks model space once.
' During the walk, placeholder texts on the DATA layer are overwritten with fields of the
' conversion record, and texts reading 7 to 10 mark where extra note lines go. After the walk the
' notes are added, the drawing is saved with retries, optionally exported to PDF and closed; the
' module-level AutoCADObject_AUTO_DWG keeps the AutoCAD instance between calls.
Namespace ObnoNia
Partial Module Mod_Upgrade
    ''' <summary>
    ''' The output name comes from DWG_NAME, so an earlier drawing with the same name is replaced.
    ''' Errors before the On Error statements, such as a failed folder creation, delete or copy,
    ''' reach the caller directly and skip the AutoCAD cleanup at L1.
    ''' </summary>
    Public Sub DWG_CREATE_AUTO_DWG(ByVal 도면내용변환_TMP As _GS_DATA_Define._도면내용변환내용, ByVal 자동생성도면_TMP As _GS_DATA_Define._자동생성도면)
        Dim Dwg_obj_tmp As Object
        Dim obj_tmp As Object
        Dim 도면파일명 As String
        Dim 파일명 As String
        Dim 표준도면 As String
        Dim col_no As Integer
        Dim 문자열내용 As String
        Dim Layer_Name As String
        Dim Type_Name As String
        Dim TEXT_OBJ As Object

        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\")

        ' An empty 저장폴더 puts the drawing straight into DOC\DWG; otherwise a subfolder is created
        ' first. 파일명 is the .BAK path beside the drawing and is deleted after the close.
        If 자동생성도면_TMP.저장폴더 <> "" Then
            FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\DWG\" & 자동생성도면_TMP.저장폴더)
            도면파일명 = App_Path & "\DOC\DWG\" & 자동생성도면_TMP.저장폴더 & "\" & DWG_NAME(자동생성도면_TMP) & ".DWG"
            파일명 = App_Path & "\DOC\DWG\" & 자동생성도면_TMP.저장폴더 & "\" & DWG_NAME(자동생성도면_TMP) & ".BAK"
        Else
            도면파일명 = App_Path & "\DOC\DWG\" & DWG_NAME(자동생성도면_TMP) & ".DWG"
            파일명 = App_Path & "\DOC\DWG\" & DWG_NAME(자동생성도면_TMP) & ".BAK"
        End If
        표준도면 = App_Path & "\STD_DWG\" & 자동생성도면_TMP.표준도면명
        ' A template name without the extension gets it appended, e.g. "ABC" becomes "ABC.DWG",
        ' while "abc.dwg" is left as it is because the test is on the upper-cased text.
        If UCase(표준도면).Contains(".DWG") = False Then 표준도면 = 표준도면 & ".DWG"

        ' CopyFile without the overwrite flag fails when the target exists, so an existing drawing
        ' of this name is deleted first.
        Dim NewFileName = FileIO.FileSystem.GetFileInfo(도면파일명)
        If NewFileName.Exists = True Then FileIO.FileSystem.DeleteFile(도면파일명)
        FileIO.FileSystem.CopyFile(표준도면, 도면파일명)

        ' GetObject raises when no AutoCAD is running, and Resume Next lets CreateObject start one
        ' instead. A failed CreateObject is also swallowed here; the next member call on the empty
        ' reference then raises and jumps to L1.
        On Error Resume Next
        AutoCADObject_AUTO_DWG = GetObject(, "AutoCAD.Application")
        If AutoCADObject_AUTO_DWG Is Nothing = True Then
            AutoCADObject_AUTO_DWG = CreateObject("AutoCAD.Application")
        End If

        On Error GoTo L1
        ' col_no counts replaced placeholders and drives the early exit of the entity walk.
        col_no = 0
        AutoCADObject_AUTO_DWG.Visible = True
        AutoCADObject_AUTO_DWG.Documents.Open(도면파일명)


        ' If another document became active, the open is repeated; after 11 failed tries an error
        ' is raised and handled at L1.
        If AutoCADObject_AUTO_DWG.ActiveDocument.FullName <> 도면파일명 Or AutoCADObject_AUTO_DWG.ActiveDocument.FullName = "" Then
            Dim OpenCount As Integer = 0
            While (True)
                AutoCADObject_AUTO_DWG.Documents.Open(도면파일명)

                OpenCount += 1

                If AutoCADObject_AUTO_DWG.ActiveDocument.FullName = 도면파일명 Then Exit While
                If OpenCount > 10 Then Throw New System.InvalidOperationException(도면파일명)

            End While
        End If

        System.Threading.Thread.Sleep(1000)
        ' Dwg_obj_tmp keeps the document for the PDF export; obj_tmp is model space, which is both
        ' scanned and added to.
        Dwg_obj_tmp = AutoCADObject_AUTO_DWG.ActiveDocument
        obj_tmp = Dwg_obj_tmp.ModelSpace

        ' Loop_start starts True and is only ever set True, so the exit tests in the walk depend
        ' on col_no alone.
        Dim Loop_start As Boolean = True
        Dim Q_COUNT As Integer
        Dim T_POINT(2), SPACING(2), EXCEL(2) As Double
        'T_POINT(2),SPACING(2) 좌표가 골치임..............
        Dim LAYER As String
        LAYER = "PAINT"
        ' Rows 7 to 10 hold the insertion points of the marker texts, and -9999 in a row means
        ' that marker has not been seen yet.
        Dim A(10, 2) As Double

        For Q_COUNT = 0 To 10
            A(Q_COUNT, 0) = -9999
            A(Q_COUNT, 1) = -9999
        Next Q_COUNT

        Dim A_OBJ As Object
        Dim TEXT_HEIGHT As Double
        ' T_POINT(0) keeps the -9999 sentinel unless a marker pair is completed, and that sentinel
        ' decides whether any notes are added.
        T_POINT(0) = -9999

        'AUTO Dimension조절
        If (도면내용변환_TMP.OUT_TYPE >= 0) Then OUT_DIMENSION_EDIT(obj_tmp, 도면내용변환_TMP, 자동생성도면_TMP)

        ' The walk runs from the last entity down to index 0.
        For Q_COUNT = obj_tmp.Count - 1 To 0 Step -1
            Layer_Name = UCase(obj_tmp.Item(Q_COUNT).Layer)
            Type_Name = obj_tmp.Item(Q_COUNT).EntityName

            ' Marker detection applies to text on any layer and runs before, and separately from,
            ' the DATA-layer replacement.
            If UCase(obj_tmp.Item(Q_COUNT).EntityName) = "ACDBTEXT" Then
                문자열내용 = UCase(obj_tmp.Item(Q_COUNT).TextString)
                TEXT_OBJ = obj_tmp.Item(Q_COUNT)

                ' Only a text of exactly 7, 8, 9 or 10 passes this test. The last marker found
                ' sets the height and layer of the added notes.
                If Val(문자열내용) >= 7 And Val(문자열내용) <= 10 And (문자열내용.Length = 1 Or 문자열내용 = "10") Then
                    ' Each marker's point goes into the row of its own number, so a later text
                    ' with the same number overwrites the earlier one.
                    EXCEL = TEXT_OBJ.InsertionPoint
                    A(Val(문자열내용), 0) = EXCEL(0)
                    A(Val(문자열내용), 1) = EXCEL(1)
                    TEXT_HEIGHT = TEXT_OBJ.Height
                    LAYER = TEXT_OBJ.Layer

                    ' Every marker hit rechecks all three pairs in order, so a complete 9/10 pair
                    ' overrides 8/9, which overrides 7/8. Example: 7 at (100, 50) and 8 at (100,
                    ' 60) give T_POINT (100, 70) and SPACING(1) 80, so the notes start one marker
                    ' step above 8 and advance by 10.
                    If A(7, 0) <> -9999 And A(8, 0) <> -9999 Then
                        T_POINT(0) = A(7, 0)
                        T_POINT(1) = A(8, 1) + (A(8, 1) - A(7, 1))
                        SPACING(0) = A(8, 0)
                        SPACING(1) = A(8, 1) + (A(8, 1) - A(7, 1)) * 2
                    End If

                    ' This pair takes the x of marker 8, not 9, for both the note origin and
                    ' SPACING(0).
                    If A(8, 0) <> -9999 And A(9, 0) <> -9999 Then
                        T_POINT(0) = A(8, 0)
                        T_POINT(1) = A(9, 1) + (A(9, 1) - A(8, 1))
                        SPACING(0) = A(8, 0)
                        SPACING(1) = A(9, 1) + (A(9, 1) - A(8, 1)) * 2
                    End If

                    If A(9, 0) <> -9999 And A(10, 0) <> -9999 Then
                        T_POINT(0) = A(10, 0)
                        T_POINT(1) = A(10, 1) + (A(10, 1) - A(9, 1))
                        SPACING(0) = A(10, 0)
                        SPACING(1) = A(10, 1) + (A(10, 1) - A(9, 1))
                        Loop_start = True
                    End If
                End If
            End If

            ' A DATA-layer text is replaced only when its whole string, upper-cased, equals one of
            ' the codes below; any other text stays as it is and is not counted.
            If UCase(obj_tmp.Item(Q_COUNT).Layer) = "DATA" Then
                문자열내용 = UCase(obj_tmp.Item(Q_COUNT).TextString)

                If UCase(obj_tmp.Item(Q_COUNT).EntityName) = "ACDBTEXT" Then
                    'FirstSector B 문자열
                    If UCase(obj_tmp.Item(Q_COUNT).TextString) = "B" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.B
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "C" Then

                        ' Val then "0.0#" gives one or two decimals, e.g. "12.345" becomes "12.35"
                        ' and "12" becomes "12.0".
                        obj_tmp.Item(Q_COUNT).TextString = Format(Val(도면내용변환_TMP.C), "0.0#")
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "D" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.D
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "E" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.E
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "K" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.K
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "F" Then

                        ' "0.0##" keeps up to three decimals, e.g. "3" becomes "3.0" and "2.5"
                        ' stays "2.5".
                        obj_tmp.Item(Q_COUNT).TextString = Format(Val(도면내용변환_TMP.F), "0.0##")
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "G" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.G
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "H" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.H

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "I" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.I
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "J" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.J

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "L" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.L

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "M" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.M
                        col_no = col_no + 1

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "N" Then

                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.N
                        col_no = col_no + 1


                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "O" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.O

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "P" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.P

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "Q" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.Q

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "R" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.R

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "S" Then

                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.S

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "T" Then
                        col_no = col_no + 1
                        ' T gets the template name unless AlvaVanUser is set, PrjNo is not
                        ' negative and the shared 도면대장등록 flag is on. In that case it gets 도면번호
                        ' plus a revision suffix: revision "2" adds "-R2", and revision "0" adds
                        ' nothing.
                        If GS_금성외부만적용.AlvaVanUser Then
                            If 자동생성도면_TMP.PrjNo < 0 Or _GS_DATA_Define.자동생성도면.도면대장등록 = False Then
                                obj_tmp.Item(Q_COUNT).TextString = 자동생성도면_TMP.표준도면
                            Else
                                obj_tmp.Item(Q_COUNT).TextString = 자동생성도면_TMP.도면번호 & IIf(자동생성도면_TMP.REVISION = "0", "", "-R" & 자동생성도면_TMP.REVISION)
                            End If
                        Else
                            obj_tmp.Item(Q_COUNT).TextString = 자동생성도면_TMP.표준도면
                        End If
                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "U" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.U

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "HP" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.HP

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "PU" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.PU

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "IB" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.IB

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "SH" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.SH

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "BO" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.BO

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "IM" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.IM

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "CA" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.CA

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "HO" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.HO

                    ElseIf UCase(obj_tmp.Item(Q_COUNT).TextString) = "IS" Then
                        col_no = col_no + 1
                        obj_tmp.Item(Q_COUNT).TextString = 도면내용변환_TMP.ISS
                    End If
                End If
            End If

            ' The walk stops once 30 placeholders (when 방진재종류 is "5") or 32 have been replaced.
            ' Entities at lower indices, including any markers there, are then never examined.
            If 자동생성도면_TMP.방진재종류 = "5" And col_no >= 30 And Loop_start = True Then Exit For


            If col_no >= 32 And Loop_start = True Then Exit For
        Next Q_COUNT

        If T_POINT(0) <> -9999 Then
            Dim SPACING_GAP As Double
            ' The step between note lines is the distance from the first note to SPACING(1),
            ' applied upward after each line is added.
            SPACING_GAP = SPACING(1) - T_POINT(1)
            Dim Space_text() As String = {"", "", "", "", ""}
            Dim I_good As Integer

            Space_text(0) = "* 축간거리 :       * 벨트길이 : "

            Space_text(1) = "* 벨트커버 : PA3758(노란색계열) "

            Space_text(2) = "* 색상 : " & 도면내용변환_TMP.색상

            ' Space_text(3) stays empty unless the motor flag is set. Empty entries are skipped
            ' without moving the insertion point, so the remaining lines keep an even spacing.
            If 도면내용변환_TMP.MOTOR_사급 = True Then Space_text(3) = "* 모터 : 사급 "

            If 도면내용변환_TMP.좌우대칭 = "좌우대칭" Then

                Space_text(4) = "* 수량 : " & 도면내용변환_TMP.수량 & " EA (좌,우대칭)"
            Else
                Space_text(4) = "* 수량 : " & 도면내용변환_TMP.수량 & " EA"
            End If

            I_good = Space_text.GetUpperBound(0)

            For Q_COUNT = 0 To I_good
                If Space_text(Q_COUNT) <> "" Then
                    ' Each note takes the height and layer of the last marker text read, and the
                    ' style STYLE1.
                    A_OBJ = obj_tmp.AddText(Space_text(Q_COUNT), T_POINT, TEXT_HEIGHT)
                    A_OBJ.StyleName = "STYLE1"
                    A_OBJ.Layer = LAYER
                    T_POINT(1) = T_POINT(1) + SPACING_GAP
                End If
            Next Q_COUNT
        End If

        AutoCADObject_AUTO_DWG.ActiveDocument.Save()
        AutoCADObject_AUTO_DWG.Update()
        AutoCADObject_AUTO_DWG.Visible = True

        '파일 복사 에러처리 임,
        If AutoCADObject_AUTO_DWG.ActiveDocument.Saved = False Then
            Dim Err_sc As Integer = 0
            While (True)
                AutoCADObject_AUTO_DWG.ActiveDocument.Save()
                AutoCADObject_AUTO_DWG.Update()
                AutoCADObject_AUTO_DWG.Visible = True
                Err_sc = Err_sc + 1
                If AutoCADObject_AUTO_DWG.ActiveDocument.Saved = True Then Exit While
                If Err_sc > 10 Then Exit While
            End While
        End If

        AutoCADObject_AUTO_DWG.ActiveDocument.Save()

        ' The PDF export gets the still-open document, so it has to run before the close.
        If _GS_DATA_Define.AUTODWG_USER = True Then
            ACAD_PDF_MAKE(Dwg_obj_tmp)
        End If
        AutoCADObject_AUTO_DWG.ActiveDocument.CLOSE()
        ' Deleting the .BAK file beside the drawing leaves only the .DWG in the output folder.
        If FileIO.FileSystem.FileExists(파일명) = True Then FileIO.FileSystem.DeleteFile(파일명)
L1:
        ' Normal completion also falls through to this label, and the block acts only when Err
        ' holds an error. The exception is captured before Err.Clear resets Err, and Kill_Process
        ' is called with ACAD.EXE.
        If Err.Number <> 0 Then
            Dim Err_ex As System.Exception = Err.GetException()
            Err.Clear()
            Kill_Process("ACAD.EXE")
            ' Clearing the shared reference makes the next call go through GetObject or
            ' CreateObject again.
            AutoCADObject_AUTO_DWG = Nothing
            ' The captured exception is rethrown so the caller sees the original failure after the
            ' AutoCAD cleanup.
            Throw Err_ex
        End If
    End Sub
End Module
End Namespace
