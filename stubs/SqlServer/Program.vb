' Stands in for SQL Server: the console program. It reads its settings from SqlServer.exe.config
' (Port, Login, Password, DataDir, Schema), listens on 127.0.0.1 and runs until it is killed.
Module Program
    Function Main() As Integer
        Dim s = Configuration.ConfigurationManager.AppSettings
        Dim baseDir = AppDomain.CurrentDomain.BaseDirectory
        Dim setting = Function(key As String, def As String) If(String.IsNullOrEmpty(s(key)), def, s(key))
        Dim port = Integer.Parse(setting("Port", "1433"), CultureInfo.InvariantCulture)
        Dim dataDir = Path.Combine(baseDir, setting("DataDir", "data"))
        Dim schema = Path.Combine(baseDir, setting("Schema", "BeerAgent.sql"))
        Dim server As New TdsServer(port, setting("Login", "sa"), setting("Password", "BeerAgent@2024"), dataDir, schema)
        Try
            server.Start()
        Catch ex As SocketException
            Console.Error.WriteLine("SQL Server stand-in: cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & server.Port & " (data in " & dataDir & ")")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function
End Module
