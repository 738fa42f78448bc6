Namespace ObnoNia
Partial Class frm_QA_고객불만관리
    Inherits System.Windows.Forms.Form

    Public WithEvents 베아링2 As Windows.Forms.ComboBox
    Public WithEvents 베아링1 As Windows.Forms.ComboBox

    ''' <summary>
    ''' SELECT Number FROM Bearing
    ''' </summary>
    Public Sub LoadBearingInfo()
        Dim QUERY_STRING As String
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        QUERY_STRING = "SELECT Number FROM Bearing"
        cmd = New OleDb.OleDbCommand(QUERY_STRING, CNN())
        dr = cmd.ExecuteReader()

        ' Both lists are cleared before filling, so calling this again replaces the bearing
        ' numbers instead of appending duplicates.
        Me.베아링1.Items.Clear()
        Me.베아링2.Items.Clear()

        ' A single read pass fills both combo boxes, so they always hold the same items in the
        ' same order.
        Do While dr.Read()
            베아링1.Items.Add(dr("Number"))
            베아링2.Items.Add(dr("Number"))
        Loop
        dr.Close()
    End Sub
    Private Sub frm_AS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The upload panel is bound to the receipt number box under the "고객불만" key, so attached
        ' files follow whatever number that box holds.
        My_UPLOAD_FILE = New MyUPLOAD_FILE_OCX(Me.UploadPannel, "고객불만", Me.TB접수번호, Nothing, "")

        LoadBearingInfo()
        표준시트 = "고객불만처리_T.xls"
        ' NOW_유상 alone decides paid or free mode, the title and whether the order-selection
        ' controls are shown.
        If NOW_유상 = True Then
            표준시트 = "유상및공사.xls"
            RB유상처리.Checked = True
            Me.Text = "유상및공사접수관리 => " & 계약매출_SUM(0, "00", False)
            TB주문서선택1.Visible = True
            주문서_합계.Visible = True
            TB유상처리주문번호.Visible = True
        Else
            Me.Text = "AS접수관리 => " & 계약매출_SUM(0, "00", False)
            RB무상처리.Checked = True
            TB주문서선택1.Visible = False
            주문서_합계.Visible = False
            TB유상처리주문번호.Visible = False
        End If
        ' Both radio buttons are hidden in either mode, so the mode set above cannot be changed on
        ' this form.
        RB무상처리.Visible = False
        RB유상처리.Visible = False
        화면정리(False)

        LOAD_거래처(Cb거래처_검색, False, False)
        LOAD_거래처(TB거래처, False, False)
        LOAD_사내담당자(TB영업담당, True, _담당자구분.영업담당)

        ' DATA_DISP stays False unless CONNECT is 1, when the search box is pre-filled with
        ' CONNECT_번호검색 first.
        DATA_DISP = False
        If CONNECT = 1 Then
            TB접수번호검색.Text = CONNECT_번호검색
            DATA_DISP = True
        End If
        DATA_DISP_GRID()
        Call Cb거래처_검색.Focus()
        Call AddKeyUpEvent(Me.SplitContainer1.Panel2)

    End Sub

    ''' <summary>
    ''' This handles TB거래처, not Cb거래처_검색. Changing the client reloads its contacts and selects the
    ''' first one, or leaves the list empty if there are none.
    ''' </summary>
    Private Sub Cb거래처_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TB거래처.SelectedIndexChanged
        LOAD_거래처담당자(TB거래처.Text, TB거래처담당자, 0)
        If TB거래처담당자.Items.Count > 0 Then TB거래처담당자.SelectedIndex = 0
    End Sub
    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs)
        DATA_DISP = True
        DATA_DISP_GRID()
    End Sub

End Class
End Namespace
