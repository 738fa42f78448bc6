Namespace ObnoNia
Partial Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CB_영업담당 As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB_FIELD As System.Windows.Forms.TextBox
    Friend WithEvents CB_FIELD As System.Windows.Forms.ComboBox
    Friend WithEvents CB_관리등급 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_제품그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents CB거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents 거래처정보 As System.Windows.Forms.TabPage
    Friend WithEvents 상담일지 As System.Windows.Forms.TabPage
    Friend WithEvents 최근상담일지 As System.Windows.Forms.TabPage
    Friend WithEvents 영업일지 As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB비고 As System.Windows.Forms.TextBox
    Friend WithEvents TB정기결재일 As System.Windows.Forms.TextBox
    Friend WithEvents TB종업원수 As System.Windows.Forms.TextBox
    Friend WithEvents TB매출액 As System.Windows.Forms.TextBox
    Friend WithEvents TB종목 As System.Windows.Forms.TextBox
    Friend WithEvents TB업태 As System.Windows.Forms.TextBox
    Friend WithEvents TB모기업 As System.Windows.Forms.TextBox
    Friend WithEvents TB홈페이지 As System.Windows.Forms.TextBox
    Friend WithEvents TB팩스 As System.Windows.Forms.TextBox
    Friend WithEvents TB전화 As System.Windows.Forms.TextBox
    Friend WithEvents TB회사설립일 As System.Windows.Forms.TextBox
    Friend WithEvents TB대표자 As System.Windows.Forms.TextBox
    Friend WithEvents TB주소 As System.Windows.Forms.TextBox
    Friend WithEvents TB우편번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB사업자등록번호 As System.Windows.Forms.TextBox
    Friend WithEvents TB거래처명 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB관리등급 As System.Windows.Forms.ComboBox
    Friend WithEvents TB영업담당 As System.Windows.Forms.ComboBox
End Class
End Namespace
