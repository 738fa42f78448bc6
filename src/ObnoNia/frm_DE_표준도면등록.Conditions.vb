' Fills option combo boxes from the ERPCODE table, turns the chosen options into a standard
' drawing code and a DWG path under App_Path\STD_DWG, and lets the user open a working copy of
' that drawing in AutoCAD or upload a DWG in its place. Every selection change runs one shared
' handler, which copies the code before " - " into a matching label and then rebuilds the drawing
' code. The resulting OPEN_DWG_FILENAME and the "신규 도면"/"도면 존재" label text are the state that both
' buttons depend on, so the lists must be loaded and a code built before either button does
' anything useful.
Imports System.Data.Common

Namespace ObnoNia
Partial Public Class frm_DE_표준도면등록
    Inherits System.Windows.Forms.Form

#Region "DE_조건등록"
    ''' <summary>
    ''' Runs LIST_INSERT before NOW_DATE is set, so the selection handlers it triggers finish before
    ''' the date is stored.
    ''' </summary>
    Private Sub frm_표준도면등록_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AutocadOpen = False

        LIST_INSERT()

        NOW_DATE = Date.Now.ToString("yyyyMMdd")

    End Sub
    Sub LIST_INSERT()

        ' Any runtime error jumps to the message box at the end, which also skips the remaining
        ' default selections.
        On Error GoTo ERR_Renamed

        Dim SQLStr_Renamed As String

        Dim dbadp As DbDataAdapter
        Dim dbcb As DbCommandBuilder
        Dim dttab1 As DataTable
        Dim dttab As DataTable
        Dim sbErpCode As _GS_DATA_Define._ERPCODE
        Dim Rows As Integer

        dttab1 = New DataTable
        dttab = New DataTable

        ' Rows come sorted by group and code, so each combo box lists its items in code order.
        dbadp = New OleDb.OleDbDataAdapter("SELECT [코드그룹], [CODE], [코드명칭], [참고1], [참고2], [참고3], [참고4], [참고5], [참고6] FROM [ERPCODE] ORDER BY [코드그룹], [CODE]", PROJECT_CNN) '//프로젝트
        dbcb = New OleDb.OleDbCommandBuilder(dbadp) '//커맨드 빌더개체 생성
        dttab = New DataTable
        dttab.Locale = System.Globalization.CultureInfo.InvariantCulture
        dbadp.Fill(dttab) '//자료채움

        ' Added before the loop so it is item 0 of the frame list, which is what SelectedIndex 0
        ' picks below; its code part is "0000".
        Me.CB프레임.Items.Add("0000 - AFH,AFL,SFH,SFL시 외장코드")

        With sbErpCode
            For Rows = 0 To dttab.Rows.Count - 1
                ' Null cells become empty strings so the concatenations and the <> "" tests below
                ' do not fail on DBNull.
                .코드그룹 = IIf(dttab.Rows(Rows).Item(0) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(0))
                .CODE = IIf(dttab.Rows(Rows).Item(1) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(1))
                .코드명칭 = IIf(dttab.Rows(Rows).Item(2) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(2))
                .참고1 = IIf(dttab.Rows(Rows).Item(3) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(3))
                .참고2 = IIf(dttab.Rows(Rows).Item(4) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(4))
                .참고3 = IIf(dttab.Rows(Rows).Item(5) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(5))
                .참고4 = IIf(dttab.Rows(Rows).Item(6) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(6))
                .참고5 = IIf(dttab.Rows(Rows).Item(7) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(7))
                .참고6 = IIf(dttab.Rows(Rows).Item(8) Is System.DBNull.Value, "", dttab.Rows(Rows).Item(8))
                SQLStr_Renamed = ""
                ' A fan row shows CODE plus 참고2 up to the deepest non-empty of 참고4, 참고3 and 참고2; a
                ' row with all three empty is not listed at all.
                If .코드그룹 = "송풍기" Then
                    If .참고4 <> "" Then
                        SQLStr_Renamed = .CODE
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고2
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고3
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고4
                        cb송풍기.Items.Add(SQLStr_Renamed)

                    ElseIf .참고3 <> "" Then
                        SQLStr_Renamed = .CODE
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고2
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고3
                        cb송풍기.Items.Add(SQLStr_Renamed)
                    ElseIf .참고2 <> "" Then
                        SQLStr_Renamed = .CODE
                        SQLStr_Renamed = SQLStr_Renamed & " - " & .참고2
                        cb송풍기.Items.Add(SQLStr_Renamed)
                    End If

                ElseIf .코드그룹 = "제작방식" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고1
                    Me.Cb제작방식.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "구동방식" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고1
                    Me.Cb구동방식.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "크기" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .코드명칭
                    Me.CB크기.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "재질" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .코드명칭
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고1
                    Me.Cb재질.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "프레임" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .코드명칭
                    Me.CB프레임.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "전동기위치" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고1
                    Me.CB전동기위치.Items.Add(SQLStr_Renamed)
                ElseIf .코드그룹 = "방진재종류" Then
                    SQLStr_Renamed = .CODE
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .코드명칭
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고1
                    SQLStr_Renamed = SQLStr_Renamed & " - " & .참고2
                    Me.CB방진재종류.Items.Add(SQLStr_Renamed)
                End If
            Next
        End With

        ' Outlet directions are fixed here rather than read from the table, and their two-digit
        ' code becomes one segment of the drawing code.
        Me.CB출구방향.Items.Add("01 - CCW 90")
        Me.CB출구방향.Items.Add("02 -  CW 90")
        Me.CB출구방향.Items.Add("03 -  CW270")
        Me.CB출구방향.Items.Add("04 - CCW270")
        Me.CB출구방향.Items.Add("05 -  CW360")
        Me.CB출구방향.Items.Add("06 - CCW360")
        Me.CB출구방향.Items.Add("07 - CCW180")
        Me.CB출구방향.Items.Add("08 -  CW180")
        Me.CB출구방향.Items.Add("09 - CCW135")
        Me.CB출구방향.Items.Add("10 -  CW135")
        Me.CB출구방향.Items.Add("11 -  CW315")
        Me.CB출구방향.Items.Add("12 - CCW315")
        Me.CB출구방향.Items.Add("13 - CCW 45")
        Me.CB출구방향.Items.Add("14 -  CW 45")
        Me.CB출구방향.Items.Add("15 -  CW225")
        Me.CB출구방향.Items.Add("16 - CCW225")

        ' Each assignment raises SelectedIndexChanged, so the drawing code is rebuilt nine times
        ' and holds all segments only after the last line; an index beyond a list's item count
        ' raises an error that goes to the handler.
        cb송풍기.SelectedIndex = 0
        Cb구동방식.SelectedIndex = 0
        CB방진재종류.SelectedIndex = 5
        Cb재질.SelectedIndex = 3
        CB전동기위치.SelectedIndex = 0
        Cb제작방식.SelectedIndex = 0
        CB크기.SelectedIndex = 4
        CB프레임.SelectedIndex = 0
        CB출구방향.SelectedIndex = 4
        Exit Sub

