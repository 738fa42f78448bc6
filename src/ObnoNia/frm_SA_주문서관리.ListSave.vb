Imports _CommonLogic._Commonlogic
Imports _Control._Control
Imports _Validation._Validation
Imports System.Data.OleDb
Imports _Db._Db_Process_
Imports _MultiLanguageGS._MultiLanguageGS
Imports _Common_Lib._Common_Lib

Namespace ObnoNia
Partial Public Class frm_SA_주문서관리
    Inherits System.Windows.Forms.Form

    Public Function 주문서리스트_등록() As Boolean

        On Error GoTo ERROR_RTN

        주문서리스트_등록 = True


        Dim strSQL As String
        Dim str바코드 As String
        Dim 기존작업진행 As Int32
        Dim bLastColumn As Boolean
        Dim Tran As System.Data.OleDb.OleDbTransaction = Nothing

        기존작업진행 = 0

        ' The old lines are deleted and the new ones written in one transaction on CNN, where the
        ' lines are written: an error on the way rolls it back, so the saved lines stay as they were.
        Tran = CNN.BeginTransaction
        ' Both tables are cleared for this order number before anything is inserted, so each save
        ' rewrites every line rather than merging with the saved ones.
        strSQL = "DELETE FROM [주문서리스트] WHERE [주문서번호] = ? "
        Dim cmdDelete As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, CNN, Tran)
        cmdDelete.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        cmdDelete.ExecuteNonQuery()

        strSQL = "DELETE FROM 주문서리스트_SUM WHERE [주문서번호] = ? "
        Dim cmdDelete1 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, CNN, Tran)
        cmdDelete1.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
        cmdDelete1.ExecuteNonQuery()

        ' The contact fields from the header are registered on each save, even when the grid holds
        ' no lines to write.
        REG_고객전화번호(TB발주처.Text, TB고객담당자.Text, TB직급.Text, TBTEL.Text, TBFAX.Text, TBHP.Text, TB메일.Text, TB고객부서.Text)

        ' The last grid row is never saved, so with fewer than two rows the commit only keeps the
        ' two deletes and the order ends up with no lines; the colour refresh at the end is
        ' skipped on this path.
        If DataGridViewList.RowCount < 2 Then Tran.Commit() : Exit Function

        Dim strColum As String
        strColum = "INSERT INTO [주문서리스트] ( [주문서번호], "

        ' One cancel flag per grid row, filled in the column loop below: 1 for a cancelled line, 0
        ' otherwise, with DBNull counted as 0.
        ReDim 주문취소(DataGridViewList.RowCount - 1)

        For Row = 0 To DataGridViewList.RowCount - 2

            strColum = "INSERT INTO 주문서리스트 ("

            strSQL = ""
            INSERT_MAKE(strColum, strSQL, "주문서번호", TB주문서번호.Text)

            ' Every grid column becomes one INSERT column under its DataPropertyName. bLastColumn
            ' is True only for the final column, the same flag that the summary insert passes on
            ' its last call.
            For intCol = 0 To DataGridViewList.ColumnCount - 1

                If intCol = DataGridViewList.ColumnCount - 1 Then
                    bLastColumn = True
                Else
                    bLastColumn = False
                End If

                If TypeOf DataGridViewList.Item(intCol, Row).Value Is System.DBNull Then
                    ' COUMN_TYPE is indexed by grid column here, while LOAD_리스트 fills it by
                    ' DataTable column, so the grid columns must keep the table's order. Empty
                    ' numeric or Boolean cells are written as 0 and the rest as "".
                    If COUMN_TYPE(intCol) = 0 Then
                        INSERT_MAKE(strColum, strSQL, DataGridViewList.Columns.Item(intCol).DataPropertyName, 0, bLastColumn)
                    Else
                        INSERT_MAKE(strColum, strSQL, DataGridViewList.Columns.Item(intCol).DataPropertyName, "", bLastColumn)
                    End If
                Else
                    If DataGridViewList.Columns(intCol).ValueType.Name = "Boolean" Then
                        str바코드 = UCase(DataGridViewList.Item(intCol, Row).Value.ToString)
                        ' A Boolean cell's text holds a T only for True, so "True" is written as 1
                        ' and "False" as 0.
                        If str바코드.Contains("T") Then
                            INSERT_MAKE(strColum, strSQL, DataGridViewList.Columns.Item(intCol).DataPropertyName, 1, bLastColumn)
                        Else
                            INSERT_MAKE(strColum, strSQL, DataGridViewList.Columns.Item(intCol).DataPropertyName, 0, bLastColumn)
                        End If

                    Else
                        INSERT_MAKE(strColum, strSQL, DataGridViewList.Columns.Item(intCol).DataPropertyName, DataGridViewList.Item(intCol, Row).Value, bLastColumn)

                    End If
                End If

                If intCol = DataGridViewList.Columns("주문취소").Index Then
                    If TypeOf DataGridViewList.Item(intCol, Row).Value Is System.DBNull Then
                        주문취소(Row) = 0
                    Else
                        주문취소(Row) = IIf(DataGridViewList.Item(intCol, Row).Value = True, 1, 0)
                    End If

                End If

            Next


            ' The line is inserted before the NO check below, so a row with an empty NO is still
            ' saved to 주문서리스트 but gets no work-order update and no summary row.
            Dim cmdWO As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strColum & strSQL, CNN, Tran)
            cmdWO.ExecuteNonQuery()

            '==============================================================================================================================
            Dim str_NO As String = ""
            Dim s품명 As String = ""
            Dim n_수량 As Double
            Dim str_HP As String = ""
            Dim str_P As String = ""
            Dim str_V As String = ""
            Dim str_HZ As String = ""
            Dim n_단가 As Double
            Dim NOW_DATE As Date
            Dim str_주문취소 As String = ""
            Dim str_납품예정 As String = ""
            Dim str_출하일자 As String = ""
            Dim str_입고일자 As String = ""
            Dim str_납기완료 As String = ""
            Dim str_STEP As String
            Dim str_계산서일자 As String = ""
            Dim str_계약일 As String = ""

            str_STEP = ""

            str_계약일 = ""
            ' CDate raises on text that is not a date. That error jumps to ERROR_RTN and rolls
            ' back the whole save. The contract date is kept as six digits: two each for the year
            ' mod 100, the month and the day.
            NOW_DATE = CDate(CB접수일_C.Text)
            str_계약일 = Format(NOW_DATE.Year Mod 100, "00") & Format(NOW_DATE.Month, "00") & Format(NOW_DATE.Day, "00")

            Grid_Data(str_NO, DataGridViewList, "NO", Row)
            ' Rows without NO stop here, because NO is the key that matches the work-order rows
            ' below.
            If str_NO = "" Then
                Continue For
            End If

            Grid_Data(s품명, DataGridViewList, "품명", Row)
            Grid_Data(n_수량, DataGridViewList, "수량", Row)
            Grid_Data(str_HP, DataGridViewList, "HP", Row)
            Grid_Data(str_P, DataGridViewList, "P", Row)
            Grid_Data(str_V, DataGridViewList, "V", Row)
            Grid_Data(str_HZ, DataGridViewList, "HZ", Row)
            Grid_Data(n_단가, DataGridViewList, "단가", Row)
            Grid_Data(str_주문취소, DataGridViewList, "주문취소", Row)
            ' Only the text "FALSE", in any case, counts as not cancelled. Any other text,
            ' including empty, gives 1, and a 1 here keeps the summary insert below from running.
            If UCase(str_주문취소) = "FALSE" Then
                str_주문취소 = 0
            Else
                str_주문취소 = 1
            End If


            Grid_Data(str_납품예정, DataGridViewList, "납품예정", Row)

            Grid_Data(str_출하일자, DataGridViewList, "출하일자", Row)
            Grid_Data(str_입고일자, DataGridViewList, "입고일자", Row)
            Grid_Data(str_납기완료, DataGridViewList, "납기완료", Row)
            ' The same rule as for 주문취소: anything but "FALSE" gives 1, and a 1 makes the status
            ' 납품완료 further down.
            If UCase(str_납기완료) = "FALSE" Then
                str_납기완료 = 0
            Else
                str_납기완료 = 1
            End If
            Grid_Data(str_계산서일자, DataGridViewList, "계산서일자", Row)

            ' WORKING_ORDER_T UPDATE
            '==================================================================
            strSQL = " UPDATE WORKING_ORDER_T SET "
            ' A shipping date sets 작업진행 to 3, and a received date alone sets it to 2. Whenever
            ' either date is present, the 작업진행 call comes last and carries True, so the SET list
            ' always ends there.
            If str_출하일자 <> "" Then
                UPDATE_MAKE(strSQL, "출하일자", str_출하일자)
            End If
            If str_입고일자 <> "" Then
                UPDATE_MAKE(strSQL, "완료일자", str_입고일자)
            End If
            If str_출하일자 <> "" Then
                UPDATE_MAKE(strSQL, "작업진행", 3, True)
            ElseIf str_입고일자 <> "" Then
                UPDATE_MAKE(strSQL, "작업진행", 2, True)
            End If


            ' With neither date, the UPDATE text is built but never run.
            If str_출하일자 <> "" Or str_입고일자 <> "" Then
                strSQL = strSQL & vbCrLf & " WHERE 주문서번호 = ? and NO = ?"
                Dim cmdWO_Update As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, CNN, Tran)
                cmdWO_Update.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
                cmdWO_Update.Parameters.AddWithValue("@NO", str_NO)
                cmdWO_Update.ExecuteNonQuery()
            End If
            '==================================================================
            ' WORKING_ORDER_LIST_T UPDATE
            '==================================================================
            strSQL = " UPDATE WORKING_ORDER_LIST_T SET "
            If str_출하일자 <> "" Then
                UPDATE_MAKE(strSQL, "출하일자", str_출하일자)
            End If
            If str_입고일자 <> "" Then
                UPDATE_MAKE(strSQL, "완료일자", str_입고일자)
            End If
            If str_출하일자 <> "" Then
                UPDATE_MAKE(strSQL, "작업진행", 3, True)
            ElseIf str_입고일자 <> "" Then
                UPDATE_MAKE(strSQL, "작업진행", 2, True)
            End If


            If str_출하일자 <> "" Or str_입고일자 <> "" Then
                ' Work-order list rows are also matched by 출고대장번호_LIST containing "order-NO". For
                ' example, order number A1 with NO 3 searches for %A1-3%.
                strSQL = strSQL & vbCrLf & " WHERE (주문서번호 = ? and NO = ? ) OR "
                strSQL = strSQL & vbCrLf & "       (출고대장번호_LIST LIKE ? ) "
                Dim cmdWO_Update As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, CNN, Tran)
                cmdWO_Update.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
                cmdWO_Update.Parameters.AddWithValue("@NO", str_NO)
                cmdWO_Update.Parameters.AddWithValue("@출고대장번호_LIST", "%" & TB주문서번호.Text & "-" & str_NO & "%")
                cmdWO_Update.ExecuteNonQuery()
            End If
            '==================================================================

            strColum = "INSERT INTO 주문서리스트_SUM ("

            strSQL = ""
            INSERT_MAKE(strColum, strSQL, "주문서번호", TB주문서번호.Text)
            INSERT_MAKE(strColum, strSQL, "담당자", CB작성자.Text)
            INSERT_MAKE(strColum, strSQL, "수량", n_수량)
            INSERT_MAKE(strColum, strSQL, "단가", n_단가)
            INSERT_MAKE(strColum, strSQL, "NO", str_NO)
            INSERT_MAKE(strColum, strSQL, "품명", s품명)
            INSERT_MAKE(strColum, strSQL, "HP", str_HP)
            INSERT_MAKE(strColum, strSQL, "P", str_P)
            INSERT_MAKE(strColum, strSQL, "V", str_V)
            INSERT_MAKE(strColum, strSQL, "HZ", str_HZ)
            INSERT_MAKE(strColum, strSQL, "계약일", str_계약일)
            INSERT_MAKE(strColum, strSQL, "납품예정", str_납품예정)
            INSERT_MAKE(strColum, strSQL, "출하일자", str_출하일자)
            INSERT_MAKE(strColum, strSQL, "입고일자", str_입고일자)
            INSERT_MAKE(strColum, strSQL, "납기완료", str_납기완료)
            INSERT_MAKE(strColum, strSQL, "계산서일자", str_계산서일자)

            ' The status is chosen by priority. Completion or a shipping date wins, then an
            ' invoice date, then a received date, otherwise 요청납기. For example, invoice and
            ' received dates with no shipping date and 납기완료 FALSE give 계산선발행.
            If Val(str_납기완료) = 1 Or str_출하일자 <> "" Then
                str_STEP = "납품완료"
            ElseIf str_계산서일자 <> "" Then
                str_STEP = "계산선발행"
            ElseIf str_입고일자 <> "" Then
                str_STEP = "제품입고"
            Else
                str_STEP = "요청납기"

            End If

            INSERT_MAKE(strColum, strSQL, "NOW_STS", str_STEP, True)

            strSQL = strColum & strSQL

            ' Cancelled lines stay in 주문서리스트 but get no summary row.
            If Val(str_주문취소) = 0 Then
                Dim cmdWO1 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, CNN, Tran)
                cmdWO1.ExecuteNonQuery()
            End If

        Next
        ' The grid is recoloured only after a commit that wrote lines.
        Tran.Commit()
        DataGridViewList_ColorChange()

