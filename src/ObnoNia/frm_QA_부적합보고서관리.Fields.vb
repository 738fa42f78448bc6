' Declares the controls and form-level fields of a partial Windows Forms class, holding
' attachment, search and corrective-action controls that methods elsewhere in the class can bind
' to through WithEvents.
Imports System.Data.OleDb '올레DB 관련 Namespace 추가
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Runtime.InteropServices


Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    'Form은 Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches the Handles-clause handlers from the
    ''' old object and attaches them to the new one automatically.
    ''' </summary>
    Friend WithEvents BT_첨부화일저장 As Button
    Friend WithEvents BT_전체열기 As Button
    Friend WithEvents LB_첨부화일 As ListBox
    Friend WithEvents BT_첨부폴더 As Button
    Friend WithEvents BT_첨부화일삭제 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents OpenFileDialog2 As OpenFileDialog
    Friend WithEvents BT_EXCELL As Button
    Friend WithEvents AND_OR As CheckBox
    Friend WithEvents BT_EXCELL_시정조치 As Button
    Friend WithEvents BT_OPEN As Button
    Friend WithEvents Label133 As Label
    Friend WithEvents 시정조치열기 As Button
    Friend WithEvents 시정_부적합번호 As TextBox
    Friend WithEvents Label134 As Label
    Friend WithEvents 승인자 As TextBox
    Friend WithEvents Label137 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents 승인일자 As TextBox
    Friend WithEvents Label136 As Label
    Friend WithEvents 작성자 As TextBox
    Friend WithEvents UploadPannel As Panel
    Friend WithEvents Panel1 As Panel

    '//어댑터,DB테이블,dataset(row,column포함),커맨드빌더를 Declare한다.

    Dim commandbuilder As System.Data.Common.DbCommandBuilder



    ''' <summary>
    ''' These class-level strings start as Nothing, so readers must allow for that before any
    ''' assignment.
    ''' </summary>
    Dim OPEN화일 As String


    Dim 확인결과 As String
    Dim 발행동기 As String

    ''' <summary>
    ''' Both attachment fields are Public and start as Nothing until an instance is assigned.
    ''' </summary>
    Public My_UPLOAD_FILE As MyUPLOAD_FILE_OCX       '첨부화일
    Public My_UPLOAD_FILE1 As MyUPLOAD_FILE_OCX       '첨부화일

End Class
End Namespace
