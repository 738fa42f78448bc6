' Searches 주문서 records and their 주문서리스트 lines, derives a drawing code for each line from fan and
' ERP code tables, and stores the result in _AUTO_주문서_DWG_MASTER_T and _AUTO_주문서_DWG_LIST_T. Data
' moves from a search (주문서검색 or 주문서_자동생성_검색) into a header grid, and from the selected header into
' DataGridViewList through SHOW_CURRENT_LINE or SHOW_CURRENT_LINE_자동생성. From there it passes
' through 자동생성_COLUMNE, which runs _도면체크_ and then 표준도면체크 on every row, and finally reaches
' SAVE_DATA. _도면체크_ and 표준도면체크 share the FanName, FanDName, FanAsmName and FAN_NO fields, so
' 표준도면체크 reads the fan record left by the latest _도면체크_ call. Menu handlers copy DWG files on disk
' and flag saved drawings for regeneration.
Option Explicit On
Imports System.Data.OleDb

Namespace _ObnoNia
Public Class frm_DE_도면자동생성_주문서
    Dim 주문취소() As Integer
    ''' <summary>
    ''' Every query method assigns its new adapter here before calling Fill, so this field holds
    ''' whichever adapter ran last.
    ''' </summary>
    Dim d_Adapter As System.Data.Common.DbDataAdapter

    ''' <summary>
    ''' 자동생성_table and 주문서_table are replaced by new tables on each search. LIST_table and
    ''' LIST_Org_table are reused and cleared before each Fill.
    ''' </summary>
    Dim 자동생성_table As New DataTable
    Dim 주문서_table As New DataTable
    Dim LIST_table As New DataTable
    Dim LIST_Org_table As New DataTable

    ''' <summary>
    ''' These fan fields are written by _도면체크_ and read by 표준도면체크. They describe the row checked
    ''' most recently, not necessarily the current grid row.
    ''' </summary>
    Dim FanName As String
    Dim FanDName As String
    Dim FanAsmName As String
    ''' <summary>
    ''' Once resolved, this is an index into _FAN_INFO_REC rather than a FanNo value. A value of -1
    ''' means no fan record matched.
    ''' </summary>
    Dim FAN_NO As Integer

    ''' <summary>
    ''' Any failing statement is ignored and execution continues with the next one, so a new ALTER
    ''' added at the end still runs when earlier ones fail.
    ''' </summary>
    Public Sub ALTER_TABLE()
        On Error Resume Next

        Dim SqlString As String

        Dim command2 As OleDbCommand

        ' The columns added here are the same ones SHOW_CURRENT_LINE_자동생성 selects and SAVE_DATA
        ' inserts. They must exist before either of those runs.
        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [FanName] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [FanDName] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [FanAsmName] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_MASTER_T] ADD  [FAN_NO] INTEGER "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [방진코드] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [적용도면] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_LIST_T] ADD  [결과] [nvarchar] (256) "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        SqlString = "ALTER TABLE [_AUTO_주문서_DWG_MASTER_T] ADD  [시트생성] INTEGER "
        command2 = New OleDbCommand(SqlString, CNN())
        command2.ExecuteNonQuery()

        ' The defaults of 0 on 시트생성, 자동생성 and 도면수량 apply to any master row inserted without those
        ' columns. When a constraint already exists, its error is skipped under Resume Next.
        command2 = New OleDbCommand("ALTER TABLE [_AUTO_주문서_DWG_MASTER_T] ADD  CONSTRAINT [DF__AUTO_주문서_DWG_MASTER_T_시트생성]  DEFAULT (0) FOR [시트생성]", CNN())
        command2.ExecuteNonQuery()

        command2 = New OleDbCommand("ALTER TABLE [dbo].[_AUTO_주문서_DWG_MASTER_T] ADD  CONSTRAINT [DF__AUTO_주문서_DWG_MASTER_T_자동생성]  DEFAULT (0) FOR [자동생성]", CNN())
        command2.ExecuteNonQuery()

        command2 = New OleDbCommand("ALTER TABLE [dbo].[_AUTO_주문서_DWG_MASTER_T] ADD  CONSTRAINT [DF__AUTO_주문서_DWG_MASTER_T_도면수량]  DEFAULT (0) FOR [도면수량]", CNN())
        command2.ExecuteNonQuery()

