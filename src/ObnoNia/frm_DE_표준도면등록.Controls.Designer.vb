Namespace ObnoNia
Partial Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

    Friend WithEvents cb송풍기 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb송풍기 As System.Windows.Forms.Label
    Friend WithEvents Lb구동방식 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cb구동방식 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb제작방식 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb제작방식 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb크기 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB크기 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb재질 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cb재질 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb프레임 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB프레임 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb출구방향 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB출구방향 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb전동기위치 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB전동기위치 As System.Windows.Forms.ComboBox
    Friend WithEvents Lb방진재종류 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB방진재종류 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lb표준도면폴더 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lb표준도면유무 As System.Windows.Forms.Label
    Friend WithEvents TB표준도면코드 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Bt표준도면으로저장 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents cmdCCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW225 As System.Windows.Forms.Button
    Public WithEvents cmdCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW45 As System.Windows.Forms.Button
    Public WithEvents cmdCCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW315 As System.Windows.Forms.Button
    Public WithEvents cmdCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCCW135 As System.Windows.Forms.Button
    Public WithEvents cmdCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW180 As System.Windows.Forms.Button
    Public WithEvents cmdCCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCW360 As System.Windows.Forms.Button
    Public WithEvents cmdCCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW270 As System.Windows.Forms.Button
    Public WithEvents cmdCW90 As System.Windows.Forms.Button
    Public WithEvents cmdCCW90 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents imgMotorPos As System.Windows.Forms.ImageList
    Friend WithEvents btnMotorZ As System.Windows.Forms.Button
    Friend WithEvents btnMotorW As System.Windows.Forms.Button
    Friend WithEvents btnMotorX As System.Windows.Forms.Button

End Class
End Namespace
