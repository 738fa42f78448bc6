' Sets up the search controls when the form loads, and runs 출고대장검색 at once if PRE_작업지시서번호 is
' preset; bt검색 runs that same search on demand.
Imports ICSharpCode.SharpZipLib
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports ObnoNia.Module_영업관리

Namespace ObnoNia
Partial Public Class frm_출고대장관리
    Inherits System.Windows.Forms.Form

    Private Sub frm_작업지시서관리_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        BT_UPDATE_SELECT.Visible = False

        작업지시일번호.Text = ""

        SORTING.SelectedIndex = 0

        LOAD_거래처(Cb납품처_검색, False, False)

        COMBO_INIT(CB_WORK, _GS_DATA_Define.Combo_Set, True)
        COMBO_INIT(작업진행, _GS_DATA_Define.Combo_Set, False)
        ' Selecting index 1 assumes COMBO_INIT has already put at least two items in CB_WORK.
        CB_WORK.SelectedIndex = 1

        OUTPUT_EXCELL.AllowMultiselect = True

        ' An empty PRE_작업지시서번호 skips the automatic search; otherwise the value goes into
        ' TB작업지시서번호검색 before the search runs.
        If PRE_작업지시서번호 <> "" Then
            TB작업지시서번호검색.Text = PRE_작업지시서번호
            출고대장검색()
        End If
    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        출고대장검색()
    End Sub

End Class
End Namespace
