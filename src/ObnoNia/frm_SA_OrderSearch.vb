
Namespace ObnoNia
Partial Public Class frm_SA_주문서_종합검색

    Private Sub frm_SA_주문서_종합검색_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        LOAD_사내담당자(Cb담당자검색, False, _담당자구분.영업담당)
        LOAD_거래처(Cb발주처_검색, False, False)
        If CONNECT = 1 Then TB주문서번호검색.Text = CONNECT_번호검색
        주문서검색()
    End Sub

    Private Sub bt검색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt검색.Click
        주문서검색()
    End Sub

    Private Sub DataGridView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView.SelectionChanged
        If Not Disposing Then SHOW_CURRENT_LINE()
    End Sub

    ''' <summary>
    ''' PRE_CONDITION 이 비면 검색칸으로, 아니면 주문서번호 하나로 찾는다.
    ''' </summary>
    Public Sub 주문서검색(Optional ByVal PRE_CONDITION As String = "")
        Dim 조건 As New List(Of String)
        Dim 값 As New List(Of String)
        Dim 연결 As String = IIf(cbAND검색.Checked, " and ", " or ")
        If PRE_CONDITION <> "" Then
            조건.Add("[주문서번호] = ?") : 값.Add(PRE_CONDITION)
            연결 = " and "
        Else
            Dim LIKE_열() As String = {"[발주처]", "[주문서번호]", "[현장명]", "[고객관리번호]", "[작성자]", "[고객담당자]"}
            Dim LIKE_BOX() As Control = {Cb발주처_검색, TB주문서번호검색, TB현장명검색, CB고객관리번호, Cb담당자검색, Cb고객담당자검색}
            For I As Integer = 0 To LIKE_BOX.GetUpperBound(0)
                If LIKE_BOX(I).Text <> "" Then
                    조건.Add(LIKE_열(I) & " like ?") : 값.Add("%" & LIKE_BOX(I).Text & "%")
                End If
            Next
            If TB작성시작일.Text <> "" Then 조건.Add("[접수일] >= ?") : 값.Add(TB작성시작일.Text)
            If TB작성종료일.Text <> "" Then 조건.Add("[접수일] <= ?") : 값.Add(TB작성종료일.Text & "9")
            If TB요청시작일.Text <> "" Then 조건.Add("[요청납기] >= ?") : 값.Add(TB요청시작일.Text)
            If TB요청종료일.Text <> "" Then 조건.Add("[요청납기] <= ?") : 값.Add(TB요청종료일.Text & "9")
            If 조건.Count = 0 Then
                ' 조건이 없으면 올해 올달 (yyMM) 이후 주문서만
                조건.Add("[주문서번호] >= ?") : 값.Add(Format(Now, "yyMM"))
            End If
        End If
        Dim listAdapter As New OleDbDataAdapter(SELECT_STRING & " FROM [주문서] WHERE " & String.Join(연결, 조건.ToArray) & " ORDER BY [주문서번호] desc", PROJECT_CNN)
        For Each V As String In 값
            listAdapter.SelectCommand.Parameters.AddWithValue("?", V)
        Next
        d_Adapter = listAdapter
        ERP_주문서번호 = "9999999"
        정보목록_table = New DataTable
        정보목록_table.Locale = CultureInfo.InvariantCulture
        d_Adapter.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table
    End Sub

    ''' <summary>
    ''' 현재 주문서의 ERP 출고, 매출, 수금내역 과 발주처의 ERP 수금 전체를 표시
    ''' </summary>
    Public Sub ERP_GRID_DISP()
        Dim SQL() As String = {"SELECT * FROM [_ERP_출고_T] WHERE [주문서번호] = ? ORDER BY [출고일]", _
                               "SELECT * FROM [_ERP_매출_T] WHERE [주문서번호] = ? ORDER BY [전표일자]", _
                               "SELECT * FROM [_수금_H_T] WHERE [주문서번호] = ? ORDER BY [수금일]", _
                               "SELECT * FROM [_ERP_수금_T] WHERE [CUST_CODE] IN (SELECT [ERP_NO] FROM [CUST_T] WHERE [거래처명] = ?) ORDER BY [수금일]"}
        Dim GRID() As DataGridView = {GRID_출고, GRID_매출, GRID_수금, GRID_수금_ALL}
        For K As Integer = 0 To 3
            Dim ADAPTER As New OleDbDataAdapter(SQL(K), PROJECT_CNN)
            ADAPTER.SelectCommand.Parameters.AddWithValue("?", IIf(K = 3, TB발주처.Text, TB주문서번호.Text))
            ERP_table(K) = New DataTable
            ERP_table(K).Locale = CultureInfo.InvariantCulture
            ADAPTER.Fill(ERP_table(K))
            GRID(K).DataSource = ERP_table(K)
        Next
    End Sub

    ''' <summary>
    ''' 이 주문서로 작성된 기술의뢰서 (__기술의뢰서_T) 를 찾아 표시
    ''' </summary>
    Public Sub 기술의뢰서확인()
        기술의뢰서_LBL.Text = 기술의뢰서_접수번호("[주문서번호]", TB주문서번호.Text)
    End Sub

    ''' <summary>
    ''' 주문서 리비전 (주문서번호-n) 이 있으면 그 번호를 표시
    ''' </summary>
    Public Sub _주문서_RIVISION_확인()
        Dim cmd As New OleDbCommand("SELECT [주문서번호] FROM [주문서] WHERE [주문서번호] LIKE ? ORDER BY [주문서번호]", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", TB주문서번호.Text & "-%")
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        Dim LIST As New List(Of String)
        Do While rd.Read
            LIST.Add(rd(0).ToString)
        Loop
        rd.Close()
        LABEL_REVISION.Text = String.Join(", ", LIST.ToArray)
        BT_REVISON.BackColor = IIf(LIST.Count > 0, Color.Yellow, SystemColors.Control)
    End Sub

    Private Sub DataGridViewList_RowsAdded()
        Dim i As Integer
        Dim ROW_CNT As Integer

        ' This assumes the picker text is laid out as four-digit year, dash, month, dash, day. It
        ' takes two-digit year, month and day, giving a six-character default for 납품예정.
        Dim ETC As String = Mid(CB요청납기_C.Text, 3, 2) & Mid(CB요청납기_C.Text, 6, 2) & Mid(CB요청납기_C.Text, 9, 2)

        ' The last grid row is left out when defaults are filled. With a single row, row 0 is
        ' still processed.
        If DataGridViewList.RowCount = 1 Then
            ROW_CNT = 0
        Else
            ' The nearest non-null 납품예정 above the last row, searching upward, becomes the default
            ' for empty 납품예정 cells. If none is found, the request-date value is kept.
            For i = DataGridViewList.RowCount - 2 To 0 Step -1
                If TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull Then
                    GoTo NOMAL_LINE1
                End If
                ETC = DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value
                Exit For
NOMAL_LINE1:
            Next
            ROW_CNT = DataGridViewList.RowCount - 2
        End If


        ' Defaults are applied only when the grid has more than 13 columns.
        If DataGridViewList.ColumnCount > 13 Then
            For i = 0 To ROW_CNT
                ' Rows without a NO value are left untouched.
                If TypeOf DataGridViewList(DataGridViewList.Columns("NO").Index, i).Value Is DBNull Then
                    GoTo NOMAL_LINE
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("케이싱").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("케이싱").Index, i).Value = 표준재질_CASING
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("임펠라").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("임펠라").Index, i).Value = 표준재질_CASING
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("축").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("축").Index, i).Value = 표준재질_SHAFT
                End If

                If TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull Then
                    DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value = ETC
                End If
