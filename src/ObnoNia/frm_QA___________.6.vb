Imports System.Runtime.InteropServices.Marshal

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

#Region "<<< 리포트 Sub >>>"

    Public Sub Report_3Page()
        '----------------------------------------------------------
        Call ExcelApp.Sheets("Curve_Sheet").Select()           'C/S 양식
        xlSheet = ExcelApp.ActiveSheet
        Call Report_23Page_Head()
        '----------------------------------------------------------
        xlSheet.Range("A14:L37").Select()
        xlSheet.Pictures.Insert(App_Path & "\TEST\curve.bmp").Select()
        ' Item(1) is the new picture only if the sheet had none before.
        xlSheet.Pictures.Item(1).Border.Color = 0
        xlSheet.Pictures.Item(1).Left = 33.75
        xlSheet.Pictures.Item(1).Top = 246.75
        ' Unlocked so width and height scale separately; Selection must still be the inserted
        ' picture.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
        ExcelApp.Selection.ShapeRange.ScaleWidth(5.46, msoFalse, msoScaleFromTopLeft)
        ExcelApp.Selection.ShapeRange.ScaleHeight(5.45, msoFalse, msoScaleFromTopLeft)
        ' Heights compound: 5.45 then 1.19 gives about 6.49 times the original height, against
        ' 5.46 for width.
        ExcelApp.Selection.ShapeRange.ScaleHeight(1.19, msoFalse, msoScaleFromTopLeft)
        ExcelApp.ActiveWorkbook.Save()
    End Sub

#End Region

End Class
End Namespace
