' Stands in for SQL Server: the SQL Server behaviour SQLite lacks, as SQLite functions and a
' collation (case-insensitive text that ignores trailing blanks, string + string, CONVERT, YEAR).

Friend Module Fn
    Public Const CollationName As String = "TSQLCI"

    ''' A conversion error raised inside a SQLite function; the statement reports it afterwards,
    ''' because an exception must not cross SQLite's native callback.
    <ThreadStatic> Public PendingError As String

    Private ReadOnly DateFormats As String() = {
        "MM/dd/yyyy", "M/d/yyyy", "MM/dd/yyyy HH:mm:ss", "M/d/yyyy H:mm:ss", "MM/dd/yyyy HH:mm", "M/d/yyyy H:mm",
        "MM/dd/yyyy hh:mm:ss tt", "M/d/yyyy h:mm:ss tt", "MM/dd/yyyy HH:mm:ss.fff", "M/d/yyyy H:mm:ss.fff",
        "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff",
        "yyyy-MM-dd HH:mm", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"}

    Private Registered As Boolean

    Sub Register()
        SyncLock DateFormats
            If Registered Then Return
            For Each t In {GetType(TsqlCollation), GetType(TsqlAdd), GetType(TsqlInt), GetType(TsqlFloat), GetType(TsqlStr),
                           GetType(TsqlDate), GetType(TsqlYear)}
                SqliteFunction.RegisterFunction(t)
            Next
            Registered = True
        End SyncLock
    End Sub

    ''' A T-SQL date string (month first, as under us_english) or Nothing. '' is 1900-01-01.
    Function ParseDate(s As String) As DateTime?
        s = s.Trim()
        If s = "" Then Return New DateTime(1900, 1, 1)
        Dim d As DateTime
        ' Only the numeric layouts listed above are read; SQL Server also accepts forms such as
        ' month names, which here give Nothing and so a conversion error.
        If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ''' How datetime values are stored: text that sorts and compares as the date.
    Function IsoDate(d As DateTime) As String
        Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
    End Function

    Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Function ToNumber(v As Object, target As String) As Object
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return v
        Dim s = Convert.ToString(v, CultureInfo.InvariantCulture).Trim()
        Dim l As Long
        If Long.TryParse(s, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, l) Then Return l
        Dim d As Double
        If target <> "int" AndAlso Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        If PendingError Is Nothing Then PendingError = "Conversion failed when converting the nvarchar value '" & s & "' to data type " & target & "."
        Return Nothing
    End Function
End Module

<SqliteFunction(Name:=Fn.CollationName, FuncType:=FunctionType.Collation)>
Friend Class TsqlCollation
    Inherits SqliteFunction
    Public Overrides Function Compare(a As String, b As String) As Integer
        a = a.TrimEnd(" "c)
        b = b.TrimEnd(" "c)
        Dim c = CultureInfo.InvariantCulture.CompareInfo.Compare(a, b, CompareOptions.IgnoreCase)
        If c <> 0 Then Return c
        Return String.Compare(a, b, StringComparison.OrdinalIgnoreCase)
    End Function
End Class

<SqliteFunction(Name:="tsql_add", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class TsqlAdd
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        Dim a = args(0), b = args(1)
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
        ' Both sides are read as integers, so a string such as '1.5' added to a float fails here,
        ' whereas SQL Server converts the string to float by data type precedence.
        Dim x = ToNumber(a, "int"), y = ToNumber(b, "int")
        If x Is Nothing OrElse y Is Nothing Then Return DBNull.Value
        If TypeOf x Is Long AndAlso TypeOf y Is Long Then Return CLng(x) + CLng(y)
        Return CDbl(x) + CDbl(y)
    End Function
End Class

<SqliteFunction(Name:="tsql_int", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class TsqlInt
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim x = ToNumber(args(0), "int")
        If x Is Nothing Then Return DBNull.Value
        If TypeOf x Is Double Then Return CLng(Math.Truncate(CDbl(x)))
        Return x
    End Function
End Class

<SqliteFunction(Name:="tsql_float", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class TsqlFloat
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim x = ToNumber(args(0), "float")
        If x Is Nothing Then Return DBNull.Value
        Return CDbl(x)
    End Function
End Class

''' CONVERT(VARCHAR(n), value, style): dates by style 101 MM/dd/yyyy, 103 dd/MM/yyyy, 112 yyyyMMdd, ...
<SqliteFunction(Name:="tsql_str", Arguments:=3, FuncType:=FunctionType.Scalar)>
Friend Class TsqlStr
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        Dim v = args(0)
        If IsNull(v) Then Return DBNull.Value
        Dim s As String
        If TypeOf v Is Double Then
            s = CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        Else
            s = Convert.ToString(v, CultureInfo.InvariantCulture)
        End If
        ' With no style the stored ISO text comes back as it is, unlike SQL Server, whose default
        ' style 0 writes a datetime with a month abbreviation and an AM/PM time.
        If Not IsNull(args(1)) AndAlso TypeOf v Is String Then
            Dim d As DateTime
            If DateTime.TryParseExact(s, {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                Dim f As String = Nothing
                Select Case CInt(args(1))
                    Case 101 : f = "MM/dd/yyyy"
                    Case 103 : f = "dd/MM/yyyy"
                    Case 104 : f = "dd.MM.yyyy"
                    Case 105 : f = "dd-MM-yyyy"
                    Case 108 : f = "HH:mm:ss"
                    Case 111 : f = "yyyy/MM/dd"
                    Case 112 : f = "yyyyMMdd"
                    Case 120 : f = "yyyy-MM-dd HH:mm:ss"
                    Case 23 : f = "yyyy-MM-dd"
                End Select
                ' A style not in this list leaves the text unformatted; SQL Server rejects such a
                ' style with an error instead.
                If f IsNot Nothing Then s = d.ToString(f, CultureInfo.InvariantCulture)
            End If
        End If
        Dim n = CLng(args(2))
        If n > 0 AndAlso s.Length > n Then s = s.Substring(0, CInt(n))
        Return s
    End Function
End Class

<SqliteFunction(Name:="tsql_date", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class TsqlDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim d = ParseDate(Convert.ToString(args(0), CultureInfo.InvariantCulture))
        If Not d.HasValue Then
            If PendingError Is Nothing Then PendingError = "Conversion failed when converting date and/or time from character string."
            Return DBNull.Value
        End If
        Return IsoDate(If(CLng(args(1)) = 1, d.Value.Date, d.Value))
    End Function
End Class

Friend MustInherit Class DatePart
    Inherits SqliteFunction
    Protected MustOverride Function Part(d As DateTime) As Integer
    Public Overrides Function Invoke(args() As Object) As Object
        If IsNull(args(0)) Then Return DBNull.Value
        Dim d = ParseDate(Convert.ToString(args(0), CultureInfo.InvariantCulture))
        If Not d.HasValue Then
            If PendingError Is Nothing Then PendingError = "Conversion failed when converting date and/or time from character string."
            Return DBNull.Value
        End If
        Return CLng(Part(d.Value))
    End Function
End Class

<SqliteFunction(Name:="tsql_year", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class TsqlYear
    Inherits DatePart
    Protected Overrides Function Part(d As DateTime) As Integer
        Return d.Year
    End Function
End Class

