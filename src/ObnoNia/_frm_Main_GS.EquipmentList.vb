' These main-form handlers export an equipment list for the selected site to an Excel template,
' batch-print every project under a site, open a project on double-click, and switch the data
' folder. The site handlers rely on the selected TreeView node having a Tag that contains "1@"
' and, from its third character on, the text Customer|PrjName. The Excel export also relies on
' App_Path to find the template. Batch printing works by moving the TreeView selection to each
' project and calling OPEN_PROJECT, then BATCH_PRINT_PROCESS.
Imports System.Data.OleDb
Imports GSMOTOR_SELECT_EXEC_CLASS.VB_PROJECT_CONTROL

Namespace ObnoNia
Partial Public Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the site's projects and joins _BasicInfo, _ResultInfo and _PrjInfo on PrjNo. Each row
    ''' goes into Head and SUB_BODY, and the rows are then written into the 장비일람표 sheet of
    ''' Equpment.xls. Any runtime error jumps to errHandle.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_장비일람표.Click
        On Error GoTo errHandle
        If TreeView.Nodes.Count < 1 Then Exit Sub
        If TreeView.SelectedNode Is Nothing Then MsgBox("현장명를 선택하여 주십시요") : Exit Sub
        If Not TreeView.SelectedNode.Tag.ToString.Contains("1@") Then MsgBox("현장명를 선택하여 주십시요") : Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim lngID As Integer
        Dim cb As OleDb.OleDbCommandBuilder
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim rsDB08_BOM As OleDbDataReader
        Dim i, K As Integer
        Dim ROW_INT, TOT_ROW_INT As Integer
        Dim mycmd08_BOM As OleDb.OleDbCommand
        Dim szSQL04_BOM, szSQL02_BOM As String

        ' Mid from position 3 drops the two leading Tag characters. For example, a Tag of
        ' "1@ABC|Plant" gives CUSTOMER_STR "ABC" and PRJNAME "Plant".
        Dim CUSTOMER_STR As String = Mid(TreeView.SelectedNode.Tag.ToString, 3)
        Dim PRJNAME As String = Mid(CUSTOMER_STR, InStr(CUSTOMER_STR, "|", CompareMethod.Binary) + 1)
        Dim FAN_TYPE As String
        ' If the text has no "|", InStr returns 0 and Mid gets a length of -1. That raises an
        ' error, which errHandle reports.
        CUSTOMER_STR = Mid(CUSTOMER_STR, 1, InStr(CUSTOMER_STR, "|", CompareMethod.Binary) - 1)

        Dim Head() As _장비일람표_HEAD
        Dim SUB_BODY() As _장비일람표_SUB
        Dim MOTOR_KW As String

        szSQL02_BOM = "SELECT * FROM _PrjInfo, _ResultInfo, _BasicInfo where _PrjInfo.prjNo = _ResultInfo.prjNo and _PrjInfo.prjNo = _BasicInfo.prjNo  and ( "
        szSQL04_BOM = "SELECT [_BasicInfo].*, [_ResultInfo].*, [_PrjInfo].*, [_PrjInfo].PrjNo FROM (_BasicInfo INNER JOIN _ResultInfo ON [_BasicInfo].PrjNo = [_ResultInfo].PrjNo) INNER JOIN _PrjInfo ON ([_ResultInfo].PrjNo = [_PrjInfo].PrjNo) AND ([_BasicInfo].PrjNo = [_PrjInfo].PrjNo) WHERE "

        ' OleDb binds each ? placeholder by position, not by name. Customer must therefore be
        ' added before PrjName, both here and for the adapter.
        szSQL02_BOM = szSQL04_BOM & " [_PrjInfo].Customer = ? and [_PrjInfo].PrjName = ?  ORDER BY [_PrjInfo].PrjName, [_PrjInfo].EquipNo "

        '프로젝트에 맞는 사이즈별로 다른 데이타가 모여져 있음.
        mycmd08_BOM = New OleDb.OleDbCommand(szSQL02_BOM, PROJECT_CNN())
        mycmd08_BOM.Parameters.AddWithValue("@Customer", CUSTOMER_STR)
        mycmd08_BOM.Parameters.AddWithValue("@PrjName", PRJNAME)
        rsDB08_BOM = mycmd08_BOM.ExecuteReader

        '프로젝트 해더 부분 - First Record
        dt = New DataTable()
        ' The same query runs a second time into a DataTable. Its row count is used only to size
        ' Head and SUB_BODY, while the reader supplies the values.
        da = New OleDbDataAdapter(szSQL02_BOM, PROJECT_CNN())
        da.SelectCommand.Parameters.AddWithValue("@Customer", CUSTOMER_STR)
        da.SelectCommand.Parameters.AddWithValue("@PrjName", PRJNAME)
        cb = New OleDbCommandBuilder(da)
        dt.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt.Clear()
        da.Fill(dt)

        ReDim Head(dt.Rows.Count - 1)
        ReDim SUB_BODY(dt.Rows.Count - 1)

        ROW_INT = 0
        Do While rsDB08_BOM.Read()
            '------------------------------------------------------------------
            '--상위 부분의 고정내용 Apply
            '------------------------------------------------------------------
            Head(ROW_INT).prjNo = rsDB08_BOM("_PrjInfo.PrjNo")
            Head(ROW_INT).설치지역 = rsDB08_BOM.GetValue(rsDB08_BOM.GetOrdinal("SiteName"))
            ' Joins the project location and the equipment location with "/".
            Head(ROW_INT).설치장소 = rsDB08_BOM("_PrjInfo.Location") & "/" & rsDB08_BOM("_BasicInfo.Location")
            Head(ROW_INT).장비명 = rsDB08_BOM("EquipName")
            Head(ROW_INT).장비번호 = rsDB08_BOM("EquipNo")
            Head(ROW_INT).Qty = rsDB08_BOM("Qty")

            SUB_BODY(ROW_INT).prjNo = rsDB08_BOM("_PrjInfo.PrjNo")
            SUB_BODY(ROW_INT).FAN_TYPE = rsDB08_BOM("FAN_TYPE")
            SUB_BODY(ROW_INT).풍량 = rsDB08_BOM("풍량입력")
            SUB_BODY(ROW_INT).정압 = rsDB08_BOM("정압입력2")
            SUB_BODY(ROW_INT).형식 = rsDB08_BOM("FanType")
            SUB_BODY(ROW_INT).모델 = rsDB08_BOM("Fan_DType") & rsDB08_BOM("ModelName")
            '----------------------------------------------
            '전동기
            '----------------------------------------------
            MOTOR_KW = ""
            ' Searches rows 0 to 23 of Motor_KW_HP for a column-0 value equal to MotorHP and takes
            ' column 1. If no row matches, MOTOR_KW stays "" and empty parentheses are written.
            For K = 0 To 23
                If Motor_KW_HP(K, 0) = rsDB08_BOM("MotorHP") Then
                    MOTOR_KW = Motor_KW_HP(K, 1)
                    Exit For
                End If
            Next
            ' For example, MotorHP 5, table value v, MotorP 4, voltage 380 and voltage2 0 give
            ' "5(v) /4/380". A nonzero voltage2 of 440 would append "(440)".
            SUB_BODY(ROW_INT).전동기 = rsDB08_BOM("MotorHP") & "(" & MOTOR_KW & ") /" & rsDB08_BOM("MotorP") & "/" & rsDB08_BOM("voltage") & IIf(rsDB08_BOM("voltage2") <> 0, "(" & rsDB08_BOM("voltage2") & ")", "")
            ROW_INT = ROW_INT + 1
        Loop
        rsDB08_BOM.Close()

        ' Excel is shown to the user. Turning alerts off lets the later SaveAs overwrite an
        ' existing file without prompting.
        ExcelApp = START_EXCELL()
        ExcelApp.visible = True
        ExcelApp.DisplayAlerts = False
        ExcelApp.Workbooks.Open(App_Path & "\Equpment.xls")
        xlBook = ExcelApp.Workbooks

        ExcelApp.Sheets("장비일람표").Select()
        mysheet = ExcelApp.ActiveSheet

        '-----------------------
        ExcelApp.DisplayAlerts = False

        Dim SUB_ROW As Integer
        ' Equipment rows start at sheet row 7, below the header cells filled next.
        SUB_ROW = 7

        TOT_ROW_INT = ROW_INT
        mysheet.Cells(2, 3).Value = CUSTOMER_STR
        mysheet.Cells(3, 3).Value = PRJNAME
        mysheet.Cells(2, 21).Value = Head(0).설치지역

        For ROW_INT = 0 To TOT_ROW_INT - 1

            If ROW_INT <> 0 Then

                ' Rows are ordered by EquipNo within the project, so records with the same
                ' equipment number are adjacent and share one sheet row. For example, EquipNo A,
                ' A, B fill rows 7, 7 and 8.
                If Head(ROW_INT).장비번호 <> Head(ROW_INT - 1).장비번호 Then
                    SUB_ROW = SUB_ROW + 1
                End If
            End If

            '-------------------------
            '--해더 Filed
            '--------------------------
            mysheet.Cells(SUB_ROW, 1).Value = Head(ROW_INT).장비번호
            mysheet.Cells(SUB_ROW, 2).Value = Head(ROW_INT).Qty
            mysheet.Cells(SUB_ROW, 3).Value = Head(ROW_INT).장비명
            mysheet.Cells(SUB_ROW, 4).Value = Head(ROW_INT).설치장소

            '-------------------------
            '--Sub_Data Filed
            '--------------------------
            If SUB_BODY(ROW_INT).FAN_TYPE = 1 Then
                lngID = 6
            ElseIf SUB_BODY(ROW_INT).FAN_TYPE = 2 Then
                lngID = 12
            Else
                lngID = 18
            End If

            mysheet.Cells(SUB_ROW, lngID - 1).Value = SUB_BODY(ROW_INT).풍량 * 60     'm3/min -> m3/hr
            mysheet.Cells(SUB_ROW, lngID).Value = SUB_BODY(ROW_INT).풍량
            mysheet.Cells(SUB_ROW, lngID + 1).Value = SUB_BODY(ROW_INT).정압
            mysheet.Cells(SUB_ROW, lngID + 2).Value = SUB_BODY(ROW_INT).형식
            mysheet.Cells(SUB_ROW, lngID + 3).Value = SUB_BODY(ROW_INT).모델
            mysheet.Cells(SUB_ROW, lngID + 4).Value = SUB_BODY(ROW_INT).전동기
        Next

        ' The file is saved in the startup folder as Customer-yyyy_MM_dd_HHmm.xls. A second export
        ' for the same customer within the same minute replaces the first.
        ExcelApp.ActiveWorkbook.SaveAs(FileName:=System.Windows.Forms.Application.StartupPath & "\" & CUSTOMER_STR & "-" & DateTime.Now.ToString("yyyy_MM_dd_HHmm") & ".xls")

' Normal completion also falls through to this label. In that case Err.Number is 0, so only the
' cursor reset and the reader close take effect.
errHandle:
        Me.Cursor = Cursors.Arrow
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        If Not rsDB08_BOM Is Nothing AndAlso Not rsDB08_BOM.IsClosed Then rsDB08_BOM.Close()

    End Sub

    ''' <summary>
    ''' Walks two levels below the selected site and processes only grandchild nodes. Each one is
    ''' selected, opened with OPEN_PROJECT(True) and printed with BATCH_PRINT_PROCESS. DoEvents
    ''' between steps lets the selection and tab changes be handled before the next call.
    ''' </summary>
    Private Sub BTN_BATCH_PRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_일괄출력.Click
        If Not HelpWin Is Nothing Then HelpWin.Close()
        On Error GoTo errHandle
        If TreeView.Nodes.Count < 1 Then Exit Sub
        If TreeView.SelectedNode Is Nothing Then MsgBox("프로젝트를 선택하여 주십시요") : Exit Sub
        If Not TreeView.SelectedNode.Tag.ToString.Contains("1@") Then MsgBox("프로젝트를 선택하여 주십시요") : Exit Sub

        Me.Cursor = Cursors.WaitCursor
        TreeView.SelectedNode.ExpandAll()
        Application.DoEvents()

        Dim i, K, M As Integer
        Dim ROW_INF As Integer = 0
        Dim TreeNodeROW01 As New TreeNode("품목정의")
        Dim TreeNodeROW02 As New TreeNode("품목정의")
        Dim TEMP_NODE As New TreeNode("품목정의")

        ' Keeps the site node, because TreeView.SelectedNode is reassigned inside the loop.
        TEMP_NODE = TreeView.SelectedNode

        For i = 0 To TEMP_NODE.Nodes.Count - 1
            TreeNodeROW01 = TEMP_NODE.Nodes(i)
            If TreeNodeROW01.NODES.COUNT > 0 Then
                For K = 0 To TreeNodeROW01.NODES.COUNT - 1
                    TreeNodeROW02 = TreeNodeROW01.NODES(K)
                    tabPrj.SelectedIndex = 0
                    TreeView.SelectedNode = TreeNodeROW02
                    Application.DoEvents()
                    Call OPEN_PROJECT(True)
                    Application.DoEvents()
                    Call BATCH_PRINT_PROCESS()
                    tabPrj.SelectedIndex = 0
                    Application.DoEvents()
                    ROW_INF = ROW_INF + 1
                Next
            End If
        Next
        ' ROW_INF counts the grandchildren processed. An error skips this message and goes
        ' straight to the error report.
        MsgBox(ROW_INF & "건이 출력 완료되었습니다.")

errHandle:
        Me.Cursor = Cursors.Arrow
        If Not Err.Number = 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub

    ''' <summary>
    ''' Opens a web page and a mail link with the system's default handlers. No Handles clause is
    ''' attached here.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.company.example")
        Dim subject As String = "안녕하세요. (주)예시기계에 문의드립니다."
        Dim link As String = "mailto:sales@company.example;support@company.example?subject=프로그램에 대하여 문의드립니다.&body=" & subject
        System.Diagnostics.Process.Start(link)

    End Sub

    Private Sub TreeView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeView.DoubleClick
        ' The flag is set only for the duration of OPEN_PROJECT, so that call can tell it came
        ' from a double-click, and is cleared afterwards.
        TreeView_DoubleClick_BOOL = True
        OPEN_PROJECT(True)
        TreeView_DoubleClick_BOOL = False
    End Sub


    Private Sub Debug_AppPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles App_Path between the local application folder and a network share. The button
        ' text shows the path now in use.
        If Debug_AppPath.Text = Application_Dir Then
            App_Path = "\\:\fileserver.example\기술부Data\FanData"
        Else
            App_Path = Application_Dir
        End If
        Debug_AppPath.Text = App_Path
    End Sub

End Class
End Namespace
