' Handles the drawing side of the project form. The two request buttons register projects for
' automatic drawing and collect their numbers in AUTO_DWG_LIST, then start DWG_Timer. Each tick
' reloads those projects and counts their AUTO_DWG status. Once none is still requested, the tick
' calls the FTP download routine, which fetches each completed drawing and its PDF into a dated
' local folder. Grid selection copies the current row into the edit fields, and the clear button
' resets them.
Namespace ObnoNia
Partial Public Class frm_MainProject
    Inherits System.Windows.Forms.Form

    Public WithEvents USER_NAME As System.Windows.Forms.TextBox
    Public WithEvents Qty_StandBy As System.Windows.Forms.TextBox
    Public WithEvents PrjName As System.Windows.Forms.TextBox
    Public WithEvents Checked As System.Windows.Forms.TextBox
    Public WithEvents Location_ As System.Windows.Forms.TextBox
    Public WithEvents Approved As System.Windows.Forms.TextBox
    Public WithEvents PrjNo As System.Windows.Forms.TextBox
    Public WithEvents Customer_DISP As System.Windows.Forms.TextBox
    Public WithEvents Qty As System.Windows.Forms.TextBox
    Public WithEvents MSG_LABEL As System.Windows.Forms.Label
    Private WithEvents Customer As SkyComboBox_.SkyComboBox

    '자동 도면 제목


    '2020-03-10
    '자동도면작성 FTP DOWN LOAD

    Private Sub BT_DWG_DOWN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_DWG_DOWN.Click


        ' The FTP settings are written into the shared _GS_DATA_Define before the client below is
        ' built from them.
        _GS_DATA_Define.FTPSITE = "ftp://files.example"
        _GS_DATA_Define.FTP_USER = "<FTP_LOGIN>"
        _GS_DATA_Define.FTP_PW = "<FTP_PASSWORD>"

        Dim AUTO_DWG, NEW_DWGFILE, NEW_PDFFILE, DWG_WORK_FILE_NAME, SAVE_FILE As String
        Dim PrjNo As Integer
        Dim MYFTP As New Mod_FtpNew.FTPclient(_GS_DATA_Define.FTPSITE, _GS_DATA_Define.FTP_USER, _GS_DATA_Define.FTP_PW)

        ' Every grid row is scanned, but only rows whose AUTO_DWG is "완료" (complete) are
        ' downloaded.
        For ROW = 0 To DataGridViewEQUIP.RowCount - 1
            Grid_Data(AUTO_DWG, DataGridViewEQUIP, "AUTO_DWG", ROW)
            If AUTO_DWG = "완료" Then
                Grid_Data(PrjNo, DataGridViewEQUIP, "PrjNo", ROW)
                Grid_Data(DWG_WORK_FILE_NAME, DataGridViewEQUIP, "DWG_WORK_FILE_NAME", ROW)

                ' The remote path is built from the user ID and the work file name, with ".DWG"
                ' swapped for ".ZIP". For example, "A01.DWG" becomes ".../A01.ZIP". Replace is
                ' case-sensitive, so a lower-case ".dwg" is left as it is.
                NEW_DWGFILE = "/dorrivio/AUTO_DWG/" + _GS_DATA_Define.USER_INFO.USER_ID + "/" + DWG_WORK_FILE_NAME.Replace(".DWG", ".ZIP")
                ' There is one local folder per day, for example "...\DORRIVIO_DWG\20240105" built
                ' from yyyyMMdd.
                NEW_PDFFILE = _GS_DATA_Define.Application_Dir + "\DORRIVIO_DWG\" + Microsoft.VisualBasic.Now.ToString("yyyyMMdd")
                SAVE_FILE = NEW_PDFFILE + "\" + DWG_WORK_FILE_NAME

                FileIO.FileSystem.CreateDirectory(NEW_PDFFILE)

                ' The PDF archive is fetched only after the drawing download returns True. The
                ' folder is opened on each such success.
                If MYFTP.Download(NEW_DWGFILE, SAVE_FILE, True) = True Then
                    Process.Start(NEW_PDFFILE)
                    NEW_DWGFILE = "/dorrivio/AUTO_DWG/" + _GS_DATA_Define.USER_INFO.USER_ID + "/" + DWG_WORK_FILE_NAME.Replace(".DWG", "_PDF.ZIP")
                    SAVE_FILE = NEW_PDFFILE + "\" + DWG_WORK_FILE_NAME.Replace(".DWG", ".PDF")
                    MYFTP.Download(NEW_DWGFILE, SAVE_FILE, True)
                End If
            End If

        Next


    End Sub

    Private Sub BT_SELECT_DWG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_SELECT_DWG.Click
        Dim Selected_Prjno As Integer

        ' Any runtime error jumps to ERR_RTN, which restores the cursor and shows the error number
        ' and text. In that case the timer is not started.
        On Error GoTo ERR_RTN
        If MsgBox("선택한 프로젝트만 도면을 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' The list is reset so the timer polls only the projects requested in this click.
        AUTO_DWG_LIST = ""
        Me.Cursor = Cursors.WaitCursor

        For ROW = 0 To Me.DataGridViewEQUIP.SelectedRows.Count - 1
            ' SelectedRows(ROW).Index maps each selected row back to its position in the grid.
            Grid_Data(Selected_Prjno, Me.DataGridViewEQUIP, "PrjNo", Me.DataGridViewEQUIP.SelectedRows(ROW).Index)

            ' On the first failed request, Exit Sub skips the timer start, so projects already
            ' requested in this loop are not polled.
            If PROJECT_AUTODWG_SETTING(Selected_Prjno, 1, "", "", "") = True Then
                If AUTO_DWG_LIST <> "" Then AUTO_DWG_LIST &= ","
                AUTO_DWG_LIST &= Selected_Prjno.ToString
            Else
                Me.Cursor = Cursors.Default
                MsgBox("도면요청에 실패하였습니다." & vbCrLf & "다시 시도하세요.")
                Exit Sub
            End If

        Next

        ' On success, execution falls through into ERR_RTN. Err.Number is 0 there, so only the
        ' cursor is reset.
        DWG_Timer.Enabled = True

ERR_RTN:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub
    Private Sub BT_ALL_DWG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_ALL_DWG.Click
        Dim Selected_Prjno As Integer

        On Error GoTo ERR_RTN
        If MsgBox("전체 도면을 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        AUTO_DWG_LIST = ""
        Me.Cursor = Cursors.WaitCursor

        ' This is the same request flow as BT_SELECT_DWG_Click, applied to every row in the grid
        ' instead of the selected ones.
        For ROW = 0 To DataGridViewEQUIP.RowCount - 1
            Grid_Data(Selected_Prjno, DataGridViewEQUIP, "PrjNo", ROW)
            If PROJECT_AUTODWG_SETTING(Selected_Prjno, 1, "", "", "") = True Then
                If AUTO_DWG_LIST <> "" Then AUTO_DWG_LIST &= ","
                AUTO_DWG_LIST &= Selected_Prjno.ToString
            Else
                Me.Cursor = Cursors.Default
                MsgBox("도면요청에 실패하였습니다." & vbCrLf & "다시 시도하세요.")
                Exit Sub
            End If
        Next

        DWG_Timer.Enabled = True

ERR_RTN:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    Private Sub DWG_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DWG_Timer.Tick
        Dim AUTO_DWG As String = ""

        On Error GoTo ERR_RTN
        ' The timer is stopped while a tick runs so that ticks do not pile up during the reload or
        ' while a message box is open.
        DWG_Timer.Enabled = False
        ' An empty list ends polling for good, because the timer stays disabled.
        If AUTO_DWG_LIST = "" Then Exit Sub

        ' This builds a filter from the list. For example, "12,15" gives "PrjNo IN ( 12 , 15 ) "
        ' followed by the WHERE_ADD_USER_ID() text.
        Dim A() As String = AUTO_DWG_LIST.Split(",") : Dim STRPrjNo As String = "PrjNo IN ("

        For J = 0 To A.GetUpperBound(0)
            If J > 0 Then STRPrjNo &= ","
            STRPrjNo &= " " & A(J) & " "
        Next

        STRPrjNo &= ") " & WHERE_ADD_USER_ID()

        SEARCH_PROJECT(STRPrjNo)
        ' AUTO_CNT holds three counters: index 1 counts rows whose status is "설계요청" (requested),
        ' index 2 counts "완료" (complete), and index 0 counts any other value.
        Dim AUTO_CNT(2) As Integer
        For ROW = 0 To DataGridViewEQUIP.RowCount - 1
            Grid_Data(AUTO_DWG, DataGridViewEQUIP, "AUTO_DWG", ROW)

            If AUTO_DWG = "설계요청" Then
                AUTO_CNT(1) += 1
            ElseIf AUTO_DWG = "완료" Then
                AUTO_CNT(2) += 1
            Else
                AUTO_CNT(0) += 1
            End If
        Next
        MSG_LABEL.Text = " 작성요청 : (" & AUTO_CNT(1) & ")    작성완료 : (" & AUTO_CNT(2) & " / " & DataGridViewEQUIP.RowCount & " )" & vbCrLf & "도면작성이 전체완료되면 " & vbCrLf & "완성된 도면폴더를 열어줍니다."

        ' When no row is still requested, the completed drawings are downloaded and polling stops.
        ' Otherwise execution falls through to ERR_RTN, which re-enables the timer for another
        ' check.
        If AUTO_CNT(1) = 0 Then
            BT_DWG_DOWN_Click(Nothing, Nothing)
            DWG_Timer.Enabled = False
            Exit Sub
        End If


ERR_RTN:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
        ' The timer is re-enabled after an error as well, so polling continues.
        DWG_Timer.Enabled = True

    End Sub

    Private Sub DataGridViewEQUIP_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewEQUIP.SelectionChanged
        Dim Fan_Qty As String
        Grid_Data(PrjNo.Text, DataGridViewEQUIP, "PrjNo", -1)
        Grid_Data(Customer_DISP.Text, DataGridViewEQUIP, "Customer_DISP", -1)
        Grid_Data(EquipNo.Text, DataGridViewEQUIP, "EquipNo", -1)
        Grid_Data(EquipName.Text, DataGridViewEQUIP, "EquipName", -1)
        Grid_Data(Location_.Text, DataGridViewEQUIP, "Location", -1)
        Grid_Data(SiteName.Text, DataGridViewEQUIP, "SiteName", -1)
        Grid_Data(Fan_Qty, DataGridViewEQUIP, "FAN_TYPE", -1)

        ' FAN_TYPE is clamped to at least 1 so that the SelectedIndex stays at 0 or above. For
        ' example, "3" gives index 2, and an empty value gives Val 0, which becomes 1 and then
        ' index 0.
        If Val(Fan_Qty) <= 1 Then Fan_Qty = 1
        FAN_TYPE.SelectedIndex = Val(Fan_Qty) - 1
        Grid_Data(Fan_Qty, DataGridViewEQUIP, "Qty", -1)
        ' Quantity is shown as at least 1.
        If Val(Fan_Qty) <= 1 Then Fan_Qty = 1
        Qty.Text = Val(Fan_Qty)
        Grid_Data(Fan_Qty, DataGridViewEQUIP, "Qty_StandBy", -1)
        ' A standby quantity of zero or less is shown as a blank field rather than "0".
        If Val(Fan_Qty) <= 0 Then
            Fan_Qty = 0
            Qty_StandBy.Text = ""
        Else
            Qty_StandBy.Text = Val(Fan_Qty)
        End If

        Grid_Data(C_DATE, DataGridViewEQUIP, "DATE", -1)
        Grid_Data(Prepared.Text, DataGridViewEQUIP, "Prepared", -1)
        Grid_Data(Checked.Text, DataGridViewEQUIP, "Checked", -1)
        Grid_Data(Approved.Text, DataGridViewEQUIP, "Approved", -1)
        Grid_Data(UserName.Text, DataGridViewEQUIP, "UserName", -1)
        Grid_Data(Remark.Text, DataGridViewEQUIP, "Remark", -1)
        Grid_Data(Reference.Text, DataGridViewEQUIP, "Reference", -1)

        Grid_Data(USER_NAME.Text, DataGridViewEQUIP, "USER_NAME", -1)

    End Sub
    Private Sub BT_CLEAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CLEAR.Click
        ' The cleared values match the defaults used on selection: fan index 0, quantity 1, blank
        ' standby, and today's date.
        CType(Customer, ComboBox).Text = "" : PrjName.Text = "" : Customer_DISP.Text = "" : EquipNo.Text = "" : EquipName.Text = ""
        Location_.Text = "" : SiteName.Text = "" : FAN_TYPE.SelectedIndex = 0 : Qty.Text = 1 : Qty_StandBy.Text = ""
        C_DATE.Text = Now.ToString("yyyy-MM-dd")
        Prepared.Text = "" : Checked.Text = "" : Approved.Text = "" : UserName.Text = "" : Remark.Text = "" : Reference.Text = ""

        ' The user name field is refilled with the logged-in user instead of being left blank.
        USER_NAME.Text = _GS_DATA_Define.USER_INFO.USER_NAME

    End Sub

    Private Sub BT_CUSTOMER_CHANGE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_CUSTOMER_CHANGE.Click
        Dim FORM As New frm_SA_거래처명변경
        ' The current customer text is handed to the rename form, which opens non-modally.
        FORM.TB_ORIGINAL_text(CType(Customer, ComboBox).Text)
        FORM.Show()
    End Sub

End Class
End Namespace
