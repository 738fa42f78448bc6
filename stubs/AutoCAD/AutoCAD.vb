' Stand-in for AutoCAD, reached through CreateObject("AutoCAD.Application") and the
' Autodesk.AutoCAD.Interop names. There is no COM and no CAD system on this machine: Mono's
' CreateObject makes the class below from its ProgId. It holds only the members the program
' calls. A document keeps the entities the program adds (with the arguments it gave and the
' properties it set) and the commands it sends; Save and a QSAVE command write them as text to the
' document's file, one line each, fields split by tabs. Documents.Open reads such a text back; a
' file it cannot read (a real .DWG) opens as an empty drawing. Nothing is drawn, and commands are
' recorded, not carried out.

Namespace Autodesk.AutoCAD.Interop

    <ProgId("AutoCAD.Application")>
    Public Class AcadApplication
        Public Visible As Object
        Public ReadOnly Documents As New AcadDocuments

        Public ReadOnly Property ActiveDocument As AcadDocument
            Get
                Return Documents.Active
            End Get
        End Property

        ''' <summary>
        ''' AutoCAD's Update refreshes the application's display; this stub does nothing.
        ''' </summary>
        Public Sub Update()
        End Sub

        Public Sub Quit()
            Documents.List.Clear()
        End Sub
    End Class

    Public Class AcadDocuments
        Friend ReadOnly List As New List(Of AcadDocument)

        Friend ReadOnly Property Active As AcadDocument
            Get
                If List.Count = 0 Then Return Nothing
                Return List(List.Count - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Item(ByVal Index As Object) As AcadDocument
            ' AutoCAD's Documents.Item takes either a position from 0 or a document name. Here the
            ' index always goes through CInt, so a name gives a conversion error instead of the
            ' document.
            Return List(CInt(Index))
        End Function

        ' The opened drawing becomes the active document.
        Public Function Open(ByVal Name As String) As AcadDocument
            ' A path with no file behind it opens here as a new empty drawing, where AutoCAD fails
            ' to open it. Saving then creates that file.
            Dim document As New AcadDocument(Me, Name)
            List.Add(document)
            Return document
        End Function
    End Class

    Public Class AcadDocument
        Private ReadOnly Owner As AcadDocuments
        Public ReadOnly FullName As String
        Public ReadOnly ModelSpace As New AcadModelSpace
        Public ReadOnly SummaryInfo As New AcadSummaryInfo
        Public Saved As Boolean = True
        Private ReadOnly Commands As New List(Of String)

        Friend Sub New(ByVal owner As AcadDocuments, ByVal fullName As String)
            Me.Owner = owner
            Me.FullName = fullName
            If File.Exists(fullName) Then
                Dim lines() As String = File.ReadAllLines(fullName, Encoding.UTF8)
                If lines.Length > 0 AndAlso lines(0) = Header Then
                    For Each line As String In lines
                        Dim fields() As String = line.Split(CChar(vbTab))
                        If fields(0) = "Command" Then
                            Commands.Add(fields(1))
                        ElseIf AcadEntity.Read(fields) IsNot Nothing Then
                            ModelSpace.List.Add(AcadEntity.Read(fields))
                        End If
                    Next
                End If
            End If
        End Sub

        Private Const Header As String = "AutoCAD stand-in drawing"

        ' QSAVE saves the drawing; every command is kept in the order it was sent.
        Public Sub SendCommand(ByVal Command As String)
            Commands.Add(Command.TrimEnd())
            Saved = False
            If Command.Trim().ToUpperInvariant() = "QSAVE" Then Save()
        End Sub

        Public Sub Save()
            Dim text As New StringBuilder(Header & vbLf)
            For Each entity As AcadEntity In ModelSpace.List
                text.Append(entity.ToText()).Append(vbLf)
            Next
            For Each command As String In Commands
                text.Append("Command" & vbTab).Append(command.Replace(vbCr, "").Replace(vbLf, " ")).Append(vbLf)
            Next
            File.WriteAllText(FullName, text.ToString(), Encoding.UTF8)
            Saved = True
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            Owner.List.Remove(Me)
        End Sub
    End Class

    Public Class AcadModelSpace
        Friend ReadOnly List As New List(Of AcadEntity)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Item(ByVal Index As Object) As AcadEntity
            Return List(CInt(Index))
        End Function

        Public Function AddLine(ByVal StartPoint As Object, ByVal EndPoint As Object) As AcadLine
            Return Add(New AcadLine With {.StartPoint = Copy(StartPoint), .EndPoint = Copy(EndPoint)})
        End Function

        Public Function AddText(ByVal TextString As String, ByVal InsertionPoint As Object, ByVal Height As Double) As AcadText
            Return Add(New AcadText With {.TextString = TextString, .InsertionPoint = Copy(InsertionPoint), .Height = Height})
        End Function

        Public Function AddPolyline(ByVal VerticesList As Object) As AcadPolyline
            Return Add(New AcadPolyline With {.Coordinates = Copy(VerticesList)})
        End Function

        Private Function Add(Of T As AcadEntity)(ByVal entity As T) As T
            List.Add(entity)
            Return entity
        End Function

        ' A point is taken by value, as COM passes it; the caller may change its array afterwards.
        Private Shared Function Copy(ByVal point As Object) As Double()
            ' AutoCAD requires each point to be a three-element array of doubles. Here an array of
            ' any length is accepted, and each element only has to convert with CDbl.
            Return CType(CType(point, Array).Clone(), Array).Cast(Of Object).Select(Function(v) CDbl(v)).ToArray()
        End Function
    End Class

    Public Class AcadSummaryInfo
        Private ReadOnly Custom As New Dictionary(Of String, String)

        Public Sub AddCustomInfo(ByVal key As String, ByVal Value As String)
            Custom(key) = Value
        End Sub

        Public Sub GetCustomByKey(ByVal key As String, ByRef pValue As String)
            Custom.TryGetValue(key, pValue)
        End Sub

        Public Sub RemoveCustomByKey(ByVal key As String)
            Custom.Remove(key)
        End Sub
    End Class
End Namespace

Namespace Autodesk.AutoCAD.Interop.Common

    Public Enum AcAlignment
        acAlignmentLeft = 0
        acAlignmentCenter = 1
    End Enum

    ' An entity of the drawing. Its public fields are what the file holds, written "name=value".
    Public MustInherit Class AcadEntity
        Public Layer As String = "0"
        Public Color As Object
        Public Linetype As String = "ByLayer"
        Public Thickness As Double

        Public MustOverride ReadOnly Property EntityName As String

        Friend Function ToText() As String
            Dim text As New StringBuilder(EntityName)
            For Each field As FieldInfo In [GetType]().GetFields()
                Dim value As Object = field.GetValue(Me)
                If value Is Nothing Then Continue For
                If TypeOf value Is Double() Then
                    value = String.Join(",", CType(value, Double()).Select(Function(v) v.ToString("R", CultureInfo.InvariantCulture)))
                ElseIf TypeOf value Is Double Then
                    value = CDbl(value).ToString("R", CultureInfo.InvariantCulture)
                ElseIf TypeOf value Is AcAlignment Then
                    value = CInt(value)
                End If
                text.Append(vbTab).Append(field.Name).Append("=").Append(CStr(value).Replace(vbTab, " ").Replace(vbCr, "").Replace(vbLf, "\P"))
            Next
            Return text.ToString()
        End Function

        Friend Shared Function Read(ByVal fields() As String) As AcadEntity
            Dim entity As AcadEntity
            Select Case fields(0)
                Case "AcDbLine" : entity = New AcadLine
                Case "AcDbText" : entity = New AcadText
                Case "AcDb2dPolyline" : entity = New AcadPolyline
                Case "AcDbRotatedDimension" : entity = New AcadDimRotated
                Case Else : Return Nothing
            End Select
            For Each pair As String In fields.Skip(1)
                Dim field As FieldInfo = entity.GetType().GetField(pair.Substring(0, pair.IndexOf("="c)))
                Dim text As String = pair.Substring(pair.IndexOf("="c) + 1)
                If field.FieldType Is GetType(Double()) Then
                    field.SetValue(entity, text.Split(","c).Select(Function(v) Double.Parse(v, CultureInfo.InvariantCulture)).ToArray())
                ElseIf field.FieldType Is GetType(Double) Then
                    field.SetValue(entity, Double.Parse(text, CultureInfo.InvariantCulture))
                ElseIf field.FieldType Is GetType(AcAlignment) Then
                    field.SetValue(entity, CType(CInt(text), AcAlignment))
                Else
                    field.SetValue(entity, text.Replace("\P", vbLf))
                End If
            Next
            Return entity
        End Function
    End Class

    Public Class AcadLine
        Inherits AcadEntity
        Public StartPoint As Double()
        Public EndPoint As Double()

        Public Overrides ReadOnly Property EntityName As String
            Get
                Return "AcDbLine"
            End Get
        End Property
    End Class

    Public Class AcadText
        Inherits AcadEntity
        Public TextString As String
        Public InsertionPoint As Double()
        Public Height As Double
        Public StyleName As String
        Public Alignment As AcAlignment
        Public TextAlignmentPoint As Double()

        Public Overrides ReadOnly Property EntityName As String
            Get
                Return "AcDbText"
            End Get
        End Property
    End Class

    Public Class AcadPolyline
        Inherits AcadEntity
        Public Coordinates As Double()

        Public Overrides ReadOnly Property EntityName As String
            Get
                Return "AcDb2dPolyline"
            End Get
        End Property
    End Class

    ' Only found in drawings that are opened; the program rewrites its text.
    Public MustInherit Class AcadDimension
        Inherits AcadEntity
        Public TextOverride As String
    End Class

    Public Class AcadDimRotated
        Inherits AcadDimension

        Public Overrides ReadOnly Property EntityName As String
            Get
                Return "AcDbRotatedDimension"
            End Get
        End Property
    End Class
End Namespace
