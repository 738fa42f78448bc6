' Windows form that reads fan catalogue rows and AMCA test records over the OLE DB connection
' PROJECT_CNN and shows them in text boxes, grids and curve bitmaps. Load pairs the box names with
' their controls, lists the test records in the two combo boxes and binds the catalogue grid. It
' sets loadINIT last, and only after that does a selection change in the grid call Draw_Data.
' Draw_Data fills the boxes, the three test-data grids and the AMCA_성능 and AMCA_소음 records, and
' sets NOW_CAT_NO. DrawGraph_GRAPH and Chart_Make read that shared state, so they depend on
' Draw_Data having run first.
Imports System.Runtime.InteropServices
Imports System.Data.Common
Imports System.Data.OleDb
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_QA_암카카다로그생성_OLD
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TB최대정압 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbNowStart As System.Windows.Forms.CheckBox
    Friend WithEvents TB풍량갯수 As System.Windows.Forms.TextBox
    Friend WithEvents TB토출Y As System.Windows.Forms.TextBox
    Friend WithEvents TB토출X As System.Windows.Forms.TextBox
    Friend WithEvents TB시작정압 As System.Windows.Forms.TextBox
    Friend WithEvents btCatalogChartMake As System.Windows.Forms.Button
    Friend WithEvents btCatalogUpdate As System.Windows.Forms.Button
    Friend WithEvents btCatalogNewSave As System.Windows.Forms.Button
    Friend WithEvents TBCAT_NAME As System.Windows.Forms.TextBox
    Friend WithEvents btCreatenNEXTCancel As System.Windows.Forms.Button
    Friend WithEvents btCreateCancel As System.Windows.Forms.Button
    Friend WithEvents pbGraph_Total As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridCatalog_SHEET_T As System.Windows.Forms.DataGridView
    Friend WithEvents cbZoom As System.Windows.Forms.CheckBox
    Friend WithEvents btTOExcell As System.Windows.Forms.Button
    Friend WithEvents btTO_Graph As System.Windows.Forms.Button
    Friend WithEvents pbGraph_Small As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB성능자료 As System.Windows.Forms.ComboBox
    Friend WithEvents TBCAT_NO As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB소음자료 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB정압갯수 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB모델번호 As System.Windows.Forms.TextBox
    Friend WithEvents BT검증자료생성 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents 최대RPM As System.Windows.Forms.Label
    Friend WithEvents TB풍량구간 As System.Windows.Forms.Label
    Friend WithEvents TB정압구간 As System.Windows.Forms.Label
    Friend WithEvents BT풍량정압확인 As System.Windows.Forms.Button
    Friend WithEvents LB소음자료 As System.Windows.Forms.Label
    Friend WithEvents LB성능자료 As System.Windows.Forms.Label
    Friend WithEvents pbGraph_Total_SHP As System.Windows.Forms.PictureBox
    Friend WithEvents pbGraph_Total_SOUND As System.Windows.Forms.PictureBox
    Friend WithEvents CB소음도표 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusConfigProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusSelectProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip4 As System.Windows.Forms.StatusStrip
    Friend WithEvents MakeTimeStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip5 As System.Windows.Forms.StatusStrip
    Friend WithEvents NOW_SELECT_CAT_NO_TEXT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip6 As System.Windows.Forms.StatusStrip
    Friend WithEvents TOTAL_CATALOG_MAKE_LABEL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 커브영역표시 As System.Windows.Forms.CheckBox
    Friend WithEvents CB커브포함 As System.Windows.Forms.CheckBox
    Friend WithEvents DWG_MAKE As System.Windows.Forms.CheckBox
    Friend WithEvents BTN_DWG_MAKE As System.Windows.Forms.Button

    Public _BezierSpline As Mod_Spline
    Public CURVE정압() As List(Of Polygon)
    Public CURVE축동력() As List(Of Polygon)
    Public CURVE소음() As List(Of Polygon)
    Public CURVE효율() As List(Of Polygon)
    Dim 정압_ARRAY() As Double
    Dim 시작풍량 As Double
    Dim 최대풍량 As Double
    Dim PA As Double
    Dim TB성능자료_NAME() As String

    Dim ExcelApp As Object
    Dim xlBook As Object
    Dim mysheet As Object

    Dim OPEN_화일명칭 As String
    Dim SAVE_화일명칭 As String

    Dim MAXRPM As Double
    Dim MINmmAq As Double
    Dim DifmmAq As Double
    Dim CNTmmAq As Integer
    Dim CNTCMM As Integer
    Dim NRPM As Double
    Dim ORGRPM As Double
    Dim CreateCancel As Boolean
    Dim NEXTCancel As Boolean
    Dim STIME As String
    Dim 정압별_CNT As Integer
    Dim 출구면적 As Double
    Dim 출구DIM As String
    Dim 송풍기명칭 As String
    Dim 송풍기모델 As String
    Dim WheelTip As Double
    Dim RPM_MAXCNT As Integer

    Dim PEAK_PT As Integer

    Dim ptX() As Double
    Dim ptY() As Double
    Dim ptZ() As Double
    Dim pt효율() As Double

    Dim MAX_풍량 As Double
    Dim MIN_풍량 As Double
    Dim DIF_RPM As Double
    Dim NOW_RPM As Double
    Dim MIN_RPM As Double
    Dim MAX_RPM As Double
    Dim MAX_정압 As Double
    Dim MIN_정압 As Double
    Dim MAX_정압시풍량 As Double
    Dim MAX_CAL_정압 As Double
    Dim MAX_CAL_정압시풍량 As Double
    Dim MAX__CHECK As Boolean

    Dim CON_정압 As Double
    Dim CON_풍량 As Double
    Dim CON_VALUE As Boolean
    Dim 풍량STEP As Double

    Dim NOW_풍량 As Double
    Dim NOW_정압 As Double
    Dim NOW_축동력 As Double
    Dim NOW_소음 As Double
    Dim NOW_효율 As Double

    Dim CAL_풍량 As Double
    Dim CAL_정압 As Double
    Dim CAL_축동력 As Double

    Dim CAT_MAX_NO As String

    Dim VGraphData() As 베지어스플라인정보

    Dim DinamicData As 베지어스플라인정보
    Dim graphic As System.Drawing.Graphics
    Dim graphic1 As System.Drawing.Graphics
    Dim graphic2 As System.Drawing.Graphics
    Dim GX As Single
    Dim GY As Single

    Dim MAX풍량 As Double
    Dim MIN풍량 As Double
    Dim MAX정압 As Double
    Dim MAX축동력 As Double
    Dim MIN축동력 As Double
    Dim MAX소음 As Double
    Dim MIN소음 As Double
    Dim DIF_소음 As Double

    Dim GVar As GraphControlVar
    Dim AxGVar As GraphControlVar
    Dim MAX0 As Integer
    Dim MAX1 As Integer
    Dim PT_MAX As Integer

    Dim ptPress() As System.Drawing.PointF
    Dim ptShaft() As System.Drawing.PointF
    Dim ptPressEff() As System.Drawing.PointF

    Dim ptTPress() As System.Drawing.PointF
    Dim ptTPressEff() As System.Drawing.PointF
    Dim ptTSystem() As System.Drawing.PointF

    Dim Temp_Table As Boolean
    Dim d_Adapter As System.Data.Common.DbDataAdapter
    Dim commandbuilder As System.Data.Common.DbCommandBuilder
    Dim Sql As String

    Dim Print_Mode As Boolean

    Dim CATALOG_REC(,) As 카다로그_생성
    Dim NOW_DATE As String

