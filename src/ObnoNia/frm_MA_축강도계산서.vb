Namespace ObnoNia
''' <summary>
''' The shaft strength sheet of the selected model. The main window creates it only to run Load_Process before a drawing
''' is made: the torque from the motor power and speed, and the shaft diameter that a 400 kgf/cm² allowable shear stress needs,
''' against the pulley-side diameter of SHAFTINFO.
''' </summary>
Public Class frm_MA_축강도계산서
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB_RESULT As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ReadOnly = True, .Font = New Font("굴림체", 10)}
    Public 토크 As Double           ' kgf·cm
    Public 필요축경 As Double        ' mm
    Public 강도OK As Boolean

    Public Sub New()
        Me.Text = "축강도계산서"
        Me.Size = New Size(420, 300)
        Me.Controls.Add(TB_RESULT)
    End Sub

    Public Sub Load_Process()
        Dim KW As Double = Val(RESULTINFO.MotorKW)
        Dim RPM As Double = IIf(RESULTINFO.회전수수정 > 0, RESULTINFO.회전수수정, RESULTINFO.회전수)
        If RPM <= 0 Then RPM = 1
        토크 = 97400 * KW / RPM
        필요축경 = 10 * (16 * 토크 / (Math.PI * 400)) ^ (1 / 3)
        강도OK = SHAFTINFO.풀리측직경 = 0 Or SHAFTINFO.풀리측직경 >= 필요축경
        TB_RESULT.Text = "모델 : " & RESULTINFO.ModelName & vbCrLf &
            "전동기 : " & KW & " kW, " & RPM & " rpm" & vbCrLf &
            "토크 T = 97400 x kW / rpm = " & Format(토크, "0.0") & " kgf·cm" & vbCrLf &
            "필요축경 d = (16T / (π x 400))^(1/3) = " & Format(필요축경, "0.0") & " mm" & vbCrLf &
            "풀리측직경 : " & SHAFTINFO.풀리측직경 & " mm  " & IIf(강도OK, "OK", "NG")
    End Sub
End Class
End Namespace
