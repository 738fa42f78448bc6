' Holds the designer half of a Windows Forms dialog: the constructor builds the controls, Dispose
' releases them, and the fields keep both the controls and the form's working state. That state
' includes drawing file names, a late-bound AutoCAD object reference with an open flag, FTP
' connection settings, a table name, a local standard-drawing folder and an upload file list.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports SkylList
Imports System.Security
Imports System.IO.Packaging
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

Imports IndexNumType = System.Int32
Imports StlType = System.String

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, so the WithEvents control fields are assigned before any
    ''' other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so the managed component
        ' container is skipped. It is also skipped when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, even when components is Nothing, so the form's own
        ' resources are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a control attaches any Handles-clause
    ''' handlers, and replacing it detaches them from the old control.
    ''' </summary>
    Friend WithEvents btnMotorY As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pbxMotor As System.Windows.Forms.PictureBox
    Friend WithEvents btnNewDWG As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents VANE_DAMPER As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents FAN_TYPE_SEARCH As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BT_DELETE As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BT_STD_DWG_UPLOAD As System.Windows.Forms.Button
    Friend WithEvents BT_STD_DWG_DOWNLOAD As System.Windows.Forms.Button
    Friend WithEvents GRID_DATA_T As System.Windows.Forms.DataGridView
    Friend WithEvents BT_STD_DWG_UPLOAD_FOLDER As System.Windows.Forms.Button
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelMSG As System.Windows.Forms.Label

    Private 표준도면 As _GS_DATA_Define._표준도면생성
    ''' <summary>
    ''' Declaring this as Object means member calls on it are resolved only at run time.
    ''' </summary>
    Private AutoCADObject As Object
    Private AutocadOpen As Boolean

    Private SAVE_DWG_FILENAME As String
    Private OPEN_DWG_FILENAME As String

    Private rb_Tag As Integer

    Private STD_DWG_NAME As String
    Private FTPSITE As String = "files.example"
    Private FTP_USER As String = "drawing_user"
    Private FTP_PW As String = "<FTP_PASSWORD>"

    Private STD_DWG_NAME_FULL As String
    Private STD_DWG_NAME_ZIP As String
    Private STD_DWG_NAME_ZIP_UP As String

    Private NOW_DATE As String

    Public TABLE_FAN_STD_DWG_T As String = "FAN_STD_DWG_T"

    ''' <summary>
    ''' This is computed once, when the form is constructed. A startup path of C:\Tools gives
    ''' C:\Tools\STD_DWG.
    ''' </summary>
    Public App_Path_STD_DWG As String = Application.StartupPath + "\STD_DWG"

    Private 표준도면명 As _GS_DATA_Define._자동생성도면
    Private FILE_DATE As String = ""

    Private FOLDER_FIRST As Boolean = True

    ''' <summary>
    ''' This stays Nothing until an array is assigned to it.
    ''' </summary>
    Private UPLOAD_FILE_LIST() As String

End Class
End Namespace
