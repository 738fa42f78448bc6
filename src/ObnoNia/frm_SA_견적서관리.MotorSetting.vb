' Fills M_Frm's motor controls for auto-search record i, taking maker, voltage and protection from
' field set 1 or set 3 by phase, then letting the record's POLE, HZ, 품명 and REMARK override
' frequency, transmission and the direct field.
Namespace ObnoNia
Partial Public Class frm_SA_견적서관리
    Inherits System.Windows.Forms.Form

    Public Sub MOTOR_SETTING(i As Integer)
        '모터검색
        If Val(모터HZ.Text) > 0 Then M_Frm.cboMotorCycle.Text = Val(모터HZ.Text) Else M_Frm.cboTrans.Text = "커플링직결"
        ' A phase below 3, including an empty or non-numeric value that Val reads as 0, selects
        ' set 1.
        If Val(M_Frm.cboMotorPhase.Text) < 3 Then
            M_Frm.cboMotorProd.Text = 모터메이커1.Text
            M_Frm.tbMotorV.Text = 볼트1.Text
            M_Frm.tbMotorV2.Text = ""
            M_Frm.cboMotorType2.Text = 보호방식1.Text
        Else
            M_Frm.cboMotorProd.Text = 모터메이커3.Text
            M_Frm.tbMotorV.Text = 볼트3.Text
            M_Frm.tbMotorV2.Text = ""
            M_Frm.cboMotorType2.Text = 보호방식3.Text
        End If
        If _J_DATA_DEFINE._견적서_자동검색_REC(i).POLE <> "" Then M_Frm.cboMotorP.Text = Val(_J_DATA_DEFINE._견적서_자동검색_REC(i).POLE)
        ' A non-empty record HZ replaces any frequency already set from 모터HZ.
        If _J_DATA_DEFINE._견적서_자동검색_REC(i).HZ <> "" Then M_Frm.cboMotorCycle.Text = Val(_J_DATA_DEFINE._견적서_자동검색_REC(i).HZ)

        If _J_DATA_DEFINE._견적서_자동검색_REC(i).HP <> "" Then
        End If

        If UCase(_J_DATA_DEFINE._견적서_자동검색_REC(i).품명).Contains("DUCT") Or UCase(_J_DATA_DEFINE._견적서_자동검색_REC(i).품명).Contains("PLEN") Then M_Frm.cboTrans.Text = "모터직결"
        If UCase(_J_DATA_DEFINE._견적서_자동검색_REC(i).품명).Contains("PLEN") Or _J_DATA_DEFINE._견적서_자동검색_REC(i).REMARK.Contains("인버터") Or UCase(_J_DATA_DEFINE._견적서_자동검색_REC(i).REMARK).Contains("INVERTER") Then M_Frm.tbDirect.Text = "INVERTER"

    End Sub

End Class
End Namespace
