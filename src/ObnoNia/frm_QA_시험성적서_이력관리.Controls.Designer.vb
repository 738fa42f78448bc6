Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a different control to a
    ''' field moves its handlers to the new control. Renaming a field means updating every Handles
    ''' clause and reference that uses that name.
    ''' </summary>
    Friend WithEvents Test_Temp As System.Windows.Forms.TextBox
    Friend WithEvents FanSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TestVolt As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The TestVolt and TestRPM boxes form matched pairs numbered 1 to 9. Adding, removing or
    ''' renumbering one box of a pair without its partner puts voltages and speeds out of step.
    ''' </summary>
    Friend WithEvents TestRPM9 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt9 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM8 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt8 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM7 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt7 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM6 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt6 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM5 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt5 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM4 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt4 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM3 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt3 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM1 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Fan_Model As System.Windows.Forms.Label
    Friend WithEvents Capacity As System.Windows.Forms.Label
    Friend WithEvents BaPress As System.Windows.Forms.Label
    Friend WithEvents FanSpeed As System.Windows.Forms.Label
    Friend WithEvents TestVoltage As System.Windows.Forms.Label
    Friend WithEvents SpGravity As System.Windows.Forms.Label
    Friend WithEvents TestTemp As System.Windows.Forms.Label
    Friend WithEvents TubeArea As System.Windows.Forms.Label
    Friend WithEvents btVOLTCAL As System.Windows.Forms.Button
    Friend WithEvents TestRPM2 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt2 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt1 As System.Windows.Forms.TextBox
    Friend WithEvents DisCharge As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents stPress As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FanBearing As System.Windows.Forms.Label
    Friend WithEvents TestTube As System.Windows.Forms.ComboBox
    Friend WithEvents tbKW As System.Windows.Forms.TextBox
    Friend WithEvents tbmmAq As System.Windows.Forms.TextBox
    Friend WithEvents tbCMM As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbGraph2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tB_DRPM As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbSet_Temp As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblRPM As System.Windows.Forms.Label
    Friend WithEvents tB_RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents No1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No2 As System.Windows.Forms.ColumnHeader


    ''' <summary>
    ''' Public Double fields start at 0. Code that divides by or scales with BaseRPM, SettingRPM or
    ''' Set_Temp needs them assigned first.
    ''' </summary>
    Public BaseRPM As Double
    Public SelectedPoint As Integer

    '========= 그래프 좌표 관련 ================================
    Dim DinamicData As _GS_DATA_Define.베지어스플라인정보
    Dim MAX_XPT As Integer      '========= 계산값, pt도 일치되어야 정확한 계산값 산출 될 수 있음

    Dim TempPress As Double   '계산된 Static pressure



    Dim AxGVar As _GS_DATA_Define.GraphControlVar
    Dim Graph_Init As Integer                '========= 2014-02-04 수정, 좌표계산 로직 수정시에 변경되도록 함수에서 지정된 변수, 숫자가 변경될 될때마다 자동으로 그래프 좌표를 다시 계산해야 함, 수정완료
    '========= 그래프 좌표 관련 ================================
    '송풍량, 정압, 축동력, 전압, 효율순으로 구조 정보 지정
    'Voltage는 Current하나다 사용
    Dim ptPress() As PointF
    Dim ptShaft() As PointF
    Dim ptPressEff() As PointF
    Dim ptTPress() As PointF
    Dim ptTPressEff() As PointF
    Dim ptTSystem() As PointF


    '2013-01-09, 화면 체크 배열변수




    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer has put no component into it, so the check
        ' avoids a null reference. It is disposed only when disposing is True, because during
        ' finalization the contained objects may already have been collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on both paths so the form's window handle and base resources are
        ' released even when Dispose is reached from the finalizer.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
