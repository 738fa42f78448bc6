' Writes a fan's performance points to the project database under the number in TBAMCA_NO.
' INSEART_CATALOG_CURVE turns rows of the AMCA_성능_T grid into AMCA_CURVE_T records.
' INSEART_CATALOG_SEARCH samples CURVE_전압 and CURVE_축동력 at the ptSEARCH and pt_GUGAN_CMM points
' into AMCA_SEARCH_T and AMCA_SEARCH_GRAPH_T. Each target table is first cleared for that number,
' then given one row per point, with KP, EX, KT, ETAT and ETAS derived by the same formulas from
' 동압 (TBPb times a fixed factor) and the ratio in TBSHR. Both share the form-level SQL string and
' PROJECT_CNN, which must already be open.
Namespace ObnoNia
Partial Public Class frm_QA_암카_TEST_Data
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the AMCA_CURVE_T rows for TBAMCA_NO with one row per leading integer-numbered grid
    ''' row, in unit-converted values plus derived coefficients.
    ''' </summary>
    Public Sub INSEART_CATALOG_CURVE()


        Dim 동압, KP, ETAT, ETAS, KT, EX As Double
        Dim i As Integer
        Dim SQL_COM As OleDb.OleDbCommand
        Dim INSERT_SQL As String
        ' Any failure jumps to error_, ending the routine; the delete and any rows already
        ' inserted stay in the table.
        On Error GoTo error_

        ' Clearing first makes a rerun replace the number's rows instead of duplicating them.
        SQL = "DELETE  AMCA_CURVE_T WHERE AMCA_NO = ?"
        SQL_COM = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
        SQL_COM.ExecuteNonQuery()

        SQL = "INSERT INTO AMCA_CURVE_T ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) VALUES ( "
        Dim 비열비 As Double
        Dim 일반단위동압 As Double

        Dim 검색00, 검색01 As String
        Dim SCALE As Double
        SCALE = Val(TBPb.Text) * 25.4
        동압 = Val(TBPb.Text) * 3386.389

        비열비 = Val(TBSHR.Text)
        ' Stops at the first row whose first cell is DBNull or Nothing, so rows after a gap are
        ' never saved.
        For i = 0 To AMCA_성능_T.RowCount - 1

            If AMCA_성능_T(0, i).Value Is DBNull.Value Then Exit For
            If AMCA_성능_T(0, i).Value Is Nothing Then Exit For
            검색00 = AMCA_성능_T(0, i).Value
            검색01 = CInt(AMCA_성능_T(0, i).Value)
            ' Only first cells whose text equals its CInt form pass: "3" passes, while "3.5"
            ' becomes "4" and "03" becomes "3", so both are skipped; non-numeric text makes CInt
            ' raise and ends the routine through error_.
            If 검색00 = 검색01 Then
                ' Grid columns are read as 4 풍량, 3 정압, 5 축동력, 1 전압, 2 일반단위동압; each is then
                ' multiplied by its conversion factor and rounded to five decimals by passing
                ' through Format, e.g. 1.234567 gives 1.23457.
                Dim 풍량, 정압, 축동력, 전압 As Double

                풍량 = AMCA_성능_T(4, i).Value
                정압 = AMCA_성능_T(3, i).Value
                축동력 = AMCA_성능_T(5, i).Value
                전압 = AMCA_성능_T(1, i).Value
                일반단위동압 = AMCA_성능_T(2, i).Value

                풍량 = Format(풍량 * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.풍량_변환, "0.00000")
                정압 = Format(정압 * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                축동력 = Format(축동력 * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.축동력_변환, "0.00000")
                전압 = Format(전압 * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                일반단위동압 = Format(일반단위동압 * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환, "0.00000")
                '     KP = 전압 / (전압 + 동압)
                If 전압 = 0 Then KP = 0 Else KP = 전압 / (전압 + 1 * 동압)
                '#   팽창비 EX = (비열비-1)/비열비 * 1*축동력 / ( 풍량 * ( 전압 + 1*동압 ) )

                If 풍량 = 0 Then EX = 0 Else EX = (비열비 - 1) / 비열비 * (1 * 축동력 / (풍량 * (전압 + 1 * 동압)))
                '#   KT = LOG(1+KP)/KP * ( EX / log(1+EX) )

                If KP = 0 Or Math.Log(1 + EX) = 0 Then KT = 0 Else KT = Math.Log(1 + KP) / KP * (EX / Math.Log(1 + EX))

                ' With zero 풍량, KT is forced to 1 after the guarded formula, overriding the 0 it
                ' set.
                If 풍량 = 0 Then KT = 1
                ' With 전압 50 and 동압 950, KP is 50/1000 = 0.05; with 비열비 1.4, 축동력 10 and 풍량 2, EX
                ' is 0.4/1.4 × 10/(2 × 1000) ≈ 0.00143, and both feed KT here.
                ETAT = 풍량 * 전압 * KT / (1 * 축동력)
                If 전압 = 0 Then ETAS = 0 Else ETAS = ETAT * (정압 / 전압)

                ' KT, ETAT and ETAS are rounded to four decimals only after they are computed, so
                ' ETAS uses the unrounded ETAT.
                KT = Format(KT, "0.0000")
                ETAT = Format(ETAT, "0.0000")
                ETAS = Format(ETAS, "0.0000")

                ' Only AMCA_NO is a parameter; the numbers are written into the statement as text,
                ' in column order, so KT lands in KP, KP in X and EX in Z.
                INSERT_SQL = "?, "
                INSERT_SQL = INSERT_SQL & 풍량 & ", "
                INSERT_SQL = INSERT_SQL & 정압 & ", "
                INSERT_SQL = INSERT_SQL & 축동력 & ", "
                INSERT_SQL = INSERT_SQL & 전압 & ", "
                INSERT_SQL = INSERT_SQL & 일반단위동압 & ", "
                INSERT_SQL = INSERT_SQL & KT & ", "
                INSERT_SQL = INSERT_SQL & ETAT & ", "
                INSERT_SQL = INSERT_SQL & ETAS & ", "
                INSERT_SQL = INSERT_SQL & KP & ", "
                INSERT_SQL = INSERT_SQL & EX & ")"
                INSERT_SQL = SQL & INSERT_SQL
                SQL_COM = New OleDb.OleDbCommand(INSERT_SQL, PROJECT_CNN)
                SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
                SQL_COM.ExecuteNonQuery()

            End If

        Next
error_:

        ' Err.Number stays 0 when the loop ends normally, so the message box appears only after a
        ' failure.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Replaces AMCA_SEARCH_T rows from the ptSEARCH points, then AMCA_SEARCH_GRAPH_T rows from the
    ''' pt_GUGAN_CMM points, reading 전압 and 축동력 off the plotted curves at each point's 풍량.
    ''' </summary>
    Public Sub INSEART_CATALOG_SEARCH()

        Dim 동압, KP, ETAT, ETAS, X, Z, KT, EX As Double
        Dim i As Integer
        Dim SQL_COM As OleDb.OleDbCommand
        ' An error in the first loop skips clearing and refilling AMCA_SEARCH_GRAPH_T entirely.
        On Error GoTo error_
        SQL = "DELETE  AMCA_SEARCH_T WHERE AMCA_NO = ?" ' -- 1-9 따낸 자료를 DB 에서 삭제
        SQL_COM = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
        SQL_COM.ExecuteNonQuery()

        SQL = "INSERT INTO AMCA_SEARCH_T ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) VALUES ( "
        Dim 비열비 As Double
        Dim 풍량, 정압, 전압, 축동력, 일반단위동압 As Double
        Dim 검색_커브_포인트 As PointF
        Dim SCALE As Double
        SCALE = Val(TBPb.Text) * 25.4
        동압 = Val(TBPb.Text) * 3386.389

        비열비 = Val(TBSHR.Text)

        '############ CMM 커브점 ###############################################################


        For i = 0 To ptSEARCH.GetUpperBound(0)
            검색_커브_포인트.X = ptSEARCH(i).X * ScaleX + 120
            검색_커브_포인트.Y = 0

            ' The 120-pixel offset and ScaleX cancel, so X equals the point's own X value.
            X = (검색_커브_포인트.X - 120) / ScaleX

            풍량 = ptSEARCH(i).X * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.풍량_변환
            정압 = ptSEARCH(i).Y * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환

            ' GetPointOnCurve's result is treated as a pixel row counted from the top of pbGraph.
            Z = GetPointOnCurve(CURVE_전압.Item(0), 검색_커브_포인트.X)
            ' Turns the pixel row into a value above a baseline 40 pixels from the bottom: with
            ' Height 440, row 200 and 배율 2 this gives (400 − 200)/2 = 100.
            Z = ((pbGraph.Height - 40) - Z) / GVar.정압배율
            전압 = Z * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환


            Z = GetPointOnCurve(CURVE_축동력.Item(0), 검색_커브_포인트.X)
            Z = ((pbGraph.Height - 40) - Z) / GVar.축동력배율
            축동력 = Z * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.축동력_변환

            '    KP = 전압 / (전압 + 동압)
            일반단위동압 = 전압 - 정압
            ' Unlike the grid routine, 일반단위동압 is 전압 minus 정압 here, and inputs are not rounded
            ' before the coefficients are computed.
            If 전압 = 0 Then KP = 0 Else KP = 전압 / (전압 + 1 * 동압)
            '#   팽창비 EX = (비열비-1)/비열비 * 1*축동력 / ( 풍량 * ( 전압 + 1*동압 ) )
            If 풍량 = 0 Then EX = 0 Else EX = (비열비 - 1) / 비열비 * (1 * 축동력 / (풍량 * (전압 + 1 * 동압)))
            '#   KT = LOG(1+KP)/KP * ( EX / log(1+EX) )
            If KP = 0 Or Math.Log(1 + EX) = 0 Then KT = 0 Else KT = Math.Log(1 + KP) / KP * (EX / Math.Log(1 + EX))
            ETAT = 풍량 * 전압 * KT / (1 * 축동력)
            If 전압 = 0 Then ETAS = 0 Else ETAS = ETAT * (정압 / 전압)


            풍량 = Format(풍량, "0.00000")
            정압 = Format(정압, "0.00000")
            축동력 = Format(축동력, "0.00000")
            전압 = Format(전압, "0.00000")
            일반단위동압 = Format(일반단위동압, "0.00000")
            ' Five-decimal rounding of the inputs and four-decimal rounding of the coefficients
            ' happen only just before saving.
            KT = Format(KT, "0.0000")
            ETAT = Format(ETAT, "0.0000")
            ETAS = Format(ETAS, "0.0000")

            ' The VALUES list is fully parameterized; OleDb binds ? markers by position, so the
            ' order of AddWithValue calls decides the column each value reaches.
            Dim INSERT_SQL1, INSERT_SQL2 As String
            INSERT_SQL1 = "INSERT INTO AMCA_SEARCH_T ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) "
            SQL = "VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? )"
            INSERT_SQL2 = INSERT_SQL1 & SQL
            SQL_COM = New OleDb.OleDbCommand(INSERT_SQL2, PROJECT_CNN)
            SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
            SQL_COM.Parameters.AddWithValue("@풍량", 풍량)
            SQL_COM.Parameters.AddWithValue("@정압", 정압)
            SQL_COM.Parameters.AddWithValue("@축동력", 축동력)
            SQL_COM.Parameters.AddWithValue("@전압", 전압)
            ' As in the grid routine, 일반단위동압 goes to 동압, KT to KP, KP to X and EX to Z.
            SQL_COM.Parameters.AddWithValue("@동압", 일반단위동압)
            SQL_COM.Parameters.AddWithValue("@KP", KT)
            SQL_COM.Parameters.AddWithValue("@ETAT", ETAT)
            SQL_COM.Parameters.AddWithValue("@ETAS", ETAS)
            SQL_COM.Parameters.AddWithValue("@X", KP)
            SQL_COM.Parameters.AddWithValue("@Z", EX)
            SQL_COM.ExecuteNonQuery()
        Next
        ' This table is cleared only after every ptSEARCH row has been inserted.
        SQL = "DELETE  AMCA_SEARCH_GRAPH_T WHERE AMCA_NO = ?" ' -- 1-9 따낸 자료를 DB 에서 삭제
        SQL_COM = New OleDb.OleDbCommand(SQL, PROJECT_CNN)
        SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
        SQL_COM.ExecuteNonQuery()


        ' Repeats the sampling and formulas of the first loop for the pt_GUGAN_CMM points.
        For i = 0 To pt_GUGAN_CMM.GetUpperBound(0)
            검색_커브_포인트.X = pt_GUGAN_CMM(i).X * ScaleX + 120
            검색_커브_포인트.Y = 0

            X = (검색_커브_포인트.X - 120) / ScaleX

            풍량 = pt_GUGAN_CMM(i).X * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.풍량_변환
            정압 = pt_GUGAN_CMM(i).Y * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환

            Z = GetPointOnCurve(CURVE_전압.Item(0), 검색_커브_포인트.X)
            Z = ((pbGraph.Height - 40) - Z) / GVar.정압배율
            전압 = Z * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.압력_변환


            Z = GetPointOnCurve(CURVE_축동력.Item(0), 검색_커브_포인트.X)
            Z = ((pbGraph.Height - 40) - Z) / GVar.축동력배율
            축동력 = Z * Module_AMCA_CALCULATION.AMCA_CONVERSION_UNIT.축동력_변환

            '    KP = 전압 / (전압 + 동압)
            일반단위동압 = 전압 - 정압
            If 전압 = 0 Then KP = 0 Else KP = 전압 / (전압 + 1 * 동압)
            '#   팽창비 EX = (비열비-1)/비열비 * 1*축동력 / ( 풍량 * ( 전압 + 1*동압 ) )
            If 풍량 = 0 Then EX = 0 Else EX = (비열비 - 1) / 비열비 * (1 * 축동력 / (풍량 * (전압 + 1 * 동압)))
            '#   KT = LOG(1+KP)/KP * ( EX / log(1+EX) )
            If KP = 0 Or Math.Log(1 + EX) = 0 Then KT = 0 Else KT = Math.Log(1 + KP) / KP * (EX / Math.Log(1 + EX))
            ETAT = 풍량 * 전압 * KT / (1 * 축동력)
            If 전압 = 0 Then ETAS = 0 Else ETAS = ETAT * (정압 / 전압)


            풍량 = Format(풍량, "0.00000")
            정압 = Format(정압, "0.00000")
            축동력 = Format(축동력, "0.00000")
            전압 = Format(전압, "0.00000")
            일반단위동압 = Format(일반단위동압, "0.00000")
            KT = Format(KT, "0.0000")
            ETAT = Format(ETAT, "0.0000")
            ETAS = Format(ETAS, "0.0000")

            Dim INSERT_SQL1, INSERT_SQL2 As String
            INSERT_SQL1 = "INSERT INTO AMCA_SEARCH_GRAPH_T ( AMCA_NO, 풍량, 정압, 축동력, 전압, 동압, KP, ETAT, ETAS, X, Z ) "
            SQL = "VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ? )"
            INSERT_SQL2 = INSERT_SQL1 & SQL
            SQL_COM = New OleDb.OleDbCommand(INSERT_SQL2, PROJECT_CNN)
            SQL_COM.Parameters.AddWithValue("@AMCA_NO", TBAMCA_NO.Text)
            SQL_COM.Parameters.AddWithValue("@풍량", 풍량)
            SQL_COM.Parameters.AddWithValue("@정압", 정압)
            SQL_COM.Parameters.AddWithValue("@축동력", 축동력)
            SQL_COM.Parameters.AddWithValue("@전압", 전압)
            SQL_COM.Parameters.AddWithValue("@동압", 일반단위동압)
            SQL_COM.Parameters.AddWithValue("@KP", KT)
            SQL_COM.Parameters.AddWithValue("@ETAT", ETAT)
            SQL_COM.Parameters.AddWithValue("@ETAS", ETAS)
            SQL_COM.Parameters.AddWithValue("@X", KP)
            SQL_COM.Parameters.AddWithValue("@Z", EX)
            SQL_COM.ExecuteNonQuery()
        Next
' A normal finish also reaches this label, with Err.Number still 0.
error_:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                "[에러내용]:[" & Err.Description & "]")
        End If
        Exit Sub
    End Sub


    ''' <summary>
    ''' Saves pbGraph's background as AMCA1.BMP in Application_Dir; the old file is deleted first,
    ''' and errors here are not caught.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SAVE_화일명칭 = Application_Dir & "\" & "AMCA1" & ".BMP"
        If (FileIO.FileSystem.GetFileInfo(SAVE_화일명칭).Exists = True) Then
            FileIO.FileSystem.DeleteFile(SAVE_화일명칭)
        End If
        pbGraph.BackgroundImage.Save(SAVE_화일명칭, System.Drawing.Imaging.ImageFormat.Bmp)
    End Sub

    ''' <summary>
    ''' Clicking the overview picture only hides it.
    ''' </summary>
    Private Sub pbGraph_Total_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGraph_Total.Click
        pbGraph_Total.Visible = False
    End Sub

    ''' <summary>
    ''' Every selection change redisplays the chosen master row through DISP_AMCA_MASTER_T.
    ''' </summary>
    Private Sub AMCA_MASTER_T_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AMCA_MASTER_T.SelectionChanged
        DISP_AMCA_MASTER_T()
    End Sub

    ''' <summary>
    ''' Pastes into the performance grid that INSEART_CATALOG_CURVE reads.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        PASTE_GRID_DATA(AMCA_성능_T)
    End Sub

    ''' <summary>
    ''' Pastes into AMCA_소음_T, which neither insert routine reads.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        PASTE_GRID_DATA(AMCA_소음_T)
    End Sub
End Class
End Namespace
