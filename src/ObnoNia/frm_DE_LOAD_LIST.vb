' Keeps load-list records in the __LOAD_LIST_MASTER_T table and fills Excel load-list sheets from
' project equipment data. Searches fill DataGridView. Selecting a row copies its fields into the
' edit controls and decodes its EXCELL_PROPERTY string into the shared LOAD_LIST_PROPERTY object
' shown in PropertyGridItem. Choosing a client and site loads that site's equipment into
' DataGridEquipMent. Registering or updating re-encodes LOAD_LIST_PROPERTY into EXCELL_PROPERTY
' and writes the record; DOC_OPEN then copies the template to a path built from the receipt number
' and writes each equipment row's mapped fields into the matching sheet row through Excel
' automation.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO.FileSystem

Namespace ObnoNia
Public Class frm_DE_LOAD_LIST

    Dim OPEN견적서화일 As String

    ''' <summary>
    ''' Late-bound Excel objects, set by DOC_OPEN each time a sheet is filled and still pointing at
    ''' that workbook afterwards.
    ''' </summary>
    Dim ExcelApp, xlBook, mysheet As Object
    ''' <summary>
    ''' Rows of the current search; replaced by a new table on each search and by UPDATE_GRID after
    ''' an insert, and bound to DataGridView.
    ''' </summary>
    Dim 정보목록_table As New DataTable

    ''' <summary>
    ''' Shared by DATA_DISP and UPDATE_GRID, which append their own WHERE and ORDER BY; the selected
    ''' column names are the ones the grid helpers read and write by name.
    ''' </summary>
    Public SELECT_STR As String = "SELECT 접수번호, 작성자, 작성일자, 발주처, 현장명, ORG_FILE_NAME, FILE_NAME, EXCELL_PROPERTY FROM __LOAD_LIST_MASTER_T "

    Dim 첨부화일_PATH As String
    Dim 첨부화일_FILE_NAME As String
    Dim 첨부화일_FILE_NAME_ADD() As String
    Dim 첨부화일_FILE_NAME_ADD_NAME() As String
    Dim REVISION_ As Boolean = False

    Private Sub frm_기술의뢰서_Load(ByVal sender As Object,
                                ByVal e As System.EventArgs) Handles Me.Load

        ' Fills the staff, client-search and client combos, preselects the current user as author,
        ' then puts default column letters into the property grid.
        LOAD_사내담당자(CB작성자, True, _담당자구분.기술담당)

        LOAD_거래처(Cb거래처_검색, True, False)
        LOAD_거래처(Cb발주처, True, False)
        CB작성자.Text = GET_성명(False)
        PROPERTY_INIT()

    End Sub
    Dim 발주처처리중 As Boolean = False

    ''' <summary>
    ''' Single mapping object shared by the property grid, the encoding in GET_EXCELL_PROPERTY, the
    ''' decoding in DataGridView_SelectionChanged and the sheet writing in DOC_OPEN; edits in the
    ''' grid change it directly.
    ''' </summary>
    Dim LOAD_LIST_PROPERTY As New _GS_DATA_Define._LOAD_LIST_PROPERTY

    Sub PROPERTY_INIT()
        ' Default mapping for a new record: equipment number to column A, then model, model name,
        ' 풍량 and 정압 to B through E; the other fields stay empty, fail ALPHABET_CHECK and so are
        ' neither saved nor written.
        PropertyGridItem.SelectedObject = LOAD_LIST_PROPERTY


        LOAD_LIST_PROPERTY.장비번호_ = "A"
        LOAD_LIST_PROPERTY.Model_ = "B"
        LOAD_LIST_PROPERTY.ModelName_ = "C"
        LOAD_LIST_PROPERTY.풍량_ = "D"
        LOAD_LIST_PROPERTY.정압_ = "E"

    End Sub

    Private Sub Cb거래처_검색_KeyUp(ByVal sender As Object,
                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cb거래처_검색.KeyUp, TB현장명검색.KeyUp, TB견적서번호검색.KeyUp
        ' Enter in any of the three search boxes runs the search, then moves focus to the client
        ' box used for entry.
        If e.KeyCode = Keys.Enter Then
            DATA_DISP()
            Cb발주처.Focus()
        End If
    End Sub
    Private Sub bt검색_Click(ByVal sender As System.Object,
                          ByVal e As System.EventArgs) Handles bt검색.Click
        DATA_DISP()

    End Sub
    ''' <summary>
    ''' Field name and sheet column pairs joined by commas, e.g. "Model,B,풍량,D"; loaded from the
    ''' selected row and rebuilt from LOAD_LIST_PROPERTY before each insert or update.
    ''' </summary>
    Dim EXCELL_PROPERTY As String
    ''' <summary>
    ''' Starts True so SelectionChanged events raised before and during a search are ignored;
    ''' DATA_DISP clears it once the grid is bound.
    ''' </summary>
    Dim SEARCHING As Boolean = True
    ''' <summary>
    ''' Builds a SELECT with one "like ?" per filled criterion and a matching value in
    ''' SEARCH_VALUES, so the i-th placeholder gets the i-th value.
    ''' </summary>
    Public Sub DATA_DISP()
        SEARCHING = True
        Dim field_name As String
        Dim SEARCH_CDN As String
        Dim ADP As System.Data.Common.DbDataAdapter
        Dim where_and As Integer = 0
        Dim WHERE_CDN As String = ""
        Dim SEARCH_VALUES As New List(Of String)
        SEARCH_CDN = SELECT_STR

        ' Every condition is joined with the same operator chosen by cbAND검색, so no parentheses
        ' are needed.
        If cbAND검색.Checked Then
            field_name = " and "
        Else
            field_name = " or "
        End If

        If Cb거래처_검색.Text <> "" Then
            WHERE_CDN = "[발주처] like ? "
            ' Each value is wrapped in % so it matches anywhere in the field.
            SEARCH_VALUES.Add("%" & Cb거래처_검색.Text & "%")
            where_and = where_and + 1
        End If

        If TB견적서번호검색.Text <> "" Then
            ' where_and counts the conditions added so far; the joining operator goes in only
            ' before the second and later ones.
            If where_and > 0 Then
                WHERE_CDN = WHERE_CDN & field_name
            End If
            WHERE_CDN = WHERE_CDN & "[접수번호] like ? "
            SEARCH_VALUES.Add("%" & TB견적서번호검색.Text & "%")
            where_and = where_and + 1

        End If

        If TB현장명검색.Text <> "" Then
            ' Spaces and commas both separate site names, and each piece adds its own LIKE
            ' condition. Two separators in a row give an empty piece, which adds none.
            Dim vartx_BLKSIZE2() As String = TB현장명검색.Text.Split(" ")
            Dim i, j As Integer

            For i = 0 To vartx_BLKSIZE2.GetUpperBound(0)
                vartx_BLKSIZE2(i) = Trim(vartx_BLKSIZE2(i))

                Dim vartx_CODES() As String = vartx_BLKSIZE2(i).Split(",")
                For j = 0 To vartx_CODES.GetUpperBound(0)
                    vartx_CODES(j) = Trim(vartx_CODES(j))
                    If vartx_CODES(j) = "" Then Continue For

                    If where_and > 0 Then
                        WHERE_CDN = WHERE_CDN & field_name
                    End If
                    WHERE_CDN = WHERE_CDN & "[현장명] like ? "
                    SEARCH_VALUES.Add("%" & vartx_CODES(j) & "%")
                    where_and = where_and + 1

                Next

            Next
        End If

        ' With no criteria, receipt numbers are compared as text with the current yyMM, so a
        ' number starting with the current yyMM or a later one passes.
        If where_and > 0 Then
            WHERE_CDN = " WHERE " & WHERE_CDN
        Else
            WHERE_CDN = " WHERE ( [접수번호] >= '" & Format(Now, "yyMM") & "' ) "
        End If

        SEARCH_CDN = SEARCH_CDN & WHERE_CDN & " ORDER BY [접수번호] desc "


        정보목록_table = New DataTable
        ' OleDb binds ? placeholders by position, not by the @P names, so parameters are added in
        ' the same order the conditions were appended.
        Dim SEARCH_CMD As New OleDbCommand(SEARCH_CDN, PROJECT_CNN())
        For k As Integer = 0 To SEARCH_VALUES.Count - 1
            SEARCH_CMD.Parameters.AddWithValue("@P" & k, SEARCH_VALUES(k))
        Next
        ADP = New OleDbDataAdapter(SEARCH_CMD)
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()
        ADP.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
        SEARCHING = False
        ' Binding the new data source can raise SelectionChanged while SEARCHING is still True;
        ' this explicit call loads the selected row once, or disables BT출력 when nothing matched.
        DataGridView_SelectionChanged(Nothing, Nothing)

    End Sub
    Private Sub BT신규등록_Click(ByVal sender As Object,
                                ByVal e As System.EventArgs) Handles BT신규등록.Click

        ' The property string is rebuilt before validation so _추가등록 saves the mapping currently
        ' shown in the property grid; only the client is required.
        GET_EXCELL_PROPERTY()
        If Cb발주처.Text = "" Then
            MsgBox("자료를 입력하신후 등록하세요")
            Cb발주처.Focus()
            Exit Sub
        End If

        _추가등록()

    End Sub
    ''' <summary>
    ''' Joins name,column pairs for every field whose column passes ALPHABET_CHECK; e.g. Model
    ''' mapped to B and 풍량 to D give "Model,B,풍량,D", while fields with empty columns are left out.
    ''' </summary>
    Sub GET_EXCELL_PROPERTY()
        EXCELL_PROPERTY = ""
        For i As Integer = 0 To LOAD_LIST_PROPERTY.PROPERTY_LIST.GetUpperBound(0)
            If ALPHABET_CHECK(LOAD_LIST_PROPERTY.PROPERTY_LIST(i)) Then
                If EXCELL_PROPERTY <> "" Then EXCELL_PROPERTY += ","

                EXCELL_PROPERTY = EXCELL_PROPERTY & LOAD_LIST_PROPERTY.PRO_LIST(i) & "," & LOAD_LIST_PROPERTY.PROPERTY_LIST(i)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Rewrites client, site, template path, mapping and file path of the record whose 접수번호
    ''' matches; author and creation date keep their stored values.
    ''' </summary>
    Public Sub _수정등록()

        On Error GoTo ERROR_RTN
        Dim ERR_STR As String
        Dim cmd As Object
        Dim slq_syntax As String

        slq_syntax = " UPDATE __LOAD_LIST_MASTER_T SET "
        GET_EXCELL_PROPERTY()

        slq_syntax = slq_syntax & "[발주처] = ?, [현장명] = ?, [ORG_FILE_NAME] = ?, [EXCELL_PROPERTY] = ?, [FILE_NAME] = ? "

        slq_syntax = slq_syntax & vbCrLf & " WHERE 접수번호 = ?"

        ' Parameters follow the order of the ? marks, with 접수번호 last for the WHERE clause;
        ' reordering either side writes values into the wrong columns.
        cmd = New OleDb.OleDbCommand(slq_syntax, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@발주처", Cb발주처.Text)
        cmd.Parameters.AddWithValue("@현장명", CB현장명.Text)
        cmd.Parameters.AddWithValue("@ORG_FILE_NAME", ORG_FILE_NAME.Text)
        cmd.Parameters.AddWithValue("@EXCELL_PROPERTY", EXCELL_PROPERTY)
        cmd.Parameters.AddWithValue("@FILE_NAME", FILE_NAME.Text)
        cmd.Parameters.AddWithValue("@접수번호", TB접수번호.Text)



        cmd.ExecuteNonQuery()
        MsgBox("정상등록되었습니다.")
        ' Called with the default argument, so the edited values are copied into the current grid
        ' row without a new query.
        UPDATE_GRID()

        Exit Sub
ERROR_RTN:
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)
    End Sub
    ''' <summary>
    ''' Inserts a new record dated today as yyyyMMdd under a receipt number from
    ''' GET___LOAD_LIST_MASTER_T, then shows only that record in the grid.
    ''' </summary>
    Public Sub _추가등록()
        Dim ERR_STR As String
        Dim cmd As Object
        Dim slq_syntax As String, INSERT_FIELD As String

        TB작성일자.Text = Format(Today.Year, "0000") & Format(Today.Month, "00") & Format(Today.Day, "00")

        If REVISION_ = False Then
            TB접수번호.Text = GET___LOAD_LIST_MASTER_T()
        End If
        On Error GoTo ERROR_RTN

        ' Documents live under DOC\LOAD_LIST in a folder named by the first four characters of the
        ' receipt number; a number shorter than four characters fails here and is reported by the
        ' handler.
        FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & ".XLS"

        slq_syntax = "INSERT INTO [__LOAD_LIST_MASTER_T] ("
        INSERT_FIELD = ""

        slq_syntax = slq_syntax & "[접수번호], [작성자], [작성일자], [발주처], [현장명], [ORG_FILE_NAME], [EXCELL_PROPERTY], [FILE_NAME]) "
        INSERT_FIELD = " VALUES (?, ?, ?, ?, ?, ?, ?, ?)"


        cmd = New OleDb.OleDbCommand(slq_syntax & INSERT_FIELD, PROJECT_CNN())
        cmd.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
        cmd.Parameters.AddWithValue("@작성자", GET_성명(False))
        cmd.Parameters.AddWithValue("@작성일자", TB작성일자.Text)
        cmd.Parameters.AddWithValue("@발주처", Cb발주처.Text)
        cmd.Parameters.AddWithValue("@현장명", CB현장명.Text)
        cmd.Parameters.AddWithValue("@ORG_FILE_NAME", ORG_FILE_NAME.Text)
        cmd.Parameters.AddWithValue("@EXCELL_PROPERTY", EXCELL_PROPERTY)
        cmd.Parameters.AddWithValue("@FILE_NAME", FILE_NAME.Text)

        cmd.ExecuteNonQuery()
        ' Any non-zero argument makes UPDATE_GRID requery by the new 접수번호, replacing the search
        ' results with the inserted row.
        UPDATE_GRID(-1)

        Exit Sub
ERROR_RTN:
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)
    End Sub
    ''' <summary>
    ''' NO = 0 copies the edit fields into the selected grid row; any other value reloads the grid
    ''' with only the row whose 접수번호 equals TB접수번호.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        Dim SEARCH_CDN As String
        Dim ADP As Common.DbDataAdapter
        On Error GoTo ERROR_RTN

        If NO = 0 Then
            ' With no current row this raises an error, which goes to the handler's message box.
            NO = DataGridView.CurrentRow.Index
        Else
            SEARCH_CDN = SELECT_STR
            SEARCH_CDN = SEARCH_CDN & "  where [접수번호] = ?" & _
                                 " ORDER BY 접수번호 DESC"


            정보목록_table = New DataTable
            Dim GRID_CMD As New OleDbCommand(SEARCH_CDN, PROJECT_CNN())
            GRID_CMD.Parameters.AddWithValue("@접수번호", TB접수번호.Text)
            ADP = New OleDbDataAdapter(GRID_CMD)
            정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            정보목록_table.Clear()
            ADP.Fill(정보목록_table)
            DataGridView.DataSource = 정보목록_table

            Exit Sub

        End If
        Grid_Set_Data(TB접수번호.Text, DataGridView, "접수번호", -1)
        Grid_Set_Data(CB작성자.Text, DataGridView, "작성자", -1)
        Grid_Set_Data(TB작성일자.Text, DataGridView, "작성일자", -1)
        Grid_Set_Data(Cb발주처.Text, DataGridView, "발주처", -1)
        Grid_Set_Data(CB현장명.Text, DataGridView, "현장명", -1)
        Grid_Set_Data(ORG_FILE_NAME.Text, DataGridView, "ORG_FILE_NAME", -1)
        Grid_Set_Data(FILE_NAME.Text, DataGridView, "FILE_NAME", -1)
        Grid_Set_Data(EXCELL_PROPERTY, DataGridView, "EXCELL_PROPERTY", -1)

        Exit Sub
