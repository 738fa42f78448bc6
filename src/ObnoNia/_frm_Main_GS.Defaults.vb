Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Namespace ObnoNia
Partial Public Class _frm_Main_GS
	Inherits System.Windows.Forms.Form

    Public WithEvents tbQty As System.Windows.Forms.TextBox
    Public WithEvents _Label_TOT_QTY As System.Windows.Forms.Label
    Public WithEvents tbMatlISO As System.Windows.Forms.TextBox
    Public WithEvents tbMatlExp As System.Windows.Forms.TextBox
    Public WithEvents tbMatlCase As System.Windows.Forms.TextBox
    Public WithEvents tbMatlShaft As System.Windows.Forms.TextBox
    Public WithEvents tbMatlBoss As System.Windows.Forms.TextBox
    Public WithEvents tbMatlBRBase As System.Windows.Forms.TextBox
    Public WithEvents tbMatlBRHouse As System.Windows.Forms.TextBox
    Public WithEvents tbQty_Stanby As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A change to either quantity box recalculates the total. Val reads leading digits and gives
    ''' 0 for text with none, so "3" plus "1" shows " = 4[EA]" and "2x" counts as 2.
    ''' </summary>
    Private Sub tbQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbQty.TextChanged, tbQty_Stanby.TextChanged
        _Label_TOT_QTY.Text = " = " & CStr(Val(tbQty.Text) + Val(tbQty_Stanby.Text)) & "[EA]"
    End Sub

    '만약 초기화를 누른다면... 
    Private Sub BT_DISP_INIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DISP_INIT.Click
        ' The status flag is cleared before ChangeInterface(True) runs, and the project number is
        ' reset only after it.
        _GS_DATA_Define.PROJECTINFO.PrjSTS = False
        Me.tabPrj.SelectedIndex = 0
        Call ChangeInterface(True)
        _GS_DATA_Define.PROJECTINFO.PrjNo = 0
    End Sub

    ''' <summary>
    ''' Returns the index of the first default-option record whose Faninfo_No_ARRAY contains
    ''' DISP_SEQ. Otherwise it returns the index of the record that lists the first "양흡입"
    ''' (double-inlet) entry of _FAN_INFO_REC. The result is 0 when neither search matches or the
    ''' defaults cannot be loaded.
    ''' </summary>
    Public Function GET_DEFAULT_VALUE_NO(ByVal DISP_SEQ As Integer) As Integer
        Dim i As Integer
        Dim k As Integer

        GET_DEFAULT_VALUE_NO = 0

        ' The defaults are loaded lazily on first use.
        If _GS_DATA_Define.DEFAULT_OPTION_REC Is Nothing Then
            Call _GS_DATA_Define.LOAD_DEFAULT_VALUE()
        End If

        ' Loading can still leave the records as Nothing, so the result stays 0.
        If _GS_DATA_Define.DEFAULT_OPTION_REC Is Nothing Then
        Else
            For i = 0 To _GS_DATA_Define.DEFAULT_OPTION_REC.GetUpperBound(0)
                ' A record saved with no fan listed has no Faninfo_No_ARRAY and is passed over.
                If _GS_DATA_Define.DEFAULT_OPTION_REC(i).Faninfo_No_ARRAY Is Nothing Then Continue For
                For k = 0 To _GS_DATA_Define.DEFAULT_OPTION_REC(i).Faninfo_No_ARRAY.GetUpperBound(0)
                    If _GS_DATA_Define.DEFAULT_OPTION_REC(i).Faninfo_No_ARRAY(k) = DISP_SEQ Then
                        GET_DEFAULT_VALUE_NO = i
                        ' The first match wins, so a DISP_SEQ listed in several records always
                        ' uses the earliest one.
                        GoTo OK_OUT
                    End If
                Next
            Next

            ' The record is looked up by the DISP_SEQ of that fan, unless DISP_SEQ is already its own.
            For i = 0 To _J_DATA_DEFINE._FAN_INFO_REC.GetUpperBound(0)
                If _J_DATA_DEFINE._FAN_INFO_REC(i).FanDName = "양흡입" Then
                    If _J_DATA_DEFINE._FAN_INFO_REC(i).DISP_SEQ <> DISP_SEQ Then GET_DEFAULT_VALUE_NO = GET_DEFAULT_VALUE_NO(_J_DATA_DEFINE._FAN_INFO_REC(i).DISP_SEQ)
                    GoTo OK_OUT
                End If
            Next

        End If
OK_OUT:
    End Function

    Public Sub SET_DEFAULT_VALUE(ByVal DISP_SEQ As Integer)
        Dim i As Integer
        If _GS_DATA_Define.DEFAULT_OPTION_REC Is Nothing Then
            Call _GS_DATA_Define.LOAD_DEFAULT_VALUE()
        End If

        ' If no defaults can be loaded, every control keeps its current text.
        If _GS_DATA_Define.DEFAULT_OPTION_REC Is Nothing Then
        Else
            i = GET_DEFAULT_VALUE_NO(DISP_SEQ)
            Me.cboPartDI.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Damper_In
            Me.cboPartDO.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Damper_Out
            Me.cboPartCanv.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Joint
            Me.cboPartExp.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Joint_Position
            Me.cboPartSil.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Silencer
            Me.cboPartFilter.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Filter
            Me.cboPartPack.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Packing
            Me.cboPartCase.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).CasingSplit

            Me.tbMatlCase.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_Casing
            Me.tbMatlWheel.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_Wheel
            Me.tbMatlBoss.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_Boss
            Me.tbMatlShaft.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_Shaft
            Me.tbMatlBRBase.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_BR_Base
            Me.tbMatlBRHouse.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_BR_Housing
            Me.tbMatlExp.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_Flexible
            Me.tbMatlISO.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_IsolatorBase
            Me.cboPartISO.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_isolator
            Me.cboPartISO1.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_IsolPart
            Me.cbo_Maker.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_IsolMaker
            Me.cbo_Delta1.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_IsolDelta1
            Me.cbo_delta2.Text = _GS_DATA_Define.DEFAULT_OPTION_REC(i).Material_IsolDelta2
        End If

    End Sub

End Class
End Namespace
