Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.ToolTip1.SetToolTip(Me.cbCustomer, "입력후 엔터 또는 검색버튼을 누루시면 검색합니다.")
        Me.BT_현장명만검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_현장명만검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_현장명만검색.ForeColor = System.Drawing.Color.Black
        Me.BT_현장명만검색.Location = New System.Drawing.Point(204, 27)
        Me.BT_현장명만검색.Name = "BT_현장명만검색"
        Me.BT_현장명만검색.Size = New System.Drawing.Size(45, 26)
        Me.BT_현장명만검색.TabIndex = 8
        Me.BT_현장명만검색.Text = "검색"
        Me.ToolTip1.SetToolTip(Me.BT_현장명만검색, "현장명으로만 검색합니다.")
        Me.BT_현장명만검색.UseVisualStyleBackColor = False
        '
        'BT_발주처만검색
        '
        Me.BT_발주처만검색.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_발주처만검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_발주처만검색.ForeColor = System.Drawing.Color.Black
        Me.BT_발주처만검색.Location = New System.Drawing.Point(204, 3)
        Me.BT_발주처만검색.Name = "BT_발주처만검색"
        Me.BT_발주처만검색.Size = New System.Drawing.Size(45, 24)
        Me.BT_발주처만검색.TabIndex = 7
        Me.BT_발주처만검색.Text = "검색"
        Me.ToolTip1.SetToolTip(Me.BT_발주처만검색, "발주처명으로만 검색합니다.")
        Me.BT_발주처만검색.UseVisualStyleBackColor = False
        '
        'BT_ALL_검색
        '
        Me.BT_ALL_검색.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_ALL_검색.ForeColor = System.Drawing.Color.Black
        Me.BT_ALL_검색.Location = New System.Drawing.Point(104, 56)
        Me.BT_ALL_검색.Name = "BT_ALL_검색"
        Me.BT_ALL_검색.Size = New System.Drawing.Size(145, 34)
        Me.BT_ALL_검색.TabIndex = 6
        Me.BT_ALL_검색.Text = "발주처&&현장명검색"
        Me.BT_ALL_검색.UseVisualStyleBackColor = True
        '
        'BT_OPEN
        '
        Me.BT_OPEN.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_OPEN.ForeColor = System.Drawing.Color.Black
        Me.BT_OPEN.Location = New System.Drawing.Point(9, 56)
        Me.BT_OPEN.Name = "BT_OPEN"
        Me.BT_OPEN.Size = New System.Drawing.Size(49, 34)
        Me.BT_OPEN.TabIndex = 5
        Me.BT_OPEN.Text = "열기"
        Me.BT_OPEN.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "발주처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "현장명"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbo_Model
        '
        Me.cbo_Model.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_Model.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_Model.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Model.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_Model.Items.AddRange(New Object() {"선택해 주세요", "방진고무", "스프링마운트", "스프링행거"})
        Me.cbo_Model.Location = New System.Drawing.Point(131, 153)
        Me.cbo_Model.Name = "cbo_Model"
        Me.cbo_Model.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_Model.Size = New System.Drawing.Size(56, 20)
        Me.cbo_Model.TabIndex = 96
        Me.cbo_Model.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(1, 566)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 21)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "변경할내용"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label6, "프로젝트 트리에서 우측버튼클릭후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "발주처변경,현장명변경,장비명변경시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사용합니다.")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(112, 238)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(53, 12)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "예비수량"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbQty_Stanby
        '
        Me.tbQty_Stanby.AcceptsReturn = True
        Me.tbQty_Stanby.BackColor = System.Drawing.SystemColors.Window
        Me.tbQty_Stanby.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbQty_Stanby.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbQty_Stanby.Location = New System.Drawing.Point(166, 233)
        Me.tbQty_Stanby.MaxLength = 3
        Me.tbQty_Stanby.Name = "tbQty_Stanby"
        Me.tbQty_Stanby.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbQty_Stanby.Size = New System.Drawing.Size(35, 21)
        Me.tbQty_Stanby.TabIndex = 12
        Me.tbQty_Stanby.Tag = "Qty_StandBy"
        Me.tbQty_Stanby.Text = "0"
        Me.tbQty_Stanby.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBCustomer_DISP
        '
        Me.TBCustomer_DISP.AcceptsReturn = True
        Me.TBCustomer_DISP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBCustomer_DISP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TBCustomer_DISP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TBCustomer_DISP.Location = New System.Drawing.Point(74, 32)
        Me.TBCustomer_DISP.MaxLength = 40
        Me.TBCustomer_DISP.Name = "TBCustomer_DISP"
        Me.TBCustomer_DISP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TBCustomer_DISP.Size = New System.Drawing.Size(190, 21)
        Me.TBCustomer_DISP.TabIndex = 1
        Me.TBCustomer_DISP.Tag = "EquipNo"
        Me.ToolTip1.SetToolTip(Me.TBCustomer_DISP, "발주처출력을 변경할경우 입력합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "우측의 변경버튼을 클릭하시면 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "현재 프로젝트 전체를 변경합니다.")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(8, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(57, 12)
        Me.Label30.TabIndex = 142
        Me.Label30.Text = "원청사명"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPrjName
        '
        Me.tbPrjName.AcceptsReturn = True
        Me.tbPrjName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbPrjName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPrjName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPrjName.Location = New System.Drawing.Point(74, 55)
        Me.tbPrjName.MaxLength = 40
        Me.tbPrjName.Name = "tbPrjName"
        Me.tbPrjName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPrjName.Size = New System.Drawing.Size(189, 21)
        Me.tbPrjName.TabIndex = 2
        Me.tbPrjName.Tag = "EquipNo"
        '
        'tbLocation
        '
        Me.tbLocation.AcceptsReturn = True
        Me.tbLocation.BackColor = System.Drawing.SystemColors.Window
        Me.tbLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbLocation.Location = New System.Drawing.Point(74, 124)
        Me.tbLocation.MaxLength = 40
        Me.tbLocation.Name = "tbLocation"
        Me.tbLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLocation.Size = New System.Drawing.Size(189, 21)
        Me.tbLocation.TabIndex = 5
        Me.tbLocation.Tag = "SiteName"
        '
        'tbChecked
        '
        Me.tbChecked.AcceptsReturn = True
        Me.tbChecked.BackColor = System.Drawing.SystemColors.Window
        Me.tbChecked.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbChecked.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbChecked.Location = New System.Drawing.Point(74, 283)
        Me.tbChecked.MaxLength = 20
        Me.tbChecked.Name = "tbChecked"
        Me.tbChecked.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbChecked.Size = New System.Drawing.Size(68, 21)
        Me.tbChecked.TabIndex = 14
        Me.tbChecked.Tag = "Checked"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(14, 178)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(57, 12)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "장비용도"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbCharge
        '
        Me.tbCharge.AcceptsReturn = True
        Me.tbCharge.BackColor = System.Drawing.SystemColors.Window
        Me.tbCharge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbCharge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbCharge.Location = New System.Drawing.Point(74, 336)
        Me.tbCharge.MaxLength = 30
        Me.tbCharge.Name = "tbCharge"
        Me.tbCharge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbCharge.Size = New System.Drawing.Size(68, 21)
        Me.tbCharge.TabIndex = 16
        Me.tbCharge.Tag = "Prepared"
        '
        '_Label1_8
        '
        Me._Label1_8.AutoSize = True
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(18, 105)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(53, 12)
        Me._Label1_8.TabIndex = 41
        Me._Label1_8.Text = "장비용도"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_BATCH_INSERT
        '
        Me.BTN_BATCH_INSERT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_BATCH_INSERT.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BTN_BATCH_INSERT.ForeColor = System.Drawing.Color.Black
        Me.BTN_BATCH_INSERT.Location = New System.Drawing.Point(181, 455)
        Me.BTN_BATCH_INSERT.Margin = New System.Windows.Forms.Padding(0)
        Me.BTN_BATCH_INSERT.Name = "BTN_BATCH_INSERT"
        Me.BTN_BATCH_INSERT.Size = New System.Drawing.Size(82, 39)
        Me.BTN_BATCH_INSERT.TabIndex = 19
        Me.BTN_BATCH_INSERT.Text = "일괄등록"
        Me.ToolTip1.SetToolTip(Me.BTN_BATCH_INSERT, "프로젝트를 일괄등록 및 인쇄를 하는 기능입니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "양식이 필요하신분은 홍길동 부장에게 연락 바랍니다.")
        Me.BTN_BATCH_INSERT.UseVisualStyleBackColor = False
        Me.BTN_BATCH_INSERT.Visible = False
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(28, 215)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(45, 17)
        Me._Label1_10.TabIndex = 43
        Me._Label1_10.Text = "등록일"
        Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_6
        '
        Me._Label1_6.AutoSize = True
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(27, 14)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(44, 12)
        Me._Label1_6.TabIndex = 39
        Me._Label1_6.Text = "발주처"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEquipName
        '
        Me.tbEquipName.AcceptsReturn = True
        Me.tbEquipName.BackColor = System.Drawing.SystemColors.Window
        Me.tbEquipName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbEquipName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbEquipName.Location = New System.Drawing.Point(74, 101)
        Me.tbEquipName.MaxLength = 40
        Me.tbEquipName.Name = "tbEquipName"
        Me.tbEquipName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbEquipName.Size = New System.Drawing.Size(189, 21)
        Me.tbEquipName.TabIndex = 4
        Me.tbEquipName.Tag = "EquipName"
        '
        'cbFAN_TYPE1
        '
        Me.cbFAN_TYPE1.AutoSize = True
        Me.cbFAN_TYPE1.BackColor = System.Drawing.Color.Transparent
        Me.cbFAN_TYPE1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbFAN_TYPE1.ForeColor = System.Drawing.Color.Black
        Me.cbFAN_TYPE1.Location = New System.Drawing.Point(74, 178)
        Me.cbFAN_TYPE1.Name = "cbFAN_TYPE1"
        Me.cbFAN_TYPE1.Size = New System.Drawing.Size(68, 16)
        Me.cbFAN_TYPE1.TabIndex = 7
        Me.cbFAN_TYPE1.TabStop = True
        Me.cbFAN_TYPE1.Text = "Supply"
        Me.cbFAN_TYPE1.UseVisualStyleBackColor = False
        '
        '_Label1_9
        '
        Me._Label1_9.AutoSize = True
        Me._Label1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(18, 128)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(53, 12)
        Me._Label1_9.TabIndex = 42
        Me._Label1_9.Text = "장비위치"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(14, 151)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(57, 12)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "현장위치"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(8, 339)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(65, 12)
        Me._Label1_7.TabIndex = 40
        Me._Label1_7.Text = "발주처담당"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(14, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "장비번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_15
        '
        Me._Label1_15.BackColor = System.Drawing.Color.Transparent
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(30, 313)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(43, 17)
        Me._Label1_15.TabIndex = 47
        Me._Label1_15.Text = "승인자"
        Me._Label1_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbApproved
        '
        Me.tbApproved.AcceptsReturn = True
        Me.tbApproved.BackColor = System.Drawing.SystemColors.Window
        Me.tbApproved.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbApproved.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbApproved.Location = New System.Drawing.Point(74, 309)
        Me.tbApproved.MaxLength = 20
        Me.tbApproved.Name = "tbApproved"
        Me.tbApproved.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbApproved.Size = New System.Drawing.Size(68, 21)
        Me.tbApproved.TabIndex = 15
        Me.tbApproved.Tag = "Approved"
        '
        'tbPrepared
        '
        Me.tbPrepared.AcceptsReturn = True
        Me.tbPrepared.BackColor = System.Drawing.SystemColors.Window
        Me.tbPrepared.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbPrepared.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbPrepared.Location = New System.Drawing.Point(74, 257)
        Me.tbPrepared.MaxLength = 20
        Me.tbPrepared.Name = "tbPrepared"
        Me.tbPrepared.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbPrepared.Size = New System.Drawing.Size(68, 21)
        Me.tbPrepared.TabIndex = 13
        Me.tbPrepared.Tag = "UserName"
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.Color.Transparent
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(30, 261)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(43, 17)
        Me._Label1_13.TabIndex = 45
        Me._Label1_13.Text = "작성자"
        Me._Label1_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.Color.Transparent
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(30, 287)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(43, 17)
        Me._Label1_14.TabIndex = 46
        Me._Label1_14.Text = "검토자"
        Me._Label1_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label_TOT_QTY
        '
        Me._Label_TOT_QTY.AutoSize = True
        Me._Label_TOT_QTY.BackColor = System.Drawing.Color.Transparent
        Me._Label_TOT_QTY.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_TOT_QTY.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_TOT_QTY.Location = New System.Drawing.Point(212, 238)
        Me._Label_TOT_QTY.Name = "_Label_TOT_QTY"
        Me._Label_TOT_QTY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_TOT_QTY.Size = New System.Drawing.Size(33, 12)
        Me._Label_TOT_QTY.TabIndex = 10
        Me._Label_TOT_QTY.Text = "[EA]"
        '
        'cbFAN_TYPE3
        '
        Me.cbFAN_TYPE3.AutoSize = True
        Me.cbFAN_TYPE3.BackColor = System.Drawing.Color.Transparent
        Me.cbFAN_TYPE3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbFAN_TYPE3.ForeColor = System.Drawing.Color.Black
        Me.cbFAN_TYPE3.Location = New System.Drawing.Point(74, 194)
        Me.cbFAN_TYPE3.Name = "cbFAN_TYPE3"
        Me.cbFAN_TYPE3.Size = New System.Drawing.Size(76, 16)
        Me.cbFAN_TYPE3.TabIndex = 9
        Me.cbFAN_TYPE3.TabStop = True
        Me.cbFAN_TYPE3.Text = "Exhaust"
        Me.cbFAN_TYPE3.UseVisualStyleBackColor = False
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(27, 59)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(44, 12)
        Me._Label1_5.TabIndex = 38
        Me._Label1_5.Text = "현장명"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbQty
        '
        Me.tbQty.AcceptsReturn = True
        Me.tbQty.BackColor = System.Drawing.SystemColors.Window
        Me.tbQty.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbQty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbQty.Location = New System.Drawing.Point(74, 233)
        Me.tbQty.MaxLength = 3
        Me.tbQty.Name = "tbQty"
        Me.tbQty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbQty.Size = New System.Drawing.Size(28, 21)
        Me.tbQty.TabIndex = 11
        Me.tbQty.Tag = "Qty"
        Me.tbQty.Text = "1"
        Me.tbQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbFAN_TYPE2
        '
        Me.cbFAN_TYPE2.AutoSize = True
        Me.cbFAN_TYPE2.BackColor = System.Drawing.Color.Transparent
        Me.cbFAN_TYPE2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cbFAN_TYPE2.ForeColor = System.Drawing.Color.Black
        Me.cbFAN_TYPE2.Location = New System.Drawing.Point(156, 179)
        Me.cbFAN_TYPE2.Name = "cbFAN_TYPE2"
        Me.cbFAN_TYPE2.Size = New System.Drawing.Size(65, 16)
        Me.cbFAN_TYPE2.TabIndex = 8
        Me.cbFAN_TYPE2.TabStop = True
        Me.cbFAN_TYPE2.Text = "Return"
        Me.cbFAN_TYPE2.UseVisualStyleBackColor = False
        '
        'tbReference
        '
        Me.tbReference.AcceptsReturn = True
        Me.tbReference.BackColor = System.Drawing.SystemColors.Window
        Me.tbReference.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbReference.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbReference.Location = New System.Drawing.Point(10, 526)
        Me.tbReference.MaxLength = 0
        Me.tbReference.Multiline = True
        Me.tbReference.Name = "tbReference"
        Me.tbReference.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbReference.Size = New System.Drawing.Size(253, 179)
        Me.tbReference.TabIndex = 18
        Me.tbReference.Tag = "[Reference]"
        Me.tbReference.Text = "참조"
        Me.ToolTip1.SetToolTip(Me.tbReference, "본 란은 프로젝트에 관한 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "영업 및 설계용 문서에 표시되지 않는 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "현장및 아이템에대한 특이사항으로 입력하는 란으로 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력문서와는 무관하며 출력되지 않습니다.")
        '
        'tbLocal
        '
        Me.tbLocal.AcceptsReturn = True
        Me.tbLocal.BackColor = System.Drawing.Color.White
        Me.tbLocal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbLocal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbLocal.Location = New System.Drawing.Point(74, 147)
        Me.tbLocal.MaxLength = 40
        Me.tbLocal.Name = "tbLocal"
        Me.tbLocal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbLocal.Size = New System.Drawing.Size(189, 21)
        Me.tbLocal.TabIndex = 6
        Me.tbLocal.Tag = "Location"
        Me.tbLocal.Text = "입력하세요"
        Me.ToolTip1.SetToolTip(Me.tbLocal, "국가,도시를 기입하세요.")
        '
        'tbRemark
        '
        Me.tbRemark.AcceptsReturn = True
        Me.tbRemark.BackColor = System.Drawing.SystemColors.Window
        Me.tbRemark.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbRemark.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbRemark.Location = New System.Drawing.Point(10, 360)
        Me.tbRemark.MaxLength = 0
        Me.tbRemark.Multiline = True
        Me.tbRemark.Name = "tbRemark"
        Me.tbRemark.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbRemark.Size = New System.Drawing.Size(253, 151)
        Me.tbRemark.TabIndex = 17
        Me.tbRemark.Tag = "Remark"
        Me.tbRemark.Text = "특기사항"
        Me.ToolTip1.SetToolTip(Me.tbRemark, "본 특기사항은 제작에 관한 특기사항을 입력하세요.")
        '
        'tbEquipNo
        '
        Me.tbEquipNo.AcceptsReturn = True
        Me.tbEquipNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbEquipNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tbEquipNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbEquipNo.Location = New System.Drawing.Point(74, 78)
        Me.tbEquipNo.MaxLength = 40
        Me.tbEquipNo.Name = "tbEquipNo"
        Me.tbEquipNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbEquipNo.Size = New System.Drawing.Size(189, 21)
        Me.tbEquipNo.TabIndex = 3
        Me.tbEquipNo.Tag = "EquipNo"
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(15, 237)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(53, 12)
        Me._Label1_11.TabIndex = 44
        Me._Label1_11.Text = "운전수량"
        Me._Label1_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateRegist
        '
        Me.dateRegist.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateRegist.Location = New System.Drawing.Point(74, 211)
        Me.dateRegist.Name = "dateRegist"
        Me.dateRegist.Size = New System.Drawing.Size(86, 21)
        Me.dateRegist.TabIndex = 10
        Me.dateRegist.Tag = "[Date]"
        '
        '_Frame_4
        '
        Me._Frame_4.BackColor = System.Drawing.Color.Transparent
        Me._Frame_4.Controls.Add(Me.Label10)
        Me._Frame_4.Controls.Add(Me._Label3_3)
        Me._Frame_4.Controls.Add(Me._Label3_2)
        Me._Frame_4.Controls.Add(Me._Label3_1)
        Me._Frame_4.Controls.Add(Me.Label42)
        Me._Frame_4.Controls.Add(Me.tbDinamicWeight)
        Me._Frame_4.Controls.Add(Me.tbTotalWeight)
        Me._Frame_4.Controls.Add(Me.tbDrvWeight)
        Me._Frame_4.Controls.Add(Me.tbFanWeight)
        Me._Frame_4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Frame_4.ForeColor = System.Drawing.Color.Blue
        Me._Frame_4.Location = New System.Drawing.Point(3, 394)
        Me._Frame_4.Name = "_Frame_4"
        Me._Frame_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_4.Size = New System.Drawing.Size(206, 121)
        Me._Frame_4.TabIndex = 68
        Me._Frame_4.TabStop = False
        Me._Frame_4.Text = "장비중량"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(179, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(20, 12)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Kg"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.Location = New System.Drawing.Point(8, 98)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(96, 12)
        Me._Label3_3.TabIndex = 36
        Me._Label3_3.Tag = ""
        Me._Label3_3.Text = "Dynamic Weight"
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(71, 73)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(33, 12)
        Me._Label3_2.TabIndex = 39
        Me._Label3_2.Tag = ""
        Me._Label3_2.Text = "Total"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(67, 48)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(37, 12)
        Me._Label3_1.TabIndex = 38
        Me._Label3_1.Tag = ""
        Me._Label3_1.Text = "Motor"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(78, 23)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(26, 12)
        Me.Label42.TabIndex = 157
        Me.Label42.Tag = ""
        Me.Label42.Text = "Fan"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbDinamicWeight
        '
        Me.tbDinamicWeight.Location = New System.Drawing.Point(115, 94)
        Me.tbDinamicWeight.Name = "tbDinamicWeight"
        Me.tbDinamicWeight.Size = New System.Drawing.Size(58, 21)
        Me.tbDinamicWeight.TabIndex = 150
        Me.tbDinamicWeight.Tag = "tbDinamicWeight"
        '
        'tbTotalWeight
        '
        Me.tbTotalWeight.Location = New System.Drawing.Point(115, 69)
        Me.tbTotalWeight.Name = "tbTotalWeight"
        Me.tbTotalWeight.Size = New System.Drawing.Size(58, 21)
        Me.tbTotalWeight.TabIndex = 149
        Me.tbTotalWeight.Tag = "tbTotalWeight"
        '
        'tbDrvWeight
        '
        Me.tbDrvWeight.Location = New System.Drawing.Point(115, 44)
        Me.tbDrvWeight.Name = "tbDrvWeight"
        Me.tbDrvWeight.Size = New System.Drawing.Size(58, 21)
        Me.tbDrvWeight.TabIndex = 148
        Me.tbDrvWeight.Tag = "tbDrvWeight"
        '
        'tbFanWeight
        '
        Me.tbFanWeight.Location = New System.Drawing.Point(115, 19)
        Me.tbFanWeight.Name = "tbFanWeight"
        Me.tbFanWeight.Size = New System.Drawing.Size(58, 21)
        Me.tbFanWeight.TabIndex = 147
        Me.tbFanWeight.Tag = "tbFanWeight"
        '
        '_Frame_0
        '
        Me._Frame_0.BackColor = System.Drawing.Color.Transparent
        Me._Frame_0.Controls.Add(Me.tbFan_DType)
        Me._Frame_0.Controls.Add(Me.tbModelName)
        Me._Frame_0.Controls.Add(Me.tbRPMLimit)
        Me._Frame_0.Controls.Add(Me.tbSpeedArea)
        Me._Frame_0.Controls.Add(Me.tbAreaDish)
        Me._Frame_0.Controls.Add(Me.tbDimDish)
        Me._Frame_0.Controls.Add(Me.tbSpeedSuct)
        Me._Frame_0.Controls.Add(Me.tbAreaSuct)
        Me._Frame_0.Controls.Add(Me.tbGD)
        Me._Frame_0.Controls.Add(Me.tbDIASuct)
        Me._Frame_0.Controls.Add(Me.tbRPM)
        Me._Frame_0.Controls.Add(Me.tbWheelOutDia)
        Me._Frame_0.Controls.Add(Me.Label32)
        Me._Frame_0.Controls.Add(Me.베어링번호라벨)
        Me._Frame_0.Controls.Add(Me.사용한계회전수라벨)
        Me._Frame_0.Controls.Add(Me.출구속도라벨)
        Me._Frame_0.Controls.Add(Me.출구단면적라벨)
        Me._Frame_0.Controls.Add(Me.출구치수라벨)
        Me._Frame_0.Controls.Add(Me.흡입구속도라벨)
        Me._Frame_0.Controls.Add(Me.흡입구단면적라벨)
        Me._Frame_0.Controls.Add(Me.흡입구경라벨)
        Me._Frame_0.Controls.Add(Me.Label39)
        Me._Frame_0.Controls.Add(Me.팬회전수라벨)
        Me._Frame_0.Controls.Add(Me.Label34)
        Me._Frame_0.Controls.Add(Me.Label31)
        Me._Frame_0.Controls.Add(Me.Label4)
        Me._Frame_0.Controls.Add(Me.Label5)
        Me._Frame_0.Controls.Add(Me.tbModel)
        Me._Frame_0.Controls.Add(Me.cboBearing3)
        Me._Frame_0.Controls.Add(Me.cboBearing2)
        Me._Frame_0.Controls.Add(Me.cboBearing1)
        Me._Frame_0.Controls.Add(Me.cboBearing4)
        Me._Frame_0.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me._Frame_0.ForeColor = System.Drawing.Color.Blue
        Me._Frame_0.Location = New System.Drawing.Point(3, 4)
        Me._Frame_0.Name = "_Frame_0"
        Me._Frame_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_0.Size = New System.Drawing.Size(206, 384)
        Me._Frame_0.TabIndex = 67
        Me._Frame_0.TabStop = False
        Me._Frame_0.Text = "성능"
        '
        'tbFan_DType
        '
        Me.tbFan_DType.Location = New System.Drawing.Point(10, 39)
        Me.tbFan_DType.Name = "tbFan_DType"
        Me.tbFan_DType.Size = New System.Drawing.Size(51, 21)
        Me.tbFan_DType.TabIndex = 167
        Me.tbFan_DType.Tag = "tbFan_DType"
        Me.tbFan_DType.Visible = False
        '
        'tbModelName
        '
        Me.tbModelName.Location = New System.Drawing.Point(67, 40)
        Me.tbModelName.Name = "tbModelName"
        Me.tbModelName.Size = New System.Drawing.Size(136, 21)
        Me.tbModelName.TabIndex = 166
        Me.tbModelName.Tag = "tbModelName"
        '
        'tbRPMLimit
        '
        Me.tbRPMLimit.Location = New System.Drawing.Point(95, 246)
        Me.tbRPMLimit.Name = "tbRPMLimit"
        Me.tbRPMLimit.Size = New System.Drawing.Size(102, 21)
        Me.tbRPMLimit.TabIndex = 142
        Me.tbRPMLimit.Tag = "tbRPMLimit"
        '
        'tbSpeedArea
        '
        Me.tbSpeedArea.Location = New System.Drawing.Point(95, 224)
        Me.tbSpeedArea.Name = "tbSpeedArea"
        Me.tbSpeedArea.Size = New System.Drawing.Size(102, 21)
        Me.tbSpeedArea.TabIndex = 141
        Me.tbSpeedArea.Tag = "tbSpeedArea"
        '
        'tbAreaDish
        '
        Me.tbAreaDish.Location = New System.Drawing.Point(95, 202)
        Me.tbAreaDish.Name = "tbAreaDish"
        Me.tbAreaDish.Size = New System.Drawing.Size(102, 21)
        Me.tbAreaDish.TabIndex = 140
        Me.tbAreaDish.Tag = "tbAreaDish"
        '
        'tbDimDish
        '
        Me.tbDimDish.Location = New System.Drawing.Point(95, 180)
        Me.tbDimDish.Name = "tbDimDish"
        Me.tbDimDish.Size = New System.Drawing.Size(102, 21)
        Me.tbDimDish.TabIndex = 139
        Me.tbDimDish.Tag = "tbDimDish"
        '
        'tbSpeedSuct
        '
        Me.tbSpeedSuct.Location = New System.Drawing.Point(95, 158)
        Me.tbSpeedSuct.Name = "tbSpeedSuct"
        Me.tbSpeedSuct.Size = New System.Drawing.Size(102, 21)
        Me.tbSpeedSuct.TabIndex = 138
        Me.tbSpeedSuct.Tag = "tbSpeedSuct"
        '
        'tbAreaSuct
        '
        Me.tbAreaSuct.Location = New System.Drawing.Point(95, 136)
        Me.tbAreaSuct.Name = "tbAreaSuct"
        Me.tbAreaSuct.Size = New System.Drawing.Size(102, 21)
        Me.tbAreaSuct.TabIndex = 137
        Me.tbAreaSuct.Tag = "tbAreaSuct"
        '
        'tbGD
        '
        Me.tbGD.Location = New System.Drawing.Point(95, 268)
        Me.tbGD.Name = "tbGD"
        Me.tbGD.Size = New System.Drawing.Size(102, 21)
        Me.tbGD.TabIndex = 148
        Me.tbGD.Tag = "tbGD"
        Me.tbGD.Visible = False
        '
        'tbDIASuct
        '
        Me.tbDIASuct.Location = New System.Drawing.Point(95, 110)
        Me.tbDIASuct.Name = "tbDIASuct"
        Me.tbDIASuct.Size = New System.Drawing.Size(102, 21)
        Me.tbDIASuct.TabIndex = 136
        Me.tbDIASuct.Tag = "tbDIASuct"
        '
        'tbRPM
        '
        Me.tbRPM.BackColor = System.Drawing.SystemColors.Window
        Me.tbRPM.Location = New System.Drawing.Point(95, 86)
        Me.tbRPM.Name = "tbRPM"
        Me.tbRPM.Size = New System.Drawing.Size(102, 21)
        Me.tbRPM.TabIndex = 135
        Me.tbRPM.Tag = "tbRPM"
        '
        'tbWheelOutDia
        '
        Me.tbWheelOutDia.BackColor = System.Drawing.SystemColors.Window
        Me.tbWheelOutDia.Location = New System.Drawing.Point(95, 64)
        Me.tbWheelOutDia.Name = "tbWheelOutDia"
        Me.tbWheelOutDia.Size = New System.Drawing.Size(102, 21)
        Me.tbWheelOutDia.TabIndex = 164
        Me.tbWheelOutDia.Tag = "tbWheelOutDia"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(40, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 109
        Me.Label32.Tag = ""
        Me.Label32.Text = "선정모델"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '베어링번호라벨
        '
        Me.베어링번호라벨.AutoSize = True
        Me.베어링번호라벨.BackColor = System.Drawing.Color.Transparent
        Me.베어링번호라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.베어링번호라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.베어링번호라벨.Location = New System.Drawing.Point(1, 295)
        Me.베어링번호라벨.Name = "베어링번호라벨"
        Me.베어링번호라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.베어링번호라벨.Size = New System.Drawing.Size(89, 12)
        Me.베어링번호라벨.TabIndex = 76
        Me.베어링번호라벨.Text = "반부하측베어링"
        Me.베어링번호라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '사용한계회전수라벨
        '
        Me.사용한계회전수라벨.AutoSize = True
        Me.사용한계회전수라벨.BackColor = System.Drawing.Color.Transparent
        Me.사용한계회전수라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.사용한계회전수라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.사용한계회전수라벨.Location = New System.Drawing.Point(25, 250)
        Me.사용한계회전수라벨.Name = "사용한계회전수라벨"
        Me.사용한계회전수라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.사용한계회전수라벨.Size = New System.Drawing.Size(65, 12)
        Me.사용한계회전수라벨.TabIndex = 75
        Me.사용한계회전수라벨.Tag = ""
        Me.사용한계회전수라벨.Text = "축위험속도"
        Me.사용한계회전수라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '출구속도라벨
        '
        Me.출구속도라벨.AutoSize = True
        Me.출구속도라벨.BackColor = System.Drawing.Color.Transparent
        Me.출구속도라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.출구속도라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.출구속도라벨.Location = New System.Drawing.Point(37, 228)
        Me.출구속도라벨.Name = "출구속도라벨"
        Me.출구속도라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.출구속도라벨.Size = New System.Drawing.Size(53, 12)
        Me.출구속도라벨.TabIndex = 74
        Me.출구속도라벨.Tag = ""
        Me.출구속도라벨.Text = "출구속도"
        Me.출구속도라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '출구단면적라벨
        '
        Me.출구단면적라벨.AutoSize = True
        Me.출구단면적라벨.BackColor = System.Drawing.Color.Transparent
        Me.출구단면적라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.출구단면적라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.출구단면적라벨.Location = New System.Drawing.Point(25, 206)
        Me.출구단면적라벨.Name = "출구단면적라벨"
        Me.출구단면적라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.출구단면적라벨.Size = New System.Drawing.Size(65, 12)
        Me.출구단면적라벨.TabIndex = 73
        Me.출구단면적라벨.Tag = ""
        Me.출구단면적라벨.Text = "출구단면적"
        Me.출구단면적라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '출구치수라벨
        '
        Me.출구치수라벨.AutoSize = True
        Me.출구치수라벨.BackColor = System.Drawing.Color.Transparent
        Me.출구치수라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.출구치수라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.출구치수라벨.Location = New System.Drawing.Point(37, 184)
        Me.출구치수라벨.Name = "출구치수라벨"
        Me.출구치수라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.출구치수라벨.Size = New System.Drawing.Size(53, 12)
        Me.출구치수라벨.TabIndex = 72
        Me.출구치수라벨.Tag = ""
        Me.출구치수라벨.Text = "출구치수"
        Me.출구치수라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '흡입구속도라벨
        '
        Me.흡입구속도라벨.AutoSize = True
        Me.흡입구속도라벨.BackColor = System.Drawing.Color.Transparent
        Me.흡입구속도라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.흡입구속도라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.흡입구속도라벨.Location = New System.Drawing.Point(25, 162)
        Me.흡입구속도라벨.Name = "흡입구속도라벨"
        Me.흡입구속도라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.흡입구속도라벨.Size = New System.Drawing.Size(65, 12)
        Me.흡입구속도라벨.TabIndex = 71
        Me.흡입구속도라벨.Tag = ""
        Me.흡입구속도라벨.Text = "흡입구속도"
        Me.흡입구속도라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '흡입구단면적라벨
        '
        Me.흡입구단면적라벨.AutoSize = True
        Me.흡입구단면적라벨.BackColor = System.Drawing.Color.Transparent
        Me.흡입구단면적라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.흡입구단면적라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.흡입구단면적라벨.Location = New System.Drawing.Point(13, 140)
        Me.흡입구단면적라벨.Name = "흡입구단면적라벨"
        Me.흡입구단면적라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.흡입구단면적라벨.Size = New System.Drawing.Size(77, 12)
        Me.흡입구단면적라벨.TabIndex = 70
        Me.흡입구단면적라벨.Tag = ""
        Me.흡입구단면적라벨.Text = "흡입구단면적"
        Me.흡입구단면적라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '흡입구경라벨
        '
        Me.흡입구경라벨.AutoSize = True
        Me.흡입구경라벨.BackColor = System.Drawing.Color.Transparent
        Me.흡입구경라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.흡입구경라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.흡입구경라벨.Location = New System.Drawing.Point(37, 114)
        Me.흡입구경라벨.Name = "흡입구경라벨"
        Me.흡입구경라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.흡입구경라벨.Size = New System.Drawing.Size(53, 12)
        Me.흡입구경라벨.TabIndex = 69
        Me.흡입구경라벨.Tag = ""
        Me.흡입구경라벨.Text = "흡입구경"
        Me.흡입구경라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(39, 68)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 163
        Me.Label39.Tag = ""
        Me.Label39.Text = "날개외경"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '팬회전수라벨
        '
        Me.팬회전수라벨.AutoSize = True
        Me.팬회전수라벨.BackColor = System.Drawing.Color.Transparent
        Me.팬회전수라벨.Cursor = System.Windows.Forms.Cursors.Default
        Me.팬회전수라벨.ForeColor = System.Drawing.SystemColors.ControlText
        Me.팬회전수라벨.Location = New System.Drawing.Point(39, 90)
        Me.팬회전수라벨.Name = "팬회전수라벨"
        Me.팬회전수라벨.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.팬회전수라벨.Size = New System.Drawing.Size(53, 12)
        Me.팬회전수라벨.TabIndex = 68
        Me.팬회전수라벨.Tag = ""
        Me.팬회전수라벨.Text = "팬회전수"
        Me.팬회전수라벨.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(25, 271)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 147
        Me.Label34.Tag = ""
        Me.Label34.Text = "송풍기방향"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(1, 361)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(89, 12)
        Me.Label31.TabIndex = 112
        Me.Label31.Text = "베어링지지방식"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub
End Class
End Namespace
