' Fills one test-report worksheet in Excel for a single measured point and saves it. The method
' first runs the calculation step and builds the output workbook. It then opens that workbook in a
' visible Excel instance and selects the "1Data-Sheet" sheet. Cells are filled from the form's
' project, fan and motor text boxes, from computed arrays indexed by the point number, from
' GET_LIST lookups and from one row of lvModel. Any runtime error jumps to a handler that shows
' the error number and description.
Imports ObnoNia.Module_QA
Imports ObnoNia.Module_영업관리
Imports ObnoNia.GlobalPrint
Imports ObnoNia.PRO_Ready
Imports MyDLL.Excel
Imports ObnoNia.Class_ALL_PRINT

Namespace ObnoNia
Partial Public Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No serves both as the lvModel row index and as the index into the computed arrays. An index
    ''' outside either raises an error, which jumps to the handler and leaves the later cells and
    ''' the save undone.
    ''' </summary>
    Public Sub Report_1Page(ByVal No As Integer)
        On Error GoTo Err_Renamed

        Call Calculation_CMM()

        Call PRINT_EXCELL_MAKE()
        ' The workbook file is created on the line above before it is opened here. ExcelApp,
        ' xlBook and xlSheet are not local, so they still refer to the open instance after this
        ' method ends.
        ExcelApp = START_EXCELL()
        ExcelApp.Workbooks.Open(PRINT_SAVE_FILE)
        ExcelApp.visible = True
        xlBook = ExcelApp.Workbooks
        ' The sheet is selected first so that ActiveSheet on the next line returns it.
        ExcelApp.Sheets("1Data-Sheet").Select()
        xlSheet = ExcelApp.ActiveSheet

        xlSheet.Range("B1").Value = Project(0).Text
        xlSheet.Range("B3").Value = Project(2).Text '고객사
        xlSheet.Range("B5").Value = Project(3).Text
        xlSheet.Range("H1").Value = Fan(12).Text
        xlSheet.Range("H3").Value = Format(Val(Fan(8).Text), "#0.####")
        ' "0.##" keeps at most two decimals and drops trailing zeros, so 12.3 is written as
        ' "12.3".
        xlSheet.Range("H5").Value = Format(T_mmAq_S(No), "0.##")

        xlSheet.Range("J2").Value = Fan(10).Text
        xlSheet.Range("J3").Value = Format(Val(Fan(11).Text), "##0.0##")

        '토출
        xlSheet.Range("E3").Value = Format(T_CMM(No + 15), "0.##")
        ' Discharge values are read from the same arrays at offset 15, so point 2 reads index 17.
        ' E5 gets the raw value with no formatting.
        xlSheet.Range("E5").Value = T_mmAq_S(No + 15)
        xlSheet.Range("E7").Value = Format(T_KW(No + 15), "0.##")
        xlSheet.Range("H7").Value = Format(T_EFF_S(No + 15), "00.#")

        xlSheet.Range("L3").Value = GET_LIST(No, "정압")
        xlSheet.Range("M3").Value = GET_LIST(No, "RPM")
        ' IIf evaluates both of its arguments, so GET_LIST runs twice for each cell. A result of 0
        ' is written as an empty string so the cell stays blank, and the cells below follow the
        ' same pattern.
        xlSheet.Range("N3").Value = IIf(GET_LIST(No, "FAN소음") = 0, "", GET_LIST(No, "FAN소음"))

        xlSheet.Range("M5").Value = IIf(GET_LIST(No, "모터역율") = 0, "", GET_LIST(No, "모터역율"))
        xlSheet.Range("N5").Value = IIf(GET_LIST(No, "모터효율") = 0, "", GET_LIST(No, "모터효율"))

        xlSheet.Range("M7").Value = IIf(GET_LIST(No, "전류R상") = 0, "", GET_LIST(No, "전류R상"))
        xlSheet.Range("M8").Value = IIf(GET_LIST(No, "전류S상") = 0, "", GET_LIST(No, "전류S상"))
        xlSheet.Range("M9").Value = IIf(GET_LIST(No, "전류T상") = 0, "", GET_LIST(No, "전류T상"))
        ' The average is always formatted, so an average of 0 is written as "0" rather than left
        ' blank.
        xlSheet.Range("M10").Value = Format(GET_LIST(No, "전류평균"), "0.#")

        xlSheet.Range("N7").Value = IIf(GET_LIST(No, "전압R상") = 0, "", GET_LIST(No, "전압R상"))
        xlSheet.Range("N8").Value = IIf(GET_LIST(No, "전압S상") = 0, "", GET_LIST(No, "전압S상"))
        xlSheet.Range("N9").Value = IIf(GET_LIST(No, "전압T상") = 0, "", GET_LIST(No, "전압T상"))
        xlSheet.Range("N10").Value = Format(GET_LIST(No, "전압평균"), "0.#")

        xlSheet.Range("M16").Value = IIf(GET_LIST(No, "송풍기진동부하수직") = 0, "", GET_LIST(No, "송풍기진동부하수직"))
        xlSheet.Range("M17").Value = IIf(GET_LIST(No, "송풍기진동부하수평") = 0, "", GET_LIST(No, "송풍기진동부하수평"))
        xlSheet.Range("M18").Value = IIf(GET_LIST(No, "송풍기진동부하축방향") = 0, "", GET_LIST(No, "송풍기진동부하축방향"))
        xlSheet.Range("N16").Value = IIf(GET_LIST(No, "송풍기진동반부하수직") = 0, "", GET_LIST(No, "송풍기진동반부하수직"))
        xlSheet.Range("N17").Value = IIf(GET_LIST(No, "송풍기진동반부하수평") = 0, "", GET_LIST(No, "송풍기진동반부하수평"))
        xlSheet.Range("N18").Value = IIf(GET_LIST(No, "송풍기진동반부하축방향") = 0, "", GET_LIST(No, "송풍기진동반부하축방향"))

        xlSheet.Range("M21").Value = IIf(GET_LIST(No, "모터진동부하수직") = 0, "", GET_LIST(No, "모터진동부하수직"))
        xlSheet.Range("M22").Value = IIf(GET_LIST(No, "모터진동부하수평") = 0, "", GET_LIST(No, "모터진동부하수평"))
        xlSheet.Range("M23").Value = IIf(GET_LIST(No, "모터진동부하축방향") = 0, "", GET_LIST(No, "모터진동부하축방향"))
        xlSheet.Range("N21").Value = IIf(GET_LIST(No, "모터진동반부하수직") = 0, "", GET_LIST(No, "모터진동반부하수직"))
        xlSheet.Range("N22").Value = IIf(GET_LIST(No, "모터진동반부하수평") = 0, "", GET_LIST(No, "모터진동반부하수평"))
        xlSheet.Range("N23").Value = IIf(GET_LIST(No, "모터진동반부하축방향") = 0, "", GET_LIST(No, "모터진동반부하축방향"))


        xlSheet.Range("M25").Value = Fan(0).Text
        xlSheet.Range("M26").Value = Fan(2).Text
        xlSheet.Range("M27").Value = Fan(3).Text
        xlSheet.Range("M28").Value = Fan(4).Text
        xlSheet.Range("M29").Value = Fan(19).Text

        xlSheet.Range("M31").Value = Motor(14).Text
        ' Two motor fields are joined into one cell as "A(B)", and the next two lines join pairs
        ' as "A/B".
        xlSheet.Range("M32").Value = Motor(2).Text & "(" & Motor(1).Text & ")"
        xlSheet.Range("M33").Value = Motor(5).Text & "/" & Motor(6).Text
        xlSheet.Range("M34").Value = Motor(3).Text & "/" & Motor(15).Text
        xlSheet.Range("I33").Value = ""
        xlSheet.Range("J34").Value = Motor(13).Text

        Dim iRow As Integer = 6
        Dim ii As Integer = 0
        For ii = 0 To 23
            ' Copies 24 subitems of row No into column J. When ii = 0 it writes J6 from subitem 8,
            ' and when ii = 23 it writes J29 from subitem 31.
            xlSheet.Range("J" & ii + iRow).Value = lvModel.Items(No).SubItems(8 + ii).Text
        Next

        xlSheet.Range("J31").Value = GET_LIST(No, "동압합계")
        xlSheet.Range("J32").Value = GET_LIST(No, "동압평균")

        xlSheet.Range("B26").Value = Format(T_CMM(No), "###0.0#")
        xlSheet.Range("B28").Value = Format(T_AIR_KW_S(No), "##0.0#")
        xlSheet.Range("B30").Value = Format(T_KW(No), "##0.0#")
        xlSheet.Range("B32").Value = Format(T_EFF_S(No), "##0.0#")

        iRow = 6
        ii = 0
        For ii = 0 To 23
            xlSheet.Range("J" & ii + iRow).Value = lvModel.Items(No).SubItems(8 + ii).Text
        Next

        ' Line breaks become spaces, and the next line removes every space, so the text ends up on
        ' one line with no spaces at all.
        Dim Str31 As String = 축동력_TEXT.Text.Replace(vbNewLine, " ")
        Str31 = Str31.Replace(" ", "")
        xlSheet.Range("A29").Value = Str31

        ' Saves back to the opened file, leaving Excel open and visible.
        ExcelApp.ActiveWorkbook.Save()

' A successful run also falls through to this label, but Err.Number is then 0, so no message is
' shown.
Err_Renamed:
        If Err.Number Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

End Class
End Namespace
