' Declares the designer-managed half of a Windows Forms window: the fields that hold its controls,
' a Dispose override that releases the form's component container, and private state for the
' form's other code to use. Instance field initializers run inside New before its body, so the
' lookup arrays, flags and counters below already hold their starting values when
' InitializeComponent is called. Dispose frees the container first and then always passes control
' to the base form, even if that first step throws.
Imports System.Data.OleDb
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO.Stream
Imports System.Text.StringBuilder
Imports _Common.Commonlib
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Windows.Forms
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_MainProject
    Inherits System.Windows.Forms.Form

    'Form은  Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs if disposing the
        ' container throws, so the window handle and child controls are still released.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' must not be touched. The container can be Nothing if nothing was ever added to it.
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
    ''' Declaring controls WithEvents means any handler with a matching Handles clause is attached
    ''' when the field is assigned and detached when the field is replaced. Until a control is
    ''' assigned, its field is Nothing.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents CB_AND As System.Windows.Forms.CheckBox
    Friend WithEvents SEARCH_PrjName As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_PRJ_UPDATE As System.Windows.Forms.Button
    Friend WithEvents BT_PRJ_DELETE As System.Windows.Forms.Button
    Friend WithEvents BT_PRJ_OPEN As System.Windows.Forms.Button
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The text boxes declared Public here, unlike the Friend controls, can be read and set from
    ''' outside this assembly.
    ''' </summary>
    Public WithEvents SiteName As System.Windows.Forms.TextBox
    Public WithEvents UserName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents _Label1_15 As System.Windows.Forms.Label
    Public WithEvents Prepared As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents EquipNo As System.Windows.Forms.TextBox
    Public WithEvents EquipName As System.Windows.Forms.TextBox
    Friend WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents C_DATE As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label_PrjNo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SEARCH_1_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents SEARCH_1 As System.Windows.Forms.ComboBox
    Friend WithEvents SEARCH_0_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents SEARCH_0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FAN_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Remark As System.Windows.Forms.TextBox
    Public WithEvents Reference As System.Windows.Forms.TextBox
    Friend WithEvents Panel_DWG As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BT_DWG_DOWN As System.Windows.Forms.Button
    Friend WithEvents BT_ALL_DWG As System.Windows.Forms.Button
    Friend WithEvents BT_SELECT_DWG As System.Windows.Forms.Button
    Friend WithEvents DWG_Timer As System.Windows.Forms.Timer
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewEQUIP As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SEARCH_Customer As SkyComboBox_.SkyComboBox
    Friend WithEvents BT_CLEAR As System.Windows.Forms.Button
    Friend WithEvents BT_CUSTOMER_CHANGE As System.Windows.Forms.Button
    Friend WithEvents BT_EQUIPMENT As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CB_MONTH As System.Windows.Forms.CheckBox
    Friend WithEvents BTN_DATA_LODING As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    ''' <summary>
    ''' The display labels and FIELD_COLUMN_ form parallel arrays of ten entries each. Index i of
    ''' one belongs with index i of the other, so an entry added, removed or reordered in one array
    ''' must get the same change in the other.
    ''' </summary>
    Private FIELD_NAME_() As String = {"프로젝트번호", "발주처출력", "장비번호", "장비용도", "장비위치", "설치장소", "작성자", "발주처담당", "비고", "참조"}
    Private FIELD_COLUMN_() As String = {"prjno", "Customer_DISP", "EquipNo", "EquipName", "Location", "SiteName", "Prepared", "UserName", "Remark", "Reference"}
    ''' <summary>
    ''' The form starts with no project marked open and an empty project number. Other code must
    ''' keep these two public values in step with each other.
    ''' </summary>
    Public PROJECT_OPEN As Boolean = False
    Public PRJ_NO_OPEN As String = ""
    Private SEARCH_CNT As Integer = 0

    Private AUTO_DWG_LIST As String


    ''' <summary>
    ''' These three are typed Object, so their members are resolved by late binding at run time and
    ''' are not checked when the code compiles.
    ''' </summary>
    Private ExcelApp As Object
    Private xlBook As Object
    Private mysheet As Object
    ''' <summary>
    ''' These arrays start as Nothing, not as empty arrays, so code must test them for Nothing
    ''' before reading their length or elements.
    ''' </summary>
    Private PROJECT() As _GS_DATA_Define._ProjectInfo
    Private BASIC_DATA() As _GS_DATA_Define._BasicInfo
    Private RESULT_DATA() As _GS_DATA_Define._ResultInfo

    ''' <summary>
    ''' There are three fixed fan-type strings. Code that maps an index to a string must stay in the
    ''' range 0 to 2.
    ''' </summary>
    Private FAN_TYPE_STR() As String = {"Supply", "Return", "Exhaust"}
    Private FOLDER_FIRST As Boolean = True

    ''' <summary>
    ''' The public connection starts as Nothing. It cannot be used until some code assigns and opens
    ''' it.
    ''' </summary>
    Public MY_CON_PRJ As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' The field initializers above run before InitializeComponent in this constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
