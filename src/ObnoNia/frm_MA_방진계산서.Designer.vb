Namespace ObnoNia
Partial Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents _Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents txtBktWeight As System.Windows.Forms.TextBox
    Public WithEvents txtConcWeight As System.Windows.Forms.TextBox
    Public WithEvents txtSize2 As System.Windows.Forms.TextBox
    Public WithEvents txtSize1 As System.Windows.Forms.TextBox
    Public WithEvents txtBaseWeight As System.Windows.Forms.TextBox
    Public WithEvents _Label5_8 As System.Windows.Forms.Label
    Public WithEvents _Label5_7 As System.Windows.Forms.Label
    Public WithEvents _Label5_6 As System.Windows.Forms.Label
    Public WithEvents _Label5_5 As System.Windows.Forms.Label
    Public WithEvents _Label5_4 As System.Windows.Forms.Label
    Public WithEvents _Label5_3 As System.Windows.Forms.Label
    Public WithEvents _Label5_2 As System.Windows.Forms.Label
    Public WithEvents _Label5_1 As System.Windows.Forms.Label
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents _Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents cbo_delta2 As System.Windows.Forms.ComboBox
    Public WithEvents txtQty As System.Windows.Forms.TextBox
    Public WithEvents cbo_Delta1 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Model As System.Windows.Forms.ComboBox
    Public WithEvents cbo_Maker As System.Windows.Forms.ComboBox
    Public WithEvents _Label6_4 As System.Windows.Forms.Label
    Public WithEvents _Label6_3 As System.Windows.Forms.Label
    Public WithEvents _Label6_2 As System.Windows.Forms.Label
    Public WithEvents _Label6_1 As System.Windows.Forms.Label
    Public WithEvents _Label6_0 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents lbl_MDL_F As System.Windows.Forms.Label
    Public WithEvents _Label3_16 As System.Windows.Forms.Label
    Public WithEvents lbl_MDL_M As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents _Line1_14 As System.Windows.Forms.Label
    Public WithEvents _Label4_14 As System.Windows.Forms.Label
    Public WithEvents _Label4_13 As System.Windows.Forms.Label
    Public WithEvents _Label4_12 As System.Windows.Forms.Label
    Public WithEvents _Label4_11 As System.Windows.Forms.Label
    Public WithEvents _Label4_10 As System.Windows.Forms.Label
    Public WithEvents _Label4_9 As System.Windows.Forms.Label
    Public WithEvents _Label4_8 As System.Windows.Forms.Label
    Public WithEvents _Label4_6 As System.Windows.Forms.Label
    Public WithEvents _Label4_5 As System.Windows.Forms.Label
    Public WithEvents _Label4_4 As System.Windows.Forms.Label
    Public WithEvents _Label4_3 As System.Windows.Forms.Label
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Public WithEvents _Label4_1 As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents lbl_deltaV As System.Windows.Forms.Label
    Public WithEvents lbl_TR As System.Windows.Forms.Label
    Public WithEvents lbl_E As System.Windows.Forms.Label
    Public WithEvents lbl_fn As System.Windows.Forms.Label
    Public WithEvents lbl_fd As System.Windows.Forms.Label
    Public WithEvents lbl_d As System.Windows.Forms.Label
    Public WithEvents lbl_K As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents lbl_EAWT As System.Windows.Forms.Label
    Public WithEvents lbl_n As System.Windows.Forms.Label
    Public WithEvents lbl_TOWT As System.Windows.Forms.Label
    Public WithEvents lbl_f As System.Windows.Forms.Label
    Public WithEvents lbl_EIWT As System.Windows.Forms.Label
    Public WithEvents lbl_BOWT As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents _Label2_14 As System.Windows.Forms.Label
    Public WithEvents _Label2_13 As System.Windows.Forms.Label
    Public WithEvents _Label2_12 As System.Windows.Forms.Label
    Public WithEvents _Label2_11 As System.Windows.Forms.Label
    Public WithEvents _Label2_10 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._Frame1_1 = New System.Windows.Forms.GroupBox
        Me.txtBktWeight = New System.Windows.Forms.TextBox
        Me.txtConcWeight = New System.Windows.Forms.TextBox
        Me.txtSize2 = New System.Windows.Forms.TextBox
        Me.txtSize1 = New System.Windows.Forms.TextBox
        Me.txtBaseWeight = New System.Windows.Forms.TextBox
        Me._Label5_8 = New System.Windows.Forms.Label
        Me._Label5_7 = New System.Windows.Forms.Label
        Me._Label5_6 = New System.Windows.Forms.Label
        Me._Label5_5 = New System.Windows.Forms.Label
        Me._Label5_4 = New System.Windows.Forms.Label
        Me._Label5_3 = New System.Windows.Forms.Label
        Me._Label5_2 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me._Label5_0 = New System.Windows.Forms.Label
        Me._Frame1_0 = New System.Windows.Forms.GroupBox
        Me.cbo_delta2 = New System.Windows.Forms.ComboBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.cbo_Delta1 = New System.Windows.Forms.ComboBox
        Me.cbo_Model = New System.Windows.Forms.ComboBox
        Me.cbo_Maker = New System.Windows.Forms.ComboBox
        Me._Label6_4 = New System.Windows.Forms.Label
        Me._Label6_3 = New System.Windows.Forms.Label
        Me._Label6_2 = New System.Windows.Forms.Label
        Me._Label6_1 = New System.Windows.Forms.Label
        Me._Label6_0 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.lbl_MDL_F = New System.Windows.Forms.Label
        Me._Label3_16 = New System.Windows.Forms.Label
        Me.lbl_MDL_M = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me._Line1_14 = New System.Windows.Forms.Label
        Me._Label4_14 = New System.Windows.Forms.Label
        Me._Label4_13 = New System.Windows.Forms.Label
        Me._Label4_12 = New System.Windows.Forms.Label
        Me._Label4_11 = New System.Windows.Forms.Label
        Me._Label4_10 = New System.Windows.Forms.Label
        Me._Label4_9 = New System.Windows.Forms.Label
        Me._Label4_8 = New System.Windows.Forms.Label
        Me._Label4_6 = New System.Windows.Forms.Label
        Me._Label4_5 = New System.Windows.Forms.Label
        Me._Label4_4 = New System.Windows.Forms.Label
        Me._Label4_3 = New System.Windows.Forms.Label
        Me._Label4_2 = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me.lbl_deltaV = New System.Windows.Forms.Label
        Me.lbl_TR = New System.Windows.Forms.Label
        Me.lbl_E = New System.Windows.Forms.Label
        Me.lbl_fn = New System.Windows.Forms.Label
        Me.lbl_fd = New System.Windows.Forms.Label
        Me.lbl_d = New System.Windows.Forms.Label
        Me.lbl_K = New System.Windows.Forms.Label
        Me._Label3_7 = New System.Windows.Forms.Label
        Me.lbl_EAWT = New System.Windows.Forms.Label
        Me.lbl_n = New System.Windows.Forms.Label
        Me.lbl_TOWT = New System.Windows.Forms.Label
        Me.lbl_f = New System.Windows.Forms.Label
        Me.lbl_EIWT = New System.Windows.Forms.Label
        Me.lbl_BOWT = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me._Label2_14 = New System.Windows.Forms.Label
        Me._Label2_13 = New System.Windows.Forms.Label
        Me._Label2_12 = New System.Windows.Forms.Label
        Me._Label2_11 = New System.Windows.Forms.Label
        Me._Label2_10 = New System.Windows.Forms.Label
        Me._Label2_9 = New System.Windows.Forms.Label
        Me._Label2_8 = New System.Windows.Forms.Label
        Me._Label2_7 = New System.Windows.Forms.Label
        Me._Label2_6 = New System.Windows.Forms.Label
        Me._Label2_5 = New System.Windows.Forms.Label
        Me._Label2_4 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me._Line1_13 = New System.Windows.Forms.Label
        Me._Label1_14 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me._Line1_12 = New System.Windows.Forms.Label
        Me._Line1_11 = New System.Windows.Forms.Label
        Me._Line1_10 = New System.Windows.Forms.Label
        Me._Line1_9 = New System.Windows.Forms.Label
        Me._Line1_8 = New System.Windows.Forms.Label
        Me._Line1_7 = New System.Windows.Forms.Label
        Me._Line1_6 = New System.Windows.Forms.Label
        Me._Line1_5 = New System.Windows.Forms.Label
        Me._Line1_4 = New System.Windows.Forms.Label
        Me._Line1_3 = New System.Windows.Forms.Label
        Me._Line1_2 = New System.Windows.Forms.Label
        Me._Line1_1 = New System.Windows.Forms.Label
        Me._Line1_0 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Button3 = New System.Windows.Forms.Button
        Me.Edit_Fan_Weight = New System.Windows.Forms.TextBox
        Me.Edit_Drive_Weight = New System.Windows.Forms.TextBox
        Me.lbl_Fan_Weight = New System.Windows.Forms.Label
        Me.tbMotorKg = New System.Windows.Forms.TextBox
        Me.tbFanKg = New System.Windows.Forms.TextBox
        Me.tbMotorKgqty = New System.Windows.Forms.TextBox
        Me.tbFanKgQty = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        Me.txtBktWeight.Name = "txtBktWeight"
        Me._Label5_8.Name = "_Label5_8"
        Me._Label5_8.Text = "BktWeight"
        Me._Label5_8.Location = New System.Drawing.Point(8, 8)
        Me._Label5_8.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_8)
        Me.txtBktWeight.Location = New System.Drawing.Point(98, 8)
        Me.txtBktWeight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtBktWeight)
        Me.txtConcWeight.Name = "txtConcWeight"
        Me._Label5_7.Name = "_Label5_7"
        Me._Label5_7.Text = "ConcWeight"
        Me._Label5_7.Location = New System.Drawing.Point(248, 8)
        Me._Label5_7.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_7)
        Me.txtConcWeight.Location = New System.Drawing.Point(338, 8)
        Me.txtConcWeight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtConcWeight)
        Me.txtSize2.Name = "txtSize2"
        Me._Label5_6.Name = "_Label5_6"
        Me._Label5_6.Text = "Size2"
        Me._Label5_6.Location = New System.Drawing.Point(488, 8)
        Me._Label5_6.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_6)
        Me.txtSize2.Location = New System.Drawing.Point(578, 8)
        Me.txtSize2.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtSize2)
        Me.txtSize1.Name = "txtSize1"
        Me._Label5_5.Name = "_Label5_5"
        Me._Label5_5.Text = "Size1"
        Me._Label5_5.Location = New System.Drawing.Point(728, 8)
        Me._Label5_5.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_5)
        Me.txtSize1.Location = New System.Drawing.Point(818, 8)
        Me.txtSize1.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtSize1)
        Me.txtBaseWeight.Name = "txtBaseWeight"
        Me._Label5_4.Name = "_Label5_4"
        Me._Label5_4.Text = "BaseWeight"
        Me._Label5_4.Location = New System.Drawing.Point(8, 36)
        Me._Label5_4.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_4)
        Me.txtBaseWeight.Location = New System.Drawing.Point(98, 36)
        Me.txtBaseWeight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtBaseWeight)
        Me.cbo_delta2.Name = "cbo_delta2"
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.Text = "delta2"
        Me._Label5_3.Location = New System.Drawing.Point(248, 36)
        Me._Label5_3.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_3)
        Me.cbo_delta2.Location = New System.Drawing.Point(338, 36)
        Me.cbo_delta2.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.cbo_delta2)
        Me.txtQty.Name = "txtQty"
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.Text = "Qty"
        Me._Label5_2.Location = New System.Drawing.Point(488, 36)
        Me._Label5_2.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_2)
        Me.txtQty.Location = New System.Drawing.Point(578, 36)
        Me.txtQty.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.txtQty)
        Me.cbo_Delta1.Name = "cbo_Delta1"
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.Text = "Delta1"
        Me._Label5_1.Location = New System.Drawing.Point(728, 36)
        Me._Label5_1.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_1)
        Me.cbo_Delta1.Location = New System.Drawing.Point(818, 36)
        Me.cbo_Delta1.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.cbo_Delta1)
        Me.cbo_Model.Name = "cbo_Model"
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.Text = "Model"
        Me._Label5_0.Location = New System.Drawing.Point(8, 64)
        Me._Label5_0.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label5_0)
        Me.cbo_Model.Location = New System.Drawing.Point(98, 64)
        Me.cbo_Model.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.cbo_Model)
        Me.cbo_Maker.Name = "cbo_Maker"
        Me._Label6_4.Name = "_Label6_4"
        Me._Label6_4.Text = "Maker"
        Me._Label6_4.Location = New System.Drawing.Point(248, 64)
        Me._Label6_4.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label6_4)
        Me.cbo_Maker.Location = New System.Drawing.Point(338, 64)
        Me.cbo_Maker.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.cbo_Maker)
        Me.lbl_MDL_F.Name = "lbl_MDL_F"
        Me._Label6_3.Name = "_Label6_3"
        Me._Label6_3.Text = "MDL F"
        Me._Label6_3.Location = New System.Drawing.Point(488, 64)
        Me._Label6_3.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label6_3)
        Me.lbl_MDL_F.Location = New System.Drawing.Point(578, 64)
        Me.lbl_MDL_F.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_MDL_F)
        Me.lbl_MDL_M.Name = "lbl_MDL_M"
        Me._Label6_2.Name = "_Label6_2"
        Me._Label6_2.Text = "MDL M"
        Me._Label6_2.Location = New System.Drawing.Point(728, 64)
        Me._Label6_2.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label6_2)
        Me.lbl_MDL_M.Location = New System.Drawing.Point(818, 64)
        Me.lbl_MDL_M.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_MDL_M)
        Me.lbl_deltaV.Name = "lbl_deltaV"
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.Text = "deltaV"
        Me._Label6_1.Location = New System.Drawing.Point(8, 92)
        Me._Label6_1.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label6_1)
        Me.lbl_deltaV.Location = New System.Drawing.Point(98, 92)
        Me.lbl_deltaV.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_deltaV)
        Me.lbl_TR.Name = "lbl_TR"
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.Text = "TR"
        Me._Label6_0.Location = New System.Drawing.Point(248, 92)
        Me._Label6_0.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label6_0)
        Me.lbl_TR.Location = New System.Drawing.Point(338, 92)
        Me.lbl_TR.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_TR)
        Me.lbl_E.Name = "lbl_E"
        Me._Label3_16.Name = "_Label3_16"
        Me._Label3_16.Text = "E"
        Me._Label3_16.Location = New System.Drawing.Point(488, 92)
        Me._Label3_16.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label3_16)
        Me.lbl_E.Location = New System.Drawing.Point(578, 92)
        Me.lbl_E.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_E)
        Me.lbl_fn.Name = "lbl_fn"
        Me.Line5.Name = "Line5"
        Me.Line5.Text = "fn"
        Me.Line5.Location = New System.Drawing.Point(728, 92)
        Me.Line5.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me.Line5)
        Me.lbl_fn.Location = New System.Drawing.Point(818, 92)
        Me.lbl_fn.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_fn)
        Me.lbl_fd.Name = "lbl_fd"
        Me._Line1_14.Name = "_Line1_14"
        Me._Line1_14.Text = "fd"
        Me._Line1_14.Location = New System.Drawing.Point(8, 120)
        Me._Line1_14.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Line1_14)
        Me.lbl_fd.Location = New System.Drawing.Point(98, 120)
        Me.lbl_fd.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_fd)
        Me.lbl_d.Name = "lbl_d"
        Me._Label4_14.Name = "_Label4_14"
        Me._Label4_14.Text = "d"
        Me._Label4_14.Location = New System.Drawing.Point(248, 120)
        Me._Label4_14.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_14)
        Me.lbl_d.Location = New System.Drawing.Point(338, 120)
        Me.lbl_d.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_d)
        Me.lbl_K.Name = "lbl_K"
        Me._Label4_13.Name = "_Label4_13"
        Me._Label4_13.Text = "K"
        Me._Label4_13.Location = New System.Drawing.Point(488, 120)
        Me._Label4_13.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_13)
        Me.lbl_K.Location = New System.Drawing.Point(578, 120)
        Me.lbl_K.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_K)
        Me.lbl_EAWT.Name = "lbl_EAWT"
        Me._Label4_12.Name = "_Label4_12"
        Me._Label4_12.Text = "EAWT"
        Me._Label4_12.Location = New System.Drawing.Point(728, 120)
        Me._Label4_12.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_12)
        Me.lbl_EAWT.Location = New System.Drawing.Point(818, 120)
        Me.lbl_EAWT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_EAWT)
        Me.lbl_n.Name = "lbl_n"
        Me._Label4_11.Name = "_Label4_11"
        Me._Label4_11.Text = "n"
        Me._Label4_11.Location = New System.Drawing.Point(8, 148)
        Me._Label4_11.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_11)
        Me.lbl_n.Location = New System.Drawing.Point(98, 148)
        Me.lbl_n.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_n)
        Me.lbl_TOWT.Name = "lbl_TOWT"
        Me._Label4_10.Name = "_Label4_10"
        Me._Label4_10.Text = "TOWT"
        Me._Label4_10.Location = New System.Drawing.Point(248, 148)
        Me._Label4_10.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_10)
        Me.lbl_TOWT.Location = New System.Drawing.Point(338, 148)
        Me.lbl_TOWT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_TOWT)
        Me.lbl_f.Name = "lbl_f"
        Me._Label4_9.Name = "_Label4_9"
        Me._Label4_9.Text = "f"
        Me._Label4_9.Location = New System.Drawing.Point(488, 148)
        Me._Label4_9.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_9)
        Me.lbl_f.Location = New System.Drawing.Point(578, 148)
        Me.lbl_f.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_f)
        Me.lbl_EIWT.Name = "lbl_EIWT"
        Me._Label4_8.Name = "_Label4_8"
        Me._Label4_8.Text = "EIWT"
        Me._Label4_8.Location = New System.Drawing.Point(728, 148)
        Me._Label4_8.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_8)
        Me.lbl_EIWT.Location = New System.Drawing.Point(818, 148)
        Me.lbl_EIWT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_EIWT)
        Me.lbl_BOWT.Name = "lbl_BOWT"
        Me._Label4_6.Name = "_Label4_6"
        Me._Label4_6.Text = "BOWT"
        Me._Label4_6.Location = New System.Drawing.Point(8, 176)
        Me._Label4_6.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_6)
        Me.lbl_BOWT.Location = New System.Drawing.Point(98, 176)
        Me.lbl_BOWT.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_BOWT)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button2.Location = New System.Drawing.Point(248, 176)
        Me.Button2.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.Button2)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        Me.Button1.Location = New System.Drawing.Point(358, 176)
        Me.Button1.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.Button1)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Button3"
        Me.Button3.Location = New System.Drawing.Point(468, 176)
        Me.Button3.Size = New System.Drawing.Size(104, 23)
        Me.Controls.Add(Me.Button3)
        Me.Edit_Fan_Weight.Name = "Edit_Fan_Weight"
        Me._Label4_5.Name = "_Label4_5"
        Me._Label4_5.Text = "Fan Weight"
        Me._Label4_5.Location = New System.Drawing.Point(578, 176)
        Me._Label4_5.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_5)
        Me.Edit_Fan_Weight.Location = New System.Drawing.Point(668, 176)
        Me.Edit_Fan_Weight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Edit_Fan_Weight)
        Me.Edit_Drive_Weight.Name = "Edit_Drive_Weight"
        Me._Label4_4.Name = "_Label4_4"
        Me._Label4_4.Text = "Drive Weight"
        Me._Label4_4.Location = New System.Drawing.Point(818, 176)
        Me._Label4_4.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_4)
        Me.Edit_Drive_Weight.Location = New System.Drawing.Point(908, 176)
        Me.Edit_Drive_Weight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.Edit_Drive_Weight)
        Me.lbl_Fan_Weight.Name = "lbl_Fan_Weight"
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.Text = "Fan Weight"
        Me._Label4_3.Location = New System.Drawing.Point(8, 204)
        Me._Label4_3.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_3)
        Me.lbl_Fan_Weight.Location = New System.Drawing.Point(98, 204)
        Me.lbl_Fan_Weight.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.lbl_Fan_Weight)
        Me.tbMotorKg.Name = "tbMotorKg"
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.Text = "tbMotorKg"
        Me._Label4_2.Location = New System.Drawing.Point(248, 204)
        Me._Label4_2.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_2)
        Me.tbMotorKg.Location = New System.Drawing.Point(338, 204)
        Me.tbMotorKg.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.tbMotorKg)
        Me.tbFanKg.Name = "tbFanKg"
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.Text = "tbFanKg"
        Me._Label4_1.Location = New System.Drawing.Point(488, 204)
        Me._Label4_1.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_1)
        Me.tbFanKg.Location = New System.Drawing.Point(578, 204)
        Me.tbFanKg.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.tbFanKg)
        Me.tbMotorKgqty.Name = "tbMotorKgqty"
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.Text = "tbMotorKgqty"
        Me._Label4_0.Location = New System.Drawing.Point(728, 204)
        Me._Label4_0.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label4_0)
        Me.tbMotorKgqty.Location = New System.Drawing.Point(818, 204)
        Me.tbMotorKgqty.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.tbMotorKgqty)
        Me.tbFanKgQty.Name = "tbFanKgQty"
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.Text = "tbFanKgQty"
        Me._Label3_7.Location = New System.Drawing.Point(8, 232)
        Me._Label3_7.Size = New System.Drawing.Size(84, 23)
        Me.Controls.Add(Me._Label3_7)
        Me.tbFanKgQty.Location = New System.Drawing.Point(98, 232)
        Me.tbFanKgQty.Size = New System.Drawing.Size(144, 23)
        Me.Controls.Add(Me.tbFanKgQty)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Name = "frm_MA_방진계산서"
        Me.Text = "MA 방진계산서"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
