Namespace ObnoNia
Partial Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents 시운전포함 As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents 납품방법 As System.Windows.Forms.ComboBox
    Friend WithEvents TB모터구입 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents 견적적용 As System.Windows.Forms.ComboBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BT_ZIP_CODE As System.Windows.Forms.Button
End Class
End Namespace
