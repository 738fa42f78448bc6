Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; on the finalizer path (disposing
        ' False) other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always gets to release its window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _Label2_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents _Line1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_14 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_12 As System.Windows.Forms.Label
    Friend WithEvents _Line1_11 As System.Windows.Forms.Label
    Friend WithEvents _Line1_10 As System.Windows.Forms.Label
    Friend WithEvents _Line1_9 As System.Windows.Forms.Label
    Friend WithEvents _Line1_8 As System.Windows.Forms.Label
    Friend WithEvents _Line1_7 As System.Windows.Forms.Label
    Friend WithEvents _Line1_6 As System.Windows.Forms.Label
    Friend WithEvents _Line1_5 As System.Windows.Forms.Label
    Friend WithEvents _Line1_4 As System.Windows.Forms.Label
    Friend WithEvents _Line1_3 As System.Windows.Forms.Label
    Friend WithEvents _Line1_2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_1 As System.Windows.Forms.Label
    Friend WithEvents _Line1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Edit_Fan_Weight As System.Windows.Forms.TextBox
    Friend WithEvents Edit_Drive_Weight As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Fan_Weight As System.Windows.Forms.Label
    Friend WithEvents tbMotorKg As System.Windows.Forms.TextBox
    Friend WithEvents tbFanKg As System.Windows.Forms.TextBox
    Friend WithEvents tbMotorKgqty As System.Windows.Forms.TextBox
    Friend WithEvents tbFanKgQty As System.Windows.Forms.TextBox

    ''' <summary>
    ''' VB sizes arrays by upper bound, so this holds 11 entries, indices 0 through 10, all starting
    ''' at 0.
    ''' </summary>
    Dim HEIGHTTYPE(10) As Integer
    Dim HEIGHTTYPE_GRP As Integer

    ''' <summary>
    ''' Declared without bounds, so this stays Nothing until an array is assigned, and indexing it
    ''' before then throws.
    ''' </summary>
    Private IsoData() As _IsoDATA

    ''' <summary>
    ''' Public and False until set, so a caller reading it before any assignment sees False.
    ''' </summary>
    Public AntiVibLoadOK As Boolean = False
    Public EnterpriseName As String
    ''' <summary>
    ''' Both fields are String and start as Nothing, not an empty string.
    ''' </summary>
    Public Model, 변위량 As String
    Public ResultModel As String
    ''' <summary>
    ''' Both start at 0 until assigned.
    ''' </summary>
    Private FAN_NO, MOTORNO As Integer
    Private IndexBuffer As Integer

    ''' <summary>
    ''' All three start at 0.0 until assigned.
    ''' </summary>
    Private Weight1, Weight2, Weight As Double
    ''' <summary>
    ''' Starts False, so it reads False until some code sets it.
    ''' </summary>
    Private Result_Init As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any other code here touches a control, because every
    ''' WithEvents control field stays Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
