Namespace ObnoNia
''' <summary>
''' 첨부화일 칸: 주어진 패널을 채우며 목록(LB_첨부화일)과 추가/폴더/삭제/저장/전체열기 버튼을 가집니다.
''' 화일은 App_Path\DOC\첨부화일\구분\번호 폴더에 둡니다(Module_UPLOAD_FILE.My_UPLOAD_첨부화일).
''' 번호2 가 있으면 그 글자와 하위폴더가 폴더 아래에 붙습니다.
''' </summary>
Public Class MyUPLOAD_FILE_OCX
    Inherits UserControl

    ''' <summary>
    ''' Public list that shows the attachments; it is handed to My_UPLOAD_첨부화일, which fills it.
    ''' </summary>
    Public LB_첨부화일 As New ListBox
    Private 첨부화일 As Module_UPLOAD_FILE.My_UPLOAD_첨부화일

    Public Sub New(ByVal Parent As Control, ByVal 구분 As String, ByVal 번호 As Control, ByVal 번호2 As Control, ByVal 하위폴더 As String)
        Dim BUTTONS As New FlowLayoutPanel With {.Dock = DockStyle.Right, .Width = 80, .FlowDirection = FlowDirection.TopDown}
        Dim 추가 As New Button With {.Text = "추가"}, 첨부폴더 As New Button With {.Text = "첨부폴더"}
        Dim 삭제 As New Button With {.Text = "삭제"}, 저장 As New Button With {.Text = "저장"}
        Dim 전체열기 As New Button With {.Text = "전체열기"}
        BUTTONS.Controls.AddRange(New Control() {추가, 첨부폴더, 삭제, 저장, 전체열기})
        LB_첨부화일.Dock = DockStyle.Fill
        LB_첨부화일.IntegralHeight = False
        ' The fill list is added before the right-docked button panel. Docking reaches later-added
        ' controls first, so the panel takes its 80 pixels and the list fills the rest.
        Controls.Add(LB_첨부화일)
        Controls.Add(BUTTONS)
        Dock = DockStyle.Fill
        Parent.Controls.Add(Me)
        ' 번호2's text is prefixed to 하위폴더: "B7" with "IMG" gives "B7\IMG", and with "" gives "B7".
        If 번호2 IsNot Nothing Then 하위폴더 = 번호2.Text & If(하위폴더 <> "", "\" & 하위폴더, "")
        첨부화일 = New Module_UPLOAD_FILE.My_UPLOAD_첨부화일(구분, 번호, 하위폴더, 추가, 첨부폴더, 삭제, 저장, 전체열기, LB_첨부화일, Nothing)
    End Sub
End Class
End Namespace