NOMAL_LINE:

            Next
        End If
    End Sub
    Public Sub TB출하일_SETTING()
        Dim 측하일 As String
        Dim i As Integer

        측하일 = "0"
        For i = 0 To DataGridViewList.RowCount - 1
            If TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull Then
            Else
                ' The comparison is numeric through Val, so "101" beats "99", where a string
                ' comparison would pick "99". Null, empty or non-numeric values count as 0 and
                ' never win.
                If Val(DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value) > Val(측하일) Then
                    측하일 = DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value
                End If
            End If
        Next

        ' "0" is the starting sentinel. If no row beats it, the text box is left empty.
        If 측하일 = "0" Then
            TB출하일.Text = ""
        Else
            TB출하일.Text = 측하일
        End If
    End Sub
    Public Sub DataGridViewList_ColorChange()
        Dim AA As Color
        Dim BB As Color
        Dim i As Integer
        Dim CLOUM As Integer
        Dim READ_COLR As String
        Dim j As Integer

        Dim LAST_NOW_DATE As String
        Dim CHAGE_DAY As String
        Dim CHAGE_DAY_OLD As String

        ' Any runtime error jumps to EROOR_PRO, which shows nothing, so rows after the failing one
        ' keep their previous colours.
        On Error GoTo EROOR_PRO

        If DataGridViewList.RowCount < 1 Then
            Exit Sub
        End If

        ' The request date as eight digits (four-digit year, two-digit month, two-digit day) seeds
        ' the reference for the first 납품예정 check.
        LAST_NOW_DATE = Format(CB요청납기_C.Value.Year, "0000") & Format(CB요청납기_C.Value.Month, "00") & Format(CB요청납기_C.Value.Day, "00")
        CHAGE_DAY = ""
        CHAGE_DAY_OLD = ""
        For i = 0 To DataGridViewList.RowCount - 1
            AA = Color.White
            BB = Color.Black
            CLOUM = 0
            ' A cancelled order shades every column of every row and skips the per-row stage
            ' checks.
            If TB주문취소.Checked = True Then
                AA = Color.LightGreen
                BB = Color.Black
                CLOUM = DataGridViewList.ColumnCount - 1
                GoTo RED
            Else
                AA = Color.Yellow
                BB = Color.Black
            End If

            ' CLOUM picks the furthest stage reached, in priority order: 주문취소, then 계산서일자, 납기완료,
            ' 출하일자, 입고일자. Each later test needs CLOUM = 0, so the first match wins. Columns 0 to
            ' CLOUM get AA and the rest are reset to white.
            If DataGridViewList(DataGridViewList.Columns("주문취소").Index, i).Value = True Then
                CLOUM = DataGridViewList.Columns("주문취소").Index
                AA = Color.Cyan
            End If
            If TypeOf DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("계산서일자").Index
                End If
            End If
            If DataGridViewList(DataGridViewList.Columns("납기완료").Index, i).Value = True And CLOUM = 0 Then
                CLOUM = DataGridViewList.Columns("납기완료").Index
            End If

            If TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("출하일자").Index
                End If
            End If

            If TypeOf DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value Is DBNull Then
            Else
                If DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value <> "" And CLOUM = 0 Then
                    CLOUM = DataGridViewList.Columns("입고일자").Index
                End If
            End If
