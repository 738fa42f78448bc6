Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frm_Main_GS))
        Me.tbMotorV2.Size = New System.Drawing.Size(30, 21)
        Me.tbMotorV2.TabIndex = 109
        Me.tbMotorV2.Text = "109"
        Me.tbMotorV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbMotorV2, "2차 전압을 입력하세요.")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(164, 115)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(46, 16)
        Me.Label18.TabIndex = 129
        Me.Label18.Text = "Volt"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(5, 112)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(75, 16)
        Me.Label37.TabIndex = 126
        Me.Label37.Tag = ""
        Me.Label37.Text = "Phase"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboMotorProd.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorProd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorProd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorProd.Items.AddRange(New Object() {"HYOSUNG", "HYUNDAI", "HIGEN", "정우전기", "삼화엠테크", "SIEMENS"})
        Me.cboMotorProd.Location = New System.Drawing.Point(83, 206)
        Me.cboMotorProd.Name = "cboMotorProd"
        Me.cboMotorProd.Size = New System.Drawing.Size(210, 20)
        Me.cboMotorProd.TabIndex = 113
        Me.cboMotorProd.Text = "HYUNDAI"
        Me.ToolTip1.SetToolTip(Me.cboMotorProd, "HYOSUNG, HYUNDAI, HIGEN, 정우전기, 삼화엠테크, SIEMENS")
        Me.tbMotorV.AcceptsReturn = True
        Me.tbMotorV.BackColor = System.Drawing.SystemColors.Window
        Me.tbMotorV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbMotorV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbMotorV.Location = New System.Drawing.Point(210, 110)
        Me.tbMotorV.MaxLength = 0
        Me.tbMotorV.Name = "tbMotorV"
        Me.tbMotorV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbMotorV.Size = New System.Drawing.Size(30, 21)
        Me.tbMotorV.TabIndex = 108
        Me.tbMotorV.Text = "108"
        Me.tbMotorV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbMotorV, "전압을 입력하세요.")
        Me.cboMotorType3.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorType3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorType3.Items.AddRange(New Object() {"Normal", "Ex e Ⅱ T3", "Ex d ⅡB T4", "Ex e ⅡC T4", "Ex e ⅡC T1", "Ex d IIC T4"})
        Me.cboMotorType3.Location = New System.Drawing.Point(210, 62)
        Me.cboMotorType3.Name = "cboMotorType3"
        Me.cboMotorType3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorType3.Size = New System.Drawing.Size(81, 20)
        Me.cboMotorType3.TabIndex = 105
        Me.cboMotorType3.Text = "None"
        Me.ToolTip1.SetToolTip(Me.cboMotorType3, "Normal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ex e Ⅱ T3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ex d ⅡB T4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & _
                "x e ⅡC T4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ex e ⅡC T1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ex d IIC T4")
        Me.모터라벨.AutoSize = True
        Me.모터라벨.BackColor = System.Drawing.Color.Transparent
        Me.모터라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.모터라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.모터라벨.Location = New System.Drawing.Point(6, 18)
        Me.모터라벨.Name = "모터라벨"
        Me.모터라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.모터라벨.Size = New System.Drawing.Size(70, 12)
        Me.모터라벨.TabIndex = 117
        Me.모터라벨.Text = "Rate Power"
        Me.모터라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboMotorE.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorE.Items.AddRange(New Object() {"Normal", "Premium", "Lowest efficiency", "High"})
        Me.cboMotorE.Location = New System.Drawing.Point(183, 135)
        Me.cboMotorE.Name = "cboMotorE"
        Me.cboMotorE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorE.Size = New System.Drawing.Size(110, 20)
        Me.cboMotorE.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.cboMotorE, "Normal, Premium, Lowest efficiency, High")
        Me._Label2_5.BackColor = System.Drawing.Color.Transparent
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5.Location = New System.Drawing.Point(15, 136)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(65, 16)
        Me._Label2_5.TabIndex = 108
        Me._Label2_5.Text = "Insulation"
        Me._Label2_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(141, 139)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(38, 16)
        Me.Label29.TabIndex = 125
        Me.Label29.Text = "효율"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(11, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(69, 16)
        Me.Label13.TabIndex = 109
        Me.Label13.Text = "제조업체"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboMotorTemp.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorTemp.Items.AddRange(New Object() {"B", "F"})
        Me.cboMotorTemp.Location = New System.Drawing.Point(83, 160)
        Me.cboMotorTemp.Name = "cboMotorTemp"
        Me.cboMotorTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorTemp.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorTemp.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.cboMotorTemp, "B,F")
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(42, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(34, 12)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "Type"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(4, 162)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(76, 16)
        Me.Label28.TabIndex = 123
        Me.Label28.Text = "Temp. Rise"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(75, 16)
        Me.Label9.TabIndex = 113
        Me.Label9.Tag = ""
        Me.Label9.Text = "Cycle(Hz)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboMotorIns.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorIns.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorIns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorIns.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorIns.Items.AddRange(New Object() {"B", "E", "F", "H"})
        Me.cboMotorIns.Location = New System.Drawing.Point(83, 134)
        Me.cboMotorIns.Name = "cboMotorIns"
        Me.cboMotorIns.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorIns.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorIns.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.cboMotorIns, "B, E, F, H")
        Me.cboMotorType1.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorType1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorType1.Items.AddRange(New Object() {"TEFC", "ODP", "TEAO"})
        Me.cboMotorType1.Location = New System.Drawing.Point(83, 36)
        Me.cboMotorType1.Name = "cboMotorType1"
        Me.cboMotorType1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorType1.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorType1.TabIndex = 103
        Me.ToolTip1.SetToolTip(Me.cboMotorType1, "TEFC, ODP, TEAO")
        Me.cboMotorP.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorP.Items.AddRange(New Object() {"2", "4", "6", "8"})
        Me.cboMotorP.Location = New System.Drawing.Point(210, 13)
        Me.cboMotorP.Name = "cboMotorP"
        Me.cboMotorP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorP.Size = New System.Drawing.Size(81, 20)
        Me.cboMotorP.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.cboMotorP, "2, 4, 6, 8")
        Me.cboMotorType2.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorType2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorType2.Items.AddRange(New Object() {"IP44", "IP54", "IP55", "IP56", "IP56W", "IP67"})
        Me.cboMotorType2.Location = New System.Drawing.Point(210, 36)
        Me.cboMotorType2.Name = "cboMotorType2"
        Me.cboMotorType2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorType2.Size = New System.Drawing.Size(81, 20)
        Me.cboMotorType2.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.cboMotorType2, "IP44, IP54, IP55, IP56, IP56W, IP67")
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(181, 18)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(29, 12)
        Me._Label1_2.TabIndex = 118
        Me._Label1_2.Text = "극수"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cboMotorPhase.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorPhase.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorPhase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorPhase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorPhase.Items.AddRange(New Object() {"1", "3"})
        Me.cboMotorPhase.Location = New System.Drawing.Point(83, 112)
        Me.cboMotorPhase.Name = "cboMotorPhase"
        Me.cboMotorPhase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMotorPhase.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorPhase.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.cboMotorPhase, "1, 3Φ")
        Me.cboMotorCycle.BackColor = System.Drawing.SystemColors.Window
        Me.cboMotorCycle.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMotorCycle.DisplayMember = "HZ(50,60)"
        Me.cboMotorCycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotorCycle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMotorCycle.Items.AddRange(New Object() {"50", "60"})
        Me.cboMotorCycle.Location = New System.Drawing.Point(83, 89)
        Me.cboMotorCycle.Name = "cboMotorCycle"
        Me.cboMotorCycle.Size = New System.Drawing.Size(59, 20)
        Me.cboMotorCycle.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.cboMotorCycle, "50, 60 Hz")
        Me.cboMotorCycle.ValueMember = "HZ(50,60)"
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(154, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(56, 16)
        Me.Label41.TabIndex = 128
        Me.Label41.Text = "방폭등급"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(157, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 127
        Me.Label40.Text = "보호방식"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(248, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(10, 16)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "/"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(156, 162)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(55, 16)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "기동방식"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VOLT고정.AutoSize = True
        Me.VOLT고정.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.VOLT고정.ForeColor = System.Drawing.Color.Blue
        Me.VOLT고정.Location = New System.Drawing.Point(210, 88)
        Me.VOLT고정.Name = "VOLT고정"
        Me.VOLT고정.Size = New System.Drawing.Size(75, 16)
        Me.VOLT고정.TabIndex = 134
        Me.VOLT고정.Text = "Volt고정"
        Me.ToolTip1.SetToolTip(Me.VOLT고정, "Volt고정을 체크하시면 Volt는 입력값에 의해서 고정됩니다.")
        Me.VOLT고정.UseVisualStyleBackColor = True
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.SplitContainer5)
        Me.GroupBox5.Controls.Add(Me.Panel10)
        Me.GroupBox5.Location = New System.Drawing.Point(212, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(619, 233)
        Me.GroupBox5.TabIndex = 42
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "송풍기형식"
        Me.SplitContainer5.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 17)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Fan_Image)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(613, 159)
        Me.SplitContainer5.SplitterDistance = 164
        Me.SplitContainer5.SplitterWidth = 1
        Me.SplitContainer5.TabIndex = 85
        Me.Fan_Image.BackColor = System.Drawing.Color.White
        Me.Fan_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Fan_Image.FlatAppearance.BorderSize = 0
        Me.Fan_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Fan_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fan_Image.ImageIndex = 0
        Me.Fan_Image.ImageList = Me.ImageRealFan
        Me.Fan_Image.Location = New System.Drawing.Point(0, 0)
        Me.Fan_Image.Margin = New System.Windows.Forms.Padding(0)
        Me.Fan_Image.Name = "Fan_Image"
        Me.Fan_Image.Size = New System.Drawing.Size(164, 159)
        Me.Fan_Image.TabIndex = 137
        Me.Fan_Image.UseVisualStyleBackColor = False
        Me.ImageRealFan.ImageStream = CType(resources.GetObject("ImageRealFan.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageRealFan.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageRealFan.Images.SetKeyName(0, "_루프.jpg")
        Me.ImageRealFan.Images.SetKeyName(1, "_믹스드.jpg")
        Me.ImageRealFan.Images.SetKeyName(2, "_인라인.jpg")
        Me.ImageRealFan.Images.SetKeyName(3, "_터보.jpg")
        Me.ImageRealFan.Images.SetKeyName(4, "_터보BLOWER_A.jpg")
        Me.ImageRealFan.Images.SetKeyName(5, "_터보B형.jpg")
        Me.ImageRealFan.Images.SetKeyName(6, "_터보C.jpg")
        Me.ImageRealFan.Images.SetKeyName(7, "_플레늄벨트.jpg")
        Me.ImageRealFan.Images.SetKeyName(8, "_플레늄직결.jpg")
        Me.ImageRealFan.Images.SetKeyName(9, "_AIR_FOIL_양흡입.JPG")
        Me.ImageRealFan.Images.SetKeyName(10, "_AIR_FOIL_편흡입.JPG")
        Me.ImageRealFan.Images.SetKeyName(11, "_AXIAL.JPG")
        Me.ImageRealFan.Images.SetKeyName(12, "_HANGER.JPG")
        Me.ImageRealFan.Images.SetKeyName(13, "_JET_유인FAN.JPG")
        Me.ImageRealFan.Images.SetKeyName(14, "_Long_경진.JPG")
        Me.ImageRealFan.Images.SetKeyName(15, "_Long_세원.JPG")
        Me.ImageRealFan.Images.SetKeyName(16, "_SIROCCO_양흡입.JPG")
        Me.ImageRealFan.Images.SetKeyName(17, "_SIROCCO_편흡입.JPG")
        Me.ImageRealFan.Images.SetKeyName(18, "_Wall_경진.JPG")
        Me.ImageRealFan.Images.SetKeyName(19, "_Wall_동건.JPG")
        Me.ImageRealFan.Images.SetKeyName(20, "_Wall_한일.JPG")
        Me.ImageRealFan.Images.SetKeyName(21, "_Wall_해성.JPG")
        Me.ImageRealFan.Images.SetKeyName(22, "_터보B형_커플링.jpg")
        Me.ImageRealFan.Images.SetKeyName(23, "_고정압정풍량_한일.JPG")
        Me.ImageRealFan.Images.SetKeyName(24, "_Wall_한일_SS400.JPG")
        Me.ImageRealFan.Images.SetKeyName(25, "_천장형_동건_1.JPG")
        Me.ImageRealFan.Images.SetKeyName(26, "_한일_천장용.JPG")
        Me.ImageRealFan.Images.SetKeyName(27, "_Wall_동건.JPG")
        Me.ImageRealFan.Images.SetKeyName(28, "_터보BLOWER_AA.jpg")
        Me.ImageRealFan.Images.SetKeyName(29, "AIRFOIL양흡입분리형.jpg")
        Me.ImageRealFan.Images.SetKeyName(30, "SIROCCO양흡입일체형.jpg")
        Me.ImageRealFan.Images.SetKeyName(31, "TURBOFAN모터직결.jpg")
        Me.ImageRealFan.Images.SetKeyName(32, "1010WFS.jpg")
        Me.ImageRealFan.Images.SetKeyName(33, "1020AEP.jpg")
        Me.ImageRealFan.Images.SetKeyName(34, "1030EKSS.jpg")
        Me.ImageRealFan.Images.SetKeyName(35, "1040EKST.jpg")
        Me.ImageRealFan.Images.SetKeyName(36, "1050DVN.jpg")
        Me.ImageRealFan.Images.SetKeyName(37, "1060DIL.jpg")
        Me.ImageRealFan.Images.SetKeyName(38, "1070AEPI.jpg")
        Me.ImageRealFan.Images.SetKeyName(39, "1080HIFW.jpg")
        Me.ImageRealFan.Images.SetKeyName(40, "1100HSB.jpg")
        Me.SplitContainer6.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.FanPannel)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label_WALL)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnVelt)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnMotorY)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnMotorZ)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnMotorX)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnMotorW)
        Me.SplitContainer6.Panel2.Controls.Add(Me.pbxMotor)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cbDirect_Label)
        Me.SplitContainer6.Panel2.Controls.Add(Me.lblIG)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cboIG)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cbWheelType)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cbDirect)
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnHelpIG)
        Me.SplitContainer6.Panel2.Controls.Add(Me.SKIN)
        Me.SplitContainer6.Size = New System.Drawing.Size(448, 159)
        Me.SplitContainer6.SplitterDistance = 231
        Me.SplitContainer6.SplitterWidth = 1
        Me.SplitContainer6.TabIndex = 86
        Me.FanPannel.BackColor = System.Drawing.Color.Transparent
        Me.FanPannel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FanPannel.Controls.Add(Me.Radio3)
        Me.FanPannel.Controls.Add(Me.Radio2)
        Me.FanPannel.Controls.Add(Me.Radio1)
        Me.FanPannel.Controls.Add(Me.Radio0)
        Me.FanPannel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FanPannel.ForeColor = System.Drawing.Color.Black
        Me.FanPannel.Location = New System.Drawing.Point(0, 0)
        Me.FanPannel.Name = "FanPannel"
        Me.FanPannel.Padding = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.FanPannel.Size = New System.Drawing.Size(231, 159)
        Me.FanPannel.TabIndex = 110
        Me.FanPannel.Tag = "0-편흡입"
        Me.Radio3.BackColor = System.Drawing.Color.Transparent
        Me.Radio3.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Radio3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Radio3.ForeColor = System.Drawing.Color.Black
        Me.Radio3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Radio3.ImageIndex = 0
        Me.Radio3.ImageList = Me.ImageFan
        Me.Radio3.Location = New System.Drawing.Point(5, 114)
        Me.Radio3.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio3.Name = "Radio3"
        Me.Radio3.Size = New System.Drawing.Size(222, 37)
        Me.Radio3.TabIndex = 14
        Me.Radio3.Tag = "3"
        Me.Radio3.Text = "커플링직결"
        Me.Radio3.UseVisualStyleBackColor = False
        Me.ImageFan.ImageStream = CType(resources.GetObject("ImageFan.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageFan.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageFan.Images.SetKeyName(0, "AD0.bmp")
        Me.ImageFan.Images.SetKeyName(1, "AD2.bmp")
        Me.ImageFan.Images.SetKeyName(2, "ADD0.bmp")
        Me.ImageFan.Images.SetKeyName(3, "ADD1.bmp")
        Me.ImageFan.Images.SetKeyName(4, "ADD2.bmp")
        Me.ImageFan.Images.SetKeyName(5, "ADD3.bmp")
        Me.ImageFan.Images.SetKeyName(6, "AI0.bmp")
        Me.ImageFan.Images.SetKeyName(7, "AI1.bmp")
        Me.ImageFan.Images.SetKeyName(8, "AP0.bmp")
        Me.ImageFan.Images.SetKeyName(9, "AP1.bmp")
        Me.ImageFan.Images.SetKeyName(10, "AS0.bmp")
        Me.ImageFan.Images.SetKeyName(11, "AT0.bmp")
        Me.ImageFan.Images.SetKeyName(12, "AT1.bmp")
        Me.ImageFan.Images.SetKeyName(13, "AT2.bmp")
        Me.ImageFan.Images.SetKeyName(14, "AX0.bmp")
        Me.ImageFan.Images.SetKeyName(15, "AX1.bmp")
        Me.Radio2.BackColor = System.Drawing.Color.Transparent
        Me.Radio2.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Radio2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Radio2.ForeColor = System.Drawing.Color.Black
        Me.Radio2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Radio2.ImageIndex = 2
        Me.Radio2.ImageList = Me.ImageFan
        Me.Radio2.Location = New System.Drawing.Point(5, 77)
        Me.Radio2.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio2.Name = "Radio2"
        Me.Radio2.Size = New System.Drawing.Size(222, 37)
        Me.Radio2.TabIndex = 13
        Me.Radio2.Tag = "3"
        Me.Radio2.Text = "모터직결"
        Me.Radio2.UseVisualStyleBackColor = False
        Me.Radio1.BackColor = System.Drawing.Color.Transparent
        Me.Radio1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Radio1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Radio1.ForeColor = System.Drawing.Color.Black
        Me.Radio1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Radio1.ImageIndex = 1
        Me.Radio1.ImageList = Me.ImageFan
        Me.Radio1.Location = New System.Drawing.Point(5, 40)
        Me.Radio1.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio1.Name = "Radio1"
        Me.Radio1.Size = New System.Drawing.Size(222, 37)
        Me.Radio1.TabIndex = 2
        Me.Radio1.Tag = "0"
        Me.Radio1.Text = "편지형"
        Me.Radio1.UseVisualStyleBackColor = False
        Me.Radio0.BackColor = System.Drawing.Color.Transparent
        Me.Radio0.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Radio0.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Radio0.ForeColor = System.Drawing.Color.Black
        Me.Radio0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Radio0.ImageIndex = 0
        Me.Radio0.ImageList = Me.ImageFan
        Me.Radio0.Location = New System.Drawing.Point(5, 3)
        Me.Radio0.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio0.Name = "Radio0"
        Me.Radio0.Size = New System.Drawing.Size(222, 37)
        Me.Radio0.TabIndex = 1
        Me.Radio0.Tag = "2"
        Me.Radio0.Text = "양지형"
        Me.Radio0.UseVisualStyleBackColor = False
        Me.Label_WALL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Label_WALL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_WALL.Location = New System.Drawing.Point(1, 0)
        Me.Label_WALL.Name = "Label_WALL"
        Me.Label_WALL.Size = New System.Drawing.Size(214, 157)
        Me.Label_WALL.TabIndex = 0
        Me.Label_WALL.TabStop = False
        Me.btnVelt.BackColor = System.Drawing.Color.Crimson
        Me.btnVelt.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.btnVelt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVelt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnVelt.Location = New System.Drawing.Point(113, 97)
        Me.btnVelt.Name = "btnVelt"
        Me.btnVelt.Size = New System.Drawing.Size(40, 5)
        Me.btnVelt.TabIndex = 93
        Me.btnVelt.UseVisualStyleBackColor = False
        Me.btnMotorY.BackColor = System.Drawing.Color.White
        Me.btnMotorY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMotorY.FlatAppearance.BorderSize = 0
        Me.btnMotorY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorY.ImageIndex = 0
        Me.btnMotorY.ImageList = Me.imgMotorPos
        Me.btnMotorY.Location = New System.Drawing.Point(57, 102)
        Me.btnMotorY.Name = "btnMotorY"
        Me.btnMotorY.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorY.TabIndex = 80
        Me.btnMotorY.Text = "Y"
        Me.btnMotorY.UseVisualStyleBackColor = False
        Me.imgMotorPos.ImageStream = CType(resources.GetObject("imgMotorPos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMotorPos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMotorPos.Images.SetKeyName(0, "MotorB.bmp")
        Me.imgMotorPos.Images.SetKeyName(1, "MotorS.bmp")
        Me.btnMotorZ.BackColor = System.Drawing.Color.White
        Me.btnMotorZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMotorZ.FlatAppearance.BorderSize = 0
        Me.btnMotorZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorZ.ImageIndex = 1
        Me.btnMotorZ.ImageList = Me.imgMotorPos
        Me.btnMotorZ.Location = New System.Drawing.Point(24, 66)
        Me.btnMotorZ.Name = "btnMotorZ"
        Me.btnMotorZ.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorZ.TabIndex = 82
        Me.btnMotorZ.Text = "Z"
        Me.btnMotorZ.UseVisualStyleBackColor = False
        Me.btnMotorX.BackColor = System.Drawing.Color.White
        Me.btnMotorX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMotorX.FlatAppearance.BorderSize = 0
        Me.btnMotorX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorX.ImageIndex = 0
        Me.btnMotorX.ImageList = Me.imgMotorPos
        Me.btnMotorX.Location = New System.Drawing.Point(130, 102)
        Me.btnMotorX.Name = "btnMotorX"
        Me.btnMotorX.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorX.TabIndex = 81
        Me.btnMotorX.Text = "X"
        Me.btnMotorX.UseVisualStyleBackColor = False
        Me.btnMotorW.BackColor = System.Drawing.Color.White
        Me.btnMotorW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMotorW.FlatAppearance.BorderSize = 0
        Me.btnMotorW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorW.ImageIndex = 0
        Me.btnMotorW.ImageList = Me.imgMotorPos
        Me.btnMotorW.Location = New System.Drawing.Point(163, 66)
        Me.btnMotorW.Name = "btnMotorW"
        Me.btnMotorW.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorW.TabIndex = 83
        Me.btnMotorW.Text = "W"
        Me.btnMotorW.UseVisualStyleBackColor = False
        Me.pbxMotor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxMotor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbxMotor.Image = CType(resources.GetObject("pbxMotor.Image"), System.Drawing.Image)
        Me.pbxMotor.InitialImage = CType(resources.GetObject("pbxMotor.InitialImage"), System.Drawing.Image)
        Me.pbxMotor.Location = New System.Drawing.Point(0, 0)
        Me.pbxMotor.Name = "pbxMotor"
        Me.pbxMotor.Size = New System.Drawing.Size(216, 159)
        Me.pbxMotor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxMotor.TabIndex = 74
        Me.pbxMotor.TabStop = False
        Me.pbxMotor.Tag = "X"
        Me.cbDirect_Label.BackColor = System.Drawing.Color.White
        Me.cbDirect_Label.ForeColor = System.Drawing.Color.Black
        Me.cbDirect_Label.Location = New System.Drawing.Point(31, 121)
        Me.cbDirect_Label.Name = "cbDirect_Label"
        Me.cbDirect_Label.Size = New System.Drawing.Size(173, 12)
        Me.cbDirect_Label.TabIndex = 109
        Me.cbDirect_Label.Text = "날개회전방향(Wheel Rotation)"
        Me.lblIG.AutoSize = True
        Me.lblIG.BackColor = System.Drawing.Color.Transparent
        Me.lblIG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIG.Location = New System.Drawing.Point(78, 97)
        Me.lblIG.Name = "lblIG"
        Me.lblIG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIG.Size = New System.Drawing.Size(29, 12)
        Me.lblIG.TabIndex = 79
        Me.lblIG.Text = "IG값"
        Me.lblIG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIG.Visible = False
        Me.cboIG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIG.FormattingEnabled = True
        Me.cboIG.Items.AddRange(New Object() {"75 %", "50 %", "40 %", "30 %", "20 %"})
        Me.cboIG.Location = New System.Drawing.Point(94, 124)
        Me.cboIG.Name = "cboIG"
        Me.cboIG.Size = New System.Drawing.Size(49, 20)
        Me.cboIG.TabIndex = 17
        Me.cboIG.Visible = False
        Me.cbWheelType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWheelType.FormattingEnabled = True
        Me.cbWheelType.Items.AddRange(New Object() {"BACKWARD CURVE"})
        Me.cbWheelType.Location = New System.Drawing.Point(16, 132)
        Me.cbWheelType.Name = "cbWheelType"
        Me.cbWheelType.Size = New System.Drawing.Size(188, 20)
        Me.cbWheelType.TabIndex = 18
        Me.cbWheelType.Tag = "AIR FOIL"
        Me.ToolTip1.SetToolTip(Me.cbWheelType, "BACKWARD CURVE,FORWARD CURVE")
        Me.cbDirect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDirect.FormattingEnabled = True
        Me.cbDirect.Items.AddRange(New Object() {"시계방향(CW)"})
        Me.cbDirect.Location = New System.Drawing.Point(24, 135)
        Me.cbDirect.Name = "cbDirect"
        Me.cbDirect.Size = New System.Drawing.Size(179, 20)
        Me.cbDirect.TabIndex = 107
        Me.cbDirect.Tag = "AIR FOIL"
        Me.ToolTip1.SetToolTip(Me.cbDirect, "시계방향(CW), 반시계방향(CCW)")
        Me.btnHelpIG.Location = New System.Drawing.Point(171, 107)
        Me.btnHelpIG.Name = "btnHelpIG"
        Me.btnHelpIG.Size = New System.Drawing.Size(24, 22)
        Me.btnHelpIG.TabIndex = 80
        Me.btnHelpIG.Text = "?"
        Me.btnHelpIG.UseVisualStyleBackColor = True
        Me.btnHelpIG.Visible = False
        Me.SKIN.Image = CType(resources.GetObject("SKIN.Image"), System.Drawing.Image)
        Me.SKIN.InitialImage = CType(resources.GetObject("SKIN.InitialImage"), System.Drawing.Image)
        Me.SKIN.Location = New System.Drawing.Point(80, 121)
        Me.SKIN.Name = "SKIN"
        Me.SKIN.Size = New System.Drawing.Size(65, 27)
        Me.SKIN.TabIndex = 141
        Me.SKIN.TabStop = False
        Me.SKIN.Visible = False
        Me.Panel10.Controls.Add(Me.CB_PLENUM_LBL)
        Me.Panel10.Controls.Add(Me.CB_PLENUM_QTY)
        Me.Panel10.Controls.Add(Me.AllCurve)
        Me.Panel10.Controls.Add(Me.tbPaint)
        Me.Panel10.Controls.Add(Me.tbPaint_1)
        Me.Panel10.Controls.Add(Me.Label44)
        Me.Panel10.Controls.Add(Me.pbxExtDir)
        Me.Panel10.Controls.Add(Me.cboFan)
        Me.Panel10.Controls.Add(Me.cboFanDetail)
        Me.Panel10.Controls.Add(Me.btnDish)
        Me.Panel10.Controls.Add(Me.cboOption)
        Me.Panel10.Controls.Add(Me.lblExDirect)
        Me.Panel10.Controls.Add(Me.LIMIT_DISPLAY)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(3, 176)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(613, 54)
        Me.Panel10.TabIndex = 84
        Me.CB_PLENUM_LBL.AutoSize = True
        Me.CB_PLENUM_LBL.BackColor = System.Drawing.Color.Transparent
        Me.CB_PLENUM_LBL.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_PLENUM_LBL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB_PLENUM_LBL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_PLENUM_LBL.Location = New System.Drawing.Point(279, 11)
        Me.CB_PLENUM_LBL.Name = "CB_PLENUM_LBL"
        Me.CB_PLENUM_LBL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_PLENUM_LBL.Size = New System.Drawing.Size(70, 12)
        Me.CB_PLENUM_LBL.TabIndex = 143
        Me.CB_PLENUM_LBL.Text = "송풍기수량"
        Me.CB_PLENUM_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CB_PLENUM_QTY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_PLENUM_QTY.FormattingEnabled = True
        Me.CB_PLENUM_QTY.Items.AddRange(New Object() {"1대", "2대", "3대", "4대", "5대", "6대", "7대", "8대", "9대", "10대"})
        Me.CB_PLENUM_QTY.Location = New System.Drawing.Point(275, 29)
        Me.CB_PLENUM_QTY.Name = "CB_PLENUM_QTY"
        Me.CB_PLENUM_QTY.Size = New System.Drawing.Size(106, 20)
        Me.CB_PLENUM_QTY.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.CB_PLENUM_QTY, "제작방식(기본형,상하분할,뒷면분할,사각펜,편분리형)")
        Me.AllCurve.AutoSize = True
        Me.AllCurve.ForeColor = System.Drawing.Color.Blue
        Me.AllCurve.Location = New System.Drawing.Point(146, 8)
        Me.AllCurve.Name = "AllCurve"
        Me.AllCurve.Size = New System.Drawing.Size(72, 16)
        Me.AllCurve.TabIndex = 140
        Me.AllCurve.Text = "전체커브"
        Me.ToolTip1.SetToolTip(Me.AllCurve, "전체커브로 검색")
        Me.AllCurve.UseVisualStyleBackColor = True
        Me.tbPaint.BackColor = System.Drawing.SystemColors.Window
        Me.tbPaint.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbPaint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPaint.Items.AddRange(New Object() {"Powder baked coating"})
        Me.tbPaint.Location = New System.Drawing.Point(488, 5)
        Me.tbPaint.Name = "tbPaint"
        Me.tbPaint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPaint.Size = New System.Drawing.Size(125, 20)
        Me.tbPaint.TabIndex = 139
        Me.tbPaint.Text = "Powder baked coating"
        Me.ToolTip1.SetToolTip(Me.tbPaint, "페인팅방식")
        Me.tbPaint_1.BackColor = System.Drawing.SystemColors.Window
        Me.tbPaint_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.tbPaint_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPaint_1.Items.AddRange(New Object() {"4.9BG 6.7/0.2 / C-80680"})
        Me.tbPaint_1.Location = New System.Drawing.Point(441, 30)
        Me.tbPaint_1.Name = "tbPaint_1"
        Me.tbPaint_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPaint_1.Size = New System.Drawing.Size(169, 20)
        Me.tbPaint_1.TabIndex = 138
        Me.tbPaint_1.Text = "7.5BG 6/1.5 / C-80680"
        Me.ToolTip1.SetToolTip(Me.tbPaint_1, "문셀번호/색표번호")
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(438, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(65, 16)
        Me.Label44.TabIndex = 137
        Me.Label44.Text = "Painting"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pbxExtDir.BackColor = System.Drawing.Color.White
        Me.pbxExtDir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbxExtDir.FlatAppearance.BorderSize = 0
        Me.pbxExtDir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pbxExtDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbxExtDir.ImageIndex = 5
        Me.pbxExtDir.ImageList = Me.ImageTochul
        Me.pbxExtDir.Location = New System.Drawing.Point(385, -1)
        Me.pbxExtDir.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxExtDir.Name = "pbxExtDir"
        Me.pbxExtDir.Size = New System.Drawing.Size(50, 50)
        Me.pbxExtDir.TabIndex = 136
        Me.pbxExtDir.UseVisualStyleBackColor = False
        Me.ImageTochul.ImageStream = CType(resources.GetObject("ImageTochul.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageTochul.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageTochul.Images.SetKeyName(0, "CCW90.JPG")
        Me.ImageTochul.Images.SetKeyName(1, "CW90.JPG")
        Me.ImageTochul.Images.SetKeyName(2, "CW270.JPG")
        Me.ImageTochul.Images.SetKeyName(3, "CCW270.JPG")
        Me.ImageTochul.Images.SetKeyName(4, "CW360.JPG")
        Me.ImageTochul.Images.SetKeyName(5, "CCW360.JPG")
        Me.ImageTochul.Images.SetKeyName(6, "CCW180.JPG")
        Me.ImageTochul.Images.SetKeyName(7, "CW180.JPG")
        Me.ImageTochul.Images.SetKeyName(8, "CCW135.JPG")
        Me.ImageTochul.Images.SetKeyName(9, "CW135.JPG")
        Me.ImageTochul.Images.SetKeyName(10, "CW315.JPG")
        Me.ImageTochul.Images.SetKeyName(11, "CCW315.JPG")
        Me.ImageTochul.Images.SetKeyName(12, "CCW45.JPG")
        Me.ImageTochul.Images.SetKeyName(13, "CW45.JPG")
        Me.ImageTochul.Images.SetKeyName(14, "CW225.JPG")
        Me.ImageTochul.Images.SetKeyName(15, "CCW225.JPG")
        Me.cboFan.DropDownHeight = 200
        Me.cboFan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFan.DropDownWidth = 200
        Me.cboFan.FormattingEnabled = True
        Me.cboFan.IntegralHeight = False
        Me.cboFan.Items.AddRange(New Object() {"AIR FOIL", "SIROCCO", "TURBO", "DUCT IN LINE"})
        Me.cboFan.Location = New System.Drawing.Point(5, 6)
        Me.cboFan.Name = "cboFan"
        Me.cboFan.Size = New System.Drawing.Size(134, 20)
        Me.cboFan.TabIndex = 14
        Me.cboFan.Tag = "AIR FOIL"
        Me.ToolTip1.SetToolTip(Me.cboFan, "Fan 종류 선택")
        Me.cboFanDetail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFanDetail.FormattingEnabled = True
        Me.cboFanDetail.Items.AddRange(New Object() {"편흡입", "양흡입"})
        Me.cboFanDetail.Location = New System.Drawing.Point(5, 30)
        Me.cboFanDetail.Name = "cboFanDetail"
        Me.cboFanDetail.Size = New System.Drawing.Size(134, 20)
        Me.cboFanDetail.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.cboFanDetail, "Fan Type 선택")
        Me.btnDish.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDish.Location = New System.Drawing.Point(278, 4)
        Me.btnDish.Name = "btnDish"
        Me.btnDish.Size = New System.Drawing.Size(105, 24)
        Me.btnDish.TabIndex = 14
        Me.btnDish.Text = "펜출구방향"
        Me.btnDish.UseVisualStyleBackColor = True
        Me.cboOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOption.FormattingEnabled = True
        Me.cboOption.Items.AddRange(New Object() {"기본형", "상하분할", "뒷면분할", "사각펜", "편분리형"})
        Me.cboOption.Location = New System.Drawing.Point(148, 28)
        Me.cboOption.Name = "cboOption"
        Me.cboOption.Size = New System.Drawing.Size(119, 20)
        Me.cboOption.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.cboOption, "제작방식(기본형,상하분할,뒷면분할,사각펜,편분리형)")
    End Sub

End Class
End Namespace
