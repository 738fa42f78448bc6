Namespace ObnoNia
Partial Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents No3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents No8 As System.Windows.Forms.ColumnHeader
    Public WithEvents No9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LblManufacturer As System.Windows.Forms.Label
    Friend WithEvents LabelMotorSerial As System.Windows.Forms.Label
    Friend WithEvents LblPowerFactor As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
