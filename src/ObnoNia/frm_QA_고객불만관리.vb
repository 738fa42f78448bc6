' Declares the customer complaint (QA) management form: its controls, disposal and per-instance
' state. The controls are Friend WithEvents fields, so Handles clauses in the rest of the class
' attach to whatever control each field holds. Alongside them sit two DataTables, late-bound Excel
' objects, a running-sum array and public fields that other code can set on the instance. The
' constructor must run InitializeComponent before any control field is used. Importing Marshal
' lets its shared COM helpers be called without the Marshal prefix.
Imports System.Runtime.InteropServices.Marshal

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_고객불만관리
  Inherits System.Windows.Forms.Form

  'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' disposing is True only on an explicit Dispose call, not during finalization. components
    ' stays Nothing when the form holds no non-control components, so it is checked first.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    ' This runs on both paths so the base Form still releases its handle and child controls even
    ' when components is Nothing.
    MyBase.Dispose(disposing)
  End Sub

  'Windows Form 디자이너에 필요합니다.
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' WithEvents means assigning a different control to any of these fields moves its Handles-bound
  ''' event handlers to the new control.
  ''' </summary>
  Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TB베아링조치후소음 As System.Windows.Forms.TextBox
    Friend WithEvents TB베아링조치후축방향 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TB베아링조치후수평 As System.Windows.Forms.TextBox
    Friend WithEvents TB베아링조치후수직 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TB베아링조치전소음 As System.Windows.Forms.TextBox
    Friend WithEvents TB베아링조치전축방향 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TB베아링조치전수평 As System.Windows.Forms.TextBox
    Friend WithEvents TB베아링조치전수직 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
  Friend WithEvents RB무상처리 As System.Windows.Forms.RadioButton
  Friend WithEvents TB유상처리주문번호 As System.Windows.Forms.TextBox
  Friend WithEvents 총금액 As System.Windows.Forms.Label
  Friend WithEvents Label63 As System.Windows.Forms.Label
  Friend WithEvents Label30 As System.Windows.Forms.Label
  Friend WithEvents Label37 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label65 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents Label64 As System.Windows.Forms.Label
  Friend WithEvents TB모터처리내용 As System.Windows.Forms.TextBox
  Friend WithEvents TB예방조치 As System.Windows.Forms.TextBox
  Friend WithEvents TB작업내역 As System.Windows.Forms.TextBox
  Friend WithEvents TB문제점발생요인 As System.Windows.Forms.TextBox
  Friend WithEvents TB기타처리내용 As System.Windows.Forms.TextBox
  Friend WithEvents TB고객불만내용 As System.Windows.Forms.TextBox
  Friend WithEvents TB송풍기처리내용 As System.Windows.Forms.TextBox
  Friend WithEvents TB고객의소리 As System.Windows.Forms.TextBox
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents TB제품명검색 As System.Windows.Forms.TextBox
  Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
  Friend WithEvents TB접수번호검색 As System.Windows.Forms.TextBox
  Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
  Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
  Friend WithEvents TB접수종료일 As System.Windows.Forms.TextBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents TB접수시작일 As System.Windows.Forms.TextBox
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents bt검색 As System.Windows.Forms.Button
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  ''' <summary>
  ''' The field has the same name as its type, so inside this class an unqualified DataGridView
  ''' means this field; the type therefore has to be written fully qualified.
  ''' </summary>
  Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TB송풍기벨트교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB송풍기풀리교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB송풍기베어링교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB송풍기축교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB송풍기날개교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB송풍기전체교체 As System.Windows.Forms.TextBox
    Friend WithEvents TB현장위치 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TB현장담당전화 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These three pickers are DateTimePickers, while the search range fields TB접수시작일 and TB접수종료일
    ''' are plain TextBoxes, so their values are read in different ways (Value versus Text).
    ''' </summary>
    Friend WithEvents TB작업종료일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB작업시작일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB출하일자 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB유류비용 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TB자재비 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TB인건비 As System.Windows.Forms.TextBox
    Friend WithEvents TB식대 As System.Windows.Forms.TextBox
    Friend WithEvents TB숙박비 As System.Windows.Forms.TextBox
    Friend WithEvents TB통행료 As System.Windows.Forms.TextBox
    Friend WithEvents TB유류대 As System.Windows.Forms.TextBox
    Friend WithEvents TB운행거리 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TB외주비 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서선택1 As System.Windows.Forms.Button
    Friend WithEvents 주문서_합계 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TB처리완료일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB처리완료시작일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB처리완료 As System.Windows.Forms.CheckBox
    Friend WithEvents 삭제_btn As System.Windows.Forms.Button
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TB_DB_SAVE As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

  ''' <summary>
  ''' These path and file-name strings start as Nothing, not as empty strings, until code assigns
  ''' them.
  ''' </summary>
  Dim TB_AS화일 As String
  Dim TB_AS폴더 As String
  Dim OPEN_AS화일 As String    '파일명
  ''' <summary>
  ''' These are typed As Object, so every member call on them is bound at run time rather than
  ''' checked at compile time.
  ''' </summary>
  Dim ExcelApp As Object
  Dim xlBook As Object
  Dim mysheet As Object
  ''' <summary>
  ''' Both tables are created with the form, so they are never Nothing, though they start with no
  ''' columns or rows.
  ''' </summary>
  Dim MAIN_TABLE As New DataTable
  Dim SUB_TABLE As New DataTable
  ''' <summary>
  ''' DATA_DISP starts False.
  ''' </summary>
  Dim DATA_DISP As Boolean
  ''' <summary>
  ''' The upper bound comes from 유무상구분코드, so there is one Double per element of that array. For
  ''' example, a 3-element array has upper bound 2, giving SUM_GROUP(0) to SUM_GROUP(2), all 0. The
  ''' bound is read when the instance is constructed, so 유무상구분코드 must already be filled by then; if
  ''' it is Nothing, creating the form throws.
  ''' </summary>
  Dim SUM_GROUP(유무상구분코드.GetUpperBound(0)) As Double

  ''' <summary>
  ''' SUM_운행거리 starts at 0 and is kept separately from the SUM_GROUP array.
  ''' </summary>
  Dim SUM_운행거리 As Double

    '//2015년 8월 20일
  Public CONNECT As Integer = 0
  ''' <summary>
  ''' These fields are Public, so any code holding the form can set them. CONNECT starts at 0, and
  ''' CONNECT_번호검색 starts as Nothing.
  ''' </summary>
  Public CONNECT_번호검색 As String
  Public DATA_LOAD As Boolean = False
    '2015-4-22
  Public NOW_유상 As Boolean = False
  ''' <summary>
  ''' 표준시트 and DATE_설정 start as empty strings rather than Nothing, so string methods can be called
  ''' on them safely before any assignment.
  ''' </summary>
  Private 표준시트 As String = ""
  Public DATE_설정 As String = ""
  ''' <summary>
  ''' This field is only declared, not created, so it stays Nothing until something assigns it.
  ''' </summary>
  Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

  ''' <summary>
  ''' InitializeComponent must come first so the WithEvents fields hold their controls before any
  ''' other setup or handler touches them.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub
End Class
End Namespace
