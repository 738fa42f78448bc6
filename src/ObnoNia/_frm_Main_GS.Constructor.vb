' Holds the form's shared state, meaning load, search and certification flags, a radio button
' array and a list of model names, and supplies the constructor and disposal for this partial form
' class. The constructor builds the designer controls, and Dispose frees the designer component
' container before the base form cleans up.
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Security.Cryptography
Imports Microsoft

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Dim IsInitializing As Boolean = True
    ''' <summary>
    ''' Field initializers run before the constructor body, so this instance exists before
    ''' InitializeComponent is called.
    ''' </summary>
    Public frmMainProject As New frm_MainProject

    ''' <summary>
    ''' VB bounds are inclusive, so this holds four buttons at indices 0 to 3.
    ''' </summary>
    Dim RADIO(3) As System.Windows.Forms.RadioButton
    Dim OLD_Radio_Text As String = ""

    Public DATA_LOAD As Boolean = False
    Public ETC_LOAD As Boolean = False
    Public MODEL_SEARCH_PROCESS As Boolean = False
    Dim MainLoadOK As Boolean = False
    Dim SearchOK As Boolean = False
    Dim RetriveMode As Boolean = False

    Dim AntiVibLoadOK As Boolean = False
    Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게" 'HCAMD, HCAME용으로 추가 : 두번째 클릭시 Select안되게 Move20090808
    Public CMM_CHANGE As Boolean = False
    Public TreeView_DoubleClick_BOOL As Boolean = False
    ''' <summary>
    ''' Holds 201 slots, indices 0 to 200.
    ''' </summary>
    Dim DELETE_MODEL(200) As String
    Dim ME_HEIGHT As Integer = 700

    Dim ORG_DWG_NAME As String = ""

    Public CERTI_AMCA As Boolean = False
    Public CERTI_HIGH As Boolean = False

    Dim PRINT_PRECIEW_ As Boolean = True
    Dim CASING_INIT As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and only when the designer
        ' created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
