' Stands in for System.Data.OleDb over SQLite (Mono.Data.Sqlite): turns the T-SQL that the program
' sends into SQLite, and registers the T-SQL functions that SQLite lacks. Only what the program's
' queries use is rewritten: TOP n, CONVERT(type, x), [db].[dbo].[table] and dbo.table names,
' LEFT(...) and ISNULL(...), DELETE without FROM, INSERT ... (SELECT ...), ON [PRIMARY] after
' CREATE TABLE, N'..' literals, + between strings, and FROM fn(arguments) (a table function of
' the server, kept as a view of the same name that reads the arguments as TSQL_ARG(1), TSQL_ARG(2), ...).

Namespace System.Data.OleDb

    Friend NotInheritable Class TSql

        ''' <summary>A token with the blanks before it, or a group: ( ... ) or CASE ... END.</summary>
        Private Class Node
            Public Pre As String = ""
            Public Text As String
            Public Items As List(Of Node)

            Public Overrides Function ToString() As String
                If Items Is Nothing Then Return Pre & Text
                Dim sb As New StringBuilder(Pre)
                For Each n In Items
                    sb.Append(n.ToString())
                Next
                Return sb.ToString()
            End Function
        End Class

        Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "DISTINCT", "ALL", "TOP", "FROM", "WHERE", "AND", "OR", "NOT", "AS", "CASE", "WHEN", "THEN",
            "ELSE", "END", "ON", "SET", "BY", "GROUP", "ORDER", "HAVING", "LIKE", "IN", "BETWEEN", "IS", "EXISTS",
            "UNION", "JOIN", "INNER", "OUTER", "LEFT", "RIGHT", "CROSS", "FULL", "VALUES", "INTO", "INSERT",
            "UPDATE", "DELETE", "ASC", "DESC", "LIMIT", "ESCAPE", "COLLATE"}

        ''' <summary>
        ''' Rewrites one command's text. catalog is the connection's own catalog (lower case); every other
        ''' catalog that a three-part name reaches is added to others, to be attached. The arguments of a
        ''' table function go to args, and the positions of the ? among them to taken.
        ''' </summary>
        Public Shared Function Rewrite(sql As String, catalog As String, others As HashSet(Of String), args As List(Of String), taken As List(Of Integer)) As String
            Dim root As New Node With {.Items = Parse(sql)}
            Dim marks = Leaves(root.Items).Where(Function(n) n.Text = "?").ToList()
            Dim calls As New List(Of Node)
            Transform(root.Items, False, catalog, others, calls)
            For Each c In calls.Where(Function(g) g.Items.Count > 2)
                Dim arg As New StringBuilder
                For k = 1 To c.Items.Count - 1
                    If k < c.Items.Count - 1 AndAlso c.Items(k).Text <> "," Then arg.Append(c.Items(k).ToString()) : Continue For
                    args.Add(arg.ToString())
                    arg.Clear()
                Next
                taken.AddRange(Leaves(c.Items).Where(Function(n) n.Text = "?").Select(Function(n) marks.IndexOf(n)))
            Next
            Return root.ToString()
        End Function

        ''' <summary>The arguments of the table function that the running statement calls, for TSQL_ARG.</summary>
        Public Shared Args As Object() = {}

        Private Shared Iterator Function Leaves(items As List(Of Node)) As IEnumerable(Of Node)
            For Each n In items
                If n.Items Is Nothing Then
                    Yield n
                Else
                    For Each m In Leaves(n.Items)
                        Yield m
                    Next
                End If
            Next
        End Function

        ''' <summary>The statements of a script, split at the semicolons outside literals and parentheses.</summary>
        Public Shared Function Statements(script As String) As List(Of String)
            Dim list As New List(Of String)
            Dim sb As New StringBuilder
            For Each n In Parse(script)
                If n.Text = ";" Then
                    list.Add(sb.ToString())
                    sb.Clear()
                Else
                    sb.Append(n.ToString())
                End If
            Next
            If sb.ToString().Trim() <> "" Then list.Add(sb.ToString())
            Return list
        End Function

        Private Shared Function Parse(sql As String) As List(Of Node)
            Dim root As New List(Of Node)
            Dim stack As New Stack(Of List(Of Node))
            Dim closers As New Stack(Of String)
            Dim cur = root
            Dim pre As New StringBuilder
            Dim i = 0
            While i < sql.Length
                Dim c = sql(i)
                Dim j = i + 1
                If Char.IsWhiteSpace(c) Then
                    pre.Append(c) : i += 1 : Continue While
                ElseIf c = "-"c AndAlso j < sql.Length AndAlso sql(j) = "-"c Then
                    j = sql.IndexOf(vbLf, i)
                    If j < 0 Then j = sql.Length
                    pre.Append(sql, i, j - i) : i = j : Continue While
                ElseIf c = "/"c AndAlso j < sql.Length AndAlso sql(j) = "*"c Then
                    j = sql.IndexOf("*/", i + 2)
                    j = If(j < 0, sql.Length, j + 2)
                    pre.Append(sql, i, j - i) : i = j : Continue While
                ElseIf (c = "N"c OrElse c = "n"c) AndAlso j < sql.Length AndAlso sql(j) = "'"c Then
                    i += 1 : c = "'"c : j = i + 1 ' N'..' is a plain literal to SQLite
                End If
                If c = "'"c OrElse c = "["c OrElse c = """"c Then
                    Dim close = If(c = "["c, "]"c, c)
                    While j < sql.Length
                        If sql(j) = close Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = close Then j += 1 Else Exit While
                        End If
                        j += 1
                    End While
                    j = Math.Min(j + 1, sql.Length)
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < sql.Length AndAlso Char.IsDigit(sql(j))) Then
                    While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                        j += 1
                    End While
                ElseIf IsWordChar(c) Then
                    While j < sql.Length AndAlso (IsWordChar(sql(j)) OrElse Char.IsDigit(sql(j)))
                        j += 1
                    End While
                ElseIf j < sql.Length AndAlso "<=|>=|<>|!=|||==".Contains(sql.Substring(i, 2) & "|") Then
                    j += 1
                End If
                Dim t As New Node With {.Pre = pre.ToString(), .Text = sql.Substring(i, j - i)}
                pre.Clear()
                i = j
                Dim up = t.Text.ToUpperInvariant()
                If up = "(" OrElse up = "CASE" Then
                    Dim g As New Node With {.Items = New List(Of Node) From {t}}
                    cur.Add(g)
                    stack.Push(cur)
                    closers.Push(If(up = "(", ")", "END"))
                    cur = g.Items
                ElseIf closers.Count > 0 AndAlso up = closers.Peek() Then
                    cur.Add(t)
                    cur = stack.Pop()
                    closers.Pop()
                Else
                    cur.Add(t)
                End If
            End While
            If pre.Length > 0 Then cur.Add(New Node With {.Pre = pre.ToString(), .Text = ""})
            Return root
        End Function

        Private Shared Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c
        End Function

        Private Shared Function Word(n As Node) As String
            If n Is Nothing OrElse n.Items IsNot Nothing Then Return ""
            Return n.Text.ToUpperInvariant()
        End Function

        ''' <summary>A name without its brackets, in lower case.</summary>
        Private Shared Function Bare(n As Node) As String
            If n.Items IsNot Nothing Then Return ""
            Dim s = n.Text
            If s.StartsWith("[") OrElse s.StartsWith("""") Then s = s.Substring(1, s.Length - 2)
            Return s.ToLowerInvariant()
        End Function

        Private Shared Function IsName(n As Node) As Boolean
            If n.Items IsNot Nothing OrElse n.Text = "" Then Return False
            Return n.Text(0) = "["c OrElse n.Text(0) = """"c OrElse (IsWordChar(n.Text(0)) AndAlso Not Keywords.Contains(n.Text))
        End Function

        Private Shared Function IsGroup(items As List(Of Node), i As Integer) As Boolean
            Return i < items.Count AndAlso items(i).Items IsNot Nothing AndAlso items(i).Items(0).Text = "("
        End Function

        Private Shared Sub Transform(items As List(Of Node), inParens As Boolean, catalog As String, others As HashSet(Of String), calls As List(Of Node))
            For Each n In items
                If n.Items IsNot Nothing Then Transform(n.Items, n.Items(0).Text = "(", catalog, others, calls)
            Next
            Dim i = 0
            While i < items.Count
                Dim w = Word(items(i))
                If i + 4 < items.Count AndAlso IsName(items(i)) AndAlso items(i + 1).Text = "." AndAlso Bare(items(i + 2)) = "dbo" AndAlso items(i + 3).Text = "." Then
                    ' [db].[dbo].[table]: the connection's own catalog drops out, another one is attached
                    Dim db = Bare(items(i))
                    If db = catalog Then
                        items(i + 4).Pre = items(i).Pre
                        items.RemoveRange(i, 4)
                    Else
                        others.Add(db)
                        items.RemoveRange(i + 1, 2)
                    End If
                ElseIf i + 2 < items.Count AndAlso Bare(items(i)) = "dbo" AndAlso items(i + 1).Text = "." AndAlso (i = 0 OrElse items(i - 1).Text <> ".") Then
                    items(i + 2).Pre = items(i).Pre
                    items.RemoveRange(i, 2)
                ElseIf (w = "LEFT" OrElse w = "ISNULL") AndAlso IsGroup(items, i + 1) Then
                    items(i).Text = "[" & items(i).Text & "]" ' keywords in SQLite
                ElseIf w = "CONVERT" AndAlso IsGroup(items, i + 1) Then
                    ' CONVERT(type, x) -> CAST(x AS type)
                    Dim g = items(i + 1).Items
                    Dim comma = g.FindIndex(Function(n) n.Text = ",")
                    If comma > 0 Then
                        ' Only the first two arguments are kept, so a style argument, as in
                        ' CONVERT(varchar, d, style), is dropped, while T-SQL formats the value by
                        ' it.
                        Dim last = g.FindIndex(comma + 1, Function(n) n.Text = ",")
                        If last < 0 Then last = g.Count - 1
                        Dim type = g.GetRange(1, comma - 1)
                        Dim expr = g.GetRange(comma + 1, last - comma - 1)
                        items(i).Text = "CAST"
                        Dim cast As New List(Of Node) From {g(0)}
                        cast.AddRange(expr)
                        cast.Add(New Node With {.Pre = " ", .Text = "AS"})
                        If type.Count > 0 AndAlso type(0).Pre = "" Then type(0).Pre = " "
                        cast.AddRange(type)
                        cast.Add(g(g.Count - 1))
                        items(i + 1).Items = cast
                    End If
                ElseIf w = "TOP" AndAlso i > 0 AndAlso (Word(items(i - 1)) = "SELECT" OrElse Word(items(i - 1)) = "DISTINCT") AndAlso i + 1 < items.Count Then
                    ' SELECT TOP n ... -> SELECT ... LIMIT n, at the end of the query or sub-query
                    Dim n = items(i + 1).ToString().Trim().Trim("("c, ")"c).Trim()
                    ' LIMIT goes at the end of the whole list, so in SELECT TOP 1 a FROM t UNION
                    ' SELECT b FROM u it limits the whole union. T-SQL's TOP limits only the first
                    ' SELECT.
                    items.RemoveRange(i, 2)
                    Dim at = items.Count
                    If inParens Then
                        at -= 1
                    ElseIf at > 0 AndAlso items(at - 1).Text = ";" Then
                        at -= 1
                    End If
                    items.Insert(at, New Node With {.Pre = " ", .Text = "LIMIT " & n})
                    Continue While
                ElseIf w = "DELETE" AndAlso i + 1 < items.Count AndAlso IsName(items(i + 1)) Then
                    items.Insert(i + 1, New Node With {.Pre = " ", .Text = "FROM"}) ' DELETE table -> DELETE FROM table
                ElseIf IsGroup(items, i) AndAlso i > 0 AndAlso IsGroup(items, i - 1) AndAlso items(i).Items.Count > 2 AndAlso Word(items(i).Items(1)) = "SELECT" Then
                    ' INSERT INTO t (columns) (SELECT ...) -> INSERT INTO t (columns) SELECT ...
                    Dim g = items(i).Items
                    items.RemoveAt(i)
                    items.InsertRange(i, g.GetRange(1, g.Count - 2))
                    Continue While
                ElseIf IsGroup(items, i) AndAlso i > 1 AndAlso IsName(items(i - 1)) AndAlso Word(items(i - 2)) = "FROM" AndAlso Word(items(i).Items(1)) <> "SELECT" Then
                    ' FROM fn(arguments): a table function of the server, a view of the same name here
                    calls.Add(items(i))
                    items.RemoveAt(i)
                    Continue While
                ElseIf w = "ON" AndAlso i + 1 < items.Count AndAlso Word(items(i + 1)) = "[PRIMARY]" Then
                    items.RemoveRange(i, 2)
                    Continue While
                End If
                i += 1
            End While
            RewritePlus(items)
        End Sub

        ''' <summary>
        ''' a + b - c + d -> TSQL_PLUS(TSQL_PLUS(a, b) - c, d): SQLite's + only adds numbers, T-SQL's
        ''' also joins strings.
        ''' </summary>
        Private Shared Sub RewritePlus(items As List(Of Node))
            Dim i = 0
            While i < items.Count
                Dim e = ParseTerm(items, i)
                If e < 0 Then
                    i += 1
                    Continue While
                End If
                Dim starts As New List(Of Integer) From {i}
                Dim ends As New List(Of Integer) From {e}
                Dim ops As New List(Of String)
                While e < items.Count AndAlso (items(e).Text = "+" OrElse items(e).Text = "-")
                    Dim e2 = ParseTerm(items, e + 1)
                    If e2 < 0 Then Exit While
                    ops.Add(items(e).Text)
                    starts.Add(e + 1)
                    ends.Add(e2)
                    e = e2
                End While
                If ops.Contains("+") Then
                    Dim first = items(i)
                    While first.Items IsNot Nothing
                        first = first.Items(0)
                    End While
                    Dim pre = first.Pre
                    first.Pre = ""
                    Dim acc = Render(items, starts(0), ends(0))
                    For k = 0 To ops.Count - 1
                        Dim term = Render(items, starts(k + 1), ends(k + 1))
                        acc = If(ops(k) = "+", "TSQL_PLUS(" & acc & "," & term & ")", acc & " -" & term)
                    Next
                    items.RemoveRange(i, e - i)
                    items.Insert(i, New Node With {.Pre = pre, .Text = acc})
                    i += 1
                Else
                    i = e
                End If
            End While
        End Sub

        Private Shared Function Render(items As List(Of Node), s As Integer, e As Integer) As String
            Dim sb As New StringBuilder
            For k = s To e - 1
                sb.Append(items(k).ToString())
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Operands joined by * / % ||; returns the end, or -1 when no operand starts at i.</summary>
        Private Shared Function ParseTerm(items As List(Of Node), i As Integer) As Integer
            Dim e = ParseOperand(items, i)
            While e > 0 AndAlso e < items.Count AndAlso Array.IndexOf({"*", "/", "%", "||"}, items(e).Text) >= 0
                Dim e2 = ParseOperand(items, e + 1)
                If e2 < 0 Then Exit While
                e = e2
            End While
            Return e
        End Function

        Private Shared Function ParseOperand(items As List(Of Node), i As Integer) As Integer
            Dim j = i
            If j < items.Count AndAlso (items(j).Text = "-" OrElse items(j).Text = "+") Then j += 1 ' a sign
            If j >= items.Count Then Return -1
            Dim n = items(j)
            Dim atom = n.Items IsNot Nothing OrElse IsName(n) OrElse n.Text = "?" OrElse Word(n) = "NULL" OrElse
                (n.Text <> "" AndAlso (n.Text(0) = "'"c OrElse Char.IsDigit(n.Text(0)) OrElse (n.Text(0) = "."c AndAlso n.Text.Length > 1)))
            If Not atom Then Return -1
            j += 1
            If IsName(n) AndAlso IsGroup(items, j) Then j += 1 ' a function call
            While j + 1 < items.Count AndAlso items(j).Text = "." AndAlso (IsName(items(j + 1)) OrElse items(j + 1).Text = "*")
                j += 2
            End While
            Return j
        End Function

        ''' <summary>Registers the T-SQL functions once, before the first connection opens.</summary>
        Public Shared Sub RegisterFunctions()
            For Each t In {GetType(TSqlPlus), GetType(TSqlLeft), GetType(TSqlLen), GetType(TSqlIsNull), GetType(TSqlStr1),
                           GetType(TSqlStr2), GetType(TSqlStr3), GetType(TSqlIsNumeric), GetType(TSqlArg)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Friend Shared Function IsText(v As Object) As Boolean
            Return TypeOf v Is String
        End Function

        Friend Shared Function ToNumber(v As Object, ByRef d As Double) As Boolean
            If TypeOf v Is String Then Return Double.TryParse(CStr(v), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, d)
            If v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is Byte() Then Return False
            d = Convert.ToDouble(v, CultureInfo.InvariantCulture)
            Return True
        End Function

        Friend Shared Function Str(args As Object()) As Object
            Dim d As Double
            If Not ToNumber(args(0), d) Then Return DBNull.Value
            Dim len = If(args.Length > 1, Convert.ToInt32(args(1)), 10)
            Dim dec = If(args.Length > 2, Math.Min(Convert.ToInt32(args(2)), 16), 0)
            Dim s = Math.Round(d, dec, MidpointRounding.AwayFromZero).ToString("F" & dec, CultureInfo.InvariantCulture)
            Return If(s.Length > len, New String("*"c, len), s.PadLeft(len))
        End Function
    End Class

    ''' <summary>T-SQL +: joins two strings, adds otherwise (a string that reads as a number counts as one).</summary>
    <SqliteFunction(Name:="TSQL_PLUS", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlPlus
        Inherits SqliteFunction
        ''' <summary>
        ''' T-SQL fails on 'abc' + 1 because the text cannot become a number. Here 'abc' does not
        ''' read as a number, so the two are joined into 'abc1'; any operand that does not read as a
        ''' number turns the sum into a join.
        ''' </summary>
        Public Overrides Function Invoke(args As Object()) As Object
            Dim a = args(0), b = args(1)
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return DBNull.Value
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
            Dim x, y As Double
            If (TSql.IsText(a) AndAlso TSql.IsText(b)) OrElse Not TSql.ToNumber(a, x) OrElse Not TSql.ToNumber(b, y) Then
                Return Convert.ToString(a, CultureInfo.InvariantCulture) & Convert.ToString(b, CultureInfo.InvariantCulture)
            End If
            If x + y = Math.Floor(x + y) AndAlso Not (TypeOf a Is Double OrElse TypeOf b Is Double) AndAlso Math.Abs(x + y) < Long.MaxValue Then Return CLng(x + y)
            Return x + y
        End Function
    End Class

    <SqliteFunction(Name:="LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Dim s = Convert.ToString(args(0), CultureInfo.InvariantCulture)
            ' A negative length gives an empty string here (Math.Max clamps it to 0), while
            ' T-SQL's LEFT raises an error for it.
            Return s.Substring(0, Math.Max(0, Math.Min(s.Length, Convert.ToInt32(args(1)))))
        End Function
    End Class

    ''' <summary>LEN: characters, trailing blanks left out.</summary>
    <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlLen
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return CLng(Convert.ToString(args(0), CultureInfo.InvariantCulture).TrimEnd(" "c).Length)
        End Function
    End Class

    <SqliteFunction(Name:="ISNULL", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlIsNull
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            ' The replacement comes back as it is, while T-SQL's ISNULL converts it to the type of
            ' the first argument.
            Return If(args(0) Is Nothing OrElse TypeOf args(0) Is DBNull, args(1), args(0))
        End Function
    End Class

    ''' <summary>STR(number [, length [, decimals]]): right-aligned in length (10) characters.</summary>
    <SqliteFunction(Name:="STR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlStr1
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Return TSql.Str(args)
        End Function
    End Class

    <SqliteFunction(Name:="STR", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlStr2
        Inherits TSqlStr1
    End Class

    <SqliteFunction(Name:="STR", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlStr3
        Inherits TSqlStr1
    End Class

    <SqliteFunction(Name:="ISNUMERIC", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlIsNumeric
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Dim d As Double
            ' Text counts as a number only if Double.TryParse accepts it, so '$' gives 0 here,
            ' while T-SQL's ISNUMERIC gives 1.
            Return If(TSql.ToNumber(args(0), d), 1L, 0L)
        End Function
    End Class

    ''' <summary>TSQL_ARG(n): the n-th argument (from 1) of the table function that the statement calls.</summary>
    <SqliteFunction(Name:="TSQL_ARG", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlArg
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            Return TSql.Args(Convert.ToInt32(args(0)) - 1)
        End Function
    End Class

End Namespace
