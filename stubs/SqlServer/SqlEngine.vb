' Stands in for SQL Server: the databases. Each database is one SQLite file in the data folder,
' created from the schema script when it is first opened. Statements run one at a time per
' database on one shared SQLite connection, and every result is read in full before it is sent.

Friend Enum ColType
    Int
    BigInt
    Float
    Bit
    DateTime
    NVarChar
End Enum

''' The outcome of one statement: a result set, a row count, nothing, or an error.
Friend Class StmtResult
    Public Names As String()
    Public Types As ColType()
    Public Rows As List(Of Object())
    Public Count As Long = -1
    Public CurCmd As Integer
    Public ErrNumber As Integer
    Public ErrMessage As String
End Class

''' One database: a SQLite file and the connection that all client sessions share.
Friend Class DbFile
    Public ReadOnly Name As String
    Public ReadOnly Path As String
    Public ReadOnly Gate As New Object
    Private _conn As SqliteConnection
    Private ReadOnly _cols As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase)
    Private _dates As HashSet(Of String)

    Public Sub New(name As String, path As String)
        Me.Name = name
        Me.Path = path
    End Sub

    Public Sub Open()
        _conn = New SqliteConnection("Data Source=" & Path)
        _conn.Open()
        Using cmd = _conn.CreateCommand()
            cmd.CommandText = "PRAGMA foreign_keys = ON; PRAGMA busy_timeout = 10000;"
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Close()
        If _conn IsNot Nothing Then
            _conn.Close()
            _conn.Dispose()
            _conn = Nothing
        End If
        Invalidate()
    End Sub

    Public Sub Invalidate()
        _cols.Clear()
        _dates = Nothing
    End Sub

    ''' Columns of a table or view as {name, declared type}, or Nothing if there is none.
    Public Function Columns(table As String) As List(Of String())
        Dim r As List(Of String()) = Nothing
        If _cols.TryGetValue(table, r) Then Return r
        r = New List(Of String())
        Using cmd = _conn.CreateCommand()
            cmd.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    r.Add({rd.GetString(1), If(rd.IsDBNull(2), "", rd.GetString(2))})
                End While
            End Using
        End Using
        If r.Count = 0 Then r = Nothing
        _cols(table) = r
        Return r
    End Function

    ''' Names of all datetime columns of the tables and views.
    Public Function DateColumns() As HashSet(Of String)
        If _dates IsNot Nothing Then Return _dates
        Dim names As New List(Of String)
        Using cmd = _conn.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table', 'view')"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    names.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Dim d As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each t In names
            For Each c In Columns(t)
                If Tsql.IsDateType(c(1)) Then d.Add(c(0))
            Next
        Next
        _dates = d
        Return d
    End Function

    ''' Runs one translated statement in its own transaction and reads its result in full.
    Public Function Run(sql As String, params As Dictionary(Of String, Object)) As StmtResult
        Dim res As New StmtResult()
        Fn.PendingError = Nothing
        ' Each statement commits on its own here, so a client's BEGIN TRANSACTION followed by
        ' ROLLBACK cannot undo earlier statements of the batch, as it would in SQL Server.
        Using tx = _conn.BeginTransaction()
            Using cmd = _conn.CreateCommand()
                cmd.Transaction = tx
                cmd.CommandText = sql
                For Each m As Match In Regex.Matches(sql, "@[\w@#$]+")
                    Dim v As Object = Nothing
                    If params IsNot Nothing AndAlso params.TryGetValue(m.Value, v) AndAlso Not cmd.Parameters.Contains(m.Value) Then
                        cmd.Parameters.Add(New SqliteParameter(m.Value, ToSqlite(v)))
                    End If
                Next
                Using rd = cmd.ExecuteReader()
                    If rd.FieldCount > 0 Then
                        Dim n = rd.FieldCount
                        res.Names = New String(n - 1) {}
                        Dim decl(n - 1) As String
                        For i = 0 To n - 1
                            res.Names(i) = rd.GetName(i)
                            decl(i) = rd.GetDataTypeName(i)
                        Next
                        res.Rows = New List(Of Object())
                        While rd.Read()
                            Dim row(n - 1) As Object
                            For i = 0 To n - 1
                                Try
                                    row(i) = rd.GetValue(i)
                                Catch ex As FormatException
                                    row(i) = DBNull.Value
                                End Try
                            Next
                            res.Rows.Add(row)
                        End While
                        res.Types = New ColType(n - 1) {}
                        For i = 0 To n - 1
                            res.Types(i) = TypeOfColumn(decl(i), res.Rows, i)
                        Next
                    Else
                        res.Count = rd.RecordsAffected
                    End If
                End Using
            End Using
            If Fn.PendingError IsNot Nothing Then
                Dim msg = Fn.PendingError
                Fn.PendingError = Nothing
                tx.Rollback()
                Throw New TsqlError(If(msg.Contains("date"), 241, 245), msg)
            End If
            tx.Commit()
        End Using
        Return res
    End Function

    Private Shared Function ToSqlite(v As Object) As Object
        If TypeOf v Is DateTime Then Return Fn.IsoDate(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return CDbl(v)
        If TypeOf v Is Guid Then Return v.ToString()
        If v Is Nothing Then Return DBNull.Value
        Return v
    End Function

    ''' SQL Server type of a result column: from the declared type of the column it comes from,
    ''' else from the values (expressions).
    Private Shared Function TypeOfColumn(decl As String, rows As List(Of Object()), i As Integer) As ColType
        decl = If(decl, "").ToLowerInvariant()
        Dim t As ColType
        If decl.Contains("date") OrElse decl.Contains("time") Then
            Return ColType.DateTime
        ElseIf decl.Contains("bigint") Then
            Return ColType.BigInt
        ElseIf decl.Contains("int") Then
            t = ColType.Int
        ElseIf decl = "bit" Then
            Return ColType.Bit
        ElseIf decl.Contains("float") OrElse decl.Contains("real") OrElse decl.Contains("doub") OrElse decl.Contains("dec") OrElse decl.Contains("num") OrElse decl.Contains("money") Then
            Return ColType.Float
        ElseIf decl.Contains("char") OrElse decl.Contains("text") Then
            Return ColType.NVarChar
        Else
            Dim seen = False
            t = ColType.Int
            For Each r In rows
                Dim v = r(i)
                If Fn.IsNull(v) Then Continue For
                seen = True
                If TypeOf v Is String OrElse TypeOf v Is Byte() Then Return ColType.NVarChar
                If TypeOf v Is DateTime Then Return ColType.DateTime
                If TypeOf v Is Boolean Then Return ColType.Bit
                If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then t = ColType.Float
            Next
            ' A column of expressions that holds only NULLs, or has no rows, is typed nvarchar
            ' here; SQL Server types such a column from its expression whether or not rows come
            ' back.
            If Not seen Then Return ColType.NVarChar
            If t = ColType.Float Then Return t
        End If
        For Each r In rows
            If Not Fn.IsNull(r(i)) AndAlso (TypeOf r(i) Is Long) AndAlso (CLng(r(i)) > Integer.MaxValue OrElse CLng(r(i)) < Integer.MinValue) Then Return ColType.BigInt
        Next
        Return t
    End Function
End Class

''' All databases of one server, the schema script, and BACKUP/RESTORE.
Friend Class SqlEngine
    Private ReadOnly _dataDir As String
    Private ReadOnly _schemaFile As String
    Private ReadOnly _dbs As New Dictionary(Of String, DbFile)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(dataDir As String, schemaFile As String)
        _dataDir = dataDir
        _schemaFile = schemaFile
        Fn.Register()
    End Sub

    Private Function FileOf(name As String) As String
        Dim safe = Regex.Replace(name, "[\\/:*?""<>|]", "_")
        If Directory.Exists(_dataDir) Then
            For Each f In Directory.GetFiles(_dataDir, "*.db")
                If IO.Path.GetFileNameWithoutExtension(f).Equals(safe, StringComparison.OrdinalIgnoreCase) Then Return f
            Next
        End If
        Return IO.Path.Combine(_dataDir, safe & ".db")
    End Function

    ''' The database of that name; one that does not exist yet is made from the schema script
    ''' when create is set, else Nothing.
    Public Function GetDb(name As String, create As Boolean) As DbFile
        SyncLock _dbs
            Dim db As DbFile = Nothing
            If _dbs.TryGetValue(name, db) Then Return db
            Dim path = FileOf(name)
            db = New DbFile(name, path)
            If File.Exists(path) Then
                db.Open()
            ElseIf create Then
                Directory.CreateDirectory(_dataDir)
                db.Open()
                Try
                    SyncLock db.Gate
                        RunScript(db, File.ReadAllText(_schemaFile))
                    End SyncLock
                Catch
                    db.Close()
                    File.Delete(path)
                    Throw
                End Try
            Else
                Return Nothing
            End If
            _dbs(name) = db
            Return db
        End SyncLock
    End Function

    Private Sub RunScript(db As DbFile, script As String)
        For Each batch In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            For Each st In Tsql.SplitStatements(Tsql.Tokenize(batch))
                db.Run(Tsql.Translate(st, db), Nothing)
                db.Invalidate()
            Next
        Next
    End Sub

    Public Sub CloseAll()
        SyncLock _dbs
            For Each db In _dbs.Values
                SyncLock db.Gate
                    db.Close()
                End SyncLock
            Next
            _dbs.Clear()
        End SyncLock
    End Sub

    ''' Runs a batch in the session's database (dbName, "" for none; USE changes it). Stops at
    ''' the first error, which is the last result.
    Public Function RunBatch(ByRef dbName As String, sql As String, params As Dictionary(Of String, Object)) As List(Of StmtResult)
        Dim results As New List(Of StmtResult)
        Dim fmtOnly = False
        Try
            For Each st In Tsql.SplitStatements(Tsql.Tokenize(sql))
                If st.Count = 3 AndAlso st(0).IsWord("SET") AndAlso st(1).IsWord("FMTONLY") Then fmtOnly = st(2).IsWord("ON")
                ' While FMTONLY is on, only SELECT and SET run, and a SELECT is still executed and
                ' its rows dropped afterwards; SQL Server returns the column metadata without
                ' executing the query.
                If fmtOnly AndAlso Not st(0).IsWord("SELECT", "SET") Then Continue For
                Dim res = RunStatement(dbName, st, params)
                If fmtOnly AndAlso res.Rows IsNot Nothing Then res.Rows.Clear()
                results.Add(res)
            Next
        Catch ex As TsqlError
            results.Add(New StmtResult With {.ErrNumber = ex.Number, .ErrMessage = ex.Message})
        Catch ex As SqliteException
            results.Add(MapError(ex))
        Catch ex As Exception
            results.Add(New StmtResult With {.ErrNumber = 50000, .ErrMessage = ex.Message})
        End Try
        Return results
    End Function

    Private Function RunStatement(ByRef dbName As String, st As List(Of Tok), params As Dictionary(Of String, Object)) As StmtResult
        Dim first = st(0).Text.ToUpperInvariant()
        Select Case first
            Case "BACKUP", "RESTORE"
                Return BackupRestore(st)
            ' These are accepted and do nothing here; SQL Server would open, commit or roll back a
            ' transaction, apply the SET option or return the PRINT message.
            Case "SET", "BEGIN", "COMMIT", "ROLLBACK", "PRINT"
                Return New StmtResult()
            Case "USE"
                ' USE of a database that does not exist creates it from the schema script here,
                ' where SQL Server fails with error 911.
                If st.Count < 2 OrElse GetDb(st(1).Text, True) Is Nothing Then Throw New TsqlError(911, "Database does not exist.")
                dbName = st(1).Text
                Return New StmtResult()
        End Select
        ' The master database has no tables here, so any statement run in it, or with no database
        ' selected, fails with error 208.
        Dim db = If(dbName = "" OrElse dbName.Equals("master", StringComparison.OrdinalIgnoreCase), Nothing, GetDb(dbName, True))
        If db Is Nothing Then Throw New TsqlError(208, "Invalid object name: no user database is in use (connected to 'master').")
        Dim res As StmtResult
        SyncLock db.Gate
            Dim sql = Tsql.Translate(st, db)
            Try
                res = db.Run(sql, params)
            Finally
                If first = "CREATE" OrElse first = "DROP" OrElse first = "ALTER" Then db.Invalidate()
            End Try
        End SyncLock
        Select Case first
            Case "SELECT", "WITH" : res.CurCmd = &HC1
            Case "INSERT" : res.CurCmd = &HC3
            Case "DELETE" : res.CurCmd = &HC4
            Case "UPDATE" : res.CurCmd = &HC5
            Case Else : res.Count = -1
        End Select
        Return res
    End Function

    ''' BACKUP DATABASE [x] TO DISK='path' copies the database file; RESTORE DATABASE [x] FROM
    ''' DISK='path' [WITH REPLACE] copies it back, and every session sees the restored data.
    Private Function BackupRestore(st As List(Of Tok)) As StmtResult
        Dim backup = st(0).IsWord("BACKUP")
        If st.Count < 7 OrElse Not st(1).IsWord("DATABASE") OrElse Not st(3).IsWord(If(backup, "TO", "FROM")) OrElse
            Not st(4).IsWord("DISK") OrElse Not st(5).IsOp("=") OrElse st(6).Kind <> TK.Str Then
            Throw New TsqlError(102, "Incorrect syntax near '" & st(0).Text & "'.")
        End If
        Dim name = st(2).Text
        ' The drive letter is dropped and backslashes become slashes, so the path is read on this
        ' machine's file system; the backup file is a plain copy of the SQLite file, not a SQL
        ' Server backup.
        Dim file = Regex.Replace(st(6).Text, "^[A-Za-z]:(?=[\\/])", "").Replace("\"c, "/"c)
        Dim what = If(backup, "BACKUP", "RESTORE")
        If backup Then
            Dim db = GetDb(name, False)
            If db Is Nothing Then Throw New TsqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
            Dim dir = IO.Path.GetDirectoryName(file)
            If dir <> "" AndAlso Not Directory.Exists(dir) Then
                Throw New TsqlError(3201, "Cannot open backup device '" & st(6).Text & "'. Operating system error 3(The system cannot find the path specified.). " & what & " DATABASE is terminating abnormally.")
            End If
            SyncLock db.Gate
                IO.File.Copy(db.Path, file, True)
            End SyncLock
        Else
            If Not IO.File.Exists(file) Then
                Throw New TsqlError(3201, "Cannot open backup device '" & st(6).Text & "'. Operating system error 2(The system cannot find the file specified.). " & what & " DATABASE is terminating abnormally.")
            End If
            Dim db As DbFile
            SyncLock _dbs
                db = GetDb(name, False)
                If db Is Nothing Then
                    Directory.CreateDirectory(_dataDir)
                    IO.File.Copy(file, FileOf(name), True)
                    GetDb(name, False)
                    Return New StmtResult()
                End If
            End SyncLock
            SyncLock db.Gate
                db.Close()
                IO.File.Copy(file, db.Path, True)
                If IO.File.Exists(db.Path & "-journal") Then IO.File.Delete(db.Path & "-journal")
                db.Open()
            End SyncLock
        End If
        Return New StmtResult()
    End Function

    Private Shared Function MapError(ex As SqliteException) As StmtResult
        Dim m = ex.Message.Replace(vbCr, " ").Replace(vbLf, " ")
        Dim num = 50000
        Dim x As Match
        x = Regex.Match(m, "no such (table|view): (\S+)")
        If x.Success Then Return New StmtResult With {.ErrNumber = 208, .ErrMessage = "Invalid object name '" & x.Groups(2).Value & "'."}
        x = Regex.Match(m, "no such column: (\S+)")
        If x.Success Then Return New StmtResult With {.ErrNumber = 207, .ErrMessage = "Invalid column name '" & x.Groups(1).Value & "'."}
        x = Regex.Match(m, "no such function: (\S+)")
        If x.Success Then Return New StmtResult With {.ErrNumber = 195, .ErrMessage = "'" & x.Groups(1).Value & "' is not a recognized built-in function name."}
        If m.Contains("UNIQUE constraint") Then
            ' Any unique violation is reported as 2627 with a primary-key message, including one
            ' on a unique index, where SQL Server reports 2601.
            num = 2627
            m = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & m & ")"
        ElseIf m.Contains("FOREIGN KEY constraint") Then
            num = 547
            m = "The statement conflicted with the FOREIGN KEY constraint. (" & m & ")"
        ElseIf m.Contains("NOT NULL constraint") Then
            num = 515
            m = "Cannot insert the value NULL into a column that does not allow nulls. (" & m & ")"
        ElseIf m.Contains("syntax error") OrElse m.Contains("incomplete input") Then
            num = 102
            m = "Incorrect syntax. (" & m & ")"
        ElseIf m.Contains("already exists") Then
            num = 2714
            m = "There is already an object with that name in the database. (" & m & ")"
        End If
        Return New StmtResult With {.ErrNumber = num, .ErrMessage = m}
    End Function
End Class
