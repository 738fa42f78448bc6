Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace ObnoNia
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members share values, so AMCA, Q_PS and 0 compare equal, as do STD, Q_PT and 1, and so on.
    ''' CURVE_TYPE___NAME is indexed by this value, so a CURVE_TYPE must stay within that array's
    ''' bounds.
    ''' </summary>
    Public Enum CURVE_TYPE___
        AMCA = 0
        STD = 1
        TEST = 2
        Q_PS = 0
        Q_PT = 1
        Q_H = 2
        Q_NT = 3
        Q_NS = 4
    End Enum

    ''' <summary>
    ''' One selected curve. CURVE_CMM is read with CURVE's indexes, so it needs at least as many
    ''' entries as CURVE.
    ''' </summary>
    Private Structure _CURVE_MANAGER_RECORD
        Dim CURVE_TYPE As CURVE_TYPE___

        Dim AMCA_NO As String
        Dim TEST_NO As String
        Dim FanType As String
        Dim FanModel As Double
        Dim Model_Size As Double
        Dim DIA As Double
        Dim X As Double
        Dim Y As Double

        Dim MODEL_NAME As String

        Dim RPM As Double
        Dim RPM_EDIT As Double
        Dim IMPELLER As Double
        Dim IMPELLER_EDIT As Double
        Dim DENSITY As Double

        Dim COLOR As String

        Dim CURVE() As _GS_DATA_Define.베지어스플라인정보
        Dim CURVE_CMM() As _GS_DATA_Define.베지어스플라인정보


        Dim aPen As Pen
        Dim tPen As Pen
        Dim Q0 As Double
    End Structure
    Private Sub BT_EXCELL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_EXCELL.Click

        ' Any failure jumps to ERROR_RTN and shows a message. Excel stays open and visible with
        ' whatever was written so far.
        On Error GoTo ERROR_RTN

        ' An empty list exits before Excel is started.
        If LV_CURVE.Items.Count <= 0 Then Exit Sub

        ExcelApp = Module_영업관리.START_EXCELL()
        ExcelApp.visible = True

        ExcelApp.Workbooks.Add()
        xlBook = ExcelApp.Workbooks
        mysheet = ExcelApp.ActiveSheet

        ' Both calls run before any cell is written. The rows below read _CURVE_MANAGER_REC, and
        ' the paste uses pbGraph_PRINT.BackgroundImage, only after these calls.
        Curve_Calculation()

        Call DrawGraph_ALL(True)



        Dim rowi As Int32
        ' Row 1 is reserved for the title written at the end, and row 2 stays blank.
        rowi = 3

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, "C-NO", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, "CURVE TYPE", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "INDEX", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, "RPM", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, "변환RPM", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, "임펠러", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, "변환임펠러", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, "환산밀도", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, "Q0", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, "DIA", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, "X", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, "Y", ExcelApp, mysheet)

        rowi = rowi + 1

        Dim i As Int32


        ' The summary has one row per curve starting at row 4. With 2 curves it fills rows 4 and
        ' 5, and rowi ends at 6.
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)

            ' C-NO is 1-based and matches the C-NO of the same curve in the point table.
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, i + 1, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, CURVE_TYPE___NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)


            If _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE___.AMCA Then
                ' The leading apostrophe makes Excel keep the value as text rather than converting
                ' it to a number.
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "'" & _CURVE_MANAGER_REC(i).AMCA_NO, ExcelApp, mysheet)
            ElseIf _CURVE_MANAGER_REC(i).CURVE_TYPE = CURVE_TYPE___.STD Then
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).MODEL_NAME, ExcelApp, mysheet)
            Else
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).TEST_NO, ExcelApp, mysheet)
            End If

            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, _CURVE_MANAGER_REC(i).RPM, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, _CURVE_MANAGER_REC(i).RPM_EDIT, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, _CURVE_MANAGER_REC(i).IMPELLER, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, _CURVE_MANAGER_REC(i).IMPELLER_EDIT, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, _CURVE_MANAGER_REC(i).DENSITY, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, _CURVE_MANAGER_REC(i).Q0, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, _CURVE_MANAGER_REC(i).DIA, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, _CURVE_MANAGER_REC(i).X, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, _CURVE_MANAGER_REC(i).Y, ExcelApp, mysheet)


            rowi = rowi + 1

        Next

        ' This leaves two blank rows. With 2 curves the point header lands on row 8.
        rowi = rowi + 2

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, "C-NO", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, "NO", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, "Pt", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, "Pv", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, "Ps", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, "Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, "H", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, "ηt", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, "ηs", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, "Ps Upper Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, "Ps Upper Ps", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, "Ps Down Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("M", rowi, "Ps Down Ps", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("N", rowi, "Pt Upper Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("O", rowi, "Pt Upper Pt", ExcelApp, mysheet)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("P", rowi, "Pt Down Q", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("Q", rowi, "Pt Down Pt", ExcelApp, mysheet)


        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("R", rowi, "ηt Tolerance", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("S", rowi, "ηs Tolerance", ExcelApp, mysheet)
        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("T", rowi, "H Tolerance", ExcelApp, mysheet)


        rowi = rowi + 1


        Dim l As Int32
        ' Each curve takes one label row plus one row per point. For example, 2 curves with 10
        ' points each use 22 rows.
        For i = 0 To _CURVE_MANAGER_REC.GetUpperBound(0)

            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", rowi, i + 1, ExcelApp, mysheet)
            Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, CURVE_TYPE___NAME(_CURVE_MANAGER_REC(i).CURVE_TYPE), ExcelApp, mysheet)
            rowi = rowi + 1
            For l = 0 To _CURVE_MANAGER_REC(i).CURVE.GetUpperBound(0)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("B", rowi, l + 1, ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("C", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("D", rowi, _CURVE_MANAGER_REC(i).CURVE(l).동압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("E", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("F", rowi, _CURVE_MANAGER_REC(i).CURVE(l).풍량, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("G", rowi, _CURVE_MANAGER_REC(i).CURVE(l).축동력, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("H", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압효율, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("I", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압효율, ExcelApp, mysheet)

                ' In each pair, index 0 is written under the Q header and index 1 under the
                ' pressure header.
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("J", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_UPPER(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("K", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_UPPER(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("L", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_DOWN(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("M", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).정압_TOLL_DOWN(1), ExcelApp, mysheet)


                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("N", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_UPPER(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("O", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_UPPER(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("P", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_DOWN(0), ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("Q", rowi, _CURVE_MANAGER_REC(i).CURVE_CMM(l).전압_TOLL_DOWN(1), ExcelApp, mysheet)

                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("R", rowi, _CURVE_MANAGER_REC(i).CURVE(l).전압효율_톨러런스, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("S", rowi, _CURVE_MANAGER_REC(i).CURVE(l).정압효율_톨러런스, ExcelApp, mysheet)
                Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("T", rowi, _CURVE_MANAGER_REC(i).CURVE(l).축동력_톨러런스, ExcelApp, mysheet)

                rowi = rowi + 1
            Next
        Next


        ' AutoFit runs before the title goes into A1, so the long title does not widen column A.
        mysheet.Cells.EntireColumn.AutoFit()

        ' Paste places the image at the active cell, which is two rows below the last point row.
        mysheet.Range("A" & rowi + 2).Select()

        ' This replaces whatever the user had on the clipboard.
        System.Windows.Forms.Clipboard.SetImage(Me.pbGraph_PRINT.BackgroundImage)

        mysheet.Paste()
        ' Unlocking the aspect ratio lets ScaleWidth stretch only the width. For example, a
        ' 500-wide image becomes 700 wide and keeps its height.
        ExcelApp.Selection.ShapeRange.LockAspectRatio = _GS_DATA_Define.msoFalse
        ExcelApp.Selection.ShapeRange.ScaleWidth(1.4, _GS_DATA_Define.msoFalse, _GS_DATA_Define.msoScaleFromTopLeft)

        Call _J_DATA_DEFINE.EXCELL_CELL_EDIT("A", 1, "커브변환데이타", ExcelApp, mysheet)

ERROR_RTN:

        ' Normal completion also falls through to this label, but with Err.Number at 0, so no
        ' message appears.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
            "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

End Class
End Namespace
