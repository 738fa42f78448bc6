Namespace ObnoNia
Partial Class frm_AS
    Inherits System.Windows.Forms.Form

    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TB제품명 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB무상수리 As System.Windows.Forms.CheckBox
    Friend WithEvents TB처리방안 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB현장담당자 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB주문번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB거래처담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents TB현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB접수번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB거래처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB접수시작일 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB접수종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB접수번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb거래처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TB불만수량 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT견적서열기 As System.Windows.Forms.Button
    Friend WithEvents TB제품명검색 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB출하일자_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB처리일_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB처리예정일자_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents TB재발방지대책 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB문제점발생요인 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB처리내용 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB유상수리 As System.Windows.Forms.CheckBox
    Friend WithEvents TB불량유형 As System.Windows.Forms.ComboBox
    Friend WithEvents TB전체교환 As System.Windows.Forms.CheckBox
End Class
End Namespace
