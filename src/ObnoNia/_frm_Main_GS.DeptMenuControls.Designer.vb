Namespace ObnoNia
Partial Class _frm_Main_GS
    Inherits System.Windows.Forms.Form

    Private WithEvents 내용증명관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 출하및계산서확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 입찰및현성일정관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 입찰및현설일정등록ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 단가관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents 일정관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 일정등록ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 월별일정확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 영업활동계획ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ASToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents AS접수관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 유상및공사접수관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents AS처리일정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents AS팀업무일정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 연구소ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents AMCA관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCABASEDATAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 암카카다로그생성_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCAFEG관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 암카카다로그생성_OLDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 연구소문서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 인증서관리대장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 연구소과제관리toolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 품관부ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 검사관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 검수일정관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 검수일정등록 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 테스트성적서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TEST_특성비교하기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 연구소관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 부적합보고서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 내부감사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 서류및통계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 고객불만통계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 정5S평가관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 성적서출하대장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#Region "기술부"
    Private WithEvents 기술부ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 도면관리ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도면관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 표준도면관리ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준도면등록ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 표준도면관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 도면자동관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도면자동생성ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 도면자동생성주문서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 기술의뢰서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기술의뢰서일정ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기술의뢰서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents nS커브관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NS커브생성및확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NS커브설계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 승인서류관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOADLISTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 기술부통계ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기술부주간업무ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents 구매자재ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents 생산ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 작업지시서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 출고대장관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 작업지시서작성ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents 작업지시서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private WithEvents 문서관리ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 부서별공용문서ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
End Namespace
