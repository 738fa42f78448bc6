' Builds a drawing from a standard template by copying it into an output folder and opening it in
' AutoCAD through late-bound COM. It then fills placeholder texts with values from the conversion
' record and writes the note lines. The template is copied first, then AutoCAD is started or
' attached, the copy is opened with retries, dimensions are edited, and model space is scanned
' once from its last entity. Paint and belt notes are added after the scan, and the document is
' saved with retries before its .BAK file is deleted. The batch flags _DWG_BATCH_JOB and
' _DWG_BATCH_JOB_CNT are shared across calls and decide whether a new AutoCAD instance is created.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO
Imports DorriVioConstrucWork
Imports mText.clsText
Imports OLEPRNLib
Imports Word = Microsoft.Office.Interop.Word
Imports DorriVioCls
Imports GsPDF.PDFCreatorClass
Imports GsPDF.TPVGModule

Namespace ObnoNia
Partial Module Mod_Upgrade
    ''' <summary>
    ''' 자동생성도면_TMP chooses the folders, file name, template and drawing number. 도면내용변환_TMP supplies
    ''' the texts written into the drawing. On success nothing is returned or shown, and every
    ''' failure ends in the same message box.
    ''' </summary>
    Public Sub DWG_CREATE(ByVal 도면내용변환_TMP As _GS_DATA_Define._도면내용변환내용, ByVal 자동생성도면_TMP As _GS_DATA_Define._자동생성도면)
        ' These are all Object, so every AutoCAD member call is bound at run time; that needs
        ' Option Strict Off and gives no compile-time checking.
        Dim Acad, AcadDoc, AcadModelSpace, AcadPnt, TextEntity As Object
        Dim ii As Integer
        Dim EntityLayer, EntityName, ACDBTEXT As String
        Dim TextHEIGHT As Double
        On Error GoTo ERR_PROC
        ' FILE1 is the drawing that gets edited, FILE2 is the template it is copied from, and
        ' CTLFILE is the backup name beside FILE1 that is removed at the end.
        Dim FILE1, FILE2, CTLFILE As String
        If 자동생성도면_TMP.AUTODWG = False Then
            ' FileSystem.CreateDirectory does nothing for a folder that already exists, so
            ' repeated runs into the same 저장폴더 succeed.
            FileSystem.CreateDirectory(_GS_DATA_Define.App_Path + "\DOC\DWG\")
            FileSystem.CreateDirectory(_GS_DATA_Define.App_Path + "\DOC\DWG\" + 자동생성도면_TMP.저장폴더)
            FILE1 = _GS_DATA_Define.App_Path + "\DOC\DWG\" + 자동생성도면_TMP.저장폴더 + "\" + DWG_NAME(자동생성도면_TMP) + ".DWG"
            CTLFILE = _GS_DATA_Define.App_Path + "\DOC\DWG\" + 자동생성도면_TMP.저장폴더 + "\" + DWG_NAME(자동생성도면_TMP) + ".BAK"
            ' Nothing is appended to 표준도면명, so it must already carry its file extension.
            FILE2 = _GS_DATA_Define.App_Path + "\STD_DWG\" + 자동생성도면_TMP.표준도면명
        Else
            FileSystem.CreateDirectory(_GS_DATA_Define.App_Path + "\AUTODWG")
            FileSystem.CreateDirectory(_GS_DATA_Define.App_Path + "\AUTODWG\" + 자동생성도면_TMP.저장폴더)
            FILE1 = _GS_DATA_Define.App_Path + "\AUTODWG\" + 자동생성도면_TMP.저장폴더 + "\" + DWG_NAME(자동생성도면_TMP) + ".DWG"
            CTLFILE = _GS_DATA_Define.App_Path + "\AUTODWG\" + 자동생성도면_TMP.저장폴더 + "\" + DWG_NAME(자동생성도면_TMP) + ".BAK"
            FILE2 = _GS_DATA_Define.App_Path + "\STD_DWG\" + 자동생성도면_TMP.표준도면명
        End If
        If GS_금성외부만적용.AlvaVanUser = False Then
            FILE2 = _GS_DATA_Define.App_Path + "\STD_DWG\" + 자동생성도면_TMP.표준도면명
        End If

        ' CopyFile without the overwrite flag throws when the target exists, so any earlier output
        ' is deleted first. Every run therefore starts from a fresh template copy.
        If FileSystem.GetFileInfo(FILE1).Exists Then Call FileSystem.DeleteFile(FILE1)
        Call FileSystem.CopyFile(FILE2, FILE1)

        ' Each SHX file is copied only when the output folder lacks it and STD_DWG has it. A file
        ' already in place is never overwritten, and a missing source is not an error.
        If GS_금성외부만적용.AlvaVanUser = False Then
            '금성외부만적용에서는 구 버전에서 필요한 파일만 사용 신버전에서는 표준도면 사용
            If FileSystem.GetFileInfo(Path.GetDirectoryName(FILE1) + "\HBRDS.SHX").Exists = False _
                And FileSystem.GetFileInfo(_GS_DATA_Define.App_Path + "\STD_DWG\HBRDS.SHX").Exists = True Then
                Call FileSystem.CopyFile(_GS_DATA_Define.App_Path + "\STD_DWG\HBRDS.SHX", Path.GetDirectoryName(FILE1) + "\HBRDS.SHX")
            End If
            If FileSystem.GetFileInfo(Path.GetDirectoryName(FILE1) + "\HBRGD.SHX").Exists = False _
                And FileSystem.GetFileInfo(_GS_DATA_Define.App_Path + "\STD_DWG\HBRGD.SHX").Exists = True Then
                Call FileSystem.CopyFile(_GS_DATA_Define.App_Path + "\STD_DWG\HBRGD.SHX", Path.GetDirectoryName(FILE1) + "\HBRGD.SHX")
            End If
            If FileSystem.GetFileInfo(Path.GetDirectoryName(FILE1) + "\HBRMJ.SHX").Exists = False _
                And FileSystem.GetFileInfo(_GS_DATA_Define.App_Path + "\STD_DWG\HBRMJ.SHX").Exists = True Then
                Call FileSystem.CopyFile(_GS_DATA_Define.App_Path + "\STD_DWG\HBRMJ.SHX", Path.GetDirectoryName(FILE1) + "\HBRMJ.SHX")
            End If

        End If


        ' From here on every failed AutoCAD call is skipped and execution continues; the error is
        ' reported at ERR_PROC. Only a failure in the folder or file copying above jumps straight
        ' to ERR_PROC and leaves before AutoCAD is touched.
        On Error Resume Next
        ' In a batch, only the call that finds the counter at 0 starts AutoCAD; each later call
        ' attaches to the running instance. The counter rises by one on every batch call, and it
        ' is never reset here.
        If _DWG_BATCH_JOB = True Then
            If _DWG_BATCH_JOB_CNT = 0 Then
                ''OPEN CAD
                Acad = CreateObject("AutoCAD.Application")
            Else
                ''CAD 실행되있을때 
                Acad = GetObject(, "AutoCAD.Application")
            End If
            _DWG_BATCH_JOB_CNT = _DWG_BATCH_JOB_CNT + 1
        Else
            ''OPEN CAD
            Acad = CreateObject("AutoCAD.Application")
        End If

        ' ii counts the placeholders replaced so far; the scan stops early once it reaches the
        ' limits checked at the end of the loop body.
        ii = 0

        ''OPEN CAD
        Acad.Visible = True

        ''OPEN CAD FILE
        Acad.Documents.Open(FILE1)

        ' If the active document is not the copy just opened, opening is retried. After the
        ' eleventh failed retry the user is told and the sub returns without saving, which skips
        ' ERR_PROC.
        If Acad.ActiveDocument.FullName <> FILE1 _
            Or Acad.ActiveDocument.FullName = "" Then
            Dim CntCad As Integer = 0
            Do
                ''OPEN CAD FILE
                Acad.Documents.Open(FILE1)
                CntCad = CntCad + 1
                If UCase(Acad.ActiveDocument.FullName) = UCase(FILE1) Then
                    Exit Do
                Else
                    If CntCad > 10 Then
                        MsgBox(자동생성도면_TMP.표준도면명 + " 도면생성오류", MsgBoxStyle.OkOnly, "도면 자동생성오류")
                        Exit Sub
                    End If
                End If
            Loop
        End If

        ''WAIT....
        System.Threading.Thread.Sleep(1000)

        AcadDoc = Acad.ActiveDocument
        AcadModelSpace = AcadDoc.ModelSpace

        ' ZERO is only ever set to True, so the early exits in the scan depend on ii alone.
        Dim ZERO As Boolean = True
        Dim InsertionPoint1(2) As Double
        Dim InsertionPoint2(2) As Double
        Dim InsertionPoint3(2) As Double
        Dim LayerName As String = "PAINT"
        ' Rows 7 to 10 hold the X and Y of the marker texts "7" to "10", and -9999 means that
        ' marker has not been found yet.
        Dim InsertionPointB(10, 2) As Double
        Dim PaintDist As Double = 0
        Dim cyy As Integer = 0
        For cyy = 0 To 10
            InsertionPointB(cyy, 0) = -9999
            InsertionPointB(cyy, 1) = -9999
        Next
        ' An X of -9999 means no anchor for the notes was found, and the notes block after the
        ' scan is skipped.
        InsertionPoint1(0) = -9999


        ' OUT_TYPE also decides later whether the belt note shows the shaft distance value or an
        ' empty field.
        If 도면내용변환_TMP.OUT_TYPE >= 0 Then
            Call OUT_DIMENSION_EDIT(AcadModelSpace, 도면내용변환_TMP, 자동생성도면_TMP)
        End If

        Dim ENTITY_NO As Integer = 0
        ' Scanning downward from Count - 1 visits each entity once. Reading TextString from a DATA
        ' entity that is not text fails silently and leaves ACDBTEXT holding its previous value;
        ' the ACDBTEXT check inside keeps such entities untouched.
        For ENTITY_NO = AcadModelSpace.Count - 1 To 0 Step -1
            EntityLayer = UCase(AcadModelSpace.Item(ENTITY_NO).Layer)
            EntityName = AcadModelSpace.Item(ENTITY_NO).EntityName

            If UCase(AcadModelSpace.Item(ENTITY_NO).EntityName) = "ACDBTEXT" Then
                ACDBTEXT = UCase(AcadModelSpace.Item(ENTITY_NO).TextString)
                ' The same model space object is stored again for every text entity met.
                _GS_Dwg_Module.AcadModelSpace = AcadModelSpace
                TextEntity = AcadModelSpace.Item(ENTITY_NO)
                ' Only the exact texts "7", "8", "9" and "10" count as markers. "7A" gives Val 7
                ' but has length 2, and "08" is neither one character nor "10", so both are
                ' ignored.
                If Val(ACDBTEXT) >= 7 And Val(ACDBTEXT) <= 10 And (ACDBTEXT.Length = 1 Or ACDBTEXT = "10") Then
                    InsertionPoint3 = TextEntity.InsertionPoint
                    InsertionPointB(Val(ACDBTEXT), 0) = InsertionPoint3(0)
                    InsertionPointB(Val(ACDBTEXT), 1) = InsertionPoint3(1)

                    TextHEIGHT = TextEntity.Height
                    ' LAYERNAME and LayerName are the same variable, since VB names ignore case.
                    ' The notes therefore get the layer and height of the last marker read.
                    LAYERNAME = TextEntity.Layer
                    ' The anchor is one marker spacing past the later marker. With Y7 = 100 and Y8
                    ' = 90, PaintDist is -10 and the anchor Y is 80. The pairs are checked in the
                    ' order 7-8, 8-9, 9-10, so the last complete pair wins, and its X comes from
                    ' marker 7, 8 or 10 respectively.
                    If InsertionPointB(7, 0) <> -9999 And InsertionPointB(8, 0) <> -9999 Then
                        InsertionPoint1(0) = InsertionPointB(7, 0)
                        InsertionPoint1(1) = InsertionPointB(8, 1) + (InsertionPointB(8, 1) - InsertionPointB(7, 1))
                        InsertionPoint2(0) = InsertionPointB(8, 0)
                        InsertionPoint2(1) = InsertionPointB(8, 1) + (InsertionPointB(8, 1) - InsertionPointB(7, 1)) * 2
                        PaintDist = InsertionPointB(8, 1) - InsertionPointB(7, 1)
                    End If

                    If InsertionPointB(8, 0) <> -9999 And InsertionPointB(9, 0) <> -9999 Then
                        InsertionPoint1(0) = InsertionPointB(8, 0)
                        InsertionPoint1(1) = InsertionPointB(9, 1) + (InsertionPointB(9, 1) - InsertionPointB(8, 1))
                        InsertionPoint2(0) = InsertionPointB(8, 0)
                        InsertionPoint2(1) = InsertionPointB(9, 1) + (InsertionPointB(9, 1) - InsertionPointB(8, 1)) * 2
                        PaintDist = InsertionPointB(9, 1) - InsertionPointB(8, 1)
                    End If

                    If InsertionPointB(9, 0) <> -9999 And InsertionPointB(10, 0) <> -9999 Then
                        InsertionPoint1(0) = InsertionPointB(10, 0)
                        InsertionPoint1(1) = InsertionPointB(10, 1) + (InsertionPointB(10, 1) - InsertionPointB(9, 1))
                        InsertionPoint2(0) = InsertionPointB(10, 0)
                        InsertionPoint2(1) = InsertionPointB(10, 1) + (InsertionPointB(10, 1) - InsertionPointB(9, 1))
                        PaintDist = InsertionPointB(10, 1) - InsertionPointB(9, 1)
                        ZERO = True
                    End If
                End If
            End If

            ' A placeholder must be the whole text, matched without case and without trimming, so
            ' " B" is left alone. Each replacement adds one to ii.
            If UCase(AcadModelSpace.Item(ENTITY_NO).Layer) = "DATA" Then
                ACDBTEXT = UCase(AcadModelSpace.Item(ENTITY_NO).TextString)

                If UCase(AcadModelSpace.Item(ENTITY_NO).EntityName) = "ACDBTEXT" Then
                    If UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "B" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.B
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "C" Then
                        ' Format "0.0#" keeps one to two decimals: "3" becomes 3.0 and "3.456"
                        ' becomes 3.46. A non-numeric value gives Val 0, which prints as 0.0.
                        AcadModelSpace.Item(ENTITY_NO).TextString = Format(Val(도면내용변환_TMP.C), "0.0#")
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "D" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.D
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "E" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.E
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "K" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.K
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "F" Then
                        ' Format "0.0##" keeps one to three decimals: "1.23456" becomes 1.235.
                        AcadModelSpace.Item(ENTITY_NO).TextString = Format(Val(도면내용변환_TMP.F), "0.0##")
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "G" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.G
                        ii = ii + 1

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "H" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.H
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "I" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.I
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "J" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.J
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "L" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.L
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "M" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.M
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "N" Then
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.N
                        ii = ii + 1
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "O" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.O
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "P" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.P
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "Q" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.Q
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "R" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.R
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "S" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.S
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "T" Then
                        ii = ii + 1
                        If GS_금성외부만적용.AlvaVanUser Then
                            ' The registered drawing number is used only for AlvaVanUser with a
                            ' project number of 0 or more and registration enabled. Otherwise the
                            ' standard drawing name is written.
                            If 자동생성도면_TMP.PrjNo < 0 Or Not _GS_DATA_Define.자동생성도면.도면대장등록 Then
                                AcadModelSpace.Item(ENTITY_NO).TextString = 자동생성도면_TMP.표준도면
                            Else
                                ' A REVISION of "0" writes the number alone; "2" appends "-R2".
                                AcadModelSpace.Item(ENTITY_NO).TextString = 자동생성도면_TMP.도면번호 & IIf(자동생성도면_TMP.REVISION = "0", "", "-R" & 자동생성도면_TMP.REVISION)
                            End If
                        Else
                            AcadModelSpace.Item(ENTITY_NO).TextString = 자동생성도면_TMP.표준도면
                        End If
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "U" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.U
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "HP" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.HP
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "PU" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.PU
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "IB" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.IB
                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "SH" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.SH

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "BO" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.BO

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "IM" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.IM

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "CA" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.CA

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "HO" Then
                        ii = ii + 1
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.HO

                    ElseIf UCase(AcadModelSpace.Item(ENTITY_NO).TextString) = "IS" Then
                        ii = ii + 1
                        ' The code IS takes its value from the field ISS.
                        AcadModelSpace.Item(ENTITY_NO).TextString = 도면내용변환_TMP.ISS
                    End If
                End If
            End If
            ' With 방진재종류 "5" the scan stops after 30 replacements, and otherwise after 32. Marker
            ' texts in entities not yet reached are then never found, so the notes may be skipped.
            If 자동생성도면_TMP.방진재종류 = "5" And ii >= 30 And ZERO = True Then
                Exit For
            End If

            If ii >= 32 And ZERO = True Then
                Exit For
            End If
        Next

        If InsertionPoint1(0) <> -9999 Then
            If 도면내용변환_TMP.FAN_NAME = "PLENUM" Then
            End If
            ' Each note line moves one PaintDist further along the marker column. In the example
            ' above the four notes sit at Y 70, 60, 50 and 40.
            InsertionPoint1(1) = InsertionPoint1(1) + PaintDist
            If 도면내용변환_TMP.OUT_TYPE >= 0 Then
                AcadPnt = AcadModelSpace.AddText(("* 축간거리 :  " & 도면내용변환_TMP._분리형_계산자료_DWG.축간거리 & "    * 벨트길이 : "), InsertionPoint1, TextHEIGHT)
            Else
                AcadPnt = AcadModelSpace.AddText(("* 축간거리 :      * 벨트길이 : "), InsertionPoint1, TextHEIGHT)
            End If
            AcadPnt.StyleName = "STYLE1"
            AcadPnt.Layer = LayerName
            InsertionPoint1(1) = InsertionPoint1(1) + PaintDist
            AcadPnt = AcadModelSpace.AddText("* 벨트커버 : PA3758(노란색계열)", InsertionPoint1, TextHEIGHT)
            AcadPnt.StyleName = "STYLE1"
            AcadPnt.Layer = LayerName
            InsertionPoint1(1) = InsertionPoint1(1) + PaintDist
            AcadPnt = AcadModelSpace.AddText(("* 팬 : " & 도면내용변환_TMP.색상), InsertionPoint1, TextHEIGHT)
            AcadPnt.StyleName = "STYLE1"
            AcadPnt.Layer = LayerName
            InsertionPoint1(1) = InsertionPoint1(1) + PaintDist
            If 도면내용변환_TMP.좌우대칭 = "좌우대칭" Then
                ' For a symmetric pair the quantity is doubled: 수량 "3" prints 6 EA.
                AcadPnt = AcadModelSpace.AddText(("* 수량 : " & CDbl(도면내용변환_TMP.수량) * 2 & " EA (좌,우대칭)"), InsertionPoint1, TextHEIGHT)
            Else
                AcadPnt = AcadModelSpace.AddText(("* 수량 : " & 도면내용변환_TMP.수량 & " EA"), InsertionPoint1, TextHEIGHT)
            End If
            AcadPnt.StyleName = "STYLE1"
            AcadPnt.Layer = LayerName


        End If
        ' The save is done before the Saved flag is checked, and the retry loop below runs only
        ' when the flag is still False.
        Acad.ActiveDocument.Save()
        ''UPDATE CAD
        Acad.Update



        Acad.Visible = True
        ' Saving is retried up to eleven more times. If the flag is still False after that, the
        ' loop ends with no message, and the sub goes on as if the drawing had been made.
        If Acad.ActiveDocument.Saved = False Then
            Dim CntSAVE As Integer = 0
            Do
                Acad.ActiveDocument.Save()
                Acad.Update
                Acad.Visible = True
                CntSAVE = CntSAVE + 1
                If Acad.ActiveDocument.Saved Then
                    Exit Do
                End If
                If CntSAVE > 10 Then
                    Exit Do
                End If
            Loop
        End If


        ' The backup file beside the drawing is removed only if one exists.
        If (FileSystem.GetFileInfo(CTLFILE).Exists) Then FileSystem.DeleteFile(CTLFILE)
' ERR_PROC is reached by falling through on every run, as well as by the jump. Under Resume Next,
' Err keeps the last skipped error, so a single failed AutoCAD call anywhere in the run is enough
' to show the message.
ERR_PROC:
        ' Any error ends the sub with the message a failed open gives, so the drawing is not
        ' taken as made.
        If Err.Number <> 0 Then
            MsgBox(자동생성도면_TMP.표준도면명 + " 도면생성오류", MsgBoxStyle.OkOnly, "도면 자동생성오류")
            Err.Clear()
            Exit Sub
        End If
    End Sub

End Module
End Namespace
