Namespace SKYENcomponents.Controls
''' <summary>
''' Of these enums, only GLGridLines changes drawing, through its none value checked in
''' OnDrawSubItem. The others are only stored in properties.
''' </summary>
Public Enum GLActivatedEmbeddedTypes
    None
    Button
End Enum
Public Enum GLGridTypes
    always
End Enum
Public Enum GLGridLines
    none
    vertical_horizontal
End Enum
Public Enum GLGridLineStyles
    __Solid
End Enum
Public Enum GLControlStyles
    SuperFlat
End Enum
Public Enum SortTypes
    SortText
End Enum

''' <summary>
''' 목록의 열: 머리글은 Text, Text_1, Text_2 를 줄마다 보여줍니다.
''' </summary>
Public Class GLColumn
    Inherits ColumnHeader
    Public Property ActivatedEmbeddedType As GLActivatedEmbeddedTypes
    Public Property CheckBoxes As Boolean
    Public Property NumericSort As Boolean
    Public Property RANGETYPE As Boolean
    Public Property Text_1 As String = ""
    Public Property Text_2 As String = ""
    Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleLeft

    ''' <summary>
    ''' Text, followed by each non-empty extra line joined with CRLF. For "Qty", "kg" and "", it
    ''' gives "Qty" CRLF "kg".
    ''' </summary>
    Public ReadOnly Property HeaderText As String
        Get
            Dim S As String = Text
            If Text_1 <> "" Then S = S & vbCrLf & Text_1
            If Text_2 <> "" Then S = S & vbCrLf & Text_2
            Return S
        End Get
    End Property
End Class

''' <summary>
''' 한 행에 여러 줄을 보여주는 목록. Items.Add 는 열마다 빈 칸을 만들어 두므로
''' Items(i).SubItems(열번호).Text 에 바로 쓸 수 있습니다.
''' </summary>
Public Class SKYENList
    Inherits ListView

    Private _Items As GLItemCollection
    ''' <summary>
    ''' This image list holds no real pictures; its image height exists only to set the row height.
    ''' </summary>
    Private _RowHeight As ImageList
    Private _ItemHeight As Integer

    Public Sub New()
        View = View.Details
        ' OwnerDraw must be on for OnDrawColumnHeader and OnDrawSubItem to run.
        OwnerDraw = True
        FullRowSelect = True
        ' The base grid lines stay off; the shadowing GridLines property below makes OnDrawSubItem
        ' draw a border around each cell instead.
        MyBase.GridLines = False
        DoubleBuffered = True
        _Items = New GLItemCollection(Me)
    End Sub

    Public Property AllowColumnResize As Boolean = True
    Public Property AllowMultiselect As Boolean
        Get
            Return MultiSelect
        End Get
        Set(value As Boolean)
            MultiSelect = value
        End Set
    End Property
    Public Property AlternateBackground As Color = Color.WhiteSmoke
    Public Property AlternatingColors As Boolean
    Public Property AutoHeight As Boolean
    Public Property BackgroundStretchToFit As Boolean
    Public Property ControlStyle As GLControlStyles
    Public Property GridColor As Color = Color.LightGray
    Public Shadows Property GridLines As GLGridLines = GLGridLines.vertical_horizontal
    Public Property GridLineStyle As GLGridLineStyles
    Public Property GridTypes As GLGridTypes
    Public Property HeaderAlignment As ContentAlignment = ContentAlignment.MiddleCenter
    Public Property HeaderBackground As Color = SystemColors.Control
    Public Property HeaderBackground_ As Boolean = True
    Public Property HeaderHeight As Integer = 20
    Public Property HeaderLine As Integer = 1
    Public Property HeaderVisible As Boolean
        Get
            Return HeaderStyle <> ColumnHeaderStyle.None
        End Get
        Set(value As Boolean)
            HeaderStyle = If(value, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
        End Set
    End Property
    Public Property HeaderWordWrap As Boolean = True
    Public Property HighLitingBackground As Color = Color.DarkGreen
    Public Property HighLitingForeground As Color = Color.Red
    Public Property HotColumnTracking As Boolean
    Public Property HotItemTracking As Boolean
    Public Property HotTrackingColor As Color = Color.LightGray
    Public Property HoverEvents As Boolean
    Public Property HoverTime As Integer = 1
    Public Property ImageList As ImageList
    Public Property ItemWordWrap As Boolean
    Public Property Selectable As Boolean = True
    Public Property SelectedTextColor As Color = Color.White
    Public Property SelectionColor As Color = Color.DarkBlue
    Public Property ShowBorder As Boolean = True
    Public Property ShowFocusRect As Boolean = True
    Public Property SortType As SortTypes
    Public Property SuperFlatHeaderColor As Color = Color.White

    ''' <summary>행 높이(픽셀). ListView 는 작은 아이콘 크기로 행 높이를 정합니다.</summary>
    Public Property ItemHeight As Integer
        Get
            Return _ItemHeight
        End Get
        Set(value As Integer)
            _ItemHeight = value
            ' The value is stored even when it is zero or less, but the row height is then left as
            ' it was.
            If value <= 0 Then Exit Property
            _RowHeight = New ImageList
            ' A 1-pixel-wide image whose height sets the row height, capped at 256, the largest
            ' ImageList image size.
            _RowHeight.ImageSize = New Size(1, Math.Min(value, 256))
            SmallImageList = _RowHeight
        End Set
    End Property

    ''' <summary>
    ''' Shadows only hides the base member: code reaching the control as a plain ListView still gets
    ''' the base Items, which does not add the empty cells.
    ''' </summary>
    Public Shadows ReadOnly Property Items As GLItemCollection
        Get
            Return _Items
        End Get
    End Property

    ''' <summary>행만 지웁니다. 열(머리글)은 디자이너가 정한 그대로 둡니다.</summary>
    Public Shadows Sub Clear()
        _Items.Clear()
    End Sub

    Protected Overrides Sub OnColumnWidthChanging(e As ColumnWidthChangingEventArgs)
        ' Cancelling alone is not enough while dragging, so the width is also held at its current
        ' value.
        If Not AllowColumnResize Then
            e.Cancel = True
            e.NewWidth = Columns(e.ColumnIndex).Width
        End If
        MyBase.OnColumnWidthChanging(e)
    End Sub

    Protected Overrides Sub OnDrawColumnHeader(e As DrawListViewColumnHeaderEventArgs)
        Using B As New SolidBrush(If(HeaderBackground_, HeaderBackground, SuperFlatHeaderColor))
            e.Graphics.FillRectangle(B, e.Bounds)
        End Using
        Dim Text As String = e.Header.Text
        ' GLColumn headers show their joined multi-line HeaderText; plain ColumnHeader objects
        ' show Text.
        If TypeOf e.Header Is GLColumn Then Text = CType(e.Header, GLColumn).HeaderText
        ' 머리글 높이가 여러 줄에 모자라면 한 줄로 잇습니다.
        If e.Bounds.Height < 2 * Font.Height Then Text = Text.Replace(vbCrLf, " ")
        TextRenderer.DrawText(e.Graphics, Text, Font, e.Bounds, ForeColor, AlignFlags(HeaderAlignment, HeaderWordWrap))
        e.Graphics.DrawRectangle(SystemPens.ControlDark, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
    End Sub

    ''' <summary>
    ''' Left empty so nothing is drawn for the whole row; in Details view every cell, including
    ''' column 0, is drawn by OnDrawSubItem.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(e As DrawListViewItemEventArgs)
        ' 칸은 OnDrawSubItem 이 그립니다.
    End Sub

    Protected Overrides Sub OnDrawSubItem(e As DrawListViewSubItemEventArgs)
        Dim Back As Color = BackColor, Fore As Color = ForeColor
        ' Selection colours win over alternating colours, and alternating rows are the odd indexes
        ' 1, 3, 5 and so on.
        If e.Item.Selected AndAlso Selectable Then
            Back = SelectionColor : Fore = SelectedTextColor
        ElseIf AlternatingColors AndAlso e.ItemIndex Mod 2 = 1 Then
            Back = AlternateBackground
        End If
        Using B As New SolidBrush(Back)
            e.Graphics.FillRectangle(B, e.Bounds)
        End Using
        Dim Align As ContentAlignment = ContentAlignment.MiddleLeft
        If TypeOf e.Header Is GLColumn Then Align = CType(e.Header, GLColumn).TextAlignment
        TextRenderer.DrawText(e.Graphics, e.SubItem.Text, Font, e.Bounds, Fore, AlignFlags(Align, True))
        If GridLines <> GLGridLines.none Then
            Using P As New Pen(GridColor)
                ' Width and height are reduced by 1 so the rectangle stays inside the cell bounds.
                e.Graphics.DrawRectangle(P, e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' EndEllipsis is always set and WordBreak is optional. Left and Top need no flag because they
    ''' are TextRenderer's defaults, so BottomRight gives Right with Bottom and TopLeft adds
    ''' neither.
    ''' </summary>
    Private Shared Function AlignFlags(Align As ContentAlignment, WordWrap As Boolean) As TextFormatFlags
        Dim F As TextFormatFlags = TextFormatFlags.EndEllipsis
        If WordWrap Then F = F Or TextFormatFlags.WordBreak
        Select Case Align
            Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                F = F Or TextFormatFlags.HorizontalCenter
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                F = F Or TextFormatFlags.Right
        End Select
        Select Case Align
            Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                F = F Or TextFormatFlags.VerticalCenter
            Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                F = F Or TextFormatFlags.Bottom
        End Select
        Return F
    End Function

    ''' <summary>
    ''' 목록의 행. Add 로 만든 행은 열 수만큼 칸을 가집니다.
    ''' </summary>
    Public Class GLItemCollection
        Private _Owner As SKYENList
        Friend Sub New(Owner As SKYENList)
            _Owner = Owner
        End Sub
        Default Public ReadOnly Property Item(Index As Integer) As ListViewItem
            Get
                Return _Owner.BaseItems(Index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _Owner.BaseItems.Count
            End Get
        End Property
        ''' <summary>
        ''' One empty cell is added for each column after the first, so with 4 columns SubItems(3)
        ''' exists at once. With no columns, only the text is stored.
        ''' </summary>
        Public Function Add(Text As String) As ListViewItem
            Dim LV_ITEM As New ListViewItem(Text)
            For i As Integer = 1 To _Owner.Columns.Count - 1
                LV_ITEM.SubItems.Add("")
            Next
            Return _Owner.BaseItems.Add(LV_ITEM)
        End Function
        Public Sub Clear()
            _Owner.BaseItems.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' Reaches MyBase.Items, because the public Items is shadowed by the wrapper.
    ''' </summary>
    Private ReadOnly Property BaseItems As ListViewItemCollection
        Get
            Return MyBase.Items
        End Get
    End Property
End Class
End Namespace
