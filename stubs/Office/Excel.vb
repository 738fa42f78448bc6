' Stand-in for Microsoft Excel, reached through CreateObject("Excel.Application") and the
' Microsoft.Office.Interop.Excel names. There is no COM on this machine: Mono's CreateObject makes
' the class below from its ProgId. It holds only the members the program calls. Cells are kept in
' memory; Save and SaveAs write a plain text file at the path the program names, every sheet as a
' line "[sheet name]" followed by its cells as CSV rows, and Workbooks.Open reads that text back.
' A workbook shown to the user (Visible = True) is written the same way to the file named after it
' in the folder "Excel" beside App.exe, at once and again once the program is idle, since it is
' often filled after it is shown.
' A file it cannot read (a real .xls template) opens as an empty workbook whose sheets are made
' when the program first asks for them by name. Formatting, pictures and formulas are taken and
' not drawn or calculated.

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private Shown As Object = False
        Public DisplayAlerts As Object
        Public ReadOnly Workbooks As Workbooks
        Public ReadOnly ActiveWindow As New Window
        ''' <summary>
        ''' This is a fixed value here; Excel reports its own installed version.
        ''' </summary>
        Public ReadOnly Version As String = "16.0"
        Friend ActiveBook As Workbook
        Friend SelectionObject As Object
        Friend ActiveCellRange As Range

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Property Visible As Object
            Get
                Return Shown
            End Get
            Set(ByVal value As Object)
                Shown = value
                If Not CBool(value) Then Return
                Show(Nothing, EventArgs.Empty)
                AddHandler System.Windows.Forms.Application.Idle, AddressOf Show
            End Set
        End Property

        ' Writes the workbooks the user sees to Excel\<workbook name> beside App.exe.
        Private Sub Show(ByVal sender As Object, ByVal e As EventArgs)
            If sender IsNot Nothing Then RemoveHandler System.Windows.Forms.Application.Idle, AddressOf Show
            If Not CBool(Shown) Then Return
            For Each book As Workbook In Workbooks.Books
                book.Write(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excel", book.Name))
            Next
        End Sub

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return ActiveBook
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                If ActiveBook Is Nothing Then Return Nothing
                Return ActiveBook.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return ActiveBook.Sheets
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveBook.Sheets
            End Get
        End Property

        Public ReadOnly Property Selection As Object
            Get
                Return SelectionObject
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Return ActiveCellRange
            End Get
        End Property

        Public Function Range(ByVal Cell1 As Object) As Range
            Return ActiveSheet.Range(Cell1)
        End Function

        Public Sub Quit()
            ' Every workbook is dropped without being written, whatever DisplayAlerts holds. Excel
            ' asks about unsaved changes unless DisplayAlerts is False.
            Workbooks.Close()
        End Sub
    End Class

    ' The window only scrolls on a screen, so scrolling changes nothing here.
    Public Class Window
        Public Sub SmallScroll(Optional ByVal Down As Object = Nothing)
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application
        Friend ReadOnly Books As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Books.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
            Get
                ' Excel's Workbooks.Item also takes a workbook name. Here the index always goes
                ' through CInt, so a name gives a conversion error.
                Return Books(CInt(Index) - 1)
            End Get
        End Property

        Public Function Add() As Workbook
            Dim book As New Workbook(App, "Book" & (Books.Count + 1), "")
            ' A new workbook always gets three sheets here; Excel gives it the number its
            ' SheetsInNewWorkbook setting names.
            For i As Integer = 1 To 3
                book.Sheets.Append(New Worksheet(book, "Sheet" & i))
            Next
            Return Activate(book)
        End Function

        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing) As Workbook
            Dim book As New Workbook(App, Path.GetFileName(Filename), Filename)
            If Not book.Load() Then
                book.Sheets.Append(New Worksheet(book, "Sheet1"))
            End If
            Return Activate(book)
        End Function

        Public Sub Close()
            Books.Clear()
            App.ActiveBook = Nothing
            App.SelectionObject = Nothing
            App.ActiveCellRange = Nothing
        End Sub

        Private Function Activate(ByVal book As Workbook) As Workbook
            Books.Add(book)
            App.ActiveBook = book
            book.Sheets.Item(1).Select()
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application
        Public Name As String
        Friend FullName As String
        Public ReadOnly Sheets As Sheets
        Friend Active As Worksheet
        ' A template that could not be read gets the sheets it is asked for by name.
        Friend MakesMissingSheets As Boolean

        Friend Sub New(ByVal app As Application, ByVal name As String, ByVal fullName As String)
            Me.App = app
            Me.Name = name
            Me.FullName = fullName
            Sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Active
            End Get
        End Property

        Public Sub Save()
            If FullName <> "" Then Write(FullName)
        End Sub

        ' The stand-in writes its one text format whatever FileFormat asks for.
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal FileFormat As Object = Nothing)
            FullName = FileName
            Name = Path.GetFileName(FileName)
            Write(FullName)
        End Sub

        Friend Sub Write(ByVal FullName As String)
            Dim text As New StringBuilder
            For Each sheet As Worksheet In Sheets.List
                text.Append("[").Append(sheet.Name).Append("]").Append(vbLf)
                sheet.WriteCsv(text)
            Next
            Dim folder As String = Path.GetDirectoryName(FullName)
            If folder <> "" Then Directory.CreateDirectory(folder)
            File.WriteAllText(FullName, text.ToString(), Encoding.UTF8)
        End Sub

        Friend Function Load() As Boolean
            MakesMissingSheets = True
            If Not File.Exists(FullName) Then Return False
            Dim lines() As String = File.ReadAllLines(FullName, Encoding.UTF8)
            If lines.Length = 0 OrElse Not (lines(0).StartsWith("[") AndAlso lines(0).EndsWith("]")) Then Return False
            Dim sheet As Worksheet = Nothing
            Dim row As Integer
            For Each line As String In lines
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    sheet = New Worksheet(Me, line.Substring(1, line.Length - 2))
                    Sheets.Append(sheet)
                    row = 0
                Else
                    row += 1
                    sheet.ReadCsvRow(row, line)
                End If
            Next
            MakesMissingSheets = False
            Return True
        End Function
    End Class

    Public Class Sheets
        Private ReadOnly Book As Workbook
        Friend ReadOnly List As New List(Of Worksheet)

        Friend Sub New(ByVal book As Workbook)
            Me.Book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If Not TypeOf Index Is String Then Return List(CInt(Index) - 1)
                Dim found As Worksheet = List.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If found Is Nothing Then
                    If Not Book.MakesMissingSheets Then Throw New COMException("Subscript out of range: sheet " & CStr(Index))
                    found = New Worksheet(Book, CStr(Index))
                    Append(found)
                End If
                Return found
            End Get
        End Property

        Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing) As Worksheet
            Dim sheet As New Worksheet(Book, "Sheet" & (List.Count + 1))
            Place(sheet, Before, After)
            sheet.Select()
            Return sheet
        End Function

        Friend Sub Append(ByVal sheet As Worksheet)
            List.Add(sheet)
            If Book.Active Is Nothing Then Book.Active = sheet
        End Sub

        Friend Sub Place(ByVal sheet As Worksheet, ByVal Before As Object, ByVal After As Object)
            If Before IsNot Nothing Then
                List.Insert(List.IndexOf(CType(Before, Worksheet)), sheet)
            ElseIf After IsNot Nothing Then
                List.Insert(List.IndexOf(CType(After, Worksheet)) + 1, sheet)
            Else
                List.Insert(List.IndexOf(Book.Active), sheet)
            End If
        End Sub
    End Class

    Public Class Worksheet
        Friend Const MaxRow As Integer = 1048576
        Friend Const MaxColumn As Integer = 16384
        Friend ReadOnly Book As Workbook
        Public Name As String
        ' Cells by position: X is the column, Y the row, both from 1.
        Friend ReadOnly Values As New Dictionary(Of Drawing.Point, Object)
        Public ReadOnly Pictures As New Pictures(Me)

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            Me.Book = book
            Me.Name = name
        End Sub

        Public Sub [Select]()
            Book.App.ActiveBook = Book
            Book.Active = Me
        End Sub

        Public Function Range(ByVal Cell1 As Object) As Range
            Return New Range(Me, CStr(Cell1))
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn)
            End Get
        End Property

        ' Read for its Count, the sheet's number of rows: one cell a row.
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, 1)
            End Get
        End Property

        Public Function Columns(ByVal Index As Object) As Range
            If TypeOf Index Is String Then Return New Range(Me, CStr(Index))
            Return New Range(Me, 1, CInt(Index), MaxRow, CInt(Index))
        End Function

        ' A copy goes before or after the given sheet and becomes the active sheet.
        Public Sub Copy(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing)
            ' With neither Before nor After, the copy is placed before the active sheet of this
            ' workbook. Excel instead puts it into a new workbook of its own.
            Dim sheet As New Worksheet(Book, Name & " (2)")
            For Each cell As KeyValuePair(Of Drawing.Point, Object) In Values
                sheet.Values(cell.Key) = cell.Value
            Next
            Book.Sheets.Place(sheet, Before, After)
            sheet.Select()
        End Sub

        ' Clipboard text goes into the cells from the active cell on, one line a row and one tab a
        ' column; an image becomes a picture at the active cell and is selected.
        Public Sub Paste()
            Dim at As Range = Book.App.ActiveCellRange
            If Clipboard.ContainsText() Then
                Dim lines() As String = Clipboard.GetText().Replace(vbCr, "").Split(CChar(vbLf))
                For r As Integer = 0 To lines.Length - 1
                    If r = lines.Length - 1 AndAlso lines(r) = "" Then Exit For
                    Dim fields() As String = lines(r).Split(CChar(vbTab))
                    For c As Integer = 0 To fields.Length - 1
                        SetValue(at.Row1 + r, at.Column1 + c, fields(c))
                    Next
                Next
            Else
                ' Any clipboard without text, an empty one included, yields a picture here. Excel
                ' raises an error when there is nothing it can paste.
                Pictures.Add().Select()
            End If
        End Sub

        Friend Function GetValue(ByVal row As Integer, ByVal column As Integer) As Object
            Dim value As Object = Nothing
            Values.TryGetValue(New Drawing.Point(column, row), value)
            Return value
        End Function

        ' As in Excel, text that reads as a number is kept as a number, and a null leaves the cell empty.
        Friend Sub SetValue(ByVal row As Integer, ByVal column As Integer, ByVal value As Object)
            Dim number As Double
            If TypeOf value Is String AndAlso Double.TryParse(CStr(value), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then value = number
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                Values.Remove(New Drawing.Point(column, row))
            Else
                Values(New Drawing.Point(column, row)) = value
            End If
        End Sub

        ' Moves the cells at and past the first row or column by count, as Excel's Insert does.
        Friend Sub Shift(ByVal byColumn As Boolean, ByVal first As Integer, ByVal count As Integer)
            Dim moved As New Dictionary(Of Drawing.Point, Object)
            For Each cell As KeyValuePair(Of Drawing.Point, Object) In Values
                Dim p As Drawing.Point = cell.Key
                If byColumn AndAlso p.X >= first Then p.X += count
                If Not byColumn AndAlso p.Y >= first Then p.Y += count
                moved(p) = cell.Value
            Next
            Values.Clear()
            For Each cell As KeyValuePair(Of Drawing.Point, Object) In moved
                Values(cell.Key) = cell.Value
            Next
        End Sub

        Friend Sub WriteCsv(ByVal text As StringBuilder)
            Dim rows, columns As Integer
            For Each p As Drawing.Point In Values.Keys
                rows = Math.Max(rows, p.Y)
                columns = Math.Max(columns, p.X)
            Next
            For r As Integer = 1 To rows
                For c As Integer = 1 To columns
                    If c > 1 Then text.Append(",")
                    Dim value As Object = GetValue(r, c)
                    Dim field As String = If(TypeOf value Is Double, CDbl(value).ToString("R", CultureInfo.InvariantCulture), If(value Is Nothing, "", CStr(value)))
                    If field.IndexOfAny(New Char() {","c, """"c, CChar(vbCr), CChar(vbLf)}) >= 0 OrElse field.StartsWith("[") Then
                        field = """" & field.Replace("""", """""") & """"
                    End If
                    text.Append(field.Replace(vbCr, "").Replace(vbLf, "\n"))
                Next
                text.Append(vbLf)
            Next
        End Sub

        Friend Sub ReadCsvRow(ByVal row As Integer, ByVal line As String)
            Dim column As Integer = 1
            Dim field As New StringBuilder
            Dim quoted As Boolean
            For i As Integer = 0 To line.Length
                Dim ch As Char = If(i < line.Length, line(i), ","c)
                If quoted Then
                    If ch = """"c AndAlso i + 1 < line.Length AndAlso line(i + 1) = """"c Then
                        field.Append(ch)
                        i += 1
                    ElseIf ch = """"c Then
                        quoted = False
                    Else
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True
                ElseIf ch = ","c Then
                    SetValue(row, column, field.ToString().Replace("\n", vbLf))
                    field.Clear()
                    column += 1
                Else
                    field.Append(ch)
                End If
            Next
        End Sub
    End Class

    ' A block of cells; an address such as "A1", "A1:E2", "C:F" or "3:5" on one sheet.
    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Column1, Row2, Column2 As Integer
        Public HorizontalAlignment, VerticalAlignment, WrapText, Orientation, AddIndent, IndentLevel As Object
        Public ShrinkToFit, ReadingOrder, MergeCells, NumberFormatLocal, ColumnWidth As Object
        ''' <summary>
        ''' Font and Interior belong to this Range object alone, and every address lookup makes a
        ''' new Range. Formatting set through one Range is therefore not seen through another,
        ''' whereas in Excel it belongs to the cells.
        ''' </summary>
        Public ReadOnly Font As New Font
        Public ReadOnly Interior As New Interior

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal column1 As Integer, ByVal row2 As Integer, ByVal column2 As Integer)
            Me.Sheet = sheet
            Me.Row1 = row1
            Me.Column1 = column1
            Me.Row2 = row2
            Me.Column2 = column2
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return (Row2 - Row1 + 1) * (Column2 - Column1 + 1)
            End Get
        End Property

        Friend Sub New(ByVal sheet As Worksheet, ByVal address As String)
            Me.Sheet = sheet
            Dim parts() As String = address.ToUpperInvariant().Replace("$", "").Split(":"c)
            Parse(parts(0), Row1, Column1, 1, 1)
            Parse(parts(parts.Length - 1), Row2, Column2, Worksheet.MaxRow, Worksheet.MaxColumn)
        End Sub

        ' "B7" gives row 7 and column 2; a part without a row or a column takes the given default.
        Private Shared Sub Parse(ByVal part As String, ByRef row As Integer, ByRef column As Integer, ByVal noRow As Integer, ByVal noColumn As Integer)
            Dim letters As Integer = 0
            column = 0
            While letters < part.Length AndAlso Char.IsLetter(part(letters))
                column = column * 26 + AscW(part(letters)) - AscW("A"c) + 1
                letters += 1
            End While
            If column = 0 Then column = noColumn
            row = If(letters < part.Length, CInt(part.Substring(letters)), noRow)
        End Sub

        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Dim r As Integer = Row1 + CInt(RowIndex) - 1
                Dim c As Integer = Column1 + CInt(ColumnIndex) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
        End Property

        Public Property Value As Object
            Get
                ' Only the top left cell is returned; Excel gives a two-dimensional array of
                ' values for a block of more than one cell.
                Return Sheet.GetValue(Row1, Column1)
            End Get
            Set(ByVal v As Object)
                For r As Integer = Row1 To Row2
                    For c As Integer = Column1 To Column2
                        Sheet.SetValue(r, c, v)
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' The text is kept as the cell's value, so a formula such as "=R1C1+1" reads back as that
        ''' text rather than as Excel's calculated result.
        ''' </summary>
        Public Property FormulaR1C1 As Object
            Get
                Return Value
            End Get
            Set(ByVal v As Object)
                Value = v
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, Column1, Worksheet.MaxRow, Column2)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, Row1, 1, Row2, Worksheet.MaxColumn)
            End Get
        End Property

        Public ReadOnly Property Borders(ByVal Index As Object) As Border
            Get
                ' A new Border is made on each call, so whatever is set on it is lost. Excel
                ' returns the range's own border, which keeps its settings.
                Return New Border
            End Get
        End Property

        ' Selecting activates the sheet; the top left cell becomes the active cell.
        Public Sub [Select]()
            Sheet.Select()
            Sheet.Book.App.SelectionObject = Me
            Sheet.Book.App.ActiveCellRange = New Range(Sheet, Row1, Column1, Row1, Column1)
        End Sub

        Public Sub Merge()
            ' Only the flag is set and the other cells keep their values, where Excel's merge
            ' keeps only the top left value.
            MergeCells = True
        End Sub

        Public Sub AutoFit()
        End Sub

        ' Whole columns move right and whole rows move down to make room (xlToRight is -4161).
        Public Sub Insert(Optional ByVal Shift As Object = Nothing, Optional ByVal CopyOrigin As Object = Nothing)
            ' Whole rows or whole columns of the sheet move here even when the range covers only
            ' some cells. Excel moves only the cells below or beside the range, and with no Shift
            ' argument it picks the direction from the range's shape.
            If Row1 = 1 AndAlso Row2 = Worksheet.MaxRow OrElse (Shift IsNot Nothing AndAlso CInt(Shift) = -4161) Then
                Sheet.Shift(True, Column1, Column2 - Column1 + 1)
            Else
                Sheet.Shift(False, Row1, Row2 - Row1 + 1)
            End If
        End Sub
    End Class

    Public Class Font
        Public Name, Size, Bold, FontStyle, ColorIndex, Strikethrough, Superscript, Subscript As Object
        Public OutlineFont, Shadow, Underline, ThemeColor, TintAndShade, ThemeFont As Object
    End Class

    Public Class Border
        Public LineStyle, ColorIndex, TintAndShade, Weight, Color As Object
    End Class

    Public Class Interior
        Public ColorIndex, Pattern, ThemeColor, TintAndShade As Object
    End Class

    Public Class Pictures
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly List As New List(Of Picture)

        Friend Sub New(ByVal sheet As Worksheet)
            Me.Sheet = sheet
        End Sub

        Public Function Insert(ByVal Filename As String) As Picture
            ' The file is neither read nor checked, so a missing path still gives a picture; Excel
            ' fails on a file it cannot load.
            Return Add()
        End Function

        Public Function Item(ByVal Index As Object) As Picture
            Return List(CInt(Index) - 1)
        End Function

        ' A new picture sits at the active cell (Excel's standard cell is 48 by 13.5 points).
        Friend Function Add() As Picture
            Dim at As Range = Sheet.Book.App.ActiveCellRange
            Dim picture As New Picture(Sheet)
            If at IsNot Nothing Then
                picture.Left = (at.Column1 - 1) * 48
                picture.Top = (at.Row1 - 1) * 13.5
            End If
            List.Add(picture)
            Return picture
        End Function
    End Class

    ' A picture on a sheet; it also answers for its own ShapeRange. It is not drawn, so scaling
    ' changes nothing.
    Public Class Picture
        Private ReadOnly Sheet As Worksheet
        Public Left, Top As Double
        Public LockAspectRatio As Object
        Public ReadOnly Border As New Border

        Friend Sub New(ByVal sheet As Worksheet)
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property ShapeRange As Picture
            Get
                Return Me
            End Get
        End Property

        Public Sub [Select]()
            Sheet.Book.App.SelectionObject = Me
        End Sub

        Public Sub ScaleWidth(ByVal Factor As Double, Optional ByVal RelativeToOriginalSize As Object = Nothing, Optional ByVal Scale As Object = Nothing)
        End Sub

        Public Sub ScaleHeight(ByVal Factor As Double, Optional ByVal RelativeToOriginalSize As Object = Nothing, Optional ByVal Scale As Object = Nothing)
        End Sub

        Public Sub IncrementLeft(ByVal Increment As Double)
            Left += Increment
        End Sub
    End Class
End Namespace
