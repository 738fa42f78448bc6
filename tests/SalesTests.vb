''' <summary>
''' Sales (parts SA1 and SA2): each job through its form as the menu or its opener makes it, with the
''' rows read back through the program's own connections.
''' </summary>
Public Class SalesTests

    Public Sub New()
        UseFreshDatabase("sales")
    End Sub

#Region "helpers"

    Private Shared Function Ctl(Of T As Control)(ByVal F As Control, ByVal NAME As String) As T
        Return DirectCast(F.Controls.Find(NAME, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks a button as a user does: the tab pages it sits on are brought up first.
    ''' </summary>
    Private Shared Sub Click(ByVal F As Control, ByVal NAME As String)
        Dim B As Button = Ctl(Of Button)(F, NAME)
        Dim C As Control = B
        Do While C IsNot Nothing
            If TypeOf C Is TabPage Then CType(C.Parent, TabControl).SelectedTab = C
            C = C.Parent
        Loop
        Application.DoEvents()
        B.PerformClick()
    End Sub

    ''' <summary>
    ''' Answers every message box or dialog that opens while ACTION runs with REPLY, as a user does to go
    ''' on, and returns their texts.
    ''' </summary>
    Private Shared Function Answering(ByVal ACTION As Action, Optional ByVal REPLY As DialogResult = DialogResult.Yes) As List(Of String)
        Dim TEXTS As New List(Of String)
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               For Each BOX As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If Not BOX.Modal Then Continue For
                                   Dim MESSAGE = BOX.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   TEXTS.Add(If(MESSAGE Is Nothing, BOX.Text, CStr(MESSAGE.GetValue(BOX))))
                                   BOX.DialogResult = REPLY
                               Next
                           End Sub
        T.Start()
        Try
            ACTION()
        Finally
            T.Stop()
        End Try
        Return TEXTS
    End Function

    Private Shared Function Command(ByVal SQL As String, ByVal VALUES() As Object) As Common.DbCommand
        Dim CMD As Common.DbCommand = PROJECT_CNN().CreateCommand()
        CMD.CommandText = SQL
        For Each V As Object In VALUES
            Dim P As Common.DbParameter = CMD.CreateParameter()
            P.Value = V
            CMD.Parameters.Add(P)
        Next
        Return CMD
    End Function

    Private Shared Function Rows(ByVal SQL As String, ByVal ParamArray VALUES() As Object) As DataTable
        Dim TABLE As New DataTable
        Using READER As Common.DbDataReader = Command(SQL, VALUES).ExecuteReader()
            TABLE.Load(READER)
        End Using
        Return TABLE
    End Function

    Private Shared Sub Exec(ByVal SQL As String, ByVal ParamArray VALUES() As Object)
        Command(SQL, VALUES).ExecuteNonQuery()
    End Sub

#End Region

#Region "SA1"

    <Fact> Public Sub QuotationIsSavedSearchedChangedCopiedAndDeleted()
        Dim F As New frm_SA_견적서관리
        Answering(AddressOf F.Show)
        Ctl(Of ComboBox)(F, "Cb거래처").Text = "견적상사"
        Ctl(Of TextBox)(F, "TB현장명").Text = "A현장"
        Ctl(Of TextBox)(F, "TB견적금액").Text = "1,500,000"
        Answering(Sub() Click(F, "BT신규등록"))
        Dim SAVED As DataTable = Rows("SELECT * FROM [견적서관리] WHERE [거래처] = ?", "견적상사")
        Assert.Equal(1, SAVED.Rows.Count)
        Assert.Equal("A현장", SAVED.Rows(0)("현장명"))
        Assert.Equal("1500000", SAVED.Rows(0)("견적금액"))

        Ctl(Of TextBox)(F, "TB견적서번호검색").Text = ""
        Ctl(Of ComboBox)(F, "Cb거래처_검색").Text = "견적상사"
        Click(F, "bt검색")
        Assert.Equal(1, Ctl(Of DataGridView)(F, "DataGridView").RowCount)
        Assert.Equal("A현장", Ctl(Of TextBox)(F, "TB현장명").Text)

        Ctl(Of TextBox)(F, "TB현장명").Text = "B현장"
        Answering(Sub() Click(F, "DB등록"))
        Assert.Equal("B현장", Rows("SELECT [현장명] FROM [견적서관리] WHERE [거래처] = ?", "견적상사").Rows(0)(0))

        Answering(Sub() Click(F, "복사생성"))
        Dim REVISIONS As DataTable = Rows("SELECT [Revision] FROM [견적서관리] WHERE [거래처] = ? ORDER BY [Revision]", "견적상사")
        Assert.Equal(New String() {"0", "1"}, REVISIONS.Rows.Cast(Of DataRow).Select(Function(R) R(0).ToString).ToArray)

        Answering(Sub() Click(F, "BTN_DELETE"))
        Assert.Equal(1, Rows("SELECT * FROM [견적서관리] WHERE [거래처] = ?", "견적상사").Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub OrderWithItsLinesIsSavedSummedChangedAndDeleted()
        Dim F As New frm_SA_주문서관리
        Answering(AddressOf F.Show)
        Ctl(Of ComboBox)(F, "TB발주처").Text = "주문상사"
        Ctl(Of TextBox)(F, "TB현장명").Text = "현장1"
        ' The item lines as typed into the list grid.
        Dim G As DataGridView = Ctl(Of DataGridView)(F, "DataGridViewList")
        Dim LINES As DataTable = G.DataSource
        LINES.Rows.Clear()
        LINES.Rows.Add("1", "SIROCCO-1", False, Nothing, 2.0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1000000.0)
        LINES.Rows.Add("2", "SIROCCO-2", False, Nothing, 1.0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 500000.0)
        G.DataSource = Nothing
        G.DataSource = LINES
        Answering(Sub() Click(F, "BT신규등록"))
        Dim ORDER As DataTable = Rows("SELECT [주문서번호], [현장명] FROM [주문서] WHERE [발주처] = ?", "주문상사")
        Assert.Equal(1, ORDER.Rows.Count)
        Dim NO As String = ORDER.Rows(0)(0)
        Assert.Equal(2500000.0, CDbl(Rows("SELECT SUM([수량] * [단가]) FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows(0)(0)))

        Ctl(Of TextBox)(F, "TB주문서번호검색").Text = NO
        Click(F, "bt검색")
        Assert.Equal(1, Ctl(Of DataGridView)(F, "DataGridView").RowCount)
        Assert.Equal("2,500,000", Ctl(Of Label)(F, "주문서_합계").Text)

        Ctl(Of TextBox)(F, "TB현장명").Text = "현장2"
        Answering(Sub() Click(F, "BT수정등록"))
        Assert.Equal("현장2", Rows("SELECT [현장명] FROM [주문서] WHERE [주문서번호] = ?", NO).Rows(0)(0))
        ' Mono's grid can carry an empty new-row line into the save; the lines typed in and their sum stay.
        Assert.Equal(2, Rows("SELECT * FROM [주문서리스트] WHERE [주문서번호] = ? AND [품명] <> ''", NO).Rows.Count)
        Assert.Equal(2500000.0, CDbl(Rows("SELECT SUM([수량] * [단가]) FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows(0)(0)))

        Answering(Sub() Click(F, "BT주문서삭제"))
        Assert.Equal(0, Rows("SELECT * FROM [주문서] WHERE [주문서번호] = ?", NO).Rows.Count)
        Assert.Equal(0, Rows("SELECT * FROM [주문서리스트] WHERE [주문서번호] = ?", NO).Rows.Count)
        F.Close()
    End Sub

    <Fact> Public Sub CustomerContactsConsultationAndWorkDiary()
        Dim F As New frm_SA_고객관리
        Answering(AddressOf F.Show)
        Ctl(Of TextBox)(F, "TB거래처명").Text = "고객상사"
        Ctl(Of TextBox)(F, "TB대표자").Text = "홍대표"
        Answering(Sub() Click(F, "BT거래처저장"))
        Assert.Equal("홍대표", Rows("SELECT [대표자] FROM [CUST_T] WHERE [거래처명] = ?", "고객상사").Rows(0)(0))
        Assert.Equal("고객상사", Ctl(Of ComboBox)(F, "CB거래처_검색").Text)

        ' A contact typed into the contact grid.
        Dim G As DataGridView = Ctl(Of DataGridView)(F, "담당자Grid")
        Dim CONTACTS As DataTable = G.DataSource
        Dim ROW As DataRow = CONTACTS.NewRow
        ROW("담당자명") = "김과장"
        ROW("전화번호1") = "02-123-4567"
        CONTACTS.Rows.Add(ROW)
        G.DataSource = Nothing
        G.DataSource = CONTACTS
        Answering(Sub() Click(F, "BT거래처담당저장"))
        Assert.Equal("02-123-4567", Rows("SELECT [전화번호1] FROM [담당자] WHERE [거래처명] = ? AND [담당자명] = ?", "고객상사", "김과장").Rows(0)(0))

        Ctl(Of ComboBox)(F, "거래처담당").Text = "김과장"
        Ctl(Of TextBox)(F, "TB_상담내용").Text = "송풍기 견적 상담"
        Ctl(Of CheckBox)(F, "TB_업무일지").Checked = True
        Answering(Sub() Click(F, "BT상담일지_신규등록"))
        Assert.Equal("송풍기 견적 상담", Rows("SELECT [상담내용] FROM [상담일지] WHERE [거래처] = ? AND [거래처담당] = ?", "고객상사", "김과장").Rows(0)(0))
        Assert.Equal(1, Ctl(Of DataGridView)(F, "상담일지Grid").RowCount)

        ' This week's work diary lists the consultation (document kind 10).
        Answering(Sub() Click(F, "BT_업무일지_금주"))
        Dim DIARY As DataGridView = Ctl(Of DataGridView)(F, "업무일지Grid")
        Assert.Contains(DIARY.Rows.Cast(Of DataGridViewRow), Function(R) R.Cells("거래처").Value.ToString = "고객상사" And Val(R.Cells("문서구분").Value.ToString) = 10)
        F.Close()
    End Sub

#End Region

End Class
