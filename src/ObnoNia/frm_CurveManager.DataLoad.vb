' Fills the curve manager form's fan lists and data grids from the project OleDb connection. On
' load, fan names fill cboFan, and selecting the first one sets off a chain. That change handler
' fills cboFanDetail and the FanDNo array, then picks a detail index, which runs FAN_DATA_DISPLAY
' to fill the standard grid. Only after that chain is FORM_LOAD set, the AMCA grid filled and the
' color boxes initialised. Each grid fill replaces the shared d_Adapter.
Imports System.Data.OleDb
Imports System.Globalization


Namespace ObnoNia
Partial Public Class frm_CurveManager
    Inherits System.Windows.Forms.Form

    Public WithEvents DataCurve As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader


    ''' <summary>
    ''' Setting cboFan.SelectedIndex fires cboFan_SelectedIndexChanged, which fills cboFanDetail and
    ''' loads the standard grid, so FORM_LOAD is still unset while those handlers run.
    ''' </summary>
    Private Sub frm_CurveManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frm_CurveManager.GRID_AUTOSIZE_MONO(Me)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        _CURVE_MANAGER_REC = Nothing
        ' Only column 0 (FanName) is added; FanID only orders rows, and DISTINCT covers the pair,
        ' so a name stored with two IDs is listed twice.
        cmd = New OleDbCommand("SELECT DISTINCT FanName, FanID FROM FANInfo ORDER BY FanID ", PROJECT_CNN)
        dr = cmd.ExecuteReader
        cboFan.Items.Clear()
        While dr.Read
            cboFan.Items.Add(dr.GetValue(0))
        End While
        dr.Close()
        ' With no fan rows nothing is selected and cboFanDetail stays empty, but FORM_LOAD is
        ' still set and the AMCA grid still loads.
        If cboFan.Items.Count > 0 Then cboFan.SelectedIndex = 0
        FORM_LOAD = True
        Call AMCA_DATA_DISPLAY()
        Call _WINDOWS_COLOR_COMBO_INIT()
    End Sub

    Public Sub _WINDOWS_COLOR_COMBO_INIT()
        Call _WINDOWS_COLOR_T_INIT(TB_AMCA_COLOR)
        Call _WINDOWS_COLOR_T_INIT(TB_STD_COLOR)
        Call _WINDOWS_COLOR_T_INIT(TB_TEST_COLOR)
        Call _WINDOWS_COLOR_T_INIT(TB_COLOR)

        ' Each box first goes through _WINDOWS_COLOR_T_INIT, then gets its default color name.
        TB_AMCA_COLOR.Text = "black"
        TB_STD_COLOR.Text = "red"
        TB_TEST_COLOR.Text = "dodgerblue"
        TB_COLOR.Text = "green"

    End Sub

    Private Sub cboFan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFan.SelectedIndexChanged
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim i As Integer
        Dim strSql As String

        ' OleDb binds the ? marker by position, so the parameter name given below is not used for
        ' matching.
        strSql = "SELECT DISTINCT FanDName, FanNo , FanDNo FROM FANInfo where FANNAME = ?  order by FanDNo "
        cmd = New OleDbCommand(strSql, PROJECT_CNN)
        cmd.Parameters.AddWithValue("FANNAME", cboFan.Text)
        dr = cmd.ExecuteReader
        cboFanDetail.Items.Clear()
        i = 0
        While dr.Read
            cboFanDetail.Items.Add(dr.GetValue(0))
            ' FanDNo(i) takes column 1 (FanNo) at the same index as the detail item just added, so
            ' FAN_DATA_DISPLAY can look it up by SelectedIndex.
            FanDNo(i) = dr.GetValue(1)
            i = i + 1
        End While
        dr.Close()

        ' After Items.Clear the index is -1, so any index set here is a change and always
        ' refreshes the standard grid; for example, the first two fan types open on the second
        ' detail item.
        Select Case cboFan.Text
            Case FAN_TYPE_STRING(0), FAN_TYPE_STRING(1)
                cboFanDetail.SelectedIndex = 1
            Case FAN_TYPE_STRING(2)
                cboFanDetail.SelectedIndex = 2
            Case Else
                cboFanDetail.SelectedIndex = 0
        End Select

    End Sub


    Sub AMCA_DATA_DISPLAY()

            ' The success path also falls through to ERR1, where Err.Number is zero, so no message
            ' is shown.
            On Error GoTo ERR1

            Dim StrSelect As String
            Dim d_Command As OleDbCommandBuilder

            StrSelect = _
              "SELECT [AMCA_NO],[MODEL],[FAN모델],[검사일],[InletArea_dia_inch] as INCH,[InletArea_dia_mm] as MM,[RPM] FROM [DORRIVIO].[dbo].[AMCA_MASTER_T]"

            d_Adapter = New OleDbDataAdapter(StrSelect, PROJECT_CNN)
            ' The builder lets d_Adapter generate insert, update and delete commands from this
            ' SELECT.
            d_Command = New OleDbCommandBuilder(d_Adapter)

            Data_table_Amca.Locale = CultureInfo.InvariantCulture
            ' Data_table_Amca is reused, so its rows are cleared first or Fill would append to
            ' them.
            Data_table_Amca.Clear()
            d_Adapter.Fill(Data_table_Amca)
            DataGridViewAmca.DataSource = Data_table_Amca

ERR1:
            If Err.Number Then
                MsgBox("[에러번호]:[" & Err.Number & "]" & vbCrLf _
                                  & "[에러내용]:[" & Err.Description & "]")
            End If

        End Sub

    Sub FAN_DATA_DISPLAY()
        Dim i As Integer
        i = 0
        Dim StrSelect As String
        StrSelect = "SELECT NO, [Model], [SEARCHRPM] as RPM, [날개경], [DIA], [X], [Y], [날개각도], [검색시작풍량], [검색종료풍량]"
        StrSelect = StrSelect & " FROM 정보목록  "
        ' The FanType filter is the FanDNo entry at the detail combo's selected index, joined
        ' straight into the SQL text.
        StrSelect = StrSelect & " WHERE 정보목록.FanType = " & FanDNo(cboFanDetail.SelectedIndex) & "  ORDER BY NO, [MODEL]"

        d_Adapter = New OleDbDataAdapter(StrSelect, PROJECT_CNN)
        ' A fresh table per call drops columns and rows left from the previous fan type.
        Data_table_Std = New DataTable
        Data_table_Std.Locale = CultureInfo.InvariantCulture
        Data_table_Std.Clear()
        d_Adapter.Fill(Data_table_Std)
        DataGridViewStd.DataSource = Data_table_Std

        ' Both search airflow columns stay in the table but are hidden in the grid.
        DataGridViewStd.Columns("검색시작풍량").Visible = False
        DataGridViewStd.Columns("검색종료풍량").Visible = False
    End Sub

    Private Sub cboFanDetail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFanDetail.SelectedIndexChanged
        Call FAN_DATA_DISPLAY()

    End Sub

    Private Sub BT_SEARCH_Click(sender As Object, e As EventArgs) Handles BT_SEARCH.Click
        Call DATA_DISP()
    End Sub
End Class
End Namespace
