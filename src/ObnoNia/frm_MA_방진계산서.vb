' Works out an anti-vibration isolator sheet on a form. On load it fills the maker and type lists
' from the ISOLATION table, applies any maker, type and deflection handed in, and calculates.
' Choosing a maker or type refills the deflection list. Choosing a deflection refills the model
' list and selects its first entry, and choosing a model or editing any weight, count or size
' entry calls CALCULATION, so each chain of selections ends in CALCULATION. CALCULATION reads the
' chosen model's 허용하중 and spring constant, fills the result labels, sets AntiVibLoadOK and
' ResultModel, and writes the inputs into ISOINFO. The print handler redraws the form's texts on
' one landscape page.
Namespace ObnoNia
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_방진계산서
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer's component container is released only on an explicit dispose; the base
        ' Form then releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _Label2_9 As System.Windows.Forms.Label
    Friend WithEvents _Label2_8 As System.Windows.Forms.Label
    Friend WithEvents _Label2_7 As System.Windows.Forms.Label
    Friend WithEvents _Label2_6 As System.Windows.Forms.Label
    Friend WithEvents _Label2_5 As System.Windows.Forms.Label
    Friend WithEvents _Label2_4 As System.Windows.Forms.Label
    Friend WithEvents _Label2_3 As System.Windows.Forms.Label
    Friend WithEvents _Label2_2 As System.Windows.Forms.Label
    Friend WithEvents _Label2_1 As System.Windows.Forms.Label
    Friend WithEvents _Label2_0 As System.Windows.Forms.Label
    Friend WithEvents _Line1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_14 As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_12 As System.Windows.Forms.Label
    Friend WithEvents _Line1_11 As System.Windows.Forms.Label
    Friend WithEvents _Line1_10 As System.Windows.Forms.Label
    Friend WithEvents _Line1_9 As System.Windows.Forms.Label
    Friend WithEvents _Line1_8 As System.Windows.Forms.Label
    Friend WithEvents _Line1_7 As System.Windows.Forms.Label
    Friend WithEvents _Line1_6 As System.Windows.Forms.Label
    Friend WithEvents _Line1_5 As System.Windows.Forms.Label
    Friend WithEvents _Line1_4 As System.Windows.Forms.Label
    Friend WithEvents _Line1_3 As System.Windows.Forms.Label
    Friend WithEvents _Line1_2 As System.Windows.Forms.Label
    Friend WithEvents _Line1_1 As System.Windows.Forms.Label
    Friend WithEvents _Line1_0 As System.Windows.Forms.Label
    Friend WithEvents _Label1_13 As System.Windows.Forms.Label
    Friend WithEvents _Label1_12 As System.Windows.Forms.Label
    Friend WithEvents _Label1_11 As System.Windows.Forms.Label
    Friend WithEvents _Label1_10 As System.Windows.Forms.Label
    Friend WithEvents _Label1_9 As System.Windows.Forms.Label
    Friend WithEvents _Label1_8 As System.Windows.Forms.Label
    Friend WithEvents _Label1_7 As System.Windows.Forms.Label
    Friend WithEvents _Label1_6 As System.Windows.Forms.Label
    Friend WithEvents _Label1_5 As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Edit_Fan_Weight As System.Windows.Forms.TextBox
    Friend WithEvents Edit_Drive_Weight As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Fan_Weight As System.Windows.Forms.Label
    Friend WithEvents tbMotorKg As System.Windows.Forms.TextBox
    Friend WithEvents tbFanKg As System.Windows.Forms.TextBox
    Friend WithEvents tbMotorKgqty As System.Windows.Forms.TextBox
    Friend WithEvents tbFanKgQty As System.Windows.Forms.TextBox

    Dim HEIGHTTYPE(10) As Integer
    Dim HEIGHTTYPE_GRP As Integer

    Private IsoData() As _IsoDATA

    ''' <summary>
    ''' Set by CALCULATION: True only when a model was found with a positive 허용하중 and the load per
    ''' isolator does not exceed it.
    ''' </summary>
    Public AntiVibLoadOK As Boolean = False
    ''' <summary>
    ''' Filled in by the caller before the form loads; any non-empty value preselects the maker,
    ''' type or deflection combo in Load.
    ''' </summary>
    Public EnterpriseName As String
    Public Model, 변위량 As String
    ''' <summary>
    ''' The model chosen in cbo_delta2 at the last CALCULATION.
    ''' </summary>
    Public ResultModel As String
    Private FAN_NO, MOTORNO As Integer
    Private IndexBuffer As Integer

    ''' <summary>
    ''' Body, base and total weight from the last CALCULATION.
    ''' </summary>
    Private Weight1, Weight2, Weight As Double
    ''' <summary>
    ''' Stays False until Load has filled the lists and applied the handed-in values, so change
    ''' events fired during setup do not calculate early.
    ''' </summary>
    Private Result_Init As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Lists the isolator makers and types of [ISOLATION], takes the maker, type and deflection
    ''' handed in (EnterpriseName, Model, 변위량) and works the sheet out.
    ''' </summary>
    Private Sub frm_MA_방진계산서_Load(sender As Object, e As EventArgs) Handles Me.Load
        LIST_ISOLATION(cbo_Maker, "SELECT DISTINCT 업체명 FROM [ISOLATION] ORDER BY 업체명")
        LIST_ISOLATION(cbo_Model, "SELECT DISTINCT 방진형식 FROM [ISOLATION] ORDER BY 방진형식")
        ' Four isolators by default; this TextChanged calls CALCULATION, which returns at once
        ' because Result_Init is still False.
        If txtQty.Text = "" Then txtQty.Text = "4"
        If EnterpriseName <> "" Then cbo_Maker.Text = EnterpriseName
        If Model <> "" Then cbo_Model.Text = Model
        If 변위량 <> "" Then cbo_Delta1.Text = 변위량
        ' Only now is calculation allowed; one explicit call works the sheet out from the values
        ' just set, whatever events fired before.
        Result_Init = True
        CALCULATION()
        ' Set once here so both preview and printing use landscape.
        PrintDocument1.DefaultPageSettings.Landscape = True
    End Sub

    ''' <summary>The sheet on a landscape page: its title, then each caption and figure where the sheet shows it, scaled to the page.</summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' S scales form pixels to the page: the margin width over the right edge of
        ' Edit_Drive_Weight plus 8, so that column fits the page width. For example, a 700-unit
        ' margin and an edge at 692 give S = 1.
        Dim F As New Font(Font.FontFamily, 7), S As Single = e.MarginBounds.Width / (Edit_Drive_Weight.Right + 8)
        e.Graphics.DrawString(Me.Text, New Font(Font.FontFamily, 14, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
        ' Only the form's direct children are visited; each non-button text is drawn at its scaled
        ' position, 40 units below the margin top to leave room for the title.
        For Each C As Control In Controls
            If Not TypeOf C Is Button Then e.Graphics.DrawString(C.Text, F, Brushes.Black, e.MarginBounds.Left + C.Left * S, e.MarginBounds.Top + 40 + C.Top * S)
        Next
    End Sub

    ''' <summary>
    ''' Fills COMBO with the first column of each row; each value in 값 binds to the next ?
    ''' placeholder by position, so their order must match the query. With no values the query runs
    ''' as written.
    ''' </summary>
    Private Sub LIST_ISOLATION(ByVal COMBO As ComboBox, ByVal SQL As String, ByVal ParamArray 값() As String)
        Dim CMD As New OleDb.OleDbCommand(SQL, CNN())
        For Each V As String In 값
            CMD.Parameters.AddWithValue("?", V)
        Next
        Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader
        ' The list is emptied just before refilling, so earlier entries never mix with the new
        ' result.
        COMBO.Items.Clear()
        Do While DR.Read
            COMBO.Items.Add(DR.GetValue(0).ToString)
        Loop
        DR.Close()
    End Sub

    ''' <summary>Maker or type chosen: the deflections of that maker's type are listed.</summary>
    Private Sub cbo_Maker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Maker.SelectedIndexChanged, cbo_Model.SelectedIndexChanged
        ' Both maker and type are bound, so a change to either lists only that pair's 변위량 values.
        LIST_ISOLATION(cbo_Delta1, "SELECT DISTINCT 변위량 FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? ORDER BY 변위량", cbo_Maker.Text, cbo_Model.Text)
        ' Picking the first deflection runs the cbo_Delta1 handler, which continues the chain;
        ' with no deflections, the model list is cleared and the sheet is recalculated here, since
        ' no selection event will follow.
        If cbo_Delta1.Items.Count > 0 Then cbo_Delta1.SelectedIndex = 0 Else cbo_delta2.Items.Clear() : CALCULATION()
    End Sub

    ''' <summary>Deflection chosen: the models of that deflection are listed, the first chosen.</summary>
    Private Sub cbo_Delta1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_Delta1.SelectedIndexChanged
        ' Models come ordered by 허용하중, so the automatic first pick is the one with the smallest
        ' 허용하중 for this deflection.
        LIST_ISOLATION(cbo_delta2, "SELECT MODEL FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? AND 변위량 = ? ORDER BY 허용하중", cbo_Maker.Text, cbo_Model.Text, cbo_Delta1.Text)
        ' Selecting the first model reaches CALCULATION through cbo_delta2's handler; with no
        ' models it is called here instead.
        If cbo_delta2.Items.Count > 0 Then cbo_delta2.SelectedIndex = 0 Else CALCULATION()
    End Sub

    Private Sub cbo_delta2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_delta2.SelectedIndexChanged
        CALCULATION()
    End Sub

    ''' <summary>
    ''' Any edit to a weight, the count or a size recalculates immediately.
    ''' </summary>
    Private Sub txtWeight_TextChanged(sender As Object, e As EventArgs) Handles txtBaseWeight.TextChanged, txtBktWeight.TextChanged, txtConcWeight.TextChanged, txtQty.TextChanged, txtSize1.TextChanged, txtSize2.TextChanged,
            Edit_Fan_Weight.TextChanged, Edit_Drive_Weight.TextChanged
        CALCULATION()
    End Sub

    ''' <summary>
    ''' Works the sheet out: body weight (fan and drive), base weight (base, brackets, concrete),
    ''' total and load on each of the isolators; the chosen model's spring constant K (kg/mm)
    ''' gives the static deflection d = load / K and the natural frequency fn = 15.76 / √d Hz;
    ''' with the fan's forcing frequency f = rpm / 60, the transmissibility
    ''' TR = 1 / |(f / fn)² - 1| and the isolation efficiency E = (1 - TR) × 100 %. AntiVibLoadOK
    ''' tells whether the load stays within the model's allowed load. The isolator and the figures entered go into ISOINFO.
    ''' </summary>
    Sub CALCULATION()
        ' Guards against calls from change events fired before Load has finished.
        If Not Result_Init Then Exit Sub
        Dim 허용하중 As Double = 0, K As Double = 0
        ' Without a chosen model, 허용하중 and K stay 0, which later blanks the derived figures and
        ' makes AntiVibLoadOK False.
        If cbo_delta2.Text <> "" Then
            Dim CMD As New OleDb.OleDbCommand("SELECT 허용하중, 스프링상수 FROM [ISOLATION] WHERE 업체명 = ? AND 방진형식 = ? AND MODEL = ?", CNN())
            CMD.Parameters.AddWithValue("?", cbo_Maker.Text)
            CMD.Parameters.AddWithValue("?", cbo_Model.Text)
            CMD.Parameters.AddWithValue("?", cbo_delta2.Text)
            Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader
            If DR.Read Then
                DATA_READ_DB(DR, "허용하중", 허용하중)
                DATA_READ_DB(DR, "스프링상수", K)
            End If
            DR.Close()
        End If
        ' Val reads the leading number of each text and gives 0 for empty or non-numeric input, so
        ' blank fields count as zero weight.
        Weight1 = Val(Edit_Fan_Weight.Text) + Val(Edit_Drive_Weight.Text)
        Weight2 = Val(txtBaseWeight.Text) + Val(txtBktWeight.Text) + Val(txtConcWeight.Text)
        Weight = Weight1 + Weight2
        ' At least one isolator: an empty, zero or negative count becomes 1, which avoids a
        ' division by zero. CInt rounds halves to even, so 2.5 gives 2.
        Dim N As Integer = Math.Max(CInt(Val(txtQty.Text)), 1)
        ' For example, fan 300 + drive 100 = 400 and base 200 give 600 in total; with 4 isolators
        ' the load is 150 each.
        Dim 하중 As Double = Weight / N
        lbl_BOWT.Text = Format(Weight1, "#,##0.0")
        lbl_EIWT.Text = Format(Weight2, "#,##0.0")
        lbl_TOWT.Text = Format(Weight, "#,##0.0")
        lbl_n.Text = N
        lbl_EAWT.Text = Format(하중, "#,##0.0")
        lbl_deltaV.Text = cbo_Delta1.Text
        lbl_MDL_F.Text = cbo_delta2.Text
        lbl_MDL_M.Text = cbo_delta2.Text
        lbl_K.Text = Format(K, "0.00")
        ' The forcing frequency is shown even without a model; 1200 rpm gives 20.00 Hz.
        lbl_f.Text = Format(RESULTINFO.회전수 / 60, "0.00")
        ResultModel = cbo_delta2.Text
        ' And evaluates both sides; a missing model (허용하중 0) always gives False.
        AntiVibLoadOK = 허용하중 > 0 And 하중 <= 허용하중
        ' The result is the project's isolator part (ISOINFO), which the project save stores.
        ISOINFO.EnterpriseName = cbo_Maker.Text : ISOINFO.Model = cbo_Model.Text : ISOINFO.변위량 = Val(cbo_Delta1.Text)
        ' ISOINFO is written before the check below, so the inputs are kept even when the
        ' deflection figures cannot be worked out.
        ISOINFO.Count = N : ISOINFO.Base = Val(txtBaseWeight.Text) : ISOINFO.Bracket = Val(txtBktWeight.Text) : ISOINFO.Concrete = Val(txtConcWeight.Text)
        ISOINFO.Size1 = Val(txtSize1.Text) : ISOINFO.Size2 = Val(txtSize2.Text) : ISOINFO.ResultModel = ResultModel : ISOINFO.SAVE = True
        ' A zero K would make d infinite and a zero load would make √d zero, so all derived labels
        ' are cleared instead.
        If K <= 0 Or 하중 <= 0 Then
            lbl_d.Text = "" : lbl_fn.Text = "" : lbl_fd.Text = "" : lbl_TR.Text = "" : lbl_E.Text = ""
            Exit Sub
        End If
        ' Continuing the example, a load of 150 with K = 50 gives d = 3 mm and fn = 15.76 / 1.732
        ' ≈ 9.10 Hz.
        Dim D As Double = 하중 / K
        Dim FN As Double = 15.76 / Math.Sqrt(D)
        ' Frequency ratio r = f / fn; with f = 20 Hz and fn ≈ 9.10 it is about 2.20.
        Dim RATIO As Double = (RESULTINFO.회전수 / 60) / FN
        lbl_d.Text = Format(D, "0.00")
        lbl_fn.Text = Format(FN, "0.00")
        lbl_fd.Text = Format(RATIO, "0.00")
        ' A ratio of 1 is resonance, where 1 / |r² - 1| has no finite value, so the
        ' transmissibility is shown as ∞ and no efficiency is given.
        If Math.Abs(RATIO * RATIO - 1) < 0.000001 Then
            lbl_TR.Text = "∞" : lbl_E.Text = ""
        Else
            ' For r ≈ 2.20, r² - 1 ≈ 3.83, so TR ≈ 0.261 and E ≈ 73.9 %. Below resonance TR
            ' exceeds 1 and E turns negative: r = 0.5 gives TR ≈ 1.333 and E ≈ -33.3 %.
            Dim TR As Double = 1 / Math.Abs(RATIO * RATIO - 1)
            lbl_TR.Text = Format(TR, "0.000")
            lbl_E.Text = Format((1 - TR) * 100, "0.0")
        End If
    End Sub

End Class
End Namespace