ERR_Renamed:
        ' Guards the label so a fall-through with no error set shows no message.
        If Err.Number = 0 Then Exit Sub
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    Sub 도면번호_작성()
        On Error GoTo 오류

        ' Joins the nine segment labels with no separator in a fixed order; the outlet segment
        ' sits between frame and motor position regardless of the order the combo boxes were
        ' chosen in, and a checked vane damper appends "1".
        TB표준도면코드.Text = Lb송풍기.Text & Lb구동방식.Text & Lb제작방식.Text & Lb크기.Text & Lb재질.Text & Lb프레임.Text & Lb출구방향.Text & Lb전동기위치.Text & Lb방진재종류.Text
        If VANE_DAMPER.Checked = True Then
            TB표준도면코드.Text = TB표준도면코드.Text & "1"
        End If

        ' Drawings are grouped by fan code and then size, for example fan "AF" and size "05" give
        ' folder "AF\05".
        Lb표준도면폴더.Text = Lb송풍기.Text & "\" & Lb크기.Text

        ' With the example above and code X the path is App_Path\STD_DWG\AF\05\X.DWG, which both
        ' buttons read later.
        OPEN_DWG_FILENAME = App_Path & "\STD_DWG\" & Lb표준도면폴더.Text & "\" & TB표준도면코드.Text & ".DWG"

        ' The two label texts set here are compared literally in Button1_Click and Button2_Click,
        ' so they must stay identical there.
        If FileIO.FileSystem.GetFileInfo(OPEN_DWG_FILENAME).Exists = False Then
            Lb표준도면유무.Text = "신규 도면"
            btnNewDWG.Visible = True
        Else
            Lb표준도면유무.Text = "도면 존재"
            btnNewDWG.Visible = False
        End If

        출구방향색상변화(CB출구방향.SelectedIndex + 1)

        ' Depends only on the fan segment, unlike OPEN_DWG_FILENAME.
        STD_DWG_NAME = App_Path & "\STD_DWG\" & lb송풍기.Text & ".DWG"

        Exit Sub
