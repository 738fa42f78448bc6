' Holds the state of a Windows Forms window: designer-declared controls wired with WithEvents,
' form-level working variables, and a fixed SELECT statement over the [제작도면] table. The
' constructor builds the controls through InitializeComponent, and Dispose releases the components
' container before passing control to the base form. SQL, the Excel objects and the drawing arrays
' are class-wide fields, so every method of the partial class shares them and can overwrite them.
Imports System.Windows.Forms


Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these controls, and
    ''' assigning a new instance to one of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents BT_EXIT As System.Windows.Forms.Button
    Friend WithEvents TB도면선등록 As System.Windows.Forms.TextBox
    Friend WithEvents 도면선등록 As System.Windows.Forms.Button
    Friend WithEvents 내용복사BTN As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents REVISION_ADD_SAVE As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TBPROJECT검색 As System.Windows.Forms.TextBox
    Friend WithEvents TBREVISION As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TB작성자 As System.Windows.Forms.TextBox
    Friend WithEvents TB모델검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TB외장_D2 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TB외장_D1 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TB외장_A As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 도면유무 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents 미등록리스트 As System.Windows.Forms.ListBox
    Friend WithEvents CB_견적자동생성 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CB_방진종류 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents CB_케이싱보온유무 As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TB_MOTOR풀리외경 As System.Windows.Forms.TextBox
    Friend WithEvents TB_FAN풀리외경 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TB_MOTOR풀리형식 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TB_FAN풀리형식 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TB_샤프트길이 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB_샤프트두께 As System.Windows.Forms.TextBox
    Friend WithEvents CB_IP등급 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents CB_냉각날개유무 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_MOTOR_DIR As System.Windows.Forms.ComboBox
    Friend WithEvents _첨부화일_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TB비고_검색 As System.Windows.Forms.TextBox
    Friend WithEvents BT_DWG_COPY As System.Windows.Forms.Button
    Friend WithEvents TB_MOTOR_DIR_검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB방향검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents 제작도진행 As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents WORK_LIST_ As System.Windows.Forms.Label

    ''' <summary>
    ''' Declared without a type, these three are Object and late bound, so member calls on them are
    ''' resolved at run time rather than checked when compiling.
    ''' </summary>
    Dim ExcelApp
    Dim xlBook
    Dim mysheet
    Dim OPEN_FILENAME As String
    Dim SAVE_FILENAME As String
    Dim OPEN_DIR As String
    Dim OPEN_NAME As String
    ''' <summary>
    ''' Because these are fields rather than locals, their values persist between calls and any
    ''' method of the form can change them before another uses them.
    ''' </summary>
    Dim SQL As String
    Dim SSQL As String
    Dim i As Integer
    Dim j As Integer
    Dim FILE_CHK As Boolean

    ''' <summary>
    ''' An upper bound of 10 gives each array eleven slots, indexes 0 through 10.
    ''' </summary>
    Dim 부품도면(10) As String
    Dim 부품도면명(10) As String
    Dim DB_LOAD As Boolean

    ''' <summary>
    ''' Declared with rank two but no bounds, the array stays Nothing until a ReDim or an assignment
    ''' gives it a size, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim 송풍기_종류(,) As String

    ''' <summary>
    ''' Lists the columns read from [제작도면], with REVISION returned under the alias REV, so a reader
    ''' of the result sees that column as REV. There is no WHERE or ORDER BY, and the string ends
    ''' with a space after the table name, so a clause can be appended directly.
    ''' </summary>
    Dim SELECT_STR As String = "  SELECT [도면번호], [REVISION] AS [REV], [주문서번호], [주문일련번호], [거래처], [모델], [규격], [풍량], [정압], [온도], [HP], [p], [Hz], [Volt], " & _
                                " [RPM], [F_BEARING], [M_BEARING], [EQUIP_NO], [PROJECT], [DRIVER], [댐퍼], [조인트], [소음기], [IVD], [방진], [방향], " & _
                                " [비고1], [비고2], [비고3], [케이싱도면], [날개도면], [축도면], [BOSS도면], [MOTOR도면], [M_BASE도면], [기타도면1], " & _
                                " [기타도면2], [기타도면3], [기타도면4], [외장_A], [외장_D1], [외장_D2], 방진종류, IP등급, 케이싱보온유무, 냉각날개유무, 샤프트두께, 샤프트길이, FAN풀리형식, FAN풀리외경, MOTOR풀리형식, MOTOR풀리외경, [MOTOR_DIR], [자동도면], [PRJNO], [작성자], [작성일], " & _
                                " [견적자동생성], [제작도진행] " & _
                                " FROM [제작도면] "

    Private My_UPLOAD_첨부화일_ACT As Module_UPLOAD_FILE.My_UPLOAD_첨부화일
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX

    ''' <summary>
    ''' InitializeComponent creates and places the controls, and without it every WithEvents field
    ''' above stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, which means the call came from
        ' Dispose rather than from the finalizer. The base call runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
