' Lets a user find orders in the [주문서] table, view one order's inspection and photo-tracking
' fields, edit them and write them back. 주문서검색 builds a SELECT from the shared column list and
' either the search boxes or order numbers passed in, fills 정보목록_table and binds it to the grid.
' Each selection change runs SHOW_CURRENT_LINE, which copies the current row into the edit
' controls. Saving goes through BT수정등록_Click, which confirms, runs 주문서_수정등록 to issue an UPDATE
' keyed by the order number, and only on success copies the control values back into the grid row
' through UPDATE_GRID(0). Callers can preload a result with PRE_SQL_EXCUTE before the form loads,
' or set CONNECT and its companion fields so that Load runs a search itself.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Collections.Generic
Imports System.Data.SqlClient

Namespace ObnoNia
Public Class frm_QA_검수일정등록

    Private TB접수일, TB출하일자, TB요청납기, TB처리일 As String
    Private TB_주문서화일 As String
    Private TB_납품장화일 As String
    Private TB_주문서폴더 As String
    Private TB_납품장폴더 As String
    Private OPEN_주문서화일 As String
    Private OPEN_납품장화일 As String
    Private ExcelApp
    Private ExcelApp_List
    Private xlBook
    Private mysheet
    Private COUMN_TYPE(30) As Integer
    Private 정보목록_table As New DataTable
    Private 주문취소() As Integer
    '새로운 데이터에대한 입력시 텍스트박스가 활성화되어 있을때
    Private Cell_DblClick As Boolean = True
    ''' <summary>
    ''' Set by PRE_SQL_EXCUTE so that Load shows the preloaded row once; Load clears it afterwards.
    ''' </summary>
    Private PreSelectOrder As Boolean = False
    Private ERROR_DATE As Boolean = False
    ''' <summary>
    ''' Result of the last 주문서_수정등록. It stays False when any step of the update raises an error, so
    ''' the click handler skips the grid refresh.
    ''' </summary>
    Private 수정등록_성공 As Boolean = False
    Private d_Adapter As System.Data.Common.DbDataAdapter
    Private LIST_table As New DataTable
    '폼이 외부에서 열리며 특정값을 대입하며
    Public CONNECT As Integer = 0
    Public CONNECT_거래처 As String = ""
    Public CONNECT_고객담당자 As String = ""
    Public CONNECT_번호검색 As String = ""
    Private ERP_주문서번호 As String = "9999999"
    Private ERP_NO As String = ""

    ''' <summary>
    ''' When non-empty, this replaces the 검사일 box each time a row is shown, so the caller's date
    ''' overrides the stored one and is what a save writes.
    ''' </summary>
    Public 검수일정_지정 As String = ""

    ''' <summary>
    ''' Column list shared by the search and by UPDATE_GRID's single-order reload. It ends without a
    ''' FROM clause, which callers append.
    ''' </summary>
    Private SELECT_STRING As String = "SELECT [주문서번호],[발주처],[현장명],[작성자],[접수일],[요청납기],[출하일자],[결재조건],[결재조건1],[고객관리번호],[납품장소],[용도],[특이사항],[고객담당자],[인수자],[인수전화번호],[주문취소], [모터구매], [사급모터],[부가세],[주문변경사항],[예상금액],운송,증권,계산서담당자,입회검사유무,ITP,검사일,검사업체, 검사이메일, 검사담당자, 검사연락처, 팬색상, 커버색상, 포장방법, 방진업체, 하도, 중도, 상도, 모터대리점, 모터대리점TEL, [공정사진요청], [완성사진요청], [공정사진저장], [완성사진저장],[사진발송],[검사완료],[성적서발송],[모터사급],고객요청사항,검수결과 "


    Private My_UPLOAD_고객제공_ACT As My_UPLOAD_첨부화일
    Private My_UPLOAD_제출서류_ACT As My_UPLOAD_첨부화일

    Private Sub frm_주문서관리_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two upload helpers are bound to their own buttons, folder, list and the shared file
        ' dialog. CONNECT_FRM also builds them if it runs before Load.
        My_UPLOAD_고객제공_ACT = New My_UPLOAD_첨부화일("주문서_고객제공", _고객제공_추가, _고객제공_첨부폴더, _고객제공_삭제, _고객제공_첨부화일저장, _고객제공_전체열기, _고객제공_LIST, OpenFileDialog1)
        My_UPLOAD_제출서류_ACT = New My_UPLOAD_첨부화일("주문서_제출서류", _제출서류_추가, _제출서류_첨부폴더, _제출서류_삭제, _제출서류_첨부화일저장, _제출서류_전체열기, _제출서류_LIST, OpenFileDialog1)

        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_거래처(Cb발주처_검색, False, False)
        ' PreSelectOrder means PRE_SQL_EXCUTE already filled the grid before the form loaded. Show
        ' its current row once and clear the flag so later loads don't repeat it.
        If PreSelectOrder Then
            SHOW_CURRENT_LINE()
            PreSelectOrder = False
        End If
        If CONNECT > 0 Then CONNECT_FRM()
    End Sub

    Sub CONNECT_FRM()
        ' CONNECT_FRM may be called before Load has built the upload helpers, so they are created
        ' here when still missing.
        If My_UPLOAD_고객제공_ACT Is Nothing Then
            My_UPLOAD_고객제공_ACT = New My_UPLOAD_첨부화일("주문서_고객제공", _고객제공_추가, _고객제공_첨부폴더, _고객제공_삭제, _고객제공_첨부화일저장, _고객제공_전체열기, _고객제공_LIST, OpenFileDialog1)
            My_UPLOAD_제출서류_ACT = New My_UPLOAD_첨부화일("주문서_제출서류", _제출서류_추가, _제출서류_첨부폴더, _제출서류_삭제, _제출서류_첨부화일저장, _제출서류_전체열기, _제출서류_LIST, OpenFileDialog1)
        End If
        If CONNECT = 1 Then
            Me.TB주문서번호검색.Text = CONNECT_번호검색
            주문서검색()
        ElseIf CONNECT = 2 Then
        End If
    End Sub
    ''' <summary>
    ''' Call this before the form loads: it fills the grid now and leaves the row display to Load
    ''' through PreSelectOrder.
    ''' </summary>
    Public Sub PRE_SQL_EXCUTE(ByVal PRE_주문서NO As String)
        주문서검색(PRE_주문서NO)
        PreSelectOrder = True
    End Sub
    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        주문서검색()
    End Sub
    ''' <summary>
    ''' With no argument the filter comes from the search boxes; with an argument only the given
    ''' order numbers are selected. Each run replaces 정보목록_table, rebinds the grid and resets
    ''' ERP_주문서번호 until a row is shown again.
    ''' </summary>
    Public Sub 주문서검색(Optional ByVal PRE_CONDITION As String = "")
        Dim SQL1 As String, SQL2 As String
        Dim selectGubun As String
        Dim iCnt As Integer = 0
        Dim where_string As String = ""
        Dim inValues As New List(Of String)


        SQL1 = Me.SELECT_STRING
        SQL1 &= " FROM [주문서] "

        If PRE_CONDITION = "" Then
            ' The checkbox picks AND or OR as the single joiner between every filled criterion.
            ' iCnt tracks whether a joiner is needed before the next one.
            If Me.cbAND검색.Checked Then
                selectGubun = " and "
            Else
                selectGubun = " or "
            End If

            If Me.Cb발주처_검색.Text <> "" Then
                ' Doubling single quotes keeps the typed text inside the SQL literal; each box
                ' matches as a substring through LIKE '%…%'.
                where_string = "[발주처] like '%" & Me.Cb발주처_검색.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            If Me.TB주문서번호검색.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "[주문서번호] like '%" & Me.TB주문서번호검색.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            If Me.TB현장명검색.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "[현장명] like '%" & Me.TB현장명검색.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            If Me.CB고객관리번호.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "[고객관리번호] like '%" & Me.CB고객관리번호.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            If Me.Cb담당자검색.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "[작성자] like '%" & Me.Cb담당자검색.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            If Me.Cb고객담당자검색.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "[고객담당자] like '%" & Me.Cb고객담당자검색.Text.Replace("'", "''") & "%' "
                iCnt += 1
            End If
            'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
            If Me.TB작성시작일.Text <> "" And Me.TB작성종료일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [접수일] >= '" & Me.TB작성시작일.Text.Replace("'", "''") & "' and " & " [접수일] <= '" & Me.TB작성종료일.Text.Replace("'", "''") & "9' ) "
                iCnt += 1
            ElseIf Me.TB작성시작일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [접수일] >= '" & Me.TB작성시작일.Text.Replace("'", "''") & "' ) "
                iCnt += 1
            ElseIf Me.TB작성종료일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [접수일] <= '" & Me.TB작성종료일.Text.Replace("'", "''") & "9' ) "
                iCnt += 1
            End If
            'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
            If Me.TB요청시작일.Text <> "" And Me.TB요청종료일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [요청납기] >= '" & Me.TB요청시작일.Text.Replace("'", "''") & "' and " & " [요청납기] <= '" & Me.TB요청종료일.Text.Replace("'", "''") & "9' ) "
                iCnt += 1
            ElseIf Me.TB요청시작일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [요청납기] >= '" & Me.TB요청시작일.Text.Replace("'", "''") & "' ) "
                iCnt += 1
            ElseIf Me.TB요청종료일.Text <> "" Then
                If iCnt > 0 Then where_string &= selectGubun
                where_string &= "( [요청납기] <= '" & Me.TB요청종료일.Text.Replace("'", "''") & "9' ) "
                iCnt += 1
            End If
            'xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx
            If iCnt > 0 Then
                where_string = " WHERE " & where_string
            Else
                ' With no criteria, only orders whose number sorts at or above the current yyMM
                ' are listed; in March 2024 the bound is '2403'.
                where_string = " WHERE [주문서번호] >= '" & Format(Now, "yyMM") & "' "
            End If
        Else
            ' A comma-separated condition becomes a parameterized IN list. Each item is trimmed,
            ' empty items are skipped, and a surrounding pair of single quotes is stripped with
            ' doubled quotes undone, so "'A1', 'B''2'" yields A1 and B'2 with two ? marks.
            If PRE_CONDITION.Contains(",") Then
                Dim marks As New List(Of String)
                For Each item As String In PRE_CONDITION.Split(","c)
                    Dim v As String = item.Trim()
                    If v = "" Then Continue For
                    If v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'") Then
                        v = v.Substring(1, v.Length - 2).Replace("''", "'")
                    End If
                    inValues.Add(v)
                    marks.Add("?")
                Next
                where_string = " WHERE [주문서번호] in ( " & String.Join(", ", marks.ToArray()) & " ) "
            Else
                ' A single value is matched exactly as a quote-doubled literal, not through
                ' parameters.
                where_string = " WHERE [주문서번호] = '" & PRE_CONDITION.Replace("'", "''") & "' "
            End If

        End If

        SQL2 = SQL1 & where_string & " ORDER BY [주문서번호] desc"
        정보목록_table = New DataTable
        ERP_주문서번호 = "9999999"
        Dim listAdapter As New System.Data.OleDb.OleDbDataAdapter(SQL2, PROJECT_CNN)
        ' OleDb parameters are positional, so the values are added in the same order as the ?
        ' marks.
        For Each v As String In inValues
            listAdapter.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        d_Adapter = listAdapter
        정보목록_table.Locale = CultureInfo.InvariantCulture
        정보목록_table.Clear()
        d_Adapter.Fill(정보목록_table)
        Me.DataGridView.DataSource = 정보목록_table
    End Sub

    ''' <summary>
    ''' Copies the current grid row's columns into the edit controls and records its order number in
    ''' ERP_주문서번호. It does nothing while the grid has no current row.
    ''' </summary>
    Public Sub SHOW_CURRENT_LINE()  '키보드로 움직일때 화살표방향키에 따라서 같이 움직인다.
        '새로운 데이터를 입력시 멈춤
        If ((Me.DataGridView.CurrentRow Is Nothing) = True) Then Exit Sub
        Grid_Data(Me.TB주문서번호, Me.DataGridView, "주문서번호", -1)
        ERP_주문서번호 = Me.TB주문서번호.Text

        Grid_Data(Me.TB접수일, Me.DataGridView, "접수일", -1)
        Grid_Data(Me.TB요청납기, Me.DataGridView, "요청납기", -1)

        Grid_Data(Me.CB입회검사유무.Checked, Me.DataGridView, "입회검사유무", -1)
        Grid_Data(Me.CBITP, Me.DataGridView, "ITP", -1)

        '검사
        Grid_Data(Me.TB검사일.Text, Me.DataGridView, "검사일", -1)
        Grid_Data(Me.TB검사업체.Text, Me.DataGridView, "검사업체", -1)
        Grid_Data(Me.TB검사이메일.Text, Me.DataGridView, "검사이메일", -1)
        Grid_Data(Me.TB검사담당자.Text, Me.DataGridView, "검사담당자", -1)
        Grid_Data(Me.TB검사연락처.Text, Me.DataGridView, "검사연락처", -1)

        Grid_Data(Me.공정사진요청, Me.DataGridView, "공정사진요청", -1)
        Grid_Data(Me.완성사진요청, Me.DataGridView, "완성사진요청", -1)
        Grid_Data(Me.공정사진저장, Me.DataGridView, "공정사진저장", -1)
        Grid_Data(Me.완성사진저장, Me.DataGridView, "완성사진저장", -1)
        Grid_Data(Me.사진발송, Me.DataGridView, "사진발송", -1)
        Grid_Data(Me.검사완료, Me.DataGridView, "검사완료", -1)
        Grid_Data(Me.TB_성적서발송, Me.DataGridView, "성적서발송", -1)

        Grid_Data(Me.고객요청사항, Me.DataGridView, "고객요청사항", -1)
        Grid_Data(Me.검수결과, Me.DataGridView, "검수결과", -1)

        If 검수일정_지정 <> "" Then
            Me.TB검사일.Text = 검수일정_지정
        End If

    End Sub

    ''' <summary>
    ''' With NO = 0 it writes the edit controls back into the current grid row without querying. Any
    ''' other NO reloads only the order in TB주문서번호 from the database and rebinds the grid to that
    ''' single row. Errors from either path end in one message box.
    ''' </summary>
    Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        On Error GoTo UPDATEGRID_ERR2

        Dim SQL1 As String

        Dim new_row As Boolean = False
        If (NO = 0) Then
            NO = Me.DataGridView.CurrentRow.Index
            new_row = True
        Else
            SQL1 = Me.SELECT_STRING
            SQL1 &= " FROM [주문서] where [주문서번호] = '" & Me.TB주문서번호.Text.Replace("'", "''") & "'"
            정보목록_table = New DataTable
            d_Adapter = New System.Data.OleDb.OleDbDataAdapter(SQL1, PROJECT_CNN)
            정보목록_table.Locale = CultureInfo.InvariantCulture
            정보목록_table.Clear()
            d_Adapter.Fill(정보목록_table)
            Me.DataGridView.DataSource = 정보목록_table
            Exit Sub
        End If


        ' Only the columns that SHOW_CURRENT_LINE loads are written back; other columns of the row
        ' keep their fetched values.
        Grid_Set_Data(Me.TB주문서번호.Text, Me.DataGridView, "주문서번호", -1)
        Grid_Set_Data(Me.TB접수일, Me.DataGridView, "접수일", -1)
        Grid_Set_Data(Me.TB요청납기, Me.DataGridView, "요청납기", -1)
        ' Checkboxes go in as 1/0, the same values the UPDATE stores.
        Grid_Set_Data(IIf(Me.CB입회검사유무.Checked, 1, 0), Me.DataGridView, "입회검사유무", -1)
        Grid_Set_Data(IIf(Me.CBITP.Checked, 1, 0), Me.DataGridView, "ITP", -1)


        Grid_Set_Data(Me.TB검사일.Text, Me.DataGridView, "검사일", -1)
        Grid_Set_Data(Me.TB검사업체.Text, Me.DataGridView, "검사업체", -1)
        Grid_Set_Data(Me.TB검사이메일.Text, Me.DataGridView, "검사이메일", -1)
        Grid_Set_Data(Me.TB검사담당자.Text, Me.DataGridView, "검사담당자", -1)
        Grid_Set_Data(Me.TB검사연락처.Text, Me.DataGridView, "검사연락처", -1)

        Grid_Set_Data(Me.공정사진요청, Me.DataGridView, "공정사진요청", -1)
        Grid_Set_Data(Me.완성사진요청, Me.DataGridView, "완성사진요청", -1)
        Grid_Set_Data(Me.공정사진저장, Me.DataGridView, "공정사진저장", -1)
        Grid_Set_Data(Me.완성사진저장, Me.DataGridView, "완성사진저장", -1)
        Grid_Set_Data(Me.사진발송, Me.DataGridView, "사진발송", -1)
        Grid_Set_Data(Me.검사완료, Me.DataGridView, "검사완료", -1)
        Grid_Set_Data(Me.TB_성적서발송, Me.DataGridView, "성적서발송", -1)

        Grid_Set_Data(Me.고객요청사항, Me.DataGridView, "고객요청사항", -1)
        Grid_Set_Data(Me.검수결과, Me.DataGridView, "검수결과", -1)


' Normal completion also falls into this label; Err.Number is 0 then, so no message appears.
UPDATEGRID_ERR2:
        If (Err.Number <> 0) Then _
        MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & _
                    "[에러내용]:[" & Err.Description & "]")
    End Sub
    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        SHOW_CURRENT_LINE()
    End Sub
    ''' <summary>
    ''' Writes only the inspection, photo and request fields of the order named in TB주문서번호; 접수일 and
    ''' 요청납기 are not part of the UPDATE. Checkboxes are stored as 1/0 and text is quote-doubled.
    ''' 수정등록_성공 becomes True only after ExecuteNonQuery returns; any error jumps to the label with
    ''' the flag still False.
    ''' </summary>
    Public Sub 주문서_수정등록()
        On Error GoTo ERR_출고처등록
        수정등록_성공 = False
        Dim SQL1 As String
        Dim SQL_CNN As Object
        '필수영역

        SQL1 = "UPDATE  [주문서] SET  "
        SQL1 &= " [입회검사유무] = " & IIf(CB입회검사유무.Checked, 1, 0) & ", "
        SQL1 &= " [ITP] = " & IIf(CBITP.Checked, 1, 0) & ", "

        SQL1 &= " [공정사진요청] = " & IIf(공정사진요청.Checked, 1, 0) & ", "
        SQL1 &= " [완성사진요청] = " & IIf(완성사진요청.Checked, 1, 0) & ", "
        SQL1 &= " [공정사진저장] = " & IIf(공정사진저장.Checked, 1, 0) & ", "
        SQL1 &= " [완성사진저장] = " & IIf(완성사진저장.Checked, 1, 0) & ", "
        SQL1 &= " [사진발송] = " & IIf(사진발송.Checked, 1, 0) & ", "
        SQL1 &= " [검사완료] = " & IIf(검사완료.Checked, 1, 0) & ", "
        SQL1 &= " [성적서발송] = " & IIf(TB_성적서발송.Checked, 1, 0) & ", "


        SQL1 &= " [고객요청사항] = '" & 고객요청사항.Text.Replace("'", "''") & "', "

        SQL1 &= " [검수결과] = '" & 검수결과.Text.Replace("'", "''") & "', "


        SQL1 &= " [검사일] = '" & Me.TB검사일.Text.Replace("'", "''") & "', "
        SQL1 &= " [검사업체] = '" & Me.TB검사업체.Text.Replace("'", "''") & "', "
        SQL1 &= " [검사이메일] = '" & Me.TB검사이메일.Text.Replace("'", "''") & "', "
        SQL1 &= " [검사담당자] = '" & Me.TB검사담당자.Text.Replace("'", "''") & "', "
        ' The last assignment has no trailing comma because the WHERE clause follows.
        SQL1 &= " [검사연락처] = '" & Me.TB검사연락처.Text.Replace("'", "''") & "' "

        SQL1 &= " where [주문서번호] = '" & TB주문서번호.Text.Replace("'", "''") & "' "

        SQL_CNN = New OleDbCommand(SQL1, PROJECT_CNN)
        SQL_CNN.ExecuteNonQuery()
        수정등록_성공 = True
        MsgBox("정상등록되었습니다.")
ERR_출고처등록:
        If (Err.Number <> 0) Then _
            MsgBox("등록오류")
    End Sub
    ''' <summary>
    ''' Requires a selected order and a Yes confirmation. After a successful update, UPDATE_GRID(0)
    ''' mirrors the saved values into the grid row, so no re-query is needed.
    ''' </summary>
    Private Sub BT수정등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DB등록.Click
        If TB주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후에 등록하세요?")
            Exit Sub
        End If

        If MsgBox("등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        주문서_수정등록()
        If 수정등록_성공 Then UPDATE_GRID(0)
    End Sub

End Class
End Namespace
