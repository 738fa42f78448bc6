Namespace ObnoNia
Partial Class frm_QA_시험성적서_이력관리
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Test_Temp = New System.Windows.Forms.TextBox()
        Me.FanSerial = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TestVolt = New System.Windows.Forms.ComboBox()
        Me.TestRPM9 = New System.Windows.Forms.TextBox()
        Me.TestVolt9 = New System.Windows.Forms.TextBox()
        Me.TestRPM8 = New System.Windows.Forms.TextBox()
        Me.TestVolt8 = New System.Windows.Forms.TextBox()
        Me.TestRPM7 = New System.Windows.Forms.TextBox()
        Me.TestVolt7 = New System.Windows.Forms.TextBox()
        Me.TestRPM6 = New System.Windows.Forms.TextBox()
        Me.TestVolt6 = New System.Windows.Forms.TextBox()
        Me.TestRPM5 = New System.Windows.Forms.TextBox()
        Me.TestVolt5 = New System.Windows.Forms.TextBox()
        Me.TestRPM4 = New System.Windows.Forms.TextBox()
        Me.TestVolt4 = New System.Windows.Forms.TextBox()
        Me.TestRPM3 = New System.Windows.Forms.TextBox()
        Me.TestVolt3 = New System.Windows.Forms.TextBox()
        Me.TestRPM1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Fan_Model = New System.Windows.Forms.Label()
        Me.Capacity = New System.Windows.Forms.Label()
        Me.BaPress = New System.Windows.Forms.Label()
        Me.FanSpeed = New System.Windows.Forms.Label()
        Me.TestVoltage = New System.Windows.Forms.Label()
        Me.SpGravity = New System.Windows.Forms.Label()
        Me.TestTemp = New System.Windows.Forms.Label()
        Me.TubeArea = New System.Windows.Forms.Label()
        Me.btVOLTCAL = New System.Windows.Forms.Button()
        Me.TestRPM2 = New System.Windows.Forms.TextBox()
        Me.TestVolt2 = New System.Windows.Forms.TextBox()
        Me.TestVolt1 = New System.Windows.Forms.TextBox()
        Me.DisCharge = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.stPress = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FanBearing = New System.Windows.Forms.Label()
        Me.TestTube = New System.Windows.Forms.ComboBox()
        Me.tbKW = New System.Windows.Forms.TextBox()
        Me.tbmmAq = New System.Windows.Forms.TextBox()
        Me.tbCMM = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pbGraph2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tB_DRPM = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tbSet_Temp = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblRPM = New System.Windows.Forms.Label()
        Me.tB_RPM = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Title = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FanNoise2 = New System.Windows.Forms.TextBox()
        Me.PulleyNoise1 = New System.Windows.Forms.TextBox()
        Me.FanNoise1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lvData1 = New System.Windows.Forms.ListView()
        Me.No3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.No9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Coupling = New System.Windows.Forms.TextBox()
        Me.BeltSize = New System.Windows.Forms.TextBox()
        Me.MotorPulley = New System.Windows.Forms.TextBox()
        Me.FanPulley = New System.Windows.Forms.TextBox()
        Me.BeltType = New System.Windows.Forms.TextBox()
        Me.BeltYeul = New System.Windows.Forms.TextBox()
        Me.MotorManufacturer = New System.Windows.Forms.TextBox()
        Me.MortorSerialNo = New System.Windows.Forms.TextBox()
        Me.RatedAmpare1 = New System.Windows.Forms.TextBox()
        Me.RatedAmpare = New System.Windows.Forms.TextBox()
        Me.VoltETC1 = New System.Windows.Forms.TextBox()
        Me.VoltETC = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Phase = New System.Windows.Forms.Label()
        Me.Pole = New System.Windows.Forms.Label()
        Me.RatedOutput = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LblManufacturer = New System.Windows.Forms.Label()
        Me.LabelMotorSerial = New System.Windows.Forms.Label()
        Me.LblPowerFactor = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Efficiency = New System.Windows.Forms.Label()
        Me.MotorEff = New System.Windows.Forms.Label()
        Me.Cycle = New System.Windows.Forms.ComboBox()
        Me.MotorType = New System.Windows.Forms.Label()
        Me.PowerFactor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MotorEfficeincy = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Insulation = New System.Windows.Forms.Label()
        Me.color_4 = New System.Windows.Forms.Label()
        Me.color_3 = New System.Windows.Forms.Label()
        Me.color_2 = New System.Windows.Forms.Label()
        Me.color_1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_RPM = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_AT = New System.Windows.Forms.CheckBox()
        Me.CB_20 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PulleyNoise4 = New System.Windows.Forms.TextBox()
        Me.FanNoise4 = New System.Windows.Forms.TextBox()
        Me.NoiseLevel = New System.Windows.Forms.TextBox()
        Me.PulleyNoise3 = New System.Windows.Forms.TextBox()
        Me.FanNoise3 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PulleyNoise2 = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGraph2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Test_Temp
        '
        Me.Test_Temp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Test_Temp.Location = New System.Drawing.Point(618, 74)
        Me.Test_Temp.Name = "Test_Temp"
        Me.Test_Temp.Size = New System.Drawing.Size(42, 21)
        Me.Test_Temp.TabIndex = 20
        Me.Test_Temp.Tag = ""
        Me.Test_Temp.Text = "20"
        '
        'FanSerial
        '
        Me.FanSerial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanSerial.Location = New System.Drawing.Point(618, 52)
        Me.FanSerial.Name = "FanSerial"
        Me.FanSerial.Size = New System.Drawing.Size(111, 21)
        Me.FanSerial.TabIndex = 19
        Me.FanSerial.Tag = ""
        Me.FanSerial.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(333, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Test Volt"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TestVolt
        '
        Me.TestVolt.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TestVolt.FormatString = "N0"
        Me.TestVolt.FormattingEnabled = True
        Me.TestVolt.Items.AddRange(New Object() {"200", "220", "380", "400", "440", "460"})
        Me.TestVolt.Location = New System.Drawing.Point(389, 74)
        Me.TestVolt.Name = "TestVolt"
        Me.TestVolt.Size = New System.Drawing.Size(60, 20)
        Me.TestVolt.TabIndex = 0
        '
        'TestRPM9
        '
        Me.TestRPM9.Location = New System.Drawing.Point(490, 96)
        Me.TestRPM9.Name = "TestRPM9"
        Me.TestRPM9.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM9.TabIndex = 9
        Me.TestRPM9.Tag = "18"
        Me.TestRPM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt9
        '
        Me.TestVolt9.Location = New System.Drawing.Point(490, 121)
        Me.TestVolt9.Name = "TestVolt9"
        Me.TestVolt9.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt9.TabIndex = 18
        Me.TestVolt9.Tag = "8"
        Me.TestVolt9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM8
        '
        Me.TestRPM8.Location = New System.Drawing.Point(440, 96)
        Me.TestRPM8.Name = "TestRPM8"
        Me.TestRPM8.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM8.TabIndex = 8
        Me.TestRPM8.Tag = "17"
        Me.TestRPM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt8
        '
        Me.TestVolt8.Location = New System.Drawing.Point(440, 121)
        Me.TestVolt8.Name = "TestVolt8"
        Me.TestVolt8.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt8.TabIndex = 17
        Me.TestVolt8.Tag = "7"
        Me.TestVolt8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM7
        '
        Me.TestRPM7.Location = New System.Drawing.Point(390, 96)
        Me.TestRPM7.Name = "TestRPM7"
        Me.TestRPM7.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM7.TabIndex = 7
        Me.TestRPM7.Tag = "16"
        Me.TestRPM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt7
        '
        Me.TestVolt7.Location = New System.Drawing.Point(390, 121)
        Me.TestVolt7.Name = "TestVolt7"
        Me.TestVolt7.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt7.TabIndex = 16
        Me.TestVolt7.Tag = "6"
        Me.TestVolt7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM6
        '
        Me.TestRPM6.Location = New System.Drawing.Point(340, 96)
        Me.TestRPM6.Name = "TestRPM6"
        Me.TestRPM6.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM6.TabIndex = 6
        Me.TestRPM6.Tag = "15"
        Me.TestRPM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt6
        '
        Me.TestVolt6.Location = New System.Drawing.Point(340, 121)
        Me.TestVolt6.Name = "TestVolt6"
        Me.TestVolt6.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt6.TabIndex = 15
        Me.TestVolt6.Tag = "5"
        Me.TestVolt6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM5
        '
        Me.TestRPM5.Location = New System.Drawing.Point(290, 96)
        Me.TestRPM5.Name = "TestRPM5"
        Me.TestRPM5.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM5.TabIndex = 5
        Me.TestRPM5.Tag = "14"
        Me.TestRPM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt5
        '
        Me.TestVolt5.Location = New System.Drawing.Point(290, 121)
        Me.TestVolt5.Name = "TestVolt5"
        Me.TestVolt5.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt5.TabIndex = 14
        Me.TestVolt5.Tag = "4"
        Me.TestVolt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM4
        '
        Me.TestRPM4.Location = New System.Drawing.Point(240, 96)
        Me.TestRPM4.Name = "TestRPM4"
        Me.TestRPM4.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM4.TabIndex = 4
        Me.TestRPM4.Tag = "13"
        Me.TestRPM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt4
        '
        Me.TestVolt4.Location = New System.Drawing.Point(240, 121)
        Me.TestVolt4.Name = "TestVolt4"
        Me.TestVolt4.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt4.TabIndex = 13
        Me.TestVolt4.Tag = "3"
        Me.TestVolt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM3
        '
        Me.TestRPM3.Location = New System.Drawing.Point(190, 96)
        Me.TestRPM3.Name = "TestRPM3"
        Me.TestRPM3.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM3.TabIndex = 3
        Me.TestRPM3.Tag = "12"
        Me.TestRPM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt3
        '
        Me.TestVolt3.Location = New System.Drawing.Point(190, 121)
        Me.TestVolt3.Name = "TestVolt3"
        Me.TestVolt3.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt3.TabIndex = 12
        Me.TestVolt3.Tag = "2"
        Me.TestVolt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestRPM1
        '
        Me.TestRPM1.Location = New System.Drawing.Point(90, 96)
        Me.TestRPM1.Name = "TestRPM1"
        Me.TestRPM1.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM1.TabIndex = 1
        Me.TestRPM1.Tag = "10"
        Me.TestRPM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label47.Location = New System.Drawing.Point(542, 105)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(165, 12)
        Me.Label47.TabIndex = 34
        Me.Label47.Text = "Test Tube                    mm"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Fan_Model
        '
        Me.Fan_Model.AutoSize = True
        Me.Fan_Model.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Fan_Model.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Fan_Model.Location = New System.Drawing.Point(7, 13)
        Me.Fan_Model.Name = "Fan_Model"
        Me.Fan_Model.Size = New System.Drawing.Size(65, 12)
        Me.Fan_Model.TabIndex = 28
        Me.Fan_Model.Text = "Fan Model"
        Me.Fan_Model.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Capacity
        '
        Me.Capacity.AutoSize = True
        Me.Capacity.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Capacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Capacity.Location = New System.Drawing.Point(320, 13)
        Me.Capacity.Name = "Capacity"
        Me.Capacity.Size = New System.Drawing.Size(55, 12)
        Me.Capacity.TabIndex = 29
        Me.Capacity.Text = "Capacity"
        Me.Capacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BaPress
        '
        Me.BaPress.AutoSize = True
        Me.BaPress.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BaPress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BaPress.Location = New System.Drawing.Point(320, 55)
        Me.BaPress.Name = "BaPress"
        Me.BaPress.Size = New System.Drawing.Size(61, 12)
        Me.BaPress.TabIndex = 33
        Me.BaPress.Text = "Ba Press'"
        Me.BaPress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FanSpeed
        '
        Me.FanSpeed.AutoSize = True
        Me.FanSpeed.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FanSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FanSpeed.Location = New System.Drawing.Point(7, 34)
        Me.FanSpeed.Name = "FanSpeed"
        Me.FanSpeed.Size = New System.Drawing.Size(62, 12)
        Me.FanSpeed.TabIndex = 30
        Me.FanSpeed.Text = "FanSpeed"
        Me.FanSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TestVoltage
        '
        Me.TestVoltage.AutoSize = True
        Me.TestVoltage.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TestVoltage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TestVoltage.Location = New System.Drawing.Point(7, 122)
        Me.TestVoltage.Name = "TestVoltage"
        Me.TestVoltage.Size = New System.Drawing.Size(80, 12)
        Me.TestVoltage.TabIndex = 36
        Me.TestVoltage.Text = "Test Voltage:"
        Me.TestVoltage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SpGravity
        '
        Me.SpGravity.AutoSize = True
        Me.SpGravity.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SpGravity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SpGravity.Location = New System.Drawing.Point(6, 55)
        Me.SpGravity.Name = "SpGravity"
        Me.SpGravity.Size = New System.Drawing.Size(63, 12)
        Me.SpGravity.TabIndex = 32
        Me.SpGravity.Text = "Sp'Gravity"
        Me.SpGravity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TestTemp
        '
        Me.TestTemp.AutoSize = True
        Me.TestTemp.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TestTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TestTemp.Location = New System.Drawing.Point(542, 82)
        Me.TestTemp.Name = "TestTemp"
        Me.TestTemp.Size = New System.Drawing.Size(135, 12)
        Me.TestTemp.TabIndex = 43
        Me.TestTemp.Text = "Test Temp. :           ℃"
        Me.TestTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TubeArea
        '
        Me.TubeArea.AutoSize = True
        Me.TubeArea.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TubeArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TubeArea.Location = New System.Drawing.Point(542, 124)
        Me.TubeArea.Name = "TubeArea"
        Me.TubeArea.Size = New System.Drawing.Size(64, 12)
        Me.TubeArea.TabIndex = 35
        Me.TubeArea.Text = "Tube Area"
        Me.TubeArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btVOLTCAL
        '
        Me.btVOLTCAL.Location = New System.Drawing.Point(455, 73)
        Me.btVOLTCAL.Name = "btVOLTCAL"
        Me.btVOLTCAL.Size = New System.Drawing.Size(79, 23)
        Me.btVOLTCAL.TabIndex = 79
        Me.btVOLTCAL.Text = "Volt재계산"
        Me.btVOLTCAL.UseVisualStyleBackColor = True
        '
        'TestRPM2
        '
        Me.TestRPM2.Location = New System.Drawing.Point(140, 96)
        Me.TestRPM2.Name = "TestRPM2"
        Me.TestRPM2.Size = New System.Drawing.Size(44, 21)
        Me.TestRPM2.TabIndex = 2
        Me.TestRPM2.Tag = "11"
        Me.TestRPM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt2
        '
        Me.TestVolt2.Location = New System.Drawing.Point(140, 121)
        Me.TestVolt2.Name = "TestVolt2"
        Me.TestVolt2.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt2.TabIndex = 11
        Me.TestVolt2.Tag = "1"
        Me.TestVolt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TestVolt1
        '
        Me.TestVolt1.Location = New System.Drawing.Point(90, 121)
        Me.TestVolt1.Name = "TestVolt1"
        Me.TestVolt1.Size = New System.Drawing.Size(44, 21)
        Me.TestVolt1.TabIndex = 10
        Me.TestVolt1.Tag = "0"
        Me.TestVolt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DisCharge
        '
        Me.DisCharge.AutoSize = True
        Me.DisCharge.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DisCharge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DisCharge.Location = New System.Drawing.Point(6, 74)
        Me.DisCharge.Name = "DisCharge"
        Me.DisCharge.Size = New System.Drawing.Size(64, 12)
        Me.DisCharge.TabIndex = 54
        Me.DisCharge.Text = "DisCharge"
        Me.DisCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(542, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 12)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Fan Serial"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbGraph
        '
        Me.pbGraph.AccessibleName = "Picture"
        Me.pbGraph.BackColor = System.Drawing.Color.Gray
        Me.pbGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(500, 584)
        Me.pbGraph.TabIndex = 3
        Me.pbGraph.TabStop = False
        '
        'stPress
        '
        Me.stPress.AutoSize = True
        Me.stPress.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stPress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.stPress.Location = New System.Drawing.Point(551, 13)
        Me.stPress.Name = "stPress"
        Me.stPress.Size = New System.Drawing.Size(48, 12)
        Me.stPress.TabIndex = 44
        Me.stPress.Text = "stPress"
        Me.stPress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(11, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Test RPM : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FanBearing
        '
        Me.FanBearing.AutoSize = True
        Me.FanBearing.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FanBearing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FanBearing.Location = New System.Drawing.Point(321, 34)
        Me.FanBearing.Name = "FanBearing"
        Me.FanBearing.Size = New System.Drawing.Size(73, 12)
        Me.FanBearing.TabIndex = 31
        Me.FanBearing.Text = "Fan Bearing"
        Me.FanBearing.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TestTube
        '
        Me.TestTube.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TestTube.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TestTube.FormatString = "N0"
        Me.TestTube.FormattingEnabled = True
        Me.TestTube.Items.AddRange(New Object() {"135", "195", "250", "300", "400", "500", "600", "700", "850", "1000", "1100", "1200", "1400", "1600", "1750", "1940", "2200", "2400", "2600", "3000"})
        Me.TestTube.Location = New System.Drawing.Point(618, 97)
        Me.TestTube.Name = "TestTube"
        Me.TestTube.Size = New System.Drawing.Size(60, 20)
        Me.TestTube.TabIndex = 21
        '
        'tbKW
        '
        Me.tbKW.BackColor = System.Drawing.Color.White
        Me.tbKW.Location = New System.Drawing.Point(126, 36)
        Me.tbKW.Name = "tbKW"
        Me.tbKW.Size = New System.Drawing.Size(44, 21)
        Me.tbKW.TabIndex = 19
        Me.tbKW.TabStop = False
        Me.tbKW.Tag = "18"
        Me.tbKW.Text = "1.00"
        Me.tbKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbmmAq
        '
        Me.tbmmAq.BackColor = System.Drawing.Color.White
        Me.tbmmAq.Location = New System.Drawing.Point(70, 36)
        Me.tbmmAq.Name = "tbmmAq"
        Me.tbmmAq.Size = New System.Drawing.Size(44, 21)
        Me.tbmmAq.TabIndex = 18
        Me.tbmmAq.TabStop = False
        Me.tbmmAq.Tag = "18"
        Me.tbmmAq.Text = "1.00"
        Me.tbmmAq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbCMM
        '
        Me.tbCMM.BackColor = System.Drawing.Color.White
        Me.tbCMM.Location = New System.Drawing.Point(16, 36)
        Me.tbCMM.Name = "tbCMM"
        Me.tbCMM.Size = New System.Drawing.Size(44, 21)
        Me.tbCMM.TabIndex = 17
        Me.tbCMM.TabStop = False
        Me.tbCMM.Tag = "18"
        Me.tbCMM.Text = "1.00"
        Me.tbCMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(129, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "축동력"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(85, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "정압"
        '
        'pbGraph2
        '
        Me.pbGraph2.AccessibleName = "Picture"
        Me.pbGraph2.BackColor = System.Drawing.Color.Gray
        Me.pbGraph2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbGraph2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph2.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph2.Name = "pbGraph2"
        Me.pbGraph2.Size = New System.Drawing.Size(500, 584)
        Me.pbGraph2.TabIndex = 5
        Me.pbGraph2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(31, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "풍량"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tbKW)
        Me.GroupBox5.Controls.Add(Me.tbmmAq)
        Me.GroupBox5.Controls.Add(Me.tbCMM)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(182, 67)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "성능곡선 미세조정(배율)"
        '
        'tB_DRPM
        '
        Me.tB_DRPM.BackColor = System.Drawing.Color.Yellow
        Me.tB_DRPM.Enabled = False
        Me.tB_DRPM.Location = New System.Drawing.Point(96, 37)
        Me.tB_DRPM.Name = "tB_DRPM"
        Me.tB_DRPM.Size = New System.Drawing.Size(63, 21)
        Me.tB_DRPM.TabIndex = 13
        Me.tB_DRPM.TabStop = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(164, 18)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(79, 12)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "사용자 RPM"
        '
        'tbSet_Temp
        '
        Me.tbSet_Temp.BackColor = System.Drawing.Color.White
        Me.tbSet_Temp.Location = New System.Drawing.Point(12, 33)
        Me.tbSet_Temp.Name = "tbSet_Temp"
        Me.tbSet_Temp.Size = New System.Drawing.Size(34, 21)
        Me.tbSet_Temp.TabIndex = 20
        Me.tbSet_Temp.TabStop = False
        Me.tbSet_Temp.Tag = "18"
        Me.tbSet_Temp.Text = "20"
        Me.tbSet_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Location = New System.Drawing.Point(502, 520)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(248, 72)
        Me.Panel5.TabIndex = 5
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.tbSet_Temp)
        Me.GroupBox6.Controls.Add(Me.tB_DRPM)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.lblRPM)
        Me.GroupBox6.Controls.Add(Me.tB_RPM)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(248, 67)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "사용자조건"
        '
        'lblRPM
        '
        Me.lblRPM.AutoSize = True
        Me.lblRPM.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRPM.Location = New System.Drawing.Point(92, 18)
        Me.lblRPM.Name = "lblRPM"
        Me.lblRPM.Size = New System.Drawing.Size(71, 12)
        Me.lblRPM.TabIndex = 0
        Me.lblRPM.Text = "설계 RPM "
        '
        'tB_RPM
        '
        Me.tB_RPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tB_RPM.Location = New System.Drawing.Point(165, 36)
        Me.tB_RPM.Name = "tB_RPM"
        Me.tB_RPM.Size = New System.Drawing.Size(63, 21)
        Me.tB_RPM.TabIndex = 14
        Me.tB_RPM.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(43, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "[℃]"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(10, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "사용자 온도"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GroupBox5)
        Me.Panel7.Location = New System.Drawing.Point(308, 521)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(182, 71)
        Me.Panel7.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(135, 517)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Axial"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(6, 561)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Pully "
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label26.Location = New System.Drawing.Point(64, 517)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 23)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Vert"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(6, 539)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Fan"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label32.Location = New System.Drawing.Point(222, 539)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "(℃)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label36.Location = New System.Drawing.Point(64, 539)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 23)
        Me.Label36.TabIndex = 8
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label41.Location = New System.Drawing.Point(64, 561)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 23)
        Me.Label41.TabIndex = 13
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label31.Location = New System.Drawing.Point(222, 517)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "dB(A)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(170, 517)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 23)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Noise"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.pbGraph)
        Me.Panel8.Controls.Add(Me.pbGraph2)
        Me.Panel8.Location = New System.Drawing.Point(756, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(500, 584)
        Me.Panel8.TabIndex = 6
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(103, 517)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 23)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Hor"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(103, 539)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 23)
        Me.Label35.TabIndex = 9
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label40.Location = New System.Drawing.Point(103, 561)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 23)
        Me.Label40.TabIndex = 14
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(135, 539)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 23)
        Me.Label34.TabIndex = 10
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label39.Location = New System.Drawing.Point(135, 561)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 23)
        Me.Label39.TabIndex = 15
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label37.Location = New System.Drawing.Point(222, 561)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 23)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "(℃)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label30.Location = New System.Drawing.Point(6, 517)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Test_Temp)
        Me.GroupBox1.Controls.Add(Me.FanSerial)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TestVolt)
        Me.GroupBox1.Controls.Add(Me.TestRPM9)
        Me.GroupBox1.Controls.Add(Me.TestVolt9)
        Me.GroupBox1.Controls.Add(Me.TestRPM8)
        Me.GroupBox1.Controls.Add(Me.TestVolt8)
        Me.GroupBox1.Controls.Add(Me.TestRPM7)
        Me.GroupBox1.Controls.Add(Me.TestVolt7)
        Me.GroupBox1.Controls.Add(Me.TestRPM6)
        Me.GroupBox1.Controls.Add(Me.TestVolt6)
        Me.GroupBox1.Controls.Add(Me.TestRPM5)
        Me.GroupBox1.Controls.Add(Me.TestVolt5)
        Me.GroupBox1.Controls.Add(Me.TestRPM4)
        Me.GroupBox1.Controls.Add(Me.TestVolt4)
        Me.GroupBox1.Controls.Add(Me.TestRPM3)
        Me.GroupBox1.Controls.Add(Me.TestVolt3)
        Me.GroupBox1.Controls.Add(Me.TestRPM1)
        Me.GroupBox1.Controls.Add(Me.TestRPM2)
        Me.GroupBox1.Controls.Add(Me.TestVolt2)
        Me.GroupBox1.Controls.Add(Me.TestVolt1)
        Me.GroupBox1.Controls.Add(Me.DisCharge)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.stPress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.FanBearing)
        Me.GroupBox1.Controls.Add(Me.TestTube)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Fan_Model)
        Me.GroupBox1.Controls.Add(Me.Capacity)
        Me.GroupBox1.Controls.Add(Me.BaPress)
        Me.GroupBox1.Controls.Add(Me.FanSpeed)
        Me.GroupBox1.Controls.Add(Me.TestVoltage)
        Me.GroupBox1.Controls.Add(Me.SpGravity)
        Me.GroupBox1.Controls.Add(Me.TestTemp)
        Me.GroupBox1.Controls.Add(Me.TubeArea)
        Me.GroupBox1.Controls.Add(Me.btVOLTCAL)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(742, 146)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fan Specification"
        '
        'Title
        '
        Me.Title.Text = "Indication/Number"
        Me.Title.Width = 162
        '
        'No1
        '
        Me.No1.Text = "1"
        Me.No1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No1.Width = 58
        '
        'No2
        '
        Me.No2.Text = "2"
        Me.No2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No2.Width = 58
        '
        'FanNoise2
        '
        Me.FanNoise2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanNoise2.Location = New System.Drawing.Point(104, 540)
        Me.FanNoise2.Name = "FanNoise2"
        Me.FanNoise2.Size = New System.Drawing.Size(32, 21)
        Me.FanNoise2.TabIndex = 9
        Me.FanNoise2.Tag = "18"
        Me.FanNoise2.Text = "0"
        Me.FanNoise2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PulleyNoise1
        '
        Me.PulleyNoise1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulleyNoise1.Location = New System.Drawing.Point(67, 562)
        Me.PulleyNoise1.Name = "PulleyNoise1"
        Me.PulleyNoise1.Size = New System.Drawing.Size(37, 21)
        Me.PulleyNoise1.TabIndex = 11
        Me.PulleyNoise1.Tag = "18"
        Me.PulleyNoise1.Text = "0"
        Me.PulleyNoise1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FanNoise1
        '
        Me.FanNoise1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanNoise1.Location = New System.Drawing.Point(66, 541)
        Me.FanNoise1.Name = "FanNoise1"
        Me.FanNoise1.Size = New System.Drawing.Size(37, 21)
        Me.FanNoise1.TabIndex = 2
        Me.FanNoise1.Tag = "18"
        Me.FanNoise1.Text = "0"
        Me.FanNoise1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label38.Location = New System.Drawing.Point(170, 561)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(52, 23)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "UnLoad"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label33.Location = New System.Drawing.Point(170, 539)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 23)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Load"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvData1
        '
        Me.lvData1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Title, Me.No1, Me.No2, Me.No3, Me.No4, Me.No5, Me.No6, Me.No7, Me.No8, Me.No9})
        Me.lvData1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvData1.FullRowSelect = True
        Me.lvData1.GridLines = True
        Me.lvData1.LabelWrap = False
        Me.lvData1.Location = New System.Drawing.Point(6, 295)
        Me.lvData1.MultiSelect = False
        Me.lvData1.Name = "lvData1"
        Me.lvData1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lvData1.Size = New System.Drawing.Size(744, 219)
        Me.lvData1.TabIndex = 0
        Me.lvData1.TabStop = False
        Me.lvData1.UseCompatibleStateImageBehavior = False
        Me.lvData1.View = System.Windows.Forms.View.Details
        '
        'No3
        '
        Me.No3.Text = "3"
        Me.No3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No3.Width = 62
        '
        'No4
        '
        Me.No4.Text = "4"
        Me.No4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No4.Width = 66
        '
        'No5
        '
        Me.No5.Text = "5"
        Me.No5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No5.Width = 62
        '
        'No6
        '
        Me.No6.Text = "6"
        Me.No6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No6.Width = 62
        '
        'No7
        '
        Me.No7.Text = "7"
        Me.No7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No7.Width = 62
        '
        'No8
        '
        Me.No8.Text = "8"
        Me.No8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No8.Width = 64
        '
        'No9
        '
        Me.No9.Text = "9"
        Me.No9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.No9.Width = 62
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.GroupBox2)
        Me.Panel10.Location = New System.Drawing.Point(6, 155)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(745, 134)
        Me.Panel10.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Coupling)
        Me.GroupBox2.Controls.Add(Me.BeltSize)
        Me.GroupBox2.Controls.Add(Me.MotorPulley)
        Me.GroupBox2.Controls.Add(Me.FanPulley)
        Me.GroupBox2.Controls.Add(Me.BeltType)
        Me.GroupBox2.Controls.Add(Me.BeltYeul)
        Me.GroupBox2.Controls.Add(Me.MotorManufacturer)
        Me.GroupBox2.Controls.Add(Me.MortorSerialNo)
        Me.GroupBox2.Controls.Add(Me.RatedAmpare1)
        Me.GroupBox2.Controls.Add(Me.RatedAmpare)
        Me.GroupBox2.Controls.Add(Me.VoltETC1)
        Me.GroupBox2.Controls.Add(Me.VoltETC)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Phase)
        Me.GroupBox2.Controls.Add(Me.Pole)
        Me.GroupBox2.Controls.Add(Me.RatedOutput)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.LblManufacturer)
        Me.GroupBox2.Controls.Add(Me.LabelMotorSerial)
        Me.GroupBox2.Controls.Add(Me.LblPowerFactor)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Efficiency)
        Me.GroupBox2.Controls.Add(Me.MotorEff)
        Me.GroupBox2.Controls.Add(Me.Cycle)
        Me.GroupBox2.Controls.Add(Me.MotorType)
        Me.GroupBox2.Controls.Add(Me.PowerFactor)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.MotorEfficeincy)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Insulation)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(745, 127)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Motor Specification"
        '
        'Coupling
        '
        Me.Coupling.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Coupling.Location = New System.Drawing.Point(636, 100)
        Me.Coupling.Name = "Coupling"
        Me.Coupling.Size = New System.Drawing.Size(103, 21)
        Me.Coupling.TabIndex = 17
        Me.Coupling.Tag = "18"
        Me.Coupling.Text = "-"
        '
        'BeltSize
        '
        Me.BeltSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeltSize.Location = New System.Drawing.Point(525, 100)
        Me.BeltSize.Name = "BeltSize"
        Me.BeltSize.Size = New System.Drawing.Size(58, 21)
        Me.BeltSize.TabIndex = 16
        Me.BeltSize.Tag = "18"
        Me.BeltSize.Text = "-"
        '
        'MotorPulley
        '
        Me.MotorPulley.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MotorPulley.Location = New System.Drawing.Point(403, 103)
        Me.MotorPulley.Name = "MotorPulley"
        Me.MotorPulley.Size = New System.Drawing.Size(58, 21)
        Me.MotorPulley.TabIndex = 15
        Me.MotorPulley.Tag = "18"
        Me.MotorPulley.Text = "-"
        '
        'FanPulley
        '
        Me.FanPulley.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanPulley.Location = New System.Drawing.Point(263, 100)
        Me.FanPulley.Name = "FanPulley"
        Me.FanPulley.Size = New System.Drawing.Size(58, 21)
        Me.FanPulley.TabIndex = 14
        Me.FanPulley.Tag = "18"
        Me.FanPulley.Text = "-"
        '
        'BeltType
        '
        Me.BeltType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeltType.Location = New System.Drawing.Point(166, 97)
        Me.BeltType.Name = "BeltType"
        Me.BeltType.Size = New System.Drawing.Size(27, 21)
        Me.BeltType.TabIndex = 13
        Me.BeltType.Tag = "18"
        Me.BeltType.Text = "-"
        '
        'BeltYeul
        '
        Me.BeltYeul.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BeltYeul.Location = New System.Drawing.Point(89, 97)
        Me.BeltYeul.Name = "BeltYeul"
        Me.BeltYeul.Size = New System.Drawing.Size(27, 21)
        Me.BeltYeul.TabIndex = 12
        Me.BeltYeul.Tag = "18"
        Me.BeltYeul.Text = "-"
        '
        'MotorManufacturer
        '
        Me.MotorManufacturer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MotorManufacturer.Location = New System.Drawing.Point(349, 80)
        Me.MotorManufacturer.Name = "MotorManufacturer"
        Me.MotorManufacturer.Size = New System.Drawing.Size(121, 21)
        Me.MotorManufacturer.TabIndex = 11
        Me.MotorManufacturer.Tag = "18"
        Me.MotorManufacturer.Text = "-"
        '
        'MortorSerialNo
        '
        Me.MortorSerialNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MortorSerialNo.Location = New System.Drawing.Point(86, 70)
        Me.MortorSerialNo.Name = "MortorSerialNo"
        Me.MortorSerialNo.Size = New System.Drawing.Size(87, 21)
        Me.MortorSerialNo.TabIndex = 10
        Me.MortorSerialNo.Tag = "18"
        Me.MortorSerialNo.Text = "-"
        '
        'RatedAmpare1
        '
        Me.RatedAmpare1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RatedAmpare1.Location = New System.Drawing.Point(307, 34)
        Me.RatedAmpare1.Name = "RatedAmpare1"
        Me.RatedAmpare1.Size = New System.Drawing.Size(35, 21)
        Me.RatedAmpare1.TabIndex = 3
        Me.RatedAmpare1.Tag = "18"
        Me.RatedAmpare1.Text = "-"
        '
        'RatedAmpare
        '
        Me.RatedAmpare.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RatedAmpare.Location = New System.Drawing.Point(266, 34)
        Me.RatedAmpare.Name = "RatedAmpare"
        Me.RatedAmpare.Size = New System.Drawing.Size(35, 21)
        Me.RatedAmpare.TabIndex = 2
        Me.RatedAmpare.Tag = "18"
        Me.RatedAmpare.Text = "-"
        '
        'VoltETC1
        '
        Me.VoltETC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VoltETC1.Location = New System.Drawing.Point(98, 32)
        Me.VoltETC1.Name = "VoltETC1"
        Me.VoltETC1.Size = New System.Drawing.Size(30, 21)
        Me.VoltETC1.TabIndex = 1
        Me.VoltETC1.Tag = "18"
        Me.VoltETC1.Text = "-"
        '
        'VoltETC
        '
        Me.VoltETC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VoltETC.Location = New System.Drawing.Point(60, 32)
        Me.VoltETC.Name = "VoltETC"
        Me.VoltETC.Size = New System.Drawing.Size(30, 21)
        Me.VoltETC.TabIndex = 0
        Me.VoltETC.Tag = "18"
        Me.VoltETC.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(299, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "/"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(87, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "/"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Phase
        '
        Me.Phase.AutoSize = True
        Me.Phase.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Phase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Phase.Location = New System.Drawing.Point(618, 17)
        Me.Phase.Name = "Phase"
        Me.Phase.Size = New System.Drawing.Size(76, 12)
        Me.Phase.TabIndex = 0
        Me.Phase.Text = "Phase: 3[Φ]"
        Me.Phase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pole
        '
        Me.Pole.AutoSize = True
        Me.Pole.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Pole.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pole.Location = New System.Drawing.Point(484, 17)
        Me.Pole.Name = "Pole"
        Me.Pole.Size = New System.Drawing.Size(67, 12)
        Me.Pole.TabIndex = 0
        Me.Pole.Text = "Pole : 4[p]"
        Me.Pole.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RatedOutput
        '
        Me.RatedOutput.AutoSize = True
        Me.RatedOutput.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.RatedOutput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RatedOutput.Location = New System.Drawing.Point(270, 17)
        Me.RatedOutput.Name = "RatedOutput"
        Me.RatedOutput.Size = New System.Drawing.Size(177, 12)
        Me.RatedOutput.TabIndex = 0
        Me.RatedOutput.Text = "RatedOutput : 7.5[KW] (10 HP)"
        Me.RatedOutput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(580, 106)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(55, 12)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Coupling"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label52.Location = New System.Drawing.Point(467, 109)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 12)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Belt Size"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label51.Location = New System.Drawing.Point(325, 106)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(76, 12)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Motor Pulley"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label50.Location = New System.Drawing.Point(195, 106)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 12)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Fan Pulley"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(7, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(158, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Drived:Pulley         ty  Row"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblManufacturer
        '
        Me.LblManufacturer.AutoSize = True
        Me.LblManufacturer.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblManufacturer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblManufacturer.Location = New System.Drawing.Point(270, 80)
        Me.LblManufacturer.Name = "LblManufacturer"
        Me.LblManufacturer.Size = New System.Drawing.Size(79, 12)
        Me.LblManufacturer.TabIndex = 0
        Me.LblManufacturer.Text = "Manufacturer"
        Me.LblManufacturer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelMotorSerial
        '
        Me.LabelMotorSerial.AutoSize = True
        Me.LabelMotorSerial.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelMotorSerial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelMotorSerial.Location = New System.Drawing.Point(7, 77)
        Me.LabelMotorSerial.Name = "LabelMotorSerial"
        Me.LabelMotorSerial.Size = New System.Drawing.Size(73, 12)
        Me.LabelMotorSerial.TabIndex = 0
        Me.LabelMotorSerial.Text = "Motor Serial"
        Me.LabelMotorSerial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPowerFactor
        '
        Me.LblPowerFactor.AutoSize = True
        Me.LblPowerFactor.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LblPowerFactor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPowerFactor.Location = New System.Drawing.Point(484, 59)
        Me.LblPowerFactor.Name = "LblPowerFactor"
        Me.LblPowerFactor.Size = New System.Drawing.Size(80, 12)
        Me.LblPowerFactor.TabIndex = 0
        Me.LblPowerFactor.Text = "Power Factor"
        Me.LblPowerFactor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(619, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "[%]"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Efficiency
        '
        Me.Efficiency.AutoSize = True
        Me.Efficiency.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Efficiency.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Efficiency.Location = New System.Drawing.Point(270, 59)
        Me.Efficiency.Name = "Efficiency"
        Me.Efficiency.Size = New System.Drawing.Size(60, 12)
        Me.Efficiency.TabIndex = 0
        Me.Efficiency.Text = "Efficiency"
        Me.Efficiency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MotorEff
        '
        Me.MotorEff.AutoSize = True
        Me.MotorEff.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MotorEff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MotorEff.Location = New System.Drawing.Point(7, 56)
        Me.MotorEff.Name = "MotorEff"
        Me.MotorEff.Size = New System.Drawing.Size(96, 12)
        Me.MotorEff.TabIndex = 0
        Me.MotorEff.Text = "Motor Efficiency"
        Me.MotorEff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cycle
        '
        Me.Cycle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cycle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cycle.FormatString = "N0"
        Me.Cycle.FormattingEnabled = True
        Me.Cycle.Items.AddRange(New Object() {"50", "60"})
        Me.Cycle.Location = New System.Drawing.Point(415, 35)
        Me.Cycle.Name = "Cycle"
        Me.Cycle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cycle.Size = New System.Drawing.Size(59, 20)
        Me.Cycle.TabIndex = 7
        '
        'MotorType
        '
        Me.MotorType.AutoSize = True
        Me.MotorType.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MotorType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MotorType.Location = New System.Drawing.Point(7, 17)
        Me.MotorType.Name = "MotorType"
        Me.MotorType.Size = New System.Drawing.Size(70, 12)
        Me.MotorType.TabIndex = 0
        Me.MotorType.Text = "MotorType:"
        Me.MotorType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PowerFactor
        '
        Me.PowerFactor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PowerFactor.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PowerFactor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PowerFactor.Location = New System.Drawing.Point(566, 53)
        Me.PowerFactor.Name = "PowerFactor"
        Me.PowerFactor.Size = New System.Drawing.Size(50, 21)
        Me.PowerFactor.TabIndex = 9
        Me.PowerFactor.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(400, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "[%]"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(7, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Voltage"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(371, 38)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 12)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Cycle"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(136, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "[V]"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(164, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Rated Ampare :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MotorEfficeincy
        '
        Me.MotorEfficeincy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MotorEfficeincy.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MotorEfficeincy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MotorEfficeincy.Location = New System.Drawing.Point(349, 56)
        Me.MotorEfficeincy.Name = "MotorEfficeincy"
        Me.MotorEfficeincy.Size = New System.Drawing.Size(52, 21)
        Me.MotorEfficeincy.TabIndex = 8
        Me.MotorEfficeincy.Text = "-"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(340, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "[A]"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Insulation
        '
        Me.Insulation.AutoSize = True
        Me.Insulation.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Insulation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Insulation.Location = New System.Drawing.Point(485, 37)
        Me.Insulation.Name = "Insulation"
        Me.Insulation.Size = New System.Drawing.Size(200, 12)
        Me.Insulation.TabIndex = 0
        Me.Insulation.Text = "Insulation : F Class Temp.Rise : F"
        Me.Insulation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'color_4
        '
        Me.color_4.AutoSize = True
        Me.color_4.BackColor = System.Drawing.Color.Red
        Me.color_4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.color_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.color_4.Location = New System.Drawing.Point(1007, 32)
        Me.color_4.Name = "color_4"
        Me.color_4.Size = New System.Drawing.Size(175, 12)
        Me.color_4.TabIndex = 0
        Me.color_4.Text = "사용자(20'C) 사용자 RPM 특성"
        Me.color_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'color_3
        '
        Me.color_3.AutoSize = True
        Me.color_3.BackColor = System.Drawing.Color.White
        Me.color_3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.color_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.color_3.Location = New System.Drawing.Point(1007, 10)
        Me.color_3.Name = "color_3"
        Me.color_3.Size = New System.Drawing.Size(92, 12)
        Me.color_3.TabIndex = 0
        Me.color_3.Text = "설계(20'C) 특성"
        Me.color_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'color_2
        '
        Me.color_2.AutoSize = True
        Me.color_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.color_2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.color_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.color_2.Location = New System.Drawing.Point(754, 32)
        Me.color_2.Name = "color_2"
        Me.color_2.Size = New System.Drawing.Size(163, 12)
        Me.color_2.TabIndex = 0
        Me.color_2.Text = "설계(20'C) 사용자 RPM 특성"
        Me.color_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'color_1
        '
        Me.color_1.AutoSize = True
        Me.color_1.BackColor = System.Drawing.Color.Yellow
        Me.color_1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.color_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.color_1.Location = New System.Drawing.Point(754, 10)
        Me.color_1.Name = "color_1"
        Me.color_1.Size = New System.Drawing.Size(92, 12)
        Me.color_1.TabIndex = 0
        Me.color_1.Text = "설계(20'C) 특성"
        Me.color_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(659, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "확대"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CB_RPM
        '
        Me.CB_RPM.AutoSize = True
        Me.CB_RPM.Location = New System.Drawing.Point(522, 21)
        Me.CB_RPM.Name = "CB_RPM"
        Me.CB_RPM.Size = New System.Drawing.Size(119, 16)
        Me.CB_RPM.TabIndex = 0
        Me.CB_RPM.TabStop = False
        Me.CB_RPM.Text = "사용자 RPM 특성"
        Me.CB_RPM.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.color_4)
        Me.Panel1.Controls.Add(Me.color_3)
        Me.Panel1.Controls.Add(Me.color_2)
        Me.Panel1.Controls.Add(Me.color_1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.CB_RPM)
        Me.Panel1.Controls.Add(Me.CB_AT)
        Me.Panel1.Controls.Add(Me.CB_20)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1257, 56)
        Me.Panel1.TabIndex = 4
        '
        'CB_AT
        '
        Me.CB_AT.AutoSize = True
        Me.CB_AT.Location = New System.Drawing.Point(404, 21)
        Me.CB_AT.Name = "CB_AT"
        Me.CB_AT.Size = New System.Drawing.Size(112, 16)
        Me.CB_AT.TabIndex = 0
        Me.CB_AT.TabStop = False
        Me.CB_AT.Text = "사용자온도 특성"
        Me.CB_AT.UseVisualStyleBackColor = True
        '
        'CB_20
        '
        Me.CB_20.AutoSize = True
        Me.CB_20.Checked = True
        Me.CB_20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_20.Enabled = False
        Me.CB_20.Location = New System.Drawing.Point(293, 21)
        Me.CB_20.Name = "CB_20"
        Me.CB_20.Size = New System.Drawing.Size(111, 16)
        Me.CB_20.TabIndex = 0
        Me.CB_20.TabStop = False
        Me.CB_20.Text = "설계(20'C) 특성"
        Me.CB_20.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(118, 21)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "닫기"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(208, 21)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "재생성"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(28, 21)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.TabStop = False
        Me.Button5.Text = "리포트"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PulleyNoise4
        '
        Me.PulleyNoise4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulleyNoise4.Location = New System.Drawing.Point(222, 562)
        Me.PulleyNoise4.Name = "PulleyNoise4"
        Me.PulleyNoise4.Size = New System.Drawing.Size(44, 21)
        Me.PulleyNoise4.TabIndex = 16
        Me.PulleyNoise4.Tag = "18"
        Me.PulleyNoise4.Text = "0"
        Me.PulleyNoise4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FanNoise4
        '
        Me.FanNoise4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanNoise4.Location = New System.Drawing.Point(222, 541)
        Me.FanNoise4.Name = "FanNoise4"
        Me.FanNoise4.Size = New System.Drawing.Size(44, 21)
        Me.FanNoise4.TabIndex = 15
        Me.FanNoise4.Tag = "18"
        Me.FanNoise4.Text = "0"
        Me.FanNoise4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NoiseLevel
        '
        Me.NoiseLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NoiseLevel.Location = New System.Drawing.Point(222, 519)
        Me.NoiseLevel.Name = "NoiseLevel"
        Me.NoiseLevel.Size = New System.Drawing.Size(44, 21)
        Me.NoiseLevel.TabIndex = 14
        Me.NoiseLevel.Tag = "18"
        Me.NoiseLevel.Text = "0"
        Me.NoiseLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PulleyNoise3
        '
        Me.PulleyNoise3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulleyNoise3.Location = New System.Drawing.Point(137, 563)
        Me.PulleyNoise3.Name = "PulleyNoise3"
        Me.PulleyNoise3.Size = New System.Drawing.Size(32, 21)
        Me.PulleyNoise3.TabIndex = 13
        Me.PulleyNoise3.Tag = "18"
        Me.PulleyNoise3.Text = "0"
        Me.PulleyNoise3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FanNoise3
        '
        Me.FanNoise3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FanNoise3.Location = New System.Drawing.Point(137, 541)
        Me.FanNoise3.Name = "FanNoise3"
        Me.FanNoise3.Size = New System.Drawing.Size(32, 21)
        Me.FanNoise3.TabIndex = 10
        Me.FanNoise3.Tag = "18"
        Me.FanNoise3.Text = "0"
        Me.FanNoise3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PulleyNoise4)
        Me.Panel2.Controls.Add(Me.FanNoise4)
        Me.Panel2.Controls.Add(Me.NoiseLevel)
        Me.Panel2.Controls.Add(Me.PulleyNoise3)
        Me.Panel2.Controls.Add(Me.FanNoise3)
        Me.Panel2.Controls.Add(Me.PulleyNoise2)
        Me.Panel2.Controls.Add(Me.FanNoise2)
        Me.Panel2.Controls.Add(Me.PulleyNoise1)
        Me.Panel2.Controls.Add(Me.FanNoise1)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.lvData1)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1257, 593)
        Me.Panel2.TabIndex = 5
        '
        'PulleyNoise2
        '
        Me.PulleyNoise2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PulleyNoise2.Location = New System.Drawing.Point(104, 563)
        Me.PulleyNoise2.Name = "PulleyNoise2"
        Me.PulleyNoise2.Size = New System.Drawing.Size(32, 21)
        Me.PulleyNoise2.TabIndex = 12
        Me.PulleyNoise2.Tag = "18"
        Me.PulleyNoise2.Text = "0"
        Me.PulleyNoise2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox1)
        Me.Panel9.Location = New System.Drawing.Point(5, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(745, 146)
        Me.Panel9.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1257, 733)
        Me.SplitContainer1.SplitterDistance = 76
        Me.SplitContainer1.TabIndex = 6
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1257, 653)
        Me.SplitContainer2.SplitterDistance = 593
        Me.SplitContainer2.TabIndex = 7
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1257, 76)
        Me.DataGridView.TabIndex = 1
        '
        'frm_시험성적서_이력관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1257, 733)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_시험성적서_이력관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "시험성적서_이력관리"
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGraph2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
