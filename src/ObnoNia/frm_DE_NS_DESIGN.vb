' Designer half of a Windows form working with the _NS_DESIGN_T table. It declares the form's
' controls and disposes the designer container. It also holds form-wide state: late-bound Excel
' objects, a DataTable, a base SELECT query, two loading flags and a SetParent import.
Imports System.Data.OleDb
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose releases the container; during finalization (disposing False)
        ' managed components are left alone, and the container may be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and controls are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new control to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label_비속도1 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label_수두 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents FILE_NAME As System.Windows.Forms.TextBox
    Friend WithEvents NS_CURVE_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Fan_Type As Label

    Dim OPEN견적서화일 As String
    ''' <summary>
    ''' Typed As Object, so Excel members are resolved at run time without a compile-time interop
    ''' reference.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    Dim 정보목록_table As New DataTable
    ''' <summary>
    ''' The trailing space keeps any clause appended to this query separated from the table name.
    ''' </summary>
    Public SELECT_STR As String = "SELECT * FROM _NS_DESIGN_T "

    ''' <summary>
    ''' Both flags start True, so checks on them see the loading state until cleared.
    ''' </summary>
    Dim ING_CALCULATION As Boolean = True   '화면로딩시 CALCULATION 방지용
    Dim SEARCHING As Boolean = True   '화면로딩시 CALCULATION 방지용

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error explain a failed call, which returns
    ''' IntPtr.Zero.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetParent", SetLastError:=True)> _
    Private Shared Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
