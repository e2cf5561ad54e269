' Stand-in for the Access engine (ACE OLEDB 12.0), which this machine lacks: the Access and SQL
' Server SQL that lannoNo sends, translated for SQLite, and the Access functions SQLite lacks.
' Built only off Windows (see src/lannoNo.vbproj and README.md).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class AccessSql

        Private Shared ReadOnly DateLiteral As New Regex("#\s*(\d{1,2})[/.-](\d{1,2})[/.-](\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2}))?)?\s*#", RegexOptions.CultureInvariant)
        Private Shared ReadOnly TimeLiteral As New Regex("#\s*(\d{1,2}):(\d{2})(?::(\d{2}))?\s*#", RegexOptions.CultureInvariant)
        ''' <summary>
        ''' Only a TOP at the very start of the statement becomes LIMIT. Access also accepts TOP
        ''' inside subqueries, and those reach SQLite unchanged.
        ''' </summary>
        Private Shared ReadOnly TopClause As New Regex("^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s+(\d+)\s+", RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)
        Private Shared ReadOnly CastAsDate As New Regex("\bCAST\s*\(\s*([\w\.\[\]]+)\s+AS\s+DATE\s*\)", RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)
        Private Shared ReadOnly IsNullCall As New Regex("\bISNULL\s*\(", RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant)
        Private Shared ReadOnly Placeholder As New Regex("\?|@\w+", RegexOptions.CultureInvariant)
        Private Shared ReadOnly SyncRoot As New Object()
        Private Shared _functionsRegistered As Boolean

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Registers VAL, MID, LEN, FORMAT and the LAST aggregate with the SQLite provider, once
        ''' per process, before the first connection opens.
        ''' </summary>
        Friend Shared Sub RegisterFunctions()
            SyncLock SyncRoot
                If _functionsRegistered Then Return
                SqliteFunction.RegisterFunction(GetType(ValFunction))
                SqliteFunction.RegisterFunction(GetType(MidFunction))
                SqliteFunction.RegisterFunction(GetType(LenFunction))
                SqliteFunction.RegisterFunction(GetType(FormatFunction))
                SqliteFunction.RegisterFunction(GetType(LastFunction))
                _functionsRegistered = True
            End SyncLock
        End Sub

        ''' <summary>
        ''' The statement as SQLite reads it. Every parameter marker (? or @name, which Access binds
        ''' by position) becomes @p1, @p2, ... in order; placeholderCount receives their number.
        ''' String literals and [bracketed] names pass unchanged.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByRef placeholderCount As Integer) As String
            Dim counter As Integer = 0
            Dim parts As List(Of String) = Split(If(sql, ""))
            For index As Integer = 0 To parts.Count - 1
                Dim part As String = parts(index)
                If IsQuoted(part) Then Continue For
                part = DateLiteral.Replace(part, Function(m) UsDateText(m))
                part = TimeLiteral.Replace(part, Function(m) "'1899-12-30 " & CInt(m.Groups(1).Value).ToString("00") & ":" & m.Groups(2).Value & ":" & If(m.Groups(3).Success, m.Groups(3).Value, "00") & "'")
                part = CastAsDate.Replace(part, "date($1)")
                part = IsNullCall.Replace(part, "IFNULL(")
                part = Placeholder.Replace(part, Function(m)
                                                     counter += 1
                                                     Return "@p" & counter.ToString(CultureInfo.InvariantCulture)
                                                 End Function)
                parts(index) = part
            Next
            JoinStringsWithConcatenation(parts)
            Dim result As String = String.Concat(parts)
            Dim top As Match = TopClause.Match(result)
            If top.Success Then
                result = top.Groups(1).Value & result.Substring(top.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(2).Value
            End If
            placeholderCount = counter
            Return result
        End Function

        ''' <summary>
        ''' #month/day/year#, read as day/month/year when the first number cannot be a month, as
        ''' Access reads it.
        ''' </summary>
        Private Shared Function UsDateText(m As Match) As String
            Dim month As Integer = CInt(m.Groups(1).Value)
            Dim day As Integer = CInt(m.Groups(2).Value)
            If month > 12 AndAlso day <= 12 Then Return DateText(CInt(m.Groups(3).Value), day, month, m)
            Return DateText(CInt(m.Groups(3).Value), month, day, m)
        End Function

        Private Shared Function DateText(year As Integer, month As Integer, day As Integer, m As Match) As String
            Dim hour As Integer = If(m.Groups(4).Success, CInt(m.Groups(4).Value), 0)
            Dim minute As Integer = If(m.Groups(5).Success, CInt(m.Groups(5).Value), 0)
            Dim second As Integer = If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)
            Return "'" & New DateTime(year, month, day, hour, minute, second).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
        End Function

        ''' <summary>
        ''' Splits the text into quoted literals ('...' with '' inside, and [names]) and the text
        ''' between them.
        ''' </summary>
        Private Shared Function Split(ByVal sql As String) As List(Of String)
            Dim parts As New List(Of String)()
            Dim current As New StringBuilder()
            Dim index As Integer = 0
            While index < sql.Length
                Dim c As Char = sql(index)
                If c = "'"c OrElse c = "["c Then
                    If current.Length > 0 Then parts.Add(current.ToString()) : current.Clear()
                    Dim closing As Char = If(c = "'"c, "'"c, "]"c)
                    Dim literal As New StringBuilder(c.ToString())
                    index += 1
                    While index < sql.Length
                        literal.Append(sql(index))
                        If sql(index) = closing Then
                            If closing = "'"c AndAlso index + 1 < sql.Length AndAlso sql(index + 1) = "'"c Then
                                literal.Append("'"c)
                                index += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        index += 1
                    End While
                    parts.Add(literal.ToString())
                Else
                    current.Append(c)
                End If
                index += 1
            End While
            If current.Length > 0 Then parts.Add(current.ToString())
            Return parts
        End Function

        Private Shared Function IsQuoted(part As String) As Boolean
            Return part.Length > 0 AndAlso (part(0) = "'"c OrElse part(0) = "["c)
        End Function

        ''' <summary>
        ''' Access joins strings with +; SQLite adds them as numbers. A + standing next to a string
        ''' literal becomes ||.
        ''' </summary>
        Private Shared Sub JoinStringsWithConcatenation(parts As List(Of String))
            For index As Integer = 0 To parts.Count - 1
                If IsQuoted(parts(index)) Then Continue For
                Dim part As String = parts(index)
                Dim afterLiteral As Boolean = index > 0 AndAlso parts(index - 1).StartsWith("'")
                Dim beforeLiteral As Boolean = index + 1 < parts.Count AndAlso parts(index + 1).StartsWith("'")
                ' Only a + directly beside a string literal becomes ||. A + between two text
                ' columns or parameters stays numeric addition in SQLite, where Access would join
                ' the strings.
                If afterLiteral Then part = Regex.Replace(part, "^(\s*)\+", "$1||")
                If beforeLiteral Then part = Regex.Replace(part, "\+(\s*)$", "||$1")
                parts(index) = part
            Next
        End Sub

        Friend Shared Function ToDateValue(value As Object) As Object
            Dim text As String = TryCast(value, String)
            If text Is Nothing Then Return value
            Dim parsed As DateTime
            If DateTime.TryParseExact(text, New String() {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then
                Return parsed
            End If
            Return value
        End Function
    End Class

    <SqliteFunction(Name:="VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class ValFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse Convert.IsDBNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Conversion.Val(Convert.ToString(args(0), CultureInfo.InvariantCulture))
        End Function
    End Class

    ''' <summary>
    ''' This is registered with exactly three arguments. Access also accepts Mid(text, start)
    ''' without a length and returns the rest of the string, but that form finds no matching
    ''' function here.
    ''' </summary>
    <SqliteFunction(Name:="MID", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class MidFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If Convert.IsDBNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Mid(Convert.ToString(args(0), CultureInfo.InvariantCulture), CInt(args(1)), CInt(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class LenFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If Convert.IsDBNull(args(0)) Then Return DBNull.Value
            Return Convert.ToString(args(0), CultureInfo.InvariantCulture).Length
        End Function
    End Class

    ''' <summary>
    ''' Access Format(value, pattern): VB's Format, dates stored as text read back as dates first.
    ''' </summary>
    <SqliteFunction(Name:="FORMAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class FormatFunction
        Inherits SqliteFunction
        ''' <summary>
        ''' Only the two-argument form is registered. Access also takes Format with just the value,
        ''' and with the optional first-day-of-week and first-week-of-year arguments, and those
        ''' forms find no function here.
        ''' </summary>
        Public Overrides Function Invoke(args() As Object) As Object
            If Convert.IsDBNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Format(AccessSql.ToDateValue(args(0)), Convert.ToString(args(1), CultureInfo.InvariantCulture))
        End Function
    End Class

    <SqliteFunction(Name:="LAST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend NotInheritable Class LastFunction
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return If(contextData, DBNull.Value)
        End Function
    End Class

End Namespace
