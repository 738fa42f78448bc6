Namespace ObnoNia
Partial Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_DE_표준도면등록))
        Me.cb송풍기 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lb송풍기 = New System.Windows.Forms.Label
        Me.Lb구동방식 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Cb구동방식 = New System.Windows.Forms.ComboBox
        Me.Lb제작방식 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Cb제작방식 = New System.Windows.Forms.ComboBox
        Me.Lb크기 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CB크기 = New System.Windows.Forms.ComboBox
        Me.Lb재질 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Cb재질 = New System.Windows.Forms.ComboBox
        Me.Lb프레임 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CB프레임 = New System.Windows.Forms.ComboBox
        Me.Lb출구방향 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CB출구방향 = New System.Windows.Forms.ComboBox
        Me.Lb전동기위치 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB전동기위치 = New System.Windows.Forms.ComboBox
        Me.Lb방진재종류 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.CB방진재종류 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lb표준도면폴더 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lb표준도면유무 = New System.Windows.Forms.Label
        Me.TB표준도면코드 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Bt표준도면으로저장 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmdCCW225 = New System.Windows.Forms.Button
        Me.cmdCW225 = New System.Windows.Forms.Button
        Me.cmdCW45 = New System.Windows.Forms.Button
        Me.cmdCCW45 = New System.Windows.Forms.Button
        Me.cmdCCW315 = New System.Windows.Forms.Button
        Me.cmdCW315 = New System.Windows.Forms.Button
        Me.cmdCW135 = New System.Windows.Forms.Button
        Me.cmdCCW135 = New System.Windows.Forms.Button
        Me.cmdCW180 = New System.Windows.Forms.Button
        Me.cmdCCW180 = New System.Windows.Forms.Button
        Me.cmdCCW360 = New System.Windows.Forms.Button
        Me.cmdCW360 = New System.Windows.Forms.Button
        Me.cmdCCW270 = New System.Windows.Forms.Button
        Me.cmdCW270 = New System.Windows.Forms.Button
        Me.cmdCW90 = New System.Windows.Forms.Button
        Me.cmdCCW90 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label13 = New System.Windows.Forms.Label
        Me.imgMotorPos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMotorZ = New System.Windows.Forms.Button
        Me.btnMotorW = New System.Windows.Forms.Button
        Me.btnMotorX = New System.Windows.Forms.Button
        Me.btnMotorY = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pbxMotor = New System.Windows.Forms.PictureBox
        Me.btnNewDWG = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.VANE_DAMPER = New System.Windows.Forms.CheckBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.BT_SEARCH = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.FAN_TYPE_SEARCH = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.BT_DELETE = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.BT_STD_DWG_UPLOAD = New System.Windows.Forms.Button
        Me.BT_STD_DWG_DOWNLOAD = New System.Windows.Forms.Button
        Me.GRID_DATA_T = New System.Windows.Forms.DataGridView
        Me.BT_STD_DWG_UPLOAD_FOLDER = New System.Windows.Forms.Button
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.LabelMSG = New System.Windows.Forms.Label
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.GRID_DATA_T, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cb송풍기
        '
        Me.cb송풍기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb송풍기.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cb송풍기.FormattingEnabled = True
        Me.cb송풍기.Location = New System.Drawing.Point(128, 11)
        Me.cb송풍기.Name = "cb송풍기"
        Me.cb송풍기.Size = New System.Drawing.Size(373, 24)
        Me.cb송풍기.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "송풍기종류"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb송풍기
        '
        Me.lb송풍기.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lb송풍기.Location = New System.Drawing.Point(507, 12)
        Me.lb송풍기.Name = "lb송풍기"
        Me.lb송풍기.Size = New System.Drawing.Size(80, 24)
        Me.lb송풍기.TabIndex = 2
        Me.lb송풍기.Text = "송풍기종류"
        Me.lb송풍기.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb구동방식
        '
        Me.Lb구동방식.BackColor = System.Drawing.SystemColors.Control
        Me.Lb구동방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb구동방식.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb구동방식.Location = New System.Drawing.Point(507, 38)
        Me.Lb구동방식.Name = "Lb구동방식"
        Me.Lb구동방식.Size = New System.Drawing.Size(80, 24)
        Me.Lb구동방식.TabIndex = 5
        Me.Lb구동방식.Text = "구동방식"
        Me.Lb구동방식.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(21, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "구동방식"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb구동방식
        '
        Me.Cb구동방식.BackColor = System.Drawing.SystemColors.Control
        Me.Cb구동방식.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb구동방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb구동방식.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cb구동방식.FormattingEnabled = True
        Me.Cb구동방식.Location = New System.Drawing.Point(128, 37)
        Me.Cb구동방식.Name = "Cb구동방식"
        Me.Cb구동방식.Size = New System.Drawing.Size(373, 24)
        Me.Cb구동방식.TabIndex = 3
        '
        'Lb제작방식
        '
        Me.Lb제작방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb제작방식.Location = New System.Drawing.Point(507, 64)
        Me.Lb제작방식.Name = "Lb제작방식"
        Me.Lb제작방식.Size = New System.Drawing.Size(80, 24)
        Me.Lb제작방식.TabIndex = 8
        Me.Lb제작방식.Text = "제작방식"
        Me.Lb제작방식.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 24)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "제작방식"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb제작방식
        '
        Me.Cb제작방식.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb제작방식.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb제작방식.FormattingEnabled = True
        Me.Cb제작방식.Location = New System.Drawing.Point(128, 63)
        Me.Cb제작방식.Name = "Cb제작방식"
        Me.Cb제작방식.Size = New System.Drawing.Size(373, 24)
        Me.Cb제작방식.TabIndex = 6
        '
        'Lb크기
        '
        Me.Lb크기.BackColor = System.Drawing.SystemColors.Control
        Me.Lb크기.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb크기.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb크기.Location = New System.Drawing.Point(507, 90)
        Me.Lb크기.Name = "Lb크기"
        Me.Lb크기.Size = New System.Drawing.Size(80, 24)
        Me.Lb크기.TabIndex = 11
        Me.Lb크기.Text = "크기"
        Me.Lb크기.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(21, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "크기"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB크기
        '
        Me.CB크기.BackColor = System.Drawing.SystemColors.Control
        Me.CB크기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB크기.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB크기.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB크기.FormattingEnabled = True
        Me.CB크기.Location = New System.Drawing.Point(128, 89)
        Me.CB크기.Name = "CB크기"
        Me.CB크기.Size = New System.Drawing.Size(373, 24)
        Me.CB크기.TabIndex = 9
        '
        'Lb재질
        '
        Me.Lb재질.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb재질.Location = New System.Drawing.Point(507, 116)
        Me.Lb재질.Name = "Lb재질"
        Me.Lb재질.Size = New System.Drawing.Size(80, 24)
        Me.Lb재질.TabIndex = 14
        Me.Lb재질.Text = "재질"
        Me.Lb재질.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 24)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "재질"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cb재질
        '
        Me.Cb재질.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cb재질.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Cb재질.FormattingEnabled = True
        Me.Cb재질.Location = New System.Drawing.Point(128, 115)
        Me.Cb재질.Name = "Cb재질"
        Me.Cb재질.Size = New System.Drawing.Size(373, 24)
        Me.Cb재질.TabIndex = 12
        '
        'Lb프레임
        '
        Me.Lb프레임.BackColor = System.Drawing.SystemColors.Control
        Me.Lb프레임.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb프레임.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb프레임.Location = New System.Drawing.Point(507, 142)
        Me.Lb프레임.Name = "Lb프레임"
        Me.Lb프레임.Size = New System.Drawing.Size(80, 24)
        Me.Lb프레임.TabIndex = 17
        Me.Lb프레임.Text = "프레임"
        Me.Lb프레임.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(21, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 24)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "프레임"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB프레임
        '
        Me.CB프레임.BackColor = System.Drawing.SystemColors.Control
        Me.CB프레임.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB프레임.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB프레임.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB프레임.FormattingEnabled = True
        Me.CB프레임.Location = New System.Drawing.Point(128, 141)
        Me.CB프레임.Name = "CB프레임"
        Me.CB프레임.Size = New System.Drawing.Size(373, 24)
        Me.CB프레임.TabIndex = 15
        '
        'Lb출구방향
        '
        Me.Lb출구방향.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb출구방향.Location = New System.Drawing.Point(507, 168)
        Me.Lb출구방향.Name = "Lb출구방향"
        Me.Lb출구방향.Size = New System.Drawing.Size(80, 24)
        Me.Lb출구방향.TabIndex = 20
        Me.Lb출구방향.Text = "출구방향"
        Me.Lb출구방향.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(21, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "출구방향"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB출구방향
        '
        Me.CB출구방향.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB출구방향.Enabled = False
        Me.CB출구방향.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB출구방향.FormattingEnabled = True
        Me.CB출구방향.Location = New System.Drawing.Point(128, 167)
        Me.CB출구방향.Name = "CB출구방향"
        Me.CB출구방향.Size = New System.Drawing.Size(373, 24)
        Me.CB출구방향.TabIndex = 18
        '
        'Lb전동기위치
        '
        Me.Lb전동기위치.BackColor = System.Drawing.SystemColors.Control
        Me.Lb전동기위치.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb전동기위치.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb전동기위치.Location = New System.Drawing.Point(507, 194)
        Me.Lb전동기위치.Name = "Lb전동기위치"
        Me.Lb전동기위치.Size = New System.Drawing.Size(80, 24)
        Me.Lb전동기위치.TabIndex = 23
        Me.Lb전동기위치.Text = "전동기위치"
        Me.Lb전동기위치.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(21, 193)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 24)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "전동기위치"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB전동기위치
        '
        Me.CB전동기위치.BackColor = System.Drawing.SystemColors.Control
        Me.CB전동기위치.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB전동기위치.Enabled = False
        Me.CB전동기위치.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB전동기위치.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CB전동기위치.FormattingEnabled = True
        Me.CB전동기위치.Location = New System.Drawing.Point(128, 193)
        Me.CB전동기위치.Name = "CB전동기위치"
        Me.CB전동기위치.Size = New System.Drawing.Size(373, 24)
        Me.CB전동기위치.TabIndex = 21
        '
        'Lb방진재종류
        '
        Me.Lb방진재종류.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb방진재종류.Location = New System.Drawing.Point(507, 220)
        Me.Lb방진재종류.Name = "Lb방진재종류"
        Me.Lb방진재종류.Size = New System.Drawing.Size(99, 24)
        Me.Lb방진재종류.TabIndex = 26
        Me.Lb방진재종류.Text = "방진재종류"
        Me.Lb방진재종류.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 219)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 24)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "방진재종류"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CB방진재종류
        '
        Me.CB방진재종류.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB방진재종류.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.CB방진재종류.FormattingEnabled = True
        Me.CB방진재종류.Location = New System.Drawing.Point(128, 219)
        Me.CB방진재종류.Name = "CB방진재종류"
        Me.CB방진재종류.Size = New System.Drawing.Size(373, 24)
        Me.CB방진재종류.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 24)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "표준도면코드"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb표준도면폴더
        '
        Me.Lb표준도면폴더.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lb표준도면폴더.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb표준도면폴더.Location = New System.Drawing.Point(125, 324)
        Me.Lb표준도면폴더.Name = "Lb표준도면폴더"
        Me.Lb표준도면폴더.Size = New System.Drawing.Size(266, 24)
        Me.Lb표준도면폴더.TabIndex = 31
        Me.Lb표준도면폴더.Text = "표준도면폴더"
        Me.Lb표준도면폴더.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 24)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "표준도면폴더"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb표준도면유무
        '
        Me.Lb표준도면유무.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lb표준도면유무.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lb표준도면유무.ForeColor = System.Drawing.Color.Red
        Me.Lb표준도면유무.Location = New System.Drawing.Point(496, 292)
        Me.Lb표준도면유무.Name = "Lb표준도면유무"
        Me.Lb표준도면유무.Size = New System.Drawing.Size(91, 24)
        Me.Lb표준도면유무.TabIndex = 32
        Me.Lb표준도면유무.Text = "도면유무"
        Me.Lb표준도면유무.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB표준도면코드
        '
        Me.TB표준도면코드.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TB표준도면코드.Enabled = False
        Me.TB표준도면코드.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB표준도면코드.Location = New System.Drawing.Point(125, 290)
        Me.TB표준도면코드.Name = "TB표준도면코드"
        Me.TB표준도면코드.Size = New System.Drawing.Size(228, 26)
        Me.TB표준도면코드.TabIndex = 33
        Me.TB표준도면코드.Text = "표준도면코드"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button1.Location = New System.Drawing.Point(359, 288)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(131, 31)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "표준도면열기"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Bt표준도면으로저장
        '
        Me.Bt표준도면으로저장.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bt표준도면으로저장.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Bt표준도면으로저장.Location = New System.Drawing.Point(8, 413)
        Me.Bt표준도면으로저장.Name = "Bt표준도면으로저장"
        Me.Bt표준도면으로저장.Size = New System.Drawing.Size(367, 34)
        Me.Bt표준도면으로저장.TabIndex = 35
        Me.Bt표준도면으로저장.Text = "현재Autoccad Open화일 표준도면으로 저장"
        Me.Bt표준도면으로저장.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Button2.Location = New System.Drawing.Point(8, 453)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(367, 32)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "화일을 선택하여 표준도면으로 저장"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cmdCCW225
        '
        Me.cmdCCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW225.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW225.Image = My.Resources.Resources.CCW225
        Me.cmdCCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW225.Location = New System.Drawing.Point(876, 378)
        Me.cmdCCW225.Name = "cmdCCW225"
        Me.cmdCCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW225.TabIndex = 52
        Me.cmdCCW225.Tag = "16"
        Me.cmdCCW225.Text = "16  CCW225"
        Me.cmdCCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW225.UseVisualStyleBackColor = False
        '
        'cmdCW225
        '
        Me.cmdCW225.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW225.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW225.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW225.Image = My.Resources.Resources.CW225
        Me.cmdCW225.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW225.Location = New System.Drawing.Point(784, 378)
        Me.cmdCW225.Name = "cmdCW225"
        Me.cmdCW225.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW225.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW225.TabIndex = 51
        Me.cmdCW225.Tag = "15"
        Me.cmdCW225.Text = "15 - CW225"
        Me.cmdCW225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW225.UseVisualStyleBackColor = False
        '
        'cmdCW45
        '
        Me.cmdCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW45.Image = My.Resources.Resources.CW45
        Me.cmdCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW45.Location = New System.Drawing.Point(692, 378)
        Me.cmdCW45.Name = "cmdCW45"
        Me.cmdCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW45.TabIndex = 50
        Me.cmdCW45.Tag = "14"
        Me.cmdCW45.Text = "14 - CW45"
        Me.cmdCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW45
        '
        Me.cmdCCW45.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW45.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW45.Image = My.Resources.Resources.CCW45
        Me.cmdCCW45.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW45.Location = New System.Drawing.Point(600, 378)
        Me.cmdCCW45.Name = "cmdCCW45"
        Me.cmdCCW45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW45.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW45.TabIndex = 49
        Me.cmdCCW45.Tag = "13"
        Me.cmdCCW45.Text = "13  CCW45"
        Me.cmdCCW45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW45.UseVisualStyleBackColor = False
        '
        'cmdCCW315
        '
        Me.cmdCCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW315.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW315.Image = My.Resources.Resources.CCW315
        Me.cmdCCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW315.Location = New System.Drawing.Point(876, 263)
        Me.cmdCCW315.Name = "cmdCCW315"
        Me.cmdCCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW315.TabIndex = 48
        Me.cmdCCW315.Tag = "12"
        Me.cmdCCW315.Text = "12  CCW315"
        Me.cmdCCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW315.UseVisualStyleBackColor = False
        '
        'cmdCW315
        '
        Me.cmdCW315.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW315.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW315.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW315.Image = My.Resources.Resources.CW315
        Me.cmdCW315.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW315.Location = New System.Drawing.Point(784, 263)
        Me.cmdCW315.Name = "cmdCW315"
        Me.cmdCW315.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW315.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW315.TabIndex = 47
        Me.cmdCW315.Tag = "11"
        Me.cmdCW315.Text = "11 - CW315"
        Me.cmdCW315.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW315.UseVisualStyleBackColor = False
        '
        'cmdCW135
        '
        Me.cmdCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW135.Image = My.Resources.Resources.CW135
        Me.cmdCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW135.Location = New System.Drawing.Point(692, 263)
        Me.cmdCW135.Name = "cmdCW135"
        Me.cmdCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW135.TabIndex = 46
        Me.cmdCW135.Tag = "10"
        Me.cmdCW135.Text = "10 - CW135"
        Me.cmdCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW135.UseVisualStyleBackColor = False
        '
        'cmdCCW135
        '
        Me.cmdCCW135.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW135.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW135.Image = My.Resources.Resources.CCW135
        Me.cmdCCW135.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW135.Location = New System.Drawing.Point(600, 263)
        Me.cmdCCW135.Name = "cmdCCW135"
        Me.cmdCCW135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW135.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW135.TabIndex = 45
        Me.cmdCCW135.Tag = "9"
        Me.cmdCCW135.Text = "09  CCW135"
        Me.cmdCCW135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW135.UseVisualStyleBackColor = False
        '
        'cmdCW180
        '
        Me.cmdCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW180.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW180.Image = My.Resources.Resources.CW180
        Me.cmdCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW180.Location = New System.Drawing.Point(876, 148)
        Me.cmdCW180.Name = "cmdCW180"
        Me.cmdCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW180.TabIndex = 44
        Me.cmdCW180.Tag = "8"
        Me.cmdCW180.Text = "08 - CW180"
        Me.cmdCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW180
        '
        Me.cmdCCW180.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW180.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW180.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW180.Image = My.Resources.Resources.CCW180
        Me.cmdCCW180.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW180.Location = New System.Drawing.Point(784, 148)
        Me.cmdCCW180.Name = "cmdCCW180"
        Me.cmdCCW180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW180.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW180.TabIndex = 43
        Me.cmdCCW180.Tag = "7"
        Me.cmdCCW180.Text = "07  CCW180"
        Me.cmdCCW180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW180.UseVisualStyleBackColor = False
        '
        'cmdCCW360
        '
        Me.cmdCCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW360.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW360.Image = My.Resources.Resources.CCW360
        Me.cmdCCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW360.Location = New System.Drawing.Point(692, 148)
        Me.cmdCCW360.Name = "cmdCCW360"
        Me.cmdCCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW360.TabIndex = 42
        Me.cmdCCW360.Tag = "6"
        Me.cmdCCW360.Text = "06  CCW360"
        Me.cmdCCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW360.UseVisualStyleBackColor = False
        '
        'cmdCW360
        '
        Me.cmdCW360.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW360.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW360.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW360.Image = My.Resources.Resources.CW360
        Me.cmdCW360.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW360.Location = New System.Drawing.Point(600, 148)
        Me.cmdCW360.Name = "cmdCW360"
        Me.cmdCW360.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW360.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW360.TabIndex = 41
        Me.cmdCW360.Tag = "5"
        Me.cmdCW360.Text = "05 - CW360"
        Me.cmdCW360.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW360.UseVisualStyleBackColor = False
        '
        'cmdCCW270
        '
        Me.cmdCCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW270.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW270.Image = My.Resources.Resources.CCW270
        Me.cmdCCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW270.Location = New System.Drawing.Point(876, 34)
        Me.cmdCCW270.Name = "cmdCCW270"
        Me.cmdCCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW270.TabIndex = 40
        Me.cmdCCW270.Tag = "4"
        Me.cmdCCW270.Text = "04  CCW270"
        Me.cmdCCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW270.UseVisualStyleBackColor = False
        '
        'cmdCW270
        '
        Me.cmdCW270.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW270.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW270.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW270.Image = My.Resources.Resources.CW270
        Me.cmdCW270.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW270.Location = New System.Drawing.Point(784, 34)
        Me.cmdCW270.Name = "cmdCW270"
        Me.cmdCW270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW270.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW270.TabIndex = 39
        Me.cmdCW270.Tag = "3"
        Me.cmdCW270.Text = "03 - CW270"
        Me.cmdCW270.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW270.UseVisualStyleBackColor = False
        '
        'cmdCW90
        '
        Me.cmdCW90.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCW90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCW90.Image = My.Resources.Resources.CW90
        Me.cmdCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCW90.Location = New System.Drawing.Point(692, 34)
        Me.cmdCW90.Name = "cmdCW90"
        Me.cmdCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCW90.TabIndex = 38
        Me.cmdCW90.Tag = "2"
        Me.cmdCW90.Text = "02 - CW90"
        Me.cmdCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCW90.UseVisualStyleBackColor = False
        '
        'cmdCCW90
        '
        Me.cmdCCW90.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdCCW90.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCCW90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdCCW90.Image = My.Resources.Resources.CCW90
        Me.cmdCCW90.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdCCW90.Location = New System.Drawing.Point(600, 34)
        Me.cmdCCW90.Name = "cmdCCW90"
        Me.cmdCCW90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCCW90.Size = New System.Drawing.Size(91, 113)
        Me.cmdCCW90.TabIndex = 37
        Me.cmdCCW90.Tag = "1"
        Me.cmdCCW90.Text = "01 - CCW90"
        Me.cmdCCW90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCCW90.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(689, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(199, 16)
        Me.Label13.TabIndex = 54
        Me.Label13.Tag = "-1"
        Me.Label13.Text = "구동부측 ( 풀리측 방향 )"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgMotorPos
        '
        Me.imgMotorPos.ImageStream = CType(resources.GetObject("imgMotorPos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMotorPos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMotorPos.Images.SetKeyName(0, "MotorB.bmp")
        Me.imgMotorPos.Images.SetKeyName(1, "MotorS.bmp")
        '
        'btnMotorZ
        '
        Me.btnMotorZ.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnMotorZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorZ.FlatAppearance.BorderSize = 0
        Me.btnMotorZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorZ.ImageIndex = 0
        Me.btnMotorZ.ImageList = Me.imgMotorPos
        Me.btnMotorZ.Location = New System.Drawing.Point(408, 418)
        Me.btnMotorZ.Name = "btnMotorZ"
        Me.btnMotorZ.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorZ.TabIndex = 88
        Me.btnMotorZ.Tag = "-1"
        Me.btnMotorZ.Text = "Z"
        Me.btnMotorZ.UseVisualStyleBackColor = False
        '
        'btnMotorW
        '
        Me.btnMotorW.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnMotorW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorW.FlatAppearance.BorderSize = 0
        Me.btnMotorW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorW.ImageIndex = 1
        Me.btnMotorW.ImageList = Me.imgMotorPos
        Me.btnMotorW.Location = New System.Drawing.Point(549, 418)
        Me.btnMotorW.Name = "btnMotorW"
        Me.btnMotorW.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorW.TabIndex = 87
        Me.btnMotorW.Tag = "-1"
        Me.btnMotorW.Text = "W"
        Me.btnMotorW.UseVisualStyleBackColor = False
        '
        'btnMotorX
        '
        Me.btnMotorX.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnMotorX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMotorX.FlatAppearance.BorderSize = 0
        Me.btnMotorX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorX.ImageIndex = 0
        Me.btnMotorX.ImageList = Me.imgMotorPos
        Me.btnMotorX.Location = New System.Drawing.Point(510, 453)
        Me.btnMotorX.Name = "btnMotorX"
        Me.btnMotorX.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorX.TabIndex = 85
        Me.btnMotorX.Tag = "-1"
        Me.btnMotorX.Text = "X"
        Me.btnMotorX.UseVisualStyleBackColor = False
        '
        'btnMotorY
        '
        Me.btnMotorY.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnMotorY.FlatAppearance.BorderSize = 0
        Me.btnMotorY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotorY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotorY.ImageIndex = 0
        Me.btnMotorY.ImageList = Me.imgMotorPos
        Me.btnMotorY.Location = New System.Drawing.Point(455, 453)
        Me.btnMotorY.Name = "btnMotorY"
        Me.btnMotorY.Size = New System.Drawing.Size(35, 31)
        Me.btnMotorY.TabIndex = 89
        Me.btnMotorY.Tag = "-1"
        Me.btnMotorY.Text = "Y"
        Me.btnMotorY.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "MotorLayer1.jpg")
        Me.ImageList1.Images.SetKeyName(1, "MotorLayer2.jpg")
        Me.ImageList1.Images.SetKeyName(2, "MotorLayer3.jpg")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "MotorLayer1_1.jpg")
        Me.ImageList1.Images.SetKeyName(7, "MotorLayer2_1.jpg")
        Me.ImageList1.Images.SetKeyName(8, "MotorLayer3_1.jpg")
        '
        'pbxMotor
        '
        Me.pbxMotor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxMotor.Image = My.Resources.Resources.MotorLayer2
        Me.pbxMotor.InitialImage = My.Resources.Resources.MotorLayer3
        Me.pbxMotor.Location = New System.Drawing.Point(399, 354)
        Me.pbxMotor.Name = "pbxMotor"
        Me.pbxMotor.Size = New System.Drawing.Size(193, 132)
        Me.pbxMotor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxMotor.TabIndex = 90
        Me.pbxMotor.TabStop = False
        Me.pbxMotor.Tag = "X"
        '
        'btnNewDWG
        '
        Me.btnNewDWG.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnNewDWG.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNewDWG.Location = New System.Drawing.Point(497, 320)
        Me.btnNewDWG.Name = "btnNewDWG"
        Me.btnNewDWG.Size = New System.Drawing.Size(90, 31)
        Me.btnNewDWG.TabIndex = 91
        Me.btnNewDWG.Text = "신규생성"
        Me.btnNewDWG.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 246)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 24)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "VANE DAMPER"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VANE_DAMPER
        '
        Me.VANE_DAMPER.AutoSize = True
        Me.VANE_DAMPER.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold)
        Me.VANE_DAMPER.Location = New System.Drawing.Point(185, 253)
        Me.VANE_DAMPER.Name = "VANE_DAMPER"
        Me.VANE_DAMPER.Size = New System.Drawing.Size(363, 20)
        Me.VANE_DAMPER.TabIndex = 93
        Me.VANE_DAMPER.Text = "Inlet Vane Damper가 있는경우 선택하세요."
        Me.VANE_DAMPER.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.VANE_DAMPER)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb방진재종류)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbxMotor)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnNewDWG)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorY)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cb송풍기)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorZ)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb송풍기)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cb구동방식)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnMotorX)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW225)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb구동방식)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW225)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cb제작방식)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW45)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW45)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb제작방식)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW315)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB크기)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW315)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW135)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb크기)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW135)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cb재질)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW180)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW180)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb재질)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW360)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB프레임)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW360)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW270)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb프레임)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW270)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB출구방향)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCW90)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCCW90)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb출구방향)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB전동기위치)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Bt표준도면으로저장)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb전동기위치)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB표준도면코드)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB방진재종류)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb표준도면유무)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Lb표준도면폴더)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(977, 783)
        Me.SplitContainer1.SplitterDistance = 499
        Me.SplitContainer1.TabIndex = 94
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.LabelMSG)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_STD_DWG_UPLOAD_FOLDER)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_SEARCH)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.FAN_TYPE_SEARCH)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_DELETE)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_STD_DWG_UPLOAD)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BT_STD_DWG_DOWNLOAD)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GRID_DATA_T)
        Me.SplitContainer2.Size = New System.Drawing.Size(977, 280)
        Me.SplitContainer2.SplitterDistance = 123
        Me.SplitContainer2.TabIndex = 0
        '
        'BT_SEARCH
        '
        Me.BT_SEARCH.BackColor = System.Drawing.SystemColors.Control
        Me.BT_SEARCH.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_SEARCH.Location = New System.Drawing.Point(693, 84)
        Me.BT_SEARCH.Name = "BT_SEARCH"
        Me.BT_SEARCH.Size = New System.Drawing.Size(146, 32)
        Me.BT_SEARCH.TabIndex = 116
        Me.BT_SEARCH.Text = "표준도면 검색"
        Me.BT_SEARCH.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(297, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(388, 26)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "AFG,AFH 등으로 콤마(,)를 구분하여 입력하면 동시에 검색합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입력이 없으면 전체가 검색됩니다."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FAN_TYPE_SEARCH
        '
        Me.FAN_TYPE_SEARCH.Location = New System.Drawing.Point(108, 90)
        Me.FAN_TYPE_SEARCH.Name = "FAN_TYPE_SEARCH"
        Me.FAN_TYPE_SEARCH.Size = New System.Drawing.Size(183, 21)
        Me.FAN_TYPE_SEARCH.TabIndex = 114
        Me.FAN_TYPE_SEARCH.Text = "AFG,AFH"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 16)
        Me.Label16.TabIndex = 113
        Me.Label16.Text = "송풍기종류"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BT_DELETE
        '
        Me.BT_DELETE.BackColor = System.Drawing.SystemColors.Control
        Me.BT_DELETE.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_DELETE.Location = New System.Drawing.Point(399, 6)
        Me.BT_DELETE.Name = "BT_DELETE"
        Me.BT_DELETE.Size = New System.Drawing.Size(162, 32)
        Me.BT_DELETE.TabIndex = 111
        Me.BT_DELETE.Text = "선택한도면 삭제"
        Me.BT_DELETE.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(204, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 26)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "아래의 리스트에서 선택한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "표준도면을 다운로드합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(204, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(472, 13)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "표준도면을 저장한 폴더에서 해당하는 도면을 복수 선택후 서버에 업로드합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BT_STD_DWG_UPLOAD
        '
        Me.BT_STD_DWG_UPLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.BT_STD_DWG_UPLOAD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_STD_DWG_UPLOAD.Location = New System.Drawing.Point(9, 48)
        Me.BT_STD_DWG_UPLOAD.Name = "BT_STD_DWG_UPLOAD"
        Me.BT_STD_DWG_UPLOAD.Size = New System.Drawing.Size(188, 32)
        Me.BT_STD_DWG_UPLOAD.TabIndex = 108
        Me.BT_STD_DWG_UPLOAD.Text = "표준도면 업로드"
        Me.BT_STD_DWG_UPLOAD.UseVisualStyleBackColor = False
        '
        'BT_STD_DWG_DOWNLOAD
        '
        Me.BT_STD_DWG_DOWNLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.BT_STD_DWG_DOWNLOAD.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_STD_DWG_DOWNLOAD.Location = New System.Drawing.Point(9, 7)
        Me.BT_STD_DWG_DOWNLOAD.Name = "BT_STD_DWG_DOWNLOAD"
        Me.BT_STD_DWG_DOWNLOAD.Size = New System.Drawing.Size(188, 31)
        Me.BT_STD_DWG_DOWNLOAD.TabIndex = 107
        Me.BT_STD_DWG_DOWNLOAD.Text = "표준도면 다운로드"
        Me.BT_STD_DWG_DOWNLOAD.UseVisualStyleBackColor = False
        '
        'GRID_DATA_T
        '
        Me.GRID_DATA_T.AllowUserToAddRows = False
        Me.GRID_DATA_T.AllowUserToDeleteRows = False
        Me.GRID_DATA_T.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.GRID_DATA_T.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.GRID_DATA_T.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRID_DATA_T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GRID_DATA_T.Location = New System.Drawing.Point(0, 0)
        Me.GRID_DATA_T.Name = "GRID_DATA_T"
        Me.GRID_DATA_T.ReadOnly = True
        Me.GRID_DATA_T.RowTemplate.Height = 23
        Me.GRID_DATA_T.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GRID_DATA_T.Size = New System.Drawing.Size(977, 153)
        Me.GRID_DATA_T.TabIndex = 85
        '
        'BT_STD_DWG_UPLOAD_FOLDER
        '
        Me.BT_STD_DWG_UPLOAD_FOLDER.BackColor = System.Drawing.SystemColors.Control
        Me.BT_STD_DWG_UPLOAD_FOLDER.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BT_STD_DWG_UPLOAD_FOLDER.Location = New System.Drawing.Point(693, 46)
        Me.BT_STD_DWG_UPLOAD_FOLDER.Name = "BT_STD_DWG_UPLOAD_FOLDER"
        Me.BT_STD_DWG_UPLOAD_FOLDER.Size = New System.Drawing.Size(236, 32)
        Me.BT_STD_DWG_UPLOAD_FOLDER.TabIndex = 117
        Me.BT_STD_DWG_UPLOAD_FOLDER.Text = "표준도면 업로드 (폴더기준)"
        Me.BT_STD_DWG_UPLOAD_FOLDER.UseVisualStyleBackColor = False
        '
        'LabelMSG
        '
        Me.LabelMSG.AutoSize = True
        Me.LabelMSG.BackColor = System.Drawing.Color.White
        Me.LabelMSG.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelMSG.ForeColor = System.Drawing.Color.Blue
        Me.LabelMSG.Location = New System.Drawing.Point(586, 16)
        Me.LabelMSG.Name = "LabelMSG"
        Me.LabelMSG.Size = New System.Drawing.Size(472, 13)
        Me.LabelMSG.TabIndex = 118
        Me.LabelMSG.Text = "표준도면을 저장한 폴더에서 해당하는 도면을 복수 선택후 서버에 업로드합니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LabelMSG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelMSG.Visible = False
        '
        'frm_DE_표준도면등록
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 783)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_DE_표준도면등록"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "표준도면등록"
        CType(Me.pbxMotor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.GRID_DATA_T, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
