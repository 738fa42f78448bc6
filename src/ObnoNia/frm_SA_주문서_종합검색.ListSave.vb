' Saves and reloads an order's line items, copies the order header fields into the search grid,
' resets the entry form, deletes the newest order and totals the line amounts. 주문서리스트_등록 replaces
' every saved line for the current order number inside one transaction. It uses COUMN_TYPE, which
' LOAD_리스트 fills from the list table's column types, to decide which cells go into the SQL as
' literals and which as parameters. DB등록_Click saves the header through 주문서_수정등록 and then copies
' the form into the selected search-grid row with UPDATE_GRID. 화면정리_ clears the form and ends with
' LOAD_리스트 so the list grid gets its columns back, and each finished cell edit recomputes the
' total through 주문서합계.
Imports System.Data.OleDb

Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when any step raises an error. Every error, including one from REG_고객전화번호
    ''' before the transaction opens, goes to the handler at the end, which shows a message and
    ''' rolls back only while a transaction is still open.
    ''' </summary>
    Public Function 주문서리스트_등록() As Boolean
        Dim I_COMMNAD As OleDbCommand
        Dim TEMP_ROW As Integer, INSERT_STRING As String, UPDATE_STRING As String, TEMP_string As String
        Dim Table_Type As DataTable
        Dim TEMP_COUNT As Integer
        Dim INSERT_OK As Boolean
        Dim I_TRANS As OleDbTransaction = Nothing

        INSERT_OK = True
        TEMP_COUNT = 0
        On Error GoTo Error_Renamed

        ' Runs outside the transaction, so contact details written here stay in place even when
        ' the list insert later fails and is rolled back.
        Call REG_고객전화번호(TB발주처.Text, TB고객담당자.Text, TB직급.Text,
                          TBTEL.Text, TBFAX.Text, TBHP.Text, TB메일.Text, TB고객부서.Text)

        ' Every saved line for this order number is deleted first, so the inserts below replace
        ' the whole list rather than add to it. Rows deleted here are restored by the rollback in
        ' the handler if a later insert fails.
        I_TRANS = PROJECT_CNN.BeginTransaction()
        UPDATE_STRING = "DELETE FROM [주문서리스트] WHERE [주문서번호] = ? "
        I_COMMNAD = New OleDbCommand(UPDATE_STRING, PROJECT_CNN, I_TRANS)
        I_COMMNAD.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        I_COMMNAD.ExecuteNonQuery()

        ' The grid's final row is the new-row placeholder, so one real line needs at least two
        ' rows. With fewer, only the delete above runs and the order is left with no saved lines.
        If DataGridViewList.RowCount >= 2 Then
            '[주문서정보]를 등록하는 SQL문 작성
            INSERT_STRING = "INSERT INTO [주문서리스트] ( [주문서번호], "
            ' Column names come from each grid column's DataPropertyName in column index order,
            ' and the values below are built in the same order, so the two lists line up.
            For Counter = 0 To DataGridViewList.ColumnCount - 1
                INSERT_STRING &= " [" & DataGridViewList.Columns(Counter).DataPropertyName & "]"
                If Counter < DataGridViewList.ColumnCount - 1 Then
                    INSERT_STRING &= ", "
                End If
            Next Counter


            ' Holds one flag per grid row, placeholder included. Each flag is set when that row's
            ' 주문취소 cell is reached, and the array keeps its values after this method returns.
            ReDim 주문취소(DataGridViewList.RowCount - 1)
            Dim REG_DATA As Boolean = False

            INSERT_STRING &= " ) Values ( ?, "

            ' REG_DATA decides whether the row is saved. It becomes True for a checked Boolean, a
            ' positive 수량 or 단가, a non-empty text cell or a checked 주문취소, so a row holding only
            ' zeros, blanks and unchecked boxes is dropped, for example 품명 blank with 수량 0 and 단가
            ' 0.
            For TEMP_ROW = 0 To DataGridViewList.RowCount - 2
                TEMP_string = ""
                REG_DATA = False
                Dim ROW_PARAMS As New List(Of Object)
                For Counter = 0 To DataGridViewList.ColumnCount - 1

                    ' COUMN_TYPE 0 (numeric or Boolean, as set by LOAD_리스트) puts the value into
                    ' the SQL text as a literal: null becomes 0 and a Boolean becomes 1 or 0.
                    If COUMN_TYPE(Counter) = 0 Then
                        If TypeOf DataGridViewList.Item(Counter, TEMP_ROW).Value Is System.DBNull Then
                            TEMP_string &= "0"
                        Else
                            If DataGridViewList.Item(Counter, TEMP_ROW).FormattedValueType.Name = "Boolean" Then
                                TEMP_string += IIf(DataGridViewList.Item(Counter, TEMP_ROW).Value, "1", "0")
                                If DataGridViewList.Item(Counter, TEMP_ROW).Value Then
                                    REG_DATA = True
                                End If
                            Else
                                ' The empty Then branch means only 수량 and 단가 can mark a row for
                                ' saving among numeric columns, but every numeric value is still
                                ' written.
                                If Not (DataGridViewList.Columns("수량").Index = Counter Or DataGridViewList.Columns("단가").Index = Counter) Then
                                Else
                                    If DataGridViewList.Item(Counter, TEMP_ROW).Value > 0 Then REG_DATA = True
                                End If
                                TEMP_string &= DataGridViewList.Item(Counter, TEMP_ROW).Value.ToString
                            End If
                        End If
                    Else
                        ' For text columns, a null becomes an empty quoted literal, while a
                        ' non-null value becomes a ? placeholder with its value queued in
                        ' ROW_PARAMS.
                        If TypeOf DataGridViewList.Item(Counter, TEMP_ROW).Value Is System.DBNull Then
                            ' A blank 납품예정 is filled from the requested delivery date when 수량 is
                            ' positive. It takes characters 3-4, 6-7 and 9-10 of CB요청납기_C.Text, so
                            ' text laid out as yyyy-MM-dd gives yyMMdd.
                            If Counter = DataGridViewList.Columns("납품예정").Index Then
                                If TypeOf DataGridViewList.Item(DataGridViewList.Columns("수량").Index, TEMP_ROW).Value Is System.DBNull Then
                                    TEMP_string &= "''"
                                ElseIf Val(DataGridViewList.Item(DataGridViewList.Columns("수량").Index, TEMP_ROW).Value) > 0 Then
                                    TEMP_string &= "'" & Mid(CB요청납기_C.Text, 3, 2) & Mid(CB요청납기_C.Text, 6, 2) & Mid(CB요청납기_C.Text, 9, 2) & "'"
                                Else
                                    TEMP_string &= "''"
                                End If
                            Else
                                TEMP_string &= "''"
                            End If
                        Else
                            TEMP_string += "?"
                            ROW_PARAMS.Add(DataGridViewList.Item(Counter, TEMP_ROW).Value)
                            If DataGridViewList.Item(Counter, TEMP_ROW).Value <> "" Then
                                REG_DATA = True
                            End If
                        End If
                    End If
                    If Counter < DataGridViewList.ColumnCount - 1 Then
                        TEMP_string &= ", "
                    End If
                    ' Runs after this column's value has been appended. It only records the cancel
                    ' flag and may mark the row for saving.
                    If Counter = DataGridViewList.Columns("주문취소").Index Then
                        If TypeOf DataGridViewList.Item(Counter, TEMP_ROW).Value Is System.DBNull Then
                            주문취소(TEMP_ROW) = 0
                        Else
                            주문취소(TEMP_ROW) = IIf(DataGridViewList.Item(Counter, TEMP_ROW).Value = True, 1, 0)
                            If 주문취소(TEMP_ROW) = 1 Then
                                REG_DATA = True
                            End If

                        End If
                    End If
                Next Counter

                If REG_DATA = True Then
                    TEMP_string &= " ) "
                    TEMP_string = INSERT_STRING & TEMP_string

                    ' OleDb binds ? placeholders by position, not by name. The order number is
                    ' added first to match the leading ? in INSERT_STRING, and the ROW_PARAMS
                    ' follow in the order the text columns were met.
                    I_COMMNAD = New OleDbCommand(TEMP_string, PROJECT_CNN, I_TRANS)
                    I_COMMNAD.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
                    For Each PARAM_VALUE In ROW_PARAMS
                        I_COMMNAD.Parameters.AddWithValue("@P" & I_COMMNAD.Parameters.Count, PARAM_VALUE)
                    Next
                    I_COMMNAD.ExecuteNonQuery()
                End If
            Next TEMP_ROW
            Call DataGridViewList_ColorChange()
        End If
        ' Clearing I_TRANS after the commit keeps the handler from rolling back a committed
        ' transaction. On success, execution falls through the label with Err.Number at 0.
        I_TRANS.Commit()
        I_TRANS = Nothing
Error_Renamed:
        If Err.Number <> 0 Then
            INSERT_OK = False
            If I_TRANS IsNot Nothing Then I_TRANS.Rollback()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]", , "주문서리스트_DB등록오류")
        End If

        Return INSERT_OK

    End Function


    ''' <summary>
    ''' Binds the list table's columns to DataGridViewList and records in COUMN_TYPE, for each
    ''' column, whether 주문서리스트_등록 writes it as a literal (0) or binds it as a parameter (1).
    ''' </summary>
    Public Sub LOAD_리스트()
        Dim SQL_STRING As String
        SQL_STRING = "SELECT   [NO], [품명],[옥내외],[수량],[방향],[풍량],[정압],[온도],[HP],[P],[V],[HZ],[사양]," &
                    "[케이싱],[임펠라],[축],[단가],[납품예정],[입고일자],[출하일자],[납기완료],[계산서일자]," &
                    "[장비번호],[비고],[주문취소] "
        ' Filters on a fixed order number rather than the form's, so the grid gets the column
        ' layout plus only rows stored under that number.
        SQL_STRING &= " FROM [주문서리스트] where [주문서번호] = '9999999' "
        Dim TEMP_TABLE = New DataTable
        d_Adapter = New OleDbDataAdapter(SQL_STRING, PROJECT_CNN)
        TEMP_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        TEMP_TABLE.Clear()
        d_Adapter.Fill(TEMP_TABLE)

        Dim Counter As Integer
        For Counter = 0 To TEMP_TABLE.Columns.Count - 1
            ' Numeric and Boolean columns share code 0. Any other type, such as string or date,
            ' gets 1.
            If TEMP_TABLE.Columns(Counter).DataType.Name = "Double" Or TEMP_TABLE.Columns(Counter).DataType.Name = "Single" Or TEMP_TABLE.Columns(Counter).DataType.Name = "Integer" Or TEMP_TABLE.Columns(Counter).DataType.Name = "Int32" Or TEMP_TABLE.Columns(Counter).DataType.Name = "Long" Then
                COUMN_TYPE(Counter) = 0
            ElseIf TEMP_TABLE.Columns(Counter).DataType.Name = "Boolean" Then
                COUMN_TYPE(Counter) = 0
            Else
                COUMN_TYPE(Counter) = 1
            End If
        Next Counter
        ' 주문서리스트_등록 reads COUMN_TYPE by grid column index, so it depends on the grid's columns
        ' following this table's column order.
        DataGridViewList.DataSource = TEMP_TABLE
    End Sub


    ''' <summary>
    ''' With the default NO of 0, copies the form's header fields into the selected row of
    ''' DataGridView through Grid_Set_Data. With any other value, it reloads DataGridView from [주문서]
    ''' for the current order number and returns.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional ByVal NO As Integer = 0)
        Dim TEMP_data As String
        Dim TEMP_CurrentCell_Row As Integer
        Dim Update_VALID As Boolean
        Update_VALID = False

        On Error GoTo ERROR_

        If NO = 0 Then
            ' Raises an error when no row is selected. The handler at ERROR_ then only shows a
            ' message.
            TEMP_CurrentCell_Row = DataGridView.CurrentRow.Index
            Update_VALID = True
        Else
            ' SELECT_STRING supplies the column list; only the FROM clause and the parameterized
            ' filter are added here.
            TEMP_data = SELECT_STRING
            TEMP_data &= " FROM [주문서] where [주문서번호] = ?"
            정보목록_table = New DataTable
            Dim SELECT_COMMAND As New OleDbCommand(TEMP_data, PROJECT_CNN)
            SELECT_COMMAND.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
            d_Adapter = New OleDbDataAdapter(SELECT_COMMAND)
            정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            정보목록_table.Clear()
            d_Adapter.Fill(정보목록_table)
            DataGridView.DataSource = 정보목록_table
            Exit Sub
        End If

        Call Grid_Set_Data(TB주문서번호.Text, DataGridView, "주문서번호", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB발주처.Text, DataGridView, "발주처", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB현장명.Text, DataGridView, "현장명", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB작성자.Text, DataGridView, "작성자", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB접수일, DataGridView, "접수일", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB요청납기, DataGridView, "요청납기", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB출하일.Text, DataGridView, "출하일자", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB결재조건.Text, DataGridView, "결재조건", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB결재조건1.Text, DataGridView, "결재조건1", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB고객관리번호.Text, DataGridView, "고객관리번호", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB납품장소.Text, DataGridView, "납품장소", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB용도.Text, DataGridView, "용도", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB특이사항.Text, DataGridView, "특이사항", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(고객요청사항.Text, DataGridView, "고객요청사항", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(검수결과.Text, DataGridView, "검수결과", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB고객담당자.Text, DataGridView, "고객담당자", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB주문취소.Checked, DataGridView, "주문취소", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB모터구매.Text, DataGridView, "모터구매", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB사급모터.Text, DataGridView, "사급모터", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB부가세.SelectedIndex, DataGridView, "부가세", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB주문변경사항.Text, DataGridView, "주문변경사항", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB인수자.Text, DataGridView, "인수자", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TBTEL1.Text, DataGridView, "인수전화번호", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(예상금액.Text, DataGridView, "예상금액", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB운송.Text, DataGridView, "운송", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB증권.Text, DataGridView, "증권", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB계산서담당자.Text, DataGridView, "계산서담당자", TEMP_CurrentCell_Row)
        ' Check boxes are stored in the grid as 1 or 0 rather than True or False.
        Call Grid_Set_Data(IIf(CB입회검사유무.Checked, 1, 0), DataGridView, "입회검사유무", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(IIf(CBITP.Checked, 1, 0), DataGridView, "ITP", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB검사일.Text, DataGridView, "검사일", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB검사업체.Text, DataGridView, "검사업체", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB검사이메일.Text, DataGridView, "검사이메일", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB검사담당자.Text, DataGridView, "검사담당자", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB검사연락처.Text, DataGridView, "검사연락처", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB팬색상.Text, DataGridView, "팬색상", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB하도.Text, DataGridView, "하도", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB중도.Text, DataGridView, "중도", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB상도.Text, DataGridView, "상도", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB커버색상.Text, DataGridView, "커버색상", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB포장방법.Text, DataGridView, "포장방법", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(CB방진업체.Text, DataGridView, "방진업체", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB모터대리점.Text, DataGridView, "모터대리점", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB모터대리점TEL.Text, DataGridView, "모터대리점TEL", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(공정사진요청, DataGridView, "공정사진요청", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(완성사진요청, DataGridView, "완성사진요청", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(공정사진저장, DataGridView, "공정사진저장", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(완성사진저장, DataGridView, "완성사진저장", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(사진발송, DataGridView, "사진발송", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(검사완료, DataGridView, "검사완료", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(TB_성적서발송, DataGridView, "성적서발송", TEMP_CurrentCell_Row)
        Call Grid_Set_Data(모터사급, DataGridView, "모터사급", TEMP_CurrentCell_Row)
        ' Keeps normal completion out of the handler.
        Exit Sub

ERROR_:

        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                   "[에러내용]:[" & Err.Description & "]")
        End If
    End Sub

    ''' <summary>
    ''' Resets the order form to blank or default values, sets both date pickers to today, rebinds
    ''' the list grid and finally fills the author from GET_성명.
    ''' </summary>
    Public Sub 화면정리_()

        TB부가세.SelectedIndex = 0

        CB운송.Text = "상차(현불)"
        TB증권.Text = "계약(%)" & vbCrLf &
                          "선급(%)" & vbCrLf &
                          "하자(%)납품후" & vbCrLf &
                          "하자(%)시운전" & vbCrLf &
                          "지정일자 0 개월"

        ' Chr(34) sets the text to a single double-quote character.
        TB계산서담당자.Text = Chr(34)
        CB입회검사유무.Checked = False
        CBITP.Checked = False

        TB검사일.Text = ""
        TB검사업체.Text = ""
        TB검사이메일.Text = ""
        TB검사담당자.Text = ""
        TB검사연락처.Text = ""

        CB팬색상.Text = "표준"
        CB하도.Text = "표준"
        CB중도.Text = "표준"
        CB상도.Text = "표준"
        CB커버색상.Text = "표준"
        CB포장방법.Text = "표준(랩)"

        CB방진업체.Text = "없음"
        TB모터대리점.Text = ""
        TB모터대리점TEL.Text = ""

        TB용도.Text = "공조"
        TB주문서번호.Text = ""
        TB발주처.Text = ""
        TB현장명.Text = ""
        CB작성자.Text = ""
        TB고객관리번호.Text = ""
        TB납품장소.Text = ""
        TB결재조건.Text = "정기"
        TB결재조건1.Text = "계(%),중(%),잔(%),A/S(%)"
        TB특이사항.Text = ""
        고객요청사항.Text = ""
        검수결과.Text = ""
        TB고객담당자.Text = ""
        TBTEL.Text = ""
        TB모터구매.Text = "효성"
        TB사급모터.Text = ""
        TB출하일.Text = ""
        TB주문취소.Checked = False

        TB부가세.SelectedIndex = 0


        TB주문변경사항.Text = ""

        Dim TEMP_DATE As Date
        ' Rebuilds today's date from its parts, giving a value with no time of day.
        TEMP_DATE = CDate(Today.Year & "-" & Today.Month & "-" & Today.Day)
        CB접수일_C.Text = TEMP_DATE
        CB요청납기_C.Text = TEMP_DATE

        Dim TEMP_TABLE = New DataTable
        TEMP_TABLE.Locale = System.Globalization.CultureInfo.InvariantCulture
        TEMP_TABLE.Clear()
        ' LOAD_리스트 below replaces this table with one that has the list columns and also refreshes
        ' COUMN_TYPE.
        DataGridViewList.DataSource = TEMP_TABLE

        ' These texts act as visible prompts inside otherwise empty fields.
        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"
        TB고객부서.Text = "고객부서"
        TB인수자.Text = ""
        TBTEL1.Text = "인수자전화번호"
        TB특이사항.Text = ""

        LOAD_리스트()
        CB작성자.Text = GET_성명(False)

    End Sub

    Private Sub 화면정리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        화면정리_()
    End Sub

    ''' <summary>
    ''' Runs when the search fields gain focus, not when their text changes. Selecting existing text
    ''' lets typing replace it. The sender is cast to TextBox, so each control in the Handles list
    ''' has to be one.
    ''' </summary>
    Private Sub TB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB주문서번호검색.GotFocus, TB현장명검색.GotFocus, TB작성시작일.GotFocus, TB작성종료일.GotFocus, TB요청시작일.GotFocus, TB요청종료일.GotFocus, CB고객관리번호.GotFocus
        Dim TEMP_CONROL As TextBox
        TEMP_CONROL = CType(sender, TextBox)

        If TEMP_CONROL.Text <> "" Then TEMP_CONROL.SelectAll()
    End Sub

    ''' <summary>
    ''' After a yes/no prompt, deletes the order whose 주문서번호 sorts highest from both [주문서] and
    ''' [주문서리스트], then reruns 주문서검색 with an empty filter.
    ''' </summary>
    Private Sub BT주문서삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("마지막 주문서를 삭제하시겠습니까?", vbYesNo) = vbYes Then
            Dim I_COMMNAD As OleDbCommand
            Dim SQL_STRING As String
            Dim TEMP_data As String
            On Error GoTo Error_
            ' Only the first row of the descending sort is read, so this ordering decides which
            ' order counts as the last one.
            SQL_STRING = "SELECT  [주문서번호] FROM [주문서]  order by [주문서번호] desc "
            I_COMMNAD = New OleDbCommand(SQL_STRING, PROJECT_CNN)
            Dim TEMP_reader As OleDbDataReader
            TEMP_reader = I_COMMNAD.ExecuteReader

            Dim TEMP_주문서번호 As String


            If TEMP_reader.Read Then
                TEMP_주문서번호 = TEMP_reader.GetValue(0)
            Else
                TEMP_주문서번호 = ""
            End If

            TEMP_reader.Close()

            ' With no orders in the table, nothing is deleted and no message is shown.
            If TEMP_주문서번호 = "" Then Exit Sub

            ' The two deletes run without a transaction. If the second fails, the header row is
            ' already gone and the handler only reports the error.
            TEMP_data = "DELETE FROM [주문서] WHERE [주문서번호] = ? "
            I_COMMNAD = New OleDbCommand(TEMP_data, PROJECT_CNN)
            I_COMMNAD.Parameters.AddWithValue("@주문서번호", TEMP_주문서번호)
            I_COMMNAD.ExecuteNonQuery()

            TEMP_data = "DELETE FROM [주문서리스트] WHERE [주문서번호] = ? "
            I_COMMNAD = New OleDbCommand(TEMP_data, PROJECT_CNN)
            I_COMMNAD.Parameters.AddWithValue("@주문서번호", TEMP_주문서번호)
            I_COMMNAD.ExecuteNonQuery()

            MsgBox("마지막 주문서가 삭제되었습니다")
            주문서검색("")
