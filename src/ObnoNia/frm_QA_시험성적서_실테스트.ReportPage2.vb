' Fills the "Data_Sheet" of an Excel workbook with page-two fan test results. Report_2Page first
' runs Calculation_CMM and PRINT_EXCELL_MAKE, then opens the PRINT_SAVE_FILE workbook through
' late-bound automation. It writes up to ten measurement rows through Colum_NO, then vibration,
' noise and bearing readings taken from the last row written, then date, work and project text.
' T_VGraphData, P_VGraphData and the T_ arrays must hold an entry for every row index written.
Imports System.Math
Imports SkyExcel
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Friend WithEvents 축동력_TEXT As System.Windows.Forms.Label

    Dim ExcelApp, xlBook, xlSheet As Object
    ''' <summary>
    ''' Per-row values, indexed by the same row index i used for T_VGraphData.
    ''' </summary>
    Public T_RPM(), T_AMP(), T_VOLT(), T_M_EFF(), T_M_FOR() As Double

    Public Sub Report_2Page()
        Dim i, c As Integer
        ' Any failure below jumps to ErrorHandler, which skips all remaining cell writes.
        On Error GoTo ErrorHandler
        Calculation_CMM()
        PRINT_EXCELL_MAKE()

        ExcelApp = START_EXCELL()
        ExcelApp.Workbooks.Open(PRINT_SAVE_FILE)
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks
        ExcelApp.Sheets("Data_Sheet").Select()
        xlSheet = ExcelApp.ActiveSheet
        Call Report_23Page_Head()

        ' Writes at most ten rows. With 15 list items i runs 0 to 9; with 4 items it runs 0 to 3;
        ' with none the bound is -1, the loop is skipped and c stays 0.
        For i = 0 To IIf(lvModel.Items.Count - 1 > 9, 9, lvModel.Items.Count - 1)

            '항목
            xlSheet.Range(Colum_NO(i, 1)).Value = T_VGraphData(i).전압
            xlSheet.Range(Colum_NO(i, 2)).Value = T_VGraphData(i).정압
            xlSheet.Range(Colum_NO(i, 3)).Value = T_VGraphData(i).동압
            xlSheet.Range(Colum_NO(i, 4)).Value = T_VGraphData(i).풍량 / Val(Fan(11).Text) / 60
            xlSheet.Range(Colum_NO(i, 5)).Value = T_VGraphData(i).풍량
            ' Static pressure times flow over 6120, for example 100 × 300 / 6120 ≈ 4.90.
            xlSheet.Range(Colum_NO(i, 6)).Value = T_VGraphData(i).정압 * T_VGraphData(i).풍량 / 6120
            xlSheet.Range(Colum_NO(i, 7)).Value = T_RPM(i)
            xlSheet.Range(Colum_NO(i, 8)).Value = T_VGraphData(i).정압효율
            xlSheet.Range(Colum_NO(i, 9)).Value = T_VGraphData(i).전압효율
            xlSheet.Range(Colum_NO(i, 10)).Value = T_VOLT(i)
            xlSheet.Range(Colum_NO(i, 11)).Value = T_AMP(i)
            ' Written as a percentage, so 0.92 becomes 92.
            xlSheet.Range(Colum_NO(i, 12)).Value = T_M_EFF(i) * 100
            xlSheet.Range(Colum_NO(i, 13)).Value = T_VGraphData(i).축동력
            xlSheet.Range(Colum_NO(i, 14)).Value = T_M_FOR(i)
            xlSheet.Range(Colum_NO(i, 15)).Value = P_VGraphData(i).정압
            xlSheet.Range(Colum_NO(i, 16)).Value = P_VGraphData(i).풍량
            ' Same product as column 6, scaled by (273 + Fan(12)) / (273 + Fan(20)). With 20 and
            ' 40 the factor is 293 / 313 ≈ 0.936.
            xlSheet.Range(Colum_NO(i, 17)).Value = (273 + Val(Fan(12).Text)) / (273 + Val(Fan(20).Text)) * P_VGraphData(i).정압 * P_VGraphData(i).풍량 / 6120
            xlSheet.Range(Colum_NO(i, 18)).Value = P_VGraphData(i).축동력

            ' c keeps the last row index so the single readings below come from that row.
            c = i
        Next
        ' A zero reading leaves the cell blank instead of showing 0. GET_LIST is called twice for
        ' each cell.
        xlSheet.Range("C35").Value = IIf(GET_LIST(c, "송풍기진동부하수직") = 0, "", GET_LIST(c, "송풍기진동부하수직"))
        xlSheet.Range("D35").Value = IIf(GET_LIST(c, "송풍기진동반부하수직") = 0, "", GET_LIST(c, "송풍기진동반부하수직"))

        xlSheet.Range("E35").Value = IIf(GET_LIST(c, "송풍기진동부하수평") = 0, "", GET_LIST(c, "송풍기진동부하수평"))
        xlSheet.Range("F35").Value = IIf(GET_LIST(c, "송풍기진동반부하수평") = 0, "", GET_LIST(c, "송풍기진동반부하수평"))

        xlSheet.Range("G35").Value = IIf(GET_LIST(c, "송풍기진동부하축방향") = 0, "", GET_LIST(c, "송풍기진동부하축방향"))
        xlSheet.Range("H35").Value = IIf(GET_LIST(c, "송풍기진동반부하축방향") = 0, "", GET_LIST(c, "송풍기진동반부하축방향"))

        xlSheet.Range("C36").Value = IIf(GET_LIST(c, "모터진동부하수직") = 0, "", GET_LIST(c, "모터진동부하수직"))
        xlSheet.Range("D36").Value = IIf(GET_LIST(c, "모터진동반부하수직") = 0, "", GET_LIST(c, "모터진동반부하수직"))

        xlSheet.Range("E36").Value = IIf(GET_LIST(c, "모터진동부하수평") = 0, "", GET_LIST(c, "모터진동부하수평"))
        xlSheet.Range("F36").Value = IIf(GET_LIST(c, "모터진동반부하수평") = 0, "", GET_LIST(c, "모터진동반부하수평"))

        xlSheet.Range("G36").Value = IIf(GET_LIST(c, "모터진동부하축방향") = 0, "", GET_LIST(c, "모터진동부하축방향"))
        xlSheet.Range("H36").Value = IIf(GET_LIST(c, "모터진동반부하축방향") = 0, "", GET_LIST(c, "모터진동반부하축방향"))

        xlSheet.Range("K34").Value = IIf(GET_LIST(c, "FAN소음") = 0, "", GET_LIST(c, "FAN소음"))

        xlSheet.Range("K36").Value = IIf(GET_LIST(c, "베어링온도부하") = 0, "", GET_LIST(c, "베어링온도부하"))
        xlSheet.Range("K37").Value = IIf(GET_LIST(c, "베어링온도반부하") = 0, "", GET_LIST(c, "베어링온도반부하"))


        Dim tmpstr As String
        tmpstr = 축동력_TEXT.Text.Replace(vbCrLf, " ")
        ' Line breaks become spaces first, then every space is removed, so the text is written
        ' with no spaces at all.
        tmpstr = tmpstr.Replace(" ", "")
        xlSheet.Range("A41").Value = tmpstr
        ' Takes Test_Date's first four characters as the year, the next two as the month and the
        ' next two as the day.
        xlSheet.Range("J38").Value = Mid(Test_Date.Text, 1, 4) & "년 " & Mid(Test_Date.Text, 5, 2) & "월 " & Mid(Test_Date.Text, 7, 2) & "일"
        xlSheet.Range("J39").Value = Project(7).Text 'work
        xlSheet.Range("J40").Value = Project(9).Text 'project


        '인버터 적용(소음,진동 적용안됨) 이경우 A41에 있는 문구는 표기 안함
        If Invertor.Checked Then
            Dim value As Double

            ' With Fan(12) = 20 the density term is 293 / 293 × 1.2 = 1.2, and √(19.6 / 1.2) ≈
            ' 4.041, so value ≈ 242.5 × K3.
            value = Sqrt(19.6 / (293 / (273 + Val(Fan(12).Text)) * 1.2)) * 60 * xlSheet.Range("K3").Value
            xlSheet.Range("A40").Value = Format(value, "##0.###0")

            ' A41 is cleared and then overwritten with the inverter note, while B41 stays empty.
            xlSheet.Range("A41").Value = ""
            xlSheet.Range("B41").Value = ""

            xlSheet.Range("A41").Value = "(LB)KW = 입력전력 X 인버터효율(95%)"
        End If

ErrorHandler:
        ' Normal completion also reaches this label; Err.Number is 0 then, so no message appears.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub
End Class
End Namespace
