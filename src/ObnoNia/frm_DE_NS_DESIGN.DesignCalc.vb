' Turns the fan design inputs in _DESIGN_FAN_REC into a chain of derived figures: outlet area,
' velocity, dynamic and total pressure, head, specific speed, tip speed, diameter, theoretical and
' shaft power. It then picks an Ns curve and a motor rating and writes each formula with its
' numbers to the labels. FAN_DESIGN_CALCULATION drives the chain: NS_CURVE_SELECT_ lists the
' curves whose range holds the specific speed, the NS_CURVE_TYPE combo is filled,
' FAN_DESIGN_CALCULATION_CURVER loads the chosen curve's coefficients, and DISP_CAL_DATA runs
' last. The ING_CALCULATION flag, shared with the combo handler, stops combo changes made during a
' run from starting a nested run.
Imports System.Math

Namespace ObnoNia
Partial Public Class frm_DE_NS_DESIGN
    Inherits System.Windows.Forms.Form

    Public WithEvents Label_동압 As System.Windows.Forms.Label
    Public WithEvents Label_출구유속 As System.Windows.Forms.Label
    Public WithEvents Label_단면적 As System.Windows.Forms.Label
    Public WithEvents Label_주속도 As System.Windows.Forms.Label
    Public WithEvents Label_비속도 As System.Windows.Forms.Label
    Public WithEvents Label_수두1 As System.Windows.Forms.Label
    Public WithEvents Label_전압 As System.Windows.Forms.Label
    Public WithEvents Label_축동력 As System.Windows.Forms.Label
    Public WithEvents Label_이론동력 As System.Windows.Forms.Label
    Public WithEvents Label_외경 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label

    ''' <summary>
    ''' CURVER_INIT True rebuilds the curve list from the new specific speed. False, as the combo
    ''' handler passes, keeps the current list and the user's selection.
    ''' </summary>
    Sub FAN_DESIGN_CALCULATION(Optional ByVal CURVER_INIT As Boolean = True)

        ' Set before the combo is cleared and reselected, so the SelectedIndexChanged events this
        ' raises are ignored. Each exit path below resets it to False.
        ING_CALCULATION = True

        DATA_SAVE()

        _DESIGN_FAN_REC.D7 = _DESIGN_FAN_REC.풍량
        _DESIGN_FAN_REC.D8 = _DESIGN_FAN_REC.정압
        _DESIGN_FAN_REC.D9 = _DESIGN_FAN_REC.온도
        _DESIGN_FAN_REC.D10 = _DESIGN_FAN_REC.흡입구
        _DESIGN_FAN_REC.C11 = _DESIGN_FAN_REC.토출구_가로 & " x"
        _DESIGN_FAN_REC.D11 = _DESIGN_FAN_REC.토출구_세로
        _DESIGN_FAN_REC.D12 = _DESIGN_FAN_REC.회전수

        _DESIGN_FAN_REC.I15 = _DESIGN_FAN_REC.토출구_가로 / 1000
        _DESIGN_FAN_REC.I16 = _DESIGN_FAN_REC.토출구_세로 / 1000

        ' A height of zero marks a round outlet, and the width is then treated as its diameter.
        ' For example, 500 x 0 mm gives PI x 0.25² = 0.19635 before rounding, while 500 x 400 mm
        ' gives 0.5 x 0.4 = 0.2.
        If (_DESIGN_FAN_REC.토출구_세로 = 0) Then
            _DESIGN_FAN_REC.C11 = ""
            _DESIGN_FAN_REC.단면적 = MY_ROUND(PI * ((_DESIGN_FAN_REC.I15 / 2) ^ 2), 4)
        Else
            _DESIGN_FAN_REC.단면적 = MY_ROUND(_DESIGN_FAN_REC.I15 * _DESIGN_FAN_REC.I16, 4)
        End If

        _DESIGN_FAN_REC.G15 = _DESIGN_FAN_REC.단면적
        ' Flow per minute over area gives velocity per second. For example, 600 / (60 x 0.2) = 50.
        _DESIGN_FAN_REC.G17 = MY_ROUND(_DESIGN_FAN_REC.D7 / (60 * _DESIGN_FAN_REC.G15), 2)
        ' With a velocity of 50, this gives 2500 x 1.2 / 19.6 = 153.06.
        _DESIGN_FAN_REC.G19 = MY_ROUND(((_DESIGN_FAN_REC.G17 ^ 2) * 1.2) / 19.6, 2)
        _DESIGN_FAN_REC.G22 = _DESIGN_FAN_REC.D8 + _DESIGN_FAN_REC.G19
        ' Converts total pressure to head. For example, G22 = 100 gives ((10430/10330)^0.286 - 1)
        ' x 30130, which is about 83.1.
        _DESIGN_FAN_REC.G25 = MY_ROUND(((((_DESIGN_FAN_REC.G22 + 10330) / 10330) ^ 0.286) - 1) * 30130, 1)

        ' The "일반 Type" branch divides the flow by 60 inside the root; every other fan type uses
        ' D7 unchanged.
        If _DESIGN_FAN_REC.FAN_TYPE = "일반 Type" Then
            _DESIGN_FAN_REC.G28 = MY_ROUND(CDbl(_DESIGN_FAN_REC.D12) * Sqrt(_DESIGN_FAN_REC.D7 / 60) / (_DESIGN_FAN_REC.G25 ^ 0.75), 1)
        Else
            _DESIGN_FAN_REC.G28 = MY_ROUND(CDbl(_DESIGN_FAN_REC.D12) * Sqrt(_DESIGN_FAN_REC.D7) / (_DESIGN_FAN_REC.G25 ^ 0.75), 1)
        End If

        Dim I As Integer
        Dim iMOTOR_KW As String = ""
        If CURVER_INIT = True Then
            NS_CURVE_SELECT_(_DESIGN_FAN_REC)

            ' An empty list means no curve range contains G28, so the run stops before any curve
            ' data or motor is chosen.
            If _DESIGN_FAN_REC.NS_CURVE_TYPE_LIST = "" Then
                MsgBox("주속도 = " & _DESIGN_FAN_REC.G28 & vbCrLf & "해당하는 커브가 존재하지 않습니다.")
                ING_CALCULATION = False
                Exit Sub
            End If

            '//콤보에 반영
            NS_CURVE_TYPE.Items.Clear()
            For I = 0 To _DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY.GetUpperBound(0)
                NS_CURVE_TYPE.Items.Add(_DESIGN_FAN_REC.NS_CURVE_TYPE_ARRAY(I))
            Next I
            ' Index 0 is the first type in the query's ORDER BY order.
            NS_CURVE_TYPE.SelectedIndex = 0
        End If

        ' Defaults used when FAN_DESIGN_CALCULATION_CURVER finds no curve row or gets an index
        ' outside the list. Otherwise the curve's PSI and EFF replace them.
        _DESIGN_FAN_REC.I30 = 0.9

        _DESIGN_FAN_REC.I36 = 0.6 '전체효율

        FAN_DESIGN_CALCULATION_CURVER(_DESIGN_FAN_REC, NS_CURVE_TYPE.SelectedIndex)

        ' Has no default here, so it takes whatever 안전율 holds once the curve lookup has run.
        _DESIGN_FAN_REC.I37 = _DESIGN_FAN_REC.안전율

        If _DESIGN_FAN_REC.FAN_TYPE = "일반 Type" Then
            _DESIGN_FAN_REC.G30 = MY_ROUND(_DESIGN_FAN_REC.I30 * Sqrt(19.6 * _DESIGN_FAN_REC.G25), 2)
        Else
            _DESIGN_FAN_REC.G30 = MY_ROUND(Sqrt(9.8 * _DESIGN_FAN_REC.G25 / _DESIGN_FAN_REC.I30), 2)
        End If

        ' Tip speed turned into diameter. For example, U2 = 50 m/s at 1500 rpm gives 3000 / (PI x
        ' 1500) = 0.6366 m.
        _DESIGN_FAN_REC.G32 = MY_ROUND((_DESIGN_FAN_REC.G30 * 60) / (PI * CDbl(_DESIGN_FAN_REC.D12)), 4)
        _DESIGN_FAN_REC.G34 = MY_ROUND(_DESIGN_FAN_REC.D7 * _DESIGN_FAN_REC.D8 / 6120, 2)
        ' Theoretical power divided by efficiency and multiplied by the safety factor. For
        ' example, 10 / 0.6 x 1.2 = 20.
        _DESIGN_FAN_REC.G36 = MY_ROUND(_DESIGN_FAN_REC.G34 / _DESIGN_FAN_REC.I36 * _DESIGN_FAN_REC.I37, 2)

        ' The first rating not below the shaft power wins, so the table must be in ascending
        ' order. If no rating fits, iMOTOR_KW stays "" and the calculation stops below.
        For I = 0 To Motor_KW_HP.GetUpperBound(0)
            ' Column 1 of Motor_KW_HP is the rating that is compared and then taken.
            If Motor_KW_HP(I, 1) >= _DESIGN_FAN_REC.G36 Then
                iMOTOR_KW = Motor_KW_HP(I, 1)
                Exit For
            End If
        Next

        If iMOTOR_KW = "" Then
            MsgBox("축동력 = " & _DESIGN_FAN_REC.G36 & vbCrLf & "해당하는 모터가 존재하지 않습니다.")
            ING_CALCULATION = False
            Exit Sub
        End If

        _DESIGN_FAN_REC.KW = CDbl(iMOTOR_KW)
        ' The leading spaces pad only this stored text. Label60 builds the same text again without
        ' them.
        _DESIGN_FAN_REC.A38 = "               " & _DESIGN_FAN_REC.KW & "kW X " & _DESIGN_FAN_REC.모터_POLE & "P x " & _DESIGN_FAN_REC.모터_HZ & "Hz x " & _DESIGN_FAN_REC.모터_VOLT & "V"

        ' Copies the spreadsheet-cell results into the record's named fields.
        _DESIGN_FAN_REC.출구유속 = _DESIGN_FAN_REC.G17
        _DESIGN_FAN_REC.동압 = _DESIGN_FAN_REC.G19
        _DESIGN_FAN_REC.전압 = _DESIGN_FAN_REC.G22
        _DESIGN_FAN_REC.수두 = _DESIGN_FAN_REC.G25
        _DESIGN_FAN_REC.비속도 = _DESIGN_FAN_REC.G28
        _DESIGN_FAN_REC.주속도 = _DESIGN_FAN_REC.G30
        _DESIGN_FAN_REC.외경 = _DESIGN_FAN_REC.G32
        _DESIGN_FAN_REC.이론동력 = _DESIGN_FAN_REC.G34
        _DESIGN_FAN_REC.축동력 = _DESIGN_FAN_REC.G36
        _DESIGN_FAN_REC.전동기출력 = _DESIGN_FAN_REC.A38

        DISP_CAL_DATA()

        ING_CALCULATION = False

    End Sub


    Sub DISP_CAL_DATA()

        ' I16 is the outlet height in metres, so this matches the shape chosen for the area above.
        If _DESIGN_FAN_REC.I16 > 0 Then
            Label_단면적.Text = "A = L x W = " & _DESIGN_FAN_REC.I15 & " x " & _DESIGN_FAN_REC.I16 & " = " & _DESIGN_FAN_REC.G15 & " ㎡"
        Else
            Label_단면적.Text = "A = π x R * R = π " & _DESIGN_FAN_REC.I15 & " x " & _DESIGN_FAN_REC.I15 & " = " & _DESIGN_FAN_REC.G15 & " ㎡"
        End If

        Label_출구유속.Text = "V = Q / (60 x A) = " & _DESIGN_FAN_REC.D7 & " / (60 x " & _DESIGN_FAN_REC.G15 & " = " & _DESIGN_FAN_REC.G17 & " m/sec"
        Label_동압.Text = "Pd = {V² /(2 x g)} x ｒ = " & _DESIGN_FAN_REC.G17 & "²x 1.2 / 19.6 = " & _DESIGN_FAN_REC.G19 & "mmAq"
        Label_전압.Text = "Pt = Ps + Pd=  " & _DESIGN_FAN_REC.D8 & " + " & _DESIGN_FAN_REC.G19 & " = " & _DESIGN_FAN_REC.G22 & " mmAq"
        Label_수두1.Text = " = 30130 x [{(10330 + " & _DESIGN_FAN_REC.G22 & ")/10330}0.286 - 1] = " & _DESIGN_FAN_REC.G25 & " mmAq"

        ' The specific-speed text is chosen by "NAKA" in the combo's text, not by the FAN_TYPE
        ' field that the calculation tests.
        If UCase(FAN_TYPE.Text).Contains("NAKA") Then
            Label_비속도.Text = "Ns = N x √(Q)/Ht ^ 0.75 = " & _DESIGN_FAN_REC.D12 & " x √(" & _DESIGN_FAN_REC.D7 & ") / " & _DESIGN_FAN_REC.G25 & " ^ 0.75 = " & _DESIGN_FAN_REC.G28 & " mmAq"
        Else
            Label_비속도.Text = "Ns = N x √(Q/60)/Ht ^ 0.75 = " & _DESIGN_FAN_REC.D12 & " x √(" & _DESIGN_FAN_REC.D7 & " / 60 ) / " & _DESIGN_FAN_REC.G25 & " ^ 0.75 = " & _DESIGN_FAN_REC.G28 & " mmAq"
        End If


        If (_DESIGN_FAN_REC.FAN_TYPE = "일반 Type") Then
            Label_주속도.Text = "U2 = Ku2 x √(2g x Ht) = " & _DESIGN_FAN_REC.I30 & "  x √( 19.6 x " & _DESIGN_FAN_REC.G25 & ") = " & _DESIGN_FAN_REC.G30 & " m/sec"
        Else
            Label_주속도.Text = "U2 = √(g x Ht / ψ )   = √(9.8 x " & _DESIGN_FAN_REC.G25 & " / " & _DESIGN_FAN_REC.I30 & ") = " & _DESIGN_FAN_REC.G30 & " m/sec"
        End If

        Label_외경.Text = "D2 = (U2 x 60)/(π x N) =  (" & _DESIGN_FAN_REC.G30 & " x 60) / (π x " & _DESIGN_FAN_REC.D12 & " )  =  " & _DESIGN_FAN_REC.G32 & " m"
        Label_이론동력.Text = "Lkw = (Q x Ps) / 6120  = (" & _DESIGN_FAN_REC.D7 & " x " & _DESIGN_FAN_REC.D8 & ") / 6120 = " & _DESIGN_FAN_REC.G34 & " Kw"
        Label_축동력.Text = "Ls = (Lkw/η) x s  = (" & _DESIGN_FAN_REC.G34 & " / " & _DESIGN_FAN_REC.I36 & ") x " & _DESIGN_FAN_REC.I37 & " = " & _DESIGN_FAN_REC.G36 & " Kw"

        Label60.Text = _DESIGN_FAN_REC.KW & "kW X " & _DESIGN_FAN_REC.모터_POLE & "P x " & _DESIGN_FAN_REC.모터_HZ & "Hz x " & _DESIGN_FAN_REC.모터_VOLT & "V"

        Label_Fan_Type.Text = "( " & Me.FAN_TYPE.Text & " )"

    End Sub

    Private Sub NS_CURVE_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NS_CURVE_TYPE.SelectedIndexChanged
        ' Skips changes made by FAN_DESIGN_CALCULATION itself while it refills the combo.
        If ING_CALCULATION = True Then Exit Sub
        ' Recalculates with the user's chosen curve and keeps the list as it is.
        Call FAN_DESIGN_CALCULATION(False)
    End Sub

    Private Sub FAN_TYPE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FAN_TYPE.SelectedIndexChanged
        ' Changes only the caption. The figures stay as they are until a new calculation runs.
        Label_Fan_Type.Text = "( " & Me.FAN_TYPE.Text & " )"
    End Sub

    ''' <summary>
    ''' Lists in NS_CURVE_TYPE_LIST (comma separated) and NS_CURVE_TYPE_ARRAY the curve types of
    ''' NS_CURVE_T whose specific speed range NS_MIN to NS_MAX holds G28; the list stays empty
    ''' when none does.
    ''' </summary>
    Private Sub NS_CURVE_SELECT_(ByRef REC As _DESIGN_FAN_RECORD)
        ' OleDb binds ? placeholders by position, not by name. Both get G28, so the two
        ' AddWithValue calls must stay in this order.
        Dim CMD As New OleDb.OleDbCommand("SELECT NS_CURVE_TYPE FROM NS_CURVE_T WHERE NS_MIN <= ? AND NS_MAX >= ? ORDER BY NS_CURVE_TYPE", CNN())
        CMD.Parameters.AddWithValue("@NS_MIN", REC.G28)
        CMD.Parameters.AddWithValue("@NS_MAX", REC.G28)
        Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader
        Dim 형식 As String = ""
        REC.NS_CURVE_TYPE_LIST = ""
        Do While DR.Read
            DATA_READ_DB(DR, "NS_CURVE_TYPE", 형식)
            ' Builds a comma-joined list with no trailing separator.
            If REC.NS_CURVE_TYPE_LIST <> "" Then REC.NS_CURVE_TYPE_LIST = REC.NS_CURVE_TYPE_LIST & ","
            REC.NS_CURVE_TYPE_LIST = REC.NS_CURVE_TYPE_LIST & 형식
        Loop
        DR.Close()
        ' Only used when the list is not empty, because the caller returns early on "".
        REC.NS_CURVE_TYPE_ARRAY = REC.NS_CURVE_TYPE_LIST.Split(",")
    End Sub

    ''' <summary>
    ''' Takes from NS_CURVE_T the figures of the curve type chosen by INDEX: pressure coefficient
    ''' (I30), total efficiency (I36) and safety factor (안전율). A record without a matching curve
    ''' keeps its figures.
    ''' </summary>
    Private Sub FAN_DESIGN_CALCULATION_CURVER(ByRef REC As _DESIGN_FAN_RECORD, ByVal INDEX As Integer)
        ' Leaves the record unchanged when no list has been built yet or the combo has no
        ' selection (-1).
        If REC.NS_CURVE_TYPE_ARRAY Is Nothing OrElse INDEX < 0 OrElse INDEX > REC.NS_CURVE_TYPE_ARRAY.GetUpperBound(0) Then Exit Sub
        REC.NS_CURVE_TYPE = REC.NS_CURVE_TYPE_ARRAY(INDEX)
        Dim CMD As New OleDb.OleDbCommand("SELECT * FROM NS_CURVE_T WHERE NS_CURVE_TYPE = ?", CNN())
        CMD.Parameters.AddWithValue("@NS_CURVE_TYPE", REC.NS_CURVE_TYPE)
        Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader
        ' Reads only the first matching row, so duplicate curve type names never override it.
        If DR.Read Then
            DATA_READ_DB(DR, "PSI", REC.I30)
            DATA_READ_DB(DR, "EFF", REC.I36)
            DATA_READ_DB(DR, "안전율", REC.안전율)
        End If
        DR.Close()
    End Sub

End Class
End Namespace
