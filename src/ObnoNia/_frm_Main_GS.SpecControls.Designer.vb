Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMotorY As System.Windows.Forms.Button
    Friend WithEvents btnMotorW As System.Windows.Forms.Button
    Friend WithEvents btnMotorZ As System.Windows.Forms.Button
    Friend WithEvents btnMotorX As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents imgMotorPos As System.Windows.Forms.ImageList
    Friend WithEvents btnHelpIG As System.Windows.Forms.Button
    Friend WithEvents tbModel As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents cboMotorProd As System.Windows.Forms.ComboBox
    Friend WithEvents ColOK As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColkW As System.Windows.Forms.ColumnHeader
    Public WithEvents cboBearing4 As System.Windows.Forms.ComboBox
    Public WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BT_시스템분석 As System.Windows.Forms.Button
    Friend WithEvents btnVelt As System.Windows.Forms.Button
    Friend WithEvents ImageFanDWG As System.Windows.Forms.ImageList
    Public WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboTrans As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCurveGS As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents BT_도면작성 As System.Windows.Forms.Button
    Friend WithEvents BT_일괄출력 As System.Windows.Forms.Button
    Public WithEvents cbo_delta2 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Delta1 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Model As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Maker As System.Windows.Forms.ComboBox
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents cboETC_SPEC As System.Windows.Forms.ComboBox
    Public WithEvents tbMotorV2 As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BT_SAVE As System.Windows.Forms.Button
    Friend WithEvents btnOpenPrj As System.Windows.Forms.Button
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents tbLocal As System.Windows.Forms.TextBox
    Friend WithEvents cbWheelType As System.Windows.Forms.ComboBox
    Public WithEvents tbDirect As System.Windows.Forms.ComboBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tbGD As System.Windows.Forms.TextBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cbDirect As System.Windows.Forms.ComboBox
    Friend WithEvents cbDirect_Label As System.Windows.Forms.Label
    Friend WithEvents cbWheelType_Label As System.Windows.Forms.Label
    Friend WithEvents cbFAN_TYPE3 As System.Windows.Forms.RadioButton
    Friend WithEvents cbFAN_TYPE2 As System.Windows.Forms.RadioButton
    Friend WithEvents cbFAN_TYPE1 As System.Windows.Forms.RadioButton
    Public WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents BT_장비일람표 As System.Windows.Forms.Button
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
End Class
End Namespace
