' Fills the form's combo boxes through the LOAD_ helpers and, when CONNECT is set on opening,
' either runs a search right away or prefills the entry fields. Searches build a parameterized OLE
' DB SELECT on the complaint table from whichever filter boxes are filled. The conditions are
' joined by AND or OR depending on a checkbox, and the result is bound to the grid. Choosing a
' customer reloads its contact list, and choosing a contact reloads that contact's detail fields.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

Namespace ObnoNia
Partial Public Class frm_AS
    Inherits System.Windows.Forms.Form

    Private Sub frm_AS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Call LOAD_거래처(Cb거래처_검색, False, False)
        Call LOAD_거래처(TB거래처, False, False)
        Call LOAD_불만유형(TB불량유형)

        Call LOAD_사내담당자(TB사내담당자, True, _담당자구분.전체)

        DATA_DISP = False
        Me.Text = "고객불만관리 => " & 계약매출_SUM(0, "00", False)
        If CONNECT > 0 Then Call CONNECT_FRM()    ' 버그 정보창에서 Form 호출시 
    End Sub
    ''' <summary>
    ''' Mode 1 copies a receipt-number search term and queries at once. Mode 2 only prefills the
    ''' entry fields without querying. Any other value does nothing.
    ''' </summary>
    Sub CONNECT_FRM()
        If CONNECT = 1 Then
            TB접수번호검색.Text = CONNECT_번호검색  ' 검색 조건에 조회번호 복사.
            Call DATA_DISP_GRID()
        ElseIf CONNECT = 2 Then
            TB거래처.Text = CONNECT_거래처
            TB거래처담당자.Text = CONNECT_고객담당자
            ' The staff box receives CONNECT_번호검색, the same value mode 1 uses as a receipt-number
            ' search term.
            TB사내담당자.Text = CONNECT_번호검색
        End If
    End Sub


    Private Sub Cb거래처_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TB거래처.SelectedIndexChanged
        Call LOAD_거래처담당자(TB거래처.Text, TB거래처담당자, 0)
        ' Selecting the first contact raises CB고객담당자_SelectedIndexChanged, so that contact's
        ' details load too. An empty list leaves the selection unchanged.
        If TB거래처담당자.Items.Count > 0 Then TB거래처담당자.SelectedIndex = 0
    End Sub


    ' 조회버튼
    Private Sub bt검색_Click(sender As System.Object, e As System.EventArgs) Handles bt검색.Click
        Call DATA_DISP_GRID()
    End Sub

    ''' <summary>
    ''' Each filled filter appends one condition and its parameter values in matching order, because
    ''' OLE DB binds ? placeholders by position. i1 counts the conditions added so far, which
    ''' decides whether to insert the connector and whether WHERE is needed.
    ''' </summary>
    Sub DATA_DISP_GRID()
        Dim 문자열 As String
        Dim AND_or As String
        Dim DD As DataGridView = DataGridView
        Dim adapter As DbDataAdapter
        Dim TEXT_SELECT As String
        Dim i1 As Integer = 0
        Dim 조건값 As New List(Of String)
        TEXT_SELECT = "SELECT   [접수번호], [거래처], [거래처담당자],[제품명],[주문번호], [접수일자], [현장명], [현장담당자],[출하일자],[처리예정일자], [불만수량], [처리일], [고객불만내용], [처리방안], [처리내용], [문제점발생요인],[재발방지대책],[유상수리],[무상수리],[부품교환],[전체교환],[불량유형],[사내담당자], [현장담당전화]"
        TEXT_SELECT = TEXT_SELECT & " FROM [고객불만처리] "
        문자열 = ""
        '   AND or OR 
        If cbAND검색.Checked = True Then
            ' One connector joins every condition, so with AND a row must satisfy every filled
            ' filter.
            AND_or = " and "

        Else
            AND_or = " or "
        End If


        '거래처 체크
        If Cb거래처_검색.Text <> "" Then
            문자열 = "[거래처] like ? "
            조건값.Add("%" & Cb거래처_검색.Text & "%")
            i1 = i1 + 1
        End If

        '접수번호 체크
        If TB접수번호검색.Text <> "" Then
            If i1 > 0 Then 문자열 = 문자열 & AND_or
            문자열 = 문자열 & "[접수번호] like ? "
            조건값.Add("%" & TB접수번호검색.Text & "%")
            i1 = i1 + 1
        End If
        '현장명 체크
        If TB현장명검색.Text <> "" Then
            If i1 > 0 Then 문자열 = 문자열 & AND_or
            문자열 = 문자열 & "[현장명] like ? "
            조건값.Add("%" & TB현장명검색.Text & "%")
            i1 = i1 + 1
        End If

        ' The end value gets "9" appended, so with a text comparison an end of "X" becomes "X9"
        ' and still admits values that begin with "X".
        If TB접수시작일.Text <> "" And TB접수종료일.Text <> "" Then
            If i1 > 0 Then 문자열 = 문자열 & AND_or

            문자열 = 문자열 & "( [접수일자] >= ? and  [접수일자] <= ? ) "
            조건값.Add(TB접수시작일.Text)
            조건값.Add(TB접수종료일.Text & "9")
            i1 = i1 + 1

        ElseIf TB접수시작일.Text <> "" Then
            If i1 > 0 Then 문자열 = 문자열 & AND_or

            문자열 = 문자열 & "( [접수일자] >= ? ) "
            조건값.Add(TB접수시작일.Text)
            i1 = i1 + 1
        ElseIf TB접수종료일.Text <> "" Then
            If i1 > 0 Then 문자열 = 문자열 & AND_or

            문자열 = 문자열 & "( [접수일자] <= ? ) "
            조건값.Add(TB접수종료일.Text & "9")
            i1 = i1 + 1
        End If

        '--------------WHERE---문자열--------------
        If i1 > 0 Then
            문자열 = " WHERE " & 문자열
        End If
        '---------------------------------------------------------

        TEXT_SELECT = TEXT_SELECT & 문자열 & " ORDER BY [접수번호] desc"

        Dim oleAdapter As New OleDbDataAdapter(TEXT_SELECT, PROJECT_CNN)
        For Each 값 As String In 조건값
            oleAdapter.SelectCommand.Parameters.AddWithValue("?", 값)
        Next
        adapter = oleAdapter
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()
        ' Clearing first keeps rows from the previous search from piling up in the shared table.
        adapter.Fill(정보목록_table)
        DD.DataSource = 정보목록_table

    End Sub

    Private Sub CB고객담당자_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TB거래처담당자.SelectedIndexChanged
        ' This runs again on every contact change, including the automatic first selection.
        Call LOAD_고객담당전화번호(TB거래처.Text, TB거래처담당자.Text, TB직급.Text, TBTEL.Text, TBHP.Text, TBFAX.Text, TB메일.Text, TB고객부서.Text, False)
    End Sub

End Class

End Namespace
