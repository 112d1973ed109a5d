' Part of the Jet 4.0 stand-in (System.Data.OleDb on SQLite): the Jet functions the program's SQL
' calls, as SQLite functions named JET_<name> (JetSql renames the calls), with the meaning of the
' Visual Basic functions of the same names; and Jet's LIKE in place of SQLite's like().
' LIKE: % and * match any run of characters, _ one character, [タ-ト] and [!0-9] one character in
' (or out of) the class; as in Japanese Jet, case, character width and hiragana/katakana are ignored. Jet through OLE DB read * literally, but the program's
' SQL writes Like '37*' and Like '*9000' meaning "starting with 37" and "ending with 9000", so *
' is taken as the program means it.
' Dates reach these functions as text (SQLite has no date type) and leave them as Date, which
' SQLite keeps as yyyy-MM-dd HH:mm:ss text; OleDbDataReader reads that back as a Date.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CompilerServices
Imports Mono.Data.Sqlite
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetFunctions

        Private Shared _registered As Boolean

        ''' <summary>Registers the functions for every SQLite connection opened from now on.</summary>
        Friend Shared Sub Register()
            SyncLock GetType(JetFunctions)
                If _registered Then Return
                For Each type As Type In {GetType(JetLike), GetType(JetNumber), GetType(JetIIf), GetType(JetIsNull), GetType(JetVal),
                                          GetType(JetDateAdd), GetType(JetDateSerial), GetType(JetDateDiff), GetType(JetYear),
                                          GetType(JetMonth), GetType(JetDay), GetType(JetNow), GetType(JetCDate), GetType(JetLeft),
                                          GetType(JetRight), GetType(JetMid), GetType(JetCInt), GetType(JetInt)}
                    SqliteFunction.RegisterFunction(type)
                Next
                _registered = True
            End SyncLock
        End Sub

        Friend Shared Function IsNull(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function

        Friend Shared Function ToDate(value As Object) As Date
            ' Text is parsed with the invariant culture. Jet's and Visual Basic's CDate read text
            ' by the system's regional settings instead, so a text date whose meaning depends on
            ' the locale can be read differently here. This conversion serves JET_CDATE, JET_YEAR,
            ' JET_MONTH, JET_DAY, JET_DATEADD and JET_DATEDIFF.
            If TypeOf value Is String Then Return Date.Parse(CStr(value), CultureInfo.InvariantCulture)
            Return Conversions.ToDate(value)
        End Function

        Friend Shared Function ToText(value As Object) As String
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function
    End Class

    ''' <summary>x LIKE pattern, as Jet matches it (see the top of this file).</summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetLike
        Inherits SqliteFunction

        Private Shared ReadOnly Patterns As New Dictionary(Of String, Regex)()

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) OrElse JetFunctions.IsNull(args(1)) Then Return DBNull.Value
            ' Jet's Like gives True as -1 and False as 0. This gives 1 or 0, which is SQLite's own
            ' like() convention, so a condition reads it the same but arithmetic on the result
            ' differs.
            Return If(ToRegex(Fold(JetFunctions.ToText(args(0)))).IsMatch(Fold(JetFunctions.ToText(args(1)))), 1, 0)
        End Function

        ''' <summary>The text with full width and half width made one, and hiragana written as katakana.</summary>
        Private Shared Function Fold(text As String) As String
            Dim folded As Char() = text.Normalize(NormalizationForm.FormKC).ToCharArray()
            For index As Integer = 0 To folded.Length - 1
                If folded(index) >= ChrW(&H3041) AndAlso folded(index) <= ChrW(&H3096) Then folded(index) = ChrW(AscW(folded(index)) + &H60)
            Next
            Return New String(folded)
        End Function

        Private Shared Function ToRegex(pattern As String) As Regex
            SyncLock Patterns
                Dim regex As Regex = Nothing
                If Patterns.TryGetValue(pattern, regex) Then Return regex
                Dim text As New StringBuilder("^")
                Dim index As Integer = 0
                While index < pattern.Length
                    Dim c As Char = pattern(index)
                    Dim close As Integer = If(c = "["c, pattern.IndexOf("]"c, index + 1), -1)
                    If c = "%"c OrElse c = "*"c Then
                        text.Append(".*")
                    ElseIf c = "_"c Then
                        text.Append("."c)
                    ElseIf close > index + 1 Then
                        Dim members As String = pattern.Substring(index + 1, close - index - 1)
                        text.Append("["c)
                        If members.StartsWith("!") Then
                            text.Append("^"c)
                            members = members.Substring(1)
                        End If
                        text.Append(members.Replace("\", "\\").Replace("^", "\^").Replace("[", "\[")).Append("]"c)
                        index = close
                    Else
                        text.Append(Regex.Escape(c.ToString()))
                    End If
                    index += 1
                End While
                regex = New Regex(text.Append("$"c).ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
                Patterns.Add(pattern, regex)
                Return regex
            End SyncLock
        End Function
    End Class

    ''' <summary>A ? or text compared with a Jet number: the number the text holds, as Jet compares them.</summary>
    <SqliteFunction(Name:="JET_NUMBER", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetNumber
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            Dim number As Double
            If TypeOf args(0) Is String AndAlso Double.TryParse(CStr(args(0)), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return number
            Return args(0)
        End Function
    End Class

    <SqliteFunction(Name:="JET_IIF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetIIf
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            Dim condition As Boolean = Not JetFunctions.IsNull(args(0)) AndAlso Conversions.ToBoolean(args(0))
            Return If(condition, args(1), args(2))
        End Function
    End Class

    <SqliteFunction(Name:="JET_ISNULL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetIsNull
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            ' Jet's IsNull gives True as -1, but this gives 1, so IsNull(x) used as a number
            ' rather than as a condition yields a different value here.
            Return If(JetFunctions.IsNull(args(0)), 1, 0)
        End Function
    End Class

    <SqliteFunction(Name:="JET_VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetVal
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Conversion.Val(JetFunctions.ToText(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateAdd
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(1)) OrElse JetFunctions.IsNull(args(2)) Then Return DBNull.Value
            Return DateAndTime.DateAdd(JetFunctions.ToText(args(0)), Conversions.ToDouble(args(1)), JetFunctions.ToDate(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_DATESERIAL", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateSerial
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If args.Any(AddressOf JetFunctions.IsNull) Then Return DBNull.Value
            Return DateAndTime.DateSerial(Conversions.ToInteger(args(0)), Conversions.ToInteger(args(1)), Conversions.ToInteger(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateDiff
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(1)) OrElse JetFunctions.IsNull(args(2)) Then Return DBNull.Value
            Return DateAndTime.DateDiff(JetFunctions.ToText(args(0)), JetFunctions.ToDate(args(1)), JetFunctions.ToDate(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetYear
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return JetFunctions.ToDate(args(0)).Year
        End Function
    End Class

    <SqliteFunction(Name:="JET_MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetMonth
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return JetFunctions.ToDate(args(0)).Month
        End Function
    End Class

    <SqliteFunction(Name:="JET_DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDay
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return JetFunctions.ToDate(args(0)).Day
        End Function
    End Class

    <SqliteFunction(Name:="JET_NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetNow
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            Return Date.Now
        End Function
    End Class

    <SqliteFunction(Name:="JET_CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCDate
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return JetFunctions.ToDate(args(0))
        End Function
    End Class

    <SqliteFunction(Name:="JET_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetLeft
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Strings.Left(JetFunctions.ToText(args(0)), Conversions.ToInteger(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetRight
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Strings.Right(JetFunctions.ToText(args(0)), Conversions.ToInteger(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_MID", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetMid
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Dim text As String = JetFunctions.ToText(args(0))
            If args.Length < 3 Then Return Strings.Mid(text, Conversions.ToInteger(args(1)))
            Return Strings.Mid(text, Conversions.ToInteger(args(1)), Conversions.ToInteger(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="JET_CINT", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCInt
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Conversions.ToShort(args(0))
        End Function
    End Class

    <SqliteFunction(Name:="JET_INT", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetInt
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Conversion.Int(Conversions.ToDouble(args(0)))
        End Function
    End Class

End Namespace
