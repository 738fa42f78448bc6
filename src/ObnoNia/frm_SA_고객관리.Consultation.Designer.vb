Namespace ObnoNia
Partial Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents TB제품그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents TB결재월 As System.Windows.Forms.ComboBox
    Friend WithEvents Tab거래처 As System.Windows.Forms.TabControl
    Friend WithEvents 견적내역 As System.Windows.Forms.TabPage
    Friend WithEvents 주문내역 As System.Windows.Forms.TabPage
    Friend WithEvents BT_거래처 As System.Windows.Forms.Button
    Friend WithEvents 담당자Grid As System.Windows.Forms.DataGridView
    Friend WithEvents BT거래처담당저장 As System.Windows.Forms.Button
    Friend WithEvents BT거래처저장 As System.Windows.Forms.Button
    Friend WithEvents 견적Grid As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents 주문서Grid As System.Windows.Forms.DataGridView
    Friend WithEvents 주문서리스트Grid As System.Windows.Forms.DataGridView
    Friend WithEvents GRIDMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 상담일지삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents 상담일지Grid As System.Windows.Forms.DataGridView
    Friend WithEvents 거래처담당 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_영업담당 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB_상담일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB_상담장소 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB_진행상태 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TB_업무일지 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_일정체크 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TB_상담결과 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TB_상담내용 As System.Windows.Forms.TextBox
    Friend WithEvents TB_전화번호 As System.Windows.Forms.ComboBox
    Friend WithEvents 일정체크 As System.Windows.Forms.TabPage
    Friend WithEvents BT상담일지_수정등록 As System.Windows.Forms.Button
    Friend WithEvents BT상담일지_신규등록 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB일정체크 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_영업담당_최근상담일지 As System.Windows.Forms.ComboBox
    Friend WithEvents CB업무일지 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 최근상담일지Grid As System.Windows.Forms.DataGridView
    Friend WithEvents CB전체보기 As System.Windows.Forms.ComboBox
    Friend WithEvents SkyCalendar As System.Windows.Forms.SplitContainer
    Friend WithEvents CB업무일지_일정체크 As System.Windows.Forms.CheckBox
    Friend WithEvents CB일정체크_일정체크 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_영업담당_일정체크 As System.Windows.Forms.ComboBox
    Friend WithEvents BT일정체크 As System.Windows.Forms.Button
End Class
End Namespace
