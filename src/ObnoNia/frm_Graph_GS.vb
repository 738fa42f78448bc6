' Holds the designer half of a WinForms window for fan graphs: the controls the layout creates,
' and the form-wide state that drawing and printing code reads and writes. This state includes
' spline point tables indexed by curve and point, pens, scale and origin values, axis limits, RPM
' and voltage per test point, and print and page counters. The constructor runs
' InitializeComponent first, so the controls exist before any event code touches them. Dispose
' releases the components container and then the base form.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Graph_GS

	Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls Friend WithEvents lets handlers elsewhere in the class attach to
    ''' their events with Handles clauses, and lets other code in the assembly reach them.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PowerFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MotorEfficeincy As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblRPM As System.Windows.Forms.Label
    Friend WithEvents tB_RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TestTube As System.Windows.Forms.ComboBox
    Friend WithEvents pbGraph2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents CB_RPM As System.Windows.Forms.CheckBox
    Friend WithEvents CB_AT As System.Windows.Forms.CheckBox
    Friend WithEvents CB_20 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tB_DRPM As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents BaPress As System.Windows.Forms.Label
    Friend WithEvents SpGravity As System.Windows.Forms.Label
    Friend WithEvents FanBearing As System.Windows.Forms.Label
    Friend WithEvents FanSpeed As System.Windows.Forms.Label
    Friend WithEvents Capacity As System.Windows.Forms.Label
    Friend WithEvents TestVoltage As System.Windows.Forms.Label
    Friend WithEvents TubeArea As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MotorType As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Cycle As System.Windows.Forms.ComboBox
    Friend WithEvents MotorEff As System.Windows.Forms.Label
    Friend WithEvents LblManufacturer As System.Windows.Forms.Label

	''' <summary>
	''' This initializer runs during construction, before InitializeComponent, so the table is never
	''' Nothing, although it starts with no columns or rows.
	''' </summary>
	Private 정보목록_table As DataTable = New DataTable
	Private PRN_CNT As Integer = 0
	Public BaseRPM As Double	'// 정확도 높이기 위해서 만들어서 준변수 (성적서 출력시만 사용)

	Public SettingRPM As Double	'// 사용자가 설정한 RPM
	Public SettingRPM수정 As Double	'// SettingRPM가 허용 RPM일 경우 이 값을 사용함.
	''' <summary>
	''' Visual Basic array bounds are upper indices, so SetRPM holds two values (0 and 1) and
	''' penCuves holds eleven pens, each Nothing until assigned.
	''' </summary>
	Public SetRPM(1) As Double
	Public penCuves(10) As Pen

	Public Set_Temp As Double

	Public SelectedPoint As Integer
	Public SelectedCurveName As String

	Public printGRP As Graphics

	Dim Print_Mode As Boolean

	''' <summary>
	''' VGraphData has no size, so it stays Nothing until code ReDims it; indexing it before that
	''' throws.
	''' </summary>
	Dim VGraphData() As _GS_DATA_Define.베지어스플라인정보
	''' <summary>
	''' Each table is indexed (curve, point): T_ and H_ give 6 × 31 = 186 entries and P_ gives 4 ×
	''' 31 = 124. Point indices 0 to 30 line up with the 31 slots of Test_RPM and Test_VOLT.
	''' </summary>
	Dim T_VGraphData(5, 30) As _GS_DATA_Define.베지어스플라인정보
	Dim H_VGraphData(5, 30) As _GS_DATA_Define.베지어스플라인정보
	Dim P_VGraphData(3, 30) As _GS_DATA_Define.베지어스플라인정보

	''' <summary>
	''' These Integer counters start at 0 because no initializer is given.
	''' </summary>
	Dim PT_MAX As Integer
	Dim PT_MAX_CHK As Integer
	Dim PT_POSITION As Integer
	Dim DinamicData As _GS_DATA_Define.베지어스플라인정보

	Dim MAX_XPT As Integer

	''' <summary>
	''' Both scales start at 1 and OrgX at 0, so they have usable values before any code recomputes
	''' them.
	''' </summary>
	Dim ScaleX As Double = 1 '표시될 화면에 대항 실제 데이타의 비율
	Dim ScaleY As Double = 1 '표시될 화면에 대항 실제 데이타의 비율
	Dim OrgX As Double = 0 '상단 Tool바 정보를 기준으로 한 새로운 원점
	''' <summary>
	''' graphic is Nothing until code assigns it a Graphics object, so drawing through it before
	''' then fails.
	''' </summary>
	Dim graphic As System.Drawing.Graphics
	Dim GX As Single
	Dim GY As Single

	Dim TempPress As Double

	Dim MAX풍량 As Double
	Dim MIN풍량 As Double

	Dim MAX정압 As Double

	Dim MAX축동력 As Double
	Dim MIN축동력 As Double

	Dim GVar As _GS_DATA_Define.GraphControlVar 'Graph관리 변수 (툴바위)
	Dim AxGVar As _GS_DATA_Define.GraphControlVar

	Dim Graph_Init As Integer

	''' <summary>
	''' The point arrays have no size, so each is Nothing until code ReDims or assigns it.
	''' </summary>
	Dim ptPress() As PointF
	Dim ptShaft() As PointF
	Dim ptPressEff() As PointF
	Dim ptTPress() As PointF
	Dim ptTPressEff() As PointF
	Dim ptTSystem() As PointF
	Dim color1, color2, color3, color4, color5 As Color
	''' <summary>
	''' CHK has five entries, indices 0 to 4, all 0 at start.
	''' </summary>
	Dim CHK(4) As Integer
	Dim FORM_INIT As Boolean = False
	''' <summary>
	''' Test_RPM stores whole numbers, so any fractional RPM assigned to it is rounded, while
	''' Test_VOLT keeps full Double precision.
	''' </summary>
	Dim Test_RPM(30) As Integer
	Dim Test_VOLT(30) As Double
	Dim OLD_tbbox As String = "두번째이상 클릭시 Select안되게"
	Dim PRINT_MAX As Integer 'Graph Data 인식 범위(Rpm 2개일경우 31개 들어오므로)
	Dim LOAD_FORM_CHK As Boolean = False
	Dim GASU_PT(9) As Double
	Dim TITLE_STR(2) As String
	''' <summary>
	''' pageCount starts at 1 rather than 0.
	''' </summary>
	Dim pageCount As Integer = 1
	''' <summary>
	''' HZ_ARRAY stays Nothing until code assigns it, and HZ_PRINT_OK starts False.
	''' </summary>
	Dim HZ_ARRAY() As String
	Dim HZ_PRINT_OK As Boolean = False
	Dim HZ_N As Double

	''' <summary>
	''' InitializeComponent runs before any other setup, so the controls declared above are created
	''' before the constructor returns.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, only the base class cleanup runs. The Nothing check skips a
        ' container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
