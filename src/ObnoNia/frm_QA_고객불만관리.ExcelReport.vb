' Fills a complaint-report Excel template from the form's fields and saves it. EXCELL_OPEN starts
' Excel through Module_영업관리.START_EXCELL and opens the workbook at OPEN_AS화일. It then writes text
' boxes into fixed cells of the active sheet and builds two repair summaries from numeric boxes.
' Next it marks the paid or free choice and lists per-category totals from SUM_GROUP beside
' 유무상구분코드. The shared ExcelApp, xlBook and mysheet fields stay set afterwards, and Excel is left
' open and visible.
Imports System.Drawing.Color
Imports SkylList.CommonFunction
Imports SkyCombo.Funtion
Namespace ObnoNia
Partial Public Class frm_QA_고객불만관리
    Inherits System.Windows.Forms.Form

    Public Function EXCELL_OPEN() As Boolean

        ' Any runtime error jumps to the label, so later cell writes and the Save are skipped. The
        ' function then returns False.
        On Error GoTo EXIT_Renamed

        Dim RD As Integer
        Dim CD As Integer
        Dim RC As Integer
        Dim CC As Integer

        Dim GroupKey As String

        EXCELL_OPEN = True

        ExcelApp = Module_영업관리.START_EXCELL

        ExcelApp.visible = True

        ExcelApp.Workbooks.Open(OPEN_AS화일)

        xlBook = ExcelApp.Workbooks

        mysheet = ExcelApp.ActiveSheet

        ' The leading apostrophe makes Excel store the value as text, so a numeric-looking receipt
        ' number keeps leading zeros.
        mysheet.Cells(3, 11).Value = "'" & TB접수번호.Text
        ' Assumes a yyyy-mm-dd layout, with the month at characters 6-7 and the day at 9-10, and
        ' rebuilds it as "yyyy 년 mm 월 dd 일".
        mysheet.Cells(4, 11).Value = Mid(TB작성일.Text, 1, 4) & " 년 " & Mid(TB작성일.Text, 6, 2) & " 월 " & Mid(TB작성일.Text, 9, 2) & " 일"

        mysheet.Cells(6, 4).Value = TB거래처.Text
        mysheet.Cells(6, 12).Value = TB거래처담당자.Text
        mysheet.Cells(6, 18).Value = TBTEL.Text


        If TBHP.Text <> "" Then
            GroupKey = "(" & TBHP.Text & ")"
        Else
            GroupKey = ""
        End If

        ' With both numbers, TEL "A" and HP "B" give "A(B)". With TEL blank, the cell holds HP
        ' alone, and with both blank it is empty.
        If TBTEL.Text <> "" Then
            mysheet.Cells(6, 18).Value = mysheet.Cells(6, 18).Value & GroupKey
        Else
            mysheet.Cells(6, 18).Value = TBHP.Text
        End If

        mysheet.Cells(6, 25).Value = TB작업자.Text

        mysheet.Cells(7, 4).Value = TB현장명.Text
        mysheet.Cells(7, 12).Value = TB현장담당자.Text
        mysheet.Cells(7, 18).Value = TB현장담당전화.Text

        mysheet.Cells(8, 4).Value = TB현장위치.Text
        mysheet.Cells(8, 18).Value = TB제품명.Text
        mysheet.Cells(8, 25).Value = TB수량.Text

        mysheet.Cells(9, 3).Value = "GS-" & TB주문번호.Text
        mysheet.Cells(9, 10).Value = TB출하일자.Text
        mysheet.Cells(9, 15).Value = TB작업시작일.Text & " ~ " & TB작업종료일.Text
        mysheet.Cells(9, 23).Value = TB영업담당.Text

        mysheet.Cells(11, 3).Value = TB고객불만내용.Text
        mysheet.Cells(11, 15).Value = TB작업내역.Text


        '===================처리결과 송풍기 ==========================================================
        GroupKey = ""

        ' Val turns blank or non-numeric text into 0, so such boxes are skipped. Parts join with
        ' no separator: 전체교체 2 and 소음 1 give "전체교체(2)소음(1)".
        If Val(TB송풍기전체교체.Text) > 0 Then
            GroupKey = GroupKey & "전체교체(" & Val(TB송풍기전체교체.Text) & ")"
        End If

        If Val(TB송풍기날개교체.Text) > 0 Then
            GroupKey = GroupKey & "날개교체(" & Val(TB송풍기날개교체.Text) & ")"
        End If

        If Val(TB송풍기축교체.Text) > 0 Then
            GroupKey = GroupKey & "축교체(" & Val(TB송풍기축교체.Text) & ")"
        End If

        If Val(TB송풍기베어링교체.Text) > 0 Then
            GroupKey = GroupKey & "베어링교체(" & Val(TB송풍기베어링교체.Text) & ")"
        End If

        If Val(TB송풍기풀리교체.Text) > 0 Then
            GroupKey = GroupKey & "풀리교체(" & Val(TB송풍기풀리교체.Text) & ")"
        End If

        If Val(TB송풍기벨트교체.Text) > 0 Then
            GroupKey = GroupKey & "벨트교체(" & Val(TB송풍기벨트교체.Text) & ")"
        End If

        If Val(TB송풍기진동.Text) > 0 Then
            GroupKey = GroupKey & "진동(" & Val(TB송풍기진동.Text) & ")"
        End If

        If Val(TB송풍기소음.Text) > 0 Then
            GroupKey = GroupKey & "소음(" & Val(TB송풍기소음.Text) & ")"
        End If

        If Val(TB송풍기기타.Text) > 0 Then
            GroupKey = GroupKey & "기타(" & Val(TB송풍기기타.Text) & ")"
        End If

        mysheet.Cells(14, 3).Value = GroupKey

        mysheet.Cells(15, 3).Value = TB송풍기처리내용.Text
        mysheet.Cells(16, 14).Value = TB베아링조치전수직.Text   '원위치
        mysheet.Cells(16, 17).Value = TB베아링조치전수평.Text   '원위치
        mysheet.Cells(16, 21).Value = TB베아링조치전축방향.Text   '원위치
        mysheet.Cells(16, 24).Value = TB베아링조치전소음.Text   '원위치


        mysheet.Cells(18, 14).Value = TB베아링조치후수직.Text '개선이후
        mysheet.Cells(18, 17).Value = TB베아링조치후수평.Text '개선이후
        mysheet.Cells(18, 21).Value = TB베아링조치후축방향.Text '개선이후
        mysheet.Cells(18, 24).Value = TB베아링조치후소음.Text '개선이후


        '===================처리결과 모터 ==========================================================
        GroupKey = ""

        ' Same build as the blower summary, for the motor section, which has no blade or shaft
        ' items.
        If Val(TB모터전체교체.Text) > 0 Then
            GroupKey = GroupKey & "전체교체(" & Val(TB모터전체교체.Text) & ")"
        End If


        If Val(TB모터베아링교체.Text) > 0 Then
            GroupKey = GroupKey & "베아링교체(" & Val(TB모터베아링교체.Text) & ")"
        End If

        If Val(TB모터풀리교체.Text) > 0 Then
            GroupKey = GroupKey & "풀리교체(" & Val(TB모터풀리교체.Text) & ")"
        End If

        If Val(TB모터벨트교체.Text) > 0 Then
            GroupKey = GroupKey & "벨트교체(" & Val(TB모터벨트교체.Text) & ")"
        End If

        If Val(TB모터진동.Text) > 0 Then
            GroupKey = GroupKey & "진동(" & Val(TB모터진동.Text) & ")"
        End If

        If Val(TB모터소음.Text) > 0 Then
            GroupKey = GroupKey & "소음(" & Val(TB모터소음.Text) & ")"
        End If

        If Val(TB모터기타.Text) > 0 Then
            GroupKey = GroupKey & "기타(" & Val(TB모터기타.Text) & ")"
        End If

        mysheet.Cells(21, 3).Value = GroupKey

        mysheet.Cells(22, 3).Value = TB모터처리내용.Text
        mysheet.Cells(27, 3).Value = TB기타처리내용.Text
        mysheet.Cells(31, 3).Value = TB문제점발생요인.Text
        mysheet.Cells(34, 3).Value = TB고객의소리.Text
        mysheet.Cells(30, 15).Value = TB예방조치.Text

        mysheet.Cells(28, 17).Value = 총금액.Text

        ' A filled square marks the chosen option and an empty one the other. The order number is
        ' added only when paid and non-blank.
        If RB유상처리.Checked = True Then
            If TB유상처리주문번호.Text <> "" Then
                mysheet.Cells(19, 13).Value = "■유상 (주문번호:" & TB유상처리주문번호.Text & ")"
            Else
                mysheet.Cells(19, 13).Value = "■유상"
            End If

            mysheet.Cells(19, 20).Value = "□무상"
        Else
            mysheet.Cells(19, 13).Value = "□유상"
            mysheet.Cells(19, 20).Value = "■무상"
        End If


        ' Totals start at row 20. When paid they go in column 15 and column 22 is cleared; when
        ' free they go in column 22 and column 15 is cleared.
        RC = 20
        CC = 20
        CD = 13

        If RB유상처리.Checked = True Then
            CC = 13
            CD = 20
        End If

        ' Runs over every index of 유무상구분코드, so SUM_GROUP needs at least as many elements. Index 2
        ' lands in row 22.
        For RD = 0 To 유무상구분코드.GetUpperBound(0)

            If SUM_GROUP(RD) > 0 Then
                If 유무상구분코드(RD) = "운행거리" Then
                    ' Distance plus amount with thousands separators, e.g. SUM_운행거리 35 and 120000
                    ' give "35km    \120,000". Zero or negative sums leave the cell blank.
                    mysheet.Cells(RC + RD, CC + 2).Value = SUM_운행거리 & "km    \" & Format(SUM_GROUP(RD), "#,##0")
                Else
                    mysheet.Cells(RC + RD, CC + 2).Value = SUM_GROUP(RD)
                End If

            Else
                mysheet.Cells(RC + RD, CC + 2).Value = ""
            End If

            mysheet.Cells(RC + RD, CD + 2).Value = ""
        Next

        ' Saves over the file at OPEN_AS화일. Nothing here closes the workbook or quits Excel.
        ExcelApp.ActiveWorkbook.Save()

EXIT_Renamed:

        ' On failure, values already written remain in the open, unsaved sheet.
        If Err.Number <> 0 Then EXCELL_OPEN = False

    End Function

End Class
End Namespace
