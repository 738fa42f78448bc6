' Queues drawing-generation requests, drains them on a background thread, and names output
' drawings and fills placeholder dimension texts. DWG_THREAD_START copies the shared 자동생성도면 and
' 도면내용변환내용 values into the next slot of a circular queue. When no worker is active, it rebuilds
' the queue and starts a thread instead. DWG_THREAD passes each pending slot to DWG_CREATE and
' ends only after a locked recheck finds nothing pending.
Imports _GS_GESAN.Mod_Function
Imports _GS_GESAN.Mod_MsSql
Imports _ObnoNia
Imports System.Threading
Imports System.Reflection
Namespace ObnoNia
Partial Module Mod_Upgrade
    Public THMain As Threading.Thread '작업용 스레드 설정
    Public UpdateFtp As New clsFTP
    Public UpdateNO As Double
    Public Initial_Start As Boolean
    Public _DWG_BATCH_JOB As Boolean = False
    Public _DWG_BATCH_JOB_CNT As Integer = 0
    Public THREAD_PROCESS As Integer = 0
    Public AutoCADObject_AUTO_DWG As Object   'AutoCAD Object
    Public DWGMAIN As Threading.Thread '작업용 스레드 설정
    Public Version_REC() As _GS_DATA_Define.Version_UP_Struct
    Public Version_MAX As Integer
    Public M_Frm As _frm_Main_GS
    Public 자동생성도면_ARRAY() As _GS_DATA_Define._자동생성도면
    Public 도면내용변환내용_ARRAY() As _GS_DATA_Define._도면내용변환내용
    Public 도면QUE_NO As Integer = 0
    Public DWG_MAX As Integer = 100
    ''' <summary>
    ''' One flag per queue slot: 1 means waiting to be drawn, 0 means free or done. All three queue
    ''' arrays share indexes 0 to DWG_MAX, which gives 101 slots with the default.
    ''' </summary>
    Public 도면작성() As Integer
    Public GetFileFromUrl_DownLoad(1) As Double
    Private ReadOnly DWG_QUE_LOCK As New Object
    Public Sub DWG_THREAD_START()
        SyncLock DWG_QUE_LOCK
        If THREAD_PROCESS = 1 Then
            자동생성도면_ARRAY(도면QUE_NO) = _GS_DATA_Define.자동생성도면
            도면내용변환내용_ARRAY(도면QUE_NO) = _GS_DATA_Define.도면내용변환내용
            도면작성(도면QUE_NO) = 1
            ' With DWG_MAX 100, the write position moves from slot 100 back to 0.
            If 도면QUE_NO = DWG_MAX Then
                도면QUE_NO = 0
            Else
                도면QUE_NO = 도면QUE_NO + 1
            End If
            Exit Sub
        Else
            ReDim 자동생성도면_ARRAY(DWG_MAX)
            ReDim 도면내용변환내용_ARRAY(DWG_MAX)
            ReDim 도면작성(DWG_MAX)
            자동생성도면_ARRAY(0) = _GS_DATA_Define.자동생성도면
            도면내용변환내용_ARRAY(0) = _GS_DATA_Define.도면내용변환내용
            도면작성(0) = 1
            THREAD_PROCESS = 1
            도면QUE_NO = 1
            Initial_Start = True
            DWGMAIN = New Threading.Thread(AddressOf UpgradeThread)
            DWGMAIN.Start()
            ' The pause runs while the lock is held, so a request arriving meanwhile waits before
            ' it can enqueue.
            System.Threading.Thread.Sleep(500)
        End If
        End SyncLock
    End Sub
    Public Sub DWG_THREAD()
        On Error Resume Next
        Dim 도면내용변환_TMP As _GS_DATA_Define._도면내용변환내용 = Nothing, 자동생성도면_TMP As New _GS_DATA_Define._자동생성도면, I As Object
