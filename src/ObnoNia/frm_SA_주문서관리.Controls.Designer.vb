Imports System.IO.Directory
Imports System.IO.File
Imports System.Data.OleDb
Imports Microsoft.Office
Imports System.Windows.forms.DataGridView
Imports VALVALIX_Module.MODULE_EXE

Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new control object to any WithEvents field below moves its Handles-bound event
    ''' procedures to the new object, and the old object stops raising them here.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TB특이사항 As System.Windows.Forms.TextBox
    Friend WithEvents TB납품장소 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB요청납기_C As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB접수일_C As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' This and the other TB-prefixed Labels are display-only for the user, so the prefix does not
    ''' mean the control can be typed into; check the declared type before using TextBox members.
    ''' </summary>
    Friend WithEvents TB사내담당자 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside this class the bare name DataGridView means this field, not the control type, so grid
    ''' types elsewhere in the class have to be written in full as
    ''' System.Windows.Forms.DataGridView.
    ''' </summary>
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BT견적서열기 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB작성종료일 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TB작성시작일 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TB현장명검색 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호검색 As System.Windows.Forms.TextBox
    Friend WithEvents bt검색 As System.Windows.Forms.Button
    Friend WithEvents BT엑셀로 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cb발주처_검색 As System.Windows.Forms.ComboBox
    Friend WithEvents BT수정등록 As System.Windows.Forms.Button
    Friend WithEvents BT신규등록 As System.Windows.Forms.Button
    Friend WithEvents TB결재조건 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB고객관리번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB고객담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents TB현장명 As System.Windows.Forms.TextBox
    Friend WithEvents TB주문서번호 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB발주처 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB작성자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Cb담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Cb고객담당자검색 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewList As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TB주문취소 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TB사급모터 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TAB_ORDER As TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents 화면정리_1 As System.Windows.Forms.Button
    Friend WithEvents TB계산서담당자 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TB부가세 As System.Windows.Forms.ComboBox
    Friend WithEvents TB메일_1 As System.Windows.Forms.Label
    Friend WithEvents TBHP_1 As System.Windows.Forms.Label
    Friend WithEvents TBTEL_1 As System.Windows.Forms.Label
    Friend WithEvents TBFAX_1 As System.Windows.Forms.Label
    Friend WithEvents TB고객부서_1 As System.Windows.Forms.Label
    Friend WithEvents TB직급_1 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TB증권 As System.Windows.Forms.TextBox
    Friend WithEvents CB입회검사유무 As System.Windows.Forms.CheckBox
    Friend WithEvents TB검사일 As System.Windows.Forms.TextBox
    Friend WithEvents CB운송 As System.Windows.Forms.ComboBox
    Friend WithEvents CBITP As System.Windows.Forms.CheckBox
    Friend WithEvents CB포장방법 As System.Windows.Forms.ComboBox
    Friend WithEvents CB방진업체 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents CB커버색상 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents CB팬색상 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents MAIN_Group As System.Windows.Forms.GroupBox
    Friend WithEvents TB용도 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TB검사이메일 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TB검사연락처 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TB검사담당자 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents TB검사업체 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TB모터대리점TEL As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TB모터대리점 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TB결재조건1 As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_ERP As System.Windows.Forms.Button
    Friend WithEvents CB_AutoDisp As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 완성사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진요청 As System.Windows.Forms.CheckBox
    Friend WithEvents 공정사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 완성사진저장 As System.Windows.Forms.CheckBox
    Friend WithEvents 사진발송 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents 검사완료 As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents 출고매출확인ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 모터사급 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_성적서발송 As System.Windows.Forms.CheckBox
    Friend WithEvents 기성서류관리 As System.Windows.Forms.Button
    Friend WithEvents TAB_품질보증관리 As System.Windows.Forms.TabPage
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents 고객요청사항 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents _첨부화일_OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents _특이사항 As System.Windows.Forms.Label
    Friend WithEvents 기술의뢰서_LBL As System.Windows.Forms.Label
    Friend WithEvents CB상도 As System.Windows.Forms.TextBox
    Friend WithEvents CB중도 As System.Windows.Forms.TextBox
    Friend WithEvents CB하도 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents 검수결과 As System.Windows.Forms.TextBox
    Friend WithEvents UploadPannel As System.Windows.Forms.Panel
    Friend WithEvents UploadPannel2 As System.Windows.Forms.Panel
    Friend WithEvents UploadPannel1 As System.Windows.Forms.Panel
    Friend WithEvents ERP_계약작성 As System.Windows.Forms.Button
    Friend WithEvents REVISION As System.Windows.Forms.TabPage
    Friend WithEvents REVISION_ As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents BT_REVISON As Button
    Friend WithEvents LABEL_REVISION As Label
    Friend WithEvents TabPage11 As TabPage
    Friend WithEvents TabPage12 As TabPage
    Friend WithEvents 검사예정일 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents BT_WORK_ORDER As Button

	''' <summary>
	''' These String fields start as Nothing. The VB = operator treats Nothing as equal to "", but
	''' calling a member such as Length or Trim on them throws until they have been assigned.
	''' </summary>
	Private TB접수일 As String
	Private TB출하일자 As String
	Private TB요청납기 As String
	Private TB처리일 As String
	Private TB_주문서화일 As String
	Private TB_납품장화일 As String
	Private TB_주문서폴더 As String
	Private TB_납품장폴더 As String

	Private OPEN_주문서화일 As String
	Private OPEN_납품장화일 As String

	Private 주문취소() As Integer


	Public 요청납기_지정 As String


	''' <summary>
	''' Typed as the common base class, so an adapter from any ADO.NET provider, including the
	''' imported OleDb one, can be held here.
	''' </summary>
	Private d_Adapter As System.Data.Common.DbDataAdapter

	''' <summary>
	''' Public and Nothing until assigned, so callers must not use it before it is created.
	''' </summary>
	Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX
	Public My_UPLOAD_FILE_고객제공 As MyUPLOAD_FILE_OCX
	Public My_UPLOAD_FILE_제출서류 As MyUPLOAD_FILE_OCX


    ''' <summary>
    ''' Both arrays are Nothing until sized. Code that walks them together must check each one
    ''' separately before reading its length.
    ''' </summary>
    Public DataGridViewList_BACKUP() As System.Windows.Forms.DataGridView
    Public REVISION_NO_LIST() As integer

	''' <summary>
	''' Nothing until sized or assigned, like the other unbounded arrays above.
	''' </summary>
	Private ERP_CODE() As _GS_DATA_Define._ERPCODE
End Class
End Namespace