ERROR_RTN:
        Dim ERR_STR As String
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)
    End Sub
    Private Sub 화면정리_Click(ByVal sender As System.Object,
                           ByVal e As System.EventArgs) Handles 화면정리.Click

        ' Clears the entry fields for a new record and resets author and date to the current user
        ' and today; template path, file path and mapping keep their values.
        TB접수번호.Text = ""
        CB작성자.Text = GET_성명(False)
        TB작성일자.Text = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")

        Cb발주처.Text = ""

        CB현장명.Text = ""


    End Sub
    ''' <summary>
    ''' Copies the template in ORG_FILE_NAME to the record's document path and fills it from
    ''' DataGridEquipMent; an existing document is overwritten only after the user agrees.
    ''' </summary>
    Public Sub DOC_OPEN()
        Dim DATA As String, VALUE As String, CELL As String
        Dim READ_DATA As String, WRITE_DATA As String

        If DataGridView.RowCount <= 0 Or TB접수번호.Text = "" Then Exit Sub

        Dim DOC_NEW As Boolean = False
        FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & ".XLS"


        ' Creates the base folder and the four-character subfolder; folders that already exist are
        ' left as they are.
        CreateDirectory(App_Path & "\DOC\LOAD_LIST")
        CreateDirectory(App_Path & "\DOC\LOAD_LIST\" & TB접수번호.Text.Substring(0, 4))

        If GetFileInfo(FILE_NAME.Text).Exists Then
            If MsgBox("화일이 등록되어 있습니다." & vbCrLf &
                   "다시 작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                CopyFile(ORG_FILE_NAME.Text, FILE_NAME.Text, True)
                DOC_NEW = True

            Else
                Exit Sub
            End If

        Else
            If MsgBox("화일이 등록되지 않았습니다" & vbCrLf &
                   "작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                CopyFile(ORG_FILE_NAME.Text, FILE_NAME.Text, True)
                DOC_NEW = True

            End If
        End If

        ' Only a freshly copied template is filled; declining either prompt leaves Excel
        ' untouched.
        If DOC_NEW Then
            ExcelApp = START_EXCELL()
            ExcelApp.visible = True

            ExcelApp.Workbooks.Open(FILE_NAME.Text)

            xlBook = ExcelApp.Workbooks
            ' The sheet active after opening is the one filled, so the template must open on the
            ' load-list sheet.
            mysheet = ExcelApp.ActiveSheet

            ' The equipment-number column from the mapping is where each equipment row's sheet row
            ' is looked up.
            CELL = LOAD_LIST_PROPERTY.장비번호_

            ' Grid rows are processed until the first one with an empty EQUIPNO, which ends the
            ' whole fill.
            For i As Integer = 0 To DataGridEquipMent.RowCount - 1
                Grid_Data(DATA, DataGridEquipMent, "EQUIPNO", i)

                If DATA = "" Then
                    Exit For
                End If
                ' Searches sheet rows 1 through three times the grid row count in that column,
                ' e.g. rows 1 to 15 for five equipment rows; an equipment number not found there
                ' is skipped.
                For J As Integer = 1 To DataGridEquipMent.RowCount * 3
                    EXCELL_CELL_GET(CELL, J, READ_DATA, ExcelApp, mysheet)

                    ' Matching ignores case, and only the first matching sheet row is written
                    ' because of the Exit For below.
                    If UCase(DATA) = UCase(READ_DATA) Then

                        ' Starts at 1 so the equipment number, entry 0, only finds the row and is
                        ' not rewritten.
                        For k As Integer = 1 To LOAD_LIST_PROPERTY.PRO_LIST.GetUpperBound(0)
                            If ALPHABET_CHECK(LOAD_LIST_PROPERTY.PROPERTY_LIST(k)) Then

                                Grid_Data(VALUE, DataGridEquipMent, LOAD_LIST_PROPERTY.PRO_LIST(k), i)
                                ' A format is applied only when set and different from the field
                                ' name; e.g. 풍량 12500 with "#,##0" is written as 12,500. Such a
                                ' value must convert with CDbl, otherwise an error is raised.
                                If LOAD_LIST_PROPERTY.PRO_FORMAT(k) <> "" And LOAD_LIST_PROPERTY.PRO_FORMAT(k) <> LOAD_LIST_PROPERTY.PRO_LIST(k) Then
                                    WRITE_DATA = Format(CDbl(VALUE), LOAD_LIST_PROPERTY.PRO_FORMAT(k))
                                Else
                                    WRITE_DATA = VALUE
                                End If
                                EXCELL_CELL_EDIT(LOAD_LIST_PROPERTY.PROPERTY_LIST(k), J, WRITE_DATA, ExcelApp, mysheet)

                            End If
                        Next
                        Exit For
                    End If
                Next
            Next

            EXCELL_CELL_GET("A", 1, READ_DATA, ExcelApp, mysheet)
            ' Saves the copy in place; Excel stays open and visible for checking.
            ExcelApp.ActiveWorkbook.Save()

        End If
        MsgBox("Load List를 작성하였습니다." & vbCrLf & "확인바랍니다.")

    End Sub
    Private Sub BT출력_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT출력.Click
        On Error GoTo ERROR_RTN

        If DataGridView.RowCount <= 0 Then Exit Sub
        DOC_OPEN()


        Exit Sub
ERROR_RTN:
        Dim ERR_STR As String
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)

    End Sub
    Private Sub Cb발주처_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cb발주처.SelectedIndexChanged
        ' Reloads the site list for the chosen client through LOAD_거래처_현장명.
        LOAD_거래처_현장명(CB현장명, Cb발주처.Text)
    End Sub
    ''' <summary>
    ''' Loads the equipment rows of projects whose customer and project name equal the chosen client
    ''' and site, with the equipment number first, ordered by project number.
    ''' </summary>
    Private Sub CB현장명_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB현장명.SelectedIndexChanged
        Dim SEARCH_CDN As String
        Dim ADP As Common.DbDataAdapter
        Dim 정보목록_table1 As DataTable
        SEARCH_CDN = " SELECT EQUIPNO, _ResultInfo.* FROM _ResultInfo, _PrjInfo Where  _ResultInfo.PrjNo in ( select PrjNo from _PrjInfo where "

        SEARCH_CDN = SEARCH_CDN & vbCrLf & "  Customer = ?"

        SEARCH_CDN = SEARCH_CDN & vbCrLf & "and PrjName = ?"

        SEARCH_CDN = SEARCH_CDN & vbCrLf & " ) AND _PrjInfo.PrjNo = _ResultInfo.PrjNo "
        SEARCH_CDN = SEARCH_CDN & vbCrLf & "ORDER BY _ResultInfo.PrjNo "


        정보목록_table1 = New DataTable
        정보목록_table1 = New DataTable
        ' Customer and PrjName are bound by position, in the order the ? marks appear.
        Dim EQUIP_CMD As New OleDbCommand(SEARCH_CDN, PROJECT_CNN())
        EQUIP_CMD.Parameters.AddWithValue("@Customer", Cb발주처.Text)
        EQUIP_CMD.Parameters.AddWithValue("@PrjName", CB현장명.Text)
        ADP = New OleDbDataAdapter(EQUIP_CMD)
        정보목록_table1.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table1.Clear()
        ADP.Fill(정보목록_table1)
        DataGridEquipMent.DataSource = 정보목록_table1

        ' Hides internal columns; each name must be present in the result, since a missing column
        ' fails the lookup before Visible is set.
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("PrjNo").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("회전수1").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("PowerTransOption").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("정압입력0").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("정압입력1").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("정압입력2").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("축동력MAX").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("회전수수정").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("한계회전수수정").Index).Visible = False
        DataGridEquipMent.Columns(DataGridEquipMent.Columns("cboTrans").Index).Visible = False

    End Sub

    Private Sub DataGridEquipMent_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridEquipMent.CellDoubleClick
        If DataGridEquipMent.RowCount <= 0 Then Exit Sub

        ' Reads PRJNO from the current row of the equipment grid and opens that project through
        ' M_Frm.
        Dim PRJNO As Integer = DataGridEquipMent.Item(DataGridEquipMent.Columns("PRJNO").Index, DataGridEquipMent.CurrentRow.Index).Value

        M_Frm.PROJECT_OPEN_OTHER_FORM(PRJNO, "", "", "")

    End Sub

    Private Sub 이미지화일찾기_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_EXCELL_OPEN.Click

        FILE_ADD(0)

    End Sub
    ''' <summary>
    ''' Lets the user pick one Excel file; its full path becomes the template ORG_FILE_NAME that
    ''' DOC_OPEN copies. Cancelling leaves the path unchanged.
    ''' </summary>
    Sub FILE_ADD(ByVal NO As Integer)
        On Error GoTo ERROR_RTN

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        OpenFileDialog1.DefaultExt = "XLS"

        OpenFileDialog1.Filter = "Excel Files (*.xls)|*.xls|Excel Files (*.xlsx)|*.xlsx|All files (*.*)|*.*"

        OpenFileDialog1.Filter = "Excel Files (*.xls)|*.xls|Excel Files (*.xlsx)|*.xlsx"

        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ORG_FILE_NAME.Text = GetFileInfo(OpenFileDialog1.FileNames(0)).FullName
        End If

        Exit Sub
ERROR_RTN:
        Dim ERR_STR As String
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)

    End Sub

    Private Sub ITEM_IMAGE_FILE_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ORG_FILE_NAME.DragDrop
        Dim NO As Integer = 0

        ' Only the first dropped file is used.
        Dim FILENAMES() As String = e.Data.GetData(DataFormats.FileDrop, True)
        ' The test is a substring match on the upper-cased extension, so .xls, .xlsx and any other
        ' extension containing .XLS are accepted.
        If UCase(GetFileInfo(FILENAMES(0)).Extension).Contains(".XLS") Or UCase(GetFileInfo(FILENAMES(0)).Extension).Contains(".XLSX") Then
            ORG_FILE_NAME.Text = GetFileInfo(FILENAMES(0)).FullName

        Else
            MsgBox("엑셀화일을 선택하세요")
        End If

    End Sub

    Private Sub ITEM_IMAGE_FILE_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ORG_FILE_NAME.DragOver
        ' Allowing every effect lets the drop happen; DragDrop then checks the extension.
        e.Effect = DragDropEffects.All
    End Sub

    ''' <summary>
    ''' Loads the selected record into the edit fields and rebuilds LOAD_LIST_PROPERTY from its
    ''' stored EXCELL_PROPERTY; BT출력 is enabled only when the grid has rows.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView.SelectionChanged
        If SEARCHING Then Exit Sub
        If DataGridView.RowCount <= 0 Then
            BT출력.Enabled = False
            Exit Sub
        Else
            BT출력.Enabled = True
        End If

        Dim SEARCH_CDN As String = SELECT_STR
        Grid_Data(TB접수번호.Text, DataGridView, "접수번호", -1)
        Grid_Data(CB작성자.Text, DataGridView, "작성자", -1)
        Grid_Data(TB작성일자.Text, DataGridView, "작성일자", -1)
        Grid_Data(CB현장명.Text, DataGridView, "현장명", -1)
        Grid_Data(Cb발주처.Text, DataGridView, "발주처", -1)
        Grid_Data(ORG_FILE_NAME.Text, DataGridView, "ORG_FILE_NAME", -1)
        Grid_Data(FILE_NAME.Text, DataGridView, "FILE_NAME", -1)
        Grid_Data(EXCELL_PROPERTY, DataGridView, "EXCELL_PROPERTY", -1)

        ' The document path is rebuilt from the receipt number rather than taken from the stored
        ' FILE_NAME, so it follows the current App_Path.
        FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & ".XLS"

        ' After splitting on commas, even entries are field names and the following odd entries
        ' their columns.
        Dim vartx_CODES() As String = EXCELL_PROPERTY.Split(",")
        Dim i, j As Integer

        For i = 0 To LOAD_LIST_PROPERTY.PROPERTY_LIST.GetUpperBound(0)
            ' Every column is cleared first, so fields missing from the stored string end empty;
            ' an empty string splits into one empty item, which matches no field name.
            LOAD_LIST_PROPERTY.PROPERTY_LIST(i) = ""
            For j = 0 To vartx_CODES.GetUpperBound(0) Step 2
                If LOAD_LIST_PROPERTY.PRO_LIST(i) = vartx_CODES(j) Then
                    LOAD_LIST_PROPERTY.PROPERTY_LIST(i) = vartx_CODES(j + 1)
                    Exit For
                End If
            Next
        Next


        ' Reassigning SelectedObject makes the property grid show the decoded values.
        PropertyGridItem.SelectedObject = LOAD_LIST_PROPERTY


    End Sub

    ''' <summary>
    ''' Saves edits to the selected record through _수정등록.
    ''' </summary>
    Private Sub BT_UPDATE_Click(sender As Object, e As EventArgs) Handles BT_UPDATE.Click
        If DataGridView.RowCount <= 0 Then Exit Sub
        _수정등록()
    End Sub

    ''' <summary>
    ''' Opens an existing document with its associated application; otherwise offers to create it
    ''' through DOC_OPEN.
    ''' </summary>
    Private Sub BT_OPEN_Click(sender As Object, e As EventArgs) Handles BT_OPEN.Click

        On Error GoTo ERROR_RTN

        If DataGridView.RowCount <= 0 Or TB접수번호.Text = "" Then Exit Sub


        FILE_NAME.Text = App_Path & "\DOC\LOAD_LIST\" & TB접수번호.Text.Substring(0, 4) & "\" & TB접수번호.Text & ".XLS"

        If GetFileInfo(FILE_NAME.Text).Exists Then
            Process.Start(FILE_NAME.Text)

        Else
            If MsgBox("화일이 등록되지 않았습니다" & vbCrLf &
                   "작성하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                DOC_OPEN()

            End If

        End If


        Exit Sub
ERROR_RTN:
        Dim ERR_STR As String
        ERR_STR = "[에러번호]:[" & Err.Number & "]" & vbCrLf &
                  "[에러내용]:[" & Err.Description & "]"
        MsgBox(ERR_STR)

    End Sub


    ''' <summary>True when the text is a sheet column name of ALPHABET (A, B, ... AA, ...).</summary>
    Function ALPHABET_CHECK(ByVal COLUMN As String) As Boolean
        ' Case is ignored because the text is upper-cased before the lookup.
        Return COLUMN <> "" AndAlso Array.IndexOf(ALPHABET, UCase(COLUMN)) > 0
    End Function
End Class

Partial Module _GS_DATA_Define
    Partial Public Class _LOAD_LIST_PROPERTY
        ''' <summary>
        ''' One entry a field of the equipment grid: PRO_LIST holds the column name, PROPERTY_LIST the
        ''' sheet column it goes to, PRO_FORMAT the number format (empty writes the value as it is).
        ''' Entry 0 is the equipment number, which finds the sheet row.
        ''' </summary>
        Public Sub New()
            ' PRO_LIST and PRO_FORMAT must keep the same length and order; 풍량 and 정압 are the
            ' entries written with thousands separators.
            PRO_LIST = New String() {"EQUIPNO", "Model", "ModelName", "풍량", "정압", "tbAreaSuct", "tbSpeedSuct", "tbDimDish", "tbAreaDish", "tbSpeedArea", "cboOption", "cbo공기", "공기압력"}
            PRO_FORMAT = New String() {"", "", "", "#,##0", "#,##0", "", "", "", "", "", "", "", ""}
            ' PROPERTY_LIST is sized from PRO_LIST so the three arrays share indexes, and every
            ' column starts empty.
            ReDim PROPERTY_LIST(PRO_LIST.GetUpperBound(0))
            For i As Integer = 0 To PROPERTY_LIST.GetUpperBound(0)
                PROPERTY_LIST(i) = ""
            Next
        End Sub

        ''' <summary>Index of a field name in PRO_LIST.</summary>
        Public Function POSITION(ByVal NAME As String) As Integer
            ' Returns -1 for a name not in PRO_LIST, so each property below must use a name from
            ' that list.
            Return Array.IndexOf(PRO_LIST, NAME)
        End Function

        ''' <summary>
        ''' These five properties are the only fields editable in the property grid; each reads and
        ''' writes its PROPERTY_LIST slot directly, so edits reach GET_EXCELL_PROPERTY and DOC_OPEN
        ''' without copying. The other fields get columns only from a stored EXCELL_PROPERTY string.
        ''' </summary>
        <System.ComponentModel.DisplayName("장비번호")> Public Property 장비번호_() As String
            Get
                Return PROPERTY_LIST(POSITION("EQUIPNO"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("EQUIPNO")) = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("모델번호")> Public Property Model_() As String
            Get
                Return PROPERTY_LIST(POSITION("Model"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("Model")) = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("모델명")> Public Property ModelName_() As String
            Get
                Return PROPERTY_LIST(POSITION("ModelName"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("ModelName")) = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("풍량")> Public Property 풍량_() As String
            Get
                Return PROPERTY_LIST(POSITION("풍량"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("풍량")) = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("정압")> Public Property 정압_() As String
            Get
                Return PROPERTY_LIST(POSITION("정압"))
            End Get
            Set(ByVal value As String)
                PROPERTY_LIST(POSITION("정압")) = value
            End Set
        End Property
    End Class
End Module

End Namespace
