' Shows an illustrated help screen: a tree of help topics built from the HELP_MASTER_T and
' HELP_LIST_T tables, with one picture per topic and numbered rectangular regions on it.
' Tree_Order_FULL fills the shared HELP_ array and the tree, and selecting a node runs DISP_VIEW.
' DISP_VIEW loads the topic picture through IMAGE_LOADING only when the topic index changes, then
' marks the chosen region with RECT_DISP. Region coordinates are kept in an 800 by 600 space and
' scaled to the panel through BIYOOL. A left click on the picture hit-tests those regions in
' MOUSE_DISP.
Namespace ObnoNia
Public Class frm_도움말
    Public STD_FTP As New clsFTP
    Dim Data_table As New DataTable
    ''' <summary>
    ''' NOW_IDX and NOW_SEQ_NO are 1-based indexes into HELP_ and its SUB_ array; zero means none is
    ''' chosen.
    ''' </summary>
    Dim NOW_IDX As Integer
    Dim NOW_SEQ_NO As Integer
    ''' <summary>
    ''' Passed unchanged to every FTP_PART_DOWNLOAD call, for topic pictures and for the user
    ''' document alike.
    ''' </summary>
    Dim FTP_DOWN_FOLDER() As String = {"PGSystem", "IMAGE"}
    Dim FIle_Info As IO.FileInfo
    Dim OUT_COLOR As Color = Color.Magenta

    Private Sub PictureBoxHELP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Last left-click position, in PicturePannel client pixels.
    ''' </summary>
    Dim Mouse_PT As Point
    Private Sub PictureBoxHELP_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub
    ''' <summary>
    ''' Scale factors from the 800 by 600 region space to panel pixels. For example, a panel 1200
    ''' wide gives X = 1.5.
    ''' </summary>
    Dim BIYOOL As PointF
    Private Sub frm_도움말_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tree_Order_FULL(TreeView, False)
        BIYOOL.X = PicturePannel.Width / 800
        BIYOOL.Y = PicturePannel.Height / 600
        Exit Sub
    End Sub
    ''' <summary>
    ''' Any error jumps to ERROR_ and shows its number and text in a message box, so a failure
    ''' leaves the tree half built.
    ''' </summary>
    Sub Tree_Order_FULL(ByRef tv As TreeView, Optional Root_Dis As Boolean = True)
        On Error GoTo ERROR_

        Dim rds As OleDb.OleDbDataReader
        Dim CMD As OleDb.OleDbCommand
        Dim SQL As String
        Dim Tree_Tag As String
        Dim ii As Integer
        Dim j As Integer


        Dim TREE As Object = New TreeNode("TREEVIEW")
        Dim SECOND_TREE As Object = New TreeNode("품목정의")

        ' HELP_ gets one slot per master row, and IDX is used as a 1-based index into it, so IDX
        ' values must run from 1 to that count.
        SQL = "SELECT COUNT(*) AS CNT FROM [HELP_MASTER_T] "
        CMD = New OleDb.OleDbCommand(SQL, CNN)
        rds = CMD.ExecuteReader
        If rds.Read Then
            ReDim HELP_(rds("CNT") - 1)
        End If
        rds.Close()

        ' Sizes each topic's SUB_ array from its number of list rows. SEQ_NO is used the same way,
        ' so it must run from 1 to that count within a topic.
        SQL = "SELECT HELP_MASTER_T.IDX, COUNT(HELP_LIST_T.SEQ_NO) AS CNT FROM HELP_MASTER_T INNER JOIN HELP_LIST_T ON HELP_MASTER_T.IDX = HELP_LIST_T.IDX GROUP BY HELP_MASTER_T.IDX"
        CMD = New OleDb.OleDbCommand(SQL, CNN)
        rds = CMD.ExecuteReader
        Do While rds.Read
            ReDim HELP_(rds("IDX") - 1).SUB_(rds("CNT") - 1)
        Loop
        rds.Close()
        tv.Nodes.Clear()
        ' The ordering puts each topic's SEQ_NO 1 row first, which the loop relies on to start a
        ' new top-level node before adding that topic's other rows as children.
        SQL = "SELECT HELP_MASTER_T.IDX as IDX, [TITLE], [IMAGE], [FILE_SIZE], [SEQ_NO], [X], [Y], [H], [W], [SUBJECT], [REMARK] FROM [HELP_MASTER_T], [HELP_LIST_T] WHERE HELP_MASTER_T.IDX = HELP_LIST_T.IDX ORDER BY IDX_SEQ_NO, SEQ_NO"

        CMD = New OleDb.OleDbCommand(SQL, CNN)
        rds = CMD.ExecuteReader
        Dim NUMBBER As Integer = 0
        Do While rds.Read
            HELP_(rds("IDX") - 1).IDX = rds("IDX")
            HELP_(rds("IDX") - 1).TITLE = rds("TITLE")
            HELP_(rds("IDX") - 1).IMAGE = rds("IMAGE")
            HELP_(rds("IDX") - 1).FILE_SIZE = rds("FILE_SIZE")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).W = rds("W")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).X = rds("X")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).Y = rds("Y")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).H = rds("H")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).SUBJECT = rds("SUBJECT")
            HELP_(rds("IDX") - 1).SUB_(rds("SEQ_NO") - 1).REMARK = rds("REMARK")


            ' Top-level nodes carry the tag "IDX" and child nodes carry "IDX,SEQ_NO", for example
            ' "3,2". DISP_VIEW tells them apart by the comma.
            If rds("SEQ_NO") = 1 Then
                TREE = tv.Nodes.Add(rds("TITLE"))
                tv.Nodes.Item(ii).Tag = rds("IDX")
                tv.Nodes.Item(ii).ToolTipText = rds("TITLE")
                NUMBBER = 0
                SECOND_TREE = TREE.Nodes.Add(rds("SUBJECT"))
                TREE.Nodes.Item(NUMBBER).Tag = rds("IDX") & "," & rds("SEQ_NO")
                TREE.Nodes.Item(NUMBBER).ToolTipText = rds("TITLE") & "," & rds("SUBJECT")

                If rds("IDX") = 1 And rds("SEQ_NO") = 1 Then
                    ' Setting SelectedNode raises AfterSelect, which already runs DISP_VIEW for
                    ' topic 1, region 1, while rows are still being read.
                    TreeView.SelectedNode = TREE.Nodes.Item(NUMBBER)
                End If
                ii = ii + 1
            Else
                NUMBBER = NUMBBER + 1
                SECOND_TREE = TREE.Nodes.Add(rds("SUBJECT"))
                TREE.Nodes.Item(NUMBBER).Tag = rds("IDX") & "," & rds("SEQ_NO")
                TREE.Nodes.Item(NUMBBER).ToolTipText = rds("TITLE") & "," & rds("SUBJECT")
            End If
        Loop
        DISP_VIEW()
        Exit Sub
ERROR_:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
               "[에러내용]:[" & Err.Description & "]")

        Exit Sub
    End Sub
    Sub DISP_VIEW()
        If TreeView.SelectedNode Is Nothing Then Exit Sub
        ' Val on each part turns "3,2" into topic 3 and region 2. A top-level tag has no comma, so
        ' its upper bound is 0.
        Dim IDX_SEQ_NO() As String = Split(TreeView.SelectedNode.Tag, ",")
        If NOW_IDX <> Val(IDX_SEQ_NO(0)) Then
            NOW_IDX = Val(IDX_SEQ_NO(0))
            ' The picture is loaded only on a change of topic, so moving between regions of one
            ' topic does not touch the file or the download.
            IMAGE_LOADING()
        End If
        NOW_IDX = Val(IDX_SEQ_NO(0))
        NOW_SEQ_NO = 0
        ' The marker is hidden first. Only the child-node branch shows it again, through
        ' RECT_DISP.
        POS_Panel.Visible = False


        If IDX_SEQ_NO.GetUpperBound(0) > 0 Then
            NOW_SEQ_NO = Val(IDX_SEQ_NO(1))
            RECT_DISP(False)
        Else
            SUBJECT.Visible = False
            REMARK.Visible = False
            ToolTip1.SetToolTip(POS_Panel, "")
            ToolTip2.SetToolTip(POS_Panel, "")
            ToolTip1.SetToolTip(PicturePannel, HELP_(NOW_IDX - 1).TITLE)
            ToolTip2.SetToolTip(PicturePannel, "")
            Exit Sub
        End If

    End Sub
    Private Sub TreeView_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView.AfterSelect
        If TreeView.SelectedNode Is Nothing Then Exit Sub
        DISP_VIEW()
    End Sub


    Private Sub POS_Panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles POS_Panel.Paint
        If OUT_COLOR = Color.Yellow Then
            OUT_COLOR = Color.Blue
        ElseIf OUT_COLOR = Color.Blue Then
            OUT_COLOR = Color.Magenta
        ElseIf OUT_COLOR = Color.Magenta Then
            OUT_COLOR = Color.Yellow
        End If
        OUT_COLOR = Color.Red
        Dim pRECT As Rectangle

        ' The marker is drawn as a white grid at 10-pixel spacing plus a dotted, 4-pixel-wide
        ' border along its four edges in OUT_COLOR.
        ControlPaint.DrawGrid(e.Graphics, POS_Panel.ClientRectangle, New Size(10, 10), Color.White)


        Dim NewPen As Pen = New Pen(OUT_COLOR)
        Dim NewBrush As Brush = New SolidBrush(Color.White)


        NewPen.DashStyle = Drawing2D.DashStyle.Dot

        NewPen.DashPattern = _
            New System.Single() {2.0F, 1.0F, 2.0F, 1.0F}

        NewPen.Width = 4

        e.Graphics.DrawLine(NewPen, 1, 1, POS_Panel.Width, 1)
        e.Graphics.DrawLine(NewPen, 1, 1, 1, POS_Panel.Height)
        e.Graphics.DrawLine(NewPen, POS_Panel.Width - 1, 1, POS_Panel.Width - 1, POS_Panel.Height)
        e.Graphics.DrawLine(NewPen, 1, POS_Panel.Height - 1, POS_Panel.Width, POS_Panel.Height - 1)
    End Sub
    Sub IMAGE_LOADING()

        Dim GO_LOAD As Boolean = False

        FileIO.FileSystem.CreateDirectory(App_Path & "\DOC\도움말")
        Dim DEBUG_FIle As String
        ' The local copy is <App_Path>\DOC\도움말\<IDX>.JPG. It is reused only when its byte length
        ' equals the FILE_SIZE stored for the topic. Otherwise the picture is downloaded again.
        If FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG").Exists Then
            FIle_Info = FileIO.FileSystem.GetFileInfo(App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG")
            If HELP_(NOW_IDX - 1).FILE_SIZE = FIle_Info.Length Then
                DEBUG_FIle = App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG"
                PicturePannel.BackgroundImage = Image.FromFile(App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG")
                Exit Sub
            End If
        End If
        LabelDownLoad.Visible = True

        ' When the download reports False, the panel keeps whatever picture it already had, and
        ' only the tooltips below are reset.
        If STD_FTP.FTP_PART_DOWNLOAD(FTP_DOWN_FOLDER, NOW_IDX & ".JPG") Then
            PicturePannel.BackgroundImage = Image.FromFile(App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG")
            DEBUG_FIle = App_Path & "\DOC\도움말\" & NOW_IDX & ".JPG"

        End If
        ToolTip1.SetToolTip(POS_Panel, "")
        ToolTip2.SetToolTip(POS_Panel, "")
        ToolTip1.SetToolTip(PicturePannel, HELP_(NOW_IDX - 1).TITLE)
        ToolTip2.SetToolTip(PicturePannel, "")
        LabelDownLoad.Visible = False

    End Sub

    Sub MOUSE_DISP(Optional Moving As Boolean = False)
        Dim ii As Integer
        ' Scale is recomputed here so the hit test matches the current panel size. For example,
        ' with X = 1.5, a region at X = 100, W = 50 covers pixels 150 to 225.
        BIYOOL.X = PicturePannel.Width / 800
        BIYOOL.Y = PicturePannel.Height / 600

        ' Regions are tested in SEQ_NO order, and the first one containing the point wins, so with
        ' overlapping regions the lower SEQ_NO is chosen.
        For ii = 0 To HELP_(NOW_IDX - 1).SUB_.GetUpperBound(0)
            If Mouse_PT.X >= (HELP_(NOW_IDX - 1).SUB_(ii).X * BIYOOL.X) And Mouse_PT.X <= ((HELP_(NOW_IDX - 1).SUB_(ii).X + HELP_(NOW_IDX - 1).SUB_(ii).W) * BIYOOL.X) And _
                Mouse_PT.Y >= (HELP_(NOW_IDX - 1).SUB_(ii).Y * BIYOOL.Y) And Mouse_PT.Y <= ((HELP_(NOW_IDX - 1).SUB_(ii).Y + HELP_(NOW_IDX - 1).SUB_(ii).H) * BIYOOL.Y) Then
                If Moving = True Then
                    ' In moving mode a pointer still inside the current region causes no redraw. A
                    ' click always redraws.
                    If NOW_SEQ_NO = ii + 1 Then Exit Sub
                    NOW_SEQ_NO = ii + 1
                    RECT_DISP(Moving)
                    Exit Sub
                End If
                NOW_SEQ_NO = ii + 1
                RECT_DISP(Moving)
                Exit Sub
            ElseIf ii = HELP_(NOW_IDX - 1).SUB_.GetUpperBound(0) Then
                Exit Sub
            End If
        Next
    End Sub
    Private Sub PicturePannel_MouseMove(sender As Object, e As MouseEventArgs) Handles PicturePannel.MouseMove

    End Sub

    Private Sub PicturePannel_SizeChanged(sender As Object, e As EventArgs) Handles PicturePannel.SizeChanged
        BIYOOL.X = PicturePannel.Width / 800
        BIYOOL.Y = PicturePannel.Height / 600
        ' Resizing moves the marker to the new scale. Because Moving is False, it also shows the
        ' subject and remark labels again.
        RECT_DISP(False)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' The user document is fetched with the same folder list and opened with whatever program
        ' the system associates with its extension.
        If STD_FTP.FTP_PART_DOWNLOAD(FTP_DOWN_FOLDER, "USER.PPT") Then
            Process.Start(App_Path & "\DOC\도움말\USER.PPT")
            Exit Sub
        End If

    End Sub


    Private Sub SplitContainer2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicturePannel.MouseDown
        Dim pen As New Pen(OUT_COLOR)
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left  'Click Left Mouse
                Mouse_PT = New Point(e.X, e.Y)
                ' Only the left button hit-tests. A right click does nothing.
                MOUSE_DISP()
            Case Windows.Forms.MouseButtons.Right ' Click Right Mouse
        End Select

    End Sub
    ''' <summary>Marks region NOW_SEQ_NO of the help image with POS_Panel and shows its subject and remark;
    ''' while the pointer only moves over the image, the texts go to the tooltips.</summary>
    Sub RECT_DISP(ByVal Moving As Boolean)
        ' A topic node leaves NOW_SEQ_NO at 0, so no marker is drawn.
        If NOW_IDX < 1 Or NOW_SEQ_NO < 1 Then Exit Sub
        ' Also stops when the indexes run past the loaded arrays, for example when a size change
        ' fires before Tree_Order_FULL has filled HELP_.
        If NOW_IDX > HELP_.Length OrElse HELP_(NOW_IDX - 1).SUB_ Is Nothing OrElse NOW_SEQ_NO > HELP_(NOW_IDX - 1).SUB_.Length Then Exit Sub
        Dim R As _HELP_SUB = HELP_(NOW_IDX - 1).SUB_(NOW_SEQ_NO - 1)
        POS_Panel.SetBounds(R.X * BIYOOL.X, R.Y * BIYOOL.Y, R.W * BIYOOL.X, R.H * BIYOOL.Y)
        POS_Panel.Visible = True
        POS_Panel.BringToFront()
        If Moving Then
            ToolTip1.SetToolTip(POS_Panel, R.SUBJECT)
            ToolTip2.SetToolTip(POS_Panel, R.REMARK)
        Else
            SUBJECT.Text = R.SUBJECT : SUBJECT.Visible = True
            REMARK.Text = R.REMARK : REMARK.Visible = True
        End If
    End Sub
End Class
End Namespace
