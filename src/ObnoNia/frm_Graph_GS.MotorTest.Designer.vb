Namespace ObnoNia
Partial Class frm_Graph_GS
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelMotorSerial As System.Windows.Forms.Label
    Friend WithEvents LblPowerFactor As System.Windows.Forms.Label
    Friend WithEvents Efficiency As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TestTemp As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents No1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No8 As System.Windows.Forms.ColumnHeader
    Public WithEvents lvData1 As System.Windows.Forms.ListView
    Public WithEvents No9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Phase As System.Windows.Forms.Label
    Friend WithEvents Pole As System.Windows.Forms.Label
    Friend WithEvents RatedOutput As System.Windows.Forms.Label
    Friend WithEvents Insulation As System.Windows.Forms.Label
    Friend WithEvents stPress As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DisCharge As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TestVolt1 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM1 As System.Windows.Forms.TextBox
    Friend WithEvents TestRPM2 As System.Windows.Forms.TextBox
    Friend WithEvents TestVolt2 As System.Windows.Forms.TextBox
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
    Friend WithEvents color_1 As System.Windows.Forms.Label
    Friend WithEvents color_2 As System.Windows.Forms.Label
    Friend WithEvents color_4 As System.Windows.Forms.Label
    Friend WithEvents color_3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TestVolt As System.Windows.Forms.ComboBox
    Friend WithEvents VoltETC As System.Windows.Forms.TextBox
End Class
End Namespace