ERROR_RTN:

        If Err.Number <> 0 Then
            주문서리스트_등록 = False
            ' After Commit the transaction's Connection is Nothing, so an error raised later, as
            ' in the colour refresh, skips the rollback. An error before BeginTransaction leaves
            ' Tran as Nothing and skips it too.
            If Tran IsNot Nothing AndAlso Tran.Connection IsNot Nothing Then Tran.Rollback()
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", vbOKOnly, "주문서리스트_DB등록오류")
        End If
    End Function
    ''' <summary>
    ''' Binds the list grid to the 주문서리스트 rows for order number '9999999' and records a type class
    ''' for each column in COUMN_TYPE. 주문서리스트_등록 uses that class to choose 0 or "" for empty cells.
    ''' </summary>
    Sub LOAD_리스트()

        Dim LOAD_SQL As String

        LOAD_SQL = "SELECT   [NO], [품명],[비표준],[옥내외],[수량],[방향],[풍량],[정압],[온도],[HP],[P],[V],[HZ],[사양],[케이싱],[임펠라],[축],[단가],[납품예정],[입고일자],[출하일자],[납기완료],[계산서일자],[장비번호],[비고],[주문취소] "
        LOAD_SQL = LOAD_SQL & " FROM [주문서리스트] where [주문서번호] = '9999999' "

        Dim dt_관리내역 As DataTable = New DataTable
        d_Adapter = New OleDb.OleDbDataAdapter(LOAD_SQL, PROJECT_CNN)
        dt_관리내역.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt_관리내역.Clear()
        d_Adapter.Fill(dt_관리내역)

        For i = 0 To dt_관리내역.Columns.Count - 1
            ' Only the type names listed here count as numeric. Any other type, such as Decimal,
            ' gets 1, so its empty cells are saved as "".
            If dt_관리내역.Columns(i).DataType.Name = "Double" Or dt_관리내역.Columns(i).DataType.Name = "Single" Or dt_관리내역.Columns(i).DataType.Name = "Integer" Or dt_관리내역.Columns(i).DataType.Name = "Int32" Or dt_관리내역.Columns(i).DataType.Name = "Long" Then
                COUMN_TYPE(i) = 0 '숫자
            ElseIf dt_관리내역.Columns(i).DataType.Name = "Boolean" Then '숫자
                COUMN_TYPE(i) = 0
            Else
                COUMN_TYPE(i) = 1
            End If
        Next

        ' Binding replaces whatever the list grid showed before, including rows that were not
        ' saved.
        DataGridViewList.DataSource = dt_관리내역


    End Sub
    ''' <summary>
    ''' With NO 0, the default used by BT수정등록, the form's header fields are copied into the summary
    ''' grid's current row. With any other value, the grid is rebound to the 주문서 rows for TB주문서번호
    ''' and nothing is copied.
    ''' </summary>
    Public Sub UPDATE_GRID(Optional NO As Integer = 0)

        On Error GoTo ERROR_RTN

        Dim Grid_IDX As Boolean = False
        Dim strSQL As String

        If NO = 0 Then
            ' A grid with no current row raises here, and the error handler shows the message.
            NO = DataGridView.CurrentRow.Index
            Grid_IDX = True
        Else
            strSQL = SELECT_STRING
            strSQL = strSQL & " FROM [주문서] where [주문서번호] = ?"

            정보목록_table = New DataTable
            Dim cmdSelect As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, PROJECT_CNN)
            cmdSelect.Parameters.AddWithValue("@주문서번호", TB주문서번호.Text)
            d_Adapter = New OleDb.OleDbDataAdapter(cmdSelect)
            정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
            정보목록_table.Clear()
            d_Adapter.Fill(정보목록_table)

            ' After rebinding, the summary grid lists only the rows of the current order.
            DataGridView.DataSource = 정보목록_table

            Exit Sub
        End If

        Grid_Set_Data(TB주문서번호.Text, DataGridView, "주문서번호")
        Grid_Set_Data(TB발주처.Text, DataGridView, "발주처")
        Grid_Set_Data(TB현장명.Text, DataGridView, "현장명")
        Grid_Set_Data(CB작성자.Text, DataGridView, "작성자")
        Grid_Set_Data(TB접수일, DataGridView, "접수일")
        Grid_Set_Data(TB요청납기, DataGridView, "요청납기")
        Grid_Set_Data(TB출하일.Text, DataGridView, "출하일자")
        Grid_Set_Data(TB결재조건.Text, DataGridView, "결재조건")
        Grid_Set_Data(TB결재조건1.Text, DataGridView, "결재조건1")
        Grid_Set_Data(TB고객관리번호.Text, DataGridView, "고객관리번호")
        Grid_Set_Data(TB납품장소.Text, DataGridView, "납품장소")
        Grid_Set_Data(TB용도.Text, DataGridView, "용도")
        Grid_Set_Data(TB특이사항.Text, DataGridView, "특이사항")
        Grid_Set_Data(고객요청사항.Text, DataGridView, "고객요청사항")
        Grid_Set_Data(검수결과.Text, DataGridView, "검수결과")
        Grid_Set_Data(검사예정일.Text, DataGridView, "검사예정일")
        Grid_Set_Data(TB고객담당자.Text, DataGridView, "고객담당자")
        ' Check boxes are passed as their state. 입회검사유무 and ITP below are turned into 1 or 0
        ' first.
        Grid_Set_Data(TB주문취소.Checked, DataGridView, "주문취소")

        Grid_Set_Data(TB모터구매.Text, DataGridView, "모터구매")
        Grid_Set_Data(TB사급모터.Text, DataGridView, "사급모터")
        Grid_Set_Data(TB부가세.SelectedIndex, DataGridView, "부가세")
        Grid_Set_Data(TB주문변경사항.Text, DataGridView, "주문변경사항")

        Grid_Set_Data(TB인수자.Text, DataGridView, "인수자")
        Grid_Set_Data(TBTEL1.Text, DataGridView, "인수전화번호")
        Grid_Set_Data(예상금액.Text, DataGridView, "예상금액")

        Grid_Set_Data(CB운송.Text, DataGridView, "운송")
        Grid_Set_Data(TB증권.Text, DataGridView, "증권")
        Grid_Set_Data(TB계산서담당자.Text, DataGridView, "계산서담당자")
        Grid_Set_Data(IIf(CB입회검사유무.Checked = True, 1, 0), DataGridView, "입회검사유무")
        Grid_Set_Data(IIf(CBITP.Checked = True, 1, 0), DataGridView, "ITP")
        Grid_Set_Data(TB검사일.Text, DataGridView, "검사일")
        Grid_Set_Data(TB검사업체.Text, DataGridView, "검사업체")
        Grid_Set_Data(TB검사이메일.Text, DataGridView, "검사이메일")
        Grid_Set_Data(TB검사담당자.Text, DataGridView, "검사담당자")
        Grid_Set_Data(TB검사연락처.Text, DataGridView, "검사연락처")
        Grid_Set_Data(CB팬색상.Text, DataGridView, "팬색상")
        Grid_Set_Data(CB하도.Text, DataGridView, "하도")
        Grid_Set_Data(CB중도.Text, DataGridView, "중도")
        Grid_Set_Data(CB상도.Text, DataGridView, "상도")
        Grid_Set_Data(CB커버색상.Text, DataGridView, "커버색상")
        Grid_Set_Data(CB포장방법.Text, DataGridView, "포장방법")
        Grid_Set_Data(CB방진업체.Text, DataGridView, "방진업체")
        Grid_Set_Data(TB모터대리점.Text, DataGridView, "모터대리점")
        Grid_Set_Data(TB모터대리점TEL.Text, DataGridView, "모터대리점TEL")
        Grid_Set_Data(공정사진요청, DataGridView, "공정사진요청")
        Grid_Set_Data(완성사진요청, DataGridView, "완성사진요청")
        Grid_Set_Data(공정사진저장, DataGridView, "공정사진저장")
        Grid_Set_Data(완성사진저장, DataGridView, "완성사진저장")
        Grid_Set_Data(사진발송, DataGridView, "사진발송")
        Grid_Set_Data(검사완료, DataGridView, "검사완료")
        Grid_Set_Data(TB_성적서발송, DataGridView, "성적서발송")
        Grid_Set_Data(모터사급, DataGridView, "모터사급")

ERROR_RTN:
        ' A normal run also reaches this label, with Err.Number 0.
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")

    End Sub
    ''' <summary>
    ''' Resets every header field to its default for a new order and then rebinds the list grid
    ''' through LOAD_리스트. Several text boxes set here also fire the tooltip handler, so their
    ''' tooltips follow the new text.
    ''' </summary>
    Public Sub 화면정리_()

        TB부가세.SelectedIndex = 0
        CB운송.Text = "상차(현불)"
        TB증권.Text = "계약(%)" & vbCrLf & "선급(%)" & vbCrLf & "하자(%)납품후" & vbCrLf & "하자(%)시운전" & vbCrLf & "지정일자 0 개월"

        TB계산서담당자.Text = ""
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
        검사예정일.Text = ""
        TB고객담당자.Text = ""
        TBTEL.Text = ""
        TB모터구매.Text = "효성"
        TB사급모터.Text = ""
        TB출하일.Text = ""
        TB주문취소.Checked = False
        TB부가세.SelectedIndex = 0
        TB주문변경사항.Text = ""

        Dim Load_Date As Date
        ' The date is rebuilt from today's year, month and day, so it carries no time of day.
        Load_Date = CDate(Today.Year & "-" & Today.Month & "-" & Today.Day)
        CB접수일_C.Text = Load_Date
        CB요청납기_C.Text = Load_Date

        Dim dt_주문서리스트 As DataTable
        dt_주문서리스트 = New DataTable
        dt_주문서리스트.Locale = System.Globalization.CultureInfo.InvariantCulture
        dt_주문서리스트.Clear()
        ' This empty table is replaced at once by the binding in LOAD_리스트 below.
        DataGridViewList.DataSource = dt_주문서리스트

        ' These labels overwrite the blanks set above. TBTEL therefore ends as "TEL", not "".
        TBTEL.Text = "TEL"
        TBFAX.Text = "FAX"
        TBHP.Text = "HP"
        TB메일.Text = "메일주소"
        TB고객부서.Text = "고객부서"
        TB인수자.Text = ""
        TBTEL1.Text = "인수자전화번호"
        TB특이사항.Text = ""

        Call LOAD_리스트()

        ' The writer field is filled last, with the name that GET_성명 returns.
        CB작성자.Text = GET_성명()
    End Sub
    Private Sub 화면정리_Click(sender As Object, e As EventArgs) Handles 화면정리_1.Click
        Call 화면정리_()
    End Sub
End Class
End Namespace
