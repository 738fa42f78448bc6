Imports System.Data.OleDb
Imports System.Threading

Namespace ObnoNia
Partial Public Class frm_DE_도면관리
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a shaft drawing for the selected fan. It checks that the model belongs to a type
    ''' whose name contains "분리" and reads the fan size from 규격. It then loads that size's dimension
    ''' row and works out the B1–G1 lengths. Next it copies the template DWG to the output path and
    ''' opens it through AutoCAD automation. Finally it writes the values over placeholder letters
    ''' and saves the file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error GoTo ERR_Renamed

        Dim K, L, TEXT_DATA As Integer
        Dim AcadApp, Ent_Num As Object

        Dim A, B1, C1, D1, E1, F1, G1, D0, SPLIT1 As Double
        Dim BB0, BB1, BB2, CC0, CC1, DD0, DD1, EE0, EE1, FF0, FF1, GG0, GG1, GG2 As Double
        Dim FAN_TYPE, ACAD_TXT, 호수 As String
        Dim CAD_OB As Object
        Dim CMD As OleDbCommand
        Dim sr As OleDbDataReader

        For K = 0 To 송풍기_종류.GetUpperBound(0)
            If Mid(TB모델.Text, 1, 3) = 송풍기_종류(K, 0) AndAlso 송풍기_종류(K, 1).Contains("분리") Then
                Exit For
            Else
                If K = 송풍기_종류.GetUpperBound(0) Then
                    MsgBox("Air Foil, Sirocco 장축만 가능합니다.")
                    Exit Sub
                End If
            End If
        Next

        If MsgBox("장축도면을 작성하시겠습니까?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        호수 = ""
        ' Only digits and dots are kept, so "#12.5A" gives "12.5". The result goes into the query
        ' unquoted, as a number.
        For L = 1 To TB규격.Text.Length
            If (Mid(TB규격.Text, L, 1) >= "0" And Mid(TB규격.Text, L, 1) <= "9") Or (Mid(TB규격.Text, L, 1) = ".") Then 호수 = 호수 & Mid(TB규격.Text, L, 1)
        Next
        If 호수 = "" Then
            MsgBox("송풍기 호수를 입력후 작업하세요")
            Exit Sub
        End If

        ' A type code starting with "A" selects AF for both the table row and the drawing file.
        ' Any other letter selects SF.
        If UCase(Mid(송풍기_종류(K, 0), 1, 1)) = "A" Then
            FAN_TYPE = "AF"
        Else
            FAN_TYPE = "SF"
        End If
        ACAD_TXT = "SELECT * from [_송풍기_장축_T] WHERE [FAN_TYPE] = '" & FAN_TYPE & "' AND [호수] = " & 호수

        CMD = New OleDbCommand(ACAD_TXT, PROJECT_CNN)
        ' Only the first row the reader returns is used.
        sr = CMD.ExecuteReader()

        ' Val turns an empty or non-numeric box into 0.
        A = Val(TB외장_A.Text)
        D0 = Val(TB외장_D1.Text) : SPLIT1 = Val(TB외장_D2.Text)
        If sr.Read Then
            ' A null column reads as 0, so that dimension drops out of the sums below.
            BB0 = IIf(TypeOf (sr("BB0")) Is DBNull, 0, sr("BB0")) : BB1 = IIf(TypeOf (sr("BB1")) Is DBNull, 0, sr("BB1")) : BB2 = IIf(TypeOf (sr("BB2")) Is DBNull, 0, sr("BB2"))

            CC0 = IIf(TypeOf (sr("CC0")) Is DBNull, 0, sr("CC0")) : CC1 = IIf(TypeOf (sr("CC1")) Is DBNull, 0, sr("CC1"))

            DD0 = IIf(TypeOf (sr("DD0")) Is DBNull, 0, sr("DD0")) : DD1 = IIf(TypeOf (sr("DD1")) Is DBNull, 0, sr("DD1"))

            EE0 = IIf(TypeOf (sr("EE0")) Is DBNull, 0, sr("EE0")) : EE1 = IIf(TypeOf (sr("EE1")) Is DBNull, 0, sr("EE1"))
            FF0 = IIf(TypeOf (sr("FF0")) Is DBNull, 0, sr("FF0")) : FF1 = IIf(TypeOf (sr("FF1")) Is DBNull, 0, sr("FF1"))
            GG0 = IIf(TypeOf (sr("GG0")) Is DBNull, 0, sr("GG0")) : GG1 = IIf(TypeOf (sr("GG1")) Is DBNull, 0, sr("GG1")) : GG2 = IIf(TypeOf (sr("GG2")) Is DBNull, 0, sr("GG2"))
        Else
            ' -1 marks "no row found". A row whose stored BB0 is itself -1 gets the same message.
            BB0 = -1
        End If
        ' The reader is closed before the file and AutoCAD work, so the shared connection is not
        ' left busy.
        sr.Close()
        If BB0 = -1 Then
            MsgBox("장축자료가 없습니다.")
            Exit Sub
        End If

        ' For example, A=500, BB0=100, BB1=20 and BB2=30 give B1=550.
        B1 = A + BB0 - BB1 - BB2
        ' For example, A=500, CC0=40 and CC1=10 give C1=450.
        C1 = A - CC0 - CC1
        ' For example, D0=75, DD0=10, SPLIT1=50 and DD1=5 give D1=37.5+60+5=102.5.
        D1 = D0 / 2 + (DD0 + SPLIT1) + DD1
        ' For example, D1=102.5, EE0=2.5 and EE1=10 give E1=90.
        E1 = D1 - EE0 - EE1
        ' For example, FF0=20 and FF1=10 give F1=30. With GG0=5, GG1=5, GG2=10 and the C1 and E1
        ' above, G1=5+5+450+10+90+30=590.
        F1 = FF0 + FF1
        ' G1 uses C1, E1 and F1, so it must be calculated after them.
        G1 = GG0 + GG1 + C1 + GG2 + E1 + F1


        ' The dots kept in 호수 carry into the file name, so AF and 12.5 give "AF_12.5.DWG" under
        ' STD_DWG\SHAFT.
        OPEN_FILENAME = _GS_DATA_Define.App_Path & "\STD_DWG\SHAFT\" & FAN_TYPE & "_" & 호수 & ".DWG"
        SAVE_FILENAME = _GS_DATA_Define.App_Path & "\DOC\DWG\" & DWG_NAME_1() & "_" & 부품도면명(3) & ".DWG"
        ' A missing template stops the work before any output file is deleted or created.
        If Not FileIO.FileSystem.GetFileInfo(OPEN_FILENAME).Exists Then
            MsgBox("원본 SHAFT도면이 없습니다." & vbCrLf & "원본도면을 저장후 작업하세요")
            Exit Sub
        End If

        ' CopyFile does not overwrite by default, so an existing output file is deleted first.
        If FileIO.FileSystem.GetFileInfo(SAVE_FILENAME).Exists Then
            FileIO.FileSystem.DeleteFile(SAVE_FILENAME)
        Else
            ' Folders are created only when the output file does not yet exist. CreateDirectory
            ' does nothing for a folder that already exists. The second folder is named from the
            ' first four characters of the drawing number.
            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\DWG")
            FileIO.FileSystem.CreateDirectory(_GS_DATA_Define.App_Path & "\DOC\DWG\" & Mid(TB도면번호.Text, 1, 4))
        End If
        FileIO.FileSystem.CopyFile(OPEN_FILENAME, SAVE_FILENAME)

        '=== 도면파일을 연다 ==============================================
        AcadApp = CreateObject("AutoCAD.Application")

        TEXT_DATA = 0   '문자값 찾는 I
        ' The copy is opened, so the template in STD_DWG is never changed.
        AcadApp.Documents.Open(SAVE_FILENAME)        'SAVE_FILENAME으로 지정하오면 화일을 오픈합니다.

        ' The pause gives AutoCAD time to finish opening the file before ActiveDocument is read.
        Thread.Sleep(5000)       '5초 동안 대기

        '=== 도면에서 외형스트레치 변수값을 입력 후 업데이트 한다. ========
        CAD_OB = AcadApp.ActiveDocument
        Ent_Num = CAD_OB.ModelSpace      ' entity 번호
        AcadApp.Visible = True          'Turn on AutoCAD

        ' Only single-letter text on layer DATA is replaced, and the match ignores case.
        For K = Ent_Num.Count - 1 To 0 Step -1        '역순으로 읽힘..
            If UCase(Ent_Num.Item(K).Layer) = "DATA" Then

                If UCase(Ent_Num.Item(K).EntityName) = "ACDBTEXT" Then

                    If UCase(Ent_Num.Item(K).TextString) = "A" Then
                        ' Numeric values are turned into text when assigned, so 102.5 becomes
                        ' "102.5".
                        Ent_Num.Item(K).TextString = A
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "B" Then
                        Ent_Num.Item(K).TextString = B1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "C" Then
                        Ent_Num.Item(K).TextString = C1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "D" Then
                        Ent_Num.Item(K).TextString = D1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "E" Then
                        Ent_Num.Item(K).TextString = E1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "F" Then
                        Ent_Num.Item(K).TextString = F1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "G" Then
                        Ent_Num.Item(K).TextString = G1
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "R" Then
                        ' R, S and T take the equipment number, the customer and the drawing name
                        ' with "_S" added.
                        Ent_Num.Item(K).TextString = TBEQUIP.Text
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "S" Then
                        Ent_Num.Item(K).TextString = TB거래처.Text
                        TEXT_DATA = TEXT_DATA + 1
                    ElseIf UCase(Ent_Num.Item(K).TextString) = "T" Then
                        Ent_Num.Item(K).TextString = DWG_NAME_ONLY() & "_S"
                        TEXT_DATA = TEXT_DATA + 1
                    End If
                End If
            End If
            If TEXT_DATA >= 11 Then Exit For
        Next K

        ' Saving writes over the copy at SAVE_FILENAME. AutoCAD is left open and visible so the
        ' user can check the result.
        AcadApp.ActiveDocument.Save()
        AcadApp.Update()
        AcadApp.Visible = True          'Turn on AutoCAD

        Call MsgBox("도면작성이 완료되었습니다." & vbCrLf & "도면을 확인하세요")

        '=================================================================
ERR_Renamed:
        ' The normal path also reaches this label, but with Err.Number 0, so no message is shown.
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub


    ''' <summary>
    ''' The customer search list is loaded first, then the boxes are cleared, then the grid is
    ''' filled.
    ''' </summary>
    Private Sub frm_DE_도면관리_Load(sender As Object, e As EventArgs) Handles Me.Load
        LOAD_거래처(TB거래처_검색, False, False)
        Call 화면정리_FORM()
        Call GRID_DISP()
    End Sub

    ''' <summary>Shows the drawing of the current row in the form, each box from its column as REDISP_GRID writes it back.</summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        ' An empty grid or a cleared selection leaves the boxes as they are.
        If DataGridView.CurrentRow Is Nothing Then Exit Sub
        ' DB_LOAD stays False while the boxes are being filled and is set back to True only at the
        ' end. An exception in between would leave it False.
        DB_LOAD = False
        Module_영업관리.Grid_Data(TB도면번호, DataGridView, "도면번호", -1)
        Module_영업관리.Grid_Data(TBREVISION, DataGridView, "REV", -1)
        Module_영업관리.Grid_Data(TB주문서번호, DataGridView, "주문서번호", -1)
        Module_영업관리.Grid_Data(TB주문일련번호, DataGridView, "주문일련번호", -1)
        Module_영업관리.Grid_Data(TB거래처, DataGridView, "거래처", -1)
        Module_영업관리.Grid_Data(TB모델, DataGridView, "모델", -1)
        Module_영업관리.Grid_Data(TB규격, DataGridView, "규격", -1)
        Module_영업관리.Grid_Data(TB풍량, DataGridView, "풍량", -1)
        Module_영업관리.Grid_Data(TB정압, DataGridView, "정압", -1)
        Module_영업관리.Grid_Data(TB온도, DataGridView, "온도", -1)
        Module_영업관리.Grid_Data(TBHP, DataGridView, "HP", -1)
        Module_영업관리.Grid_Data(TBP, DataGridView, "p", -1)
        Module_영업관리.Grid_Data(TBHZ, DataGridView, "Hz", -1)
        Module_영업관리.Grid_Data(TBVOLT, DataGridView, "Volt", -1)
        Module_영업관리.Grid_Data(TBRPM, DataGridView, "RPM", -1)
        Module_영업관리.Grid_Data(TBF_BEARING, DataGridView, "F_BEARING", -1)
        Module_영업관리.Grid_Data(TBM_BEARING, DataGridView, "M_BEARING", -1)
        Module_영업관리.Grid_Data(TBEQUIP, DataGridView, "EQUIP_NO", -1)
        Module_영업관리.Grid_Data(TBPROJECT, DataGridView, "PROJECT", -1)
        Module_영업관리.Grid_Data(TBDRIVER, DataGridView, "DRIVER", -1)
        Module_영업관리.Grid_Data(TB댐퍼, DataGridView, "댐퍼", -1)
        Module_영업관리.Grid_Data(TB조인트, DataGridView, "조인트", -1)
        Module_영업관리.Grid_Data(TB소음기, DataGridView, "소음기", -1)
        Module_영업관리.Grid_Data(TBIVD, DataGridView, "IVD", -1)
        Module_영업관리.Grid_Data(TB방진, DataGridView, "방진", -1)
        Module_영업관리.Grid_Data(TB방향, DataGridView, "방향", -1)
        Module_영업관리.Grid_Data(TB비고1, DataGridView, "비고1", -1)
        Module_영업관리.Grid_Data(TB비고2, DataGridView, "비고2", -1)
        Module_영업관리.Grid_Data(TB비고3, DataGridView, "비고3", -1)
        Module_영업관리.Grid_Data(TB케이싱도면, DataGridView, "케이싱도면", -1)
        Module_영업관리.Grid_Data(TB날개도면, DataGridView, "날개도면", -1)
        Module_영업관리.Grid_Data(TB축도면, DataGridView, "축도면", -1)
        Module_영업관리.Grid_Data(TBBOSS도면, DataGridView, "BOSS도면", -1)
        Module_영업관리.Grid_Data(TBMOTOR도면, DataGridView, "MOTOR도면", -1)
        Module_영업관리.Grid_Data(TBM_BASE도면, DataGridView, "M_BASE도면", -1)
        Module_영업관리.Grid_Data(TB기타도면명1, DataGridView, "기타도면1", -1)
        Module_영업관리.Grid_Data(TB기타도면명2, DataGridView, "기타도면2", -1)
        Module_영업관리.Grid_Data(TB기타도면명3, DataGridView, "기타도면3", -1)
        Module_영업관리.Grid_Data(TB기타도면명4, DataGridView, "기타도면4", -1)
        Module_영업관리.Grid_Data(TB외장_A, DataGridView, "외장_A", -1)
        Module_영업관리.Grid_Data(TB외장_D1, DataGridView, "외장_D1", -1)
        Module_영업관리.Grid_Data(TB외장_D2, DataGridView, "외장_D2", -1)
        Module_영업관리.Grid_Data(CB_방진종류, DataGridView, "방진종류", -1)
        Module_영업관리.Grid_Data(CB_IP등급, DataGridView, "IP등급", -1)
        Module_영업관리.Grid_Data(CB_케이싱보온유무, DataGridView, "케이싱보온유무", -1)
        Module_영업관리.Grid_Data(CB_냉각날개유무, DataGridView, "냉각날개유무", -1)
        Module_영업관리.Grid_Data(TB_샤프트두께, DataGridView, "샤프트두께", -1)
        Module_영업관리.Grid_Data(TB_샤프트길이, DataGridView, "샤프트길이", -1)
        Module_영업관리.Grid_Data(TB_FAN풀리형식, DataGridView, "FAN풀리형식", -1)
        Module_영업관리.Grid_Data(TB_FAN풀리외경, DataGridView, "FAN풀리외경", -1)
        Module_영업관리.Grid_Data(TB_MOTOR풀리형식, DataGridView, "MOTOR풀리형식", -1)
        Module_영업관리.Grid_Data(TB_MOTOR풀리외경, DataGridView, "MOTOR풀리외경", -1)
        Module_영업관리.Grid_Data(TB_MOTOR_DIR, DataGridView, "MOTOR_DIR", -1)
        ' 제작도진행 is shown here but is not written by the pre-registration insert.
        Module_영업관리.Grid_Data(제작도진행, DataGridView, "제작도진행", -1)
        DB_LOAD = True
    End Sub

    Public Sub GRID_DISP()
        ' The search and grid filling are done by frm_DE_도면검색, using this form's filter boxes and
        ' grid.
        frm_DE_도면검색.GRID_DISP(SELECT_STR, cbAND검색, TB거래처_검색, TB도면번호검색, TB모델검색, TB규격검색, TB풍량검색, TB정압검색, TB마력검색, TBPROJECT검색, DataGridView, REVISION_ADD_SAVE, 부품도면)
    End Sub

    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click

        Call GRID_DISP()

    End Sub

    Private Sub BT엑셀로_Click(sender As System.Object, e As System.EventArgs) Handles BT엑셀로.Click
        ' The grid export is done by the shared routine in frm_DE_도면검색.
        frm_DE_도면검색.BT엑셀로_Click(DataGridView, ExcelApp, xlBook, mysheet)
    End Sub

    ''' <summary>
    ''' Ten buttons share this handler. Passing sender lets the shared routine tell which button was
    ''' pressed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click
        frm_DE_도면검색.Button3_Click(sender, TB케이싱도면, TB날개도면, TB축도면, TBBOSS도면, TBMOTOR도면, TBM_BASE도면, TB기타도면1, TB기타도면2, TB기타도면3, TB기타도면4, OPEN_FILENAME, AddressOf DWG_NAME_1, 부품도면명)
    End Sub

    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 화면정리.Click
    Call 화면정리_FORM() ' FORM 정리
  End Sub

    Public Sub 화면정리_FORM() 'FORM 정리
    ' Clearing is handed to frm_DE_도면검색 along with every box and check box to reset.
    frm_DE_도면검색.화면정리_FORM(TB도면번호, TB주문서번호, TB주문일련번호, TB거래처, TB모델, TB규격, TB풍량, TB정압, TB온도, TBHP, TBP, TBHZ, TBVOLT, TBRPM, TBF_BEARING, TBM_BEARING, TBEQUIP, TBPROJECT, TBDRIVER, TB댐퍼, TB조인트, TB소음기, TB방진, TBIVD, TB방향, TB비고1, TB비고2, TB비고3, TB케이싱도면, TB날개도면, TB축도면, TBBOSS도면, TBMOTOR도면, TBM_BASE도면, TB기타도면명1, TB기타도면명2, TB기타도면명3, TB기타도면명4, TB기타도면1, TB기타도면2, TB기타도면3, TB기타도면4, TB도면, FILE_CHK, 부품도면)
  End Sub

    Private Sub TB_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBEQUIP.GotFocus, TBHP.GotFocus, TBHZ.GotFocus, TBP.GotFocus, TBPROJECT.GotFocus, TBRPM.GotFocus, TBVOLT.GotFocus, TB규격.GotFocus, TB기타도면명1.GotFocus, TB기타도면명2.GotFocus, TB기타도면명3.GotFocus, TB기타도면명4.GotFocus, TB도면.GotFocus, TB도면번호.GotFocus, TB방향.GotFocus, TB비고1.GotFocus, TB비고2.GotFocus, TB비고3.GotFocus, TB온도.GotFocus, TB정압.GotFocus, TB주문서번호.GotFocus, TB주문일련번호.GotFocus, TB풍량.GotFocus
        ' Focus handling for these text boxes is shared with frm_DE_도면검색.
        frm_DE_도면검색.TB_GotFocus(sender, e)
    End Sub

    Private Sub BT도면삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT도면삭제.Click
        ' GRID_DISP is passed as a callback, so the shared delete routine can refresh this form's
        ' grid.
        frm_DE_도면검색.BT도면삭제_Click(AddressOf GRID_DISP)
    End Sub


    ''' <summary>Opens the copying of drawing contents.</summary>
    Private Sub BT_DWG_COPY_Click(sender As Object, e As EventArgs) Handles BT_DWG_COPY.Click
        ' Each click opens a separate, non-modal window, so several copies can be open at once.
        Dim ChildWin As New frm_DE_도면내용복사
        ChildWin.Show()
    End Sub

End Class
End Namespace
