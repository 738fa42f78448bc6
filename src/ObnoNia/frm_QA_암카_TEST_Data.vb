' Declares the state of a Windows Forms window that shows test data in three grids, a set of
' parameter text boxes and two picture boxes, and that keeps the data for drawing curves. Each
' measured quantity has its own list of Polygon curves, its own list of DrawPoint support points
' and its own PointF array. Scale factors, range limits and graph variables sit beside these.
' Several DataTables, a DataSet and a provider-neutral adapter hold the data for the grids. The
' array tbBOX_NAME sets the size and index order of the two arrays declared after it, so that
' position i refers to the same field in all three.
Imports SkyCombo.DataGridView.Initialize
Imports System.Drawing.Drawing2D
Imports System.IO.Path
Imports _GS_DATA_Define
Imports System.Data.OleDb
Imports System.Data.Common
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_암카_TEST_Data
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, where disposing is True. It is
        ' skipped on the finalizer path, and also when no components were ever added and the field
        ' is still Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's handle and child controls are released even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' AMCA_MASTER_T, AMCA_성능_T and AMCA_소음_T are the three grids. Because they are WithEvents, any
    ''' handler with a Handles clause on one of them attaches when the field is assigned.
    ''' </summary>
    Friend WithEvents AMCA_MASTER_T As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents AMCA_성능_T As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Each TB-prefixed text box in this block has a matching entry in tbBOX_NAME: the field name
    ''' is "TB" followed by that entry, as with TBAMCA_NO for "AMCA_NO".
    ''' </summary>
    Friend WithEvents TB검사담당 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBPb As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBrho As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBTESTNO_소음 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB시험규격_소음 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBTESTNO_성능 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB검사일 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB시험규격_성능 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBFAN모델 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB검사업체 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btADD As System.Windows.Forms.Button
    Friend WithEvents btDelete As System.Windows.Forms.Button
    Friend WithEvents TBRPM As System.Windows.Forms.TextBox
    Friend WithEvents AMCA_소음_T As System.Windows.Forms.DataGridView
    Friend WithEvents TB시험형식_성능 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TBInletArea_dia_inch As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB설치형식_소음 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents BT_clear As System.Windows.Forms.Button
    Friend WithEvents TBMODEL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBSHR As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TBInletArea_dia_mm As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TBblade As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TBAMCA_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TBRPM_SOUND As System.Windows.Forms.TextBox
    Friend WithEvents BT_CURVE확인 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TB최대풍량 As System.Windows.Forms.TextBox
    Friend WithEvents TB시작풍량 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TB축동력눈금갯수 As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량눈금갯수 As System.Windows.Forms.TextBox
    Friend WithEvents TB정압눈금갯수 As System.Windows.Forms.TextBox
    Friend WithEvents TB축동력단위 As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량단위 As System.Windows.Forms.TextBox
    Friend WithEvents TB정압단위 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' The LB-prefixed fields are Labels, not inputs, so they can only display values.
    ''' </summary>
    Friend WithEvents LB전압효율 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents LB전압 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents LB정압효율 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LB정압 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LB축동력 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents LB풍량 As System.Windows.Forms.Label
    Friend WithEvents TB효율선갯수 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is a Label despite its TB prefix, and it has no entry in tbBOX_NAME.
    ''' </summary>
    Friend WithEvents TB최고효율 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LB소음 As System.Windows.Forms.Label
    Friend WithEvents pbGraph_Total As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the only ComboBox on the form, so its selection is a choice from a fixed list rather
    ''' than free text.
    ''' </summary>
    Friend WithEvents 암카단위기준 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TB풍량사용구간시작 As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량사용구간종료 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TB풍량시작_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량종료_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량시작_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량종료_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB효율표시_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB효율표시포인트 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both fields are Labels, so they serve as read-only readouts.
    ''' </summary>
    Friend WithEvents LBL_XY_POS As System.Windows.Forms.Label
    Friend WithEvents LBL_MAX_PT As System.Windows.Forms.Label

    '////////////////////////////////////////////////////////////////////////////////////////////////
    '////////////////////////////////////////////////////////////////////////////////////////////////
    Public CURVE_정압 As New List(Of Polygon)
    ''' <summary>
    ''' There is one Polygon list per quantity. Each is created empty when the form is built, so
    ''' code can call Add or Count on it without a null check.
    ''' </summary>
    Public CURVE_전압 As New List(Of Polygon)
    Public CURVE_축동력 As New List(Of Polygon)
    Public CURVE_정압효율 As New List(Of Polygon)
    Public CURVE_전압효율 As New List(Of Polygon)
    Public CURVE_효율 As New List(Of Polygon)

    Public CURVE_소음 As New List(Of Polygon)

    ''' <summary>
    ''' CURVE_SEARCH is kept apart from the measured curves and has its own support list,
    ''' _SEARCHSupportPoints.
    ''' </summary>
    Public CURVE_SEARCH As New List(Of Polygon)
    '지지점.
    Public _정압SupportPoints As New List(Of DrawPoint)
    ''' <summary>
    ''' The support-point lists run parallel to the curve lists. CURVE_효율 has no matching support
    ''' list.
    ''' </summary>
    Public _전압SupportPoints As New List(Of DrawPoint)
    Public _축동력SupportPoints As New List(Of DrawPoint)
    Public _정압효율SupportPoints As New List(Of DrawPoint)
    Public _전압효율SupportPoints As New List(Of DrawPoint)
    Public _소음SupportPoints As New List(Of DrawPoint)
    Public _SEARCHSupportPoints As New List(Of DrawPoint)
    ''''''''''''''''''''''''''''''''''''''
    Private _HighlightIndex As Integer

    ' The offset for the dragged point
    Private _DragGrabOffset As Point
    ''' <summary>
    ''' _Polygon and _CubicSpline exist from construction, while _ToInterpolate stays Nothing until
    ''' it is assigned.
    ''' </summary>
    Private _Polygon As New Polygon()
    Private _CubicSpline As New CubicSpline()

    '베지어 곡선 생성 및 증가변수 
    Private _BezierSpline(0 To 8) As Mod_Spline
    ''' <summary>
    ''' The _BezierSpline array above, declared 0 To 8, has nine Mod_Spline slots. Each slot is
    ''' Nothing until it is filled.
    ''' </summary>
    Private _BezierPathPoints As New Polygon()

    '폴리곤 테스트
    Private _ToInterpolate As Polygon

    ''' <summary>
    ''' Because _Pointer is WithEvents, a Handles _Pointer clause can react to events raised by this
    ''' DrawPoint.
    ''' </summary>
    Private WithEvents _Pointer As New DrawPoint()

    '15.10.23 다른 개체가 선택하여도 
    Private _CurveDic As New List(Of Polygon)()

    ''' <summary>
    ''' DRAW_ON starts False and PICTURE_SCALE starts at 1. PICTURE_SIZE stays an empty Size until
    ''' it is set.
    ''' </summary>
    Private _UserManual As New ControlCaption()
    Dim DRAW_ON As Boolean = False
    Dim PICTURE_SCALE As Double = 1
    Dim PICTURE_SIZE As Size
    '===================
    '
    Dim S_CNT As Integer = 30 '한칸당 u값의 변화량(한칸의 분해능)
    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until they are allocated. Unlike
    ''' the others, pt동압 and pt_GUGAN_CMM have no matching Polygon list.
    ''' </summary>
    Dim pt정압() As PointF
    Dim pt동압() As PointF
    Dim pt전압() As PointF
    Dim pt정압효율() As PointF
    Dim pt전압효율() As PointF
    Dim pt축동력() As PointF
    Dim pt소음() As PointF
    Dim ptSEARCH() As PointF
    Dim pt_GUGAN_CMM() As PointF

    '각각의 곡선에서 만들어지는 포인트수 
    Dim MAX_PT As Integer
    ''' <summary>
    ''' The noise curve keeps its own point count, apart from the shared MAX_PT.
    ''' </summary>
    Dim 소음MAX_PT As Integer

    '===================
    Dim graphic As Graphics

    Dim ScaleX As Double = 1 'Graph의 실제 한눈금은 몇mm인가? ---> ScaleX=25.5 => 한눈금 25.5mm를 의미 Graph한칸은 25.5mm
    Dim ScaleY As Double = 1
    ''' <summary>
    ''' Efficiency and noise each have their own scale, apart from ScaleX and ScaleY. All four start
    ''' at 1, so values map one to one until a scale is set.
    ''' </summary>
    Dim Scale효율 As Double = 1
    Dim Scale소음 As Double = 1

    '=>다른이름으로 
    Dim SAVE_화일명칭 As String
    Dim DinamicData As 베지어스플라인정보
    ''' <summary>
    ''' These range fields start at 0 and hold no real limits until they are assigned.
    ''' </summary>
    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double

    ''' <summary>
    ''' The performance data and the noise data each keep their own sequence string.
    ''' </summary>
    Dim Temp_Seq_No As String
    Dim Temp_Seq_No_소음 As String
    ''' <summary>
    ''' GX, GY and OrgX all start at 0.
    ''' </summary>
    Dim GX As Double
    Dim GY As Double
    Dim OrgX As Double
    ''' <summary>
    ''' GVar and AxGVar are two separate GraphControlVar fields.
    ''' </summary>
    Dim GVar As GraphControlVar
    Dim AxGVar As GraphControlVar

    ''' <summary>
    ''' Every DataTable here is created empty at construction, with no columns until it is filled.
    ''' </summary>
    Dim Master_table As New DataTable
    Dim CURVE_table As New DataTable
    Dim 소음_table As New DataTable
    Dim Catalog_Sel_table As New DataTable
    Dim Catalog_Org_table As New DataTable
    Dim d_table As New DataTable
    Dim T_table As New DataTable
    Dim H_table As New DataTable
    Dim 정보목록_table As New DataTable

    ''' <summary>
    ''' The starting value is a sentence, not a box name, so it never matches any entry in
    ''' tbBOX_NAME.
    ''' </summary>
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    ''' <summary>
    ''' The adapter and command builder are typed as the provider-neutral Db base classes, so an
    ''' OleDb instance or any other provider's instance fits. Both stay Nothing until they are
    ''' assigned.
    ''' </summary>
    Dim d_Adapter As DbDataAdapter ' DataAdapter Object Define
    ''' <summary>
    ''' schemaTable and ds are created empty. Because d_Adapter is still Nothing, neither can be
    ''' filled until an adapter is assigned.
    ''' </summary>
    Dim schemaTable As DataTable = New DataTable() ' Create Datatable Object
    Dim ds As New DataSet
    Private commandbuilder As DbCommandBuilder ' CommandBuilder Object Define
    '=>Finished...2013-05-02
    Dim SQL As String

    ''' <summary>
    ''' This array holds 37 names in display order, and each one matches a TB-prefixed text box
    ''' field.
    ''' </summary>
    Dim tbBOX_NAME As String() = {"AMCA_NO", "MODEL", "검사업체", "검사일", _
                                 "FAN모델", "시험규격_성능", "시험형식_성능", "TESTNO_성능", _
                                "시험규격_소음", "설치형식_소음", "TESTNO_소음", "검사담당", _
                                "InletArea_dia_inch", "InletArea_dia_mm", "rho", "Pb", "RPM", "SHR", "blade", "RPM_SOUND", "시작풍량", "최대풍량", "효율선갯수", _
                                "풍량단위", "정압단위", "축동력단위", "풍량눈금갯수", "정압눈금갯수", "축동력눈금갯수", "풍량사용구간시작", "풍량사용구간종료", _
                                "풍량시작_CMS", "풍량종료_CMS", "풍량시작_PT", "풍량종료_PT", "효율표시포인트", "효율표시_PT"}
    ''' <summary>
    ''' Field initializers run in declaration order, so tbBOX_NAME must be declared above this line.
    ''' If it were declared below, GetUpperBound would be called on Nothing and throw.
    ''' GetUpperBound(0) returns 36, and because VB arrays are declared by upper bound, the result
    ''' has 37 slots, the same length as tbBOX_NAME. Every slot is Nothing until it is filled.
    ''' </summary>
    Dim tbBOX_(tbBOX_NAME.GetUpperBound(0)) As TextBox
    ''' <summary>
    ''' This array has the same 37 slots, indexed like tbBOX_NAME, and every string starts as
    ''' Nothing.
    ''' </summary>
    Dim tbBOX_DEFAULT(tbBOX_NAME.GetUpperBound(0)) As String
    ''' <summary>
    ''' The AMCA_NO field has the same name as the first entry in tbBOX_NAME, but it is a separate
    ''' Integer that starts at 0.
    ''' </summary>
    Dim AMCA_NO As Integer
    Dim NOW_DATE As String

    ''' <summary>
    ''' VB runs every field initializer above before the constructor body. As a result, all the
    ''' lists, tables and arrays already exist when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
