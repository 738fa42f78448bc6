Imports System.Runtime.InteropServices.Marshal

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

#Region "<<< 리포트 Sub >>>"

    ''' <summary>
    ''' Puts the curve bitmap onto Curve_Sheet of the already open workbook and saves it. The print
    ''' button calls this after DrawGraph_ALL(1) and Report_2Page, when the list has two or more
    ''' rows.
    ''' </summary>
    Public Sub Report_3Page()
        '----------------------------------------------------------
        Call ExcelApp.Sheets("Curve_Sheet").Select()           'C/S 양식
        ' xlSheet is pointed at Curve_Sheet first, so the shared header routine below writes onto
        ' this sheet.
        xlSheet = ExcelApp.ActiveSheet
        Call Report_23Page_Head()
        '----------------------------------------------------------
        xlSheet.Range("A14:L37").Select()
        ' Selecting the range first makes A14 the active cell, which is where the picture lands
        ' before Left and Top move it.
        xlSheet.Pictures.Insert(App_Path & "\TEST\curve.bmp").Select()
        ' Item(1) is the new picture only if the sheet had none before.
        xlSheet.Pictures.Item(1).Border.Color = 0
        xlSheet.Pictures.Item(1).Left = 33.75
        xlSheet.Pictures.Item(1).Top = 246.75
        ' Unlocked so width and height scale separately; Selection must still be the inserted
        ' picture.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = msoFalse
        ' With msoFalse, each factor scales the current size rather than the image's original
        ' size.
        ExcelApp.Selection.ShapeRange.ScaleWidth(5.46, msoFalse, msoScaleFromTopLeft)
        ExcelApp.Selection.ShapeRange.ScaleHeight(5.45, msoFalse, msoScaleFromTopLeft)
        ' Heights compound: 5.45 then 1.19 gives about 6.49 times the original height, against
        ' 5.46 for width.
        ExcelApp.Selection.ShapeRange.ScaleHeight(1.19, msoFalse, msoScaleFromTopLeft)
        ExcelApp.ActiveWorkbook.Save()
    End Sub

#End Region


    Private Sub frm_QA_시험성적서_실테스트_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 검사서 양식(1Data-Sheet, Data_Sheet, Curve_Sheet): PRINT_EXCELL_MAKE가 TEST 폴더에 복사해 채운다.
        PRINT_OPEN_FILE = App_Path & "\TEST\TEST_REPORT.xls"
        FAN_TYPE.SelectedIndex = 0
        EFF_TYPE.SelectedIndex = 0
        INOUT.SelectedIndex = 0
        ' Same yyyyMMdd form that Project_Save writes for a new project.
        Test_Date.Text = Format(Now, "yyyyMMdd")
        FORM_INIT = True
    End Sub

    Private Sub lvModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvModel.SelectedIndexChanged
        If lvModel.SelectedItems.Count = 0 Then Exit Sub
        ' Subitem i goes to Pressure(i), so each row needs at least as many subitems as there are
        ' Pressure boxes.
        For i As Integer = 0 To Pressure.GetUpperBound(0)
            Pressure(i).Text = lvModel.SelectedItems(0).SubItems(i).Text
        Next
    End Sub

    Private Sub BTN_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DELETE.Click
        If lvModel.SelectedItems.Count = 0 Then Exit Sub
        lvModel.SelectedItems(0).Remove()
        ' Redrawn so the graph shows only the remaining rows. Seq_No is renumbered from 1 at the
        ' next save.
        DrawGraph_ALL(0)
    End Sub

    Private Sub BTN_입력화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_입력화면정리.Click
        ' Only the Pressure boxes are cleared. List rows and the project, fan and motor inputs are
        ' kept.
        For Each 칸 As TextBox In Pressure
            칸.Text = ""
        Next
    End Sub

End Class
End Namespace
