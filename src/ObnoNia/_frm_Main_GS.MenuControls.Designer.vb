Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Friend WithEvents 장비명변경ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB_EDIT_PRJ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB_DATE As System.Windows.Forms.CheckBox
    Public WithEvents TBCustomer_DISP As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB_COMPANY As System.Windows.Forms.TextBox
    Friend WithEvents CB_COMPANY As System.Windows.Forms.CheckBox
    Friend WithEvents AllCurve As System.Windows.Forms.CheckBox
    Friend WithEvents LIMIT_DISPLAY As System.Windows.Forms.CheckBox
    Friend WithEvents cb_NONE_AMCA As System.Windows.Forms.CheckBox
    Public WithEvents SPL_DIST As System.Windows.Forms.ComboBox
    Public WithEvents CB_LOCATION As System.Windows.Forms.ComboBox
    Public WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CB_HIAIR As System.Windows.Forms.CheckBox
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 단위환산Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 자료실다운받기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준도면다운받기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프린터설정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents 기초정보ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents DB관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기준데이타관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCODE_T As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준특성커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준특석커브일괄생성ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 비표준특성커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 성능커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 특성커브만들기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 정보목록관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 온라인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 홈페이지자료실등록ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 견적요청확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AS요청확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 개발자관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 프로그램업그레이드ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 고객DB업그레이드ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준도면홈페이지ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도면자동생성실행개발ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 커브생성유틸ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 특성커브만들기2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 영업ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 견적서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 주문사양서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 고객관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 수주관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents 통계2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 계약매출현황ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 업체별미납현황ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 월별미납현황ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 년매출종합보고서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 영업부월간실적ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 영업부출고지역AS통계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents 영업자료관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 납품실적서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 매출증권관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
