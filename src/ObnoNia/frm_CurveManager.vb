' Declares part of a Windows Forms dialog class that pairs two parallel entry groups, STD and
' TEST, each with model, RPM, impeller, density and colour inputs and an add button, with picture
' boxes for on-screen and print graphs. The class also holds private drawing state (scales,
' origin, axis limits, graph variables), Excel automation objects, three data tables keyed to the
' curve types, and a data adapter. The constructor runs the designer initializer, and Dispose
' releases the component container before the base form.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only on explicit disposal and only when the
            ' container exists, so the finalizer path never touches them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The STD controls here mirror the TEST controls below one for one, so a change to one group
    ''' usually needs the same change in the other.
    ''' </summary>
    Friend WithEvents TB_STD_RPM_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents TB_STD_DENSITY As System.Windows.Forms.TextBox
    Friend WithEvents TB_STD_IMPELLER_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_STD_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BT_STD_ADD As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TB_STD_RPM As System.Windows.Forms.TextBox
    Friend WithEvents TB_STD_IMPELLER As System.Windows.Forms.TextBox
    Friend WithEvents TB_STD_COLOR As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer11 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB_TEST_RPM_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_DENSITY As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_IMPELLER_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TB_TEST_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BT_TEST_ADD As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TB_TEST_RPM As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_IMPELLER As System.Windows.Forms.TextBox
    Friend WithEvents TB_TEST_COLOR As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents BT_DOWN As System.Windows.Forms.Button
    Friend WithEvents BT_UP As System.Windows.Forms.Button
    Friend WithEvents BT_CURVE_DISP As System.Windows.Forms.Button
    Friend WithEvents Col_Color As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents CB_Tolerance As System.Windows.Forms.CheckBox
    Friend WithEvents BT_EXCELL As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbGraph_PRINT As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents NOW_POINT As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Held as Object, so no Excel type is referenced at compile time and member calls on them
    ''' resolve at run time.
    ''' </summary>
    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object

    ''' <summary>
    ''' Scales start at 1 and OrgX at 0, giving an unscaled, unshifted mapping until other code
    ''' changes them.
    ''' </summary>
    Private ScaleX As Double = 1
    Private ScaleY As Double = 1

    Private DinamicData As _GS_DATA_Define.베지어스플라인정보

    Private OrgX As Double = 0
    Private graphic As System.Drawing.Graphics
    Private GX As Single
    Private GY As Single
    ''' <summary>
    ''' These axis limits start at 0, like any Double field, until set.
    ''' </summary>
    Private MAX풍량 As Double
    Private MIN풍량 As Double
    Private MAX정압 As Double
    Private MAX축동력 As Double
    Private MIN축동력 As Double

    ''' <summary>
    ''' Two separate GraphControlVar values are kept, so state held in one is not shared with the
    ''' other.
    ''' </summary>
    Private GVar As _GS_DATA_Define.GraphControlVar
    Private AxGVar As _GS_DATA_Define.GraphControlVar

    Private Print_Mode As Boolean = False

    Private AMCA_NO_성능 As String = ""
    Private TEST_NO As String = ""
    Private TEMP_RPM As String = ""
    Private TEMP_RPM_EDIT As String = ""
    Private TEMP_IMPELLER As String = ""
    Private TEMP_IMPELLER_EDIT As String = ""
    Private TEMP_DENSITY As String = ""


    Private SelectCurve As Integer

    ''' <summary>
    ''' Index 0 is "AMCA", 1 is "STD" and 2 is "TEST", matching the three data tables declared
    ''' below.
    ''' </summary>
    Private CURVE_TYPE_NAME() As String = {"AMCA", "STD", "TEST"}

    ''' <summary>
    ''' Declared without a size, so the array is Nothing until it is allocated.
    ''' </summary>
    Private _CURVE_MANAGER_REC() As _CURVE_MANAGER_RECORD
    Private FORM_LOAD As Boolean = False
    ''' <summary>
    ''' A VB upper bound of 50 gives 51 elements, indices 0 through 50.
    ''' </summary>
    Private FanDNo(50) As Integer

    Private Data_table_Test As New DataTable
    Private Data_table_Std As New DataTable
    Private Data_table_Amca As New DataTable

    ''' <summary>
    ''' Typed as the base DbDataAdapter, so an adapter from any provider can be assigned here.
    ''' </summary>
    Private d_Adapter As Data.Common.DbDataAdapter

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
