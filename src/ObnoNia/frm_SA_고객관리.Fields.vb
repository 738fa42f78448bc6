' Declares the customer-management form's shared state: string and integer arrays, a data adapter,
' a file path, Excel objects, two calendars, an upload control and a boolean flag, all available
' to the form's other partial-class members.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_SA_고객관리
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요
    Private components As System.ComponentModel.IContainer

    '담당자_Grid_INFO
    Dim VALUE() As String
    Dim 결재계좌() As String
    Dim d_Adapter As System.Data.Common.DbDataAdapter

    Dim OPEN화일 As String
    ''' <summary>
    ''' These three have no declared type, so they are Object and any Excel members used through
    ''' them are resolved at run time.
    ''' </summary>
    Dim ExcelApp 'AS Excel.Application
    Dim xlBook 'As Excel.Workbook
    Dim mysheet 'As Excel.Worksheet


    Dim 영업일지_Calendar As SkyCalendar_NS.SkyCalendar
    Dim 고객불만_Calendar As SkyCalendar_NS.SkyCalendar

    Dim TEMP_IDX As String
    Dim CB_영업담당_업무일지_담당 As String
    Dim CB_영업담당_업무일지_주보 As String

    Dim 업무일지Grid_금액_COLOR() As Integer

    Dim My_UPLOAD_OCX As MyUPLOAD_FILE_OCX    '20190701
    Dim 거래처검색중 As Boolean  'CB거래처_검색 TB_검색

End Class
End Namespace
