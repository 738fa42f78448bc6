Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frm_Main_GS))
        Me.Label4.Location = New System.Drawing.Point(25, 339)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "중간베어링"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 316)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "부하측베어링"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbModel
        '
        Me.tbModel.Enabled = False
        Me.tbModel.Location = New System.Drawing.Point(95, 15)
        Me.tbModel.Name = "tbModel"
        Me.tbModel.Size = New System.Drawing.Size(102, 21)
        Me.tbModel.TabIndex = 134
        Me.tbModel.Tag = "tbModel"
        '
        'cboBearing3
        '
        Me.cboBearing3.BackColor = System.Drawing.SystemColors.Window
        Me.cboBearing3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBearing3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBearing3.Location = New System.Drawing.Point(95, 335)
        Me.cboBearing3.Name = "cboBearing3"
        Me.cboBearing3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBearing3.Size = New System.Drawing.Size(102, 20)
        Me.cboBearing3.TabIndex = 145
        '
        'cboBearing2
        '
        Me.cboBearing2.BackColor = System.Drawing.SystemColors.Window
        Me.cboBearing2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBearing2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBearing2.Location = New System.Drawing.Point(95, 313)
        Me.cboBearing2.Name = "cboBearing2"
        Me.cboBearing2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBearing2.Size = New System.Drawing.Size(102, 20)
        Me.cboBearing2.TabIndex = 144
        '
        'cboBearing1
        '
        Me.cboBearing1.BackColor = System.Drawing.SystemColors.Window
        Me.cboBearing1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBearing1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBearing1.Location = New System.Drawing.Point(95, 291)
        Me.cboBearing1.Name = "cboBearing1"
        Me.cboBearing1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBearing1.Size = New System.Drawing.Size(102, 20)
        Me.cboBearing1.TabIndex = 143
        '
        'cboBearing4
        '
        Me.cboBearing4.BackColor = System.Drawing.SystemColors.Window
        Me.cboBearing4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBearing4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBearing4.Items.AddRange(New Object() {"Over Hung", "Center Hung"})
        Me.cboBearing4.Location = New System.Drawing.Point(95, 357)
        Me.cboBearing4.Name = "cboBearing4"
        Me.cboBearing4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBearing4.Size = New System.Drawing.Size(102, 20)
        Me.cboBearing4.TabIndex = 146
        Me.cboBearing4.Tag = "cboBearing4"
        '
        'PanelWall
        '
        Me.PanelWall.Controls.Add(Me.GoodsDetailSpec)
        Me.PanelWall.Controls.Add(Me.GoodsDetailTitle)
        Me.PanelWall.Controls.Add(Me.GoodsDetail)
        Me.PanelWall.Location = New System.Drawing.Point(3, 68)
        Me.PanelWall.Name = "PanelWall"
        Me.PanelWall.Size = New System.Drawing.Size(210, 440)
        Me.PanelWall.TabIndex = 168
        '
        'GoodsDetailSpec
        '
        Me.GoodsDetailSpec.Location = New System.Drawing.Point(124, 35)
        Me.GoodsDetailSpec.Name = "GoodsDetailSpec"
        Me.GoodsDetailSpec.Size = New System.Drawing.Size(120, 400)
        Me.GoodsDetailSpec.TabIndex = 2
        Me.GoodsDetailSpec.Text = "상품설계자료"
        '
        'GoodsDetailTitle
        '
        Me.GoodsDetailTitle.Location = New System.Drawing.Point(4, 35)
        Me.GoodsDetailTitle.Name = "GoodsDetailTitle"
        Me.GoodsDetailTitle.Size = New System.Drawing.Size(120, 400)
        Me.GoodsDetailTitle.TabIndex = 1
        Me.GoodsDetailTitle.Text = "상품설계자료"
        Me.GoodsDetailTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GoodsDetail
        '
        Me.GoodsDetail.AutoSize = True
        Me.GoodsDetail.Location = New System.Drawing.Point(74, 10)
        Me.GoodsDetail.Name = "GoodsDetail"
        Me.GoodsDetail.Size = New System.Drawing.Size(77, 12)
        Me.GoodsDetail.TabIndex = 0
        Me.GoodsDetail.Text = "상품설계자료"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cboLubType)
        Me.GroupBox8.Controls.Add(Me._Label4_4)
        Me.GroupBox8.Controls.Add(Me._Label4_8)
        Me.GroupBox8.Controls.Add(Me.cboLubCooling)
        Me.GroupBox8.Location = New System.Drawing.Point(526, 475)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(305, 39)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "휀윤활방식"
        '
        'cboLubType
        '
        Me.cboLubType.BackColor = System.Drawing.SystemColors.Window
        Me.cboLubType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLubType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLubType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLubType.Items.AddRange(New Object() {"Grease", "Oil"})
        Me.cboLubType.Location = New System.Drawing.Point(51, 16)
        Me.cboLubType.Name = "cboLubType"
        Me.cboLubType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLubType.Size = New System.Drawing.Size(77, 20)
        Me.cboLubType.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.cboLubType, "Grease,Oil")
        '
        '_Label4_4
        '
        Me._Label4_4.BackColor = System.Drawing.Color.Transparent
        Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_4.Location = New System.Drawing.Point(7, 18)
        Me._Label4_4.Name = "_Label4_4"
        Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_4.Size = New System.Drawing.Size(43, 16)
        Me._Label4_4.TabIndex = 97
        Me._Label4_4.Text = "Type"
        Me._Label4_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_8
        '
        Me._Label4_8.BackColor = System.Drawing.Color.Transparent
        Me._Label4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_8.Location = New System.Drawing.Point(155, 18)
        Me._Label4_8.Name = "_Label4_8"
        Me._Label4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_8.Size = New System.Drawing.Size(51, 16)
        Me._Label4_8.TabIndex = 96
        Me._Label4_8.Text = "Cooling"
        Me._Label4_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLubCooling
        '
        Me.cboLubCooling.BackColor = System.Drawing.SystemColors.Window
        Me.cboLubCooling.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLubCooling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLubCooling.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLubCooling.Items.AddRange(New Object() {"Air", "Water"})
        Me.cboLubCooling.Location = New System.Drawing.Point(207, 16)
        Me.cboLubCooling.Name = "cboLubCooling"
        Me.cboLubCooling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLubCooling.Size = New System.Drawing.Size(83, 20)
        Me.cboLubCooling.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.cboLubCooling, "Air,Water")
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbo_delta2)
        Me.GroupBox7.Controls.Add(Me.cbo_Delta1)
        Me.GroupBox7.Controls.Add(Me.HIGH_PictureBox)
        Me.GroupBox7.Controls.Add(Me.cbo_Maker)
        Me.GroupBox7.Controls.Add(Me.MARK_PictureBox)
        Me.GroupBox7.Controls.Add(Me.cboPartISO1)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.cboPartISO)
        Me.GroupBox7.Controls.Add(Me._Label5_0)
        Me.GroupBox7.Controls.Add(Me.cboTrans)
        Me.GroupBox7.Controls.Add(Me._Label5_5)
        Me.GroupBox7.Controls.Add(Me._Label5_4)
        Me.GroupBox7.Controls.Add(Me._Label5_3)
        Me.GroupBox7.Controls.Add(Me.tbMatlISO)
        Me.GroupBox7.Controls.Add(Me._Label5_2)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me._Label5_1)
        Me.GroupBox7.Controls.Add(Me.tbMatlExp)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.tbMatlCase)
        Me.GroupBox7.Controls.Add(Me.tbMatlWheel)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.tbMatlShaft)
        Me.GroupBox7.Controls.Add(Me.cboPartCase)
        Me.GroupBox7.Controls.Add(Me.cboPartDI)
        Me.GroupBox7.Controls.Add(Me.tbMatlBoss)
        Me.GroupBox7.Controls.Add(Me.cboPartDO)
        Me.GroupBox7.Controls.Add(Me.tbMatlBRBase)
        Me.GroupBox7.Controls.Add(Me.cboPartCanv)
        Me.GroupBox7.Controls.Add(Me.tbMatlBRHouse)
        Me.GroupBox7.Controls.Add(Me.cboPartExp)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.cboPartSil)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.cboPartFilter)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.cboPartPack)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.MARKTEXT_PictureBox)
        Me.GroupBox7.Location = New System.Drawing.Point(835, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(175, 500)
        Me.GroupBox7.TabIndex = 45
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "상세 부품 및 재질"
        '
        'cbo_delta2
        '
        Me.cbo_delta2.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_delta2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_delta2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_delta2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_delta2.Items.AddRange(New Object() {"선택해 주세요"})
        Me.cbo_delta2.Location = New System.Drawing.Point(7, 444)
        Me.cbo_delta2.Name = "cbo_delta2"
        Me.cbo_delta2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_delta2.Size = New System.Drawing.Size(156, 20)
        Me.cbo_delta2.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.cbo_delta2, "방진 모델")
        '
        'cbo_Delta1
        '
        Me.cbo_Delta1.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Delta1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Delta1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Delta1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Delta1.Items.AddRange(New Object() {"선택해 주세요", "25", "50"})
        Me.cbo_Delta1.Location = New System.Drawing.Point(7, 423)
        Me.cbo_Delta1.Name = "cbo_Delta1"
        Me.cbo_Delta1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Delta1.Size = New System.Drawing.Size(156, 20)
        Me.cbo_Delta1.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.cbo_Delta1, "방진변위량")
        '
        'HIGH_PictureBox
        '
        Me.HIGH_PictureBox.Image = CType(resources.GetObject("HIGH_PictureBox.Image"), System.Drawing.Image)
        Me.HIGH_PictureBox.InitialImage = CType(resources.GetObject("HIGH_PictureBox.InitialImage"), System.Drawing.Image)
        Me.HIGH_PictureBox.Location = New System.Drawing.Point(363, 212)
        Me.HIGH_PictureBox.Name = "HIGH_PictureBox"
        Me.HIGH_PictureBox.Size = New System.Drawing.Size(113, 136)
        Me.HIGH_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HIGH_PictureBox.TabIndex = 138
        Me.HIGH_PictureBox.TabStop = False
        Me.HIGH_PictureBox.Visible = False
        '
        'cbo_Maker
        '
        Me.cbo_Maker.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Maker.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Maker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Maker.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Maker.Items.AddRange(New Object() {"선택해 주세요", "유니슨산업", "유일산업", "한국방진방음", "NSV", "명신산업"})
        Me.cbo_Maker.Location = New System.Drawing.Point(7, 402)
        Me.cbo_Maker.Name = "cbo_Maker"
        Me.cbo_Maker.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Maker.Size = New System.Drawing.Size(156, 20)
        Me.cbo_Maker.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.cbo_Maker, "방진업체를 선정합니다.")
        '
        'MARK_PictureBox
        '
        Me.MARK_PictureBox.Image = My.Resources.Resources.GS
        Me.MARK_PictureBox.InitialImage = My.Resources.Resources.GS
        Me.MARK_PictureBox.Location = New System.Drawing.Point(388, 212)
        Me.MARK_PictureBox.Name = "MARK_PictureBox"
        Me.MARK_PictureBox.Size = New System.Drawing.Size(119, 118)
        Me.MARK_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MARK_PictureBox.TabIndex = 136
        Me.MARK_PictureBox.TabStop = False
        Me.MARK_PictureBox.Visible = False
        '
        'cboPartISO1
        '
        Me.cboPartISO1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartISO1.FormattingEnabled = True
        Me.cboPartISO1.Items.AddRange(New Object() {"None", "Rubber", "Spring", "Hanger"})
        Me.cboPartISO1.Location = New System.Drawing.Point(7, 381)
        Me.cboPartISO1.Name = "cboPartISO1"
        Me.cboPartISO1.Size = New System.Drawing.Size(156, 20)
        Me.cboPartISO1.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.cboPartISO1, "None,Rubber,Spring,Hanger")
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(5, 470)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(79, 16)
        Me.Label33.TabIndex = 93
        Me.Label33.Text = "동력전달방식"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPartISO
        '
        Me.cboPartISO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartISO.FormattingEnabled = True
        Me.cboPartISO.Items.AddRange(New Object() {"Sole", "Common"})
        Me.cboPartISO.Location = New System.Drawing.Point(85, 357)
        Me.cboPartISO.Name = "cboPartISO"
        Me.cboPartISO.Size = New System.Drawing.Size(78, 20)
        Me.cboPartISO.TabIndex = 116
        Me.ToolTip1.SetToolTip(Me.cboPartISO, "Sole,Common")
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.Color.Transparent
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(2, 359)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(80, 16)
        Me._Label5_0.TabIndex = 58
        Me._Label5_0.Text = "Isolator"
        Me._Label5_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboTrans
        '
        Me.cboTrans.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrans.FormattingEnabled = True
        Me.cboTrans.Items.AddRange(New Object() {"V-BELT", "모터직결", "커플링직결"})
        Me.cboTrans.Location = New System.Drawing.Point(85, 468)
        Me.cboTrans.Name = "cboTrans"
        Me.cboTrans.Size = New System.Drawing.Size(78, 20)
        Me.cboTrans.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.cboTrans, "V-Belt, 모터직결, 커플링직결")
        '
        '_Label5_5
        '
        Me._Label5_5.BackColor = System.Drawing.Color.Transparent
        Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_5.Location = New System.Drawing.Point(3, 100)
        Me._Label5_5.Name = "_Label5_5"
        Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_5.Size = New System.Drawing.Size(80, 16)
        Me._Label5_5.TabIndex = 53
        Me._Label5_5.Text = "Silencer"
        Me._Label5_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_4
        '
        Me._Label5_4.BackColor = System.Drawing.Color.Transparent
        Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_4.Location = New System.Drawing.Point(3, 79)
        Me._Label5_4.Name = "_Label5_4"
        Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_4.Size = New System.Drawing.Size(80, 16)
        Me._Label5_4.TabIndex = 54
        Me._Label5_4.Text = "Joint Position"
        Me._Label5_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_3
        '
        Me._Label5_3.BackColor = System.Drawing.Color.Transparent
        Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_3.Location = New System.Drawing.Point(3, 58)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_3.Size = New System.Drawing.Size(80, 16)
        Me._Label5_3.TabIndex = 55
        Me._Label5_3.Text = "Joint"
        Me._Label5_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMatlISO
        '
        Me.tbMatlISO.AcceptsReturn = True
        Me.tbMatlISO.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlISO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlISO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlISO.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlISO.Location = New System.Drawing.Point(86, 333)
        Me.tbMatlISO.MaxLength = 20
        Me.tbMatlISO.Multiline = True
        Me.tbMatlISO.Name = "tbMatlISO"
        Me.tbMatlISO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlISO.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlISO.TabIndex = 133
        Me.tbMatlISO.Text = "None"
        '
        '_Label5_2
        '
        Me._Label5_2.BackColor = System.Drawing.Color.Transparent
        Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_2.Location = New System.Drawing.Point(3, 37)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_2.Size = New System.Drawing.Size(80, 16)
        Me._Label5_2.TabIndex = 56
        Me._Label5_2.Text = "Damper(Out)"
        Me._Label5_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(-2, 335)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(87, 16)
        Me.Label24.TabIndex = 92
        Me.Label24.Text = "Isolator Base"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.Color.Transparent
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(3, 16)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(80, 16)
        Me._Label5_1.TabIndex = 57
        Me._Label5_1.Text = "Damper(In)"
        Me._Label5_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMatlExp
        '
        Me.tbMatlExp.AcceptsReturn = True
        Me.tbMatlExp.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlExp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlExp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlExp.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlExp.Location = New System.Drawing.Point(86, 312)
        Me.tbMatlExp.MaxLength = 20
        Me.tbMatlExp.Multiline = True
        Me.tbMatlExp.Name = "tbMatlExp"
        Me.tbMatlExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlExp.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlExp.TabIndex = 132
        Me.tbMatlExp.Text = "None"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(3, 121)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "Filter"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(-2, 314)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(87, 16)
        Me.Label23.TabIndex = 90
        Me.Label23.Text = "Flexible Joint"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(3, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(80, 16)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Packing"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMatlCase
        '
        Me.tbMatlCase.AcceptsReturn = True
        Me.tbMatlCase.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlCase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlCase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlCase.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlCase.Location = New System.Drawing.Point(86, 186)
        Me.tbMatlCase.MaxLength = 20
        Me.tbMatlCase.Multiline = True
        Me.tbMatlCase.Name = "tbMatlCase"
        Me.tbMatlCase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlCase.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlCase.TabIndex = 126
        Me.tbMatlCase.Text = "SS400"
        '
        'tbMatlWheel
        '
        Me.tbMatlWheel.AcceptsReturn = True
        Me.tbMatlWheel.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlWheel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlWheel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlWheel.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlWheel.Location = New System.Drawing.Point(86, 207)
        Me.tbMatlWheel.MaxLength = 20
        Me.tbMatlWheel.Multiline = True
        Me.tbMatlWheel.Name = "tbMatlWheel"
        Me.tbMatlWheel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlWheel.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlWheel.TabIndex = 127
        Me.tbMatlWheel.Text = "SS400"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(10, 163)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(73, 16)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "Casing Split"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMatlShaft
        '
        Me.tbMatlShaft.AcceptsReturn = True
        Me.tbMatlShaft.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlShaft.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlShaft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlShaft.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlShaft.Location = New System.Drawing.Point(86, 249)
        Me.tbMatlShaft.MaxLength = 20
        Me.tbMatlShaft.Multiline = True
        Me.tbMatlShaft.Name = "tbMatlShaft"
        Me.tbMatlShaft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlShaft.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlShaft.TabIndex = 129
        Me.tbMatlShaft.Text = "SM45C"
        '
        'cboPartCase
        '
        Me.cboPartCase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartCase.FormattingEnabled = True
        Me.cboPartCase.Items.AddRange(New Object() {"None", "Hor.", "Ver."})
        Me.cboPartCase.Location = New System.Drawing.Point(86, 161)
        Me.cboPartCase.Name = "cboPartCase"
        Me.cboPartCase.Size = New System.Drawing.Size(78, 20)
        Me.cboPartCase.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.cboPartCase, "None,Horizontal,Vertical")
        '
        'cboPartDI
        '
        Me.cboPartDI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartDI.FormattingEnabled = True
        Me.cboPartDI.Items.AddRange(New Object() {"None", "Louver", "Butterfly", "Vane", "Check Damper"})
        Me.cboPartDI.Location = New System.Drawing.Point(86, 14)
        Me.cboPartDI.Name = "cboPartDI"
        Me.cboPartDI.Size = New System.Drawing.Size(78, 20)
        Me.cboPartDI.TabIndex = 118
        Me.ToolTip1.SetToolTip(Me.cboPartDI, "None,Louver,Butterfly,Vane, Check Damper")
        '
        'tbMatlBoss
        '
        Me.tbMatlBoss.AcceptsReturn = True
        Me.tbMatlBoss.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlBoss.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlBoss.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlBoss.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlBoss.Location = New System.Drawing.Point(86, 228)
        Me.tbMatlBoss.MaxLength = 20
        Me.tbMatlBoss.Multiline = True
        Me.tbMatlBoss.Name = "tbMatlBoss"
        Me.tbMatlBoss.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlBoss.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlBoss.TabIndex = 128
        Me.tbMatlBoss.Text = "GC200"
        '
        'cboPartDO
        '
        Me.cboPartDO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartDO.FormattingEnabled = True
        Me.cboPartDO.Items.AddRange(New Object() {"None", "Louver", "Butterfly", "Check Damper"})
        Me.cboPartDO.Location = New System.Drawing.Point(86, 35)
        Me.cboPartDO.Name = "cboPartDO"
        Me.cboPartDO.Size = New System.Drawing.Size(78, 20)
        Me.cboPartDO.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.cboPartDO, "None,Louver,Butterfly,Check Damper")
        '
        'tbMatlBRBase
        '
        Me.tbMatlBRBase.AcceptsReturn = True
        Me.tbMatlBRBase.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlBRBase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlBRBase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlBRBase.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlBRBase.Location = New System.Drawing.Point(86, 270)
        Me.tbMatlBRBase.MaxLength = 20
        Me.tbMatlBRBase.Multiline = True
        Me.tbMatlBRBase.Name = "tbMatlBRBase"
        Me.tbMatlBRBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlBRBase.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlBRBase.TabIndex = 130
        Me.tbMatlBRBase.Text = "SS400"
        '
        'cboPartCanv
        '
        Me.cboPartCanv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartCanv.FormattingEnabled = True
        Me.cboPartCanv.Items.AddRange(New Object() {"None", "Canvas", "Expansion Joint", "Rubber Joint", "Flexible Joint"})
        Me.cboPartCanv.Location = New System.Drawing.Point(86, 56)
        Me.cboPartCanv.Name = "cboPartCanv"
        Me.cboPartCanv.Size = New System.Drawing.Size(78, 20)
        Me.cboPartCanv.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.cboPartCanv, "None, Canvas, Expansion Joint, Rubber Joint, Flexible Joint")
        '
        'tbMatlBRHouse
        '
        Me.tbMatlBRHouse.AcceptsReturn = True
        Me.tbMatlBRHouse.BackColor = System.Drawing.SystemColors.Window
        Me.tbMatlBRHouse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMatlBRHouse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMatlBRHouse.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.tbMatlBRHouse.Location = New System.Drawing.Point(86, 291)
        Me.tbMatlBRHouse.MaxLength = 20
        Me.tbMatlBRHouse.Multiline = True
        Me.tbMatlBRHouse.Name = "tbMatlBRHouse"
        Me.tbMatlBRHouse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMatlBRHouse.Size = New System.Drawing.Size(78, 20)
        Me.tbMatlBRHouse.TabIndex = 131
        Me.tbMatlBRHouse.Text = "GC200"
        '
        'cboPartExp
        '
        Me.cboPartExp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartExp.FormattingEnabled = True
        Me.cboPartExp.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.cboPartExp.Location = New System.Drawing.Point(86, 77)
        Me.cboPartExp.Name = "cboPartExp"
        Me.cboPartExp.Size = New System.Drawing.Size(78, 20)
        Me.cboPartExp.TabIndex = 121
        Me.ToolTip1.SetToolTip(Me.cboPartExp, "None,Inlet,Outlet,In-Outlet")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(35, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(50, 16)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "Casing"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPartSil
        '
        Me.cboPartSil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartSil.FormattingEnabled = True
        Me.cboPartSil.Items.AddRange(New Object() {"None", "Inlet", "Outlet", "In-Outlet"})
        Me.cboPartSil.Location = New System.Drawing.Point(86, 98)
        Me.cboPartSil.Name = "cboPartSil"
        Me.cboPartSil.Size = New System.Drawing.Size(78, 20)
        Me.cboPartSil.TabIndex = 122
        Me.ToolTip1.SetToolTip(Me.cboPartSil, "None,Inlet,Outlet,In-Outlet")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(35, 209)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(50, 16)
        Me.Label15.TabIndex = 87
        Me.Label15.Text = "Wheel"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPartFilter
        '
        Me.cboPartFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartFilter.FormattingEnabled = True
        Me.cboPartFilter.Items.AddRange(New Object() {"None", "Inlet"})
        Me.cboPartFilter.Location = New System.Drawing.Point(86, 119)
        Me.cboPartFilter.Name = "cboPartFilter"
        Me.cboPartFilter.Size = New System.Drawing.Size(78, 20)
        Me.cboPartFilter.TabIndex = 123
        Me.ToolTip1.SetToolTip(Me.cboPartFilter, "None,Inlet")
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(35, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(50, 16)
        Me.Label16.TabIndex = 86
        Me.Label16.Text = "Boss"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPartPack
        '
        Me.cboPartPack.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPartPack.FormattingEnabled = True
        Me.cboPartPack.Items.AddRange(New Object() {"None", "Gland", "Labyrinth", "Mechanical seal"})
        Me.cboPartPack.Location = New System.Drawing.Point(86, 140)
        Me.cboPartPack.Name = "cboPartPack"
        Me.cboPartPack.Size = New System.Drawing.Size(78, 20)
        Me.cboPartPack.TabIndex = 124
        Me.ToolTip1.SetToolTip(Me.cboPartPack, "None, Gland, Labyrinth, Mechanical seal")
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(37, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 85
        Me.Label17.Text = "Shaft"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(12, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(73, 16)
        Me.Label21.TabIndex = 84
        Me.Label21.Text = "B/R Base"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(-2, 293)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 83
        Me.Label22.Text = "B/R Housing"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MARKTEXT_PictureBox
        '
        Me.MARKTEXT_PictureBox.Image = My.Resources.Resources.RALSAREN_OUT
        Me.MARKTEXT_PictureBox.InitialImage = My.Resources.Resources.RALSAREN_OUT
        Me.MARKTEXT_PictureBox.Location = New System.Drawing.Point(318, 207)
        Me.MARKTEXT_PictureBox.Name = "MARKTEXT_PictureBox"
        Me.MARKTEXT_PictureBox.Size = New System.Drawing.Size(1391, 1390)
        Me.MARKTEXT_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MARKTEXT_PictureBox.TabIndex = 137
        Me.MARKTEXT_PictureBox.TabStop = False
        Me.MARKTEXT_PictureBox.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.cboMotorkw)
        Me.GroupBox6.Controls.Add(Me.CB_LOCATION)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.MotorDirectMessage)
        Me.GroupBox6.Controls.Add(Me.CB_Cycle)
        Me.GroupBox6.Controls.Add(Me.TextBox1)
        Me.GroupBox6.Controls.Add(Me.tbDirect)
        Me.GroupBox6.Controls.Add(Me.tbMotorV2)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.cboMotorProd)
        Me.GroupBox6.Controls.Add(Me.tbMotorV)
        Me.GroupBox6.Controls.Add(Me.cboMotorType3)
        Me.GroupBox6.Controls.Add(Me.모터라벨)
        Me.GroupBox6.Controls.Add(Me.cboMotorE)
        Me.GroupBox6.Controls.Add(Me._Label2_5)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.cboMotorTemp)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.cboMotorIns)
        Me.GroupBox6.Controls.Add(Me.cboMotorType1)
        Me.GroupBox6.Controls.Add(Me.cboMotorP)
        Me.GroupBox6.Controls.Add(Me.cboMotorType2)
        Me.GroupBox6.Controls.Add(Me._Label1_2)
        Me.GroupBox6.Controls.Add(Me.cboMotorPhase)
        Me.GroupBox6.Controls.Add(Me.cboMotorCycle)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.VOLT고정)
        Me.GroupBox6.Location = New System.Drawing.Point(526, 240)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(305, 230)
        Me.GroupBox6.TabIndex = 43
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "모터사양"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(144, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(21, 12)
        Me.Label46.TabIndex = 139
        Me.Label46.Text = "kW"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboMotorkw
        '
        Me.cboMotorkw.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorkw.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorkw.DisplayMember = "kW"
        Me.cboMotorkw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorkw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorkw.Location = New System.Drawing.Point(83, 14)
        Me.cboMotorkw.Name = "cboMotorkw"
        Me.cboMotorkw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorkw.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorkw.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.cboMotorkw, "HP")
        '
        'CB_LOCATION
        '
        Me.CB_LOCATION.BackColor = System.Drawing.SystemColors.Window
        Me.CB_LOCATION.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_LOCATION.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_LOCATION.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CB_LOCATION.Items.AddRange(New Object() {"OUTDOOR", "INDOOR"})
        Me.CB_LOCATION.Location = New System.Drawing.Point(83, 183)
        Me.CB_LOCATION.Name = "CB_LOCATION"
        Me.CB_LOCATION.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_LOCATION.Size = New System.Drawing.Size(83, 20)
        Me.CB_LOCATION.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.CB_LOCATION, "OUTDOOR, INDOOR")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(5, 186)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(77, 12)
        Me.Label43.TabIndex = 137
        Me.Label43.Text = "모터설치위치"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MotorDirectMessage
        '
        Me.MotorDirectMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MotorDirectMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotorDirectMessage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MotorDirectMessage.ForeColor = System.Drawing.Color.Red
        Me.MotorDirectMessage.Location = New System.Drawing.Point(4, 63)
        Me.MotorDirectMessage.Name = "MotorDirectMessage"
        Me.MotorDirectMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorDirectMessage.Size = New System.Drawing.Size(154, 22)
        Me.MotorDirectMessage.TabIndex = 94
        Me.MotorDirectMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CB_Cycle
        '
        Me.CB_Cycle.BackColor = System.Drawing.SystemColors.Window
        Me.CB_Cycle.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_Cycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Cycle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CB_Cycle.Items.AddRange(New Object() {"Cycle고정", "극수고정", "Cycle,극수고정"})
        Me.CB_Cycle.Location = New System.Drawing.Point(7, 64)
        Me.CB_Cycle.Name = "CB_Cycle"
        Me.CB_Cycle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Cycle.Size = New System.Drawing.Size(135, 20)
        Me.CB_Cycle.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.CB_Cycle, "TEFC, ODP")
        Me.CB_Cycle.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(17, 59)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(27, 21)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Visible = False
        '
        'tbDirect
        '
        Me.tbDirect.BackColor = System.Drawing.SystemColors.Window
        Me.tbDirect.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbDirect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbDirect.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbDirect.Items.AddRange(New Object() {"Direct On Line", "Y-△", "INVERTER", "VVVF"})
        Me.tbDirect.Location = New System.Drawing.Point(210, 160)
        Me.tbDirect.Name = "tbDirect"
        Me.tbDirect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbDirect.Size = New System.Drawing.Size(83, 20)
        Me.tbDirect.TabIndex = 132
        Me.ToolTip1.SetToolTip(Me.tbDirect, "Direct On Line, Y-△, INVERTER, VVVF")
        '
        'tbMotorV2
        '
        Me.tbMotorV2.AcceptsReturn = True
        Me.tbMotorV2.BackColor = System.Drawing.SystemColors.Window
        Me.tbMotorV2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMotorV2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMotorV2.Location = New System.Drawing.Point(261, 110)
        Me.tbMotorV2.MaxLength = 0
        Me.tbMotorV2.Name = "tbMotorV2"
        Me.tbMotorV2.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
End Namespace
