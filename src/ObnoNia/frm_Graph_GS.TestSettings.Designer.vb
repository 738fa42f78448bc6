Namespace ObnoNia
Partial Class frm_Graph_GS
    Inherits System.Windows.Forms.Form

    Friend WithEvents Test_Temp As System.Windows.Forms.TextBox
    Friend WithEvents FanSerial As System.Windows.Forms.TextBox
    Friend WithEvents BeltSize As System.Windows.Forms.TextBox
    Friend WithEvents MotorPulley As System.Windows.Forms.TextBox
    Friend WithEvents FanPulley As System.Windows.Forms.TextBox
    Friend WithEvents BeltType As System.Windows.Forms.TextBox
    Friend WithEvents BeltYeul As System.Windows.Forms.TextBox
    Friend WithEvents MotorManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents MortorSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents RatedAmpare1 As System.Windows.Forms.TextBox
    Friend WithEvents RatedAmpare As System.Windows.Forms.TextBox
    Friend WithEvents VoltETC1 As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise4 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise4 As System.Windows.Forms.TextBox
    Friend WithEvents NoiseLevel As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise3 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise3 As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise2 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise2 As System.Windows.Forms.TextBox
    Friend WithEvents PulleyNoise1 As System.Windows.Forms.TextBox
    Friend WithEvents FanNoise1 As System.Windows.Forms.TextBox
    Friend WithEvents Coupling As System.Windows.Forms.TextBox
    Friend WithEvents tbSet_Temp As System.Windows.Forms.TextBox
    Friend WithEvents tbKW As System.Windows.Forms.TextBox
    Friend WithEvents tbmmAq As System.Windows.Forms.TextBox
    Friend WithEvents tbCMM As System.Windows.Forms.TextBox
    Friend WithEvents btVOLTCAL As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TEST_SETTING As System.Windows.Forms.CheckBox
    Friend WithEvents HZ_PRINT As System.Windows.Forms.CheckBox
    Friend WithEvents TB_HZ As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents HZ_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Fan_Model As System.Windows.Forms.TextBox
    Friend WithEvents PeakCMM As System.Windows.Forms.TextBox
    Friend WithEvents PeakPoint As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
End Class
End Namespace
