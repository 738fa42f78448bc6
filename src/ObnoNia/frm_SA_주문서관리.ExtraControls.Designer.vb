Namespace ObnoNia
Partial Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB모터구매 As System.Windows.Forms.TextBox
    Friend WithEvents BT주문서삭제 As System.Windows.Forms.Button
    Friend WithEvents DB등록 As System.Windows.Forms.Button
    Friend WithEvents 주문서_합계 As System.Windows.Forms.Label
    Friend WithEvents cbAND검색 As System.Windows.Forms.CheckBox
    Friend WithEvents TB출하일 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB요청종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB요청시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB주문변경사항 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 줄삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄삽입후붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBTEL1 As System.Windows.Forms.TextBox
    Friend WithEvents TB인수자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB직급 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서 As System.Windows.Forms.Label
    Friend WithEvents TBHP As System.Windows.Forms.Label
    Friend WithEvents TBTEL As System.Windows.Forms.Label
    Friend WithEvents TBFAX As System.Windows.Forms.Label
    Friend WithEvents TB메일 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents 예상금액 As System.Windows.Forms.TextBox
    Friend WithEvents LIST_FROM_EXCEL As System.Windows.Forms.Button
    Friend WithEvents LIST_TO_EXCEL As System.Windows.Forms.Button
    Friend WithEvents 이후를현재줄적용ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_납품표 As System.Windows.Forms.Button
    Friend WithEvents CB_납품표선택 As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuERP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 출고확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 매출확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ERP_영업TAB As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GRID_출고 As System.Windows.Forms.DataGridView
    Friend WithEvents GRID_매출 As System.Windows.Forms.DataGridView
    Friend WithEvents GRID_수금 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GRID_수금_ALL As System.Windows.Forms.DataGridView
    Friend WithEvents 기술의뢰서작성_BTN As System.Windows.Forms.Button
End Class
End Namespace
