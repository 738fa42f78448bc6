' Links a customer row in CUST_T to a customer code from the _CUST_T_E list, or copies a _CUST_T_E
' row into CUST_T as a new customer. On load, a name passed in through 거래처_명 is shortened to a
' core search term. DISP_DATA then fills the upper grid from _CUST_T_E and DataGridView_CUST_T
' from CUST_T using the same LIKE terms. The register button writes the selected code into the
' selected CUST_T row, or offers an insert when no CUST_T row matched. SAVE_OK reports a completed
' link to the caller.
Namespace _ObnoNia
Public Class frm_SA_거래처코드등록
    ''' <summary>
    ''' Set by the caller before the form is shown; Load rewrites it into the shortened search term,
    ''' so 거래처명_SAVE keeps the untouched value.
    ''' </summary>
    Public 거래처_명 As String = ""
    Public 거래처명_SAVE As String
    Dim REPLACE_STR() As String = {"주식회사", "공장", "(유)", "(주)", "(합자)", "시흥.", "서울."}
    Dim DELETE_STR() As String = {"/", ".", ",", "-", ":"}
    Dim 정보목록_table As New DataTable
    Dim CUST_table As New DataTable
    Dim ERP_NO As String
    Public SAVE_OK As Boolean = False
    ''' <summary>
    ''' True only when the form opened with a name, so a successful register closes the form;
    ''' otherwise it stays open for further links.
    ''' </summary>
    Dim 검색 As Boolean = False
    ''' <summary>
    ''' Enter in the input box reruns the search; Handled stops further processing of the key.
    ''' </summary>
    Private Sub TextBOX_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles 거래처입력.KeyUp
        If e.KeyCode = Keys.Enter Then
            DISP_DATA()
            e.Handled = True
        End If
    End Sub
    Private Sub frm_SA_거래처코드등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        거래처명_SAVE = 거래처_명
        If 거래처_명 <> "" Then
            검색 = True
            ' Removes each legal-form word anywhere in the name, e.g. "(주)한빛정밀" becomes "한빛정밀".
            For i1 As Integer = 0 To REPLACE_STR.GetUpperBound(0)
                거래처_명 = 거래처_명.Replace(REPLACE_STR(i1), "")
            Next
            ' For each delimiter present, keeps the piece whose trimmed length is greatest; ties
            ' keep the earlier piece because the test is a strict greater-than. E.g. "한빛-ABC정밀"
            ' splits into "한빛" (2) and "ABC정밀" (5), leaving "ABC정밀". The kept piece is the
            ' untrimmed one.
            For i1 As Integer = 0 To DELETE_STR.GetUpperBound(0)
                Dim S1 As Integer = 0
                Dim S2 As Integer = 0
                If 거래처_명.Contains(DELETE_STR(i1)) Then
                    Dim TR() As String = 거래처_명.Split(DELETE_STR(i1))
                    S1 = 0 : S2 = 0
                    For n1 As Integer = 0 To TR.GetUpperBound(0)
                        If Microsoft.VisualBasic.Trim(TR(n1)).Length > S1 Then
                            S1 = Microsoft.VisualBasic.Trim(TR(n1)).Length
                            S2 = n1
                        End If
                    Next
                    거래처_명 = TR(S2)
                End If
            Next
            거래처입력.Text = 거래처_명
        End If
        ' Runs even with no name passed in; with an empty box both grids list all rows.
        DISP_DATA()
    End Sub


    Private Sub BT_등록_Click(sender As Object, e As EventArgs) Handles BT_등록.Click
        On Error GoTo ERR_RTN
        Dim IDX As String

        ' ERP_NO is filled from the CUST_CODE column of the upper grid and used by every statement
        ' below.
        Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
        ' No CUST_T row matched the search, so there is no row to link; the user may instead copy
        ' the _CUST_T_E row in, and the form then closes without setting SAVE_OK.
        If DataGridView_CUST_T.RowCount <= 0 Then
            If MsgBox("전자경영정보에 거래처가 없습니다." & Chr(13) & Chr(10) & "거래처정보를 추가 하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim 문자열 As String

                ' The internal-server insert leaves IDX out of the column list; the other branch
                ' supplies IDX itself as the current maximum plus one, or 1 when CUST_T is empty.
                If 서버접속 = 내부서버 Then
                    문자열 = "INSERT INTO [CUST_T]  ( 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
                    문자열 = 문자열 & "             ( SELECT [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
                    Dim cmd As New System.Data.OleDb.OleDbCommand(문자열, PROJECT_CNN())
                    cmd.Parameters.AddWithValue("?", If(ERP_NO, ""))
                    cmd.ExecuteNonQuery()
                Else
                    문자열 = "INSERT INTO [CUST_T]  ( IDX, 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
                    문자열 = 문자열 & "              (SELECT (SELECT ISNULL(MAX(IDX), 0) + 1 FROM [CUST_T]), [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
                    Dim cmd As New System.Data.OleDb.OleDbCommand(문자열, PROJECT_CNN())
                    cmd.Parameters.AddWithValue("?", If(ERP_NO, ""))
                    cmd.ExecuteNonQuery()
                End If
                Me.Close()
            End If
            Exit Sub
        End If
        ' IDX is filled from the IDX column of the CUST_T grid and identifies the row that
        ' receives the code.
        Grid_Data(IDX, DataGridView_CUST_T, "IDX", -1)

        Dim 문자열1 As String
        문자열1 = "UPDATE CUST_T SET ERP_NO = ? WHERE IDX = ?"
        Dim cmd1 As New System.Data.OleDb.OleDbCommand(문자열1, PROJECT_CNN())
        cmd1.Parameters.AddWithValue("?", If(ERP_NO, ""))
        cmd1.Parameters.AddWithValue("?", If(IDX, ""))
        cmd1.ExecuteNonQuery()


        ' Reached only after the UPDATE ran without raising an error.
        SAVE_OK = True

        If 검색 = True Then
            Me.Close()
        End If


        Exit Sub
' Any error in the handler lands here and is shown with its number and description; nothing is
' rolled back.
ERR_RTN:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & Chr(13) & Chr(10) &
                                 "[에러내용]:[" & Err.Description & "]", ,
                                 "거래처 ERP CODE 등록 오류")
        Exit Sub
    End Sub

    Private Sub BT_취소_Click(sender As Object, e As EventArgs) Handles BT_취소.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' OleDb binds "?" markers by position, so values must be in the order their markers appear;
    ''' each value is wrapped in % for a contains-match, e.g. "한빛" binds as "%한빛%".
    ''' </summary>
    Private Function LIKE_ADAPTER(ByVal 문자열 As String, ByVal 검색값 As List(Of String)) As System.Data.OleDb.OleDbDataAdapter
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter(문자열, PROJECT_CNN())
        For Each 값 As String In 검색값
            adapter.SelectCommand.Parameters.AddWithValue("?", "%" & 값 & "%")
        Next
        Return adapter
    End Function

    Public Sub DISP_DATA()
        Dim da As System.Data.Common.DbDataAdapter
        Dim 문자열 As String
        정보목록_table = New DataTable
        Dim 문자열1 As String = ""
        Dim 검색값 As New List(Of String)
        문자열 = "SELECT * FROM [_CUST_T_E] WHERE 거래처명 LIKE ?"
        검색값.Add(거래처입력.Text)


        ' An empty or blank box lists every row, with no parameters.
        If 거래처입력.Text.Trim() = "" Then
            문자열 = "SELECT * FROM [_CUST_T_E] order by 거래처명 "
            검색값.Clear()
        Else
            ' Text with spaces becomes an OR of one LIKE per non-empty word, so repeated spaces
            ' add no empty term. E.g. "한빛  정밀" gives "거래처명 LIKE ? OR 거래처명 LIKE ?" bound to "%한빛%"
            ' and "%정밀%".
            If 거래처입력.Text.Contains(" ") Then
                Dim TR() As String = 거래처입력.Text.Split(" ")
                문자열1 = ""
                검색값.Clear()
                For I As Integer = 0 To TR.GetUpperBound(0)
                    If TR(I) = "" Then
                        Continue For
                    Else
                        If 문자열1 = "" Then
                            문자열1 = "거래처명 LIKE ?"
                        Else
                            문자열1 = 문자열1 & " OR 거래처명 LIKE ?"
                        End If
                        검색값.Add(TR(I))
                    End If
                Next
                문자열 = "SELECT * FROM [_CUST_T_E] WHERE  " & 문자열1
            End If
        End If

        da = LIKE_ADAPTER(문자열, 검색값)
        정보목록_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        정보목록_table.Clear()
        da.Fill(정보목록_table)
        DataGridView.DataSource = 정보목록_table


        문자열 = "SELECT IDX, 거래처명, 제품그룹, 영업담당, 관리등급, 사업자등록번호, 주소, 대표자 FROM [CUST_T] WHERE 거래처명 LIKE ?"


        ' The CUST_T query is chosen by the same tests as the first query and reuses 문자열1 and 검색값,
        ' so its markers and values stay in step.
        If 거래처입력.Text.Trim() = "" Then
            문자열 = "SELECT IDX, 거래처명, 제품그룹, 영업담당, 관리등급, 사업자등록번호, 주소, 대표자  FROM [CUST_T] order by 거래처명 "
        Else
            If 거래처입력.Text.Contains(" ") Then
                문자열 = "SELECT IDX, 거래처명, 제품그룹, 영업담당, 관리등급, 사업자등록번호, 주소, 대표자 FROM [CUST_T] WHERE  " & 문자열1
            End If
        End If
        da = LIKE_ADAPTER(문자열, 검색값)
        CUST_table.Locale = System.Globalization.CultureInfo.InvariantCulture
        CUST_table.Clear()
        da.Fill(CUST_table)
        DataGridView_CUST_T.DataSource = CUST_table
        ' Selects the first CUST_T row so the register button has a row to read IDX from without a
        ' click.
        If DataGridView_CUST_T.RowCount > 0 Then
            DataGridView_CUST_T.Rows(0).Selected = True
            DataGridView_CUST_T.FirstDisplayedScrollingRowIndex = 0
        End If
    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        DISP_DATA()
    End Sub

    ''' <summary>
    ''' Copies the code selected in the upper grid and its _CUST_T_E details into CUST_T as a new
    ''' row, without checking whether a CUST_T row already holds that code.
    ''' </summary>
    Private Sub BT_신규추가_Click(sender As Object, e As EventArgs) Handles BT_신규추가.Click
        On Error GoTo ERR_RTN
        If MsgBox("신규로 추가하시겠습니까?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Grid_Data(ERP_NO, DataGridView, "CUST_CODE", -1)
        Dim 문자열 As String

        If 서버접속 = 내부서버 Then
            문자열 = "INSERT INTO [CUST_T]  ( 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
            문자열 = 문자열 & "             ( SELECT [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
            Dim cmd As New System.Data.OleDb.OleDbCommand(문자열, PROJECT_CNN())
            cmd.Parameters.AddWithValue("?", If(ERP_NO, ""))
            cmd.ExecuteNonQuery()
        Else
            문자열 = "INSERT INTO [CUST_T]  ( IDX, 거래처명, 사업자등록번호, 대표자, 업태, 종목, 우편번호, 주소, 전화, 팩스, 홈페이지, ERP_NO ) "
            문자열 = 문자열 & "              (SELECT (SELECT ISNULL(MAX(IDX), 0) + 1 FROM [CUST_T]), [거래처명],[사업자등록번호],[대표자],[업태],[종목],[우편번호],[주소],[전화],[팩스],[홈페이지], [CUST_CODE] FROM [_CUST_T_E] WHERE [CUST_CODE] = ? )"
            Dim cmd As New System.Data.OleDb.OleDbCommand(문자열, PROJECT_CNN())
            cmd.Parameters.AddWithValue("?", If(ERP_NO, ""))
            cmd.ExecuteNonQuery()
        End If

        ' Closes without setting SAVE_OK, so the caller sees the same result as a cancel.
        Me.Close()


        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then MsgBox("[에러번호]:[" & Err.Number & "]" & Chr(13) & Chr(10) &
                                 "[에러내용]:[" & Err.Description & "]", ,
                                 "거래처 ERP CODE 신규추가 오류")
        Exit Sub
    End Sub
End Class
End Namespace
