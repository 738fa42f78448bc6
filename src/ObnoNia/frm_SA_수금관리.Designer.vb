Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SA_수금관리
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Cb발주처_검색 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CB_담당자 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_ERP_CUST_CODE = New System.Windows.Forms.ComboBox()
        Me.BT_ERP_CUST = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_주문서번호 = New System.Windows.Forms.TextBox()
        Me.BT_주문서검색 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.bt검색 = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.DataGridViewList = New System.Windows.Forms.DataGridView()
        Me.BT_미수금처리 = New System.Windows.Forms.Button()
        Me.BT_전체줄수금처리 = New System.Windows.Forms.Button()
        Me.BT_계산서차액수금 = New System.Windows.Forms.Button()
        Me.BT_TAX_수금처리 = New System.Windows.Forms.Button()
        Me.BT_현재줄수금처리 = New System.Windows.Forms.Button()
        Me.BT_ORDER_SEQ_SAVE = New System.Windows.Forms.Button()
        Me.BT_수금확인 = New System.Windows.Forms.Button()
        Me.TB_총금액 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_총적용금액 = New System.Windows.Forms.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cb발주처_검색
        '
        Me.Cb발주처_검색.FormattingEnabled = True
        Me.Cb발주처_검색.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.Cb발주처_검색.Location = New System.Drawing.Point(59, 33)
        Me.Cb발주처_검색.Name = "Cb발주처_검색"
        Me.Cb발주처_검색.Size = New System.Drawing.Size(220, 20)
        Me.Cb발주처_검색.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "거래처"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_미수금처리)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CB_담당자)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_ERP_CUST_CODE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_ERP_CUST)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TB_주문서번호)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BT_주문서검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bt검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Cb발주처_검색)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1144, 531)
        Me.SplitContainer1.SplitterDistance = 62
        Me.SplitContainer1.TabIndex = 3
        '
        'CB_담당자
        '
        Me.CB_담당자.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_담당자.FormattingEnabled = True
        Me.CB_담당자.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.CB_담당자.Location = New System.Drawing.Point(59, 7)
        Me.CB_담당자.Name = "CB_담당자"
        Me.CB_담당자.Size = New System.Drawing.Size(220, 20)
        Me.CB_담당자.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "담당자"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_ERP_CUST_CODE
        '
        Me.TB_ERP_CUST_CODE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TB_ERP_CUST_CODE.FormattingEnabled = True
        Me.TB_ERP_CUST_CODE.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TB_ERP_CUST_CODE.Location = New System.Drawing.Point(471, 30)
        Me.TB_ERP_CUST_CODE.Name = "TB_ERP_CUST_CODE"
        Me.TB_ERP_CUST_CODE.Size = New System.Drawing.Size(220, 20)
        Me.TB_ERP_CUST_CODE.TabIndex = 16
        '
        'BT_ERP_CUST
        '
        Me.BT_ERP_CUST.Location = New System.Drawing.Point(697, 31)
        Me.BT_ERP_CUST.Name = "BT_ERP_CUST"
        Me.BT_ERP_CUST.Size = New System.Drawing.Size(95, 23)
        Me.BT_ERP_CUST.TabIndex = 14
        Me.BT_ERP_CUST.Text = "검색"
        Me.BT_ERP_CUST.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(396, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "ERP 거래처"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_주문서번호
        '
        Me.TB_주문서번호.Location = New System.Drawing.Point(894, 31)
        Me.TB_주문서번호.Name = "TB_주문서번호"
        Me.TB_주문서번호.Size = New System.Drawing.Size(100, 21)
        Me.TB_주문서번호.TabIndex = 12
        '
        'BT_주문서검색
        '
        Me.BT_주문서검색.Location = New System.Drawing.Point(1011, 30)
        Me.BT_주문서검색.Name = "BT_주문서검색"
        Me.BT_주문서검색.Size = New System.Drawing.Size(95, 23)
        Me.BT_주문서검색.TabIndex = 11
        Me.BT_주문서검색.Text = "검색"
        Me.BT_주문서검색.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(818, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "주문서번호"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt검색
        '
        Me.bt검색.Location = New System.Drawing.Point(285, 31)
        Me.bt검색.Name = "bt검색"
        Me.bt검색.Size = New System.Drawing.Size(95, 23)
        Me.bt검색.TabIndex = 8
        Me.bt검색.Text = "검색"
        Me.bt검색.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGridView)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(1144, 465)
        Me.SplitContainer2.SplitterDistance = 119
        Me.SplitContainer2.TabIndex = 0
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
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
        Me.DataGridView.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView.RowTemplate.Height = 23
        Me.DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView.Size = New System.Drawing.Size(1144, 119)
        Me.DataGridView.TabIndex = 82
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.DataGridViewList)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TB_총적용금액)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_전체줄수금처리)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_계산서차액수금)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_TAX_수금처리)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_현재줄수금처리)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_ORDER_SEQ_SAVE)
        Me.SplitContainer3.Panel2.Controls.Add(Me.BT_수금확인)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TB_총금액)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer3.Size = New System.Drawing.Size(1144, 342)
        Me.SplitContainer3.SplitterDistance = 924
        Me.SplitContainer3.TabIndex = 0
        '
        'DataGridViewList
        '
        Me.DataGridViewList.AllowUserToAddRows = False
        Me.DataGridViewList.AllowUserToDeleteRows = False
        Me.DataGridViewList.AllowUserToResizeColumns = False
        Me.DataGridViewList.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridViewList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewList.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewList.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewList.Name = "DataGridViewList"
        Me.DataGridViewList.RowHeadersWidth = 30
        Me.DataGridViewList.RowTemplate.Height = 23
        Me.DataGridViewList.Size = New System.Drawing.Size(924, 342)
        Me.DataGridViewList.TabIndex = 19
        '
        'BT_미수금처리
        '
        Me.BT_미수금처리.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_미수금처리.Location = New System.Drawing.Point(579, 21)
        Me.BT_미수금처리.Name = "BT_미수금처리"
        Me.BT_미수금처리.Size = New System.Drawing.Size(112, 29)
        Me.BT_미수금처리.TabIndex = 15
        Me.BT_미수금처리.Text = "미수금처리"
        Me.BT_미수금처리.UseVisualStyleBackColor = False
        '
        'BT_전체줄수금처리
        '
        Me.BT_전체줄수금처리.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_전체줄수금처리.Location = New System.Drawing.Point(16, 107)
        Me.BT_전체줄수금처리.Name = "BT_전체줄수금처리"
        Me.BT_전체줄수금처리.Size = New System.Drawing.Size(190, 29)
        Me.BT_전체줄수금처리.TabIndex = 14
        Me.BT_전체줄수금처리.Text = "전체주문서번호 전체수금"
        Me.BT_전체줄수금처리.UseVisualStyleBackColor = False
        '
        'BT_계산서차액수금
        '
        Me.BT_계산서차액수금.Location = New System.Drawing.Point(16, 177)
        Me.BT_계산서차액수금.Name = "BT_계산서차액수금"
        Me.BT_계산서차액수금.Size = New System.Drawing.Size(190, 29)
        Me.BT_계산서차액수금.TabIndex = 13
        Me.BT_계산서차액수금.Text = "현재주문서번호 계산서차액수금"
        Me.BT_계산서차액수금.UseVisualStyleBackColor = True
        '
        'BT_TAX_수금처리
        '
        Me.BT_TAX_수금처리.Location = New System.Drawing.Point(15, 212)
        Me.BT_TAX_수금처리.Name = "BT_TAX_수금처리"
        Me.BT_TAX_수금처리.Size = New System.Drawing.Size(190, 29)
        Me.BT_TAX_수금처리.TabIndex = 12
        Me.BT_TAX_수금처리.Text = "계산서금액으로 수금처리"
        Me.BT_TAX_수금처리.UseVisualStyleBackColor = True
        '
        'BT_현재줄수금처리
        '
        Me.BT_현재줄수금처리.Location = New System.Drawing.Point(15, 142)
        Me.BT_현재줄수금처리.Name = "BT_현재줄수금처리"
        Me.BT_현재줄수금처리.Size = New System.Drawing.Size(190, 29)
        Me.BT_현재줄수금처리.TabIndex = 11
        Me.BT_현재줄수금처리.Text = "현재주문서번호 전체수금"
        Me.BT_현재줄수금처리.UseVisualStyleBackColor = True
        '
        'BT_ORDER_SEQ_SAVE
        '
        Me.BT_ORDER_SEQ_SAVE.Location = New System.Drawing.Point(15, 247)
        Me.BT_ORDER_SEQ_SAVE.Name = "BT_ORDER_SEQ_SAVE"
        Me.BT_ORDER_SEQ_SAVE.Size = New System.Drawing.Size(190, 29)
        Me.BT_ORDER_SEQ_SAVE.TabIndex = 10
        Me.BT_ORDER_SEQ_SAVE.Text = "주문서번호순으로 수금처리"
        Me.BT_ORDER_SEQ_SAVE.UseVisualStyleBackColor = True
        '
        'BT_수금확인
        '
        Me.BT_수금확인.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_수금확인.Location = New System.Drawing.Point(15, 282)
        Me.BT_수금확인.Name = "BT_수금확인"
        Me.BT_수금확인.Size = New System.Drawing.Size(190, 29)
        Me.BT_수금확인.TabIndex = 9
        Me.BT_수금확인.Text = "수금처리 DB 등록"
        Me.BT_수금확인.UseVisualStyleBackColor = False
        '
        'TB_총금액
        '
        Me.TB_총금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_총금액.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_총금액.Location = New System.Drawing.Point(13, 32)
        Me.TB_총금액.Name = "TB_총금액"
        Me.TB_총금액.Size = New System.Drawing.Size(150, 23)
        Me.TB_총금액.TabIndex = 3
        Me.TB_총금액.Text = "0"
        Me.TB_총금액.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "수금처리할 총금액"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_총적용금액
        '
        Me.TB_총적용금액.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_총적용금액.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TB_총적용금액.Location = New System.Drawing.Point(13, 64)
        Me.TB_총적용금액.Name = "TB_총적용금액"
        Me.TB_총적용금액.Size = New System.Drawing.Size(150, 23)
        Me.TB_총적용금액.TabIndex = 15
        Me.TB_총적용금액.Text = "0"
        Me.TB_총적용금액.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_SA_수금관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1144, 531)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SA_수금관리"
        Me.Text = "수금확인"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.DataGridViewList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents BT_수금확인 As System.Windows.Forms.Button
    Friend WithEvents TB_총금액 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents BT_주문서검색 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BT_ORDER_SEQ_SAVE As System.Windows.Forms.Button
    Friend WithEvents BT_TAX_수금처리 As System.Windows.Forms.Button
    Friend WithEvents BT_현재줄수금처리 As System.Windows.Forms.Button
    Friend WithEvents BT_계산서차액수금 As System.Windows.Forms.Button
    Friend WithEvents BT_ERP_CUST As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BT_전체줄수금처리 As System.Windows.Forms.Button
    Friend WithEvents TB_ERP_CUST_CODE As System.Windows.Forms.ComboBox
    Friend WithEvents BT_미수금처리 As System.Windows.Forms.Button
    Friend WithEvents CB_담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_총적용금액 As System.Windows.Forms.Label
End Class
End Namespace