' The handler sits inside the If block, so an error jumps here, while a No answer never reaches
' it.
Error_:
            If Err.Number <> 0 Then
                MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf &
                       "[에러내용]:[" & Err.Description & "]")
            End If
        End If
    End Sub

    '-------------------------------------------------------------
    '-변경사항을 DB에 적용한다
    '-------------------------------------------------------------
    Private Sub DB등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves the order header and copies it into the search grid. Stops early on a No answer,
        ' when no order number is loaded, or when 날짜체크 returns True.
        If MsgBox("DB만 등록하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim TEMP_COUNT As Integer
        TEMP_COUNT = 0
        If TB주문서번호.Text = "" Then
            MsgBox("주문서를 선택하신후에 수정등록하세요?")
            Exit Sub
        End If

        If 날짜체크() Then Exit Sub
        ' When NON_EXIST_ERP_CUST_CODE reports the customer missing, a modal registration form
        ' opens with the name prefilled. Saving continues once it closes, whatever was done there.
        If NON_EXIST_ERP_CUST_CODE(TB발주처.Text) Then
            Dim tempform = New frm_SA_거래처코드등록()
            tempform.거래처_명 = TB발주처.Text
            tempform.ShowDialog()
        End If

        ' Every period in the expected amount becomes a comma, so "1.500.000" is saved as
        ' "1,500,000".
        If 예상금액.Text.Contains(".") Then 예상금액.Text = 예상금액.Text.Replace(".", ",")
        ' Runs before the save and before UPDATE_GRID copies TB출하일 into the grid.
        Call TB출하일_SETTING()
        Call 주문서_수정등록(True)
        ' With no argument, writes the form fields into the selected grid row instead of reloading
        ' the grid.
        Call UPDATE_GRID()

        Me.Text = "수주사양서관리 => " & Module_영업관리.계약매출_SUM(0, "00", False)

    End Sub


    '-------------------------------------------------------------------------
    '-주문서 합계금액 계산
    '-------------------------------------------------------------------------
    Private Sub 주문서합계금액(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewList.CellEndEdit
        ' Recalculates the total after every finished cell edit in the list grid.
        Call 주문서합계()
    End Sub


    ''' <summary>
    ''' Sums 수량 × 단가 over lines that are not cancelled, shows the result in 주문서_합계, and paints
    ''' cancelled lines cyan and live lines white.
    ''' </summary>
    Public Sub 주문서합계()
        Dim KEY_RECORD As Boolean
        KEY_RECORD = False
        Dim HAP_주문서 As Double
        Dim MNY_CHK As Integer
        Dim TEMP_납기 As String
        Dim TEMP_SELECT_DATE As String
        Dim REQURE_DATE As String
        Dim DELIVERY_DATE As String
        HAP_주문서 = 0

        ' ERROR_DATE is a one-shot skip: when set, this call clears it and does nothing else, so
        ' the next call recalculates.
        If ERROR_DATE Then
            ERROR_DATE = False
            Exit Sub
        End If

        TEMP_납기 = Format(CB요청납기_C.Value.Year, "0000") &
                        Format(CB요청납기_C.Value.Month, "00") &
                        Format(CB요청납기_C.Value.Day, "00")

        TEMP_SELECT_DATE = ""
        REQURE_DATE = ""
        DELIVERY_DATE = ""


        DataGridViewList_ColorChange()

        For MNY_CHK = 0 To DataGridViewList.RowCount - 1
            ' Rows missing 품명, 단가 or 수량 are skipped and keep their current colour.
            If TypeOf DataGridViewList.Item(DataGridViewList.Columns("품명").Index, MNY_CHK).Value Is System.DBNull Then Continue For
            If TypeOf DataGridViewList.Item(DataGridViewList.Columns("단가").Index, MNY_CHK).Value Is System.DBNull Then Continue For
            If TypeOf DataGridViewList.Item(DataGridViewList.Columns("수량").Index, MNY_CHK).Value Is System.DBNull Then Continue For

            ' A null cancel cell is set to False in the grid, and the line is counted as live.
            If TypeOf DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, MNY_CHK).Value Is System.DBNull Then
                DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, MNY_CHK).Value = False
                HAP_주문서 += Val(DataGridViewList.Item(DataGridViewList.Columns("수량").Index, MNY_CHK).Value) * Val(DataGridViewList.Item(DataGridViewList.Columns("단가").Index, MNY_CHK).Value)
                DataGridViewList.Rows(MNY_CHK).DefaultCellStyle.BackColor = Color.White
            Else
                If DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, MNY_CHK).Value = False Then
                    HAP_주문서 += Val(DataGridViewList.Item(DataGridViewList.Columns("수량").Index, MNY_CHK).Value) * Val(DataGridViewList.Item(DataGridViewList.Columns("단가").Index, MNY_CHK).Value)
                    DataGridViewList.Rows(MNY_CHK).DefaultCellStyle.BackColor = Color.White
                ElseIf DataGridViewList.Item(DataGridViewList.Columns("주문취소").Index, MNY_CHK).Value = True Then
                    DataGridViewList.Rows(MNY_CHK).DefaultCellStyle.BackColor = Color.Cyan
                End If
            End If
            '주문금액 합계
        Next MNY_CHK

        주문서_합계.Text = Format(HAP_주문서, "###,###,##0")
        DataGridViewList_RowsAdded()
        If KEY_RECORD = True Then
            ERROR_DATE = True
            Label26.Text = "날짜입력 오류."
        Else
            Label26.Text = "첫줄 더블클릭=>계산서일자 전체적용"
        End If

    End Sub

End Class
End Namespace
