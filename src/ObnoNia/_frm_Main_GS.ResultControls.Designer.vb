Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Friend WithEvents BT_장비삭제 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Public WithEvents lvModel As System.Windows.Forms.ListView
    Public WithEvents colModel As System.Windows.Forms.ColumnHeader
    Public WithEvents colCMM As System.Windows.Forms.ColumnHeader
    Public WithEvents colPress As System.Windows.Forms.ColumnHeader
    Public WithEvents colEff As System.Windows.Forms.ColumnHeader
    Public WithEvents colShaft As System.Windows.Forms.ColumnHeader
    Public WithEvents colRPM As System.Windows.Forms.ColumnHeader
    Public WithEvents colFlow As System.Windows.Forms.ColumnHeader
    Public WithEvents colNoise As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabPrj As System.Windows.Forms.TabControl
    Friend WithEvents tabPageResult As System.Windows.Forms.TabPage
    Public WithEvents _Frame_4 As System.Windows.Forms.GroupBox
    Friend WithEvents tbDinamicWeight As System.Windows.Forms.TextBox
    Friend WithEvents tbTotalWeight As System.Windows.Forms.TextBox
    Friend WithEvents tbDrvWeight As System.Windows.Forms.TextBox
    Friend WithEvents tbFanWeight As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents _Frame_0 As System.Windows.Forms.GroupBox
    Friend WithEvents tbRPMLimit As System.Windows.Forms.TextBox
    Friend WithEvents tbSpeedArea As System.Windows.Forms.TextBox
    Friend WithEvents tbAreaDish As System.Windows.Forms.TextBox
    Friend WithEvents tbDimDish As System.Windows.Forms.TextBox
    Friend WithEvents tbSpeedSuct As System.Windows.Forms.TextBox
    Friend WithEvents tbAreaSuct As System.Windows.Forms.TextBox
    Friend WithEvents tbDIASuct As System.Windows.Forms.TextBox
    Friend WithEvents tbRPM As System.Windows.Forms.TextBox
    Public WithEvents cboBearing3 As System.Windows.Forms.ComboBox
    Public WithEvents cboBearing2 As System.Windows.Forms.ComboBox
    Public WithEvents cboBearing1 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents 베어링번호라벨 As System.Windows.Forms.Label
    Public WithEvents 사용한계회전수라벨 As System.Windows.Forms.Label
    Public WithEvents 출구속도라벨 As System.Windows.Forms.Label
    Public WithEvents 출구단면적라벨 As System.Windows.Forms.Label
    Public WithEvents 출구치수라벨 As System.Windows.Forms.Label
    Public WithEvents 흡입구속도라벨 As System.Windows.Forms.Label
    Public WithEvents 흡입구단면적라벨 As System.Windows.Forms.Label
    Public WithEvents 흡입구경라벨 As System.Windows.Forms.Label
    Public WithEvents 팬회전수라벨 As System.Windows.Forms.Label
    Friend WithEvents tabpageOpen As System.Windows.Forms.TabPage
    Public WithEvents lblUnitCMM As System.Windows.Forms.Label
    Public WithEvents tbCapacityH As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdDust As System.Windows.Forms.Button
    Friend WithEvents cmdShaft As System.Windows.Forms.Button
    Friend WithEvents cmdNoise As System.Windows.Forms.Button
    Friend WithEvents cmdDataSheet As System.Windows.Forms.Button
    Friend WithEvents cboIG As System.Windows.Forms.ComboBox
    Public WithEvents lblIG As System.Windows.Forms.Label
End Class
End Namespace
