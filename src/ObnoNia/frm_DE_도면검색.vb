' Declares the drawing search form's controls and the form-level state that its handlers share,
' and owns the form's construction and disposal. The two Imports bring the shared members of
' Marshal and Thread into scope, so they can be called without qualification. The constructor
' delegates all control setup to InitializeComponent. The Object, String, counter and flag fields
' are shared by every method of this partial class, so a value set in one handler stays visible to
' any handler that runs later. Dispose releases the components container before passing disposal
' to the base Form.
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading.Thread

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_도면검색
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so Handles clauses can bind to it, and assigning a new
    ''' control to one of these fields moves those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents TBPROJECT검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB규격검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB풍량검색 As System.Windows.Forms.TextBox
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents TB모델검색 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB도면번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB마력검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB정압검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' This field has the same name as its type, so inside this class a bare DataGridView means the
    ''' field, and the type has to be written fully qualified, as here.
    ''' </summary>
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TB도면선등록 As System.Windows.Forms.TextBox
    Friend WithEvents 도면선등록 As System.Windows.Forms.Button
    Friend WithEvents BT도면삭제 As System.Windows.Forms.Button
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TBREVISION As System.Windows.Forms.TextBox
    Friend WithEvents REVISION_ADD_SAVE As System.Windows.Forms.Button
    Friend WithEvents 내용복사BTN As System.Windows.Forms.Button
    Friend WithEvents BT_EXIT As System.Windows.Forms.Button
    Friend WithEvents TBDRIVER As System.Windows.Forms.ComboBox
    Friend WithEvents TBM_BEARING As System.Windows.Forms.ComboBox
    Friend WithEvents TBF_BEARING As System.Windows.Forms.ComboBox
    Friend WithEvents TB모델 As System.Windows.Forms.ComboBox
    Friend WithEvents TB소음기 As System.Windows.Forms.ComboBox
    Friend WithEvents TB조인트 As System.Windows.Forms.ComboBox
    Friend WithEvents TB댐퍼 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TB기타도면4 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면3 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB기타도면1 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면명4 As System.Windows.Forms.TextBox
    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents TB기타도면명3 As System.Windows.Forms.TextBox
    Friend WithEvents BT도면열기 As System.Windows.Forms.Button
    Friend WithEvents TB기타도면명2 As System.Windows.Forms.TextBox
    Friend WithEvents TBEQUIP As System.Windows.Forms.TextBox
    Friend WithEvents TB기타도면명1 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents TBM_BASE도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TBMOTOR도면 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBBOSS도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents TB축도면 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB날개도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB도면번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB케이싱도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB주문일련번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB방향 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서선택 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB도면 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB도면선택 As System.Windows.Forms.Button
    Friend WithEvents TB비고3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB비고2 As System.Windows.Forms.TextBox
    Friend WithEvents TB규격 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB비고1 As System.Windows.Forms.TextBox
    Friend WithEvents TB풍량 As System.Windows.Forms.TextBox
    Friend WithEvents TBIVD As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB정압 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB온도 As System.Windows.Forms.TextBox
    Friend WithEvents TB방진 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBP As System.Windows.Forms.TextBox
    Friend WithEvents TBPROJECT As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TBHZ As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TBVOLT As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TBRPM As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents 도면등록 As System.Windows.Forms.Button

    ''' <summary>
    ''' These three fields are typed Object, so member calls on them are resolved at run time, not
    ''' checked at compile time, and a wrong member name fails only when that line runs.
    ''' </summary>
    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object
    ''' <summary>
    ''' All these String fields start as Nothing until some method assigns them, so code that reads
    ''' them first must allow for Nothing.
    ''' </summary>
    Dim OPEN_FILENAME As String
    Dim SAVE_FILENAME As String
    Dim OPEN_DIR As String
    Dim OPEN_NAME As String
    ''' <summary>
    ''' Both query strings are form fields rather than locals, so a method that builds SQL and then
    ''' calls another method that also builds SQL loses its own text.
    ''' </summary>
    Dim SQL As String, SSQL As String
    ''' <summary>
    ''' The loop counters are also shared fields, so any loop over i or j must not call another
    ''' method that loops on the same counter, or the outer loop's position is overwritten.
    ''' </summary>
    Dim i As Integer, j As Integer
    ''' <summary>
    ''' Like every Boolean field here, this starts as False.
    ''' </summary>
    Dim FILE_CHK As Boolean
    ''' <summary>
    ''' Both are String arrays with bounds 0 to 10, so each has 11 slots, and every slot starts as
    ''' Nothing.
    ''' </summary>
    Dim 부품도면(10), 부품도면명(10) As String
    Dim DB_LOAD As Boolean
    ''' <summary>
    ''' These three fields are Public, so other code holding this form instance can set them before
    ''' the form runs or read them afterwards.
    ''' </summary>
    Public 거래처_ As String
    Public Result_DWGNO As String
    Public REVISION_ADD As Boolean '도면추가인지 REVISION일인지 판단 여부

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so any setup added here must come after that
    ''' call, or it will find the control fields still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form이 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose (disposing True) and
        ' only if it was created, since it can still be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, whether disposing is True or False, so the Form itself
        ' is always torn down after the container.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
