' Feeds the form's W, E, D, CNT and 축간거리 inputs, with MODEL_INPUT, into
' _GS_DATA_Define._분리형_기초자료_CALCULATION, then refills every text box from the shared _분리형_계산자료_CAL
' record. This recalculation runs on load, on each input edit and from AUTO_SET_DATA. FORM_LOADING
' gates it: it starts False, so nothing is computed until Load sets it True. SAVE_OK ends True
' only when the user confirms the save prompt.
Namespace ObnoNia
Public Class frm_외장_DWG_SIZE
    Public AUTO_DWG As Boolean = False
    Public MODEL_INPUT As Double = 4
    Public W_INPUT As Double
    Public E_INPUT As Double
    Public D_INPUT As Double
    Public CNT_INPUT As Double
    Public SAVE_OK As Boolean = False
    Public FORM_LOADING As Boolean = False

    Private Sub frm_외장_DWG_SIZE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FORM_LOADING = True
        ' AUTO_DWG must be set before the form loads; the inputs are then locked and save/cancel
        ' hidden, so values come only from AUTO_SET_DATA.
        If AUTO_DWG Then
            W_TEXT.Enabled = False
            E_TEXT.Enabled = False
            D_TEXT.Enabled = False
            CNT_TEXT.Enabled = False
            축간거리.Enabled = False
            BT_SAVE.Visible = False
            BT_CANCEL.Visible = False
        End If
        DISPLAY_RESULT()
    End Sub

    Private Sub BT_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE.Click
        If MsgBox("입력한 치수를 적용하시겠습니까?", vbYesNo) = vbYes Then
            SAVE_OK = True
            Me.Close()
        End If
    End Sub

    Private Sub BT_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CANCEL.Click
        If MsgBox("입력한 치수를 취소하시겠습니까?", vbYesNo) = vbYes Then
            SAVE_OK = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' 축간거리 is not among these handlers, so editing it alone takes effect only at the next
    ''' recalculation.
    ''' </summary>
    Private Sub TEXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W_TEXT.TextChanged, E_TEXT.TextChanged, D_TEXT.TextChanged, _
                                                                                                     CNT_TEXT.TextChanged
        DISPLAY_RESULT()
    End Sub
    Public Sub DISPLAY_RESULT()
        ' Writing the text boxes below raises TextChanged, which calls back in here; clearing the
        ' flag makes those nested calls return at once until it is set True again at the end.
        If FORM_LOADING = False Then Exit Sub
        FORM_LOADING = False
        ' Val turns blank or non-numeric text into 0. The spacing goes in before the calculation,
        ' which may change it, and is written back afterwards.
        _GS_DATA_Define._분리형_계산자료_CAL.축간거리 = Val(축간거리.Text)
        Call _GS_DATA_Define._분리형_기초자료_CALCULATION(MODEL_INPUT, Val(W_TEXT.Text), Val(E_TEXT.Text), Val(D_TEXT.Text), Val(CNT_TEXT.Text))
        축간거리.Text = _GS_DATA_Define._분리형_계산자료_CAL.축간거리
        W_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.W
        E_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.E
        D_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.D
        CNT_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.CNT
        C_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.C
        A_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.A
        F_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.F
        H_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.H
        C_TEXT_1.Text = _GS_DATA_Define._분리형_계산자료_CAL.C

        FB_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.FB
        B_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.B
        FLANGE_TEXT.Text = _GS_DATA_Define._분리형_계산자료_CAL.FLANGE
        GAP.Text = _GS_DATA_Define._분리형_계산자료_CAL.GAP
        FORM_LOADING = True
    End Sub

    Public Sub AUTO_SET_DATA(ByVal MODEL_ As Double, _
                             ByVal W_ As Double, _
                             ByVal E_ As Double, _
                             ByVal D_ As Double, _
                             ByVal CNT_ As Double, _
                             ByVal 축간거리_ As Double)
        ' If called before Load, DISPLAY_RESULT returns early because FORM_LOADING is still False;
        ' Load then computes from these values.
        MODEL_INPUT = MODEL_
        축간거리.Text = 축간거리_
        W_TEXT.Text = W_
        E_TEXT.Text = E_
        D_TEXT.Text = D_
        CNT_TEXT.Text = CNT_
        Call DISPLAY_RESULT()
    End Sub
End Class
End Namespace