#Region "카다로그(구) 화면"
    ''' <summary>
    ''' Set from 송풍기모델 each time 모델번호_확인 runs.
    ''' </summary>
    Dim FAN_모델명 As String = ""
    Dim Graph_X(), Graph_Y(), Graph_Y_ORGINAL(), Graph_Y_MUN2(), Graph_Y_MUN3() As Double

    ''' <summary>
    ''' Pairs tbBOX_NAME with the TB-prefixed boxes, lists the AMCA test records as performance and
    ''' sound sources and shows the catalogues of AMCA_CATALOG_T.
    ''' </summary>
    Private Sub frm_QA_암카카다로그생성_OLD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        ' tbBOX_NAME, tbBOX_ and tbBOX_DEFAULT are parallel arrays sharing one index. Find
        ' searches nested containers too, and (0) takes the first match, so a name with no "TB"
        ' control throws here. tbBOX_DEFAULT keeps the text each box held before any catalogue was
        ' shown.
        For i As Integer = 0 To tbBOX_NAME.GetUpperBound(0)
            tbBOX_(i) = Me.Controls.Find("TB" & tbBOX_NAME(i), True)(0)
            tbBOX_DEFAULT(i) = tbBOX_(i).Text
        Next
        ' Descending order puts the highest AMCA_NO first in both combo boxes.
        Dim cmd As New OleDbCommand("SELECT AMCA_NO FROM AMCA_MASTER_T ORDER BY AMCA_NO DESC", PROJECT_CNN)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' Clearing first keeps a repeated load from listing every record twice.
        TB성능자료.Items.Clear() : TB소음자료.Items.Clear()
        While dr.Read
            ' Concatenating with "" turns a DBNull value into an empty string rather than failing
            ' on it.
            TB성능자료.Items.Add(dr.GetValue(0) & "") : TB소음자료.Items.Add(dr.GetValue(0) & "")
        End While
        ' The reader is closed here so the adapter on the next line can run a command on the same
        ' connection.
        dr.Close()
        Catalog_table = New DataTable
        Call New OleDbDataAdapter("SELECT * FROM AMCA_CATALOG_T ORDER BY CAT_NO", PROJECT_CNN).Fill(Catalog_table)
        CATGRID_T.DataSource = Catalog_table
        ' Set after the grid is bound, so selection changes raised while the DataSource is
        ' assigned do not reach Draw_Data too early.
        loadINIT = True
    End Sub

    Private Sub CATGRID_T_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CATGRID_T.SelectionChanged
        ' Skipped during a batch make, because Draw_Data then takes its row from
        ' ALL_CATALOG_MAKE_ROW_NO rather than from the selection.
        If loadINIT And Not ALL_CATALOG_MAKE And CATGRID_T.CurrentRow IsNot Nothing Then Draw_Data()
    End Sub

    ''' <summary>
    ''' Shows a catalogue (the batch row while ALL_CATALOG_MAKE, else the current row) in the boxes
    ''' and loads its AMCA performance and sound test data into the grids and records.
    ''' </summary>
    Sub Draw_Data()
        ' While a batch make runs, the batch row number wins; otherwise the current row is used,
        ' and -1 when there is none, which the next line rejects.
        Dim ROW As Integer = IIf(ALL_CATALOG_MAKE, ALL_CATALOG_MAKE_ROW_NO, IIf(CATGRID_T.CurrentRow Is Nothing, -1, CATGRID_T.CurrentRow.Index))
        If ROW < 0 Or ROW >= CATGRID_T.RowCount Then Exit Sub
        For i As Integer = 0 To tbBOX_NAME.GetUpperBound(0)
            ' Only boxes whose name matches a column of the catalogue table are overwritten. Any
            ' other box keeps its current text, and a null cell becomes "".
            If CATGRID_T.Columns.Contains(tbBOX_NAME(i)) Then tbBOX_(i).Text = CATGRID_T.Item(tbBOX_NAME(i), ROW).Value & ""
        Next
        ' Read after the boxes are filled, so it holds the CAT_NO of the row just shown;
        ' Chart_Make filters on this value.
        NOW_CAT_NO = TBCAT_NO.Text
        Dim T() As DataGridView = {SearchDataGrid, CurveDataGrid, DataGrid소음}
        ' The queries line up with the grids in T by index. OLE DB binds "?" placeholders by
        ' position, so the name given to AddWithValue is ignored.
        Dim Q() As String = {"SELECT * FROM AMCA_SEARCH_T WHERE AMCA_NO = ? ORDER BY 풍량", "SELECT * FROM AMCA_SEARCH_GRAPH_T WHERE AMCA_NO = ? ORDER BY 풍량", "SELECT * FROM AMCA_소음_T WHERE AMCA_NO = ? ORDER BY NO"}
        For i As Integer = 0 To 2
            Dim cmd As New OleDbCommand(Q(i), PROJECT_CNN), TB As New DataTable
            ' Only the sound query (i = 2) is keyed by the sound record; the search and graph
            ' queries both use the performance record.
            cmd.Parameters.AddWithValue("?", IIf(i = 2, TB소음자료.Text, TB성능자료.Text))
            Call New OleDbDataAdapter(cmd).Fill(TB)
            T(i).DataSource = TB
        Next
        ' The two records can differ. When both combo boxes name the same AMCA_NO, the same row is
        ' read twice.
        AMCA_성능 = AMCA_MASTER_RECORD(TB성능자료.Text)
        AMCA_소음 = AMCA_MASTER_RECORD(TB소음자료.Text)
        모델번호_확인()
    End Sub

    ''' <summary>The AMCA_MASTER_T fields the performance calculation reads, for one test record.</summary>
    Private Function AMCA_MASTER_RECORD(ByVal AMCA_NO As String) As AMCA_MASTER
        ' R starts empty on every call, so nothing from an earlier record carries over.
        Dim R As AMCA_MASTER, cmd As New OleDbCommand("SELECT * FROM AMCA_MASTER_T WHERE AMCA_NO = ?", PROJECT_CNN)
        cmd.Parameters.AddWithValue("?", AMCA_NO)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        R.AMCA_NO = AMCA_NO
        ' When no row matches, R is returned with only AMCA_NO set and every other field at its
        ' default value.
        If dr.Read Then
            DATA_READ_DB(dr, "MODEL", R.MODEL) : DATA_READ_DB(dr, "FAN모델", R.FAN모델) : DATA_READ_DB(dr, "RPM", R.RPM)
            DATA_READ_DB(dr, "RPM_SOUND", R.RPM_SOUND) : DATA_READ_DB(dr, "InletArea_dia_mm", R.InletArea_dia_mm) : DATA_READ_DB(dr, "rho", R.rho)
            DATA_READ_DB(dr, "암카단위기준", R.암카단위기준)
        End If
        ' Closed before returning so that later commands on PROJECT_CNN are not blocked by an open
        ' reader.
        dr.Close()
        Return R
    End Function

    ''' <summary>Takes the fan name, model, wheel diameter and outlet size of the catalogue from the boxes.</summary>
    Sub 모델번호_확인()
        송풍기명칭 = TB송풍기종류.Text & " " & TB흡입방법.Text
        송풍기모델 = IIf(Trim(TB모델번호.Text) = "", TB호수.Text, TB모델번호.Text)
        ' A blank 모델번호 falls back to 호수 on the line above, so FAN_모델명 holds whichever of the two
        ' was used.
        FAN_모델명 = 송풍기모델
        날개경 = Val(TB날개경.Text)
        출구DIM = TB토출X.Text & " x " & TB토출Y.Text
        출구면적 = Val(TB토출X.Text) * Val(TB토출Y.Text) / 1000000
    End Sub

    ''' <summary>Draws static pressure against airflow at every RPM of TBRPM, through the AMCA performance calculation.</summary>
    Sub DrawGraph_GRAPH()
        ' Runs before the loops, which read RPM_ARRAY and MIN_MAX.
        Call DATA_CACULATION()
        ' Each tuple holds a pen, the points of one curve and a value passed through to
        ' CURVE_BITMAP.
        Dim LINES As New List(Of Tuple(Of Pen, PointF(), Double)), C As AMCA_성능_CACULATION
        ' One curve is drawn per entry of RPM_ARRAY, with one point per row of SearchDataGrid. For
        ' example, 3 RPMs and 12 rows give 3 black curves of 12 points each.
        For i As Integer = 0 To RPM_ARRAY.GetUpperBound(0)
            Dim P As New List(Of PointF)
            For j As Integer = 0 To SearchDataGrid.RowCount - 1
                ' A new calculation is built for each row j, and it reads both test records and
                ' both grids. Its Q becomes the x value and its Pt becomes the y value of the
                ' point.
                C = New AMCA_성능_CACULATION(AMCA_성능, AMCA_소음, RPM_ARRAY(i), Val(TB날개경.Text), SearchDataGrid, DataGrid소음, j)
                P.Add(New PointF(C.Q, C.Pt))
            Next
            ' Every curve uses a black pen and carries the same MIN_MAX(1, 1) value.
            LINES.Add(Tuple.Create(Pens.Black, P.ToArray, MIN_MAX(1, 1)))
        Next
        ' The bitmap matches the picture box size at the moment of drawing and is not redrawn when
        ' the box is later resized.
        pbGraph.BackgroundImage = frm_CurveManager.CURVE_BITMAP(pbGraph.Width, pbGraph.Height, MIN_MAX(0, 1), LINES)
    End Sub

    ''' <summary>Shows the rows of TABLE for the catalogue in DataGridCatalog_SHEET_T.</summary>
    Sub Chart_Make(ByVal TABLE As String)
        ' Parameters can only stand in for values, so the table name is joined into the SQL text
        ' directly. TABLE must name a table that has a CAT_NO column.
        Dim cmd As New OleDbCommand("SELECT * FROM " & TABLE & " WHERE CAT_NO = ?", PROJECT_CNN), TB As New DataTable
        ' Appending "" turns a Nothing NOW_CAT_NO into an empty string, so the parameter always
        ' has a value, and the query then matches only rows whose CAT_NO is empty.
        cmd.Parameters.AddWithValue("?", NOW_CAT_NO & "")
        Call New OleDbDataAdapter(cmd).Fill(TB)
        ' Rebinding replaces whatever sheet the grid showed before.
        DataGridCatalog_SHEET_T.DataSource = TB
    End Sub
#End Region

End Class
End Namespace
