' Lets the user search a postal-code table by region, district, legal and administrative dong
' names and zip code, then shows the matches in a grid. Pressing Enter in any filter box, or
' clicking the search button, runs GRID_DISP, which builds a parameterized LIKE query and binds
' the result to the grid. Changing the grid selection rebuilds an address preview in TextBox1 and
' clears ZIP_CODE and ADDR_TOT. Those public fields get values only when BT_OK copies the preview,
' TextBox2 and LBL_ZIP's text into them just before closing.
Namespace ObnoNia
Public Class frm_ZipSelect
    Public ADDR_TOT As String
    Public ZIP_CODE As String

    Private Sub frm_ZipSelect_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' One KeyUp handler serves all five filter boxes, and only Enter starts a search, so typing
    ''' alone never queries the database.
    ''' </summary>
    Private Sub SEARCH_DATA(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_우편번호.KeyUp, TB_시도.KeyUp, TB_시군구.KeyUp, TB_법정동명.KeyUp, TB_행정동명.KeyUp
        If e.KeyCode = Keys.Enter Then
            Call GRID_DISP()
        End If
    End Sub

    Private Sub BT_SEARCH__Click(sender As System.Object, e As System.EventArgs) Handles BT_SEARCH_.Click
        Call GRID_DISP()
    End Sub


    Sub GRID_DISP()

        ' Any runtime error jumps to L0, which skips the grid bind and shows the error number and
        ' description; a run with no error also reaches L0, but with Err.Number zero.
        On Error GoTo L0

        Dim strSQL As String

        strSQL = "SELECT   top 100 * FROM [ssiCube].[dbo].[_ZIP_CODE_T]"
        Dim deli As String
        ' Filters are joined with OR by default; ticking CB_AND switches to AND, so every
        ' non-empty box must match.
        deli = " or "

        Dim where_SQL As String = ""
        Dim likeParams As New List(Of String)
        If CB_AND.Checked = True Then deli = " and "


        ' Each non-empty box adds one positional ? and pushes its %text% value in the same order,
        ' because OleDb binds parameters by position. Example: 시도 "서울" and 우편번호 "06" with AND
        ' checked gives "시도 like ? and 우편번호 like ?" with the values "%서울%" and "%06%".
        If TB_시도.Text <> "" Then
            If where_SQL <> "" Then where_SQL = where_SQL + deli
            where_SQL = where_SQL + " 시도 like ? "
            likeParams.Add("%" + TB_시도.Text + "%")
        End If

        If TB_시군구.Text <> "" Then
            If where_SQL <> "" Then where_SQL = where_SQL + deli
            where_SQL = where_SQL + " 시군구 like ? "
            likeParams.Add("%" + TB_시군구.Text + "%")
        End If

        If TB_법정동명.Text <> "" Then
            If where_SQL <> "" Then where_SQL = where_SQL + deli
            where_SQL = where_SQL + " 법정동명 like ? "
            likeParams.Add("%" + TB_법정동명.Text + "%")
        End If

        If TB_행정동명.Text <> "" Then
            If where_SQL <> "" Then where_SQL = where_SQL + deli
            where_SQL = where_SQL + " 행정동명 like ? "
            likeParams.Add("%" + TB_행정동명.Text + "%")
        End If

        If TB_우편번호.Text <> "" Then
            If where_SQL <> "" Then where_SQL = where_SQL + deli
            where_SQL = where_SQL + " 우편번호 like ? "
            likeParams.Add("%" + TB_우편번호.Text + "%")
        End If

        ' With filters the query has no row limit; with every box empty it returns at most 1000
        ' rows.
        If where_SQL <> "" Then
            strSQL = "SELECT [구역번호],[시도],[시군구],[읍면],[도로명],[다량배달처명],[시군구용건물명],[법정동명],[리],[행정동명],[우편번호] FROM [ssiCube].[dbo].[_ZIP_CODE_T]" _
                   + " where  " + where_SQL
        Else
            strSQL = "SELECT top 1000 [구역번호],[시도],[시군구],[읍면],[도로명],[다량배달처명],[시군구용건물명],[법정동명],[리],[행정동명],[우편번호] FROM [ssiCube].[dbo].[_ZIP_CODE_T]"
        End If

        Dim rtnTable As DataTable
        Dim rtnAdapter As System.Data.Common.DbDataAdapter

        rtnTable = New DataTable
        rtnAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, PROJECT_CNN())
        ' OleDb ignores the "?" name and binds by the order the values are added.
        For Each likeParam As String In likeParams
            CType(rtnAdapter, System.Data.OleDb.OleDbDataAdapter).SelectCommand.Parameters.AddWithValue("?", likeParam)
        Next

        rtnTable.Locale = System.Globalization.CultureInfo.InvariantCulture
        rtnTable.Clear()

        rtnAdapter.Fill(rtnTable)
        DataGrid.DataSource = rtnTable


L0:
        If Err.Number <> 0 Then
            MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]")
        End If

    End Sub

    Private Sub DataGrid_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGrid.SelectionChanged

        Dim zip_data As String = "" ' 출력이 될 주소 데이터
        Dim temp_data As String = "" ' 데이터 연결



        ' The preview joins 시도, 시군구, 읍면, 도로명 and the building name with single spaces, skipping
        ' empty parts, and puts 행정동명 in parentheses, e.g. "서울 강남구 테헤란로 (역삼1동)".
        Call Grid_Data(LBL_ZIP.Text, DataGrid, "구역번호", -1)
        Call Grid_Data(zip_data, DataGrid, "시도", -1)
        Call Grid_Data(temp_data, DataGrid, "시군구", -1)
        If temp_data <> "" Then zip_data = zip_data + " " + temp_data

        Call Grid_Data(temp_data, DataGrid, "읍면", -1)
        If temp_data <> "" Then zip_data = zip_data + " " + temp_data

        Call Grid_Data(temp_data, DataGrid, "도로명", -1)
        If temp_data <> "" Then zip_data = zip_data + " " + temp_data

        Call Grid_Data(temp_data, DataGrid, "시군구용건물명", -1)
        If temp_data <> "" Then zip_data = zip_data + " " + temp_data

        Call Grid_Data(temp_data, DataGrid, "행정동명", -1)
        If temp_data <> "" Then zip_data = zip_data + " (" + temp_data + ")"


        TextBox1.Text = zip_data
        TextBox2.Text = ""

        ' Cleared so the public results stay empty until BT_OK is pressed.
        ZIP_CODE = ""
        ADDR_TOT = ""

    End Sub

    Private Sub BT_OK_Click(sender As System.Object, e As System.EventArgs) Handles BT_OK.Click
        ' The address is the preview and the second box joined by one space.
        ADDR_TOT = TextBox1.Text + " " + TextBox2.Text
        ZIP_CODE = LBL_ZIP.Text
        Me.Close()
    End Sub
End Class
End Namespace
