' Stand-in for DevExpress.DataAccess (report data): SQL Server connection parameters and a
' SqlDataSource whose named queries run through System.Data.SqlClient when a report is built.

Namespace DevExpress.DataAccess.ConnectionParameters

    Public Enum MsSqlAuthorizationType
        Windows
        SqlServer
    End Enum

    ''' <summary>Server, database and login of a SQL Server connection.</summary>
    Public Class MsSqlConnectionParameters
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserName As String = ""
        Public Property Password As String = ""
        Public Property AuthorizationType As MsSqlAuthorizationType = MsSqlAuthorizationType.Windows

        Public Sub New()
        End Sub

        Public Sub New(serverName As String, databaseName As String, userName As String, password As String, authorizationType As MsSqlAuthorizationType)
            Me.ServerName = serverName
            Me.DatabaseName = databaseName
            Me.UserName = userName
            Me.Password = password
            Me.AuthorizationType = authorizationType
        End Sub

        ''' <summary>The ADO.NET connection string for these parameters.</summary>
        Friend Function GetConnectionString() As String
            Dim s As String = "Server=" & ServerName & ";Database=" & DatabaseName & ";"
            If AuthorizationType = MsSqlAuthorizationType.SqlServer Then
                Return s & "User Id=" & UserName & ";Password=" & Password
            End If
            Return s & "Integrated Security=SSPI"
        End Function
    End Class
End Namespace

Namespace DevExpress.DataAccess.Sql

    ''' <summary>A named query of a SqlDataSource; the name is what a report's DataMember refers to.</summary>
    Public MustInherit Class SqlQuery
        Public Property Name As String = ""
    End Class

    ''' <summary>A query given as SQL text.</summary>
    Public Class CustomSqlQuery
        Inherits SqlQuery
        Public Property Sql As String = ""
    End Class

    ''' <summary>A query the report designer describes by table and columns; held, not run.</summary>
    Public Class TableQuery
        Inherits SqlQuery
        Public ReadOnly Property Tables As New List(Of TableInfo)
    End Class

    Public Class TableInfo
        Public Property Name As String = ""
        Public ReadOnly Property SelectedColumns As New List(Of ColumnInfo)
    End Class

    Public Class ColumnInfo
        Public Property Name As String = ""
    End Class

    ''' <summary>
    ''' Data source of a report. Nothing is opened until a report asks for the rows of one of its
    ''' queries (GetData), when the query runs against SQL Server.
    ''' </summary>
    Public Class SqlDataSource
        Inherits System.ComponentModel.Component

        Public Property ConnectionName As String = ""
        Public Property ConnectionParameters As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters
        Public Property Name As String = ""
        Public Property ResultSchemaSerializable As String = ""
        Public ReadOnly Property Queries As New List(Of SqlQuery)

        Public Sub New()
        End Sub

        Public Sub New(connectionParameters As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters)
            Me.ConnectionParameters = connectionParameters
        End Sub

        ''' <summary>Runs the query named queryName (the first query when the name is empty) and returns its rows.</summary>
        Friend Function GetData(queryName As String) As DataTable
            Dim q As SqlQuery = Nothing
            For Each x In Queries
                If String.IsNullOrEmpty(queryName) OrElse String.Equals(x.Name, queryName, StringComparison.OrdinalIgnoreCase) Then
                    q = x
                    Exit For
                End If
            Next
            If q Is Nothing Then Throw New InvalidOperationException("SqlDataSource has no query named '" & queryName & "'.")
            Dim cq = TryCast(q, CustomSqlQuery)
            If cq Is Nothing Then Throw New NotSupportedException("Only CustomSqlQuery queries can be run.")
            Dim t As New DataTable(q.Name)
            Using da As New System.Data.SqlClient.SqlDataAdapter(cq.Sql, ConnectionParameters.GetConnectionString())
                da.Fill(t)
            End Using
            Return t
        End Function
    End Class
End Namespace
