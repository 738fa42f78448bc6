' Holds the field state of a Windows Forms form and builds its controls on construction; Dispose
' releases the designer's components before the base form cleans up.
Imports System.Data
Imports System.Math
Imports SkylList
Imports System.Net.Mail
Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.VisualBasic.FileIO

Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

#Region " Window 폼 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' In Visual Basic, an upper bound of 30 gives 31 elements, indexed 0 through 30.
    ''' </summary>
    Private COUMN_TYPE(30) As Integer
    Private 정보목록_table As New DataTable
    Private Cell_DblClick As Boolean = True
    Private PreSelectOrder As Boolean = False
    Private ERROR_DATE As Boolean = False 'krowcell edit break bug fix
    Private LIST_table As New DataTable
    Private 복사줄 As Integer = -1
    ''' <summary>
    ''' Four slots, indexed 0 to 3, each Nothing until assigned.
    ''' </summary>
    Private ERP_table(3) As DataTable
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    Private ERP_주문서번호 As String = "9999999"
    Private ERP_NO As String = ""
    ''' <summary>
    ''' Only a column list ending in a space, with no FROM or WHERE clause.
    ''' </summary>
    Private SELECT_STRING As String = "SELECT [주문서번호],[발주처],[현장명],[작성자],[접수일],[요청납기],[출하일자],[결재조건],[결재조건1],[고객관리번호],[납품장소],[용도],[특이사항],[고객담당자],[인수자],[인수전화번호],[주문취소], [모터구매], [사급모터],[부가세],[주문변경사항],[예상금액],운송,증권,계산서담당자,입회검사유무,ITP,검사일,검사업체, 검사이메일, 검사담당자, 검사연락처, 팬색상, 커버색상, 포장방법, 방진업체, 하도, 중도, 상도, 모터대리점, 모터대리점TEL, [공정사진요청], [완성사진요청], [공정사진저장], [완성사진저장],[사진발송],[검사완료],[성적서발송],[모터사급],고객요청사항,검수결과,검사예정일 "
    Public ERP_CUST_NO As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on explicit disposal and only when it was
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base Form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
End Namespace
