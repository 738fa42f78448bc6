Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing

Namespace ObnoNia
Partial Public Class frm_QA_암카카다로그생성
    Inherits System.Windows.Forms.Form


    Public Enum _COLOR_NO
        정압 = 0
        축동력
        소음
        풍량구간
        효율
    End Enum


    ''' <summary>
    ''' Returns False at the first failed check and shows the reason in a yellow label. Val reads
    ''' blank or non-numeric text as 0, so an empty end field fails its check.
    ''' </summary>
    Public Function INPUT_CHEK(ByVal INIPUT_STR As String) As Boolean
        ' Any runtime error jumps to LINE_EXIT, which restores the cursor and forces False.
        On Error GoTo LINE_EXIT
        INPUT_CHEK = False
        Me.Cursor = Cursors.WaitCursor

        If INIPUT_STR = "DrawGraph_GRAPH" Then


            ' The CMM axis needs at least 4 divisions.
            If Val(TB_G_CMM_Q.Text) < 4 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 갯수는 4 이상 입력하세요."
                Exit Function

            ElseIf Val(TB_G_DBA_START.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 시작은 0보다 크게 입력하세요."
                Exit Function

            ElseIf Val(TB_G_DBA_END.Text) <= 0 Or Val(TB_G_DBA_START.Text) >= Val(TB_G_DBA_END.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "소음 종료는 0 이상, 소음 시작보다 크게 입력하세요."
                Exit Function

            ElseIf Val(TB_G_CMM_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 시작은 0 이상을 입력하세요."
                Exit Function
            ElseIf Val(TB_G_CMM_E.Text) <= 0 Or Val(TB_G_CMM_S.Text) >= Val(TB_G_CMM_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "CMM X 축 종료는 0 이상, 시작풍량보다 크게 입력하세요."
                Exit Function
            ElseIf Val(TB_G_MMAQ_S.Text) < 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 시작은 0 이상을 입력하세요."
                Exit Function
            ElseIf Val(TB_G_MMAQ_E.Text) <= 0 Or Val(TB_G_MMAQ_S.Text) >= Val(TB_G_MMAQ_E.Text) Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "mmAq X 축 종료는 0 이상, 시작mmAq보다 크게 입력하세요."
                Exit Function
            End If

        ElseIf INIPUT_STR = "MIN_MAX_CALCULATION" Then
            ' One combined test, then the branches pick the message. The last branch covers both
            ' an empty curve grid and an empty efficiency list.
            If TB_G_LIST_RPM.Text = "" Or CurveDataGrid.RowCount <= 0 Or DataGrid소음.RowCount <= 0 Or TB_G_LIST_EFF.Text = "" Then
                LBL_MESSAGE.BackColor = Color.Yellow
                If TB_G_LIST_RPM.Text = "" Then
                    TB_G_LIST_RPM.Focus()
                    LBL_MESSAGE.Text = "RPM 리스트를 입력하세요."
                    Exit Function
                ElseIf DataGrid소음.RowCount <= 0 Then
                    LBL_MESSAGE.Text = "소음데이타를 기본자료를 입력하세요."
                    TB_AMCA_DBA.Focus()
                    Exit Function

                Else
                    LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                    TB_AMCA_CURVE.Focus()
                    Exit Function
                End If

            ElseIf Val(TB_G_CMM_S.Text) = 0 And Val(TB_G_CMM_E.Text) = 0 And Val(TB_G_CMM_Q.Text) = 0 Then
                LBL_MESSAGE.BackColor = Color.Yellow
                LBL_MESSAGE.Text = "성능데이타를 기본자료를 입력하세요."
                TB_AMCA_CURVE.Focus()
                Exit Function
            End If

        End If

        INPUT_CHEK = True
        LBL_MESSAGE.BackColor = Color.White
        LBL_MESSAGE.Text = "메세지"

' Reached on success, on a failed check and on error, so the cursor is always reset.
LINE_EXIT:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then INPUT_CHEK = False
    End Function

    Private Sub pbGraph_VIEW_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim mmAQ As Double
        Dim CMM As Double
        Dim VELO As Double


        ' Validation runs on every move, so invalid axis input stops the readout and shows the
        ' message instead.
        If INPUT_CHEK("DrawGraph_GRAPH") And MIN_MAX_AMCA_REC.G_LIST_CMM IsNot Nothing Then
            ' Pixel to airflow: first axis value plus pixels past both left margins over SCALEX.
            ' E.g. axis start 100, margins 50+30, SCALEX 2, X=180 gives 100+100/2 = 150 CMM.
            CMM = MIN_MAX_AMCA_REC.G_LIST_CMM(0) + (e.X - (MIN_MAX_AMCA_REC.MARGINE_LR + MIN_MAX_AMCA_REC.MARGINE_LRLEFT)) / MIN_MAX_AMCA_REC.SCALEX
            ' Screen Y grows downward, so pressure is measured up from the GY baseline.
            mmAQ = MIN_MAX_AMCA_REC.G_LIST_MMAQ(0) + (MIN_MAX_AMCA_REC.GY - e.Y) / MIN_MAX_AMCA_REC.SCALE_정압

            ' m³/min over 60 is m³/s; over the outlet area in m² gives m/s. E.g. 150/60 = 2.5 over
            ' 0.5 m² = 5 m/s.
            VELO = CMM / 60 / Val(TB_DIM_OUT_AREA.Text)
            GRAPH_PT_DISP.Text = "" & Format(CMM, "0.#") & " CMM " & Format(mmAQ, "0.#") & " mmAq " & Format(VELO, "0.0") & " m/s"
        End If
    End Sub

    ''' <summary>
    ''' Batch run: draws a chart for every catalog row. Catalogs that fail the axis check are
    ''' skipped without a message.
    ''' </summary>
    Private Sub BT_성능전체작성_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Kept before the loop and put back after each catalog is shown, so every chart uses the
        ' values entered before the run.
        Dim 최초_계산_카다로그 As String = TB_MMAQ_DIFF.Text '정합 카다로그에서 도표 작성후 다른 카다로그에 적용시 방지자료
        Dim 최초_계산_RPM As String = TB_RPM_STEP.Text      '정합 카다로그에서 도표 작성후 다른 카다로그에 적용시 방지자료
        Dim I As Integer

        If CATGRID_T.RowCount <= 0 Then
            MsgBox("카다로그 검색후 실행하세요.")
            Exit Sub
        End If

        If MsgBox("검색된 카다로그 전체의 성능도표를 작성하시겠습니까?" & vbNewLine & "시간이 많이 걸리므로 퇴근시나 점심시간을 이용하세요." & vbNewLine & "정압유효차이 와 RPM STEP을 입력하시면 전체 적용가능합니다.", vbYesNo) = vbNo Then Exit Sub
        For I = 0 To CATGRID_T.RowCount - 1
            CATALOG_DISP(I, False)
            If INPUT_CHEK("DrawGraph_GRAPH") Then
                TB_MMAQ_DIFF.Text = 최초_계산_카다로그
                TB_RPM_STEP.Text = 최초_계산_RPM
                ' Lets the form repaint and respond between catalogs during the long run.
                System.Windows.Forms.Application.DoEvents()
                MAKE_GRID_CMM_MMAQ(False)
            End If
        Next
        CATALOG_DISP(-1, False)
    End Sub

    Private Sub CB_PRINT_OPTION_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Options matching neither text leave the drawing checkbox as it is.
        If CB_PRINT_OPTION.Text.Contains("DXF") Then
            CB_PRINT_DWG.Checked = True
        ElseIf CB_PRINT_OPTION.Text.Contains("도표만") Then
            CB_PRINT_DWG.Checked = False
        End If
    End Sub

End Class
End Namespace
