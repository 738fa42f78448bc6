' Declares the controls and form-level state for a Windows Forms screen that queries the
' [__기술의뢰서_T] table using a fixed column list. The designer-created controls are filled in by
' InitializeComponent, which the constructor calls before anything else. The public CONNECT_
' fields, the search flag and the file-name fields can be read or set by code outside the form.
' Dispose releases the designer's component container and then the base form.
Imports System.Drawing.Printing

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_기술의뢰서관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB견적서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Cb고객명검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Cb작성자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents CB고객명 As System.Windows.Forms.ComboBox
    Friend WithEvents CB작성자 As System.Windows.Forms.ComboBox
    Friend WithEvents TB현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB접수번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cb원청사 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB기타사항 As System.Windows.Forms.TextBox
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TB종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' These seven controls are Labels despite the TB prefix, so their values are shown but cannot
    ''' be typed or edited by the user.
    ''' </summary>
    Friend WithEvents TB영업직급 As System.Windows.Forms.Label
    Friend WithEvents TB고객이메일 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TB고객연락처 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents 거래처종류 As System.Windows.Forms.Label
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents BT출력 As System.Windows.Forms.Button
    Friend WithEvents TB작성일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB처리완료일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB접수일자 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label

    Dim OPEN견적서화일 As String
    ''' <summary>
    ''' ExcelApp, xlBook and mysheet have no As clause, so they are Object and any member calls on
    ''' them are bound at run time.
    ''' </summary>
    Dim ExcelApp
    Dim xlBook
    Dim mysheet
    ''' <summary>
    ''' Created along with the form, so this table is never Nothing, though it starts with no
    ''' columns or rows.
    ''' </summary>
    Dim 정보목록_table As New DataTable

    ''' <summary>
    ''' The CONNECT_ strings start as empty strings rather than Nothing, so string comparisons and
    ''' concatenations on them work before any assignment.
    ''' </summary>
    Public CONNECT As Integer = 0
    Public CONNECT_접수번호 As String = ""
    Public CONNECT_작성자 As String = ""
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    Public CONNECT_견적자동생성 As String = ""
    Public CONNECT_주문서번호검색 As String = ""
    Public CONNECT_현장명 As String = ""
    ''' <summary>
    ''' READ_STRING and 일괄등록_화일 have no initializer, so they are Nothing until assigned, unlike the
    ''' fields above.
    ''' </summary>
    Public READ_STRING As String
    Public 일괄등록_화일 As String

    Public NOW_SEARCH As Boolean = False
    ''' <summary>
    ''' The query has no WHERE or ORDER BY and ends with a space, so a clause can be appended
    ''' directly without adding a separator.
    ''' </summary>
    Public SELECT_STR As String = "SELECT 접수번호, [REVISION], 작성자, 견적용, 승인용, 참고용, 작성일자, 요청일자, 발주처, 업체명, 현장명, 고객명, 고객연락처, 고객이메일,  고객명_원청, 고객이메일_원청, 고객연락처_원청, 첨부서류, 접수자, 담당자, 접수일자, 처리완료일자, 업무구분, 구분, 특기사항, 도면번호, 기타사항, 견적서번호, 주문서번호,승인접수 FROM [__기술의뢰서_T] "

    Public TB견적화일 As String
    ''' <summary>
    ''' Initialized to an empty string, while TB견적화일 above is left as Nothing.
    ''' </summary>
    Dim TB기술의뢰서화일 As String = ""

    Dim 첨부화일_PATH As String
    Dim 첨부화일_FILE_NAME As String

    ''' <summary>
    ''' Both arrays are declared without a size, so they stay Nothing until ReDim or an assignment
    ''' gives them elements.
    ''' </summary>
    Dim 첨부화일_FILE_NAME_ADD() As String
    Dim 첨부화일_FILE_NAME_ADD_NAME() As String
    Dim REVISION_ As Boolean = False
    Dim 발주처처리중 As Boolean = False

    ''' <summary>
    ''' Declared but not created here, so it is Nothing until assigned.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' InitializeComponent must run first, because it creates every control; any use of a control
    ''' before this call would hit Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; components can be Nothing when the
        ' designer added nothing that needs the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, after the owned components, so it releases the window
        ' and its handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
