' Declares a Windows Forms window's controls and the fields its other partial parts share:
' data-access objects, curve point lists, fixed-size array buffers, graph scaling values and
' interaction flags. The constructor runs InitializeComponent, which creates the controls and, by
' assigning the WithEvents fields, attaches their Handles-clause handlers. Dispose releases the
' designer's component container before the base form releases its own resources. The state fields
' here only receive their starting values at construction.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports System.Drawing.Drawing2D
Imports SkyCombo


Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DB_표준커브관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where other managed objects must not be
        ' touched; components stays Nothing when no component needed the container, and AndAlso
        ' skips the call in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A method with a Handles clause on a WithEvents field is attached to the control when
    ''' InitializeComponent assigns that field.
    ''' </summary>
    Friend WithEvents BT_SAVE_DATA As System.Windows.Forms.Button
    Friend WithEvents CurveDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BT_GRAPH_DRAW As System.Windows.Forms.Button
    Friend WithEvents CB_KWDISP As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CB_EFDISP1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_PTDISP As System.Windows.Forms.CheckBox
    Friend WithEvents CB_GRDISP As System.Windows.Forms.CheckBox
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents cboFan As System.Windows.Forms.ComboBox
    Friend WithEvents cboFanDetail As System.Windows.Forms.ComboBox
    Friend WithEvents NonName As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbBOX04 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbBOX08 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX11 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX13 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbBOX07 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBOX05 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbBOX12 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbBOX01 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX10 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX06 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX03 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbBOX09 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX02 As System.Windows.Forms.TextBox
    Friend WithEvents cbUse As System.Windows.Forms.CheckBox
    Friend WithEvents SEARCHRPM As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB_SELECT As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_MODEL_NO As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX15 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbBOX16 As System.Windows.Forms.TextBox
    Friend WithEvents tbBOX14 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BT_MODEL_ADD As System.Windows.Forms.Button
    Friend WithEvents CB_SCALE As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btPolygon As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSpline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezier As System.Windows.Forms.ToolStripButton
    Friend WithEvents btBezierPathPoints As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbPointer As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_MouseMove As System.Windows.Forms.Label
    Friend WithEvents BT_TEST_DATA As System.Windows.Forms.Button
    Friend WithEvents DataGrid_NON As System.Windows.Forms.DataGridView
    Friend WithEvents BT_NON_SAVE As System.Windows.Forms.Button
    Friend WithEvents NON_END As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NON_START As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NON_NAME As System.Windows.Forms.TextBox
    Friend WithEvents CB_NON As System.Windows.Forms.CheckBox
    Friend WithEvents ContextNonMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ContextGridView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CB커브선택 As System.Windows.Forms.ComboBox


    '///////멀티커브
    Dim _SupportPoints As New List(Of DrawPoint)
    ''' <summary>
    ''' Second point list alongside _SupportPoints; both start empty and are created with the form.
    ''' </summary>
    Dim _SupportPoints_SHF As New List(Of DrawPoint)


    ''' <summary>
    ''' Keeps the Integer default of 0 until set, and 0 is itself a valid index into a point list.
    ''' </summary>
    Private _HighlightIndex As Integer

    ''' <summary>
    ''' Point is a structure, so this starts at (0,0) rather than Nothing.
    ''' </summary>
    Private _DragGrabOffset As System.Drawing.Point

#Region "new operator"
    ''' <summary>
    ''' The four curve objects are created once with the form and live as long as it does.
    ''' </summary>
    Private _Polygon As New Polygon
    Private _CubicSpline As New CubicSpline
    Private _BezierSpline As New Mod_Spline
    Private _BezierPathPoints As New Polygon

    ''' <summary>
    ''' Nothing until assigned, unlike the four objects above.
    ''' </summary>
    Private _ToInterpolate As Polygon
    Private _ToInterpolate_SHF As Polygon


#End Region

    ''' <summary>
    ''' Declared WithEvents and created inline, so Handles clauses on its events apply from
    ''' construction onward.
    ''' </summary>
    Private WithEvents _Pointer As New DrawPoint
    ''' <summary>
    ''' Keys are button instances, and ToolStripButton keeps reference equality, so a lookup must
    ''' pass the same button object, such as an event's sender.
    ''' </summary>
    Dim _CurveDic As New Dictionary(Of System.Windows.Forms.ToolStripButton, Polygon)


    Dim _UserManual As New ControlCaption
    ''' <summary>
    ''' A scale of 1 means unscaled drawing; PICTURE_SIZE starts as Size.Empty, 0 by 0.
    ''' </summary>
    Dim PICTURE_SCALE As Double = 1

    Dim PICTURE_SIZE As Size

    Dim OLD_HVAL As Integer     ' 므브롵바 중복 방지
    Dim OLD_VVAL As Integer
    Dim MAX_PT As Integer
    Dim CURVE_FIRST As Boolean = True
    Dim MOUSE_MOVE_TRUE As Boolean = False

    Dim SCAILING As Boolean = False

    Dim MOUSE_DOWN_SEC As Integer = 0

    ''' <summary>
    ''' Must stay declared above SearchData: field initializers run in declaration order, so
    ''' SearchData(SEARCH_CNT) is sized when SEARCH_CNT already holds 30, giving 31 elements, 0 to
    ''' 30. Changing SEARCH_CNT later does not resize that array.
    ''' </summary>
    Dim SEARCH_CNT As Integer = 30
    ''' <summary>
    ''' A VB array bound is the upper index: (30) gives 31 elements, 0 through 30, as for SplineData
    ''' and FanDNo.
    ''' </summary>
    Dim SplineData_비표준(30) As 베지어스플라인정보
    Dim d_table As DataTable = New DataTable

    Dim SplineData(30) As 베지어스플라인정보
    Dim SearchData(SEARCH_CNT) As 베지어스플라인정보
    Dim FanDNo(30) As Integer

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until ReDim or assignment; Sort_Data by contrast
    ''' holds 51 elements.
    ''' </summary>
    Dim VGraphData() As 베지어스플라인정보
    Dim Sort_Data(50) As 베지어스플라인정보

    ''' <summary>
    ''' Scale factors of 1.0 and a zero origin make the starting mapping an identity: a value of 5
    ''' stays 5.
    ''' </summary>
    Dim ScaleX As Double = 1.0R
    Dim ScaleY As Double = 1.0R
    Dim DinamicData As 베지어스플라인정보
    Dim OrgX As Double = 0.0R

    Dim graphic As System.Drawing.Graphics

    Dim GX As Single
    Dim GY As Single
    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double

    Private GVar As GraphControlVar
    Private AxGVar As GraphControlVar


    ''' <summary>
    ''' These point arrays are Nothing until assigned; X, Y, DIA, RPM and FANNO each hold 51 slots,
    ''' indexes 0 to 50.
    ''' </summary>
    Dim ptPress() As PointF
    Dim ptShaft() As PointF
    Dim ptPressEff() As PointF
    Dim X(50) As Double
    Dim Y(50) As Double
    Dim DIA(50) As Double
    Dim RPM(50) As Integer
    Dim FANNO(50) As Integer
    Dim loadINIT As Boolean = False

    ''' <summary>
    ''' Bound 1 gives two elements, indexes 0 and 1.
    ''' </summary>
    Dim Temp_Seq_No(1) As String


    Dim Temp_Table As Boolean

    ''' <summary>
    ''' Typed as the provider-neutral base classes, so either a SqlClient or an OleDb adapter and
    ''' command builder can be stored here; both namespaces are imported.
    ''' </summary>
    Dim d_Adapter As Common.DbDataAdapter
    Dim schemaTable As DataTable = New System.Data.DataTable

    ''' <summary>
    ''' The DataSet and DataTables are created empty with the form, not per query.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    Dim commandbuilder As Common.DbCommandBuilder

    Dim Sql As String
    Dim excel_file As String = ""
    Dim Table_Name As String = ""


    Dim T_table As DataTable = New DataTable
    Dim H_table As DataTable = New DataTable
    Dim 정보목록_table As DataTable = New DataTable
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
    Dim ADD_풍량 As Double
    Dim ADD_정압 As Double
    Dim ADD_축동력 As Double
    Dim FORM_LOAD As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first so the control fields exist before other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
