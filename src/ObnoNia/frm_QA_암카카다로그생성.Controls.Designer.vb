Namespace ObnoNia
Partial Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_DIM_OUT_Y As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_DIM_OUT_X As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_TIP_SPEED As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_WHEEL_DIA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB_SOUND_DIST As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_FANSERIES As System.Windows.Forms.TextBox
    Friend WithEvents TB_FEG As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB_FANMODEL As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB_CAT_NO As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TB_FANSIZE As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents BT_GRAPH_PERFORM As System.Windows.Forms.Button
    Friend WithEvents BT_PERFORM As System.Windows.Forms.Button
    Friend WithEvents BT_GRAPH As System.Windows.Forms.Button
    Friend WithEvents BT_SAVE_DELETE As System.Windows.Forms.Button
    Friend WithEvents CB_PRINT_DWG As System.Windows.Forms.CheckBox
    Friend WithEvents BT_PRINT As System.Windows.Forms.Button
    Friend WithEvents CurveDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DataGrid소음 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGrid_SHEET_T As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents SEARCH_TB_FANTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents BT_SEARCH As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents SEARCH_TB_VERSION As System.Windows.Forms.TextBox
    Friend WithEvents SEARCH_CAT_NO_TO As System.Windows.Forms.TextBox
    Friend WithEvents SEARCH_CAT_NO_FROM As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents LABEL_COLOR_USE_RANGE As System.Windows.Forms.Label
    Friend WithEvents pbGraph_CAL As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TB_MAX_ETAT As System.Windows.Forms.Label
    Friend WithEvents TB_MIN_ETAT As System.Windows.Forms.Label
    Friend WithEvents BT_MAX As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TB_G_KW_Q As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_KW_E As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TB_G_KW_S As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TB_G_MMAQ_Q As System.Windows.Forms.TextBox
    Friend WithEvents TB_G_MMAQ_E As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TB_G_MMAQ_S As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TB_G_CMM_Q As System.Windows.Forms.TextBox
End Class
End Namespace