' The normal path also arrives at this label, and nothing is reported in either case.
ERR_:
        If Err.Number <> 0 Then
        End If

    End Sub

    Private Sub frm_주문서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ALTER_TABLE runs before anything else so that later selects and inserts on the _AUTO_
        ' tables find the added columns.
        Call ALTER_TABLE()
        _J_DATA_DEFINE._ERPCODE_REC_INIT()

        ' The plain search panel and the _1 search panel each get their own 영업담당 and 거래처 lists.
        ' TB_설계담당자 is filled with 기술담당 staff.
        Module_영업관리.LOAD_사내담당자(Cb담당자검색, False, Module_영업관리._담당자구분.영업담당)
        Module_영업관리.LOAD_사내담당자(Cb담당자검색_1, False, Module_영업관리._담당자구분.영업담당)

        Module_영업관리.LOAD_거래처(Cb발주처_검색, False, False)
        Module_영업관리.LOAD_거래처(Cb발주처_검색_1, False, False)

        Module_영업관리.LOAD_사내담당자(TB_설계담당자, False, Module_영업관리._담당자구분.기술담당)

    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        주문서검색()
    End Sub

    ''' <summary>
    ''' Builds a parameterised WHERE clause from whichever search boxes are filled. OleDb binds "?"
    ''' markers by position, so every value must be added to 검색값 in the same order as its marker
    ''' appears in the SQL.
    ''' </summary>
    Sub 주문서검색()
        Dim filter, filter1, SqlString As String
        Dim ii As Integer = 0
        Dim 검색값 As New List(Of String)
        filter = ""
        SqlString = "SELECT * "
        SqlString = SqlString & " FROM [주문서] "
        ' The ticked box joins conditions with AND; otherwise they are joined with OR.
        If cbAND검색.Checked Then
            filter1 = " and "
        Else
            filter1 = " or "
        End If

        If Cb발주처_검색.Text <> "" Then
            filter = "[발주처] like ? "
            검색값.Add("%" & Cb발주처_검색.Text & "%")
            ii += 1
        End If

        If TB주문서번호검색.Text <> "" Then
            ' ii counts the conditions already added, so the joiner is placed only between
            ' conditions and never before the first one.
            If ii > 0 Then filter = filter & filter1
            filter = filter & "[주문서번호] like ? "
            검색값.Add("%" & TB주문서번호검색.Text & "%")
            ii += 1
        End If

        If TB현장명검색.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "[현장명] like ? "
            검색값.Add("%" & TB현장명검색.Text & "%")
            ii += 1
        End If

        If CB고객관리번호.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "[고객관리번호] like ? "
            검색값.Add("%" & CB고객관리번호.Text & "%")
            ii += 1
        End If

        If Cb담당자검색.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "[작성자] like ? "
            검색값.Add("%" & Cb담당자검색.Text & "%")
            ii += 1
        End If

        If Cb고객담당자검색.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "[고객담당자] like ? "
            검색값.Add("%" & Cb고객담당자검색.Text & "%")
            ii += 1
        End If


        ' 접수일 is compared as text. Appending "9" to the end value lets longer stored values that
        ' begin with the typed text still pass. For example, an end of "0105" becomes "01059", so
        ' "0105" and "01051" both satisfy <=. The range stays inside one parenthesised condition,
        ' so OR mode cannot split it.
        If TB작성시작일.Text <> "" And TB작성종료일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [접수일] >= ? and  [접수일] <= ? ) "
            검색값.Add(TB작성시작일.Text)
            검색값.Add(TB작성종료일.Text & "9")
            ii += 1
        ElseIf TB작성시작일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [접수일] >= ? ) "
            검색값.Add(TB작성시작일.Text)
            ii += 1
        ElseIf TB작성종료일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [접수일] <= ? ) "
            검색값.Add(TB작성종료일.Text & "9")
            ii += 1
        End If


        ' 요청납기 uses the same text-range rule as 접수일, including the "9" appended to the end value.
        If TB요청시작일.Text <> "" And TB요청종료일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [요청납기] >= ? and  [요청납기] <= ? ) "
            검색값.Add(TB요청시작일.Text)
            검색값.Add(TB요청종료일.Text & "9")
            ii += 1
        ElseIf TB요청시작일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [요청납기] >= ? ) "
            검색값.Add(TB요청시작일.Text)
            ii += 1
        ElseIf TB요청종료일.Text <> "" Then
            If ii > 0 Then filter = filter & filter1
            filter = filter & "( [요청납기] <= ? ) "
            검색값.Add(TB요청종료일.Text & "9")
            ii += 1
        End If


        ' When no box is filled, the list is limited to 주문서번호 values at or above the current
        ' two-digit year and two-digit month. That comparison is made as text.
        If ii > 0 Then
            filter = " WHERE " & filter
        Else
            filter = " WHERE [주문서번호] >= '" & Format(Now, "yyMM") & "' "
        End If

        SqlString = SqlString & filter & " ORDER BY [주문서번호] desc"

        주문서_table = New DataTable
        ' The adapter uses PROJECT_CNN(). Every parameter is named "?", which works because OleDb
        ' matches parameters by position.
        Dim adapter As New OleDb.OleDbDataAdapter(SqlString, PROJECT_CNN())
        For Each 값 As String In 검색값
            adapter.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        d_Adapter = adapter
        주문서_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        주문서_table.Clear()
        d_Adapter.Fill(주문서_table)
        DataGridView.DataSource = 주문서_table

    End Sub

    ''' <summary>
    ''' Loads the open lines of one order (nonblank NO, 주문취소 = 0) in 일련번호 order. FanName, FanDName
    ''' and FanAsmName start as blanks, FAN_NO as -1, and 방진코드 as '5'. These placeholder columns
    ''' exist so the later checks have cells to write into. 자동생성 is taken from 주문취소, so it starts at
    ''' 0 on every loaded row.
    ''' </summary>
    Sub SHOW_CURRENT_LINE(ByVal 주문서번호 As String)
        Dim SqlString As String

        SqlString = "SELECT [NO], [품명], '' AS FanName, '' AS FanDName, '' AS FanAsmName, -1 AS FAN_NO , '' AS 도면번호, '' AS 표준도면, '' AS 적용도면, '' as [결과], [장비번호], '5' AS [방진코드],'' AS [출구방향], '' AS [모터방향], 주문취소 AS 자동생성, [비고], [옥내외],[수량],[방향],[풍량],[정압],[온도],[HP],[P],[V],[HZ],[사양],[케이싱],[임펠라],[축] "
        SqlString = SqlString & vbCrLf & " FROM [주문서리스트] where [주문서번호] = ? and [NO] !='' AND 주문취소 = 0 order by [일련번호] "
        Dim adapter As New OleDb.OleDbDataAdapter(SqlString, PROJECT_CNN())
        adapter.SelectCommand.Parameters.AddWithValue("?", 주문서번호)
        d_Adapter = adapter
        LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST_table.Clear()
        d_Adapter.Fill(LIST_table)
        DataGridViewList.DataSource = LIST_table

        ' The first tab is shown only when the order actually has lines.
        If DataGridViewList.RowCount > 0 Then TabList.SelectedIndex = 0


        ' 자동생성_COLUMNE runs _도면체크_ with FAN_EDIT True on every row, filling fan names, directions
        ' and 표준도면 before the rows are marked below.
        Call 자동생성_COLUMNE()
        LA_주문서번호.Text = 주문서번호

        Dim i As Integer
        ' Every loaded row is ticked for generation, so a later SAVE_DATA counts all of them in
        ' 도면수량.
        For i = 0 To DataGridViewList.RowCount - 1
            DataGridViewList(DataGridViewList.Columns("자동생성").Index, i).Value = True

        Next

    End Sub


    ''' <summary>
    ''' The local 주문취소 shadows the class field. When the header grid's value is nonzero, every list
    ''' row turns cyan; otherwise each row is coloured by its own 주문취소 cell.
    ''' </summary>
    Sub DataGridViewList_ColorChange()
        '자동생성
        Dim 주문취소 As Integer
        On Error GoTo ERR_

        ' With an empty grid there is nothing to colour, and the method returns before reading the
        ' header value.
        If DataGridViewList.RowCount < 1 Then Exit Sub

        Dim r As Integer
        Dim color_, BackColor_ As System.Drawing.Color
        Dim i As Integer
        Call Grid_Data(주문취소, DataGridView, "주문취소", -1)
        For i = 0 To DataGridViewList.RowCount - 1
            color_ = Color.White
            BackColor_ = Color.Black
            r = 0
            If 주문취소 <> 0 Then
                DataGridViewList.Rows(i).DefaultCellStyle.BackColor = Color.Cyan
            ElseIf DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = True Then
                DataGridViewList.Rows(i).DefaultCellStyle.BackColor = Color.Cyan

            End If

        Next

ERR_:
        If Err.Number <> 0 Then
        End If

    End Sub

    ''' <summary>
    ''' Setting Programmatic mode stops the grid sorting itself when a header is clicked. Rows
    ''' therefore keep the 일련번호 order from the query, and SAVE_DATA numbers drawings by row index.
    ''' </summary>
    Private Sub DataGrieView1_ColumnAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridViewList.ColumnAdded
        e.Column.SortMode = DataGridViewColumnSortMode.Programmatic
    End Sub

    ''' <summary>
    ''' Lists saved master rows joined to 주문서 on 주문서번호. The optional argument adds an exact match,
    ''' which SAVE_DATA uses to redisplay the order it has just saved.
    ''' </summary>
    Public Sub 주문서_자동생성_검색(Optional ByVal 주문서번호 As String = "")
        Dim filter, filter1, SqlString As String
        Dim ii As Integer = 0
        Dim 검색값 As New List(Of String)

        filter = ""

        SqlString = "SELECT A.주문서번호, B.작성자, B.현장명, 설계담당자, A.작성일, PAINT1, PAINT2, 도면수량, 자동생성, 시트생성 "
        ' Joining through WHERE means the user conditions must be ANDed onto the join. They are
        ' not free-standing.
        SqlString = SqlString & vbCrLf & " FROM [_AUTO_주문서_DWG_MASTER_T] AS A, 주문서 AS B WHERE  A.주문서번호 = B.주문서번호 "

        If cbAND검색_자동생성.Checked Then
            filter1 = " and "
        Else
            filter1 = " or "
        End If

        If Cb발주처_검색_1.Text <> "" Then
            filter = "[발주처] like ? "
            검색값.Add("%" & Cb발주처_검색_1.Text & "%")
            ii += 1
        End If

        If TB주문서번호검색_1.Text <> "" Then
            If ii > 0 Then filter = filter & vbCrLf & filter1
            filter = filter & "A.[주문서번호] like ? "
            검색값.Add("%" & TB주문서번호검색_1.Text & "%")
            ii += 1
        End If

        ' In OR mode this exact-number condition widens the result rather than narrowing it,
        ' because it is ORed with the other filled boxes.
        If 주문서번호 <> "" Then
            If ii > 0 Then filter = filter & vbCrLf & filter1
            filter = filter & "A.[주문서번호] = ? "
            검색값.Add(주문서번호)
            ii += 1
        End If

        If TB현장명검색_1.Text <> "" Then
            If ii > 0 Then filter = filter & vbCrLf & filter1
            filter = filter & "[현장명] like ?  "
            검색값.Add("%" & TB현장명검색_1.Text & "%")
            ii += 1
        End If


        If Cb담당자검색_1.Text <> "" Then
            If ii > 0 Then filter = filter & vbCrLf & filter1
            filter = filter & "[작성자] like ?  "
            검색값.Add("%" & Cb담당자검색_1.Text & "%")
            ii += 1
        End If

        ' The user conditions are wrapped in AND ( ... ). An OR between them therefore stays
        ' inside the parentheses and cannot bypass the A/B join.
        If ii > 0 Then
            filter = vbCrLf & " AND ( " & filter & " )"
        Else
            filter = vbCrLf & " AND A.[주문서번호] >= '" & Format(Now, "yyMM") & "' "
        End If

        ' ORDER BY 1 refers to the first selected column, A.주문서번호, so the newest numbers come
        ' first.
        SqlString = SqlString & filter & vbCrLf & " ORDER BY 1 desc"

        자동생성_table = New DataTable
        Dim adapter As New OleDb.OleDbDataAdapter(SqlString, PROJECT_CNN())
        For Each 값 As String In 검색값
            adapter.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        d_Adapter = adapter
        자동생성_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        자동생성_table.Clear()
        d_Adapter.Fill(자동생성_table)
        DataGridView_자동생성.DataSource = 자동생성_table

    End Sub

    Private Sub BT_자동생성검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_자동생성검색.Click
        주문서_자동생성_검색("")
    End Sub


    ''' <summary>
    ''' Resolves row NO to a fan record, motor code, 방진코드, outlet direction and motor direction,
    ''' then builds the base 표준도면 code and hands it to 표준도면체크. With FAN_EDIT True the fan is looked
    ''' up again from 품명. With False the fan names already in the grid are kept, so user edits
    ''' survive. Any failure writes a message into 결과 and stops before 표준도면체크.
    ''' </summary>
    Sub _도면체크_(ByVal NO As Integer, Optional ByVal FAN_EDIT As Boolean = False)
        On Error GoTo ERR_

        Dim 표준모터사양, motor_p As String
        Dim i As Integer
        Dim 토출 As String = ""
        Dim 도면표준 As String
        Dim 모터, 모터구분 As String
        Dim 방진코드 As String
        Dim 원구매품 As Boolean
        Dim FAN_NAME As String = ""
        Dim Fan_Type As String
        모터 = ""
        Fan_Type = ""
        모터구분 = ""
        방진코드 = ""
        원구매품 = False

        ' 품명 drives both the fan lookup and the drawing code built further down.
        Call Grid_Data(FAN_NAME, DataGridViewList, "품명", NO)
        If FAN_EDIT Then
            FanName = ""
            FanDName = ""
            FanAsmName = ""
        End If

        표준모터사양 = ""
        ' motor_p starts as "4" before the P column is read.
        motor_p = 4
        Call Grid_Data(표준모터사양, DataGridViewList, "HP", NO)
        Call Grid_Data(motor_p, DataGridViewList, "P", NO)
        '모터사양 체크
        For i = 0 To _GS_DATA_Define._ERPCODE_REC.GetUpperBound(0)
            ' The first ERP code whose 참고1 matches HP numerically and whose 참고3 matches P is kept;
            ' the 모터구분 = "" test blocks later matches. Val reads only leading digits, so an HP of
            ' "7.5" matches a 참고1 of "7.5HP".
            If Val(표준모터사양) = Val(_GS_DATA_Define._ERPCODE_REC(i).참고1) And Val(motor_p) = Val(_GS_DATA_Define._ERPCODE_REC(i).참고3) And 모터구분 = "" Then
                모터구분 = _GS_DATA_Define._ERPCODE_REC(i).CODE
            End If
        Next

        If FAN_EDIT Then
            FAN_NO = -1
            ' Records are matched on the first three characters of 품명 against FanInitial. A match
            ' with FanAsmName_dft = 1 wins and ends the loop; otherwise the first match is kept,
            ' because FanName was cleared above. Example: if records 2, 5 and 7 match and only 5
            ' has dft 1, record 5 is chosen; if none has dft 1, record 2 is chosen.
            For i = 0 To _FAN_INFO_REC.GetUpperBound(0)
                If _FAN_INFO_REC(i).FanInitial = Mid(FAN_NAME, 1, 3) Then
                    If _FAN_INFO_REC(i).FanAsmName_dft = 1 Then
                        FanName = _FAN_INFO_REC(i).FanName
                        FanDName = _FAN_INFO_REC(i).FanDName
                        FanAsmName = _FAN_INFO_REC(i).FanAsmName
                        FAN_NO = i
                        Exit For
                    Else
                        If FanName = "" Then
                            FanName = _FAN_INFO_REC(i).FanName
                            FanDName = _FAN_INFO_REC(i).FanDName
                            FanAsmName = _FAN_INFO_REC(i).FanAsmName
                            FAN_NO = i
                        End If
                    End If

                End If

            Next
            ' When no initial matched, the whole 품명 is compared case-insensitively with
            ' _FAN_INFO_ETC_REC model names. Each entry is tested first exactly, then with hyphens
            ' removed, so "abc-12" matches "ABC12". On a hyphen-free match, 품명 is rewritten to the
            ' stored model name.
            If FAN_NO < 0 Then
                For i = 0 To _FAN_INFO_ETC_REC.GetUpperBound(0)
                    If UCase(FAN_NAME) = UCase(_FAN_INFO_ETC_REC(i).Model_Name) Then
                        FAN_NO = _FAN_INFO_ETC_REC(i).FanNo
                        Exit For
                    End If

                    If UCase(FAN_NAME.Replace("-", "")) = UCase(_FAN_INFO_ETC_REC(i).Model_Name.Replace("-", "")) Then
                        FAN_NO = _FAN_INFO_ETC_REC(i).FanNo
                        DataGridViewList(DataGridViewList.Columns("품명").Index, NO).Value = _FAN_INFO_ETC_REC(i).Model_Name
                        Exit For
                    End If

                Next

                ' The FanNo found in the ETC table is turned back into an array index of
                ' _FAN_INFO_REC. Only this path sets 원구매품.
                If FAN_NO >= 0 Then
                    For i = 0 To _FAN_INFO_REC.GetUpperBound(0)
                        If FAN_NO = _FAN_INFO_REC(i).FanNo Then
                            FanName = _FAN_INFO_REC(i).FanName
                            FanDName = _FAN_INFO_REC(i).FanDName
                            FanAsmName = _FAN_INFO_REC(i).FanAsmName
                            FAN_NO = i
                            원구매품 = True
                            Exit For
                        End If
                    Next
                End If
            End If
            ' FanName is always written back, but FanDName and FanAsmName only when nonblank, so
            ' earlier cell values survive an empty lookup.
            DataGridViewList(DataGridViewList.Columns("FanName").Index, NO).Value = FanName
            If FanDName <> "" Then DataGridViewList(DataGridViewList.Columns("FanDName").Index, NO).Value = FanDName

            If FanAsmName <> "" Then DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, NO).Value = FanAsmName

            DataGridViewList(DataGridViewList.Columns("FAN_NO").Index, NO).Value = FAN_NO
        Else
            FanName = DataGridViewList(DataGridViewList.Columns("FanName").Index, NO).Value
            FanDName = DataGridViewList(DataGridViewList.Columns("FanDName").Index, NO).Value
            FanAsmName = DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, NO).Value
            FAN_NO = DataGridViewList(DataGridViewList.Columns("FAN_NO").Index, NO).Value

            ' FanAsmName is an editable column. When it no longer matches the record at FAN_NO,
            ' the record with the same three names is searched for; if none matches, FAN_NO stays
            ' unchanged.
            If FAN_NO >= 0 Then
                If _FAN_INFO_REC(FAN_NO).FanAsmName <> FanAsmName Then
                    FanAsmName = DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, NO).Value
                    For i = 0 To _FAN_INFO_REC.GetUpperBound(0)
                        If FanName = _FAN_INFO_REC(i).FanName And FanDName = _FAN_INFO_REC(i).FanDName And FanAsmName = _FAN_INFO_REC(i).FanAsmName Then
                            FAN_NO = i
                            Exit For
                        End If

                    Next
                End If
            End If
        End If

        ' A FanAsmName containing "분리" forces 모터구분 to "0000", so the motor check below passes even
        ' without an ERP match.
        If FanAsmName.Contains("분리") Then
            모터구분 = "0000"
        End If
        ' A missing fan is reported before the purchased-item and motor checks.
        If FanName = "" Or FAN_NO < 0 Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Value = "품명확인."
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Style.BackColor = Color.Red
            Exit Sub
        End If

        ' Purchased items stop here with directions and 방진코드 cleared. They never reach the motor
        ' check or 표준도면체크.
        If 원구매품 Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Value = "구매품"
            DataGridViewList(DataGridViewList.Columns("출구방향").Index, NO).Value = ""
            DataGridViewList(DataGridViewList.Columns("모터방향").Index, NO).Value = ""
            DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value = ""
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Style.BackColor = Color.White
            Exit Sub
        End If

        If 모터구분 = "" Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Value = "모터사양확인."
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Style.BackColor = Color.Red
            Exit Sub
        End If

        ' 방진코드 is normalised to 0–5. A null becomes "5". Out-of-range values such as "7" become 5,
        ' and so does any text whose Val is 0 but which is not literally "0", such as "A". "0" and
        ' "3" are kept.
        If DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value Is System.DBNull.Value Then
            DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value = "5"
        Else
            방진코드 = DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value
            If Val(방진코드) < 0 Or Val(방진코드) > 5 Then DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value = 5
            If Val(방진코드) = 0 Then
                If 방진코드 <> "0" Then
                    DataGridViewList(DataGridViewList.Columns("방진코드").Index, NO).Value = 5
                End If
            End If
        End If

        ' The direction letters W, X, Y and Z are stripped from 방향 to leave the outlet number. For
        ' example, "12X" gives 12. This default is used only when 출구방향 is blank; without a number,
        ' the fan record's TOCHUL is used instead.
        Call Grid_Data(Fan_Type, DataGridViewList, "방향", NO)
        Fan_Type = UCase(Fan_Type).Replace("W", "")
        Fan_Type = UCase(Fan_Type).Replace("X", "")
        Fan_Type = UCase(Fan_Type).Replace("Y", "")
        Fan_Type = UCase(Fan_Type).Replace("Z", "")
        Call Grid_Data(토출, DataGridViewList, "출구방향", NO)
        If 토출 = "" Then
            If Fan_Type <> "" Then
                토출 = Val(Fan_Type)
            Else
                토출 = _FAN_INFO_REC(FAN_NO).TOCHUL
            End If
            DataGridViewList(DataGridViewList.Columns("출구방향").Index, NO).Value = 토출
        End If

        ' 방향 is read again because Fan_Type has just had its letters removed. Any 모터방향 other than
        ' X/W/Y/Z is replaced by the first of X, Y, W or Z found in 방향, otherwise by the fan
        ' record's MOTOR in upper case.
        Call Grid_Data(Fan_Type, DataGridViewList, "방향", NO)
        Call Grid_Data(모터, DataGridViewList, "모터방향", NO)
        If UCase(모터) <> "X" And UCase(모터) <> "W" And UCase(모터) <> "Y" And UCase(모터) <> "Z" Then
            모터 = ""
            If UCase(Fan_Type).Contains("X") Then
                모터 = "X"
            ElseIf UCase(Fan_Type).Contains("Y") Then
                모터 = "Y"
            ElseIf UCase(Fan_Type).Contains("W") Then
                모터 = "W"
            ElseIf UCase(Fan_Type).Contains("Z") Then
                모터 = "Z"
            End If

            If 모터 = "" Then
                모터 = UCase(_FAN_INFO_REC(FAN_NO).MOTOR)
            End If
            DataGridViewList(DataGridViewList.Columns("모터방향").Index, NO).Value = 모터
        End If

        도면표준 = ""
        ' All three branches take the 품명 cell, so the base code is rebuilt from 품명 on every check.
        If DataGridViewList(DataGridViewList.Columns("표준도면").Index, NO).Value Is System.DBNull.Value Then
            도면표준 = DataGridViewList(DataGridViewList.Columns("품명").Index, NO).Value
        ElseIf DataGridViewList(DataGridViewList.Columns("표준도면").Index, NO).Value = "" Then
            도면표준 = DataGridViewList(DataGridViewList.Columns("품명").Index, NO).Value
        Else
            도면표준 = DataGridViewList(DataGridViewList.Columns("품명").Index, NO).Value
        End If

        ' The first three characters are replaced with the record's FanInitial, then the length
        ' picks the suffix. Under 8 characters is rejected. Exactly 8 characters gets "S". Exactly
        ' 9 characters gets 모터구분 plus "11"; for example, a 9-character name with "0000" becomes 15
        ' characters. Longer names are left as they are.
        If 도면표준.Length > 3 Then 도면표준 = _FAN_INFO_REC(FAN_NO).FanInitial & Mid(도면표준, 4, 도면표준.Length - 3)
        If 도면표준.Length < 8 Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Value = "사이즈확인"
            DataGridViewList(DataGridViewList.Columns("결과").Index, NO).Style.BackColor = Color.Red
            Exit Sub
        ElseIf 도면표준.Length = 8 Then
            도면표준 = 도면표준 & "S"
        ElseIf 도면표준.Length = 9 Then
            도면표준 = 도면표준 & 모터구분 & "11"
        End If
        DataGridViewList(DataGridViewList.Columns("표준도면").Index, NO).Value = 도면표준

        ' 표준도면체크 relies on FAN_NO and the direction cells that have just been set for this row.
        Call 표준도면체크(NO)

ERR_:
        If Err.Number <> 0 Then
            ' The caption names the CellEndEdit handler, although this method is also reached from
            ' 자동생성_COLUMNE.
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "DataGridViewList_CellEndEdit")
        End If


    End Sub

    Private Sub DataGridViewList_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellEndEdit
        If DataGridViewList.CurrentCell Is Nothing Then Exit Sub
        ' FAN_EDIT False keeps the fan names the user may have edited and only re-derives the
        ' codes.
        Call _도면체크_(DataGridViewList.CurrentCell.RowIndex, False)
    End Sub
    ''' <summary>
    ''' Finishes the drawing code for a row. The code is the first 13 characters of 표준도면, then the
    ''' outlet as two digits, the motor letter, and a 방진코드 character. 표준도면 is overwritten with this
    ''' result. The code is then passed to _FAN_출구_모터방향_확인, and its return value picks the colours
    ''' and texts shown. With INDEX_NO -1 the current row is used, but FAN_NO still comes from the
    ''' last _도면체크_ call.
    ''' </summary>
    Public Sub 표준도면체크(Optional ByVal INDEX_NO As Integer = -1)
        On Error GoTo ERR_
        Dim 적용도면 As String
        Dim 표준도면 As String
        If INDEX_NO = -1 Then INDEX_NO = DataGridViewList.CurrentRow.Index
        Dim 토출, 모터방향, 방진코드, 결과 As String
        Dim B As Integer

        토출 = ""
        모터방향 = ""
        토출 = IIf(DataGridViewList(DataGridViewList.Columns("출구방향").Index, INDEX_NO).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("출구방향").Index, INDEX_NO).Value)
        ' A missing outlet stops the method with a message and leaves the colours as they were.
        If 토출 = "" Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Value = "출구방향 오류"
            Exit Sub
        End If
        모터방향 = IIf(DataGridViewList(DataGridViewList.Columns("모터방향").Index, INDEX_NO).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("모터방향").Index, INDEX_NO).Value)
        ' A blank motor direction is an error only when the fan record defines a MOTOR.
        If 모터방향 = "" And _FAN_INFO_REC(FAN_NO).MOTOR <> "" Then
            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Value = "모터방향 오류"
            Exit Sub
        End If

        적용도면 = IIf(DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Value)
        표준도면 = IIf(DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Value)

        방진코드 = 5
        ' The cell is normalised with the same 0–5 rule used in _도면체크_.
        If DataGridViewList(DataGridViewList.Columns("방진코드").Index, INDEX_NO).Value Is System.DBNull.Value Then
            DataGridViewList(DataGridViewList.Columns("방진코드").Index, INDEX_NO).Value = "5"
        Else
            방진코드 = DataGridViewList(DataGridViewList.Columns("방진코드").Index, INDEX_NO).Value
            If Val(방진코드) < 0 Or Val(방진코드) > 5 Then
                DataGridViewList(DataGridViewList.Columns("방진코드").Index, INDEX_NO).Value = 5
            End If
            If Val(방진코드) = 0 Then
                If 방진코드 <> "0" Then
                    DataGridViewList(DataGridViewList.Columns("방진코드").Index, INDEX_NO).Value = 5
                End If
            End If
        End If
        Dim 적용도면_New As String

        ' Codes longer than 16 characters keep their own 17th character in place of 방진코드. Example:
        ' 15-character base "P", outlet "3" and motor "X" give Mid(P,1,13) & "03" & "X" & 방진코드,
        ' which is 17 characters.
        If 표준도면.Length > 16 Then
            적용도면_New = 표준도면.Substring(0, 13) & Format(Val(토출), "00") & 모터방향 & 표준도면.Substring(16, 1)
        Else
            적용도면_New = Mid(표준도면, 1, 13) & Format(Val(토출), "00") & 모터방향 & 방진코드
        End If
        DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Value = 적용도면_New
        표준도면 = 적용도면_New
        결과 = ""
        ' B = 0 means the standard drawing is used (white). B >= 1 shows the returned 결과 and 적용도면
        ' in yellow. Negative values show red with "검색불가".
        B = _FAN_출구_모터방향_확인(적용도면_New, 적용도면, 결과)
        If B = 0 Then
            DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Style.BackColor = Color.White
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Style.BackColor = Color.White
            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Style.BackColor = Color.White

            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Value = "표준도면"
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Value = "표준사용"
        ElseIf B >= 1 Then
            DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Style.BackColor = Color.Yellow
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Style.BackColor = Color.Yellow
            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Style.BackColor = Color.Yellow

            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Value = 결과
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Value = 적용도면

        Else
            DataGridViewList(DataGridViewList.Columns("표준도면").Index, INDEX_NO).Style.BackColor = Color.Red
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Style.BackColor = Color.Red
            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Style.BackColor = Color.Red

            DataGridViewList(DataGridViewList.Columns("결과").Index, INDEX_NO).Value = 결과
            DataGridViewList(DataGridViewList.Columns("적용도면").Index, INDEX_NO).Value = "검색불가"
        End If
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "표준도면체크")
        End If
    End Sub

    ''' <summary>
    ''' Hides FAN_NO, renames the fan headers, and makes only the listed columns editable, marking
    ''' them yellow. It then runs _도면체크_ with FAN_EDIT True on every row. Both loaders select blank
    ''' fan names, so fans are always re-resolved from 품명 after a load.
    ''' </summary>
    Sub 자동생성_COLUMNE()
        DataGridViewList.Columns("FAN_NO").Visible = False
        DataGridViewList.Columns("FanName").HeaderText = "송풍기"
        DataGridViewList.Columns("FanDName").HeaderText = "종류"
        DataGridViewList.Columns("FanAsmName").HeaderText = "구동방식"

        Dim n As Integer

        For n = 0 To DataGridViewList.Columns.Count - 1
            ' FanAsmName is editable so that a user change triggers the re-match in _도면체크_ when
            ' the cell edit ends.
            If DataGridViewList.Columns.Item(n).Name = "장비번호" Or DataGridViewList.Columns.Item(n).Name = "출구방향" Or DataGridViewList.Columns.Item(n).Name = "모터방향" Or DataGridViewList.Columns.Item(n).Name = "자동생성" Or DataGridViewList.Columns.Item(n).Name = "방진코드" Or DataGridViewList.Columns.Item(n).Name = "도면번호" Or DataGridViewList.Columns.Item(n).Name = "FanAsmName" _
                    Or DataGridViewList.Columns.Item(n).Name = "비고" Then
                DataGridViewList.Columns.Item(n).ReadOnly = False
                DataGridViewList.Columns.Item(n).DefaultCellStyle.BackColor = Color.Yellow
            Else
                DataGridViewList.Columns.Item(n).ReadOnly = True
            End If
        Next

        For n = 0 To DataGridViewList.Rows.Count - 1
            _도면체크_(n, True)
        Next

    End Sub

    ''' <summary>
    ''' Loads the saved list rows of the selected master, joined to 주문서리스트 lines with 단가 &gt; 0 and
    ''' 주문취소 = 0. It then copies the master's 설계담당자, PAINT1, PAINT2, 시트생성 and 자동생성 into the edit
    ''' controls. When no row is current, "999999999" is used as the key.
    ''' </summary>
    Sub SHOW_CURRENT_LINE_자동생성()
        Dim SqlString, 주문서번호 As String
        Dim i As Integer
        주문서번호 = "999999999"
        If DataGridView_자동생성.CurrentRow Is Nothing Then
        Else
            Call Grid_Data(주문서번호, DataGridView_자동생성, "주문서번호", -1)
        End If

        SqlString = "SELECT A.[NO], A.[품명],  '' AS FanName, '' AS FanDName, '' AS FanAsmName, -1 AS FAN_NO, B.도면번호, B.표준도면, B.적용도면, B.[결과], B.[장비번호], B.[방진코드], B.[출구방향], B.[모터방향], B.자동생성, B.[비고], A.[옥내외], A.[수량], A.[방향],A.[풍량],A.[정압],A.[온도],A.[HP],A.[P],A.[V],A.[HZ],A.[사양],A.[케이싱],A.[임펠라],A.[축]"
        ' The join on 주문서번호 and NO returns only lines that already have a saved _AUTO_ list row.
        SqlString = SqlString & " FROM [주문서리스트] AS A, [_AUTO_주문서_DWG_LIST_T] AS B where A.[주문서번호] = B.[주문서번호] AND A.[NO] = B.[NO] "
        SqlString = SqlString & " AND A.[주문서번호] = ? and A.[단가] > 0 AND 주문취소 = 0 order by [일련번호] "


        Dim adapter As New OleDb.OleDbDataAdapter(SqlString, PROJECT_CNN())
        adapter.SelectCommand.Parameters.AddWithValue("?", 주문서번호)
        d_Adapter = adapter
        LIST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST_table.Clear()
        d_Adapter.Fill(LIST_table)
        DataGridViewList.DataSource = LIST_table

        ' When nothing has been saved yet, the raw order lines are loaded instead, all ticked for
        ' generation.
        If DataGridViewList.RowCount <= 0 Then
            Call SHOW_CURRENT_LINE(주문서번호)
        End If

        ' After the fallback this runs the checks a second time, on the rows SHOW_CURRENT_LINE has
        ' just prepared.
        Call 자동생성_COLUMNE()

        LA_주문서번호.Text = 주문서번호

        i = 0
        If DataGridView_자동생성.CurrentRow Is Nothing Then
        Else
            i = DataGridView_자동생성.CurrentRow.Index
        End If
        ' 주문서번호 is reused here as a scratch value for each header column. A blank value selects
        ' the first combo item.
        Call Grid_Data(주문서번호, DataGridView_자동생성, "설계담당자", i)
        If 주문서번호 = "" Then
            TB_설계담당자.SelectedIndex = 0
        Else
            TB_설계담당자.Text = 주문서번호
        End If

        Call Grid_Data(주문서번호, DataGridView_자동생성, "PAINT1", i)
        If 주문서번호 = "" Then
            PAINT1.SelectedIndex = 0
        Else
            PAINT1.Text = 주문서번호
        End If


        Call Grid_Data(주문서번호, DataGridView_자동생성, "PAINT2", i)
        If 주문서번호 = "" Then
            PAINT2.SelectedIndex = 0
        Else
            PAINT2.Text = 주문서번호
        End If

        Call Grid_Data(주문서번호, DataGridView_자동생성, "시트생성", i)
        If Val(주문서번호) > 0 Then
            CB_시트생성.Checked = True
        Else
            CB_시트생성.Checked = False
        End If

        Call Grid_Data(주문서번호, DataGridView_자동생성, "자동생성", i)

        ' The stored 자동생성 integer is used directly as the combo index, matching SAVE_DATA, which
        ' writes TB_자동생성.SelectedIndex.
        TB_자동생성.SelectedIndex = CInt(Val(주문서번호))


    End Sub


    Private Sub DataGridView_자동생성_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_자동생성.SelectionChanged
        ' The Disposing check avoids reloading while the form is being closed.
        If Not Disposing Then SHOW_CURRENT_LINE_자동생성()
    End Sub

    ''' <summary>
    ''' After confirmation, rebuilds DataGridViewList from the selected order's raw lines. Nothing
    ''' is written to the database until SAVE_DATA runs.
    ''' </summary>
    Sub 주문서_TRANCE()
        Dim 주문서번호 As String
        If MsgBox("자동생성할 리스트로 보내시겠습니까?", vbYesNo) <> vbYes Then Exit Sub

        주문서번호 = "999999999"
        If DataGridView.CurrentRow Is Nothing Then
        Else
            Call Grid_Data(주문서번호, DataGridView, "주문서번호", -1)
            SHOW_CURRENT_LINE(주문서번호)
        End If

    End Sub

    Private Sub BT_TRANSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_TRANSE.Click

        주문서_TRANCE()

    End Sub

    Private Sub DataGridView_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView.CellMouseDoubleClick
        주문서_TRANCE()
    End Sub

    ''' <summary>
    ''' Shows every line of the selected order, including cancelled ones, in DataGridViewOrgList.
    ''' The key columns are hidden because the order is already identified by the selected header
    ''' row.
    ''' </summary>
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        Dim SqlString, 주문서번호 As String
        SqlString = "SELECT *"
        주문서번호 = "999999999"
        If DataGridView.CurrentRow Is Nothing OrElse Disposing Then
            Exit Sub
        Else
            Call Grid_Data(주문서번호, DataGridView, "주문서번호", -1)
        End If
        SqlString = SqlString & vbCrLf & " FROM [주문서리스트] where [주문서번호] = ? order by [일련번호] "
        Dim adapter As New OleDb.OleDbDataAdapter(SqlString, PROJECT_CNN())
        adapter.SelectCommand.Parameters.AddWithValue("?", 주문서번호)
        d_Adapter = adapter
        LIST_Org_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        LIST_Org_table.Clear()
        d_Adapter.Fill(LIST_Org_table)
        DataGridViewOrgList.DataSource = LIST_Org_table

        DataGridViewOrgList.Columns("일련번호").Visible = False
        DataGridViewOrgList.Columns("주문서번호").Visible = False

    End Sub
    ''' <summary>
    ''' Saves the current list under LA_주문서번호. An existing master row means an UPDATE; otherwise an
    ''' INSERT is used. With DWG_NO True, drawing numbers are also allocated and a 제작도면 row is
    ''' inserted for each ticked line. The saved list rows are deleted and written again from the
    ''' grid. Returns True only when every step finishes; any error shows "등록오류" and returns False.
    ''' </summary>
    Public Function SAVE_DATA(Optional ByVal DWG_NO As Boolean = False) As Boolean
        SAVE_DATA = False
        Dim i As Integer
        Dim SqlString, INSERT_SQL As String
        Dim INSERTED As Boolean
        Dim command1 As OleDbCommand
        Dim reader1 As OleDbDataReader
        Dim 주문서번호 As String

        If LA_주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후 작업하세요")
            Exit Function
        End If

        On Error GoTo ERR_
        Dim 등록여부, dwg_no_base, 도면번호, 자동생성 As String
        Dim dwg_no_seq As Integer
        Dim 도면수량 As Integer
        주문서번호 = LA_주문서번호.Text
        INSERTED = True
        i = 0
        SqlString = "SELECT *  FROM [_AUTO_주문서_DWG_MASTER_T] WHERE 주문서번호 = ?"
        command1 = New OleDbCommand(SqlString, CNN())
        command1.Parameters.AddWithValue("?", 주문서번호)
        reader1 = command1.ExecuteReader()

        등록여부 = "주문서 번호 : " & 주문서번호 & vbCrLf & "를 신규 등록 하시겠습니까?"
        ' Reading just one row is enough to know that the master exists and to switch to the
        ' update prompt.
        Do While reader1.Read = True
            INSERTED = False
            등록여부 = "주문서 번호 : " & 주문서번호 & vbCrLf & "를 수정등록 하시겠습니까?"
            Exit Do
        Loop
        reader1.Close()

        If MsgBox(등록여부, vbYesNo) <> vbYes Then Exit Function

        도면수량 = 0
        ' The value from GET_도면번호 is split into a 4-character prefix and a number taken from
        ' characters 5–9. Each ticked row gets prefix & Format(seq + i, "0000"), where i is the
        ' row index. Example: prefix "PPPP" and seq 123 with rows 0 and 2 ticked give PPPP0123 and
        ' PPPP0125.
        dwg_no_base = GET_도면번호("")
        dwg_no_seq = CInt(Val(Mid(dwg_no_base, 5, 5)))
        dwg_no_base = Mid(dwg_no_base, 1, 4)
        자동생성 = ""

        Dim DWG_번호, NO_, PNO_ As String

        For i = 0 To DataGridViewList.RowCount - 1
            ' Null 자동생성 cells are skipped; ticked rows are counted into 도면수량.
            If DataGridViewList(DataGridViewList.Columns("자동생성").Index, i).Value Is System.DBNull.Value Then
                Continue For
            End If

            If DataGridViewList(DataGridViewList.Columns("자동생성").Index, i).Value Then
                도면수량 += 1
                If DWG_NO Then
                    자동생성 = DataGridViewList(DataGridViewList.Columns("NO").Index, i).Value
                    도면번호 = dwg_no_base

                    도면번호 = dwg_no_base & Format(dwg_no_seq + i, "0000")

                    DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value = 도면번호
                    ' The 제작도면 insert goes through PROJECT_CNN(), unlike the _AUTO_ tables written
                    ' below.
                    SqlString = "INSERT INTO [제작도면] ( [도면번호],[작성자], [주문서번호],[주문일련번호] ) VALUES ("
                    SqlString = SqlString & " ?, '주문서자동생성', ?,  ? "
                    SqlString = SqlString & " ) "
                    command1 = New OleDbCommand(SqlString, PROJECT_CNN())
                    command1.Parameters.AddWithValue("?", 도면번호)
                    command1.Parameters.AddWithValue("?", 주문서번호)
                    command1.Parameters.AddWithValue("?", 자동생성)
                    command1.ExecuteNonQuery()

                End If

            End If
        Next
        ' All list rows for the order are removed first, so the loop below can insert every grid
        ' row without clashing with earlier saves.
        SqlString = "DELETE FROM [_AUTO_주문서_DWG_LIST_T] WHERE  [주문서번호] = ?"
        command1 = New OleDbCommand(SqlString, CNN())
        command1.Parameters.AddWithValue("?", 주문서번호)
        command1.ExecuteNonQuery()

        If DWG_NO Then
            For i = 0 To CInt(Val(도면수량) - 1)
                DWG_번호 = ""
                PNO_ = ""
                NO_ = ""
                Grid_Data(DWG_번호, DataGridViewList, "LINE_NO", i)
                Grid_Data(PNO_, DataGridViewList, "토출", i)
                Grid_Data(NO_, DataGridViewList, "모터", i)

            Next
        End If


        INSERT_SQL = "INSERT INTO [_AUTO_주문서_DWG_LIST_T]  ( [주문서번호], [NO], [도면번호], [장비번호], [방진코드], [출구방향], [모터방향], [표준도면], [적용도면], [자동생성], [비고], FanName, FanDName, FanAsmName, FAN_NO , [결과]   ) VALUES ( "
        For i = 0 To DataGridViewList.RowCount - 1
            ' Values are inlined as SQL text literals, with each single quote doubled so the
            ' literal stays intact.
            SqlString = INSERT_SQL & vbCrLf & "'" & 주문서번호.Replace("'", "''") & "',"
            Dim 내용 As String
            내용 = IIf(DataGridViewList(DataGridViewList.Columns("NO").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("NO").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"
            내용 = IIf(DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("장비번호").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("장비번호").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"
            내용 = IIf(DataGridViewList(DataGridViewList.Columns("방진코드").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("방진코드").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("출구방향").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("출구방향").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("모터방향").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("모터방향").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("표준도면").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("표준도면").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("적용도면").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("적용도면").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"
            ' Choosing combo index 1 stores 1 on every row. Otherwise each row's own tick decides,
            ' and a null tick counts as 0.
            If TB_자동생성.SelectedIndex = 1 Then
                내용 = 1
            ElseIf DataGridViewList(DataGridViewList.Columns("자동생성").Index, i).Value Is System.DBNull.Value Then
                내용 = 0
            ElseIf DataGridViewList(DataGridViewList.Columns("자동생성").Index, i).Value Then
                내용 = 1
            Else
                내용 = 0
            End If
            SqlString = SqlString & vbCrLf & " " & 내용 & ","

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("비고").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("비고").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("FanName").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("FanName").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("FanDName").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("FanDName").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("FanAsmName").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "',"

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("FAN_NO").Index, i).Value Is System.DBNull.Value, -1, DataGridViewList(DataGridViewList.Columns("FAN_NO").Index, i).Value)
            SqlString = SqlString & vbCrLf & " " & 내용.Replace("'", "''") & ","

            내용 = IIf(DataGridViewList(DataGridViewList.Columns("결과").Index, i).Value Is System.DBNull.Value, "", DataGridViewList(DataGridViewList.Columns("결과").Index, i).Value)
            SqlString = SqlString & vbCrLf & "'" & 내용.Replace("'", "''") & "' )"

            command1 = New OleDbCommand(SqlString, CNN())
            command1.ExecuteNonQuery()
        Next

        ' Blank combos are set to their first item, so the master row never stores empty painting,
        ' 설계담당자 or 자동생성 choices.
        If PAINT1.Text = "" Then
            PAINT1.SelectedIndex = 0
        End If
        If PAINT2.Text = "" Then
            PAINT2.SelectedIndex = 0
        End If

        If TB_설계담당자.Text = "" Then
            TB_설계담당자.SelectedIndex = 0
        End If

        If TB_자동생성.Text = "" Then
            TB_자동생성.SelectedIndex = 0
        End If

        If INSERTED Then
            SqlString = "INSERT INTO [_AUTO_주문서_DWG_MASTER_T] ( [주문서번호], [자동생성], [설계담당자], [작성일], [PAINT1], [PAINT2], [도면수량], [시트생성] ) VALUES ( "
            SqlString = SqlString & vbCrLf & "'" & 주문서번호.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & " " & TB_자동생성.SelectedIndex & ","
            SqlString = SqlString & vbCrLf & "'" & TB_설계담당자.Text.Replace("'", "''") & "',"
            ' 작성일 is stored as an eight-character yyyyMMdd string.
            SqlString = SqlString & vbCrLf & "'" & Format(Year(Now), "0000") & Format(Month(Now), "00") & Format(DateAndTime.Day(Now), "00") & "',"
            SqlString = SqlString & vbCrLf & "'" & PAINT1.Text.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & "'" & PAINT2.Text.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & " " & 도면수량 & ","
            SqlString = SqlString & vbCrLf & " " & IIf(CB_시트생성.Checked, 1, 0) & " "


            SqlString = SqlString & vbCrLf & ")"
        Else
            SqlString = "UPDATE  [_AUTO_주문서_DWG_MASTER_T] SET  "
            SqlString = SqlString & vbCrLf & " [자동생성] =    " & TB_자동생성.SelectedIndex & ","
            SqlString = SqlString & vbCrLf & " [설계담당자] = '" & TB_설계담당자.Text.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & " [작성일] = '" & Format(Year(Now), "0000") & Format(Month(Now), "00") & Format(Now.Day, "00") & "',"
            SqlString = SqlString & vbCrLf & " [PAINT1] = '" & PAINT1.Text.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & " [PAINT2] = '" & PAINT2.Text.Replace("'", "''") & "',"
            SqlString = SqlString & vbCrLf & " [도면수량] =" & 도면수량 & " ,"
            SqlString = SqlString & vbCrLf & " [시트생성] =" & IIf(CB_시트생성.Checked, 1, 0) & " "
            SqlString = SqlString & vbCrLf & " WHERE [주문서번호] = '" & 주문서번호.Replace("'", "''") & "'"
        End If
        command1 = New OleDbCommand(SqlString, CNN())
        command1.ExecuteNonQuery()

        ' Redisplays only the saved order by passing its number as the exact-match argument.
        Call 주문서_자동생성_검색(LA_주문서번호.Text)

        SAVE_DATA = True

ERR_:
        If Err.Number <> 0 Then
            MsgBox("등록오류")
        End If

    End Function


    Private Sub BT_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SAVE.Click
        If MsgBox("입력하신 내용을 등록하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub


        ' False saves without allocating drawing numbers.
        If SAVE_DATA(False) Then MsgBox("등록이 완료 되었습니다.")
    End Sub

    Private Sub BT_DWGNO_CREATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_DWGNO_CREATE.Click
        If MsgBox("도면번호 생성은 무조건 신규로 번호를 생성합니다." & vbCrLf & "신중히 실행하세요" & vbCrLf & "도면번호를 생성하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub

        ' True allocates new numbers and inserts new 제작도면 rows on every run, even when the rows
        ' already had numbers.
        If SAVE_DATA(True) Then MsgBox("등록이 완료 되었습니다.")

    End Sub

    ''' <summary>
    ''' Copies the file named by the current row's 적용도면 onto the name given by its 표준도면, then opens
    ''' the copy. Both files sit in App_Path\STD_DWG\&lt;first 3 characters&gt;\&lt;characters 6–8
    ''' of 표준도면&gt;; for example, a 표준도면 of "ABCDEFGHIJ" uses folder ABC\FGH.
    ''' </summary>
    Sub 표준도면생성()
        On Error GoTo ERR_

        If DataGridViewList.CurrentRow Is Nothing Then Exit Sub

        ' A row without an 적용도면 value has no source file, so the method returns quietly.
        If DataGridViewList(DataGridViewList.Columns("적용도면").Index, DataGridViewList.CurrentRow.Index).Value Is System.DBNull.Value Then Exit Sub
        If CStr(DataGridViewList(DataGridViewList.Columns("적용도면").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then Exit Sub

        Dim 적용도면 As String
        Dim 도면명 As String
        Dim 표준도면 As String
        Dim 표준도면명 As String
        적용도면 = DataGridViewList(DataGridViewList.Columns("적용도면").Index, DataGridViewList.CurrentRow.Index).Value

        표준도면 = DataGridViewList(DataGridViewList.Columns("표준도면").Index, DataGridViewList.CurrentRow.Index).Value

        Dim 시리즈, 사이즈, 폴더명 As String
        시리즈 = 표준도면.Substring(0, 3)
        사이즈 = 표준도면.Substring(5, 3)
        폴더명 = App_Path & "\STD_DWG\" & 시리즈 & "\" & 사이즈
        도면명 = 폴더명 & "\" & 적용도면 & ".DWG"
        표준도면명 = 폴더명 & "\" & 표준도면 & ".DWG"


        If MsgBox("적용된 표준도면을 이용하여 표준도면을 생성하시겠습니까?" & vbCrLf & 적용도면 & " ==> " & 표준도면, vbYesNo) <> vbYes Then Exit Sub

        ' When the target exists and the user declines deletion, File.Copy, which does not
        ' overwrite, raises an error that is shown by the ERR_ handler.
        If System.IO.File.Exists(도면명) Then
            If System.IO.File.Exists(표준도면명) Then
                If MsgBox("표준도면 = " & 표준도면 & "이 존재합니다." & _
                   vbCrLf & "삭제하시고 새로 생성할까요?", vbYesNo) = vbYes Then
                    System.IO.File.Delete(표준도면명)
                End If
            End If
            System.IO.File.Copy(도면명, 표준도면명)
            System.Diagnostics.Process.Start(표준도면명)

        Else : MsgBox("적용도면코드 = " & 적용도면 & "이 없습니다." & vbCrLf & "다시적용하세요.")
            Exit Sub
        End If

        Exit Sub
ERR_:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "표준도면생성")
        End If

    End Sub

    Private Sub 적용된도면으로표준도면만들기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 적용된도면으로표준도면만들기ToolStripMenuItem.Click
        If DataGridViewList.RowCount <= 0 Then Exit Sub
        Call 표준도면생성()

    End Sub

    Private Sub 현재선택한_도면열기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 현재선택한_도면열기MenuItem.Click

    End Sub

    ''' <summary>
    ''' Lets the user pick a folder. It copies the order's approval-document tree into that folder,
    ''' then copies each row's drawing from App_Path\DOC\DWG\&lt;first 4 characters of 도면번호&gt;.
    ''' Those first four characters are the prefix that SAVE_DATA gave the number. ISOK records
    ''' whether anything was copied.
    ''' </summary>
    Private Sub 폴더로_모으기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 폴더로_모으기MenuItem.Click
        On Error GoTo ERR_
        If DataGridView_자동생성.RowCount <= 0 Or DataGridViewList.RowCount <= 0 Then Exit Sub

        Dim i As Integer
        Dim 도면번호, 표준도면, 새도면 As String
        If FolderBrowser.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim ISOK As Boolean = False

        Dim 폴더명 As String

        폴더명 = App_Path & "\DOC\승인서류\" & LA_주문서번호.Text

        ' The wait cursor is reset on every exit after this point, including the error path.
        Me.Cursor = Cursors.WaitCursor
        If System.IO.Directory.Exists(폴더명) Then
            ' The final True argument overwrites files that already exist in the chosen folder.
            My.Computer.FileSystem.CopyDirectory(폴더명, FolderBrowser.SelectedPath, True)
            ISOK = True
        End If

        If ISOK Then System.Diagnostics.Process.Start(FolderBrowser.SelectedPath)

        For i = 0 To DataGridViewList.RowCount - 1

            If DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value Is System.DBNull.Value Then
                Continue For
            ElseIf CStr(DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value) = "" Then
                Continue For
            End If

            도면번호 = DataGridViewList(DataGridViewList.Columns("도면번호").Index, i).Value
            표준도면 = App_Path & "\DOC\DWG\" & 도면번호.Substring(0, 4) & "\" & 도면번호 & ".DWG"
            새도면 = FolderBrowser.SelectedPath & "\" & 도면번호 & ".DWG"
            If System.IO.File.Exists(표준도면) Then
                System.IO.File.Copy(표준도면, 새도면, True)
                ISOK = True
            End If

            ' DoEvents lets the form repaint between file copies.
            Application.DoEvents()

        Next

        ' The chosen folder is opened once more here, so it may appear twice when the approval
        ' tree was also copied.
        If ISOK Then
            System.Diagnostics.Process.Start(FolderBrowser.SelectedPath)
            Me.Cursor = Cursors.Default
            MsgBox("모두 복사완료하였습니다." & vbCrLf & "확인하시기 바랍니다.")
        Else
            Me.Cursor = Cursors.Default
            MsgBox("복사할내용이 없습니다." & vbCrLf & "자동생성후 하시기 바랍니다.")
        End If

        Exit Sub
ERR_:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "폴더로_모으기")
        End If

    End Sub

    ''' <summary>
    ''' Marks only the current row's saved list entry for regeneration. Rows without a positive
    ''' 도면번호, or with a null or blank 자동생성 cell, are left untouched.
    ''' </summary>
    Private Sub 현재도면만_재생성하기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 현재도면만_재생성하기MenuItem.Click
        On Error GoTo ERR_

        Dim 도면번호, NO, SQL As String
        If DataGridView_자동생성.RowCount <= 0 Or DataGridViewList.RowCount <= 0 Then Exit Sub
        도면번호 = DataGridViewList(DataGridViewList.Columns("도면번호").Index, DataGridViewList.CurrentRow.Index).Value

        If Val(도면번호) <= 0 Then
            MsgBox("도면번호가 없습니다." & vbCrLf & "도면번호를 생성하세요.")
            Exit Sub
        End If
        If DataGridViewList(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value Is System.DBNull.Value Then
            Exit Sub
        ElseIf CStr(DataGridViewList(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value) = "" Then
            Exit Sub
        End If
        NO = DataGridViewList(DataGridViewList.Columns("NO").Index, DataGridViewList.CurrentRow.Index).Value
        SQL = "UPDATE [_AUTO_주문서_DWG_LIST_T] SET [자동생성] = 1"
        SQL = SQL & " where [주문서번호] = ? AND [NO] = ? "
        ' The grid tick is set before the update, so it shows as ticked even if the update then
        ' fails.
        DataGridViewList(DataGridViewList.Columns("자동생성").Index, DataGridViewList.CurrentRow.Index).Value = True
        Dim command1 As Object = New OleDbCommand(SQL, PROJECT_CNN())
        command1.Parameters.AddWithValue("?", LA_주문서번호.Text)
        command1.Parameters.AddWithValue("?", NO)
        command1.ExecuteNonQuery()

ERR_:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "현재도면만_재생성하기")
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, sets the master row's 자동생성 to 1 for the order shown in LA_주문서번호. This is
    ''' the same value that combo index 1 stores through SAVE_DATA.
    ''' </summary>
    Private Sub 전체도면_재생성하기MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 전체도면_재생성하기MenuItem.Click
        On Error GoTo ERR_

        Dim SQL As String
        If DataGridView_자동생성.RowCount <= 0 Or DataGridViewList.RowCount <= 0 Then Exit Sub

        If MsgBox("전체도면 및 승인서류를 재생성 하시겠습니까?", vbYesNo) <> vbYes Then Exit Sub
        SQL = "UPDATE  [_AUTO_주문서_DWG_MASTER_T] SET  "
        SQL = SQL & " [자동생성] = 1"
        SQL = SQL & " where [주문서번호] = ?"
        Dim command1 As Object = New OleDbCommand(SQL, PROJECT_CNN())
        command1.Parameters.AddWithValue("?", LA_주문서번호.Text)
        command1.ExecuteNonQuery()


ERR_:
        Me.Cursor = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", , "전체도면_재생성하기")
        End If

    End Sub

End Class
End Namespace