RED:

            ' Every cell of the row is repainted here, so red marks from an earlier pass are
            ' cleared before the date checks run again.
            For j = 0 To DataGridViewList.ColumnCount - 1
                If j <= CLOUM And CLOUM > 0 Then
                    DataGridViewList(j, i).Style.BackColor = AA
                Else
                    DataGridViewList(j, i).Style.BackColor = Color.White
                End If

                DataGridViewList(j, i).Style.ForeColor = BB
            Next
            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Value)

            If READ_COLR <> "" Then
                ' A red cell means DATE_CHECK_OLD returned False against the running reference.
                ' Otherwise the reference moves to this cell's value, so the check runs down the
                ' rows. 납품예정 and 계산서일자 share LAST_NOW_DATE, which starts at the request date. 출하일자
                ' uses CHAGE_DAY and 입고일자 uses CHAGE_DAY_OLD, and both of those start empty.
                If DATE_CHECK_OLD(READ_COLR, LAST_NOW_DATE, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("납품예정").Index, i).Style.BackColor = Color.Red
                Else
                    LAST_NOW_DATE = READ_COLR
                End If
            End If


            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value)

            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY = READ_COLR
                End If
            End If

            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Value)

            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY_OLD, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("입고일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY_OLD = READ_COLR
                End If
            End If


            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value)
            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, LAST_NOW_DATE, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Style.BackColor = Color.Red
                Else
                    LAST_NOW_DATE = READ_COLR
                End If
            End If

            READ_COLR = IIf(TypeOf DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Value Is DBNull, "", DataGridViewList(DataGridViewList.Columns("계산서일자").Index, i).Value)
            If READ_COLR <> "" Then
                If DATE_CHECK_OLD(READ_COLR, CHAGE_DAY, 3) = False Then
                    DataGridViewList(DataGridViewList.Columns("출하일자").Index, i).Style.BackColor = Color.Red
                Else
                    CHAGE_DAY = READ_COLR
                End If
            End If
        Next
EROOR_PRO:

        If Err.Number <> 0 Then
        End If

    End Sub
    Public Sub 주문취소_COLOR()
        If TB주문취소.Checked = True Then
            ' The grid's default row colour depends on the cancel checkbox.
            ' DataGridViewList_ColorChange then sets per-cell colours over it.
            DataGridViewList.RowsDefaultCellStyle.BackColor = Color.Cyan
            DataGridViewList_ColorChange()
        Else
            DataGridViewList.RowsDefaultCellStyle.BackColor = Color.LightYellow
            DataGridViewList_ColorChange()
        End If
    End Sub
End Class
End Namespace
