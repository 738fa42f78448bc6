Namespace ObnoNia
Partial Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public CURVE_정압 As List(Of Polygon) = New List(Of Polygon)
    Public CURVE_축동력 As List(Of Polygon) = New List(Of Polygon)
    Public CURVE_소음 As List(Of Polygon) = New List(Of Polygon)

    Public SOUND_ARRAY(27, 2) As Double
    Public FIRST_END_PT() As Integer = {1, 6}

    Public 축동력_분리선 As Double = 9

    Dim 시작정압, 최대정압 As Double
    Dim MIN_MAX(3, 1) As Double
    Dim 축동력_LOG_MAX() As Integer = {10, 20, 30, 50, 80, 100, 200, 250, 300, 600, 1000}
    Dim 축동력_LOG_ARRAY() As Double = {0.01, 0.1, 0.15, 0.2, 0.25, 0.3, 0.35, 0.4, 0.45, 0.5, 0.55, 0.6, 0.7, 0.8, 0.9, 1.0, 1.5, 2.0, 2.5, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, _
                                        0.01, 0.1, 0.2, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 1.0, 1.4, 1.8, 2.0, 2.5, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 12.0, 14.0, 16.0, 18.0, 20.0, _
                                        0.01, 0.1, 0.3, 0.4, 0.5, 0.6, 0.8, 1.0, 1.5, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 12.0, 14.0, 16.0, 18.0, 20.0, 22.5, 25.0, 27.5, 30.0, _
                                        0.01, 0.1, 0.4, 0.6, 0.8, 1.0, 1.5, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 12.5, 15.0, 17.5, 20.0, 25.0, 30.0, 35.0, 40.0, 45.0, 50.0, 50.0, _
                                        0.01, 0.1, 0.4, 0.7, 1.0, 1.5, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 10.0, 12.0, 14.0, 16.0, 20.0, 25.0, 30.0, 35.0, 40.0, 45.0, 50.0, 60.0, 70.0, 80.0, _
                                        0.01, 0.1, 0.3, 0.4, 0.5, 0.6, 0.7, 0.8, 1.0, 1.5, 2.0, 4.0, 6.0, 8.0, 10.0, 15.0, 20.0, 25.0, 30.0, 35.0, 40.0, 50.0, 60.0, 70.0, 80.0, 90.0, 100.0, _
                                        0.01, 0.1, 0.2, 0.3, 0.5, 0.6, 0.7, 0.8, 1.0, 2.0, 3.0, 4.0, 5.0, 6.0, 8.0, 10.0, 15.0, 20.0, 30.0, 40.0, 50.0, 60.0, 80.0, 100.0, 120.0, 150.0, 200.0, _
                                        0.01, 0.1, 0.4, 0.7, 1.0, 1.5, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 10.0, 14.0, 17.0, 20.0, 30.0, 40.0, 50.0, 60.0, 80.0, 100.0, 120.0, 150.0, 200.0, 250.0, _
                                        0.01, 0.1, 0.4, 0.7, 1.0, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 15.0, 20.0, 30.0, 40.0, 60.0, 80.0, 100.0, 120.0, 150.0, 200.0, 250.0, 250.0, 300.0, _
                                        0.01, 0.1, 0.4, 0.7, 1.0, 2.0, 3.0, 4.0, 5.0, 10.0, 15.0, 20.0, 30.0, 40.0, 60.0, 80.0, 100.0, 120.0, 150.0, 200.0, 250.0, 300.0, 350.0, 400.0, 500.0, 600.0, 600.0, _
                                        0.01, 0.1, 0.4, 0.7, 1.0, 2.0, 3.0, 4.0, 5.0, 10.0, 15.0, 20.0, 30.0, 40.0, 60.0, 80.0, 100.0, 120.0, 150.0, 200.0, 250.0, 300.0, 400.0, 500.0, 600.0, 800.0, 1000.0 _
                                       }


    Dim ALL_CATALOG_MAKE As Boolean = False
    Dim NOW_CHART_MAKE_CHK As Boolean = False
    Dim NOW_EXCELL_MAKE_CHK As Boolean = False
    Dim 카다로그템플릿 As String = "카탈로그_템플릿.XLS"
    Dim 카다로그템플릿_소음 As String = "카탈로그_템플릿_소음.XLS"
    Dim tbBOX_NAME() As String = New String() {"CAT_NO", "CAT_NAME", "송풍기종류", "흡입방법", "호수", "모델번호", "성능자료", "소음자료", "날개경", "토출X", "토출Y", "시작정압", "최대정압", "정압갯수", "풍량갯수", "RPM"}
    Dim tbBOX_() As Control = New Control(tbBOX_NAME.GetUpperBound(0)) {}
    Dim tbBOX_DEFAULT() As String = New String(tbBOX_NAME.GetUpperBound(0)) {}
    Dim RecCNT As Integer = 0
    Dim NowRecCount As Integer = 0
    Dim INIT_CNT As Integer = 100
    Dim 날개경 As Double
    Dim 검색조건 As Boolean = False
    Dim EFF_ARRAY(1, 1) As Double
    Dim EFF_POINT(2) As Double

    Dim USER_DEVELOPE As Boolean = False

    Dim OLD_ROW_CATALOG As Integer = 0
    Dim OLD_ROW_SIZE As Integer = 0
    Dim EFF_ARRAY_TEMP(0)


    Dim GUGAN_EFF_CMM(0) As Double
    Dim GUGAN_EFF_EFF(0) As Double
    Dim GUGAN_EFF_CMM_PT(0) As Integer
    Dim 풍량SORT(0) As Double
    Dim GUGAN_CMM(1) As Integer
    Dim MAX_효율(2) As Double
    Dim CatalogSpline_TEMP(30) As _GS_DATA_Define.베지어스플라인정보
    Dim CatalogSpline(30) As _GS_DATA_Define.베지어스플라인정보
    Dim CatalogSpline_PT(1, 20) As _GS_DATA_Define.베지어스플라인정보
    Dim RPMSpline(30) As _GS_DATA_Define.베지어스플라인정보
    Dim MAX_FAN_NO As Integer = 0
    Dim CATALOG_MASTER_DISPLAY As Boolean = False
    Dim STD_FAN_EXIST As Boolean = False
    Dim SplineData(2, 30) As _GS_DATA_Define.베지어스플라인정보
    Dim FanDNo(30) As Integer
    Dim T_VGraphData(4, 30) As _GS_DATA_Define.베지어스플라인정보
    Dim Sort_Data(50) As _GS_DATA_Define.베지어스플라인정보
    Dim ScaleX As Double = 1
    Dim ScaleY As Double = 1
    Dim OrgX As Double = 0
    Dim X(20), Y(20) As Double
    Dim DIA(20) As Double '날개직경'
    Dim 표준날개경(20) As Double '날개직경'
    Dim RPM(50) As Integer
    Dim FANNO(50) As Integer
    Dim FANMODEL(50) As String

    Dim loadINIT As Boolean = False
    Dim Temp_Seq_No(1) As String


    Dim schemaTable As New DataTable
    Dim ds As New DataSet
    Dim excel_file As String = ""
    Dim Table_Name As String = ""

    Dim Catalog_table As New DataTable
    Dim Catalog_Sel_table As New DataTable
    Dim CatalogSHEET_table As New DataTable
    Dim 소음_table As New DataTable

    Dim d_table As New DataTable
    Dim T_table As New DataTable
    Dim H_table As New DataTable
    Dim 정보목록_table As New DataTable
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    Dim LOADING_DATA As Boolean = False

    Dim tbRPM수정_BOOL As Boolean = False

    Public penCuves(5) As System.Drawing.Pen

    Public DrawGraph_GRAPH_BOOL As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
