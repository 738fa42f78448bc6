Namespace ObnoNia
Partial Class frm_QA_시험성적서_실테스트
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents INOUT As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Invertor As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents lvModel As System.Windows.Forms.ListView
    Friend WithEvents BTN_DELETE As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents BTN_사양점출력 As System.Windows.Forms.Button
    Friend WithEvents BTN_입력화면정리 As System.Windows.Forms.Button
    Friend WithEvents BTN_추가 As System.Windows.Forms.Button
    Friend WithEvents BTN_수정등록 As System.Windows.Forms.Button
    Friend WithEvents BTN_커브보기 As System.Windows.Forms.Button
    Friend WithEvents BTN_검사서인쇄 As System.Windows.Forms.Button
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents EFF_TYPE As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private components As System.ComponentModel.IContainer

    ' 입력란 배열(Project, Fan, Pulley, Motor, Pressure)의 칸 이름. Pressure 칸 이름은 목록(lvModel)의 열 이름(COL_STR)이기도 하다.
    Shared ReadOnly 입력란_이름()() As String = {
        New String() {"CUSTOMER", "PROJECT", "고객사", "현장명", "Project_04", "Project_05", "Project_06", "WORK", "Project_08", "PROJECT NO"},
        New String() {"MODEL", "Fan_01", "풍량(CMM)", "정압(mmAq)", "회전수(RPM)", "Fan_05", "Fan_06", "Fan_07", "비중량", "Fan_09", "덕트", "덕트면적(㎡)", "시험온도(℃)", "Fan_13", "Fan_14", "Fan_15", "Fan_16", "Fan_17", "Fan_18", "베어링", "설계온도(℃)"},
        New String() {"FAN PULLEY", "MOTOR PULLEY", "BELT TYPE", "BELT SIZE", "BELT 열", "COUPLING"},
        New String() {"Motor_00", "출력(kW)", "MOTOR TYPE", "극수", "Motor_04", "정격전압(V)", "정격전류(A)", "Motor_07", "Motor_08", "Motor_09", "Motor_10", "Motor_11", "Motor_12", "제조사", "모터형식", "주파수(Hz)"},
        New String() {"풍량", "정압", "RPM", "FAN소음", "동압평균", "전류평균", "전압평균", "SHP",
            "동압1", "동압2", "동압3", "동압4", "동압5", "동압6", "동압7", "동압8", "동압9", "동압10", "동압11", "동압12", "동압13", "동압14", "동압15", "동압16", "동압17", "동압18", "동압19", "동압20", "동압21", "동압22", "동압23", "동압24",
            "동압합계", "전류R상", "전류S상", "전류T상", "전압R상", "전압S상", "전압T상",
            "송풍기진동부하수직", "송풍기진동부하수평", "송풍기진동부하축방향", "송풍기진동반부하수직", "송풍기진동반부하수평", "송풍기진동반부하축방향",
            "모터진동부하수직", "모터진동부하수평", "모터진동부하축방향", "모터진동반부하수직", "모터효율", "모터역율", "모터진동반부하수평", "모터진동반부하축방향",
            "베어링온도부하", "베어링온도반부하", "축동력"}}

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lvModel = New System.Windows.Forms.ListView()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.pbGraph2 = New System.Windows.Forms.PictureBox()
        Me.TestNo = New System.Windows.Forms.TextBox()
        Me.Test_Date = New System.Windows.Forms.TextBox()
        Me.FAN_TYPE = New System.Windows.Forms.ComboBox()
        Me.EFF_TYPE = New System.Windows.Forms.ComboBox()
        Me.INOUT = New System.Windows.Forms.ComboBox()
        Me.출력풍량 = New System.Windows.Forms.ComboBox()
        Me.출력정압 = New System.Windows.Forms.ComboBox()
        Me.CB_TEMP_SELECT = New System.Windows.Forms.CheckBox()
        Me.PeakPoint = New System.Windows.Forms.CheckBox()
        Me.Invertor = New System.Windows.Forms.CheckBox()
        Me.PeakCMM = New System.Windows.Forms.TextBox()
        Me.축동력_TEXT = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BTN_추가 = New System.Windows.Forms.Button()
        Me.BTN_수정등록 = New System.Windows.Forms.Button()
        Me.BTN_DELETE = New System.Windows.Forms.Button()
        Me.BTN_입력화면정리 = New System.Windows.Forms.Button()
        Me.BTN_커브보기 = New System.Windows.Forms.Button()
        Me.BTN_사양점출력 = New System.Windows.Forms.Button()
        Me.BTN_검사서인쇄 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'SplitContainer1: sized first, so the graph docked in Panel2 never gets an empty size
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 40)
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(1400, 800)
        Me.SplitContainer1.SplitterDistance = 710
        Me.SplitContainer1.Panel1.AutoScroll = True
        '
        'Buttons
        '
        Dim 단추() As Button = {Me.Button5, Me.Button2, Me.BTN_추가, Me.BTN_수정등록, Me.BTN_DELETE, Me.BTN_입력화면정리, Me.BTN_커브보기, Me.BTN_사양점출력, Me.BTN_검사서인쇄, Me.Button7, Me.Button3}
        Dim 단추이름() As String = {"Button5", "Button2", "BTN_추가", "BTN_수정등록", "BTN_DELETE", "BTN_입력화면정리", "BTN_커브보기", "BTN_사양점출력", "BTN_검사서인쇄", "Button7", "Button3"}
        Dim 단추글() As String = {"열기", "저장", "추가", "수정등록", "삭제", "입력화면정리", "커브보기", "사양점출력", "검사서인쇄", "커브생성", "커브모두생성"}
        For i As Integer = 0 To 단추.GetUpperBound(0)
            단추(i).Location = New System.Drawing.Point(5 + i * 92, 5)
            단추(i).Name = 단추이름(i)
            단추(i).Size = New System.Drawing.Size(88, 30)
            단추(i).TabIndex = i
            단추(i).Text = 단추글(i)
            단추(i).UseVisualStyleBackColor = True
            Me.Controls.Add(단추(i))
        Next
        '
        'Project, Fan, Pulley, Motor, Pressure
        '
        Dim 배열(4)() As TextBox
        Dim 제목() As String = {"PROJECT", "FAN", "PULLEY", "MOTOR", "측정값"}
        Dim Y As Integer = 3
        For g As Integer = 0 To 4
            Dim 묶음 As New System.Windows.Forms.GroupBox()
            Dim 줄 As Integer = (입력란_이름(g).Length + 3) \ 4
            묶음.Text = 제목(g)
            묶음.Location = New System.Drawing.Point(3, Y)
            묶음.Size = New System.Drawing.Size(688, 20 + 줄 * 24)
            ReDim 배열(g)(입력란_이름(g).GetUpperBound(0))
            For i As Integer = 0 To 배열(g).GetUpperBound(0)
                Dim 이름표 As New System.Windows.Forms.Label()
                이름표.Location = New System.Drawing.Point(5 + (i Mod 4) * 168, 20 + (i \ 4) * 24)
                이름표.Size = New System.Drawing.Size(96, 20)
                이름표.Text = 입력란_이름(g)(i)
                배열(g)(i) = New System.Windows.Forms.TextBox()
                배열(g)(i).Location = New System.Drawing.Point(101 + (i Mod 4) * 168, 18 + (i \ 4) * 24)
                배열(g)(i).Name = 제목(g) & "_" & Format(i, "00")
                배열(g)(i).Size = New System.Drawing.Size(66, 21)
                묶음.Controls.Add(이름표)
                묶음.Controls.Add(배열(g)(i))
            Next
            Me.SplitContainer1.Panel1.Controls.Add(묶음)
            Y += 묶음.Height + 4
        Next
        Me.Project = 배열(0) : Me.Fan = 배열(1) : Me.Pulley = 배열(2) : Me.Motor = 배열(3) : Me.Pressure = 배열(4)
        Me.COL_STR = 입력란_이름(4)
        For Each i As Integer In New Integer() {8, 11, 12, 20}
            Me.Fan(i).BackColor = System.Drawing.Color.Aquamarine
        Next
        Me.Pressure(0).ReadOnly = True
        Me.Pressure(55).ReadOnly = True
        '
        'TestNo, Test_Date, FAN_TYPE, EFF_TYPE, INOUT, PeakPoint, PeakCMM, Invertor, CB_TEMP_SELECT, 출력풍량, 출력정압
        '
        Dim 보기() As Control = {Me.TestNo, Me.Test_Date, Me.FAN_TYPE, Me.EFF_TYPE, Me.INOUT, Me.출력풍량, Me.출력정압, Me.PeakCMM, Me.PeakPoint, Me.Invertor, Me.CB_TEMP_SELECT}
        Dim 보기이름() As String = {"TestNo", "Test_Date", "FAN_TYPE", "EFF_TYPE", "INOUT", "출력풍량", "출력정압", "PeakCMM", "PeakPoint", "Invertor", "CB_TEMP_SELECT"}
        For i As Integer = 0 To 보기.GetUpperBound(0)
            보기(i).Location = New System.Drawing.Point(5 + (i Mod 6) * 116, Y + (i \ 6) * 26)
            보기(i).Name = 보기이름(i)
            보기(i).Size = New System.Drawing.Size(112, 21)
            Me.SplitContainer1.Panel1.Controls.Add(보기(i))
        Next
        Me.FAN_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FAN_TYPE.Items.AddRange(FAN_TYPE_STRING)
        Me.EFF_TYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EFF_TYPE.Items.AddRange(New Object() {"SHP계산", "A 로직", "B 로직", "인버터(SHP×0.95)", "전류비 로직"})
        Me.INOUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.INOUT.Items.AddRange(New Object() {"토출", "흡입"})
        Me.출력풍량.Items.AddRange(New Object() {"CMH", "NCMH", "CFH", "L/h"})
        Me.출력풍량.Text = "CMH"
        Me.출력정압.Items.AddRange(New Object() {"mmAq", "pa", "Kpa"})
        Me.출력정압.Text = "mmAq"
        Me.PeakPoint.Text = "PeakPoint"
        Me.Invertor.Text = "인버터"
        Me.CB_TEMP_SELECT.Text = "테스트온도그래프"
        Me.축동력_TEXT.Location = New System.Drawing.Point(5, Y + 56)
        Me.축동력_TEXT.Name = "축동력_TEXT"
        Me.축동력_TEXT.Size = New System.Drawing.Size(690, 40)
        Me.축동력_TEXT.Text = "축동력(KW) = 입력전력 X 모터효율"
        Me.SplitContainer1.Panel1.Controls.Add(Me.축동력_TEXT)
        '
        'lvModel
        '
        Me.lvModel.FullRowSelect = True
        Me.lvModel.GridLines = True
        Me.lvModel.HideSelection = False
        Me.lvModel.MultiSelect = False
        Me.lvModel.Name = "lvModel"
        Me.lvModel.View = System.Windows.Forms.View.Details
        Me.lvModel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvModel.Size = New System.Drawing.Size(600, 200)
        For Each 열 As String In Me.COL_STR
            Me.lvModel.Columns.Add(열, 60)
        Next
        '
        'pbGraph, pbGraph2
        '
        Me.pbGraph.BackColor = System.Drawing.Color.White
        Me.pbGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph2.Name = "pbGraph2"
        Me.pbGraph2.Size = New System.Drawing.Size(1200, 900)
        Me.pbGraph2.Visible = False
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbGraph)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbGraph2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lvModel)
        '
        'frm_QA_시험성적서_실테스트
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 840)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_QA_시험성적서_실테스트"
        Me.Text = "테스트 성적서"
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
