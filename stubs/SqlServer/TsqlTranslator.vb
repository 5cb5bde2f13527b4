' Stands in for SQL Server: turns the T-SQL that Beer agent sends into SQLite SQL, token by token.
' It covers the dialect the program uses ([names], N'..', dbo., + on strings, CONVERT styles,
' CONVERT(int, ..), YEAR(), DELETE without FROM, INSERT without a column list past an IDENTITY
' column, TOP n, 'MM/dd/yyyy' date literals); it is not a full SQL parser.

Friend Enum TK
    Word
    QIdent
    Str
    Num
    Param
    Op
End Enum

Friend Class Tok
    Public Kind As TK
    Public Text As String
    Public IsDate As Boolean

    Public Sub New(kind As TK, text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub

    Public Function IsOp(s As String) As Boolean
        Return Kind = TK.Op AndAlso Text = s
    End Function

    Public Function IsWord(ParamArray words() As String) As Boolean
        If Kind <> TK.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' A column, table or alias name (bracketed, or a bare word that is not a keyword).
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.QIdent OrElse (Kind = TK.Word AndAlso Not Tsql.Keywords.Contains(Text))
        End Get
    End Property
End Class

''' An error reported to the client as a SQL Server error number and message.
Friend Class TsqlError
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Friend Module Tsql
    ''' Words that end an operand of + (and are never names).
    Friend ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "THEN", "ELSE", "WHEN", "CASE", "END",
        "BETWEEN", "IN", "IS", "LIKE", "GROUP", "BY", "ORDER", "HAVING", "SET", "VALUES", "JOIN", "INNER",
        "LEFT", "RIGHT", "OUTER", "FULL", "CROSS", "ASC", "DESC", "UNION", "ALL", "DISTINCT", "TOP", "INTO",
        "INSERT", "UPDATE", "DELETE", "EXISTS", "ESCAPE", "LIMIT", "WITH", "CREATE", "TABLE", "VIEW", "DROP",
        "NULL"}

    Private ReadOnly CharTypes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "char", "nchar", "varchar", "nvarchar", "text", "ntext", "sysname"}

    Private ReadOnly Comparisons As New HashSet(Of String) From {"=", "<>", "!=", "<", ">", "<=", ">="}

    ' ---------------------------------------------------------------- tokens

    Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        Dim n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim nx As Char = If(i + 1 < n, sql(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                Dim e = sql.IndexOf(ChrW(10), i)
                i = If(e < 0, n, e + 1)
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf (c = "N"c OrElse c = "n"c) AndAlso nx = "'"c Then
                i += 1
                r.Add(New Tok(TK.Str, ReadQuoted(sql, i, "'"c)))
            ElseIf c = "'"c Then
                r.Add(New Tok(TK.Str, ReadQuoted(sql, i, "'"c)))
            ElseIf c = "["c Then
                r.Add(New Tok(TK.QIdent, ReadQuoted(sql, i, "]"c)))
            ElseIf c = """"c Then
                r.Add(New Tok(TK.QIdent, ReadQuoted(sql, i, """"c)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim s = i
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c)
                    i += 1
                End While
                If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) Then
                    i += 1
                    If i < n AndAlso (sql(i) = "+"c OrElse sql(i) = "-"c) Then i += 1
                    While i < n AndAlso Char.IsDigit(sql(i))
                        i += 1
                    End While
                End If
                r.Add(New Tok(TK.Num, sql.Substring(s, i - s)))
            ElseIf IsWordChar(c) AndAlso Not Char.IsDigit(c) Then
                Dim s = i
                While i < n AndAlso IsWordChar(sql(i))
                    i += 1
                End While
                Dim w = sql.Substring(s, i - s)
                r.Add(New Tok(If(c = "@"c, TK.Param, TK.Word), w))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "!<" OrElse two = "!>" Then
                    r.Add(New Tok(TK.Op, If(two = "!<", ">=", If(two = "!>", "<=", two))))
                    i += 2
                ElseIf "(),.;+-*/%=<>&|^~".IndexOf(c) >= 0 Then
                    r.Add(New Tok(TK.Op, c.ToString()))
                    i += 1
                Else
                    Throw New TsqlError(102, "Incorrect syntax near '" & c & "'.")
                End If
            End If
        End While
        Return r
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        If Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c OrElse c = "$"c Then Return True
        Dim cat = Char.GetUnicodeCategory(c)
        Return cat = Globalization.UnicodeCategory.NonSpacingMark OrElse cat = Globalization.UnicodeCategory.SpacingCombiningMark
    End Function

    ''' Reads a quoted item starting at the opening quote at i; a doubled closing quote stands for itself.
    Private Function ReadQuoted(sql As String, ByRef i As Integer, close As Char) As String
        Dim sb As New Text.StringBuilder()
        Dim start = i
        i += 1
        Do
            If i >= sql.Length Then
                If close = "'"c Then Throw New TsqlError(105, "Unclosed quotation mark after the character string '" & sql.Substring(start + 1) & "'.")
                Throw New TsqlError(105, "Unclosed quotation mark before the character string '" & sql.Substring(start + 1) & "'.")
            End If
            Dim c = sql(i)
            If c = close Then
                If i + 1 < sql.Length AndAlso sql(i + 1) = close Then
                    sb.Append(close)
                    i += 2
                Else
                    i += 1
                    Return sb.ToString()
                End If
            Else
                sb.Append(c)
                i += 1
            End If
        Loop
    End Function

    ''' Splits a batch at semicolons, and before a SET that is not part of an UPDATE (SqlClient
    ''' sends "SET FMTONLY ON;select ... SET FMTONLY OFF;" for FillSchema).
    Function SplitStatements(ts As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For Each t In ts
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If t.IsOp(";") OrElse (depth = 0 AndAlso t.IsWord("SET") AndAlso cur.Count > 0 AndAlso Not cur(0).IsWord("UPDATE")) Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok)
                If Not t.IsOp(";") Then cur.Add(t)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Function MatchParen(ts As List(Of Tok), open As Integer) As Integer
        Dim depth = 0
        For k = open To ts.Count - 1
            If ts(k).IsOp("(") Then depth += 1
            If ts(k).IsOp(")") Then
                depth -= 1
                If depth = 0 Then Return k
            End If
        Next
        Throw New TsqlError(102, "Incorrect syntax near '('.")
    End Function

    ''' Splits a token list at its top-level commas.
    Function SplitArgs(ts As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For Each t In ts
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t.IsOp(",") Then
                r.Add(cur)
                cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        r.Add(cur)
        Return r
    End Function

    Function Emit(ts As List(Of Tok)) As String
        Dim sb As New Text.StringBuilder()
        For k = 0 To ts.Count - 1
            Dim t = ts(k)
            If k > 0 AndAlso Not t.IsOp(".") AndAlso Not ts(k - 1).IsOp(".") Then sb.Append(" "c)
            Select Case t.Kind
                Case TK.QIdent
                    sb.Append(""""c).Append(t.Text.Replace("""", """""")).Append(""""c)
                Case TK.Str
                    sb.Append("'"c).Append(t.Text.Replace("'", "''")).Append("'"c)
                Case TK.Param
                    sb.Append(t.Text.ToLowerInvariant())
                Case Else
                    sb.Append(t.Text)
            End Select
        Next
        Return sb.ToString()
    End Function

    ' ---------------------------------------------------------------- translation

    ''' Translates one statement (no BACKUP/RESTORE) for the SQLite database db.
    Function Translate(st As List(Of Tok), db As DbFile) As String
        Dim ts = StripDbo(st)
        ts = RewriteFunctions(ts)
        FixTop(ts)
        If ts(0).IsWord("DELETE") AndAlso ts.Count > 1 AndAlso Not ts(1).IsWord("FROM") Then ts.Insert(1, New Tok(TK.Word, "FROM"))
        If ts(0).IsWord("INSERT") Then ts = FixInsert(ts, db)
        DateLiterals(ts, db.DateColumns())
        ts = RewritePlus(ts)
        If ts(0).IsWord("CREATE") AndAlso ts.Count > 1 AndAlso ts(1).IsWord("TABLE") Then ts = FixCreateTable(ts)
        Return Emit(ts)
    End Function

    ''' dbo.x and dbo.x.y lose their schema part.
    Private Function StripDbo(ts As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok)
        For k = 0 To ts.Count - 1
            If (ts(k).IsWord("dbo") OrElse (ts(k).Kind = TK.QIdent AndAlso ts(k).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase))) _
                AndAlso k + 1 < ts.Count AndAlso ts(k + 1).IsOp(".") AndAlso (k = 0 OrElse Not ts(k - 1).IsOp(".")) Then
                k += 1
                Continue For
            End If
            r.Add(ts(k))
        Next
        Return r
    End Function

    ''' CONVERT and YEAR become SQLite functions.
    Private Function RewriteFunctions(ts As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        While i < ts.Count
            Dim t = ts(i)
            If t.Kind = TK.Word AndAlso i + 1 < ts.Count AndAlso ts(i + 1).IsOp("(") Then
                Dim e = MatchParen(ts, i + 1)
                Dim inner = ts.GetRange(i + 2, e - i - 2)
                Select Case t.Text.ToUpperInvariant()
                    Case "CONVERT"
                        Dim args = SplitArgs(inner)
                        If args.Count < 2 OrElse args.Count > 3 OrElse args(0).Count = 0 Then Throw New TsqlError(174, "The convert function requires 2 to 3 arguments.")
                        r.AddRange(ConvertCall(args(0), RewriteFunctions(args(1)), If(args.Count = 3, args(2), Nothing)))
                    Case Else
                        Dim name = t.Text
                        If t.IsWord("YEAR") Then name = "tsql_year"
                        r.Add(New Tok(TK.Word, name))
                        r.Add(ts(i + 1))
                        r.AddRange(RewriteFunctions(inner))
                        r.Add(ts(e))
                End Select
                i = e + 1
            Else
                r.Add(t)
                i += 1
            End If
        End While
        Return r
    End Function

    Private Function ConvertCall(typeToks As List(Of Tok), expr As List(Of Tok), style As List(Of Tok)) As List(Of Tok)
        Dim typeName = typeToks(0).Text.ToLowerInvariant()
        Dim len = "30"
        If typeToks.Count >= 4 AndAlso typeToks(1).IsOp("(") Then len = If(typeToks(2).Kind = TK.Num, typeToks(2).Text, "0")
        Dim fn As String
        Dim extra As New List(Of Tok)
        Select Case typeName
            Case "int", "integer", "bigint", "smallint", "tinyint", "bit"
                fn = "tsql_int"
            Case "float", "real", "decimal", "numeric", "money", "smallmoney"
                fn = "tsql_float"
            ' A style argument is ignored when the target is a date type. SQL Server uses the
            ' style given to CONVERT to read a date string into datetime, so a string in a
            ' non-default layout can give a different date here.
            Case "datetime", "smalldatetime", "datetime2", "date"
                fn = "tsql_date"
                extra.Add(New Tok(TK.Num, If(typeName = "date", "1", "0")))
            Case Else
                ' Any type not in the lists above, such as uniqueidentifier, varbinary or time, is
                ' refused here with error 243. SQL Server accepts CONVERT to those types.
                If Not CharTypes.Contains(typeName) Then Throw New TsqlError(243, "Type " & typeToks(0).Text & " is not a defined system type.")
                fn = "tsql_str"
                If style IsNot Nothing AndAlso style.Count > 0 Then
                    extra.AddRange(style)
                Else
                    extra.Add(New Tok(TK.Word, "NULL"))
                End If
                extra.Add(New Tok(TK.Num, len))
        End Select
        Dim r As New List(Of Tok) From {New Tok(TK.Word, fn), New Tok(TK.Op, "(")}
        r.AddRange(expr)
        For Each x In extra
            r.Add(New Tok(TK.Op, ","))
            r.Add(x)
        Next
        r.Add(New Tok(TK.Op, ")"))
        Return r
    End Function

    ''' SELECT [DISTINCT] TOP n ... becomes SELECT ... LIMIT n.
    Private Sub FixTop(ts As List(Of Tok))
        If Not ts(0).IsWord("SELECT") Then Return
        Dim j = 1
        If j < ts.Count AndAlso ts(j).IsWord("DISTINCT", "ALL") Then j += 1
        If j + 1 >= ts.Count OrElse Not ts(j).IsWord("TOP") Then Return
        Dim n As Tok
        If ts(j + 1).IsOp("(") AndAlso j + 3 < ts.Count Then
            n = ts(j + 2)
            ts.RemoveRange(j, 4)
        Else
            n = ts(j + 1)
            ts.RemoveRange(j, 2)
        End If
        ts.Add(New Tok(TK.Word, "LIMIT"))
        ts.Add(n)
    End Sub

    ''' Gives INSERT an explicit column list: without one, the values fill the table's columns in
    ''' order past the IDENTITY columns. IDENTITY columns get the next number. Date strings going
    ''' into datetime columns are stored as 'yyyy-MM-dd HH:mm:ss'.
    Private Function FixInsert(ts As List(Of Tok), db As DbFile) As List(Of Tok)
        Dim i = 1
        If i < ts.Count AndAlso ts(i).IsWord("INTO") Then i += 1
        If i >= ts.Count Then Throw New TsqlError(102, "Incorrect syntax near 'INSERT'.")
        Dim tableTok = ts(i)
        Dim cols = db.Columns(tableTok.Text)
        If cols Is Nothing Then Throw New TsqlError(208, "Invalid object name '" & tableTok.Text & "'.")
        i += 1
        Dim target As New List(Of String)
        If i < ts.Count AndAlso ts(i).IsOp("(") Then
            Dim e = MatchParen(ts, i)
            For Each a In SplitArgs(ts.GetRange(i + 1, e - i - 1))
                If a.Count <> 1 OrElse Not a(0).IsName Then Throw New TsqlError(102, "Incorrect syntax near ','.")
                Dim c = cols.FirstOrDefault(Function(x) x(0).Equals(a(0).Text, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then Throw New TsqlError(207, "Invalid column name '" & a(0).Text & "'.")
                target.Add(c(0))
            Next
            i = e + 1
        Else
            For Each c In cols
                If Not IsIdentity(c) Then target.Add(c(0))
            Next
        End If
        ' A column list may name an IDENTITY column and give it a value here. SQL Server refuses
        ' that unless IDENTITY_INSERT is ON for the table.
        Dim idents = cols.Where(Function(c) IsIdentity(c) AndAlso Not target.Contains(c(0))).Select(Function(c) c(0)).ToList()

        Dim r As New List(Of Tok) From {New Tok(TK.Word, "INSERT"), New Tok(TK.Word, "INTO"), tableTok, New Tok(TK.Op, "(")}
        For Each c In target.Concat(idents)
            If r.Count > 4 Then r.Add(New Tok(TK.Op, ","))
            r.Add(New Tok(TK.QIdent, c))
        Next
        r.Add(New Tok(TK.Op, ")"))
        If i < ts.Count AndAlso ts(i).IsWord("VALUES") Then
            r.Add(ts(i))
            i += 1
            Do
                If i >= ts.Count OrElse Not ts(i).IsOp("(") Then Throw New TsqlError(102, "Incorrect syntax near 'VALUES'.")
                Dim e = MatchParen(ts, i)
                Dim vals = SplitArgs(ts.GetRange(i + 1, e - i - 1))
                ' A count mismatch always gives error 213 here, even when the statement has its
                ' own column list. In that case SQL Server reports error 109 (more columns than
                ' values) or 110 (fewer columns than values).
                If vals.Count <> target.Count Then
                    Throw New TsqlError(213, "Column name or number of supplied values does not match table definition.")
                End If
                r.Add(New Tok(TK.Op, "("))
                For k = 0 To vals.Count - 1
                    If k > 0 Then r.Add(New Tok(TK.Op, ","))
                    Dim v = vals(k)
                    Dim name = target(k)
                    Dim col = cols.First(Function(x) x(0) = name)
                    If v.Count = 1 AndAlso v(0).Kind = TK.Str AndAlso IsDateType(col(1)) Then
                        r.Add(DateTok(v(0)))
                    Else
                        r.AddRange(v)
                    End If
                Next
                For Each c In idents
                    r.Add(New Tok(TK.Op, ","))
                    ' The IDENTITY value is one more than the column's current maximum, or 1 in an
                    ' empty table. SQL Server keeps its own counter, so it never hands out the
                    ' numbers of deleted top rows again, while this does.
                    r.AddRange(Tokenize("(SELECT COALESCE(MAX(""" & c & """), 0) + 1 FROM """ & tableTok.Text.Replace("""", """""") & """)"))
                Next
                r.Add(New Tok(TK.Op, ")"))
                i = e + 1
                If i < ts.Count AndAlso ts(i).IsOp(",") Then
                    r.Add(ts(i))
                    i += 1
                Else
                    Exit Do
                End If
            Loop
        End If
        r.AddRange(ts.Skip(i))
        Return r
    End Function

    Private Function IsIdentity(col As String()) As Boolean
        Return col(1).IndexOf("identity", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Friend Function IsDateType(type As String) As Boolean
        Return type.IndexOf("date", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' A string compared with (or assigned to) a datetime column is read as a T-SQL date
    ''' ('MM/dd/yyyy [hh:mm:ss]', 'yyyyMMdd', 'yyyy-MM-dd ...') and stored as 'yyyy-MM-dd HH:mm:ss'.
    Private Sub DateLiterals(ts As List(Of Tok), dateCols As HashSet(Of String))
        Dim isDateName = Function(t As Tok) t.IsName AndAlso dateCols.Contains(t.Text)
        For k = 0 To ts.Count - 1
            If ts(k).Kind <> TK.Str Then Continue For
            Dim conv = False
            ' A string is read as a date only when it stands right beside a date column name, or
            ' as the second bound of a BETWEEN whose first bound was converted. SQL Server also
            ' converts a string compared with any other datetime expression, such as a function
            ' result or a variable.
            If k >= 2 AndAlso ts(k - 1).Kind = TK.Op AndAlso Comparisons.Contains(ts(k - 1).Text) AndAlso isDateName(ts(k - 2)) Then conv = True
            If k >= 2 AndAlso ts(k - 1).IsWord("BETWEEN") AndAlso isDateName(ts(k - 2)) Then conv = True
            If k >= 3 AndAlso ts(k - 1).IsWord("AND") AndAlso ts(k - 2).IsDate AndAlso ts(k - 3).IsWord("BETWEEN") Then conv = True
            If k + 2 < ts.Count AndAlso ts(k + 1).Kind = TK.Op AndAlso Comparisons.Contains(ts(k + 1).Text) AndAlso isDateName(ts(k + 2)) Then conv = True
            If conv Then ts(k) = DateTok(ts(k))
        Next
    End Sub

    Private Function DateTok(t As Tok) As Tok
        Dim d = Fn.ParseDate(t.Text)
        If Not d.HasValue Then Throw New TsqlError(241, "Conversion failed when converting date and/or time from character string.")
        Return New Tok(TK.Str, Fn.IsoDate(d.Value)) With {.IsDate = True}
    End Function

    ''' a + b becomes tsql_add(a, b), which joins strings and adds numbers as SQL Server does.
    Private Function RewritePlus(ts As List(Of Tok)) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim seg As New List(Of Tok)
        Dim i = 0
        While i < ts.Count
            Dim t = ts(i)
            If t.IsOp("(") Then
                Dim e = MatchParen(ts, i)
                seg.Add(t)
                seg.AddRange(RewritePlus(ts.GetRange(i + 1, e - i - 1)))
                seg.Add(ts(e))
                i = e + 1
                Continue While
            End If
            If t.IsOp(",") OrElse (t.Kind = TK.Op AndAlso Comparisons.Contains(t.Text)) OrElse
                (t.Kind = TK.Word AndAlso Keywords.Contains(t.Text) AndAlso Not t.IsWord("NULL")) Then
                r.AddRange(JoinPlus(seg))
                seg.Clear()
                r.Add(t)
            Else
                seg.Add(t)
            End If
            i += 1
        End While
        r.AddRange(JoinPlus(seg))
        Return r
    End Function

    Private Function JoinPlus(seg As List(Of Tok)) As List(Of Tok)
        Dim parts As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth = 0
        For Each t In seg
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t.IsOp("+") AndAlso parts.Last().Count > 0 AndAlso
                Not (parts.Last().Last().Kind = TK.Op AndAlso "+-*/%".Contains(parts.Last().Last().Text)) Then
                parts.Add(New List(Of Tok))
            Else
                parts.Last().Add(t)
            End If
        Next
        If parts.Count < 2 OrElse parts.Last().Count = 0 Then Return seg
        Dim acc = parts(0)
        For k = 1 To parts.Count - 1
            Dim x As New List(Of Tok) From {New Tok(TK.Word, "tsql_add"), New Tok(TK.Op, "(")}
            x.AddRange(acc)
            x.Add(New Tok(TK.Op, ","))
            x.AddRange(parts(k))
            x.Add(New Tok(TK.Op, ")"))
            acc = x
        Next
        Return acc
    End Function

    ''' CREATE TABLE: text columns compare like SQL Server's case-insensitive collation,
    ''' IDENTITY(1,1) is kept as a mark in the column type, (max) is dropped.
    Private Function FixCreateTable(ts As List(Of Tok)) As List(Of Tok)
        Dim p = ts.FindIndex(Function(t) t.IsOp("("))
        If p < 0 Then Return ts
        Dim e = MatchParen(ts, p)
        Dim r As New List(Of Tok)(ts.GetRange(0, p + 1))
        Dim k = p + 1
        Dim depth = 0
        Dim colStart = True
        While k < e
            Dim t = ts(k)
            If depth = 0 AndAlso colStart AndAlso t.IsName AndAlso Not t.IsWord("PRIMARY", "CONSTRAINT", "FOREIGN", "UNIQUE", "CHECK") AndAlso k + 1 < e Then
                Dim typeTok = ts(k + 1)
                r.Add(t)
                r.Add(typeTok)
                k += 2
                If k < e AndAlso ts(k).IsOp("(") Then
                    Dim m = MatchParen(ts, k)
                    If Not ts.GetRange(k, m - k).Any(Function(x) x.IsWord("max")) Then r.AddRange(ts.GetRange(k, m - k + 1))
                    k = m + 1
                End If
                If CharTypes.Contains(typeTok.Text) Then
                    r.Add(New Tok(TK.Word, "COLLATE"))
                    r.Add(New Tok(TK.Word, Fn.CollationName))
                End If
                colStart = False
                Continue While
            End If
            colStart = False
            If t.IsWord("IDENTITY") Then
                r.Add(New Tok(TK.Word, "identity"))
                ' The seed and increment inside IDENTITY(...) are dropped, so numbering always
                ' steps by one from the maximum, as FixInsert does. SQL Server starts at the seed
                ' and steps by the increment.
                If k + 1 < e AndAlso ts(k + 1).IsOp("(") Then k = MatchParen(ts, k + 1)
                k += 1
                Continue While
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t.IsOp(",") Then colStart = True
            r.Add(t)
            k += 1
        End While
        r.AddRange(ts.Skip(e))
        Return r
    End Function
End Module
