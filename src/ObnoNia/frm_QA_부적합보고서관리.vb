' Partial Windows form that holds three empty DataTables, a DataSet and three table-name strings,
' and disposes its designer components together with the base form.
Imports SkyCombo
Imports System.Data
Imports System.Data.OleDb
Imports SkylList
Imports ICSharpCode

Namespace ObnoNia
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    Private Master_table As New Data.DataTable
    Private Master_table_시정조치 As New Data.DataTable
    Private 시정조치_LIST_table As New Data.DataTable
    Private ds As New DataSet
    Dim TABLE_NAME As String = "_QA_부적합보고서_T"
    Dim TABLE_NAME_시정조치 As String = "_QA_시정조치_T"
    Dim TABLE_NAME_시정조치_권고사항 As String = "_QA_시정조치_권고사항_T"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check skips disposal when the designer has created no components container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.

End Class
End Namespace
