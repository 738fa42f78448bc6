' Holds the designer-side part of a Windows Forms form: its control fields, the state its handlers
' share, and its construction and disposal. The constructor builds every control through
' InitializeComponent before anything else can touch them, and Dispose frees the components
' container before the base Form tears down the rest. The shared state includes a fixed column
' query over the [견적서관리] table, one reusable DataTable, three late-bound Object slots named for
' Excel, integer position fields and a string array. None of these fields is read or written in
' this part of the class.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that any handler with a Handles clause naming it is
    ''' attached when the field is assigned. If a field is reassigned, the handlers move to the new
    ''' control. Friend makes the controls reachable from anywhere in the same assembly, not only
    ''' from this form.
    ''' </summary>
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
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents CB고객담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents CB담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB견적일_C As System.Windows.Forms.MonthCalendar
    Friend WithEvents TB현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB견적서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CBRevision As System.Windows.Forms.CheckBox
    Friend WithEvents TB품명 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB발주예정일_C As System.Windows.Forms.MonthCalendar
    Friend WithEvents CB수주여부 As System.Windows.Forms.CheckBox
    Friend WithEvents TB비고 As System.Windows.Forms.TextBox
    Friend WithEvents TB네고금액 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB견적금액 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents TB견적종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB견적시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents TBRevision As System.Windows.Forms.TextBox
    Friend WithEvents BT견적서열기 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' TB작성자, TB견적화일 and TB작성일 are Labels despite the TB prefix, so the user cannot type into them
    ''' and only code can change their Text.
    ''' </summary>
    Friend WithEvents TB작성자 As System.Windows.Forms.Label
    Friend WithEvents TB견적화일 As System.Windows.Forms.Label
    Friend WithEvents TB작성일 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB수량 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents 복사생성 As System.Windows.Forms.Button
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents CB부가세 As System.Windows.Forms.CheckBox
    Friend WithEvents 견적금액가져오기 As System.Windows.Forms.Button
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' These TB-prefixed fields are Labels as well, so they are read-only on screen like the ones
    ''' above.
    ''' </summary>
    Friend WithEvents TB영업직급 As System.Windows.Forms.Label
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CB중요견적검색 As System.Windows.Forms.CheckBox
    Friend WithEvents CB중요견적 As System.Windows.Forms.CheckBox
    Friend WithEvents 거래처종류 As System.Windows.Forms.Label
    Friend WithEvents BTN_자동생성_견적서 As System.Windows.Forms.Button
    Friend WithEvents Check발송 As System.Windows.Forms.CheckBox
    Friend WithEvents Check완료 As System.Windows.Forms.CheckBox
    Friend WithEvents Check설계 As System.Windows.Forms.CheckBox
    Friend WithEvents Check작성 As System.Windows.Forms.CheckBox
    Friend WithEvents 납품방법 As System.Windows.Forms.ComboBox
    Friend WithEvents 모터HZ As System.Windows.Forms.ComboBox
    Friend WithEvents 모터구입 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents 결재조건 As System.Windows.Forms.ComboBox
    Friend WithEvents 시운전포함 As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents 결재방법 As System.Windows.Forms.ComboBox
    Friend WithEvents 시운전유보금 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents 견적적용 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents 계약이행 As System.Windows.Forms.ComboBox
    Friend WithEvents 선급이행 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents 하자이행 As System.Windows.Forms.ComboBox
    Friend WithEvents 하자이행율 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 결재마감 As System.Windows.Forms.TextBox
    Friend WithEvents 기술의뢰서작성_BTN As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents 견적비율 As System.Windows.Forms.TextBox
    Friend WithEvents TB수주예상 As System.Windows.Forms.ComboBox
    Friend WithEvents COST_GROUP As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' 모터메이커1 and 볼트1 are Public rather than Friend, so code in other assemblies can reach them
    ''' through a reference to this form. The same holds for 볼트3, 보호방식1, 모터메이커3 and 보호방식3 below.
    ''' </summary>
    Public WithEvents 모터메이커1 As System.Windows.Forms.ComboBox
    Public WithEvents 볼트1 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Labe기술의뢰서 As System.Windows.Forms.Label
    Friend WithEvents Labe자동검색 As System.Windows.Forms.Label
    Public WithEvents 볼트3 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents 보호방식1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SPECIAL_MOTOR As System.Windows.Forms.CheckBox
    Public WithEvents 모터메이커3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents 보호방식3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB비고1 As System.Windows.Forms.TextBox
    Friend WithEvents BT_FTP_SAVE As System.Windows.Forms.Button
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents 견적상담_ As System.Windows.Forms.Label
    Friend WithEvents 모터사양 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BT_FOLDER As System.Windows.Forms.Button
    Friend WithEvents TB대표제품 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CB_MAIN_MOTOR As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level declares a Private field. TB견적일 is a plain String and is separate from
    ''' the MonthCalendar control TB견적일_C, so neither one updates the other automatically.
    ''' </summary>
    Dim TB견적일 As String
    Dim OPEN견적서화일 As String
    Dim OPEN견적서화일_XLSX As String
    ''' <summary>
    ''' All three names share one As clause, so each is typed Object and every member call on them
    ''' is late-bound. A wrong member name therefore fails at run time rather than at compile time.
    ''' </summary>
    Dim ExcelApp, xlBook, mysheet As Object
    ''' <summary>
    ''' The DataTable is created together with the form instance, so the field is not Nothing unless
    ''' some code assigns it. The same instance is reused until it is replaced.
    ''' </summary>
    Dim 정보목록_table As New DataTable()
    ''' <summary>
    ''' CONNECT starts at 0 and the three CONNECT_ strings start as empty strings rather than
    ''' Nothing, so string methods called on them before any assignment do not throw.
    ''' </summary>
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    Public 일괄등록_화일 As String
    Public NOW_SEARCH As Boolean = False
    Public 현장명_검색중 As Boolean = False
    ''' <summary>
    ''' The column list ends with a space after FROM [견적서관리] and has no WHERE or ORDER BY, so a
    ''' caller can append a clause directly. For example, SELECT_STR &amp; "WHERE ..." still leaves
    ''' a space between the table name and WHERE. Keep the trailing space if the text is edited, or
    ''' appended clauses will run into the table name.
    ''' </summary>
    Public SELECT_STR As String = "SELECT [견적서번호],[Revision],[수주예상],[수주여부],[중요견적],[시운전유보금],[거래처],[견적일],[현장명],[대표제품],[COST_GROUP], [담당자],[고객담당자],[견적금액],[네고금액],[부가세],[비고],[비고1],[작성자],[작성일],[품명],[수량],[견적화일],작성, 설계, 완료, 발송, 모터구입, 모터HZ, 납품방법, 시운전포함, 결재조건, 결재방법, 결재마감, 계약이행, 선급이행,하자이행, 하자이행율,견적적용, 견적비율,모터메이커1,모터메이커3,보호방식1,보호방식3,볼트1,볼트3  FROM [견적서관리] "
    ''' <summary>
    ''' These Integer position fields have no initializer, so each reads 0 until code assigns it. A
    ''' value of 0 therefore cannot be told apart from "never set".
    ''' </summary>
    Public 검증_POS As Integer
    Public 도장_POS As Integer
    Public 색상_POS As Integer
    Public 용도_POS As Integer
    Public 설치위치_POS As Integer
    Public 효율소음중량_POS As Integer
    Public 액세서리_POS As Integer
    Public 암카_POS As Integer
    Public 비고_POS As Integer
    Public 검색결과_POS As Integer
    Public 옵션_POS As Integer
    Public 팬방향_POS As Integer
    Public 모터위치_POS As Integer
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX


    ''' <summary>
    ''' 소음시트 has no initializer and so starts False, the same as the explicitly initialised 견적자동계산.
    ''' </summary>
    Public 소음시트 As Boolean
    Public 견적자동계산 As Boolean = False
    ''' <summary>
    ''' A VB array bound of 100 gives 101 elements, indices 0 through 100. Each element starts as
    ''' Nothing, not as an empty string.
    ''' </summary>
    Public 옵션_POS_LIST(100) As String
    ''' <summary>
    ''' These two flags are Dim and therefore Private, unlike the Public Booleans above, so only
    ''' this class can read or change them.
    ''' </summary>
    Dim FOAM_LODING As Boolean = False
    Dim cb_NONE_AMCA As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first. Until it runs, every WithEvents control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' only on that path. components can be Nothing when the form has no container-owned
        ' components, which is why the check comes before the call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form's Dispose runs on every path, whether or not components existed, so its
        ' child controls and window handle are released after this form's own components.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
