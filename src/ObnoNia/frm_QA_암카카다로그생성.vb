' A Windows Forms form, declared as a partial class, whose shown part holds declarations and
' lifetime handling. It declares the form's controls and the working state its other members
' share: data tables, a data set and adapter, print pens, color combo slots, range arrays, editing
' and loading flags, and file and sheet name strings. Dispose releases the components container
' before handing off to the base form. The constructor runs InitializeComponent, and the control
' fields are usable only after that call. Most state fields start as Nothing or empty and are
' filled by later calls on the same instance.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports System.Math
Imports SC_COMMON.Module_PCS_TECHNICS

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True) and only when it
        ' was ever created; a finalizer-driven call (disposing False) must not touch other managed
        ' objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both branches, so the form's own window resources are released
        ' whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handlers in the class attach through Handles clauses;
    ''' each field stays Nothing until the constructor's InitializeComponent call assigns it.
    ''' </summary>
    Friend WithEvents BT_SAVE_UPDATE As System.Windows.Forms.Button
    Friend WithEvents BT_SAVE_INSERT As System.Windows.Forms.Button
    Friend WithEvents TB_FANTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents pbGraph_PRINT As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents CATGRID_T As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pbGraph_VIEW As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_CURVE As System.Windows.Forms.ComboBox
    Friend WithEvents TB_VERSION As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_DBA As System.Windows.Forms.ComboBox
    Friend WithEvents TB_G_LIST_RPM As System.Windows.Forms.TextBox
    Friend WithEvents TB_소음자료 As System.Windows.Forms.Label
    Friend WithEvents TB_성능자료 As System.Windows.Forms.Label
    Friend WithEvents pbGraph_Total_SHP As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_COLOR_EFF As System.Windows.Forms.ComboBox
    Friend WithEvents TB_COLOR_USE_RANGE As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TB_G_LIST_EFF As System.Windows.Forms.TextBox
    Friend WithEvents TB_COLOR_DBA As System.Windows.Forms.ComboBox
    Friend WithEvents TB_COLOR_KW As System.Windows.Forms.ComboBox
    Friend WithEvents TB_COLOR_MMAQ As System.Windows.Forms.ComboBox
    Friend WithEvents TB_MAX_KW As System.Windows.Forms.Label
    Friend WithEvents TB_MIN_KW As System.Windows.Forms.Label
    Friend WithEvents TB_MAX_MMAQ As System.Windows.Forms.Label
    Friend WithEvents TB_MIN_MMAQ As System.Windows.Forms.Label
    Friend WithEvents TB_MAX_CMM As System.Windows.Forms.Label
    Friend WithEvents TB_MIN_CMM As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TB_G_CMM_USE_START As System.Windows.Forms.TextBox
    Friend WithEvents TB_MAX_DBA As System.Windows.Forms.Label
    Friend WithEvents TB_MIN_DBA As System.Windows.Forms.Label
    Friend WithEvents TB_G_DBA_STEP As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_G_DBA_END As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_CMM_USE_END As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TB_G_DBA_START As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_CMM_START As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_LIST_MMAQ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_LIST_CMM As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_CLASS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_CLASS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_DIM_OUT_AREA As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_CMM_E As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB_G_CMM_S As System.Windows.Forms.TextBox
    Friend WithEvents CB_PRINT_SELECT_ALL As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents MARGINE_LRRIGHT As System.Windows.Forms.TextBox
    Friend WithEvents MARGINE_LRLEFT As System.Windows.Forms.TextBox
    Friend WithEvents MARGINE_LR1 As System.Windows.Forms.TextBox
    Friend WithEvents MARGINE_UP As System.Windows.Forms.TextBox
    Friend WithEvents MARGINE_DOWN As System.Windows.Forms.TextBox
    Friend WithEvents MARGINE_LR As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents SearchDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents AMCA_성능_T As System.Windows.Forms.DataGridView
    Friend WithEvents TB_풍량시작_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB_풍량종료_CMS As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_LIST_EFF_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB_풍량시작_PT As System.Windows.Forms.TextBox
    Friend WithEvents TB_풍량종료_PT As System.Windows.Forms.TextBox
    Friend WithEvents LBL_MESSAGE As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TB_MMAQ_DIFF As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TB_RPM_STEP As System.Windows.Forms.TextBox
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents CB_AUTO_GRAPH As System.Windows.Forms.CheckBox
    Friend WithEvents LBL_CNT As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents GRAPH_PT_DISP As System.Windows.Forms.Label
    Friend WithEvents CB_AMCA_PRINT As System.Windows.Forms.CheckBox
    Friend WithEvents CB_10_COLUMN_PRINT As System.Windows.Forms.CheckBox
    Friend WithEvents BT_성능전체작성 As System.Windows.Forms.Button
    Friend WithEvents TB_CLASS2_CONST As System.Windows.Forms.TextBox
    Friend WithEvents TB_CLASS1_CONST As System.Windows.Forms.TextBox
    Friend WithEvents CB_MAKE_GRID_CMM_MMAQ As System.Windows.Forms.CheckBox
    Friend WithEvents CB_PRINT_OPTION As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TB_DBA_ADD As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Public and left without an initializer, so this reference is Nothing until some caller
    ''' assigns a Mod_Spline instance.
    ''' </summary>
    Public _BezierSpline As Mod_Spline
    Dim AMCA_성능 As _GS_DATA_Define.AMCA_MASTER
    Dim AMCA_소음 As _GS_DATA_Define.AMCA_MASTER
    Dim AMCA_DATA As Module_AMCA_CALCULATION.AMCA_성능_CACULATION
    Dim TB성능자료_NAME() As String
    Dim TB_AMCA_NO() As String
    ''' <summary>
    ''' These three are typed As Object, so every member call on them is late bound and resolved
    ''' only at run time, and a misspelled member fails only when it executes.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object

    ''' <summary>
    ''' The adapter and command builder start as Nothing, while schemaTable and ds below are created
    ''' with New, so those two are never Nothing when first used.
    ''' </summary>
    Private d_Adapter As System.Data.Common.DbDataAdapter
    Private schemaTable As New System.Data.DataTable
    Private ds As New System.Data.DataSet
    Private commandbuilder As System.Data.Common.DbCommandBuilder

    ''' <summary>
    ''' Each of these tables is created empty, with no columns and no rows, when the form is
    ''' constructed; code reading them before they are filled sees zero rows rather than a null
    ''' reference.
    ''' </summary>
    Dim Catalog_table As New System.Data.DataTable
    Dim Catalog_Sel_table As New System.Data.DataTable
    Dim CatalogSHEET_table As New System.Data.DataTable
    Dim 소음_table As New System.Data.DataTable
    Dim T_table As New System.Data.DataTable
    Dim d_table As New System.Data.DataTable
    Dim ORG_table As New System.Data.DataTable
    ''' <summary>
    ''' Nothing until assigned; concatenating it in VB yields an empty string, but calling a String
    ''' method on it directly throws.
    ''' </summary>
    Dim NOW_DATE As String
    ''' <summary>
    ''' The array reference is Nothing until assigned or ReDim'd, so Length or indexing before that
    ''' throws.
    ''' </summary>
    Dim STR() As String

    ''' <summary>
    ''' Both arrays are Nothing at construction; code that loops over them must run after they have
    ''' been assigned.
    ''' </summary>
    Dim LIST_CMM As Double()
    Dim LIST_MMAQ As Double()
    Dim G_CMM_START As Double
    ''' <summary>
    ''' A VB bound gives the upper index, not the length: G_CMM_USE(1) has two elements (0 and 1),
    ''' and G_DBA(2) has three (0, 1 and 2), all starting at 0.
    ''' </summary>
    Dim G_CMM_USE(1) As Double
    Dim G_DBA(2) As Double
    ''' <summary>
    ''' False at construction, so drawing starts out in the non-print mode until something sets this
    ''' flag.
    ''' </summary>
    Dim PRINT_NOW As Boolean = False
    ''' <summary>
    ''' Both arrays declare upper bound 4, so each has five slots indexed 0 to 4, and every slot
    ''' starts as Nothing until filled.
    ''' </summary>
    Dim PRINT_PEN(4) As System.Drawing.Pen
    Dim COLOR_COMBO(4) As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The back color starts as White, so anything that reads it before an assignment gets white.
    ''' </summary>
    Private m_BackParency As Color = Color.White
    ''' <summary>
    ''' Both flags start False; the form is neither editing nor loading until other code raises
    ''' them.
    ''' </summary>
    Dim FORM_EDITING As Boolean = False
    Dim FORM_LOADING As Boolean = False
    ''' <summary>
    ''' These two strings start as empty strings rather than Nothing, unlike NOW_DATE and ORG_SHEET.
    ''' </summary>
    Dim CB_AMCA_CURVE_OLD As String = ""
    Dim CB_AMCA_DBA_OLD As String = ""
    ''' <summary>
    ''' The two-dimensional array is Nothing until it is dimensioned, so GetUpperBound(0) or (1)
    ''' cannot be called on it before then.
    ''' </summary>
    Dim _AMCA_성능리스트(,) As Module_AMCA_CALCULATION._AMCA_PERFORM_STRUCT
    ''' <summary>
    ''' The save and open file names and the sheet name are initialized to empty strings, so String
    ''' methods on them do not throw before their first assignment.
    ''' </summary>
    Dim SAVE_화일명칭 As String = ""
    Dim OPEN_화일명칭 As String = ""
    Dim Now_Sheet_Name As String = ""
    Dim ORG_SHEET As String   '원래 몇번째 SHEET 를 USE 하는지의 LOCATION( O, 1, 2, 3, 4 ...)
    Dim _AMCA_CATALOG_MASTER_REC As Module_AMCA_CALCULATION._AMCA_CATALOG_MASTER_STRUCT

    ''' <summary>
    ''' InitializeComponent must run before any code touches the WithEvents control fields above,
    ''' since they are Nothing until that call assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
