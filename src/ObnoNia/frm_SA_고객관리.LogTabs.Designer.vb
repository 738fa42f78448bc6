Namespace ObnoNia
Partial Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents 일정체크Grid As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer_업무일지 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB_업무일지_WEEK As System.Windows.Forms.ComboBox
    Friend WithEvents CB_업무일지_MONTH As System.Windows.Forms.ComboBox
    Friend WithEvents CB_업무일지_YEAR As System.Windows.Forms.ComboBox
    Friend WithEvents CB_영업담당_업무일지 As System.Windows.Forms.ComboBox
    Friend WithEvents BT업무일지_생성 As System.Windows.Forms.Button
    Friend WithEvents 업무일지Grid As System.Windows.Forms.DataGridView
    Friend WithEvents CB_업무일지_구분 As System.Windows.Forms.ComboBox
    Friend WithEvents BT업무일지_출력 As System.Windows.Forms.Button
    Friend WithEvents Label주간_날짜 As System.Windows.Forms.Label
    Friend WithEvents BT_업무일지_금주 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip견적서작성 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip주문서작성 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip고객불만작성 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip납품일정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB은행 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB결재계좌 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TB_차후일정 As System.Windows.Forms.DateTimePicker
    Friend WithEvents BT거래처명칭변경 As System.Windows.Forms.Button
    Friend WithEvents BT화면REFRESH As System.Windows.Forms.Button
    Friend WithEvents Tab고객불만 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer고객불만 As System.Windows.Forms.SplitContainer
    Friend WithEvents B고객불만T일정체크 As System.Windows.Forms.Button
    Friend WithEvents 고객불만일지Grid As System.Windows.Forms.DataGridView
    Friend WithEvents 고객불만내용 As System.Windows.Forms.TabPage
    Friend WithEvents 고객불만Grid As System.Windows.Forms.DataGridView
    Friend WithEvents 줄삽입후붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 담당자복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBERP_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TB계산서 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 거래처정보상세 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 결재마감 As System.Windows.Forms.TextBox
    Friend WithEvents 하자이행율 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents 하자이행 As System.Windows.Forms.ComboBox
    Friend WithEvents 계약이행 As System.Windows.Forms.ComboBox
    Friend WithEvents 선급이행 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents 시운전유보금 As System.Windows.Forms.ComboBox
    Friend WithEvents 결재방법 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents 결재조건 As System.Windows.Forms.ComboBox
End Class
End Namespace