DWG_SCAN:
        For I = 0 To DWG_MAX
            If 도면작성(I) = 1 Then
                자동생성도면_TMP = 자동생성도면_ARRAY(I)
                도면내용변환_TMP = 도면내용변환내용_ARRAY(I)
                DWG_CREATE(도면내용변환_TMP, 자동생성도면_TMP)
                도면작성(I) = 0
                I = -1
            End If
        Next
        Monitor.Enter(DWG_QUE_LOCK)
        ' This recheck under the lock catches a request added after the unlocked scan. The lock is
        ' released before jumping back so DWG_THREAD_START can keep enqueuing.
        For I = 0 To DWG_MAX
            If 도면작성(I) = 1 Then
                Monitor.Exit(DWG_QUE_LOCK)
                GoTo DWG_SCAN
            End If
        Next
        _DWG_BATCH_JOB = False
        _DWG_BATCH_JOB_CNT = 0
' THREAD_PROCESS is cleared here only once no request is pending, so the next DWG_THREAD_START
' re-creates the queue arrays and starts a new thread.
ERROR_DWG_THREAD:
        If Err.Number <> 0 Then Err.Clear()
        THREAD_PROCESS = 0
        Monitor.Exit(DWG_QUE_LOCK)
    End Sub
    Public Function DWG_NAME(ByVal 자동생성도면_TMP As _GS_DATA_Define._자동생성도면) As String
        ' Val of REVISION above 9 appends "-R" and the number, and 1 to 9 appends "-R0" and the
        ' number. Zero or non-numeric text appends nothing, so number A100 with revision "3"
        ' yields A100-R03.
        DWG_NAME = 자동생성도면_TMP.도면번호 &
                    IIf(Val(자동생성도면_TMP.REVISION) > 9, "-R" & Val(자동생성도면_TMP.REVISION),
                    IIf(Val(자동생성도면_TMP.REVISION) > 0, "-R0" & Val(자동생성도면_TMP.REVISION), ""))
        ' In batch mode the whole name becomes a fourteen-digit year-to-second timestamp, without
        ' the drawing number.
        If _DWG_BATCH_JOB Then
            Dim Date_String(5) As String
            Date_String(0) = Format(Now.Year, "0000")
            Date_String(1) = Format(Now.Month, "00")
            Date_String(2) = Format(Now.Day, "00")
            Date_String(3) = Format(Now.Hour, "00")
            Date_String(4) = Format(Now.Minute, "00")
            Date_String(5) = Format(Now.Second, "00")
            DWG_NAME = String.Concat(Date_String)
        End If
    End Function
    Public Sub OUT_DIMENSION_EDIT(ByVal AcadSheetModelSpace As Object, ByVal 도면내용변환_TMP As _GS_DATA_Define._도면내용변환내용, ByVal 자동생성도면_TMP As _GS_DATA_Define._자동생성도면)
        On Error GoTo ERROR_OUT_DIMENSION_EDIT
        Dim I As Integer = 0
        For I = 0 To AcadSheetModelSpace.Count - 1
            Dim 단위TEXT As String = UCase(AcadSheetModelSpace.Item(I).EntityName)
            Dim LAYER_TEXT As Object = UCase(AcadSheetModelSpace.Item(I).Layer)
            ' Entities on layer DATA are skipped; the layer name is upper-cased before the
            ' comparison.
            If LAYER_TEXT <> "DATA" Then
                If 단위TEXT.Contains("DIMENSION") Then
                    Dim vbnObj As Autodesk.AutoCAD.Interop.Common.AcadDimension = CType(AcadSheetModelSpace.Item(I), Autodesk.AutoCAD.Interop.Common.AcadDimension)
                    단위TEXT = vbnObj.TextOverride
                    ' Only override text exactly equal to A to F or H is replaced with the
                    ' matching calculated value.
                    Select Case 단위TEXT
                        Case "A"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.A
                        Case "B"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.B
                        Case "C"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.C
                        Case "D"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.D
                        Case "E"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.E
                        Case "F"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.F
                        Case "H"
                            vbnObj.TextOverride = 도면내용변환_TMP._분리형_계산자료_DWG.H
                    End Select
                End If
            End If
        Next
' Any error lands here and is ignored, so entities after the failing one are left unprocessed.
ERROR_OUT_DIMENSION_EDIT:
        If Err.Number <> 0 Then
        End If
    End Sub

End Module
End Namespace
