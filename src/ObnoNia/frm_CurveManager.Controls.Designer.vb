Namespace ObnoNia
Partial Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Tab_Graph_Org As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CB_ES As System.Windows.Forms.CheckBox
    Friend WithEvents CB_ET As System.Windows.Forms.CheckBox
    Friend WithEvents CB_H As System.Windows.Forms.CheckBox
    Friend WithEvents CB_PT As System.Windows.Forms.CheckBox
    Friend WithEvents CB_PS As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BT_AMCA_ADD As System.Windows.Forms.Button
    Friend WithEvents cboFan As System.Windows.Forms.ComboBox
    Friend WithEvents cboFanDetail As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridViewStd As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_DENSITY As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_IMPELLER_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_RPM_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_IMPELLER As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_RPM As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_AMCA_MODEL As System.Windows.Forms.TextBox
    Friend WithEvents TB_AMCA_COLOR As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewAmca As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB_Project2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_Project1 As System.Windows.Forms.TextBox
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents TB_Project_No As System.Windows.Forms.TextBox
    Friend WithEvents TB_Project0 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTest As System.Windows.Forms.DataGridView
    Public WithEvents LV_CURVE As System.Windows.Forms.ListView
    Friend WithEvents ColGubun As System.Windows.Forms.ColumnHeader
    Public WithEvents colModel As System.Windows.Forms.ColumnHeader
    Public WithEvents col_RPM As System.Windows.Forms.ColumnHeader
    Public WithEvents col_RPM_EDIT As System.Windows.Forms.ColumnHeader
    Public WithEvents col_IMPELLER As System.Windows.Forms.ColumnHeader
    Public WithEvents col_IMPELLER_EDIT As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_DENSITY As System.Windows.Forms.ColumnHeader
    Friend WithEvents BT_EDIT_CURVE As System.Windows.Forms.Button
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_DELETE_CURVE As System.Windows.Forms.Button
    Friend WithEvents TB_RPM_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_COLOR As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB_DENSITY As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB_IMPELLER_EDIT As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer9 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer10 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
End Namespace
