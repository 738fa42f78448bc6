' Loads a saved project's rows from database tables keyed by prjNo into the form's shared state:
' the candidate fan models, shaft data, isolator data and sound data. LoadModelInfo counts the
' rows first to size SearchData, then fills one entry per row. For fans numbered below 1000 it
' also resolves motor ratings, loads AMCA master data and either reads stored curves or rebuilds
' them from base splines. It then lists the models in lvModel and selects the flagged one. Every
' query appends WHERE_ADD_USER_ID() to the prjNo filter, and each loader closes its reader before
' returning.
#Region "사용 지시문"

Imports system.Math
Imports system.data.oledb
Imports System.Windows.Forms
Imports System.Drawing.Printing
imports excel = Microsoft.Office.Interop.Excel

#End Region

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only its text is used here: in LoadModelInfo, a wheel material containing "FRP" (any case)
    ''' scales shaft power on rebuilt curves.
    ''' </summary>
    Public WithEvents tbMatlWheel As System.Windows.Forms.TextBox

#Region "프로젝트 로드 관련 "

    ''' <summary>
    ''' Reads in two passes. A COUNT query sizes SearchData exactly, then a SELECT fills
    ''' SearchData(0..RecCount-1) in reader order. RecCount, cIndex and SelectedModelIndex end up
    ''' describing that array for ListupModelItem and later code.
    ''' </summary>
    Public Sub LoadModelInfo()
        Dim myCommand As OleDbCommand, myReader As OleDbDataReader
        Dim sSql As String
        Dim MaxEffi As Double
        Dim nIndex As Integer, cIndex As Integer

        Dim m_first As Double

        ' prjNo is concatenated straight into the SQL text, and WHERE_ADD_USER_ID() appends its
        ' condition text after it.
        sSql = "SELECT COUNT(*) AS CNT FROM _ModelInfo " & _
                "WHERE PrjNo = " & prjNo & WHERE_ADD_USER_ID()
        myCommand = New OleDbCommand(sSql, PROJECT_CNN)
        ' When AUTODWG_USER is set, the command is rebuilt so the query runs on CNN_IDC_USER
        ' instead of PROJECT_CNN. The second query below repeats the same switch.
        If AUTODWG_USER Then myCommand = New OleDbCommand(sSql, CNN_IDC_USER)
        myReader = myCommand.ExecuteReader()

        MaxEffi = 0
        cIndex = 0
        nIndex = 0
        RecCount = 0
        ' Placeholder size only. It is replaced once the count row is read, and a count of 0 gives
        ' ReDim SearchData(-1), an empty array, with no rows to loop over.
        ReDim SearchData(100)

        If myReader.Read Then
            DATA_READ_DB(myReader, "CNT", nIndex)
            myReader.Close()
            ' For example, CNT = 3 gives SearchData(2), so indexes 0 to 2 match the rows the
            ' SELECT is expected to return.
            ReDim SearchData(nIndex - 1)


            sSql = "SELECT * FROM _ModelInfo " & _
                   "WHERE PrjNo = " & prjNo & WHERE_ADD_USER_ID()
            myCommand = New OleDbCommand(sSql, PROJECT_CNN)
            If AUTODWG_USER Then myCommand = New OleDbCommand(sSql, CNN_IDC_USER)
            myReader = myCommand.ExecuteReader()


            TempData.LIMIT_풍량 = Nothing
            Do While myReader.Read
                DATA_READ_DB(myReader, "풍량", SearchData(RecCount).풍량)
                DATA_READ_DB(myReader, "SelectModel", SearchData(RecCount).SelectModel)
                DATA_READ_DB(myReader, "Model", SearchData(RecCount).Model)

                ' Fans numbered 1000 or above keep only air volume, the select flag and the model.
                ' No performance fields, AMCA data or curves are loaded for them, and
                ' SelectedModelIndex_OPEN is not set in this branch.
                If CurFanInfo.FanNo >= 1000 Then
                    If SearchData(RecCount).SelectModel = 1 Then
                        cIndex = RecCount
                        SelectedModelIndex = RecCount
                    End If
                    RecCount = RecCount + 1
                Else
                    DATA_READ_DB(myReader, "ModelNO", SearchData(RecCount).Modelno)

                    DATA_READ_DB(myReader, "FanType", SearchData(RecCount).FanType)
                    DATA_READ_DB(myReader, "정압", SearchData(RecCount).정압)
                    DATA_READ_DB(myReader, "풍량입력", SearchData(RecCount).풍량입력)
                    DATA_READ_DB(myReader, "정압입력", SearchData(RecCount).정압입력)

                    DATA_READ_DB(myReader, "정압효율", SearchData(RecCount).정압효율)
                    DATA_READ_DB(myReader, "전압", SearchData(RecCount).전압)
                    DATA_READ_DB(myReader, "전압효율", SearchData(RecCount).전압효율)
                    ' MaxEffi starts at 0 and keeps the highest total-pressure efficiency across
                    ' rows. ListupModelItem receives it after the loop.
                    If SearchData(RecCount).전압효율 > MaxEffi Then
                        MaxEffi = SearchData(RecCount).전압효율
                    End If

                    DATA_READ_DB(myReader, "축동력", SearchData(RecCount).축동력)

                    DATA_READ_DB(myReader, "축동력표시", SearchData(RecCount).축동력표시)
                    DATA_READ_DB(myReader, "동압", SearchData(RecCount).동압)
                    DATA_READ_DB(myReader, "회전수", SearchData(RecCount).회전수)

                    DATA_READ_DB(myReader, "회전수1", SearchData(RecCount).회전수1)
                    DATA_READ_DB(myReader, "출구유속", SearchData(RecCount).출구유속)
                    DATA_READ_DB(myReader, "한계회전수", SearchData(RecCount).한계회전수)
                    DATA_READ_DB(myReader, "소음", SearchData(RecCount).소음)
                    DATA_READ_DB(myReader, "소음보정", SearchData(RecCount).소음보정)
                    DATA_READ_DB(myReader, "팬중량", SearchData(RecCount).팬중량)
                    DATA_READ_DB(myReader, "날개중량", SearchData(RecCount).날개중량)
                    DATA_READ_DB(myReader, "모터HP", SearchData(RecCount).모터HP)
                    DATA_READ_DB(myReader, "모터kw", SearchData(RecCount).모터KW)
                    ' A stored HP of 0 is filled from Motor_KW_HP by an exact match on the kW
                    ' column (1), taking the HP column (0). With no match it stays 0. nIndex is
                    ' reused here because the row count it held is no longer needed.
                    If SearchData(RecCount).모터HP = 0 Then
                        For nIndex = 0 To Motor_KW_HP.GetUpperBound(0)
                            If SearchData(RecCount).모터KW = Motor_KW_HP(nIndex, 1) Then
                                SearchData(RecCount).모터HP = Motor_KW_HP(nIndex, 0)
                                Exit For
                            End If
                        Next nIndex
                    End If
                    ' This is the reverse lookup: a kW of 0 is filled from the row whose HP column
                    ' equals the HP value.
                    If SearchData(RecCount).모터KW = 0 Then
                        For nIndex = 0 To Motor_KW_HP.GetUpperBound(0)
                            If SearchData(RecCount).모터HP = Motor_KW_HP(nIndex, 0) Then
                                SearchData(RecCount).모터KW = Motor_KW_HP(nIndex, 1)
                                Exit For
                            End If
                        Next nIndex
                    End If
                    DATA_READ_DB(myReader, "MotorP", SearchData(RecCount).MotorP)
                    DATA_READ_DB(myReader, "날개경", SearchData(RecCount).날개경)
                    DATA_READ_DB(myReader, "날개깃수", SearchData(RecCount).날개깃수)
                    DATA_READ_DB(myReader, "풍량사양점", SearchData(RecCount).풍량사양점)
                    DATA_READ_DB(myReader, "X", SearchData(RecCount).X)
                    DATA_READ_DB(myReader, "Y", SearchData(RecCount).Y)
                    DATA_READ_DB(myReader, "SEARCHRPM", SearchData(RecCount).SEARCHRPM)
                    DATA_READ_DB(myReader, "SEARCHCount", SearchData(RecCount).SEARCHCount)
                    DATA_READ_DB(myReader, "CurveCount", SearchData(RecCount).CurveCount)
                    DATA_READ_DB(myReader, "Vane", SearchData(RecCount).Vane)
                    DATA_READ_DB(myReader, "IGGane", SearchData(RecCount).IGGane)
                    DATA_READ_DB(myReader, "Test_Tube", SearchData(RecCount).Test_Tube)
                    DATA_READ_DB(myReader, "날개각도", SearchData(RecCount).날개각도)
                    DATA_READ_DB(myReader, "AMCA_성능", SearchData(RecCount).AMCA_성능)
                    DATA_READ_DB(myReader, "AMCA_소음", SearchData(RecCount).AMCA_소음)
                    DATA_READ_DB(myReader, "직결RPM", SearchData(RecCount).직결RPM)

                    DATA_READ_DB(myReader, "MARK_AMCA", SearchData(RecCount).MARK_AMCA)
                    DATA_READ_DB(myReader, "MARK_HIGH", SearchData(RecCount).MARK_HIGH)

                    ' The row's performance and noise AMCA numbers are copied into the shared
                    ' master structures before those masters are opened below.
                    AMCA_성능_M.AMCA_NO = SearchData(RecCount).AMCA_성능

                    AMCA_소음_M.AMCA_NO = SearchData(RecCount).AMCA_소음

                    ' With a performance number, the first master record replaces AMCA_성능_M. A
                    ' blank noise number then falls back to the performance number, so the noise
                    ' block below also runs.
                    If AMCA_성능_M.AMCA_NO <> "" Then
                        AMCA_MASTER_OPEN(AMCA_성능_M.AMCA_NO)
                        AMCA_성능_M = AMCA_마스터(0)
                        If AMCA_소음_M.AMCA_NO = "" Then AMCA_소음_M.AMCA_NO = AMCA_성능_M.AMCA_NO
                        INSEART_CATALOG_SEARCH()
                    End If
                    ' Must follow the performance block, because DATA_CONVERSION_SET takes its
                    ' unit basis from AMCA_성능_M, which was loaded just above.
                    If AMCA_소음_M.AMCA_NO <> "" Then
                        AMCA_MASTER_OPEN(AMCA_소음_M.AMCA_NO)
                        AMCA_소음_M = AMCA_마스터(0)
                        DATA_CONVERSION_SET(AMCA_성능_M.암카단위기준)
                        AMCA_소음_OPEN(AMCA_소음_M.AMCA_NO)
                    End If


                    ' Both conversion factors are set back to 1 after the AMCA calls, whatever
                    ' those calls left in them.
                    AMCA_CONVERSION_UNIT.풍량_변환 = 1
                    AMCA_CONVERSION_UNIT.압력_변환 = 1

                    ' A null direct-drive rpm is marked with -1. Otherwise that value and both
                    ' marks are read again, as above.
                    If TypeOf myReader("직결RPM") Is DBNull Then
                        SearchData(RecCount).직결RPM = -1
                    Else
                        DATA_READ_DB(myReader, "직결RPM", SearchData(RecCount).직결RPM)
                        DATA_READ_DB(myReader, "MARK_AMCA", SearchData(RecCount).MARK_AMCA)
                        DATA_READ_DB(myReader, "MARK_HIGH", SearchData(RecCount).MARK_HIGH)
                    End If

                    If SearchData(RecCount).SelectModel = 1 Then
                        SearchData(RecCount).SelectModel = 1
                    End If

                    SearchData(RecCount).MODEL_NAME = LOAD_GET_MODEL_NAME(SearchData(RecCount).FanType, SearchData(RecCount).Model, SearchData(RecCount).Modelno)

                    ' The stored rpm is kept in m_first so the stored value is passed to
                    ' SearchSPLINE when rebuilding.
                    m_first = SearchData(RecCount).회전수
                    ' VB's And does not short-circuit, so both curve reads (True and False) always
                    ' run. If either returns False, the curve is rebuilt from the base spline.
                    If (Not (_MODELINFO_CURVE_READ(prjNo, RecCount, True) And _
                            _MODELINFO_CURVE_READ(prjNo, RecCount, False))) Then
                        ' A positive blade angle selects the base spline by ModelNO; otherwise it
                        ' is looked up by Model size. Both load the "FULL" curve with CurveCount
                        ' points.
                        If SearchData(RecCount).날개각도 > 0 Then
                            GetBaseSPLINE(SearchData(RecCount).FanType, SearchData(RecCount).Modelno, SearchData(RecCount).CurveCount, "FULL")
                        Else
                            GetBaseSPLINE_SIZE(SearchData(RecCount).FanType, SearchData(RecCount).Model, SearchData(RecCount).CurveCount, "FULL")
                        End If

                        ' The base curve is searched at the stored rpm, the search rpm and the X/Y
                        ' point for this diameter. Everything after this reads the resulting
                        ' points from the shared VSplineData.
                        SearchSPLINE(SearchData(RecCount).FanType, _
                                m_first, _
                                SearchData(RecCount).CurveCount, _
                                SearchData(RecCount).SEARCHRPM, _
                                SearchData(RecCount).X, _
                                SearchData(RecCount).Y, _
                                SearchData(RecCount).날개경)

                        ' A positive Vane value is subtracted from static pressure at every point.
                        ' For example, Vane 5 turns 120 into 115.
                        If SearchData(RecCount).Vane > 0 Then
                            For nIndex = 0 To SearchData(RecCount).CurveCount - 1
                                VSplineData(nIndex).정압 -= SearchData(RecCount).Vane
                            Next nIndex
                        End If
                        ' An FRP wheel multiplies shaft power at each point by 1.124864. For
                        ' example, 10 becomes 11.24864.
                        If tbMatlWheel.Text.ToUpper.Contains("FRP") Then
                            For nIndex = 0 To SearchData(RecCount).CurveCount - 1
                                VSplineData(nIndex).축동력 = VSplineData(nIndex).축동력 * 1.124864
                            Next nIndex
                        End If
                        ' The spline is fitted after the adjustments so it passes through the
                        ' corrected points. The copies below are sized by CurveCount, so
                        ' VSplineData must not have more points than CurveCount.
                        CalcSpline(VSplineData, SearchData(RecCount).X, SearchData(RecCount).Y)
                        ReDim SearchData(RecCount).VTSplineData(SearchData(RecCount).CurveCount - 1)
                        ReDim SearchData(RecCount).VSplineData(SearchData(RecCount).CurveCount - 1)
                        For nIndex = 0 To VSplineData.GetUpperBound(0)
                            SearchData(RecCount).VTSplineData(nIndex) = VSplineData(nIndex)
                            SearchData(RecCount).VSplineData(nIndex) = VSplineData(nIndex)
                        Next

                        ' For a double-suction x2 fan driven by one motor (integral or separate),
                        ' air volume and shaft power are doubled in both curve copies while
                        ' pressure is unchanged. For example, 300 becomes 600.
                        If CurFanInfo.FanDetailName.Contains("양흡입x2") And _
                            (CurFanInfo.ImageName.Contains("전동기1대일체형") Or CurFanInfo.ImageName.Contains("전동기1대분리형")) Then
                            For nIndex = 0 To SearchData(RecCount).VSplineData.Length - 1
                                SearchData(RecCount).VSplineData(nIndex).풍량 = SearchData(RecCount).VSplineData(nIndex).풍량 * 2
                                SearchData(RecCount).VSplineData(nIndex).축동력 = SearchData(RecCount).VSplineData(nIndex).축동력 * 2
                            Next
                            For nIndex = 0 To SearchData(RecCount).VTSplineData.Length - 1
                                SearchData(RecCount).VTSplineData(nIndex).풍량 = SearchData(RecCount).VTSplineData(nIndex).풍량 * 2
                                SearchData(RecCount).VTSplineData(nIndex).축동력 = SearchData(RecCount).VTSplineData(nIndex).축동력 * 2
                            Next
                        End If

                    End If

                    ' A flagged row becomes the selection. If several rows are flagged, the last
                    ' one wins; with none flagged, cIndex stays 0.
                    If SearchData(RecCount).SelectModel = 1 Then
                        cIndex = RecCount
                        SelectedModelIndex = RecCount
                        SelectedModelIndex_OPEN = SelectedModelIndex
                    End If

                    RecCount = RecCount + 1
                End If
            Loop
            myReader.Close()

            ' SelectedModelIndex is held at -1 while ListupModelItem fills the list, then restored
            ' to cIndex.
            If RecCount > 0 Then
                lvModel.Items.Clear()
                SelectedModelIndex = -1
                ListupModelItem(MaxEffi, cIndex)

                SelectedModelIndex = cIndex

                If lvModel.Items.Count <> 0 Then
                    ' If the list ended up shorter than cIndex, the last item is selected instead.
                    ' For example, cIndex 5 with 3 items selects index 2.
                    If lvModel.Items.Count > cIndex Then
                        lvModel.Items(cIndex).Selected = True
                    Else
                        cIndex = lvModel.Items.Count - 1
                        lvModel.Items(cIndex).Selected = True
                    End If
                End If

            Else

                lvModel.Items.Clear()

                RecCount = 0

            End If
            ' DoEvents lets pending UI messages run before the performance AMCA number is cleared
            ' for later code.
            System.Windows.Forms.Application.DoEvents()
            AMCA_성능_M.AMCA_NO = ""

        End If

    End Sub

    ''' <summary>
    ''' Copies the first _ShaftInfo row for the project into SHAFTINFO and shows its three bearing
    ''' numbers in the combo boxes. It always uses PROJECT_CNN. With no row, only Save is set to 0
    ''' and the other fields keep their previous values.
    ''' </summary>
    Sub LoadShaftInfo()
        Dim myCommand As OleDbCommand, myReader As OleDbDataReader
        Dim sSql As String

        sSql = "SELECT * FROM _ShaftInfo where PrjNo = " & prjNo.ToString & WHERE_ADD_USER_ID()
        myCommand = New OleDbCommand(sSql, PROJECT_CNN)
        myReader = myCommand.ExecuteReader()

        With myReader
            If .Read Then
                With SHAFTINFO
                    .PrjNo = myReader("PrjNo")
                    ' The bearing numbers go through ToString, so a DBNull column becomes an empty
                    ' string rather than failing the assignment.
                    .HalfBearingNumber = myReader("HalfBearingNumber").ToString
                    .BearingNumber = myReader("BearingNumber").ToString
                    .CenterBearingNumber = myReader("CenterBearingNumber").ToString

                    .Type = myReader("Type")
                    .LowLength = myReader("LowLength")
                    .팬호칭경 = myReader("팬호칭경")
                    .팬유효피치경 = myReader("팬유효피치경")
                    .모터호칭경 = myReader("모터호칭경")
                    .모터유효피치경 = myReader("모터유효피치경")

                    .LengthA = myReader("LengthA")
                    .LengthB = myReader("LengthB")
                    .LengthC = myReader("LengthC")
                    .평균직경 = myReader("평균직경")
                    .풀리측직경 = myReader("풀리측직경")
                    .Save = myReader("SAVE")


                    Me.cboBearing1.Text = SHAFTINFO.HalfBearingNumber
                    Me.cboBearing2.Text = SHAFTINFO.BearingNumber
                    Me.cboBearing3.Text = SHAFTINFO.CenterBearingNumber

                End With
            Else
                SHAFTINFO.Save = 0

            End If
        End With
        myReader.Close()


    End Sub

    ''' <summary>
    ''' Copies the first _IsoInfo row into ISOINFO using the same query pattern. When no row exists,
    ''' only SAVE is set to False.
    ''' </summary>
    Sub LoadISOInfo()

        Dim myCommand As OleDbCommand, myReader As OleDbDataReader
        Dim sSql As String

        sSql = "SELECT * FROM _IsoInfo where PrjNo = " & prjNo.ToString & WHERE_ADD_USER_ID()
        myCommand = New OleDbCommand(sSql, PROJECT_CNN)
        myReader = myCommand.ExecuteReader()

        If myReader.Read Then
            With Me
                With ISOINFO
                    .PrjNo = myReader("PrjNo")
                    .EnterpriseName = myReader("EnterpriseName")

                    .Model = myReader("Model")
                    .변위량 = myReader("변위량")
                    .Count = myReader("Count")
                    .Base = myReader("Base")
                    .Bracket = myReader("Bracket")
                    .Concrete = myReader("Concrete")
                    .Size1 = myReader("Size1")
                    .Size2 = myReader("Size2")
                    .ResultModel = myReader("ResultModel")
                    ' The column is FanCode, but the structure field it fills is FanCod.
                    .FanCod = myReader("FanCode")
                    .SAVE = myReader("SAVE")

                End With

            End With


        Else
            ISOINFO.SAVE = FALSE
        End If

        myReader.Close()
    End Sub

    ''' <summary>
    ''' Copies the first _SoundInfo row, with enclosure dimensions, damper size and casing and
    ''' absorber data, into SOUNDINFO. When no row exists, only Save is set to False and the other
    ''' fields are left as they were.
    ''' </summary>
    Sub LoadSoundInfo()
        Dim myCommand As OleDbCommand, myReader As OleDbDataReader
        Dim sSql As String

        sSql = "SELECT * FROM _SoundInfo where PrjNo = " & prjNo.ToString & WHERE_ADD_USER_ID()
        myCommand = New OleDbCommand(sSql, PROJECT_CNN)
        myReader = myCommand.ExecuteReader()

        With myReader
            If .Read Then
                With SOUNDINFO
                    .PrjNo = myReader("PrjNo")

                    .길이 = myReader("길이")
                    .폭 = myReader("폭")
                    .높이 = myReader("높이")
                    .흡입댐퍼가로 = myReader("흡입댐퍼가로")
                    .흡입댐퍼세로 = myReader("흡입댐퍼세로")
                    .케이싱두께 = myReader("케이싱두께")
                    .케이싱재질 = myReader("케이싱재질")
                    .흡음재종류 = myReader("흡음재종류")

                    .Save = myReader("SAVE")


                End With

            Else
                SOUNDINFO.Save = False
            End If
        End With

        myReader.Close()
    End Sub

#End Region
 
End Class
End Namespace
