' Part of the Jet 4.0 stand-in (System.Data.OleDb on SQLite): turns the program's Jet SQL into SQL
' that SQLite runs, leaving what the program wrote as it is. What it changes:
' - table names holding parentheses, such as 短期入所生活介護(1), are bracketed where written bare
'   (SQLite would read them as a call); [Table.Column] in one bracket pair becomes [Table].[Column];
' - an identifier that differs from a table or column name only by character width (･ for ・,
'   full-width digits), or that spells the name as the typed DataSet does in code (単位数_点数 for
'   the column 単位数・点数), is written as the name;
' - Jet functions (IIf, IsNull, Val, DateAdd, …) call the JET_ functions of JetFunctions;
' - & joins, and + next to a text literal, become ||;
' - a ? or text literal compared with a number made by Val, Year, … is read as a number, as Jet does;
' - a SELECT item naming an alias made earlier in the same list ([回数]*[単位数]) takes its expression,
'   as Jet reads it;
' - DELETE t WHERE / DELETE * FROM get their FROM; a number run into a keyword (12ORDER BY) is
'   parted; a full-width space between tokens is a space.
' LIKE keeps its text: JetFunctions replaces SQLite's like() with Jet's (see JetLike).
Imports Mono.Data.Sqlite
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        ''' <summary>The Jet functions the program's SQL calls; each runs as JET_&lt;name&gt;.</summary>
        Private Shared ReadOnly Functions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "IIf", "IsNull", "Val", "DateAdd", "DateSerial", "DateDiff", "Year", "Month", "Day", "Now", "CDate",
            "Left", "Right", "Mid", "CInt", "Int"}

        ''' <summary>The Jet functions whose value is a number.</summary>
        Private Shared ReadOnly Numeric As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "Val", "Year", "Month", "Day", "DateDiff", "CInt", "Int"}

        ''' <summary>Keywords Jet reads apart from a number written against them (12ORDER BY).</summary>
        Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "ORDER", "GROUP", "HAVING", "WHERE", "FROM", "AND", "OR", "AS", "ON", "INNER"}

        Private Enum Kind
            Word
            Bracket
            Text
            Marker
            Space
            Open
            Close
            Symbol
        End Enum

        Private Structure Token
            Public Kind As Kind
            Public Text As String
            Public Sub New(kind As Kind, text As String)
                Me.Kind = kind
                Me.Text = text
            End Sub
        End Structure

        Private ReadOnly _names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _folded As New Dictionary(Of String, String)(StringComparer.Ordinal)
        Private ReadOnly _spelled As New Dictionary(Of String, String)(StringComparer.Ordinal)
        Private ReadOnly _parenthesised As New List(Of String)()

        ''' <summary>Reads the table and column names of the database the connection is open on.</summary>
        Friend Sub New(connection As SqliteConnection)
            Dim tables As New List(Of String)()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table','view')"
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        tables.Add(reader.GetString(0))
                    End While
                End Using
                For Each table As String In tables
                    AddName(table)
                    If table.Contains("(") Then _parenthesised.Add(table)
                    command.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        While reader.Read()
                            AddName(reader.GetString(1))
                        End While
                    End Using
                Next
            End Using
            _parenthesised.Sort(Function(a, b) b.Length.CompareTo(a.Length))
        End Sub

        Private Sub AddName(name As String)
            _names.Add(name)
            Dim key As String = Fold(name)
            If Not _folded.ContainsKey(key) Then _folded.Add(key, name)
            If Not _spelled.ContainsKey(Spelled(key)) Then _spelled.Add(Spelled(key), name)
        End Sub

        Private Shared Function Fold(name As String) As String
            Return name.Normalize(NormalizationForm.FormKC).ToUpperInvariant()
        End Function

        ''' <summary>The name with each character that can't stand in a Visual Basic name written as _.</summary>
        Private Shared Function Spelled(folded As String) As String
            Return New String(folded.Select(Function(c) If(Char.IsLetterOrDigit(c), c, "_"c)).ToArray()).Trim("_"c)
        End Function

        ''' <summary>The name as the database spells it, where it differs only by width.</summary>
        Private Function Known(name As String) As String
            If _names.Contains(name) Then Return name
            Dim found As String = Nothing
            If _folded.TryGetValue(Fold(name), found) Then Return found
            If _spelled.TryGetValue(Spelled(Fold(name)), found) Then Return found
            Return name
        End Function

        Private Shared Function IsWordChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse (AscW(c) > 127 AndAlso Not Char.IsWhiteSpace(c))
        End Function

        ''' <summary>The SQLite text for a Jet statement, and how many ? markers it holds.</summary>
        Friend Function Rewrite(sql As String, ByRef markers As Integer) As String
            Dim tokens As List(Of Token) = Tokenize(sql, markers)
            For index As Integer = 0 To tokens.Count - 1
                Dim token As Token = tokens(index)
                Select Case token.Kind
                    Case Kind.Word
                        Dim following As Integer = NextSignificant(tokens, index)
                        ' Only the names in Functions are renamed; any other Jet function reaches
                        ' SQLite under its own name.
                        If Functions.Contains(token.Text) AndAlso following >= 0 AndAlso tokens(following).Kind = Kind.Open Then
                            tokens(index) = New Token(Kind.Word, "JET_" & token.Text.ToUpperInvariant())
                        End If
                    Case Kind.Symbol
                        If token.Text = "&" Then
                            tokens(index) = New Token(Kind.Symbol, "||")
                        ElseIf token.Text = "+" AndAlso (IsKind(tokens, PreviousSignificant(tokens, index), Kind.Text) OrElse
                                                      IsKind(tokens, NextSignificant(tokens, index), Kind.Text)) Then
                            tokens(index) = New Token(Kind.Symbol, "||")
                        End If
                    Case Kind.Marker, Kind.Text
                        Dim comparison As Integer = PreviousSignificant(tokens, index)
                        If comparison >= 0 AndAlso tokens(comparison).Kind = Kind.Symbol AndAlso
                           {"=", "<>", "<", ">", "<=", ">="}.Contains(tokens(comparison).Text) Then
                            Dim operand As Integer = PreviousSignificant(tokens, comparison)
                            If operand >= 0 AndAlso tokens(operand).Kind = Kind.Close AndAlso IsNumber(tokens, operand) Then
                                tokens(index) = New Token(token.Kind, "JET_NUMBER(" & token.Text & ")")
                            End If
                        End If
                End Select
            Next
            InlineAliases(tokens)
            AddDeleteFrom(tokens)
            Dim result As New StringBuilder(sql.Length + 16)
            For Each token As Token In tokens
                result.Append(token.Text)
            Next
            Return result.ToString()
        End Function

        Private Function Tokenize(sql As String, ByRef markers As Integer) As List(Of Token)
            Dim tokens As New List(Of Token)()
            markers = 0
            Dim index As Integer = 0
            While index < sql.Length
                Dim c As Char = sql(index)
                Dim start As Integer = index
                ' Only single quotes start a text literal; a Jet text literal in double quotes is
                ' split into symbol and word tokens, and SQLite then reads it as an identifier
                ' when a column has that name.
                If c = "'"c Then
                    index += 1
                    While index < sql.Length
                        If sql(index) = "'"c Then
                            If index + 1 < sql.Length AndAlso sql(index + 1) = "'"c Then
                                index += 1
                            Else
                                Exit While
                            End If
                        End If
                        index += 1
                    End While
                    index = Math.Min(index + 1, sql.Length)
                    tokens.Add(New Token(Kind.Text, sql.Substring(start, index - start)))
                ElseIf c = "["c Then
                    Dim close As Integer = sql.IndexOf("]"c, index)
                    If close < 0 Then close = sql.Length - 1
                    Dim name As String = sql.Substring(index + 1, close - index - 1)
                    Dim dot As Integer = name.IndexOf("."c)
                    If dot > 0 AndAlso dot < name.Length - 1 AndAlso Not _names.Contains(name) Then
                        tokens.Add(New Token(Kind.Bracket, "[" & Known(name.Substring(0, dot)) & "]"))
                        tokens.Add(New Token(Kind.Symbol, "."))
                        tokens.Add(New Token(Kind.Bracket, "[" & Known(name.Substring(dot + 1)) & "]"))
                    Else
                        tokens.Add(New Token(Kind.Bracket, "[" & Known(name) & "]"))
                    End If
                    index = close + 1
                ElseIf c = "?"c Then
                    markers += 1
                    tokens.Add(New Token(Kind.Marker, "?"))
                    index += 1
                ElseIf Char.IsWhiteSpace(c) Then
                    While index < sql.Length AndAlso Char.IsWhiteSpace(sql(index))
                        index += 1
                    End While
                    tokens.Add(New Token(Kind.Space, " "))
                ElseIf IsWordChar(c) Then
                    Dim table As String = _parenthesised.Find(Function(name) String.CompareOrdinal(sql, start, name, 0, name.Length) = 0 AndAlso
                                                                  (start + name.Length = sql.Length OrElse Not IsWordChar(sql(start + name.Length))))
                    If table IsNot Nothing Then
                        tokens.Add(New Token(Kind.Bracket, "[" & table & "]"))
                        index += table.Length
                    Else
                        While index < sql.Length AndAlso IsWordChar(sql(index))
                            index += 1
                        End While
                        Dim digits As Integer = 0
                        While Char.IsDigit(sql(start + digits)) AndAlso start + digits < index - 1
                            digits += 1
                        End While
                        If digits > 0 AndAlso Keywords.Contains(sql.Substring(start + digits, index - start - digits)) Then
                            tokens.Add(New Token(Kind.Word, sql.Substring(start, digits)))
                            tokens.Add(New Token(Kind.Space, " "))
                            start += digits
                        End If
                        Dim word As String = Known(sql.Substring(start, index - start))
                        tokens.Add(New Token(Kind.Word, If(word.All(AddressOf IsWordChar), word, "[" & word & "]")))
                    End If
                ElseIf c = "("c Then
                    tokens.Add(New Token(Kind.Open, "("))
                    index += 1
                ElseIf c = ")"c Then
                    tokens.Add(New Token(Kind.Close, ")"))
                    index += 1
                Else
                    index += 1
                    If (c = "<"c OrElse c = ">"c) AndAlso index < sql.Length AndAlso (sql(index) = "="c OrElse (c = "<"c AndAlso sql(index) = ">"c)) Then
                        index += 1
                    End If
                    ' Jet's #…# date literals pass through as # symbols around number and word
                    ' tokens, though SQLite has no such syntax.
                    tokens.Add(New Token(Kind.Symbol, sql.Substring(start, index - start)))
                End If
            End While
            Return tokens
        End Function

        Private Shared Function IsKind(tokens As List(Of Token), index As Integer, kind As Kind) As Boolean
            Return index >= 0 AndAlso tokens(index).Kind = kind
        End Function

        Private Shared Function NextSignificant(tokens As List(Of Token), index As Integer) As Integer
            For other As Integer = index + 1 To tokens.Count - 1
                If tokens(other).Kind <> Kind.Space Then Return other
            Next
            Return -1
        End Function

        Private Shared Function PreviousSignificant(tokens As List(Of Token), index As Integer) As Integer
            For other As Integer = index - 1 To 0 Step -1
                If tokens(other).Kind <> Kind.Space Then Return other
            Next
            Return -1
        End Function

        Private Shared Function MatchingOpen(tokens As List(Of Token), close As Integer) As Integer
            Dim depth As Integer = 0
            For other As Integer = close To 0 Step -1
                If tokens(other).Kind = Kind.Close Then depth += 1
                If tokens(other).Kind = Kind.Open Then depth -= 1
                If depth = 0 Then Return other
            Next
            Return -1
        End Function

        ''' <summary>Whether the parenthesis closing at index ends a numeric Jet function call, such as
        ''' Val(x) or (Val(x)).</summary>
        Private Shared Function IsNumber(tokens As List(Of Token), close As Integer) As Boolean
            Dim open As Integer = MatchingOpen(tokens, close)
            If open < 0 Then Return False
            Dim name As Integer = PreviousSignificant(tokens, open)
            If name >= 0 AndAlso tokens(name).Kind = Kind.Word AndAlso tokens(name).Text.StartsWith("JET_") AndAlso
               Numeric.Contains(tokens(name).Text.Substring(4)) Then Return True
            Dim inner As Integer = PreviousSignificant(tokens, close)
            If inner < 0 OrElse tokens(inner).Kind <> Kind.Close Then Return False
            Dim innerStart As Integer = MatchingOpen(tokens, inner)
            Dim innerName As Integer = PreviousSignificant(tokens, innerStart)
            If innerName > open AndAlso tokens(innerName).Kind = Kind.Word Then innerStart = innerName
            Return innerStart = NextSignificant(tokens, open) AndAlso IsNumber(tokens, inner)
        End Function

        ''' <summary>Writes out, in a SELECT list, each use of an alias made by an earlier item.</summary>
        Private Shared Sub InlineAliases(tokens As List(Of Token))
            Dim first As Integer = NextSignificant(tokens, -1)
            If first < 0 OrElse Not String.Equals(tokens(first).Text, "SELECT", StringComparison.OrdinalIgnoreCase) Then Return
            Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim depth As Integer = 0
            Dim itemStart As Integer = first + 1
            Dim index As Integer = first + 1
            While index < tokens.Count
                Dim token As Token = tokens(index)
                If token.Kind = Kind.Open Then depth += 1
                If token.Kind = Kind.Close Then depth -= 1
                Dim ends As Boolean = depth = 0 AndAlso (token.Text = "," OrElse
                                                        (token.Kind = Kind.Word AndAlso String.Equals(token.Text, "FROM", StringComparison.OrdinalIgnoreCase)))
                If ends Then
                    Dim name As Integer = PreviousSignificant(tokens, index)
                    Dim asWord As Integer = PreviousSignificant(tokens, name)
                    If asWord > itemStart AndAlso String.Equals(tokens(asWord).Text, "AS", StringComparison.OrdinalIgnoreCase) Then
                        Dim expression As New StringBuilder()
                        For other As Integer = itemStart To asWord - 1
                            expression.Append(tokens(other).Text)
                        Next
                        aliases(tokens(name).Text.Trim("["c, "]"c)) = "(" & expression.ToString().Trim() & ")"
                    End If
                    If token.Kind = Kind.Word Then Return
                    itemStart = index + 1
                ElseIf (token.Kind = Kind.Word OrElse token.Kind = Kind.Bracket) AndAlso aliases.ContainsKey(token.Text.Trim("["c, "]"c)) Then
                    Dim before As Integer = PreviousSignificant(tokens, index)
                    Dim after As Integer = NextSignificant(tokens, index)
                    If Not (IsSymbol(tokens, before, ".") OrElse IsSymbol(tokens, after, ".") OrElse IsSymbol(tokens, after, "(") OrElse
                            (before >= 0 AndAlso String.Equals(tokens(before).Text, "AS", StringComparison.OrdinalIgnoreCase))) Then
                        tokens(index) = New Token(Kind.Word, aliases(token.Text.Trim("["c, "]"c)))
                    End If
                End If
                index += 1
            End While
        End Sub

        Private Shared Function IsSymbol(tokens As List(Of Token), index As Integer, text As String) As Boolean
            Return index >= 0 AndAlso tokens(index).Text = text
        End Function

        ''' <summary>Jet takes DELETE t WHERE … and DELETE * FROM t; SQLite wants DELETE FROM t.</summary>
        Private Shared Sub AddDeleteFrom(tokens As List(Of Token))
            Dim first As Integer = NextSignificant(tokens, -1)
            If first < 0 OrElse Not String.Equals(tokens(first).Text, "DELETE", StringComparison.OrdinalIgnoreCase) Then Return
            Dim from As Integer = tokens.FindIndex(first, Function(t) t.Kind = Kind.Word AndAlso String.Equals(t.Text, "FROM", StringComparison.OrdinalIgnoreCase))
            If from < 0 Then
                tokens.Insert(first + 1, New Token(Kind.Word, " FROM"))
            Else
                tokens.RemoveRange(first + 1, from - first - 1)
                tokens.Insert(first + 1, New Token(Kind.Space, " "))
            End If
        End Sub
    End Class

End Namespace
