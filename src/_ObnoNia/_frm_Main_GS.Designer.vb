Namespace _ObnoNia
Partial Class _frm_Main_GS
     Inherits System.Windows.Forms.Form

    Friend WithEvents 표준문서_toolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 문서구조관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 오류대장관리ToolStripMenuItem As ToolStripMenuItem
    Dim WithEvents 사용자관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 발주관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 발주등록__toolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 발주관리검색ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 입고처리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 입고이력조회ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 발주거래처관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 자재관리ToolStripMenuItem As ToolStripMenuItem
    Dim WithEvents 제품해체등록ToolStripMenuItem As ToolStripMenuItem
    Dim WithEvents 소요비용ToolStripMenuItem As ToolStripMenuItem
    Dim WithEvents 작지BOM비교ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 통계구매자재ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 통계생산ToolStripMenuItem As ToolStripMenuItem
    Dim WithEvents 도움말ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 도면자동생성실행개발주문서ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 프로젝트관리ToolStripMenuItem As ToolStripMenuItem
    Public WithEvents Label45 As Label
    Public WithEvents tbQty_Stanby As TextBox
    Friend WithEvents 아이디관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 고객용프로그램업그레이드ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HiddenPanel As Panel
    Friend WithEvents 대리점도면관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BT_DISP_INIT As Button
    Friend WithEvents 상세부품및재질관리ToolStripMenuItem As ToolStripMenuItem
    Private WithEvents tbCustomer As SkyComboBox_.SkyComboBox
    Friend WithEvents CB_PLENUM_QTY As ComboBox
    Public WithEvents CB_PLENUM_LBL As Label
    Friend WithEvents 작업지시서통계ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents CB_COLOR As ToolStripComboBox
    Friend WithEvents colAMKA As ColumnHeader
    Friend WithEvents high_mark As ColumnHeader
    Friend WithEvents colKase As ColumnHeader
    Friend WithEvents ToolStrip재로그인 As ToolStripMenuItem
    Public WithEvents cboMotorkw As ComboBox
    Public WithEvents Label46 As Label
    Friend WithEvents ToolTip2 As ToolTip
    Friend WithEvents 사용자메세지관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 사용자메세지관리내부용ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PanelWall As Panel
    Friend WithEvents 상품Spec관리ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label_WALL As PictureBox
    Friend WithEvents GoodsDetail As Label
    Friend WithEvents GoodsDetailSpec As Label
    Friend WithEvents GoodsDetailTitle As Label
    Friend WithEvents PanelWall_1 As Panel
End Class
End Namespace