오류:
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
    Private Sub cb송풍기_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb송풍기.SelectedIndexChanged, Cb구동방식.SelectedIndexChanged, Cb제작방식.SelectedIndexChanged, CB크기.SelectedIndexChanged, Cb재질.SelectedIndexChanged, CB프레임.SelectedIndexChanged, CB출구방향.SelectedIndexChanged, CB전동기위치.SelectedIndexChanged, CB방진재종류.SelectedIndexChanged
        On Error GoTo VBRisError
        Dim CTL_sender As ComboBox
        CTL_sender = CType(sender, ComboBox)

        Dim SQLStr_Renamed As String
        ' The code is the text before the first "-", minus the space before it; for "01 - CCW 90"
        ' InStr returns 4, Mid takes 4 - 2 = 2 characters and gives "01". Text without "-" is used
        ' whole.
        SQLStr_Renamed = Trim(CTL_sender.Text)
        If SQLStr_Renamed.Contains("-") Then
            SQLStr_Renamed = Mid(SQLStr_Renamed, 1, InStr(SQLStr_Renamed, "-") - 2)
        End If

        ' The first name match wins, so each combo box name must contain only its own keyword
        ' among these.
        If CTL_sender.Name.Contains("송풍기") Then
            lb송풍기.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("구동방식") Then
            Lb구동방식.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("방진재종류") Then
            Lb방진재종류.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("재질") Then
            Lb재질.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("전동기위치") Then
            Lb전동기위치.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("제작방식") Then
            Lb제작방식.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("크기") Then
            Lb크기.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("프레임") Then
            Lb프레임.Text = SQLStr_Renamed
        ElseIf CTL_sender.Name.Contains("출구방향") Then
            Lb출구방향.Text = SQLStr_Renamed
        End If

        도면번호_작성()

        Exit Sub
VBRisError:
        If Err.Number = 0 Then Exit Sub
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")

    End Sub
#End Region

#Region "DE_도면수정"
    ''' <summary>
    ''' Opens a copy rather than the standard drawing itself, so edits in AutoCAD never touch the
    ''' file under STD_DWG.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        On Error GoTo ERR_DB_Command

        ' Nothing to open when the selected code has no drawing.
        If Lb표준도면유무.Text = "신규 도면" Then
            Exit Sub
        End If

        AutocadOpen = True

        ' Starts or attaches to AutoCAD through COM; failure here lands in the error message
        ' without copying.
        AutoCADObject = CreateObject("AutoCAD.Application")

        SAVE_DWG_FILENAME = Application_Dir & "\STD_DWG.DWG"

        ' The old working copy is deleted first because CopyFile without the overwrite flag fails
        ' when the target exists.
        If FileIO.FileSystem.GetFileInfo(SAVE_DWG_FILENAME).Exists = True Then
            FileIO.FileSystem.DeleteFile(SAVE_DWG_FILENAME)
        End If
        FileIO.FileSystem.CopyFile(OPEN_DWG_FILENAME, SAVE_DWG_FILENAME)

        AutoCADObject.Visible = True
        AutoCADObject.Documents.Open(SAVE_DWG_FILENAME)

        Exit Sub
ERR_DB_Command:
        If Err.Number = 0 Then Exit Sub
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
#End Region

#Region "표준도면 업로드 버튼"
    ''' <summary>
    ''' Replaces or creates the standard drawing for the current code with a DWG the user picks.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        On Error GoTo ERR_DB_Command

        '================= 변수저장 ==========================================
        Dim REV_IF As Boolean = False
        '=====================================================================
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.FileName = "*.DWG"
        OpenFileDialog1.DefaultExt = "*.DWG"
        OpenFileDialog1.Filter = "*.DWG|*.DWG"

        ' REV_IF becomes True only when the dialog returns OK, the chosen file exists and the user
        ' answers Yes; the question wording depends on whether a drawing already exists for the
        ' code.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If FileIO.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Exists = True Then
                If Lb표준도면유무.Text = "도면 존재" Then
                    If MsgBox("기존 표준도면 : (" & TB표준도면코드.Text & ")을 재 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        REV_IF = True
                    End If
                Else
                    If MsgBox("표준도면번호 : (" & TB표준도면코드.Text & ")로 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        REV_IF = True
                    End If
                End If
            End If
        End If

        ' Cancelling, a missing file or a No answer leaves the stored drawing unchanged.
        If REV_IF = True Then
            ' Overwritten by the copy, so the old standard drawing stays until the copy succeeds.
            FileIO.FileSystem.CopyFile(OpenFileDialog1.FileName, OPEN_DWG_FILENAME, True)

            ' Runs only after the copy, because a failed copy jumps to the error handler first.
            INSERT_STD_DWG()
        End If

        Exit Sub
ERR_DB_Command:
        If Err.Number = 0 Then Exit Sub
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbNewLine & "[에러내용]:[" & Err.Description & "]")
    End Sub
#End Region

End Class
End Namespace
