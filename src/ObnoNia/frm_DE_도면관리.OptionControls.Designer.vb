Namespace ObnoNia
Partial Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB비고3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB비고2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB비고1 As System.Windows.Forms.TextBox
    Friend WithEvents TBIVD As System.Windows.Forms.CheckBox
    Friend WithEvents TB방진 As System.Windows.Forms.CheckBox
    Friend WithEvents TB방향 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB기타도면4 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면3 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면2 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면1 As System.Windows.Forms.CheckBox
    Friend WithEvents TB기타도면명4 As System.Windows.Forms.TextBox
    Friend WithEvents TB기타도면명3 As System.Windows.Forms.TextBox
    Friend WithEvents TB기타도면명2 As System.Windows.Forms.TextBox
    Friend WithEvents TB기타도면명1 As System.Windows.Forms.TextBox
    Friend WithEvents TBM_BASE도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TBMOTOR도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TBBOSS도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB축도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB날개도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB케이싱도면 As System.Windows.Forms.CheckBox
    Friend WithEvents TB규격검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB풍량검색 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB댐퍼 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB조인트 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TB소음기 As System.Windows.Forms.ComboBox
    Friend WithEvents 화면정리 As System.Windows.Forms.Button
    Friend WithEvents BT도면삭제 As System.Windows.Forms.Button
    Friend WithEvents TB모델 As System.Windows.Forms.ComboBox
    Friend WithEvents TBF_BEARING As System.Windows.Forms.ComboBox
    Friend WithEvents TBM_BEARING As System.Windows.Forms.ComboBox
    Friend WithEvents TBDRIVER As System.Windows.Forms.ComboBox
End Class
End Namespace
