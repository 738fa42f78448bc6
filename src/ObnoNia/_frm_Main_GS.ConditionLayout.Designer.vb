Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frm_Main_GS))
        Me.lblExDirect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExDirect.Location = New System.Drawing.Point(278, 29)
        Me.lblExDirect.Name = "lblExDirect"
        Me.lblExDirect.Size = New System.Drawing.Size(105, 21)
        Me.lblExDirect.TabIndex = 67
        Me.lblExDirect.Tag = "CW360"
        Me.lblExDirect.Text = "CW360 - 5"
        Me.lblExDirect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LIMIT_DISPLAY
        '
        Me.LIMIT_DISPLAY.AutoSize = True
        Me.LIMIT_DISPLAY.Enabled = False
        Me.LIMIT_DISPLAY.ForeColor = System.Drawing.Color.Blue
        Me.LIMIT_DISPLAY.Location = New System.Drawing.Point(219, 7)
        Me.LIMIT_DISPLAY.Name = "LIMIT_DISPLAY"
        Me.LIMIT_DISPLAY.Size = New System.Drawing.Size(56, 16)
        Me.LIMIT_DISPLAY.TabIndex = 141
        Me.LIMIT_DISPLAY.Text = "LIMIT"
        Me.ToolTip1.SetToolTip(Me.LIMIT_DISPLAY, "전체커브시 LIMIT POINT 표시")
        Me.LIMIT_DISPLAY.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CB_HIAIR)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.SPL_DIST)
        Me.GroupBox4.Controls.Add(Me.TB_COMPANY)
        Me.GroupBox4.Controls.Add(Me.CB_COMPANY)
        Me.GroupBox4.Controls.Add(Me.CB_DATE)
        Me.GroupBox4.Controls.Add(Me.CB_MARK)
        Me.GroupBox4.Controls.Add(Me.CB유속)
        Me.GroupBox4.Controls.Add(Me.tb공기압력)
        Me.GroupBox4.Controls.Add(Me.tbCapacitymmAq)
        Me.GroupBox4.Controls.Add(Me.tbCapacityCMM)
        Me.GroupBox4.Controls.Add(Me._Label2_1)
        Me.GroupBox4.Controls.Add(Me.lblUnitCMM)
        Me.GroupBox4.Controls.Add(Me.tbCapacityH)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.lblUnit)
        Me.GroupBox4.Controls.Add(Me.tbPressDish)
        Me.GroupBox4.Controls.Add(Me.tbTemp)
        Me.GroupBox4.Controls.Add(Me.cbommAq)
        Me.GroupBox4.Controls.Add(Me.tbCapacityM)
        Me.GroupBox4.Controls.Add(Me._Label2_0)
        Me.GroupBox4.Controls.Add(Me.cboCMH)
        Me.GroupBox4.Controls.Add(Me.tbPressSuct)
        Me.GroupBox4.Controls.Add(Me._Label2_2)
        Me.GroupBox4.Controls.Add(Me._Label2_8)
        Me.GroupBox4.Controls.Add(Me._Label2_3)
        Me.GroupBox4.Controls.Add(Me._Label2_4)
        Me.GroupBox4.Controls.Add(Me.Frame1)
        Me.GroupBox4.Controls.Add(Me.cbVane)
        Me.GroupBox4.Controls.Add(Me.rbLocationIn)
        Me.GroupBox4.Controls.Add(Me.rbLocationOut)
        Me.GroupBox4.Controls.Add(Me.cbUnitPrint)
        Me.GroupBox4.Controls.Add(Me.cboETC_SPEC)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.cbo공기)
        Me.GroupBox4.Controls.Add(Me.cb_NONE_AMCA)
        Me.GroupBox4.Controls.Add(Me.PanelWall_1)
        Me.GroupBox4.Location = New System.Drawing.Point(212, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(308, 279)
        Me.GroupBox4.TabIndex = 41
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "운용조건"
        '
        'CB_HIAIR
        '
        Me.CB_HIAIR.AutoSize = True
        Me.CB_HIAIR.Location = New System.Drawing.Point(199, 256)
        Me.CB_HIAIR.Name = "CB_HIAIR"
        Me.CB_HIAIR.Size = New System.Drawing.Size(96, 16)
        Me.CB_HIAIR.TabIndex = 139
        Me.CB_HIAIR.Text = "하이에어출력"
        Me.ToolTip1.SetToolTip(Me.CB_HIAIR, "체크를하시면 하이에어 방식으로 출력시 소음값을 Intake, Outtake로 출력합니다.")
        Me.CB_HIAIR.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(176, 258)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(16, 12)
        Me.Label38.TabIndex = 138
        Me.Label38.Text = "m"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "소음감쇄거리"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SPL_DIST
        '
        Me.SPL_DIST.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SPL_DIST.BackColor = System.Drawing.SystemColors.Window
        Me.SPL_DIST.Cursor = System.Windows.Forms.Cursors.Default
        Me.SPL_DIST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SPL_DIST.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SPL_DIST.Items.AddRange(New Object() {"1 m", "1.5 m", "2 m", "3 m"})
        Me.SPL_DIST.Location = New System.Drawing.Point(84, 254)
        Me.SPL_DIST.Name = "SPL_DIST"
        Me.SPL_DIST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPL_DIST.Size = New System.Drawing.Size(86, 20)
        Me.SPL_DIST.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.SPL_DIST, "Sound SPL Distance")
        '
        'TB_COMPANY
        '
        Me.TB_COMPANY.Enabled = False
        Me.TB_COMPANY.ForeColor = System.Drawing.Color.Blue
        Me.TB_COMPANY.Location = New System.Drawing.Point(159, 204)
        Me.TB_COMPANY.Name = "TB_COMPANY"
        Me.TB_COMPANY.Size = New System.Drawing.Size(143, 21)
        Me.TB_COMPANY.TabIndex = 135
        Me.TB_COMPANY.Tag = ""
        Me.TB_COMPANY.Text = "타사명을 입력하세요."
        '
        'CB_COMPANY
        '
        Me.CB_COMPANY.AutoSize = True
        Me.CB_COMPANY.ForeColor = System.Drawing.Color.Blue
        Me.CB_COMPANY.Location = New System.Drawing.Point(81, 206)
        Me.CB_COMPANY.Name = "CB_COMPANY"
        Me.CB_COMPANY.Size = New System.Drawing.Size(72, 16)
        Me.CB_COMPANY.TabIndex = 86
        Me.CB_COMPANY.Text = "타사출력"
        Me.ToolTip1.SetToolTip(Me.CB_COMPANY, "체크를하시면 출력시 타사명으로 출력.")
        Me.CB_COMPANY.UseVisualStyleBackColor = True
        '
        'CB_DATE
        '
        Me.CB_DATE.AutoSize = True
        Me.CB_DATE.Location = New System.Drawing.Point(6, 184)
        Me.CB_DATE.Name = "CB_DATE"
        Me.CB_DATE.Size = New System.Drawing.Size(60, 16)
        Me.CB_DATE.TabIndex = 85
        Me.CB_DATE.Text = "등록일"
        Me.ToolTip1.SetToolTip(Me.CB_DATE, "체크를하시면 출력시 등록일를 제거합니다. ")
        Me.CB_DATE.UseVisualStyleBackColor = True
        '
        'CB_MARK
        '
        Me.CB_MARK.AutoSize = True
        Me.CB_MARK.ForeColor = System.Drawing.Color.Blue
        Me.CB_MARK.Location = New System.Drawing.Point(6, 207)
        Me.CB_MARK.Name = "CB_MARK"
        Me.CB_MARK.Size = New System.Drawing.Size(72, 16)
        Me.CB_MARK.TabIndex = 84
        Me.CB_MARK.Text = "출력마크"
        Me.ToolTip1.SetToolTip(Me.CB_MARK, "체크를하시면 출력시 마크를 제거합니다.출력시 ")
        Me.CB_MARK.UseVisualStyleBackColor = True
        '
        'CB유속
        '
        Me.CB유속.AutoSize = True
        Me.CB유속.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB유속.ForeColor = System.Drawing.Color.Red
        Me.CB유속.Location = New System.Drawing.Point(252, 129)
        Me.CB유속.Name = "CB유속"
        Me.CB유속.Size = New System.Drawing.Size(50, 16)
        Me.CB유속.TabIndex = 83
        Me.CB유속.Text = "유속"
        Me.ToolTip1.SetToolTip(Me.CB유속, "체크를 하시면 토출유속제한을 해제합니다.")
        Me.CB유속.UseVisualStyleBackColor = True
        '
        'tb공기압력
        '
        Me.tb공기압력.AcceptsReturn = True
        Me.tb공기압력.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tb공기압력.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb공기압력.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tb공기압력.Location = New System.Drawing.Point(252, 37)
        Me.tb공기압력.MaxLength = 6
        Me.tb공기압력.Name = "tb공기압력"
        Me.tb공기압력.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tb공기압력.Size = New System.Drawing.Size(53, 21)
        Me.tb공기압력.TabIndex = 82
        Me.tb공기압력.Text = "1.2047"
        Me.tb공기압력.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tb공기압력.Visible = False
        '
        'tbCapacitymmAq
        '
        Me.tbCapacitymmAq.AcceptsReturn = True
        Me.tbCapacitymmAq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbCapacitymmAq.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCapacitymmAq.Enabled = False
        Me.tbCapacitymmAq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbCapacitymmAq.Location = New System.Drawing.Point(222, 153)
        Me.tbCapacitymmAq.MaxLength = 6
        Me.tbCapacitymmAq.Name = "tbCapacitymmAq"
        Me.tbCapacitymmAq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbCapacitymmAq.Size = New System.Drawing.Size(83, 21)
        Me.tbCapacitymmAq.TabIndex = 80
        Me.tbCapacitymmAq.Text = "250"
        Me.tbCapacitymmAq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCapacitymmAq.Visible = False
        '
        'tbCapacityCMM
        '
        Me.tbCapacityCMM.AcceptsReturn = True
        Me.tbCapacityCMM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbCapacityCMM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCapacityCMM.Enabled = False
        Me.tbCapacityCMM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbCapacityCMM.Location = New System.Drawing.Point(222, 67)
        Me.tbCapacityCMM.MaxLength = 6
        Me.tbCapacityCMM.Name = "tbCapacityCMM"
        Me.tbCapacityCMM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbCapacityCMM.Size = New System.Drawing.Size(83, 21)
        Me.tbCapacityCMM.TabIndex = 78
        Me.tbCapacityCMM.Text = "250"
        Me.tbCapacityCMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCapacityCMM.Visible = False
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(16, 19)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(83, 17)
        Me._Label2_1.TabIndex = 51
        Me._Label2_1.Text = "설치장소"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitCMM
        '
        Me.lblUnitCMM.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitCMM.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnitCMM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnitCMM.Location = New System.Drawing.Point(167, 71)
        Me.lblUnitCMM.Name = "lblUnitCMM"
        Me.lblUnitCMM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUnitCMM.Size = New System.Drawing.Size(66, 11)
        Me.lblUnitCMM.TabIndex = 75
        Me.lblUnitCMM.Text = "[CMM]"
        '
        'tbCapacityH
        '
        Me.tbCapacityH.AcceptsReturn = True
        Me.tbCapacityH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbCapacityH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCapacityH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbCapacityH.Location = New System.Drawing.Point(103, 37)
        Me.tbCapacityH.MaxLength = 10
        Me.tbCapacityH.Name = "tbCapacityH"
        Me.tbCapacityH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbCapacityH.Size = New System.Drawing.Size(64, 21)
        Me.tbCapacityH.TabIndex = 1
        Me.tbCapacityH.Text = "15000"
        Me.tbCapacityH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbCapacityH, "풍량을 입력하세요.")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(83, 17)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "풍량 (분당)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnit
        '
        Me.lblUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit.Location = New System.Drawing.Point(167, 157)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUnit.Size = New System.Drawing.Size(66, 17)
        Me.lblUnit.TabIndex = 72
        Me.lblUnit.Text = "[㎜Aq]"
        '
        'tbPressDish
        '
        Me.tbPressDish.AcceptsReturn = True
        Me.tbPressDish.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbPressDish.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPressDish.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPressDish.Location = New System.Drawing.Point(103, 125)
        Me.tbPressDish.MaxLength = 5
        Me.tbPressDish.Name = "tbPressDish"
        Me.tbPressDish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPressDish.Size = New System.Drawing.Size(64, 21)
        Me.tbPressDish.TabIndex = 8
        Me.tbPressDish.Text = "80"
        Me.tbPressDish.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbPressDish, "출구정압을 입력하세요.")
        '
        'tbTemp
        '
        Me.tbTemp.AcceptsReturn = True
        Me.tbTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbTemp.Location = New System.Drawing.Point(222, 96)
        Me.tbTemp.MaxLength = 3
        Me.tbTemp.Name = "tbTemp"
        Me.tbTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbTemp.Size = New System.Drawing.Size(32, 21)
        Me.tbTemp.TabIndex = 7
        Me.tbTemp.Text = "20"
        Me.tbTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbommAq
        '
        Me.cbommAq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbommAq.FormattingEnabled = True
        Me.cbommAq.Items.AddRange(New Object() {"㎜Aq", "pa", "Kpa"})
        Me.cbommAq.Location = New System.Drawing.Point(170, 125)
        Me.cbommAq.Name = "cbommAq"
        Me.cbommAq.Size = New System.Drawing.Size(80, 20)
        Me.cbommAq.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cbommAq, "㎜Aq, pa, Kpa")
        '
        'tbCapacityM
        '
        Me.tbCapacityM.AcceptsReturn = True
        Me.tbCapacityM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbCapacityM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCapacityM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbCapacityM.Location = New System.Drawing.Point(103, 67)
        Me.tbCapacityM.MaxLength = 6
        Me.tbCapacityM.Name = "tbCapacityM"
        Me.tbCapacityM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbCapacityM.Size = New System.Drawing.Size(64, 21)
        Me.tbCapacityM.TabIndex = 2
        Me.tbCapacityM.Text = "250"
        Me.tbCapacityM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbCapacityM, "분당풍량을 입력하세요.")
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(16, 156)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(83, 17)
        Me._Label2_0.TabIndex = 68
        Me._Label2_0.Text = "흡입구정압"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCMH
        '
        Me.cboCMH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCMH.FormattingEnabled = True
        Me.cboCMH.Items.AddRange(New Object() {"CMH", "NCMH", "CFH", "L/h"})
        Me.cboCMH.Location = New System.Drawing.Point(170, 37)
        Me.cboCMH.Name = "cboCMH"
        Me.cboCMH.Size = New System.Drawing.Size(80, 20)
        Me.cboCMH.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cboCMH, "CMH, NCMH, CFH, L/h")
        '
        'tbPressSuct
        '
        Me.tbPressSuct.AcceptsReturn = True
        Me.tbPressSuct.BackColor = System.Drawing.SystemColors.Window
        Me.tbPressSuct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPressSuct.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPressSuct.Location = New System.Drawing.Point(103, 154)
        Me.tbPressSuct.MaxLength = 5
        Me.tbPressSuct.Name = "tbPressSuct"
        Me.tbPressSuct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPressSuct.Size = New System.Drawing.Size(64, 21)
        Me.tbPressSuct.TabIndex = 11
        Me.tbPressSuct.Text = "0"
        Me.tbPressSuct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbPressSuct, "흡입구 정압을 입력하세요.")
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(3, 39)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(96, 17)
        Me._Label2_2.TabIndex = 52
        Me._Label2_2.Text = "풍량 (시간당)"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_8
        '
        Me._Label2_8.BackColor = System.Drawing.Color.Transparent
        Me._Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_8.Location = New System.Drawing.Point(254, 99)
        Me._Label2_8.Name = "_Label2_8"
        Me._Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_8.Size = New System.Drawing.Size(35, 17)
        Me._Label2_8.TabIndex = 62
        Me._Label2_8.Text = "[℃]"
        Me._Label2_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.Color.Transparent
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(16, 99)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(83, 17)
        Me._Label2_3.TabIndex = 53
        Me._Label2_3.Text = "취급가스온도"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_4
        '
        Me._Label2_4.BackColor = System.Drawing.Color.Transparent
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_4.Location = New System.Drawing.Point(16, 127)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(83, 17)
        Me._Label2_4.TabIndex = 54
        Me._Label2_4.Text = "출구정압"
        Me._Label2_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.rbTempMax)
        Me.Frame1.Controls.Add(Me.rbTempAt)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(103, 97)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(110, 19)
        Me.Frame1.TabIndex = 3
        '
        'rbTempMax
        '
        Me.rbTempMax.BackColor = System.Drawing.Color.Transparent
        Me.rbTempMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTempMax.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbTempMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTempMax.Location = New System.Drawing.Point(46, 2)
        Me.rbTempMax.Name = "rbTempMax"
        Me.rbTempMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbTempMax.Size = New System.Drawing.Size(55, 16)
        Me.rbTempMax.TabIndex = 6
        Me.rbTempMax.TabStop = True
        Me.rbTempMax.Text = "Max"
        Me.rbTempMax.UseVisualStyleBackColor = False
        '
        'rbTempAt
        '
        Me.rbTempAt.BackColor = System.Drawing.Color.Transparent
        Me.rbTempAt.Checked = True
        Me.rbTempAt.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTempAt.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbTempAt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTempAt.Location = New System.Drawing.Point(12, 2)
        Me.rbTempAt.Name = "rbTempAt"
        Me.rbTempAt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbTempAt.Size = New System.Drawing.Size(38, 16)
        Me.rbTempAt.TabIndex = 5
        Me.rbTempAt.TabStop = True
        Me.rbTempAt.Text = "At"
        Me.rbTempAt.UseVisualStyleBackColor = False
        '
        'cbVane
        '
        Me.cbVane.AutoSize = True
        Me.cbVane.Location = New System.Drawing.Point(72, 184)
        Me.cbVane.Name = "cbVane"
        Me.cbVane.Size = New System.Drawing.Size(101, 16)
        Me.cbVane.TabIndex = 12
        Me.cbVane.Text = "Vane압력보정"
        Me.ToolTip1.SetToolTip(Me.cbVane, "Vane Damper를 설치합니다.")
        Me.cbVane.UseVisualStyleBackColor = True
        '
        'rbLocationIn
        '
        Me.rbLocationIn.AccessibleName = ""
        Me.rbLocationIn.AutoSize = True
        Me.rbLocationIn.BackColor = System.Drawing.Color.Transparent
        Me.rbLocationIn.Checked = True
        Me.rbLocationIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbLocationIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLocationIn.Location = New System.Drawing.Point(106, 19)
        Me.rbLocationIn.Name = "rbLocationIn"
        Me.rbLocationIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbLocationIn.Size = New System.Drawing.Size(47, 16)
        Me.rbLocationIn.TabIndex = 0
        Me.rbLocationIn.TabStop = True
        Me.rbLocationIn.Text = "실내"
        Me.rbLocationIn.UseVisualStyleBackColor = False
        '
        'rbLocationOut
        '
        Me.rbLocationOut.AutoSize = True
        Me.rbLocationOut.BackColor = System.Drawing.Color.Transparent
        Me.rbLocationOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbLocationOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbLocationOut.Location = New System.Drawing.Point(167, 19)
        Me.rbLocationOut.Name = "rbLocationOut"
        Me.rbLocationOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbLocationOut.Size = New System.Drawing.Size(47, 16)
        Me.rbLocationOut.TabIndex = 1
        Me.rbLocationOut.TabStop = True
        Me.rbLocationOut.Text = "실외"
        Me.rbLocationOut.UseVisualStyleBackColor = False
        '
        'cbUnitPrint
        '
        Me.cbUnitPrint.AutoSize = True
        Me.cbUnitPrint.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbUnitPrint.ForeColor = System.Drawing.Color.Red
        Me.cbUnitPrint.Location = New System.Drawing.Point(174, 184)
        Me.cbUnitPrint.Name = "cbUnitPrint"
        Me.cbUnitPrint.Size = New System.Drawing.Size(102, 16)
        Me.cbUnitPrint.TabIndex = 79
        Me.cbUnitPrint.Text = "입력단위출력"
        Me.ToolTip1.SetToolTip(Me.cbUnitPrint, "체크를 하시면 모든 출력 문서가 입력된 단위로 출력됩니다.")
        Me.cbUnitPrint.UseVisualStyleBackColor = True
        '
        'cboETC_SPEC
        '
        Me.cboETC_SPEC.BackColor = System.Drawing.Color.White
        Me.cboETC_SPEC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboETC_SPEC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboETC_SPEC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboETC_SPEC.Items.AddRange(New Object() {"표준사양"})
        Me.cboETC_SPEC.Location = New System.Drawing.Point(5, 229)
        Me.cboETC_SPEC.Name = "cboETC_SPEC"
        Me.cboETC_SPEC.Size = New System.Drawing.Size(297, 20)
        Me.cboETC_SPEC.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.cboETC_SPEC, "비표준 검색할 비표준 자료를 선택하세요.")
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(7, 229)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(263, 17)
        Me.Label36.TabIndex = 76
        Me.Label36.Text = "내부 계산단위는 CMM, mmAq를 사용."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbo공기
        '
        Me.cbo공기.FormattingEnabled = True
        Me.cbo공기.Items.AddRange(New Object() {"Air", "Etc"})
        Me.cbo공기.Location = New System.Drawing.Point(249, 177)
        Me.cbo공기.Name = "cbo공기"
        Me.cbo공기.Size = New System.Drawing.Size(56, 20)
        Me.cbo공기.TabIndex = 81
        Me.cbo공기.Visible = False
        '
        'cb_NONE_AMCA
        '
        Me.cb_NONE_AMCA.AutoSize = True
        Me.cb_NONE_AMCA.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cb_NONE_AMCA.ForeColor = System.Drawing.Color.Red
        Me.cb_NONE_AMCA.Location = New System.Drawing.Point(221, 20)
        Me.cb_NONE_AMCA.Name = "cb_NONE_AMCA"
        Me.cb_NONE_AMCA.Size = New System.Drawing.Size(82, 16)
        Me.cb_NONE_AMCA.TabIndex = 136
        Me.cb_NONE_AMCA.Text = "비 AMCA"
        Me.ToolTip1.SetToolTip(Me.cb_NONE_AMCA, "체크를 하시면 토출유속제한을 해제합니다.")
        Me.cb_NONE_AMCA.UseVisualStyleBackColor = True
        '
        'PanelWall_1
        '
        Me.PanelWall_1.BackColor = System.Drawing.Color.White
        Me.PanelWall_1.Location = New System.Drawing.Point(1, 177)
        Me.PanelWall_1.Name = "PanelWall_1"
        Me.PanelWall_1.Size = New System.Drawing.Size(304, 97)
        Me.PanelWall_1.TabIndex = 140
        '
        'lvModel
        '
        Me.lvModel.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lvModel.BackColor = System.Drawing.Color.LightYellow
        Me.lvModel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvModel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColOK, Me.colModel, Me.colAMKA, Me.colKase, Me.high_mark, Me.colCMM, Me.colPress, Me.colEff, Me.colShaft, Me.ColkW, Me.colRPM, Me.colFlow, Me.colNoise, Me.colAngle})
        Me.lvModel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lvModel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvModel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvModel.ForeColor = System.Drawing.Color.Black
        Me.lvModel.FullRowSelect = True
        Me.lvModel.HideSelection = False
        Me.lvModel.Location = New System.Drawing.Point(0, 0)
        Me.lvModel.Margin = New System.Windows.Forms.Padding(0)
        Me.lvModel.MultiSelect = False
        Me.lvModel.Name = "lvModel"
        Me.lvModel.Size = New System.Drawing.Size(1013, 138)
        Me.lvModel.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.lvModel, "검색된 모델중에 원하시는 모델을 선택하세요.")
        Me.lvModel.UseCompatibleStateImageBehavior = False
        Me.lvModel.View = System.Windows.Forms.View.Details
        '
        'ColOK
        '
        Me.ColOK.Text = "추천"
        Me.ColOK.Width = 40
        '
        'colModel
        '
        Me.colModel.Text = "모델"
        Me.colModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colModel.Width = 44
        '
        'colAMKA
        '
        Me.colAMKA.Text = "암카"
        Me.colAMKA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colAMKA.Width = 45
        '
        'colKase
        '
        Me.colKase.Text = "카세"
        Me.colKase.Width = 43
        '
        'high_mark
        '
        Me.high_mark.Text = "고효율"
        Me.high_mark.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.high_mark.Width = 54
        '
        'colCMM
        '
        Me.colCMM.Text = "풍량(CMM)"
        Me.colCMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colCMM.Width = 82
        '
        'colPress
        '
        Me.colPress.Text = "정압(mmAq)"
        Me.colPress.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colPress.Width = 91
        '
        'colEff
        '
        Me.colEff.Text = "전압효율(%)"
        Me.colEff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colEff.Width = 88
        '
        'colShaft
        '
        Me.colShaft.Text = "축동력(Kw)"
        Me.colShaft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colShaft.Width = 84
        '
        'ColkW
        '
        Me.ColkW.Text = "모터(Kw)"
        Me.ColkW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColkW.Width = 80
        '
        'colRPM
        '
        Me.colRPM.Text = "RPM"
        Me.colRPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colFlow
        '
        Me.colFlow.Text = "유속(m/S)"
        Me.colFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colFlow.Width = 78
        '
        'colNoise
        '
        Me.colNoise.Text = "소음(dB(A))"
        Me.colNoise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colNoise.Width = 113
        '
        'colAngle
        '
        Me.colAngle.Text = "날개각도"
        Me.colAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colAngle.Width = 94
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Data Sheet"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "(주)샘플기공 송풍기 설계프로그램"
        '
        'BT_DISP_INIT
        '
        Me.BT_DISP_INIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_DISP_INIT.Location = New System.Drawing.Point(166, 316)
        Me.BT_DISP_INIT.Name = "BT_DISP_INIT"
        Me.BT_DISP_INIT.Size = New System.Drawing.Size(98, 38)
        Me.BT_DISP_INIT.TabIndex = 145
        Me.BT_DISP_INIT.Tag = ""
        Me.BT_DISP_INIT.Text = "화면초기화"
        Me.ToolTip1.SetToolTip(Me.BT_DISP_INIT, "화면에 입력된 내용을 초기화합니다.")
        Me.BT_DISP_INIT.UseVisualStyleBackColor = True
        '
        'ImageListSeperate
        '
        Me.ImageListSeperate.ImageStream = CType(resources.GetObject("ImageListSeperate.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSeperate.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSeperate.Images.SetKeyName(0, "20.bmp")
        Me.ImageListSeperate.Images.SetKeyName(1, "21.bmp")
        Me.ImageListSeperate.Images.SetKeyName(2, "10.bmp")
        Me.ImageListSeperate.Images.SetKeyName(3, "11.bmp")
        '
        'MESSAGE_Timer
        '
        Me.MESSAGE_Timer.Interval = 5000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbCustomer)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_DISP_INIT)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label45)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbQty_Stanby)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label30)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dateRegist)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TBCustomer_DISP)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbEquipNo)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbPrjName)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbRemark)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbLocal)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbLocation)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbReference)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbChecked)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbFAN_TYPE2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label35)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbQty)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbCharge)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_5)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_8)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbFAN_TYPE3)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label_TOT_QTY)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_10)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_14)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_6)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbEquipName)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbPrepared)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cbFAN_TYPE1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbApproved)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_9)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me._Label1_7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BTN_BATCH_INSERT)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1284, 717)
        Me.SplitContainer2.SplitterDistance = 270
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 143
        '
        'tbCustomer
        '
        Me.tbCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbCustomer.FormattingEnabled = True
        Me.tbCustomer.Location = New System.Drawing.Point(74, 6)
        Me.tbCustomer.Name = "tbCustomer"
        Me.tbCustomer.Size = New System.Drawing.Size(189, 20)
        Me.tbCustomer.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.PanelWall)
        Me.SplitContainer3.Panel1.Controls.Add(Me.HiddenPanel)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Frame_4)
        Me.SplitContainer3.Panel1.Controls.Add(Me._Frame_0)
        Me.SplitContainer3.Panel1.Controls.Add(Me.pnlCommands)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox7)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox5)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox8)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox6)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(1013, 717)
        Me.SplitContainer3.SplitterDistance = 552
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 0
        '
        'HiddenPanel
        '
        Me.HiddenPanel.Controls.Add(Me.AMCA_PictureBox)
        Me.HiddenPanel.Controls.Add(Me.Panel4)
        Me.HiddenPanel.Controls.Add(Me.Label6)
        Me.HiddenPanel.Controls.Add(Me.TB_EDIT_PRJ)
        Me.HiddenPanel.Controls.Add(Me.cbo_Model)
        Me.HiddenPanel.Controls.Add(Me.cbWheelType_Label)
        Me.HiddenPanel.Controls.Add(Me.Panel7)
        Me.HiddenPanel.Controls.Add(Me.BTN_BATCH_PRINT)
        Me.HiddenPanel.Controls.Add(Me.TreeView)
        Me.HiddenPanel.Controls.Add(Me.TREE_RESEARCH)
        Me.HiddenPanel.Location = New System.Drawing.Point(1177, 19)
        Me.HiddenPanel.Name = "HiddenPanel"
        Me.HiddenPanel.Size = New System.Drawing.Size(284, 454)
        Me.HiddenPanel.TabIndex = 141
        Me.HiddenPanel.Visible = False
        '
        'AMCA_PictureBox
        '
        Me.AMCA_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AMCA_PictureBox.Image = CType(resources.GetObject("AMCA_PictureBox.Image"), System.Drawing.Image)
        Me.AMCA_PictureBox.Location = New System.Drawing.Point(8, 319)
        Me.AMCA_PictureBox.Name = "AMCA_PictureBox"
        Me.AMCA_PictureBox.Size = New System.Drawing.Size(280, 200)
        Me.AMCA_PictureBox.TabIndex = 139
        Me.AMCA_PictureBox.TabStop = False
        Me.AMCA_PictureBox.Visible = False
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.lvModel)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer4.Panel2MinSize = 20
        Me.SplitContainer4.Size = New System.Drawing.Size(1013, 164)
        Me.SplitContainer4.SplitterDistance = 138
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 0
        '
        'TimerAutoDWG
        '
        Me.TimerAutoDWG.Interval = 1000
        '
        '프로젝트_메뉴
        '
        Me.프로젝트_메뉴.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.발주처명변경ToolStripMenuItem, Me.현장명변경ToolStripMenuItem, Me.장비명변경ToolStripMenuItem})
        Me.프로젝트_메뉴.Name = "프로젝트_메뉴"
        Me.프로젝트_메뉴.Size = New System.Drawing.Size(147, 70)
        '
        '발주처명변경ToolStripMenuItem
        '
        Me.발주처명변경ToolStripMenuItem.Name = "발주처명변경ToolStripMenuItem"
        Me.발주처명변경ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.발주처명변경ToolStripMenuItem.Text = "발주처명변경"
        '
        '현장명변경ToolStripMenuItem
        '
        Me.현장명변경ToolStripMenuItem.Name = "현장명변경ToolStripMenuItem"
        Me.현장명변경ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.현장명변경ToolStripMenuItem.Text = "현장명변경"
        '
        '장비명변경ToolStripMenuItem
        '
        Me.장비명변경ToolStripMenuItem.Name = "장비명변경ToolStripMenuItem"
        Me.장비명변경ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.장비명변경ToolStripMenuItem.Text = "장비명변경"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.프로젝트관리ToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripMenuItem1.Text = "프로젝트관리"
        Me.ToolStripMenuItem1.ToolTipText = "프로젝트를 관리합니다."
        '
        '프로젝트관리ToolStripMenuItem
        '
        Me.프로젝트관리ToolStripMenuItem.Name = "프로젝트관리ToolStripMenuItem"
        Me.프로젝트관리ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.프로젝트관리ToolStripMenuItem.Text = "프로젝트 검색,열기"
        Me.프로젝트관리ToolStripMenuItem.ToolTipText = "저장된 프로젝트를 검색, 수정, 삭제, 열기가 가능합니다."
        '
        'UtilToolStrip
        '
        Me.UtilToolStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UtilToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.단위환산Tool})
        Me.UtilToolStrip.Name = "UtilToolStrip"
        Me.UtilToolStrip.Size = New System.Drawing.Size(67, 20)
        Me.UtilToolStrip.Text = "유틸리티"
        Me.UtilToolStrip.ToolTipText = "엔지니어링 관련된 유틸리티를 지속적으로 제공할 예정입니다."
        '
        '단위환산Tool
        '
        Me.단위환산Tool.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.단위환산Tool.Name = "단위환산Tool"
        Me.단위환산Tool.Size = New System.Drawing.Size(170, 22)
        Me.단위환산Tool.Text = "단위환산프로그램"
        Me.단위환산Tool.ToolTipText = "단위환산프로그램을 실행합니다."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.자료실다운받기ToolStripMenuItem, Me.표준도면다운받기ToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem10.Text = "자료실"
        Me.ToolStripMenuItem10.Visible = False
        '
        '자료실다운받기ToolStripMenuItem
        '
        Me.자료실다운받기ToolStripMenuItem.Name = "자료실다운받기ToolStripMenuItem"
        Me.자료실다운받기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.자료실다운받기ToolStripMenuItem.Text = "자료실 다운받기"
        '
        '표준도면다운받기ToolStripMenuItem
        '
        Me.표준도면다운받기ToolStripMenuItem.Name = "표준도면다운받기ToolStripMenuItem"
        Me.표준도면다운받기ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.표준도면다운받기ToolStripMenuItem.Text = "표준도면다운받기"
        '
        '프린터설정ToolStripMenuItem
        '
        Me.프린터설정ToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.프린터설정ToolStripMenuItem.Name = "프린터설정ToolStripMenuItem"
        Me.프린터설정ToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.프린터설정ToolStripMenuItem.Text = "프린터설정"
        Me.프린터설정ToolStripMenuItem.ToolTipText = "인쇄할 프린터를 설정합니다."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기초정보ToolStripMenuItem, Me.영업ToolStripMenuItem, Me.ASToolStripMenuItem, Me.연구소ToolStripMenuItem, Me.품관부ToolStripMenuItem, Me.대리점도면관리ToolStripMenuItem, Me.기술부ToolStripMenuItem, Me.구매자재ToolStripMenuItem, Me.생산ToolStripMenuItem, Me.문서관리ToolStripMenuItem, Me.아이디관리ToolStripMenuItem, Me.ToolStripMenuItem1, Me.UtilToolStrip, Me.ToolStripMenuItem10, Me.프린터설정ToolStripMenuItem, Me.도움말ToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStrip재로그인})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1284, 24)
        Me.MenuStrip1.TabIndex = 45
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '기초정보ToolStripMenuItem
        '
        Me.기초정보ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripSeparator7, Me.DB관리ToolStripMenuItem, Me.온라인ToolStripMenuItem, Me.개발자관리ToolStripMenuItem})
        Me.기초정보ToolStripMenuItem.Name = "기초정보ToolStripMenuItem"
        Me.기초정보ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.기초정보ToolStripMenuItem.Tag = "GS"
        Me.기초정보ToolStripMenuItem.Text = "기초정보"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(131, 6)
    End Sub

End Class
End Namespace
